''' <summary>
''' Records gifts received for the user's own ceremonies. The tree on the left lists the CeR data
''' files in ceremonyFolder, grouped under year nodes, and the right-hand area edits the records
''' inside the file that is selected. Left-clicking an event node sets the shared CeRFileName, loads
''' that file's records into DataGridView1 and locks the tree until closeBtn is pressed. Right-click
''' menus add, modify or delete event files through frmGetDialog. Clicking a grid row copies it into
''' the input controls and sets rowSave. enterBtn then appends when rowSave is -1 or updates that
''' row, and each row's Tag in column 4 holds its record number for photo lookup.
''' </summary>
Friend Class frmGetInput
    ''' <summary>
    ''' Set False at the start of Load and True only at the end of Shown, so it marks whether the
    ''' form has finished its first display.
    ''' </summary>
    Private LoadSw As Boolean = False
    Private TvAddFlag As Boolean
    '==============================================================================
    '　催事（冠婚葬祭）入力域の表示処理
    '==============================================================================
    Private Sub frmGetInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        LoadSw = False
        '
        '背景色設定、タイトルバーなし、文字サイズ調整
        Me.BackColor = BaseMiddleColor2
        ' The form has no control box and fills its parent, so it is left only through the parent
        ' window.
        ControlBox = False
        WindowState = System.Windows.Forms.FormWindowState.Maximized

        '写真表示域の加工
        PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        '
        'groupBox2は最初隠しておく
        GroupBox2.Enabled = False
        ' These stay hidden during Load and are made visible in the Shown handler.
        PictureBox2.Visible = False
        Label1.Visible = False
        Label2.Visible = False
        '
        '写真表示域の位置と大きさの記憶
        imageTop = PictureBox1.Top
        ' The designer position and size of PictureBox1 are saved here because the photo commands
        ' and InputAreaInitSub resize and move the box, and they restore it to these values.
        imageLeft = PictureBox1.Left
        imageHeight = PictureBox1.Height
        imageWidth = PictureBox1.Width
        '
        'オートコンプリートの設定
        CeAutoCompleteSetSub("GetInput")
        '
        'オートコンプリートの初期化
        CeAcReadySub("GetInput")
        '入力文字制限
        ComboBox1.MaxLength = 40
        ' Seven digits caps the amount at 9,999,999, which still fits the CInt conversions used
        ' when rows are written to the grid.
        TextBox3.MaxLength = 7    '金額入力 7桁
        ComboBox2.MaxLength = 40
        ComboBox3.MaxLength = 40
        ' These limits apply only to typing; DataGridView1_CellClick sets the same controls from
        ' grid text without checking length.
        TextBox6.MaxLength = 200
        'データグリッドビューの初期化
        DataGridViewInitSub(DataGridView1, 4)
        '入力域の初期化
        InputAreaInitSub()
        'データグリッドビューの反転表示解除
        DataGridView1.ClearSelection()
        'ツリービューの読み込み
        TreeViewLoadSub("")
        '
        'ツールチップにテキストを設定する
        ToolTipTextSub()
    End Sub

    '画面表示後
    Private Sub frmGetInput_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        '
        GroupBox1.Visible = True
        ' This mirrors the Load handler, which hides PictureBox2, Label1 and Label2 until the form
        ' has been shown.
        GroupBox2.Visible = True
        Label1.Visible = True
        Label2.Visible = True
        TreeView1.Visible = True
        DataGridView1.Visible = True
        '
        LoadSw = True
    End Sub

    'フォームクローズ時
    Private Sub frmGetInput_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '
        'オートコンプリートの保存
        CeAcDataSaveSub("GetInput")
        '
    End Sub

    'ﾂﾘｰﾋﾞｭｰ操作処理 右クリック
    Private Sub TreeView1_MouseUp_Right(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseUp
        '
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            '
            'クリックされているのが催事（冠婚葬祭）の場合はContext表示しない
            If GroupBox2.Enabled Then
                ' While GroupBox2 is enabled, an event's records are open for editing, so the
                ' click only clears the selection and no tree menu appears.
                TreeView1.SelectedNode = Nothing
                Exit Sub
            End If
            '
            'クリックされている位置にあるノードを選択する
            TreeView1.SelectedNode = TreeView1.GetNodeAt(e.X, e.Y)
            'コンテキストメニュー(催事:CeR用)を表示
            ContextMenuStrip1.Show(TreeView1, New System.Drawing.Point(e.X, e.Y))
        End If
    End Sub

    'ﾂﾘｰﾋﾞｭｰ操作処理 AfterCollapse （折り畳み後）
    Private Sub TreeView1_AfterCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCollapse
        ' The selected image key is changed together with ImageKey so the closed-folder icon stays
        ' the same whether or not the node is selected.
        e.Node.ImageKey = "fo_Close" 'イメージを「閉」に変更
        e.Node.SelectedImageKey = "fo_Close"
    End Sub

    'ﾂﾘｰﾋﾞｭｰ操作処理 AfterExpand （展開後）
    Private Sub TreeView1_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterExpand
        ' This mirrors AfterCollapse; note that collapse and expand also fire for event nodes,
        ' which would then get the folder icons.
        e.Node.ImageKey = "fo_Open" 'イメージを「開」に変更
        e.Node.SelectedImageKey = "fo_Open"
    End Sub

    'コンテキストメニューの表示制御
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' The menu state depends only on the selected node; a node whose name starts with "Y" is a
        ' year node, and every other node is an event file.
        If TreeView1.SelectedNode IsNot Nothing Then
            If Strings.Left(TreeView1.SelectedNode.Name, 1) = "Y" Then
                ' On a year node, only Add is offered, because modify and delete work on one event
                ' file.
                csTvAdd.Enabled = True
                csTvHenko.Enabled = False
                csTvDelete.Enabled = False
            Else
                csTvAdd.Enabled = True
                csTvHenko.Enabled = True
                csTvDelete.Enabled = True
            End If
        Else
            ' With no node under the mouse, only Add is allowed, since modify and delete need a
            ' selected event.
            csTvAdd.Enabled = True
            csTvHenko.Enabled = False
            csTvDelete.Enabled = False
        End If
    End Sub

    '催事の新規登録
    Private Sub csTvAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csTvAdd.Click
        '
        'ダイアログボックスを開く
        Dim f As New frmGetDialog
        ' A new event starts as a dated entry (RadioLink 1) with today's date and current year,
        ' and an empty node name tells the dialog no file exists yet.
        f.RadioLink = 1
        f.DateLink = Today
        f.YYYYLink = Today.Year.ToString("0000")
        f.NameLink = ""
        f.NodeNameLink = ""
        ' ShowDialog blocks here; the dialog reports through updateLink and oYYYYLink, which are
        ' read afterwards.
        f.ShowDialog()
        '
        If f.updateLink = True Then
            '
            'ノードの修正をした場合, ツリービューを再表示
            TreeViewLoadSub(f.oYYYYLink)
        End If

        'ノード選択を解除
        TreeView1.SelectedNode = Nothing

        ' A form shown with ShowDialog is not disposed when it closes, so it is freed here once
        ' its result properties have been read.
        f.Dispose()
        '
    End Sub

    '催事（冠婚葬祭）の修正
    Public Sub csTvHenko_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csTvHenko.Click
        '
        fNameSeparateSub(TreeView1.SelectedNode.Name)
        'ダイアログボックスを開く
        Dim f As New frmGetDialog
        ' A month of 0 in the split file name means an event with no specific date; the dialog
        ' then gets RadioLink 2 and a placeholder of today.
        If CInt(dMM) <> 0 Then
            f.RadioLink = 1
            ' The date is rebuilt as a "yyyy/mm/dd" string from the pieces set by
            ' fNameSeparateSub, e.g. "2023", "05", "10" gives "2023/05/10".
            f.DateLink = dYYYY & "/" & dMM & "/" & dDD
        Else
            f.RadioLink = 2
            f.DateLink = Today
        End If
        f.YYYYLink = dYYYY
        f.NameLink = dNAME
        ' Passing the current node name lets the dialog work on the existing file instead of
        ' creating a new one.
        f.NodeNameLink = TreeView1.SelectedNode.Name
        f.ShowDialog()
        '
        If f.updateLink = True Then
            '
            'ノードの修正をした場合, ツリービューを再表示
            TreeViewLoadSub(f.oYYYYLink)
        End If

        'ノード選択を解除
        TreeView1.SelectedNode = Nothing

        f.Dispose()
    End Sub

    '催事（冠婚葬祭）の削除
    Public Sub csTvDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csTvDelete.Click
        ' The Opening handler enables Delete only for a selected non-year node, so SelectedNode
        ' here is an event node under a year node.
        If MsgBox("「" & TreeView1.SelectedNode.Text & "」を削除してもいいですか？", _
                MsgBoxStyle.Question + MsgBoxStyle.YesNo, "徒然Ceremony.NX") = MsgBoxResult.Yes Then

            'CeRファイルの削除
            System.IO.File.Delete(ceremonyFolder & "\" & TreeView1.SelectedNode.Name & ".dat")

            'CeRファイルに対応する写真フォルダがある場合は削除
            Dim f As String = ceremonyFolder & "\" & TreeView1.SelectedNode.Name
            ' The folder named after the data file is deleted recursively, which removes every
            ' file it holds.
            If System.IO.Directory.Exists(f) Then
                System.IO.Directory.Delete(f, True)
            End If

            'ノードの削除
            Dim parent As TreeNode = TreeView1.SelectedNode.Parent
            ' The sibling count is taken before removal; if it was 1, the year node has no events
            ' left and is removed as well.
            Dim kosu As Integer = parent.Nodes.Count
            TreeView1.SelectedNode.Remove()
            If kosu = 1 Then
                parent.Remove()
            End If
        End If
    End Sub

    'ツリービューのロード処理
    Private Sub TreeViewLoadSub(ByVal para As String)
        '
        Dim OAry As New ArrayList
        ' OAry collects unique year keys such as "Y2023", and NAry collects the full file names
        ' that start with "CeR".
        Dim NAry As New ArrayList

        TreeView1.ShowRootLines = False
        ' The tree is cleared first, so each call rebuilds it fully from the files on disk.
        TreeView1.Nodes.Clear()
        TreeView1.ImageList = ImageList1

        '年のノードの表示
        If System.IO.Directory.Exists(ceremonyFolder) Then
            Dim Files() As String
            Dim i As Integer
            Files = System.IO.Directory.GetFiles(ceremonyFolder)
            For i = 0 To Files.Length - 1
                Dim file As String = System.IO.Path.GetFileNameWithoutExtension(Files(i))
                ' Characters 3 to 6 of the name are taken as the year, so "CeR2023..." gives the
                ' year key "Y2023".
                If file.Substring(0, 3) = "CeR" Then
                    If OAry.Contains("Y" & file.Substring(3, 4)) = False Then
                        OAry.Add("Y" & file.Substring(3, 4))
                    End If
                    NAry.Add(file)
                End If
            Next
        End If

        ' If no CeR file exists, no nodes are added and the tree stays empty.
        If NAry.Count > 0 Then
            '
            '配列をソートする
            OAry.Sort(New TreeViewCompare)
            ' Both lists use the same comparer, so year nodes and the event nodes under them are
            ' added in sorted order.
            NAry.Sort(New TreeViewCompare)
            '
            '年のノードの表示
            For Each Yfile As String In OAry
                ' The year is turned into January 1 of that year so WarekiEditFunction can label
                ' the node, e.g. key "Y2023" shows as "2023年(…)" with its era text.
                Dim nyear As String = "(" & WarekiEditFunction("年", CDate(Yfile.Substring(1, 4) & "/01/01")) & ")"
                ' The node key is the year key itself, which is what later Find and Item lookups
                ' and the "Y" prefix tests rely on.
                TreeView1.Nodes.Add(Yfile, Yfile.Substring(1, 4) & "年" & nyear, "fo_Close", "fo_Open")
            Next
            '
            '催事（冠婚葬祭）ノードの表示"fl_Close"を追加
            For i As Integer = 0 To NAry.Count - 1
                fNameSeparateSub(CStr(NAry(i)))
                Dim md As String
                ' A day of 0 means no specific date, so the label is just the event name;
                ' otherwise it is prefixed with "mm/dd ".
                If CInt(dDD) = 0 Then md = "" Else md = dMM & "/" & dDD & " "
                ' Each event node is keyed by its file name without extension, which is later
                ' joined with ceremonyFolder and ".dat" to reach the data file.
                TreeView1.Nodes.Find("Y" & dYYYY, True)(0).Nodes.Add(CStr(NAry(i)), md & dNAME, "fl_Close", "fl_Open")
            Next
            '
            If para <> "" Then
                ' para is the year returned by the dialog, and it opens that year again after the
                ' rebuild.
                TreeView1.Nodes.Item("Y" & para).Expand()
            End If
            TreeView1.HideSelection = True
        End If
    End Sub

    'ﾂﾘｰﾋﾞｭｰ操作処理 左クリック
    Private Sub TreeView1_MouseUp_Left(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseUp
        '
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            '
            'クリックされているのが催事（冠婚葬祭）の場合はContext表示しない
            If GroupBox2.Enabled Then
                ' Left clicks are ignored while an event's records are open, the same rule as for
                ' right clicks.
                TreeView1.SelectedNode = Nothing
                Exit Sub
            End If
            '
            'クリックされている位置にあるノードを選択する
            TreeView1.SelectedNode = TreeView1.GetNodeAt(e.X, e.Y)

            If TreeView1.SelectedNode IsNot Nothing Then

                '年のノードをクリックされた場合
                If Strings.Left(TreeView1.SelectedNode.Name, 1) = "Y" Then
                    'ノードの展開/縮小を交互に行う
                    If TreeView1.SelectedNode.IsExpanded Then
                        TreeView1.SelectedNode.Collapse()
                    Else
                        ' ExpandAll on a year node also raises AfterExpand for it, which switches
                        ' its icon to the open folder.
                        TreeView1.SelectedNode.ExpandAll()
                    End If

                    'ノード選択を解除
                    TreeView1.SelectedNode = Nothing
                    Exit Sub
                End If

                '催事（冠婚葬祭）のノードでない場合
                If Not System.IO.File.Exists(ceremonyFolder & "\" & TreeView1.SelectedNode.Name & ".dat") Then
                    'ノード選択を解除
                    TreeView1.SelectedNode = Nothing
                    Exit Sub
                End If

                'Click処理
                TreeViewClickSub(TreeView1.SelectedNode)
            End If
        End If
    End Sub

    'ﾂﾘｰﾋﾞｭｰクリック処理
    Private Sub TreeViewClickSub(ByRef Nodew As TreeNode)

        ' The tree stays disabled until closeBtn_Click, so SelectedNode keeps pointing at the open
        ' event; closeBtn relies on that.
        TreeView1.Enabled = False
        GroupBox2.Enabled = True

        DateTimePicker1.Value = Today
        ' The picker is reset both here and in InputAreaInitSub before the new file's records
        ' load.
        InputAreaInitSub()
        frmMDIForm.ssLabel1.Text = ""

        fNameSeparateSub(Nodew.Name)
        Dim td As String
        ' A day of 0 means no fixed date, so the group title shows only the year, e.g. "2023年".
        If CInt(dDD) <> 0 Then
            td = dYYYY & "/" & dMM & "/" & dDD
        Else
            td = dYYYY & "年"
        End If
        GroupBox2.Text = "いただき物の入力域（" & td & " " & dNAME & "）"

        'CeRFileNameの設定
        CeRFileName = ceremonyFolder & "\" & Nodew.Name & ".dat"
        '
        'データグリッドビューの表示
        CeRsearchSub()

    End Sub

    '再頭のシフトJIS上限がわからず、複数コンボボックスのドロップダウンに対応していない
    'を受けコンボボックスに対するオートコンプリート機能にした。(NX)
    Private Sub ComboBox1_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.DropDown
        ' Each of these three handlers passes its combo to ComboBoxSetSub with the matching
        ' collection; enterBtn_Click uses the same pairings when it adds new values.
        ComboBoxSetSub(ComboBox1, CeSAiteHt)
    End Sub
    Private Sub ComboBox2_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.DropDown
        ComboBoxSetSub(ComboBox2, CeSButuHt)
    End Sub
    Private Sub ComboBox3_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.DropDown
        ComboBoxSetSub(ComboBox3, CeSKaesiHt)
    End Sub
    '
    'ｺﾝﾎﾞﾎﾞｯｸｽが選択された場合のオートコンプリートの設定(NX)
    Private Sub ComboBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.GotFocus
        ' The autocomplete source is set each time a combo gets focus, using the same collection
        ' as its drop-down.
        aCompleteSetSub(ComboBox1, CeSAiteHt)
    End Sub
    Private Sub ComboBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.GotFocus
        aCompleteSetSub(ComboBox2, CeSButuHt)
    End Sub
    Private Sub ComboBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.GotFocus
        aCompleteSetSub(ComboBox3, CeSKaesiHt)
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ' The tooltip shows the chosen date through WarekiEditFunction, the same call used for the
        ' year node labels.
        ToolTip1.SetToolTip(DateTimePicker1, WarekiEditFunction("年", DateTimePicker1.Value))
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        ' An empty box clears the formatted amount label.
        If TextBox3.Text = "" Then
            Label21.Text = ""
        ElseIf TextBox3.Text Like "*[!0-9]*" Then
            ' 貼り付けで入った数字以外の文字は、キー入力と同じく受け付けない
            Beep()
            ' Replacing Text raises TextChanged again, and the digits-only text then reaches the
            ' formatting branch.
            TextBox3.Text = System.Text.RegularExpressions.Regex.Replace(TextBox3.Text, "[^0-9]", "")
        Else
            ' The format "\\#,0" prints a literal backslash and then grouped digits, so "12345" is
            ' shown as "\12,345".
            Label21.Text = CDbl(TextBox3.Text).ToString("\\#,0")
        End If
    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        ' Backspace is let through so digits can still be deleted; every other non-digit key is
        ' swallowed.
        If e.KeyChar <> vbBack Then
            '入力された文字が0～9でない時は
            If (e.KeyChar < "0" Or e.KeyChar > "9") Then
                '入力された文字を無効にする
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    '
    '入力ボタンの処理
    Private Sub enterBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles enterBtn.Click
        ' A record needs a giver and at least one of amount or item; the return-gift, note and
        ' photo fields are optional.
        If ComboBox1.Text = "" Then
            MsgBox("相手先を入力して下さい", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "徒然Ceremony.NX")
            Exit Sub
        End If
        If TextBox3.Text = "" And ComboBox2.Text = "" Then
            MsgBox("金額と品物のいずれか、あるいは両方を入力して下さい", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "徒然Ceremony.NX")
            Exit Sub
        End If
        '
        If rowSave = -1 Then
            '
            CeRWriteSub()
            '
            'データグリッドビューに表示
            Dim i As Integer = DataGridView1.RowCount
            ' i is the old row count, so the new row is always added at the bottom, and it stays
            ' there until the grid is sorted on the next load.
            DataGridView1.Rows.Add(1)
            '
            DataGridView1.Item(0, i).Value = Trim(CeRFileRec.CeRYMD)
            DataGridView1.Item(1, i).Value = Trim(CeRFileRec.CeRAite)
            ' The format "#,#" writes zero as an empty string and 1500 as "1,500"; CellClick
            ' strips the commas again when reading the cell back.
            DataGridView1.Item(2, i).Value = CInt(CeRFileRec.CeRKin).ToString("#,#")
            DataGridView1.Item(3, i).Value = Trim(CeRFileRec.CeRMono)
            DataGridView1.Item(5, i).Value = Trim(CeRFileRec.CeRKaesi)
            DataGridView1.Item(6, i).Value = Trim(CeRFileRec.CeRBiko)
            'サムネール用画像ファイル名
            Dim pf As String = CeRPhotoFilePath(CeRNewRecNo, CeRFileName)
            DataGridView1.Item(4, i).Value = PhotoThumbsDispFunction(pf)   'PictureBox1
            ' The Tag keeps the record number CeRNewRecNo, which CellClick and later updates use
            ' to find the photo file for this row.
            DataGridView1.Item(4, i).Tag = CeRNewRecNo
            '
            'データグリッドビューの一番下をカレントとする -データグリッドの縦スクロールバー一番下表示
            DataGridView1.FirstDisplayedScrollingRowIndex = i
            'データグリッドビューのカレントに反転表示 (NX)
            DataGridView1.Rows(i).Selected = True
            '
        Else
            ' rowSave is the grid index chosen in CellClick; the row's existing record number in
            ' the column 4 Tag is reused for the photo path.
            CeRUpdateSub()
            DataGridView1.Item(0, rowSave).Value = Trim(CeRFileRec.CeRYMD)
            DataGridView1.Item(1, rowSave).Value = Trim(CeRFileRec.CeRAite)
            DataGridView1.Item(2, rowSave).Value = CInt(CeRFileRec.CeRKin).ToString("#,#")
            DataGridView1.Item(3, rowSave).Value = Trim(CeRFileRec.CeRMono)
            DataGridView1.Item(5, rowSave).Value = Trim(CeRFileRec.CeRKaesi)
            DataGridView1.Item(6, rowSave).Value = Trim(CeRFileRec.CeRBiko)
            'サムネール用画像ファイル名
            Dim j As Integer = CInt(DataGridView1.Item(4, rowSave).Tag)
            Dim pf As String = CeRPhotoFilePath(j, CeRFileName)
            DataGridView1.Item(4, rowSave).Value = PhotoThumbsDispFunction(pf)   'PictureBox1
            ' The Tag is set again to the same number so it survives the replacement of the
            ' thumbnail value.
            DataGridView1.Item(4, rowSave).Tag = j
        End If
        '
        'コンボボックスの更新 この時点で更新されていないコンボボックスは「抽出条件用」コンボボックス
        'この時点でアップテートされたコンボボックスが登録用コンボボックス(NX)

        'オートコンプリートの追加
        CeAutoCompleteSourceAddSub(CeSAiteHt, ComboBox1)
        ' New values typed into the three combos are added to their lists only after a successful
        ' save.
        CeAutoCompleteSourceAddSub(CeSButuHt, ComboBox2)
        CeAutoCompleteSourceAddSub(CeSKaesiHt, ComboBox3)

        '入力域の初期化
        InputAreaInitSub()
        'コマンドボタンの抑制解除
        WinChangeEnabledSub(True)

    End Sub

    ''' <summary>
    ''' Cancel discards any edit without writing, and InputAreaInitSub sets rowSave back to -1 so
    ''' the next save is a new record.
    ''' </summary>
    Private Sub cancelBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles clearBtn.Click
        '入力域の初期化
        InputAreaInitSub()
        'データグリッドビューの反転表示解除
        DataGridView1.ClearSelection()
        'コマンドボタンの抑制解除
        WinChangeEnabledSub(True)
    End Sub

    Private Sub deleteBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles deleteBtn.Click
        ' The record is deleted through CeRDeleteSub first; the grid is updated only after that.
        If MsgBox("削除してもいいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "徒然Ceremony.NX") = MsgBoxResult.Yes Then
            CeRDeleteSub()
            'データグリッドビューにも反映
            Dim j As Integer
            ' Rows after rowSave are copied up by one, values and Tags together, and then the last
            ' row is dropped. For example, with 5 rows and rowSave 1, rows 2 to 4 move to 1 to 3
            ' and row 4 is removed.
            For i As Integer = rowSave + 1 To DataGridView1.RowCount - 1
                For j = 0 To DataGridView1.ColumnCount - 1
                    DataGridView1.Item(j, i - 1).Value = DataGridView1.Item(j, i).Value
                    DataGridView1.Item(j, i - 1).Tag = DataGridView1.Item(j, i).Tag
                Next
            Next
            DataGridView1.Rows.RemoveAt(DataGridView1.RowCount - 1)
            '入力域の初期化
            InputAreaInitSub()
            'データグリッドビューの反転表示解除
            DataGridView1.ClearSelection()
            'コマンドボタンの抑制解除
            WinChangeEnabledSub(True)
        End If
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks (row -1) and rows with an empty date cell are ignored.
        If e.RowIndex <> -1 AndAlso DataGridView1.Item(0, e.RowIndex).Value <> "" Then

            ' rowSave marks the row being edited; enterBtn updates it and deleteBtn removes it.
            rowSave = e.RowIndex
            DateTimePicker1.Value = CDate(DataGridView1.Item(0, e.RowIndex).Value)
            ComboBox1.Text = DataGridView1.Item(1, e.RowIndex).Value
            ' Commas added by the "#,#" format are removed so the digit-only rules of TextBox3
            ' accept the value.
            TextBox3.Text = Replace(CStr(DataGridView1.Item(2, e.RowIndex).Value), ",", "")
            ComboBox2.Text = DataGridView1.Item(3, e.RowIndex).Value
            ComboBox3.Text = DataGridView1.Item(5, e.RowIndex).Value
            TextBox6.Text = DataGridView1.Item(6, e.RowIndex).Value
            Dim pf As String = CeRPhotoFilePath(DataGridView1.Item(4, e.RowIndex).Tag, CeRFileName)
            photoReadDispSub(pf, PictureBox1, imageWidth, imageHeight)

            ' PictureBox2 keeps the real photo or Nothing, while PictureBox1 falls back to the
            ' giftPhoto placeholder; later code tests PictureBox2 to decide whether a photo
            ' exists.
            PictureBox2.Image = PictureBox1.Image
            If PictureBox1.Image Is Nothing Then
                PictureBox1.Image = My.Resources.giftPhoto
            End If
            ' The shadow boxes are shown only when a real photo was loaded.
            PicShadowSetSub(PictureBox2.Image IsNot Nothing, PictureBox1, PictureBox3, PictureBox4, 3)

            'ボタンの抑制
            deleteBtn.Enabled = True
            clearBtn.Enabled = True
            enterBtn.Enabled = True
            ' The grid and Close button are locked until the edit is saved, cancelled or deleted;
            ' InputAreaInitSub unlocks them.
            DataGridView1.Enabled = False
            closeBtn.Enabled = False

            'ファイルFunctionボタンの抑制
            WinChangeEnabledSub(False)
        End If
    End Sub

    Private Sub closeBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles closeBtn.Click
        ' Close is refused while any input field holds text, so an unsaved entry is not silently
        ' lost.
        If ComboBox1.Text <> "" Or TextBox3.Text <> "" Or ComboBox2.Text <> "" Or ComboBox3.Text <> "" Or TextBox6.Text <> "" Then
            MsgBox("入力途中のためこのボタンをクリックすることはできません", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "徒然Ceremony.NX")
            Exit Sub
        End If

        'ﾂﾘｰﾋﾞｭｰのイメージを「閉」に変更
        TreeView1.SelectedNode.ImageKey = "fl_Close"
        '入力域の初期化
        InputAreaInitSub()
        'いただいたものの入力域を抑止する
        GroupBox2.Enabled = False
        ' Setting RowCount to 0 clears every row, so the next event opened starts with an empty
        ' grid.
        DataGridView1.RowCount = 0

        frmMDIForm.ssLabel1.Text = ""

        'ノード選択を解除
        TreeView1.SelectedNode = Nothing
        ' This ends the lock set in TreeViewClickSub and allows another event to be chosen.
        TreeView1.Enabled = True
    End Sub

    'コンテキスト表示の制御をする
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp, PictureBox2.MouseUp
        ' This handler serves both picture boxes; the menu opens on whichever box was clicked.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then

            'コンテキストメニューの表示制御
            csPhotoAdd.Enabled = True      '写真の取り込み
            csPhotoDelete.Enabled = True   '写真の削除
            csPhotoSize.Enabled = True     '写真のサイズ変更
            csPhotoTrim.Enabled = True     '写真のトリミング
            csPhotoLarge.Enabled = True   '写真の拡大表示

            'コピー元にピクチャーがない場合
            If PictureBox2.Image Is Nothing Then
                ' Without a real photo in PictureBox2, only importing is allowed.
                csPhotoDelete.Enabled = False   '写真の削除
                csPhotoSize.Enabled = False     '写真のサイズ変更
                csPhotoTrim.Enabled = False     '写真のトリミング
                csPhotoLarge.Enabled = False   '写真の拡大表示
            End If

            ContextMenuStrip2.Show(sender, e.X, e.Y)

        End If
    End Sub

    '写真の取り込み
    Public Sub csPhotoAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csPhotoAdd.Click

        Using filedlg As New OpenFileDialog
            '
            '[ファイルの種類]に表示される選択肢を指定する
            filedlg.AddExtension = True   '「.*」を自動追加
            filedlg.CheckFileExists = True   '実在するファイルを指定
            filedlg.CheckPathExists = True   '実在するパスを指定
            filedlg.Filter = "すべてのファイル (*.*)|*.*|写真ファイル (*.jpg;*.bmp;*.png)|*.jpg;*.bmp;*.png"
            ' FilterIndex 2 selects the photo filter, but the user can still choose "all files",
            ' hence the extension check below.
            filedlg.FilterIndex = 2
            '初期表示するフォルダを指定する
            filedlg.InitialDirectory = ""
            '複数のファイルを選択しない --- default
            filedlg.Multiselect = False
            filedlg.ReadOnlyChecked = False   'default

            If filedlg.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If

            Dim fileExt As String = System.IO.Path.GetExtension(filedlg.FileName).ToLower
            ' The extension is lowercased first, so ".JPG" is accepted the same as ".jpg".
            If fileExt <> ".jpg" And fileExt <> ".bmp" And fileExt <> ".png" Then
                MsgBox("写真として扱えないファイルが選択されました", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "徒然Ceremony.NX")
                Exit Sub
            End If

            ' The chosen file is read and fitted into the saved original size of PictureBox1.
            photoReadDispSub(filedlg.FileName, PictureBox1, imageWidth, imageHeight)

        End Using

        ' The new image is copied to PictureBox2 so the rest of the form treats it as a real
        ' photo.
        PictureBox2.Image = PictureBox1.Image
        PicShadowSetSub(PictureBox2.Image IsNot Nothing, PictureBox1, PictureBox3, PictureBox4, 3)
    End Sub

    '写真の削除
    Public Sub csPhotoDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csPhotoDelete.Click
        ' Deleting only resets the boxes to the placeholder and restores the original size;
        ' PictureBox2 becoming Nothing marks that no photo is present.
        PictureBox1.Image = My.Resources.giftPhoto
        PictureBox1.Cursor = Windows.Forms.Cursors.Default
        PictureBox1.Height = imageHeight
        PictureBox1.Width = imageWidth
        PictureBox2.Image = Nothing
        PictureBox3.Visible = False
        PictureBox4.Visible = False
    End Sub

    '写真のサイズ変更
    Public Sub csPhotoSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csPhotoSize.Click

        Using f As New frmSizeChange
            ' The dialog gets the current image and returns the changed one through the same
            ' property when updateLink is True.
            f.imageLink = PictureBox1.Image
            f.ShowDialog()

            If f.updateLink = True Then
                PictureBox1.Image = f.imageLink

                Dim g As New TALNOREL_ClassLibrary.PhotoSizeFit
                ' The edited image is fitted into the saved original size, and the box is moved
                ' back to its saved position.
                g.PhotoSizeFit(f.imageLink, PictureBox1, imageWidth, imageHeight)
                '
                PictureBox2.Image = PictureBox1.Image
                PictureBox1.Location = New Point(imageLeft, imageTop)
                '
                PicShadowSetSub(PictureBox2.Image IsNot Nothing, PictureBox1, PictureBox3, PictureBox4, 3)
                '
            End If
        End Using
    End Sub

    '写真のトリミング
    Public Sub csPhotoTrim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csPhotoTrim.Click

        Using f As New frmTrimming
            ' This follows the same steps as the size change, using the trimming dialog.
            f.imageLink = PictureBox1.Image
            f.ShowDialog()

            If f.updateLink = True Then
                PictureBox1.Image = f.imageLink

                Dim g As New TALNOREL_ClassLibrary.PhotoSizeFit
                g.PhotoSizeFit(f.imageLink, PictureBox1, imageWidth, imageHeight)
                '
                PictureBox2.Image = PictureBox1.Image
                PictureBox1.Location = New Point(imageLeft, imageTop)
                '
                PicShadowSetSub(PictureBox2.Image IsNot Nothing, PictureBox1, PictureBox3, PictureBox4, 3)
                '
            End If
        End Using
    End Sub

    '写真の拡大
    Public Sub csPhotoLarge_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csPhotoLarge.Click
        ' The placeholder is never enlarged; only a real photo held in PictureBox2 goes on.
        If PictureBox2.Image Is Nothing Then Exit Sub
        'ダイアログボックスの表示
        Dim f As New frmPhotoLarge
        f.imageLink = PictureBox1.Image
        ' The item text is passed along for display with the enlarged photo.
        f.textLink = ComboBox2.Text
        f.ShowDialog()
        ' The dialog is disposed as soon as it closes, because ShowDialog does not free it.
        f.Dispose()
    End Sub

    '催事（冠婚葬祭）内から該当者を抽出してデータグリッドに登録する処理  (NX)
    Private Sub CeRsearchSub()
        '
        Dim j As Integer = 0
        '
        'マウスポインターをビジー状態にする
        Cursor = Cursors.WaitCursor
        'ファイルの設定と検索
        Dim file As System.IO.FileStream = New System.IO.FileStream(CeRFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        '
        While file.Position < file.Length
            ' The stream position before each read gives the record's byte offset, which becomes
            ' its record number below.
            Dim spos As Integer = file.Position
            If CeRReadFunction(file) Then
                ' Only records whose flag is "0" are shown; others are read past but not counted.
                If CeRFileRec.CeRFlag = "0" Then
                    j = j + 1
                    ' The grid grows one row at a time, so j is both the count of records shown
                    ' and the index of the next row plus one.
                    DataGridView1.RowCount = j
                    DataGridView1.Item(0, j - 1).Value = Trim(CeRFileRec.CeRYMD)
                    DataGridView1.Item(1, j - 1).Value = Trim(CeRFileRec.CeRAite)
                    DataGridView1.Item(2, j - 1).Value = CInt(CeRFileRec.CeRKin).ToString("#,#")
                    ' Null characters are removed from these fields so fixed-length padding does
                    ' not appear in the grid.
                    DataGridView1.Item(3, j - 1).Value = Trim(CeRFileRec.CeRMono).Replace(vbNullChar, "")
                    DataGridView1.Item(5, j - 1).Value = Trim(CeRFileRec.CeRKaesi).Replace(vbNullChar, "")
                    DataGridView1.Item(6, j - 1).Value = Trim(CeRFileRec.CeRBiko).Replace(vbNullChar, "")
                    'サムネール用画像ファイル名
                    Dim i As Integer = Int(spos / Len(CeRFileRec)) + 1
                    Dim pf As String = CeRPhotoFilePath(i, CeRFileName)
                    DataGridView1.Item(4, j - 1).Value = PhotoThumbsDispFunction(pf)   'PictureBox1
                    ' The number is kept in the Tag so the right photo is still found after the
                    ' sort below reorders rows.
                    DataGridView1.Item(4, j - 1).Tag = i
                End If
            End If
        End While
        '
        file.Close()
        '
        DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        '反転表示解除
        DataGridView1.ClearSelection()


        ' The status bar shows how many records were loaded; TreeViewClickSub and closeBtn clear
        ' it.
        frmMDIForm.ssLabel1.Text = "登録件数：" & j
        'マウスポインターを元に戻す
        Cursor = Cursors.Default

    End Sub

    Private Sub InputAreaInitSub()
        ' Only the date part of today is used, so no time of day is carried into the picker.
        DateTimePicker1.Value = Today.ToString("yyyy/MM/dd")
        ComboBox1.Text = ""     '相手先
        TextBox3.Text = ""      '金額
        ComboBox2.Text = ""     '品物
        ComboBox3.Text = ""     'お返し
        TextBox6.Text = ""      '備考
        Label21.Text = ""       '通しカンマ付き金額
        ' The placeholder goes into PictureBox1 and PictureBox2 is cleared, the pair that means no
        ' photo.
        PictureBox1.Image = My.Resources.giftPhoto   '写真
        PictureBox1.Cursor = Windows.Forms.Cursors.Default
        PictureBox1.Height = imageHeight
        PictureBox1.Width = imageWidth
        PictureBox2.Image = Nothing   '写真
        PictureBox3.Visible = False
        PictureBox4.Visible = False
        enterBtn.Enabled = True
        clearBtn.Enabled = True
        deleteBtn.Enabled = False
        closeBtn.Enabled = True
        DataGridView1.Enabled = True
        ' -1 means no grid row is being edited, so the next enterBtn click appends a new record.
        rowSave = -1
    End Sub

    ''' <summary>
    ''' Tooltips are set once from Load; the date picker's tooltip is replaced whenever its value
    ''' changes.
    ''' </summary>
    Private Sub ToolTipTextSub()
        ToolTip1.SetToolTip(TreeView1, "自身の催事（冠婚葬祭）のリストです。加除修正などはコンテキストメニューで操作します")
        ToolTip1.SetToolTip(Label17, "いただいた日を入力して下さい")
        ToolTip1.SetToolTip(ComboBox1, "いただいた方のお名前を入力して下さい")
        ToolTip1.SetToolTip(TextBox3, "いただいた金額を入力して下さい")
        ToolTip1.SetToolTip(ComboBox2, "いただいた品物を入力して下さい")
        ToolTip1.SetToolTip(ComboBox3, "お返しをした場合それを入力して下さい。")
        ToolTip1.SetToolTip(TextBox6, "任意に利用して下さい")
        ToolTip1.SetToolTip(PictureBox1, "いただいた品物の写真を掲載して下さい。右クリック→コンテキストメニューで操作できます。")
        ToolTip1.SetToolTip(deleteBtn, "データを削除します")
        ToolTip1.SetToolTip(clearBtn, "入力操作をキャンセルします")
        ToolTip1.SetToolTip(enterBtn, "入力します")
        ToolTip1.SetToolTip(DataGridView1, "ここにはいただいたものの明細を表示します")
        ToolTip1.SetToolTip(closeBtn, "左側の催事（冠婚葬祭）の入力に戻ります")
    End Sub
End Class
