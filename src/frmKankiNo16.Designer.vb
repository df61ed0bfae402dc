<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmKankiNo16
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		IsInitializing = True
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
		IsInitializing = False
		'InitializeComponent() 呼び出しの後で初期化を追加します。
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
	Public WithEvents _picUNIT_7 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_9 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_8 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_10 As System.Windows.Forms.PictureBox
	Public WithEvents _lblV_2 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_6 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_5 As System.Windows.Forms.PictureBox
	Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
	Public WithEvents _lblKNo6_13 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_14 As System.Windows.Forms.Label
	Public WithEvents _lblV_1 As System.Windows.Forms.Label
	Public WithEvents _fraV_1 As System.Windows.Forms.GroupBox
	Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
	Public WithEvents _lblV_0 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_12 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_11 As System.Windows.Forms.Label
	Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
	Public WithEvents _lblKNo2_6 As System.Windows.Forms.Label
	Public WithEvents _lblKNo2_5 As System.Windows.Forms.Label
	Public WithEvents _lblKNo2_7 As System.Windows.Forms.Label
	Public WithEvents lblA As System.Windows.Forms.Label
	Public WithEvents _lblKNo2_11 As System.Windows.Forms.Label
	Public WithEvents _lblKNo2_3 As System.Windows.Forms.Label
	Public WithEvents _lblKNo2_2 As System.Windows.Forms.Label
	Public WithEvents _lblKNo2_1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo2_4 As System.Windows.Forms.Label
	Public WithEvents _lblKNo2_9 As System.Windows.Forms.Label
	Public WithEvents _lblKNo2_0 As System.Windows.Forms.Label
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
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'変更するには、Windows フォーム デザイナを使用しないでください。
	'コード エディタを使用して変更してください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		components = New System.ComponentModel.Container
		Dim Color82633529530971093750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529530971093750", "DataAreaDefault")
		Dim Text434633529530971093750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text434633529530971093750", "DataAreaDefault")
		Dim Text434633529530971093750_CellType As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Number682633529530971250000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number682633529530971250000")
		Dim Number682633529530971250000_CellType As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
		Dim Number742633529530971250000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number742633529530971250000")
		Dim Number742633529530971250000_CellType As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
		Dim Style1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
		Dim Text812633529530971250000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text812633529530971250000")
		Dim Text812633529530971250000_CellType As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Text927633529530971250000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text927633529530971250000")
		Dim Text927633529530971250000_CellType As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Font1553633529530971250000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1553633529530971250000")
		Dim Font1610633529530971250000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1610633529530971250000")
		Dim Text1636633529530971250000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1636633529530971250000")
		Dim Text1636633529530971250000_CellType As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Style2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
		Dim TipAppearance27 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim HeaderTextCellType0 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim HeaderTextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim HeaderTextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim HeaderTextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim HeaderTextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim HeaderTextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim HeaderTextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim HeaderTextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim HeaderTextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder3712 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
		Dim HeaderTextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder3714 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim HeaderDefaultTextCellType As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim ColumnTextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim ColumnTextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim ColumnTextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim ColumnTextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim ColumnTextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._picUNIT_7 = New System.Windows.Forms.PictureBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Panel1 = New System.Windows.Forms.Panel
		Me._lblKNo3_7 = New System.Windows.Forms.Label
		Me._lblKNo3_6 = New System.Windows.Forms.Label
		Me._lblKNo3_5 = New System.Windows.Forms.Label
		Me.Line2 = New System.Windows.Forms.Label
		Me._lblKNo3_4 = New System.Windows.Forms.Label
		Me._lblKNo3_1 = New System.Windows.Forms.Label
		Me._lblKNo3_0 = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me._lblKNo3_2 = New System.Windows.Forms.Label
		Me._lblKNo3_3 = New System.Windows.Forms.Label
		Me._picUNIT_9 = New System.Windows.Forms.PictureBox
		Me._picUNIT_8 = New System.Windows.Forms.PictureBox
		Me._picUNIT_0 = New System.Windows.Forms.PictureBox
		Me._picUNIT_6 = New System.Windows.Forms.PictureBox
		Me.spdTable = New FarPoint.Win.Spread.FpSpread
		Me.spdTable_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me._picUNIT_10 = New System.Windows.Forms.PictureBox
		Me._lblV_2 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me._picUNIT_5 = New System.Windows.Forms.PictureBox
		Me._fraV_1 = New System.Windows.Forms.GroupBox
		Me._txtV_1 = New System.Windows.Forms.TextBox
		Me._picUNIT_3 = New System.Windows.Forms.PictureBox
		Me._picUNIT_2 = New System.Windows.Forms.PictureBox
		Me._lblKNo6_13 = New System.Windows.Forms.Label
		Me._lblKNo6_14 = New System.Windows.Forms.Label
		Me._lblV_1 = New System.Windows.Forms.Label
		Me._fraV_0 = New System.Windows.Forms.GroupBox
		Me._txtV_0 = New System.Windows.Forms.TextBox
		Me._picUNIT_4 = New System.Windows.Forms.PictureBox
		Me._picUNIT_1 = New System.Windows.Forms.PictureBox
		Me._lblV_0 = New System.Windows.Forms.Label
		Me._lblKNo6_12 = New System.Windows.Forms.Label
		Me._lblKNo6_11 = New System.Windows.Forms.Label
		Me._lblKNo2_6 = New System.Windows.Forms.Label
		Me._lblKNo2_5 = New System.Windows.Forms.Label
		Me.lblA = New System.Windows.Forms.Label
		Me._lblKNo2_11 = New System.Windows.Forms.Label
		Me._lblKNo2_3 = New System.Windows.Forms.Label
		Me._lblKNo2_2 = New System.Windows.Forms.Label
		Me._lblKNo2_1 = New System.Windows.Forms.Label
		Me._lblKNo2_4 = New System.Windows.Forms.Label
		Me._lblKNo2_9 = New System.Windows.Forms.Label
		Me._lblKNo2_0 = New System.Windows.Forms.Label
		Me.Command1 = New System.Windows.Forms.Button
		Me._lblKNo2_7 = New System.Windows.Forms.Label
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
		CType(Me._picUNIT_7, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame1.SuspendLayout()
		Me.Panel1.SuspendLayout()
		CType(Me._picUNIT_9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.spdTable, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame2.SuspendLayout()
		CType(Me._picUNIT_10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._fraV_1.SuspendLayout()
		CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._fraV_0.SuspendLayout()
		CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stbHeading.SuspendLayout()
		Me.SuspendLayout()
		'
		'_picUNIT_7
		'
		Me._picUNIT_7.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_7.Enabled = False
		Me._picUNIT_7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_7.Location = New System.Drawing.Point(408, 111)
		Me._picUNIT_7.Name = "_picUNIT_7"
		Me._picUNIT_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_7.Size = New System.Drawing.Size(60, 18)
		Me._picUNIT_7.TabIndex = 41
		Me._picUNIT_7.TabStop = False
		Me._picUNIT_7.Tag = "2"
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._picUNIT_7)
		Me.Frame1.Controls.Add(Me.Panel1)
		Me.Frame1.Controls.Add(Me._picUNIT_9)
		Me.Frame1.Controls.Add(Me._picUNIT_8)
		Me.Frame1.Controls.Add(Me._picUNIT_0)
		Me.Frame1.Controls.Add(Me._picUNIT_6)
		Me.Frame1.Controls.Add(Me.spdTable)
		Me.Frame1.Controls.Add(Me.Frame2)
		Me.Frame1.Controls.Add(Me._picUNIT_5)
		Me.Frame1.Controls.Add(Me._fraV_1)
		Me.Frame1.Controls.Add(Me._fraV_0)
		Me.Frame1.Controls.Add(Me._lblKNo2_6)
		Me.Frame1.Controls.Add(Me._lblKNo2_5)
		Me.Frame1.Controls.Add(Me.lblA)
		Me.Frame1.Controls.Add(Me._lblKNo2_11)
		Me.Frame1.Controls.Add(Me._lblKNo2_3)
		Me.Frame1.Controls.Add(Me._lblKNo2_2)
		Me.Frame1.Controls.Add(Me._lblKNo2_1)
		Me.Frame1.Controls.Add(Me._lblKNo2_4)
		Me.Frame1.Controls.Add(Me._lblKNo2_9)
		Me.Frame1.Controls.Add(Me._lblKNo2_0)
		Me.Frame1.Controls.Add(Me.Command1)
		Me.Frame1.Controls.Add(Me._lblKNo2_7)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(12, 22)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(569, 292)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		'
		'Panel1
		'
		Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel1.Controls.Add(Me._lblKNo3_7)
		Me.Panel1.Controls.Add(Me._lblKNo3_6)
		Me.Panel1.Controls.Add(Me._lblKNo3_5)
		Me.Panel1.Controls.Add(Me.Line2)
		Me.Panel1.Controls.Add(Me._lblKNo3_4)
		Me.Panel1.Controls.Add(Me._lblKNo3_1)
		Me.Panel1.Controls.Add(Me._lblKNo3_0)
		Me.Panel1.Controls.Add(Me.Line1)
		Me.Panel1.Controls.Add(Me._lblKNo3_2)
		Me.Panel1.Controls.Add(Me._lblKNo3_3)
		Me.Panel1.Location = New System.Drawing.Point(12, 16)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(161, 137)
		Me.Panel1.TabIndex = 52
		'
		'_lblKNo3_7
		'
		Me._lblKNo3_7.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo3_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_7.Location = New System.Drawing.Point(11, 112)
		Me._lblKNo3_7.Name = "_lblKNo3_7"
		Me._lblKNo3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_7.Size = New System.Drawing.Size(113, 17)
		Me._lblKNo3_7.TabIndex = 49
		Me._lblKNo3_7.Text = "M1＝ｎ・Ａ・Ｌ2・Ｎ"
		'
		'_lblKNo3_6
		'
		Me._lblKNo3_6.BackColor = System.Drawing.Color.Transparent
		Me._lblKNo3_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_6.Location = New System.Drawing.Point(64, 91)
		Me._lblKNo3_6.Name = "_lblKNo3_6"
		Me._lblKNo3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_6.Size = New System.Drawing.Size(65, 17)
		Me._lblKNo3_6.TabIndex = 48
		Me._lblKNo3_6.Text = "C・η'"
		Me._lblKNo3_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblKNo3_5
		'
		Me._lblKNo3_5.BackColor = System.Drawing.Color.Transparent
		Me._lblKNo3_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_5.Location = New System.Drawing.Point(48, 72)
		Me._lblKNo3_5.Name = "_lblKNo3_5"
		Me._lblKNo3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_5.Size = New System.Drawing.Size(109, 16)
		Me._lblKNo3_5.TabIndex = 47
		Me._lblKNo3_5.Text = "M1－(C－C0)・Q"
		Me._lblKNo3_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Line2
		'
		Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line2.Location = New System.Drawing.Point(48, 88)
		Me.Line2.Name = "Line2"
		Me.Line2.Size = New System.Drawing.Size(104, 1)
		Me.Line2.TabIndex = 50
		'
		'_lblKNo3_4
		'
		Me._lblKNo3_4.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo3_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_4.Location = New System.Drawing.Point(8, 80)
		Me._lblKNo3_4.Name = "_lblKNo3_4"
		Me._lblKNo3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_4.Size = New System.Drawing.Size(45, 17)
		Me._lblKNo3_4.TabIndex = 46
		Me._lblKNo3_4.Text = "Ｑr'＝"
		Me._lblKNo3_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblKNo3_1
		'
		Me._lblKNo3_1.BackColor = System.Drawing.Color.Transparent
		Me._lblKNo3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_1.Location = New System.Drawing.Point(64, 28)
		Me._lblKNo3_1.Name = "_lblKNo3_1"
		Me._lblKNo3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_1.Size = New System.Drawing.Size(29, 16)
		Me._lblKNo3_1.TabIndex = 45
		Me._lblKNo3_1.Text = "Ｓ"
		Me._lblKNo3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblKNo3_0
		'
		Me._lblKNo3_0.BackColor = System.Drawing.Color.Transparent
		Me._lblKNo3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_0.Location = New System.Drawing.Point(64, 8)
		Me._lblKNo3_0.Name = "_lblKNo3_0"
		Me._lblKNo3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_0.Size = New System.Drawing.Size(29, 16)
		Me._lblKNo3_0.TabIndex = 44
		Me._lblKNo3_0.Text = "Ｗ"
		Me._lblKNo3_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line1.Location = New System.Drawing.Point(48, 24)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(56, 1)
		Me.Line1.TabIndex = 51
		'
		'_lblKNo3_2
		'
		Me._lblKNo3_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo3_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_2.Location = New System.Drawing.Point(12, 18)
		Me._lblKNo3_2.Name = "_lblKNo3_2"
		Me._lblKNo3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_2.Size = New System.Drawing.Size(34, 17)
		Me._lblKNo3_2.TabIndex = 43
		Me._lblKNo3_2.Text = "Ｑ＝"
		Me._lblKNo3_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblKNo3_3
		'
		Me._lblKNo3_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo3_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo3_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo3_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo3_3.Location = New System.Drawing.Point(12, 48)
		Me._lblKNo3_3.Name = "_lblKNo3_3"
		Me._lblKNo3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo3_3.Size = New System.Drawing.Size(113, 17)
		Me._lblKNo3_3.TabIndex = 42
		Me._lblKNo3_3.Text = "Ｗ＝ｎ・Ａ・Ｌ・Ｎ"
		'
		'_picUNIT_9
		'
		Me._picUNIT_9.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_9.Enabled = False
		Me._picUNIT_9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_9.Location = New System.Drawing.Point(461, 181)
		Me._picUNIT_9.Name = "_picUNIT_9"
		Me._picUNIT_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_9.Size = New System.Drawing.Size(55, 16)
		Me._picUNIT_9.TabIndex = 50
		Me._picUNIT_9.TabStop = False
		Me._picUNIT_9.Tag = "3"
		'
		'_picUNIT_8
		'
		Me._picUNIT_8.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_8.Enabled = False
		Me._picUNIT_8.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_8.Location = New System.Drawing.Point(405, 181)
		Me._picUNIT_8.Name = "_picUNIT_8"
		Me._picUNIT_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_8.Size = New System.Drawing.Size(55, 16)
		Me._picUNIT_8.TabIndex = 49
		Me._picUNIT_8.TabStop = False
		Me._picUNIT_8.Tag = "3"
		'
		'_picUNIT_0
		'
		Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_0.Enabled = False
		Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_0.Location = New System.Drawing.Point(122, 182)
		Me._picUNIT_0.Name = "_picUNIT_0"
		Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_0.Size = New System.Drawing.Size(64, 15)
		Me._picUNIT_0.TabIndex = 35
		Me._picUNIT_0.TabStop = False
		Me._picUNIT_0.Tag = "1"
		'
		'_picUNIT_6
		'
		Me._picUNIT_6.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_6.Enabled = False
		Me._picUNIT_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_6.Location = New System.Drawing.Point(187, 179)
		Me._picUNIT_6.Name = "_picUNIT_6"
		Me._picUNIT_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_6.Size = New System.Drawing.Size(55, 18)
		Me._picUNIT_6.TabIndex = 29
		Me._picUNIT_6.TabStop = False
		Me._picUNIT_6.Tag = "3"
		'
		'spdTable
		'
		Me.spdTable.AccessibleDescription = "spdTable, Sheet1, Row 0, Column 0, "
		Me.spdTable.AllowCellOverflow = True
		Me.spdTable.BackColor = System.Drawing.SystemColors.Control
		Me.spdTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.spdTable.EditModeReplace = True
		Me.spdTable.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.spdTable.Location = New System.Drawing.Point(12, 164)
		Me.spdTable.Name = "spdTable"
		Color82633529530971093750.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		Color82633529530971093750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Color82633529530971093750.NoteIndicatorColor = System.Drawing.Color.Red
		Color82633529530971093750.Parent = "DataAreaDefault"
		Color82633529530971093750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Text434633529530971093750_CellType.MaxLength = 60
		Text434633529530971093750.CellType = Text434633529530971093750_CellType
		Text434633529530971093750.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		Text434633529530971093750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Text434633529530971093750.NoteIndicatorColor = System.Drawing.Color.Red
		Text434633529530971093750.Parent = "DataAreaDefault"
		Text434633529530971093750.Renderer = Text434633529530971093750_CellType
		Text434633529530971093750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Number682633529530971250000_CellType.MaximumValue = 99999.0R
		Number682633529530971250000_CellType.MinimumValue = 1.0R
		Number682633529530971250000.CellType = Number682633529530971250000_CellType
		Number682633529530971250000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Number682633529530971250000.NoteIndicatorColor = System.Drawing.Color.Red
		Number682633529530971250000.Renderer = Number682633529530971250000_CellType
		Number682633529530971250000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Number742633529530971250000_CellType.MaximumValue = 9.0R
		Number742633529530971250000_CellType.MinimumValue = 1.0R
		Number742633529530971250000.CellType = Number742633529530971250000_CellType
		Number742633529530971250000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Number742633529530971250000.NoteIndicatorColor = System.Drawing.Color.Red
		Number742633529530971250000.Renderer = Number742633529530971250000_CellType
		Number742633529530971250000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Style1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Style1.Locked = False
		Style1.NoteIndicatorColor = System.Drawing.Color.Red
		Style1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Text812633529530971250000_CellType.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		Text812633529530971250000_CellType.MaxLength = 8
		Text812633529530971250000.CellType = Text812633529530971250000_CellType
		Text812633529530971250000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Text812633529530971250000.Locked = False
		Text812633529530971250000.NoteIndicatorColor = System.Drawing.Color.Red
		Text812633529530971250000.Renderer = Text812633529530971250000_CellType
		Text812633529530971250000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Text927633529530971250000_CellType.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		Text927633529530971250000_CellType.MaxLength = 11
		Text927633529530971250000.CellType = Text927633529530971250000_CellType
		Text927633529530971250000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Text927633529530971250000.NoteIndicatorColor = System.Drawing.Color.Red
		Text927633529530971250000.Renderer = Text927633529530971250000_CellType
		Text927633529530971250000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Font1553633529530971250000.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
		Font1553633529530971250000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Font1553633529530971250000.NoteIndicatorColor = System.Drawing.Color.Red
		Font1553633529530971250000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Font1610633529530971250000.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		Font1610633529530971250000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Font1610633529530971250000.NoteIndicatorColor = System.Drawing.Color.Red
		Font1610633529530971250000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Text1636633529530971250000_CellType.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		Text1636633529530971250000_CellType.MaxLength = 4
		Text1636633529530971250000.CellType = Text1636633529530971250000_CellType
		Text1636633529530971250000.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		Text1636633529530971250000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Text1636633529530971250000.NoteIndicatorColor = System.Drawing.Color.Red
		Text1636633529530971250000.Renderer = Text1636633529530971250000_CellType
		Text1636633529530971250000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Style2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Style2.Locked = True
		Style2.NoteIndicatorColor = System.Drawing.Color.Red
		Style2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdTable.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633529530971093750, Text434633529530971093750, Number682633529530971250000, Number742633529530971250000, Style1, Text812633529530971250000, Text927633529530971250000, Font1553633529530971250000, Font1610633529530971250000, Text1636633529530971250000, Style2})
		Me.spdTable.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.spdTable.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTable_Sheet1})
		Me.spdTable.Size = New System.Drawing.Size(540, 49)
		Me.spdTable.TabIndex = 0
		TipAppearance27.BackColor = System.Drawing.SystemColors.Info
		TipAppearance27.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance27.ForeColor = System.Drawing.SystemColors.InfoText
		Me.spdTable.TextTipAppearance = TipAppearance27
		Me.spdTable.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		'
		'spdTable_Sheet1
		'
		Me.spdTable_Sheet1.Reset()
		Me.spdTable_Sheet1.SheetName = "Sheet1"
		Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.spdTable_Sheet1.ColumnCount = 10
		Me.spdTable_Sheet1.RowCount = 1
		Me.spdTable_Sheet1.AutoCalculation = False
		TextCellType1.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		TextCellType1.MaxLength = 4
		Me.spdTable_Sheet1.Cells.Get(0, 0).CellType = TextCellType1
		Me.spdTable_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		Me.spdTable_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		TextCellType2.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		TextCellType2.MaxLength = 5
		Me.spdTable_Sheet1.Cells.Get(0, 1).CellType = TextCellType2
		Me.spdTable_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		Me.spdTable_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		TextCellType3.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		TextCellType3.MaxLength = 4
		Me.spdTable_Sheet1.Cells.Get(0, 2).CellType = TextCellType3
		Me.spdTable_Sheet1.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		Me.spdTable_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		TextCellType4.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		TextCellType4.MaxLength = 4
		Me.spdTable_Sheet1.Cells.Get(0, 3).CellType = TextCellType4
		Me.spdTable_Sheet1.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		Me.spdTable_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.spdTable_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Cells.Get(0, 4).Locked = True
		Me.spdTable_Sheet1.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		Me.spdTable_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Cells.Get(0, 6).Locked = True
		Me.spdTable_Sheet1.Cells.Get(0, 7).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		Me.spdTable_Sheet1.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Cells.Get(0, 8).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		Me.spdTable_Sheet1.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Cells.Get(0, 9).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		Me.spdTable_Sheet1.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.ColumnFooter.Columns.Default.Resizable = False
		HeaderTextCellType0.Multiline = True
		HeaderTextCellType0.WordWrap = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = HeaderTextCellType0
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "ｎ" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[人/㎡]"
		HeaderTextCellType1.Multiline = True
		HeaderTextCellType1.WordWrap = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = HeaderTextCellType1
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Ｌ" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[mg/本]"
		HeaderTextCellType2.Multiline = True
		HeaderTextCellType2.WordWrap = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = HeaderTextCellType2
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Ｎ" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "　"
		HeaderTextCellType3.Multiline = True
		HeaderTextCellType3.WordWrap = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = HeaderTextCellType3
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Ｓ" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[]"
		HeaderTextCellType4.Multiline = True
		HeaderTextCellType4.WordWrap = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = HeaderTextCellType4
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Ｗ" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[mg/h]"
		HeaderTextCellType5.Multiline = True
		HeaderTextCellType5.WordWrap = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = HeaderTextCellType5
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "L2" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[mg/本]"
		HeaderTextCellType6.Multiline = True
		HeaderTextCellType6.WordWrap = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 6).CellType = HeaderTextCellType6
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "M1" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[mg/h]"
		HeaderTextCellType7.Multiline = True
		HeaderTextCellType7.WordWrap = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 7).CellType = HeaderTextCellType7
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "C" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[]"
		HeaderTextCellType8.Multiline = True
		HeaderTextCellType8.WordWrap = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 8).CellType = HeaderTextCellType8
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 8).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "C0" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[]"
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 9).Border = LineBorder3712
		HeaderTextCellType9.Multiline = True
		HeaderTextCellType9.WordWrap = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 9).CellType = HeaderTextCellType9
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 9).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "η'"
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdTable_Sheet1.ColumnHeader.Columns.Default.Resizable = False
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Border = LineBorder3714
		HeaderDefaultTextCellType.Multiline = True
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.CellType = HeaderDefaultTextCellType
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Renderer = HeaderDefaultTextCellType
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdTable_Sheet1.ColumnHeader.Rows.Get(0).Height = 33.0!
		Me.spdTable_Sheet1.Columns.Default.Resizable = False
		Me.spdTable_Sheet1.Columns.Get(0).Label = "ｎ" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[人/㎡]"
		Me.spdTable_Sheet1.Columns.Get(0).StyleName = "Number682633529530971250000"
		Me.spdTable_Sheet1.Columns.Get(0).Width = 53.0!
		Me.spdTable_Sheet1.Columns.Get(1).Label = "Ｌ" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[mg/本]"
		Me.spdTable_Sheet1.Columns.Get(1).StyleName = "Number742633529530971250000"
		Me.spdTable_Sheet1.Columns.Get(1).Width = 56.0!
		Me.spdTable_Sheet1.Columns.Get(2).Label = "Ｎ" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "　"
		Me.spdTable_Sheet1.Columns.Get(2).StyleName = "Text812633529530971250000"
		Me.spdTable_Sheet1.Columns.Get(2).Width = 65.0!
		Me.spdTable_Sheet1.Columns.Get(3).Label = "Ｓ" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[]"
		Me.spdTable_Sheet1.Columns.Get(3).StyleName = "Number682633529530971250000"
		Me.spdTable_Sheet1.Columns.Get(3).Width = 57.0!
		Me.spdTable_Sheet1.Columns.Get(4).Label = "Ｗ" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[mg/h]"
		Me.spdTable_Sheet1.Columns.Get(4).StyleName = "Text927633529530971250000"
		Me.spdTable_Sheet1.Columns.Get(4).Width = 59.0!
		ColumnTextCellType5.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		ColumnTextCellType5.MaxLength = 60
		Me.spdTable_Sheet1.Columns.Get(5).CellType = ColumnTextCellType5
		Me.spdTable_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Columns.Get(5).Label = "L2" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[mg/本]"
		Me.spdTable_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.spdTable_Sheet1.Columns.Get(5).Width = 54.0!
		ColumnTextCellType6.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		ColumnTextCellType6.MaxLength = 60
		Me.spdTable_Sheet1.Columns.Get(6).CellType = ColumnTextCellType6
		Me.spdTable_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Columns.Get(6).Label = "M1" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[mg/h]"
		Me.spdTable_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.spdTable_Sheet1.Columns.Get(6).Width = 48.0!
		ColumnTextCellType7.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		ColumnTextCellType7.MaxLength = 60
		Me.spdTable_Sheet1.Columns.Get(7).CellType = ColumnTextCellType7
		Me.spdTable_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Columns.Get(7).Label = "C" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[]"
		Me.spdTable_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.spdTable_Sheet1.Columns.Get(7).Width = 56.0!
		ColumnTextCellType8.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		ColumnTextCellType8.MaxLength = 60
		Me.spdTable_Sheet1.Columns.Get(8).CellType = ColumnTextCellType8
		Me.spdTable_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Columns.Get(8).Label = "C0" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "[]"
		Me.spdTable_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.spdTable_Sheet1.Columns.Get(8).Width = 56.0!
		ColumnTextCellType9.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		ColumnTextCellType9.MaxLength = 60
		Me.spdTable_Sheet1.Columns.Get(9).CellType = ColumnTextCellType9
		Me.spdTable_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Columns.Get(9).Label = "η'"
		Me.spdTable_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.spdTable_Sheet1.Columns.Get(9).Width = 34.0!
		Me.spdTable_Sheet1.DefaultStyleName = "Text434633529530971093750"
		Me.spdTable_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
		Me.spdTable_Sheet1.LockBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdTable_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.spdTable_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
		Me.spdTable_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdTable_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdTable_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.spdTable_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
		Me.spdTable_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdTable_Sheet1.RowHeader.Rows.Default.Resizable = False
		Me.spdTable_Sheet1.RowHeader.Visible = False
		Me.spdTable_Sheet1.Rows.Default.Resizable = False
		Me.spdTable_Sheet1.Rows.Get(0).Height = 15.0!
		Me.spdTable_Sheet1.Rows.Get(0).Resizable = True
		Me.spdTable_Sheet1.Rows.Get(0).StyleName = "Font1553633529530971250000"
		Me.spdTable_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdTable_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdTable_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.spdTable_Sheet1.SheetCornerStyle.Parent = "CornerDefault"
		Me.spdTable_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me._picUNIT_10)
		Me.Frame2.Controls.Add(Me._lblV_2)
		Me.Frame2.Controls.Add(Me.Label2)
		Me.Frame2.Controls.Add(Me.Label1)
		Me.Frame2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(16, 224)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(153, 57)
		Me.Frame2.TabIndex = 42
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "室内設置形空気清浄装置"
		'
		'_picUNIT_10
		'
		Me._picUNIT_10.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_10.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_10.Location = New System.Drawing.Point(110, 32)
		Me._picUNIT_10.Name = "_picUNIT_10"
		Me._picUNIT_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_10.Size = New System.Drawing.Size(40, 18)
		Me._picUNIT_10.TabIndex = 45
		Me._picUNIT_10.TabStop = False
		Me._picUNIT_10.Tag = "2"
		'
		'_lblV_2
		'
		Me._lblV_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblV_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblV_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblV_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblV_2.Location = New System.Drawing.Point(48, 32)
		Me._lblV_2.Name = "_lblV_2"
		Me._lblV_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblV_2.Size = New System.Drawing.Size(63, 17)
		Me._lblV_2.TabIndex = 46
		Me._lblV_2.Text = "0"
		Me._lblV_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 32)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(40, 17)
		Me.Label2.TabIndex = 44
		Me.Label2.Text = "Qr'="
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(40, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(72, 17)
		Me.Label1.TabIndex = 43
		Me.Label1.Text = "循環風量"
		'
		'_picUNIT_5
		'
		Me._picUNIT_5.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_5.Enabled = False
		Me._picUNIT_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_5.Location = New System.Drawing.Point(504, 31)
		Me._picUNIT_5.Name = "_picUNIT_5"
		Me._picUNIT_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_5.Size = New System.Drawing.Size(60, 18)
		Me._picUNIT_5.TabIndex = 27
		Me._picUNIT_5.TabStop = False
		Me._picUNIT_5.Tag = "2"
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
		Me._fraV_1.Location = New System.Drawing.Point(364, 224)
		Me._fraV_1.Name = "_fraV_1"
		Me._fraV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._fraV_1.Size = New System.Drawing.Size(189, 56)
		Me._fraV_1.TabIndex = 2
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
		Me._picUNIT_3.TabIndex = 16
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
		Me._picUNIT_2.TabIndex = 15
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
		Me._lblKNo6_13.TabIndex = 19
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
		Me._lblKNo6_14.TabIndex = 18
		Me._lblKNo6_14.Text = "決定風量"
		'
		'_lblV_1
		'
		Me._lblV_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblV_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblV_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblV_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblV_1.Location = New System.Drawing.Point(84, 14)
		Me._lblV_1.Name = "_lblV_1"
		Me._lblV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblV_1.Size = New System.Drawing.Size(57, 17)
		Me._lblV_1.TabIndex = 17
		Me._lblV_1.Text = "0"
		Me._lblV_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_fraV_0
		'
		Me._fraV_0.BackColor = System.Drawing.SystemColors.Control
		Me._fraV_0.Controls.Add(Me._txtV_0)
		Me._fraV_0.Controls.Add(Me._picUNIT_4)
		Me._fraV_0.Controls.Add(Me._picUNIT_1)
		Me._fraV_0.Controls.Add(Me._lblV_0)
		Me._fraV_0.Controls.Add(Me._lblKNo6_12)
		Me._fraV_0.Controls.Add(Me._lblKNo6_11)
		Me._fraV_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._fraV_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._fraV_0.Location = New System.Drawing.Point(172, 224)
		Me._fraV_0.Name = "_fraV_0"
		Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._fraV_0.Size = New System.Drawing.Size(189, 56)
		Me._fraV_0.TabIndex = 1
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
		'_picUNIT_4
		'
		Me._picUNIT_4.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_4.Enabled = False
		Me._picUNIT_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_4.Location = New System.Drawing.Point(147, 34)
		Me._picUNIT_4.Name = "_picUNIT_4"
		Me._picUNIT_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_4.Size = New System.Drawing.Size(40, 18)
		Me._picUNIT_4.TabIndex = 10
		Me._picUNIT_4.TabStop = False
		Me._picUNIT_4.Tag = "2"
		'
		'_picUNIT_1
		'
		Me._picUNIT_1.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_1.Location = New System.Drawing.Point(147, 14)
		Me._picUNIT_1.Name = "_picUNIT_1"
		Me._picUNIT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_1.Size = New System.Drawing.Size(40, 18)
		Me._picUNIT_1.TabIndex = 9
		Me._picUNIT_1.TabStop = False
		Me._picUNIT_1.Tag = "2"
		'
		'_lblV_0
		'
		Me._lblV_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblV_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblV_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblV_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblV_0.Location = New System.Drawing.Point(84, 14)
		Me._lblV_0.Name = "_lblV_0"
		Me._lblV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblV_0.Size = New System.Drawing.Size(57, 17)
		Me._lblV_0.TabIndex = 13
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
		Me._lblKNo6_12.TabIndex = 12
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
		Me._lblKNo6_11.TabIndex = 11
		Me._lblKNo6_11.Text = "計算風量"
		'
		'_lblKNo2_6
		'
		Me._lblKNo2_6.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo2_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo2_6.Location = New System.Drawing.Point(180, 144)
		Me._lblKNo2_6.Name = "_lblKNo2_6"
		Me._lblKNo2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo2_6.Size = New System.Drawing.Size(381, 16)
		Me._lblKNo2_6.TabIndex = 48
		Me._lblKNo2_6.Text = "L2：たばこ1本当たりの浮遊粉じん発じん量　[mg/本]"
		'
		'_lblKNo2_5
		'
		Me._lblKNo2_5.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo2_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo2_5.Location = New System.Drawing.Point(180, 128)
		Me._lblKNo2_5.Name = "_lblKNo2_5"
		Me._lblKNo2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo2_5.Size = New System.Drawing.Size(381, 16)
		Me._lblKNo2_5.TabIndex = 47
		Me._lblKNo2_5.Text = "η'：室内設置形空気清浄装置の粒子捕集率"
		'
		'lblA
		'
		Me.lblA.BackColor = System.Drawing.SystemColors.Control
		Me.lblA.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblA.Location = New System.Drawing.Point(401, 64)
		Me.lblA.Name = "lblA"
		Me.lblA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblA.Size = New System.Drawing.Size(61, 16)
		Me.lblA.TabIndex = 23
		Me.lblA.Text = "0.0"
		Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblKNo2_11
		'
		Me._lblKNo2_11.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo2_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo2_11.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo2_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo2_11.Location = New System.Drawing.Point(180, 64)
		Me._lblKNo2_11.Name = "_lblKNo2_11"
		Me._lblKNo2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo2_11.Size = New System.Drawing.Size(241, 16)
		Me._lblKNo2_11.TabIndex = 22
		Me._lblKNo2_11.Text = "Ａ：喫煙スペースの床面積     [㎡]　＝"
		'
		'_lblKNo2_3
		'
		Me._lblKNo2_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo2_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo2_3.Location = New System.Drawing.Point(352, 48)
		Me._lblKNo2_3.Name = "_lblKNo2_3"
		Me._lblKNo2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo2_3.Size = New System.Drawing.Size(93, 16)
		Me._lblKNo2_3.TabIndex = 28
		Me._lblKNo2_3.Text = "(0.2 ～ 1.0)"
		'
		'_lblKNo2_2
		'
		Me._lblKNo2_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo2_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo2_2.Location = New System.Drawing.Point(180, 80)
		Me._lblKNo2_2.Name = "_lblKNo2_2"
		Me._lblKNo2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo2_2.Size = New System.Drawing.Size(257, 16)
		Me._lblKNo2_2.TabIndex = 26
		Me._lblKNo2_2.Text = "Ｌ：たばこ１本当たりの燃焼量 [mg/本]"
		'
		'_lblKNo2_1
		'
		Me._lblKNo2_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo2_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo2_1.Location = New System.Drawing.Point(180, 32)
		Me._lblKNo2_1.Name = "_lblKNo2_1"
		Me._lblKNo2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo2_1.Size = New System.Drawing.Size(385, 16)
		Me._lblKNo2_1.TabIndex = 25
		Me._lblKNo2_1.Text = "Ｓ：喫煙臭を軽度に保つためのたばこ燃焼量/換気量"
		'
		'_lblKNo2_4
		'
		Me._lblKNo2_4.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo2_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo2_4.Location = New System.Drawing.Point(180, 48)
		Me._lblKNo2_4.Name = "_lblKNo2_4"
		Me._lblKNo2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo2_4.Size = New System.Drawing.Size(166, 16)
		Me._lblKNo2_4.TabIndex = 21
		Me._lblKNo2_4.Text = "ｎ：人員密度   [人/㎡] "
		'
		'_lblKNo2_9
		'
		Me._lblKNo2_9.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo2_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo2_9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo2_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo2_9.Location = New System.Drawing.Point(180, 96)
		Me._lblKNo2_9.Name = "_lblKNo2_9"
		Me._lblKNo2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo2_9.Size = New System.Drawing.Size(381, 16)
		Me._lblKNo2_9.TabIndex = 20
		Me._lblKNo2_9.Text = "Ｎ：喫煙者１人換算時の１時間当たりの喫煙本数 [本/(h・人)]"
		'
		'_lblKNo2_0
		'
		Me._lblKNo2_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo2_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo2_0.Location = New System.Drawing.Point(180, 16)
		Me._lblKNo2_0.Name = "_lblKNo2_0"
		Me._lblKNo2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo2_0.Size = New System.Drawing.Size(133, 16)
		Me._lblKNo2_0.TabIndex = 24
		Me._lblKNo2_0.Text = "Ｗ：喫煙量     [mg/h]"
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Enabled = False
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(8, 12)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(169, 145)
		Me.Command1.TabIndex = 53
		Me.Command1.TabStop = False
		Me.Command1.Text = "Command1"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'_lblKNo2_7
		'
		Me._lblKNo2_7.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo2_7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo2_7.Location = New System.Drawing.Point(180, 112)
		Me._lblKNo2_7.Name = "_lblKNo2_7"
		Me._lblKNo2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo2_7.Size = New System.Drawing.Size(381, 16)
		Me._lblKNo2_7.TabIndex = 40
		Me._lblKNo2_7.Text = "C，C0：設計用室内・外気粉じん濃度"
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
		Me.cmdOK.Location = New System.Drawing.Point(420, 318)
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
		Me.stbHeading.Size = New System.Drawing.Size(589, 22)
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
		Me.lblMessage.Location = New System.Drawing.Point(8, 318)
		Me.lblMessage.Name = "lblMessage"
		Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMessage.Size = New System.Drawing.Size(401, 26)
		Me.lblMessage.TabIndex = 6
		'
		'frmKankiNo16
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(589, 345)
		Me.ControlBox = False
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.stbHeading)
		Me.Controls.Add(Me.lblMessage)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Location = New System.Drawing.Point(103, 115)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmKankiNo16"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowIcon = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "換気量計算　［喫煙室］"
		CType(Me._picUNIT_7, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame1.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		CType(Me._picUNIT_9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdTable, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame2.ResumeLayout(False)
		CType(Me._picUNIT_10, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).EndInit()
		Me._fraV_1.ResumeLayout(False)
		Me._fraV_1.PerformLayout()
		CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).EndInit()
		Me._fraV_0.ResumeLayout(False)
		Me._fraV_0.PerformLayout()
		CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.stbHeading.ResumeLayout(False)
		Me.stbHeading.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents spdTable As FarPoint.Win.Spread.FpSpread
	Friend WithEvents spdTable_Sheet1 As FarPoint.Win.Spread.SheetView
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Public WithEvents _lblKNo3_7 As System.Windows.Forms.Label
	Public WithEvents _lblKNo3_6 As System.Windows.Forms.Label
	Public WithEvents _lblKNo3_5 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents _lblKNo3_4 As System.Windows.Forms.Label
	Public WithEvents _lblKNo3_1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo3_0 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo3_2 As System.Windows.Forms.Label
	Public WithEvents _lblKNo3_3 As System.Windows.Forms.Label
	Public WithEvents Command1 As System.Windows.Forms.Button
#End Region 
End Class
