Imports System.IO
Imports makuapri

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests drive the application's shared default form instances from My.MyProject.Forms, so all
''' tests touch the same form objects; the assembly attribute above turns off parallel test runs so
''' no two tests use those forms at once.
''' </summary>
Public Class ViewerTests

    ''' <summary>
    ''' The form is fetched through the default-instance property on every call rather than cached,
    ''' so a form that was closed and disposed is replaced by a fresh default instance on the next
    ''' call.
    ''' </summary>
    Private Shared Function Main() As mainga
        Return My.MyProject.Forms.mainga
    End Function

    Private Shared Function Display() As hyoji
        Return My.MyProject.Forms.hyoji
    End Function

    Private Shared Function Panel() As sosaban
        Return My.MyProject.Forms.sosaban
    End Function

    ''' <summary>Shows the start screen, chooses the set of that name and presses 決定.</summary>
    Private Shared Sub Open(Optional ByVal name As String = "見本")
        Main().Show()
        ' If the name is not in the list, IndexOf gives -1, which clears the selection before 決定
        ' is pressed.
        Main().sentaku001.SelectedIndex = Main().sentaku001.Items.IndexOf(name)
        Main().Button3.PerformClick()
    End Sub

    ''' <summary>Chooses the entries, presses 起動, and lets the timers run until both strips rest.</summary>
    Private Shared Sub Roll(ByVal entry1 As Integer, ByVal entry2 As Integer, ByVal lowerTop As Integer)
        Panel().syubetu00.SelectedIndex = entry1
        ' A set whose lower list is empty leaves ikisaki00 with no items, and setting
        ' SelectedIndex on an empty list would throw, so the lower pick is skipped then.
        If Panel().ikisaki00.Items.Count > 0 Then Panel().ikisaki00.SelectedIndex = entry2
        Assert.True(Pump(Function() Panel().Button1.Enabled, 2000))
        Panel().Button1.PerformClick()
        ' Seeing 起動 go disabled first proves that movement started; without this wait, the next
        ' check could pass at once on the previous resting state.
        Assert.True(Pump(Function() Not Panel().Button1.Enabled, 2000), "起動 stays enabled while a strip moves")
        ' The lower strip's Top must also reach lowerTop, so a roll counts as finished only when
        ' both flags read "0", 起動 is enabled again and the lower strip has its expected offset.
        Assert.True(Pump(Function() Panel().Button1.Enabled AndAlso Display().makudoflg.Text = "0" AndAlso Display().makudoflg2.Text = "0" AndAlso Display().ikisaki0.Top = lowerTop, 60000), "the strips do not come to rest")
    End Sub

    <Fact>
    Public Sub StartScreenListsSetsAndPreviewsThumbnail()
        ' Lambdas are passed rather than forms, so each evaluation goes through the
        ' default-instance property again.
        CheckStartScreen(Function() Main(), Function() Main().sentaku001, Function() Main().sentaku002, Function() Main().Button1, Function() Main().Button3)
    End Sub

    <Fact>
    Public Sub OpenShowsEachStripFrameInItsWindowWithBackgroundAndOverlays()
        ' The nested calls apply from the inside out: fields 3 and 4 become "1" and "2", then
        ' field 5 becomes "y", then fields 21 and 22 become "1".
        Dim header As String = WithField(WithField(WithField(WithField(WithField(SplitHeader, 3, "1"), 4, "2"), 5, "y"), 21, "1"), 22, "1")
        Dim root As String = NewRoot()
        MakeSet(root, "a", header, "udfo", "udf")
        RunIn(root, Sub()
                        Open()
                        Dim d As hyoji = Display()
                        Assert.True(d.Visible And Panel().Visible And Not Main().Visible)
                        Assert.Equal(New Rectangle(10, 10, 160, 40), d.haikei.Bounds)
                        Assert.Equal(New Rectangle(10, 60, 120, 30), d.haikei2.Bounds)
                        Assert.Same(d.haikei, d.syubetsu0.Parent)
                        Assert.Same(d.haikei2, d.ikisaki0.Parent)
                        ' The starting offsets of one Pitch1 and two Pitch2 above each window's
                        ' top match the entry numbers 1 and 2 written into fields 3 and 4.
                        Assert.Equal(New Point(0, -Pitch1), d.syubetsu0.Location)
                        Assert.Equal(New Point(0, -2 * Pitch2), d.ikisaki0.Location)
                        Assert.NotNull(d.haikeiPic.Image)
                        Assert.Same(d.syubetsu0, d.haikeiA.Parent)
                        ' The overlay sits at +Pitch1 inside a strip that is at -Pitch1, so it
                        ' lands at 0 within the window, level with the frame on show.
                        Assert.Equal(New Point(0, Pitch1), d.haikeiA.Location)
                        Assert.True(d.haikeiA.Visible And d.haikeiB.Visible)
                        Assert.Equal(New Point(0, 2 * Pitch2), d.haikeiB.Location)
                        CheckOverlay(d.haikeiA.Image) : CheckOverlay(d.haikeiB.Image)
                        Assert.Equal(New String() {"一0", "一1", "一2", "一3"}, Panel().syubetu00.Items.Cast(Of String)().ToArray())
                        Assert.Equal(New String() {"二0", "二1", "二2"}, Panel().ikisaki00.Items.Cast(Of String)().ToArray())
                    End Sub)
    End Sub

    ''' <summary>Each motion type (field 13) with each display type branch (field 6) rolls up to higher entries and back down to entry 0.</summary>
    <Theory>
    <InlineData(0, 0)> <InlineData(0, 1)> <InlineData(0, 2)>
    <InlineData(1, 0)> <InlineData(1, 1)> <InlineData(1, 2)>
    <InlineData(2, 0)> <InlineData(2, 1)> <InlineData(2, 2)>
    <InlineData(3, 0)> <InlineData(3, 1)> <InlineData(3, 2)>
    <InlineData(4, 1)>
    Public Sub ChangeRollsToTheChosenFrames(ByVal motion As Integer, ByVal type As Integer)
        ' Motion goes into field 13 and type into field 6, and both start entries are set to 1.
        Dim header As String = WithField(WithField(WithField(WithField(SplitHeader, 13, motion.ToString()), 6, type.ToString()), 3, "1"), 4, "1")
        Dim root As String = NewRoot()
        MakeSet(root, "a", header, "udfo", "udf")
        ' The lower strip is expected to move only when type is above 0 and motion is not 4; for
        ' the (4, 1) case it must stay at its opening Top.
        Dim lowerMoves As Boolean = type > 0 And motion <> 4
        RunIn(root, Sub()
                        Open()
                        Dim lowerStart As Integer = Display().ikisaki0.Top
                        ' Entry 3 above puts the upper strip at -3 * Pitch1, and entry 2 below
                        ' puts the lower strip at -2 * Pitch2.
                        Roll(3, 2, If(lowerMoves, -2 * Pitch2, lowerStart))
                        Assert.Equal(-3 * Pitch1, Display().syubetsu0.Top)
                        Roll(0, 0, If(lowerMoves, 0, lowerStart))
                        Assert.Equal(0, Display().syubetsu0.Top)
                    End Sub)
    End Sub

    <Fact>
    Public Sub AlternatingTypeSwitchesDestinationHalves()
        Dim root As String = NewRoot()
        MakeSet(root, "a", WithField(SplitHeader, 6, "3"), "udfo", "udf")
        RunIn(root, Sub()
                        Open()
                        Roll(1, 2, -2 * Pitch2)
                        ' With type 3 in field 6, the lower strip's Left is expected to swing to
                        ' -121 and then back to 0.
                        Assert.True(Pump(Function() Display().ikisaki0.Left = -121, 10000))
                        Assert.True(Pump(Function() Display().ikisaki0.Left = 0, 10000))
                    End Sub)
    End Sub

    <Fact>
    Public Sub AutoModeRollsInValidEntriesUntilSwitchedOff()
        ' From entries 0 (u above, d below), the only valid picks are entry 2 (f) above and entry 1 (u)
        ' below.
        Dim root As String = NewRoot()
        MakeSet(root, "a", SplitHeader, "unfo", "dun")
        RunIn(root, Sub()
                        Open()
                        Panel().ComboBox1.SelectedIndex = 0
                        ' The 10000 ms default is checked first, then shortened to 200 ms so the
                        ' automatic pick fires quickly.
                        Assert.Equal(10000, Display().Timer6.Interval)
                        Display().Timer6.Interval = 200
                        Panel().Button3.PerformClick()
                        Assert.Equal("自動ＯＦＦ", Panel().Button3.Text)
                        Assert.False(Panel().Button1.Enabled)
                        ' Once Timer6 stops, the picks made by auto mode can be read from sentaku0
                        ' and sentaku1.
                        Assert.True(Pump(Function() Not Display().Timer6.Enabled))
                        Assert.Equal(Tuple.Create("2", "1"), Tuple.Create(Panel().sentaku0.Text, Panel().sentaku1.Text))
                        ' Entry 2 above and entry 1 below give offsets of -2 * Pitch1 and -Pitch2.
                        Assert.True(Pump(Function() Display().syubetsu0.Top = -2 * Pitch1 And Display().ikisaki0.Top = -Pitch2 And Display().makudoflg.Text = "0" And Display().makudoflg2.Text = "0"))
                        ' 起動 stays disabled after the roll because auto mode is still on.
                        Assert.False(Panel().Button1.Enabled)
                        Panel().Button3.PerformClick()
                        Assert.Equal("自動ＯＮ", Panel().Button3.Text)
                        Assert.False(Display().Timer6.Enabled)
                        Assert.True(Pump(Function() Panel().Button1.Enabled, 2000))
                    End Sub)
    End Sub

    <Fact>
    Public Sub MinimiseFoldsThePanelAndRestoresIt()
        RunInSampleSet(Sub()
                           Open()
                           Panel().saisyo.PerformClick()
                           ' When folded, the panel is 64 high with both buttons at Top 0; when
                           ' restored, it is 200 high with both at 134.
                           Assert.Equal(Tuple.Create("元に戻す", 64, 0, 0), Tuple.Create(Panel().saisyo.Text, Panel().Height, Panel().saisyo.Top, Panel().Button2.Top))
                           Panel().saisyo.PerformClick()
                           Assert.Equal(Tuple.Create("最小化", 200, 134, 134), Tuple.Create(Panel().saisyo.Text, Panel().Height, Panel().saisyo.Top, Panel().Button2.Top))
                       End Sub)
    End Sub

    <Fact>
    Public Sub BackStopsAutoModeAndAnotherSetOpensCleanly()
        Dim root As String = NewRoot()
        MakeSet(root, "a", WithField(SplitHeader, 5, "y"), "udfo", "udf")
        ' Field 0 of set b holds 単体, the name later passed to Open.
        MakeSet(root, "b", WithField(WithField(SplitHeader, 0, "単体"), 6, "0"), "ud", "n")
        RunIn(root, Sub()
                        Open()
                        Panel().Button3.PerformClick()
                        ' Pressing Button2 while auto mode is on must stop Timer6 and reset the
                        ' auto button's text, so the next set opens without a pending automatic
                        ' roll.
                        Panel().Button2.PerformClick()
                        Assert.True(Main().Visible And Not Display().Visible And Not Panel().Visible)
                        Assert.False(Display().Timer6.Enabled)
                        Assert.Equal("自動ＯＮ", Panel().Button3.Text)
                        Open("単体")
                        Assert.True(Display().Visible And Not Display().haikei2.Visible)
                        Assert.Null(Display().haikeiPic.Image)
                        Assert.Equal(New String() {"一0", "一1"}, Panel().syubetu00.Items.Cast(Of String)().ToArray())
                        Assert.Empty(Panel().ikisaki00.Items)
                        Assert.Empty(Display().Llist3.Items)
                        ' The lower list is empty, so the lower strip's expected Top is its
                        ' current Top.
                        Roll(1, 0, Display().ikisaki0.Top)
                        Assert.Equal(-Pitch1, Display().syubetsu0.Top)
                    End Sub)
    End Sub

    <Fact>
    Public Sub QuitAsksAndYesEndsTheProgram()
        ' Lambdas are passed rather than forms, so each evaluation goes through the
        ' default-instance property again.
        CheckQuit(Function() Main(), Function() Main().Button2)
    End Sub
End Class
