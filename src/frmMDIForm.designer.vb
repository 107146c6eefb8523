<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMDIForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Public WithEvents mnExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnExitOya As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnInputS As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnSyokaiS As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnSendOya As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnInputR As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnSyokaiR As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnGetOya As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnSearch As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnPhotoSearch As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnAiteSummary As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnOperationOya As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnAiteConv As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnUtilityOya As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnEnvironment As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnEnvironmentOya As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnOperation As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnHelpOya As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tsExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsInputS As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsSyokaiS As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsInputR As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsSyokaiR As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsPhotoSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsAiteSummary As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsEnvironment As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ssLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ssLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ssLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsAiteConv As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnVersion As System.Windows.Forms.ToolStripMenuItem
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMDIForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsExit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsInputS = New System.Windows.Forms.ToolStripButton()
        Me.tsSyokaiS = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsInputR = New System.Windows.Forms.ToolStripButton()
        Me.tsSyokaiR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsSearch = New System.Windows.Forms.ToolStripButton()
        Me.tsPhotoSearch = New System.Windows.Forms.ToolStripButton()
        Me.tsAiteSummary = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsAiteConv = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsEnvironment = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnExitOya = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSendOya = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnInputS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSyokaiS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnGetOya = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnInputR = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSyokaiR = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnOperationOya = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnPhotoSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnAiteSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnUtilityOya = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnAiteConv = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnEnvironmentOya = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnEnvironment = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnHelpOya = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnOperation = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ssLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ssLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ssLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsExit, Me.ToolStripSeparator1, Me.tsInputS, Me.tsSyokaiS, Me.ToolStripSeparator5, Me.tsInputR, Me.tsSyokaiR, Me.ToolStripSeparator2, Me.tsSearch, Me.tsPhotoSearch, Me.tsAiteSummary, Me.ToolStripSeparator3, Me.tsAiteConv, Me.ToolStripSeparator4, Me.tsEnvironment})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 26)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(995, 25)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 0
        '
        'tsExit
        '
        Me.tsExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsExit.Image = CType(resources.GetObject("tsExit.Image"), System.Drawing.Image)
        Me.tsExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsExit.Name = "tsExit"
        Me.tsExit.Size = New System.Drawing.Size(23, 22)
        Me.tsExit.ToolTipText = "終了"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsInputS
        '
        Me.tsInputS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsInputS.Image = CType(resources.GetObject("tsInputS.Image"), System.Drawing.Image)
        Me.tsInputS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsInputS.Name = "tsInputS"
        Me.tsInputS.Size = New System.Drawing.Size(23, 22)
        Me.tsInputS.ToolTipText = "差し上げた物の入力"
        '
        'tsSyokaiS
        '
        Me.tsSyokaiS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsSyokaiS.Image = CType(resources.GetObject("tsSyokaiS.Image"), System.Drawing.Image)
        Me.tsSyokaiS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsSyokaiS.Name = "tsSyokaiS"
        Me.tsSyokaiS.Size = New System.Drawing.Size(23, 22)
        Me.tsSyokaiS.ToolTipText = "差し上げた物の閲覧"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'tsInputR
        '
        Me.tsInputR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsInputR.Image = CType(resources.GetObject("tsInputR.Image"), System.Drawing.Image)
        Me.tsInputR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsInputR.Name = "tsInputR"
        Me.tsInputR.Size = New System.Drawing.Size(23, 22)
        Me.tsInputR.ToolTipText = "いただき物の入力"
        '
        'tsSyokaiR
        '
        Me.tsSyokaiR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsSyokaiR.Image = CType(resources.GetObject("tsSyokaiR.Image"), System.Drawing.Image)
        Me.tsSyokaiR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsSyokaiR.Name = "tsSyokaiR"
        Me.tsSyokaiR.Size = New System.Drawing.Size(23, 22)
        Me.tsSyokaiR.ToolTipText = "いただき物の閲覧"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsSearch
        '
        Me.tsSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsSearch.Image = CType(resources.GetObject("tsSearch.Image"), System.Drawing.Image)
        Me.tsSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsSearch.Name = "tsSearch"
        Me.tsSearch.Size = New System.Drawing.Size(23, 22)
        Me.tsSearch.ToolTipText = "テキストの検索"
        '
        'tsPhotoSearch
        '
        Me.tsPhotoSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsPhotoSearch.Image = CType(resources.GetObject("tsPhotoSearch.Image"), System.Drawing.Image)
        Me.tsPhotoSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsPhotoSearch.Name = "tsPhotoSearch"
        Me.tsPhotoSearch.Size = New System.Drawing.Size(23, 22)
        Me.tsPhotoSearch.ToolTipText = "写真の検索"
        '
        'tsAiteSummary
        '
        Me.tsAiteSummary.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsAiteSummary.Image = CType(resources.GetObject("tsAiteSummary.Image"), System.Drawing.Image)
        Me.tsAiteSummary.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsAiteSummary.Name = "tsAiteSummary"
        Me.tsAiteSummary.Size = New System.Drawing.Size(23, 22)
        Me.tsAiteSummary.ToolTipText = "相手先別の実績集計"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsAiteConv
        '
        Me.tsAiteConv.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsAiteConv.Image = CType(resources.GetObject("tsAiteConv.Image"), System.Drawing.Image)
        Me.tsAiteConv.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsAiteConv.Name = "tsAiteConv"
        Me.tsAiteConv.Size = New System.Drawing.Size(23, 22)
        Me.tsAiteConv.Text = "相手先名の変換"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'tsEnvironment
        '
        Me.tsEnvironment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsEnvironment.Image = CType(resources.GetObject("tsEnvironment.Image"), System.Drawing.Image)
        Me.tsEnvironment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsEnvironment.Name = "tsEnvironment"
        Me.tsEnvironment.Size = New System.Drawing.Size(23, 22)
        Me.tsEnvironment.ToolTipText = "環境設定"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnExitOya, Me.mnSendOya, Me.mnGetOya, Me.mnOperationOya, Me.mnUtilityOya, Me.mnEnvironmentOya, Me.mnHelpOya})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(995, 26)
        Me.MenuStrip1.TabIndex = 2
        '
        'mnExitOya
        '
        Me.mnExitOya.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnExit})
        Me.mnExitOya.Name = "mnExitOya"
        Me.mnExitOya.Size = New System.Drawing.Size(89, 22)
        Me.mnExitOya.Text = " ファイル(&F)"
        '
        'mnExit
        '
        Me.mnExit.Name = "mnExit"
        Me.mnExit.Size = New System.Drawing.Size(118, 22)
        Me.mnExit.Text = "終了(&X)"
        '
        'mnSendOya
        '
        Me.mnSendOya.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnInputS, Me.mnSyokaiS})
        Me.mnSendOya.Name = "mnSendOya"
        Me.mnSendOya.Size = New System.Drawing.Size(98, 22)
        Me.mnSendOya.Text = "差し上げ物(&S)"
        '
        'mnInputS
        '
        Me.mnInputS.Image = CType(resources.GetObject("mnInputS.Image"), System.Drawing.Image)
        Me.mnInputS.Name = "mnInputS"
        Me.mnInputS.Size = New System.Drawing.Size(118, 22)
        Me.mnInputS.Text = "入力(&I)"
        '
        'mnSyokaiS
        '
        Me.mnSyokaiS.Image = CType(resources.GetObject("mnSyokaiS.Image"), System.Drawing.Image)
        Me.mnSyokaiS.Name = "mnSyokaiS"
        Me.mnSyokaiS.Size = New System.Drawing.Size(118, 22)
        Me.mnSyokaiS.Text = "閲覧(&S)"
        '
        'mnGetOya
        '
        Me.mnGetOya.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnInputR, Me.mnSyokaiR})
        Me.mnGetOya.Name = "mnGetOya"
        Me.mnGetOya.Size = New System.Drawing.Size(98, 22)
        Me.mnGetOya.Text = "いただき物(&R)"
        '
        'mnInputR
        '
        Me.mnInputR.Image = CType(resources.GetObject("mnInputR.Image"), System.Drawing.Image)
        Me.mnInputR.Name = "mnInputR"
        Me.mnInputR.Size = New System.Drawing.Size(118, 22)
        Me.mnInputR.Text = "入力(&I)"
        '
        'mnSyokaiR
        '
        Me.mnSyokaiR.Image = CType(resources.GetObject("mnSyokaiR.Image"), System.Drawing.Image)
        Me.mnSyokaiR.Name = "mnSyokaiR"
        Me.mnSyokaiR.Size = New System.Drawing.Size(118, 22)
        Me.mnSyokaiR.Text = "閲覧(&S)"
        '
        'mnOperationOya
        '
        Me.mnOperationOya.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnSearch, Me.mnPhotoSearch, Me.mnAiteSummary})
        Me.mnOperationOya.Name = "mnOperationOya"
        Me.mnOperationOya.Size = New System.Drawing.Size(98, 22)
        Me.mnOperationOya.Text = "検索・集計(&K)"
        '
        'mnSearch
        '
        Me.mnSearch.Image = CType(resources.GetObject("mnSearch.Image"), System.Drawing.Image)
        Me.mnSearch.Name = "mnSearch"
        Me.mnSearch.Size = New System.Drawing.Size(202, 22)
        Me.mnSearch.Text = "テキストの検索(&S)"
        '
        'mnPhotoSearch
        '
        Me.mnPhotoSearch.Image = CType(resources.GetObject("mnPhotoSearch.Image"), System.Drawing.Image)
        Me.mnPhotoSearch.Name = "mnPhotoSearch"
        Me.mnPhotoSearch.Size = New System.Drawing.Size(202, 22)
        Me.mnPhotoSearch.Text = "写真の検索(&P)"
        '
        'mnAiteSummary
        '
        Me.mnAiteSummary.Image = CType(resources.GetObject("mnAiteSummary.Image"), System.Drawing.Image)
        Me.mnAiteSummary.Name = "mnAiteSummary"
        Me.mnAiteSummary.Size = New System.Drawing.Size(202, 22)
        Me.mnAiteSummary.Text = "相手先別の実績集計(&A)"
        '
        'mnUtilityOya
        '
        Me.mnUtilityOya.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnAiteConv})
        Me.mnUtilityOya.Name = "mnUtilityOya"
        Me.mnUtilityOya.Size = New System.Drawing.Size(63, 22)
        Me.mnUtilityOya.Text = "補助(&O)"
        '
        'mnAiteConv
        '
        Me.mnAiteConv.Image = CType(resources.GetObject("mnAiteConv.Image"), System.Drawing.Image)
        Me.mnAiteConv.Name = "mnAiteConv"
        Me.mnAiteConv.Size = New System.Drawing.Size(178, 22)
        Me.mnAiteConv.Text = "相手先名の変換(&C)"
        '
        'mnEnvironmentOya
        '
        Me.mnEnvironmentOya.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnEnvironment})
        Me.mnEnvironmentOya.Name = "mnEnvironmentOya"
        Me.mnEnvironmentOya.Size = New System.Drawing.Size(86, 22)
        Me.mnEnvironmentOya.Text = "環境設定(&T)"
        '
        'mnEnvironment
        '
        Me.mnEnvironment.Image = CType(resources.GetObject("mnEnvironment.Image"), System.Drawing.Image)
        Me.mnEnvironment.Name = "mnEnvironment"
        Me.mnEnvironment.Size = New System.Drawing.Size(152, 22)
        Me.mnEnvironment.Text = "環境設定(&T)"
        '
        'mnHelpOya
        '
        Me.mnHelpOya.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnOperation, Me.ToolStripSeparator6, Me.mnVersion})
        Me.mnHelpOya.Name = "mnHelpOya"
        Me.mnHelpOya.Size = New System.Drawing.Size(83, 22)
        Me.mnHelpOya.Text = " ヘルプ (&H)"
        '
        'mnOperation
        '
        Me.mnOperation.Image = CType(resources.GetObject("mnOperation.Image"), System.Drawing.Image)
        Me.mnOperation.Name = "mnOperation"
        Me.mnOperation.Size = New System.Drawing.Size(178, 22)
        Me.mnOperation.Text = "操作方法(&O)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(175, 6)
        '
        'mnVersion
        '
        Me.mnVersion.Name = "mnVersion"
        Me.mnVersion.Size = New System.Drawing.Size(178, 22)
        Me.mnVersion.Text = "バージョン情報(&V)"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssLabel1, Me.ssLabel2, Me.ssLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 620)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(995, 23)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ssLabel1
        '
        Me.ssLabel1.Name = "ssLabel1"
        Me.ssLabel1.Size = New System.Drawing.Size(58, 18)
        Me.ssLabel1.Text = "ssLabel1"
        Me.ssLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ssLabel2
        '
        Me.ssLabel2.Name = "ssLabel2"
        Me.ssLabel2.Size = New System.Drawing.Size(58, 18)
        Me.ssLabel2.Text = "ssLabel2"
        Me.ssLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ssLabel3
        '
        Me.ssLabel3.Name = "ssLabel3"
        Me.ssLabel3.Size = New System.Drawing.Size(864, 18)
        Me.ssLabel3.Spring = True
        Me.ssLabel3.Text = "ssLabel3"
        Me.ssLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMDIForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(995, 643)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(3, 41)
        Me.MinimumSize = New System.Drawing.Size(916, 587)
        Me.Name = "frmMDIForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "徒然Ceremony.NX"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
