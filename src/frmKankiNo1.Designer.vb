<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmKankiNo1
#Region "Windows フォーム デザイナーで生成されたコード "

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナーで必要です。
		InitializeComponent()
		IsInitializing = False
		Me.MdiParent = frmACE
		frmACE.Show()
	End Sub

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents txtKaisuu As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
	Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
	Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
	Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
	Public WithEvents _fraV_1 As System.Windows.Forms.GroupBox
	Public WithEvents lblYouseki As System.Windows.Forms.Label
	Public WithEvents _lblKNo1_3 As System.Windows.Forms.Label
	Public WithEvents _lblKNo1_0 As System.Windows.Forms.Label
	Public WithEvents lblKaiFuu As System.Windows.Forms.Label
	Public WithEvents _lblKNo1_1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo1_11 As System.Windows.Forms.Label
	Public WithEvents _lblKNo1_2 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents _stbHeading_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel5 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel6 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stbHeading As System.Windows.Forms.StatusStrip
	Public WithEvents lblMessage As System.Windows.Forms.Label
	Public picUNIT(2) As System.Windows.Forms.PictureBox
	Public txtV(1) As System.Windows.Forms.TextBox
	Public fraV(1) As System.Windows.Forms.GroupBox

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCANCEL = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.txtKaisuu = New System.Windows.Forms.TextBox
        Me.Command1 = New System.Windows.Forms.Button
        Me._fraV_0 = New System.Windows.Forms.GroupBox
        Me._txtV_0 = New System.Windows.Forms.TextBox
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox
        Me._fraV_1 = New System.Windows.Forms.GroupBox
        Me._txtV_1 = New System.Windows.Forms.TextBox
        Me._picUNIT_2 = New System.Windows.Forms.PictureBox
        Me.lblYouseki = New System.Windows.Forms.Label
        Me._lblKNo1_3 = New System.Windows.Forms.Label
        Me._lblKNo1_0 = New System.Windows.Forms.Label
        Me.lblKaiFuu = New System.Windows.Forms.Label
        Me._lblKNo1_1 = New System.Windows.Forms.Label
        Me._lblKNo1_11 = New System.Windows.Forms.Label
        Me._lblKNo1_2 = New System.Windows.Forms.Label
        Me.stbHeading = New System.Windows.Forms.StatusStrip
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblMessage = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        Me._fraV_0.SuspendLayout()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_1.SuspendLayout()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stbHeading.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(500, 320)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 5
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(420, 320)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txtKaisuu)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Controls.Add(Me._fraV_0)
        Me.Frame1.Controls.Add(Me._picUNIT_0)
        Me.Frame1.Controls.Add(Me._fraV_1)
        Me.Frame1.Controls.Add(Me.lblYouseki)
        Me.Frame1.Controls.Add(Me._lblKNo1_3)
        Me.Frame1.Controls.Add(Me._lblKNo1_0)
        Me.Frame1.Controls.Add(Me.lblKaiFuu)
        Me.Frame1.Controls.Add(Me._lblKNo1_1)
        Me.Frame1.Controls.Add(Me._lblKNo1_11)
        Me.Frame1.Controls.Add(Me._lblKNo1_2)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 22)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(569, 292)
        Me.Frame1.TabIndex = 7
        Me.Frame1.TabStop = False
        '
        'txtKaisuu
        '
        Me.txtKaisuu.AcceptsReturn = True
        Me.txtKaisuu.BackColor = System.Drawing.SystemColors.Window
        Me.txtKaisuu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKaisuu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKaisuu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKaisuu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaisuu.Location = New System.Drawing.Point(264, 73)
        Me.txtKaisuu.MaxLength = 4
        Me.txtKaisuu.Name = "txtKaisuu"
        Me.txtKaisuu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKaisuu.Size = New System.Drawing.Size(41, 22)
        Me.txtKaisuu.TabIndex = 0
        Me.txtKaisuu.Tag = "4,1,0.1,99.9"
        Me.txtKaisuu.Text = "99.9"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(424, 73)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(61, 29)
        Me.Command1.TabIndex = 1
        Me.Command1.Text = "参考"
        Me.Command1.UseVisualStyleBackColor = False
        '
        '_fraV_0
        '
        Me._fraV_0.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_0.Controls.Add(Me._txtV_0)
        Me._fraV_0.Controls.Add(Me._picUNIT_1)
        Me._fraV_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_0.Location = New System.Drawing.Point(184, 189)
        Me._fraV_0.Name = "_fraV_0"
        Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_0.Size = New System.Drawing.Size(125, 44)
        Me._fraV_0.TabIndex = 2
        Me._fraV_0.TabStop = False
        Me._fraV_0.Text = "排気決定風量"
        '
        '_txtV_0
        '
        Me._txtV_0.AcceptsReturn = True
        Me._txtV_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtV_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtV_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtV_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtV_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtV_0.Location = New System.Drawing.Point(16, 16)
        Me._txtV_0.MaxLength = 6
        Me._txtV_0.Name = "_txtV_0"
        Me._txtV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtV_0.Size = New System.Drawing.Size(61, 22)
        Me._txtV_0.TabIndex = 2
        Me._txtV_0.Text = "0"
        '
        '_picUNIT_1
        '
        Me._picUNIT_1.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_1.Enabled = False
        Me._picUNIT_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_1.Location = New System.Drawing.Point(80, 20)
        Me._picUNIT_1.Name = "_picUNIT_1"
        Me._picUNIT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_1.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_1.TabIndex = 12
        Me._picUNIT_1.TabStop = False
        Me._picUNIT_1.Tag = "2"
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Enabled = False
        Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(224, 124)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_0.TabIndex = 10
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "2"
        '
        '_fraV_1
        '
        Me._fraV_1.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_1.Controls.Add(Me._txtV_1)
        Me._fraV_1.Controls.Add(Me._picUNIT_2)
        Me._fraV_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_1.Location = New System.Drawing.Point(312, 189)
        Me._fraV_1.Name = "_fraV_1"
        Me._fraV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_1.Size = New System.Drawing.Size(125, 44)
        Me._fraV_1.TabIndex = 3
        Me._fraV_1.TabStop = False
        Me._fraV_1.Text = "給気決定風量"
        '
        '_txtV_1
        '
        Me._txtV_1.AcceptsReturn = True
        Me._txtV_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtV_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtV_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtV_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtV_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtV_1.Location = New System.Drawing.Point(16, 16)
        Me._txtV_1.MaxLength = 6
        Me._txtV_1.Name = "_txtV_1"
        Me._txtV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtV_1.Size = New System.Drawing.Size(61, 22)
        Me._txtV_1.TabIndex = 3
        Me._txtV_1.Text = "0"
        '
        '_picUNIT_2
        '
        Me._picUNIT_2.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_2.Enabled = False
        Me._picUNIT_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_2.Location = New System.Drawing.Point(80, 20)
        Me._picUNIT_2.Name = "_picUNIT_2"
        Me._picUNIT_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_2.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_2.TabIndex = 9
        Me._picUNIT_2.TabStop = False
        Me._picUNIT_2.Tag = "2"
        '
        'lblYouseki
        '
        Me.lblYouseki.BackColor = System.Drawing.SystemColors.Control
        Me.lblYouseki.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYouseki.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYouseki.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYouseki.Location = New System.Drawing.Point(160, 76)
        Me.lblYouseki.Name = "lblYouseki"
        Me.lblYouseki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYouseki.Size = New System.Drawing.Size(73, 17)
        Me.lblYouseki.TabIndex = 19
        Me.lblYouseki.Text = "300.0"
        Me.lblYouseki.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo1_3
        '
        Me._lblKNo1_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo1_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo1_3.Location = New System.Drawing.Point(256, 97)
        Me._lblKNo1_3.Name = "_lblKNo1_3"
        Me._lblKNo1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo1_3.Size = New System.Drawing.Size(112, 22)
        Me._lblKNo1_3.TabIndex = 18
        Me._lblKNo1_3.Text = "(0.1 ～ 99.9)"
        '
        '_lblKNo1_0
        '
        Me._lblKNo1_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo1_0.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo1_0.Location = New System.Drawing.Point(135, 76)
        Me._lblKNo1_0.Name = "_lblKNo1_0"
        Me._lblKNo1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo1_0.Size = New System.Drawing.Size(21, 17)
        Me._lblKNo1_0.TabIndex = 17
        Me._lblKNo1_0.Text = "＝"
        Me._lblKNo1_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKaiFuu
        '
        Me.lblKaiFuu.BackColor = System.Drawing.SystemColors.Control
        Me.lblKaiFuu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKaiFuu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaiFuu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKaiFuu.Location = New System.Drawing.Point(160, 124)
        Me.lblKaiFuu.Name = "lblKaiFuu"
        Me.lblKaiFuu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKaiFuu.Size = New System.Drawing.Size(64, 17)
        Me.lblKaiFuu.TabIndex = 16
        Me.lblKaiFuu.Text = "   3000"
        Me.lblKaiFuu.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo1_1
        '
        Me._lblKNo1_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo1_1.Location = New System.Drawing.Point(232, 76)
        Me._lblKNo1_1.Name = "_lblKNo1_1"
        Me._lblKNo1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo1_1.Size = New System.Drawing.Size(29, 17)
        Me._lblKNo1_1.TabIndex = 15
        Me._lblKNo1_1.Text = "×"
        Me._lblKNo1_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblKNo1_11
        '
        Me._lblKNo1_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo1_11.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo1_11.Location = New System.Drawing.Point(135, 124)
        Me._lblKNo1_11.Name = "_lblKNo1_11"
        Me._lblKNo1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo1_11.Size = New System.Drawing.Size(21, 17)
        Me._lblKNo1_11.TabIndex = 14
        Me._lblKNo1_11.Text = "＝"
        Me._lblKNo1_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblKNo1_2
        '
        Me._lblKNo1_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo1_2.Location = New System.Drawing.Point(128, 52)
        Me._lblKNo1_2.Name = "_lblKNo1_2"
        Me._lblKNo1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo1_2.Size = New System.Drawing.Size(181, 17)
        Me._lblKNo1_2.TabIndex = 13
        Me._lblKNo1_2.Text = "Ｑ＝室容積×換気回数"
        '
        'stbHeading
        '
        Me.stbHeading.BackColor = System.Drawing.SystemColors.Control
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4, Me._stbHeading_Panel5, Me._stbHeading_Panel6})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(588, 22)
        Me.stbHeading.SizingGrip = False
        Me.stbHeading.TabIndex = 6
        '
        '_stbHeading_Panel1
        '
        Me._stbHeading_Panel1.AutoSize = False
        Me._stbHeading_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel1.Name = "_stbHeading_Panel1"
        Me._stbHeading_Panel1.Size = New System.Drawing.Size(67, 22)
        Me._stbHeading_Panel1.Text = "階"
        Me._stbHeading_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbHeading_Panel1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbHeading_Panel2
        '
        Me._stbHeading_Panel2.AutoSize = False
        Me._stbHeading_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel2.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel2.Name = "_stbHeading_Panel2"
        Me._stbHeading_Panel2.Size = New System.Drawing.Size(34, 20)
        Me._stbHeading_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel3
        '
        Me._stbHeading_Panel3.AutoSize = False
        Me._stbHeading_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel3.Name = "_stbHeading_Panel3"
        Me._stbHeading_Panel3.Size = New System.Drawing.Size(61, 22)
        Me._stbHeading_Panel3.Text = "室記号"
        Me._stbHeading_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbHeading_Panel3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbHeading_Panel4
        '
        Me._stbHeading_Panel4.AutoSize = False
        Me._stbHeading_Panel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel4.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel4.Name = "_stbHeading_Panel4"
        Me._stbHeading_Panel4.Size = New System.Drawing.Size(64, 20)
        Me._stbHeading_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel5
        '
        Me._stbHeading_Panel5.AutoSize = False
        Me._stbHeading_Panel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel5.Name = "_stbHeading_Panel5"
        Me._stbHeading_Panel5.Size = New System.Drawing.Size(54, 22)
        Me._stbHeading_Panel5.Text = "室名称"
        Me._stbHeading_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbHeading_Panel5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbHeading_Panel6
        '
        Me._stbHeading_Panel6.AutoSize = False
        Me._stbHeading_Panel6.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel6.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel6.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel6.Name = "_stbHeading_Panel6"
        Me._stbHeading_Panel6.Size = New System.Drawing.Size(188, 20)
        Me._stbHeading_Panel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.SystemColors.Control
        Me.lblMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMessage.Location = New System.Drawing.Point(8, 324)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(401, 26)
        Me.lblMessage.TabIndex = 20
        '
        'frmKankiNo1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(588, 354)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.stbHeading)
        Me.Controls.Add(Me.lblMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(33, 165)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKankiNo1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［換気回数］"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me._fraV_0.ResumeLayout(False)
        Me._fraV_0.PerformLayout()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_1.ResumeLayout(False)
        Me._fraV_1.PerformLayout()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region
End Class
