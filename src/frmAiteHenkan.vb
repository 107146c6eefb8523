' Lets the user replace one counterparty name with another across every CeS and CeR data file in
' ceremonyFolder. When the form is first shown, AiteComboSetSub scans both file kinds and fills
' two combo boxes with the distinct names found on records whose flag is "0". The convert button
' checks the two choices and asks for confirmation. AiteConvSub then rewrites each matching record
' in place and counts the rewrites in hCtr, and the combos are rebuilt from the changed files.
Option Strict Off
Option Explicit On

Friend Class frmAiteHenkan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays False until the first combo fill in Shown has finished, so selection events raised
    ''' while the lists are being built cannot enable the button.
    ''' </summary>
    Dim LoadSw As Boolean
    ''' <summary>
    ''' Number of records rewritten in one conversion; it is reset before AiteConvSub and read after
    ''' it.
    ''' </summary>
    Dim hCtr As Integer

	Private Sub frmAiteHenkan_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadSw = False

        Me.BackColor = BaseMiddleColor2
        Me.ControlBox = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

        '処理対象がない場合の処理
        GroupBox1.Enabled = False
        henkanBtn.Enabled = False
        Label1.Text = ""

        'ツールチップの設定
        ToolTipTextSub()
    End Sub

	Private Sub frmAiteHenkan_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        '相手先コンボボックスの作成
        AiteComboSetSub()
        GroupBox1.Enabled = True
        LoadSw = True
    End Sub

	''' <summary>
	''' Both combos share this handler, so the button is enabled only while both have text. The
	''' click handler still checks for empty or equal names.
	''' </summary>
	Private Sub ComboBox1_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        If LoadSw = True Then
            If ComboBox1.Text <> "" And ComboBox2.Text <> "" Then
                henkanBtn.Enabled = True
                henkanBtn.Focus()
            Else
                henkanBtn.Enabled = False
            End If
        End If
    End Sub

	Private Sub henkanBtn_Click(sender As Object, e As EventArgs) Handles henkanBtn.Click
        '入力の不整合をチェックする
        If ComboBox1.Text = "" Then
            MsgBox("変換前の相手先を選択して下さい", MsgBoxStyle.Information, "徒然Ceremony.NX")
            Exit Sub
        ElseIf ComboBox2.Text = "" Then
            MsgBox("変換後の相手先を選択して下さい", MsgBoxStyle.Information, "徒然Ceremony.NX")
            Exit Sub
        ElseIf ComboBox1.Text = ComboBox2.Text Then
            MsgBox("変換前と変換後の相手先が同じです", MsgBoxStyle.Information, "徒然Ceremony.NX")
            Exit Sub
        End If

        '変換処理を行う
		If MsgBox("変換処理を開始してもいいですか", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "徒然Ceremony.NX") = MsgBoxResult.Yes Then
            WinChangeEnabledSub(False)
            henkanBtn.Enabled = False
            ComboBox1.Enabled = False
            ComboBox2.Enabled = False

            hCtr = 0
            AiteConvSub()
            ' The total covers both CeS and CeR files. Zero means no flag-"0" record held the
            ' chosen old name.
            If hCtr > 0 Then
                MsgBox(hCtr & "件の相手先を変換しました", MsgBoxStyle.Information, "徒然Ceremony.NX")
            Else
                MsgBox("変換前の相手先が見つかりませんでした", MsgBoxStyle.Information, "徒然Ceremony.NX")
            End If

            '相手先コンボボックスの作成
            AiteComboSetSub()

            ' The button is enabled even if the rebuilt combos have no selection, because the
            ' empty-text checks at the top of the click handler catch that case.
            henkanBtn.Enabled = True
            ComboBox1.Enabled = True
            ComboBox2.Enabled = True
            WinChangeEnabledSub(True)
        End If
    End Sub

    Public Sub AiteComboSetSub()
        Dim foundAite() As String = Nothing
        Dim foundCount() As Integer = Nothing
        ' X is the index of the last stored name. It starts at -1 so that the first ReDim Preserve
        ' creates one slot, and each new distinct name grows both parallel arrays by one.
        Dim X As Integer = -1
        Dim ix As Integer

        Label1.Text = "準備中です．．．．．"
        Me.Cursor = Cursors.WaitCursor
        ' DoEvents lets the label and wait cursor repaint before the blocking file scan starts.
        Application.DoEvents()

        '送信データ（CeS?????????.DAT）ファイル読み込み
        If IO.Directory.Exists(ceremonyFolder) Then
            For Each fileName In IO.Directory.GetFiles(ceremonyFolder)
                If Microsoft.VisualBasic.Left(IO.Path.GetFileName(fileName), 3) = "CeS" Then
                    Dim fp As New System.IO.FileStream(fileName, IO.FileMode.Open, IO.FileAccess.Read)
                    Do Until fp.Position >= fp.Length
                        If CeSReadFunction(fp) = True Then
                            If CeSFileRec.CeSFlag = "0" Then
                                ' Spaces and null characters are stripped so that padded
                                ' fixed-length name fields compare equal. AiteConvSub applies the
                                ' same cleanup before comparing against ComboBox1.Text.
                                Dim aiteName As String = Trim(CeSFileRec.CeSAite).Replace(vbNullChar, "")
                                If foundAite Is Nothing Then
                                    ix = -1
                                Else
                                    ' IndexOf is an exact, case-sensitive match, so names that
                                    ' differ only in case or inner spacing are counted as separate
                                    ' entries.
                                    ix = Array.IndexOf(foundAite, aiteName)
                                End If
                                If ix = -1 Then
                                    X = X + 1
                                    ReDim Preserve foundAite(X), foundCount(X)
                                    foundAite(X) = aiteName
                                    foundCount(X) = 1
                                Else
                                    foundAite(ix) = aiteName
                                    foundCount(ix) += 1
                                End If
                            End If
                        End If
                    Loop
                    fp.Close()
                End If
            Next
        End If

        '受領データ（CeR?????????.DAT）ファイル読み込み
        If IO.Directory.Exists(ceremonyFolder) Then
            ' This is the same counting pass as for CeS files, and it adds to the same arrays. A
            ' name that appears in both file kinds therefore gets one combined count.
            For Each fileName In IO.Directory.GetFiles(ceremonyFolder)
                If Microsoft.VisualBasic.Left(IO.Path.GetFileName(fileName), 3) = "CeR" Then
                    Dim fp As New System.IO.FileStream(fileName, IO.FileMode.Open, IO.FileAccess.Read)
                    Do Until fp.Position >= fp.Length
                        If CeRReadFunction(fp) = True Then
                            If CeRFileRec.CeRFlag = "0" Then
                                Dim aiteName As String = Trim(CeRFileRec.CeRAite).Replace(vbNullChar, "")
                                If foundAite Is Nothing Then
                                    ix = -1
                                Else
                                    ix = Array.IndexOf(foundAite, aiteName)
                                End If
                                If ix = -1 Then
                                    X = X + 1
                                    ReDim Preserve foundAite(X), foundCount(X)
                                    foundAite(X) = aiteName
                                    foundCount(X) = 1
                                Else
                                    foundAite(ix) = aiteName
                                    foundCount(ix) += 1
                                End If
                            End If
                        End If
                    Loop
                    fp.Close()
                End If
            Next
        End If

        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        If foundAite IsNot Nothing Then
            'ソート
            Array.Sort(foundCount, foundAite)

            '変換前コンボボックスの作成
            ComboBox1.Items.AddRange(foundAite)

            '変換後コンボボックスの作成
            Array.Reverse(foundAite)
            ComboBox2.Items.AddRange(foundAite)
        End If

        Me.Cursor = Cursors.Default
        Label1.Text = ""
    End Sub

    Private Sub AiteConvSub()

        Me.Cursor = Cursors.WaitCursor

        '送信データ（CeS?????????.DAT）ファイルの変換
        If IO.Directory.Exists(ceremonyFolder) Then
            For Each fileName In IO.Directory.GetFiles(ceremonyFolder)
                If Microsoft.VisualBasic.Left(IO.Path.GetFileName(fileName), 3) = "CeS" Then
                    Dim fp As New System.IO.FileStream(fileName, IO.FileMode.Open, IO.FileAccess.ReadWrite)
                    Do Until fp.Position >= fp.Length
                        ' The start of the record is saved before reading so that the rewritten
                        ' record can be written back over the same bytes.
                        Dim fPos As Integer = fp.Position
                        If CeSReadFunction(fp) = True Then
                            If CeSFileRec.CeSFlag = "0" _
                            AndAlso Trim(CeSFileRec.CeSAite).Replace(vbNullChar, "") = ComboBox1.Text Then
                                ' The buffer is sized to the record length. The new name is set in
                                ' CeSFileRec before CeSenCryptSub receives the buffer, and then
                                ' exactly Len(CeSFileRec) bytes replace the original record. This
                                ' leaves the stream at fPos plus the record length.
                                fileBuf = New Byte(Len(CeSFileRec) - 1) {}
                                CeSFileRec.CeSAite = ComboBox2.Text
                                CeSenCryptSub(fileBuf)
                                fp.Seek(fPos, IO.SeekOrigin.Begin)
                                fp.Write(fileBuf, 0, Len(CeSFileRec))
                                hCtr = hCtr + 1
                            End If
                        End If
                    Loop
                    fp.Close()
                End If
            Next
        End If

        '受領データ（CeR?????????.DAT）ファイルの変換
        If IO.Directory.Exists(ceremonyFolder) Then
            For Each fileName In IO.Directory.GetFiles(ceremonyFolder)
                If Microsoft.VisualBasic.Left(IO.Path.GetFileName(fileName), 3) = "CeR" Then
                    ' The CeR pass works the same way as the CeS pass, using the CeR record, its
                    ' encrypt routine, and the same shared hCtr count.
                    Dim fp As New System.IO.FileStream(fileName, IO.FileMode.Open, IO.FileAccess.ReadWrite)
                    Do Until fp.Position >= fp.Length
                        Dim fPos As Integer = fp.Position
                        If CeRReadFunction(fp) = True Then
                            If CeRFileRec.CeRFlag = "0" _
                            AndAlso Trim(CeRFileRec.CeRAite).Replace(vbNullChar, "") = ComboBox1.Text Then
                                fileBuf = New Byte(Len(CeRFileRec) - 1) {}
                                CeRFileRec.CeRAite = ComboBox2.Text
                                CeRenCryptSub(fileBuf)
                                fp.Seek(fPos, IO.SeekOrigin.Begin)
                                fp.Write(fileBuf, 0, Len(CeRFileRec))
                                hCtr = hCtr + 1
                            End If
                        End If
                    Loop
                    fp.Close()
                End If
            Next
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sets the hover help for the two name selectors and the convert button.
    ''' </summary>
    Private Sub ToolTipTextSub()
        ToolTip1.SetToolTip(ComboBox1, "変換前の相手先名を指定します")
        ToolTip1.SetToolTip(ComboBox2, "変換後の相手先名を指定します")
        ToolTip1.SetToolTip(henkanBtn, "変換を開始します")
    End Sub

End Class
