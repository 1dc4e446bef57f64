Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Management

Public Class MainForm

    Private Sub btnResizeImages_Click(sender As Object, e As EventArgs) Handles btnCompress.Click
        ' This sentinel must match the designer's initial Label2 text. Label2 holds the selected
        ' folder path once one is chosen.
        If Label2.Text = "No Folder Selected" Then
            MessageBox.Show("No Image found")
            Return
        End If

        Dim inputFolder As String = Label2.Text


        ' Define the output folder path
        Dim outputFolder As String = Path.Combine(inputFolder, "resized")

        ' Get all image files in the input folder
        Dim imageFiles As String() = GetImageFiles(inputFolder)

        Dim totalcount As Integer = imageFiles.Length
        Dim count As Integer = 0
        ' The maximum is the file count, so ProgressBar1.Value = count stays in range for every
        ' iteration.
        ProgressBar1.Maximum = totalcount
        ' Set the cursor to "WaitCursor"
        Me.Cursor = Cursors.WaitCursor

        ' Resize each image
        For Each imageFile As String In imageFiles
            count = count + 1
            ' Get the dimensions of the original image
            Dim originalSize As Size
            Try
                originalSize = GetImageDimensions(imageFile)
            Catch ex As Exception
                ' A file that can't be read as an image is skipped, and the rest of the batch goes on.
                count = count - 1
                MessageBox.Show("Error resizing " & Path.GetFileName(imageFile) & ": " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Continue For
            End Try

            ' Set the maximum size for the resized image
            Dim maxSize As Integer
            Dim percentageSize As Integer
            ' These strings must match the ComboBox1 items exactly. MainForm_Load selects
            ' "Medium", so one branch normally applies.
            If ComboBox1.Text = "Low" Then
                maxSize = 300
            ElseIf ComboBox1.Text = "Medium" Then
                maxSize = 400
            ElseIf ComboBox1.Text = "High" Then
                maxSize = 500
            End If

            ' Determine the percentage size to resize the image
            If originalSize.Width > originalSize.Height Then
                ' The shorter side is scaled to maxSize, with the percentage rounded to a whole
                ' number. For example, 4000x3000 at Medium gives 400/3000*100 = 13, which produces
                ' 520x390.
                percentageSize = CInt((maxSize / originalSize.Height) * 100)
            Else
                percentageSize = CInt((maxSize / originalSize.Width) * 100)
            End If

            ' Calculate the new dimensions of the resized image
            Dim newWidth As Integer = CInt((percentageSize / 100) * originalSize.Width)
            Dim newHeight As Integer = CInt((percentageSize / 100) * originalSize.Height)

            ' Resize the image
            Dim resizedImage As Bitmap = ResizeImage(imageFile, newWidth, newHeight)

            ' Extract the file name from the image file path
            Dim fileName As String = Path.GetFileName(imageFile)

            ' Create the output folder if it doesn't exist
            If Not Directory.Exists(outputFolder) Then
                Directory.CreateDirectory(outputFolder)
            End If

            ' Save the resized image to the output folder
            Dim outputFile As String = Path.Combine(outputFolder, fileName)
            ' The content is always JPEG, but the original file name and extension are kept. A
            ' file with the same name in the output folder is overwritten.
            resizedImage.Save(outputFile, System.Drawing.Imaging.ImageFormat.Jpeg)


            ' Clean up the resized image
            resizedImage.Dispose()

            Label4.Text = String.Format("Resized : {0}", count)
            ' The loop runs on the UI thread, so Refresh forces the label to repaint before the
            ' next image is processed.
            Label4.Refresh()
            ProgressBar1.Value = count
        Next

        ' Set the cursor back to the default
        Me.Cursor = Cursors.Default

        MessageBox.Show(count & " Images resized successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Process.Start("explorer.exe", outputFolder)
    End Sub

    Friend Function GetImageFiles(folderPath As String) As String()
        Try
            ' Get the image files in the folder based on the extensions
            Dim imageExtensions As String = "*.jpg|*.jpeg|*.png|*.bmp|*.tif|*.tiff"
            Dim imageFiles As List(Of String) = New List(Of String)()
            For Each extension As String In imageExtensions.Split("|"c)
                Dim files As String() = Directory.GetFiles(folderPath, extension)
                imageFiles.AddRange(files)
            Next

            Return imageFiles.Distinct().ToArray()
        Catch ex As Exception
            ' Handle any exceptions
            MessageBox.Show("Error getting image files: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The caller then processes nothing and reports 0 images.
            Return New String() {} ' Return an empty array in case of error
        End Try
    End Function

    ' Function to resize an image
    Private Function ResizeImage(imagePath As String, newWidth As Integer, newHeight As Integer) As Bitmap
        ' The caller owns the returned bitmap and disposes it after saving.
        Dim originalImage As Bitmap = New Bitmap(imagePath)
        Dim resizedBitmap As Bitmap = New Bitmap(newWidth, newHeight)

        Dim text As String = TextBox1.Text
        Dim fontSize As Integer
        Dim finalFontSize As Integer
        Dim font As Font
        Dim brush As SolidBrush


        Using graphics As Graphics = Graphics.FromImage(resizedBitmap)
            fontSize = 20
            font = New Font("Arial", fontSize)
            ' An alpha of 128 draws the watermark in half-transparent yellow.
            brush = New SolidBrush(Color.FromArgb(128, 255, 255, 0))

            ' Calculate the maximum font size based on image dimensions
            Dim textSize As SizeF = graphics.MeasureString(text, font)
            ' The scale factor fits the 20pt text, plus a 10 px margin, inside the new image in
            ' both directions.
            Dim scaleFactor As Single = Math.Min(newWidth / (textSize.Width + 10), newHeight / (textSize.Height + 10))
            Dim maxFontSize As Integer = CInt(fontSize * scaleFactor)

            ' Set the font size condition to the maxFontSize
            If TextBox1.Text.Length > 20 Then
                finalFontSize = maxFontSize ' Set the font size for words above 20 characters
            Else
                finalFontSize = fontSize ' Set the font size for words below 20 characters
            End If

            ' The font is rebuilt with the final size so that the position calculations below
            ' measure the text as it will actually be drawn.
            font.Dispose()
            font = New Font("Arial", finalFontSize)

            ' Calculate the horizontal position based on the selected option
            Dim horizontalPosition As Single
            ' These strings must match the ComboBox2 items. The "Right" and "Bottom" options keep
            ' a 10 px margin from the edge.
            If ComboBox2.Text = "Left" Then
                horizontalPosition = 0 ' Left side
            ElseIf ComboBox2.Text = "Center" Then
                horizontalPosition = (newWidth - graphics.MeasureString(text, font).Width) / 2 ' Middle
            ElseIf ComboBox2.Text = "Right" Then
                horizontalPosition = newWidth - graphics.MeasureString(text, font).Width - 10 ' Right side
            End If

            ' Calculate the vertical position based on the selected option
            Dim verticalPosition As Single
            If ComboBox3.Text = "Top" Then
                verticalPosition = 0 ' Top
            ElseIf ComboBox3.Text = "Middle" Then
                verticalPosition = (newHeight - graphics.MeasureString(text, font).Height) / 2 ' Center
            ElseIf ComboBox3.Text = "Bottom" Then
                verticalPosition = newHeight - graphics.MeasureString(text, font).Height - 10 ' Bottom
            End If


            ' The photo is drawn first so that the watermark lands on top of it.
            graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
            graphics.DrawImage(originalImage, 0, 0, newWidth, newHeight)
            If TextBox1.Text <> "" Then
                graphics.DrawString(text, font, brush, horizontalPosition, verticalPosition)
            End If
            font.Dispose()
            brush.Dispose()

        End Using

        ' Disposing the source bitmap releases its hold on the file.
        originalImage.Dispose()

        Return resizedBitmap
    End Function


    ' Method to get the dimensions of an image
    Private Function GetImageDimensions(imagePath As String) As Size
        ' Using disposes the image before returning, so ResizeImage can open the same file
        ' afterward.
        Using image As Image = Image.FromFile(imagePath)
            Return New Size(image.Width, image.Height)
        End Using
    End Function


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim folderDialog As New FolderBrowserDialog()

        ' Show the folder selection dialog
        If folderDialog.ShowDialog() = DialogResult.OK Then
            ' Set the cursor to "WaitCursor"
            Me.Cursor = Cursors.WaitCursor

            Dim selectedFolderPath As String = folderDialog.SelectedPath
            ' The click handler for btnCompress reads the chosen folder back from this label.
            Label2.Text = selectedFolderPath

            ListFiles(selectedFolderPath)

            Label4.Text = "Resized : 0"
            ProgressBar1.Value = 0
        End If
    End Sub

    Private Sub ListFiles(folderPath As String)
        ' Clear the list box before adding new items
        ListBox1.Items.Clear()

        Try
            ' Get all files in the folder
            Dim files As String() = Directory.GetFiles(folderPath)

            ' Add each file to the ListBox
            Dim count As Integer = 0
            For Each file As String In files
                ListBox1.Items.Add(file)
                count += 1
            Next
            Label3.Text = "Total : " & count
            ' Set the cursor to "Default"
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show("Error listing files: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub FileSystemWatcher1_Changed(sender As Object, e As FileSystemEventArgs)

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Application.Exit()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' ShowDialog blocks this form until the About form is closed.
        Form2.ShowDialog()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Form3.ShowDialog()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged

    End Sub

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox2.SelectedItem = "Center"
        ComboBox3.SelectedItem = "Middle"
        ComboBox1.SelectedItem = "Medium"


        ' Get the %PROGRAMDATA% directory path
        Dim programDataPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "MelvoRo")

        ' Get the machine GUID
        Dim machineGuid As String = GetMachineGuid()

        ' Write the machine GUID to the file
        Dim filePath As String = Path.Combine(programDataPath, "guid.txt")
        ' The existence of this file marks first run, so the machine ID is only written once.
        If Not File.Exists(filePath) Then
            ' Create the %PROGRAMDATA%\MelvoRo directory if it doesn't exist
            Directory.CreateDirectory(programDataPath)
            ' GetMachineGuid returns error text instead of throwing, so the stored line may be a
            ' message rather than a UUID.
            WriteStringToFile(machineGuid, filePath)
            ' Form5 stays visible while the message box blocks, and is hidden only after the
            ' message box is dismissed.
            Form5.Show()
            MessageBox.Show("Installation Complete")

            Form5.Hide()
        End If

    End Sub

    Public Sub WriteStringToFile(text As String, filePath As String)
        Try
            Using writer As StreamWriter = New StreamWriter(filePath)

                writer.WriteLine(text)

            End Using

        Catch ex As Exception
            Console.WriteLine("Error writing to file: " & ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The form is hidden rather than closed, so its state is kept for when it is shown again.
        Me.Hide()
        Form4.Show()
    End Sub

    Private Sub MainForm_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated


    End Sub

    Public Function GetMachineGuid() As String
        Try
            ' Query the Win32_ComputerSystemProduct class for the UUID property
            Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_ComputerSystemProduct")
            ' Only the first Win32_ComputerSystemProduct instance is read.
            Dim productObject As ManagementObject = searcher.Get().Cast(Of ManagementObject)().FirstOrDefault()

            If productObject IsNot Nothing Then
                ' Get the MachineGuid/UUID from the UUID property
                Return productObject("UUID").ToString()
            Else
                ' Failures are returned as text, so callers always receive a string.
                Return "Query result is null."
            End If
        Catch ex As Exception
            Return "Error retrieving MachineGuid: " & ex.Message
        End Try
    End Function

End Class
