<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKankiNo18
#Region "Windows フォーム デザイナによって生成されたコード "
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo3_0 As System.Windows.Forms.Label
	Public WithEvents _lblKNo3_2 As System.Windows.Forms.Label
	Public WithEvents _lblKNo3_5 As System.Windows.Forms.Label
	Public WithEvents _lblKNo3_1 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
	Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
	Public WithEvents _fraV_1 As System.Windows.Forms.GroupBox
	Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
	Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
	Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
	Public WithEvents _txtAldehyde_2 As System.Windows.Forms.TextBox
	Public WithEvents _txtAldehyde_1 As System.Windows.Forms.TextBox
	Public WithEvents _txtAldehyde_0 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_5 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
	Public WithEvents _cmdREF_0 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents _lblKNo3_19 As System.Windows.Forms.Label
	Public WithEvents lblV As System.Windows.Forms.Label
	Public WithEvents _lblKNo3_12 As System.Windows.Forms.Label
	Public WithEvents _lblKNo3_6 As System.Windows.Forms.Label
	Public WithEvents _lblKNo3_21 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents _stbHeading_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel5 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel6 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stbHeading As System.Windows.Forms.StatusStrip
	Public WithEvents lblMessage As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdCANCEL = New System.Windows.Forms.Button()
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.Picture1 = New System.Windows.Forms.Panel()
		Me.Line1 = New System.Windows.Forms.Label()
		Me._lblKNo3_0 = New System.Windows.Forms.Label()
		Me._lblKNo3_2 = New System.Windows.Forms.Label()
		Me._lblKNo3_5 = New System.Windows.Forms.Label()
		Me._lblKNo3_1 = New System.Windows.Forms.Label()
		Me._fraV_1 = New System.Windows.Forms.GroupBox()
		Me._picUNIT_2 = New System.Windows.Forms.PictureBox()
		Me._txtV_1 = New System.Windows.Forms.TextBox()
		Me._fraV_0 = New System.Windows.Forms.GroupBox()
		Me._picUNIT_1 = New System.Windows.Forms.PictureBox()
		Me._txtV_0 = New System.Windows.Forms.TextBox()
		Me._txtAldehyde_2 = New System.Windows.Forms.TextBox()
		Me._txtAldehyde_1 = New System.Windows.Forms.TextBox()
		Me._txtAldehyde_0 = New System.Windows.Forms.TextBox()
		Me._picUNIT_5 = New System.Windows.Forms.PictureBox()
		Me._picUNIT_4 = New System.Windows.Forms.PictureBox()
		Me._picUNIT_3 = New System.Windows.Forms.PictureBox()
		Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
		Me._cmdREF_0 = New System.Windows.Forms.Button()
		Me.Command1 = New System.Windows.Forms.Button()
		Me._lblKNo3_19 = New System.Windows.Forms.Label()
		Me.lblV = New System.Windows.Forms.Label()
		Me._lblKNo3_12 = New System.Windows.Forms.Label()
		Me._lblKNo3_6 = New System.Windows.Forms.Label()
		Me._lblKNo3_21 = New System.Windows.Forms.Label()
		Me.stbHeading = New System.Windows.Forms.StatusStrip()
		Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
		Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
		Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
		Me._stbHeading_Panel5 = New System.Windows.Forms.ToolStripStatusLabel()
		Me._stbHeading_Panel6 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.lblMessage = New System.Windows.Forms.Label()
		Me.Frame1.SuspendLayout()
		Me.Picture1.SuspendLayout()
		Me._fraV_1.SuspendLayout()
		CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._fraV_0.SuspendLayout()
		CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stbHeading.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdCANCEL
		'
		Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCANCEL.Location = New System.Drawing.Point(558, 320)
		Me.cmdCANCEL.Name = "cmdCANCEL"
		Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
		Me.cmdCANCEL.TabIndex = 7
		Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
		Me.cmdCANCEL.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(478, 320)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(73, 25)
		Me.cmdOK.TabIndex = 6
		Me.cmdOK.Text = "ＯＫ"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Picture1)
		Me.Frame1.Controls.Add(Me._fraV_1)
		Me.Frame1.Controls.Add(Me._fraV_0)
		Me.Frame1.Controls.Add(Me._txtAldehyde_2)
		Me.Frame1.Controls.Add(Me._txtAldehyde_1)
		Me.Frame1.Controls.Add(Me._txtAldehyde_0)
		Me.Frame1.Controls.Add(Me._picUNIT_5)
		Me.Frame1.Controls.Add(Me._picUNIT_4)
		Me.Frame1.Controls.Add(Me._picUNIT_3)
		Me.Frame1.Controls.Add(Me._picUNIT_0)
		Me.Frame1.Controls.Add(Me._cmdREF_0)
		Me.Frame1.Controls.Add(Me.Command1)
		Me.Frame1.Controls.Add(Me._lblKNo3_19)
		Me.Frame1.Controls.Add(Me.lblV)
		Me.Frame1.Controls.Add(Me._lblKNo3_12)
		Me.Frame1.Controls.Add(Me._lblKNo3_6)
		Me.Frame1.Controls.Add(Me._lblKNo3_21)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(34, 22)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(611, 292)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Controls.Add(Me.Line1)
		Me.Picture1.Controls.Add(Me._lblKNo3_0)
		Me.Picture1.Controls.Add(Me._lblKNo3_2)
		Me.Picture1.Controls.Add(Me._lblKNo3_5)
		Me.Picture1.Controls.Add(Me._lblKNo3_1)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(16, 20)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(153, 65)
		Me.Picture1.TabIndex = 17
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line1.Location = New System.Drawing.Point(44, 28)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(64, 1)
		Me.Line1.TabIndex = 0
		'
		'_lblKNo3_0
		'
		Me._lblKNo3_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_0.Location = New System.Drawing.Point(64, 12)
		Me._lblKNo3_0.Name = "_lblKNo3_0"
		Me._lblKNo3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_0.Size = New System.Drawing.Size(32, 17)
		Me._lblKNo3_0.TabIndex = 21
		Me._lblKNo3_0.Text = "Ｅｍ"
		Me._lblKNo3_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblKNo3_2
		'
		Me._lblKNo3_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo3_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_2.Location = New System.Drawing.Point(12, 22)
		Me._lblKNo3_2.Name = "_lblKNo3_2"
		Me._lblKNo3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_2.Size = New System.Drawing.Size(34, 17)
		Me._lblKNo3_2.TabIndex = 20
		Me._lblKNo3_2.Text = "Ｑ＝"
		Me._lblKNo3_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblKNo3_5
		'
		Me._lblKNo3_5.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo3_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_5.Location = New System.Drawing.Point(112, 22)
		Me._lblKNo3_5.Name = "_lblKNo3_5"
		Me._lblKNo3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_5.Size = New System.Drawing.Size(34, 17)
		Me._lblKNo3_5.TabIndex = 19
		Me._lblKNo3_5.Text = "Ｓｍ"
		'
		'_lblKNo3_1
		'
		Me._lblKNo3_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_1.Location = New System.Drawing.Point(44, 32)
		Me._lblKNo3_1.Name = "_lblKNo3_1"
		Me._lblKNo3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_1.Size = New System.Drawing.Size(65, 17)
		Me._lblKNo3_1.TabIndex = 18
		Me._lblKNo3_1.Text = "Ｃｉ"
		Me._lblKNo3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_fraV_1
		'
		Me._fraV_1.BackColor = System.Drawing.SystemColors.Control
		Me._fraV_1.Controls.Add(Me._picUNIT_2)
		Me._fraV_1.Controls.Add(Me._txtV_1)
		Me._fraV_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._fraV_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._fraV_1.Location = New System.Drawing.Point(424, 236)
		Me._fraV_1.Name = "_fraV_1"
		Me._fraV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._fraV_1.Size = New System.Drawing.Size(125, 44)
		Me._fraV_1.TabIndex = 15
		Me._fraV_1.TabStop = False
		Me._fraV_1.Text = "給気決定風量"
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
		Me._picUNIT_2.TabIndex = 16
		Me._picUNIT_2.TabStop = False
		Me._picUNIT_2.Tag = "2"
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
		Me._txtV_1.TabIndex = 5
		Me._txtV_1.Text = "0"
		'
		'_fraV_0
		'
		Me._fraV_0.BackColor = System.Drawing.SystemColors.Control
		Me._fraV_0.Controls.Add(Me._picUNIT_1)
		Me._fraV_0.Controls.Add(Me._txtV_0)
		Me._fraV_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._fraV_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._fraV_0.Location = New System.Drawing.Point(296, 236)
		Me._fraV_0.Name = "_fraV_0"
		Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._fraV_0.Size = New System.Drawing.Size(125, 44)
		Me._fraV_0.TabIndex = 13
		Me._fraV_0.TabStop = False
		Me._fraV_0.Text = "排気決定風量"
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
		Me._picUNIT_1.TabIndex = 14
		Me._picUNIT_1.TabStop = False
		Me._picUNIT_1.Tag = "2"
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
		Me._txtV_0.TabIndex = 4
		Me._txtV_0.Text = "0"
		'
		'_txtAldehyde_2
		'
		Me._txtAldehyde_2.AcceptsReturn = True
		Me._txtAldehyde_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtAldehyde_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtAldehyde_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtAldehyde_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtAldehyde_2.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._txtAldehyde_2.Location = New System.Drawing.Point(408, 104)
		Me._txtAldehyde_2.MaxLength = 5
		Me._txtAldehyde_2.Name = "_txtAldehyde_2"
		Me._txtAldehyde_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtAldehyde_2.Size = New System.Drawing.Size(61, 22)
		Me._txtAldehyde_2.TabIndex = 3
		Me._txtAldehyde_2.Tag = "5,1,0,999.9"
		Me._txtAldehyde_2.Text = "999.9"
		'
		'_txtAldehyde_1
		'
		Me._txtAldehyde_1.AcceptsReturn = True
		Me._txtAldehyde_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtAldehyde_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtAldehyde_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtAldehyde_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtAldehyde_1.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._txtAldehyde_1.Location = New System.Drawing.Point(408, 62)
		Me._txtAldehyde_1.MaxLength = 3
		Me._txtAldehyde_1.Name = "_txtAldehyde_1"
		Me._txtAldehyde_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtAldehyde_1.Size = New System.Drawing.Size(61, 22)
		Me._txtAldehyde_1.TabIndex = 2
		Me._txtAldehyde_1.Tag = "3,0,1,999"
		Me._txtAldehyde_1.Text = "999"
		'
		'_txtAldehyde_0
		'
		Me._txtAldehyde_0.AcceptsReturn = True
		Me._txtAldehyde_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtAldehyde_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtAldehyde_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtAldehyde_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtAldehyde_0.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._txtAldehyde_0.Location = New System.Drawing.Point(408, 20)
		Me._txtAldehyde_0.MaxLength = 3
		Me._txtAldehyde_0.Name = "_txtAldehyde_0"
		Me._txtAldehyde_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtAldehyde_0.Size = New System.Drawing.Size(61, 22)
		Me._txtAldehyde_0.TabIndex = 0
		Me._txtAldehyde_0.Tag = "3,0,0,999"
		Me._txtAldehyde_0.Text = "999"
		'
		'_picUNIT_5
		'
		Me._picUNIT_5.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_5.Enabled = False
		Me._picUNIT_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_5.Location = New System.Drawing.Point(472, 106)
		Me._picUNIT_5.Name = "_picUNIT_5"
		Me._picUNIT_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_5.Size = New System.Drawing.Size(53, 22)
		Me._picUNIT_5.TabIndex = 12
		Me._picUNIT_5.TabStop = False
		Me._picUNIT_5.Tag = "1"
		'
		'_picUNIT_4
		'
		Me._picUNIT_4.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_4.Enabled = False
		Me._picUNIT_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_4.Location = New System.Drawing.Point(471, 63)
		Me._picUNIT_4.Name = "_picUNIT_4"
		Me._picUNIT_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_4.Size = New System.Drawing.Size(52, 20)
		Me._picUNIT_4.TabIndex = 11
		Me._picUNIT_4.TabStop = False
		Me._picUNIT_4.Tag = "1"
		'
		'_picUNIT_3
		'
		Me._picUNIT_3.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_3.Enabled = False
		Me._picUNIT_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_3.Location = New System.Drawing.Point(471, 21)
		Me._picUNIT_3.Name = "_picUNIT_3"
		Me._picUNIT_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_3.Size = New System.Drawing.Size(81, 18)
		Me._picUNIT_3.TabIndex = 10
		Me._picUNIT_3.TabStop = False
		Me._picUNIT_3.Tag = "1"
		'
		'_picUNIT_0
		'
		Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_0.Enabled = False
		Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_0.Location = New System.Drawing.Point(379, 208)
		Me._picUNIT_0.Name = "_picUNIT_0"
		Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_0.Size = New System.Drawing.Size(40, 18)
		Me._picUNIT_0.TabIndex = 9
		Me._picUNIT_0.TabStop = False
		Me._picUNIT_0.Tag = "1"
		'
		'_cmdREF_0
		'
		Me._cmdREF_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmdREF_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdREF_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdREF_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdREF_0.Location = New System.Drawing.Point(554, 20)
		Me._cmdREF_0.Name = "_cmdREF_0"
		Me._cmdREF_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdREF_0.Size = New System.Drawing.Size(50, 25)
		Me._cmdREF_0.TabIndex = 1
		Me._cmdREF_0.Text = "参考"
		Me._cmdREF_0.UseVisualStyleBackColor = False
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Enabled = False
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(12, 16)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(161, 73)
		Me.Command1.TabIndex = 22
		Me.Command1.TabStop = False
		Me.Command1.Text = "Command1"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'_lblKNo3_19
		'
		Me._lblKNo3_19.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo3_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_19.Location = New System.Drawing.Point(188, 65)
		Me._lblKNo3_19.Name = "_lblKNo3_19"
		Me._lblKNo3_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_19.Size = New System.Drawing.Size(217, 17)
		Me._lblKNo3_19.TabIndex = 27
		Me._lblKNo3_19.Text = "Ｃｉ ：ホルムアルデヒド基準濃度"
		'
		'lblV
		'
		Me.lblV.BackColor = System.Drawing.SystemColors.Control
		Me.lblV.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblV.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblV.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblV.Location = New System.Drawing.Point(300, 208)
		Me.lblV.Name = "lblV"
		Me.lblV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblV.Size = New System.Drawing.Size(68, 17)
		Me.lblV.TabIndex = 26
		Me.lblV.Text = "000000"
		Me.lblV.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblKNo3_12
		'
		Me._lblKNo3_12.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo3_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_12.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_12.Location = New System.Drawing.Point(188, 208)
		Me._lblKNo3_12.Name = "_lblKNo3_12"
		Me._lblKNo3_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_12.Size = New System.Drawing.Size(117, 17)
		Me._lblKNo3_12.TabIndex = 25
		Me._lblKNo3_12.Text = "Ｑ ：必要換気量"
		'
		'_lblKNo3_6
		'
		Me._lblKNo3_6.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo3_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_6.Location = New System.Drawing.Point(188, 22)
		Me._lblKNo3_6.Name = "_lblKNo3_6"
		Me._lblKNo3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_6.Size = New System.Drawing.Size(219, 17)
		Me._lblKNo3_6.TabIndex = 24
		Me._lblKNo3_6.Text = "Ｅｍ ：ホルムアルデヒド発散速度"
		'
		'_lblKNo3_21
		'
		Me._lblKNo3_21.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo3_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_21.Location = New System.Drawing.Point(188, 108)
		Me._lblKNo3_21.Name = "_lblKNo3_21"
		Me._lblKNo3_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_21.Size = New System.Drawing.Size(121, 17)
		Me._lblKNo3_21.TabIndex = 23
		Me._lblKNo3_21.Text = "Ｓｍ：材料の面積"
		'
		'stbHeading
		'
		Me.stbHeading.BackColor = System.Drawing.SystemColors.Control
		Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
		Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4, Me._stbHeading_Panel5, Me._stbHeading_Panel6})
		Me.stbHeading.Location = New System.Drawing.Point(0, 0)
		Me.stbHeading.Name = "stbHeading"
		Me.stbHeading.Size = New System.Drawing.Size(680, 22)
		Me.stbHeading.SizingGrip = False
		Me.stbHeading.TabIndex = 28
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
		Me.lblMessage.Location = New System.Drawing.Point(36, 320)
		Me.lblMessage.Name = "lblMessage"
		Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMessage.Size = New System.Drawing.Size(431, 26)
		Me.lblMessage.TabIndex = 29
		'
		'frmKankiNo18
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(680, 384)
		Me.ControlBox = False
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.stbHeading)
		Me.Controls.Add(Me.lblMessage)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Location = New System.Drawing.Point(71, 105)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmKankiNo18"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowIcon = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "換気量計算　［ﾎﾙﾑｱﾙﾃﾞﾋﾄﾞの発散による場合］"
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.Picture1.ResumeLayout(False)
		Me._fraV_1.ResumeLayout(False)
		Me._fraV_1.PerformLayout()
		CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).EndInit()
		Me._fraV_0.ResumeLayout(False)
		Me._fraV_0.PerformLayout()
		CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
		Me.stbHeading.ResumeLayout(False)
		Me.stbHeading.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
