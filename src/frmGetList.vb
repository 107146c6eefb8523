' Lists ceremony record files from a folder as a tree grouped by year, and loads the records of a
' chosen file into a grid. When a row is clicked, its details and photo appear on the right, and
' the grid can be exported to CSV. Load builds the tree through TreeViewLoadSub. A left click on a
' file node goes through TreeViewClickSub, which sets the record file name and calls CeRsearchSub
' to fill the grid. CellClick then reads that grid and the same file name to show one row. The
' picture-box size saved at Load is reused for every photo display.
Imports TALNOREL_ClassLibrary.PublicClassModule

Friend Class frmGetList
    ''' <summary>
    ''' Set False at the start of Load and True at the end of Shown, so it is True only once the
    ''' form has first been displayed.
    ''' </summary>
    Private LoadSw As Boolean

    '---------------------------------------------------------------------------
    '　画面LOAD処理
    '---------------------------------------------------------------------------
    Private Sub frmGetList_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadSw = False
        Me.BackColor = BaseMiddleColor2
        Me.ControlBox = False
        Me.WindowState = FormWindowState.Maximized
        ' Stays disabled until CeRsearchSub produces at least one grid row.
        csvBtn.Enabled = False
        frmMDIForm.ssLabel1.Text = ""
        TextBox1.ReadOnly = True
        TextBox1.BackColor = BaseMiddleColor2
        TextBox1.BorderStyle = BorderStyle.None
        ' Hidden during Load and made visible in Shown, together with the group boxes and the
        ' grid.
        Label12.Visible = False

        '   写真を表示するＰＩＣＢＯＸの初期値を保護
        imageTop = PictureBox1.Top
        imageLeft = PictureBox1.Left
        imageHeight = PictureBox1.Height
        imageWidth = PictureBox1.Width

        'メイン
        MeisaiClearSub()
        DataGridViewInitSub(DataGridView1, 4)
        ' An empty argument builds the tree without expanding any year node.
        TreeViewLoadSub("")
        'ツールチップ表示文言セット
        ToolTipTextSub()
    End Sub

    '---------------------------------------------------------------------------
    '　画面SHOWN処理
    '---------------------------------------------------------------------------
    Private Sub frmGetList_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        GroupBox1.Visible = True
        GroupBox2.Visible = True
        GroupBox3.Visible = True
        Label12.Visible = True
        DataGridView1.Visible = True
        LoadSw = True
        GroupBox1.Focus()
    End Sub

    '---------------------------------------------------------------------------
    '　TreeView　折りたたみ時　表示キー切り替え処理
    '---------------------------------------------------------------------------
    Private Sub TreeView1_AfterCollapse(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView1.AfterCollapse
        ' Both keys are set so the node keeps the same folder icon whether or not it is selected.
        e.Node.ImageKey = "fo_Close"
        e.Node.SelectedImageKey = "fo_Close"
    End Sub
    '---------------------------------------------------------------------------
    '　TreeView　展開時　表示キー切り替え処理
    '---------------------------------------------------------------------------
    Private Sub TreeView1_AfterExpand(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView1.AfterExpand
        e.Node.ImageKey = "fo_Open"
        e.Node.SelectedImageKey = "fo_Open"
    End Sub

    '---------------------------------------------------------------------------
    '　TreeView　ノードクリック処理
    '---------------------------------------------------------------------------
    Private Sub TreeView1_MouseUp_Left(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TreeView1.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            TreeView1.SelectedNode = TreeView1.GetNodeAt(e.X, e.Y)
            If TreeView1.SelectedNode Is Nothing Then Exit Sub
            ' Year nodes are keyed "Y" plus the year by TreeViewLoadSub. Clicking one only toggles
            ' it open or closed, and the selection is cleared so it is not highlighted like a
            ' loaded file.
            If Strings.Left(TreeView1.SelectedNode.Name, 1) = "Y" Then
                If TreeView1.SelectedNode.IsExpanded Then
                    TreeView1.SelectedNode.Collapse()
                Else
                    TreeView1.SelectedNode.ExpandAll()
                End If
                TreeView1.SelectedNode = Nothing
            Else
                ' A file node's key is the file name without extension. If that .dat file has
                ' disappeared since the tree was built, nothing is loaded.
                If Not (IO.File.Exists(ceremonyFolder & "\" & TreeView1.SelectedNode.Name & ".dat")) Then
                    TreeView1.SelectedNode = Nothing
                    Exit Sub
                End If
                TreeViewClickSub(TreeView1.SelectedNode)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The grid and status text are reset first and the detail pane last, so nothing from the
    ''' previously chosen file survives the switch.
    ''' </summary>
    Private Sub TreeViewClickSub(ByRef Nodew As TreeNode)
        ' 検索結果表示域を初期化
        DataGridViewInitSub(DataGridView1, 4)
        frmMDIForm.ssLabel1.Text = ""
        'キーを取得
        MdGet.fNameSeparateSub(Nodew.Name)
        MdGet.CeRFileName = ceremonyFolder & "\" & Nodew.Name & ".dat"
        '検索実行
        CeRsearchSub()
        'メイン
        MeisaiClearSub()

    End Sub

    ''' <summary>
    ''' Reads the file from start to end through CeRReadFunction, which fills CeRFileRec, and adds
    ''' one grid row per record whose CeRFlag is "0". Other records are skipped but still counted in
    ''' the photo numbering.
    ''' </summary>
    Private Sub CeRsearchSub()
        Cursor = Cursors.WaitCursor
        Dim recCount As Integer = 0

        Dim fhandle As New IO.FileStream(CeRFileName, IO.FileMode.Open, IO.FileAccess.Read)
        Do Until fhandle.Position >= fhandle.Length
            ' The byte offset is taken before the read, because the photo number is derived from
            ' where the record starts.
            Dim recTop As Integer = fhandle.Position
            If MdGet.CeRReadFunction(fhandle) Then
                If CeRFileRec.CeRFlag = "0" Then
                    recCount = recCount + 1
                    DataGridView1.RowCount = recCount
                    DataGridView1(0, recCount - 1).Value = Trim(CeRFileRec.CeRYMD)
                    DataGridView1(1, recCount - 1).Value = Trim(CeRFileRec.CeRAite)
                    ' With the "#,#" format 12000 becomes "12,000" and 0 becomes an empty string,
                    ' which is why CellClick treats an empty amount cell as no amount.
                    DataGridView1(2, recCount - 1).Value = CInt(CeRFileRec.CeRKin).ToString("#,#")
                    ' Trim removes spaces but not null characters, so padding nulls in these text
                    ' fields are stripped separately.
                    DataGridView1(3, recCount - 1).Value = Trim(CeRFileRec.CeRMono).Replace(Chr(0), "")
                    DataGridView1(5, recCount - 1).Value = Trim(CeRFileRec.CeRKaesi).Replace(Chr(0), "")
                    DataGridView1(6, recCount - 1).Value = Trim(CeRFileRec.CeRBiko).Replace(Chr(0), "")
                    ' 写真
                    Dim photoNumber As Integer = Int(recTop / Len(CeRFileRec)) + 1
                    Dim photoPath As String = CeRPhotoFilePath(photoNumber, CeRFileName)
                    DataGridView1(4, recCount - 1).Value = PhotoThumbsDispFunction(photoPath)
                    ' The number is kept in the Tag because the grid is sorted afterwards, and
                    ' CellClick rebuilds the photo path from the Tag rather than from the row
                    ' index.
                    DataGridView1(4, recCount - 1).Tag = photoNumber
                End If
            End If
        Loop
        fhandle.Close()

        'データグリッドビューをソート
        DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        If DataGridView1.RowCount > 0 Then csvBtn.Enabled = True
        DataGridView1.ClearSelection()

        '読込件数
        frmMDIForm.ssLabel1.Text = "登録件数：" & recCount

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds one root node per year and one child node per file whose name starts with "CeR". The
    ''' four characters after "CeR" give the year, and para names a year to expand afterwards.
    ''' </summary>
    Private Sub TreeViewLoadSub(ByVal para As String)
        Dim yyyyList As New ArrayList
        Dim fNameList As New ArrayList

        TreeView1.ShowRootLines = False
        TreeView1.Nodes.Clear()
        TreeView1.ImageList = ImageList1

        '   存在する年と、存在するファイル数を取得
        If IO.Directory.Exists(ceremonyFolder) Then
            For Each fullPath As String In IO.Directory.GetFiles(ceremonyFolder)
                Dim fName As String = IO.Path.GetFileNameWithoutExtension(fullPath)
                If fName.Substring(0, 3) = "CeR" Then
                    ' The year list is kept free of duplicates, so each year gets exactly one root
                    ' node however many files it has.
                    If Not yyyyList.Contains("Y" & fName.Substring(3, 4)) Then
                        yyyyList.Add("Y" & fName.Substring(3, 4))
                    End If
                    fNameList.Add(fName)
                End If
            Next
        End If

        'リストアイテムが存在している場合
        If fNameList.Count > 0 Then
            yyyyList.Sort(New TreeViewCompare())
            fNameList.Sort(New TreeViewCompare())

            '   編集済みの年一覧をソートし、ツリーに展開
            For Each yyyyKey As String In yyyyList
                'interimxxxに年（西暦・和暦）を格納 e.g. yyyy年(和暦)
                Dim interimWareki As String = "(" & WarekiEditFunction("年", CDate(yyyyKey.Substring(1, 4) & "/01/01")) & ")"
                TreeView1.Nodes.Add(yyyyKey, _
                                   yyyyKey.Substring(1, 4) & "年" & interimWareki, _
                                    "fo_Close", "fo_Open")
            Next
            '   編集済みの葬祭リスト一覧をソートし、ツリーに展開
            For intCounter As Integer = 0 To fNameList.Count - 1
                ' The file name is split into parts, and dYYYY, dMM, dDD and dNAME are read right
                ' after this call.
                MdGet.fNameSeparateSub(fNameList(intCounter))

                ' 催事名の先頭に日付(月/日)をつける
                Dim interimRei As String = IIf(CInt(dDD) = 0, "", dMM & "/" & dDD & " ")
                ' The year node always exists because both lists come from the same file names.
                ' The child's key is the file name, which the click handler uses to rebuild the
                ' .dat path.
                TreeView1.Nodes.Find("Y" & dYYYY, True)(0).Nodes.Add(fNameList(intCounter), interimRei & dNAME, "fl_Close", "fl_Open")

            Next

            If para <> "" Then
                TreeView1.Nodes("Y" & para).Expand()
            End If
            TreeView1.HideSelection = True
        End If

    End Sub

    '---------------------------------------------------------------------------
    '　DataGridView1クリックイベント処理
    '---------------------------------------------------------------------------
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A click on the header row has index -1 and is ignored.
        If e.RowIndex = -1 Then Exit Sub
        ' Rows without a date text show nothing, so the previous details stay on screen.
        If DataGridView1(0, e.RowIndex).Value <> "" Then
            Label10.Text = DataGridView1(0, e.RowIndex).Value
            Label11.Text = DataGridView1(1, e.RowIndex).Value
            ' The amount is rebuilt from the comma-formatted grid text, so the commas are stripped
            ' before CInt. A gift of an item alone has an empty amount cell, which stays empty.
            Label12.Text = If(DataGridView1(2, e.RowIndex).Value = "", "", CInt(Replace(DataGridView1(2, e.RowIndex).Value, ",", "")).ToString("#,#円"))
            Label13.Text = DataGridView1(3, e.RowIndex).Value
            Label14.Text = DataGridView1(5, e.RowIndex).Value
            TextBox1.Text = DataGridView1(6, e.RowIndex).Value
            TextBox1.Visible = True

            'PICTURE BOX 編集
            Dim imagePath As String = CeRPhotoFilePath(DataGridView1(4, e.RowIndex).Tag, CeRFileName)
            photoReadDispSub(imagePath, PictureBox1, imageWidth, imageHeight)
            ' The shadow boxes are shown only when a photo was actually loaded.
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
        TextBox1.Text = ""
        TextBox1.Visible = False
        PictureBox1.Image = Nothing
        PictureBox1.BorderStyle = BorderStyle.None
        PictureBox3.Visible = False
        PictureBox4.Visible = False
    End Sub
    '---------------------------------------------------------------------------
    '　つくりＰＩＣＢＯＸクリックイベント処理
    '---------------------------------------------------------------------------
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox1.MouseUp
        ' The photo menu opens only on a right click and only while a photo is displayed.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If PictureBox1.Image IsNot Nothing Then
                ContextMenuStrip1.Show(CType(sender, Control), e.X, e.Y)
            End If
        End If
    End Sub
    '---------------------------------------------------------------------------
    '　写真の一覧表示処理
    '---------------------------------------------------------------------------
    Public Sub csPhotoLarge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles csPhotoLarge.Click
        If PictureBox1.Image IsNot Nothing Then
            Dim frmP As New frmPhotoLarge
            frmP.imageLink = PictureBox1.Image
            frmP.textLink = Label13.Text
            frmP.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
            ' explicitly here.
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

        Dim strBuf As String          '１レコード分のバッファー
        ' 出力ファイル名
        Dim path As String = System.IO.Path.GetTempFileName()
        path = path & ".csv"

        ' 出力ファイルオープン(追記せず新規作成)
        Dim fout As New System.IO.StreamWriter(path, False, System.Text.Encoding.GetEncoding("Shift_Jis"))
        ' 見出し行
        fout.WriteLine("""日付"",""相手先"",""金額"",""品物"",""お返し"",""備考""")

        ' 一覧詳細ファイル
        For i = 0 To DataGridView1.RowCount - 1
            strBuf = ""
            '日付
            strBuf = strBuf & convFunction(DataGridView1(0, i).Value, False)
            '相手先
            strBuf = strBuf & convFunction(DataGridView1(1, i).Value, False)
            '金額
            strBuf = strBuf & convFunction(DataGridView1(2, i).Value, False)
            '品物
            strBuf = strBuf & convFunction(DataGridView1(3, i).Value, False)
            'お返し
            strBuf = strBuf & convFunction(DataGridView1(5, i).Value, False)
            '備考
            strBuf = strBuf & convFunction(DataGridView1(6, i).Value, True)

            fout.WriteLine(strBuf)
        Next
        ' ファイルを閉じる
        fout.Close()

        ' ファイルを開く
        System.Diagnostics.Process.Start(path)
    End Sub

    '---------------------------------------------------------------------------
    '　ツールチップ表示に表示する文言
    '---------------------------------------------------------------------------
    Private Sub ToolTipTextSub()
        ' Hover text for the tree, the grid and the CSV button.
        ToolTip1.SetToolTip(TreeView1, "催事のリストです。クリックするとその催事の明細が右側の表示域に表示されます")
        ToolTip1.SetToolTip(DataGridView1, "ここにはいただいたものの明細を表示します")
        ToolTip1.SetToolTip(csvBtn, "拡張子「csv」に関連付いたエディタに表示域の内容を出力します")
    End Sub

End Class
