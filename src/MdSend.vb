' Keeps sent-gift records in one binary file per year, CeS<year>.dat under ceremonyFolder, with
' photos in a matching CeS<year> folder named <record number>.jpg. Writes follow one path:
' frmSendInput fields go into the shared CeSFileRec, CeSenCryptSub serializes it and inverts every
' byte into fileBuf, and the bytes are appended or put over a slot located from the grid's
' column-5 Tag. CeSFileNo is opened by CeSFileOpenSub and must be closed by whichever routine
' called it. CeSGridLoadFunction reads a year's file back through CeSReadFunction to fill a grid,
' showing only records that are not flagged deleted.
Option Explicit On

Imports System.IO
Imports Microsoft.VisualBasic.FileIO.FileSystem


Module MdSend
    Public CeSFileRec As ceremonySndRecTemplate '送付記録Ｒec項目定義
    Public CeSFileNo As Integer '送付記録ファイル番号
    Public CeSNewRecNo As Integer '記録追加後のレコード位置（写真登録に使用）

    ''' <summary>
    ''' Compared with the request record, this layout adds a 40-character reason field, so
    ''' Len(CeSFileRec) differs from Len(CeRFileRec) and the two files cannot share slot arithmetic.
    ''' </summary>
    Public Structure ceremonySndRecTemplate
        <VBFixedString(1)> Public CeSFlag As String 'フラグ（削除済かを判別）
        <VBFixedString(10)> Public CeSYMD As String '(日付)
        <VBFixedString(40)> Public CeSAite As String '(相手名）
        <VBFixedString(40)> Public CeSRiyu As String '（理由）
        <VBFixedString(7)> Public CeSKin As String '（金額）
        <VBFixedString(40)> Public CeSMono As String '（品物）
        <VBFixedString(40)> Public CeSKaesi As String '（返し）
        <VBFixedString(200)> Public CeSBiko As String '（備考）
        <VBFixedString(100)> Public CeSFiller As String '（フィラー）
    End Structure


    '***************************************************************************
    'Sub機能:    写真登録のフォルダパスを返す
    '***************************************************************************
    Private Function CeSPhotoFolderPath(YYYY As String) As String
        ' This folder matches the data file name without its .dat extension, so each year's photos
        ' sit beside that year's records.
        Return ceremonyFolder & "\CeS" & YYYY
    End Function
    Public Function CeSPhotoFilePath(YYYY As String, recPos As Integer) As String
        Return CeSPhotoFolderPath(YYYY) & "\" & recPos & ".jpg"
    End Function

    '***********************************************************
    '  送付記録ファイルOPEN /入り口処理

    Public Sub CeSFileOpenSub(YYYY As String)
        ' The number is stored in the module-level CeSFileNo, and the write, update and delete
        ' routines use and close that shared handle.
        CeSFileNo = FreeFile() '空いているファイル番号取得
        If Not (Directory.Exists(ceremonyFolder)) Then Directory.CreateDirectory(ceremonyFolder)
        Dim ceSendFile As String
        ceSendFile = ceremonyFolder & "\CeS" & YYYY & ".dat" '送付記録のファイル名を作る
        FileOpen(CeSFileNo, ceSendFile, OpenMode.Binary, OpenAccess.ReadWrite)
    End Sub


    ' ****************************************************************
    ' *
    ' *　送付記録書き込み処理
    ' *
    ' ***************************************************************

    Public Sub CeSWriteSub()
        Dim YYYY As String   '年
        Dim recCnt As Integer

        '書き込む項目を代入する
        YYYY = frmSendInput.DateTimePicker1.Value.ToString("yyyy") '写真保存時の年をセット

        ReDim fileBuf(Len(CeSFileRec) - 1)
        CeSFileOpenSub(YYYY)

        '書き込みデータ（レコード)を画面から作成する
        CeSDataSMoveSub()

        '暗号化処理
        CeSenCryptSub(fileBuf)

        'ファイルＩＯ
        Seek(CeSFileNo, LOF(CeSFileNo) + 1)
        FilePut(CeSFileNo, fileBuf)

        recCnt = LOF(CeSFileNo)
        FileClose(CeSFileNo)
        ' The file length divided by the record length gives the 1-based number of the record just
        ' appended, which also names its photo. For example, 4L bytes means record 4.
        CeSNewRecNo = recCnt / Len(CeSFileRec) '新規追加レコードNoをセット
        'picture
        If Not (frmSendInput.PictureBox2.Image Is Nothing) Then
            Dim photoFile As String
            photoFile = CeSPhotoFilePath(YYYY, CeSNewRecNo)
            PhotoWriteSub(frmSendInput.PictureBox1.Image, CeSPhotoFolderPath(YYYY), photoFile)
        End If
    End Sub

    '****************************************************************************
    '　送付記録　更新処理
    '****************************************************************************

    Public Sub CeSUpdateSub()
        Dim YYYY As String

        '書き込む項目を代入する
        YYYY = frmSendInput.DateTimePicker1.Value.ToString("yyyy") '写真保存時の年をセット

        ReDim fileBuf(Len(CeSFileRec) - 1)

        ' A record whose year is unchanged is overwritten in its existing slot. Otherwise it
        ' cannot stay in the old year's file, so it is flagged deleted there and appended to the
        ' new year's file with a new record number and photo path.
        If YYYY = YYYYSave Then
            CeSFileOpenSub(YYYY)
            CeSDataSMoveSub()

            '暗号化処理
            CeSenCryptSub(fileBuf)
            ' The byte position is (record number − 1) × record length + 1. With record length L,
            ' Tag 3 gives 2L + 1.
            FilePut(CeSFileNo, fileBuf, (CInt(frmSendInput.DataGridView1(5, rowSave).Tag) - 1) * Len(CeSFileRec) + 1)

            FileClose(CeSFileNo)

            '写真処理
            Dim photoFile As String
            photoFile = CeSPhotoFilePath(YYYY, CInt(frmSendInput.DataGridView1(5, rowSave).Tag))
            ' An empty PictureBox2 means the photo was removed, so any existing file for this
            ' record is deleted. Otherwise PictureBox1's image is written to the same path.
            If (frmSendInput.PictureBox2.Image Is Nothing) Then
                If System.IO.File.Exists(photoFile) Then
                    System.IO.File.Delete(photoFile)
                End If
            Else
                PhotoWriteSub(frmSendInput.PictureBox1.Image, CeSPhotoFolderPath(YYYY), photoFile)
            End If
        Else
            CeSDeleteSub()
            CeSWriteSub()
        End If
    End Sub

    '****************************************************************************
    '　送付記録　削除処理
    '****************************************************************************

    Public Sub CeSDeleteSub()
        Dim YYYY As String

        ' The record and its photo belong to the year the record was read from, not the year now
        ' on the form, which differs when CeSUpdateSub moves the record to another year.
        YYYY = YYYYSave '読み込んだ記録の年をセット

        CeSFileOpenSub(YYYY)
        CeSDataSMoveSub()

        ' The deleted flag is set after CeSDataSMoveSub, which resets it to "0". Only the flag
        ' matters once deleted, because the grid skips such records.
        CeSFileRec.CeSFlag = "1"

        '暗号化処理
        CeSenCryptSub(fileBuf)
        FilePut(CeSFileNo, fileBuf, (CInt(frmSendInput.DataGridView1(5, rowSave).Tag) - 1) * Len(CeSFileRec) + 1)
        FileClose(CeSFileNo)

        '写真処理
        Dim photoFile As String
        ' The photo path uses the same old year and record number as the slot just flagged, so the
        ' photo that belonged to the removed record is the one deleted.
        photoFile = CeSPhotoFilePath(YYYY, CInt(frmSendInput.DataGridView1(5, rowSave).Tag))
        If (System.IO.File.Exists(photoFile)) Then
            System.IO.File.Delete(photoFile)
        End If
    End Sub

    '****************************************************************************
    ' 送付記録ファイル（レコード単位) DISK 読み込み
    '****************************************************************************
    Public Function CeSReadFunction(ByRef CeSfStream As FileStream) As Boolean
        Dim ffreeNo As Integer

        Try
            ReDim fileBuf(Len(CeSFileRec) - 1)
            Dim ln As Long

            ' The read advances the stream by one record, which is how CeSGridLoadFunction's loop
            ' moves through the file.
            CeSfStream.Read(fileBuf, 0, fileBuf.Length)
            '暗号化解除
            For ln = 0 To fileBuf.Length - 1
                ' XOR with &HFF is self-inverse, undoing the inversion done by CeSenCryptSub
                ' before the bytes are parsed.
                fileBuf(ln) = fileBuf(ln) Xor &HFF
            Next
            System.IO.File.WriteAllBytes(CeWorkFile, fileBuf)
            ffreeNo = FreeFile()
            FileOpen(ffreeNo, CeWorkFile, OpenMode.Binary)
            FileGet(ffreeNo, CeSFileRec, 1)
            FileClose(ffreeNo)
            Return True
        Catch ex As Exception
            MsgBox("ファイルの読み込み中に異常が発生しました。" & vbCrLf & vbCrLf & ex.ToString,
                   MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "徒然Ceremony.NX")
            Return False
        Finally
            ' The work file is removed on both success and failure, so the next read or write
            ' starts without it.
            IO.File.Delete(CeWorkFile)
        End Try
    End Function


    '**************************************************************************
    ' 画面の入力内容をレコードにＭＯＶＥ
    '**************************************************************************
    Public Sub CeSDataSMoveSub()

        CeSFileRec.CeSFlag = "0"
        CeSFileRec.CeSYMD = frmSendInput.DateTimePicker1.Text
        CeSFileRec.CeSAite = frmSendInput.ComboBox1.Text
        CeSFileRec.CeSRiyu = frmSendInput.ComboBox2.Text
        ' Thousands separators are stripped and the value is zero-padded to exactly 7 characters.
        ' "5,000" is stored as "0005000".
        CeSFileRec.CeSKin = Right("0000000" & Replace(frmSendInput.TextBox3.Text, ",", ""), 7)
        CeSFileRec.CeSMono = frmSendInput.ComboBox3.Text
        CeSFileRec.CeSKaesi = frmSendInput.ComboBox4.Text
        CeSFileRec.CeSBiko = frmSendInput.TextBox6.Text
        CeSFileRec.CeSFiller = Space(Len(CeSFileRec.CeSFiller))

    End Sub

    ' *****************************************************************************
    ' *    ｴﾝｸﾘﾌﾟﾄ処理と編集処理
    '****************************************************************************
    Public Sub CeSenCryptSub(ByRef fileBuf() As Byte)
        Dim tempFileNo As Integer
        Dim loopX As Integer

        tempFileNo = FreeFile() 'ワークファイルのFile_No
        FileOpen(tempFileNo, CeWorkFile, OpenMode.Binary, OpenAccess.Default)
        FilePut(tempFileNo, CeSFileRec, 1)
        FileGet(tempFileNo, fileBuf, 1)
        FileClose(tempFileNo)
        System.IO.File.Delete(CeWorkFile) 'ワークファイルの消去

        ' Every byte is inverted, and the loop bound is the record length, which matches the size
        ' the callers ReDim fileBuf to.
        For loopX = 0 To Len(CeSFileRec) - 1
            fileBuf(loopX) = fileBuf(loopX) Xor &HFF
        Next
    End Sub

    '****************************************************************************
    ' 一年分の差し上げ物（削除済を除く）を語で絞り込み（AND）、一覧に表示する
    '****************************************************************************
    ''' <summary>
    ''' Fills the grid of frmSendInput or frmSendList (columns 日付, 相手先, 理由, 金額, 品物, 写真,
    ''' お返し, 備考; the photo cell's Tag holds the record number), sorted by date, and returns the
    ''' number of rows.
    ''' </summary>
    Public Function CeSGridLoadFunction(ByVal DGView As DataGridView, ByVal YYYY As String, ByVal keyword As String) As Integer
        Dim j As Integer = 0
        Dim fName As String = ceremonyFolder & "\CeS" & YYYY & ".dat"

        DGView.RowCount = 0
        If File.Exists(fName) Then
            Using fs As New FileStream(fName, FileMode.Open, FileAccess.Read)
            While fs.Position < fs.Length
                ' The start position is captured before the read advances the stream, because it
                ' gives the record's number.
                Dim spos As Integer = fs.Position
                If CeSReadFunction(fs) Then
                    ' 理由・相手先・品物・お返し・備考をタブでつないで検索する
                    Dim sText As String = Trim(CeSFileRec.CeSRiyu) & vbTab & Trim(CeSFileRec.CeSAite) & vbTab & Trim(CeSFileRec.CeSMono) &
                                          vbTab & Trim(CeSFileRec.CeSKaesi) & vbTab & Trim(CeSFileRec.CeSBiko)
                    ' Flag "1" marks a record deleted by CeSDeleteSub, and such records are
                    ' skipped. searchEngine is given the tab-joined text and "AND" mode.
                    If CeSFileRec.CeSFlag = "0" AndAlso searchEngine(keyword, sText, "AND") Then
                        j = j + 1
                        DGView.RowCount = j
                        DGView.Item(0, j - 1).Value = Trim(CeSFileRec.CeSYMD)
                        DGView.Item(1, j - 1).Value = Trim(CeSFileRec.CeSAite).Replace(vbNullChar, "")
                        DGView.Item(2, j - 1).Value = Trim(CeSFileRec.CeSRiyu).Replace(vbNullChar, "")
                        ' The amount is converted from its zero-padded 7-character form and shown
                        ' with separators. "0012000" displays as "12,000", and under the "#,#"
                        ' format a zero amount shows as an empty cell.
                        DGView.Item(3, j - 1).Value = CInt(CeSFileRec.CeSKin).ToString("#,#")
                        DGView.Item(4, j - 1).Value = Trim(CeSFileRec.CeSMono).Replace(vbNullChar, "")
                        DGView.Item(6, j - 1).Value = Trim(CeSFileRec.CeSKaesi).Replace(vbNullChar, "")
                        DGView.Item(7, j - 1).Value = Trim(CeSFileRec.CeSBiko).Replace(vbNullChar, "")
                        'サムネール用画像ファイル名（Tag はファイル内のレコード番号）
                        Dim i As Integer = Int(spos / Len(CeSFileRec)) + 1
                        DGView.Item(5, j - 1).Value = PhotoThumbsDispFunction(CeSPhotoFilePath(YYYY, i))
                        DGView.Item(5, j - 1).Tag = i
                    End If
                End If
            End While
            End Using
        End If

        ' Rows are added in file order, so sorting by the first column puts them in ascending
        ' order of that column's text.
        DGView.Sort(DGView.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        DGView.ClearSelection()
        Return j
    End Function
End Module
