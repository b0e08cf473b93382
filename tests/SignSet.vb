Imports System.IO
Imports System.Text
Imports System.Threading
Imports Xunit

''' <summary>
''' Makes sign data sets in a temporary folder and runs a test the way the program runs: on a UI
''' thread of its own (so the forms' default instances start fresh), in that folder.
''' </summary>
Public Module SignSet

    Private uiFailure As Exception

    ''' <summary>A split set (type 1, motion 1): 4 entries of 40x160 on strip 1, 3 of 30x120 on strip 2, gap 2.</summary>
    Public Const SplitHeader As String = "見本,thumb.bmp,01a,0,0,n,1,3,2,40,160,30,120,1,2,0,1,10,10,10,60,0,0"

    ' Strip pitches of SplitHeader: frame height + gap.
    Public Const Pitch1 As Integer = 42
    Public Const Pitch2 As Integer = 32

    ''' <summary>Returns the header with field index = value.</summary>
    Public Function WithField(ByVal header As String, ByVal index As Integer, ByVal value As String) As String
        Dim f() As String = header.Split(","c)
        f(index) = value
        Return String.Join(",", f)
    End Function

    Public Function NewRoot() As String
        Dim root As String = Path.Combine(Path.GetTempPath(), "makukuru-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(root)
        Return root
    End Function

    ''' <summary>
    ''' Writes folder\mmains.csv in Shift-JIS with entries named 一0.., 二0.. and the given codes
    ''' (one letter each; fields 7 and 8 follow their counts), and the strips, thumbnail, overlays
    ''' and background it names.
    ''' </summary>
    Public Function MakeSet(ByVal root As String, ByVal folder As String, ByVal header As String, ByVal codes1 As String, ByVal codes2 As String) As String
        Dim dir As String = Path.Combine(root, folder)
        Directory.CreateDirectory(dir)
        Dim f() As String = header.Split(","c)
        f(7) = (codes1.Length - 1).ToString()
        f(8) = (codes2.Length - 1).ToString()
        Dim lines As New List(Of String) From {String.Join(",", f)}
        For i As Integer = 0 To codes1.Length - 1
            lines.Add("一" & i & "," & codes1(i))
        Next
        lines.Add("#ここから表示２,#ここから表示２")
        For i As Integer = 0 To codes2.Length - 1
            lines.Add("二" & i & "," & codes2(i))
        Next
        File.WriteAllText(Path.Combine(dir, "mmains.csv"), String.Join(vbCrLf, lines) & vbCrLf, Encoding.GetEncoding(932))
        Dim gap As Integer = CInt(f(14))
        WriteStrip(Path.Combine(dir, "makuga1.bmp"), CInt(f(10)), CInt(f(9)), gap, codes1.Length)
        WriteStrip(Path.Combine(dir, "makuga2.bmp"), CInt(f(12)), CInt(f(11)), gap, codes2.Length)
        ' The overlays are white with a black bar of 4 rows along the bottom.
        WriteStrip(Path.Combine(dir, "mado1.bmp"), CInt(f(10)), CInt(f(9)) - 4, 4, 1)
        WriteStrip(Path.Combine(dir, "mado2.bmp"), CInt(f(12)), CInt(f(11)) - 4, 4, 1)
        WriteStrip(Path.Combine(dir, "haikei.bmp"), 400, 140, 0, 1)
        If f(1) <> "n" Then WriteStrip(Path.Combine(dir, f(1)), 60, 40, 0, 1)
        Return dir & Path.DirectorySeparatorChar
    End Function

    ''' <summary>
    ''' Writes an 8-bit indexed BMP of frames stacked top to bottom, frame i in palette colour i + 1
    ''' (colour 1 is white) and the gaps in colour 0 (black).
    ''' </summary>
    Public Sub WriteStrip(ByVal file As String, ByVal width As Integer, ByVal frameHeight As Integer, ByVal gap As Integer, ByVal frames As Integer)
        Dim height As Integer = frames * (frameHeight + gap)
        Dim stride As Integer = (width + 3) And Not 3
        Using w As New BinaryWriter(System.IO.File.Create(file))
            w.Write(New Byte() {66, 77})
            w.Write(54 + 1024 + stride * height)
            w.Write(0)
            w.Write(54 + 1024)
            w.Write(40) : w.Write(width) : w.Write(height)
            w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write(0) : w.Write(stride * height) : w.Write(2835) : w.Write(2835) : w.Write(256) : w.Write(0)
            For c As Integer = 0 To 255
                If c = 1 Then
                    w.Write(New Byte() {255, 255, 255, 0})
                Else
                    w.Write(CByte((c * 97) Mod 256)) : w.Write(CByte((c * 53) Mod 256)) : w.Write(CByte(If(c = 0, 0, 255 - c))) : w.Write(CByte(0))
                End If
            Next
            For y As Integer = height - 1 To 0 Step -1
                Dim row(stride - 1) As Byte
                Dim inFrame As Boolean = (y Mod (frameHeight + gap)) < frameHeight
                Dim colour As Byte = CByte(If(inFrame, y \ (frameHeight + gap) + 1, 0))
                For x As Integer = 0 To width - 1
                    row(x) = colour
                Next
                w.Write(row)
            Next
        End Using
    End Sub

    ''' <summary>Runs body as RunIn does, in a new folder holding one SplitHeader set "a" (codes udfo / udf).</summary>
    Public Sub RunInSampleSet(ByVal body As Action)
        Dim root As String = NewRoot()
        MakeSet(root, "a", SplitHeader, "udfo", "udf")
        RunIn(root, body)
    End Sub

    ''' <summary>
    ''' The start screen of either program, started among a set and a folder without one, lists only
    ''' the sets' names, once even after another scan, and previews a thumbnail when it is chosen; a set
    ''' without one (field 1 n) keeps the earlier preview. With no set listed, confirming opens nothing.
    ''' </summary>
    Public Sub CheckStartScreen(ByVal start As Func(Of Form), ByVal names As Func(Of ListBox), ByVal preview As Func(Of PictureBox), ByVal scan As Func(Of Button), ByVal confirm As Func(Of Button))
        Dim root As String = NewRoot()
        MakeSet(root, "a", SplitHeader, "udfo", "udf")
        MakeSet(root, "b", WithField(WithField(SplitHeader, 0, "無し"), 1, "n"), "udfo", "udf")
        Directory.CreateDirectory(Path.Combine(root, "empty"))
        RunIn(root, Sub()
                        start().Show()
                        scan().PerformClick()
                        Assert.Equal(New String() {"無し", "見本"}, names().Items.Cast(Of String)().OrderBy(Function(n) n, StringComparer.Ordinal).ToArray())
                        names().SelectedIndex = names().Items.IndexOf("見本")
                        Assert.Equal(60, preview().Image.Width)
                        names().SelectedIndex = names().Items.IndexOf("無し")
                        Assert.Equal(60, preview().Image.Width)
                    End Sub)
        RunIn(NewRoot(), Sub()
                             start().Show()
                             confirm().PerformClick()
                             Pump(Function() False, 500)
                             Assert.True(start().Visible)
                         End Sub)
    End Sub

    ''' <summary>終了 on the start screen of either program asks first; No keeps it, Yes ends the program.</summary>
    Public Sub CheckQuit(ByVal start As Func(Of Form), ByVal quit As Func(Of Button))
        RunInSampleSet(Sub()
                           start().Show()
                           Dim asked As New List(Of String)
                           Answer("No", asked)
                           quit().PerformClick()
                           Assert.Equal(New String() {"終了"}, asked.ToArray())
                           Assert.True(start().Visible)
                           Answer("Yes")
                           quit().PerformClick()
                           Assert.True(Pump(Function() start().IsDisposed Or Not start().Visible, 5000))
                       End Sub)
    End Sub

    ''' <summary>Runs body on a new STA thread with root as the current directory, rethrows its failure and
    ''' removes root.</summary>
    Public Sub RunIn(ByVal root As String, ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Dim onUi As ThreadExceptionEventHandler = Sub(s, e) uiFailure = e.Exception
                                AddHandler Application.ThreadException, onUi
                                Try
                                    uiFailure = Nothing
                                    Directory.SetCurrentDirectory(root)
                                    body()
                                    If uiFailure IsNot Nothing Then Throw uiFailure
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    RemoveHandler Application.ThreadException, onUi
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(root, True)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Lets the forms' timers run until done() holds, for at most ms milliseconds.</summary>
    Public Function Pump(ByVal done As Func(Of Boolean), Optional ByVal ms As Integer = 20000) As Boolean
        Dim sw As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If uiFailure IsNot Nothing Then Throw New Exception("in an event handler: " & uiFailure.Message, uiFailure)
            If done() Then Return True
            Thread.Sleep(5)
        Loop While sw.ElapsedMilliseconds < ms
        Return False
    End Function

    ''' <summary>
    ''' Answers the next message box on this thread by clicking its button whose text is answer
    ''' (Yes, No, OK), and records the box's text into shown.
    ''' </summary>
    Public Sub Answer(ByVal answer As String, Optional ByVal shown As List(Of String) = Nothing)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       t.Stop()
                                       If shown IsNot Nothing Then shown.Add(f.Text)
                                       For Each b As Button In AllControls(f).OfType(Of Button)()
                                           If b.Text = answer Then b.PerformClick() : Return
                                       Next
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Answers the next folder dialog on this thread (Mono's FolderBrowserDialog, found through its
    ''' tree) by setting its path to folder and pressing OK.
    ''' </summary>
    Public Sub AnswerFolder(ByVal folder As String)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   Dim tree As Control = AllControls(f).FirstOrDefault(Function(c) c.GetType().Name = "FolderBrowserTreeView")
                                   If tree IsNot Nothing Then
                                       t.Stop()
                                       Dim dialog As FolderBrowserDialog = tree.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Select(Function(fi) fi.GetValue(tree)).OfType(Of FolderBrowserDialog)().First()
                                       dialog.SelectedPath = folder
                                       AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>A shown window overlay is see-through where mado*.bmp is white and opaque on its black bar.</summary>
    Public Sub CheckOverlay(ByVal overlay As Image)
        Dim b As Bitmap = CType(overlay, Bitmap)
        Assert.Equal(0, b.GetPixel(0, 0).A)
        Assert.Equal(255, b.GetPixel(0, b.Height - 1).A)
    End Sub

    Public Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Dim list As New List(Of Control)
        For Each c As Control In parent.Controls
            list.Add(c)
            list.AddRange(AllControls(c))
        Next
        Return list
    End Function
End Module
