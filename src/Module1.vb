' Global settings, file paths and shared helpers used across the forms. registryGetSub loads
' per-user settings, and fPathCreateSub then builds every data-file path from Cere_Path, so it
' gives usable paths only after Cere_Path has been set. The photo helpers work as a chain: a photo
' file is read into an Image, PhotoSizeFitComp computes a size that fits a box, and the result
' goes into a thumbnail or a PictureBox; PhotoWriteSub saves images back out. Sizes in the shadow
' and grid helpers are multiplied by perDpiX/perDpiY, so those scale factors must be set before
' either is called.
Option Explicit On

Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.IO
Imports System.Collections
Imports System.Xml
Imports System.Drawing
Imports TALNOREL_ClassLibrary

Module Module1

    'ユーザーＰＣのパス名
    Public Cere_Path As String

    'ユーザーＰＣのパス名
    Public ceremonyFolder As String
    ''' <summary>
    ''' Set by fPathCreateSub as the photoFolder subfolder of ceremonyFolder.
    ''' </summary>
    Public photoFolder As String

    'ログインフラグ
    Public loginFlag As Boolean

    'パスワード
    Public Password1 As String

    '見出し画面表示スイッチ
    Public midashiSw As Short

    '西暦起点
    Public startYYYY As Integer

    '現在表示中のビュー区分（１：ウォーターフォール　２：一覧表）
    Public CurrentView As Integer

    ' 個別写真保存フォルダへ変更したかのスイッチ
    Public pathChangeSw As Boolean

    '写真を収める仮のピクチャボックス
    Public imageTop As Integer
    ''' <summary>
    ''' With imageTop, this is where photoReadDispSub moves the picture box after a photo loads
    ''' successfully.
    ''' </summary>
    Public imageLeft As Integer
    Public imageHeight As Integer
    Public imageWidth As Integer

    '印刷行（キー）保存用
    Public rowSave As Integer
    Public YYYYSave As String

    '処理対象ファイルのデータフォルダとファイル名文字列
    Public CeWorkFile As String

    'ファイル占有用ファイルバッファ
    Public fileBuf() As Byte

    '座標から中心座標へ補正値（MDIの状態が保てないのでＭＤＩの設計サイズとする）
    Public perDpiX As Single
    ''' <summary>
    ''' Scale factors multiplied into pixel sizes; for example, a 22-pixel header at 1.25 gives
    ''' CInt(27.5), which rounds to 28.
    ''' </summary>
    Public perDpiY As Single

    'フォーム背景色
    Public BaseColor As System.Drawing.Color
    Public BaseMiddleColor As System.Drawing.Color
    Public BaseMiddleColor2 As System.Drawing.Color
    Public BaseLightColor As System.Drawing.Color

    Public CeSendInputAcDataFile As String
    Public CeSendListAcDataFile As String
    Public CeGetAcDataFile As String
    Public CeSearchAcDataFile As String
    Public CePhotoSearchAcDataFile As String

    Public CeSAiteHt As New Hashtable
    Public CeSRiyuHt As New Hashtable
    Public CeSButuHt As New Hashtable
    Public CeSKaesiHt As New Hashtable

    Public CeSendInputHt As New Hashtable
    Public CeSendListHt As New Hashtable
    Public CeSearchHt As New Hashtable
    Public CePhotoSearchHt As New Hashtable

    Public xmlDoc As XmlDocument
    Public xmlRoot As XmlElement
    Public BkupXmlFile As String


    ''' <summary>
    ''' Reads settings from application "PelriRa", section "Startup", falling back to the given
    ''' default when a key is missing; CShort, CBool and CInt throw if a stored value cannot be
    ''' converted.
    ''' </summary>
    Public Sub registryGetSub()
        Cere_Path = GetSetting("PelriRa", "Startup", "PATH", "")
        midashiSw = CShort(GetSetting("PelriRa", "Startup", "midashiSw", "0"))
        loginFlag = CBool(GetSetting("PelriRa", "Startup", "loginFlag", "False"))
        Password1 = GetSetting("PelriRa", "Startup", "Password1", "")
        ' 環境設定で暗号化して保存したパスワードを戻す（以前の平文の設定はそのまま使う）
        Try
            ' The stored password is first treated as Base64 DPAPI data protected for the current
            ' user; if decoding or unprotecting throws, the exception is swallowed and Password1
            ' keeps the raw string that was read.
            Password1 = System.Text.Encoding.UTF8.GetString(Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(Password1), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser))
        Catch ex As Exception
        End Try

        ' The colour is stored as a Win32 integer whose low byte is red; the default
        ' RGB(&H66,&H66,&H66) is a mid grey, and FromWin32 turns the integer back into a Color.
        BaseColor = ColorTranslator.FromWin32(CInt(GetSetting("PelriRa", "Startup", "BaseColor", CStr(RGB(&H66, &H66, &H66)))))
        startYYYY = CInt(GetSetting("PelriRa", "Startup", "startYYYY", "1950"))

    End Sub

    ' ﾌｫﾙﾀﾞ名作成・表示
    Public Sub fPathCreateSub()

        ' No separator is added after Cere_Path, so the result is correct only when Cere_Path ends
        ' in a backslash: a root of C:\Data\ gives C:\Data\Ceremony.
        ceremonyFolder = Cere_Path & "Ceremony"
        photoFolder = ceremonyFolder & "\photoFolder"

        ' The work file sits directly under Cere_Path rather than inside the Ceremony folder.
        CeWorkFile = Cere_Path & "CeWorkFile" & ".wrk"

        ' Every .ac data file and the backup XML are placed inside ceremonyFolder.
        CeSendInputAcDataFile = ceremonyFolder & "\CeSendInputAcData" & ".ac"
        CeSendListAcDataFile = ceremonyFolder & "\CeSendListAcData" & ".ac"

        CeGetAcDataFile = ceremonyFolder & "\CeGetAcData" & ".ac"
        CeSearchAcDataFile = ceremonyFolder & "\CeSearchAcData" & ".ac"
        CePhotoSearchAcDataFile = ceremonyFolder & "\CePhotoSearchAcData" & ".ac"

        BkupXmlFile = ceremonyFolder & "\BkupXmlFile" & ".xml"

    End Sub

    ''' <summary>
    ''' Each member combines an icon with MsgBoxSetForeground and OkOnly, so a single value can be
    ''' cast to MsgBoxStyle for MsgBox.
    ''' </summary>
    Public Enum mBoxStyle
        Critical = MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.OkOnly
        Information = MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.OkOnly
        Exclamation = MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.OkOnly
    End Enum

    ''' <summary>
    ''' Enables or disables the menu strip, the toolbar and the control box of the frmMDIForm
    ''' default instance together, all set to the same flag.
    ''' </summary>
    Public Sub WinChangeEnabledSub(ByVal TrueFalse As Boolean)
        'false--->メニュー使用不可
        'true---->メニュー使用可
        frmMDIForm.MenuStrip1.Enabled = TrueFalse
        frmMDIForm.ToolStrip1.Enabled = TrueFalse
        frmMDIForm.ControlBox = TrueFalse
    End Sub


    ''' <summary>
    ''' An empty txt matches everything. Full-width spaces become half-width before splitting, and
    ''' empty tokens from repeated spaces are skipped. "OR" returns True at the first keyword found;
    ''' any other AndOrSw value requires every keyword. If txt holds only spaces, OR returns False
    ''' and AND returns True. Example: txt "花 祝" against data "祝花束" gives True under both modes.
    ''' </summary>
    Public Function searchEngine(ByVal txt As String, ByVal data As String, ByVal AndOrSw As String) As Boolean
        If txt = "" Then
            Return True
        Else
            txt = txt.Replace("　", " ")
            Dim searchWord() As String = Split(txt, " ")
            'AND検索　OR検索 select case
            Select Case AndOrSw
                Case "OR"
                    For Each sKey As String In searchWord
                        If sKey <> "" Then
                            ' Like with * on both sides acts as a substring test, but characters
                            ' such as ?, #, [ inside a keyword are read as pattern characters, not
                            ' literals.
                            If data Like "*" & sKey & "*" Then Return True
                        End If
                    Next
                    Return False
                Case Else
                    For Each sKey As String In searchWord
                        If sKey <> "" Then
                            If Not data Like "*" & sKey & "*" Then Return False
                        End If
                    Next
                    Return True
            End Select
        End If
    End Function

    ''' <summary>
    ''' Returns Nothing when the file does not exist and the BadImage resource when loading or
    ''' scaling throws; otherwise it returns a new bitmap fitted into 38x21.
    ''' </summary>
    Public Function PhotoThumbsDispFunction(ByVal PhotoFile As String) As Image
        Dim orgImage As System.Drawing.Image
        Dim AreaSize As Size
        Dim NewImage As System.Drawing.Image
        If File.Exists(PhotoFile) Then
            Try
                Using fst As New FileStream(PhotoFile, FileMode.Open, FileAccess.Read)
                    orgImage = Drawing.Image.FromStream(fst, True, True)
                End Using
                ' Example: a 400x300 photo exceeds both limits, so the smaller ratio (21/300 =
                ' 0.07) wins and the thumbnail is 28x21.
                AreaSize = PhotoSizeFitComp(orgImage, New Size(38, 21))
                NewImage = New Drawing.Bitmap(orgImage, AreaSize)
                orgImage.Dispose()
                Return NewImage
            Catch ex As Exception
                Return My.Resources.BadImage
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The box is first reset to iWidth x iHeight with no image and a default cursor, which is the
    ''' state left when the file is missing. On success, the image goes through PhotoRotate, is
    ''' fitted to the requested size, and is shown at imageLeft/imageTop with a hand cursor. On
    ''' failure, a message box is shown and the box is cleared.
    ''' </summary>
    Public Sub photoReadDispSub(ByVal photoFile As String, ByRef PicBox As PictureBox, ByRef iWidth As Integer, ByRef iHeight As Integer)
        Dim orgImage As System.Drawing.Image
        Dim AreaSize As Size

        PicBox.Height = iHeight
        PicBox.Width = iWidth
        PicBox.Image = Nothing
        PicBox.Cursor = Cursors.Default

        If File.Exists(photoFile) Then
            Try
                Using fst As New FileStream(photoFile, FileMode.Open, FileAccess.Read)
                    orgImage = Drawing.Image.FromStream(fst, True, True)
                End Using

                Dim PhotoR As New PhotoRotate
                PhotoR.PhotoRotate(orgImage)

                AreaSize = PhotoSizeFitComp(orgImage, New Size(iWidth, iHeight))
                PicBox.Size = AreaSize
                ' A new Bitmap copy is assigned so the loaded image can be disposed on the next
                ' line.
                PicBox.Image = New Drawing.Bitmap(orgImage)
                orgImage.Dispose()
                PicBox.Location = New Point(imageLeft, imageTop)
                PicBox.Cursor = Cursors.Hand
            Catch ex As Exception
                PicBox.Image = Nothing
                MsgBox("写真を読み込むことができませんでした", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "徒然Ceremony.NX")
                PicBox.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fits an image inside AreaSize while keeping its aspect ratio and never enlarging it. A
    ''' Nothing image gives an empty Size. Example: 30x40 into 38x21 fits in width only, so the
    ''' height case gives CInt(30*21/40) = 16, that is 16x21.
    ''' </summary>
    Public Function PhotoSizeFitComp(ByVal orgImage As System.Drawing.Image, ByVal AreaSize As Size) As Size
        Dim WidthRate As Single
        Dim HeightRate As Single

        If orgImage Is Nothing Then
            Return Nothing
        Else
            If (orgImage.Width) <= AreaSize.Width And (orgImage.Height) <= AreaSize.Height Then
                Return New Size(CInt(orgImage.Width), CInt(orgImage.Height))
            ElseIf (orgImage.Width) <= AreaSize.Width And (orgImage.Height) > AreaSize.Height Then
                Return New Size(CInt((orgImage.Width) * AreaSize.Height / (orgImage.Height)), AreaSize.Height)
            ElseIf (orgImage.Width) > AreaSize.Width And (orgImage.Height) <= AreaSize.Height Then
                Return New Size(AreaSize.Width, CInt((orgImage.Height) * AreaSize.Width / (orgImage.Width)))
            Else
                WidthRate = CSng((AreaSize.Width) / (orgImage.Width))
                HeightRate = CSng((AreaSize.Height) / (orgImage.Height))
                ' The smaller ratio is used so that both dimensions stay inside the area.
                If WidthRate < HeightRate Then
                    Return New Size(AreaSize.Width, CInt(orgImage.Height * WidthRate))
                Else
                    Return New Size(CInt(orgImage.Width * HeightRate), AreaSize.Height)
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Creates the folder if needed, deletes any existing file, then chooses the format from the
    ''' extension. The deletion happens before the extension is checked, so an unsupported extension
    ''' leaves no file at that path. Any exception is reported in a message box rather than passed
    ''' to the caller.
    ''' </summary>
    Public Sub PhotoWriteSub(ByVal Img As Image, ByVal PhotoFolder As String, ByVal PhotoFile As String)
        Try
            ' The quality value is used only by the JPEG branch.
            Dim QualityParam As Integer = 80 '保存品質(0-100）

            If Not Directory.Exists(PhotoFolder) Then
                Directory.CreateDirectory(PhotoFolder)
            End If
            If File.Exists(PhotoFile) Then
                File.Delete(PhotoFile)
            End If

            ' Image.Save does not go through MONO_IOMAP under Mono, so the path takes the host's separator.
            PhotoFile = PhotoFile.Replace("\", Path.DirectorySeparatorChar)

            ' The extension is lowercased, so ".JPG" and ".jpg" take the same branch.
            Select Case Path.GetExtension(PhotoFile).ToLower
                Case ".png"
                    Img.Save(PhotoFile, Imaging.ImageFormat.Png)
                Case ".jpg", ".jpeg"
                    Dim jpegEncoder As ImageCodecInfo = GetEncoderInfo("image/jpeg")
                    If jpegEncoder IsNot Nothing Then
                        Dim encoderParams As New EncoderParameters
                        ' The parameterless EncoderParameters constructor has one slot, which is
                        ' why only Param(0) is filled.
                        encoderParams.Param(0) = New EncoderParameter(Encoder.Quality, QualityParam)
                        Img.Save(PhotoFile, jpegEncoder, encoderParams)
                    Else
                        MsgBox("Jpegのエンコーダが存在しないため保存することができません。" & vbCrLf & PhotoFile, MsgBoxStyle.Exclamation, "徒然Ceremony.NX")
                    End If
                Case ".bmp"
                    Img.Save(PhotoFile, Imaging.ImageFormat.Bmp)
                Case Else
                    ' 該当しない拡張子が現れました
                    '保存できません。
                    MsgBox("該当しない拡張子が現れました。保存できません。" & vbCrLf & PhotoFile, MsgBoxStyle.Exclamation, "徒然Ceremony.NX")
            End Select
        Catch ex As Exception
            MsgBox("写真の保存が失敗しました。" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "徒然Ceremony.NX")
        End Try
    End Sub

    ''' <summary>
    ''' Searches the installed encoders in order for an exact MIME type match and returns Nothing
    ''' when none matches.
    ''' </summary>
    Public Function GetEncoderInfo(ByVal mimeType As String) As ImageCodecInfo
        Dim j As Integer
        Dim encoders() As ImageCodecInfo
        encoders = ImageCodecInfo.GetImageEncoders()
        For j = 0 To encoders.Length - 1
            If encoders(j).MimeType = mimeType Then
                Return encoders(j)
            End If
        Next j
        Return Nothing
    End Function

    ''' <summary>
    ''' Places the two shadow boxes along the right and bottom edges, offset 3 pixels, each wSize
    ''' thick; when wSize is 5, their length is shortened by one DPI-scaled pixel. Example: a 100x80
    ''' box at left 10, top 20, with wSize 5 and perDpiY 1 gives a right shadow at (110,23) of size
    ''' 5x79.
    ''' </summary>
    Public Sub PicShadowSetSub(ByVal ImageExist As Boolean, ByRef PicBox As PictureBox, ByRef RightShadow As PictureBox, ByRef BottomShadow As PictureBox, ByVal wSize As Integer)
        If ImageExist Then
            RightShadow.Bounds = New System.Drawing.Rectangle(PicBox.Right, PicBox.Top + 3, wSize, PicBox.Height - (IIf(wSize = 5, 1, 0) * perDpiY))
            BottomShadow.Bounds = New System.Drawing.Rectangle(PicBox.Left + 3, PicBox.Bottom, PicBox.Width - (IIf(wSize = 5, 1, 0) * perDpiX), wSize)
            RightShadow.Visible = True
            BottomShadow.Visible = True
        Else
            RightShadow.Visible = False
            BottomShadow.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Because JapaneseCalendar is set on the ja-JP culture, "gg" prints the era name and "y"
    ''' prints the year counted within that era. Any para other than the three shown returns an
    ''' empty string.
    ''' </summary>
    Public Function WarekiEditFunction(ByVal para As String, ByVal yyyymmdd As Date) As String
        Dim ci As New System.Globalization.CultureInfo("ja-JP", True)
        ci.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()
        '和暦は平成〜となり、 
        '西暦は２０１２〜となる 
        Select Case para
            Case "年月日"
                Return yyyymmdd.ToString("ggy年M月d日", ci)
            Case "年月"
                Return yyyymmdd.ToString("ggy年M月", ci)
            Case "年"
                Return yyyymmdd.ToString("ggy年", ci)
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' Always starts with a blank item, then adds only the keys whose value, read as a date, is
    ''' later than one year before today. CDate throws if a value is not a date, and the keys are
    ''' added in hashtable order, which is not sorted.
    ''' </summary>
    Public Sub ComboBoxSetSub(ByRef cBox As ComboBox, ByRef hTable As Hashtable)
        cBox.Items.Clear()
        cBox.Items.Add("")
        For Each Key As String In hTable.Keys
            If CDate(hTable.Item(Key)) > Today.AddYears(-1) Then cBox.Items.Add(Key)
        Next
    End Sub

    ''' <summary>
    ''' The grid's columns must already exist. The header height is scaled by perDpiY, and existing
    ''' rows are cleared. An ImageCol below zero skips the image-column step; otherwise DirectCast
    ''' throws if that column is not a DataGridViewImageColumn.
    ''' </summary>
    Public Sub DataGridViewInitSub(ByRef DGView As DataGridView, ByVal ImageCol As Integer)

        DGView.AllowUserToResizeRows = False
        DGView.AllowUserToAddRows = False
        DGView.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        DGView.BackgroundColor = Color.White
        DGView.BorderStyle = BorderStyle.Fixed3D
        DGView.CellBorderStyle = DataGridViewCellBorderStyle.Single
        DGView.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGView.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DGView.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DGView.ColumnHeadersHeight = CInt(22 * perDpiY)
        DGView.ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
        DGView.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular)
        DGView.EnableHeadersVisualStyles = False
        DGView.ImeMode = System.Windows.Forms.ImeMode.[On]
        DGView.MultiSelect = False
        DGView.ReadOnly = True
        DGView.RowHeadersVisible = False
        DGView.RowsDefaultCellStyle.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular)
        DGView.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        DGView.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DGView.ShowCellToolTips = True

        '共通設定
        DGView.Rows.Clear()

        ' カラムレイアウト調整（Ver2.7.x以降の対応）
        If ImageCol >= 0 Then
            With DirectCast(DGView.Columns(ImageCol), DataGridViewImageColumn)
                ' Setting NullValue to Nothing makes cells without an image show nothing instead
                ' of the column's default missing-image placeholder.
                .DefaultCellStyle.NullValue = Nothing
                .ImageLayout = DataGridViewImageCellLayout.Normal
            End With
        End If

    End Sub

    ''' <summary>
    ''' Removes CRLF pairs (a lone CR or LF remains), turns double quotes into single quotes, wraps
    ''' the text in double quotes, and adds a trailing comma unless pos is True. Example: a"b with
    ''' pos False gives "a'b",.
    ''' </summary>
    Public Function convFunction(ByVal txt As String, ByVal pos As Boolean) As String
        convFunction = """" & Replace(Replace(txt, vbCrLf, ""), """", "'") & """" & IIf(pos = False, ",", "")
    End Function


End Module
