' Edits per-row letter settings and refreshes preview images on a form that shares its state with
' the data and ichihen forms. Four buttons, dset, fset, oset and nset, each write their own letter
' ("d", "f", "o", "n") into data.jidoL at a position mapped from the row number in select1. They
' then disable the button whose letter is now stored and enable the other four, uset included.
' Button2 reads flags from data.meinL and loads bitmap files from the folder in data.fdpass into
' picture boxes on both this form and ichihen, stopping early when a makuga file is missing.
Namespace 幕クル編集用
Partial Public Class hyoji
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores "d" for the selected row in data.jidoL, then updates the five buttons so the one for
    ''' the current letter cannot be pressed again.
    ''' </summary>
    Private Sub dset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dset.Click
        Dim jidou As String
        Dim tyuukan As Integer
        ' Item 7 of data.meinL must convert to an Integer. It marks the row after which selection
        ' numbers are shifted by one when mapped into jidoL.
        Dim jidouA As Integer = data.meinL.Items.Item(7)
        ' Nothing is stored unless select1 holds a row of dataL; it is -1 with no row selected.
        If Not IsNumeric(select1.Text) OrElse select1.Text < 0 OrElse select1.Text >= dataL.Items.Count Then Exit Sub
        tyuukan = CInt(select1.Text)
        ' Rows up to and including jidouA map to the same jidoL index, and later rows map one
        ' further on. With jidouA = 3, row 3 stays 3 and row 4 becomes 5, so jidoL index 4 is
        ' never written from here.
        If jidouA < tyuukan Then
            tyuukan += 1
        End If

        jidou = "d"
        ' Removing and then inserting at the same index replaces the entry in place: the list
        ' count and every other entry's position stay unchanged. The mapped index must already
        ' exist in jidoL.
        data.jidoL.Items.RemoveAt(tyuukan)
        data.jidoL.Items.Insert(tyuukan, jidou)

        ' Each test checks the letter now stored. Since "d" was just written, only the "d" branch
        ' matches: dset is disabled and uset, fset, oset and nset are enabled.
        If data.jidoL.Items.Item(tyuukan) = "u" Then
            uset.Enabled = False
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "d" Then
            uset.Enabled = True
            dset.Enabled = False
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "f" Then
            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = False
            oset.Enabled = True
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "o" Then
            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = False
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "n" Then
            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same steps as dset_Click, but it stores "f", so the "f" branch runs and leaves only fset
    ''' disabled.
    ''' </summary>
    Private Sub fset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fset.Click
        Dim jidou As String
        Dim tyuukan As Integer
        Dim jidouA As Integer = data.meinL.Items.Item(7)
        If Not IsNumeric(select1.Text) OrElse select1.Text < 0 OrElse select1.Text >= dataL.Items.Count Then Exit Sub
        tyuukan = CInt(select1.Text)
        ' Same shift as in dset_Click: rows above the meinL item 7 value skip one jidoL index.
        If jidouA < tyuukan Then
            tyuukan += 1
        End If

        jidou = "f"
        data.jidoL.Items.RemoveAt(tyuukan)
        data.jidoL.Items.Insert(tyuukan, jidou)

        If data.jidoL.Items.Item(tyuukan) = "u" Then
            uset.Enabled = False
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "d" Then
            uset.Enabled = True
            dset.Enabled = False
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "f" Then
            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = False
            oset.Enabled = True
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "o" Then
            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = False
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "n" Then
            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same steps as dset_Click, but it stores "o", so only oset ends up disabled.
    ''' </summary>
    Private Sub oset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oset.Click
        Dim jidou As String
        Dim tyuukan As Integer
        Dim jidouA As Integer = data.meinL.Items.Item(7)
        If Not IsNumeric(select1.Text) OrElse select1.Text < 0 OrElse select1.Text >= dataL.Items.Count Then Exit Sub
        tyuukan = CInt(select1.Text)
        If jidouA < tyuukan Then
            tyuukan += 1
        End If

        jidou = "o"
        data.jidoL.Items.RemoveAt(tyuukan)
        data.jidoL.Items.Insert(tyuukan, jidou)

        If data.jidoL.Items.Item(tyuukan) = "u" Then
            uset.Enabled = False
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "d" Then
            uset.Enabled = True
            dset.Enabled = False
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "f" Then
            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = False
            oset.Enabled = True
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "o" Then
            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = False
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "n" Then
            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same steps as dset_Click, but it stores "n", so only nset ends up disabled.
    ''' </summary>
    Private Sub nset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nset.Click
        Dim jidou As String
        Dim tyuukan As Integer
        Dim jidouA As Integer = data.meinL.Items.Item(7)
        If Not IsNumeric(select1.Text) OrElse select1.Text < 0 OrElse select1.Text >= dataL.Items.Count Then Exit Sub
        tyuukan = CInt(select1.Text)
        If jidouA < tyuukan Then
            tyuukan += 1
        End If

        jidou = "n"
        data.jidoL.Items.RemoveAt(tyuukan)
        data.jidoL.Items.Insert(tyuukan, jidou)

        If data.jidoL.Items.Item(tyuukan) = "u" Then
            uset.Enabled = False
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "d" Then
            uset.Enabled = True
            dset.Enabled = False
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "f" Then
            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = False
            oset.Enabled = True
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "o" Then
            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = False
            nset.Enabled = True
        End If
        If data.jidoL.Items.Item(tyuukan) = "n" Then
            uset.Enabled = True
            dset.Enabled = True
            fset.Enabled = True
            oset.Enabled = True
            nset.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reloads the preview images from the folder in data.fdpass. Which files are used depends on
    ''' meinL item 6, and items 21 and 22 switch the two overlay pictures on or off.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim imageName As String
        ' These three meinL items must convert to Integer. ryukisyu = 0 selects the single-image
        ' layout, and any other value selects the two-image layout.
        Dim ryukisyu As Integer = data.meinL.Items.Item(6)
        Dim lastpicA As Integer = data.meinL.Items.Item(21)
        Dim lastpicB As Integer = data.meinL.Items.Item(22)

        If ryukisyu = 0 Then
            ' The file name is appended directly to fdpass.Text, so that text must end with a path
            ' separator for the file to be found.
            imageName = data.fdpass.Text & "makuga1.bmp"
            If My.Computer.FileSystem.FileExists(imageName) Then
                ' The old image is disposed before being replaced, which releases the file lock
                ' Image.FromFile keeps. The file is then loaded a second time for this form's box,
                ' so the two boxes never share one Image object that a later Dispose would break
                ' for both.
                If ichihen.syubetsu0.Image IsNot Nothing Then ichihen.syubetsu0.Image.Dispose()
                ichihen.syubetsu0.Image = System.Drawing.Image.FromFile(imageName)
                If syubetsu0.Image IsNot Nothing Then syubetsu0.Image.Dispose()
                syubetsu0.Image = System.Drawing.Image.FromFile(imageName)
            Else
                System.Windows.Forms.MessageBox.Show("このフォルダには幕の画像「makuga1.bmp」がありません。", "あっ", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                ' Leaving here skips the mado1 step, so haikeiA keeps whatever it showed before.
                Exit Sub
            End If

            imageName = data.fdpass.Text & "mado1.bmp"
            ' lastpicA is an Integer, so this is a numeric comparison with 1. Any other value
            ' hides the overlay.
            If lastpicA = "1" Then
                If My.Computer.FileSystem.FileExists(imageName) Then
                    ' The file is copied into a new Bitmap before MakeTransparent is applied.
                    ' White pixels then become transparent and let the picture behind haikeiA show
                    ' through.
                    Dim pictA As New Bitmap(System.Drawing.Image.FromFile(imageName))
                    pictA.MakeTransparent(System.Drawing.Color.White)
                    If ichihen.haikeiA.Image IsNot Nothing Then ichihen.haikeiA.Image.Dispose()
                    ichihen.haikeiA.Image = pictA
                    ichihen.haikeiA.Show()
                Else
                    ' A missing mado1.bmp does not end the method. It only hides haikeiA after the
                    ' message.
                    System.Windows.Forms.MessageBox.Show("このフォルダには幕の画像「mado1.bmp」がありません。", "あっ", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    ichihen.haikeiA.Hide()
                End If
            Else
                ichihen.haikeiA.Hide()
            End If

        Else
            ' In the two-image layout makuga1 fills syubetsu0 as in the single-image branch.
            ' makuga2 and mado2 are then also needed for ikisaki0 and haikeiB, which the
            ' single-image branch leaves untouched.
            imageName = data.fdpass.Text & "makuga1.bmp"
            If My.Computer.FileSystem.FileExists(imageName) Then
                If ichihen.syubetsu0.Image IsNot Nothing Then ichihen.syubetsu0.Image.Dispose()
                ichihen.syubetsu0.Image = System.Drawing.Image.FromFile(imageName)
                If syubetsu0.Image IsNot Nothing Then syubetsu0.Image.Dispose()
                syubetsu0.Image = System.Drawing.Image.FromFile(imageName)
            Else
                System.Windows.Forms.MessageBox.Show("このフォルダには幕の画像「makuga1.bmp」がありません。", "あっ", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                ' With makuga1 missing, nothing else is loaded in this branch, so ikisaki0 and
                ' both overlays keep their previous images.
                Exit Sub
            End If
            imageName = data.fdpass.Text & "makuga2.bmp"
            If My.Computer.FileSystem.FileExists(imageName) Then
                ' Both ikisaki0 boxes get their own FromFile load, for the same disposal reason as
                ' syubetsu0.
                If ikisaki0.Image IsNot Nothing Then ikisaki0.Image.Dispose()
                ikisaki0.Image = System.Drawing.Image.FromFile(imageName)
                If ichihen.ikisaki0.Image IsNot Nothing Then ichihen.ikisaki0.Image.Dispose()
                ichihen.ikisaki0.Image = System.Drawing.Image.FromFile(imageName)
            Else
                System.Windows.Forms.MessageBox.Show("このフォルダには幕の画像「makuga2.bmp」がありません。", "あっ", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                ' A missing makuga2.bmp stops before either overlay is refreshed, even though
                ' syubetsu0 has already been updated.
                Exit Sub
            End If

            imageName = data.fdpass.Text & "mado1.bmp"
            ' haikeiA follows the same rules as in the single-image branch: it is shown only when
            ' item 21 equals 1 and mado1.bmp exists.
            If lastpicA = "1" Then
                If My.Computer.FileSystem.FileExists(imageName) Then
                    Dim pictA As New Bitmap(System.Drawing.Image.FromFile(imageName))
                    pictA.MakeTransparent(System.Drawing.Color.White)
                    If ichihen.haikeiA.Image IsNot Nothing Then ichihen.haikeiA.Image.Dispose()
                    ichihen.haikeiA.Image = pictA
                    ichihen.haikeiA.Show()
                Else
                    System.Windows.Forms.MessageBox.Show("このフォルダには幕の画像「mado1.bmp」がありません。", "あっ", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    ichihen.haikeiA.Hide()
                End If
            Else
                ichihen.haikeiA.Hide()
            End If
            imageName = data.fdpass.Text & "mado2.bmp"
            ' haikeiB depends on item 22 and mado2.bmp in the same way that haikeiA depends on
            ' item 21 and mado1.bmp. The two overlays are shown or hidden independently.
            If lastpicB = "1" Then
                If My.Computer.FileSystem.FileExists(imageName) Then
                    Dim pictB As New Bitmap(System.Drawing.Image.FromFile(imageName))
                    ' White becomes transparent here too, so only the non-white parts of mado2.bmp
                    ' cover what lies behind haikeiB.
                    pictB.MakeTransparent(System.Drawing.Color.White)
                    If ichihen.haikeiB.Image IsNot Nothing Then ichihen.haikeiB.Image.Dispose()
                    ichihen.haikeiB.Image = pictB
                    ichihen.haikeiB.Show()
                Else
                    System.Windows.Forms.MessageBox.Show("このフォルダには幕の画像「mado2.bmp」がありません。", "あっ", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    ' As with mado1, a missing mado2.bmp only hides haikeiB, and the method then
                    ' finishes normally.
                    ichihen.haikeiB.Hide()
                End If
            Else
                ichihen.haikeiB.Hide()
            End If

        End If

    End Sub
End Class
End Namespace
