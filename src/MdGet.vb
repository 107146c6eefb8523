' Stores request records as fixed-width records in one binary file named by CeRFileName, with an
' optional JPEG per record in a folder named after that file. Each write copies the frmGetInput
' fields into the shared CeRFileRec through CeRDataSMoveSub. CeRenCryptSub then serializes it and
' inverts its bytes into fileBuf, and the bytes are either appended or put over the slot given by
' the grid row's column-4 Tag. Deletion does not remove bytes; it rewrites the slot with flag "1".
' CeRReadFunction undoes the inversion to load one record from an open stream, and 1-based record
' numbers also name the photo files.
Option Explicit On

Imports System.IO
Imports Microsoft.VisualBasic.FileIO.FileSystem

Module MdGet
    Public CeRFileRec As ceremonyRcvRecTemplate '依頼記録Ｒec項目定義
    Public CeRFileName As String '依頼記録ファイル名
    Public CeRphotoFolder As String  '写真フォルダパス
    Public CeRNewRecNo As Integer '記録追加後のレコード位置（写真登録に使用）
    Public dYYYY As String
    Public dMM As String
    Public dDD As String
    Public dNAME As String
    ''' <summary>
    ''' The field widths add up to 438 characters, and FilePut writes each field at its declared
    ''' width. Every record therefore has the same length Len(CeRFileRec), which the slot arithmetic
    ''' in the update and delete routines depends on.
    ''' </summary>
    Public Structure ceremonyRcvRecTemplate
        <VBFixedString(1)> Public CeRFlag As String 'フラグ（削除済かを判別）
        <VBFixedString(10)> Public CeRYMD As String '(日付)
        <VBFixedString(40)> Public CeRAite As String '(相手名）
        <VBFixedString(7)> Public CeRKin As String '（金額）
        <VBFixedString(40)> Public CeRMono As String '（品物）
        <VBFixedString(40)> Public CeRKaesi As String '（返し）
        <VBFixedString(200)> Public CeRBiko As String '（備考）
        <VBFixedString(100)> Public CeRFiller As String '（フィラー）
    End Structure
    Public Function CeRPhotoFilePath(recPos As Integer, CeRfName As String) As String
        ' As a side effect this sets the shared CeRphotoFolder, which callers pass to
        ' PhotoWriteSub, so it must run before that call. For a record file named X.dat and recPos
        ' 5 it returns ceremonyFolder\X\5.jpg.
        CeRphotoFolder = ceremonyFolder & "\" & System.IO.Path.GetFileNameWithoutExtension(CeRfName)
        Return CeRphotoFolder & "\" & recPos & ".jpg"
    End Function

    ' FILE NAME 分解
    Public Sub fNameSeparateSub(fName As String)
        ' Mid is 1-based. Characters 4–7 give the year, 8–9 the month and 10–11 the day, and
        ' everything from character 12 onward is the name.
        dYYYY = Mid(fName, 4, 4) '年
        dMM = Mid(fName, 8, 2) '月
        dDD = Mid(fName, 10, 2) '日
        dNAME = Mid(fName, 12) '名前
    End Sub
    '******************************************************************************
    '　依頼記録ファイル　OPEN処理
    '******************************************************************************
    Public Function CeRFileOpen() As Integer
        Dim fileNo As Integer

        fileNo = FreeFile() '空いているファイル番号取得
        If Not (Directory.Exists(ceremonyFolder)) Then Directory.CreateDirectory(ceremonyFolder) 'フォルダを作成
        ' The file is created if absent and opened read/write in Binary mode, and the caller owns
        ' the returned file number and must FileClose it.
        FileOpen(fileNo, CeRFileName, OpenMode.Binary, OpenAccess.ReadWrite)
        Return fileNo
    End Function

    '******************************************************************************
    '　依頼記録書き込み処理
    '******************************************************************************
    Public Sub CeRWriteSub()
        Dim fileNo As Integer
        Dim recCnt As Integer

        ' fileBuf must already be one record long, because CeRenCryptSub reads exactly that many
        ' bytes into it.
        ReDim fileBuf(Len(CeRFileRec) - 1)
        fileNo = CeRFileOpen() '依頼記録Open

        '書き込みデータ（レコード)を画面から作成する
        CeRDataSMoveSub()

        '暗号化処理
        CeRenCryptSub(fileBuf)

        'ファイルＩＯ
        Seek(fileNo, LOF(fileNo) + 1)
        ' Seek to LOF + 1 puts the write just past the last byte, so the record is appended.
        FilePut(fileNo, fileBuf)

        recCnt = LOF(fileNo)
        FileClose(fileNo)

        ' After the append the file length is an exact multiple of the record length. With record
        ' length L and three records on disk LOF is 3L, so the new record is number 3, the same
        ' 1-based numbering the grid Tag uses.
        CeRNewRecNo = recCnt / Len(CeRFileRec) '新規追加レコードNoをセット
        'Picturebox.image あれば写真処理
        If Not (frmGetInput.PictureBox2.Image Is Nothing) Then
            Dim photoFile As String
            photoFile = CeRPhotoFilePath(CeRNewRecNo, CeRFileName)
            PhotoWriteSub(frmGetInput.PictureBox1.Image, CeRphotoFolder, photoFile)
        End If
    End Sub
    '********************************************************************************
    '　依頼記録　更新処理   　更新ボタン押下処理
    '*********************************************************************************
    Public Sub CeRUpdateSub()
        Dim fileNo As Integer

        ReDim fileBuf(Len(CeRFileRec) - 1)

        fileNo = CeRFileOpen()
        CeRDataSMoveSub()
        CeRenCryptSub(fileBuf)
        ' The Tag holds the 1-based record number, so record 3 with length L starts at byte 2L +
        ' 1, and the old bytes there are overwritten in place.
        FilePut(fileNo, fileBuf, (CInt(frmGetInput.DataGridView1(4, rowSave).Tag) - 1) * Len(CeRFileRec) + 1)
        FileClose(fileNo)

        '写真入れ替え処理
        Dim photoFile As String
        ' Any existing photo is removed first, and a new one is written only when PictureBox2
        ' holds an image. The record therefore ends up with either the new photo or none.
        photoFile = CeRPhotoFilePath(CInt(frmGetInput.DataGridView1(4, rowSave).Tag), CeRFileName)
        If System.IO.File.Exists(photoFile) Then
            System.IO.File.Delete(photoFile)
        End If
        If Not (frmGetInput.PictureBox2.Image Is Nothing) Then
            PhotoWriteSub(frmGetInput.PictureBox1.Image, CeRphotoFolder, photoFile)
        End If
    End Sub
    '********************************************************************************
    '　依頼記録　削除処理   　削除ボタン押下処理
    '*********************************************************************************
    Public Sub CeRDeleteSub()
        Dim fileNo As Integer

        ReDim fileBuf(Len(CeRFileRec) - 1)

        fileNo = CeRFileOpen()
        CeRDataSMoveSub()
        ' The flag must be set after CeRDataSMoveSub, which always resets it to "0", and before
        ' the record is serialized.
        CeRFileRec.CeRFlag = "1"
        CeRenCryptSub(fileBuf)
        FilePut(fileNo, fileBuf, (CInt(frmGetInput.DataGridView1(4, rowSave).Tag) - 1) * Len(CeRFileRec) + 1)
        FileClose(fileNo)

        '写真処理　フォルダーの写真名をSEARCH
        Dim photoFile As String
        photoFile = CeRPhotoFilePath(CInt(frmGetInput.DataGridView1(4, rowSave).Tag), CeRFileName)
        If System.IO.File.Exists(photoFile) Then System.IO.File.Delete(photoFile)
    End Sub
    '****************************************************************************
    ' 依頼記録ファイル（レコード単位) DISK 読み込み
    '****************************************************************************
    Public Function CeRReadFunction(ByRef CeRfStream As FileStream) As Boolean
        Dim ffreeNo As Integer
        Try
            ReDim fileBuf(Len(CeRFileRec) - 1)
            Dim ln As Long

            CeRfStream.Read(fileBuf, 0, fileBuf.Length)
            '暗号化解除
            For ln = 0 To fileBuf.Length - 1
                ' XOR with &HFF flips every bit and is its own inverse, so this restores the bytes
                ' CeRenCryptSub inverted.
                fileBuf(ln) = fileBuf(ln) Xor &HFF
            Next
            ' The bytes go through a work file so that FileGet can rebuild the fixed-width string
            ' fields exactly as FilePut laid them out.
            System.IO.File.WriteAllBytes(CeWorkFile, fileBuf)
            ffreeNo = FreeFile()
            FileOpen(ffreeNo, CeWorkFile, OpenMode.Binary)
            FileGet(ffreeNo, CeRFileRec, 1)
            FileClose(ffreeNo)
            Return True
        Catch ex As Exception
            MsgBox("ファイルの読み込み中に異常が発生しました。" & vbCrLf & vbCrLf & ex.ToString,
                   MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "徒然Ceremony.NX")
            Return False
        Finally
            ' The work file is deleted whether the read succeeded or showed the error message.
            IO.File.Delete(CeWorkFile)
        End Try
    End Function
    '**************************************************************************
    ' BINARY Sub（画面の入力内容をレコードにMOVE処理)
    '**************************************************************************
    Public Sub CeRDataSMoveSub()

        CeRFileRec.CeRFlag = "0"
        CeRFileRec.CeRYMD = frmGetInput.DateTimePicker1.Text '日付
        CeRFileRec.CeRAite = frmGetInput.ComboBox1.Text '相手名
        ' Commas are stripped and the value is left-padded with zeros, keeping the rightmost 7
        ' characters. "12,000" becomes "0012000", while "12,345,678" keeps only "2345678".
        CeRFileRec.CeRKin = Right("0000000" & Replace(frmGetInput.TextBox3.Text, ",", ""), 7) '金額
        CeRFileRec.CeRMono = frmGetInput.ComboBox2.Text  '品物
        CeRFileRec.CeRKaesi = frmGetInput.ComboBox3.Text   '返し
        CeRFileRec.CeRBiko = frmGetInput.TextBox6.Text  '備考
        CeRFileRec.CeRFiller = Space(Len(CeRFileRec.CeRFiller))  'Filler
    End Sub

    ' *****************************************************************************
    ' *    ｴﾝｸﾘﾌﾟﾄ処理と編集処理
    '****************************************************************************
    Public Sub CeRenCryptSub(ByRef fileBuf() As Byte)
        Dim tempFileNo As Integer
        Dim loopX As Integer

        tempFileNo = FreeFile() 'ワークファイルのFile_No
        FileOpen(tempFileNo, CeWorkFile, OpenMode.Binary, OpenAccess.Default)
        ' The record is serialized through a work file so that fileBuf receives its exact on-disk
        ' byte layout before inversion.
        FilePut(tempFileNo, CeRFileRec, 1)
        FileGet(tempFileNo, fileBuf, 1)
        FileClose(tempFileNo)
        System.IO.File.Delete(CeWorkFile) 'ワークファイルの消去

        For loopX = 0 To Len(CeRFileRec) - 1
            fileBuf(loopX) = fileBuf(loopX) Xor &HFF
        Next
    End Sub
End Module
