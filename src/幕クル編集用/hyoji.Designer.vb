Namespace 幕クル編集用
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hyoji
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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
    Friend WithEvents log As System.Windows.Forms.TextBox
    Friend WithEvents zahyoS As System.Windows.Forms.TextBox
    Friend WithEvents zahyoI As System.Windows.Forms.TextBox
    Friend WithEvents haikeiPic As System.Windows.Forms.PictureBox
    Friend WithEvents haikei2 As System.Windows.Forms.PictureBox
    Friend WithEvents log2 As System.Windows.Forms.TextBox
    Friend WithEvents Llist3 As System.Windows.Forms.ListBox
    Friend WithEvents makudoflg2 As System.Windows.Forms.TextBox
    Friend WithEvents log00 As System.Windows.Forms.TextBox
    Friend WithEvents haikeiA As System.Windows.Forms.PictureBox
    Friend WithEvents haikeiB As System.Windows.Forms.PictureBox
    Friend WithEvents LEDflg2 As System.Windows.Forms.TextBox
    Friend WithEvents flgzido As System.Windows.Forms.TextBox
    Friend WithEvents dataL As System.Windows.Forms.ListBox
    Friend WithEvents namaeH As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents uset As System.Windows.Forms.Button
    Friend WithEvents dset As System.Windows.Forms.Button
    Friend WithEvents oset As System.Windows.Forms.Button
    Friend WithEvents nset As System.Windows.Forms.Button
    Friend WithEvents fset As System.Windows.Forms.Button
    Friend WithEvents log1 As System.Windows.Forms.TextBox
    Friend WithEvents select1 As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents koko As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents samga As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents datanamae As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents samu As System.Windows.Forms.TextBox
    Friend WithEvents komai As System.Windows.Forms.TextBox
    Friend WithEvents komai2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents yoko1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tate1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents sukima1 As System.Windows.Forms.TextBox
    Friend WithEvents yoko2 As System.Windows.Forms.TextBox
    Friend WithEvents tate2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents syuhen As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ikihen As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents eiwa As System.Windows.Forms.TextBox
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
End Class
End Namespace
