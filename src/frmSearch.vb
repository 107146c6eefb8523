' Searches the ceremony record files in ceremonyFolder and lists the matching records in
' DataGridView1. Files named with the prefix "CeS" hold gifts that were sent, and files named with
' "CeR" hold gifts that were received. Records are filtered by an optional year range and by the
' keyword text in ComboBox3. Load fills the year lists and the autocomplete data. searchBtn runs
' searchSub, clicking a row opens frmPopup, and csvBtn exports the grid. Clicking and exporting
' both rely on what searchSub stores in the cells: an empty column 0 marks a sent row, column 0's
' Tag holds a received row's file name, and column 6's Tag holds the record position.
Option Explicit On

#Disable Warning BC42105, BC42106 ' 関数 から値が返されないことがあります。
Friend Class frmSearch
    ''' <summary>
    ''' Set to False in Load and to True only once Shown has run.
    ''' </summary>
    Dim LoadSw As Boolean

    Private Sub frmSearch_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim YYYY As Integer
        Dim i As Integer

        LoadSw = False

        BackColor = Module1.BaseMiddleColor2

        ControlBox = False ' コントロールボックスの非表示
        WindowState = FormWindowState.Maximized ' ウィンドウ最大化

        Module1.DataGridViewInitSub(DataGridView1, 6)

        csvBtn.Enabled = False
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()

        YYYY = Today.Year
        ' Adds years from the current year down to startYYYY, newest first, to both range lists.
        ' If startYYYY were later than the current year, the loop would add nothing.
        For i = YYYY To startYYYY Step -1
            ComboBox1.Items.Add(i)
            ComboBox2.Items.Add(i)
        Next

        RadioButton1.Checked = True
        RadioButton3.Checked = True
        ' The default range runs from the oldest listed year to the newest, so switching to range
        ' mode first covers every listed year.
        ComboBox1.Text = CStr(startYYYY)
        ComboBox2.Text = CStr(Today.Year)
        ComboBox3.Text = ""
        ComboBox3.Sorted = True

        ' Uses the same "Search" key that FormClosing passes to CeAcDataSaveSub, so the keyword
        ' history is loaded here and saved on close.
        MdAutoComplete.CeAutoCompleteSetSub("Search")
        MdAutoComplete.CeAcReadySub("Search")

        ' ツールチップのテキストを設定
        toolTipSub()
    End Sub

    ''' <summary>
    ''' The group boxes and the grid are made visible only after the form is first displayed.
    ''' </summary>
    Private Sub frmSearch_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        GroupBox1.Visible = True
        GroupBox3.Visible = True
        GroupBox4.Visible = True
        DataGridView1.Visible = True
        LoadSw = True
    End Sub

    '+++++++++++++++++++++++++++++++++++++++++++++++++
    ' フォームを閉じようとするとき
    ' 
    ' 引数   ：なし
    ' 戻り値 ：なし
    '+++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub frmSearch_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' オートコンプリート用データを保存
        MdAutoComplete.CeAcDataSaveSub("Search")

    End Sub

    ''' <summary>
    ''' Refills the drop-down from CeSearchHt, the same table that searchBtn_Click adds each
    ''' searched text to.
    ''' </summary>
    Private Sub ComboBox3_DropDown(sender As Object, e As EventArgs) Handles ComboBox3.DropDown
        ComboBoxSetSub(ComboBox3, CeSearchHt)
    End Sub

    ''' <summary>
    ''' Points ComboBox3's autocomplete at CeSearchHt each time it gains focus, so texts added by
    ''' earlier searches are offered.
    ''' </summary>
    Private Sub ComboBox3_GotFocus(sender As Object, e As EventArgs) Handles ComboBox3.GotFocus
        MdAutoComplete.aCompleteSetSub(ComboBox3, Module1.CeSearchHt)
    End Sub

    ''' <summary>
    ''' One handler serves all five radio buttons. The year lists are usable only in range mode
    ''' (RadioButton2), which is also the only mode in which CeSsearchOK1 and CeRsearchOK2 apply the
    ''' year limits.
    ''' </summary>
    Private Sub RadioButton1_2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton5.CheckedChanged, RadioButton6.CheckedChanged, RadioButton7.CheckedChanged
        ComboBox1.Enabled = RadioButton2.Checked
        ComboBox2.Enabled = ComboBox1.Enabled
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox1.TextChanged
        If ComboBox1.Text <> "" Then
            ' Appends "/01/01" to turn the selected year into a date for the era-year tooltip. For
            ' example, "2015" becomes "2015/01/01". Text that CDate cannot parse would raise an
            ' exception here.
            ToolTip1.SetToolTip(ComboBox1, Module1.WarekiEditFunction("年", CDate(ComboBox1.Text + "/01/01")))
        End If
    End Sub

    Private Sub ComboBox2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox2.TextChanged
        If ComboBox2.Text <> "" Then
            ToolTip1.SetToolTip(ComboBox2, Module1.WarekiEditFunction("年", CDate(ComboBox2.Text + "/01/01")))
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the search runs first, then the grid takes focus and the cursor is restored,
    ''' and only then is the normalized search text added to the autocomplete source.
    ''' </summary>
    Private Sub searchBtn_Click(sender As Object, e As EventArgs) Handles searchBtn.Click
        Cursor = Cursors.WaitCursor

        ' 検索処理
        searchSub()

        DataGridView1.Focus()

        Cursor = Cursors.Default

        ' オートコンプリートアイテム(機能)を追加
        MdAutoComplete.CeAutoCompleteSourceAddSub(Module1.CeSearchHt, ComboBox3)
    End Sub


    ''' <summary>
    ''' Fills the grid in up to two passes, first sent records and then received records, depending
    ''' on RadioButton5/6/7. m counts rows across both passes and becomes the result count.
    ''' </summary>
    Private Sub searchSub()
        ' 全角スペースをスペースに置き換え
        ComboBox3.Text = Replace(ComboBox3.Text, "　", " ")

        ' Empties the grid so each search starts from zero rows.
        DataGridView1.RowCount = 0 ' クリア
        Dim f As Integer
        Dim m As Integer

        Dim YYYY As String '贈答年(西暦４桁)
        Dim pNumber As Integer '写真一枚目位置
        Dim pFileName As String '写真ファイル名(相対パス)

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        If RadioButton5.Checked OrElse RadioButton7.Checked Then
            ' 催事ファイルのあるフォルダを検索
            If System.IO.Directory.Exists(ceremonyFolder) Then
                ' The year filter is applied per file using the name's fourth to seventh
                ' characters, for example "CeS2015…" gives "2015". Files outside the range are
                ' never opened.
                For Each filename In System.IO.Directory.GetFiles(ceremonyFolder)

                    If Microsoft.VisualBasic.Left(System.IO.Path.GetFileName(filename), 3) = "CeS" Then
                        ' 贈答年YYYYは検索対象年度か？
                        YYYY = Microsoft.VisualBasic.Mid(System.IO.Path.GetFileName(filename), 4, 4)
                        If CeSsearchOK1(YYYY) Then
                            Using fs As New System.IO.FileStream(filename, System.IO.FileMode.Open, System.IO.FileAccess.Read)

                            ' Reads fixed-length records until the end of the stream. Each
                            ' record's starting byte offset is captured before reading so its
                            ' position can be computed later.
                            Do While fs.Position < fs.Length '催事記録ファイルの全レコードを処理する
                                pNumber = CInt(fs.Position)
                                If MdSend.CeSReadFunction(fs) = True Then '催事記録を１レコード読む
                                    ' Only records whose flag is "0" (not deleted) and whose text
                                    ' matches the keywords become rows.
                                    If (MdSend.CeSFileRec.CeSFlag = "0") AndAlso CeSsearchOK2() Then '削除済み以外（正常）の場合
                                        m += 1
                                        DataGridView1.RowCount = m
                                        ' An empty column 0 is how CellClick recognizes a sent
                                        ' record.
                                        DataGridView1(0, m - 1).Value = "" '催事
                                        DataGridView1(1, m - 1).Value = Trim(CeSFileRec.CeSRiyu).Replace(vbNullChar, "")
                                        DataGridView1(2, m - 1).Value = Trim(CeSFileRec.CeSYMD) '贈答日
                                        DataGridView1(3, m - 1).Value = Trim(CeSFileRec.CeSAite).Replace(vbNullChar, "")
                                        ' Trimmed amounts are formatted with "#,#", so 12000 shows
                                        ' as "12,000". A zero amount formats as an empty string.
                                        DataGridView1(4, m - 1).Value = CInt(Trim(CeSFileRec.CeSKin)).ToString("#,#")
                                        DataGridView1(5, m - 1).Value = Trim(CeSFileRec.CeSMono).Replace(vbNullChar, "")
                                        DataGridView1(7, m - 1).Value = Trim(CeSFileRec.CeSKaesi).Replace(vbNullChar, "")
                                        DataGridView1(8, m - 1).Value = Trim(CeSFileRec.CeSBiko).Replace(vbNullChar, "")
                                        ' Converts the byte offset into a one-based record number.
                                        ' Offset 0 gives 1, and the third record, at offset 2 ×
                                        ' the record length, gives 3.
                                        pNumber = Int(pNumber / Len(MdSend.CeSFileRec)) + 1 '写真ファイル１枚目の位置
                                        ' The photo path comes from the year of the gift date plus
                                        ' the record number. CellClick repeats this using the
                                        ' column 6 Tag, so that Tag must remain the record number.
                                        pFileName = MdSend.CeSPhotoFilePath(CStr(CDate(Trim(CeSFileRec.CeSYMD)).Year), pNumber)
                                        DataGridView1(6, m - 1).Value = PhotoThumbsDispFunction(pFileName)
                                        DataGridView1(6, m - 1).Tag = pNumber
                                    End If
                                End If
                            Loop
                            End Using
                        End If

                    End If

                Next filename
            End If

        End If

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        If RadioButton6.Checked OrElse RadioButton7.Checked Then
            If System.IO.Directory.Exists(ceremonyFolder) Then
                ' 催事ファイルのあるフォルダを検索
                For Each filename In System.IO.Directory.GetFiles(ceremonyFolder)
                    ' A received file's name encodes the ceremony. Characters 4–7 are the year,
                    ' 8–9 the month, 10–11 the day, and characters from 12 up to the last four are
                    ' the reason.
                    If Microsoft.VisualBasic.Left(System.IO.Path.GetFileName(filename), 3) = "CeR" Then
                        CeRFileName = System.IO.Path.GetFileName(filename)
                        ' いただいた人YYYY、月、日
                        YYYY = Microsoft.VisualBasic.Mid(System.IO.Path.GetFileName(filename), 4, 4)
                        Dim MM, DD As String

                        MM = Microsoft.VisualBasic.Mid(System.IO.Path.GetFileName(filename), 8, 2)
                        DD = Microsoft.VisualBasic.Mid(System.IO.Path.GetFileName(filename), 10, 2)

                        ' DataGridView用の催事名
                        Dim ceremonyName As String = CType(IIf(CDbl(DD) = 0, YYYY, YYYY + "/" + MM + "/" + DD), String)

                        ' 理由（催事名）
                        Dim riyuSave As String = Microsoft.VisualBasic.Mid(System.IO.Path.GetFileName(filename), 12, Microsoft.VisualBasic.Len(System.IO.Path.GetFileName(filename)) - 15)

                        ' いただいたレコードがあるときはフィル
                        Using fs1 As New System.IO.FileStream(filename, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                        Do While fs1.Position < fs1.Length ' いただいたレコードの全件を処理
                            Dim recTop As Integer = CInt(fs1.Position)
                            If MdGet.CeRReadFunction(fs1) = True Then '催事記録を１レコードファイルから読む
                                If MdGet.CeRFileRec.CeRFlag = "0" Then '削除済み以外（正常）の場合
                                    ' Unlike sent records, which are filtered by the file name
                                    ' year, received records are year-filtered by the first four
                                    ' characters of each record's own date.
                                    YYYY = Microsoft.VisualBasic.Left(CeRFileRec.CeRYMD, 4)
                                    If CeRsearchOK2(YYYY, riyuSave) Then '検索条件に一致した時はフィル
                                        m += 1
                                        DataGridView1.RowCount = m

                                        DataGridView1(0, m - 1).Value = ceremonyName ' 催事
                                        DataGridView1(1, m - 1).Value = riyuSave
                                        DataGridView1(2, m - 1).Value = Trim(CeRFileRec.CeRYMD) '贈答日
                                        DataGridView1(3, m - 1).Value = Trim(CeRFileRec.CeRAite).Replace(vbNullChar, "")
                                        DataGridView1(4, m - 1).Value = CInt(CeRFileRec.CeRKin).ToString("#,#")
                                        DataGridView1(5, m - 1).Value = Trim(CeRFileRec.CeRMono).Replace(vbNullChar, "")
                                        DataGridView1(7, m - 1).Value = Trim(CeRFileRec.CeRKaesi).Replace(vbNullChar, "")
                                        DataGridView1(8, m - 1).Value = Trim(CeRFileRec.CeRBiko).Replace(vbNullChar, "")
                                        ' The file name is kept in the Tag so CellClick can
                                        ' rebuild the photo path without parsing the grid text.
                                        DataGridView1(0, m - 1).Tag = CeRFileName

                                        ' Same offset-to-record-number conversion as for sent
                                        ' records, using the received record length.
                                        pNumber = Int(recTop / Len(CeRFileRec)) + 1 '写真ファイル１枚目の位置
                                        pFileName = CeRPhotoFilePath(pNumber, CeRFileName) '一枚目の写真ファイル名
                                        DataGridView1(6, m - 1).Value = PhotoThumbsDispFunction(pFileName) 'オブジェクトに写真を表示
                                        DataGridView1(6, m - 1).Tag = pNumber '写真の位置（N枚目）を保存

                                        ' Every cell of a received row gets this fore color, so
                                        ' received rows stay distinguishable from sent rows after
                                        ' sorting mixes them.
                                        For f = 0 To DataGridView1.ColumnCount - 1
                                            DataGridView1(f, m - 1).Style.ForeColor = System.Drawing.ColorTranslator.FromOle(&HAA5500)
                                        Next
                                    End If
                                End If
                            End If
                        Loop
                        End Using
                    End If
                Next filename
            End If
        End If

        ' 読み込んだ件数をステータスバーへ
        frmMDIForm.ssLabel1.Text = "検索結果：" & m & "件"

        ' 贈答日で昇順ソート
        DataGridView1.Sort(DataGridView1.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
        DataGridView1.ClearSelection()

        ' CSV export becomes available only after the first search has filled the grid.
        csvBtn.Enabled = True
        DataGridView1.Enabled = True
    End Sub

    '+++++++++++++++++++++++++++++++++++++++++++++++++
    ' 催事記録の検索可否を返す関数
    ' 
    ' 引数   ：String：催事が行われた年
    ' 戻り値 ：検索可否
    '+++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function CeSsearchOK1(ByRef YYYY As String) As Boolean

        ' 検索対象年度か？
        If RadioButton2.Checked Then
            If YYYY < ComboBox1.Text Then Return False
            If YYYY > ComboBox2.Text Then Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Joins reason, partner, item, return gift and note with tabs into a single text for
    ''' searchEngine. RadioButton3 selects AND matching, and anything else selects OR.
    ''' </summary>
    Private Function CeSsearchOK2() As Boolean
        '条件を満たす場合、true を返す
        Dim riyuSave As String = Trim(CeSFileRec.CeSRiyu)
        riyuSave &= vbTab & Trim(CeSFileRec.CeSAite) '相手先
        riyuSave &= vbTab & Trim(CeSFileRec.CeSMono) '品物
        riyuSave &= vbTab & Trim(CeSFileRec.CeSKaesi) 'お返し
        riyuSave &= vbTab & Trim(CeSFileRec.CeSBiko) '備考
        Return Module1.searchEngine(ComboBox3.Text, riyuSave, CStr(IIf(RadioButton3.Checked, "AND", "OR")))
    End Function


    '+++++++++++++++++++++++++++++++++++++++++++++++++
    ' いただいた品物の検索可否を返す関数
    ' 
    ' 引数   ：String：催事が行われた年
    ' 戻り値 ：検索可否
    '+++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function CeRsearchOK2(ByRef YYYY As String, ByRef riyuSave As String) As Boolean

        ' 検索対象年度か？
        If RadioButton2.Checked Then
            If YYYY < ComboBox1.Text Then Return False
            If YYYY > ComboBox2.Text Then Return False
        End If

        ' 検索対象のテキストをベタテキストとして作る
        Dim sText As String = Trim(riyuSave)
        sText &= vbTab & Trim(MdGet.CeRFileRec.CeRAite) '相手先
        sText &= vbTab & Trim(MdGet.CeRFileRec.CeRMono) '品物
        sText &= vbTab & Trim(MdGet.CeRFileRec.CeRKaesi) 'お返し
        sText &= vbTab & Trim(MdGet.CeRFileRec.CeRBiko) '備考

        ' 検索テキストを判定
        Return Module1.searchEngine(ComboBox3.Text, sText, CStr(IIf(RadioButton3.Checked, "AND", "OR")))
    End Function

    '+++++++++++++++++++++++++++++++++++++++++++++++++
    ' 検索リストのクリック処理：行をクリック⇒催事ポップアップを表示
    ' 
    ' 引数   ：sender, e
    ' 戻り値 ：なし
    '+++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' 列ヘッダーのクリック　または　催事名が空のときは処理には入らない
        With DataGridView1
            ' A row index of -1 is a header click. Rows with an empty reason column are ignored.
            If e.RowIndex = -1 OrElse .Item(1, e.RowIndex).Value = "" Then Exit Sub

            ' 催事ポップアップ（情報の表示のみ）
            Dim PopupForm As New frmPopup
            ' Kind code 1 for sent rows (empty column 0) and 2 for received rows.
            PopupForm.SRKubunLink = CInt(IIf(.Item(0, e.RowIndex).Value = "", 1, 2))
            PopupForm.SaijiBiLink = CStr(.Item(0, e.RowIndex).Value)
            PopupForm.RiyuLink = CStr(.Item(1, e.RowIndex).Value)
            PopupForm.HizukeLink = CStr(.Item(2, e.RowIndex).Value)
            PopupForm.AiteLink = CStr(.Item(3, e.RowIndex).Value)
            PopupForm.KingakuLink = CStr(.Item(4, e.RowIndex).Value)
            PopupForm.MonoLink = CStr(.Item(5, e.RowIndex).Value)
            PopupForm.KaesiLink = CStr(.Item(7, e.RowIndex).Value)
            PopupForm.BikoLink = CStr(.Item(8, e.RowIndex).Value)

            ' 写真ファイル名
            If .Item(0, e.RowIndex).Value = "" Then
                ' 送ったもの
                Dim YYYY As String = CStr(CDate(.Item(2, e.RowIndex).Value).Year)
                ' Rebuilds the sent photo path exactly as searchSub did: the year of the gift date
                ' plus the record number from the column 6 Tag.
                PopupForm.pFileNameLink = MdSend.CeSPhotoFilePath(YYYY, CInt(.Item(6, e.RowIndex).Tag))
            Else
                ' いただいたもの
                Dim CeRFileName As String = CStr(.Item(0, e.RowIndex).Tag)
                Dim pNumber As Integer = CInt(.Item(6, e.RowIndex).Tag)
                ' Received rows use the file name stored in column 0's Tag together with the
                ' record number.
                PopupForm.pFileNameLink = MdGet.CeRPhotoFilePath(pNumber, CeRFileName)
            End If

            ' モーダルを開く
            PopupForm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
            ' explicitly.
            PopupForm.Dispose()

            ' 選択状態を解除
            DataGridView1.ClearSelection()
        End With
    End Sub

    '+++++++++++++++++++++++++++++++++++++++++++++++++
    ' テキスト出力
    ' 
    ' 引数   ：sender, e
    ' 戻り値 ：なし
    '+++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub csvBtn_Click(sender As Object, e As EventArgs) Handles csvBtn.Click
        Dim rec As String '１行の編集用
        Dim recOrg As String

        ' CSV出力を選択
        Dim wkRet As MsgBoxResult
        ' Any answer other than No continues with the export.
        wkRet = MsgBox("このウィンドウの内容を 拡張子「csv」に関連付いたエディタ に出力します。実行しますか？",
                MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "徒然Ceremony.NX")
        If wkRet = MsgBoxResult.No Then Exit Sub

        '一時ファイル名を作成
        Dim tmpFileName As String = System.IO.Path.GetTempFileName() & ".csv"

        'ファイル書き込み用のStreamWriterを開く
        Dim objStrmWrit As System.IO.StreamWriter = New System.IO.StreamWriter(tmpFileName, False, System.Text.Encoding.GetEncoding("Shift_Jis"))

        ' 見出し書き込み
        objStrmWrit.WriteLine("""" + "催事日" + """," +
                              """" + "催事名（理由）" + """," +
                              """" + "贈答日" + """," +
                              """" + "相手先" + """," +
                              """" + "金額" + """," +
                              """" + "品物" + """," +
                              """" + "お返し" + """," +
                              """" + "備考" + """")

        '外部ファイルに書き込む
        With DataGridView1
            ' Fields are emitted in the header's order, skipping column 6. Only the last field
            ' passes True to convFunction.
            For m As Integer = 0 To .RowCount - 1
                rec = ""
                recOrg = CStr(.Item(0, m).Value)
                rec = rec & convFunction(recOrg, False) ' 催事日
                recOrg = CStr(.Item(1, m).Value)
                rec = rec & convFunction(recOrg, False) ' 催事名
                recOrg = CStr(.Item(2, m).Value)
                rec = rec & convFunction(recOrg, False) ' 贈答日
                recOrg = CStr(.Item(3, m).Value)
                rec = rec & convFunction(recOrg, False) ' 相手先
                recOrg = CStr(.Item(4, m).Value)
                rec = rec & convFunction(recOrg, False) ' 金額
                recOrg = CStr(.Item(5, m).Value)
                rec = rec & convFunction(recOrg, False) ' 品物
                recOrg = CStr(.Item(7, m).Value)
                rec = rec & convFunction(recOrg, False) ' お返し
                recOrg = CStr(.Item(8, m).Value)
                rec = rec & convFunction(recOrg, True) ' 備考

                objStrmWrit.WriteLine(rec)
            Next
        End With

        'StreamWriter を閉じる
        objStrmWrit.Close()

        'テキストファイルを起動する
        Process.Start(tmpFileName)
    End Sub

    '============== DataGridView1 関連 ==============

    Private Sub toolTipSub()
        ' Some radio buttons copy the tooltip of their paired button instead of repeating the
        ' text.
        ToolTip1.SetToolTip(DataGridView1, "ここに検索結果を表示します")
        ToolTip1.SetToolTip(RadioButton5, "検索対象の催事の種類を指定します")
        ToolTip1.SetToolTip(RadioButton6, ToolTip1.GetToolTip(RadioButton5))
        ToolTip1.SetToolTip(RadioButton7, ToolTip1.GetToolTip(RadioButton5))
        ToolTip1.SetToolTip(RadioButton1, "検索対象の範囲を指定します")
        ToolTip1.SetToolTip(RadioButton2, ToolTip1.GetToolTip(RadioButton1))
        ToolTip1.SetToolTip(Label1, "検索範囲の先頭年度を指定します")
        ToolTip1.SetToolTip(Label20, "検索範囲を最終年度を指定します")
        ToolTip1.SetToolTip(ComboBox3, "検索するテキストを指定します。スペースで区切って複数の文字列を指定できます")
        ToolTip1.SetToolTip(RadioButton3, "複数の検索テキストを指定した場合、その関係を指定します")
        ToolTip1.SetToolTip(RadioButton4, ToolTip1.GetToolTip(RadioButton3))
        ToolTip1.SetToolTip(searchBtn, "検索を開始します")
        ToolTip1.SetToolTip(Me.csvBtn, "拡張子「csv」に関連付いたエディタに検索結果を出力します")
    End Sub
End Class
