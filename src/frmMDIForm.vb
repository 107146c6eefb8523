''' <summary>
''' Hosts the application's eight views as MDI children and keeps one of them open at a time. The
''' menus and the toolbar both lead to ViewOpenSub. It closes the open child, stores its bounds,
''' marks the chosen view in CurrentView, restores the saved bounds and shows the matching child
''' form. Window bounds and the last view persist through GetSetting/SaveSetting under
''' "PelriRa"/"Startup", so the next start reopens the same view. Closing the form also stores this
''' state and removes empty direct subfolders of ceremonyFolder.
''' </summary>
Friend Class frmMDIForm

    'フォームの読込部
    Private Sub frmMDIForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '96DPIに対応
        Dim g As Graphics
        ' The scale factors are relative to the 96 DPI baseline, so a 144 DPI screen gives 1.5 on
        ' each axis.
        g = Me.CreateGraphics()
        perDpiX = g.DpiX / 96.0F
        perDpiY = g.DpiY / 96.0F
        ' The Graphics object is only needed for the DPI query, so it is released at once.
        g.Dispose()

        '各種色を設定
        Me.BackColor = BaseMiddleColor2
        StatusStrip1.BackColor = BaseMiddleColor2

        '下系春を消去
        ssLabel1.Text = ""
        ssLabel2.Text = ""
        ssLabel3.Text = ""

        '前回の表示を表示
        CurrentView = CInt(GetSetting("PelriRa", "Startup", "CurrentView", "0"))
        ' The view stored at the last close is reopened, and "0" makes a first start open the
        ' send-input view. A stored number outside 0–7 leaves every menu enabled and shows no
        ' child.
        ViewOpenSub(CurrentView)

    End Sub

    'フォームの終了処理
    Private Sub frmMDIForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'ウィンドウのサイズを保存
        Call WindowSizeSaveSub()

        '現在表示しているビューを保存
        SaveSetting("PelriRa", "Startup", "CurrentView", CStr(CurrentView))

        '呼び出されているフォームを閉じる
        If Not (Me.ActiveMdiChild Is Nothing) Then
            ' The bounds are saved before the child closes, so its closing cannot change what is
            ' written.
            Me.ActiveMdiChild.Close()
        End If

        '--Ceremonyフォルダの直下にある空フォルダを削除する
        Try

            ' Only direct subfolders are checked, and only for files. A subfolder that holds just
            ' other folders counts as empty here, but the non-recursive Directory.Delete will not
            ' remove it.
            If System.IO.Directory.Exists(ceremonyFolder) = True Then

                Dim tmpChecks As String() = System.IO.Directory.GetDirectories(ceremonyFolder)

                For Each folder In tmpChecks

                    If System.IO.Directory.GetFiles(folder).Length = 0 Then
                        System.IO.Directory.Delete(folder)
                    End If

                Next

            End If

            '--エラーをトラップ
        Catch ex As Exception

            ' Any I/O error stops the sweep and is ignored, so a failure never blocks the
            ' application from closing.
            Exit Try

        End Try


    End Sub

    'フォームの表示
    Public Sub ViewOpenSub(ByVal view As Integer)

        '現在表示しているフォームを閉じる
        If Not (Me.ActiveMdiChild Is Nothing) Then

            'ウィンドウのサイズを保存
            Call WindowSizeSaveSub()

            '呼び出されているフォームを閉じる
            Me.ActiveMdiChild.Close()

        End If

        'メニューの設定
        CurrentView = view
        ' Menus and toolbar are updated before the child is shown, so the entry for the view now
        ' open is already disabled.
        MenuEnabledSub(CurrentView)

        'ウィンドウサイズの設定
        Top = CInt(GetSetting("PelriRa", "Startup", "MDITop", "0"))
        Left = CInt(GetSetting("PelriRa", "Startup", "MDILeft", "0"))
        ' If no size was ever saved, the form's current Width and Height serve as defaults,
        ' leaving it unchanged. Top and Left fall back to 0.
        Width = CInt(GetSetting("PelriRa", "Startup", "MDIWidth", CStr(Me.Width)))
        Height = CInt(GetSetting("PelriRa", "Startup", "MDIHeight", CStr(Me.Height)))

        'フォームの表示
        Select Case CurrentView

            ' Each number from 0 to 7 picks one child form and title. The same numbers are used by
            ' the menu and toolbar handlers and by MenuEnabledSub, so all four must change
            ' together.
            Case Is = 0 '差し上げ物（入力）

                Me.Text = "徒然Ceremony.NX／差し上げ物の記録（入力）"
                ' Setting MdiParent before Show places the child inside this window's client area.
                frmSendInput.MdiParent = Me
                frmSendInput.Show()

            Case Is = 1 '差し上げ物（閲覧）

                Me.Text = "徒然Ceremony.NX／差し上げ物の閲覧"
                frmSendList.MdiParent = Me
                frmSendList.Show()

            Case Is = 2 'いただき物（入力）

                Me.Text = "徒然Ceremony.NX／いただき物の記録（入力）"
                frmGetInput.MdiParent = Me
                frmGetInput.Show()

            Case Is = 3 'いただき物（閲覧）

                Me.Text = "徒然Ceremony.NX／いただき物の閲覧"
                frmGetList.MdiParent = Me
                frmGetList.Show()

            Case Is = 4 'テキストの検索

                Me.Text = "徒然Ceremony.NX／テキストの検索"
                frmSearch.MdiParent = Me
                frmSearch.Show()

            Case Is = 5 '写真の検索

                Me.Text = "徒然Ceremony.NX／写真の検索"
                frmPhotoSearch.MdiParent = Me
                frmPhotoSearch.Show()

            Case Is = 6 '相手先別の実績集計

                Me.Text = "徒然Ceremony.NX／相手先別の実績集計"
                frmAiteSummary.MdiParent = Me
                frmAiteSummary.Show()

            Case Is = 7 '相手先変換

                Me.Text = "徒然Ceremony.NX／相手先の変換"
                frmAiteHenkan.MdiParent = Me
                frmAiteHenkan.Show()

        End Select

    End Sub

    'ファイル押下(終了)
    Private Sub mnExitOya_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnExitOya.DropDownItemClicked

        ' Dispatch is by the item's designer Name string, so renaming a menu item silently stops
        ' its case from matching.
        Select Case e.ClickedItem.Name

            Case Is = "mnExit" '終了押下

                ' The drop-down is hidden first so it does not stay on screen while the form
                ' closes.
                mnExitOya.HideDropDown()
                Me.Close()

        End Select

    End Sub

    '差し上げ物押下
    Private Sub mnSendOya_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnSendOya.DropDownItemClicked

        Select Case e.ClickedItem.Name

            Case Is = "mnInputS"
                Call ViewOpenSub(0)

            Case Is = "mnSyokaiS"
                Call ViewOpenSub(1)

        End Select

    End Sub

    'いただき物押下
    Private Sub mnGetOya_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnGetOya.DropDownItemClicked

        Select Case e.ClickedItem.Name

            Case Is = "mnInputR"
                Call ViewOpenSub(2)

            Case Is = "mnSyokaiR"
                Call ViewOpenSub(3)

        End Select

    End Sub

    '検索・集計押下
    Private Sub mnOperationOya_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnOperationOya.DropDownItemClicked

        Select Case e.ClickedItem.Name

            Case Is = "mnSearch"
                Call ViewOpenSub(4)

            Case Is = "mnPhotoSearch"
                Call ViewOpenSub(5)

            Case Is = "mnAiteSummary"
                Call ViewOpenSub(6)

        End Select

    End Sub

    '補助押下
    Private Sub mnUtilityOya_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnUtilityOya.DropDownItemClicked

        Select Case e.ClickedItem.Name

            Case Is = "mnAiteConv"
                Call ViewOpenSub(7)

        End Select

    End Sub

    '環境設定
    Private Sub mnEnvironment_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnEnvironmentOya.DropDownItemClicked

        Select Case e.ClickedItem.Name

            Case Is = "mnEnvironment"

                Dim NewFrm As New frmConfiguration
                ' A configuration dialog that returns Abort closes the main window too. The dialog
                ' is disposed by hand because a form shown with ShowDialog is not disposed when it
                ' closes.
                If NewFrm.ShowDialog() = DialogResult.Abort Then Close()
                NewFrm.Dispose()

        End Select

    End Sub

    '操作方法とバージョン情報
    Private Sub mnHelpOya_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnHelpOya.DropDownItemClicked

        ' The parent menu item's top-left corner is turned into screen coordinates. This is where
        ' the About box is placed, 60 pixels lower.
        Dim p As Point = Me.PointToScreen(New Point(e.ClickedItem.OwnerItem.Bounds.X, e.ClickedItem.OwnerItem.Bounds.Y))

        Select Case e.ClickedItem.Name

            Case Is = "mnOperation"
                'Help用ファイルが指定されたアプリケーションを実行
                Try
                    ' Opening the .htm file starts whatever program the system associates with it.
                    ' Any failure, whether the file is missing or there is no handler, shows the
                    ' same message.
                    Process.Start(My.Application.Info.DirectoryPath & "\Html\Help.htm")
                Catch ex As Exception
                    MsgBox("Help用ファイルが見つかりません", MsgBoxStyle.Exclamation, "徒然Ceremony.NX")
                    Exit Try
                End Try


            Case Is = "mnVersion"
                frmAbout2.LocationXLink = p.X
                frmAbout2.LocationYLink = p.Y + 60
                ' The location is passed in before the call, because ShowDialog makes the window
                ' modal and positions it when it opens.
                frmAbout2.ShowDialog()

        End Select

    End Sub

    'ツールストリップがクリックされた
    Private Sub ToolStrip1_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

        Dim p As Point = Me.PointToScreen(New Point(e.ClickedItem.Bounds.X, e.ClickedItem.Bounds.Y))

        ' The toolbar repeats the menu commands with "ts" names in place of "mn", mapping to the
        ' same view numbers.
        Select Case e.ClickedItem.Name

            Case Is = "tsExit"
                Me.Close()

            Case Is = "tsInputS"
                Call ViewOpenSub(0)

            Case Is = "tsSyokaiS"
                Call ViewOpenSub(1)

            Case Is = "tsInputR"
                Call ViewOpenSub(2)

            Case Is = "tsSyokaiR"
                Call ViewOpenSub(3)

            Case Is = "tsSearch"
                Call ViewOpenSub(4)

            Case Is = "tsPhotoSearch"
                Call ViewOpenSub(5)

            Case Is = "tsAiteSummary"
                Call ViewOpenSub(6)

            Case Is = "tsAiteConv"
                Call ViewOpenSub(7)

            Case Is = "tsEnvironment"

                Dim NewFrm As New frmConfiguration
                ' The same handling as the configuration menu item, so either entry point behaves
                ' identically.
                If NewFrm.ShowDialog() = DialogResult.Abort Then Close()
                NewFrm.Dispose()

        End Select

    End Sub

    'メニューの有効・無効をセット
    Private Sub MenuEnabledSub(ByVal view As Integer)

        'メニューを一旦有効にする
        mnInputS.Enabled = True
        mnSyokaiS.Enabled = True
        mnInputR.Enabled = True
        mnSyokaiR.Enabled = True
        mnSearch.Enabled = True
        mnPhotoSearch.Enabled = True
        mnAiteSummary.Enabled = True
        mnAiteConv.Enabled = True

        'ツールストリップに関して
        tsInputS.Enabled = True
        tsSyokaiS.Enabled = True
        tsInputR.Enabled = True
        tsSyokaiR.Enabled = True
        tsSearch.Enabled = True
        tsPhotoSearch.Enabled = True
        tsAiteSummary.Enabled = True
        tsAiteConv.Enabled = True

        '現在立ち上がっているものをdisable
        Select Case view

            ' All entries were re-enabled above, and now only the current view's pair is disabled.
            ' For example, view 3 disables mnSyokaiR and tsSyokaiR, so the open view cannot be
            ' reopened from either bar.
            Case Is = 0
                mnInputS.Enabled = False
                tsInputS.Enabled = False

            Case Is = 1
                mnSyokaiS.Enabled = False
                tsSyokaiS.Enabled = False

            Case Is = 2
                mnInputR.Enabled = False
                tsInputR.Enabled = False

            Case Is = 3
                mnSyokaiR.Enabled = False
                tsSyokaiR.Enabled = False

            Case Is = 4
                mnSearch.Enabled = False
                tsSearch.Enabled = False

            Case Is = 5
                mnPhotoSearch.Enabled = False
                tsPhotoSearch.Enabled = False

            Case Is = 6
                mnAiteSummary.Enabled = False
                tsAiteSummary.Enabled = False

            Case Is = 7
                mnAiteConv.Enabled = False
                tsAiteConv.Enabled = False

        End Select

    End Sub

    'ウィンドウのサイズを保存
    Private Sub WindowSizeSaveSub()

        ' Bounds are stored only in the Normal state, so a maximized or minimized window never
        ' overwrites the last restorable size.
        If WindowState = FormWindowState.Normal Then

            ' The values are stored as strings and read back with CInt in ViewOpenSub, so they
            ' must stay whole numbers.
            Call SaveSetting("PelriRa", "Startup", "MDITop", CStr(Me.Top))
            Call SaveSetting("PelriRa", "Startup", "MDILeft", CStr(Me.Left))
            Call SaveSetting("PelriRa", "Startup", "MDIWidth", CStr(Me.Width))
            Call SaveSetting("PelriRa", "Startup", "MDIHeight", CStr(Me.Height))

        End If

    End Sub


End Class
