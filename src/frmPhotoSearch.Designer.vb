<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhotoSearch
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

#Region "Windows フォーム デザイナで必要です。"
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Panel1 As System.Windows.Forms.Panel
#End Region
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhotoSearch))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1_0000 = New System.Windows.Forms.GroupBox()
        Me.lblDate_0000 = New System.Windows.Forms.Label()
        Me.PictureBox3_0000 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4_0000 = New System.Windows.Forms.PictureBox()
        Me.lblRiyu_0000 = New System.Windows.Forms.Label()
        Me.lblAite_0000 = New System.Windows.Forms.Label()
        Me.PictureBox1_0000 = New System.Windows.Forms.PictureBox()
        Me.searchBtn = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.csPhotoLarge = New System.Windows.Forms.ToolStripMenuItem()
        Me.csPopup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.csCancel = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1_0000.SuspendLayout()
        CType(Me.PictureBox3_0000, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4_0000, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1_0000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(12, 526)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(664, 38)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "○このウィンドウでは登録した写真を検索して表示することができます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "○検索の対象は､相手先、理由、品物、お返し、備考の5項目です。ス" & _
    "ペースで区切って複数の文字列を指定することができます。"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.Controls.Add(Me.GroupBox1_0000)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel1.Size = New System.Drawing.Size(960, 442)
        Me.Panel1.TabIndex = 0
        Me.Panel1.TabStop = True
        Me.Panel1.Visible = False
        '
        'GroupBox1_0000
        '
        Me.GroupBox1_0000.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1_0000.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1_0000.Controls.Add(Me.lblDate_0000)
        Me.GroupBox1_0000.Controls.Add(Me.PictureBox3_0000)
        Me.GroupBox1_0000.Controls.Add(Me.PictureBox4_0000)
        Me.GroupBox1_0000.Controls.Add(Me.lblRiyu_0000)
        Me.GroupBox1_0000.Controls.Add(Me.lblAite_0000)
        Me.GroupBox1_0000.Controls.Add(Me.PictureBox1_0000)
        Me.GroupBox1_0000.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1_0000.ForeColor = System.Drawing.Color.White
        Me.GroupBox1_0000.Location = New System.Drawing.Point(15, 18)
        Me.GroupBox1_0000.Name = "GroupBox1_0000"
        Me.GroupBox1_0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1_0000.Size = New System.Drawing.Size(240, 238)
        Me.GroupBox1_0000.TabIndex = 28
        Me.GroupBox1_0000.TabStop = False
        Me.GroupBox1_0000.Text = "GroupBox1_0000"
        '
        'lblDate_0000
        '
        Me.lblDate_0000.AutoSize = True
        Me.lblDate_0000.Location = New System.Drawing.Point(12, 168)
        Me.lblDate_0000.Name = "lblDate_0000"
        Me.lblDate_0000.Size = New System.Drawing.Size(84, 18)
        Me.lblDate_0000.TabIndex = 27
        Me.lblDate_0000.Text = "lblDate_0000"
        '
        'PictureBox3_0000
        '
        Me.PictureBox3_0000.BackgroundImage = CType(resources.GetObject("PictureBox3_0000.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3_0000.Location = New System.Drawing.Point(228, 48)
        Me.PictureBox3_0000.Name = "PictureBox3_0000"
        Me.PictureBox3_0000.Size = New System.Drawing.Size(4, 38)
        Me.PictureBox3_0000.TabIndex = 25
        Me.PictureBox3_0000.TabStop = False
        '
        'PictureBox4_0000
        '
        Me.PictureBox4_0000.BackgroundImage = CType(resources.GetObject("PictureBox4_0000.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4_0000.Location = New System.Drawing.Point(46, 156)
        Me.PictureBox4_0000.Name = "PictureBox4_0000"
        Me.PictureBox4_0000.Size = New System.Drawing.Size(38, 4)
        Me.PictureBox4_0000.TabIndex = 24
        Me.PictureBox4_0000.TabStop = False
        '
        'lblRiyu_0000
        '
        Me.lblRiyu_0000.AutoEllipsis = True
        Me.lblRiyu_0000.BackColor = System.Drawing.Color.Transparent
        Me.lblRiyu_0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRiyu_0000.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRiyu_0000.ForeColor = System.Drawing.Color.White
        Me.lblRiyu_0000.Location = New System.Drawing.Point(12, 207)
        Me.lblRiyu_0000.Name = "lblRiyu_0000"
        Me.lblRiyu_0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRiyu_0000.Size = New System.Drawing.Size(216, 18)
        Me.lblRiyu_0000.TabIndex = 16
        Me.lblRiyu_0000.Text = "lblRiyu_0000"
        '
        'lblAite_0000
        '
        Me.lblAite_0000.BackColor = System.Drawing.Color.Transparent
        Me.lblAite_0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAite_0000.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAite_0000.ForeColor = System.Drawing.Color.White
        Me.lblAite_0000.Location = New System.Drawing.Point(12, 187)
        Me.lblAite_0000.Name = "lblAite_0000"
        Me.lblAite_0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAite_0000.Size = New System.Drawing.Size(216, 18)
        Me.lblAite_0000.TabIndex = 17
        Me.lblAite_0000.Text = "lblAite_0000"
        Me.lblAite_0000.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1_0000
        '
        Me.PictureBox1_0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1_0000.Location = New System.Drawing.Point(12, 24)
        Me.PictureBox1_0000.Name = "PictureBox1_0000"
        Me.PictureBox1_0000.Size = New System.Drawing.Size(212, 128)
        Me.PictureBox1_0000.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1_0000.TabIndex = 23
        Me.PictureBox1_0000.TabStop = False
        '
        'searchBtn
        '
        Me.searchBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.searchBtn.BackColor = System.Drawing.SystemColors.Control
        Me.searchBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.searchBtn.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.searchBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.searchBtn.Image = CType(resources.GetObject("searchBtn.Image"), System.Drawing.Image)
        Me.searchBtn.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.searchBtn.Location = New System.Drawing.Point(864, 466)
        Me.searchBtn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.searchBtn.Name = "searchBtn"
        Me.searchBtn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.searchBtn.Size = New System.Drawing.Size(104, 51)
        Me.searchBtn.TabIndex = 94
        Me.searchBtn.Text = " 検索"
        Me.searchBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.searchBtn.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 457)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 60)
        Me.GroupBox2.TabIndex = 95
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "催事種類"
        Me.GroupBox2.Visible = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton3.Location = New System.Drawing.Point(186, 23)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton3.Size = New System.Drawing.Size(50, 22)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "両方"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton2.Location = New System.Drawing.Point(100, 23)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton2.Size = New System.Drawing.Size(86, 22)
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.Text = "いただき物"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton1.Location = New System.Drawing.Point(11, 23)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton1.Size = New System.Drawing.Size(86, 22)
        Me.RadioButton1.TabIndex = 3
        Me.RadioButton1.Text = "差し上げ物"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.ComboBox2)
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Controls.Add(Me.RadioButton4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(258, 457)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox3.Size = New System.Drawing.Size(294, 60)
        Me.GroupBox3.TabIndex = 96
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "贈答日範囲"
        Me.GroupBox3.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(229, 23)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(52, 23)
        Me.ComboBox2.TabIndex = 35
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"2000"})
        Me.ComboBox1.Location = New System.Drawing.Point(145, 23)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(52, 23)
        Me.ComboBox1.TabIndex = 34
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton5.Location = New System.Drawing.Point(75, 23)
        Me.RadioButton5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton5.Size = New System.Drawing.Size(50, 22)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "指定"
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton4.Location = New System.Drawing.Point(12, 23)
        Me.RadioButton4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton4.Size = New System.Drawing.Size(62, 22)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "すべて"
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(125, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(20, 18)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "自"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(197, 26)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(32, 18)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "～至"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.RadioButton7)
        Me.GroupBox4.Controls.Add(Me.RadioButton6)
        Me.GroupBox4.Controls.Add(Me.ComboBox3)
        Me.GroupBox4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(560, 457)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(256, 60)
        Me.GroupBox4.TabIndex = 97
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "検索テキスト"
        Me.GroupBox4.Visible = False
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton7.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton7.Location = New System.Drawing.Point(208, 23)
        Me.RadioButton7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton7.Size = New System.Drawing.Size(40, 22)
        Me.RadioButton7.TabIndex = 36
        Me.RadioButton7.Text = "Or"
        Me.RadioButton7.UseVisualStyleBackColor = False
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton6.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton6.Location = New System.Drawing.Point(160, 23)
        Me.RadioButton6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton6.Size = New System.Drawing.Size(48, 22)
        Me.RadioButton6.TabIndex = 37
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "And"
        Me.RadioButton6.UseVisualStyleBackColor = False
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ComboBox3.Location = New System.Drawing.Point(13, 24)
        Me.ComboBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox3.Size = New System.Drawing.Size(145, 20)
        Me.ComboBox3.TabIndex = 86
        Me.ComboBox3.Text = "ComboBox3"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.csPhotoLarge, Me.csPopup, Me.ToolStripSeparator1, Me.csCancel})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(173, 76)
        '
        'csPhotoLarge
        '
        Me.csPhotoLarge.Image = CType(resources.GetObject("csPhotoLarge.Image"), System.Drawing.Image)
        Me.csPhotoLarge.Name = "csPhotoLarge"
        Me.csPhotoLarge.Size = New System.Drawing.Size(172, 22)
        Me.csPhotoLarge.Text = "写真の拡大表示"
        '
        'csPopup
        '
        Me.csPopup.Name = "csPopup"
        Me.csPopup.Size = New System.Drawing.Size(172, 22)
        Me.csPopup.Text = "ポップアップ表示"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'csCancel
        '
        Me.csCancel.Name = "csCancel"
        Me.csCancel.Size = New System.Drawing.Size(172, 22)
        Me.csCancel.Text = "キャンセル"
        '
        'frmPhotoSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(980, 573)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.searchBtn)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPhotoSearch"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1_0000.ResumeLayout(False)
        Me.GroupBox1_0000.PerformLayout()
        CType(Me.PictureBox3_0000, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4_0000, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1_0000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents searchBtn As System.Windows.Forms.Button
    Public WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Public WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Public WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox1_0000 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox3_0000 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4_0000 As System.Windows.Forms.PictureBox
    Public WithEvents lblRiyu_0000 As System.Windows.Forms.Label
    Public WithEvents lblAite_0000 As System.Windows.Forms.Label
    Public WithEvents PictureBox1_0000 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents csPhotoLarge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csCancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csPopup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblDate_0000 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
