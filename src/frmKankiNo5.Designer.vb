<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKankiNo5
#Region "Windows フォーム デザイナで必要です。"
	Inherits System.Windows.Forms.Form
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	Private components As System.ComponentModel.IContainer
	Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
	Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
	Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
	Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
	Public WithEvents _fraV_1 As System.Windows.Forms.GroupBox
	Public WithEvents _txtx_0 As System.Windows.Forms.TextBox
	Public WithEvents _txtx_1 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
	Public WithEvents txtW As System.Windows.Forms.TextBox
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_2 As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_0 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents _lblKNo5_21 As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_19 As System.Windows.Forms.Label
	Public WithEvents lblQ As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_15 As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_12 As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_6 As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_5 As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_11 As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_3 As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_4 As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_7 As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_8 As System.Windows.Forms.Label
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _lblKNo5_14 As System.Windows.Forms.Label
    Public WithEvents _lblKNo5_13 As System.Windows.Forms.Label
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使用して変更しないでください。
    <System. _
    Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._picUNIT_3 = New System.Windows.Forms.PictureBox
        Me._lblKNo5_14 = New System.Windows.Forms.Label
        Me._lblKNo5_13 = New System.Windows.Forms.Label
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox
        Me._fraV_0 = New System.Windows.Forms.GroupBox
        Me._txtV_0 = New System.Windows.Forms.TextBox
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox
        Me._fraV_1 = New System.Windows.Forms.GroupBox
        Me._txtV_1 = New System.Windows.Forms.TextBox
        Me._picUNIT_2 = New System.Windows.Forms.PictureBox
        Me._txtx_0 = New System.Windows.Forms.TextBox
        Me._txtx_1 = New System.Windows.Forms.TextBox
        Me.txtW = New System.Windows.Forms.TextBox
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.Line1 = New System.Windows.Forms.Label
        Me._lblKNo5_2 = New System.Windows.Forms.Label
        Me._lblKNo5_1 = New System.Windows.Forms.Label
        Me._lblKNo5_0 = New System.Windows.Forms.Label
        Me.Command1 = New System.Windows.Forms.Button
        Me._lblKNo5_21 = New System.Windows.Forms.Label
        Me._lblKNo5_19 = New System.Windows.Forms.Label
        Me.lblQ = New System.Windows.Forms.Label
        Me._lblKNo5_15 = New System.Windows.Forms.Label
        Me._lblKNo5_12 = New System.Windows.Forms.Label
        Me._lblKNo5_6 = New System.Windows.Forms.Label
        Me._lblKNo5_5 = New System.Windows.Forms.Label
        Me._lblKNo5_11 = New System.Windows.Forms.Label
        Me._lblKNo5_3 = New System.Windows.Forms.Label
        Me._lblKNo5_4 = New System.Windows.Forms.Label
        Me._lblKNo5_7 = New System.Windows.Forms.Label
        Me._lblKNo5_8 = New System.Windows.Forms.Label
        Me._lblKNo5_9 = New System.Windows.Forms.Label
        Me.cmdCANCEL = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.stbHeading = New System.Windows.Forms.StatusStrip
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblMessage = New System.Windows.Forms.Label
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
        Me.Frame1.Controls.Add(Me._lblKNo5_14)
        Me.Frame1.Controls.Add(Me._lblKNo5_13)
        Me.Frame1.Controls.Add(Me._picUNIT_0)
        Me.Frame1.Controls.Add(Me._fraV_0)
        Me.Frame1.Controls.Add(Me._fraV_1)
        Me.Frame1.Controls.Add(Me._txtx_0)
        Me.Frame1.Controls.Add(Me._txtx_1)
        Me.Frame1.Controls.Add(Me.txtW)
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Controls.Add(Me._lblKNo5_21)
        Me.Frame1.Controls.Add(Me._lblKNo5_19)
        Me.Frame1.Controls.Add(Me.lblQ)
        Me.Frame1.Controls.Add(Me._lblKNo5_15)
        Me.Frame1.Controls.Add(Me._lblKNo5_12)
        Me.Frame1.Controls.Add(Me._lblKNo5_6)
        Me.Frame1.Controls.Add(Me._lblKNo5_5)
        Me.Frame1.Controls.Add(Me._lblKNo5_11)
        Me.Frame1.Controls.Add(Me._lblKNo5_3)
        Me.Frame1.Controls.Add(Me._lblKNo5_4)
        Me.Frame1.Controls.Add(Me._lblKNo5_7)
        Me.Frame1.Controls.Add(Me._lblKNo5_8)
        Me.Frame1.Controls.Add(Me._lblKNo5_9)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 22)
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
        Me._picUNIT_3.Location = New System.Drawing.Point(311, 76)
        Me._picUNIT_3.Name = "_picUNIT_3"
        Me._picUNIT_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_3.Size = New System.Drawing.Size(56, 18)
        Me._picUNIT_3.TabIndex = 47
        Me._picUNIT_3.TabStop = False
        Me._picUNIT_3.Tag = "2"
        '
        '_lblKNo5_14
        '
        Me._lblKNo5_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo5_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_14.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_14.Location = New System.Drawing.Point(212, 75)
        Me._lblKNo5_14.Name = "_lblKNo5_14"
        Me._lblKNo5_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_14.Size = New System.Drawing.Size(245, 17)
        Me._lblKNo5_14.TabIndex = 46
        Me._lblKNo5_14.Text = "ρ：空気の密度           (≒1.2)"
        '
        '_lblKNo5_13
        '
        Me._lblKNo5_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo5_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_13.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_13.Location = New System.Drawing.Point(13, 206)
        Me._lblKNo5_13.Name = "_lblKNo5_13"
        Me._lblKNo5_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_13.Size = New System.Drawing.Size(115, 17)
        Me._lblKNo5_13.TabIndex = 45
        Me._lblKNo5_13.Text = "Cp：空気の定圧比熱[kJ/(kg・K)]  (≒1.0)"
        Me._lblKNo5_13.Visible = False
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Enabled = False
        Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(228, 240)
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
        Me._fraV_0.Controls.Add(Me._txtV_0)
        Me._fraV_0.Controls.Add(Me._picUNIT_1)
        Me._fraV_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_0.Location = New System.Drawing.Point(284, 232)
        Me._fraV_0.Name = "_fraV_0"
        Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_0.Size = New System.Drawing.Size(125, 44)
        Me._fraV_0.TabIndex = 14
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
        Me._txtV_0.TabIndex = 3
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
        Me._picUNIT_1.Location = New System.Drawing.Point(81, 20)
        Me._picUNIT_1.Name = "_picUNIT_1"
        Me._picUNIT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_1.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_1.TabIndex = 17
        Me._picUNIT_1.TabStop = False
        Me._picUNIT_1.Tag = "2"
        '
        '_fraV_1
        '
        Me._fraV_1.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_1.Controls.Add(Me._txtV_1)
        Me._fraV_1.Controls.Add(Me._picUNIT_2)
        Me._fraV_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_1.Location = New System.Drawing.Point(412, 232)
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
        Me._txtV_1.Location = New System.Drawing.Point(16, 16)
        Me._txtV_1.MaxLength = 6
        Me._txtV_1.Name = "_txtV_1"
        Me._txtV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtV_1.Size = New System.Drawing.Size(61, 22)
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
        Me._picUNIT_2.Location = New System.Drawing.Point(81, 20)
        Me._picUNIT_2.Name = "_picUNIT_2"
        Me._picUNIT_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_2.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_2.TabIndex = 15
        Me._picUNIT_2.TabStop = False
        Me._picUNIT_2.Tag = "2"
        '
        '_txtx_0
        '
        Me._txtx_0.AcceptsReturn = True
        Me._txtx_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtx_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtx_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtx_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtx_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtx_0.Location = New System.Drawing.Point(377, 102)
        Me._txtx_0.MaxLength = 6
        Me._txtx_0.Name = "_txtx_0"
        Me._txtx_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtx_0.Size = New System.Drawing.Size(61, 22)
        Me._txtx_0.TabIndex = 1
        Me._txtx_0.Tag = "6,4,0.0001,0.03"
        Me._txtx_0.Text = "0.0000"
        '
        '_txtx_1
        '
        Me._txtx_1.AcceptsReturn = True
        Me._txtx_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtx_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtx_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtx_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtx_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtx_1.Location = New System.Drawing.Point(380, 150)
        Me._txtx_1.MaxLength = 6
        Me._txtx_1.Name = "_txtx_1"
        Me._txtx_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtx_1.Size = New System.Drawing.Size(61, 22)
        Me._txtx_1.TabIndex = 2
        Me._txtx_1.Tag = "6,4,0.0001,0.03"
        Me._txtx_1.Text = "0.0000"
        '
        'txtW
        '
        Me.txtW.AcceptsReturn = True
        Me.txtW.BackColor = System.Drawing.SystemColors.Window
        Me.txtW.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtW.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtW.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtW.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtW.Location = New System.Drawing.Point(377, 24)
        Me.txtW.MaxLength = 6
        Me.txtW.Name = "txtW"
        Me.txtW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtW.Size = New System.Drawing.Size(61, 22)
        Me.txtW.TabIndex = 0
        Me.txtW.Text = "0.01"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me.Line1)
        Me.Picture1.Controls.Add(Me._lblKNo5_2)
        Me.Picture1.Controls.Add(Me._lblKNo5_1)
        Me.Picture1.Controls.Add(Me._lblKNo5_0)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(16, 24)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(153, 81)
        Me.Picture1.TabIndex = 10
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(42, 32)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(100, 1)
        Me.Line1.TabIndex = 0
        '
        '_lblKNo5_2
        '
        Me._lblKNo5_2.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_2.Location = New System.Drawing.Point(5, 24)
        Me._lblKNo5_2.Name = "_lblKNo5_2"
        Me._lblKNo5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_2.Size = New System.Drawing.Size(38, 17)
        Me._lblKNo5_2.TabIndex = 13
        Me._lblKNo5_2.Text = "Q＝"
        Me._lblKNo5_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo5_1
        '
        Me._lblKNo5_1.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_1.Location = New System.Drawing.Point(40, 36)
        Me._lblKNo5_1.Name = "_lblKNo5_1"
        Me._lblKNo5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_1.Size = New System.Drawing.Size(100, 17)
        Me._lblKNo5_1.TabIndex = 12
        Me._lblKNo5_1.Text = "ρ(xi－xo)"
        Me._lblKNo5_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblKNo5_0
        '
        Me._lblKNo5_0.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_0.Location = New System.Drawing.Point(72, 16)
        Me._lblKNo5_0.Name = "_lblKNo5_0"
        Me._lblKNo5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_0.Size = New System.Drawing.Size(29, 17)
        Me._lblKNo5_0.TabIndex = 11
        Me._lblKNo5_0.Text = "Ｗ"
        Me._lblKNo5_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(12, 20)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(161, 89)
        Me.Command1.TabIndex = 19
        Me.Command1.Text = "Command1"
        Me.Command1.UseVisualStyleBackColor = False
        '
        '_lblKNo5_21
        '
        Me._lblKNo5_21.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo5_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_21.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_21.Location = New System.Drawing.Point(212, 154)
        Me._lblKNo5_21.Name = "_lblKNo5_21"
        Me._lblKNo5_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_21.Size = New System.Drawing.Size(169, 21)
        Me._lblKNo5_21.TabIndex = 32
        Me._lblKNo5_21.Text = "xo：導入空気の絶対湿度"
        '
        '_lblKNo5_19
        '
        Me._lblKNo5_19.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo5_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_19.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_19.Location = New System.Drawing.Point(216, 106)
        Me._lblKNo5_19.Name = "_lblKNo5_19"
        Me._lblKNo5_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_19.Size = New System.Drawing.Size(155, 21)
        Me._lblKNo5_19.TabIndex = 31
        Me._lblKNo5_19.Text = "xi：室内許容絶対湿度"
        '
        'lblQ
        '
        Me.lblQ.BackColor = System.Drawing.SystemColors.Control
        Me.lblQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQ.Location = New System.Drawing.Point(152, 240)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQ.Size = New System.Drawing.Size(74, 17)
        Me.lblQ.TabIndex = 30
        Me.lblQ.Text = "0"
        Me.lblQ.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo5_15
        '
        Me._lblKNo5_15.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo5_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_15.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_15.Location = New System.Drawing.Point(445, 27)
        Me._lblKNo5_15.Name = "_lblKNo5_15"
        Me._lblKNo5_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_15.Size = New System.Drawing.Size(45, 17)
        Me._lblKNo5_15.TabIndex = 29
        Me._lblKNo5_15.Text = "kg/h"
        '
        '_lblKNo5_12
        '
        Me._lblKNo5_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo5_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_12.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_12.Location = New System.Drawing.Point(40, 240)
        Me._lblKNo5_12.Name = "_lblKNo5_12"
        Me._lblKNo5_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_12.Size = New System.Drawing.Size(109, 21)
        Me._lblKNo5_12.TabIndex = 28
        Me._lblKNo5_12.Text = "Q ：必要換気量"
        '
        '_lblKNo5_6
        '
        Me._lblKNo5_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo5_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_6.Location = New System.Drawing.Point(211, 28)
        Me._lblKNo5_6.Name = "_lblKNo5_6"
        Me._lblKNo5_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_6.Size = New System.Drawing.Size(161, 22)
        Me._lblKNo5_6.TabIndex = 27
        Me._lblKNo5_6.Text = "Ｗ：室内水蒸気発生量"
        '
        '_lblKNo5_5
        '
        Me._lblKNo5_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo5_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_5.Location = New System.Drawing.Point(445, 106)
        Me._lblKNo5_5.Name = "_lblKNo5_5"
        Me._lblKNo5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_5.Size = New System.Drawing.Size(77, 17)
        Me._lblKNo5_5.TabIndex = 26
        Me._lblKNo5_5.Text = "kg/kg(DA)"
        '
        '_lblKNo5_11
        '
        Me._lblKNo5_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo5_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_11.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_11.Location = New System.Drawing.Point(448, 155)
        Me._lblKNo5_11.Name = "_lblKNo5_11"
        Me._lblKNo5_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_11.Size = New System.Drawing.Size(75, 17)
        Me._lblKNo5_11.TabIndex = 25
        Me._lblKNo5_11.Text = "kg/kg(DA)"
        '
        '_lblKNo5_3
        '
        Me._lblKNo5_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo5_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_3.Location = New System.Drawing.Point(409, 50)
        Me._lblKNo5_3.Name = "_lblKNo5_3"
        Me._lblKNo5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_3.Size = New System.Drawing.Size(135, 17)
        Me._lblKNo5_3.TabIndex = 24
        Me._lblKNo5_3.Text = "(0.01 ～ 999.00)"
        '
        '_lblKNo5_4
        '
        Me._lblKNo5_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo5_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_4.Location = New System.Drawing.Point(412, 128)
        Me._lblKNo5_4.Name = "_lblKNo5_4"
        Me._lblKNo5_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_4.Size = New System.Drawing.Size(141, 17)
        Me._lblKNo5_4.TabIndex = 23
        Me._lblKNo5_4.Text = "(0.0001 ～ 0.03)"
        '
        '_lblKNo5_7
        '
        Me._lblKNo5_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo5_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_7.Location = New System.Drawing.Point(412, 176)
        Me._lblKNo5_7.Name = "_lblKNo5_7"
        Me._lblKNo5_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_7.Size = New System.Drawing.Size(141, 17)
        Me._lblKNo5_7.TabIndex = 22
        Me._lblKNo5_7.Text = "(0.0001 ～ 0.03)"
        '
        '_lblKNo5_8
        '
        Me._lblKNo5_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo5_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_8.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo5_8.Location = New System.Drawing.Point(320, 200)
        Me._lblKNo5_8.Name = "_lblKNo5_8"
        Me._lblKNo5_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_8.Size = New System.Drawing.Size(225, 20)
        Me._lblKNo5_8.TabIndex = 21
        Me._lblKNo5_8.Text = "： xi ＞ xo でなければいけません。"
        '
        '_lblKNo5_9
        '
        Me._lblKNo5_9.AutoSize = True
        Me._lblKNo5_9.BackColor = System.Drawing.Color.Yellow
        Me._lblKNo5_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_9.ForeColor = System.Drawing.Color.Red
        Me._lblKNo5_9.Location = New System.Drawing.Point(304, 200)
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
        Me.cmdCANCEL.Location = New System.Drawing.Point(504, 320)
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
        Me.cmdOK.Location = New System.Drawing.Point(424, 320)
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
        Me.stbHeading.Size = New System.Drawing.Size(587, 22)
        Me.stbHeading.SizingGrip = False
        Me.stbHeading.TabIndex = 8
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
        Me.lblMessage.Location = New System.Drawing.Point(12, 320)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(401, 26)
        Me.lblMessage.TabIndex = 7
        '
        'frmKankiNo5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(587, 354)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.stbHeading)
        Me.Controls.Add(Me.lblMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(82, 108)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKankiNo5"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［湿度制御による場合］"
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
#End Region
End Class
