Namespace 幕クル編集用
Public Class ichihen

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call mainga.Show()

    End Sub


    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Adding ikisaki0 to haikei2's Controls moves it into haikei2, so it then positions
        ' relative to haikei2 and moves with it.
        haikei2.Controls.Add(ikisaki0)
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        Dim a As Integer

        ' Item 6 picks how much is saved: 0 stores only haikei's position, and any other value
        ' also stores haikei2's.
        Dim b As Integer = data.meinL.Items.Item(6)

        If b = 0 Then

            a = haikei.Left
            ' RemoveAt followed by Insert at the same index overwrites one entry and keeps the
            ' list length. It needs at least 19 items here, or 21 in the Else branch.
            Call data.meinL.Items.RemoveAt(17)
            Call data.meinL.Items.Insert(17, a)
            a = haikei.Top
            Call data.meinL.Items.RemoveAt(18)
            Call data.meinL.Items.Insert(18, a)

        Else

            a = haikei.Left
            Call data.meinL.Items.RemoveAt(17)
            Call data.meinL.Items.Insert(17, a)
            a = haikei.Top
            Call data.meinL.Items.RemoveAt(18)
            Call data.meinL.Items.Insert(18, a)

            a = haikei2.Left
            Call data.meinL.Items.RemoveAt(19)
            Call data.meinL.Items.Insert(19, a)
            a = haikei2.Top
            Call data.meinL.Items.RemoveAt(20)
            Call data.meinL.Items.Insert(20, a)
        End If
        ' The form is only hidden, so its control positions remain for the next time it is shown.
        Call Me.Hide()
        Call hyoji.Show()

    End Sub

    Private Sub syubetsu0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles syubetsu0.Click

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The text converts implicitly to Integer, so non-numeric input throws an exception.
        haikei.Top = syutop.Text
        haikei.Left = syuleft.Text
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Unlike Button2, this returns to hyoji without writing any positions into data.meinL.
        Call Me.Hide()
        Call hyoji.Show()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        haikei2.Top = ikitop.Text
        haikei2.Left = ikileft.Text
    End Sub
End Class
End Namespace
