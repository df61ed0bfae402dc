<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKankiNo14
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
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
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_5 As System.Windows.Forms.PictureBox
	Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
	Public WithEvents _lblKNo6_13 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_14 As System.Windows.Forms.Label
	Public WithEvents _lblV_1 As System.Windows.Forms.Label
	Public WithEvents _fraV_1 As System.Windows.Forms.GroupBox
	Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
	Public WithEvents _lblV_0 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_12 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_11 As System.Windows.Forms.Label
	Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
	Public WithEvents txtKaisu As System.Windows.Forms.TextBox
	Public WithEvents _lblKNo14_3 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents _lblKNo14_1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo14_0 As System.Windows.Forms.Label
	Public WithEvents _lblKNo14_20 As System.Windows.Forms.Label
	Public WithEvents _lblKNo14_24 As System.Windows.Forms.Label
	Public WithEvents lblA As System.Windows.Forms.Label
	Public WithEvents lblH As System.Windows.Forms.Label
	Public WithEvents _lblKNo14_23 As System.Windows.Forms.Label
	Public WithEvents lblQ2 As System.Windows.Forms.Label
	Public WithEvents _lblKNo14_6 As System.Windows.Forms.Label
	Public WithEvents _lblKNo14_19 As System.Windows.Forms.Label
	Public WithEvents lblQ1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo14_8 As System.Windows.Forms.Label
	Public WithEvents lblY As System.Windows.Forms.Label
	Public WithEvents _lblKNo14_7 As System.Windows.Forms.Label
	Public WithEvents _lblKNo14_9 As System.Windows.Forms.Label
	Public WithEvents lnlQ As System.Windows.Forms.Label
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

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_5 = New System.Windows.Forms.PictureBox()
        Me._fraV_1 = New System.Windows.Forms.GroupBox()
        Me._txtV_1 = New System.Windows.Forms.TextBox()
        Me._picUNIT_3 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_2 = New System.Windows.Forms.PictureBox()
        Me._lblKNo6_13 = New System.Windows.Forms.Label()
        Me._lblKNo6_14 = New System.Windows.Forms.Label()
        Me._lblV_1 = New System.Windows.Forms.Label()
        Me._fraV_0 = New System.Windows.Forms.GroupBox()
        Me._txtV_0 = New System.Windows.Forms.TextBox()
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_4 = New System.Windows.Forms.PictureBox()
        Me._lblV_0 = New System.Windows.Forms.Label()
        Me._lblKNo6_12 = New System.Windows.Forms.Label()
        Me._lblKNo6_11 = New System.Windows.Forms.Label()
        Me.txtKaisu = New System.Windows.Forms.TextBox()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me._lblKNo14_3 = New System.Windows.Forms.Label()
        Me.Command1 = New System.Windows.Forms.Button()
        Me._lblKNo14_1 = New System.Windows.Forms.Label()
        Me._lblKNo14_0 = New System.Windows.Forms.Label()
        Me._lblKNo14_20 = New System.Windows.Forms.Label()
        Me._lblKNo14_24 = New System.Windows.Forms.Label()
        Me.lblA = New System.Windows.Forms.Label()
        Me.lblH = New System.Windows.Forms.Label()
        Me._lblKNo14_23 = New System.Windows.Forms.Label()
        Me.lblQ2 = New System.Windows.Forms.Label()
        Me._lblKNo14_6 = New System.Windows.Forms.Label()
        Me._lblKNo14_19 = New System.Windows.Forms.Label()
        Me.lblQ1 = New System.Windows.Forms.Label()
        Me._lblKNo14_8 = New System.Windows.Forms.Label()
        Me.lblY = New System.Windows.Forms.Label()
        Me._lblKNo14_7 = New System.Windows.Forms.Label()
        Me._lblKNo14_9 = New System.Windows.Forms.Label()
        Me.lnlQ = New System.Windows.Forms.Label()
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
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_1.SuspendLayout()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_0.SuspendLayout()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.stbHeading.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._picUNIT_0)
        Me.Frame1.Controls.Add(Me._picUNIT_5)
        Me.Frame1.Controls.Add(Me._fraV_1)
        Me.Frame1.Controls.Add(Me._fraV_0)
        Me.Frame1.Controls.Add(Me.txtKaisu)
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Controls.Add(Me._lblKNo14_1)
        Me.Frame1.Controls.Add(Me._lblKNo14_0)
        Me.Frame1.Controls.Add(Me._lblKNo14_20)
        Me.Frame1.Controls.Add(Me._lblKNo14_24)
        Me.Frame1.Controls.Add(Me.lblA)
        Me.Frame1.Controls.Add(Me.lblH)
        Me.Frame1.Controls.Add(Me._lblKNo14_23)
        Me.Frame1.Controls.Add(Me.lblQ2)
        Me.Frame1.Controls.Add(Me._lblKNo14_6)
        Me.Frame1.Controls.Add(Me._lblKNo14_19)
        Me.Frame1.Controls.Add(Me.lblQ1)
        Me.Frame1.Controls.Add(Me._lblKNo14_8)
        Me.Frame1.Controls.Add(Me.lblY)
        Me.Frame1.Controls.Add(Me._lblKNo14_7)
        Me.Frame1.Controls.Add(Me._lblKNo14_9)
        Me.Frame1.Controls.Add(Me.lnlQ)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 22)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(569, 292)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(476, 22)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_0.TabIndex = 26
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "2"
        Me._picUNIT_0.Visible = False
        '
        '_picUNIT_5
        '
        Me._picUNIT_5.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_5.Enabled = False
        Me._picUNIT_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_5.Location = New System.Drawing.Point(402, 115)
        Me._picUNIT_5.Name = "_picUNIT_5"
        Me._picUNIT_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_5.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_5.TabIndex = 25
        Me._picUNIT_5.TabStop = False
        Me._picUNIT_5.Tag = "1"
        '
        '_fraV_1
        '
        Me._fraV_1.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_1.Controls.Add(Me._txtV_1)
        Me._fraV_1.Controls.Add(Me._picUNIT_3)
        Me._fraV_1.Controls.Add(Me._picUNIT_2)
        Me._fraV_1.Controls.Add(Me._lblKNo6_13)
        Me._fraV_1.Controls.Add(Me._lblKNo6_14)
        Me._fraV_1.Controls.Add(Me._lblV_1)
        Me._fraV_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_1.Location = New System.Drawing.Point(336, 189)
        Me._fraV_1.Name = "_fraV_1"
        Me._fraV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_1.Size = New System.Drawing.Size(189, 56)
        Me._fraV_1.TabIndex = 19
        Me._fraV_1.TabStop = False
        Me._fraV_1.Text = "給気"
        '
        '_txtV_1
        '
        Me._txtV_1.AcceptsReturn = True
        Me._txtV_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtV_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtV_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtV_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtV_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtV_1.Location = New System.Drawing.Point(84, 32)
        Me._txtV_1.MaxLength = 6
        Me._txtV_1.Name = "_txtV_1"
        Me._txtV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtV_1.Size = New System.Drawing.Size(61, 22)
        Me._txtV_1.TabIndex = 2
        Me._txtV_1.Text = "0"
        '
        '_picUNIT_3
        '
        Me._picUNIT_3.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_3.Enabled = False
        Me._picUNIT_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_3.Location = New System.Drawing.Point(147, 34)
        Me._picUNIT_3.Name = "_picUNIT_3"
        Me._picUNIT_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_3.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_3.TabIndex = 21
        Me._picUNIT_3.TabStop = False
        Me._picUNIT_3.Tag = "2"
        '
        '_picUNIT_2
        '
        Me._picUNIT_2.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_2.Location = New System.Drawing.Point(147, 14)
        Me._picUNIT_2.Name = "_picUNIT_2"
        Me._picUNIT_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_2.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_2.TabIndex = 20
        Me._picUNIT_2.TabStop = False
        Me._picUNIT_2.Tag = "2"
        '
        '_lblKNo6_13
        '
        Me._lblKNo6_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo6_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo6_13.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo6_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo6_13.Location = New System.Drawing.Point(24, 16)
        Me._lblKNo6_13.Name = "_lblKNo6_13"
        Me._lblKNo6_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo6_13.Size = New System.Drawing.Size(65, 17)
        Me._lblKNo6_13.TabIndex = 24
        Me._lblKNo6_13.Text = "計算風量"
        '
        '_lblKNo6_14
        '
        Me._lblKNo6_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo6_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo6_14.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo6_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo6_14.Location = New System.Drawing.Point(24, 35)
        Me._lblKNo6_14.Name = "_lblKNo6_14"
        Me._lblKNo6_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo6_14.Size = New System.Drawing.Size(65, 17)
        Me._lblKNo6_14.TabIndex = 23
        Me._lblKNo6_14.Text = "決定風量"
        '
        '_lblV_1
        '
        Me._lblV_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblV_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblV_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblV_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblV_1.Location = New System.Drawing.Point(84, 12)
        Me._lblV_1.Name = "_lblV_1"
        Me._lblV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblV_1.Size = New System.Drawing.Size(57, 17)
        Me._lblV_1.TabIndex = 22
        Me._lblV_1.Text = "0"
        Me._lblV_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_fraV_0
        '
        Me._fraV_0.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_0.Controls.Add(Me._txtV_0)
        Me._fraV_0.Controls.Add(Me._picUNIT_1)
        Me._fraV_0.Controls.Add(Me._picUNIT_4)
        Me._fraV_0.Controls.Add(Me._lblV_0)
        Me._fraV_0.Controls.Add(Me._lblKNo6_12)
        Me._fraV_0.Controls.Add(Me._lblKNo6_11)
        Me._fraV_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_0.Location = New System.Drawing.Point(144, 189)
        Me._fraV_0.Name = "_fraV_0"
        Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_0.Size = New System.Drawing.Size(189, 56)
        Me._fraV_0.TabIndex = 13
        Me._fraV_0.TabStop = False
        Me._fraV_0.Text = "排気"
        '
        '_txtV_0
        '
        Me._txtV_0.AcceptsReturn = True
        Me._txtV_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtV_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtV_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtV_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtV_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtV_0.Location = New System.Drawing.Point(84, 32)
        Me._txtV_0.MaxLength = 6
        Me._txtV_0.Name = "_txtV_0"
        Me._txtV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtV_0.Size = New System.Drawing.Size(61, 22)
        Me._txtV_0.TabIndex = 1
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
        Me._picUNIT_1.Location = New System.Drawing.Point(147, 34)
        Me._picUNIT_1.Name = "_picUNIT_1"
        Me._picUNIT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_1.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_1.TabIndex = 15
        Me._picUNIT_1.TabStop = False
        Me._picUNIT_1.Tag = "2"
        '
        '_picUNIT_4
        '
        Me._picUNIT_4.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_4.Location = New System.Drawing.Point(147, 14)
        Me._picUNIT_4.Name = "_picUNIT_4"
        Me._picUNIT_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_4.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_4.TabIndex = 14
        Me._picUNIT_4.TabStop = False
        Me._picUNIT_4.Tag = "2"
        '
        '_lblV_0
        '
        Me._lblV_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblV_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblV_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblV_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblV_0.Location = New System.Drawing.Point(84, 12)
        Me._lblV_0.Name = "_lblV_0"
        Me._lblV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblV_0.Size = New System.Drawing.Size(57, 17)
        Me._lblV_0.TabIndex = 18
        Me._lblV_0.Text = "0"
        Me._lblV_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo6_12
        '
        Me._lblKNo6_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo6_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo6_12.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo6_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo6_12.Location = New System.Drawing.Point(24, 35)
        Me._lblKNo6_12.Name = "_lblKNo6_12"
        Me._lblKNo6_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo6_12.Size = New System.Drawing.Size(65, 17)
        Me._lblKNo6_12.TabIndex = 17
        Me._lblKNo6_12.Text = "決定風量"
        '
        '_lblKNo6_11
        '
        Me._lblKNo6_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo6_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo6_11.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo6_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo6_11.Location = New System.Drawing.Point(24, 16)
        Me._lblKNo6_11.Name = "_lblKNo6_11"
        Me._lblKNo6_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo6_11.Size = New System.Drawing.Size(65, 17)
        Me._lblKNo6_11.TabIndex = 16
        Me._lblKNo6_11.Text = "計算風量"
        '
        'txtKaisu
        '
        Me.txtKaisu.AcceptsReturn = True
        Me.txtKaisu.BackColor = System.Drawing.SystemColors.Window
        Me.txtKaisu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKaisu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKaisu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKaisu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaisu.Location = New System.Drawing.Point(332, 20)
        Me.txtKaisu.MaxLength = 2
        Me.txtKaisu.Name = "txtKaisu"
        Me.txtKaisu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKaisu.Size = New System.Drawing.Size(33, 22)
        Me.txtKaisu.TabIndex = 0
        Me.txtKaisu.Tag = "2,0,0,99"
        Me.txtKaisu.Text = "0"
        Me.txtKaisu.Visible = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me._lblKNo14_3)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(40, 57)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(193, 85)
        Me.Picture1.TabIndex = 8
        '
        '_lblKNo14_3
        '
        Me._lblKNo14_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo14_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo14_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo14_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo14_3.Location = New System.Drawing.Point(28, 22)
        Me._lblKNo14_3.Name = "_lblKNo14_3"
        Me._lblKNo14_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo14_3.Size = New System.Drawing.Size(121, 17)
        Me._lblKNo14_3.TabIndex = 10
        Me._lblKNo14_3.Text = "Ｑ＝14Ａ"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(36, 53)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(201, 93)
        Me.Command1.TabIndex = 27
        Me.Command1.TabStop = False
        Me.Command1.Text = "Command1"
        Me.Command1.UseVisualStyleBackColor = False
        '
        '_lblKNo14_1
        '
        Me._lblKNo14_1.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo14_1.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me._lblKNo14_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo14_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo14_1.Location = New System.Drawing.Point(464, 88)
        Me._lblKNo14_1.Name = "_lblKNo14_1"
        Me._lblKNo14_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo14_1.Size = New System.Drawing.Size(21, 17)
        Me._lblKNo14_1.TabIndex = 43
        Me._lblKNo14_1.Text = "m"
        Me._lblKNo14_1.UseWaitCursor = True
        Me._lblKNo14_1.Visible = False
        '
        '_lblKNo14_0
        '
        Me._lblKNo14_0.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo14_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo14_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo14_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo14_0.Location = New System.Drawing.Point(464, 69)
        Me._lblKNo14_0.Name = "_lblKNo14_0"
        Me._lblKNo14_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo14_0.Size = New System.Drawing.Size(21, 17)
        Me._lblKNo14_0.TabIndex = 42
        Me._lblKNo14_0.Text = "㎡"
        '
        '_lblKNo14_20
        '
        Me._lblKNo14_20.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo14_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo14_20.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo14_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo14_20.Location = New System.Drawing.Point(40, 22)
        Me._lblKNo14_20.Name = "_lblKNo14_20"
        Me._lblKNo14_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo14_20.Size = New System.Drawing.Size(198, 17)
        Me._lblKNo14_20.TabIndex = 41
        Me._lblKNo14_20.Text = "Ｑ1 ＝  室容積 × 換気回数 ＝"
        Me._lblKNo14_20.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._lblKNo14_20.Visible = False
        '
        '_lblKNo14_24
        '
        Me._lblKNo14_24.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo14_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo14_24.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo14_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo14_24.Location = New System.Drawing.Point(60, 157)
        Me._lblKNo14_24.Name = "_lblKNo14_24"
        Me._lblKNo14_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo14_24.Size = New System.Drawing.Size(65, 17)
        Me._lblKNo14_24.TabIndex = 40
        Me._lblKNo14_24.Text = "Ｑ ＝ Ｑ1"
        Me._lblKNo14_24.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._lblKNo14_24.Visible = False
        '
        'lblA
        '
        Me.lblA.BackColor = System.Drawing.SystemColors.Control
        Me.lblA.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblA.Location = New System.Drawing.Point(388, 68)
        Me.lblA.Name = "lblA"
        Me.lblA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblA.Size = New System.Drawing.Size(65, 13)
        Me.lblA.TabIndex = 39
        Me.lblA.Text = "6000.0"
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblH
        '
        Me.lblH.BackColor = System.Drawing.SystemColors.Control
        Me.lblH.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.lblH.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblH.Location = New System.Drawing.Point(404, 87)
        Me.lblH.Name = "lblH"
        Me.lblH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblH.Size = New System.Drawing.Size(49, 17)
        Me.lblH.TabIndex = 38
        Me.lblH.Text = "5.00"
        Me.lblH.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblH.UseWaitCursor = True
        Me.lblH.Visible = False
        '
        '_lblKNo14_23
        '
        Me._lblKNo14_23.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo14_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo14_23.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo14_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo14_23.Location = New System.Drawing.Point(256, 115)
        Me._lblKNo14_23.Name = "_lblKNo14_23"
        Me._lblKNo14_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo14_23.Size = New System.Drawing.Size(45, 17)
        Me._lblKNo14_23.TabIndex = 37
        Me._lblKNo14_23.Text = "Ｑ＝"
        Me._lblKNo14_23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblQ2
        '
        Me.lblQ2.BackColor = System.Drawing.SystemColors.Control
        Me.lblQ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQ2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQ2.Location = New System.Drawing.Point(316, 114)
        Me.lblQ2.Name = "lblQ2"
        Me.lblQ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQ2.Size = New System.Drawing.Size(65, 17)
        Me.lblQ2.TabIndex = 36
        Me.lblQ2.Text = "300000"
        Me.lblQ2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo14_6
        '
        Me._lblKNo14_6.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo14_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo14_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo14_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo14_6.Location = New System.Drawing.Point(264, 69)
        Me._lblKNo14_6.Name = "_lblKNo14_6"
        Me._lblKNo14_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo14_6.Size = New System.Drawing.Size(125, 17)
        Me._lblKNo14_6.TabIndex = 35
        Me._lblKNo14_6.Text = "Ａ：駐車場の床面積"
        '
        '_lblKNo14_19
        '
        Me._lblKNo14_19.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo14_19.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me._lblKNo14_19.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo14_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo14_19.Location = New System.Drawing.Point(264, 87)
        Me._lblKNo14_19.Name = "_lblKNo14_19"
        Me._lblKNo14_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo14_19.Size = New System.Drawing.Size(126, 17)
        Me._lblKNo14_19.TabIndex = 34
        Me._lblKNo14_19.Text = "Ｈ：駐車場の天井高 "
        Me._lblKNo14_19.UseWaitCursor = True
        Me._lblKNo14_19.Visible = False
        '
        'lblQ1
        '
        Me.lblQ1.BackColor = System.Drawing.SystemColors.Control
        Me.lblQ1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQ1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQ1.Location = New System.Drawing.Point(400, 22)
        Me.lblQ1.Name = "lblQ1"
        Me.lblQ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQ1.Size = New System.Drawing.Size(65, 17)
        Me.lblQ1.TabIndex = 33
        Me.lblQ1.Text = "  5253"
        Me.lblQ1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblQ1.Visible = False
        '
        '_lblKNo14_8
        '
        Me._lblKNo14_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo14_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo14_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo14_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo14_8.Location = New System.Drawing.Point(304, 22)
        Me._lblKNo14_8.Name = "_lblKNo14_8"
        Me._lblKNo14_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo14_8.Size = New System.Drawing.Size(29, 17)
        Me._lblKNo14_8.TabIndex = 32
        Me._lblKNo14_8.Text = "×"
        Me._lblKNo14_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblKNo14_8.Visible = False
        '
        'lblY
        '
        Me.lblY.BackColor = System.Drawing.SystemColors.Control
        Me.lblY.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblY.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblY.Location = New System.Drawing.Point(233, 22)
        Me.lblY.Name = "lblY"
        Me.lblY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblY.Size = New System.Drawing.Size(72, 18)
        Me.lblY.TabIndex = 31
        Me.lblY.Text = "  131.3"
        Me.lblY.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblY.Visible = False
        '
        '_lblKNo14_7
        '
        Me._lblKNo14_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo14_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo14_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo14_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo14_7.Location = New System.Drawing.Point(364, 22)
        Me._lblKNo14_7.Name = "_lblKNo14_7"
        Me._lblKNo14_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo14_7.Size = New System.Drawing.Size(33, 17)
        Me._lblKNo14_7.TabIndex = 30
        Me._lblKNo14_7.Text = "＝"
        Me._lblKNo14_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblKNo14_7.Visible = False
        '
        '_lblKNo14_9
        '
        Me._lblKNo14_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo14_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo14_9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo14_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo14_9.Location = New System.Drawing.Point(160, 157)
        Me._lblKNo14_9.Name = "_lblKNo14_9"
        Me._lblKNo14_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo14_9.Size = New System.Drawing.Size(37, 17)
        Me._lblKNo14_9.TabIndex = 29
        Me._lblKNo14_9.Text = "Ｑ2"
        Me._lblKNo14_9.Visible = False
        '
        'lnlQ
        '
        Me.lnlQ.BackColor = System.Drawing.SystemColors.Control
        Me.lnlQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lnlQ.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lnlQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lnlQ.Location = New System.Drawing.Point(128, 157)
        Me.lnlQ.Name = "lnlQ"
        Me.lnlQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnlQ.Size = New System.Drawing.Size(29, 17)
        Me.lnlQ.TabIndex = 28
        Me.lnlQ.Text = "＝"
        Me.lnlQ.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lnlQ.Visible = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(508, 320)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 4
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(428, 320)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 3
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
        Me.stbHeading.Size = New System.Drawing.Size(592, 22)
        Me.stbHeading.SizingGrip = False
        Me.stbHeading.TabIndex = 5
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
        Me.lblMessage.Location = New System.Drawing.Point(20, 321)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(401, 26)
        Me.lblMessage.TabIndex = 6
        '
        'frmKankiNo14
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(592, 359)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.stbHeading)
        Me.Controls.Add(Me.lblMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(75, 114)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKankiNo14"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［駐車場］"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_1.ResumeLayout(False)
        Me._fraV_1.PerformLayout()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_0.ResumeLayout(False)
        Me._fraV_0.PerformLayout()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
