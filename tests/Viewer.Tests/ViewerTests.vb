Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ViewerTests

    <Fact>
    Public Sub StartScreenListsSetsAndPreviewsThumbnail()
        Dim root As String = NewRoot()
        MakeSet(root, "a", SplitHeader, "udfo", "udf")
        Directory.CreateDirectory(Path.Combine(root, "empty"))
        RunIn(root, Sub()
                        Dim main = My.MyProject.Forms.mainga
                        main.Show()
                        Assert.Equal(New String() {"見本"}, main.sentaku001.Items.Cast(Of String)().ToArray())
                        main.sentaku001.SelectedIndex = 0
                        Assert.Equal(60, main.sentaku002.Image.Width)
                    End Sub)
    End Sub
End Class
