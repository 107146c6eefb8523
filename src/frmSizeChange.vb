' Lets the user resize and rotate an image supplied through imageLink, showing a preview that is
' scaled down further so it fits on the primary screen. The caller must set imageLink before the
' form loads, because Load and paintSub read srcImage. Every change goes through paintSub, which
' rebuilds two bitmaps: curImage at the chosen output size and rotation, and a smaller preview for
' PictureBox1. After closing, updateLink is True only if Save was clicked, and imageLink then
' returns the rebuilt curImage.
Option Strict On
Option Explicit On
Public Class frmSizeChange

    Public ReadOnly Property updateLink() As Boolean
        Get
            Return UpdateFlag
        End Get
    End Property

    ''' <summary>
    ''' The setter stores the source image, while the getter returns the rebuilt result, so the two
    ''' sides read and write different fields.
    ''' </summary>
    Public Property imageLink As Image
        Set(ByVal Value As Image)
            srcImage = Value
        End Set
        Get
            Return curImage
        End Get
    End Property

    ''' <summary>
    ''' Stays False until Shown, so Combo1 selection events raised during Load do not repaint the
    ''' image or mark it as changed.
    ''' </summary>
    Private loadSw As Boolean
    Private UpdateFlag As Boolean

    ''' <summary>
    ''' Rotation in degrees, limited to 0, 90, 180 or 270. It is absolute, not cumulative.
    ''' </summary>
    Private kakudo As Short
    ''' <summary>
    ''' Output scale in percent, kept from 30 to 200 in steps of 10.
    ''' </summary>
    Private slSize As Double
    ''' <summary>
    ''' Preview zoom in percent, applied on top of slSize. pZoomIni keeps the value Load chose to
    ''' fit the screen.
    ''' </summary>
    Private pZoom As Short
    Private pZoomIni As Short
    Private srcImage As Image
    Private curImage As Image

    Private Sub frmSizeChange_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim cnt As Integer

        loadSw = False
        UpdateFlag = False

        PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize

        tsSave.Enabled = False

        ssLabel11.Text = ""
        ssLabel12.Text = ""
        ssLabel13.Text = ""
        ssLabel14.Text = ""
        ssLabel15.Text = ""
        ssLabel1.Text = ""
        ssLabel2.Text = ""
        ssLabel3.Text = ""

        Combo1.Items.Clear()
        For cnt = 100 To 5 Step -5
            Combo1.Items.Add(CStr(cnt) & "%")
        Next

        ' Walks down from 100% and stops at the first zoom whose preview fits the screen minus
        ' DPI-scaled margins. For example, a 4000-pixel-tall image on a 1080 screen with perDpiY 1
        ' has a 930 limit, so 25% (1000) fails and 20% (800) is taken if the width also fits. If
        ' nothing fits, the loop ends at 5%.
        For cnt = 100 To 5 Step -5
            pZoomIni = CShort(cnt)
            pZoom = CShort(cnt)
            If ((srcImage.Height * (cnt / 100)) < (Screen.PrimaryScreen.Bounds.Height - (150 * perDpiY))) And (srcImage.Width * (cnt / 100)) < (Screen.PrimaryScreen.Bounds.Width - (60 * perDpiY)) Then
                Exit For
            End If
        Next

        Combo1.Text = CStr(pZoomIni) & "%"

        slSize = 100
        kakudo = 0
        paintSub()

        If Me.Width <= Screen.PrimaryScreen.Bounds.Width Then Me.Left = CInt((Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2)
        If Me.Height <= Screen.PrimaryScreen.Bounds.Height Then Me.Top = CInt((Screen.PrimaryScreen.Bounds.Height - Me.Height) / 2)
    End Sub

    Public Sub frmSizeChange_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Call (New TALNOREL_ClassLibrary.Gradation).ControlGradation(Me, e.Graphics, BaseMiddleColor, SystemColors.Control, SystemColors.Control, 3)
    End Sub

    Private Sub frmSizeChange_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        loadSw = True

        ToolStrip1.Focus()
    End Sub

    Private Sub frmSizeChange_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Asks for confirmation only when the image was not saved and tsSave shows there are
        ' unsaved changes. Answering No cancels the close.
        If UpdateFlag = False Then
            If tsSave.Enabled = True Then
                If MsgBox("更新されている可能性があります。保存せずに終了してもいいですか？", MsgBoxStyle.YesNo, "徒然Diary.NX") = MsgBoxResult.No Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked
        Dim idx As Integer

        Select Case e.ClickedItem.Name
            Case "tsExit"
                Me.Close()
            Case "tsSave"
                UpdateFlag = True
                Me.Close()

            Case "tsSmall"
                idx = 1
                Call mnSmallLargeSub(idx)
            Case "tsLarge"
                idx = 2
                Call mnSmallLargeSub(idx)

            ' The index passed here is multiplied by 90, so tsLeft90 uses 3, which gives 270
            ' degrees.
            Case "ts0"
                idx = 0
                Call mnkaitenSub(idx)
            Case "tsLeft90"
                idx = 3
                Call mnkaitenSub(idx)
            Case "ts180"
                idx = 2
                Call mnkaitenSub(idx)
            Case "tsRight90"
                idx = 1
                Call mnkaitenSub(idx)

            Case "tsOriginal"
                Call mnOriginalSub()

        End Select
    End Sub

    Private Sub mnSmallLargeSub(ByRef Idx As Integer)
        Select Case Idx
            Case 1
                ' From 100, repeated clicks reach 30 at the low end and 200 at the high end. Each
                ' button is disabled once its limit is reached.
                If slSize > 30 Then slSize = slSize - 10
            Case 2
                If slSize < 200 Then slSize = slSize + 10
        End Select

        paintSub()

        tsLarge.Enabled = slSize < 200
        tsSmall.Enabled = slSize > 30

        tsSave.Enabled = True
    End Sub

    Private Sub mnkaitenSub(ByRef Index As Integer)
        kakudo = CShort(Index * 90)
        paintSub()
        tsSave.Enabled = True
    End Sub

    Private Sub Combo1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Combo1.SelectedIndexChanged
        If loadSw Then
            ' Drops the trailing "%" and parses the number, so "25%" gives 25.
            pZoom = CShort(Strings.Left(Combo1.Text, Len(Combo1.Text) - 1))
            paintSub()
            tsSave.Enabled = True
        End If
    End Sub

    Private Sub mnOriginalSub()
        slSize = 100
        pZoom = pZoomIni
        ' tsSave is disabled only after the combo text and the repaint are done, so the form ends
        ' with no pending changes even if changing the text re-enables it.
        Combo1.Text = CStr(pZoomIni) & "%"
        kakudo = 0

        paintSub()

        tsSave.Enabled = False
    End Sub

    Private Sub paintSub()
        Dim pWidth As Integer
        Dim pHeight As Integer

        ' 前回の画像を解放してから作り直す
        If curImage IsNot Nothing Then curImage.Dispose()
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        curImage = Nothing
        PictureBox1.Image = Nothing

        ' For example, a 2000×1500 source at slSize 80 gives 1600×1200. A pZoom of 50 then gives
        ' an 800×600 preview.
        pWidth = CInt(srcImage.Width * (slSize / 100))
        pHeight = CInt(srcImage.Height * (slSize / 100))

        PictureBox1.Visible = False

        Select Case kakudo
            Case 0
                curImage = New Bitmap(srcImage, pWidth, pHeight)
                PictureBox1.Image = New Bitmap(srcImage, CInt(pWidth * (pZoom / 100)), CInt(pHeight * (pZoom / 100)))

            Case 180
                curImage = New Bitmap(srcImage, pWidth, pHeight)
                curImage.RotateFlip(RotateFlipType.Rotate180FlipNone)
                PictureBox1.Image = New Bitmap(srcImage, CInt(pWidth * (pZoom / 100)), CInt(pHeight * (pZoom / 100)))
                PictureBox1.Image.RotateFlip(RotateFlipType.Rotate180FlipNone)

            ' A 90 or 270 degree RotateFlip swaps width and height, so curImage and the preview
            ' come out portrait for a landscape source.
            Case 90
                Dim bbBmp As Bitmap
                bbBmp = New Bitmap(srcImage, pWidth, pHeight)
                bbBmp.RotateFlip(RotateFlipType.Rotate90FlipNone)

                curImage = bbBmp

                bbBmp = New Bitmap(srcImage, CInt(pWidth * (pZoom / 100)), CInt(pHeight * (pZoom / 100)))
                bbBmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
                PictureBox1.Image = bbBmp

            Case 270
                Dim bbBmp As Bitmap
                bbBmp = New Bitmap(srcImage, pWidth, pHeight)
                bbBmp.RotateFlip(RotateFlipType.Rotate270FlipNone)

                curImage = bbBmp

                bbBmp = New Bitmap(srcImage, CInt(pWidth * (pZoom / 100)), CInt(pHeight * (pZoom / 100)))
                bbBmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
                PictureBox1.Image = bbBmp

        End Select

        ' PictureBox1 auto-sizes to its new image, and the form is resized to fit it plus the
        ' window border. Afterwards the picture is centred if it is narrower than the client area.
        Me.Height = PictureBox1.Top + PictureBox1.Height + (Me.Height - Me.ClientSize.Height)
        Me.Width = (PictureBox1.Left + PictureBox1.Width + Me.Width) - Me.ClientSize.Width + 8

        If PictureBox1.Width < Me.ClientSize.Width Then
            PictureBox1.Left = CInt((Me.ClientSize.Width - PictureBox1.Width) / 2)
        Else
            PictureBox1.Left = 0
        End If

        PictureBox1.Visible = True
        Call StatusBarSub()

        ' Repaints the gradient background at the form's new size.
        Me.Invalidate()
    End Sub

    Private Sub StatusBarSub()
        ssLabel11.Text = " 原ｻｲｽﾞ " & srcImage.Width & "×" & srcImage.Height
        ssLabel12.Text = " 実ｻｲｽﾞ " & curImage.Width & "×" & curImage.Height
        ssLabel13.Text = " 表示ｻｲｽﾞ " & PictureBox1.Image.Width & "×" & PictureBox1.Image.Height
        ssLabel14.Text = " 拡大縮小率 " & Int(slSize) & "%"
    End Sub
End Class
