Namespace 幕クル編集用
Partial Class hyoji
    Inherits System.Windows.Forms.Form

End Class
End Namespace
