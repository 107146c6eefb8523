''' <summary>
''' Read-only detail dialog for one gift record. The caller sets each Link property, and each one
''' only stores its value. Load then labels the form as given or received, fills the labels and
''' shows the photo. Every property must therefore be set before the form is shown.
''' </summary>
Public Class frmPopup
    Dim lSRKubun As Integer
    Dim lSaijiBi As String
    Dim lRiyu As String
    Dim lHizuke As String
    Dim lAite As String
    Dim lKingaku As String
    Dim lMono As String
    Dim lKaesi As String
    Dim lBiko As String
    Dim lpFileName As String

    '1:差し上げ物　2:いただき物
    WriteOnly Property SRKubunLink As Integer
        Set(value As Integer)
            lSRKubun = value
        End Set
    End Property

    WriteOnly Property SaijiBiLink As String
        Set(value As String)
            lSaijiBi = value
        End Set
    End Property

    WriteOnly Property RiyuLink As String
        Set(value As String)
            lRiyu = value
        End Set
    End Property

    WriteOnly Property HizukeLink As String
        Set(value As String)
            lHizuke = value
        End Set
    End Property

    WriteOnly Property AiteLink As String
        Set(value As String)
            lAite = value
        End Set
    End Property

    WriteOnly Property KingakuLink As String
        Set(value As String)
            lKingaku = value
        End Set
    End Property

    WriteOnly Property MonoLink As String
        Set(value As String)
            lMono = value
        End Set
    End Property

    WriteOnly Property KaesiLink As String
        Set(value As String)
            lKaesi = value
        End Set
    End Property

    WriteOnly Property BikoLink As String
        Set(value As String)
            lBiko = value
        End Set
    End Property

    WriteOnly Property pFileNameLink As String
        Set(value As String)
            lpFileName = value
        End Set
    End Property

    Private Sub frmPopup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Kind 1 is a gift given: the event-name row is hidden and the second caption becomes
        ' reason. Any other value is treated as a gift received.
        If lSRKubun = 1 Then
            Me.Text = "差し上げ物"
            Label1.Visible = False
            Label11.Visible = False
            Label2.Text = "理由"
        Else
            Me.Text = "いただき物"
            Label2.Text = "催事名"
        End If
        Label11.Text = lSaijiBi
        Label12.Text = lRiyu
        Label13.Text = lHizuke
        Label14.Text = lAite
        ' 金額は「12,500」（テキストの検索）でも「0012500」（写真の検索）でも 12,500円 と表示
        Dim kin As Double = Val(Replace(lKingaku, ",", ""))
        Label15.Text = IIf(kin = 0, "", kin.ToString("#,#円"))
        Label16.Text = lMono
        Label17.Text = lKaesi
        TextBox1.Text = lBiko

        '写真（ファイルがなければ表示しない）
        imageTop = PictureBox1.Top
        imageLeft = PictureBox1.Left
        photoReadDispSub(lpFileName, PictureBox1, PictureBox1.Width, PictureBox1.Height)
    End Sub

    Private Sub frmPopup_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        Dim gGradation As New TALNOREL_ClassLibrary.Gradation
        gGradation.ControlGradation(Me, e.Graphics, BaseMiddleColor, SystemColors.Control, SystemColors.Control, 3)
    End Sub

    Private Sub closeBtn_Click(sender As Object, e As EventArgs) Handles closeBtn.Click
        Me.Close()
    End Sub
End Class
