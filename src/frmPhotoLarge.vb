''' <summary>
''' Shows one image as large as it can be inside the working area of the current screen, keeping its
''' aspect ratio, and centres the window there. The caller sets imageLink and textLink before
''' showing it, and Esc closes it.
''' </summary>
Public Class frmPhotoLarge
    Dim lImage As Image
    Dim lText As String

    WriteOnly Property imageLink As Image
        Set(value As Image)
            lImage = value
        End Set
    End Property

    WriteOnly Property textLink As String
        Set(value As String)
            lText = value
        End Set
    End Property

    Private Sub frmPhotoLarge_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = lText
        PictureBox1.Image = lImage

        ' 画面の作業領域に収まる最大の大きさ（縦横比は保持）
        Dim area As Rectangle = Screen.FromControl(Me).WorkingArea
        Dim frameW As Integer = Me.Width - Me.ClientSize.Width
        Dim frameH As Integer = Me.Height - Me.ClientSize.Height
        ' The frame sizes are taken off first so that the whole window fits, not just the image.
        ' For example, a 1000×500 image with 1900×1000 of room gives min(1.9, 2.0) = 1.9, which
        ' makes a 1900×950 client area.
        Dim rate As Double = Math.Min((area.Width - frameW) / lImage.Width, (area.Height - frameH) / lImage.Height)
        Me.ClientSize = New Size(CInt(lImage.Width * rate), CInt(lImage.Height * rate))
        Me.Location = New Point(area.Left + (area.Width - Me.Width) \ 2, area.Top + (area.Height - Me.Height) \ 2)
    End Sub

    'Escで閉じる
    Private Sub frmPhotoLarge_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
