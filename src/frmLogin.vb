''' <summary>
''' Guards start-up with a password. OK closes the form only when the entry equals Password1.
''' Closing in any other way ends the application in FormClosed, so code after showing this form
''' runs only after a correct entry.
''' </summary>
Public Class frmLogin
    Dim loginOK As Boolean = False

    Private Sub frmLogin_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        Dim gGradation As New TALNOREL_ClassLibrary.Gradation
        gGradation.ControlGradation(Me, e.Graphics, BaseMiddleColor, SystemColors.Control, SystemColors.Control, 3)
    End Sub

    Private Sub okBtn_Click(sender As Object, e As EventArgs) Handles okBtn.Click
        If TextBox1.Text <> Password1 Then
            MsgBox("パスワードが違います", vbCritical + vbMsgBoxSetForeground, "徒然Ceremony.NX")
            ' The wrong entry is selected so that the next keystroke replaces it.
            TextBox1.SelectAll()
            TextBox1.Focus()
            Exit Sub
        End If
        loginOK = True
        Me.Close()
    End Sub

    Private Sub cancelBtn_Click(sender As Object, e As EventArgs) Handles cancelBtn.Click
        Me.Close()
    End Sub

    ' パスワードが一致しないまま閉じられた場合は起動を中止する
    Private Sub frmLogin_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Not loginOK Then End
    End Sub
End Class
