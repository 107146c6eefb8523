''' <summary>
''' Maximised browse screen for gifts given. The year list comes from the CeS????.dat files in
''' ceremonyFolder, newest first. Choosing a year or searching reloads the grid with the words in
''' TextBox1, after clearing the detail area. Clicking a row fills the read-only details and photo.
''' CSV export writes the grid to a temporary file and opens it.
''' </summary>
Friend Class frmSendList
    Private LoadSw As Boolean

    '---------------------------------------------------------------------------
    '　画面LOAD処理
    '---------------------------------------------------------------------------
    Private Sub frmSendList_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadSw = False
        Me.BackColor = BaseMiddleColor2
        Me.ControlBox = False
        Me.WindowState = FormWindowState.Maximized
        csvBtn.Enabled = False
        frmMDIForm.ssLabel1.Text = ""
        TextBox2.ReadOnly = True
        TextBox2.BackColor = BaseMiddleColor2
        TextBox2.BorderStyle = BorderStyle.None

        '   写真を表示するＰＩＣＢＯＸの初期値を保護
        imageTop = PictureBox1.Top
        imageLeft = PictureBox1.Left
        imageHeight = PictureBox1.Height
        imageWidth = PictureBox1.Width

        'オートコンプリートの設定と初期化
        CeAutoCompleteSetSub("SendList")
        CeAcReadySub("SendList")

        'メイン
        MeisaiClearSub()
        ' The grid is set up before YearListLoadSub, because selecting the newest year there fires
        ' SelectedIndexChanged and loads the grid during Load.
        DataGridViewInitSub(DataGridView1, 5)
        YearListLoadSub()
        'ツールチップ表示文言セット
        ToolTipTextSub()
    End Sub

    '---------------------------------------------------------------------------
    '　画面SHOWN処理
    '---------------------------------------------------------------------------
    Private Sub frmSendList_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        GroupBox1.Visible = True
        GroupBox2.Visible = True
        GroupBox3.Visible = True
        LoadSw = True
        TextBox1.Focus()
    End Sub

    'フォームクローズ時
    Private Sub frmSendList_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        'オートコンプリートの保存
        CeAcDataSaveSub("SendList")
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.GotFocus
        aCompleteSetSub(TextBox1, CeSendListHt)
    End Sub

    '---------------------------------------------------------------------------
    '　記録のある年の一覧（新しい年から）
    '---------------------------------------------------------------------------
    Private Sub YearListLoadSub()
        Dim yyyyList As New ArrayList
        If IO.Directory.Exists(ceremonyFolder) Then
            ' Characters 4 to 7 of the bare name are the year, so CeS2024.dat adds "2024". A
            ' missing folder leaves the list empty, no year is selected and the grid is not
            ' loaded.
            For Each fullPath As String In IO.Directory.GetFiles(ceremonyFolder, "CeS????.dat")
                yyyyList.Add(IO.Path.GetFileNameWithoutExtension(fullPath).Substring(3, 4))
            Next
        End If
        ' TreeViewCompare compares in reverse ordinal order, so "2024" sorts before "2023" and
        ' index 0 is the newest year.
        yyyyList.Sort(New TreeViewCompare())
        ComboBox1.Items.Clear()
        ComboBox1.Items.AddRange(yyyyList.ToArray())
        ' 最新の年を表示する
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        CeSsearchSub()
    End Sub

    '検索ボタン
    Private Sub searchBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles searchBtn.Click
        CeAutoCompleteSourceAddSub(CeSendListHt, TextBox1)
        CeSsearchSub()
    End Sub

    Private Sub CeSsearchSub()
        Cursor = Cursors.WaitCursor
        MeisaiClearSub()
        Dim recCount As Integer = CeSGridLoadFunction(DataGridView1, ComboBox1.Text, TextBox1.Text)
        ' Export is possible only when the load reported at least one record, and Load disables it
        ' at the start.
        csvBtn.Enabled = recCount > 0

        '読込件数
        frmMDIForm.ssLabel1.Text = "登録件数：" & recCount
        Cursor = Cursors.Default
    End Sub

    '---------------------------------------------------------------------------
    '　DataGridView1クリックイベント処理
    '---------------------------------------------------------------------------
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks and rows with an empty date cell are ignored, and the previous details
        ' stay shown.
        If e.RowIndex = -1 Then Exit Sub
        If DataGridView1(0, e.RowIndex).Value <> "" Then
            Label10.Text = DataGridView1(0, e.RowIndex).Value
            Label11.Text = DataGridView1(1, e.RowIndex).Value
            Label15.Text = DataGridView1(2, e.RowIndex).Value
            ' Commas are removed before CInt, so 12,500 shows as 12,500円. An empty cell stays
            ' blank instead of showing 円 alone.
            Label12.Text = If(DataGridView1(3, e.RowIndex).Value = "", "", CInt(Replace(DataGridView1(3, e.RowIndex).Value, ",", "")).ToString("#,#円"))
            Label13.Text = DataGridView1(4, e.RowIndex).Value
            Label14.Text = DataGridView1(6, e.RowIndex).Value
            TextBox2.Text = DataGridView1(7, e.RowIndex).Value
            TextBox2.Visible = True

            'PICTURE BOX 編集
            Dim imagePath As String = CeSPhotoFilePath(CDate(Label10.Text).ToString("yyyy"), DataGridView1(5, e.RowIndex).Tag)
            photoReadDispSub(imagePath, PictureBox1, imageWidth, imageHeight)
            ' Shadows are drawn only when a photo was loaded. Unlike the entry screen, this box
            ' shows no placeholder.
            PicShadowSetSub(PictureBox1.Image IsNot Nothing, PictureBox1, PictureBox3, PictureBox4, 3)
        End If
    End Sub

    '---------------------------------------------------------------------------
    '　明細領域初期化処理
    '---------------------------------------------------------------------------
    Private Sub MeisaiClearSub()
        Label10.Text = ""
        Label11.Text = ""
        Label12.Text = ""
        Label13.Text = ""
        Label14.Text = ""
        Label15.Text = ""
        TextBox2.Text = ""
        TextBox2.Visible = False
        PictureBox1.Image = Nothing
        PictureBox1.BorderStyle = BorderStyle.None
        PictureBox3.Visible = False
        PictureBox4.Visible = False
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The menu opens only over a loaded photo, so enlarging always has an image.
            If PictureBox1.Image IsNot Nothing Then
                ContextMenuStrip1.Show(CType(sender, Control), e.X, e.Y)
            End If
        End If
    End Sub

    '---------------------------------------------------------------------------
    '　写真の拡大表示処理
    '---------------------------------------------------------------------------
    Public Sub csPhotoLarge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles csPhotoLarge.Click
        If PictureBox1.Image IsNot Nothing Then
            Dim frmP As New frmPhotoLarge
            frmP.imageLink = PictureBox1.Image
            frmP.textLink = Label13.Text
            frmP.ShowDialog()
            frmP.Dispose()
        End If
    End Sub

    '---------------------------------------------------------------------------
    '　CSV出力ボタンイベント処理
    '---------------------------------------------------------------------------
    Private Sub csvBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csvBtn.Click

        If MsgBox("このウィンドウの内容を 拡張子「csv」に関連付いたエディタ に出力します。実行しますか？", _
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "徒然Ceremony.NX") = vbNo Then
            Exit Sub
        End If

        ' 出力ファイル名
        Dim path As String = System.IO.Path.GetTempFileName() & ".csv"
        CsvWriteSub(path)

        ' ファイルを開く
        System.Diagnostics.Process.Start(path)
    End Sub

    Private Sub CsvWriteSub(ByVal path As String)
        ' 出力ファイルオープン(追記せず新規作成)
        Dim fout As New System.IO.StreamWriter(path, False, System.Text.Encoding.GetEncoding("Shift_Jis"))
        ' 見出し行
        fout.WriteLine("""日付"",""相手先"",""理由"",""金額"",""品物"",""お返し"",""備考""")

        ' Each row becomes one line in header order, leaving out column 5. Only the remarks
        ' column, the last field, is passed True.
        For i = 0 To DataGridView1.RowCount - 1
            Dim strBuf As String = ""
            For Each c As Integer In {0, 1, 2, 3, 4, 6}
                strBuf = strBuf & convFunction(DataGridView1(c, i).Value, False)
            Next
            strBuf = strBuf & convFunction(DataGridView1(7, i).Value, True)
            fout.WriteLine(strBuf)
        Next
        fout.Close()
    End Sub

    '---------------------------------------------------------------------------
    '　ツールチップ表示に表示する文言
    '---------------------------------------------------------------------------
    Private Sub ToolTipTextSub()
        ToolTip1.SetToolTip(ComboBox1, "表示する年を選んで下さい")
        ToolTip1.SetToolTip(TextBox1, "絞り込む語を入力して下さい（空白で区切るとAND検索）")
        ToolTip1.SetToolTip(DataGridView1, "ここには差し上げたものの明細を表示します")
        ToolTip1.SetToolTip(csvBtn, "拡張子「csv」に関連付いたエディタに表示域の内容を出力します")
    End Sub

End Class
