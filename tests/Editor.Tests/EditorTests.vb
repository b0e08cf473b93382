Imports System.IO
Imports System.Text
Imports 幕クル編集用

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the editor's forms through their default instances, pressing buttons with PerformClick
''' and answering dialogs through SignSet's timers; each test runs inside RunIn, so every form it
''' touches starts new and is disposed at the end.
''' </summary>
Public Class EditorTests

    Private Shared Function Main() As mainga
        Return My.MyProject.Forms.mainga
    End Function

    Private Shared Function Editor() As hyoji
        Return My.MyProject.Forms.hyoji
    End Function

    Private Shared Function Position() As ichihen
        Return My.MyProject.Forms.ichihen
    End Function

    Private Shared Function Fields() As String()
        ' Each item of data.meinL is one comma field of the set's header, so Fields()(6) is header
        ' field 6 as the editor holds it now.
        Return Items(My.MyProject.Forms.data.meinL)
    End Function

    Private Shared Function Items(ByVal list As ListBox) As String()
        ' CStr on each item turns every list row into the text the user sees, ready for
        ' Assert.Equal against a string array.
        Return list.Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToArray()
    End Function

    ''' <summary>Shows the start screen, chooses the set of that name and presses 編集.</summary>
    Private Shared Sub Edit(Optional ByVal name As String = "見本")
        Main().Show()
        ' If no set of that name is listed, IndexOf gives -1 and the list ends with nothing
        ' selected.
        Main().sentaku001.SelectedIndex = Main().sentaku001.Items.IndexOf(name)
        Main().Button3.PerformClick()
    End Sub

    <Fact>
    Public Sub StartScreenListsSetsAndPreviewsThumbnail()
        CheckStartScreen(Function() Main(), Function() Main().sentaku001, Function() Main().sentaku002, Function() Main().Button1, Function() Main().Button3)
    End Sub

    <Fact>
    Public Sub EditOpensSettingsEntriesAndStrips()
        Dim root As String = NewRoot()
        ' Fields 21 and 22 are set to 1 on top of SplitHeader, and MakeSet fills fields 7 and 8
        ' from the codes as 3 and 2.
        MakeSet(root, "a", WithField(WithField(SplitHeader, 21, "1"), 22, "1"), "udfo", "udf")
        RunIn(root, Sub()
                        Edit()
                        Dim e As hyoji = Editor()
                        Assert.True(e.Visible And Not Main().Visible)
                        Assert.Equal("見本", e.datanamae.Text)
                        ' The list holds codes1's four entries and codes2's three, but not the
                        ' "#ここから表示２" separator row from the file.
                        Assert.Equal(New String() {"一0", "一1", "一2", "一3", "二0", "二1", "二2"}, Items(e.dataL))
                        Assert.False(e.Button6.Enabled Or e.Button12.Enabled)
                        Assert.Same(e.haikei, e.syubetsu0.Parent)
                        Assert.Same(e.haikei2, e.ikisaki0.Parent)
                        ' Strip 1 is 160 wide and holds 4 frames of 40 rows plus a 2-row gap each,
                        ' so it is 4 × 42 = 168 rows high.
                        Assert.Equal(New Size(160, 4 * Pitch1), e.syubetsu0.Image.Size)
                        ' Strip 2 is 120 wide with 3 frames of 30 + 2, so it is 3 × 32 = 96 rows
                        ' high.
                        Assert.Equal(New Size(120, 3 * Pitch2), e.ikisaki0.Image.Size)
                        Assert.Equal(New Size(160, 40), e.haikei.Size)
                        ' MakeSet draws mado*.bmp white with a 4-row black band at the bottom, so
                        ' the top-left pixel must come out clear and the bottom row opaque.
                        CheckOverlay(Position().haikeiA.Image) : CheckOverlay(Position().haikeiB.Image)
                    End Sub)
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub NewSetOpensDefaultsInTheChosenFolder(ByVal split As Boolean)
        Dim root As String = NewRoot()
        Dim folder As String = Path.Combine(root, "new")
        Directory.CreateDirectory(folder)
        ' The chosen folder gets its own 30×30 strips with 3 frames and no gap, apart from the set
        ' under root.
        WriteStrip(Path.Combine(folder, "makuga1.bmp"), 30, 30, 0, 3)
        WriteStrip(Path.Combine(folder, "makuga2.bmp"), 30, 30, 0, 3)
        ' A single set with background and thumbnail is edited first; its pictures must not stay.
        MakeSet(root, "a", WithField(WithField(SplitHeader, 5, "y"), 6, "0"), "udfo", "udf")
        RunIn(root, Sub()
                        Edit()
                        Answer("Yes")
                        Editor().Button10.PerformClick()
                        AnswerFolder(folder)
                        ' Button5 starts a new set with field 6 = 1 and Button4 with field 6 = 0,
                        ' and only the first gives ikisaki0 a picture.
                        If split Then Main().Button5.PerformClick() Else Main().Button4.PerformClick()
                        Assert.True(Editor().Visible And Not Main().Visible)
                        ' fdpass keeps the folder with a trailing separator, so file names can be
                        ' added straight to it.
                        Assert.Equal(folder & Path.DirectorySeparatorChar, My.MyProject.Forms.data.fdpass.Text)
                        Assert.Equal("新規データ", Editor().datanamae.Text)
                        Assert.Equal(If(split, "1", "0"), Fields()(6))
                        Assert.Equal(New String() {"表示１－１", "表示１－２", "表示１－３", "表示２－１", "表示２－２", "表示２－３"}, Items(Editor().dataL))
                        Assert.Equal(split, Editor().ikisaki0.Image IsNot Nothing)
                        Assert.Null(Position().haikeiPic.Image)
                        Assert.Null(Editor().samga.Image)
                    End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAnEntryShowsItsNameCodeAndFrame()
        RunInSampleSet(Sub()
                           Edit()
                           Dim e As hyoji = Editor()
                           ' Row 2 is 一2, whose code is f, so only fset is off; its frame is
                           ' scrolled into view by moving the strip up 2 × 42 = 84 pixels.
                           e.dataL.SelectedIndex = 2
                           Assert.Equal("一2", e.namaeH.Text)
                           Assert.Equal(New Boolean() {True, True, False, True, True}, {e.uset.Enabled, e.dset.Enabled, e.fset.Enabled, e.oset.Enabled, e.nset.Enabled})
                           Assert.Equal(-2 * Pitch1, e.syubetsu0.Top)
                           ' Row 5 is 二1 with code d, so dset is off and strip 2 moves up one
                           ' pitch of 32.
                           e.dataL.SelectedIndex = 5
                           Assert.Equal("二1", e.namaeH.Text)
                           Assert.False(e.dset.Enabled)
                           Assert.Equal(-Pitch2, e.ikisaki0.Top)
                           e.ikihen.PerformClick()
                           ' Pressing ikihen rebuilds strip 2 but keeps the selected frame in
                           ' view.
                           Assert.Equal(-Pitch2, e.ikisaki0.Top)
                       End Sub)
    End Sub

    <Fact>
    Public Sub EntriesAreRenamedRecodedInsertedAndDeleted()
        RunInSampleSet(Sub()
                           Edit()
                           Dim e As hyoji = Editor()
                           Dim d As data = My.MyProject.Forms.data
                           ' Rename and recode entry 1 of section 2 (list row 5, data row 6).
                           e.dataL.SelectedIndex = 5
                           e.namaeH.Text = "京都"
                           e.Button1.PerformClick()
                           e.oset.PerformClick()
                           ' With no row selected, or no number in select1, nothing is renamed or recoded.
                           e.dataL.ClearSelected()
                           e.Button1.PerformClick()
                           e.dset.PerformClick()
                           e.select1.Text = ""
                           e.uset.PerformClick()
                           ' The rename and the recode from row 5 stay put, and the later presses
                           ' with no selection or an empty select1 change nothing.
                           Assert.Equal("京都", d.taisyoL.Items(6))
                           Assert.Equal("o", d.jidoL.Items(6))
                           ' Once the entry's code is o, the button for code o is turned off.
                           Assert.False(e.oset.Enabled)
                           ' Insert after entry 1 of section 1: section 1 grows to 5 entries.
                           e.dataL.SelectedIndex = 1
                           e.Button4.PerformClick()
                           Assert.Equal(New String() {"一0", "一1", "新規名称１", "一2", "一3", "二0", "京都", "二2"}, Items(e.dataL))
                           ' Field 7 counts section 1's entries minus one, so it goes from 3 to 4.
                           Assert.Equal("4", Fields()(7))
                           ' The new entry takes data row 2 with code n.
                           Assert.Equal("n", d.jidoL.Items(2))
                           ' Delete entry 0 of section 2 after confirming.
                           e.dataL.SelectedIndex = 5
                           Answer("Yes")
                           e.Button27.PerformClick()
                           Assert.Equal(New String() {"一0", "一1", "新規名称１", "一2", "一3", "京都", "二2"}, Items(e.dataL))
                           ' Field 8 drops from 2 to 1 when section 2 loses an entry.
                           Assert.Equal("1", Fields()(8))
                           ' The separator row now sits at index 5 in the data list, because
                           ' section 1 grew by one.
                           Assert.Equal(New String() {"u", "d", "n", "f", "o", "#ここから表示２", "o", "f"}, Items(d.jidoL))
                       End Sub)
    End Sub

    <Fact>
    Public Sub SettingsButtonsStoreTheirFields()
        Dim root As String = NewRoot()
        MakeSet(root, "a", WithField(SplitHeader, 6, "0"), "udfo", "udf")
        RunIn(root, Sub()
                        Edit()
                        Dim e As hyoji = Editor()
                        e.datanamae.Text = "改名" : e.Button17.PerformClick()
                        e.samu.Text = "thumb.bmp" : e.Button16.PerformClick()
                        e.Button6.PerformClick()
                        ' Button6 moves the set to split mode (field 6 = 1), which builds strip 2:
                        ' 120 wide and 3 × 32 high.
                        Assert.Equal(New Size(120, 3 * Pitch2), e.ikisaki0.Image.Size)
                        Assert.Equal("1", Fields()(6))
                        e.komai.Text = "2" : e.tate1.Text = "36" : e.yoko1.Text = "150" : e.sukima1.Text = "6"
                        e.syuhen.PerformClick()
                        e.komai2.Text = "1" : e.tate2.Text = "26" : e.yoko2.Text = "110"
                        e.ikihen.PerformClick()
                        e.Button18.PerformClick()
                        e.Button20.PerformClick()
                        e.Button7.PerformClick() : Assert.Equal("2", Fields()(6))
                        e.Button8.PerformClick() : Assert.Equal("3", Fields()(6))
                        e.Button5.PerformClick() : Assert.Equal("0", Fields()(6))
                        e.Button14.PerformClick() : Assert.Equal("3", Fields()(13))
                        e.Button15.PerformClick() : Assert.Equal("4", Fields()(13))
                        e.Button22.PerformClick()
                        e.Button26.PerformClick()
                        e.eiwa.Text = "5" : e.Button24.PerformClick()
                        ' The typed values land in the header: komai 2 and komai2 1 in fields 3
                        ' and 4, heights and widths 36, 150, 26, 110 in fields 9–12, gap 6 in
                        ' field 14 and eiwa 5 in field 15.
                        Assert.Equal("改名,thumb.bmp,01a,2,1,y,0,3,2,36,150,26,110,4,6,5,0,10,10,10,60,1,1", String.Join(",", Fields()))
                        ' The background takes its width from yoko1 (150) and its height from
                        ' tate1 (36).
                        Assert.Equal(New Size(150, 36), e.haikei.Size)
                        Assert.NotNull(Position().haikeiA.Image)
                        e.Button19.PerformClick()
                        e.Button23.PerformClick()
                        e.Button25.PerformClick()
                        ' Buttons 19, 23 and 25 set fields 5, 16 and 21 back to n, 1 and 0.
                        Assert.Equal(New String() {"n", "1", "0"}, {Fields()(5), Fields()(16), Fields()(21)})
                    End Sub)
    End Sub

    <Fact>
    Public Sub ReloadTakesTheStripsFromDisk()
        Dim root As String = NewRoot()
        Dim dir As String = MakeSet(root, "a", SplitHeader, "udfo", "udf")
        RunIn(root, Sub()
                        Edit()
                        ' The strips are replaced on disk after the set is open, with 5 and 4
                        ' frames instead of 4 and 3.
                        WriteStrip(dir & "makuga1.bmp", 170, 40, 2, 5)
                        WriteStrip(dir & "makuga2.bmp", 130, 30, 2, 4)
                        Editor().Button2.PerformClick()
                        ' Strip 1 is now 170 wide and 5 × 42 = 210 high, so the new file was read.
                        Assert.Equal(New Size(170, 5 * Pitch1), Editor().syubetsu0.Image.Size)
                        Assert.Equal(New Size(130, 4 * Pitch2), Position().ikisaki0.Image.Size)
                    End Sub)
    End Sub

    <Fact>
    Public Sub PositionMovesTheWindowsAndStoresThemOnConfirm()
        RunInSampleSet(Sub()
                           Edit()
                           Editor().Button3.PerformClick()
                           Dim p As ichihen = Position()
                           Assert.True(p.Visible And Not Editor().Visible)
                           p.syuleft.Text = "20" : p.syutop.Text = "5" : p.Button3.PerformClick()
                           p.ikileft.Text = "30" : p.ikitop.Text = "70" : p.Button4.PerformClick()
                           Assert.Equal(New Point(30, 70), p.haikei2.Location)
                           ' Button5 closes the position screen without storing anything, so
                           ' fields 17–20 keep SplitHeader's 10, 10, 10, 60.
                           p.Button5.PerformClick()
                           Assert.True(Editor().Visible And Not p.Visible)
                           Assert.Equal(New String() {"10", "10", "10", "60"}, Fields().Skip(17).Take(4).ToArray())
                           Editor().Button3.PerformClick()
                           p.syuleft.Text = "20" : p.syutop.Text = "5" : p.Button3.PerformClick()
                           ' Button2 stores only what was moved this time: fields 17 and 18 take
                           ' 20 and 5, and fields 19 and 20 stay at 10 and 60.
                           p.Button2.PerformClick()
                           Assert.True(Editor().Visible And Not p.Visible)
                           Assert.Equal(New String() {"20", "5", "10", "60"}, Fields().Skip(17).Take(4).ToArray())
                       End Sub)
    End Sub

    ''' <summary>A single-display set as the editor writes it is opened, changed and saved.</summary>
    <Fact>
    Public Sub SaveWritesTheSetInShiftJis()
        Dim root As String = NewRoot()
        Dim dir As String = MakeSet(root, "a", WithField(SplitHeader, 6, "0"), "udfo", "udf")
        RunIn(root, Sub()
                        Edit()
                        Editor().dataL.SelectedIndex = 0
                        Editor().namaeH.Text = "各駅停車"
                        Editor().Button1.PerformClick()
                        Dim shown As New List(Of String)
                        ' shown catches the box's text, so the test can check that exactly one
                        ' message appeared.
                        Answer("OK", shown)
                        Editor().Button11.PerformClick()
                        Assert.Equal(New String() {"保存完了！"}, shown.ToArray())
                        ' The file is read back in code page 932. It holds the header, then
                        ' section 1 with entry 0 renamed, then the separator row, then section 2,
                        ' one "name,code" pair per line.
                        Assert.Equal(New String() {
                            WithField(SplitHeader, 6, "0"),
                            "各駅停車,u", "一1,d", "一2,f", "一3,o",
                            "#ここから表示２,#ここから表示２",
                            "二0,u", "二1,d", "二2,f"}, File.ReadAllLines(dir & "mmains.csv", Encoding.GetEncoding(932)))
                    End Sub)
    End Sub

    <Fact>
    Public Sub BackReturnsToTheDataListAfterConfirmingAndAnotherSetOpensCleanly()
        Dim root As String = NewRoot()
        ' With field 5 = y, set "a" opens with a background and a thumbnail.
        MakeSet(root, "a", WithField(SplitHeader, 5, "y"), "udfo", "udf")
        ' Set "b" is listed as 無し and has no thumbnail (field 1 n).
        MakeSet(root, "b", WithField(WithField(SplitHeader, 0, "無し"), 1, "n"), "udfo", "udf")
        RunIn(root, Sub()
                        Edit()
                        Assert.NotNull(Position().haikeiPic.Image)
                        Assert.NotNull(Editor().samga.Image)
                        Answer("No")
                        ' Answering No to the confirmation keeps the editor open.
                        Editor().Button10.PerformClick()
                        Assert.True(Editor().Visible)
                        Answer("Yes")
                        Editor().Button10.PerformClick()
                        Assert.True(Main().Visible And Not Editor().Visible)
                        Edit("無し")
                        ' Opening "b" after "a" must clear the pictures left by the earlier set.
                        Assert.Null(Position().haikeiPic.Image)
                        Assert.Null(Editor().samga.Image)
                    End Sub)
    End Sub

    <Fact>
    Public Sub QuitAsksAndYesEndsTheProgram()
        ' Button2 is the start screen's quit button. CheckQuit expects one "終了" box, that No keeps
        ' the screen open and that Yes closes it.
        CheckQuit(Function() Main(), Function() Main().Button2)
    End Sub
End Class
