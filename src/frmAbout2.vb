Public Class frmAbout2
    Dim lX As Integer
    Dim lY As Integer

    WriteOnly Property LocationXLink As Integer
        Set(value As Integer)
            lX = value
        End Set
    End Property

    WriteOnly Property LocationYLink As Integer
        Set(value As Integer)
            lY = value
        End Set
    End Property

    Private Sub frmAbout2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 左上隅を指定された画面上の位置に合わせる
        Me.Location = New Point(lX, lY)
        Me.Text = My.Application.Info.Title & " のバージョン情報"
        Label1.Text = My.Application.Info.Title
        Label2.Text = "バージョン " & My.Application.Info.Version.ToString
        Label3.Text = My.Application.Info.Copyright
    End Sub

    Private Sub frmAbout2_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        Dim gGradation As New TALNOREL_ClassLibrary.Gradation
        ' The client area is filled with a vertical blend whose three stops sit at 0, 0.5 and 1,
        ' so the base middle colour at the top fades to the system control colour by half height
        ' and stays there.
        gGradation.ControlGradation(Me, e.Graphics, BaseMiddleColor, SystemColors.Control, SystemColors.Control, 3)
    End Sub

    Private Sub okBtn_Click(sender As Object, e As EventArgs) Handles okBtn.Click
        Me.Close()
    End Sub
End Class
