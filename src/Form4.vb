Public Class Form4

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim folderDialog As New FolderBrowserDialog()

        If folderDialog.ShowDialog() = DialogResult.OK Then
            ListPhotos(folderDialog.SelectedPath)
        End If
    End Sub

    ' Lists the folder's photos by file name, with the same extensions as the resize job.
    ' Label1 keeps the folder path for the other handlers.
    Friend Sub ListPhotos(folderPath As String)
        Label1.Text = folderPath
        CheckedListBox1.Items.Clear()
        For Each photo As String In MainForm.GetImageFiles(folderPath)
            CheckedListBox1.Items.Add(Path.GetFileName(photo))
        Next
    End Sub

    Private Sub CheckedListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        If CheckedListBox1.SelectedItem Is Nothing Then Return
        ' The photo is copied into a new bitmap, so the file is not held open.
        Try
            Using photo As Image = Image.FromFile(Path.Combine(Label1.Text, CStr(CheckedListBox1.SelectedItem)))
                PictureBox1.Image = New Bitmap(photo)
            End Using
        Catch ex As Exception
            ' A file that can't be read as an image shows no preview.
            PictureBox1.Image = Nothing
            MessageBox.Show("Error opening " & CStr(CheckedListBox1.SelectedItem) & ": " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If CheckedListBox1.CheckedItems.Count = 0 Then
            MessageBox.Show("No Photo selected")
            Return
        End If

        Dim selectedFolder As String = Path.Combine(Label1.Text, "selected")
        Directory.CreateDirectory(selectedFolder)
        For Each fileName As String In CheckedListBox1.CheckedItems
            File.Copy(Path.Combine(Label1.Text, fileName), Path.Combine(selectedFolder, fileName), True)
        Next
        MessageBox.Show(CheckedListBox1.CheckedItems.Count & " Photos copied")
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ' MainForm was hidden, not closed, when this tool opened, so it comes back as it was left.
    Private Sub Form4_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        MainForm.Show()
    End Sub

End Class
