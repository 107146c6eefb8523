''' <summary>
''' Maximised entry screen for gifts given. The grid lists one year's records filtered by the words
''' in TextBox7. rowSave holds the editing state: -1 means Enter writes a new record, and a clicked
''' row number means Enter updates that row. While a row is loaded, the list and search controls
''' stay locked until Enter, Clear or Delete resets the input area. PictureBox1 always shows an
''' image, so PictureBox2 holds the real photo and is what the photo menu tests.
''' </summary>
Friend Class frmSendInput
    ''' <summary>
    ''' Stays False until Shown, so selecting the year during Load does not trigger a second grid
    ''' load through SelectedIndexChanged.
    ''' </summary>
    Private LoadSw As Boolean = False
    '==============================================================================
    '　差し上げ物の入力域の表示処理
    '==============================================================================
    Private Sub frmSendInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        LoadSw = False
        '
        '背景色設定、タイトルバーなし
        Me.BackColor = BaseMiddleColor2
        ControlBox = False
        WindowState = System.Windows.Forms.FormWindowState.Maximized

        '写真表示域の加工
        PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        PictureBox2.Visible = False
        '
        '写真表示域の位置と大きさの記憶
        imageTop = PictureBox1.Top
        imageLeft = PictureBox1.Left
        imageHeight = PictureBox1.Height
        imageWidth = PictureBox1.Width
        '
        'オートコンプリートの設定
        CeAutoCompleteSetSub("SendInput")
        '
        'オートコンプリートの初期化
        CeAcReadySub("SendInput")
        '入力文字制限
        ComboBox1.MaxLength = 40
        ComboBox2.MaxLength = 40
        TextBox3.MaxLength = 7    '金額入力 7桁
        ComboBox3.MaxLength = 40
        ComboBox4.MaxLength = 40
        TextBox6.MaxLength = 200
        '一覧の年（今年から西暦起点まで）
        ComboBox5.Items.Clear()
        ' Years run from this year down to startYYYY, newest first. If startYYYY is later than
        ' this year, the loop adds nothing.
        For i As Integer = Today.Year To startYYYY Step -1
            ComboBox5.Items.Add(CStr(i))
        Next
        ' Setting the text selects this year's item and fires SelectedIndexChanged. LoadSw is
        ' still False at that point, so the grid is loaded only once, by CeSsearchSub below.
        ComboBox5.Text = CStr(Today.Year)
        'データグリッドビューの初期化
        DataGridViewInitSub(DataGridView1, 5)
        '入力域の初期化
        InputAreaInitSub()
        'データグリッドビューの表示
        CeSsearchSub()
        '
        'ツールチップにテキストを設定する
        ToolTipTextSub()
    End Sub

    '画面表示後
    Private Sub frmSendInput_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        GroupBox1.Visible = True
        GroupBox2.Visible = True
        LoadSw = True
    End Sub

    'フォームクローズ時
    Private Sub frmSendInput_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'オートコンプリートの保存
        CeAcDataSaveSub("SendInput")
    End Sub

    Private Sub ComboBox1_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.DropDown
        ' Each combo box is paired with one table: 1 with CeSAiteHt, 2 with CeSRiyuHt, 3 with
        ' CeSButuHt and 4 with CeSKaesiHt. The same pairs are used on focus and when Enter adds
        ' values.
        ComboBoxSetSub(ComboBox1, CeSAiteHt)
    End Sub
    Private Sub ComboBox2_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.DropDown
        ComboBoxSetSub(ComboBox2, CeSRiyuHt)
    End Sub
    Private Sub ComboBox3_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.DropDown
        ComboBoxSetSub(ComboBox3, CeSButuHt)
    End Sub
    Private Sub ComboBox4_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.DropDown
        ComboBoxSetSub(ComboBox4, CeSKaesiHt)
    End Sub
    '
    'ｺﾝﾎﾞﾎﾞｯｸｽが選択された場合のオートコンプリートの設定(NX)
    Private Sub ComboBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.GotFocus
        aCompleteSetSub(ComboBox1, CeSAiteHt)
    End Sub
    Private Sub ComboBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.GotFocus
        aCompleteSetSub(ComboBox2, CeSRiyuHt)
    End Sub
    Private Sub ComboBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.GotFocus
        aCompleteSetSub(ComboBox3, CeSButuHt)
    End Sub
    Private Sub ComboBox4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.GotFocus
        aCompleteSetSub(ComboBox4, CeSKaesiHt)
    End Sub
    Private Sub TextBox7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.GotFocus
        aCompleteSetSub(TextBox7, CeSendInputHt)
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ToolTip1.SetToolTip(DateTimePicker1, WarekiEditFunction("年", DateTimePicker1.Value))
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        If TextBox3.Text = "" Then
            Label21.Text = ""
        ElseIf TextBox3.Text Like "*[!0-9]*" Then
            ' 貼り付けで入った数字以外の文字は、キー入力と同じく受け付けない
            Beep()
            ' Removing the non-digits changes Text again, so this handler runs once more on the
            ' cleaned value. For example, pasting 12a5 leaves 125, and a paste with no digits ends
            ' in the empty branch.
            TextBox3.Text = System.Text.RegularExpressions.Regex.Replace(TextBox3.Text, "[^0-9]", "")
        Else
            ' Only digits reach this point, at most 7 of them. For example, 12500 becomes 12,500
            ' behind the literal backslash that the format escapes.
            Label21.Text = CDbl(TextBox3.Text).ToString("\\#,0")
        End If
    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        ' Backspace passes. Every other key outside 0 to 9 is refused, including minus and the
        ' decimal point, so amounts are whole, non-negative numbers.
        If e.KeyChar <> vbBack Then
            '入力された文字が0～9でない時は
            If (e.KeyChar < "0" Or e.KeyChar > "9") Then
                '入力された文字を無効にする
                Beep()
                e.Handled = True
            End If
        End If
    End Sub

    '一覧の年の変更
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        ' A year change reloads the grid with the current TextBox7 words but, unlike searchBtn,
        ' does not add them to the search history.
        If LoadSw Then CeSsearchSub()
    End Sub

    '抽出ボタンの処理
    Private Sub searchBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles searchBtn.Click
        CeAutoCompleteSourceAddSub(CeSendInputHt, TextBox7)
        CeSsearchSub()
    End Sub

    '入力ボタンの処理
    Private Sub enterBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles enterBtn.Click
        ' A record needs a recipient and an amount, an item, or both. A failed check leaves the
        ' input area and rowSave unchanged.
        If ComboBox1.Text = "" Then
            MsgBox("相手先を入力して下さい", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "徒然Ceremony.NX")
            Exit Sub
        End If
        If TextBox3.Text = "" And ComboBox3.Text = "" Then
            MsgBox("金額と品物のいずれか、あるいは両方を入力して下さい", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "徒然Ceremony.NX")
            Exit Sub
        End If
        '
        If rowSave = -1 Then
            CeSWriteSub()
        Else
            CeSUpdateSub()
        End If
        '
        'オートコンプリートの追加
        CeAutoCompleteSourceAddSub(CeSAiteHt, ComboBox1)
        CeAutoCompleteSourceAddSub(CeSRiyuHt, ComboBox2)
        CeAutoCompleteSourceAddSub(CeSButuHt, ComboBox3)
        CeAutoCompleteSourceAddSub(CeSKaesiHt, ComboBox4)

        '入力域の初期化
        InputAreaInitSub()
        'データグリッドビューの再表示
        CeSsearchSub()
        'コマンドボタンの抑制解除
        WinChangeEnabledSub(True)
    End Sub

    ''' <summary>
    ''' Handles clearBtn. Edits are discarded without writing anything, and the grid is not
    ''' reloaded.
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
        ' Delete is enabled only after CellClick loads a row, and InputAreaInitSub disables it
        ' again. CeSDeleteSub therefore works on the rowSave and YYYYSave of a clicked row.
        ' Answering No changes nothing.
        If MsgBox("削除してもいいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "徒然Ceremony.NX") = MsgBoxResult.Yes Then
            CeSDeleteSub()
            '入力域の初期化
            InputAreaInitSub()
            'データグリッドビューの再表示
            CeSsearchSub()
            'コマンドボタンの抑制解除
            WinChangeEnabledSub(True)
        End If
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks give row -1, and blank rows have an empty date cell. Both are ignored, and
        ' AndAlso keeps a header click from reading a cell.
        If e.RowIndex <> -1 AndAlso DataGridView1.Item(0, e.RowIndex).Value <> "" Then

            rowSave = e.RowIndex
            ' Grid columns are 0 date, 1 recipient, 2 reason, 3 amount with commas, 4 item, 5
            ' photo with its key in Tag, 6 return gift and 7 remarks. frmSendList reads the same
            ' layout.
            DateTimePicker1.Value = CDate(DataGridView1.Item(0, e.RowIndex).Value)
            ' 読み込んだ記録の年（CeSUpdateSub・CeSDeleteSub が使う）
            YYYYSave = DateTimePicker1.Value.ToString("yyyy")
            ComboBox1.Text = DataGridView1.Item(1, e.RowIndex).Value
            ComboBox2.Text = DataGridView1.Item(2, e.RowIndex).Value
            ' The stored amount carries commas, for example 12,500. TextChanged would beep at them
            ' and strip them, so they are removed here and the box holds 12500.
            TextBox3.Text = Replace(CStr(DataGridView1.Item(3, e.RowIndex).Value), ",", "")
            ComboBox3.Text = DataGridView1.Item(4, e.RowIndex).Value
            ComboBox4.Text = DataGridView1.Item(6, e.RowIndex).Value
            TextBox6.Text = DataGridView1.Item(7, e.RowIndex).Value
            Dim pf As String = CeSPhotoFilePath(YYYYSave, DataGridView1.Item(5, e.RowIndex).Tag)
            photoReadDispSub(pf, PictureBox1, imageWidth, imageHeight)

            ' PictureBox2 gets the loaded photo, or Nothing when there is no file. Only in that
            ' case does PictureBox1 get the placeholder. Shadows are drawn only for a real photo.
            PictureBox2.Image = PictureBox1.Image
            If PictureBox1.Image Is Nothing Then
                PictureBox1.Image = My.Resources.giftPhoto
            End If
            PicShadowSetSub(PictureBox2.Image IsNot Nothing, PictureBox1, PictureBox3, PictureBox4, 3)

            'ボタンの抑制
            deleteBtn.Enabled = True
            DataGridView1.Enabled = False
            ComboBox5.Enabled = False
            TextBox7.Enabled = False
            searchBtn.Enabled = False

            'ファイルFunctionボタンの抑制
            WinChangeEnabledSub(False)
        End If
    End Sub

    'コンテキスト表示の制御をする
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            csPhotoAdd.Enabled = True      '写真の取り込み
            ' コピー元にピクチャーがない場合は取り込みのみ
            csPhotoDelete.Enabled = PictureBox2.Image IsNot Nothing   '写真の削除
            csPhotoSize.Enabled = PictureBox2.Image IsNot Nothing     '写真のサイズ変更
            csPhotoTrim.Enabled = PictureBox2.Image IsNot Nothing     '写真のトリミング
            csPhotoLarge.Enabled = PictureBox2.Image IsNot Nothing    '写真の拡大表示
            ContextMenuStrip2.Show(sender, e.X, e.Y)
        End If
    End Sub

    '写真の取り込み
    Public Sub csPhotoAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csPhotoAdd.Click
        ' Two filters are offered, with the photo filter (index 2, counted from 1) preselected.
        ' Choosing "all files" still lets any file through, so the extension is checked below.
        Using filedlg As New OpenFileDialog
            filedlg.CheckFileExists = True   '実在するファイルを指定
            filedlg.Filter = "すべてのファイル (*.*)|*.*|写真ファイル (*.jpg;*.bmp;*.png)|*.jpg;*.bmp;*.png"
            filedlg.FilterIndex = 2
            filedlg.Multiselect = False

            If filedlg.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If

            Dim fileExt As String = System.IO.Path.GetExtension(filedlg.FileName).ToLower
            If fileExt <> ".jpg" And fileExt <> ".bmp" And fileExt <> ".png" Then
                MsgBox("写真として扱えないファイルが選択されました", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "徒然Ceremony.NX")
                Exit Sub
            End If

            photoReadDispSub(filedlg.FileName, PictureBox1, imageWidth, imageHeight)
        End Using

        PictureBox2.Image = PictureBox1.Image
        PicShadowSetSub(PictureBox2.Image IsNot Nothing, PictureBox1, PictureBox3, PictureBox4, 3)
    End Sub

    '写真の削除
    Public Sub csPhotoDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csPhotoDelete.Click
        PhotoClearSub()
    End Sub

    '写真のサイズ変更
    Public Sub csPhotoSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csPhotoSize.Click
        ' The dialog gets the current image and returns the edited one through imageLink. The
        ' photo is replaced only when updateLink is True.
        Using f As New frmSizeChange
            f.imageLink = PictureBox1.Image
            f.ShowDialog()
            If f.updateLink = True Then PhotoReplaceSub(f.imageLink)
        End Using
    End Sub

    '写真のトリミング
    Public Sub csPhotoTrim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csPhotoTrim.Click
        Using f As New frmTrimming
            f.imageLink = PictureBox1.Image
            f.ShowDialog()
            If f.updateLink = True Then PhotoReplaceSub(f.imageLink)
        End Using
    End Sub

    '写真の拡大
    Public Sub csPhotoLarge_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csPhotoLarge.Click
        ' PictureBox1 may hold only the placeholder, so PictureBox2 decides whether there is a
        ' photo to enlarge. The item text becomes the window title.
        If PictureBox2.Image Is Nothing Then Exit Sub
        Dim f As New frmPhotoLarge
        f.imageLink = PictureBox1.Image
        f.textLink = ComboBox3.Text
        f.ShowDialog()
        f.Dispose()
    End Sub

    'サイズ変更・トリミング後の写真を表示する
    Private Sub PhotoReplaceSub(ByVal img As Image)
        PictureBox1.Image = img
        ' The edited image is fitted to the remembered size and the box put back at imageLeft,
        ' imageTop before the shadows are set around it.
        Dim g As New TALNOREL_ClassLibrary.PhotoSizeFit
        g.PhotoSizeFit(img, PictureBox1, imageWidth, imageHeight)
        PictureBox2.Image = PictureBox1.Image
        PictureBox1.Location = New Point(imageLeft, imageTop)
        PicShadowSetSub(PictureBox2.Image IsNot Nothing, PictureBox1, PictureBox3, PictureBox4, 3)
    End Sub

    '写真なしの表示
    Private Sub PhotoClearSub()
        ' Shows the placeholder at the remembered size. Clearing PictureBox2 marks that there is
        ' no photo, which disables the photo menu items and shadows.
        PictureBox1.Image = My.Resources.giftPhoto
        PictureBox1.Cursor = Windows.Forms.Cursors.Default
        PictureBox1.Height = imageHeight
        PictureBox1.Width = imageWidth
        PictureBox2.Image = Nothing
        PictureBox3.Visible = False
        PictureBox4.Visible = False
    End Sub

    '一年分の差し上げ物を抽出してデータグリッドに登録する処理
    Private Sub CeSsearchSub()
        Cursor = Cursors.WaitCursor
        frmMDIForm.ssLabel1.Text = "登録件数：" & CeSGridLoadFunction(DataGridView1, ComboBox5.Text, TextBox7.Text)
        Cursor = Cursors.Default
    End Sub

    Private Sub InputAreaInitSub()
        ' Resets every field and unlocks the list and search controls. Clearing TextBox3 also
        ' clears Label21 through TextChanged, and rowSave = -1 makes the next Enter write a new
        ' record.
        DateTimePicker1.Value = Today
        ComboBox1.Text = ""     '相手先
        ComboBox2.Text = ""     '理由
        TextBox3.Text = ""      '金額
        ComboBox3.Text = ""     '品物
        ComboBox4.Text = ""     'お返し
        TextBox6.Text = ""      '備考
        Label21.Text = ""       '通しカンマ付き金額
        PhotoClearSub()         '写真
        deleteBtn.Enabled = False
        DataGridView1.Enabled = True
        ComboBox5.Enabled = True
        TextBox7.Enabled = True
        searchBtn.Enabled = True
        rowSave = -1
    End Sub

    Private Sub ToolTipTextSub()
        ToolTip1.SetToolTip(Label17, "差し上げた日を入力して下さい")
        ToolTip1.SetToolTip(ComboBox1, "差し上げた方のお名前を入力して下さい")
        ToolTip1.SetToolTip(ComboBox2, "差し上げた理由を入力して下さい")
        ToolTip1.SetToolTip(TextBox3, "差し上げた金額を入力して下さい")
        ToolTip1.SetToolTip(ComboBox3, "差し上げた品物を入力して下さい")
        ToolTip1.SetToolTip(ComboBox4, "お返しをいただいた場合それを入力して下さい。")
        ToolTip1.SetToolTip(TextBox6, "任意に利用して下さい")
        ToolTip1.SetToolTip(PictureBox1, "差し上げた品物の写真を掲載して下さい。右クリック→コンテキストメニューで操作できます。")
        ToolTip1.SetToolTip(deleteBtn, "データを削除します")
        ToolTip1.SetToolTip(clearBtn, "入力操作をキャンセルします")
        ToolTip1.SetToolTip(enterBtn, "入力します")
        ToolTip1.SetToolTip(TextBox7, "一覧に表示する記録を絞り込む語を入力して下さい（空白で区切るとAND検索）")
        ToolTip1.SetToolTip(DataGridView1, "ここには差し上げたものの明細を表示します")
    End Sub
End Class
