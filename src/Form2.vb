''' <summary>
''' Shows the application's version number in Label2 when the form loads.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub

End Class
