''' <summary>
''' Tests the main window's folder listing, the batch resize with its watermark, the About and Help
''' dialogs, and the machine ID written on first load. Each test works in a fresh temporary folder.
''' Modal windows are closed through CloseDialogs, whose list of texts is what the assertions check.
''' </summary>
Public Class MainFormTests

    ' Shows a new main window; a first run's "Installation Complete" is closed on the way.
    Private Shared Function ShowMainForm() As MainForm
        Dim main As New MainForm()
        CloseDialogs(Sub() main.Show())
        Return main
    End Function

    <Fact>
    Public Sub SelectFolderListsEveryFileAndCountsThem()
        Dim folder As String = NewFolder()
        File.WriteAllText(Path.Combine(folder, "notes.txt"), "not a photo")
        SavePhoto(Path.Combine(folder, "a.jpg"), 8, 6, ImageFormat.Jpeg)
        Using main As New MainForm()
            ' ListFiles is private, so it is reached by reflection with the folder as its one
            ' argument.
            GetType(MainForm).GetMethod("ListFiles", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {folder})

            ' Two items means the listing takes every file, including notes.txt, not just photos.
            Assert.Equal(2, main.ListBox1.Items.Count)
            Assert.Equal("Total : 2", main.Label3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartWritesEachPhotoAsAWatermarkedJpegIntoResized()
        Dim folder As String = NewFolder()
        SavePhoto(Path.Combine(folder, "wide.jpg"), 800, 600, ImageFormat.Jpeg)
        SavePhoto(Path.Combine(folder, "tall.png"), 600, 900, ImageFormat.Png)
        File.WriteAllText(Path.Combine(folder, "notes.txt"), "not a photo")
        ' A file that isn't an image is skipped with an error, and the batch goes on.
        File.WriteAllText(Path.Combine(folder, "broken.jpg"), "not a photo either")
        Using main As MainForm = ShowMainForm()
            ' Label2 holds the folder the batch reads, so setting it stands in for picking a
            ' folder.
            main.Label2.Text = folder
            main.TextBox1.Text = "Wedding"

            Dim said As List(Of String) = CloseDialogs(Sub() main.btnCompress.PerformClick())
            ' The error for broken.jpg comes first, before the summary, and does not stop the
            ' batch.
            Assert.StartsWith("Error resizing broken.jpg: ", said(0))
            ' The count is 2 because notes.txt is filtered out and broken.jpg fails.
            Assert.Equal({"2 Images resized successfully"}, said.Skip(1))
            ' The wait cursor is put back once the batch ends.
            Assert.Equal(Cursors.Default, main.Cursor)
        End Using

        ' Medium scales the shorter side by CInt(400 / 600 * 100) = 67 percent.
        Dim resized As String = Path.Combine(folder, "resized")
        ' Only the two good photos are written; failed and filtered files leave nothing behind.
        Assert.Equal(2, Directory.GetFiles(resized).Length)
        Using wide As New Bitmap(Path.Combine(resized, "wide.jpg")), tall As New Bitmap(Path.Combine(resized, "tall.png"))
            ' 800 by 600 at 67 percent gives 800*67/100 = 536 by 600*67/100 = 402.
            Assert.Equal(New Size(536, 402), wide.Size)
            ' The shorter side here is 600, so 67 percent again, which gives 402 by 603.
            Assert.Equal(New Size(402, 603), tall.Size)
            ' tall.png keeps its name but is written as JPEG data.
            Assert.Equal(ImageFormat.Jpeg, tall.RawFormat)
            ' The half-transparent yellow watermark crosses the middle row of the black photo.
            Assert.Contains(Enumerable.Range(0, 536).Select(Function(x) wide.GetPixel(x, 201)), Function(c) c.R > 90 AndAlso c.G > 90 AndAlso c.B < 60)
        End Using
    End Sub

    <Fact>
    Public Sub StartWithNoFolderChosenSaysNoImageFound()
        Using main As MainForm = ShowMainForm()
            ' With no folder in Label2, the batch finds nothing and the resized count stays at 0.
            Assert.Equal({"No Image found"}, CloseDialogs(Sub() main.btnCompress.PerformClick()))
            Assert.Equal("Resized : 0", main.Label4.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AboutAndHelpOpenAndCloseWithOk()
        Using main As MainForm = ShowMainForm()
            ' Each dialog is identified by its title and is closed through its OK button.
            Assert.Equal({"About"}, CloseDialogs(Sub() main.Button3.PerformClick()))
            Assert.Equal({"Help"}, CloseDialogs(Sub() main.Button4.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub FirstLoadWritesTheMachineIdOnceAndSaysInstallationComplete()
        ' The machine ID file lives in the shared application data folder under MelvoRo.
        Dim guidFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "MelvoRo", "guid.txt")
        ' Any existing file is kept so that the finally block can restore it.
        Dim kept As String = If(File.Exists(guidFile), File.ReadAllText(guidFile), Nothing)
        Try
            ' Deleting the file forces the first-load path.
            File.Delete(guidFile)
            Using main As New MainForm()
                Assert.Equal({"Installation Complete"}, CloseDialogs(Sub() main.Show()))
            End Using
            Dim written As String = File.ReadAllText(guidFile).Trim()
            Assert.Equal(written.ToUpperInvariant(), written)
            ' The stub turns /etc/machine-id into a GUID, so its "N" form gives back the raw 32
            ' hex digits.
            Assert.Equal(File.ReadAllText("/etc/machine-id").Trim(), Guid.Parse(written).ToString("N"))

            Using main As New MainForm()
                ' With the file already present, the second load shows no dialog.
                Assert.Empty(CloseDialogs(Sub() main.Show()))
            End Using
            ' The second load leaves the file as it was.
            Assert.Equal(written, File.ReadAllText(guidFile).Trim())
        Finally
            ' If no file existed before the test, the one it wrote is left in place.
            If kept IsNot Nothing Then File.WriteAllText(guidFile, kept)
        End Try
    End Sub

End Class
