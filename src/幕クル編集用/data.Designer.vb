Namespace 幕クル編集用
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class data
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
        Me.meinL = New System.Windows.Forms.ListBox
        Me.taisyoL = New System.Windows.Forms.ListBox
        Me.jidoL = New System.Windows.Forms.ListBox
        Me.fdpass = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'meinL
        '
        Me.meinL.FormattingEnabled = True
        Me.meinL.ItemHeight = 12
        Me.meinL.Location = New System.Drawing.Point(12, 12)
        Me.meinL.Name = "meinL"
        Me.meinL.Size = New System.Drawing.Size(120, 292)
        Me.meinL.TabIndex = 0
        '
        'taisyoL
        '
        Me.taisyoL.FormattingEnabled = True
        Me.taisyoL.ItemHeight = 12
        Me.taisyoL.Location = New System.Drawing.Point(138, 12)
        Me.taisyoL.Name = "taisyoL"
        Me.taisyoL.Size = New System.Drawing.Size(120, 292)
        Me.taisyoL.TabIndex = 1
        '
        'jidoL
        '
        Me.jidoL.FormattingEnabled = True
        Me.jidoL.ItemHeight = 12
        Me.jidoL.Location = New System.Drawing.Point(264, 12)
        Me.jidoL.Name = "jidoL"
        Me.jidoL.Size = New System.Drawing.Size(120, 292)
        Me.jidoL.TabIndex = 2
        '
        'fdpass
        '
        Me.fdpass.Location = New System.Drawing.Point(12, 310)
        Me.fdpass.Name = "fdpass"
        Me.fdpass.Size = New System.Drawing.Size(372, 19)
        Me.fdpass.TabIndex = 3
        '
        'data
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 341)
        Me.Controls.Add(Me.fdpass)
        Me.Controls.Add(Me.jidoL)
        Me.Controls.Add(Me.taisyoL)
        Me.Controls.Add(Me.meinL)
        Me.Name = "data"
        Me.Text = "data"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents meinL As System.Windows.Forms.ListBox
    Friend WithEvents taisyoL As System.Windows.Forms.ListBox
    Friend WithEvents jidoL As System.Windows.Forms.ListBox
    Friend WithEvents fdpass As System.Windows.Forms.TextBox
End Class
End Namespace
