Namespace makuapri
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sosaban
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.syubetu00 = New System.Windows.Forms.ListBox
        Me.ikisaki00 = New System.Windows.Forms.ListBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.sentaku0 = New System.Windows.Forms.TextBox
        Me.sentaku1 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.saisyo = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.sentakuZ = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'syubetu00
        '
        Me.syubetu00.FormattingEnabled = True
        Me.syubetu00.ItemHeight = 12
        Me.syubetu00.Location = New System.Drawing.Point(5, 5)
        Me.syubetu00.Name = "syubetu00"
        Me.syubetu00.Size = New System.Drawing.Size(180, 100)
        Me.syubetu00.TabIndex = 0
        '
        'ikisaki00
        '
        Me.ikisaki00.FormattingEnabled = True
        Me.ikisaki00.ItemHeight = 12
        Me.ikisaki00.Location = New System.Drawing.Point(188, 5)
        Me.ikisaki00.Name = "ikisaki00"
        Me.ikisaki00.Size = New System.Drawing.Size(180, 100)
        Me.ikisaki00.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(4, 107)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(181, 26)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "起　　動"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'sentaku0
        '
        Me.sentaku0.Location = New System.Drawing.Point(4, 182)
        Me.sentaku0.Name = "sentaku0"
        Me.sentaku0.Size = New System.Drawing.Size(39, 19)
        Me.sentaku0.TabIndex = 3
        '
        'sentaku1
        '
        Me.sentaku1.Location = New System.Drawing.Point(167, 182)
        Me.sentaku1.Name = "sentaku1"
        Me.sentaku1.Size = New System.Drawing.Size(43, 19)
        Me.sentaku1.TabIndex = 4
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(4, 134)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(181, 32)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "メイン画面"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'saisyo
        '
        Me.saisyo.Location = New System.Drawing.Point(188, 134)
        Me.saisyo.Name = "saisyo"
        Me.saisyo.Size = New System.Drawing.Size(180, 32)
        Me.saisyo.TabIndex = 6
        Me.saisyo.Text = "最小化"
        Me.saisyo.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(188, 108)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(101, 25)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "自動ＯＮ"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"１０秒", "３０秒", "１分", "３分", "５分", "１０分"})
        Me.ComboBox1.Location = New System.Drawing.Point(295, 110)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(73, 20)
        Me.ComboBox1.TabIndex = 8
        Me.ComboBox1.Text = "３０秒"
        '
        'sentakuZ
        '
        Me.sentakuZ.Location = New System.Drawing.Point(273, 182)
        Me.sentakuZ.Name = "sentakuZ"
        Me.sentakuZ.Size = New System.Drawing.Size(37, 19)
        Me.sentakuZ.TabIndex = 9
        '
        'sosaban
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(372, 168)
        Me.ControlBox = False
        Me.Controls.Add(Me.sentakuZ)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.saisyo)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.sentaku1)
        Me.Controls.Add(Me.sentaku0)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ikisaki00)
        Me.Controls.Add(Me.syubetu00)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(0, 200)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "sosaban"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "操作盤"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents syubetu00 As System.Windows.Forms.ListBox
    Friend WithEvents ikisaki00 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents sentaku0 As System.Windows.Forms.TextBox
    Friend WithEvents sentaku1 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents saisyo As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents sentakuZ As System.Windows.Forms.TextBox
End Class
End Namespace
