''' <summary>
''' Fills the about box's two labels with the application's title and version.
''' </summary>
Public Class frmInfo

    Private Sub frmInfo_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblTitolo.Text = My.Application.Info.Title
        lblVersione.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub
End Class
