' Lists the sign folders found under the current directory and opens the chosen one on the display
' forms. filechk scans each subfolder for an mmains.csv file. For each one it fills four lists in
' step: the CSV path, the folder, a preview image path and a display name, so one index addresses
' all four. Selecting a name stores that index in rain01 and shows the preview. Button3 then reads
' the whole CSV, loads the bitmaps into hyoji and the code lists into sosaban, and hands control
' to those two forms.
Imports System.IO
Namespace makuapri
Public Class mainga

    ''' <summary>
    ''' Rescans the folders, so sign folders added while the program runs appear in the list.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        filechk()
    End Sub

    Sub filechk2()

    End Sub

    ''' <summary>
    ''' Rebuilds the folder list and the four index-aligned lists from scratch.
    ''' </summary>
    Sub filechk()

        'リストボックスのクリア
        forda1.ClearSelected()
        ' All five lists are emptied first, so a rescan never leaves entries from an earlier scan.
        forda1.Items.Clear()
        list001.Items.Clear()
        list002.Items.Clear()
        pic001.Items.Clear()
        sentaku001.Items.Clear()

        Dim folpath, folname, picpath As String
        Dim i As Integer
        Dim icnt As Integer
        Dim fcnt As Integer
        ' icnt counts every subfolder, while fcnt counts only folders that have a CSV and so is
        ' the index of the entry just added to list002.
        icnt = 0
        fcnt = 0

        ''カレントディレクトリの取得
        Dim di As IO.DirectoryInfo = New IO.DirectoryInfo(CurDir)

        ''サブディレクトリの取得
        Dim sdi As IO.DirectoryInfo
        For Each sdi In di.GetDirectories()
            forda1.Items.Add(sdi.Name)
            icnt = icnt + 1
        Next

        folpath = CurDir()

        ' With no subfolders, every list stays empty and nothing can be opened.
        If icnt = 0 Then

            Exit Sub
        End If

        For i = 0 To icnt - 1

            ' A subfolder named A gives the path current directory, then A, then mmains.csv, each
            ' joined by the platform's separator.
            picpath = folpath & IO.Path.DirectorySeparatorChar & forda1.Items(i) & IO.Path.DirectorySeparatorChar & "mmains.csv"
            folname = folpath & IO.Path.DirectorySeparatorChar & forda1.Items(i) & IO.Path.DirectorySeparatorChar
            ' After the loop, text001 holds the last path tried, whether or not that file existed.
            text001.Text = picpath

            If My.Computer.FileSystem.FileExists(picpath) Then


                ' Entries are added only when the CSV exists, which keeps list001, list002, pic001
                ' and sentaku001 on the same indexes.
                list001.Items.Add(picpath)
                list002.Items.Add(folname)


                'アプリケーションフォルダのファイルを開く
                Dim sr As New System.IO.StreamReader( _
                    picpath, _
                    System.Text.Encoding.GetEncoding("Shift-JIS"))


                '全てのテキストを読み込む
                Dim dd As String = sr.ReadLine()

                ' Only the first line is read here: field 0 is the display name and field 1 is the
                ' preview image's file name inside the folder.
                Dim s() As String = dd.Split(","c)
                Dim names As String = s(0)
                Dim iknames As String = s(1)
                ' list002(fcnt) is the folder added just above, so the preview path is that folder
                ' followed by the file name from field 1.
                folname = list002.Items(fcnt) & iknames
                pic001.Items.Add(folname)
                sentaku001.Items.Add(names)

                sr.Close()
                fcnt = fcnt + 1

            End If

        Next


    End Sub

    ''' <summary>
    ''' Does the same work as the selection-change handler, so clicking the already selected name
    ''' reloads its preview.
    ''' </summary>
    Private Sub sentaku001_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sentaku001.MouseClick

        Dim ss As Integer
        Dim tn As String

        ss = sentaku001.SelectedIndex
        ' The index is kept as text for Button3 to read back; it is -1 when nothing is selected.
        rain01.Text = ss

        If ss < 0 Then
            Exit Sub
        End If


        tn = pic001.Items(ss)
        If My.Computer.FileSystem.FileExists(tn) = True Then
            ' Disposing the old image releases its file before the next one is loaded from disk.
            If sentaku002.Image IsNot Nothing Then sentaku002.Image.Dispose()
            sentaku002.Image = System.Drawing.Image.FromFile(tn)
        End If
    End Sub

    ''' <summary>
    ''' Opens the selected sign. It reads the CSV header, then a block of rows for the first strip,
    ''' then (when field 6 is 1, 2 or 3) one skipped line and a block for the second strip.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim hosoku As String
        Dim rain As Integer
        Dim svoid As Integer
        Dim ikvoid As Integer
        Dim bakeihaba As Integer
        Dim bakeitakasa As Integer
        Dim surima As Integer
        Dim haikeiflg As Integer
        Dim aty As Integer
        Dim bakeihaba2 As Integer

        Dim imgmove As Integer

        Dim kensu As Integer
        Dim dosa As Integer

        ' With no sign listed at the index nothing opens, and the display's timers keep their lists.
        If rain01.Text >= list001.Items.Count Then Exit Sub

        ' The lists are cleared before reading, so opening a sign again does not append to the
        ' previous entries.
        hyoji.Llist1.Items.Clear()
        hyoji.Llist2.Items.Clear()
        hyoji.Llist3.Items.Clear()
        sosaban.syubetu00.Items.Clear()
        sosaban.ikisaki00.Items.Clear()

        rain = rain01.Text
        ' This check comes after the lists are cleared, so a -1 index leaves them empty.
        If rain < 0 Then
            Exit Sub
        End If


        Dim waypath As String
        Dim texta As String

        waypath = list001.Items(rain)

        'アプリケーションフォルダのファイルを開く
        Dim sr As New System.IO.StreamReader( _
           waypath, _
           System.Text.Encoding.GetEncoding("Shift-JIS"))


        '全てのテキストを読み込む
        Dim pos1 As String = sr.ReadLine()
        Dim spos1() As String = pos1.Split(","c)

        ' Fields 3 and 4 are the starting frame numbers for the two strips.
        hosoku = spos1(3)
        hyoji.syuima.Text = hosoku


        hosoku = spos1(4)
        hyoji.ikiima.Text = hosoku

        hosoku = spos1(5)
        ' Only a lowercase y loads haikei.bmp; any other value clears the background.
        If hosoku = "y" Then

            hosoku = list002.Items(rain) + "haikei.bmp"


            hyoji.haikeiPic.Image = System.Drawing.Image.FromFile(hosoku)

        Else
            hyoji.haikeiPic.Image = Nothing
        End If

        ' Llist1 ends up holding fields 6 to 16 at positions 0 to 10, then field 21 at 11 and
        ' field 22 at 12. The code below reads settings back by these positions.
        hosoku = spos1(6)
        hyoji.Llist1.Items.Add(hosoku)
        hosoku = spos1(7)
        hyoji.Llist1.Items.Add(hosoku)
        hosoku = spos1(8)
        hyoji.Llist1.Items.Add(hosoku)
        hosoku = spos1(9)
        hyoji.Llist1.Items.Add(hosoku)
        hosoku = spos1(10)
        hyoji.Llist1.Items.Add(hosoku)
        hosoku = spos1(11)
        hyoji.Llist1.Items.Add(hosoku)
        hosoku = spos1(12)
        hyoji.Llist1.Items.Add(hosoku)
        hosoku = spos1(13)
        hyoji.Llist1.Items.Add(hosoku)
        hosoku = spos1(14)
        hyoji.Llist1.Items.Add(hosoku)
        hosoku = spos1(15)
        hyoji.Llist1.Items.Add(hosoku)
        hosoku = spos1(16)
        hyoji.Llist1.Items.Add(hosoku)
        hosoku = spos1(21)
        hyoji.Llist1.Items.Add(hosoku)
        hosoku = spos1(22)
        hyoji.Llist1.Items.Add(hosoku)


        ' Fields 17 to 20 are the left and top positions of haikei and haikei2, converted with
        ' Val.
        imgmove = Val(spos1(17))
        hyoji.haikei.Left = imgmove
        hyoji.haikeiA.Left = 0

        imgmove = Val(spos1(18))
        hyoji.haikei.Top = imgmove


        imgmove = Val(spos1(19))
        hyoji.haikei2.Left = imgmove

        imgmove = Val(spos1(20))
        hyoji.haikei2.Top = imgmove

        ' Field 7 is the last row index of the first block, so a value of 5 makes the loop read
        ' six lines. Field 8 does the same for the second block.
        haikeiflg = CInt(spos1(6))
        imgmove = CInt(spos1(7))
        bakeihaba2 = CInt(spos1(8))

        bakeitakasa = CInt((spos1(7)) + (spos1(8)))


        dosa = 0

        For kensu = 0 To imgmove
            pos1 = sr.ReadLine()
            spos1 = pos1.Split(","c)

            ' Column 1 of each row goes to the display list and column 0 to the control panel
            ' list, keeping both lists on matching indexes.
            texta = spos1(1)
            hyoji.Llist2.Items.Add(texta)


            texta = spos1(0)
            sosaban.syubetu00.Items.Add(texta)


        Next kensu

        ' These are Llist1 positions 3, 4 and 11, which hold CSV fields 9 (height), 10 (width) and
        ' 21 (transparency flag).
        svoid = hyoji.Llist1.Items(3)
        bakeihaba = hyoji.Llist1.Items(4)
        aty = hyoji.Llist1.Items(11)

        hyoji.haikei.Width = bakeihaba
        hyoji.haikei.Height = svoid


        hosoku = list002.Items(rain) + "makuga1.bmp"

        hyoji.syubetsu0.Image = System.Drawing.Image.FromFile(hosoku)


        hosoku = list002.Items(rain) + "mado1.bmp"
        ' A value of 1 shows mado1.bmp over the strip with its white pixels made transparent; any
        ' other value hides the overlay.
        If aty = "1" Then
            'Make transparent
            Dim imgbitmap As New Bitmap(System.Drawing.Image.FromFile(hosoku))
            imgbitmap.MakeTransparent(Color.White)
            hyoji.haikeiA.Image = imgbitmap
            hyoji.haikeiA.Show()

        Else
            hyoji.haikeiA.Hide()
        End If


        ' The strip is shifted up by frame times (field 9 plus field 14). For example, frame 2
        ' with height 40 and gap 4 gives a Top of -88.
        ikvoid = CInt(hyoji.syuima.Text)
        surima = hyoji.Llist1.Items(3)
        surima = surima + hyoji.Llist1.Items(8)
        ikvoid = ikvoid * surima * -1
        hyoji.syubetsu0.Top = ikvoid

        If haikeiflg = 0 Then
            hyoji.haikei2.Hide()
        End If

        ' A field 6 value outside 0 to 3 leaves haikei2's visibility unchanged.
        If haikeiflg = 1 Or haikeiflg = 2 Or haikeiflg = 3 Then
            ' This line is read only to skip it before the second block of rows.
            pos1 = sr.ReadLine()
            For kensu = 0 To bakeihaba2
                pos1 = sr.ReadLine()
                spos1 = pos1.Split(","c)
                texta = spos1(1)
                hyoji.Llist3.Items.Add(texta)

                texta = spos1(0)
                sosaban.ikisaki00.Items.Add(texta)

            Next kensu

            ' The second strip uses fields 11 (height), 12 (width) and 22 (transparency flag), at
            ' Llist1 positions 5, 6 and 12.
            svoid = hyoji.Llist1.Items(5)
            bakeihaba = hyoji.Llist1.Items(6)

            hyoji.haikei2.Width = bakeihaba
            hyoji.haikei2.Height = svoid
            aty = hyoji.Llist1.Items(12)
            hosoku = list002.Items(rain) + "makuga2.bmp"
            '行き先
            hyoji.ikisaki0.Image = System.Drawing.Image.FromFile(hosoku)

            hosoku = list002.Items(rain) + "mado2.bmp"
            If aty = "1" Then

                Dim imgbitmap As New Bitmap(System.Drawing.Image.FromFile(hosoku))
                imgbitmap.MakeTransparent(Color.White)
                hyoji.haikeiB.Image = imgbitmap

                hyoji.haikeiB.Show()

            Else

                hyoji.haikeiB.Hide()

            End If


            hyoji.log00.Text = hyoji.ikisaki0.Visible

            ' Same offset formula, but using field 11 as the frame height.
            ikvoid = CInt(hyoji.ikiima.Text)
            surima = hyoji.Llist1.Items(5)
            surima = surima + hyoji.Llist1.Items(8)
            ikvoid = ikvoid * surima * -1
            hyoji.ikisaki0.Top = ikvoid
            hyoji.haikei2.Show()
        End If


        sr.Close()

        ' Negating the strip offsets places each overlay by the same amount in the other
        ' direction; a Top of -88 gives 88.
        hyoji.haikeiA.Top = hyoji.syubetsu0.Top * -1
        hyoji.haikeiB.Top = hyoji.ikisaki0.Top * -1


        ' The display's counters and flags restart at 0 for each newly opened sign.
        hyoji.syuzoka.Text = 0
        hyoji.ikizoka.Text = 0
        hyoji.makudoflg.Text = 0
        hyoji.makudoflg2.Text = 0
        hyoji.Show()
        sosaban.Show()
        ' Hiding, not closing, keeps this form and its lists for a later return.
        Me.Hide()
        sosaban.sentaku0.Text = 0
        sosaban.sentaku1.Text = 0

    End Sub

    ''' <summary>
    ''' Asks for confirmation and exits the application only on Yes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim result As DialogResult
        result = MessageBox.Show("終了しますか？", "終了", _
        MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        '選択に合わせて処理を行う
        If result = DialogResult.Yes Then
            Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' Fills the list as soon as the form first loads.
    ''' </summary>
    Private Sub mainga_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        filechk()
    End Sub

    Private Sub sentaku001_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sentaku001.SelectedIndexChanged
        Dim ss As Integer
        Dim tn As String

        ss = sentaku001.SelectedIndex
        rain01.Text = ss

        If ss < 0 Then
            Exit Sub
        End If


        tn = pic001.Items(ss)
        If My.Computer.FileSystem.FileExists(tn) = True Then
            If sentaku002.Image IsNot Nothing Then sentaku002.Image.Dispose()
            sentaku002.Image = System.Drawing.Image.FromFile(tn)
        End If
    End Sub

End Class
End Namespace
