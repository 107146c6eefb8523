''' <summary>
''' Shows the application's title and version on the BaseMiddleColor2 background.
''' </summary>
Public Class frmSplash
    Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = BaseMiddleColor2
        Label1.Text = My.Application.Info.Title
        Label2.Text = "バージョン " & My.Application.Info.Version.ToString
    End Sub
End Class
