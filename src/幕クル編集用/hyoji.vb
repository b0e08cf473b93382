' Sets up an editing form for the entry whose number is typed into select1. It enables all but one
' of the code buttons uset, dset, fset, oset and nset, disabling the one that matches the entry's
' code in data.jidoL, and shows the entry's name from data.taisyoL in namaeH. It then shifts
' syubetsu0 or ikisaki0 upward by a multiple of the entry number and moves koko beside haikei or
' haikei2. Every setting is read from data.meinL by position: item 6 picks the mode, item 7 the
' split point, and items 9, 11 and 14 size the offsets.
Namespace 幕クル編集用
Partial Public Class hyoji
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only brings up the mainga form; it changes nothing on this form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mainga.Show()
    End Sub

    Private Sub dataL_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dataL.KeyDown

    End Sub

    ''' <summary>
    ''' One call does the whole refresh: which entry list is read, which panel moves and where koko
    ''' goes all depend on how b compares with c.
    ''' </summary>
    Sub hyoji002()

        Dim a, b, c, d, e As Integer  'aは表示場所、bは編集対象、cは編集中の対象、dは一つ目の項目です。
        ' The text is converted to Integer implicitly, so text that is not a number fails the
        ' conversion here.
        b = select1.Text
        ' A negative entry number leaves every control as it was.
        If b < 0 Then Exit Sub
        d = data.meinL.Items(6)
        c = data.meinL.Items(7)
        ' When item 6 is zero, entries numbered above item 7 cannot be edited; otherwise they are
        ' handled by the second branch below.
        If d = 0 Then   '左から入る場合
            ' For example, with c = 4 and b = 5 only the message is shown and no control changes.
            If c < b Then
                MessageBox.Show("今の設定ではこの項目の編集はできません", "あっ", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                ' At most one of these five tests matches. A code other than u, d, f, o or n
                ' leaves the buttons as they were before the call.
                If data.jidoL.Items(b) = "u" Then
                    uset.Enabled = False
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = True
                End If

                If data.jidoL.Items(b) = "d" Then
                    uset.Enabled = True
                    dset.Enabled = False
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = True
                End If

                If data.jidoL.Items(b) = "f" Then
                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = False
                    oset.Enabled = True
                    nset.Enabled = True
                End If

                If data.jidoL.Items(b) = "o" Then
                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = False
                    nset.Enabled = True
                End If

                If data.jidoL.Items(b) = "n" Then
                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = False
                End If

                namaeH.Text = data.taisyoL.Items(b)


                e = data.meinL.Items(9)
                e = e + data.meinL.Items(14)

                ' The step is item 9 plus item 14, and the shift grows with the entry number. With
                ' 20 and 5 and b = 3, e = 25 * 3 * -1 = -75, so syubetsu0 moves 75 pixels up.
                e = e * (b) * -1

                syubetsu0.Top = e
                a = haikei.Top
                koko.Top = a

                ' koko sits level with haikei and 21 pixels to its left.
                a = haikei.Left - 21
                koko.Left = a


            End If
        Else
            ' Entries up to c are treated exactly as in the left-entry case.
            If c >= b Then
                If data.jidoL.Items(b) = "u" Then
                    uset.Enabled = False
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = True
                End If

                If data.jidoL.Items(b) = "d" Then
                    uset.Enabled = True
                    dset.Enabled = False
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = True
                End If

                If data.jidoL.Items(b) = "f" Then
                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = False
                    oset.Enabled = True
                    nset.Enabled = True
                End If

                If data.jidoL.Items(b) = "o" Then
                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = False
                    nset.Enabled = True
                End If

                If data.jidoL.Items(b) = "n" Then
                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = False
                End If

                namaeH.Text = data.taisyoL.Items(b)


                e = data.meinL.Items(9)
                e = e + data.meinL.Items(14)

                e = e * (b) * -1

                syubetsu0.Top = e
                a = haikei.Top
                koko.Top = a

                a = haikei.Left - 21
                koko.Left = a
            Else

                ' Past c, the lists are read at b + 1, one position further on. jidoL and taisyoL
                ' must therefore hold at least b + 2 items, or the lookup fails.
                If data.jidoL.Items(b + 1) = "u" Then
                    uset.Enabled = False
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = True
                End If

                If data.jidoL.Items(b + 1) = "d" Then
                    uset.Enabled = True
                    dset.Enabled = False
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = True
                End If

                If data.jidoL.Items(b + 1) = "f" Then
                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = False
                    oset.Enabled = True
                    nset.Enabled = True
                End If

                If data.jidoL.Items(b + 1) = "o" Then
                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = False
                    nset.Enabled = True
                End If

                If data.jidoL.Items(b + 1) = "n" Then
                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = False
                End If

                namaeH.Text = data.taisyoL.Items(b + 1)


                e = data.meinL.Items(11)
                e = e + data.meinL.Items(14)

                ' Rows are counted from c + 1 and use item 11 in place of item 9. With item 11 =
                ' 30, item 14 = 5, b = 5 and c = 2, e = 35 * (5 - 2 - 1) * -1 = -70.
                e = e * (b - c - 1) * -1

                ikisaki0.Top = e
                a = haikei2.Top
                koko.Top = a

                ' koko now marks haikei2 instead of haikei, at the same 21-pixel gap.
                a = haikei2.Left - 21
                koko.Left = a
            End If
        End If
    End Sub

End Class

End Namespace
