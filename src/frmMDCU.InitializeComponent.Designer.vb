Partial Friend Class frmMDCU
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		components = New System.ComponentModel.Container
		Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530324832031250", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text379633530324832187500", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text604633530324832187500")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text659633530324832187500")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text714633530324832187500")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency788633530324832187500")
        Dim CurrencyCellType1 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1136633530324832187500")
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.tabMACU = New System.Windows.Forms.TabControl()
        Me._tabMACU_TabPage0 = New System.Windows.Forms.TabPage()
        Me._pnlMACU_0 = New System.Windows.Forms.Panel()
        Me.pnlSennetsuJoken = New System.Windows.Forms.Panel()
        Me.txtt4c = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtRH4c = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pnlKashitsu = New System.Windows.Forms.Panel()
        Me._lblBasic_8 = New System.Windows.Forms.Label()
        Me.lblBasicKashitsuBak = New System.Windows.Forms.Label()
        Me._lblMess_2 = New System.Windows.Forms.Label()
        Me._lblBasic_10 = New System.Windows.Forms.Label()
        Me._lblMess_5 = New System.Windows.Forms.Label()
        Me.cboBasicKashitsu = New System.Windows.Forms.ComboBox()
        Me.txtKashiKou = New System.Windows.Forms.TextBox()
        Me.chkGaikiSeigyoCO2 = New System.Windows.Forms.CheckBox()
        Me.chkKaisuSeigen = New System.Windows.Forms.CheckBox()
        Me.txtOAhosei = New System.Windows.Forms.TextBox()
        Me._lblOAR_1 = New System.Windows.Forms.Label()
        Me._lblBasic_0 = New System.Windows.Forms.Label()
        Me._lblOAR_0 = New System.Windows.Forms.Label()
        Me._lblBasic_1 = New System.Windows.Forms.Label()
        Me._lblMess_0 = New System.Windows.Forms.Label()
        Me._picUNIT_6 = New System.Windows.Forms.PictureBox()
        Me._tabMACU_TabPage1 = New System.Windows.Forms.TabPage()
        Me._pnlMACU_1 = New System.Windows.Forms.Panel()
        Me.chkRHKotei = New System.Windows.Forms.CheckBox()
        Me.spdAirCond_0 = New FarPoint.Win.Spread.FpSpread()
        Me.spdAirCond_0_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtRHc = New System.Windows.Forms.TextBox()
        Me._cmdGaikiStop_0 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me._tabMACU_TabPage2 = New System.Windows.Forms.TabPage()
        Me._pnlMACU_2 = New System.Windows.Forms.Panel()
        Me.spdAirCond_1 = New FarPoint.Win.Spread.FpSpread()
        Me.spdAirCond_1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me._optYonetsu_1 = New System.Windows.Forms.RadioButton()
        Me._cmdGaikiStop_1 = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.txtYonetsu = New System.Windows.Forms.TextBox()
        Me._lblYonetsu_0 = New System.Windows.Forms.Label()
        Me._lblYonetsu_1 = New System.Windows.Forms.Label()
        Me.lblYonetsuMess = New System.Windows.Forms.Label()
        Me._optYonetsu_0 = New System.Windows.Forms.RadioButton()
        Me._tabMACU_TabPage3 = New System.Windows.Forms.TabPage()
        Me._pnlMACU_3 = New System.Windows.Forms.Panel()
        Me._picUNIT_7 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_11 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_10 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_8 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_9 = New System.Windows.Forms.PictureBox()
        Me.spdSoufuuKei = New FarPoint.Win.Spread.FpSpread()
        Me.spdSoufuuKei_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spdSoufuu = New FarPoint.Win.Spread.FpSpread()
        Me.spdSoufuu_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spdTitle = New FarPoint.Win.Spread.FpSpread()
        Me.spdTitle_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me._fraOndosa_1 = New System.Windows.Forms.GroupBox()
        Me._lblSHF_1 = New System.Windows.Forms.Label()
        Me._lblSAdt_3 = New System.Windows.Forms.Label()
        Me._lblSAdt_1 = New System.Windows.Forms.Label()
        Me._lblVent_3 = New System.Windows.Forms.Label()
        Me._lblVent_5 = New System.Windows.Forms.Label()
        Me._lblVent_1 = New System.Windows.Forms.Label()
        Me._fraOndosa_0 = New System.Windows.Forms.GroupBox()
        Me._lblSHF_0 = New System.Windows.Forms.Label()
        Me._lblSAdt_0 = New System.Windows.Forms.Label()
        Me._lblSAdt_2 = New System.Windows.Forms.Label()
        Me._lblVent_4 = New System.Windows.Forms.Label()
        Me._lblVent_2 = New System.Windows.Forms.Label()
        Me._lblVent_0 = New System.Windows.Forms.Label()
        Me.cptFuuRyouHi = New System.Windows.Forms.Label()
        Me._tabMACU_TabPage4 = New System.Windows.Forms.TabPage()
        Me._pnlMACU_4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me._lblSentei_7 = New System.Windows.Forms.Label()
        Me._lblSentei_11 = New System.Windows.Forms.Label()
        Me._lblSenGs_0 = New System.Windows.Forms.Label()
        Me._lblSenGs_1 = New System.Windows.Forms.Label()
        Me._lblSentei_9 = New System.Windows.Forms.Label()
        Me._picSentei_20 = New System.Windows.Forms.Panel()
        Me._lblSentei_19 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblSenGT = New System.Windows.Forms.Label()
        Me._lblSentei_12 = New System.Windows.Forms.Label()
        Me._lblSentei_8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me._lblKeisan_12 = New System.Windows.Forms.Label()
        Me.Picture2 = New System.Windows.Forms.Panel()
        Me._Image1_1 = New System.Windows.Forms.PictureBox()
        Me._txtPlanK4_0 = New System.Windows.Forms.TextBox()
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
        Me.txtPlanReisuidt = New System.Windows.Forms.TextBox()
        Me._lblKeisan_16 = New System.Windows.Forms.Label()
        Me._lblKeisan_15 = New System.Windows.Forms.Label()
        Me._lblKeisan_27 = New System.Windows.Forms.Label()
        Me.lblPlanHc = New System.Windows.Forms.Label()
        Me._lblKeisan_8 = New System.Windows.Forms.Label()
        Me._Line1_0 = New System.Windows.Forms.Label()
        Me._Line1_1 = New System.Windows.Forms.Label()
        Me._lblKeisan_2 = New System.Windows.Forms.Label()
        Me._lblKeisan_3 = New System.Windows.Forms.Label()
        Me._Line1_2 = New System.Windows.Forms.Label()
        Me._Line1_3 = New System.Windows.Forms.Label()
        Me.lblPlanOA = New System.Windows.Forms.Label()
        Me._lblKeisan_26 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblPlanOnsuidt = New System.Windows.Forms.Label()
        Me._lblKeisan_11 = New System.Windows.Forms.Label()
        Me._lblKeisan_7 = New System.Windows.Forms.Label()
        Me.lblPlanWater = New System.Windows.Forms.Label()
        Me.Picture3 = New System.Windows.Forms.Panel()
        Me.lblPlanDBi7 = New System.Windows.Forms.Label()
        Me.lblPlanWBi7 = New System.Windows.Forms.Label()
        Me.lblPlanDBi6 = New System.Windows.Forms.Label()
        Me.lblPlanWBi6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._Line1_17 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me._txtPlanK4_1 = New System.Windows.Forms.TextBox()
        Me._Line1_15 = New System.Windows.Forms.Label()
        Me._Line1_16 = New System.Windows.Forms.Label()
        Me._Line1_13 = New System.Windows.Forms.Label()
        Me._Line1_12 = New System.Windows.Forms.Label()
        Me._lblKeisan_14 = New System.Windows.Forms.Label()
        Me._Line1_14 = New System.Windows.Forms.Label()
        Me._lblPlanDBi_1 = New System.Windows.Forms.Label()
        Me._lblPlanWBi_1 = New System.Windows.Forms.Label()
        Me._lblKeisan_23 = New System.Windows.Forms.Label()
        Me._lblPlanDBi_0 = New System.Windows.Forms.Label()
        Me._lblKeisan_20 = New System.Windows.Forms.Label()
        Me._lblPlanWBi_0 = New System.Windows.Forms.Label()
        Me._lblKeisan_22 = New System.Windows.Forms.Label()
        Me._lblKeisan_13 = New System.Windows.Forms.Label()
        Me._lblKeisan_6 = New System.Windows.Forms.Label()
        Me.lblPlanHh = New System.Windows.Forms.Label()
        Me._lblKeisan_5 = New System.Windows.Forms.Label()
        Me._lblKeisan_4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me._lblKeisan_21 = New System.Windows.Forms.Label()
        Me._lblKeisan_17 = New System.Windows.Forms.Label()
        Me._tabMACU_TabPage5 = New System.Windows.Forms.TabPage()
        Me._pnlMACU_5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.txtPlancK4r = New System.Windows.Forms.TextBox()
        Me._picUNIT_5 = New System.Windows.Forms.PictureBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtPlanReisuidtr = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblPlanWaterr = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.lblPlanHcr = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblPlanOAr = New System.Windows.Forms.Label()
        Me.lblPlanSA = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me._lblKeisan_25 = New System.Windows.Forms.Label()
        Me.lblPlanOnsuidtr = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.lblPlanDBi5 = New System.Windows.Forms.Label()
        Me.lblPlanWBi5 = New System.Windows.Forms.Label()
        Me.lblPlanDBi4 = New System.Windows.Forms.Label()
        Me.lblPlanWBi4 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txtPlanhK4r = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lblPlanDBi3 = New System.Windows.Forms.Label()
        Me.lblPlanWBi3 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lblPlanDBi2 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lblPlanWBi2 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lblPlanHhr = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me._tabMACU_TabPage6 = New System.Windows.Forms.TabPage()
        Me._pnlMACU_6 = New System.Windows.Forms.Panel()
        Me.lblWaitMessage = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.cmdExtend = New System.Windows.Forms.Button()
        Me.stbAirCond = New System.Windows.Forms.StatusStrip()
        Me._stbAirCond_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbAirCond_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbAirCond_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbAirCond_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbAirCond_Panel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbAirCond_Panel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.stbHeading = New System.Windows.Forms.StatusStrip()
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblErrMessage = New System.Windows.Forms.Label()
        Me.txtQoMINQo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tabMACU.SuspendLayout()
        Me._tabMACU_TabPage0.SuspendLayout()
        Me._pnlMACU_0.SuspendLayout()
        Me.pnlSennetsuJoken.SuspendLayout()
        Me.pnlKashitsu.SuspendLayout()
        CType(Me._picUNIT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._tabMACU_TabPage1.SuspendLayout()
        Me._pnlMACU_1.SuspendLayout()
        CType(Me.spdAirCond_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdAirCond_0_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._tabMACU_TabPage2.SuspendLayout()
        Me._pnlMACU_2.SuspendLayout()
        CType(Me.spdAirCond_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdAirCond_1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me._tabMACU_TabPage3.SuspendLayout()
        Me._pnlMACU_3.SuspendLayout()
        CType(Me._picUNIT_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdSoufuuKei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdSoufuuKei_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdSoufuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdSoufuu_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTitle_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraOndosa_1.SuspendLayout()
        Me._fraOndosa_0.SuspendLayout()
        Me._tabMACU_TabPage4.SuspendLayout()
        Me._pnlMACU_4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me._picSentei_20.SuspendLayout()
        Me.Picture2.SuspendLayout()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture3.SuspendLayout()
        Me._tabMACU_TabPage5.SuspendLayout()
        Me._pnlMACU_5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me._tabMACU_TabPage6.SuspendLayout()
        Me._pnlMACU_6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stbAirCond.SuspendLayout()
        Me.stbHeading.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(545, 418)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(91, 31)
        Me.cmdOK.TabIndex = 31
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(640, 418)
        Me.cmdCANCEL.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(91, 31)
        Me.cmdCANCEL.TabIndex = 32
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'tabMACU
        '
        Me.tabMACU.Controls.Add(Me._tabMACU_TabPage0)
        Me.tabMACU.Controls.Add(Me._tabMACU_TabPage1)
        Me.tabMACU.Controls.Add(Me._tabMACU_TabPage2)
        Me.tabMACU.Controls.Add(Me._tabMACU_TabPage3)
        Me.tabMACU.Controls.Add(Me._tabMACU_TabPage4)
        Me.tabMACU.Controls.Add(Me._tabMACU_TabPage5)
        Me.tabMACU.Controls.Add(Me._tabMACU_TabPage6)
        Me.tabMACU.Font = New System.Drawing.Font("MS PGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabMACU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tabMACU.ItemSize = New System.Drawing.Size(42, 25)
        Me.tabMACU.Location = New System.Drawing.Point(5, 30)
        Me.tabMACU.Margin = New System.Windows.Forms.Padding(4)
        Me.tabMACU.Name = "tabMACU"
        Me.tabMACU.SelectedIndex = 0
        Me.tabMACU.Size = New System.Drawing.Size(726, 384)
        Me.tabMACU.TabIndex = 0
        '
        '_tabMACU_TabPage0
        '
        Me._tabMACU_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me._tabMACU_TabPage0.Controls.Add(Me._pnlMACU_0)
        Me._tabMACU_TabPage0.Font = New System.Drawing.Font("MS PGothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._tabMACU_TabPage0.Location = New System.Drawing.Point(4, 29)
        Me._tabMACU_TabPage0.Margin = New System.Windows.Forms.Padding(4)
        Me._tabMACU_TabPage0.Name = "_tabMACU_TabPage0"
        Me._tabMACU_TabPage0.Size = New System.Drawing.Size(718, 351)
        Me._tabMACU_TabPage0.TabIndex = 0
        Me._tabMACU_TabPage0.Text = "基本条件"
        '
        '_pnlMACU_0
        '
        Me._pnlMACU_0.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACU_0.Controls.Add(Me.pnlSennetsuJoken)
        Me._pnlMACU_0.Controls.Add(Me.pnlKashitsu)
        Me._pnlMACU_0.Controls.Add(Me.chkGaikiSeigyoCO2)
        Me._pnlMACU_0.Controls.Add(Me.Label3)
        Me._pnlMACU_0.Controls.Add(Me.chkKaisuSeigen)
        Me._pnlMACU_0.Controls.Add(Me.txtOAhosei)
        Me._pnlMACU_0.Controls.Add(Me._lblOAR_1)
        Me._pnlMACU_0.Controls.Add(Me.txtQoMINQo)
        Me._pnlMACU_0.Controls.Add(Me._lblBasic_0)
        Me._pnlMACU_0.Controls.Add(Me._lblOAR_0)
        Me._pnlMACU_0.Controls.Add(Me._lblBasic_1)
        Me._pnlMACU_0.Controls.Add(Me._lblMess_0)
        Me._pnlMACU_0.Controls.Add(Me._picUNIT_6)
        Me._pnlMACU_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACU_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACU_0.Location = New System.Drawing.Point(5, 5)
        Me._pnlMACU_0.Margin = New System.Windows.Forms.Padding(4)
        Me._pnlMACU_0.Name = "_pnlMACU_0"
        Me._pnlMACU_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACU_0.Size = New System.Drawing.Size(718, 329)
        Me._pnlMACU_0.TabIndex = 111
        '
        'pnlSennetsuJoken
        '
        Me.pnlSennetsuJoken.Controls.Add(Me.txtt4c)
        Me.pnlSennetsuJoken.Controls.Add(Me.Label14)
        Me.pnlSennetsuJoken.Controls.Add(Me.Label15)
        Me.pnlSennetsuJoken.Controls.Add(Me.txtRH4c)
        Me.pnlSennetsuJoken.Controls.Add(Me.Label10)
        Me.pnlSennetsuJoken.Controls.Add(Me.Label11)
        Me.pnlSennetsuJoken.Controls.Add(Me.Label13)
        Me.pnlSennetsuJoken.Location = New System.Drawing.Point(9, 52)
        Me.pnlSennetsuJoken.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlSennetsuJoken.Name = "pnlSennetsuJoken"
        Me.pnlSennetsuJoken.Size = New System.Drawing.Size(579, 112)
        Me.pnlSennetsuJoken.TabIndex = 0
        '
        'txtt4c
        '
        Me.txtt4c.AcceptsReturn = True
        Me.txtt4c.BackColor = System.Drawing.SystemColors.Window
        Me.txtt4c.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtt4c.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtt4c.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtt4c.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtt4c.Location = New System.Drawing.Point(388, 11)
        Me.txtt4c.Margin = New System.Windows.Forms.Padding(4)
        Me.txtt4c.MaxLength = 5
        Me.txtt4c.Name = "txtt4c"
        Me.txtt4c.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtt4c.Size = New System.Drawing.Size(60, 26)
        Me.txtt4c.TabIndex = 0
        Me.txtt4c.Tag = "5,1,-99.9,99.9"
        Me.txtt4c.Text = "0.00"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(100, 16)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(282, 22)
        Me.Label14.TabIndex = 118
        Me.Label14.Text = "冷房時潜熱コイル出口空気のＤＢ＝"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(458, 16)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(26, 16)
        Me.Label15.TabIndex = 117
        Me.Label15.Text = "℃"
        '
        'txtRH4c
        '
        Me.txtRH4c.AcceptsReturn = True
        Me.txtRH4c.BackColor = System.Drawing.SystemColors.Window
        Me.txtRH4c.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRH4c.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRH4c.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRH4c.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtRH4c.Location = New System.Drawing.Point(386, 45)
        Me.txtRH4c.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRH4c.MaxLength = 4
        Me.txtRH4c.Name = "txtRH4c"
        Me.txtRH4c.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRH4c.Size = New System.Drawing.Size(60, 26)
        Me.txtRH4c.TabIndex = 1
        Me.txtRH4c.Tag = "4,1,70,99.9"
        Me.txtRH4c.Text = "0"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(30, 49)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(355, 25)
        Me.Label10.TabIndex = 114
        Me.Label10.Text = "冷房時潜熱コイル出口空気の相対湿度＝"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(461, 48)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(26, 21)
        Me.Label11.TabIndex = 113
        Me.Label11.Text = "％"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(171, 79)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(331, 21)
        Me.Label13.TabIndex = 112
        Me.Label13.Text = "入力範囲は 70.0 ％ 以上 99.9 ％ 以下"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnlKashitsu
        '
        Me.pnlKashitsu.Controls.Add(Me._lblBasic_8)
        Me.pnlKashitsu.Controls.Add(Me.lblBasicKashitsuBak)
        Me.pnlKashitsu.Controls.Add(Me._lblMess_2)
        Me.pnlKashitsu.Controls.Add(Me._lblBasic_10)
        Me.pnlKashitsu.Controls.Add(Me._lblMess_5)
        Me.pnlKashitsu.Controls.Add(Me.cboBasicKashitsu)
        Me.pnlKashitsu.Controls.Add(Me.txtKashiKou)
        Me.pnlKashitsu.Location = New System.Drawing.Point(4, 172)
        Me.pnlKashitsu.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlKashitsu.Name = "pnlKashitsu"
        Me.pnlKashitsu.Size = New System.Drawing.Size(706, 92)
        Me.pnlKashitsu.TabIndex = 1
        '
        '_lblBasic_8
        '
        Me._lblBasic_8.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_8.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_8.Location = New System.Drawing.Point(54, 9)
        Me._lblBasic_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblBasic_8.Name = "_lblBasic_8"
        Me._lblBasic_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_8.Size = New System.Drawing.Size(141, 21)
        Me._lblBasic_8.TabIndex = 113
        Me._lblBasic_8.Text = "暖房時加湿方式"
        '
        'lblBasicKashitsuBak
        '
        Me.lblBasicKashitsuBak.BackColor = System.Drawing.SystemColors.Window
        Me.lblBasicKashitsuBak.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBasicKashitsuBak.Enabled = False
        Me.lblBasicKashitsuBak.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBasicKashitsuBak.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblBasicKashitsuBak.Location = New System.Drawing.Point(402, 8)
        Me.lblBasicKashitsuBak.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBasicKashitsuBak.Name = "lblBasicKashitsuBak"
        Me.lblBasicKashitsuBak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBasicKashitsuBak.Size = New System.Drawing.Size(31, 26)
        Me.lblBasicKashitsuBak.TabIndex = 115
        Me.lblBasicKashitsuBak.Text = "0"
        Me.lblBasicKashitsuBak.Visible = False
        '
        '_lblMess_2
        '
        Me._lblMess_2.BackColor = System.Drawing.Color.Transparent
        Me._lblMess_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMess_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMess_2.Location = New System.Drawing.Point(240, 59)
        Me._lblMess_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblMess_2.Name = "_lblMess_2"
        Me._lblMess_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMess_2.Size = New System.Drawing.Size(74, 22)
        Me._lblMess_2.TabIndex = 116
        Me._lblMess_2.Text = "参考値："
        Me._lblMess_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblBasic_10
        '
        Me._lblBasic_10.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_10.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_10.Location = New System.Drawing.Point(48, 58)
        Me._lblBasic_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblBasic_10.Name = "_lblBasic_10"
        Me._lblBasic_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_10.Size = New System.Drawing.Size(101, 21)
        Me._lblBasic_10.TabIndex = 117
        Me._lblBasic_10.Text = "加湿効率＝"
        '
        '_lblMess_5
        '
        Me._lblMess_5.BackColor = System.Drawing.Color.Transparent
        Me._lblMess_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMess_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMess_5.Location = New System.Drawing.Point(320, 59)
        Me._lblMess_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblMess_5.Name = "_lblMess_5"
        Me._lblMess_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMess_5.Size = New System.Drawing.Size(381, 21)
        Me._lblMess_5.TabIndex = 122
        Me._lblMess_5.Text = "蒸発気化式=0.4, 蒸気噴霧式=1.0"
        '
        'cboBasicKashitsu
        '
        Me.cboBasicKashitsu.BackColor = System.Drawing.SystemColors.Window
        Me.cboBasicKashitsu.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBasicKashitsu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBasicKashitsu.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboBasicKashitsu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboBasicKashitsu.Location = New System.Drawing.Point(202, 6)
        Me.cboBasicKashitsu.Margin = New System.Windows.Forms.Padding(4)
        Me.cboBasicKashitsu.Name = "cboBasicKashitsu"
        Me.cboBasicKashitsu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBasicKashitsu.Size = New System.Drawing.Size(178, 27)
        Me.cboBasicKashitsu.TabIndex = 4
        '
        'txtKashiKou
        '
        Me.txtKashiKou.AcceptsReturn = True
        Me.txtKashiKou.BackColor = System.Drawing.SystemColors.Window
        Me.txtKashiKou.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKashiKou.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKashiKou.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKashiKou.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKashiKou.Location = New System.Drawing.Point(154, 54)
        Me.txtKashiKou.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKashiKou.MaxLength = 4
        Me.txtKashiKou.Name = "txtKashiKou"
        Me.txtKashiKou.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKashiKou.Size = New System.Drawing.Size(60, 26)
        Me.txtKashiKou.TabIndex = 5
        Me.txtKashiKou.Tag = "4,2,0.01,1"
        Me.txtKashiKou.Text = "0.00"
        '
        'chkGaikiSeigyoCO2
        '
        Me.chkGaikiSeigyoCO2.BackColor = System.Drawing.SystemColors.Control
        Me.chkGaikiSeigyoCO2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkGaikiSeigyoCO2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGaikiSeigyoCO2.Location = New System.Drawing.Point(105, 295)
        Me.chkGaikiSeigyoCO2.Margin = New System.Windows.Forms.Padding(4)
        Me.chkGaikiSeigyoCO2.Name = "chkGaikiSeigyoCO2"
        Me.chkGaikiSeigyoCO2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkGaikiSeigyoCO2.Size = New System.Drawing.Size(232, 22)
        Me.chkGaikiSeigyoCO2.TabIndex = 8
        Me.chkGaikiSeigyoCO2.Text = "CO2濃度による外気制御を行う"
        Me.chkGaikiSeigyoCO2.UseVisualStyleBackColor = False
        '
        'chkKaisuSeigen
        '
        Me.chkKaisuSeigen.BackColor = System.Drawing.SystemColors.Control
        Me.chkKaisuSeigen.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkKaisuSeigen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkKaisuSeigen.Location = New System.Drawing.Point(105, 271)
        Me.chkKaisuSeigen.Margin = New System.Windows.Forms.Padding(4)
        Me.chkKaisuSeigen.Name = "chkKaisuSeigen"
        Me.chkKaisuSeigen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkKaisuSeigen.Size = New System.Drawing.Size(361, 22)
        Me.chkKaisuSeigen.TabIndex = 7
        Me.chkKaisuSeigen.Text = "各室風量決定時に換気回数の制限を考慮する"
        Me.chkKaisuSeigen.UseVisualStyleBackColor = False
        '
        'txtOAhosei
        '
        Me.txtOAhosei.AcceptsReturn = True
        Me.txtOAhosei.BackColor = System.Drawing.SystemColors.Window
        Me.txtOAhosei.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOAhosei.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtOAhosei.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOAhosei.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtOAhosei.Location = New System.Drawing.Point(491, 21)
        Me.txtOAhosei.Margin = New System.Windows.Forms.Padding(4)
        Me.txtOAhosei.MaxLength = 8
        Me.txtOAhosei.Name = "txtOAhosei"
        Me.txtOAhosei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOAhosei.Size = New System.Drawing.Size(95, 26)
        Me.txtOAhosei.TabIndex = 1
        Me.txtOAhosei.Tag = "8,0,0,99999999"
        Me.txtOAhosei.Text = "0"
        Me.txtOAhosei.Visible = False
        '
        '_lblOAR_1
        '
        Me._lblOAR_1.BackColor = System.Drawing.Color.Transparent
        Me._lblOAR_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOAR_1.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOAR_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblOAR_1.Location = New System.Drawing.Point(426, 55)
        Me._lblOAR_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblOAR_1.Name = "_lblOAR_1"
        Me._lblOAR_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOAR_1.Size = New System.Drawing.Size(261, 21)
        Me._lblOAR_1.TabIndex = 121
        '
        '_lblBasic_0
        '
        Me._lblBasic_0.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_0.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_0.Location = New System.Drawing.Point(60, 24)
        Me._lblBasic_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblBasic_0.Name = "_lblBasic_0"
        Me._lblBasic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_0.Size = New System.Drawing.Size(322, 21)
        Me._lblBasic_0.TabIndex = 120
        Me._lblBasic_0.Text = "外気の合計＝各室の必要外気量の合計"
        '
        '_lblOAR_0
        '
        Me._lblOAR_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblOAR_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOAR_0.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOAR_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblOAR_0.Location = New System.Drawing.Point(360, 24)
        Me._lblOAR_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblOAR_0.Name = "_lblOAR_0"
        Me._lblOAR_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOAR_0.Size = New System.Drawing.Size(71, 21)
        Me._lblOAR_0.TabIndex = 119
        Me._lblOAR_0.Text = "0"
        Me._lblOAR_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblBasic_1
        '
        Me._lblBasic_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblBasic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_1.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_1.Location = New System.Drawing.Point(435, 25)
        Me._lblBasic_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblBasic_1.Name = "_lblBasic_1"
        Me._lblBasic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_1.Size = New System.Drawing.Size(58, 21)
        Me._lblBasic_1.TabIndex = 118
        Me._lblBasic_1.Text = "+ 補正"
        Me._lblBasic_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblBasic_1.Visible = False
        '
        '_lblMess_0
        '
        Me._lblMess_0.BackColor = System.Drawing.Color.Transparent
        Me._lblMess_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMess_0.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMess_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMess_0.Location = New System.Drawing.Point(256, 55)
        Me._lblMess_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblMess_0.Name = "_lblMess_0"
        Me._lblMess_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMess_0.Size = New System.Drawing.Size(171, 26)
        Me._lblMess_0.TabIndex = 114
        Me._lblMess_0.Text = "外気量の補正値は  "
        Me._lblMess_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._lblMess_0.Visible = False
        '
        '_picUNIT_6
        '
        Me._picUNIT_6.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_6.Enabled = False
        Me._picUNIT_6.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picUNIT_6.Location = New System.Drawing.Point(441, 21)
        Me._picUNIT_6.Margin = New System.Windows.Forms.Padding(4)
        Me._picUNIT_6.Name = "_picUNIT_6"
        Me._picUNIT_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_6.Size = New System.Drawing.Size(56, 22)
        Me._picUNIT_6.TabIndex = 112
        Me._picUNIT_6.TabStop = False
        '
        '_tabMACU_TabPage1
        '
        Me._tabMACU_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me._tabMACU_TabPage1.Controls.Add(Me._pnlMACU_1)
        Me._tabMACU_TabPage1.Font = New System.Drawing.Font("MS PGothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._tabMACU_TabPage1.Location = New System.Drawing.Point(4, 29)
        Me._tabMACU_TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me._tabMACU_TabPage1.Name = "_tabMACU_TabPage1"
        Me._tabMACU_TabPage1.Size = New System.Drawing.Size(718, 351)
        Me._tabMACU_TabPage1.TabIndex = 1
        Me._tabMACU_TabPage1.Text = "空気状態 冷房"
        '
        '_pnlMACU_1
        '
        Me._pnlMACU_1.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACU_1.Controls.Add(Me.chkRHKotei)
        Me._pnlMACU_1.Controls.Add(Me.spdAirCond_0)
        Me._pnlMACU_1.Controls.Add(Me.txtRHc)
        Me._pnlMACU_1.Controls.Add(Me._cmdGaikiStop_0)
        Me._pnlMACU_1.Controls.Add(Me.Label2)
        Me._pnlMACU_1.Controls.Add(Me.Label4)
        Me._pnlMACU_1.Controls.Add(Me.Label5)
        Me._pnlMACU_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACU_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACU_1.Location = New System.Drawing.Point(5, 5)
        Me._pnlMACU_1.Margin = New System.Windows.Forms.Padding(4)
        Me._pnlMACU_1.Name = "_pnlMACU_1"
        Me._pnlMACU_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACU_1.Size = New System.Drawing.Size(718, 318)
        Me._pnlMACU_1.TabIndex = 107
        '
        'chkRHKotei
        '
        Me.chkRHKotei.BackColor = System.Drawing.SystemColors.Control
        Me.chkRHKotei.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRHKotei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRHKotei.Location = New System.Drawing.Point(204, 299)
        Me.chkRHKotei.Margin = New System.Windows.Forms.Padding(4)
        Me.chkRHKotei.Name = "chkRHKotei"
        Me.chkRHKotei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRHKotei.Size = New System.Drawing.Size(418, 22)
        Me.chkRHKotei.TabIndex = 112
        Me.chkRHKotei.Text = "過冷却になっても冷却コイル出口空気のRHを固定する"
        Me.chkRHKotei.UseVisualStyleBackColor = False
        Me.chkRHKotei.Visible = False
        '
        'spdAirCond_0
        '
        Me.spdAirCond_0.AccessibleDescription = "spdAirCond_0, Sheet1, Row 0, Column 0, "
        Me.spdAirCond_0.BackColor = System.Drawing.SystemColors.Control
        Me.spdAirCond_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdAirCond_0.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdAirCond_0.EditModeReplace = True
        Me.spdAirCond_0.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdAirCond_0.Location = New System.Drawing.Point(2, 5)
        Me.spdAirCond_0.Margin = New System.Windows.Forms.Padding(4)
        Me.spdAirCond_0.Name = "spdAirCond_0"
        NamedStyle1.Font = New System.Drawing.Font("MS PGothic", 11.0!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle1.Locked = True
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType1.MaxLength = 60
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.Font = New System.Drawing.Font("MS PGothic", 11.0!)
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle2.Locked = True
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType2.MaxLength = 30
        NamedStyle3.CellType = TextCellType2
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Renderer = TextCellType2
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType3.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType3.MaxLength = 5
        NamedStyle4.CellType = TextCellType3
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Renderer = TextCellType3
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType4.MaxLength = 6
        NamedStyle5.CellType = TextCellType4
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.Renderer = TextCellType4
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CurrencyCellType1.CurrencySymbol = "\"
        CurrencyCellType1.DecimalPlaces = 1
        CurrencyCellType1.DecimalSeparator = "."
        CurrencyCellType1.MaximumValue = New Decimal(New Integer() {9999, 0, 0, 65536})
        CurrencyCellType1.MinimumValue = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        CurrencyCellType1.Separator = ","
        CurrencyCellType1.ShowCurrencySymbol = False
        NamedStyle6.CellType = CurrencyCellType1
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Renderer = CurrencyCellType1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle7.Font = New System.Drawing.Font("MS Gothic", 11.0!)
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdAirCond_0.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7})
        Me.spdAirCond_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdAirCond_0.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdAirCond_0.ScrollBarMaxAlign = False
        Me.spdAirCond_0.ScrollBarShowMax = False
        Me.spdAirCond_0.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdAirCond_0.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdAirCond_0_Sheet1})
        Me.spdAirCond_0.Size = New System.Drawing.Size(707, 221)
        Me.spdAirCond_0.TabIndex = 9
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("MS PGothic", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdAirCond_0.TextTipAppearance = TipAppearance1
        Me.spdAirCond_0.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdAirCond_0.SetViewportTopRow(0, 0, 9)
        Me.spdAirCond_0.SetActiveViewport(0, -1, 0)
        '
        'spdAirCond_0_Sheet1
        '
        Me.spdAirCond_0_Sheet1.Reset()
        Me.spdAirCond_0_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spdAirCond_0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdAirCond_0_Sheet1.ColumnCount = 6
        Me.spdAirCond_0_Sheet1.ColumnHeader.RowCount = 2
        Me.spdAirCond_0_Sheet1.RowCount = 9
        Me.spdAirCond_0_Sheet1.AutoCalculation = False
        CType(Me.spdAirCond_0_Sheet1.ColumnFooter.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType5
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "状  態  点"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder2
        TextCellType6.Multiline = True
        TextCellType6.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType6
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "ｔ (DB)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder3
        TextCellType7.Multiline = True
        TextCellType7.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType7
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "ＲＨ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[％]"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder4
        TextCellType8.Multiline = True
        TextCellType8.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType8
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "ｈ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kJ/kg(DA)]"
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()
        Call Me.InitializeComponentPart6()

    End Sub
#End Region
End Class
