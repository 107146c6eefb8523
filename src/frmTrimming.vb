' Lets the user crop an image: the caller assigns the source through imageLink, the form shows a
' scaled preview, and the user drags a rectangle on PictureBox1, adjusts its edges or corners,
' then applies the crop with the toolbar or Enter. The mouse handlers share x1, y1, x2, y2,
' MouseState, rectExistSw and borderPos as a small state machine, PictureBox1_Paint draws from
' those coordinates, and TrimmingInitSub returns everything to the no-selection state. Each
' applied crop replaces curImage, and PhotoFitAndLocationSub then re-fits the preview and
' recomputes Zooms, which mnTrimmingSub uses to map preview coordinates back to image pixels.
' After the form closes, the caller reads updateLink to learn whether the result in imageLink was
' chosen for saving.
Imports System.ComponentModel
Imports TALNOREL_ClassLibrary

Public Class frmTrimming

    ''' <summary>
    ''' Stays False until the Shown event, so Resize events before then are ignored; Load performs
    ''' the first fit itself.
    ''' </summary>
    Private loadSw As Boolean = False
    Private UpdateFlag As Boolean     '画面更新フラグ
    Private srcImage As Image         '元の画像
    Private curImage As Image         '現在の画像
    ''' <summary>
    ''' True while the left button is held during a drag that draws a new rectangle or moves an
    ''' existing edge.
    ''' </summary>
    Private MouseState As Boolean = False
    ''' <summary>
    ''' True once a non-empty rectangle has been released; it switches MouseDown and MouseMove from
    ''' drawing a new rectangle to hit-testing and resizing the existing one.
    ''' </summary>
    Private rectExistSw As Boolean = False
    ''' <summary>
    ''' 0 means the pointer is on no part of the frame, 1 to 4 mean the top, right, bottom and left
    ''' edges, and 5 to 8 mean the top-left, top-right, bottom-right and bottom-left corners;
    ''' MouseMove sets it while hovering, and MouseDown and the drag read it.
    ''' </summary>
    Private borderPos As Integer = 0
    ''' <summary>
    ''' All four coordinates are preview pixels on PictureBox1, and -1 marks that no selection
    ''' exists.
    ''' </summary>
    Private x1 As Integer = -1        'トリミング範囲左上座標x
    Private y1 As Integer = -1        'トリミング範囲左上座標y
    Private x2 As Integer = -1        'トリミング範囲右下座標x
    Private y2 As Integer = -1        'トリミング範囲右下座標y
    Private Zooms As Double = 100     'ズーム比

    Public ReadOnly Property updateLink As Boolean
        Get
            ' True only when the form was closed through tsSave.
            Return UpdateFlag
        End Get
    End Property

    ''' <summary>
    ''' 元の画像(設定中も含む)
    ''' </summary>
    Public Property imageLink As Image
        Get
            ' Returns the working image, which includes every applied crop.
            Return curImage
        End Get
        Set
            ' Must be assigned before the form loads, since Load copies srcImage into curImage and
            ' the fit reads its size.
            srcImage = Value
        End Set
    End Property

    Private Sub frmTrimming_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The working image starts as the same reference as the original, so the reference check
        ' in TrimmingInitSub leaves saving disabled.
        curImage = srcImage
        UpdateFlag = False
        ssLabel1.Text = ""
        ssLabel2.Text = ""
        ssLabel3.Text = ""
        ssLabel4.Text = ""
        ssLabel5.Text = ""
        ssLabel6.Text = ""
        PhotoFitAndLocationSub()
        TrimmingInitSub()
        tsSave.Enabled = False   ' "保存"ボタン
    End Sub

    Private Sub frmTrimming_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' A new size changes the fitted preview and Zooms, so a selection drawn at the old scale
        ' is discarded by TrimmingInitSub.
        If loadSw = False Then
            Exit Sub
        End If
        PhotoFitAndLocationSub()
        TrimmingInitSub()
    End Sub

    Private Sub frmTrimming_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        loadSw = True
    End Sub

    Private Sub PictureBox1_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox1.Paint
        ' Skips drawing when there is no selection or while the drag leaves it empty or inverted.
        If x1 < 0 Or x2 <= x1 Or y2 <= y1 Then Exit Sub
        Dim p As New Pen(Color.Yellow, 2)
        e.Graphics.DrawRectangle(p, New Rectangle(x1, y1, x2 - x1, y2 - y1))
        Dim M As New SolidBrush(Color.FromArgb(100, 200, 200, 100))
        ' Four translucent bands shade everything outside the frame: full-height strips left and
        ' right, plus top and bottom bands limited to x1..x2, so no area is shaded twice.
        If x1 > 0 Then e.Graphics.FillRectangle(M, 0, 0, x1, PictureBox1.Height)
        If y1 > 0 Then e.Graphics.FillRectangle(M, x1, 0, x2 - x1, y1)
        If y2 < PictureBox1.Height Then e.Graphics.FillRectangle(M, x1, y2, x2 - x1, PictureBox1.Height - y2)
        If x2 < PictureBox1.Width Then e.Graphics.FillRectangle(M, x2, 0, PictureBox1.Width - x2, PictureBox1.Height)
        p.Dispose()
        M.Dispose()
    End Sub

    Private Sub frmTrimming_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Asks only when a crop has been applied but the form is closing some other way than
        ' tsSave, which sets UpdateFlag before calling Close.
        If UpdateFlag = False And tsSave.Enabled = True Then
            If MsgBox("トリミングされています。保存せずに終了してもいいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "徒然Ceremony.NX") = MsgBoxResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        '左ボタンなら
        If e.Button = MouseButtons.Left Then
            If rectExistSw = False Then    ' 線を指定中なら
                ' A new rectangle starts collapsed at the press point and grows as MouseMove
                ' updates x2 and y2.
                x1 = e.X
                y1 = e.Y
                x2 = e.X
                y2 = e.Y
                ssLabel5.Text = "ﾄﾘﾐﾝｸﾞ範囲(" & x1 & "," & y1 & ")-"
                MouseState = True
            Else                           '線指定が終了していたら
                'マウスが枠の上にあるか？
                If borderPos > 0 Then
                    MouseState = True
                End If
            End If
        End If
    End Sub

    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        ' Before any selection starts there is nothing to hit-test or report.
        If x1 < 0 Then Exit Sub
        If MouseState = False Then    'マウスボタンを押し下げていない時
            If rectExistSw = True Then
                '線の枠上か、内部かを判断
                If e.Y >= y1 - 2 And e.Y <= y1 + 2 And e.X >= x1 - 2 And e.X <= x1 + 2 Then
                    borderPos = 5
                    Cursor = Cursors.SizeNWSE
                ElseIf e.Y >= y1 - 2 And e.Y <= y1 + 2 And e.X >= x2 - 2 And e.X <= x2 + 2 Then
                    borderPos = 6
                    Cursor = Cursors.SizeNESW
                ElseIf e.Y >= y2 - 2 And e.Y <= y2 + 2 And e.X >= x2 - 2 And e.X <= x2 + 2 Then
                    borderPos = 7
                    Cursor = Cursors.SizeNWSE
                ElseIf e.Y >= y2 - 2 And e.Y <= y2 + 2 And e.X >= x1 - 2 And e.X <= x1 + 2 Then
                    borderPos = 8
                    Cursor = Cursors.SizeNESW
                ElseIf e.Y >= y1 - 1 And e.Y <= y1 + 1 And
                e.X >= x1 And e.X <= x2 Then
                    borderPos = 1
                    Cursor = Cursors.SizeNS
                ElseIf e.X >= x2 - 1 And e.X <= x2 + 1 And
                        e.Y >= y1 And e.Y <= y2 Then
                    borderPos = 2
                    Cursor = Cursors.SizeWE
                ElseIf e.Y >= y2 - 1 And e.Y <= y2 + 1 And
                        e.X >= x1 And e.X <= x2 Then
                    borderPos = 3
                    Cursor = Cursors.SizeNS
                ElseIf e.X >= x1 - 1 And e.X <= x1 + 1 And
                        e.Y >= y1 And e.Y <= y2 Then
                    borderPos = 4
                    Cursor = Cursors.SizeWE
                Else
                    borderPos = 0
                    Cursor = Cursors.Default
                End If
            End If
        Else                          'マウスボタンを押し下げている時
            If rectExistSw = False Then    ' 線を指定中なら
                ' Dragging up or left leaves x2 below x1 or y2 below y1; Paint draws nothing for
                ' that and MouseUp discards it.
                x2 = e.X
                If x2 > PictureBox1.ClientRectangle.Width Then
                    x2 = PictureBox1.ClientRectangle.Width - 2
                End If
                y2 = e.Y
                If y2 > PictureBox1.ClientRectangle.Height - 2 Then
                    y2 = PictureBox1.ClientRectangle.Height - 2
                End If
                PictureBox1.Invalidate()
            Else                         '線指定が終了していたら
                ' Only the coordinates of the grabbed edge or corner follow the pointer; the
                ' opposite side stays where it was.
                Select Case borderPos
                    Case 1 '上部の枠の上にあった場合
                        y1 = e.Y
                    Case 2 'right
                        x2 = e.X
                    Case 3 'bottom
                        y2 = e.Y
                    Case 4 'left
                        x1 = e.X
                    Case 5 'top left
                        x1 = e.X
                        y1 = e.Y
                    Case 6 'top right
                        x2 = e.X
                        y1 = e.Y
                    Case 7 'bottom right
                        x2 = e.X
                        y2 = e.Y
                    Case 8 'bottom left
                        x1 = e.X
                        y2 = e.Y
                End Select
                ' Keeps the adjusted frame inside the preview area.
                If x1 < 0 Then x1 = 0
                If y1 < 0 Then y1 = 0
                If x2 > PictureBox1.ClientRectangle.Width - 2 Then
                    x2 = PictureBox1.ClientRectangle.Width
                End If
                If y2 > PictureBox1.ClientRectangle.Height - 2 Then
                    y2 = PictureBox1.ClientRectangle.Height - 1
                End If
                PictureBox1.Invalidate()
            End If
        End If
        ' Sizes shown here are preview pixels, not source pixels.
        ssLabel5.Text = "ﾄﾘﾐﾝｸﾞ範囲(" & x1 & "," & y1 & ")-(" & x2 & "," & y2 & ")"
        ssLabel6.Text = "ﾄﾘﾐﾝｸﾞｻｲｽﾞ " & x2 - x1 & "×" & y2 - y1
    End Sub

    Private Sub PictureBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseUp
        If e.Button = MouseButtons.Left Then
            MouseState = False
            ' An empty or inverted rectangle, such as a click without a drag (x1 = x2), resets the
            ' form instead of creating a selection.
            If x1 >= x2 Or y1 >= y2 Then
                PhotoFitAndLocationSub()
                TrimmingInitSub()
            Else
                rectExistSw = True
                ' Disabling tsExit also marks that a selection is pending, and KeyPress checks
                ' exactly that.
                tsExit.Enabled = False      'ＸＢＵＴＴＯＮ,"保存せずに閉じる"ボタン
                tsSave.Enabled = False      'ＸＢＵＴＴＯＮ,"保存する"ボタン
                tsTrimming.Enabled = True   'ダイアログＯｋボタン
                tsCancel.Enabled = True     'ダイアログキャンセルボタン
                tsOriginal.Enabled = True   '元に戻すボタン
            End If
            borderPos = 0
            Cursor = Cursors.Default
            Label1.Text = "トリミングボタンあるいはEnterキーを押すとトリミングが行われます｡キャンセルする場合はキャンセルボタンあるいはEscキーを押します｡"
        End If
    End Sub

    Private Sub frmTrimming_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter and Esc act only while a released selection is pending.
        If tsExit.Enabled = False Then      'ＸＢＵＴＴＯＮ, "保存せずに閉じる"ボタン
            If e.KeyChar = vbCr Then        'RETキー
                ' Applies the crop, re-fits the new image, clears the selection and allows saving.
                mnTrimmingSub()
                PhotoFitAndLocationSub()
                TrimmingInitSub()
                tsSave.Enabled = True       'ＸＢＵＴＴＯＮ,"保存する"ボタン
            ElseIf e.KeyChar = ChrW(Keys.Escape) Then 'ESC キー
                PhotoFitAndLocationSub()
                TrimmingInitSub()
            End If
        End If
    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked
        Select Case e.ClickedItem.Name
            Case "tsExit"   '「保存せずにダイアログを閉じる」ボタン
                ' UpdateFlag is set before Close so the Closing handler sees the chosen outcome.
                UpdateFlag = False
                Me.Close()
            Case "tsSave"   '「保存してダイアログを閉じる」ボタン
                UpdateFlag = True
                Me.Close()
            Case "tsTrimming" '「トリミング実行」ボタン
                mnTrimmingSub()
                PhotoFitAndLocationSub()
                TrimmingInitSub()
                tsSave.Enabled = True
            Case "tsCancel" '「トリミングをキャンセル」ボタン
                PhotoFitAndLocationSub()
                TrimmingInitSub()
            Case "tsOriginal" '「原画に戻す」ボタン
                ' Restores the original reference, dropping every applied crop.
                curImage = srcImage
                PhotoFitAndLocationSub()
                TrimmingInitSub()
                tsSave.Enabled = False   ' "保存"ボタン
            Case Else
        End Select
    End Sub

    Private Sub mnTrimmingSub()
        ' Selection coordinates are divided by Zooms/100 to reach source pixels: at Zooms 25, a
        ' selection (100,40)-(300,240) copies the source rectangle at (400,160) sized 800×800 into
        ' an 800×800 bitmap, one to one.
        Dim WData = New Bitmap(CInt((x2 - x1) * 100 / Zooms), CInt((y2 - y1) * 100 / Zooms))
        Dim g As Graphics = Graphics.FromImage(WData)
        g.DrawImage(curImage,
           New Rectangle(0, 0, WData.Width, WData.Height),
           New Rectangle(CInt(x1 * 100 / Zooms), CInt(y1 * 100 / Zooms),
                         CInt((x2 - x1) * 100 / Zooms), CInt((y2 - y1) * 100 / Zooms)),
           GraphicsUnit.Pixel)
        ' The copy is taken before WData is disposed, so curImage does not depend on WData.
        curImage = New Bitmap(WData)
        g.Dispose()
        WData.Dispose()
    End Sub

    Private Sub PhotoFitAndLocationSub()
        ' Zooms below is computed from PictureBox1.Width after this library call, with the panel
        ' size less 4 pixels passed as the space to fit into.
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        Dim pSize As New TALNOREL_ClassLibrary.PhotoSizeFit
        pSize.PhotoSizeFit(curImage, PictureBox1, Panel1.Width - 4, Panel1.Height - 4)

        ' Zooms is the percentage of the source width shown, and the crop scaling in mnTrimmingSub
        ' depends on it. For example, a 2000-pixel-wide image fitted to 500 pixels gives 25, and
        ' 3000 pixels fitted to 500 give 16.67 (shown rounded in the caption).
        Zooms = PictureBox1.Width * 100 / curImage.Width  '表示倍率
        ' Centers the preview in the panel's inner area.
        PictureBox1.Left = CInt((Panel1.Width - 4 - PictureBox1.Width) / 2) '画像の表示位置
        PictureBox1.Top = CInt((Panel1.Height - 4 - PictureBox1.Height) / 2) '画像の表示位置
        ' The preview holds a copy scaled by Zooms, so mouse coordinates on PictureBox1 map
        ' one-to-one to preview pixels. The previous preview is released first.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = New Bitmap(curImage,
                                       CInt(curImage.Width * (Zooms / 100)),
                                       CInt(curImage.Height * (Zooms / 100)))

        PictureBox2.Visible = True
        ' PictureBox2 becomes a 5-pixel strip along the preview's right edge and PictureBox3 a
        ' 5-pixel strip along its bottom edge.
        PictureBox2.Location = New Point(PictureBox1.Right, PictureBox1.Top + 2)
        PictureBox2.Size = New Size(5, PictureBox1.Height)

        PictureBox3.Visible = True
        PictureBox3.Location = New Point(PictureBox1.Left + 2, PictureBox1.Bottom)
        PictureBox3.Size = New Size(CInt(PictureBox1.Width - 2 * perDpiX), 5)

        ssLabel1.Text = "ズーム比 " & CInt(Zooms) & "%"
        ssLabel2.Text = "原画サイズ " & srcImage.Width & "×" & srcImage.Height
        ssLabel3.Text = "表示サイズﾞ " & PictureBox1.Width & "×" & PictureBox1.Height
        Label1.Text = "切り取る領域の左上隅から右下隅に向かってマウスでドラッグし、トリミング領域を指定して下さい"
    End Sub

    Private Sub TrimmingInitSub()
        ' Returns to the no-selection state; with x1 at -1, MouseMove and Paint ignore the
        ' rectangle until a new press.
        MouseState = False
        rectExistSw = False
        borderPos = 0
        x1 = -1
        y1 = -1
        x2 = -1
        y2 = -1
        ssLabel4.Text = ""
        ssLabel5.Text = ""
        ' An applied crop stays saveable after a cancel; the original alone has nothing to save.
        tsSave.Enabled = curImage IsNot srcImage
        ' Without a pending selection, closing and restoring are available while applying and
        ' cancelling are not.
        tsExit.Enabled = True      'ＸＢＵＴＴＯＮ, "保存せずに閉じる"ボタン
        tsTrimming.Enabled = False 'ＸＢＵＴＴＯＮ, "トリミング実行"ボタン
        tsCancel.Enabled = False   'ＸＢＵＴＴＯＮ, "トリミングをキャンセル"ボタン
        tsOriginal.Enabled = True  'ＸＢＵＴＴＯＮ, "原画に戻す"ボタン
    End Sub
End Class
