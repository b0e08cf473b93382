' Handlers on the hyoji form that edit shared state held in data's list boxes. meinL is used as an
' array of settings slots addressed by fixed index, and taisyoL, jidoL and the form's own dataL
' are parallel lists of rows. The mode buttons rewrite slots 6 and 13, and the image and eiwa
' buttons rewrite slots 1 and 15. Button4 and Button27 insert and delete a row across all three
' row lists while keeping the section counters in slots 7 and 8 in step, and uset writes a code
' into jidoL. Most handlers end by calling mainga.hyoji001 to redraw from the lists, and after an
' insert or delete the selection is read back so the edit panel can be realigned to it. Rows in
' dataL whose index is greater than slot 7 sit one position further down in taisyoL and jidoL, so
' every access to those lists adds one for such rows.
Namespace 幕クル編集用
Partial Public Class hyoji
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets slot 6 of meinL to "2" unless slot 13 holds 4, in which case the click does nothing. j6
    ''' is a String, so the integer is stored as the text "2", and later reads compare it back to
    ''' numbers through implicit conversion.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Dim i As Integer
        Dim j6 As String

        i = data.meinL.Items(13)

        If i = 4 Then
            Exit Sub
        End If

        j6 = 2

        ' Removing and then inserting at the same index replaces the slot's value without changing
        ' the list length, so every other fixed index into meinL still points at the same setting.
        data.meinL.Items.RemoveAt(6)
        data.meinL.Items.Insert(6, j6)

        ' Redraws from the changed settings.
        mainga.hyoji001()

    End Sub

    ''' <summary>
    ''' Works like Button7 but writes "3" into slot 6, and it is also blocked while slot 13 is 4.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        Dim i As Integer
        Dim j6 As String

        i = data.meinL.Items(13)

        If i = 4 Then
            Exit Sub
        End If

        j6 = 3

        data.meinL.Items.RemoveAt(6)
        data.meinL.Items.Insert(6, j6)

        mainga.hyoji001()

    End Sub

    ''' <summary>
    ''' Writes 0 into slot 6 and 4 into slot 13 together. Once slot 13 is 4, Button7 and Button8
    ''' stop changing slot 6 until another slot-13 button writes a different value.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        Dim j6 As String

        j6 = 0
        data.meinL.Items.RemoveAt(6)
        data.meinL.Items.Insert(6, j6)

        j6 = 4
        data.meinL.Items.RemoveAt(13)
        data.meinL.Items.Insert(13, j6)

        mainga.hyoji001()

    End Sub

    ''' <summary>
    ''' Writes "3" into slot 13. Button13, Button12 and Button9 do the same with 2, 1 and 0. None of
    ''' them touches slot 6, and any of them lifts the lock that Button15 sets.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        Dim j6 As String

        j6 = 3
        data.meinL.Items.RemoveAt(13)
        data.meinL.Items.Insert(13, j6)

        mainga.hyoji001()

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        Dim j6 As String

        j6 = 2
        data.meinL.Items.RemoveAt(13)
        data.meinL.Items.Insert(13, j6)

        mainga.hyoji001()

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        Dim j6 As String

        j6 = 1
        data.meinL.Items.RemoveAt(13)
        data.meinL.Items.Insert(13, j6)

        mainga.hyoji001()

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        Dim j6 As String

        j6 = 0
        data.meinL.Items.RemoveAt(13)
        data.meinL.Items.Insert(13, j6)

        mainga.hyoji001()

    End Sub

    ''' <summary>
    ''' Stores the image name typed in samu into slot 1. The text "n" is stored as it is, with no
    ''' file check, and unlike the other branches it returns before the redraw.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        Dim samu0 As String
        Dim j2 As String
        Dim ret As Boolean

        samu0 = samu.Text

        If samu0 = "n" Then
            '選んだ画像を表示用データの１番目に書き込み

            data.meinL.Items.RemoveAt(1)
            data.meinL.Items.Insert(1, samu0)
            Exit Sub

        Else

            ' The path is a plain concatenation, so fdpass.Text must already end with a separator:
            ' folder img\ and name a.png give img\a.png.
            j2 = data.fdpass.Text & samu0         '画像データの保管場所と名前を合わせた文字列

            ret = My.Computer.FileSystem.FileExists(j2)

            If ret = True Then
                '選んだ画像を表示用データの１番目に書き込み

                data.meinL.Items.RemoveAt(1)
                data.meinL.Items.Insert(1, samu0)
                ' Disposing the previous bitmap before replacing it releases its memory and file
                ' handle, since Image.FromFile keeps the file open while the image lives.
                If samga.Image IsNot Nothing Then samga.Image.Dispose()
                samga.Image = Image.FromFile(j2)    '画像表示
            Else
                ' A missing file leaves slot 1 and the preview unchanged.
                MessageBox.Show(samu0 & "という画像がありません", _
                   "あっ", _
                  MessageBoxButtons.OK, MessageBoxIcon.Information)

                mainga.hyoji001()
                Exit Sub
            End If
        End If

        mainga.hyoji001()

    End Sub

    ''' <summary>
    ''' Copies eiwa's text into slot 15 verbatim, with no check, and then redraws.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click

        Dim j6 As String

        j6 = eiwa.Text
        data.meinL.Items.RemoveAt(15)
        data.meinL.Items.Insert(15, j6)

        mainga.hyoji001()

    End Sub

    ''' <summary>
    ''' Inserts a new row after the selected row in taisyoL, dataL and jidoL and raises whichever
    ''' section counter covers that row. It then re-syncs the edit panel to the selection.
    ''' select1.Text holds the dataL index of the selected row.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim teki1 As Integer
        Dim point3 As Integer
        Dim top3 As Integer
        Dim left3 As Integer
        Dim kakuno1 As Integer
        Dim kakuno2 As Integer
        Dim i As Integer

        point3 = select1.Text
        kakuno1 = data.meinL.Items(6)
        kakuno2 = data.meinL.Items(7)
        i = data.meinL.Items(8)

        ' While slot 6 is 0, rows past slot 7 cannot be edited, so the insert is refused before
        ' anything changes.
        If kakuno1 = 0 AndAlso kakuno2 < select1.Text Then
            MessageBox.Show("今の設定ではこの項目の編集はできません", _
            "あっ", _
           MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Rows past slot 7 sit one further down in taisyoL than in dataL. Example: with slot 7 = 3
        ' and row 5 selected, the new row goes to taisyoL 7 and dataL 6; with row 2 selected it
        ' goes to index 3 in both lists. The placeholder name differs by section.
        If kakuno2 < point3 Then
            point3 = point3 + 2
            data.taisyoL.Items.Insert(point3, "新規名称２")
            point3 = point3 - 2
            point3 = point3 + 1
            dataL.Items.Insert(point3, "新規名称２")
            point3 = point3 - 1
        Else
            point3 = point3 + 1
            data.taisyoL.Items.Insert(point3, "新規名称１")
            dataL.Items.Insert(point3, "新規名称１")
            point3 = point3 - 1
        End If

        ' jidoL follows the same offset as taisyoL, and a new row starts with the code "n".
        If kakuno2 < point3 Then
            point3 = point3 + 2
            data.jidoL.Items.Insert(point3, "n")
            point3 = point3 - 2
        Else
            point3 = point3 + 1
            data.jidoL.Items.Insert(point3, "n")
            point3 = point3 - 1
        End If

        ' A row added in the lower section raises the count in slot 8. A row added at or above
        ' slot 7 raises slot 7 itself, which moves the section boundary down by one so the lower
        ' rows keep their offset.
        If kakuno2 < point3 Then
            teki1 = i + 1
            data.meinL.Items.RemoveAt(8)
            data.meinL.Items.Insert(8, teki1)
        End If

        If kakuno2 >= point3 Then
            teki1 = kakuno2 + 1
            data.meinL.Items.RemoveAt(7)
            data.meinL.Items.Insert(7, teki1)
        End If

        ' point3 is back at the originally selected index, so the selection stays on that row and
        ' not on the inserted one.
        dataL.SelectedIndex = point3

        ' The redraw may rebuild dataL, so the selection is read back afterwards instead of being
        ' assumed.
        mainga.hyoji001()
        teki1 = dataL.SelectedIndex

        If teki1 < 0 Then   '選択位置が無くなったらリターン
            Exit Sub
        End If

        ' Read again because slot 7 may have just changed.
        kakuno1 = data.meinL.Items(6)
        kakuno2 = data.meinL.Items(7)

        ' The three branches below choose the row in taisyoL and jidoL, the panel to scroll and
        ' the anchor for koko. The first two are identical, except that the first also refuses
        ' lower rows when slot 6 is 0.
        If kakuno1 = 0 Then       '全表示

            If kakuno2 < teki1 Then   '非表示の場合戻る
                MessageBox.Show("今の設定ではこの項目の編集はできません", _
                "あっ", _
               MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' One of the five code buttons is disabled, the one matching the row's current code,
            ' and the other four are enabled. A code other than u, d, f, o or n leaves the buttons
            ' as they were.
            If data.jidoL.Items(teki1) = "u" Then

                uset.Enabled = False
                dset.Enabled = True
                fset.Enabled = True
                oset.Enabled = True
                nset.Enabled = True

            End If
            If data.jidoL.Items(teki1) = "d" Then

                uset.Enabled = True
                dset.Enabled = False
                fset.Enabled = True
                oset.Enabled = True
                nset.Enabled = True

            End If
            If data.jidoL.Items(teki1) = "f" Then

                uset.Enabled = True
                dset.Enabled = True
                fset.Enabled = False
                oset.Enabled = True
                nset.Enabled = True

            End If
            If data.jidoL.Items(teki1) = "o" Then

                uset.Enabled = True
                dset.Enabled = True
                fset.Enabled = True
                oset.Enabled = False
                nset.Enabled = True

            End If
            If data.jidoL.Items(teki1) = "n" Then

                uset.Enabled = True
                dset.Enabled = True
                fset.Enabled = True
                oset.Enabled = True
                nset.Enabled = False

            End If

            namaeH.Text = data.taisyoL.Items(teki1)

            ' Scrolls syubetsu0 upward by whole row pitches (the slot 9 height plus the slot 14
            ' gap) so the selected row is at the top. For example, 20 + 5 with teki1 = 3 gives Top
            ' = -75.
            i = data.meinL.Items(9)
            i += data.meinL.Items(14)
            i = i * teki1 * -1

            syubetsu0.Top = i

            ' Places the marker koko 21 pixels left of haikei, level with its top edge.
            top3 = haikei.Top
            koko.Top = top3
            left3 = haikei.Left - 21
            koko.Left = left3       '座標位置

        ElseIf kakuno2 >= teki1 Then   '非表示対象の場合

            If data.jidoL.Items(teki1) = "u" Then

                uset.Enabled = False
                dset.Enabled = True
                fset.Enabled = True
                oset.Enabled = True
                nset.Enabled = True

            End If
            If data.jidoL.Items(teki1) = "d" Then

                uset.Enabled = True
                dset.Enabled = False
                fset.Enabled = True
                oset.Enabled = True
                nset.Enabled = True

            End If
            If data.jidoL.Items(teki1) = "f" Then

                uset.Enabled = True
                dset.Enabled = True
                fset.Enabled = False
                oset.Enabled = True
                nset.Enabled = True

            End If
            If data.jidoL.Items(teki1) = "o" Then

                uset.Enabled = True
                dset.Enabled = True
                fset.Enabled = True
                oset.Enabled = False
                nset.Enabled = True

            End If
            If data.jidoL.Items(teki1) = "n" Then

                uset.Enabled = True
                dset.Enabled = True
                fset.Enabled = True
                oset.Enabled = True
                nset.Enabled = False

            End If

            namaeH.Text = data.taisyoL.Items(teki1)

            i = data.meinL.Items(9)
            i += data.meinL.Items(14)
            i = i * teki1 * -1

            syubetsu0.Top = i

            top3 = haikei.Top
            koko.Top = top3
            left3 = haikei.Left - 21
            koko.Left = left3       '座標位置

        Else        '非表示状態の場合

            ' Lower-section rows are read at teki1 + 1 to step over the extra position in taisyoL
            ' and jidoL.
            If data.jidoL.Items(teki1 + 1) = "u" Then

                uset.Enabled = False
                dset.Enabled = True
                fset.Enabled = True
                oset.Enabled = True
                nset.Enabled = True

            End If
            If data.jidoL.Items(teki1 + 1) = "d" Then

                uset.Enabled = True
                dset.Enabled = False
                fset.Enabled = True
                oset.Enabled = True
                nset.Enabled = True

            End If
            If data.jidoL.Items(teki1 + 1) = "f" Then

                uset.Enabled = True
                dset.Enabled = True
                fset.Enabled = False
                oset.Enabled = True
                nset.Enabled = True

            End If
            If data.jidoL.Items(teki1 + 1) = "o" Then

                uset.Enabled = True
                dset.Enabled = True
                fset.Enabled = True
                oset.Enabled = False
                nset.Enabled = True

            End If
            If data.jidoL.Items(teki1 + 1) = "n" Then

                uset.Enabled = True
                dset.Enabled = True
                fset.Enabled = True
                oset.Enabled = True
                nset.Enabled = False

            End If

            namaeH.Text = data.taisyoL.Items(teki1 + 1)

            ' The scroll uses the lower panel's pitch (slots 11 and 14) and the row's position
            ' within the lower section. With slot 7 = 3 and teki1 = 5 the offset is 1, so a pitch
            ' of 30 gives ikisaki0.Top = -30.
            i = data.meinL.Items(11)
            i += data.meinL.Items(14)
            i = i * (teki1 - kakuno2 - 1) * -1

            ikisaki0.Top = i

            top3 = haikei2.Top
            koko.Top = top3
            left3 = haikei2.Left - 21
            koko.Left = left3       '座標位置

        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected row from all three row lists after confirmation and lowers the matching
    ''' section counter. It then selects the row above and re-syncs the panel as Button4 does.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click

        Dim teki1 As Integer
        Dim point3 As Integer
        Dim kakuno1 As Integer
        Dim kakuno2 As Integer
        Dim i As Integer

        point3 = select1.Text
        kakuno1 = data.meinL.Items(6)
        kakuno2 = data.meinL.Items(7)
        i = data.meinL.Items(8)

        ' Before asking for confirmation, the delete is refused when the row is in the lower
        ' section and slot 8 is already 0, or when the row is in the upper section and slot 7 is
        ' 0.
        If kakuno2 < point3 AndAlso i = 0 Then
            '一番上の非表示空白より上の場合
            MessageBox.Show("これ以上削除できません", _
               "あっ", _
              MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If kakuno2 >= point3 AndAlso kakuno2 = 0 Then
            '一番下の表示空白より下の場合
            MessageBox.Show("これ以上削除できません", _
               "あっ", _
              MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Only a Yes answer changes anything; No leaves every list as it was.
        If MessageBox.Show("選択されたデータを削除しますか？", _
             "削除後は戻せないよ", _
             MessageBoxButtons.YesNo, _
             MessageBoxIcon.Question) = DialogResult.Yes Then
            'ダイアログボックスが表示される

            If kakuno2 < point3 Then
                '非表示空白より下の場合
                point3 = point3 + 1
                ' Same offset rule as the insert: lower rows are one further down in taisyoL and
                ' jidoL, while dataL is removed at point3 directly.
                data.taisyoL.Items.RemoveAt(point3)
                point3 = point3 - 1
            Else
                '非表示空白より上の場合
                data.taisyoL.Items.RemoveAt(point3)
            End If

            If kakuno2 < point3 Then
                '非表示空白より下の場合
                point3 = point3 + 1
                data.jidoL.Items.RemoveAt(point3)
                point3 = point3 - 1
            Else
                '非表示空白より上の場合
                data.jidoL.Items.RemoveAt(point3)
            End If

            dataL.Items.RemoveAt(point3)

            ' Both tests use the slot 7 value read before the deletion, so exactly one counter is
            ' lowered.
            If kakuno2 < point3 Then
                '非表示空白より下の場合
                teki1 = i - 1
                data.meinL.Items.RemoveAt(8)
                data.meinL.Items.Insert(8, teki1)
            End If

            If kakuno2 >= point3 Then
                '非表示空白以上の場合
                teki1 = kakuno2 - 1
                data.meinL.Items.RemoveAt(7)
                data.meinL.Items.Insert(7, teki1)
            End If

            ' Moves the selection to the row above. Deleting row 0 clamps to 0, which selects the
            ' row that moved up into its place.
            point3 = point3 - 1

            If point3 = -1 Then
                point3 = 0
            End If


            dataL.SelectedIndex = point3

            mainga.hyoji001()
            teki1 = dataL.SelectedIndex

            ' If the list is empty after the redraw, SelectedIndex is -1 and the handler ends
            ' here.
            If teki1 < 0 Then   '選択位置が無くなったらリターン
                Exit Sub
            End If

            kakuno1 = data.meinL.Items(6)
            kakuno2 = data.meinL.Items(7)

            ' Same panel sync as after the insert, so rows past slot 7 are again read at teki1 + 1
            ' and scrolled in ikisaki0.
            If kakuno1 = 0 Then       '全表示

                If kakuno2 < teki1 Then   '選択位置が非表示の場合戻る
                    MessageBox.Show("今の設定ではこの項目の編集はできません", _
                    "あっ", _
                   MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                If data.jidoL.Items(teki1) = "u" Then

                    uset.Enabled = False
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = True

                End If
                If data.jidoL.Items(teki1) = "d" Then

                    uset.Enabled = True
                    dset.Enabled = False
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = True

                End If
                If data.jidoL.Items(teki1) = "f" Then

                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = False
                    oset.Enabled = True
                    nset.Enabled = True

                End If
                If data.jidoL.Items(teki1) = "o" Then

                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = False
                    nset.Enabled = True

                End If
                If data.jidoL.Items(teki1) = "n" Then

                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = False

                End If

                namaeH.Text = data.taisyoL.Items(teki1)

                i = data.meinL.Items(9)
                i += data.meinL.Items(14)
                i = i * teki1 * -1

                syubetsu0.Top = i

                point3 = haikei.Top
                koko.Top = point3
                kakuno1 = haikei.Left - 21
                koko.Left = kakuno1       '座標位置

            ElseIf kakuno2 >= teki1 Then   '非表示対象の場合

                If data.jidoL.Items(teki1) = "u" Then

                    uset.Enabled = False
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = True

                End If
                If data.jidoL.Items(teki1) = "d" Then

                    uset.Enabled = True
                    dset.Enabled = False
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = True

                End If
                If data.jidoL.Items(teki1) = "f" Then

                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = False
                    oset.Enabled = True
                    nset.Enabled = True

                End If
                If data.jidoL.Items(teki1) = "o" Then

                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = False
                    nset.Enabled = True

                End If
                If data.jidoL.Items(teki1) = "n" Then

                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = False

                End If

                namaeH.Text = data.taisyoL.Items(teki1)

                i = data.meinL.Items(9)
                i += data.meinL.Items(14)
                i = i * teki1 * -1

                syubetsu0.Top = i

                point3 = haikei.Top
                koko.Top = point3
                kakuno1 = haikei.Left - 21
                koko.Left = kakuno1       '座標位置

            Else        '非表示状態の場合

                If data.jidoL.Items(teki1 + 1) = "u" Then

                    uset.Enabled = False
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = True

                End If
                If data.jidoL.Items(teki1 + 1) = "d" Then

                    uset.Enabled = True
                    dset.Enabled = False
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = True

                End If
                If data.jidoL.Items(teki1 + 1) = "f" Then

                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = False
                    oset.Enabled = True
                    nset.Enabled = True

                End If
                If data.jidoL.Items(teki1 + 1) = "o" Then

                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = False
                    nset.Enabled = True

                End If
                If data.jidoL.Items(teki1 + 1) = "n" Then

                    uset.Enabled = True
                    dset.Enabled = True
                    fset.Enabled = True
                    oset.Enabled = True
                    nset.Enabled = False

                End If

                namaeH.Text = data.taisyoL.Items(teki1 + 1)

                i = data.meinL.Items(11)
                i += data.meinL.Items(14)
                i = i * (teki1 - kakuno2 - 1) * -1

                ikisaki0.Top = i

                point3 = haikei2.Top
                koko.Top = point3
                kakuno1 = haikei2.Left - 21
                koko.Left = kakuno1       '座標位置

            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets the selected row's code in jidoL to "u", mapping the dataL index with the same +1 for
    ''' rows past slot 7. It returns early when select1 is not a number or is outside dataL's range,
    ''' and it does not call the redraw.
    ''' </summary>
    Private Sub uset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uset.Click

        Dim j4 As String
        Dim point3 As Integer
        Dim kakuno2 As Integer

        kakuno2 = data.meinL.Items(7)
        If Not IsNumeric(select1.Text) OrElse select1.Text < 0 OrElse select1.Text >= dataL.Items.Count Then Exit Sub
        point3 = select1.Text

        If kakuno2 < point3 Then
            point3 = point3 + 1
        End If

        j4 = "u"

        data.jidoL.Items.RemoveAt(point3)
        data.jidoL.Items.Insert(point3, j4)

        ' Because "u" was just written, this path disables uset and enables the other four
        ' buttons.
        If data.jidoL.Items(point3) = "u" Then

            uset.Enabled = False
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = True

        End If
        If data.jidoL.Items(point3) = "d" Then

            uset.Enabled = True
            dset.Enabled = False
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = True

        End If
        If data.jidoL.Items(point3) = "f" Then

            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = False
            oset.Enabled = True
            nset.Enabled = True

        End If
        If data.jidoL.Items(point3) = "o" Then

            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = False
            nset.Enabled = True

        End If
        If data.jidoL.Items(point3) = "n" Then

            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = False

        End If

    End Sub

End Class
End Namespace
