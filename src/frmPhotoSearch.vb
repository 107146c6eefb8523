' Searches the ceremony folder's record files and shows every match that has an existing photo as
' a card on Panel1. photoSearchSub reads CeS files (one card kind, date in the record) and CeR
' files (the other kind, date and reason partly in the file name). It filters each record by year
' and by the search text, then fills ten parallel arrays. It builds and places one card per hit
' through ControlCreateSub, photoDispSub and GroupBoxRePlaceSub. All of these share the card index
' tCtr. Hover fading and the right-click menu then use the arrays through the index taken from the
' clicked picture's name.
Imports System.IO
Imports TALNOREL_ClassLibrary

Friend Class frmPhotoSearch
    ''' <summary>
    ''' Stays False until the form is first shown, so Resize events raised while loading (such as by
    ''' maximizing) do not try to lay out cards.
    ''' </summary>
    Private LoadSw As Boolean

    ''' <summary>
    ''' Card controls indexed by card number; index 0 is bound to the designer template in Load, and
    ''' higher indexes are created at run time by ControlCreateSub.
    ''' </summary>
    Private GroupBox1(0) As GroupBox
    Private PictureBox1(0) As PictureBox
    Private PictureBox3(0) As PictureBox
    Private PictureBox4(0) As PictureBox
    Private lblAite(0) As Label
    Private lblDate(0) As Label
    Private lblRiyu(0) As Label

    ''' <summary>
    ''' Unfaded copy of the picture under the mouse, kept between MouseEnter and MouseLeave; Nothing
    ''' when no fade is showing.
    ''' </summary>
    Private tempImage As Image

    ''' <summary>
    ''' True while photoSearchSub is building cards, so the hover handlers leave pictures alone
    ''' during the search.
    ''' </summary>
    Private DispReadyFlag As Boolean
    ''' <summary>
    ''' Highest card index in use; photoSearchSub starts it at -1 so the first hit becomes 0, the
    ''' template card.
    ''' </summary>
    Private tCtr As Integer
    ''' <summary>
    ''' Card index of the last right-clicked picture, read by the context menu handlers.
    ''' </summary>
    Private selIdx As Integer

    ''' <summary>
    ''' Parallel per-card data, all indexed by card number and kept at length tCtr + 1 by
    ''' SaveAreaReDimSub; they feed the popup dialog.
    ''' </summary>
    Private tSRKubun() As Integer
    Private tSaijiBi() As String
    Private tRiyu() As String
    Private tHizuke() As String
    Private tAite() As String
    Private tKingaku() As String
    Private tMono() As String
    Private tKaesi() As String
    Private tBiko() As String

    Private tpFileName() As String

    ''' <summary>
    ''' Designer size and position of the template picture box, captured before any search;
    ''' photoDispSub passes the size to PhotoSizeFit for every card.
    ''' </summary>
    Private PicBox1Left As Integer
    Private PicBox1Top As Integer
    Private PicBox1Height As Integer
    Private PicBox1Width As Integer

    Private Sub frmPhotoSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim YYYY_Now As Integer
        Dim YYYY_Min As Integer
        Dim YYYY_ctr As Integer
        LoadSw = False
        Me.BackColor = BaseMiddleColor2
        Me.ControlBox = False
        Me.WindowState = FormWindowState.Maximized
        GroupBox1_0000.Visible = False
        GroupBox1_0000.Location = New Point(8, 8)
        DispReadyFlag = False
        PicBox1Left = PictureBox1_0000.Left
        PicBox1Top = PictureBox1_0000.Top
        PicBox1Height = PictureBox1_0000.Height
        PicBox1Width = PictureBox1_0000.Width

        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        ' Both year lists run from the current year down to startYYYY, so the newest year is
        ' listed first.
        YYYY_Now = Microsoft.VisualBasic.Today.Year
        YYYY_Min = startYYYY
        For YYYY_ctr = YYYY_Now To YYYY_Min Step -1
            ComboBox1.Items.Add(YYYY_ctr)
            ComboBox2.Items.Add(YYYY_ctr)
        Next
        RadioButton3.Checked = True
        RadioButton4.Checked = True
        ' The defaults cover the whole span: from startYYYY up to this year.
        ComboBox1.Text = startYYYY
        ComboBox2.Text = Today.Year
        ComboBox3.Text = ""
        ComboBox3.Sorted = True  'sort 

        ' Index 0 of each control array is the designer card itself, so card 0 needs no creation
        ' and is only shown or hidden.
        GroupBox1(0) = GroupBox1_0000
        PictureBox1(0) = PictureBox1_0000
        PictureBox3(0) = PictureBox3_0000
        PictureBox4(0) = PictureBox4_0000
        lblAite(0) = lblAite_0000
        lblDate(0) = lblDate_0000
        lblRiyu(0) = lblRiyu_0000
        tCtr = 0
        ' Autocomplete data is set up under the "PhotoSearch" key and saved under the same key in
        ' FormClosing.
        CeAutoCompleteSetSub("PhotoSearch")
        CeAcReadySub("PhotoSearch")
        toolTipSub()
     End Sub

    Private Sub frmPhotoSearch_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim Idx As Integer
        If LoadSw = True Then
            ' Cards are placed in index order because each position depends on the card before it;
            ' with no results tCtr is -1 and the loop does nothing.
            For Idx = 0 To tCtr
                GroupBoxRePlaceSub(Idx, Panel1, GroupBox1)
            Next
        End If
    End Sub
     
    Private Sub frmPhotoSearch_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        GroupBox2.Visible = True
        GroupBox3.Visible = True
        GroupBox4.Visible = True
        Panel1.Visible = True
        LoadSw = True
    End Sub

    Private Sub frmPhotoSearch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        CeAcDataSaveSub("PhotoSearch")
    End Sub


    ''' <summary>
    ''' The drop-down list and the autocomplete list of the search box both come from
    ''' CePhotoSearchHt.
    ''' </summary>
    Private Sub ComboBox3_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.DropDown
        ComboBoxSetSub(ComboBox3, CePhotoSearchHt)
    End Sub


    Private Sub ComboBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.GotFocus
        aCompleteSetSub(ComboBox3, CePhotoSearchHt)
    End Sub

    Private Sub RadioButton4_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged, RadioButton5.CheckedChanged
        ' The year range boxes are usable only while the year-range option is chosen.
        ComboBox1.Enabled = RadioButton5.Checked
        ComboBox2.Enabled = ComboBox1.Enabled
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged
        If ComboBox1.Text <> "" Then
            ' The tooltip is built by WarekiEditFunction from January 1 of the chosen year.
            ToolTip1.SetToolTip(ComboBox1, WarekiEditFunction("年", CDate(ComboBox1.Text & "/01/01")))
        End If
    End Sub

    Private Sub ComboBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        If ComboBox2.Text <> "" Then
            ToolTip1.SetToolTip(ComboBox2, WarekiEditFunction("年", CDate(ComboBox2.Text & "/01/01")))
        End If
    End Sub

    Private Sub searchBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchBtn.Click
        Me.Cursor = Cursors.WaitCursor
        frmMDIForm.ssLabel1.Text = ""
        ' 検索中（DoEvents の間）は次の検索ボタンを受け付けない
        searchBtn.Enabled = False

        ' Old cards are removed before the new search rebuilds them from index 0.
        doClearSub()
        photoSearchSub()
        searchBtn.Enabled = True
        Me.Cursor = Cursors.Default

        ' After the search, the query text is added to the autocomplete source.
        CeAutoCompleteSourceAddSub(CePhotoSearchHt, ComboBox3)
    End Sub

    Private Sub photoSearchSub()
        Dim pFiles() As String
        Dim pFile As String
        Dim record As Integer
        Dim cerYMD As String
        Dim pNumber As Integer
        Dim imageFilePath As String
        Dim baseDate As DateTime

        ' Full-width spaces become ASCII spaces, so either kind of space separates search terms.
        ComboBox3.Text = Replace(ComboBox3.Text, "　", " ")
        DispReadyFlag = True

        tCtr = -1

        ' RadioButton1 or RadioButton3 searches CeS files; RadioButton2 or RadioButton3 searches
        ' CeR files, so RadioButton3 does both passes and numbers the cards on from the first
        ' pass.
        If RadioButton1.Checked = True OrElse RadioButton3.Checked = True Then
            If Directory.Exists(ceremonyFolder) Then
                pFiles = Directory.GetFiles(ceremonyFolder)
                For Each pFile In pFiles
                    If Microsoft.VisualBasic.Left(Path.GetFileName(pFile), 3) = "CeS" Then
                        ' Characters 4 to 7 of a CeS file name are its year, so a whole file
                        ' outside the range is skipped without being opened.
                        cerYMD = Mid(Path.GetFileName(pFile), 4, 4)

                        If CeSsearchOK1(cerYMD) = True Then
                            Using stCeS1 As New FileStream(pFile, FileMode.Open, FileAccess.Read)
                            While stCeS1.Position < stCeS1.Length
                                ' The position before the read is kept to work out the record's
                                ' number.
                                record = stCeS1.Position
                                ' Only records with flag "0" are shown; others are read past and
                                ' skipped.
                                If CeSReadFunction(stCeS1) = True AndAlso CeSFileRec.CeSFlag = "0" Then
                                    If CeSsearchOK2() Then
                                        ' The byte position divided by the record length gives a
                                        ' zero-based record number, and adding one makes it
                                        ' one-based; with 100-byte records, position 300 gives
                                        ' Int(3) + 1 = 4.
                                        pNumber = Int(record / Len(CeSFileRec)) + 1
                                        baseDate = CDate(Trim(CeSFileRec.CeSYMD))
                                        imageFilePath = CeSPhotoFilePath(baseDate.Year, pNumber)

                                        ' Records with no photo file on disk produce no card, so
                                        ' tCtr counts only shown cards.
                                        If File.Exists(imageFilePath) Then
                                            tCtr = tCtr + 1
                                            ControlCreateSub(tCtr)
                                            ' tCtr is raised first, then controls and arrays are
                                            ' grown to fit that index before anything is written
                                            ' to it.
                                            SaveAreaReDimSub()
                                            tSRKubun(tCtr) = 1
                                            tSaijiBi(tCtr) = ""
                                            tRiyu(tCtr) = Trim(CeSFileRec.CeSRiyu).Replace(Chr(0), "")
                                            tHizuke(tCtr) = Trim(CeSFileRec.CeSYMD)
                                            tAite(tCtr) = Trim(CeSFileRec.CeSAite).Replace(Chr(0), "")
                                            tKingaku(tCtr) = Trim(CeSFileRec.CeSKin).Replace(Chr(0), "")
                                            tMono(tCtr) = Trim(CeSFileRec.CeSMono).Replace(Chr(0), "")
                                            tKaesi(tCtr) = Trim(CeSFileRec.CeSKaesi).Replace(Chr(0), "")
                                            tBiko(tCtr) = Trim(CeSFileRec.CeSBiko).Replace(Chr(0), "")
                                            tpFileName(tCtr) = imageFilePath

                                            photoDispSub(1, tCtr, tHizuke(tCtr), tpFileName(tCtr), tAite(tCtr), tMono(tCtr), tRiyu(tCtr))
                                            GroupBoxRePlaceSub(tCtr, Panel1, GroupBox1)
                                            GroupBox1(tCtr).Visible = True

                                            frmMDIForm.ssLabel1.Text = "検索結果：" & tCtr + 1 & "件"
                                            ' DoEvents lets each card paint and the count update
                                            ' as it is found.
                                            Application.DoEvents()
                                            ' 表示中に画面が閉じられた場合は検索を打ち切る
                                            If IsDisposed Then Exit Sub
                                        End If
                                    End If
                                End If
                            End While
                            End Using
                        End If
                    End If
                Next
            End If
        End If

        If RadioButton2.Checked = True OrElse RadioButton3.Checked = True Then
            If Directory.Exists(ceremonyFolder) Then
                pFiles = Directory.GetFiles(ceremonyFolder)
                For Each pFile In pFiles
                    If Microsoft.VisualBasic.Left(Path.GetFileName(pFile), 3) = "CeR" Then
                        ' CeRFileName is set from the file name here and passed to
                        ' CeRPhotoFilePath for each record of this file.
                        CeRFileName = Path.GetFileName(pFile)
                        cerYMD = Mid(Path.GetFileName(pFile), 4, 4)
                        Dim tM As String
                        Dim tD As String
                        ' In a CeR name, characters 4 to 7 are the year, 8 to 9 the month and 10
                        ' to 11 the day; a day of "00" makes the date just the year.
                        tM = Mid(Path.GetFileName(pFile), 8, 2)
                        tD = Mid(Path.GetFileName(pFile), 10, 2)
                        Dim tCeRHizuke As String
                        tCeRHizuke = IIf(tD = 0, cerYMD, cerYMD & "/" & tM & "/" & tD)
                        Dim tCeRRiyu As String
                        ' The reason starts at character 12 and ends four characters before the
                        ' end of the name; for an 18-character name, it is characters 12 to 14.
                        tCeRRiyu = Mid(Path.GetFileName(pFile), 12, Len(Path.GetFileName(pFile)) - 15)

                        Using stCeR1 As New FileStream(pFile, FileMode.Open, FileAccess.Read)
                        While stCeR1.Position < stCeR1.Length
                            record = stCeR1.Position

                            If CeRReadFunction(stCeR1) = True AndAlso CeRFileRec.CeRFlag = "0" Then
                                ' In CeR files, the year filter uses the record's own date rather
                                ' than the year in the file name.
                                cerYMD = Microsoft.VisualBasic.Left(CeRFileRec.CeRYMD, 4)
                                If CeRsearchOK2(cerYMD, tCeRRiyu) Then
                                    ' The photo path uses the record's one-based number in the
                                    ' file, found the same way as for CeS records.
                                    imageFilePath = CeRPhotoFilePath(Int(record / Len(CeRFileRec)) + 1, CeRFileName)
                                    If File.Exists(imageFilePath) Then
                                        tCtr = tCtr + 1
                                        ControlCreateSub(tCtr)
                                        SaveAreaReDimSub()
                                        tSRKubun(tCtr) = 2
                                        tSaijiBi(tCtr) = tCeRHizuke
                                        tRiyu(tCtr) = tCeRRiyu
                                        tHizuke(tCtr) = Trim(CeRFileRec.CeRYMD)
                                        tAite(tCtr) = Trim(CeRFileRec.CeRAite).Replace(Chr(0), "")
                                        tKingaku(tCtr) = Trim(CeRFileRec.CeRKin).Replace(Chr(0), "")
                                        tMono(tCtr) = Trim(CeRFileRec.CeRMono).Replace(Chr(0), "")
                                        tKaesi(tCtr) = Trim(CeRFileRec.CeRKaesi).Replace(Chr(0), "")
                                        tBiko(tCtr) = Trim(CeRFileRec.CeRBiko).Replace(Chr(0), "")
                                        tpFileName(tCtr) = imageFilePath

                                        photoDispSub(2, tCtr, tHizuke(tCtr), imageFilePath, tAite(tCtr), tMono(tCtr), tCeRRiyu)
                                        GroupBoxRePlaceSub(tCtr, Panel1, GroupBox1)
                                        GroupBox1(tCtr).Visible = True
                                        frmMDIForm.ssLabel1.Text = "検索結果：" & tCtr + 1 & "件"
                                        Application.DoEvents()
                                        If IsDisposed Then Exit Sub
                                    End If
                                End If
                            End If
                        End While
                        End Using
                    End If
                Next
            End If
        End If
        ' Hover effects are enabled again only once every match has been shown.
        DispReadyFlag = False
    End Sub

    ''' <summary>
    ''' Keeps a year when the all-years option is on, or when it lies within the chosen range, ends
    ''' included. The years are compared as strings, which orders four-digit years correctly.
    ''' </summary>
    Private Function CeSsearchOK1(ByRef YYYY As String) As Boolean
        If RadioButton5.Checked = True Then
            If YYYY < ComboBox1.Text Then Return False
            If YYYY > ComboBox2.Text Then Return False
        End If
        Return True
    End Function

    Private Function CeSsearchOK2() As Boolean
        Dim searchStr As String
        ' The record's reason, counterpart, item, return and note fields are joined with tabs into
        ' one text for searchEngine to match against.
        searchStr = Trim(CeSFileRec.CeSRiyu)
        searchStr = searchStr & vbTab & Trim(CeSFileRec.CeSAite)
        searchStr = searchStr & vbTab & Trim(CeSFileRec.CeSMono)
        searchStr = searchStr & vbTab & Trim(CeSFileRec.CeSKaesi)
        searchStr = searchStr & vbTab & Trim(CeSFileRec.CeSBiko)
        ' RadioButton6 makes searchEngine use "AND" over the search terms; otherwise it uses "OR".
        Return searchEngine(ComboBox3.Text, searchStr, IIf(RadioButton6.Checked, "AND", "OR"))
    End Function

    ''' <summary>
    ''' Does the year check of CeSsearchOK1 and the text check of CeSsearchOK2 in one call; the
    ''' reason comes from the file name, since a CeR record is not read for it.
    ''' </summary>
    Private Function CeRsearchOK2(ByRef YYYY As String, ByRef riyuSave As String) As Boolean
        If RadioButton5.Checked = True Then
            If YYYY < ComboBox1.Text Then Return False
            If YYYY > ComboBox2.Text Then Return False
        End If
        Dim searchStr As String
        searchStr = Trim(riyuSave)
        searchStr = searchStr & vbTab & Trim(CeRFileRec.CeRAite)
        searchStr = searchStr & vbTab & Trim(CeRFileRec.CeRMono)
        searchStr = searchStr & vbTab & Trim(CeRFileRec.CeRKaesi)
        searchStr = searchStr & vbTab & Trim(CeRFileRec.CeRBiko)
        Return searchEngine(ComboBox3.Text, searchStr, IIf(RadioButton6.Checked, "AND", "OR"))

    End Function

    ''' <summary>
    ''' Called just after tCtr is raised, so each array grows by one while keeping earlier cards'
    ''' data.
    ''' </summary>
    Private Sub SaveAreaReDimSub()
        ReDim Preserve tSRKubun(tCtr)
        ReDim Preserve tSaijiBi(tCtr)
        ReDim Preserve tRiyu(tCtr)
        ReDim Preserve tHizuke(tCtr)
        ReDim Preserve tAite(tCtr)
        ReDim Preserve tKingaku(tCtr)
        ReDim Preserve tMono(tCtr)
        ReDim Preserve tKaesi(tCtr)
        ReDim Preserve tBiko(tCtr)
        ReDim Preserve tpFileName(tCtr)
    End Sub

     Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' During a search nothing happens here, so no fade is drawn while cards are still being
        ' built.
        If DispReadyFlag = False Then
            CType(sender, PictureBox).Cursor = Cursors.Hand
            If CType(sender, PictureBox).Image IsNot Nothing Then
                Dim pic As PictureBox
                pic = CType(sender, PictureBox)
                ' Fades the picture and stores its original in tempImage for MouseLeave to put
                ' back.
                PicAlphaDispSub(pic)
            Else
                tempImage = Nothing
            End If
        End If
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        If DispReadyFlag = False Then
            ' Reassigning the saved copy to the box makes it repaint, which removes the fade drawn
            ' straight onto its surface.
            If tempImage IsNot Nothing Then
                CType(sender, PictureBox).Image = tempImage
                tempImage = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a faded version of the picture straight onto the box without changing its Image, so a
    ''' repaint shows the original again.
    ''' </summary>
    Sub PicAlphaDispSub(ByRef PicBox As PictureBox)
        Dim g As Graphics
        ' The copy is what MouseLeave assigns back to the box.
        tempImage = New Bitmap(PicBox.Image)
        g = PicBox.CreateGraphics()
        Dim bmp2 As New Bitmap(tempImage.Width, tempImage.Height)
        Dim g2 As Graphics
        g2 = Graphics.FromImage(bmp2)
        g2.Clear(Color.White)
        Dim cm As New Imaging.ColorMatrix
        cm.Matrix00 = 1
        cm.Matrix11 = 1
        cm.Matrix22 = 1
        ' Only alpha is scaled, to 0.7, so over the white fill each color channel becomes 0.7 ×
        ' value + 0.3 × 255; a black pixel turns about 77.
        cm.Matrix33 = 0.7F
        cm.Matrix44 = 1
        Dim ia As New Imaging.ImageAttributes
        ia.SetColorMatrix(cm)
        ' The faded image is stretched to the box's current size to match how the box shows it.
        g2.DrawImage(tempImage, New Rectangle(0, 0, PicBox.Width, PicBox.Height), 0, 0, tempImage.Width, tempImage.Height, GraphicsUnit.Pixel, ia)
        g.DrawImage(bmp2, 0, 0)
        cm = Nothing
        ia.Dispose()
        g2.Dispose()
        bmp2.Dispose()
        g.Dispose()
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If e.Button = Windows.Forms.MouseButtons.Right Then
            If CType(sender, PictureBox).Image IsNot Nothing Then
                ' The card index is the four-digit suffix of the picture's name;
                ' "PictureBox1_0003" gives 3, and the template's name gives 0 in the same way.
                selIdx = Microsoft.VisualBasic.Right(CType(sender, PictureBox).Name, 4)
                ContextMenuStrip1.Show(CType(sender, Control), e.X, e.Y)
            End If
        End If
    End Sub

    Sub csPhotoLarge_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csPhotoLarge.Click

        Dim frm1 As New frmPhotoLarge
        ' The dialog gets its own copy of the picture.
        frm1.imageLink = New Bitmap(PictureBox1(selIdx).Image)
        frm1.textLink = tMono(selIdx)
        frm1.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frm1.Dispose()
    End Sub

    ''' <summary>
    ''' Passes every stored field of the right-clicked card to the detail popup.
    ''' </summary>
    Sub csPopup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csPopup.Click
        Dim frm1 As New frmPopup
        frm1.SRKubunLink = tSRKubun(selIdx)
        frm1.SaijiBiLink = tSaijiBi(selIdx)
        frm1.RiyuLink = tRiyu(selIdx)
        frm1.HizukeLink = tHizuke(selIdx)
        frm1.AiteLink = tAite(selIdx)
        frm1.KingakuLink = tKingaku(selIdx)
        frm1.MonoLink = tMono(selIdx)
        frm1.KaesiLink = tKaesi(selIdx)
        frm1.BikoLink = tBiko(selIdx)
        frm1.pFileNameLink = tpFileName(selIdx)
        frm1.ShowDialog()
        frm1.Dispose()
    End Sub

    Private Sub doClearSub()
        Dim ctr As Integer
        ' Extra cards exist only when tCtr is above 0; each one is disposed with its picture, and
        ' the template card at index 0 is kept.
        If tCtr > 0 Then
            For ctr = 1 To GroupBox1.GetUpperBound(0)
                lblDate(ctr).Dispose()
                If PictureBox1(ctr).Image IsNot Nothing Then PictureBox1(ctr).Image.Dispose()
                GroupBox1(ctr).Dispose()
                PictureBox1(ctr).Dispose()
                lblAite(ctr).Dispose()
                lblRiyu(ctr).Dispose()
            Next
        End If

        ' The template card is hidden rather than disposed, because the next search reuses it as
        ' card 0.
        GroupBox1(0).Visible = False
        tCtr = 0
    End Sub

    ''' <summary>
    ''' The parameter tCtr hides the field of the same name; both hold the same value at the one
    ''' call site.
    ''' </summary>
    Private Sub ControlCreateSub(ByVal tCtr As Integer)

        If tCtr > 0 Then
            ReDim Preserve GroupBox1(tCtr)
            ReDim Preserve PictureBox1(tCtr)
            ReDim Preserve PictureBox3(tCtr)
            ReDim Preserve PictureBox4(tCtr)

            ReDim Preserve lblDate(tCtr)
            ReDim Preserve lblAite(tCtr)
            ReDim Preserve lblRiyu(tCtr)

            ' Cards from index 1 on copy their size, font and colors from the designer template.
            GroupBox1(tCtr) = New GroupBox
            GroupBox1(tCtr).Parent = Panel1
            GroupBox1(tCtr).Size = GroupBox1_0000.Size
            GroupBox1(tCtr).Font = GroupBox1_0000.Font
            GroupBox1(tCtr).ForeColor = GroupBox1_0000.ForeColor
            PictureBox1(tCtr) = New PictureBox
            ' The four-digit suffix in the name is how MouseUp recovers the card index.
            PictureBox1(tCtr).Name = "PictureBox1_" & tCtr.ToString("0000")
            PictureBox1(tCtr).Parent = GroupBox1(tCtr)
            PictureBox1(tCtr).SizeMode = PictureBoxSizeMode.StretchImage
            PictureBox1(tCtr).Cursor = PictureBox1(0).Cursor
            PictureBox3(tCtr) = New PictureBox
            PictureBox3(tCtr).Name = "PictureBox3_" & tCtr.ToString("0000")
            PictureBox3(tCtr).Parent = GroupBox1(tCtr)
            ' The shadow boxes take the template's background images; photoDispSub passes them to
            ' PicShadowSetSub.
            PictureBox3(tCtr).BackgroundImage = PictureBox3(0).BackgroundImage
            PictureBox4(tCtr) = New PictureBox
            PictureBox4(tCtr).Name = "PictureBox4_" & tCtr.ToString("0000")
            PictureBox4(tCtr).Parent = GroupBox1(tCtr)
            PictureBox4(tCtr).BackgroundImage = PictureBox4(0).BackgroundImage

            lblDate(tCtr) = New Label
            lblDate(tCtr).Location = lblDate(0).Location
            lblDate(tCtr).ForeColor = lblDate(0).ForeColor
            lblDate(tCtr).AutoSize = lblDate(0).AutoSize
            lblDate(tCtr).Size = lblDate(0).Size
            lblDate(tCtr).TextAlign = lblDate(0).TextAlign
            lblDate(tCtr).Font = lblDate(0).Font
            lblDate(tCtr).Parent = GroupBox1(tCtr)

            lblAite(tCtr) = New Label
            lblAite(tCtr).Location = lblAite(0).Location
            lblAite(tCtr).ForeColor = lblAite(0).ForeColor
            lblAite(tCtr).AutoSize = lblAite(0).AutoSize
            lblAite(tCtr).Size = lblAite(0).Size
            lblAite(tCtr).TextAlign = lblAite(0).TextAlign
            lblAite(tCtr).Font = lblAite(0).Font
            lblAite(tCtr).Parent = GroupBox1(tCtr)

            lblRiyu(tCtr) = New Label
            lblRiyu(tCtr).Location = lblRiyu(0).Location
            lblRiyu(tCtr).ForeColor = lblRiyu(0).ForeColor
            lblRiyu(tCtr).AutoSize = lblRiyu(0).AutoSize
            lblRiyu(tCtr).Size = lblRiyu(0).Size
            lblRiyu(tCtr).AutoEllipsis = lblRiyu(0).AutoEllipsis
            lblRiyu(tCtr).Font = lblRiyu(0).Font
            lblRiyu(tCtr).Parent = GroupBox1(tCtr)
        End If
        ' Index 0 is the designer card, so for it only the handlers are attached. It is reused by
        ' every search, so the handlers attached by the last one are taken off first.
        RemoveHandler PictureBox1(tCtr).MouseEnter, AddressOf PictureBox1_MouseEnter
        RemoveHandler PictureBox1(tCtr).MouseLeave, AddressOf PictureBox1_MouseLeave
        RemoveHandler PictureBox1(tCtr).MouseUp, AddressOf PictureBox1_MouseUp
        AddHandler PictureBox1(tCtr).MouseEnter, AddressOf PictureBox1_MouseEnter
        AddHandler PictureBox1(tCtr).MouseLeave, AddressOf PictureBox1_MouseLeave
        AddHandler PictureBox1(tCtr).MouseUp, AddressOf PictureBox1_MouseUp
    End Sub

    ''' <summary>
    ''' Flows cards left to right and wraps to a new row when the next card would pass the right
    ''' margin; card 0 stays where the designer placed it.
    ''' </summary>
    Private Sub GroupBoxRePlaceSub(ByVal Idx As Integer, ByRef panel As Panel, ByRef grBox() As GroupBox)
        Dim mostRight As Integer
        Dim secondTop As Integer

        ' The right limit leaves the same margin on the right as the template card has on the
        ' left.
        mostRight = panel.Width - grBox(0).Left
        If Idx > 0 Then
            ' secondTop is the left edge the card would get 4 pixels to the right of the previous
            ' card.
            secondTop = grBox(Idx - 1).Right + 4
            ' With panel width 800 and template left 8, the limit is 792; after a card ending at
            ' 600, a card 200 wide would reach 804, so it wraps.
            If secondTop + grBox(Idx).Width < mostRight Then
                grBox(Idx).Top = grBox(Idx - 1).Top
                grBox(Idx).Left = secondTop
                Exit Sub
            End If
            ' A wrapped card starts 8 pixels below the previous card, at the template's left edge.
            grBox(Idx).Top = grBox(Idx - 1).Bottom + 8
            grBox(Idx).Left = grBox(0).Left
        End If
    End Sub

    Private Sub photoDispSub( _
              ByVal kubun As Integer, ByVal ii As Integer, ByVal hizuke As String _
            , ByVal filePath As String, ByVal Aite As String, ByVal Mono As String, ByVal Riyu As String)

        Dim image1 As Image
        Dim monox As String
        ' LoadImage returns Nothing on failure, so the card is still built, with no picture.
        image1 = LoadImage(filePath)
        Dim pSize As New PhotoSizeFit
        pSize.PhotoSizeFit(image1, PictureBox1(ii), PicBox1Width, PicBox1Height)
        PictureBox1(ii).Image = image1

        ' ii and tCtr are equal at both call sites, so this positions the same card at the
        ' template picture's place.
        PictureBox1(tCtr).Location = New Point(PictureBox1(0).Left, PictureBox1(0).Top)
        ' The shadow is told whether a picture was loaded.
        PicShadowSetSub((PictureBox1(tCtr).Image IsNot Nothing), PictureBox1(tCtr), PictureBox3(tCtr), PictureBox4(tCtr), 5)
        ' Item text longer than 11 characters is cut to 11 and followed by "..."; a 15-character
        ' item shows 11 characters and the ellipsis.
        monox = IIf(Mono.Length <= 11, Mono, Microsoft.VisualBasic.Left(Mono, 11) & "...")
        ' kubun 1 (CeS records) and 2 (CeR records) pick the card title's prefix.
        GroupBox1(ii).Text = IIf(kubun = 1, "差し上げ物／", "いただき物／") & monox
        lblDate(ii).Text = "　日付：" & hizuke
        ' Stored fields may hold tabs; they are shown as line breaks on the labels.
        lblAite(ii).Text = "相手先：" & Aite.Replace(vbTab, vbNewLine)
        lblRiyu(ii).Text = "　理由：" & Riyu.Replace(vbTab, vbNewLine)
        ' The tooltip holds the full reason in case the label cuts it short.
        ToolTip1.SetToolTip(lblRiyu(ii), Replace(Riyu, vbTab, vbNewLine))
      End Sub


    Private Function LoadImage(ByVal ImagePath As String) As Image
        Try
            Using fs As New IO.FileStream(ImagePath, IO.FileMode.Open, IO.FileAccess.Read)
                ' Returns Nothing on any failure, so that card shows no picture instead of
                ' stopping the search. A copy is returned, since the image read from the stream
                ' needs the stream for as long as it lives.
                Using img As Image = Image.FromStream(fs, True, True)
                    Return New Bitmap(img)
                End Using
            End Using
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    Private Sub toolTipSub()
        ' Radio buttons of one group share a tooltip by copying the first one's text.
        ToolTip1.SetToolTip(RadioButton1, "検索対象の催事の種類を指定します")
        ToolTip1.SetToolTip(RadioButton2, ToolTip1.GetToolTip(RadioButton1))
        ToolTip1.SetToolTip(RadioButton3, ToolTip1.GetToolTip(RadioButton1))
        ToolTip1.SetToolTip(RadioButton4, "検索対象の範囲を指定します")
        ToolTip1.SetToolTip(RadioButton5, ToolTip1.GetToolTip(RadioButton4))
        ToolTip1.SetToolTip(Label5, "検索範囲の先頭年度を指定します")
        ToolTip1.SetToolTip(Label20, "検索範囲を最終年度を指定します")
        ToolTip1.SetToolTip(ComboBox3, "検索するテキストを指定します。スペースで区切って複数の文字列を指定できます")
        ToolTip1.SetToolTip(RadioButton6, "複数の検索テキストを指定した場合、その関係を指定します")
        ToolTip1.SetToolTip(RadioButton7, ToolTip1.GetToolTip(RadioButton6))
        ToolTip1.SetToolTip(searchBtn, "検索を開始します")
    End Sub
End Class
