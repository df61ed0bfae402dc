Partial Friend Class frmMInpRoom
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで必要です。"
	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim NamedStyle68 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530343477031250", "DataAreaDefault")
        Dim NamedStyle69 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text346633530343477031250", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text589633530343477187500")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle22 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text644633530343477187500")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle101 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1359633530343477187500")
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1733633530343477187500")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle108 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1396633530343477187500")
        Dim NamedStyle103 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1944633530343477187500")
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text2244633530343477187500")
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle104 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx3870633530343477500000")
        Dim ComplexBorder151 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle92 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx3945633530343477500000")
        Dim ComplexBorder152 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle25 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx4020633530343477500000")
        Dim ComplexBorder153 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle109 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx4095633530343477500000")
        Dim ComplexBorder154 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle111 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text513633530343477500000")
        Dim ComplexBorder156 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle83 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx626633530343477500000")
        Dim ComplexBorder155 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim ComplexBorder157 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder158 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder159 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder160 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder161 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder162 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder163 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder164 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder165 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder166 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder167 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder168 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabMinp = New System.Windows.Forms.TabControl
        Me._TabMinp_TabPage0 = New System.Windows.Forms.TabPage
        Me._ControlSheet_0 = New System.Windows.Forms.Panel
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox
        Me._picUNIT_3 = New System.Windows.Forms.PictureBox
        Me.lblZenKoritsu1 = New System.Windows.Forms.Label
        Me.spdMZone = New FarPoint.Win.Spread.FpSpread
        Me.spdMZone_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.cmdDELHOUI = New System.Windows.Forms.Button
        Me._picUNIT_4 = New System.Windows.Forms.PictureBox
        Me.cmdSetti = New System.Windows.Forms.Button
        Me.cmdUchiwake = New System.Windows.Forms.Button
        Me.cmdUNDELHOUI = New System.Windows.Forms.Button
        Me._lblInpRoom_7 = New System.Windows.Forms.Label
        Me._lblInpRoom_6 = New System.Windows.Forms.Label
        Me._lblInpRoom_8 = New System.Windows.Forms.Label
        Me._lblKyuki_0 = New System.Windows.Forms.Label
        Me._lblHituGaiki_0 = New System.Windows.Forms.Label
        Me._lblNIN_0 = New System.Windows.Forms.Label
        Me._lblInpRoom_5 = New System.Windows.Forms.Label
        Me._TabMinp_TabPage1 = New System.Windows.Forms.TabPage
        Me._ControlSheet_1 = New System.Windows.Forms.Panel
        Me.lblZenKoritsu2 = New System.Windows.Forms.Label
        Me._picUNIT_5 = New System.Windows.Forms.PictureBox
        Me.spdInpSitsnai = New FarPoint.Win.Spread.FpSpread
        Me.spdInpSitsnai_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.spdMRoom = New FarPoint.Win.Spread.FpSpread
        Me.spdMRoom_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me._picUNIT_8 = New System.Windows.Forms.PictureBox
        Me._picUNIT_7 = New System.Windows.Forms.PictureBox
        Me.fraKanki = New System.Windows.Forms.GroupBox
        Me._lblKyuki_1 = New System.Windows.Forms.Label
        Me.vaSpread1 = New FarPoint.Win.Spread.FpSpread
        Me.vaSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me._picUNIT_2 = New System.Windows.Forms.PictureBox
        Me._lblInpRoom_0 = New System.Windows.Forms.Label
        Me._lblInpRoom_29 = New System.Windows.Forms.Label
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox
        Me._lblFuyu_8 = New System.Windows.Forms.Label
        Me._lblFuyu_7 = New System.Windows.Forms.Label
        Me._lblInpFuyu_8 = New System.Windows.Forms.Label
        Me._lblInpFuyu_7 = New System.Windows.Forms.Label
        Me._lblInpRoom_19 = New System.Windows.Forms.Label
        Me._lblHituGaiki_1 = New System.Windows.Forms.Label
        Me._lblNIN_1 = New System.Windows.Forms.Label
        Me._lblInpRoom_22 = New System.Windows.Forms.Label
        Me._lblInpRoom_21 = New System.Windows.Forms.Label
        Me._TabMinp_TabPage2 = New System.Windows.Forms.TabPage
        Me._ControlSheet_2 = New System.Windows.Forms.Panel
        Me._picUNIT_6 = New System.Windows.Forms.PictureBox
        Me.cmdSyousai = New System.Windows.Forms.Button
        Me.fraFCU = New System.Windows.Forms.GroupBox
        Me._cboSuion_0 = New System.Windows.Forms.ComboBox
        Me._cboSuion_1 = New System.Windows.Forms.ComboBox
        Me._txtInp_0 = New System.Windows.Forms.TextBox
        Me._txtInp_1 = New System.Windows.Forms.TextBox
        Me._lblFcu_3 = New System.Windows.Forms.Label
        Me._lblFcu_1 = New System.Windows.Forms.Label
        Me._lblFcu_0 = New System.Windows.Forms.Label
        Me._lblFcu_2 = New System.Windows.Forms.Label
        Me._lblFcu_4 = New System.Windows.Forms.Label
        Me._lblFcu_5 = New System.Windows.Forms.Label
        Me.lblACPKind = New System.Windows.Forms.Label
        Me.spdACPMDetails = New FarPoint.Win.Spread.FpSpread
        Me.spdACPMDetails_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.spdACPDetails = New FarPoint.Win.Spread.FpSpread
        Me.spdACPDetails_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.spdFCUDetails = New FarPoint.Win.Spread.FpSpread
        Me.spdFCUDetails_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.cmdCANCEL = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me._stbHeading_1 = New System.Windows.Forms.StatusStrip()
        Me.__stbHeading_1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.__stbHeading_1_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.__stbHeading_1_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.__stbHeading_1_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.__stbHeading_1_Panel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.__stbHeading_1_Panel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_0 = New System.Windows.Forms.StatusStrip()
        Me.__stbHeading_0_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.__stbHeading_0_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.__stbHeading_0_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.__stbHeading_0_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblMessageArea = New System.Windows.Forms.Label
        Me.TabMinp.SuspendLayout()
        Me._TabMinp_TabPage0.SuspendLayout()
        Me._ControlSheet_0.SuspendLayout()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdMZone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdMZone_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._TabMinp_TabPage1.SuspendLayout()
        Me._ControlSheet_1.SuspendLayout()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdInpSitsnai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdInpSitsnai_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdMRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdMRoom_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraKanki.SuspendLayout()
        CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._TabMinp_TabPage2.SuspendLayout()
        Me._ControlSheet_2.SuspendLayout()
        CType(Me._picUNIT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraFCU.SuspendLayout()
        CType(Me.spdACPMDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdACPMDetails_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdACPDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdACPDetails_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdFCUDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdFCUDetails_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._stbHeading_1.SuspendLayout()
        Me._stbHeading_0.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabMinp
        '
        Me.TabMinp.Controls.Add(Me._TabMinp_TabPage0)
        Me.TabMinp.Controls.Add(Me._TabMinp_TabPage1)
        Me.TabMinp.Controls.Add(Me._TabMinp_TabPage2)
        Me.TabMinp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabMinp.ItemSize = New System.Drawing.Size(42, 24)
        Me.TabMinp.Location = New System.Drawing.Point(4, 55)
        Me.TabMinp.Name = "TabMinp"
        Me.TabMinp.SelectedIndex = 0
        Me.TabMinp.Size = New System.Drawing.Size(661, 281)
        Me.TabMinp.TabIndex = 2
        '
        '_TabMinp_TabPage0
        '
        Me._TabMinp_TabPage0.Controls.Add(Me._ControlSheet_0)
        Me._TabMinp_TabPage0.Location = New System.Drawing.Point(4, 28)
        Me._TabMinp_TabPage0.Name = "_TabMinp_TabPage0"
        Me._TabMinp_TabPage0.Size = New System.Drawing.Size(653, 249)
        Me._TabMinp_TabPage0.TabIndex = 0
        Me._TabMinp_TabPage0.Text = "負荷修正"
        '
        '_ControlSheet_0
        '
        Me._ControlSheet_0.BackColor = System.Drawing.SystemColors.Control
        Me._ControlSheet_0.Controls.Add(Me._picUNIT_0)
        Me._ControlSheet_0.Controls.Add(Me._picUNIT_3)
        Me._ControlSheet_0.Controls.Add(Me.lblZenKoritsu1)
        Me._ControlSheet_0.Controls.Add(Me.spdMZone)
        Me._ControlSheet_0.Controls.Add(Me.cmdDELHOUI)
        Me._ControlSheet_0.Controls.Add(Me._picUNIT_4)
        Me._ControlSheet_0.Controls.Add(Me.cmdSetti)
        Me._ControlSheet_0.Controls.Add(Me.cmdUchiwake)
        Me._ControlSheet_0.Controls.Add(Me.cmdUNDELHOUI)
        Me._ControlSheet_0.Controls.Add(Me._lblInpRoom_7)
        Me._ControlSheet_0.Controls.Add(Me._lblInpRoom_6)
        Me._ControlSheet_0.Controls.Add(Me._lblInpRoom_8)
        Me._ControlSheet_0.Controls.Add(Me._lblKyuki_0)
        Me._ControlSheet_0.Controls.Add(Me._lblHituGaiki_0)
        Me._ControlSheet_0.Controls.Add(Me._lblNIN_0)
        Me._ControlSheet_0.Controls.Add(Me._lblInpRoom_5)
        Me._ControlSheet_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._ControlSheet_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ControlSheet_0.Location = New System.Drawing.Point(20, 8)
        Me._ControlSheet_0.Name = "_ControlSheet_0"
        Me._ControlSheet_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ControlSheet_0.Size = New System.Drawing.Size(629, 250)
        Me._ControlSheet_0.TabIndex = 3
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Enabled = False
        Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(104, 111)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(42, 18)
        Me._picUNIT_0.TabIndex = 10
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "3"
        '
        '_picUNIT_3
        '
        Me._picUNIT_3.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_3.Enabled = False
        Me._picUNIT_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_3.Location = New System.Drawing.Point(414, 20)
        Me._picUNIT_3.Name = "_picUNIT_3"
        Me._picUNIT_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_3.Size = New System.Drawing.Size(41, 18)
        Me._picUNIT_3.TabIndex = 15
        Me._picUNIT_3.TabStop = False
        '
        'lblZenKoritsu1
        '
        Me.lblZenKoritsu1.BackColor = System.Drawing.Color.Transparent
        Me.lblZenKoritsu1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZenKoritsu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZenKoritsu1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZenKoritsu1.Location = New System.Drawing.Point(442, 21)
        Me.lblZenKoritsu1.Name = "lblZenKoritsu1"
        Me.lblZenKoritsu1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblZenKoritsu1.Size = New System.Drawing.Size(183, 17)
        Me.lblZenKoritsu1.TabIndex = 17
        Me.lblZenKoritsu1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'spdMZone
        '
        Me.spdMZone.AccessibleDescription = "spdMZone, Sheet1, Row 0, Column 0, "
        Me.spdMZone.BackColor = System.Drawing.SystemColors.Control
        Me.spdMZone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdMZone.EditModeReplace = True
        Me.spdMZone.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdMZone.Location = New System.Drawing.Point(11, 67)
        Me.spdMZone.Name = "spdMZone"
        NamedStyle68.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        NamedStyle68.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle68.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle68.Parent = "DataAreaDefault"
        NamedStyle68.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType1.MaxLength = 60
        NamedStyle69.CellType = TextCellType1
        NamedStyle69.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        NamedStyle69.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle69.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle69.Parent = "DataAreaDefault"
        NamedStyle69.Renderer = TextCellType1
        NamedStyle69.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType2.MaxLength = 4
        NamedStyle1.CellType = TextCellType2
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Renderer = TextCellType2
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType3.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        TextCellType3.MaxLength = 6
        NamedStyle22.CellType = TextCellType3
        NamedStyle22.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle22.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle22.Renderer = TextCellType3
        NamedStyle22.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle101.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle101.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle101.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle101.Locked = True
        NamedStyle101.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle101.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TextCellType4.MaxLength = 5
        NamedStyle11.CellType = TextCellType4
        NamedStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle11.Locked = True
        NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle11.Renderer = TextCellType4
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle108.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle108.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle108.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle108.Locked = False
        NamedStyle108.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle108.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle103.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle103.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle103.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle103.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle103.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TextCellType5.MaxLength = 5
        NamedStyle8.CellType = TextCellType5
        NamedStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle8.Locked = False
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.Renderer = TextCellType5
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle104.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle104.Border = ComplexBorder151
        NamedStyle104.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle104.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle104.Locked = True
        NamedStyle104.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle104.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle92.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle92.Border = ComplexBorder152
        NamedStyle92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle92.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle92.Locked = True
        NamedStyle92.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle92.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle25.Border = ComplexBorder153
        NamedStyle25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle25.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle25.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle25.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle109.Border = ComplexBorder154
        NamedStyle109.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle109.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle109.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle111.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle111.Border = ComplexBorder156
        TextCellType6.MaxLength = 5
        NamedStyle111.CellType = TextCellType6
        NamedStyle111.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle111.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle111.Locked = True
        NamedStyle111.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle111.Renderer = TextCellType6
        NamedStyle111.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle83.Border = ComplexBorder155
        NamedStyle83.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle83.Locked = True
        NamedStyle83.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle83.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMZone.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle68, NamedStyle69, NamedStyle1, NamedStyle22, NamedStyle101, NamedStyle11, NamedStyle108, NamedStyle103, NamedStyle8, NamedStyle104, NamedStyle92, NamedStyle25, NamedStyle109, NamedStyle111, NamedStyle83})
        Me.spdMZone.RetainSelectionBlock = False
        Me.spdMZone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdMZone.ScrollBarShowMax = False
        Me.spdMZone.SelectionBlockOptions = CType(0, FarPoint.Win.Spread.SelectionBlockOptions)
        Me.spdMZone.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdMZone_Sheet1})
        Me.spdMZone.Size = New System.Drawing.Size(612, 156)
        Me.spdMZone.TabIndex = 16
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdMZone.TextTipAppearance = TipAppearance1
        Me.spdMZone.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdMZone.SetViewportTopRow(0, 0, 6)
        Me.spdMZone.SetActiveViewport(0, -1, 0)
        '
        'spdMZone_Sheet1
        '
        Me.spdMZone_Sheet1.Reset()
        Me.spdMZone_Sheet1.SheetName = "Sheet1"
        Me.spdMZone_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.spdMZone_Sheet1.ColumnCount = 12
        Me.spdMZone_Sheet1.ColumnHeader.RowCount = 4
        Me.spdMZone_Sheet1.RowCount = 7
        Me.spdMZone_Sheet1.RowHeader.ColumnCount = 0
        Me.spdMZone_Sheet1.AutoCalculation = False
        Me.spdMZone_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.Cells.Get(0, 0).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMZone_Sheet1.Cells.Get(0, 1).StyleName = "Color1359633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(0, 2).StyleName = "Color1359633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(0, 3).StyleName = "Color1359633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(0, 4).StyleName = "Color1359633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(0, 5).StyleName = "Color1359633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(0, 6).StyleName = "Color1359633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(0, 7).StyleName = "Color1359633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(0, 8).StyleName = "Color1359633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(0, 9).StyleName = "Text1733633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(0, 10).StyleName = "Color1359633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(0, 11).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(0, 11).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(0, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.Cells.Get(0, 11).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(0, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMZone_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.Cells.Get(1, 0).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMZone_Sheet1.Cells.Get(1, 1).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(1, 2).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(1, 3).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(1, 4).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(1, 5).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(1, 6).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(1, 7).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(1, 8).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(1, 9).StyleName = "Text2244633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(1, 10).StyleName = "Color1944633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(1, 11).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(1, 11).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(1, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.Cells.Get(1, 11).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(1, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMZone_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(2, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.Cells.Get(2, 0).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMZone_Sheet1.Cells.Get(2, 1).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(2, 2).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(2, 3).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(2, 4).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(2, 5).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(2, 6).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(2, 7).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(2, 8).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(2, 9).StyleName = "Text2244633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(2, 10).StyleName = "Color1944633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(2, 11).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(2, 11).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(2, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.Cells.Get(2, 11).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(2, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMZone_Sheet1.Cells.Get(3, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(3, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.Cells.Get(3, 0).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(3, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMZone_Sheet1.Cells.Get(3, 1).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(3, 2).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(3, 3).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(3, 4).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(3, 5).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(3, 6).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(3, 7).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(3, 8).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(3, 9).StyleName = "Text2244633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(3, 10).StyleName = "Color1944633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(3, 11).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(3, 11).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(3, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.Cells.Get(3, 11).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(3, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMZone_Sheet1.Cells.Get(4, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(4, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.Cells.Get(4, 0).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMZone_Sheet1.Cells.Get(4, 1).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(4, 2).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(4, 3).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(4, 4).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(4, 5).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(4, 6).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(4, 7).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(4, 8).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(4, 9).StyleName = "Text2244633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(4, 10).StyleName = "Color1944633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(4, 11).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(4, 11).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(4, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.Cells.Get(4, 11).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(4, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMZone_Sheet1.Cells.Get(5, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(5, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(5, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.Cells.Get(5, 0).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(5, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMZone_Sheet1.Cells.Get(5, 1).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(5, 2).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(5, 3).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(5, 4).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(5, 5).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(5, 6).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(5, 7).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(5, 8).StyleName = "Color1396633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(5, 9).StyleName = "Text2244633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(5, 10).StyleName = "Color1944633530343477187500"
        Me.spdMZone_Sheet1.Cells.Get(5, 11).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(5, 11).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(5, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.Cells.Get(5, 11).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(5, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMZone_Sheet1.Cells.Get(6, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 0).Border = ComplexBorder157
        Me.spdMZone_Sheet1.Cells.Get(6, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.Cells.Get(6, 0).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(6, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 1).Border = ComplexBorder158
        Me.spdMZone_Sheet1.Cells.Get(6, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 1).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(6, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 2).Border = ComplexBorder159
        Me.spdMZone_Sheet1.Cells.Get(6, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 2).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(6, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 3).Border = ComplexBorder160
        Me.spdMZone_Sheet1.Cells.Get(6, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 3).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(6, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 4).Border = ComplexBorder161
        Me.spdMZone_Sheet1.Cells.Get(6, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 4).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(6, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 5).Border = ComplexBorder162
        Me.spdMZone_Sheet1.Cells.Get(6, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 5).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(6, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 6).Border = ComplexBorder163
        Me.spdMZone_Sheet1.Cells.Get(6, 6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 6).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(6, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 7).Border = ComplexBorder164
        Me.spdMZone_Sheet1.Cells.Get(6, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 7).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(6, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 8).Border = ComplexBorder165
        Me.spdMZone_Sheet1.Cells.Get(6, 8).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 8).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(6, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 9).Border = ComplexBorder166
        TextCellType7.MaxLength = 5
        Me.spdMZone_Sheet1.Cells.Get(6, 9).CellType = TextCellType7
        Me.spdMZone_Sheet1.Cells.Get(6, 9).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdMZone_Sheet1.Cells.Get(6, 9).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(6, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdMZone_Sheet1.Cells.Get(6, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 10).Border = ComplexBorder167
        Me.spdMZone_Sheet1.Cells.Get(6, 10).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdMZone_Sheet1.Cells.Get(6, 10).Locked = True
        Me.spdMZone_Sheet1.Cells.Get(6, 11).Border = ComplexBorder168
        Me.spdMZone_Sheet1.Cells.Get(6, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.Cells.Get(6, 11).Locked = True
        Me.spdMZone_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
        TextCellType8.Multiline = True
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType8
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 4
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "  暖房" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  ＴＨ"
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder2
        TextCellType9.Multiline = True
        TextCellType9.WordWrap = True
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType9
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 4
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "処理" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "面積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[㎡]"
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder3
        TextCellType10.Multiline = True
        TextCellType10.WordWrap = True
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType10
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 4
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "換気" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "給気量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "分担"
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder4
        Me.spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType11
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
        InitializeComponentPart12()
        InitializeComponentPart13()
    End Sub
#End Region
End Class
