''' <summary>
''' Tests the photo-selection tool against throwaway folders of real and fake image files. The tests
''' check the list it builds, the preview, copying checked photos into a "selected" subfolder, and
''' the hand-off with the main window. Every message box a click raises is captured and closed by
''' CloseDialogs, so no test blocks on a modal window.
''' </summary>
Public Class Form4Tests

    ''' <summary>
    ''' The form is shown before it is filled, as it is in the program; the caller disposes it.
    ''' </summary>
    Private Shared Function ShowToolOn(folder As String) As Form4
        Dim tool As New Form4()
        tool.Show()
        tool.ListPhotos(folder)
        Return tool
    End Function

    <Fact>
    Public Sub CopySelectedCopiesTheCheckedPhotosIntoSelected()
        Dim folder As String = NewFolder()
        SavePhoto(Path.Combine(folder, "a.jpg"), 8, 6, ImageFormat.Jpeg)
        SavePhoto(Path.Combine(folder, "b.png"), 6, 8, ImageFormat.Png)
        File.WriteAllText(Path.Combine(folder, "notes.txt"), "not a photo")
        File.WriteAllText(Path.Combine(folder, "c.bmp"), "not a photo either")
        Using tool As Form4 = ShowToolOn(folder)
            ' notes.txt is left out by extension, while c.bmp is listed even though its content is
            ' text.
            Assert.Equal({"a.jpg", "b.png", "c.bmp"}, tool.CheckedListBox1.Items.Cast(Of String)())
            tool.CheckedListBox1.SelectedIndex = 0
            ' Selecting a row loads its preview at the photo's own 8 by 6 size.
            Assert.Equal(New Size(8, 6), tool.PictureBox1.Image.Size)
            ' A file that isn't an image shows no preview, with an error.
            Dim said As List(Of String) = CloseDialogs(Sub() tool.CheckedListBox1.SelectedIndex = 2)
            ' Index 2 is c.bmp: Image.FromFile throws, so the catch clears the preview and reports
            ' exactly one error.
            Assert.StartsWith("Error opening c.bmp: ", said.Single())
            Assert.Null(tool.PictureBox1.Image)
            ' Only b.png is checked; a.jpg was merely selected, and selection alone does not
            ' count.
            tool.CheckedListBox1.SetItemChecked(1, True)

            Assert.Equal({"1 Photos copied"}, CloseDialogs(Sub() tool.Button2.PerformClick()))
        End Using
        ' The folder holds only b.png, which shows that checking, not selecting, picks what gets
        ' copied.
        Assert.Equal({Path.Combine(folder, "selected", "b.png")}, Directory.GetFiles(Path.Combine(folder, "selected")))
    End Sub

    <Fact>
    Public Sub CopySelectedWithNoneCheckedSaysNoPhotoSelected()
        Dim folder As String = NewFolder()
        SavePhoto(Path.Combine(folder, "a.jpg"), 8, 6, ImageFormat.Jpeg)
        Using tool As Form4 = ShowToolOn(folder)
            Assert.Equal({"No Photo selected"}, CloseDialogs(Sub() tool.Button2.PerformClick()))
        End Using
        ' With nothing checked, the handler returns before CreateDirectory, so no folder is made.
        Assert.False(Directory.Exists(Path.Combine(folder, "selected")))
    End Sub

    <Fact>
    Public Sub PhotoSelectionToolHidesTheMainWindowAndBackShowsItAgain()
        ' The program's own default instances, through which MainForm and Form4 find each other.
        Dim forms = Global.brideRio.My.MyProject.Forms
        Dim main As MainForm = forms.MainForm
        ' Show runs under CloseDialogs because a first run shows "Installation Complete".
        CloseDialogs(Sub() main.Show())
        main.Button2.PerformClick()
        Assert.False(main.Visible)
        Assert.True(forms.Form4.Visible)

        ' Closing the tool raises FormClosed, which shows the same default MainForm instance
        ' again.
        forms.Form4.Button3.PerformClick()
        Assert.True(main.Visible)
        ' The default instance is not in a Using block, so it is disposed by hand.
        main.Dispose()
    End Sub

End Class
