<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSizeChange
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSizeChange))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ssLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ssLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ssLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ssLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ssLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ssLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ssLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ssLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsExit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsSmall = New System.Windows.Forms.ToolStripButton()
        Me.tsLarge = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts0 = New System.Windows.Forms.ToolStripButton()
        Me.tsLeft90 = New System.Windows.Forms.ToolStripButton()
        Me.ts180 = New System.Windows.Forms.ToolStripButton()
        Me.tsRight90 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsOriginal = New System.Windows.Forms.ToolStripButton()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Combo1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Panel1.Location = New System.Drawing.Point(11, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel1.Size = New System.Drawing.Size(320, 22)
        Me.Panel1.TabIndex = 18
        Me.Panel1.TabStop = True
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1.Location = New System.Drawing.Point(56, 0)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(57, 20)
        Me.Combo1.TabIndex = 5
        Me.Combo1.Text = "Combo1"
        Me.ToolTip1.SetToolTip(Me.Combo1, "ズーム比を指定します")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(4, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(47, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "ズーム比"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox1.Location = New System.Drawing.Point(4, 84)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PictureBox1.Size = New System.Drawing.Size(522, 190)
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssLabel1, Me.ssLabel2, Me.ssLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 298)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(530, 23)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 21
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ssLabel1
        '
        Me.ssLabel1.Name = "ssLabel1"
        Me.ssLabel1.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ssLabel1.Size = New System.Drawing.Size(68, 18)
        Me.ssLabel1.Text = "ssLabel1"
        Me.ssLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ssLabel2
        '
        Me.ssLabel2.Name = "ssLabel2"
        Me.ssLabel2.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ssLabel2.Size = New System.Drawing.Size(68, 18)
        Me.ssLabel2.Text = "ssLabel2"
        Me.ssLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ssLabel3
        '
        Me.ssLabel3.Name = "ssLabel3"
        Me.ssLabel3.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ssLabel3.Size = New System.Drawing.Size(348, 18)
        Me.ssLabel3.Spring = True
        Me.ssLabel3.Text = "ssLabel3"
        Me.ssLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusStrip2
        '
        Me.StatusStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssLabel11, Me.ssLabel12, Me.ssLabel13, Me.ssLabel14, Me.ssLabel15})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 27)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(530, 23)
        Me.StatusStrip2.SizingGrip = False
        Me.StatusStrip2.TabIndex = 22
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ssLabel11
        '
        Me.ssLabel11.Name = "ssLabel11"
        Me.ssLabel11.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ssLabel11.Size = New System.Drawing.Size(75, 18)
        Me.ssLabel11.Text = "ssLabel11"
        '
        'ssLabel12
        '
        Me.ssLabel12.Name = "ssLabel12"
        Me.ssLabel12.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ssLabel12.Size = New System.Drawing.Size(75, 18)
        Me.ssLabel12.Text = "ssLabel12"
        '
        'ssLabel13
        '
        Me.ssLabel13.Name = "ssLabel13"
        Me.ssLabel13.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ssLabel13.Size = New System.Drawing.Size(75, 18)
        Me.ssLabel13.Text = "ssLabel13"
        '
        'ssLabel14
        '
        Me.ssLabel14.Name = "ssLabel14"
        Me.ssLabel14.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ssLabel14.Size = New System.Drawing.Size(75, 18)
        Me.ssLabel14.Text = "ssLabel14"
        '
        'ssLabel15
        '
        Me.ssLabel15.Name = "ssLabel15"
        Me.ssLabel15.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ssLabel15.Size = New System.Drawing.Size(215, 18)
        Me.ssLabel15.Spring = True
        Me.ssLabel15.Text = "ssLabel15"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsExit, Me.ToolStripSeparator1, Me.tsSave, Me.ToolStripSeparator2, Me.tsSmall, Me.tsLarge, Me.ToolStripSeparator3, Me.ts0, Me.tsLeft90, Me.ts180, Me.tsRight90, Me.ToolStripSeparator4, Me.tsOriginal})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(5, 0, 1, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(530, 27)
        Me.ToolStrip1.TabIndex = 23
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsExit
        '
        Me.tsExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsExit.Image = CType(resources.GetObject("tsExit.Image"), System.Drawing.Image)
        Me.tsExit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsExit.Name = "tsExit"
        Me.tsExit.Size = New System.Drawing.Size(23, 24)
        Me.tsExit.ToolTipText = "保存せずにダイアログを閉じる"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'tsSave
        '
        Me.tsSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsSave.Image = CType(resources.GetObject("tsSave.Image"), System.Drawing.Image)
        Me.tsSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsSave.Name = "tsSave"
        Me.tsSave.Size = New System.Drawing.Size(23, 24)
        Me.tsSave.ToolTipText = "保存して閉じる"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'tsSmall
        '
        Me.tsSmall.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsSmall.Image = CType(resources.GetObject("tsSmall.Image"), System.Drawing.Image)
        Me.tsSmall.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsSmall.Name = "tsSmall"
        Me.tsSmall.Size = New System.Drawing.Size(24, 24)
        Me.tsSmall.ToolTipText = "10%縮小する"
        '
        'tsLarge
        '
        Me.tsLarge.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsLarge.Image = CType(resources.GetObject("tsLarge.Image"), System.Drawing.Image)
        Me.tsLarge.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsLarge.Name = "tsLarge"
        Me.tsLarge.Size = New System.Drawing.Size(24, 24)
        Me.tsLarge.ToolTipText = "10%拡大する"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'ts0
        '
        Me.ts0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts0.Image = CType(resources.GetObject("ts0.Image"), System.Drawing.Image)
        Me.ts0.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts0.Name = "ts0"
        Me.ts0.Size = New System.Drawing.Size(24, 24)
        Me.ts0.ToolTipText = "上向きに戻す"
        '
        'tsLeft90
        '
        Me.tsLeft90.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsLeft90.Image = CType(resources.GetObject("tsLeft90.Image"), System.Drawing.Image)
        Me.tsLeft90.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsLeft90.Name = "tsLeft90"
        Me.tsLeft90.Size = New System.Drawing.Size(24, 24)
        Me.tsLeft90.ToolTipText = "左へ90度回転する"
        '
        'ts180
        '
        Me.ts180.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts180.Image = CType(resources.GetObject("ts180.Image"), System.Drawing.Image)
        Me.ts180.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts180.Name = "ts180"
        Me.ts180.Size = New System.Drawing.Size(24, 24)
        Me.ts180.ToolTipText = "上下に反転する"
        '
        'tsRight90
        '
        Me.tsRight90.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsRight90.Image = CType(resources.GetObject("tsRight90.Image"), System.Drawing.Image)
        Me.tsRight90.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsRight90.Name = "tsRight90"
        Me.tsRight90.Size = New System.Drawing.Size(24, 24)
        Me.tsRight90.ToolTipText = "右へ90度回転する"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'tsOriginal
        '
        Me.tsOriginal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsOriginal.Image = CType(resources.GetObject("tsOriginal.Image"), System.Drawing.Image)
        Me.tsOriginal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsOriginal.Name = "tsOriginal"
        Me.tsOriginal.Size = New System.Drawing.Size(24, 24)
        Me.tsOriginal.ToolTipText = "原画に戻す"
        '
        'frmSizeChange
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(530, 321)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSizeChange"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "写真のサイズ変更＆縦横変換"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Combo1 As System.Windows.Forms.ComboBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ssLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ssLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ssLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ssLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ssLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ssLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ssLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ssLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsSmall As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsLarge As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ts0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsLeft90 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts180 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsRight90 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsOriginal As System.Windows.Forms.ToolStripButton
End Class
