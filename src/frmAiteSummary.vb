' Tallies gifts exchanged with each counterpart by reading every file in ceremonyFolder whose name
' starts with "CeS" or "CeR" and keeping records whose flag is "0"; when the range option is
' selected, only records within the year range in the two combo boxes count. summarySub makes two
' passes over the folder, CeS records adding to the given count and amount and CeR records to the
' received ones, through five parallel arrays indexed by counterpart name, so a counterpart met in
' either pass gets one row. The totals fill a seven-column grid sorted by name, and only then is
' CsvBtn enabled, which exports the grid as a Shift_JIS CSV and opens it with the associated
' application.
Option Strict On
Option Explicit On
Imports System.IO

Friend Class frmAiteSummary
    Dim LoadSw As Boolean
    '
    Private Sub frmAiteSummary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        '
        'ロード中
        LoadSw = False
        '
        Me.BackColor = BaseMiddleColor2
        Me.ControlBox = False
        Me.WindowState = FormWindowState.Maximized
        ' Stays disabled until summarySub has put at least one row in the grid, so an empty grid
        ' is never exported.
        CsvBtn.Enabled = False
        '
        DataGridViewInitSub(DataGridView1, -1) '初期化

        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        ' Lists years newest first, from the current year down to startYYYY; if startYYYY is later
        ' than this year, both lists stay empty.
        For i = Today.Year To startYYYY Step -1
            ComboBox1.Items.Add(i)
            ComboBox2.Items.Add(i)
        Next
        '
        RadioButton1.Checked = True
        ' Defaults span the whole list, from startYYYY to the current year; setting Text raises
        ' TextChanged, which also sets each combo's tooltip.
        ComboBox1.Text = CStr(startYYYY)
        ComboBox2.Text = CStr(Today.Year)
        '
        ToolTipTextSub()
        '
    End Sub
    '
    Private Sub frmAiteSummary_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        GroupBox1.Visible = True
        DataGridView1.Visible = True
    End Sub
    '
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        ' Clearing on every change keeps the grid from ever showing a selected row.
        DataGridView1.ClearSelection()
    End Sub
    '
    Private Sub RadioButton1_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        ' The year combos are editable only when RadioButton2 (the range option) is checked; one
        ' handler serves both buttons, so either change refreshes the state.
        ComboBox1.Enabled = RadioButton2.Checked
        ComboBox2.Enabled = ComboBox1.Enabled
    End Sub
    '
    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged
        If ComboBox1.Text <> "" Then
            ' A year such as 2020 becomes "2020/01/01", and the tooltip shows WarekiEditFunction's
            ' text for that date; the empty-text guard keeps CDate from being given just "/01/01".
            ToolTip1.SetToolTip(ComboBox1, WarekiEditFunction("年", CDate(ComboBox1.Text & "/01/01")))
        End If
    End Sub
    '
    Private Sub ComboBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        If ComboBox2.Text <> "" Then
            ToolTip1.SetToolTip(ComboBox2, WarekiEditFunction("年", CDate(ComboBox2.Text & "/01/01")))
        End If
    End Sub
    '
    Private Sub summaryBtn_Click(sender As Object, e As EventArgs) Handles summaryBtn.Click
        '
        summarySub()
    End Sub
    '
    Private Sub summarySub()
        ' The five arrays are parallel: index k holds one counterpart's name, given count, given
        ' amount, received count and received amount.
        Dim TempAiteArry() As String = Nothing
        Dim TempAiteSentCnt() As Integer = Nothing
        Dim TempAiteSentKin() As Integer = Nothing
        Dim TempAiteGetCnt() As Integer = Nothing
        Dim TempAiteGetKin() As Integer = Nothing
        ' Index of the last used slot; -1 means no counterpart has been found yet.
        Dim TempAiteIx As Integer
        Dim YYYY As String
        Dim RecCnt As Integer
        '
        Cursor = Cursors.WaitCursor
        ' The grid and CSV button are reset first, so a run that finds nothing leaves an empty,
        ' disabled grid.
        DataGridView1.Rows.Clear()
        DataGridView1.Enabled = False
        CsvBtn.Enabled = False
        '
        TempAiteIx = -1
        If Directory.Exists(ceremonyFolder) = True Then
            For Each FName As String In Directory.GetFiles(ceremonyFolder)
                If Strings.Left(Path.GetFileName(FName), 3) = "CeS" Then
                    ' CeSファイルの読込み
                    YYYY = Mid(Path.GetFileName(FName), 4, 4)
                    ' The year of a CeS file comes from characters 4 to 7 of its name (e.g.
                    ' "CeS2023..." gives "2023") and filters the whole file.
                    If CeSsearchOK1(YYYY) = True Then
                        Using Stm As New FileStream(FName, FileMode.Open, FileAccess.Read)
                        ' Each call to CeSReadFunction reads one record from the stream, then read
                        ' through CeSFileRec; reading stops once the position reaches the file
                        ' length.
                        While Stm.Position < Stm.Length
                            If CeSReadFunction(Stm) = True Then
                                If CeSFileRec.CeSFlag = "0" Then
                                    If TempAiteArry Is Nothing = True Then
                                        RecCnt = -1
                                    Else
                                        ' Array.IndexOf does an exact, case-sensitive match on the
                                        ' trimmed name, so names differing only in inner spacing
                                        ' or case get separate rows.
                                        RecCnt = Array.IndexOf(TempAiteArry, Trim(CeSFileRec.CeSAite))
                                    End If
                                    If RecCnt = -1 Then
                                        TempAiteIx = TempAiteIx + 1
                                        ' All five arrays grow together so their indices stay
                                        ' aligned.
                                        ReDim Preserve TempAiteArry(TempAiteIx)
                                        ReDim Preserve TempAiteSentCnt(TempAiteIx)
                                        ReDim Preserve TempAiteSentKin(TempAiteIx)
                                        ReDim Preserve TempAiteGetCnt(TempAiteIx)
                                        ReDim Preserve TempAiteGetKin(TempAiteIx)
                                        TempAiteArry(TempAiteIx) = Trim(CeSFileRec.CeSAite)
                                        TempAiteSentCnt(TempAiteIx) = 1
                                        ' A new counterpart from a CeS record starts with one
                                        ' given item and zero received.
                                        TempAiteSentKin(TempAiteIx) = CInt(Trim(CeSFileRec.CeSKin))
                                        TempAiteGetCnt(TempAiteIx) = 0
                                        TempAiteGetKin(TempAiteIx) = 0
                                    Else
                                        TempAiteSentCnt(RecCnt) = TempAiteSentCnt(RecCnt) + 1
                                        TempAiteSentKin(RecCnt) = TempAiteSentKin(RecCnt) + CInt(CeSFileRec.CeSKin)
                                    End If
                                End If
                            End If
                        End While
                        End Using
                    End If
                End If
            Next
        End If
        '
        If Directory.Exists(ceremonyFolder) = True Then
            For Each FName As String In Directory.GetFiles(ceremonyFolder)
                If Strings.Left(Path.GetFileName(FName), 3) = "CeR" Then
                    ' CeRファイルの読込み
                    Using Stm As New FileStream(FName, FileMode.Open, FileAccess.Read)
                    While Stm.Position < Stm.Length
                        If CeRReadFunction(Stm) = True Then
                            If CeRFileRec.CeRFlag = "0" Then
                                ' Unlike CeS files, a CeR record is filtered by its own year, the
                                ' first four characters of CeRYMD.
                                YYYY = Strings.Left(CeRFileRec.CeRYMD, 4)
                                If CeRsearchOK2(YYYY) = True Then
                                    If TempAiteArry Is Nothing = True Then
                                        RecCnt = -1
                                    Else
                                        RecCnt = Array.IndexOf(TempAiteArry, Trim(CeRFileRec.CeRAite))
                                    End If
                                    If RecCnt = -1 Then
                                        TempAiteIx = TempAiteIx + 1
                                        ReDim Preserve TempAiteArry(TempAiteIx)
                                        ReDim Preserve TempAiteSentCnt(TempAiteIx)
                                        ReDim Preserve TempAiteSentKin(TempAiteIx)
                                        ReDim Preserve TempAiteGetCnt(TempAiteIx)
                                        ReDim Preserve TempAiteGetKin(TempAiteIx)
                                        TempAiteArry(TempAiteIx) = Trim(CeRFileRec.CeRAite)
                                        TempAiteSentCnt(TempAiteIx) = 0
                                        TempAiteSentKin(TempAiteIx) = 0
                                        ' A counterpart met only in CeR files gets a row with zero
                                        ' given.
                                        TempAiteGetCnt(TempAiteIx) = 1
                                        TempAiteGetKin(TempAiteIx) = CInt(Trim(CeRFileRec.CeRKin))
                                    Else
                                        TempAiteGetCnt(RecCnt) = TempAiteGetCnt(RecCnt) + 1
                                        TempAiteGetKin(RecCnt) = TempAiteGetKin(RecCnt) + CInt(Trim(CeRFileRec.CeRKin))
                                    End If
                                End If
                            End If
                        End If
                    End While
                    End Using
                End If
            Next
        End If
        '
        If TempAiteIx >= 0 Then
            DataGridView1.RowCount = TempAiteIx + 1
            For RecCnt = 0 To TempAiteIx
                DataGridView1.Item(0, RecCnt).Value = TempAiteArry(RecCnt)
                ' With the "#,#" format a zero count prints as an empty cell, and 1234 prints as
                ' "1,234".
                DataGridView1.Item(1, RecCnt).Value = TempAiteSentCnt(RecCnt).ToString("#,#")
                DataGridView1.Item(2, RecCnt).Value = TempAiteGetCnt(RecCnt).ToString("#,#")
                DataGridView1.Item(3, RecCnt).Value = (TempAiteSentCnt(RecCnt) + TempAiteGetCnt(RecCnt)).ToString("#,#")
                ' "\\#,#" escapes a backslash, so 50000 shows as "\50,000"; a zero amount is left
                ' blank explicitly.
                DataGridView1.Item(4, RecCnt).Value = IIf(TempAiteSentKin(RecCnt) = 0, "", TempAiteSentKin(RecCnt).ToString("\\#,#"))
                DataGridView1.Item(5, RecCnt).Value = IIf(TempAiteGetKin(RecCnt) = 0, "", TempAiteGetKin(RecCnt).ToString("\\#,#"))
                ' Given minus received; for example, 30000 given and 50000 received gives -20000,
                ' shown as "-\20,000".
                Dim TempInt As Integer = TempAiteSentKin(RecCnt) - TempAiteGetKin(RecCnt)
                DataGridView1.Item(6, RecCnt).Value = IIf(TempInt = 0, "", TempInt.ToString("\\#,#"))
            Next
            '
            DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            CsvBtn.Enabled = True
            DataGridView1.Enabled = True
        End If
        '
        Cursor = Cursors.Default
    End Sub
    '
    Private Function CeSsearchOK1(ByRef YYYY As String) As Boolean
        ' Years are compared as strings, which orders correctly for four-digit years ("2019" <
        ' "2020"); with RadioButton1 checked, every year passes.
        If RadioButton2.Checked = True Then
            If YYYY < ComboBox1.Text Then Return False
            If YYYY > ComboBox2.Text Then Return False
        End If
        '
        Return True
    End Function
    '
    Private Function CeRsearchOK2(ByRef YYYY As String) As Boolean
        ' Same range test as CeSsearchOK1, applied to each CeR record's year.
        If RadioButton2.Checked = True Then
            If YYYY < ComboBox1.Text Then Return False
            If YYYY > ComboBox2.Text Then Return False
        End If
        '
        Return True
    End Function

    Private Sub CsvBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CsvBtn.Click
        Dim FName As String
        Dim txt As String
        Dim RecCnt As Integer
        '
        If MsgBox("このウィンドウの内容を 拡張子「csv」に関連付いたエディタ に出力します。実行しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "徒然Ceremony.NX") = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Appending ".csv" to the name from GetTempFileName gives a new path with an extension
        ' that the associated application recognizes.
        FName = System.IO.Path.GetTempFileName & ".csv"
        '
        'ファイルを書き込むためにオープンする
        Dim Sw As New System.IO.StreamWriter(FName, False, System.Text.Encoding.GetEncoding("Shift_Jis"))
        '内容を書き込む
        Sw.WriteLine("""相手先"",""差し上げ物"",""いただき物"",""合計回数"",""差し上げ物"",""いただき物"",""差し引き金額""")
        ' Each cell's displayed text is written, so counts and amounts keep their commas and
        ' backslash prefix; only the seventh column passes True to convFunction.
        For RecCnt = 0 To DataGridView1.RowCount - 1
            txt = ""
            txt = txt & convFunction(CStr(DataGridView1.Item(0, RecCnt).Value), False)
            txt = txt & convFunction(CStr(DataGridView1.Item(1, RecCnt).Value), False)
            txt = txt & convFunction(CStr(DataGridView1.Item(2, RecCnt).Value), False)
            txt = txt & convFunction(CStr(DataGridView1.Item(3, RecCnt).Value), False)
            txt = txt & convFunction(CStr(DataGridView1.Item(4, RecCnt).Value), False)
            txt = txt & convFunction(CStr(DataGridView1.Item(5, RecCnt).Value), False)
            txt = txt & convFunction(CStr(DataGridView1.Item(6, RecCnt).Value), True)
            Sw.WriteLine(txt)
        Next
        '閉じる
        Sw.Close()
        '
        '関連付けられたアプリケーションを起動
        System.Diagnostics.Process.Start(FName)
    End Sub
    '
    Private Sub ToolTipTextSub()
        ToolTip1.SetToolTip(RadioButton1, "集計対象の範囲を指定します")
        ' Both radio buttons share one tooltip text.
        ToolTip1.SetToolTip(RadioButton2, ToolTip1.GetToolTip(RadioButton1))
        ToolTip1.SetToolTip(Label1, "集計範囲の先頭年度を指定します")
        ToolTip1.SetToolTip(Label2, "集計範囲を最終年度を指定します")
        ToolTip1.SetToolTip(summaryBtn, "集計を行います")
        ToolTip1.SetToolTip(CsvBtn, "拡張子「csv」に関連付いたエディタに集計結果を出力します")
    End Sub
    '


End Class
