Namespace 幕クル編集用
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ichihen
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.haikei = New System.Windows.Forms.PictureBox()
        Me.syubetsu0 = New System.Windows.Forms.PictureBox()
        Me.ikisaki0 = New System.Windows.Forms.PictureBox()
        Me.Llist1 = New System.Windows.Forms.ListBox()
        Me.Llist2 = New System.Windows.Forms.ListBox()
        Me.syuima = New System.Windows.Forms.TextBox()
        Me.ikiima = New System.Windows.Forms.TextBox()
        Me.syuzoka = New System.Windows.Forms.TextBox()
        Me.ikizoka = New System.Windows.Forms.TextBox()
        Me.LEDflg1 = New System.Windows.Forms.TextBox()
        Me.makudoflg = New System.Windows.Forms.TextBox()
        Me.ANflg = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.log = New System.Windows.Forms.TextBox()
        Me.zahyoS = New System.Windows.Forms.TextBox()
        Me.zahyoI = New System.Windows.Forms.TextBox()
        Me.haikeiPic = New System.Windows.Forms.PictureBox()
        Me.haikei2 = New System.Windows.Forms.PictureBox()
        Me.log2 = New System.Windows.Forms.TextBox()
        Me.Llist3 = New System.Windows.Forms.ListBox()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.makudoflg2 = New System.Windows.Forms.TextBox()
        Me.log00 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.haikeiA = New System.Windows.Forms.PictureBox()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.haikeiB = New System.Windows.Forms.PictureBox()
        Me.LEDflg2 = New System.Windows.Forms.TextBox()
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.flgzido = New System.Windows.Forms.TextBox()
        Me.syuza = New System.Windows.Forms.TextBox()
        Me.ikiza = New System.Windows.Forms.TextBox()
        Me.syutop = New System.Windows.Forms.TextBox()
        Me.syuleft = New System.Windows.Forms.TextBox()
        Me.ikitop = New System.Windows.Forms.TextBox()
        Me.ikileft = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        CType(Me.haikei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.syubetsu0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ikisaki0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.haikeiPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.haikei2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.haikeiA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.haikeiB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'haikei
        '
        Me.haikei.BackColor = System.Drawing.SystemColors.Window
        Me.haikei.Location = New System.Drawing.Point(49, 34)
        Me.haikei.Name = "haikei"
        Me.haikei.Size = New System.Drawing.Size(140, 72)
        Me.haikei.TabIndex = 0
        Me.haikei.TabStop = False
        '
        'syubetsu0
        '
        Me.syubetsu0.Location = New System.Drawing.Point(0, 0)
        Me.syubetsu0.Name = "syubetsu0"
        Me.syubetsu0.Size = New System.Drawing.Size(160, 50)
        Me.syubetsu0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.syubetsu0.TabIndex = 1
        Me.syubetsu0.TabStop = False
        '
        'ikisaki0
        '
        Me.ikisaki0.Location = New System.Drawing.Point(0, 0)
        Me.ikisaki0.Name = "ikisaki0"
        Me.ikisaki0.Size = New System.Drawing.Size(152, 49)
        Me.ikisaki0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ikisaki0.TabIndex = 2
        Me.ikisaki0.TabStop = False
        '
        'Llist1
        '
        Me.Llist1.FormattingEnabled = True
        Me.Llist1.ItemHeight = 12
        Me.Llist1.Location = New System.Drawing.Point(15, 372)
        Me.Llist1.Name = "Llist1"
        Me.Llist1.Size = New System.Drawing.Size(464, 28)
        Me.Llist1.TabIndex = 6
        Me.Llist1.TabStop = False
        '
        'Llist2
        '
        Me.Llist2.FormattingEnabled = True
        Me.Llist2.ItemHeight = 12
        Me.Llist2.Location = New System.Drawing.Point(15, 406)
        Me.Llist2.Name = "Llist2"
        Me.Llist2.Size = New System.Drawing.Size(464, 28)
        Me.Llist2.TabIndex = 7
        Me.Llist2.TabStop = False
        '
        'syuima
        '
        Me.syuima.Location = New System.Drawing.Point(16, 345)
        Me.syuima.Name = "syuima"
        Me.syuima.Size = New System.Drawing.Size(55, 19)
        Me.syuima.TabIndex = 8
        Me.syuima.TabStop = False
        '
        'ikiima
        '
        Me.ikiima.Location = New System.Drawing.Point(71, 345)
        Me.ikiima.Name = "ikiima"
        Me.ikiima.Size = New System.Drawing.Size(55, 19)
        Me.ikiima.TabIndex = 9
        Me.ikiima.TabStop = False
        '
        'syuzoka
        '
        Me.syuzoka.Location = New System.Drawing.Point(146, 345)
        Me.syuzoka.Name = "syuzoka"
        Me.syuzoka.Size = New System.Drawing.Size(84, 19)
        Me.syuzoka.TabIndex = 10
        '
        'ikizoka
        '
        Me.ikizoka.Location = New System.Drawing.Point(230, 345)
        Me.ikizoka.Name = "ikizoka"
        Me.ikizoka.Size = New System.Drawing.Size(86, 19)
        Me.ikizoka.TabIndex = 11
        Me.ikizoka.TabStop = False
        '
        'LEDflg1
        '
        Me.LEDflg1.Location = New System.Drawing.Point(333, 346)
        Me.LEDflg1.Name = "LEDflg1"
        Me.LEDflg1.Size = New System.Drawing.Size(30, 19)
        Me.LEDflg1.TabIndex = 12
        Me.LEDflg1.TabStop = False
        '
        'makudoflg
        '
        Me.makudoflg.Location = New System.Drawing.Point(369, 346)
        Me.makudoflg.Name = "makudoflg"
        Me.makudoflg.Size = New System.Drawing.Size(35, 19)
        Me.makudoflg.TabIndex = 13
        Me.makudoflg.TabStop = False
        '
        'ANflg
        '
        Me.ANflg.Location = New System.Drawing.Point(147, 326)
        Me.ANflg.Name = "ANflg"
        Me.ANflg.Size = New System.Drawing.Size(83, 19)
        Me.ANflg.TabIndex = 14
        Me.ANflg.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 30
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 170
        '
        'log
        '
        Me.log.Location = New System.Drawing.Point(247, 326)
        Me.log.Name = "log"
        Me.log.Size = New System.Drawing.Size(77, 19)
        Me.log.TabIndex = 15
        Me.log.TabStop = False
        '
        'zahyoS
        '
        Me.zahyoS.Location = New System.Drawing.Point(147, 297)
        Me.zahyoS.Name = "zahyoS"
        Me.zahyoS.Size = New System.Drawing.Size(83, 19)
        Me.zahyoS.TabIndex = 16
        Me.zahyoS.TabStop = False
        '
        'zahyoI
        '
        Me.zahyoI.Location = New System.Drawing.Point(233, 297)
        Me.zahyoI.Name = "zahyoI"
        Me.zahyoI.Size = New System.Drawing.Size(83, 19)
        Me.zahyoI.TabIndex = 17
        Me.zahyoI.TabStop = False
        '
        'haikeiPic
        '
        Me.haikeiPic.BackColor = System.Drawing.Color.Transparent
        Me.haikeiPic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.haikeiPic.Location = New System.Drawing.Point(0, 0)
        Me.haikeiPic.Name = "haikeiPic"
        Me.haikeiPic.Size = New System.Drawing.Size(400, 140)
        Me.haikeiPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.haikeiPic.TabIndex = 18
        Me.haikeiPic.TabStop = False
        '
        'haikei2
        '
        Me.haikei2.BackColor = System.Drawing.SystemColors.Window
        Me.haikei2.Location = New System.Drawing.Point(203, 34)
        Me.haikei2.Name = "haikei2"
        Me.haikei2.Size = New System.Drawing.Size(160, 50)
        Me.haikei2.TabIndex = 19
        Me.haikei2.TabStop = False
        '
        'log2
        '
        Me.log2.Location = New System.Drawing.Point(226, 150)
        Me.log2.Name = "log2"
        Me.log2.Size = New System.Drawing.Size(225, 19)
        Me.log2.TabIndex = 20
        Me.log2.TabStop = False
        '
        'Llist3
        '
        Me.Llist3.FormattingEnabled = True
        Me.Llist3.ItemHeight = 12
        Me.Llist3.Location = New System.Drawing.Point(14, 443)
        Me.Llist3.Name = "Llist3"
        Me.Llist3.Size = New System.Drawing.Size(464, 16)
        Me.Llist3.TabIndex = 21
        Me.Llist3.TabStop = False
        '
        'Timer3
        '
        Me.Timer3.Interval = 1500
        '
        'makudoflg2
        '
        Me.makudoflg2.Location = New System.Drawing.Point(369, 325)
        Me.makudoflg2.Name = "makudoflg2"
        Me.makudoflg2.Size = New System.Drawing.Size(34, 19)
        Me.makudoflg2.TabIndex = 22
        Me.makudoflg2.TabStop = False
        '
        'log00
        '
        Me.log00.Location = New System.Drawing.Point(7, 228)
        Me.log00.Name = "log00"
        Me.log00.Size = New System.Drawing.Size(494, 19)
        Me.log00.TabIndex = 23
        Me.log00.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(342, 202)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 17)
        Me.Button1.TabIndex = 24
        Me.Button1.TabStop = False
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 40
        '
        'haikeiA
        '
        Me.haikeiA.BackColor = System.Drawing.Color.Transparent
        Me.haikeiA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.haikeiA.InitialImage = Nothing
        Me.haikeiA.Location = New System.Drawing.Point(25, 91)
        Me.haikeiA.Name = "haikeiA"
        Me.haikeiA.Size = New System.Drawing.Size(146, 41)
        Me.haikeiA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.haikeiA.TabIndex = 25
        Me.haikeiA.TabStop = False
        '
        'Timer5
        '
        Me.Timer5.Enabled = True
        Me.Timer5.Interval = 4200
        '
        'haikeiB
        '
        Me.haikeiB.BackColor = System.Drawing.Color.Transparent
        Me.haikeiB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.haikeiB.InitialImage = Nothing
        Me.haikeiB.Location = New System.Drawing.Point(0, 0)
        Me.haikeiB.Name = "haikeiB"
        Me.haikeiB.Size = New System.Drawing.Size(146, 41)
        Me.haikeiB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.haikeiB.TabIndex = 26
        Me.haikeiB.TabStop = False
        '
        'LEDflg2
        '
        Me.LEDflg2.Location = New System.Drawing.Point(333, 321)
        Me.LEDflg2.Name = "LEDflg2"
        Me.LEDflg2.Size = New System.Drawing.Size(30, 19)
        Me.LEDflg2.TabIndex = 27
        Me.LEDflg2.TabStop = False
        '
        'Timer6
        '
        Me.Timer6.Interval = 10000
        '
        'flgzido
        '
        Me.flgzido.Location = New System.Drawing.Point(19, 316)
        Me.flgzido.Name = "flgzido"
        Me.flgzido.Size = New System.Drawing.Size(52, 19)
        Me.flgzido.TabIndex = 28
        Me.flgzido.TabStop = False
        '
        'syuza
        '
        Me.syuza.Location = New System.Drawing.Point(404, 1)
        Me.syuza.Name = "syuza"
        Me.syuza.Size = New System.Drawing.Size(145, 19)
        Me.syuza.TabIndex = 29
        Me.syuza.TabStop = False
        '
        'ikiza
        '
        Me.ikiza.Location = New System.Drawing.Point(404, 57)
        Me.ikiza.Name = "ikiza"
        Me.ikiza.Size = New System.Drawing.Size(145, 19)
        Me.ikiza.TabIndex = 30
        Me.ikiza.TabStop = False
        '
        'syutop
        '
        Me.syutop.Location = New System.Drawing.Point(479, 33)
        Me.syutop.Name = "syutop"
        Me.syutop.Size = New System.Drawing.Size(70, 19)
        Me.syutop.TabIndex = 2
        '
        'syuleft
        '
        Me.syuleft.Location = New System.Drawing.Point(404, 33)
        Me.syuleft.Name = "syuleft"
        Me.syuleft.Size = New System.Drawing.Size(70, 19)
        Me.syuleft.TabIndex = 1
        '
        'ikitop
        '
        Me.ikitop.Location = New System.Drawing.Point(479, 89)
        Me.ikitop.Name = "ikitop"
        Me.ikitop.Size = New System.Drawing.Size(70, 19)
        Me.ikitop.TabIndex = 5
        '
        'ikileft
        '
        Me.ikileft.Location = New System.Drawing.Point(404, 89)
        Me.ikileft.Name = "ikileft"
        Me.ikileft.Size = New System.Drawing.Size(69, 19)
        Me.ikileft.TabIndex = 4
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(400, 111)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(99, 25)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "確定"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(550, 33)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(63, 19)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "設定"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(550, 89)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(63, 19)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "設定"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(405, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "左右移動"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(479, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "上下移動"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(405, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "左右移動"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(480, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "上下移動"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(515, 111)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(98, 25)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "キャンセル"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ichihen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(614, 138)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ikileft)
        Me.Controls.Add(Me.ikitop)
        Me.Controls.Add(Me.syuleft)
        Me.Controls.Add(Me.syutop)
        Me.Controls.Add(Me.ikiza)
        Me.Controls.Add(Me.syuza)
        Me.Controls.Add(Me.flgzido)
        Me.Controls.Add(Me.LEDflg2)
        Me.ikisaki0.Controls.Add(Me.haikeiB)
        Me.haikei2.Controls.Add(Me.ikisaki0)
        Me.syubetsu0.Controls.Add(Me.haikeiA)
        Me.Controls.Add(Me.haikei)
        Me.Controls.Add(Me.haikei2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.log00)
        Me.Controls.Add(Me.makudoflg2)
        Me.Controls.Add(Me.Llist3)
        Me.Controls.Add(Me.log2)
        Me.Controls.Add(Me.zahyoI)
        Me.Controls.Add(Me.zahyoS)
        Me.Controls.Add(Me.log)
        Me.Controls.Add(Me.ANflg)
        Me.Controls.Add(Me.makudoflg)
        Me.Controls.Add(Me.LEDflg1)
        Me.Controls.Add(Me.ikizoka)
        Me.Controls.Add(Me.syuzoka)
        Me.Controls.Add(Me.ikiima)
        Me.Controls.Add(Me.syuima)
        Me.Controls.Add(Me.Llist2)
        Me.Controls.Add(Me.Llist1)
        Me.haikei.Controls.Add(Me.syubetsu0)
        Me.Controls.Add(Me.haikeiPic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ichihen"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "位置調整"
        CType(Me.haikei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.syubetsu0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ikisaki0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.haikeiPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.haikei2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.haikeiA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.haikeiB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents haikei As System.Windows.Forms.PictureBox
    Friend WithEvents syubetsu0 As System.Windows.Forms.PictureBox
    Friend WithEvents ikisaki0 As System.Windows.Forms.PictureBox
    Friend WithEvents Llist1 As System.Windows.Forms.ListBox
    Friend WithEvents Llist2 As System.Windows.Forms.ListBox
    Friend WithEvents syuima As System.Windows.Forms.TextBox
    Friend WithEvents ikiima As System.Windows.Forms.TextBox
    Friend WithEvents syuzoka As System.Windows.Forms.TextBox
    Friend WithEvents ikizoka As System.Windows.Forms.TextBox
    Friend WithEvents LEDflg1 As System.Windows.Forms.TextBox
    Friend WithEvents makudoflg As System.Windows.Forms.TextBox
    Friend WithEvents ANflg As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents log As System.Windows.Forms.TextBox
    Friend WithEvents zahyoS As System.Windows.Forms.TextBox
    Friend WithEvents zahyoI As System.Windows.Forms.TextBox
    Friend WithEvents haikeiPic As System.Windows.Forms.PictureBox
    Friend WithEvents haikei2 As System.Windows.Forms.PictureBox
    Friend WithEvents log2 As System.Windows.Forms.TextBox
    Friend WithEvents Llist3 As System.Windows.Forms.ListBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents makudoflg2 As System.Windows.Forms.TextBox
    Friend WithEvents log00 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents haikeiA As System.Windows.Forms.PictureBox
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents haikeiB As System.Windows.Forms.PictureBox
    Friend WithEvents LEDflg2 As System.Windows.Forms.TextBox
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents flgzido As System.Windows.Forms.TextBox
    Friend WithEvents syuza As System.Windows.Forms.TextBox
    Friend WithEvents ikiza As System.Windows.Forms.TextBox
    Friend WithEvents syutop As System.Windows.Forms.TextBox
    Friend WithEvents syuleft As System.Windows.Forms.TextBox
    Friend WithEvents ikitop As System.Windows.Forms.TextBox
    Friend WithEvents ikileft As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
End Namespace
