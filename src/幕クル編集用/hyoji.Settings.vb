' Edits the display settings held in list controls on the form `data`. `meinL` works as a
' positional settings record, and `taisyoL` and `jidoL` hold a name and a one-letter code for each
' frame. Choosing a row in `dataL` enables the code buttons, fills the name box and scrolls the
' strip images so the chosen frame shows. Most buttons replace one `meinL` slot and then call
' `mainga.hyoji001()` to redraw. `meinL(6)` picks one strip (0) or two. `meinL(7)` is the last row
' of the first strip, and rows after it map one entry further into `taisyoL` and `jidoL`.
Namespace 幕クル編集用
Partial Public Class hyoji
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Brings the form into line with the chosen `dataL` row: the enabled code buttons, the name
    ''' box, the strip offset and the position of the `koko` marker.
    ''' </summary>
    Private Sub dataL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dataL.SelectedIndexChanged
        Dim selecti As Integer
        Dim kochecktemp As Integer
        selecti = dataL.SelectedIndex
        ' The index is written to `select1` before the negative check, so the rename and resize
        ' handlers read -1 when no row is selected.
        select1.Text = selecti
        If selecti < 0 Then
            Exit Sub
        End If

        Dim ichishu As Integer
        Dim ichihyouji As Integer
        ' `meinL(6)` is the strip mode and `meinL(7)` is the last row index that belongs to the
        ' first strip.
        ichishu = data.meinL.Items(6)
        ichihyouji = data.meinL.Items(7)
        If ichishu = 0 Then
            ' In one-strip mode, rows past the boundary are refused. For example, with
            ' `meinL(7)`=5, row 6 shows the message and nothing else changes.
            If ichihyouji < selecti Then
                MessageBox.Show("今の設定ではこの項目の編集はできません", "あっ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If
            ' Exactly one of the five code buttons is disabled, the one matching the row's current
            ' code. A code outside u/d/f/o/n leaves the buttons as they were.
            If data.jidoL.Items(selecti) = "u" Then
                Me.uset.Enabled = False
                Me.dset.Enabled = True
                Me.fset.Enabled = True
                Me.oset.Enabled = True
                Me.nset.Enabled = True
            End If
            If data.jidoL.Items(selecti) = "d" Then
                Me.uset.Enabled = True
                Me.dset.Enabled = False
                Me.fset.Enabled = True
                Me.oset.Enabled = True
                Me.nset.Enabled = True
            End If
            If data.jidoL.Items(selecti) = "f" Then
                Me.uset.Enabled = True
                Me.dset.Enabled = True
                Me.fset.Enabled = False
                Me.oset.Enabled = True
                Me.nset.Enabled = True
            End If
            If data.jidoL.Items(selecti) = "o" Then
                Me.uset.Enabled = True
                Me.dset.Enabled = True
                Me.fset.Enabled = True
                Me.oset.Enabled = False
                Me.nset.Enabled = True
            End If
            If data.jidoL.Items(selecti) = "n" Then
                Me.uset.Enabled = True
                Me.dset.Enabled = True
                Me.fset.Enabled = True
                Me.oset.Enabled = True
                Me.nset.Enabled = False
            End If
            namaeH.Text = data.taisyoL.Items(selecti)
            kochecktemp = data.meinL.Items(9)
            kochecktemp = kochecktemp + data.meinL.Items(14)
            ' The strip moves up by one frame pitch per row, where the pitch is frame height
            ' `meinL(9)` plus gap `meinL(14)`. For example, 40, 2 and row 3 give a Top of -126.
            kochecktemp = kochecktemp * selecti * -1
            syubetsu0.Top = kochecktemp
            kochecktemp = haikei.Top
            ' The marker sits 21 pixels left of the first strip's frame.
            koko.Top = kochecktemp
            kochecktemp = haikei.Left - 21
            koko.Left = kochecktemp

        Else
            ' In two-strip mode, rows up to the boundary behave exactly as in one-strip mode.
            If ichihyouji >= selecti Then
                If data.jidoL.Items(selecti) = "u" Then
                    Me.uset.Enabled = False
                    Me.dset.Enabled = True
                    Me.fset.Enabled = True
                    Me.oset.Enabled = True
                    Me.nset.Enabled = True
                End If
                If data.jidoL.Items(selecti) = "d" Then
                    Me.uset.Enabled = True
                    Me.dset.Enabled = False
                    Me.fset.Enabled = True
                    Me.oset.Enabled = True
                    Me.nset.Enabled = True
                End If
                If data.jidoL.Items(selecti) = "f" Then
                    Me.uset.Enabled = True
                    Me.dset.Enabled = True
                    Me.fset.Enabled = False
                    Me.oset.Enabled = True
                    Me.nset.Enabled = True
                End If
                If data.jidoL.Items(selecti) = "o" Then
                    Me.uset.Enabled = True
                    Me.dset.Enabled = True
                    Me.fset.Enabled = True
                    Me.oset.Enabled = False
                    Me.nset.Enabled = True
                End If
                If data.jidoL.Items(selecti) = "n" Then
                    Me.uset.Enabled = True
                    Me.dset.Enabled = True
                    Me.fset.Enabled = True
                    Me.oset.Enabled = True
                    Me.nset.Enabled = False
                End If
                namaeH.Text = data.taisyoL.Items(selecti)
                kochecktemp = data.meinL.Items(9)
                kochecktemp = kochecktemp + data.meinL.Items(14)
                kochecktemp = kochecktemp * selecti * -1
                syubetsu0.Top = kochecktemp
                kochecktemp = haikei.Top
                koko.Top = kochecktemp
                kochecktemp = haikei.Left - 21
                koko.Left = kochecktemp
            Else
                ' Rows after the boundary read `jidoL` and `taisyoL` one entry further along, so
                ' one list entry at the boundary never appears in `dataL`.
                If data.jidoL.Items(selecti + 1) = "u" Then
                    Me.uset.Enabled = False
                    Me.dset.Enabled = True
                    Me.fset.Enabled = True
                    Me.oset.Enabled = True
                    Me.nset.Enabled = True
                End If
                If data.jidoL.Items(selecti + 1) = "d" Then
                    Me.uset.Enabled = True
                    Me.dset.Enabled = False
                    Me.fset.Enabled = True
                    Me.oset.Enabled = True
                    Me.nset.Enabled = True
                End If
                If data.jidoL.Items(selecti + 1) = "f" Then
                    Me.uset.Enabled = True
                    Me.dset.Enabled = True
                    Me.fset.Enabled = False
                    Me.oset.Enabled = True
                    Me.nset.Enabled = True
                End If
                If data.jidoL.Items(selecti + 1) = "o" Then
                    Me.uset.Enabled = True
                    Me.dset.Enabled = True
                    Me.fset.Enabled = True
                    Me.oset.Enabled = False
                    Me.nset.Enabled = True
                End If
                If data.jidoL.Items(selecti + 1) = "n" Then
                    Me.uset.Enabled = True
                    Me.dset.Enabled = True
                    Me.fset.Enabled = True
                    Me.oset.Enabled = True
                    Me.nset.Enabled = False
                End If
                namaeH.Text = data.taisyoL.Items(selecti + 1)
                kochecktemp = data.meinL.Items(11)
                kochecktemp = kochecktemp + data.meinL.Items(14)
                ' The frame number counts from the first row after the boundary. With `meinL(7)`=5
                ' and row 7, that gives frame 1; with `meinL(11)`=30 and gap 2, Top becomes -32.
                kochecktemp = kochecktemp * (selecti - ichihyouji - 1) * -1
                ikisaki0.Top = kochecktemp
                kochecktemp = haikei2.Top
                koko.Top = kochecktemp
                kochecktemp = haikei2.Left - 21
                koko.Left = kochecktemp
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns to the main form only after the user confirms. Edits that were not saved are left in
    ''' the lists and are not written out.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If MessageBox.Show("保存してないデータは消えますが戻りますか？", "もどるよ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Me.Hide()
            mainga.Show()
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        Dim result As Integer


        Dim filename As String
        filename = data.fdpass.Text + "mmains.csv"

        Dim memotext As String

        ' Uses code page 932 (Shift_JIS) and overwrites any existing file, because the append
        ' argument is False.
        Dim d As System.IO.StreamWriter = New System.IO.StreamWriter(filename, False, System.Text.Encoding.GetEncoding(932))

        memotext = data.meinL.Items(0) + ","

        Dim mk As Integer

        Dim mc As String

        Dim ji As String

        ' The header line is `meinL` items 0 to 22 joined by commas, so `meinL` must hold at least
        ' 23 items.
        For mk = 1 To 21
            mc = data.meinL.Items(mk)
            memotext = memotext + mc + ","
        Next
        mc = data.meinL.Items(22)
        memotext = memotext + mc
        result = data.meinL.Items(7)
        ' The last data row index is `meinL(7)`+`meinL(8)`+2. For example, 5 and 3 give 10, so
        ' rows 0 to 10 are written, 11 lines in all.
        result = result + data.meinL.Items(8) + 2

        d.WriteLine(memotext)

        For mk = 0 To result
            mc = data.taisyoL.Items(mk)
            ji = data.jidoL.Items(mk)
            ' Each data row is the name and its one-letter code, separated by a comma.
            memotext = mc + "," + ji
            d.WriteLine(memotext)
        Next
        d.Close()
        MessageBox.Show(filename + "に保存しました", "保存完了！")
    End Sub

    ''' <summary>
    ''' Prepares the position editor form `ichihen` from the stored coordinates and then switches to
    ''' it. In one-strip mode, the second strip's controls there are hidden.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ichishu As Integer
        ichishu = data.meinL.Items(6)
        If ichishu = 0 Then
            ' `meinL(17)` and `meinL(18)` are the first strip's left and top. `meinL(19)` and
            ' `meinL(20)` are the second strip's left and top.
            ichihen.haikei.Top = data.meinL.Items(18)
            ichihen.haikei.Left = data.meinL.Items(17)
            ichihen.syutop.Text = ichihen.haikei.Top
            ichihen.syuleft.Text = ichihen.haikei.Left
            ichihen.syuza.Text = "行先側"
            ichihen.ikileft.Hide()
            ichihen.ikitop.Hide()
            ichihen.ikiza.Hide()
            ichihen.Button4.Hide()
            ichihen.Label3.Hide()
            ichihen.Label4.Hide()
            ichihen.haikei2.Hide()
        Else
            ichihen.haikei.Top = data.meinL.Items(18)
            ichihen.haikei.Left = data.meinL.Items(17)
            ichihen.syutop.Text = ichihen.haikei.Top
            ichihen.syuleft.Text = ichihen.haikei.Left
            ichihen.syuza.Text = "種別側"
            ichihen.haikei2.Top = data.meinL.Items(20)
            ichihen.haikei2.Left = data.meinL.Items(19)
            ichihen.ikitop.Text = ichihen.haikei2.Top
            ichihen.ikileft.Text = ichihen.haikei2.Left
            ichihen.ikiza.Text = "行先側"
            ichihen.ikileft.Show()
            ichihen.ikitop.Show()
            ichihen.ikiza.Show()
            ichihen.Button4.Show()
            ichihen.Label3.Show()
            ichihen.Label4.Show()
            ichihen.haikei2.Show()
        End If
        Me.Hide()
        ichihen.Show()
    End Sub

    ''' <summary>
    ''' Loads `makuga2.bmp` into the second-strip picture on both forms. A missing file stops before
    ''' the mode is touched.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Dim filename As String
        filename = data.fdpass.Text + "makuga2.bmp"
        If My.Computer.FileSystem.FileExists(filename) Then
            ikisaki0.Image = Image.FromFile(filename)
            ichihen.ikisaki0.Image = Image.FromFile(filename)
        Else
            MessageBox.Show("このフォルダには右側表示用画像「" & "makuga2.bmp" & "」がありません。", "あっ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim h11 As Integer
        Dim saveg As String
        h11 = data.meinL.Items(13)
        ' When `meinL(13)` is 4, the image is still loaded but the mode is not switched.
        If h11 = 4 Then
            Exit Sub
        End If

        ' Puts 1 in `meinL(6)`, which selects two-strip mode.
        saveg = 1
        data.meinL.Items.RemoveAt(6)
        data.meinL.Items.Insert(6, saveg)
        mainga.hyoji001()
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label15.Click

    End Sub

    ''' <summary>
    ''' Renames the selected row in both `taisyoL` and `dataL`.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim hennamae As String
        Dim itival As Integer
        Dim itival6 As Integer
        ' The index comes from select1 before any list is changed. With no row selected it is -1
        ' and nothing is renamed.
        itival = CInt(select1.Text)
        If itival < 0 Then Exit Sub
        Dim ichishu As Integer
        Dim ichihyouji As Integer
        ichishu = data.meinL.Items(6)
        ichihyouji = data.meinL.Items(7)

        If ichishu = 0 Then
            ' Applies the same one-strip refusal as the selection handler.
            If ichihyouji < select1.Text Then
                MessageBox.Show("今の設定ではこの項目の編集はできません", "あっ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If
        itival6 = data.meinL.Items(7)
        itival = select1.Text
        ' Shifts the index past the boundary gap for `taisyoL`. For example, with `meinL(7)`=5,
        ' row 7 becomes list index 8.
        If itival6 < itival Then
            itival = itival + 1
        End If
        hennamae = namaeH.Text
        data.taisyoL.Items.RemoveAt(itival)
        data.taisyoL.Items.Insert(itival, hennamae)
        ' Shifts the index back, because `dataL` has no gap entry at the boundary.
        If itival6 < itival Then
            itival = itival - 1
        End If
        hennamae = namaeH.Text
        dataL.Items.RemoveAt(itival)
        dataL.Items.Insert(itival, hennamae)

        ' Reselecting the row runs the selection handler again, which refreshes `select1`, the
        ' name box and the buttons.
        dataL.SelectedIndex = itival


    End Sub

    ''' <summary>
    ''' Stores the text of `datanamae` as the data name in `meinL(0)` and redraws the main form.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim hennamae As String
        hennamae = datanamae.Text
        data.meinL.Items.RemoveAt(0)
        data.meinL.Items.Insert(0, hennamae)
        mainga.hyoji001()
    End Sub

    ''' <summary>
    ''' Saves the first strip's frame count and size settings, resizes its frames on both forms, and
    ''' realigns the strip for the current row.
    ''' </summary>
    Private Sub syuhen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles syuhen.Click

        Dim hennamae As String
        Dim itival As Integer

        hennamae = komai.Text
        ' Each slot is replaced by RemoveAt followed by Insert at the same index, so every other
        ' setting keeps its position. A shifted index would corrupt both the save file and later
        ' reads.
        data.meinL.Items.RemoveAt(3)
        data.meinL.Items.Insert(3, hennamae)

        hennamae = tate1.Text
        data.meinL.Items.RemoveAt(9)
        data.meinL.Items.Insert(9, hennamae)
        ' The size text is converted to an integer here, after `meinL(9)` has already been
        ' replaced. Text that is not a number fails at this step.
        haikei.Height = tate1.Text
        ichihen.haikei.Height = tate1.Text
        hennamae = yoko1.Text
        data.meinL.Items.RemoveAt(10)
        data.meinL.Items.Insert(10, hennamae)
        haikei.Width = yoko1.Text
        ichihen.haikei.Width = yoko1.Text
        hennamae = sukima1.Text
        data.meinL.Items.RemoveAt(14)
        data.meinL.Items.Insert(14, hennamae)
        mainga.hyoji001()
        itival = select1.Text
        Dim itival2 As Integer
        itival2 = data.meinL.Items(7)
        ' When the selected row belongs to the second strip, `meinL(3)` is used as the frame index
        ' for the first strip.
        If itival > itival2 Then
            itival = data.meinL.Items(3)
        End If

        itival2 = data.meinL.Items(9)
        itival2 = itival2 + data.meinL.Items(14)
        ' For example, height 40, gap 2 and index 3 give -126. `haikeiA` on the editor form moves
        ' to +126 so it stays over the same frame.
        itival2 = itival2 * itival * -1
        syubetsu0.Top = itival2
        ichihen.syubetsu0.Top = itival2
        ichihen.haikeiA.Top = itival2 * -1
    End Sub

    ''' <summary>
    ''' Saves the second strip's frame count and size, resizes its frames, and realigns it using the
    ''' gap `meinL(14)` that `syuhen` sets.
    ''' </summary>
    Private Sub ikihen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ikihen.Click
        Dim hennamae As String
        Dim itival As Integer
        hennamae = komai2.Text
        data.meinL.Items.RemoveAt(4)
        data.meinL.Items.Insert(4, hennamae)

        hennamae = tate2.Text
        data.meinL.Items.RemoveAt(11)
        data.meinL.Items.Insert(11, hennamae)
        haikei2.Height = tate2.Text
        ichihen.haikei2.Height = tate2.Text
        hennamae = yoko2.Text
        data.meinL.Items.RemoveAt(12)
        data.meinL.Items.Insert(12, hennamae)
        haikei2.Width = yoko2.Text
        ichihen.haikei2.Width = yoko2.Text
        mainga.hyoji001()
        itival = select1.Text
        Dim itival2 As Integer
        itival2 = data.meinL.Items(7)
        ' When the selection is on the first side, meinL(4) is used as the frame index for the
        ' second strip. Otherwise the position after the boundary is used, as in the selection
        ' handler.
        If itival <= itival2 Then
            itival = data.meinL.Items(4)
        Else
            itival = itival - itival2 - 1
        End If
        itival2 = data.meinL.Items(11)
        itival2 = itival2 + data.meinL.Items(14)
        itival2 = itival2 * itival * -1
        ikisaki0.Top = itival2
        ichihen.ikisaki0.Top = itival2
        ' `haikeiB` is given the opposite offset so it follows the second strip's frame.
        ichihen.haikeiB.Top = itival2 * -1
    End Sub

    ''' <summary>
    ''' Loads `mado1.bmp` as an overlay on the first strip in the editor form and records that it is
    ''' shown.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click

        Dim filename As String
        filename = data.fdpass.Text + "mado1.bmp"
        If My.Computer.FileSystem.FileExists(filename) Then
            Dim bmp As New System.Drawing.Bitmap(Image.FromFile(filename))
            ' White pixels become transparent, so only the non-white parts cover the strip.
            bmp.MakeTransparent(System.Drawing.Color.White)
            ' The previous bitmap is disposed before it is replaced, so repeated loads do not keep
            ' old images.
            If ichihen.haikeiA.Image IsNot Nothing Then ichihen.haikeiA.Image.Dispose()
            ichihen.haikeiA.Image = bmp
            ichihen.haikeiA.Show()
        Else
            ' A missing file hides the overlay and leaves `meinL(21)` unchanged.
            MessageBox.Show("このフォルダには幕の画像「" & "mado1.bmp" & "」がありません。", "あっ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ichihen.haikeiA.Hide()
            Exit Sub
        End If

        Dim savegx As String
        savegx = 1
        ' `meinL(21)` is 1 while the first overlay is on and 0 while it is off.
        data.meinL.Items.RemoveAt(21)
        data.meinL.Items.Insert(21, savegx)
        mainga.hyoji001()
    End Sub

    ''' <summary>
    ''' Hides the first overlay and clears its flag. The bitmap stays assigned, so turning it back
    ''' on reloads the file.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ichihen.haikeiA.Hide()
        Dim savegx As String
        savegx = 0
        data.meinL.Items.RemoveAt(21)
        data.meinL.Items.Insert(21, savegx)
        mainga.hyoji001()
    End Sub

    ''' <summary>
    ''' Works like `Button18`, but for `mado2.bmp`, `haikeiB` and flag `meinL(22)`.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Dim filename As String
        filename = data.fdpass.Text + "mado2.bmp"
        If My.Computer.FileSystem.FileExists(filename) Then
            Dim bmp As New System.Drawing.Bitmap(Image.FromFile(filename))
            bmp.MakeTransparent(System.Drawing.Color.White)
            If ichihen.haikeiB.Image IsNot Nothing Then ichihen.haikeiB.Image.Dispose()
            ichihen.haikeiB.Image = bmp
            ichihen.haikeiB.Show()
        Else
            MessageBox.Show("このフォルダには幕の画像「" & "mado2.bmp" & "」がありません。", "あっ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ichihen.haikeiB.Hide()
            Exit Sub
        End If


        Dim savegx As String

        savegx = 1
        data.meinL.Items.RemoveAt(22)
        data.meinL.Items.Insert(22, savegx)
        mainga.hyoji001()
    End Sub

    ''' <summary>
    ''' Hides the second overlay and clears `meinL(22)`.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        ichihen.haikeiB.Hide()
        Dim savegx As String
        savegx = 0
        data.meinL.Items.RemoveAt(22)
        data.meinL.Items.Insert(22, savegx)
        mainga.hyoji001()
    End Sub

    ''' <summary>
    ''' Loads `haikei.bmp` as the editor's background and marks it as on with "y" in `meinL(5)`. A
    ''' missing file leaves the flag as it was.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click

        Dim savegx As String
        savegx = data.meinL.Items(5)

        savegx = data.fdpass.Text + "haikei.bmp"
        If My.Computer.FileSystem.FileExists(savegx) Then
            If ichihen.haikeiPic.Image IsNot Nothing Then ichihen.haikeiPic.Image.Dispose()
            ichihen.haikeiPic.Image = Image.FromFile(savegx)
        Else
            MessageBox.Show("このフォルダには背景画像「" & "haikei.bmp" & "」がありません。", "あっ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' `meinL(5)` holds "y" or "n", not 1 or 0 like the other flags.
        savegx = "y"
        data.meinL.Items.RemoveAt(5)
        data.meinL.Items.Insert(5, savegx)
        mainga.hyoji001()
    End Sub

    ''' <summary>
    ''' Disposes and clears the editor background and stores "n" in `meinL(5)`.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Dim savegx As String
        ichihen.haikeiPic.Image.Dispose()
        ichihen.haikeiPic.Image = Nothing
        savegx = "n"
        data.meinL.Items.RemoveAt(5)
        data.meinL.Items.Insert(5, savegx)
        mainga.hyoji001()
    End Sub

    ''' <summary>
    ''' Sets `meinL(16)` to 1. `Button26` sets it back to 0, and both redraw the main form.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        Dim savegx As String
        savegx = 1
        data.meinL.Items.RemoveAt(16)
        data.meinL.Items.Insert(16, savegx)
        mainga.hyoji001()
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Dim savegx As String
        savegx = 0
        data.meinL.Items.RemoveAt(16)
        data.meinL.Items.Insert(16, savegx)
        mainga.hyoji001()
    End Sub

    ''' <summary>
    ''' Returns to one-strip mode by storing 0 in `meinL(6)`. It is the counterpart of `Button6`.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim savegx As String
        savegx = 0
        data.meinL.Items.RemoveAt(6)
        data.meinL.Items.Insert(6, savegx)
        mainga.hyoji001()
    End Sub
End Class
End Namespace
