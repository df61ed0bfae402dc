Partial Class frmKankiNo6
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529547378593750", "DataAreaDefault")
		Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text350633529547378593750", "DataAreaDefault")
		Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text593633529547378593750")
		Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font621633529547378593750")
		Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Button720633529547378750000")
		Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType
		Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text787633529547378750000")
		Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text981633529547378750000")
		Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1242633529547378750000")
		Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529546869843750", "DataAreaDefault")
		Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static367633529546870000000", "DataAreaDefault")
		Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
		Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx593633529546870000000")
		Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
		Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static778633529546870000000")
		Dim BevelBorder1 As FarPoint.Win.BevelBorder = New FarPoint.Win.BevelBorder(FarPoint.Win.BevelBorderType.Raised, System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.Empty)
		Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static825633529546870000000")
		Dim BevelBorder2 As FarPoint.Win.BevelBorder = New FarPoint.Win.BevelBorder(FarPoint.Win.BevelBorderType.Raised, System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.Empty)
		Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1053633529546870000000")
		Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
		Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1134633529546870000000")
		Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
		Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1174633529546870000000")
		Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
		Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx998633529546870000000")
		Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
		Dim NamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1278633529546870000000")
		Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
		Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1478633529546870000000")
		Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
		Dim NamedStyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1518633529546870000000")
		Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
		Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
		Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
		Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
		Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
		Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
		Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
		Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)))
		Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle21 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529547714843750", "DataAreaDefault")
		Dim NamedStyle22 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text433633529547715000000", "DataAreaDefault")
		Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle23 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font637633529547715000000")
		Dim NamedStyle24 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text692633529547715000000")
		Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle25 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font708633529547715000000")
		Dim NamedStyle26 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text763633529547715000000")
		Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle27 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text818633529547715000000")
		Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle28 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text873633529547715000000")
		Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle29 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number1120633529547715000000")
		Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
		Dim NamedStyle30 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1234633529547715000000")
		Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle31 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1484633529547715000000")
		Dim TipAppearance3 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me._picUNIT_6 = New System.Windows.Forms.PictureBox
		Me._picUNIT_5 = New System.Windows.Forms.PictureBox
		Me.spdTable = New FarPoint.Win.Spread.FpSpread
		Me.PopupKanki6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.PopupKanki6_edit0 = New System.Windows.Forms.ToolStripMenuItem
		Me.PopupKanki6_edit1 = New System.Windows.Forms.ToolStripMenuItem
		Me.PopupKanki6_edit2 = New System.Windows.Forms.ToolStripMenuItem
		Me.PopupKanki6_edit3 = New System.Windows.Forms.ToolStripMenuItem
		Me.PopupKanki6_edit4 = New System.Windows.Forms.ToolStripMenuItem
		Me.spdTable_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me.vaSpread1 = New FarPoint.Win.Spread.FpSpread
		Me.vaSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me.Command1 = New System.Windows.Forms.Button
		Me.cmdInsert = New System.Windows.Forms.Button
		Me.cmdDelete = New System.Windows.Forms.Button
		Me.cmdHood = New System.Windows.Forms.Button
		Me.cmdCOPY = New System.Windows.Forms.Button
		Me.cmdPASTE = New System.Windows.Forms.Button
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.txtKaisuu = New System.Windows.Forms.TextBox
		Me._picUNIT_0 = New System.Windows.Forms.PictureBox
		Me.vaSpread2 = New FarPoint.Win.Spread.FpSpread
		Me.vaSpread2_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me._fraV_0 = New System.Windows.Forms.GroupBox
		Me._picUNIT_1 = New System.Windows.Forms.PictureBox
		Me._picUNIT_4 = New System.Windows.Forms.PictureBox
		Me._txtV_0 = New System.Windows.Forms.TextBox
		Me._lblKNo6_11 = New System.Windows.Forms.Label
		Me._lblKNo6_12 = New System.Windows.Forms.Label
		Me._lblV_0 = New System.Windows.Forms.Label
		Me._fraV_1 = New System.Windows.Forms.GroupBox
		Me._picUNIT_2 = New System.Windows.Forms.PictureBox
		Me._picUNIT_3 = New System.Windows.Forms.PictureBox
		Me._txtV_1 = New System.Windows.Forms.TextBox
		Me._lblV_1 = New System.Windows.Forms.Label
		Me._lblKNo6_14 = New System.Windows.Forms.Label
		Me._lblKNo6_13 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me._lblKNo6_10 = New System.Windows.Forms.Label
		Me._lblKNo6_2 = New System.Windows.Forms.Label
		Me.lblVV = New System.Windows.Forms.Label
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
		CType(Me._picUNIT_6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.spdTable, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PopupKanki6.SuspendLayout()
		CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.vaSpread2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.vaSpread2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._fraV_0.SuspendLayout()
		CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._fraV_1.SuspendLayout()
		CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stbHeading.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._picUNIT_6)
		Me.Frame1.Controls.Add(Me._picUNIT_5)
		Me.Frame1.Controls.Add(Me.spdTable)
		Me.Frame1.Controls.Add(Me.vaSpread1)
		Me.Frame1.Controls.Add(Me.Command1)
		Me.Frame1.Controls.Add(Me.cmdInsert)
		Me.Frame1.Controls.Add(Me.cmdDelete)
		Me.Frame1.Controls.Add(Me.cmdHood)
		Me.Frame1.Controls.Add(Me.cmdCOPY)
		Me.Frame1.Controls.Add(Me.cmdPASTE)
		Me.Frame1.Controls.Add(Me.Picture1)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(4, 22)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(582, 305)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		'
		'_picUNIT_6
		'
		Me._picUNIT_6.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_6.Enabled = False
		Me._picUNIT_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_6.Location = New System.Drawing.Point(489, 61)
		Me._picUNIT_6.Name = "_picUNIT_6"
		Me._picUNIT_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_6.Size = New System.Drawing.Size(45, 16)
		Me._picUNIT_6.TabIndex = 16
		Me._picUNIT_6.TabStop = False
		Me._picUNIT_6.Tag = "2"
		'
		'_picUNIT_5
		'
		Me._picUNIT_5.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_5.Enabled = False
		Me._picUNIT_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_5.Location = New System.Drawing.Point(434, 61)
		Me._picUNIT_5.Name = "_picUNIT_5"
		Me._picUNIT_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_5.Size = New System.Drawing.Size(45, 16)
		Me._picUNIT_5.TabIndex = 15
		Me._picUNIT_5.TabStop = False
		Me._picUNIT_5.Tag = "2"
		'
		'spdTable
		'
		Me.spdTable.AccessibleDescription = "spdTable, Sheet1, Row 0, Column 0, １２３４５６７"
		Me.spdTable.BackColor = System.Drawing.SystemColors.Control
		Me.spdTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.spdTable.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentRow
		Me.spdTable.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
		Me.spdTable.ContextMenuStrip = Me.PopupKanki6
		Me.spdTable.EditModeReplace = True
		Me.spdTable.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.spdTable.Location = New System.Drawing.Point(20, 77)
		Me.spdTable.Name = "spdTable"
		NamedStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
		NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle1.Parent = "DataAreaDefault"
		NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType1.MaxLength = 60
		NamedStyle2.CellType = TextCellType1
		NamedStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
		NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle2.Parent = "DataAreaDefault"
		NamedStyle2.Renderer = TextCellType1
		NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType2.MaxLength = 14
		NamedStyle3.CellType = TextCellType2
		NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle3.Renderer = TextCellType2
		NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!)
		NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		ButtonCellType1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		ButtonCellType1.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
		ButtonCellType1.DarkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		ButtonCellType1.Text = "..."
		ButtonCellType1.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle5.CellType = ButtonCellType1
		NamedStyle5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!)
		NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle5.Renderer = ButtonCellType1
		NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType3.MaxLength = 4
		NamedStyle6.CellType = TextCellType3
		NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle6.Renderer = TextCellType3
		NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType4.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		TextCellType4.MaxLength = 6
		NamedStyle7.CellType = TextCellType4
		NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle7.Renderer = TextCellType4
		NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		TextCellType5.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		TextCellType5.MaxLength = 5
		NamedStyle8.CellType = TextCellType5
		NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle8.Renderer = TextCellType5
		NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.spdTable.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8})
		Me.spdTable.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.spdTable.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
		Me.spdTable.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
		Me.spdTable.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTable_Sheet1})
		Me.spdTable.Size = New System.Drawing.Size(535, 122)
		Me.spdTable.TabIndex = 0
		TipAppearance1.BackColor = System.Drawing.SystemColors.Info
		TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
		Me.spdTable.TextTipAppearance = TipAppearance1
		Me.spdTable.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
		'
		'PopupKanki6
		'
		Me.PopupKanki6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopupKanki6_edit0, Me.PopupKanki6_edit1, Me.PopupKanki6_edit2, Me.PopupKanki6_edit3, Me.PopupKanki6_edit4})
		Me.PopupKanki6.Name = "PopupKanki6"
		Me.PopupKanki6.Size = New System.Drawing.Size(123, 114)
		'
		'PopupKanki6_edit0
		'
		Me.PopupKanki6_edit0.Name = "PopupKanki6_edit0"
		Me.PopupKanki6_edit0.Size = New System.Drawing.Size(122, 22)
		Me.PopupKanki6_edit0.Text = "挿入"
		'
		'PopupKanki6_edit1
		'
		Me.PopupKanki6_edit1.Name = "PopupKanki6_edit1"
		Me.PopupKanki6_edit1.Size = New System.Drawing.Size(122, 22)
		Me.PopupKanki6_edit1.Text = "削除"
		'
		'PopupKanki6_edit2
		'
		Me.PopupKanki6_edit2.Name = "PopupKanki6_edit2"
		Me.PopupKanki6_edit2.Size = New System.Drawing.Size(122, 22)
		Me.PopupKanki6_edit2.Text = "コピー"
		'
		'PopupKanki6_edit3
		'
		Me.PopupKanki6_edit3.Name = "PopupKanki6_edit3"
		Me.PopupKanki6_edit3.Size = New System.Drawing.Size(122, 22)
		Me.PopupKanki6_edit3.Text = "貼付"
		'
		'PopupKanki6_edit4
		'
		Me.PopupKanki6_edit4.Name = "PopupKanki6_edit4"
		Me.PopupKanki6_edit4.Size = New System.Drawing.Size(122, 22)
		Me.PopupKanki6_edit4.Text = "フード作成"
		'
		'spdTable_Sheet1
		'
		Me.spdTable_Sheet1.Reset()
		Me.spdTable_Sheet1.SheetName = "Sheet1"
		'Formulas and custom names must be loaded with R1C1 reference style
		Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.spdTable_Sheet1.ColumnCount = 9
		Me.spdTable_Sheet1.RowCount = 113
		Me.spdTable_Sheet1.AutoCalculation = False
		Me.spdTable_Sheet1.Cells.Get(0, 0).Value = "１２３４５６７"
		Me.spdTable_Sheet1.Cells.Get(0, 7).Value = "12345"
		Me.spdTable_Sheet1.ColumnFooter.Columns.Default.Resizable = False
		Me.spdTable_Sheet1.ColumnHeader.Columns.Default.Resizable = False
		Me.spdTable_Sheet1.ColumnHeader.Rows.Get(0).Height = 0!
		Me.spdTable_Sheet1.ColumnHeader.Visible = False
		Me.spdTable_Sheet1.Columns.Default.Resizable = False
		TextCellType6.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIME
		TextCellType6.MaxLength = 14
		Me.spdTable_Sheet1.Columns.Get(0).CellType = TextCellType6
		Me.spdTable_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.spdTable_Sheet1.Columns.Get(0).Resizable = True
		Me.spdTable_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdTable_Sheet1.Columns.Get(0).Width = 118.0!
		Me.spdTable_Sheet1.Columns.Get(1).Resizable = True
		Me.spdTable_Sheet1.Columns.Get(1).StyleName = "Button720633529547378750000"
		Me.spdTable_Sheet1.Columns.Get(1).Width = 18.0!
		Me.spdTable_Sheet1.Columns.Get(2).Resizable = True
		Me.spdTable_Sheet1.Columns.Get(2).StyleName = "Text787633529547378750000"
		Me.spdTable_Sheet1.Columns.Get(2).Width = 35.0!
		Me.spdTable_Sheet1.Columns.Get(3).Resizable = True
		Me.spdTable_Sheet1.Columns.Get(3).StyleName = "Button720633529547378750000"
		Me.spdTable_Sheet1.Columns.Get(3).Width = 18.0!
		Me.spdTable_Sheet1.Columns.Get(4).Resizable = True
		Me.spdTable_Sheet1.Columns.Get(4).StyleName = "Text981633529547378750000"
		Me.spdTable_Sheet1.Columns.Get(4).Width = 136.0!
		Me.spdTable_Sheet1.Columns.Get(5).Resizable = True
		Me.spdTable_Sheet1.Columns.Get(5).StyleName = "Text787633529547378750000"
		Me.spdTable_Sheet1.Columns.Get(5).Width = 35.0!
		Me.spdTable_Sheet1.Columns.Get(6).Resizable = True
		Me.spdTable_Sheet1.Columns.Get(6).StyleName = "Button720633529547378750000"
		Me.spdTable_Sheet1.Columns.Get(6).Width = 18.0!
		Me.spdTable_Sheet1.Columns.Get(7).Resizable = True
		Me.spdTable_Sheet1.Columns.Get(7).StyleName = "Text1242633529547378750000"
		Me.spdTable_Sheet1.Columns.Get(7).Width = 56.0!
		Me.spdTable_Sheet1.Columns.Get(8).Resizable = True
		Me.spdTable_Sheet1.Columns.Get(8).StyleName = "Text1242633529547378750000"
		Me.spdTable_Sheet1.Columns.Get(8).Width = 56.0!
		Me.spdTable_Sheet1.DefaultStyleName = "Text350633529547378593750"
		Me.spdTable_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.spdTable_Sheet1.RowHeader.Columns.Get(0).Width = 26.0!
		Me.spdTable_Sheet1.RowHeader.Rows.Default.Resizable = False
		Me.spdTable_Sheet1.Rows.Default.Height = 18.0!
		Me.spdTable_Sheet1.Rows.Default.Resizable = False
		Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'vaSpread1
		'
		Me.vaSpread1.AccessibleDescription = "vaSpread1, Sheet1, Row 0, Column 0, No"
		Me.vaSpread1.AutoClipboard = False
		Me.vaSpread1.BackColor = System.Drawing.SystemColors.Control
		Me.vaSpread1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.vaSpread1.Enabled = False
		Me.vaSpread1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.vaSpread1.Location = New System.Drawing.Point(20, 33)
		Me.vaSpread1.MoveActiveOnFocus = False
		Me.vaSpread1.Name = "vaSpread1"
		NamedStyle9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!)
		NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle9.Locked = True
		NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle9.Parent = "DataAreaDefault"
		NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle10.Border = LineBorder1
		TextCellType7.Static = True
		NamedStyle10.CellType = TextCellType7
		NamedStyle10.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!)
		NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle10.Locked = True
		NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle10.Parent = "DataAreaDefault"
		NamedStyle10.Renderer = TextCellType7
		NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		NamedStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle11.Border = ComplexBorder1
		NamedStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle12.Border = BevelBorder1
		TextCellType8.Static = True
		TextCellType8.WordWrap = True
		NamedStyle12.CellType = TextCellType8
		NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle12.Renderer = TextCellType8
		NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		NamedStyle13.Border = BevelBorder2
		TextCellType9.Static = True
		TextCellType9.WordWrap = True
		NamedStyle13.CellType = TextCellType9
		NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle13.Renderer = TextCellType9
		NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle14.Border = ComplexBorder2
		NamedStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle15.Border = ComplexBorder3
		NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle16.Border = ComplexBorder4
		TextCellType10.Static = True
		TextCellType10.WordWrap = True
		NamedStyle16.CellType = TextCellType10
		NamedStyle16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle16.Renderer = TextCellType10
		NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		NamedStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle17.Border = ComplexBorder5
		NamedStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle17.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle18.Border = ComplexBorder6
		TextCellType11.Static = True
		TextCellType11.WordWrap = True
		NamedStyle18.CellType = TextCellType11
		NamedStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle18.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle18.Renderer = TextCellType11
		NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		NamedStyle19.Border = ComplexBorder7
		NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle19.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle20.Border = ComplexBorder8
		TextCellType12.Static = True
		TextCellType12.WordWrap = True
		NamedStyle20.CellType = TextCellType12
		NamedStyle20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle20.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle20.Renderer = TextCellType12
		NamedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.vaSpread1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle9, NamedStyle10, NamedStyle11, NamedStyle12, NamedStyle13, NamedStyle14, NamedStyle15, NamedStyle16, NamedStyle17, NamedStyle18, NamedStyle19, NamedStyle20})
		Me.vaSpread1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.vaSpread1.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
		Me.vaSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread1_Sheet1})
		Me.vaSpread1.Size = New System.Drawing.Size(517, 45)
		Me.vaSpread1.TabIndex = 36
		Me.vaSpread1.TabStop = False
		TipAppearance2.BackColor = System.Drawing.SystemColors.Info
		TipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
		Me.vaSpread1.TextTipAppearance = TipAppearance2
		Me.vaSpread1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		'
		'vaSpread1_Sheet1
		'
		Me.vaSpread1_Sheet1.Reset()
		Me.vaSpread1_Sheet1.SheetName = "Sheet1"
		'Formulas and custom names must be loaded with R1C1 reference style
		Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.vaSpread1_Sheet1.ColumnCount = 7
		Me.vaSpread1_Sheet1.RowCount = 1
		Me.vaSpread1_Sheet1.AutoCalculation = False
		Me.vaSpread1_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.vaSpread1_Sheet1.Cells.Get(0, 0).Border = ComplexBorder9
		Me.vaSpread1_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.vaSpread1_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.vaSpread1_Sheet1.Cells.Get(0, 0).Value = "No"
		Me.vaSpread1_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.vaSpread1_Sheet1.Cells.Get(0, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.vaSpread1_Sheet1.Cells.Get(0, 1).Border = ComplexBorder10
		Me.vaSpread1_Sheet1.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.vaSpread1_Sheet1.Cells.Get(0, 1).Value = "器具名"
		Me.vaSpread1_Sheet1.Cells.Get(0, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.vaSpread1_Sheet1.Cells.Get(0, 2).Border = ComplexBorder11
		TextCellType13.Multiline = True
		TextCellType13.Static = True
		TextCellType13.WordWrap = True
		Me.vaSpread1_Sheet1.Cells.Get(0, 2).CellType = TextCellType13
		Me.vaSpread1_Sheet1.Cells.Get(0, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.vaSpread1_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.vaSpread1_Sheet1.Cells.Get(0, 2).Locked = True
		Me.vaSpread1_Sheet1.Cells.Get(0, 2).Value = "燃料" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "種類"
		Me.vaSpread1_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.vaSpread1_Sheet1.Cells.Get(0, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.vaSpread1_Sheet1.Cells.Get(0, 3).Border = ComplexBorder12
		TextCellType14.Multiline = True
		TextCellType14.Static = True
		TextCellType14.WordWrap = True
		Me.vaSpread1_Sheet1.Cells.Get(0, 3).CellType = TextCellType14
		Me.vaSpread1_Sheet1.Cells.Get(0, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.vaSpread1_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.vaSpread1_Sheet1.Cells.Get(0, 3).Value = "燃料消費量/電気容量[kW]"
		Me.vaSpread1_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.vaSpread1_Sheet1.Cells.Get(0, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.vaSpread1_Sheet1.Cells.Get(0, 4).Border = ComplexBorder13
		TextCellType15.Multiline = True
		TextCellType15.Static = True
		TextCellType15.WordWrap = True
		Me.vaSpread1_Sheet1.Cells.Get(0, 4).CellType = TextCellType15
		Me.vaSpread1_Sheet1.Cells.Get(0, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.vaSpread1_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.vaSpread1_Sheet1.Cells.Get(0, 4).Locked = True
		Me.vaSpread1_Sheet1.Cells.Get(0, 4).Value = "排　気" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "装置別" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "定　数"
		Me.vaSpread1_Sheet1.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.vaSpread1_Sheet1.Cells.Get(0, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.vaSpread1_Sheet1.Cells.Get(0, 5).Border = ComplexBorder14
		TextCellType16.Multiline = True
		TextCellType16.Static = True
		TextCellType16.WordWrap = True
		Me.vaSpread1_Sheet1.Cells.Get(0, 5).CellType = TextCellType16
		Me.vaSpread1_Sheet1.Cells.Get(0, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.vaSpread1_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.vaSpread1_Sheet1.Cells.Get(0, 5).Locked = True
		Me.vaSpread1_Sheet1.Cells.Get(0, 5).Value = "有効" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "換気量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " "
		Me.vaSpread1_Sheet1.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.vaSpread1_Sheet1.Cells.Get(0, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.vaSpread1_Sheet1.Cells.Get(0, 6).Border = ComplexBorder15
		TextCellType17.Multiline = True
		TextCellType17.Static = True
		TextCellType17.WordWrap = True
		Me.vaSpread1_Sheet1.Cells.Get(0, 6).CellType = TextCellType17
		Me.vaSpread1_Sheet1.Cells.Get(0, 6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.vaSpread1_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.vaSpread1_Sheet1.Cells.Get(0, 6).Locked = True
		Me.vaSpread1_Sheet1.Cells.Get(0, 6).Value = "修正" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "換気量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " "
		Me.vaSpread1_Sheet1.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.vaSpread1_Sheet1.ColumnFooter.Columns.Default.Resizable = False
		Me.vaSpread1_Sheet1.ColumnHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
		Me.vaSpread1_Sheet1.ColumnHeader.Columns.Default.Resizable = False
		Me.vaSpread1_Sheet1.ColumnHeader.Rows.Get(0).Height = 0!
		Me.vaSpread1_Sheet1.Columns.Default.Resizable = False
		Me.vaSpread1_Sheet1.Columns.Get(0).StyleName = "BorderEx593633529546870000000"
		Me.vaSpread1_Sheet1.Columns.Get(0).Width = 25.0!
		Me.vaSpread1_Sheet1.Columns.Get(1).Width = 137.0!
		Me.vaSpread1_Sheet1.Columns.Get(2).Width = 53.0!
		Me.vaSpread1_Sheet1.Columns.Get(3).Width = 136.0!
		Me.vaSpread1_Sheet1.Columns.Get(4).StyleName = "Static778633529546870000000"
		Me.vaSpread1_Sheet1.Columns.Get(4).Width = 53.0!
		Me.vaSpread1_Sheet1.Columns.Get(5).StyleName = "Static825633529546870000000"
		Me.vaSpread1_Sheet1.Columns.Get(5).Width = 56.0!
		Me.vaSpread1_Sheet1.Columns.Get(6).StyleName = "Static825633529546870000000"
		Me.vaSpread1_Sheet1.Columns.Get(6).Width = 56.0!
		Me.vaSpread1_Sheet1.DefaultStyleName = "Static367633529546870000000"
		Me.vaSpread1_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
		Me.vaSpread1_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
		Me.vaSpread1_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.vaSpread1_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
		Me.vaSpread1_Sheet1.RowHeader.Rows.Default.Resizable = False
		Me.vaSpread1_Sheet1.Rows.Default.Resizable = False
		Me.vaSpread1_Sheet1.Rows.Get(0).Height = 45.0!
		Me.vaSpread1_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
		Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(532, 10)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(40, 21)
		Me.Command1.TabIndex = 35
		Me.Command1.Text = "debug"
		Me.Command1.UseVisualStyleBackColor = False
		Me.Command1.Visible = False
		'
		'cmdInsert
		'
		Me.cmdInsert.BackColor = System.Drawing.SystemColors.Control
		Me.cmdInsert.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdInsert.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdInsert.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdInsert.Location = New System.Drawing.Point(20, 10)
		Me.cmdInsert.Name = "cmdInsert"
		Me.cmdInsert.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdInsert.Size = New System.Drawing.Size(73, 22)
		Me.cmdInsert.TabIndex = 1
		Me.cmdInsert.Text = "挿入"
		Me.cmdInsert.UseVisualStyleBackColor = False
		'
		'cmdDelete
		'
		Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDelete.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDelete.Location = New System.Drawing.Point(121, 10)
		Me.cmdDelete.Name = "cmdDelete"
		Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDelete.Size = New System.Drawing.Size(73, 22)
		Me.cmdDelete.TabIndex = 2
		Me.cmdDelete.Text = "削除"
		Me.cmdDelete.UseVisualStyleBackColor = False
		'
		'cmdHood
		'
		Me.cmdHood.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHood.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHood.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdHood.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHood.Location = New System.Drawing.Point(424, 10)
		Me.cmdHood.Name = "cmdHood"
		Me.cmdHood.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHood.Size = New System.Drawing.Size(73, 22)
		Me.cmdHood.TabIndex = 5
		Me.cmdHood.Text = "ﾌｰﾄﾞ作成"
		Me.cmdHood.UseVisualStyleBackColor = False
		'
		'cmdCOPY
		'
		Me.cmdCOPY.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCOPY.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCOPY.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCOPY.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCOPY.Location = New System.Drawing.Point(222, 10)
		Me.cmdCOPY.Name = "cmdCOPY"
		Me.cmdCOPY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCOPY.Size = New System.Drawing.Size(73, 22)
		Me.cmdCOPY.TabIndex = 3
		Me.cmdCOPY.Text = "コピー"
		Me.cmdCOPY.UseVisualStyleBackColor = False
		'
		'cmdPASTE
		'
		Me.cmdPASTE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPASTE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPASTE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdPASTE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPASTE.Location = New System.Drawing.Point(323, 10)
		Me.cmdPASTE.Name = "cmdPASTE"
		Me.cmdPASTE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPASTE.Size = New System.Drawing.Size(73, 22)
		Me.cmdPASTE.TabIndex = 4
		Me.cmdPASTE.Text = "貼付"
		Me.cmdPASTE.UseVisualStyleBackColor = False
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1.Controls.Add(Me.txtKaisuu)
		Me.Picture1.Controls.Add(Me._picUNIT_0)
		Me.Picture1.Controls.Add(Me.vaSpread2)
		Me.Picture1.Controls.Add(Me._fraV_0)
		Me.Picture1.Controls.Add(Me._fraV_1)
		Me.Picture1.Controls.Add(Me.Label2)
		Me.Picture1.Controls.Add(Me.Label1)
		Me.Picture1.Controls.Add(Me._lblKNo6_10)
		Me.Picture1.Controls.Add(Me._lblKNo6_2)
		Me.Picture1.Controls.Add(Me.lblVV)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(5, 206)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(572, 95)
		Me.Picture1.TabIndex = 17
		'
		'txtKaisuu
		'
		Me.txtKaisuu.AcceptsReturn = True
		Me.txtKaisuu.BackColor = System.Drawing.SystemColors.Window
		Me.txtKaisuu.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKaisuu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtKaisuu.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKaisuu.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtKaisuu.Location = New System.Drawing.Point(325, 17)
		Me.txtKaisuu.MaxLength = 2
		Me.txtKaisuu.Name = "txtKaisuu"
		Me.txtKaisuu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKaisuu.Size = New System.Drawing.Size(33, 22)
		Me.txtKaisuu.TabIndex = 6
		Me.txtKaisuu.Tag = "2,0,1,99"
		Me.txtKaisuu.Text = "0"
		'
		'_picUNIT_0
		'
		Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_0.Enabled = False
		Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_0.Location = New System.Drawing.Point(440, 20)
		Me._picUNIT_0.Name = "_picUNIT_0"
		Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_0.Size = New System.Drawing.Size(40, 18)
		Me._picUNIT_0.TabIndex = 31
		Me._picUNIT_0.TabStop = False
		Me._picUNIT_0.Tag = "2"
		'
		'vaSpread2
		'
		Me.vaSpread2.AccessibleDescription = "vaSpread2, Sheet1, Row 0, Column 0, "
		Me.vaSpread2.AutoClipboard = False
		Me.vaSpread2.BackColor = System.Drawing.SystemColors.Control
		Me.vaSpread2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.vaSpread2.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
		Me.vaSpread2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.vaSpread2.Location = New System.Drawing.Point(36, 2)
		Me.vaSpread2.MoveActiveOnFocus = False
		Me.vaSpread2.Name = "vaSpread2"
		NamedStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		NamedStyle21.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle21.Locked = True
		NamedStyle21.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle21.Parent = "DataAreaDefault"
		NamedStyle21.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		TextCellType18.MaxLength = 60
		NamedStyle22.CellType = TextCellType18
		NamedStyle22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		NamedStyle22.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle22.Locked = True
		NamedStyle22.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle22.Parent = "DataAreaDefault"
		NamedStyle22.Renderer = TextCellType18
		NamedStyle22.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle23.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
		NamedStyle23.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle23.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle23.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType19.MaxLength = 24
		NamedStyle24.CellType = TextCellType19
		NamedStyle24.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
		NamedStyle24.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		NamedStyle24.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle24.Renderer = TextCellType19
		NamedStyle24.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
		NamedStyle25.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle25.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle25.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType20.MaxLength = 14
		NamedStyle26.CellType = TextCellType20
		NamedStyle26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
		NamedStyle26.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		NamedStyle26.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle26.Renderer = TextCellType20
		NamedStyle26.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType21.MaxLength = 6
		NamedStyle27.CellType = TextCellType21
		NamedStyle27.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle27.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle27.Renderer = TextCellType21
		NamedStyle27.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType22.MaxLength = 4
		NamedStyle28.CellType = TextCellType22
		NamedStyle28.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		NamedStyle28.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle28.Renderer = TextCellType22
		NamedStyle28.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NumberCellType1.MaximumValue = 99999999.0R
		NumberCellType1.MinimumValue = -99999999.0R
		NamedStyle29.CellType = NumberCellType1
		NamedStyle29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
		NamedStyle29.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		NamedStyle29.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle29.Renderer = NumberCellType1
		NamedStyle29.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType23.MaxLength = 14
		NamedStyle30.CellType = TextCellType23
		NamedStyle30.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		NamedStyle30.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle30.Renderer = TextCellType23
		NamedStyle30.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle31.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle31.Locked = False
		NamedStyle31.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle31.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.vaSpread2.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle21, NamedStyle22, NamedStyle23, NamedStyle24, NamedStyle25, NamedStyle26, NamedStyle27, NamedStyle28, NamedStyle29, NamedStyle30, NamedStyle31})
		Me.vaSpread2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.vaSpread2.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
		Me.vaSpread2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread2_Sheet1})
		Me.vaSpread2.Size = New System.Drawing.Size(507, 35)
		Me.vaSpread2.TabIndex = 40
		Me.vaSpread2.TabStop = False
		TipAppearance3.BackColor = System.Drawing.SystemColors.Info
		TipAppearance3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance3.ForeColor = System.Drawing.SystemColors.InfoText
		Me.vaSpread2.TextTipAppearance = TipAppearance3
		Me.vaSpread2.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		'
		'vaSpread2_Sheet1
		'
		Me.vaSpread2_Sheet1.Reset()
		Me.vaSpread2_Sheet1.SheetName = "Sheet1"
		'Formulas and custom names must be loaded with R1C1 reference style
		Me.vaSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.vaSpread2_Sheet1.ColumnCount = 8
		Me.vaSpread2_Sheet1.RowCount = 2
		Me.vaSpread2_Sheet1.AutoCalculation = False
		Me.vaSpread2_Sheet1.Cells.Get(0, 1).StyleName = "Text1234633529547715000000"
		Me.vaSpread2_Sheet1.Cells.Get(0, 5).StyleName = "Text873633529547715000000"
		Me.vaSpread2_Sheet1.Cells.Get(0, 6).StyleName = "Text873633529547715000000"
		Me.vaSpread2_Sheet1.Cells.Get(0, 6).Value = "Ｖ1＝"
		TextCellType24.MaxLength = 6
		Me.vaSpread2_Sheet1.Cells.Get(0, 7).CellType = TextCellType24
		Me.vaSpread2_Sheet1.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.vaSpread2_Sheet1.Cells.Get(0, 7).Value = "0"
		Me.vaSpread2_Sheet1.Cells.Get(1, 0).Value = "Ｖ2＝室容積×換気回数＝"
		Me.vaSpread2_Sheet1.Cells.Get(1, 1).Value = "0.0"
		Me.vaSpread2_Sheet1.Cells.Get(1, 2).Value = "×"
		Me.vaSpread2_Sheet1.Cells.Get(1, 3).StyleName = "Color1484633529547715000000"
		Me.vaSpread2_Sheet1.Cells.Get(1, 4).Value = "＝"
		TextCellType25.MaxLength = 6
		Me.vaSpread2_Sheet1.Cells.Get(1, 5).CellType = TextCellType25
		Me.vaSpread2_Sheet1.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.vaSpread2_Sheet1.Cells.Get(1, 5).Value = "0"
		Me.vaSpread2_Sheet1.ColumnFooter.Columns.Default.Resizable = False
		Me.vaSpread2_Sheet1.ColumnHeader.Columns.Default.Resizable = False
		Me.vaSpread2_Sheet1.ColumnHeader.Rows.Get(0).Height = 0!
		Me.vaSpread2_Sheet1.Columns.Default.Resizable = False
		Me.vaSpread2_Sheet1.Columns.Get(0).StyleName = "Text692633529547715000000"
		Me.vaSpread2_Sheet1.Columns.Get(0).Width = 194.0!
		Me.vaSpread2_Sheet1.Columns.Get(1).StyleName = "Text763633529547715000000"
		Me.vaSpread2_Sheet1.Columns.Get(1).Width = 75.0!
		Me.vaSpread2_Sheet1.Columns.Get(2).StyleName = "Text818633529547715000000"
		Me.vaSpread2_Sheet1.Columns.Get(2).Width = 22.0!
		Me.vaSpread2_Sheet1.Columns.Get(3).StyleName = "Text873633529547715000000"
		Me.vaSpread2_Sheet1.Columns.Get(3).Width = 33.0!
		Me.vaSpread2_Sheet1.Columns.Get(4).StyleName = "Text818633529547715000000"
		Me.vaSpread2_Sheet1.Columns.Get(4).Width = 20.0!
		Me.vaSpread2_Sheet1.Columns.Get(5).StyleName = "Font708633529547715000000"
		Me.vaSpread2_Sheet1.Columns.Get(5).Width = 57.0!
		Me.vaSpread2_Sheet1.Columns.Get(6).StyleName = "Text692633529547715000000"
		Me.vaSpread2_Sheet1.Columns.Get(6).Width = 47.0!
		Me.vaSpread2_Sheet1.Columns.Get(7).StyleName = "Number1120633529547715000000"
		Me.vaSpread2_Sheet1.Columns.Get(7).Width = 55.0!
		Me.vaSpread2_Sheet1.DefaultStyleName = "Text433633529547715000000"
		Me.vaSpread2_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
		Me.vaSpread2_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
		Me.vaSpread2_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.vaSpread2_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
		Me.vaSpread2_Sheet1.RowHeader.Rows.Default.Resizable = False
		Me.vaSpread2_Sheet1.Rows.Default.Resizable = False
		Me.vaSpread2_Sheet1.Rows.Get(0).Height = 16.0!
		Me.vaSpread2_Sheet1.Rows.Get(1).Height = 17.0!
		Me.vaSpread2_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
		Me.vaSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'_fraV_0
		'
		Me._fraV_0.BackColor = System.Drawing.SystemColors.Control
		Me._fraV_0.Controls.Add(Me._picUNIT_1)
		Me._fraV_0.Controls.Add(Me._picUNIT_4)
		Me._fraV_0.Controls.Add(Me._txtV_0)
		Me._fraV_0.Controls.Add(Me._lblKNo6_11)
		Me._fraV_0.Controls.Add(Me._lblKNo6_12)
		Me._fraV_0.Controls.Add(Me._lblV_0)
		Me._fraV_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._fraV_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._fraV_0.Location = New System.Drawing.Point(188, 37)
		Me._fraV_0.Name = "_fraV_0"
		Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._fraV_0.Size = New System.Drawing.Size(189, 56)
		Me._fraV_0.TabIndex = 24
		Me._fraV_0.TabStop = False
		Me._fraV_0.Text = "排気"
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
		Me._picUNIT_1.TabIndex = 27
		Me._picUNIT_1.TabStop = False
		Me._picUNIT_1.Tag = "2"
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
		Me._picUNIT_4.TabIndex = 26
		Me._picUNIT_4.TabStop = False
		Me._picUNIT_4.Tag = "2"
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
		Me._txtV_0.TabIndex = 7
		Me._txtV_0.Text = "0"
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
		Me._lblKNo6_11.TabIndex = 30
		Me._lblKNo6_11.Text = "計算風量"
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
		Me._lblKNo6_12.TabIndex = 29
		Me._lblKNo6_12.Text = "決定風量"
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
		Me._lblV_0.TabIndex = 28
		Me._lblV_0.Text = "0"
		Me._lblV_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_fraV_1
		'
		Me._fraV_1.BackColor = System.Drawing.SystemColors.Control
		Me._fraV_1.Controls.Add(Me._picUNIT_2)
		Me._fraV_1.Controls.Add(Me._picUNIT_3)
		Me._fraV_1.Controls.Add(Me._txtV_1)
		Me._fraV_1.Controls.Add(Me._lblV_1)
		Me._fraV_1.Controls.Add(Me._lblKNo6_14)
		Me._fraV_1.Controls.Add(Me._lblKNo6_13)
		Me._fraV_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._fraV_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._fraV_1.Location = New System.Drawing.Point(380, 37)
		Me._fraV_1.Name = "_fraV_1"
		Me._fraV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._fraV_1.Size = New System.Drawing.Size(189, 56)
		Me._fraV_1.TabIndex = 25
		Me._fraV_1.TabStop = False
		Me._fraV_1.Text = "給気"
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
		Me._picUNIT_2.TabIndex = 21
		Me._picUNIT_2.TabStop = False
		Me._picUNIT_2.Tag = "2"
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
		Me._picUNIT_3.TabIndex = 20
		Me._picUNIT_3.TabStop = False
		Me._picUNIT_3.Tag = "2"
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
		Me._txtV_1.TabIndex = 8
		Me._txtV_1.Text = "0"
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
		Me._lblV_1.TabIndex = 24
		Me._lblV_1.Text = "0"
		Me._lblV_1.TextAlign = System.Drawing.ContentAlignment.TopRight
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
		Me._lblKNo6_13.TabIndex = 22
		Me._lblKNo6_13.Text = "計算風量"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(84, 75)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(81, 17)
		Me.Label2.TabIndex = 37
		Me.Label2.Text = "15％増"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(12, 57)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(141, 21)
		Me.Label1.TabIndex = 36
		Me.Label1.Text = "排気量＝給気量の"
		'
		'_lblKNo6_10
		'
		Me._lblKNo6_10.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo6_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo6_10.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo6_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo6_10.Location = New System.Drawing.Point(8, 36)
		Me._lblKNo6_10.Name = "_lblKNo6_10"
		Me._lblKNo6_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo6_10.Size = New System.Drawing.Size(66, 17)
		Me._lblKNo6_10.TabIndex = 34
		Me._lblKNo6_10.Text = "Ｖ ＝ Ｖ1"
		Me._lblKNo6_10.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblKNo6_2
		'
		Me._lblKNo6_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo6_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo6_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo6_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo6_2.Location = New System.Drawing.Point(106, 36)
		Me._lblKNo6_2.Name = "_lblKNo6_2"
		Me._lblKNo6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo6_2.Size = New System.Drawing.Size(33, 17)
		Me._lblKNo6_2.TabIndex = 33
		Me._lblKNo6_2.Text = "Ｖ2"
		'
		'lblVV
		'
		Me.lblVV.BackColor = System.Drawing.SystemColors.Control
		Me.lblVV.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblVV.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblVV.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblVV.Location = New System.Drawing.Point(78, 36)
		Me.lblVV.Name = "lblVV"
		Me.lblVV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblVV.Size = New System.Drawing.Size(25, 17)
		Me.lblVV.TabIndex = 32
		Me.lblVV.Text = "＞"
		Me.lblVV.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'cmdCANCEL
		'
		Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCANCEL.Location = New System.Drawing.Point(504, 324)
		Me.cmdCANCEL.Name = "cmdCANCEL"
		Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
		Me.cmdCANCEL.TabIndex = 10
		Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
		Me.cmdCANCEL.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(424, 324)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(73, 25)
		Me.cmdOK.TabIndex = 9
		Me.cmdOK.Text = "ＯＫ"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'stbHeading
		'
		Me.stbHeading.BackColor = System.Drawing.SystemColors.Control
		Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
		Me.stbHeading.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4, Me._stbHeading_Panel5, Me._stbHeading_Panel6})
		Me.stbHeading.Location = New System.Drawing.Point(0, 0)
		Me.stbHeading.Name = "stbHeading"
		Me.stbHeading.Size = New System.Drawing.Size(591, 22)
		Me.stbHeading.SizingGrip = False
		Me.stbHeading.TabIndex = 11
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
		Me.lblMessage.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblMessage.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblMessage.Location = New System.Drawing.Point(3, 324)
		Me.lblMessage.Name = "lblMessage"
		Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMessage.Size = New System.Drawing.Size(406, 26)
		Me.lblMessage.TabIndex = 12
		'
		'frmKankiNo6
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(591, 354)
		Me.ControlBox = False
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.stbHeading)
		Me.Controls.Add(Me.lblMessage)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Location = New System.Drawing.Point(74, 116)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmKankiNo6"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowIcon = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "換気量計算　［火を使用する室］"
		Me.Frame1.ResumeLayout(False)
		CType(Me._picUNIT_6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdTable, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PopupKanki6.ResumeLayout(False)
		CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.vaSpread2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.vaSpread2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me._fraV_0.ResumeLayout(False)
		Me._fraV_0.PerformLayout()
		CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).EndInit()
		Me._fraV_1.ResumeLayout(False)
		Me._fraV_1.PerformLayout()
		CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.stbHeading.ResumeLayout(False)
		Me.stbHeading.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
