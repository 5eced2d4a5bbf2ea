''' <summary>
''' Shows the application's title and, below it, its version number when the form loads.
''' </summary>
Public Class ABOUT

    Private Sub ABOUT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = My.Application.Info.Title & vbCrLf & "Version " & My.Application.Info.Version.ToString()
    End Sub

End Class
