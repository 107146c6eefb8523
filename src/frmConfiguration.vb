Partial Friend Class frmConfiguration

    ' Ver 1.1.0
    '       14/12/20　新規作成
    Dim LoadSw As Boolean
    ''' <summary>
    ''' Pending root folder; it starts as Cere_Path and is changed only by rootBtn, which always
    ''' leaves it ending in a backslash. kosinBtn compares it with Cere_Path to decide whether the
    ''' root is being changed.
    ''' </summary>
    Dim folderName As String       'データ保存用ルートフォルダ名（フルパス）
    ''' <summary>
    ''' Copies the current settings into the controls. LoadSw stays False here, so the change
    ''' handlers that fire while controls are filled do not enable kosinBtn.
    ''' </summary>
    Private Sub frmConfiguration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '  環境設定画面初期処理
        LoadSw = False
        Text1.ReadOnly = True           'パス入力用テキストボックスは読取り専用とする
        ' The box shows the CompactPathStringPro value, while the tooltip set next holds the full
        ' path so it can still be read in full.
        Text1.Text = New TALNOREL_ClassLibrary.CompactPath(Cere_Path, Text1, Me).CompactPathStringPro
        ToolTip1.SetToolTip(Text1, Cere_Path)

        Label7.Text = ""
        ' Because folderName starts equal to Cere_Path, kosinBtn sees no folder change and skips
        ' the existence check and migration unless rootBtn picks a different folder.
        folderName = Cere_Path

        Label1.BackColor = BaseColor
        Check1.CheckState = midashiSw

        ComboBox1.Items.Clear()
        ' Years are listed newest first, down to 1900. In 2024 the first item is "2024", the last
        ' is "1900", 125 items in all.
        For YY = Today.Year To 1900 Step -1
            ComboBox1.Items.Add(CStr(YY))
        Next
        ComboBox1.Text = CStr(startYYYY)

        Check5.Checked = loginFlag
        Text6.Text = Password1          ' 新パスワード
        Text8.Text = Password1          ' 新パスワード(確認用)

        ' The password boxes and their labels are shown only when login is on.
        ' Check5_CheckStateChanged does the same toggling once the form is shown.
        If Check5.CheckState = CheckState.Unchecked Then
            Text6.Visible = False
            Text8.Visible = False
            Label4.Visible = False
            Label5.Visible = False
        End If

        TabControl1.SelectedIndex = 0
        ' Cleared last, so nothing done during loading leaves the form marked as having unsaved
        ' changes.
        kosinBtn.Enabled = False
    End Sub

    ''' <summary>
    ''' Shown fires after Load, so only edits made from here on mark settings as changed.
    ''' </summary>
    Private Sub frmConfiguration_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        LoadSw = True
    End Sub
    ''' <summary>
    ''' kosinBtn.Enabled acts as the unsaved-changes flag. Answering No to the prompt cancels the
    ''' close, and this applies to endBtn as well.
    ''' </summary>
    Private Sub frmConfiguration_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If kosinBtn.Enabled = True Then
            If MsgBox("更新されていない設定があります。終了してもいいですか？", vbQuestion + vbYesNo, "徒然Ceremony.NX") = vbNo Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' A selected path such as "D:\Data" becomes "D:\Data\". A drive root like "D:\" already ends
    ''' in a backslash and is kept as is.
    ''' </summary>
    Private Sub rootBtn_Click(sender As Object, e As EventArgs) Handles rootBtn.Click
        Using fbd As New FolderBrowserDialog
            fbd.RootFolder = Environment.SpecialFolder.MyComputer
            fbd.ShowNewFolderButton = True
            fbd.Description = "Ceremony.NX用の新しいルートフォルダを指定して下さい。"

            Dim sts As DialogResult = fbd.ShowDialog()
            If sts = Windows.Forms.DialogResult.OK Then
                folderName = fbd.SelectedPath

                If Strings.Right(folderName, 1) <> "\" Then
                    folderName = folderName & "\"
                End If

                Text1.Text = New TALNOREL_ClassLibrary.CompactPath(folderName, Text1, Me).CompactPathStringPro
                ToolTip1.SetToolTip(Text1, folderName)

                kosinBtn.Enabled = True
            End If
        End Using
    End Sub

    Private Sub ColorBtn1_Click(sender As Object, e As EventArgs) Handles ColorBtn1.Click
        ' The dialog opens with the current label colour. Only an OK result replaces the colour
        ' and marks the form changed.
        Dim cls As TALNOREL_ClassLibrary.ColorDialogClass = New TALNOREL_ClassLibrary.ColorDialogClass(Label1.BackColor)
        ' コモンダイアログを表示します
        If cls.ResultPro = Windows.Forms.DialogResult.OK Then
            Label1.BackColor = cls.newColorPro
            kosinBtn.Enabled = True
        End If
        cls = Nothing
    End Sub


    Private Sub Check1_CheckStateChanged(sender As Object, e As EventArgs) Handles Check1.CheckStateChanged
        If LoadSw Then
            kosinBtn.Enabled = True
        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If LoadSw Then
            kosinBtn.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Showing the fields resets both boxes to the stored Password1, so any text typed before login
    ''' was last switched off is dropped.
    ''' </summary>
    Private Sub Check5_CheckStateChanged(sender As Object, e As EventArgs) Handles Check5.CheckStateChanged
        If LoadSw Then
            If Check5.CheckState = CheckState.Checked Then
                Label4.Visible = True
                Label5.Visible = True
                Text6.Visible = True
                Text8.Visible = True
                Text6.Text = Password1          ' 新パスワード
                Text8.Text = Password1          ' 新パスワード(確認用)
            Else
                Label4.Visible = False
                Label5.Visible = False
                Text6.Visible = False
                Text8.Visible = False
            End If
            kosinBtn.Enabled = True
        End If

    End Sub

    Private Sub Text6_TextChanged(sender As Object, e As EventArgs) Handles Text6.TextChanged
        If LoadSw Then
            kosinBtn.Enabled = True
        End If
    End Sub


    Private Sub Text8_TextChanged(sender As Object, e As EventArgs) Handles Text8.TextChanged
        If LoadSw Then
            kosinBtn.Enabled = True
        End If
    End Sub

    Private Sub endBtn_Click(sender As Object, e As EventArgs) Handles endBtn.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in order: password match, then the folder change. Settings are written only if
    ''' neither step set errflg.
    ''' </summary>
    Private Sub kosinBtn_Click(sender As Object, e As EventArgs) Handles kosinBtn.Click
        Dim errflg As Boolean = False       ' 不正
        Dim newRoot As Boolean = False      ' ルートフォルダを変更

        ' ↓パスワードのチェック
        If Check5.CheckState = CheckState.Checked Then
            ' The two boxes must match only when login is on. With login off, their contents are
            ' not checked.
            If Text6.Text <> Text8.Text Then
                MsgBox("パスワードに誤りがあります", vbCritical, "徒然Ceremony.NX")
                errflg = True
            End If
        End If
        If Not errflg Then
            ' ↓新しいルートフォルダの存在チェック及び、古いルートフォルダとの比較チェック（バックスラッシュ抜き）
            errflg = False
            newRoot = False
            ' Only letter case is ignored, so "D:\Data" and "D:\Data\" still count as different
            ' folders.
            If LCase(folderName) <> LCase(Cere_Path) Then
                If Not IO.Directory.Exists(folderName) Then
                    MsgBox("指定したフォルダは存在しません。確認後、処理をやり直して下さい。", vbCritical + vbMsgBoxSetForeground, "徒然Ceremony.NX")
                    errflg = True
                Else
                    Select Case MsgBox("「はい」の場合は、従来のフォルダから指定したフォルダにデータを移行後、新しいルートフォルダとして利用します。" & vbCrLf & vbCrLf &
                                       "「いいえ」の場合は、データを移行せず、指定したフォルダをそのまま新しいルートフォルダとして利用します。" & vbCrLf & vbCrLf &
                                       "「キャンセル」の場合は設定変更を中止します。", vbYesNoCancel + vbQuestion + vbMsgBoxSetForeground, "徒然Ceremony.NX")
                        Case vbYes
                            ' ↓フォルダ移行
                            ' 新フォルダが空かどうかの確認
                            If IO.Directory.GetFiles(folderName).GetLength(0) > 0 Or IO.Directory.GetDirectories(folderName).GetLength(0) > 0 Then
                                MsgBox("指定したフォルダは空ではありません。中を空にしてからやり直して下さい。", vbCritical + vbQuestion + vbMsgBoxSetForeground, "徒然Ceremony.NX")
                                errflg = True
                            Else
                                ' Controls are locked while RootPathChange runs, and it is passed
                                ' Label7. They are unlocked whatever the result, and kosinBtn is
                                ' re-enabled so the form still counts as changed until the save
                                ' below finishes.
                                Text1.Enabled = False
                                rootBtn.Enabled = False
                                TabControl1.Enabled = False
                                kosinBtn.Enabled = False
                                If RootPathChange(Cere_Path, folderName, Label7) = False Then
                                    MsgBox("設定変更は行なわれませんでした。", vbInformation + vbMsgBoxSetForeground, "徒然Ceremony.NX")
                                    errflg = True
                                Else
                                    newRoot = True
                                End If
                                Text1.Enabled = True
                                rootBtn.Enabled = True
                                TabControl1.Enabled = True
                                kosinBtn.Enabled = True
                            End If

                        Case vbNo
                            ' ↓フォルダ変更する
                            MsgBox("指定したフォルダを新しいフォルダとして利用します｡" & vbCrLf &
                                   "データは移行しませんでした｡" & vbCrLf &
                                   "徒然Ceremony.NXが自動的に閉じられますので、利用を続ける場合は再起動して下さい。", vbInformation + vbMsgBoxSetForeground, "徒然Ceremony.NX")
                            ' The new root is accepted without moving any data. The message warns
                            ' that the program will close so it restarts with the new root.
                            newRoot = True

                        Case vbCancel
                            MsgBox("設定変更は行なわれませんでした。", vbCritical + vbQuestion + vbMsgBoxSetForeground, "徒然Ceremony.NX")
                            errflg = True
                    End Select
                End If
            End If
            ' ↑新しいルートフォルダの存在チェック及び、古いルートフォルダとの比較チェック（バックスラッシュ抜き）

            If Not errflg Then
                ' ↓レジストリ書き込み
                SaveSetting("PelriRa", "Startup", "PATH", folderName)
                ' The colour is stored as its Win32 integer text, and the check states as their
                ' enum numbers: Unchecked 0, Checked 1, Indeterminate 2.
                SaveSetting("PelriRa", "Startup", "BaseColor", CStr(ColorTranslator.ToWin32(Label1.BackColor)))
                SaveSetting("PelriRa", "Startup", "midashiSw", CStr(Check1.CheckState))
                SaveSetting("PelriRa", "Startup", "startYYYY", ComboBox1.Text)
                SaveSetting("PelriRa", "Startup", "loginFlag", CStr(Check5.CheckState))

                ' パスワード（この利用者だけが戻せるように暗号化して保存）
                SaveSetting("PelriRa", "Startup", "Password1", Convert.ToBase64String(Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(Text6.Text), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser)))
                ' ↑レジストリ書き込み

                registryGetSub()        ' レジストリ読込
                ' registryGetSub rereads what was just written, and then the changed flag is
                ' cleared so closing no longer asks for confirmation.
                kosinBtn.Enabled = False

                ' Abort tells the caller the root folder changed, so it can close the main window
                ' after this form closes.
                If newRoot Then
                    ' 本体は、この画面が閉じた後で呼び出し元が閉じる
                    DialogResult = DialogResult.Abort
                End If
            End If
        End If
    End Sub
End Class
