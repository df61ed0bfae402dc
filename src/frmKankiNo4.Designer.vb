<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKankiNo4
#Region "Windows フォーム デザイナで生成されたコード "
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
	Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
	Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
	Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
	Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
	Public WithEvents _fraV_1 As System.Windows.Forms.GroupBox
	Public WithEvents _txtt_1 As System.Windows.Forms.TextBox
	Public WithEvents _txtt_0 As System.Windows.Forms.TextBox
	Public WithEvents txtHs As System.Windows.Forms.TextBox
	Public WithEvents _lblKNo4_2 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo4_4 As System.Windows.Forms.Label
	Public WithEvents _lblKNo4_3 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents _lblKNo4_9 As System.Windows.Forms.Label
	Public WithEvents _lblKNo4_7 As System.Windows.Forms.Label
	Public WithEvents lblQ As System.Windows.Forms.Label
	Public WithEvents _lblKNo4_6 As System.Windows.Forms.Label
	Public WithEvents _lblKNo4_11 As System.Windows.Forms.Label
	Public WithEvents _lblKNo4_5 As System.Windows.Forms.Label
	Public WithEvents _lblKNo4_8 As System.Windows.Forms.Label
	Public WithEvents _lblKNo4_10 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_9 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents _stbHeading_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel5 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel6 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stbHeading As System.Windows.Forms.StatusStrip
	Public WithEvents lblMessage As System.Windows.Forms.Label
	'メモ:以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._picUNIT_3 = New System.Windows.Forms.PictureBox()
        Me._lblKNo4_13 = New System.Windows.Forms.Label()
        Me._lblKNo4_12 = New System.Windows.Forms.Label()
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
        Me._fraV_0 = New System.Windows.Forms.GroupBox()
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox()
        Me._txtV_0 = New System.Windows.Forms.TextBox()
        Me._fraV_1 = New System.Windows.Forms.GroupBox()
        Me._txtV_1 = New System.Windows.Forms.TextBox()
        Me._picUNIT_2 = New System.Windows.Forms.PictureBox()
        Me._txtt_1 = New System.Windows.Forms.TextBox()
        Me._txtt_0 = New System.Windows.Forms.TextBox()
        Me.txtHs = New System.Windows.Forms.TextBox()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me._lblKNo4_2 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me._lblKNo4_4 = New System.Windows.Forms.Label()
        Me._lblKNo4_3 = New System.Windows.Forms.Label()
        Me.Command1 = New System.Windows.Forms.Button()
        Me._lblKNo4_9 = New System.Windows.Forms.Label()
        Me._lblKNo4_7 = New System.Windows.Forms.Label()
        Me.lblQ = New System.Windows.Forms.Label()
        Me._lblKNo4_6 = New System.Windows.Forms.Label()
        Me._lblKNo4_11 = New System.Windows.Forms.Label()
        Me._lblKNo4_5 = New System.Windows.Forms.Label()
        Me._lblKNo4_8 = New System.Windows.Forms.Label()
        Me._lblKNo4_10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._lblKNo5_9 = New System.Windows.Forms.Label()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.stbHeading = New System.Windows.Forms.StatusStrip()
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.Frame1.SuspendLayout()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_0.SuspendLayout()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_1.SuspendLayout()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.stbHeading.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._picUNIT_3)
        Me.Frame1.Controls.Add(Me._lblKNo4_13)
        Me.Frame1.Controls.Add(Me._lblKNo4_12)
        Me.Frame1.Controls.Add(Me._picUNIT_0)
        Me.Frame1.Controls.Add(Me._fraV_0)
        Me.Frame1.Controls.Add(Me._fraV_1)
        Me.Frame1.Controls.Add(Me._txtt_1)
        Me.Frame1.Controls.Add(Me._txtt_0)
        Me.Frame1.Controls.Add(Me.txtHs)
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Controls.Add(Me._lblKNo4_9)
        Me.Frame1.Controls.Add(Me._lblKNo4_7)
        Me.Frame1.Controls.Add(Me.lblQ)
        Me.Frame1.Controls.Add(Me._lblKNo4_6)
        Me.Frame1.Controls.Add(Me._lblKNo4_11)
        Me.Frame1.Controls.Add(Me._lblKNo4_5)
        Me.Frame1.Controls.Add(Me._lblKNo4_8)
        Me.Frame1.Controls.Add(Me._lblKNo4_10)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me._lblKNo5_9)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(4, 22)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(569, 292)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        '
        '_picUNIT_3
        '
        Me._picUNIT_3.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_3.Enabled = False
        Me._picUNIT_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_3.Location = New System.Drawing.Point(327, 85)
        Me._picUNIT_3.Name = "_picUNIT_3"
        Me._picUNIT_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_3.Size = New System.Drawing.Size(58, 18)
        Me._picUNIT_3.TabIndex = 44
        Me._picUNIT_3.TabStop = False
        Me._picUNIT_3.Tag = "2"
        '
        '_lblKNo4_13
        '
        Me._lblKNo4_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo4_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo4_13.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo4_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo4_13.Location = New System.Drawing.Point(228, 85)
        Me._lblKNo4_13.Name = "_lblKNo4_13"
        Me._lblKNo4_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo4_13.Size = New System.Drawing.Size(245, 17)
        Me._lblKNo4_13.TabIndex = 31
        Me._lblKNo4_13.Text = "ρ：空気の密度            (≒1.2)"
        '
        '_lblKNo4_12
        '
        Me._lblKNo4_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo4_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo4_12.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo4_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo4_12.Location = New System.Drawing.Point(225, 62)
        Me._lblKNo4_12.Name = "_lblKNo4_12"
        Me._lblKNo4_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo4_12.Size = New System.Drawing.Size(275, 17)
        Me._lblKNo4_12.TabIndex = 30
        Me._lblKNo4_12.Text = "Cp：空気の定圧比熱[kJ/(kg・K)]  (≒1.0)"
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Enabled = False
        Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(444, 181)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_0.TabIndex = 18
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "2"
        '
        '_fraV_0
        '
        Me._fraV_0.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_0.Controls.Add(Me._picUNIT_1)
        Me._fraV_0.Controls.Add(Me._txtV_0)
        Me._fraV_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_0.Location = New System.Drawing.Point(276, 208)
        Me._fraV_0.Name = "_fraV_0"
        Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_0.Size = New System.Drawing.Size(125, 44)
        Me._fraV_0.TabIndex = 14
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
        Me._picUNIT_1.TabIndex = 17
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
        Me._txtV_0.Location = New System.Drawing.Point(8, 16)
        Me._txtV_0.MaxLength = 6
        Me._txtV_0.Name = "_txtV_0"
        Me._txtV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtV_0.Size = New System.Drawing.Size(69, 22)
        Me._txtV_0.TabIndex = 3
        Me._txtV_0.Text = "0"
        '
        '_fraV_1
        '
        Me._fraV_1.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_1.Controls.Add(Me._txtV_1)
        Me._fraV_1.Controls.Add(Me._picUNIT_2)
        Me._fraV_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_1.Location = New System.Drawing.Point(404, 208)
        Me._fraV_1.Name = "_fraV_1"
        Me._fraV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_1.Size = New System.Drawing.Size(125, 44)
        Me._fraV_1.TabIndex = 16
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
        Me._txtV_1.Location = New System.Drawing.Point(8, 16)
        Me._txtV_1.MaxLength = 6
        Me._txtV_1.Name = "_txtV_1"
        Me._txtV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtV_1.Size = New System.Drawing.Size(69, 22)
        Me._txtV_1.TabIndex = 4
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
        Me._picUNIT_2.TabIndex = 15
        Me._picUNIT_2.TabStop = False
        Me._picUNIT_2.Tag = "2"
        '
        '_txtt_1
        '
        Me._txtt_1.AcceptsReturn = True
        Me._txtt_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtt_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtt_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtt_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtt_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtt_1.Location = New System.Drawing.Point(376, 129)
        Me._txtt_1.MaxLength = 5
        Me._txtt_1.Name = "_txtt_1"
        Me._txtt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtt_1.Size = New System.Drawing.Size(61, 22)
        Me._txtt_1.TabIndex = 2
        Me._txtt_1.Tag = "5,1,-99.9,99.9"
        Me._txtt_1.Text = "0"
        '
        '_txtt_0
        '
        Me._txtt_0.AcceptsReturn = True
        Me._txtt_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtt_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtt_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtt_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtt_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtt_0.Location = New System.Drawing.Point(376, 105)
        Me._txtt_0.MaxLength = 5
        Me._txtt_0.Name = "_txtt_0"
        Me._txtt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtt_0.Size = New System.Drawing.Size(61, 22)
        Me._txtt_0.TabIndex = 1
        Me._txtt_0.Tag = "5,1,-99.9,99.9"
        Me._txtt_0.Text = "0"
        '
        'txtHs
        '
        Me.txtHs.AcceptsReturn = True
        Me.txtHs.BackColor = System.Drawing.SystemColors.Window
        Me.txtHs.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHs.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHs.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHs.Location = New System.Drawing.Point(376, 36)
        Me.txtHs.MaxLength = 6
        Me.txtHs.Name = "txtHs"
        Me.txtHs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHs.Size = New System.Drawing.Size(61, 22)
        Me.txtHs.TabIndex = 0
        Me.txtHs.Tag = "6,3,0,99.999"
        Me.txtHs.Text = "0"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me._lblKNo4_2)
        Me.Picture1.Controls.Add(Me.Line1)
        Me.Picture1.Controls.Add(Me._lblKNo4_4)
        Me.Picture1.Controls.Add(Me._lblKNo4_3)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(36, 32)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(153, 73)
        Me.Picture1.TabIndex = 10
        '
        '_lblKNo4_2
        '
        Me._lblKNo4_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo4_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo4_2.Location = New System.Drawing.Point(5, 24)
        Me._lblKNo4_2.Name = "_lblKNo4_2"
        Me._lblKNo4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo4_2.Size = New System.Drawing.Size(36, 17)
        Me._lblKNo4_2.TabIndex = 13
        Me._lblKNo4_2.Text = "Q＝"
        Me._lblKNo4_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(44, 32)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(90, 1)
        Me.Line1.TabIndex = 14
        '
        '_lblKNo4_4
        '
        Me._lblKNo4_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo4_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo4_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo4_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo4_4.Location = New System.Drawing.Point(40, 36)
        Me._lblKNo4_4.Name = "_lblKNo4_4"
        Me._lblKNo4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo4_4.Size = New System.Drawing.Size(102, 17)
        Me._lblKNo4_4.TabIndex = 12
        Me._lblKNo4_4.Text = "Cp・ρ(tr－to)"
        Me._lblKNo4_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblKNo4_3
        '
        Me._lblKNo4_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo4_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo4_3.Location = New System.Drawing.Point(37, 16)
        Me._lblKNo4_3.Name = "_lblKNo4_3"
        Me._lblKNo4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo4_3.Size = New System.Drawing.Size(95, 17)
        Me._lblKNo4_3.TabIndex = 11
        Me._lblKNo4_3.Text = "3600Hs"
        Me._lblKNo4_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(32, 28)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(161, 81)
        Me.Command1.TabIndex = 19
        Me.Command1.TabStop = False
        Me.Command1.Text = "Command1"
        Me.Command1.UseVisualStyleBackColor = False
        '
        '_lblKNo4_9
        '
        Me._lblKNo4_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo4_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo4_9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo4_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo4_9.Location = New System.Drawing.Point(232, 138)
        Me._lblKNo4_9.Name = "_lblKNo4_9"
        Me._lblKNo4_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo4_9.Size = New System.Drawing.Size(145, 17)
        Me._lblKNo4_9.TabIndex = 29
        Me._lblKNo4_9.Text = "to：導入外気温度"
        '
        '_lblKNo4_7
        '
        Me._lblKNo4_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo4_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo4_7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo4_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo4_7.Location = New System.Drawing.Point(232, 111)
        Me._lblKNo4_7.Name = "_lblKNo4_7"
        Me._lblKNo4_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo4_7.Size = New System.Drawing.Size(145, 17)
        Me._lblKNo4_7.TabIndex = 28
        Me._lblKNo4_7.Text = "tr：室内許容温度"
        '
        'lblQ
        '
        Me.lblQ.BackColor = System.Drawing.SystemColors.Control
        Me.lblQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQ.Location = New System.Drawing.Point(340, 181)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQ.Size = New System.Drawing.Size(93, 17)
        Me.lblQ.TabIndex = 27
        Me.lblQ.Text = "000000"
        Me.lblQ.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo4_6
        '
        Me._lblKNo4_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo4_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo4_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo4_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo4_6.Location = New System.Drawing.Point(444, 38)
        Me._lblKNo4_6.Name = "_lblKNo4_6"
        Me._lblKNo4_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo4_6.Size = New System.Drawing.Size(45, 17)
        Me._lblKNo4_6.TabIndex = 26
        Me._lblKNo4_6.Text = "kW"
        '
        '_lblKNo4_11
        '
        Me._lblKNo4_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo4_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo4_11.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo4_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo4_11.Location = New System.Drawing.Point(231, 181)
        Me._lblKNo4_11.Name = "_lblKNo4_11"
        Me._lblKNo4_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo4_11.Size = New System.Drawing.Size(125, 17)
        Me._lblKNo4_11.TabIndex = 25
        Me._lblKNo4_11.Text = "Q ：必要換気量"
        '
        '_lblKNo4_5
        '
        Me._lblKNo4_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo4_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo4_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo4_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo4_5.Location = New System.Drawing.Point(225, 38)
        Me._lblKNo4_5.Name = "_lblKNo4_5"
        Me._lblKNo4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo4_5.Size = New System.Drawing.Size(145, 17)
        Me._lblKNo4_5.TabIndex = 24
        Me._lblKNo4_5.Text = "Hs：室内発生顕熱量"
        '
        '_lblKNo4_8
        '
        Me._lblKNo4_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo4_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo4_8.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo4_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo4_8.Location = New System.Drawing.Point(444, 111)
        Me._lblKNo4_8.Name = "_lblKNo4_8"
        Me._lblKNo4_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo4_8.Size = New System.Drawing.Size(25, 17)
        Me._lblKNo4_8.TabIndex = 23
        Me._lblKNo4_8.Text = "℃"
        '
        '_lblKNo4_10
        '
        Me._lblKNo4_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo4_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo4_10.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo4_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo4_10.Location = New System.Drawing.Point(444, 138)
        Me._lblKNo4_10.Name = "_lblKNo4_10"
        Me._lblKNo4_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo4_10.Size = New System.Drawing.Size(25, 17)
        Me._lblKNo4_10.TabIndex = 22
        Me._lblKNo4_10.Text = "℃"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(336, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(217, 20)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "： tr ＞ to でなければいけません。"
        '
        '_lblKNo5_9
        '
        Me._lblKNo5_9.AutoSize = True
        Me._lblKNo5_9.BackColor = System.Drawing.Color.Yellow
        Me._lblKNo5_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_9.ForeColor = System.Drawing.Color.Red
        Me._lblKNo5_9.Location = New System.Drawing.Point(320, 160)
        Me._lblKNo5_9.Name = "_lblKNo5_9"
        Me._lblKNo5_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_9.Size = New System.Drawing.Size(21, 14)
        Me._lblKNo5_9.TabIndex = 20
        Me._lblKNo5_9.Text = "注"
        Me._lblKNo5_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(500, 318)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 6
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(420, 318)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'stbHeading
        '
        Me.stbHeading.BackColor = System.Drawing.SystemColors.Control
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4, Me._stbHeading_Panel5, Me._stbHeading_Panel6})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(586, 22)
        Me.stbHeading.SizingGrip = False
        Me.stbHeading.TabIndex = 8
        '
        '_stbHeading_Panel1
        '
        Me._stbHeading_Panel1.AutoSize = False
        Me._stbHeading_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
        Me._stbHeading_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbHeading_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel2.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel2.Name = "_stbHeading_Panel2"
        Me._stbHeading_Panel2.Size = New System.Drawing.Size(34, 20)
        Me._stbHeading_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel3
        '
        Me._stbHeading_Panel3.AutoSize = False
        Me._stbHeading_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
        Me._stbHeading_Panel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbHeading_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel4.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel4.Name = "_stbHeading_Panel4"
        Me._stbHeading_Panel4.Size = New System.Drawing.Size(64, 20)
        Me._stbHeading_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel5
        '
        Me._stbHeading_Panel5.AutoSize = False
        Me._stbHeading_Panel5.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
        Me._stbHeading_Panel6.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
        Me.lblMessage.Location = New System.Drawing.Point(8, 318)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(401, 26)
        Me.lblMessage.TabIndex = 7
        '
        'frmKankiNo4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(586, 359)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.stbHeading)
        Me.Controls.Add(Me.lblMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(105, 262)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKankiNo4"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［温度制御による場合］"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_0.ResumeLayout(False)
        Me._fraV_0.PerformLayout()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_1.ResumeLayout(False)
        Me._fraV_1.PerformLayout()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents _lblKNo4_13 As System.Windows.Forms.Label
    Public WithEvents _lblKNo4_12 As System.Windows.Forms.Label
#End Region
End Class
