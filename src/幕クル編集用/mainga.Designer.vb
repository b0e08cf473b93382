Namespace 幕クル編集用
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mainga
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
        Me.forda1 = New System.Windows.Forms.ListBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.list001 = New System.Windows.Forms.ListBox
        Me.text001 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.pic001 = New System.Windows.Forms.ListBox
        Me.sentaku001 = New System.Windows.Forms.ListBox
        Me.sentaku002 = New System.Windows.Forms.PictureBox
        Me.list002 = New System.Windows.Forms.ListBox
        Me.rain01 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        CType(Me.sentaku002, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'forda1
        '
        Me.forda1.FormattingEnabled = True
        Me.forda1.ItemHeight = 12
        Me.forda1.Location = New System.Drawing.Point(12, 260)
        Me.forda1.Name = "forda1"
        Me.forda1.Size = New System.Drawing.Size(90, 136)
        Me.forda1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(356, 219)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'list001
        '
        Me.list001.FormattingEnabled = True
        Me.list001.ItemHeight = 12
        Me.list001.Location = New System.Drawing.Point(111, 260)
        Me.list001.Name = "list001"
        Me.list001.Size = New System.Drawing.Size(388, 40)
        Me.list001.TabIndex = 2
        '
        'text001
        '
        Me.text001.Location = New System.Drawing.Point(12, 221)
        Me.text001.Name = "text001"
        Me.text001.Size = New System.Drawing.Size(322, 19)
        Me.text001.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 243)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "フォルダ名"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(113, 244)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "そのパス"
        '
        'pic001
        '
        Me.pic001.FormattingEnabled = True
        Me.pic001.ItemHeight = 12
        Me.pic001.Location = New System.Drawing.Point(113, 350)
        Me.pic001.Name = "pic001"
        Me.pic001.Size = New System.Drawing.Size(385, 40)
        Me.pic001.TabIndex = 6
        '
        'sentaku001
        '
        Me.sentaku001.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sentaku001.FormattingEnabled = True
        Me.sentaku001.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.sentaku001.ItemHeight = 12
        Me.sentaku001.Location = New System.Drawing.Point(16, 15)
        Me.sentaku001.Name = "sentaku001"
        Me.sentaku001.Size = New System.Drawing.Size(210, 160)
        Me.sentaku001.TabIndex = 7
        '
        'sentaku002
        '
        Me.sentaku002.Location = New System.Drawing.Point(236, 15)
        Me.sentaku002.Name = "sentaku002"
        Me.sentaku002.Size = New System.Drawing.Size(100, 100)
        Me.sentaku002.TabIndex = 8
        Me.sentaku002.TabStop = False
        '
        'list002
        '
        Me.list002.FormattingEnabled = True
        Me.list002.ItemHeight = 12
        Me.list002.Location = New System.Drawing.Point(111, 305)
        Me.list002.Name = "list002"
        Me.list002.Size = New System.Drawing.Size(386, 40)
        Me.list002.TabIndex = 9
        '
        'rain01
        '
        Me.rain01.Location = New System.Drawing.Point(471, 235)
        Me.rain01.Name = "rain01"
        Me.rain01.Size = New System.Drawing.Size(26, 19)
        Me.rain01.TabIndex = 10
        Me.rain01.Text = "0"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(128, 181)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 22)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "終了"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(16, 181)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(102, 22)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "編　　集"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(232, 153)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(104, 22)
        Me.Button4.TabIndex = 13
        Me.Button4.Text = "新規作成/単体"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(232, 181)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(104, 22)
        Me.Button5.TabIndex = 14
        Me.Button5.Text = "新規作成/分割"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'mainga
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(345, 211)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.rain01)
        Me.Controls.Add(Me.list002)
        Me.Controls.Add(Me.sentaku002)
        Me.Controls.Add(Me.sentaku001)
        Me.Controls.Add(Me.pic001)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.text001)
        Me.Controls.Add(Me.list001)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.forda1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "mainga"
        Me.Text = "幕クル　編集ソフト　"
        CType(Me.sentaku002, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents forda1 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents list001 As System.Windows.Forms.ListBox
    Friend WithEvents text001 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pic001 As System.Windows.Forms.ListBox
    Friend WithEvents sentaku001 As System.Windows.Forms.ListBox
    Friend WithEvents sentaku002 As System.Windows.Forms.PictureBox
    Friend WithEvents list002 As System.Windows.Forms.ListBox
    Friend WithEvents rain01 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
End Namespace
