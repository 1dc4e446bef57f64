' Helpers for the tests: no test waits on a modal window, and each works in a folder of its own.
Friend Module Dialogs

    ' Runs the action while a timer closes each modal window that it opens, through the window's
    ' own OK button where it has one, and returns what each said: a message box's text, or else
    ' the window's title.
    Function CloseDialogs(action As Action) As List(Of String)
        Dim said As New List(Of String)()
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                    Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    said.Add(If(message Is Nothing, dialog.Text, CStr(message.GetValue(dialog))))
                    If dialog.AcceptButton Is Nothing Then dialog.Close() Else dialog.AcceptButton.PerformClick()
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return said
    End Function

    Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "brideRio " & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Sub SavePhoto(path As String, width As Integer, height As Integer, format As ImageFormat)
        Using photo As New Bitmap(width, height)
            photo.Save(path, format)
        End Using
    End Sub

End Module
