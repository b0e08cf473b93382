Namespace makuapri
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hyoji
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.haikei = New System.Windows.Forms.PictureBox
        Me.syubetsu0 = New System.Windows.Forms.PictureBox
        Me.ikisaki0 = New System.Windows.Forms.PictureBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Llist1 = New System.Windows.Forms.ListBox
        Me.Llist2 = New System.Windows.Forms.ListBox
        Me.syuima = New System.Windows.Forms.TextBox
        Me.ikiima = New System.Windows.Forms.TextBox
        Me.syuzoka = New System.Windows.Forms.TextBox
        Me.ikizoka = New System.Windows.Forms.TextBox
        Me.LEDflg1 = New System.Windows.Forms.TextBox
        Me.makudoflg = New System.Windows.Forms.TextBox
        Me.ANflg = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.log = New System.Windows.Forms.TextBox
        Me.zahyoS = New System.Windows.Forms.TextBox
        Me.zahyoI = New System.Windows.Forms.TextBox
        Me.haikeiPic = New System.Windows.Forms.PictureBox
        Me.haikei2 = New System.Windows.Forms.PictureBox
        Me.log2 = New System.Windows.Forms.TextBox
        Me.Llist3 = New System.Windows.Forms.ListBox
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.makudoflg2 = New System.Windows.Forms.TextBox
        Me.log00 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.haikeiA = New System.Windows.Forms.PictureBox
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.haikeiB = New System.Windows.Forms.PictureBox
        Me.LEDflg2 = New System.Windows.Forms.TextBox
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.flgzido = New System.Windows.Forms.TextBox
        Me.syuM = New System.Windows.Forms.TextBox
        Me.ikiM = New System.Windows.Forms.TextBox
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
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
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(418, 105)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(126, 22)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "勝手にモード入"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Llist1
        '
        Me.Llist1.FormattingEnabled = True
        Me.Llist1.ItemHeight = 12
        Me.Llist1.Location = New System.Drawing.Point(15, 372)
        Me.Llist1.Name = "Llist1"
        Me.Llist1.Size = New System.Drawing.Size(464, 28)
        Me.Llist1.TabIndex = 6
        '
        'Llist2
        '
        Me.Llist2.FormattingEnabled = True
        Me.Llist2.ItemHeight = 12
        Me.Llist2.Location = New System.Drawing.Point(15, 406)
        Me.Llist2.Name = "Llist2"
        Me.Llist2.Size = New System.Drawing.Size(464, 28)
        Me.Llist2.TabIndex = 7
        '
        'syuima
        '
        Me.syuima.Location = New System.Drawing.Point(16, 345)
        Me.syuima.Name = "syuima"
        Me.syuima.Size = New System.Drawing.Size(55, 19)
        Me.syuima.TabIndex = 8
        '
        'ikiima
        '
        Me.ikiima.Location = New System.Drawing.Point(71, 345)
        Me.ikiima.Name = "ikiima"
        Me.ikiima.Size = New System.Drawing.Size(55, 19)
        Me.ikiima.TabIndex = 9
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
        '
        'LEDflg1
        '
        Me.LEDflg1.Location = New System.Drawing.Point(333, 346)
        Me.LEDflg1.Name = "LEDflg1"
        Me.LEDflg1.Size = New System.Drawing.Size(30, 19)
        Me.LEDflg1.TabIndex = 12
        '
        'makudoflg
        '
        Me.makudoflg.Location = New System.Drawing.Point(369, 346)
        Me.makudoflg.Name = "makudoflg"
        Me.makudoflg.Size = New System.Drawing.Size(35, 19)
        Me.makudoflg.TabIndex = 13
        '
        'ANflg
        '
        Me.ANflg.Location = New System.Drawing.Point(147, 326)
        Me.ANflg.Name = "ANflg"
        Me.ANflg.Size = New System.Drawing.Size(83, 19)
        Me.ANflg.TabIndex = 14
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
        '
        'zahyoS
        '
        Me.zahyoS.Location = New System.Drawing.Point(147, 297)
        Me.zahyoS.Name = "zahyoS"
        Me.zahyoS.Size = New System.Drawing.Size(83, 19)
        Me.zahyoS.TabIndex = 16
        Me.zahyoS.Text = "0"
        '
        'zahyoI
        '
        Me.zahyoI.Location = New System.Drawing.Point(233, 297)
        Me.zahyoI.Name = "zahyoI"
        Me.zahyoI.Size = New System.Drawing.Size(83, 19)
        Me.zahyoI.TabIndex = 17
        Me.zahyoI.Text = "0"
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
        '
        'Llist3
        '
        Me.Llist3.FormattingEnabled = True
        Me.Llist3.ItemHeight = 12
        Me.Llist3.Location = New System.Drawing.Point(14, 443)
        Me.Llist3.Name = "Llist3"
        Me.Llist3.Size = New System.Drawing.Size(464, 16)
        Me.Llist3.TabIndex = 21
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
        '
        'log00
        '
        Me.log00.Location = New System.Drawing.Point(7, 228)
        Me.log00.Name = "log00"
        Me.log00.Size = New System.Drawing.Size(494, 19)
        Me.log00.TabIndex = 23
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(342, 202)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 17)
        Me.Button1.TabIndex = 24
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 80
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
        Me.LEDflg2.Text = "0"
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
        '
        'syuM
        '
        Me.syuM.Location = New System.Drawing.Point(418, 326)
        Me.syuM.Name = "syuM"
        Me.syuM.Size = New System.Drawing.Size(82, 19)
        Me.syuM.TabIndex = 29
        '
        'ikiM
        '
        Me.ikiM.Location = New System.Drawing.Point(419, 352)
        Me.ikiM.Name = "ikiM"
        Me.ikiM.Size = New System.Drawing.Size(80, 19)
        Me.ikiM.TabIndex = 30
        '
        'Timer7
        '
        Me.Timer7.Interval = 600
        '
        'Timer8
        '
        Me.Timer8.Interval = 600
        '
        'hyoji
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(396, 136)
        Me.ControlBox = False
        Me.Controls.Add(Me.ikiM)
        Me.Controls.Add(Me.syuM)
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
        Me.Controls.Add(Me.Button3)
        Me.haikei.Controls.Add(Me.syubetsu0)
        Me.Controls.Add(Me.haikeiPic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "hyoji"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "表示部"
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
    Friend WithEvents Button3 As System.Windows.Forms.Button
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
    Friend WithEvents syuM As System.Windows.Forms.TextBox
    Friend WithEvents ikiM As System.Windows.Forms.TextBox
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents Timer8 As System.Windows.Forms.Timer
End Class
End Namespace
