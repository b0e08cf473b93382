' Lists the data sets found in subfolders of the current directory, previews the chosen one, and
' either loads it or builds a new default one before handing over to the hyoji form. filechk fills
' four parallel lists: csv path, folder path, preview image path and display name. Their shared
' index passes from sentaku001's selection through rain01 into Button3_Click. Button3_Click reads
' the csv's 23-field header into data.meinL and its two row sections into data.taisyoL, data.jidoL
' and hyoji.dataL. Button4_Click and Button5_Click fill the same lists with fixed defaults for a
' single or split display in a folder the user picks. All three then size and load images on
' ichihen and hyoji, call hyoji001 to copy the header into hyoji's controls, show hyoji and hide
' this form.
Imports System.Text
Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Drawing
Imports System.Windows.Forms

Namespace 幕クル編集用
''' <summary>
''' Start form of the editor: data sets are chosen here and opened or created through the lists on
''' data, hyoji and ichihen.
''' </summary>
Public Class mainga
    ''' <summary>
    ''' Rescans on demand, so folders added or removed since start-up show up; every list is rebuilt
    ''' from scratch.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        filechk()
    End Sub

    Sub filechk2()

    End Sub
    ''' <summary>
    ''' Checks each subfolder of the current directory for mmains.csv and adds every one found to
    ''' the parallel lists, which are emptied first.
    ''' </summary>
    Sub filechk()
        Dim ichiren As String
        Dim namae As String

        'まず最初にファイルを全部クリア'
        Me.forda1.ClearSelected()
        Me.forda1.Items.Clear()
        Me.list001.Items.Clear()
        Me.list002.Items.Clear()
        Me.pic001.Items.Clear()
        Me.sentaku001.Items.Clear()


        Dim pass001 As String
        Dim pass002 As String
        Dim pass003 As String
        ' CurDir is the process working directory, so which data sets appear depends on how the
        ' program was started.
        Dim xme01 As New DirectoryInfo(CurDir)
        ' sux counts folders scanned; sux2 counts folders holding mmains.csv and is therefore the
        ' next index in the four parallel lists.
        Dim sux As Integer
        Dim sux2 As Integer
        sux = 0
        sux2 = 0
        For Each di As DirectoryInfo In xme01.GetDirectories
            Me.forda1.Items.Add(di.Name)
            sux = sux + 1
        Next di

        pass001 = CurDir()


        ' With no subfolders the lists stay empty, and Button3_Click later exits at its range
        ' check.
        If sux = 0 Then
            Exit Sub
        End If

        Dim sux001 As Integer
        For sux001 = 0 To sux - 1
            ' Items 0 to sux - 1 are this scan's folders, as forda1 was emptied above.
            pass002 = pass001 & IO.Path.DirectorySeparatorChar & forda1.Items(sux001) & IO.Path.DirectorySeparatorChar & "mmains.csv"
            ' pass003 first holds the folder path with a trailing separator; it is reused below to
            ' build the preview image path.
            pass003 = pass001 & IO.Path.DirectorySeparatorChar & forda1.Items(sux001) & IO.Path.DirectorySeparatorChar
            ' Shows the path being checked; after the loop it holds the last folder's csv path
            ' whether or not that file existed.
            text001.Text = pass002

            'ファイルチェック２'
            If My.Computer.FileSystem.FileExists(pass002) = True Then
                list001.Items.Add(pass002)
                list002.Items.Add(pass003)

                Dim strwk As StreamReader
                Dim wk1 As String
                Dim wk2 As String
                Dim pwk1() As String
                'mmain.csvは、どこでも同じ' 
                strwk = New  _
                StreamReader(pass002, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' Only the first line is read: field 0 is the display name and field 1 a file name
                ' inside the folder. An empty file makes ReadLine return Nothing and Split then
                ' throws; a line without a comma leaves pwk1(1) out of range.
                wk1 = strwk.ReadLine

                pwk1 = wk1.Split(",")


                namae = pwk1(0)
                ichiren = pwk1(1)

                ' sux2 indexes the entry just added. list001, list002, pic001 and sentaku001 must
                ' stay in step so that one selected index addresses all four.
                pass003 = list002.Items(sux2) & ichiren
                ' Example: folder path …\A\ with field 1 x.bmp gives …\A\x.bmp as the preview
                ' path.
                pic001.Items.Add(pass003)

                sentaku001.Items.Add(namae)

                strwk.Close()

                sux2 = sux2 + 1

            End If

        Next
    End Sub
    ''' <summary>
    ''' Opens the data set chosen in sentaku001: reads its mmains.csv into the data lists, loads its
    ''' images onto ichihen and hyoji, and switches to hyoji.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '読み込んだデータを格納'
        data.meinL.Items.Clear()
        data.taisyoL.Items.Clear()
        data.jidoL.Items.Clear()
        ' hyoji.dataL is cleared as well because it receives the same row names as data.taisyoL,
        ' minus the section marker.
        hyoji.dataL.Items.Clear()

        Dim wk1 As String
        Dim wk2 As String
        Dim wk3 As Integer
        Dim wk4 As Integer
        Dim uhigh As Integer
        Dim yoko As Integer
        Dim max1 As Integer
        Dim wk5 As Integer
        Dim yoko2 As Integer
        Dim haikei1 As Integer

        Dim meinfile As Integer
        Dim mfile As Integer
        Dim haikei2 As Integer
        Dim wk6 As Integer


        Dim pass001 As String
        Dim pass002 As String
        Dim pass003 As String
        Dim strwk As StreamReader
        Dim metap() As String
        Dim sux As Integer
        Dim wkh As Integer


        ' rain01 carries the sentaku001 index as text and is converted implicitly. It starts at
        ' "0", so with nothing selected yet the first data set opens. Non-numeric text throws, and
        ' with no data set listed nothing opens.
        meinfile = rain01.Text
        ' Catches rain01 holding -1 after a cleared selection, or an index beyond the list after a
        ' rescan.
        If meinfile < 0 Or meinfile >= list001.Items.Count Then
            Exit Sub
        End If

        pass001 = list001.Items(meinfile)
        ' fdpass keeps the folder with its trailing separator; hyoji001 prefixes it to the preview
        ' image name in field 1.
        data.fdpass.Text = list002.Items(meinfile)

        ' Code page 932 is the Shift-JIS page filechk uses, so both reads decode the file the same
        ' way.
        strwk = New StreamReader(pass001, System.Text.Encoding.GetEncoding(932))

        wk1 = strwk.ReadLine
        metap = wk1.Split(",")

        '基本となる２３項目'
        sux = 0

        ' Copies header fields 0 to 22 in order, so meinL item n is csv field n; the rest of this
        ' method and hyoji001 address fields by these indexes. A header with fewer than 23 fields
        ' throws here.
        Do
            wk1 = metap(sux)
            data.meinL.Items.Add(wk1)
            sux = sux + 1

        Loop While sux <= 22

        '背景表示'
        wk1 = metap(5)
        ' Field 5 "y" means a background image haikei.bmp in the data folder; any other value
        ' clears the picture.
        If wk1 = "y" Then
            wk1 = "" + list002.Items(meinfile) + "haikei.bmp"
            Dim wkx1 As Bitmap

            ichihen.haikeiPic.Image = Image.FromFile(wk1)
        Else
            ichihen.haikeiPic.Image = Nothing
        End If

        ' Val reads a leading number and gives 0 for text that does not start with one, so a blank
        ' position places the control at 0 instead of throwing, unlike the implicit conversions
        ' used further down.
        wkh = Val(metap(17))

        ichihen.haikei.Left = wkh


        ichihen.haikeiA.Left = 0

        wkh = Val(metap(18))
        ichihen.haikei.Top = wkh

        wkh = Val(metap(19))
        ichihen.haikei2.Left = wkh
        wkh = Val(metap(20))
        ichihen.haikei2.Top = wkh


        ' uhigh 1 to 3 means a split display, which also loads the second strip's images. Section 2
        ' is read into the lists whatever uhigh holds, as 新規作成 adds it.
        uhigh = metap(6) '上側１か２' 行先表示かどうか'
        max1 = metap(7) '上側最大数' 
        yoko = metap(8) '横最大数'
        wkh = metap(7) + metap(8)

        sux = 0

        ' The bound is inclusive, so max1 + 1 rows are read: field 7 = 2, as the new-data buttons
        ' write it, reads three rows. Field 0 of each row is its name and field 1 goes to jidoL; a
        ' row with no comma throws.
        For wk5 = 0 To max1
            wk1 = strwk.ReadLine

            metap = wk1.Split(",")
            wk2 = metap(0)
            data.taisyoL.Items.Add(wk2)
            hyoji.dataL.Items.Add(wk2)
            wk2 = metap(1)
            data.jidoL.Items.Add(wk2)

        Next

        ' Read from meinL rather than metap because metap now holds the last row read. Field 9 is
        ' the strip height and field 10 its width, so 30 and 30 size haikei on both forms to 30 x
        ' 30.
        max1 = data.meinL.Items(9)
        yoko2 = data.meinL.Items(10)
        haikei2 = data.meinL.Items(21)
        hyoji.log1.Text = hyoji.syubetsu0.Top

        ichihen.syubetsu0.Top = 0
        ichihen.haikei.Width = yoko2
        ichihen.haikei.Height = max1
        hyoji.haikei.Width = yoko2
        hyoji.haikei.Height = max1

        wk1 = "" + list002.Items(meinfile) + "makuga1.bmp"
        ' No existence check is made, so a missing makuga1.bmp makes Image.FromFile throw and the
        ' switch to hyoji does not happen; each form gets its own Image from a separate load.
        ichihen.syubetsu0.Image = Image.FromFile(wk1)
        hyoji.syubetsu0.Image = Image.FromFile(wk1)

        wk1 = "" + list002.Items(meinfile) + "mado1.bmp"

        ' Field 21 "1" loads mado1.bmp as an overlay; copying it into a new Bitmap lets
        ' MakeTransparent turn its white pixels transparent.
        If haikei2 = "1" Then
            Dim wkx1 As Bitmap
            wkx1 = New Bitmap(Image.FromFile(wk1))
            wkx1.MakeTransparent(Color.White)
            ichihen.haikeiA.Image = wkx1
            ichihen.haikeiA.Show()
        Else
            ichihen.haikeiA.Hide()

        End If

        wk3 = data.meinL.Items(3) 'tate2'
        wk4 = data.meinL.Items(9) 'max1'
        wk4 = wk4 + data.meinL.Items(14)
        wk3 = wk3 * wk4 * -1


        ichihen.syubetsu0.Top = 0

        ' uhigh 0 is a single display: the second-display panel and its buttons are hidden and
        ' Label5 takes the 行先表示側情報 caption; any other value shows them with both captions.
        If uhigh = 0 Then
            hyoji.haikei2.Hide()
            hyoji.Label5.Text = "行先表示側情報"
            hyoji.Label8.Text = "       "
            hyoji.ikihen.Hide()
            hyoji.Button20.Hide()
            hyoji.Button21.Hide()
        Else
            hyoji.Label5.Text = "種別表示側情報"
            hyoji.Label8.Text = "行先表示側情報"
            hyoji.ikihen.Show()
            hyoji.Button20.Show()
            hyoji.Button21.Show()

        End If

        ' The marker row goes into taisyoL and jidoL but not hyoji.dataL, so from here on a dataL
        ' index is one lower than the matching taisyoL index.
        wk2 = "#ここから表示２"
        data.taisyoL.Items.Add(wk2)
        wk2 = "#ここから表示２"
        data.jidoL.Items.Add(wk2)
        ' Skips one line between the two row sections without checking what it holds.
        wk1 = strwk.ReadLine

        ' Same inclusive loop for section 2, bounded by field 8: field 8 = 2 reads three rows.
        For wk5 = 0 To yoko
            wk1 = strwk.ReadLine
            metap = wk1.Split(",")
            wk2 = metap(0)
            data.taisyoL.Items.Add(wk2)
            hyoji.dataL.Items.Add(wk2)

            wk2 = metap(1)
            data.jidoL.Items.Add(wk2)

        Next
        ' The second strip uses field 11 as height and field 12 as width; makuga2.bmp and
        ' mado2.bmp follow the same rules as section 1, with field 22 deciding the overlay.
        If uhigh = 1 Or uhigh = 2 Or uhigh = 3 Then
            max1 = data.meinL.Items(11) 'ikizoka1' 
            yoko = data.meinL.Items(12) 'ikizoka2' 
            haikei2 = data.meinL.Items(22)

            hyoji.haikei2.Width = yoko
            hyoji.haikei2.Height = max1
            ichihen.haikei2.Width = yoko
            ichihen.haikei2.Height = max1

            wk1 = "" + list002.Items(meinfile) + "makuga2.bmp"
            hyoji.ikisaki0.Image = Image.FromFile(wk1)
            ichihen.ikisaki0.Image = Image.FromFile(wk1)

            wk1 = "" + list002.Items(meinfile) + "mado2.bmp"
            If haikei2 = "1" Then
                Dim wkx2 As Bitmap
                wkx2 = New Bitmap(Image.FromFile(wk1))
                wkx2.MakeTransparent(Color.White)
                ichihen.haikeiB.Image = wkx2
                ichihen.haikeiB.Show()

            Else
                ichihen.haikeiB.Hide()

            End If

            wk3 = data.meinL.Items(4) 'tate2'
            wk4 = data.meinL.Items(11) 'ikizoka1' 
            wk4 = wk4 + data.meinL.Items(14)
            wk3 = wk3 * wk4 * -1
            ichihen.ikisaki0.Top = 0


            hyoji.haikei2.Show()
        End If
        ' The reader is closed before the hand-over; the bitmaps from Image.FromFile keep their
        ' own files locked until disposed.
        strwk.Close()

        ' hyoji001 reads only data.meinL and data.fdpass, both filled above; it repeats the uhigh
        ' visibility switch and also shows haikei2 for split displays.
        hyoji001()
        hyoji.select1.Text = 0
        hyoji.hyoji002()


        hyoji.haikeiA.Hide()
        ' syubetsu0.Top was set to 0 above, so haikeiA lands at 0 * -1 = 0.
        ichihen.haikeiA.Top = ichihen.syubetsu0.Top * -1
        hyoji.haikeiB.Hide()
        ' ikisaki0.Top is reset only for split displays; with uhigh 0, haikeiB follows whatever
        ' Top ikisaki0 still has.
        ichihen.haikeiB.Top = ichihen.ikisaki0.Top * -1
        ' These four hyoji fields start at 0 for each opened data set.
        hyoji.syuzoka.Text = 0
        hyoji.ikizoka.Text = 0
        hyoji.makudoflg.Text = 0
        hyoji.makudoflg2.Text = 0
        hyoji.Show()
        ' The form is hidden, not closed, so the lists filled by filechk are still there when it
        ' is shown again.
        Me.Hide()


    End Sub

    ''' <summary>
    ''' Copies the header in data.meinL onto hyoji's controls; it changes no data list, only labels,
    ''' images and which buttons are shown or enabled.
    ''' </summary>
    Public Sub hyoji001()

        Dim wk2 As String
        Dim wk4 As Integer
        Dim uhigh As Integer

        ' Implicit Integer conversion of the stored item; a non-numeric field 6 throws.
        uhigh = data.meinL.Items(6)

        If uhigh = 0 Then
            hyoji.haikei2.Hide()
            hyoji.Label5.Text = "行先表示側情報"
            hyoji.Label8.Text = "       "
            hyoji.ikihen.Hide()
            hyoji.Button20.Hide()
            hyoji.Button21.Hide()
        Else
            hyoji.Label5.Text = "種別表示側情報"
            hyoji.Label8.Text = "行先表示側情報"
            hyoji.ikihen.Show()
            hyoji.Button20.Show()
            hyoji.Button21.Show()
            hyoji.haikei2.Show()
        End If


        wk2 = data.meinL.Items(0)
        hyoji.datanamae.Text = wk2

        wk2 = data.meinL.Items(1) '画像があるかどうか'
        hyoji.samu.Text = wk2

        ' Field 1 "n" means no preview image; otherwise it is a file name joined to fdpass, which
        ' must end in a separator.
        If wk2 <> "n" Then
            wk2 = data.fdpass.Text & wk2
            hyoji.samga.Image = Image.FromFile(wk2)
        Else
            hyoji.samga.Image = Nothing
        End If

        wk4 = data.meinL.Items(3)
        hyoji.komai.Text = wk4
        wk4 = data.meinL.Items(4)
        hyoji.komai2.Text = wk4

        wk2 = data.meinL.Items(5)

        ' Exactly one button of the pair is enabled: field 5 "y" leaves Button23 enabled, any
        ' other value Button22.
        If wk2 = "y" Then
            hyoji.Button23.Enabled = True
            hyoji.Button22.Enabled = False
        Else
            hyoji.Button22.Enabled = True
            hyoji.Button23.Enabled = False
        End If

        ' All four are enabled first, then the one matching uhigh 0 to 3 is disabled; a value
        ' outside 0 to 3 leaves all four enabled.
        hyoji.Button5.Enabled = True
        hyoji.Button6.Enabled = True
        hyoji.Button7.Enabled = True
        hyoji.Button8.Enabled = True

        If uhigh = 0 Then
            hyoji.Button5.Enabled = False
        End If
        If uhigh = 1 Then
            hyoji.Button6.Enabled = False
        End If
        If uhigh = 2 Then
            hyoji.Button7.Enabled = False
        End If
        If uhigh = 3 Then
            hyoji.Button8.Enabled = False
        End If

        wk4 = data.meinL.Items(7)
        hyoji.Label11.Text = wk4


        wk4 = data.meinL.Items(8)
        hyoji.Label12.Text = wk4

        wk4 = data.meinL.Items(9) 'tate1' 
        hyoji.tate1.Text = wk4

        wk4 = data.meinL.Items(10) 'yoko1'
        hyoji.yoko1.Text = wk4

        wk4 = data.meinL.Items(11) 'tate2' 
        hyoji.tate2.Text = wk4

        wk4 = data.meinL.Items(12) 'yoko2'
        hyoji.yoko2.Text = wk4

        wk4 = data.meinL.Items(13) 'leftx'
        ' Same pattern for field 13, with five buttons for the values 0 to 4.
        hyoji.Button9.Enabled = True
        hyoji.Button12.Enabled = True
        hyoji.Button13.Enabled = True
        hyoji.Button14.Enabled = True
        hyoji.Button15.Enabled = True
        If wk4 = 0 Then
            hyoji.Button9.Enabled = False
        End If
        If wk4 = 1 Then
            hyoji.Button12.Enabled = False
        End If
        If wk4 = 2 Then
            hyoji.Button13.Enabled = False
        End If
        If wk4 = 3 Then
            hyoji.Button14.Enabled = False
        End If
        If wk4 = 4 Then
            hyoji.Button15.Enabled = False
        End If

        wk4 = data.meinL.Items(14)
        hyoji.sukima1.Text = wk4
        hyoji.Label19.Text = wk4

        wk4 = data.meinL.Items(15)
        hyoji.eiwa.Text = wk4

        wk4 = data.meinL.Items(16) 'eiwa2'
        ' Field 16 equal to 1 enables Button26; any other value enables Button25 instead.
        If wk4 = 1 Then
            hyoji.Button26.Enabled = True
            hyoji.Button25.Enabled = False
        Else
            hyoji.Button25.Enabled = True
            hyoji.Button26.Enabled = False
        End If

        wk4 = data.meinL.Items(21) 'haikei'
        ' Fields 21 and 22 change their buttons only for 0 or 1; other values keep whatever
        ' enabled state the buttons already had.
        If wk4 = 0 Then
            hyoji.Button19.Enabled = False
            hyoji.Button18.Enabled = True

        End If


        If wk4 = 1 Then
            hyoji.Button18.Enabled = False
            hyoji.Button19.Enabled = True

        End If

        wk4 = data.meinL.Items(22)
        If wk4 = 0 Then
            hyoji.Button21.Enabled = False
            hyoji.Button20.Enabled = True
        End If

        If wk4 = 1 Then
            hyoji.Button20.Enabled = False
            hyoji.Button21.Enabled = True
        End If

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' The application exits only after the user confirms; No leaves everything as it is.
        Dim result As DialogResult = MessageBox.Show("終了しますか？", _
            "終了", _
            MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question)

        If result = DialogResult.Yes Then
            '「はい」が選択された時
            Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' Fills the lists at start-up so a data set can be chosen right away.
    ''' </summary>
    Private Sub mainga_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        filechk()
    End Sub
    Private Sub sentaku001_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sentaku001.SelectedIndexChanged
        Dim loop0 As Integer
        Dim pass0 As String
        loop0 = sentaku001.SelectedIndex
        ' Stored even when -1, so Button3_Click sees no selection and exits.
        rain01.Text = loop0
        If loop0 < 0 Then
            Exit Sub
        End If


        pass0 = pic001.Items(loop0)
        If My.Computer.FileSystem.FileExists(pass0) = True Then
            ' Disposing the previous preview releases the image and the file lock Image.FromFile
            ' keeps on it. A missing preview file leaves the old picture on show.
            If sentaku002.Image IsNot Nothing Then sentaku002.Image.Dispose()
            sentaku002.Image = Image.FromFile(pass0)
        End If

    End Sub

    ''' <summary>
    ''' Starts a new single-display data set in a folder the user picks: writes default header
    ''' values and placeholder rows into the data lists, loads that folder's images and switches to
    ''' hyoji; nothing is written to disk here.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        '読み込んだデータを格納'
        data.meinL.Items.Clear()
        data.taisyoL.Items.Clear()
        data.jidoL.Items.Clear()
        hyoji.dataL.Items.Clear()


        Dim pass0 As String
        Dim fldb1 As New FolderBrowserDialog()


        'ダイアログボックスの説明文'
        fldb1.Description = "データファイルを作成するフォルダを指定して下さい"
        '[新しいフォルダ]ボタンを表示しない
        fldb1.ShowNewFolderButton = False

        ' Cancel skips everything and jumps to A002, with the data lists already cleared above.
        If fldb1.ShowDialog() = DialogResult.OK Then
            ' fdpass ends in a separator so file names can be appended directly.
            data.fdpass.Text = fldb1.SelectedPath & IO.Path.DirectorySeparatorChar
            Dim wk1 As String
            Dim wk2 As String
            Dim wk3 As Integer
            Dim wk4 As Integer
            Dim uhigh As Integer
            Dim yoko As Integer
            Dim max1 As Integer
            Dim wk5 As Integer
            Dim yoko2 As Integer
            Dim haikei1 As Integer

            Dim meinfile As Integer
            Dim mfile As Integer
            Dim haikei2 As Integer
            Dim wk6 As Integer


            ' The 23 defaults are added in csv field order, so meinL item n matches field n as
            ' Button3_Click reads them: field 6 = 0, fields 7 and 8 = 2, fields 9 to 12 = 30,
            ' fields 17 to 20 = 30, 30, 100, 30, and fields 21 and 22 = 0.
            wk1 = "新規データ"
            data.meinL.Items.Add(wk1)

            wk1 = "n" '背景#１あるかどうか・画像ファイル'
            data.meinL.Items.Add(wk1)

            wk1 = "01a"
            data.meinL.Items.Add(wk1)

            wk5 = 0 'タッチ'
            data.meinL.Items.Add(wk5)
            wk5 = 0 '点滅方式'
            data.meinL.Items.Add(wk5)

            wk1 = "n"
            data.meinL.Items.Add(wk1) '画面表示'

            wk5 = 0
            data.meinL.Items.Add(wk5) '上側１か２' 一番最初は行先表示'

            wk5 = 2
            data.meinL.Items.Add(wk5) '上側最大数' 
            wk5 = 2
            data.meinL.Items.Add(wk5) '横最大数'
            wk5 = 30
            data.meinL.Items.Add(wk5) 'tate1' 
            wk5 = 30
            data.meinL.Items.Add(wk5) 'yoko1'
            wk5 = 30
            data.meinL.Items.Add(wk5) 'tate2'
            wk5 = 30
            data.meinL.Items.Add(wk5) 'yoko2'


            wk5 = 0
            data.meinL.Items.Add(wk5) 'leftx'
            wk5 = 0
            data.meinL.Items.Add(wk5) 'ex'
            wk5 = 0 '横幅自動発生'
            data.meinL.Items.Add(wk5)
            wk5 = 0 '横幅縦幅自動発生'
            data.meinL.Items.Add(wk5)
            wk5 = 30 'eiwa leftx'
            data.meinL.Items.Add(wk5)
            wk5 = 30 'left y'
            data.meinL.Items.Add(wk5)
            wk5 = 100 'height
            data.meinL.Items.Add(wk5)
            wk5 = 30 'haba
            data.meinL.Items.Add(wk5)

            wk5 = 0 'haikei1
            data.meinL.Items.Add(wk5)
            wk5 = 0 'haikei2
            data.meinL.Items.Add(wk5)

            ' Field 5 was just set to "n", so with these defaults the background is always
            ' cleared.
            wk1 = data.meinL.Items(5)
            If wk1 = "y" Then
                wk1 = data.fdpass.Text & "haikei.bmp"
                If My.Computer.FileSystem.FileExists(wk1) = True Then
                    ichihen.haikeiPic.Image = Image.FromFile(wk1)
                End If
            Else
                ichihen.haikeiPic.Image = Nothing
            End If

            ' With the defaults, haikei sits at Left 30, Top 30 and haikei2 at Left 100, Top 30.
            yoko = data.meinL.Items(17)
            ichihen.haikei.Left = yoko
            ichihen.haikeiA.Left = 0

            yoko = data.meinL.Items(18)
            ichihen.haikei.Top = yoko
            yoko = data.meinL.Items(19)
            ichihen.haikei2.Left = yoko
            yoko = data.meinL.Items(20)
            ichihen.haikei2.Top = yoko


            uhigh = data.meinL.Items(6) '上側１か２' 行先表示かどうか'
            max1 = data.meinL.Items(7) '上側最大数' 
            yoko = data.meinL.Items(8) '横最大数'
            wk6 = data.meinL.Items(7) + data.meinL.Items(8)

            wk5 = 0
            ' Three placeholder rows per section match field 7 = 2 and field 8 = 2 under
            ' Button3_Click's inclusive 0 To n loops.
            wk2 = "表示１－１"
            data.taisyoL.Items.Add(wk2)
            hyoji.dataL.Items.Add(wk2)
            wk2 = "表示１－２"
            data.taisyoL.Items.Add(wk2)
            hyoji.dataL.Items.Add(wk2)
            wk2 = "表示１－３"
            data.taisyoL.Items.Add(wk2)
            hyoji.dataL.Items.Add(wk2)

            wk2 = "n"
            data.jidoL.Items.Add(wk2)
            wk2 = "n"
            data.jidoL.Items.Add(wk2)
            wk2 = "n"
            data.jidoL.Items.Add(wk2)


            ' The marker is added to taisyoL and jidoL only, matching what Button3_Click builds
            ' from a file.
            wk2 = "#ここから表示２"
            data.taisyoL.Items.Add(wk2)

            wk2 = "#ここから表示２"
            data.jidoL.Items.Add(wk2)


            wk2 = "表示２－１"
            data.taisyoL.Items.Add(wk2)
            hyoji.dataL.Items.Add(wk2)
            wk2 = "表示２－２"
            data.taisyoL.Items.Add(wk2)
            hyoji.dataL.Items.Add(wk2)
            wk2 = "表示２－３"
            data.taisyoL.Items.Add(wk2)
            hyoji.dataL.Items.Add(wk2)

            wk2 = "n"
            data.jidoL.Items.Add(wk2)
            wk2 = "n"
            data.jidoL.Items.Add(wk2)
            wk2 = "n"
            data.jidoL.Items.Add(wk2)

            yoko = data.meinL.Items(9)
            yoko2 = data.meinL.Items(10)
            haikei2 = data.meinL.Items(21)

            ichihen.haikei.Width = yoko2
            ichihen.haikei.Height = yoko
            hyoji.haikei.Width = yoko2
            hyoji.haikei.Height = yoko

            wk1 = data.fdpass.Text & "makuga1.bmp"


            '下１
            If My.Computer.FileSystem.FileExists(wk1) = True Then
                ' Unlike Button3_Click, the file is checked first. Without makuga1.bmp a message
                ' is shown and the sub ends with meinL and the row lists already filled, and hyoji
                ' is not shown.
                ichihen.syubetsu0.Image = Image.FromFile(wk1)
                hyoji.syubetsu0.Image = Image.FromFile(wk1)
            Else
                MessageBox.Show("このフォルダには幕の画像「makuga1.bmp」がありません。", "あっ", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                GoTo A001
            End If

            wk1 = data.fdpass.Text & "mado1.bmp"

            ' haikei2 holds field 21, 0 by default, so mado1.bmp is skipped and haikeiA hidden;
            ' with value 1 and no mado1.bmp, haikeiA is left as it was.
            If haikei2 = "1" Then
                If My.Computer.FileSystem.FileExists(wk1) = True Then
                    Dim wkx1 As Bitmap
                    wkx1 = New Bitmap(Image.FromFile(wk1))
                    wkx1.MakeTransparent(Color.White)
                    ichihen.haikeiA.Image = wkx1
                    ichihen.haikeiA.Show()
                End If
            Else
                ichihen.haikeiA.Hide()
            End If

            wk3 = data.meinL.Items(3) 'tate2'
            wk4 = data.meinL.Items(9) 'max1'
            wk4 = wk4 + data.meinL.Items(14)
            wk3 = wk3 * wk4 * -1
            ichihen.syubetsu0.Top = 0

            ' Field 6 is 0 here, so this always takes the single-display branch; the section 2
            ' rows exist in the lists but their images are not loaded.
            If uhigh = 0 Then
                hyoji.haikei2.Hide()
                hyoji.Label5.Text = "行先表示側情報"
                hyoji.Label8.Text = "       "
                hyoji.ikihen.Hide()
                hyoji.Button20.Hide()
                hyoji.Button21.Hide()
            Else
                hyoji.Label5.Text = "種別表示側情報"
                hyoji.Label8.Text = "行先表示側情報"
                hyoji.ikihen.Show()
                hyoji.Button20.Show()
                hyoji.Button21.Show()

            End If

            ' Same hand-over to hyoji as in Button3_Click.
            hyoji001()
            hyoji.select1.Text = 0
            hyoji.hyoji002()


            hyoji.haikeiA.Hide()
            ichihen.haikeiA.Top = ichihen.syubetsu0.Top * -1
            hyoji.haikeiB.Hide()
            ' ikisaki0.Top is not set on this path, so haikeiB follows whatever Top ikisaki0 kept
            ' from an earlier data set.
            ichihen.haikeiB.Top = ichihen.ikisaki0.Top * -1


            hyoji.syuzoka.Text = 0
            hyoji.ikizoka.Text = 0
            hyoji.makudoflg.Text = 0
            hyoji.makudoflg2.Text = 0
            hyoji.Show()
            Me.Hide()

        End If
        ' Both labels simply end the sub; A001 is reached only after a missing-image message.
        GoTo A002


A001:

        Exit Sub


A002:
    End Sub

    ''' <summary>
    ''' Same as Button4_Click but for a split display: field 6 = 1, and section 2 with makuga2.bmp
    ''' is set up as well.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        '読み込んだデータを格納'
        data.meinL.Items.Clear()
        data.taisyoL.Items.Clear()
        data.jidoL.Items.Clear()
        hyoji.dataL.Items.Clear()


        Dim pass0 As String
        Dim fldb1 As New FolderBrowserDialog()


        'ダイアログボックスの説明文'
        fldb1.Description = "データファイルを作成するフォルダを指定して下さい"
        '[新しいフォルダ]ボタンを表示しない
        fldb1.ShowNewFolderButton = False

        If fldb1.ShowDialog() = DialogResult.OK Then
            data.fdpass.Text = fldb1.SelectedPath & IO.Path.DirectorySeparatorChar
            Dim wk1 As String
            Dim wk2 As String
            Dim wk3 As Integer
            Dim wk4 As Integer
            Dim uhigh As Integer
            Dim yoko As Integer
            Dim max1 As Integer
            Dim wk5 As Integer
            Dim yoko2 As Integer
            Dim haikei1 As Integer

            Dim meinfile As Integer
            Dim mfile As Integer
            Dim haikei2 As Integer
            Dim wk6 As Integer


            wk1 = "新規データ"
            data.meinL.Items.Add(wk1)

            wk1 = "n" '背景#１あるかどうか・画像ファイル'
            data.meinL.Items.Add(wk1)

            wk1 = "01a"
            data.meinL.Items.Add(wk1)

            wk5 = 0 'タッチ'
            data.meinL.Items.Add(wk5)
            wk5 = 0 '点滅方式'
            data.meinL.Items.Add(wk5)

            wk1 = "n"
            data.meinL.Items.Add(wk1) '画面表示'

            ' Field 6 = 1 is the only header default that differs from Button4_Click, and it sends
            ' this path through the split-display branch below.
            wk5 = 1
            data.meinL.Items.Add(wk5) '上側１か２' 
            wk5 = 2
            data.meinL.Items.Add(wk5) '上側最大数' 
            wk5 = 2
            data.meinL.Items.Add(wk5) '横最大数'
            wk5 = 30
            data.meinL.Items.Add(wk5) 'tate1' 
            wk5 = 30
            data.meinL.Items.Add(wk5) 'yoko1'
            wk5 = 30
            data.meinL.Items.Add(wk5) 'tate2'
            wk5 = 30
            data.meinL.Items.Add(wk5) 'yoko2'


            wk5 = 0
            data.meinL.Items.Add(wk5) 'leftx'
            wk5 = 0
            data.meinL.Items.Add(wk5) 'ex'
            wk5 = 0 '横幅自動発生'
            data.meinL.Items.Add(wk5)
            wk5 = 0 '横幅縦幅自動発生'
            data.meinL.Items.Add(wk5)
            wk5 = 30 'left
            data.meinL.Items.Add(wk5)
            wk5 = 30 'left y
            data.meinL.Items.Add(wk5)
            wk5 = 100 'height
            data.meinL.Items.Add(wk5)
            wk5 = 30 'haba
            data.meinL.Items.Add(wk5)

            wk5 = 0 'haikei1
            data.meinL.Items.Add(wk5)
            wk5 = 0 'haikei2
            data.meinL.Items.Add(wk5)

            wk1 = data.meinL.Items(5)
            If wk1 = "y" Then
                wk1 = data.fdpass.Text & "haikei.bmp"
                If My.Computer.FileSystem.FileExists(wk1) = True Then
                    ichihen.haikeiPic.Image = Image.FromFile(wk1)
                End If
            Else
                ichihen.haikeiPic.Image = Nothing
            End If

            yoko = data.meinL.Items(17)
            ichihen.haikei.Left = yoko
            ichihen.haikeiA.Left = 0

            yoko = data.meinL.Items(18)
            ichihen.haikei.Top = yoko
            yoko = data.meinL.Items(19)
            ichihen.haikei2.Left = yoko
            yoko = data.meinL.Items(20)
            ichihen.haikei2.Top = yoko


            uhigh = data.meinL.Items(6) '上側１か２' 行先表示かどうか'
            max1 = data.meinL.Items(7) '上側最大数' 
            yoko = data.meinL.Items(8) '横最大数'
            wk6 = data.meinL.Items(7) + data.meinL.Items(8)

            wk5 = 0
            wk2 = "表示１－１"
            data.taisyoL.Items.Add(wk2)
            hyoji.dataL.Items.Add(wk2)
            wk2 = "表示１－２"
            data.taisyoL.Items.Add(wk2)
            hyoji.dataL.Items.Add(wk2)
            wk2 = "表示１－３"
            data.taisyoL.Items.Add(wk2)
            hyoji.dataL.Items.Add(wk2)

            wk2 = "n"
            data.jidoL.Items.Add(wk2)
            wk2 = "n"
            data.jidoL.Items.Add(wk2)
            wk2 = "n"
            data.jidoL.Items.Add(wk2)


            yoko = data.meinL.Items(9)
            yoko2 = data.meinL.Items(10)
            haikei2 = data.meinL.Items(21)

            ichihen.haikei.Width = yoko2
            ichihen.haikei.Height = yoko
            hyoji.haikei.Width = yoko2
            hyoji.haikei.Height = yoko

            wk1 = data.fdpass.Text & "makuga1.bmp"


            '下１
            If My.Computer.FileSystem.FileExists(wk1) = True Then
                ichihen.syubetsu0.Image = Image.FromFile(wk1)
                hyoji.syubetsu0.Image = Image.FromFile(wk1)
            Else
                MessageBox.Show("このフォルダには幕の画像「makuga1.bmp」がありません。", "あっ", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                GoTo A001
            End If

            wk1 = data.fdpass.Text & "mado1.bmp"

            If haikei2 = "1" Then
                If My.Computer.FileSystem.FileExists(wk1) = True Then
                    Dim wkx1 As Bitmap
                    wkx1 = New Bitmap(Image.FromFile(wk1))
                    wkx1.MakeTransparent(Color.White)
                    ichihen.haikeiA.Image = wkx1
                    ichihen.haikeiA.Show()
                End If
            Else
                ichihen.haikeiA.Hide()

            End If

            wk3 = data.meinL.Items(3) 'tate2'
            wk4 = data.meinL.Items(9) 'max1'
            wk4 = wk4 + data.meinL.Items(14)
            wk3 = wk3 * wk4 * -1

            ichihen.syubetsu0.Top = 0

            If uhigh = 0 Then
                hyoji.haikei2.Hide()
                hyoji.Label5.Text = "行先表示側情報"
                hyoji.Label8.Text = "       "
                hyoji.ikihen.Hide()
                hyoji.Button20.Hide()
                hyoji.Button21.Hide()
            Else
                hyoji.Label5.Text = "種別表示側情報"
                hyoji.Label8.Text = "行先表示側情報"
                hyoji.ikihen.Show()
                hyoji.Button20.Show()
                hyoji.Button21.Show()

            End If

            ' Always true with the defaults above; here section 2's marker and rows are added only
            ' inside this branch, whereas Button4_Click adds them unconditionally.
            If uhigh = 1 Or uhigh = 2 Or uhigh = 3 Then


                wk2 = "#ここから表示２"
                data.taisyoL.Items.Add(wk2)
                wk2 = "#ここから表示２"
                data.jidoL.Items.Add(wk2)


                wk2 = "表示２－１"
                data.taisyoL.Items.Add(wk2)
                hyoji.dataL.Items.Add(wk2)
                wk2 = "表示２－２"
                data.taisyoL.Items.Add(wk2)
                hyoji.dataL.Items.Add(wk2)
                wk2 = "表示２－３"
                data.taisyoL.Items.Add(wk2)
                hyoji.dataL.Items.Add(wk2)

                wk2 = "n"
                data.jidoL.Items.Add(wk2)
                wk2 = "n"
                data.jidoL.Items.Add(wk2)
                wk2 = "n"
                data.jidoL.Items.Add(wk2)
                yoko = data.meinL.Items(11)
                yoko2 = data.meinL.Items(12)
                haikei2 = data.meinL.Items(22)

                ' Fields 11 and 12, 30 and 30 by default, size the second strip on both forms.
                hyoji.haikei2.Width = yoko2
                hyoji.haikei2.Height = yoko
                ichihen.haikei2.Width = yoko2
                ichihen.haikei2.Height = yoko

                wk1 = data.fdpass.Text & "makuga2.bmp"

                ' makuga2.bmp must exist too; if it is missing, a message is shown and the sub
                ' ends after the first strip's images were already set.
                If My.Computer.FileSystem.FileExists(wk1) = True Then
                    hyoji.ikisaki0.Image = Image.FromFile(wk1)
                    ichihen.ikisaki0.Image = Image.FromFile(wk1)
                Else
                    MessageBox.Show("このフォルダには幕の画像「makuga2.bmp」がありません。", "あっ", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                    GoTo A001

                End If

                wk1 = data.fdpass.Text & "mado2.bmp"

                If haikei2 = "1" Then

                    If My.Computer.FileSystem.FileExists(wk1) = True Then
                        Dim wkx1 As Bitmap
                        wkx1 = New Bitmap(Image.FromFile(wk1))
                        wkx1.MakeTransparent(Color.White)
                        ichihen.haikeiB.Image = wkx1
                        ichihen.haikeiB.Show()
                    End If

                Else
                    ichihen.haikeiB.Hide()

                End If

                wk3 = data.meinL.Items(4) 'tate2'
                wk4 = data.meinL.Items(11) 'max1'
                wk4 = wk4 + data.meinL.Items(14)
                wk3 = wk3 * wk4 * -1
                ' Unlike Button4_Click, ikisaki0.Top is reset here, so haikeiB's Top below works
                ' out to 0.
                ichihen.ikisaki0.Top = 0
                hyoji.haikei2.Show()
            End If

            hyoji001()
            hyoji.select1.Text = 0
            hyoji.hyoji002()


            hyoji.haikeiA.Hide()
            ichihen.haikeiA.Top = ichihen.syubetsu0.Top * -1
            hyoji.haikeiB.Hide()
            ichihen.haikeiB.Top = ichihen.ikisaki0.Top * -1

            hyoji.syuzoka.Text = 0
            hyoji.ikizoka.Text = 0
            hyoji.makudoflg.Text = 0
            hyoji.makudoflg2.Text = 0
            hyoji.Show()
            Me.Hide()

        End If
        GoTo A002


A001:

        Exit Sub


A002:
    End Sub

End Class
End Namespace
