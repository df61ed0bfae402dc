Partial Class frmMACU
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530324832031250", "DataAreaDefault")
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text379633530324832187500", "DataAreaDefault")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text604633530324832187500")
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text659633530324832187500")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text714633530324832187500")
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency788633530324832187500")
        Dim CurrencyCellType1 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1136633530324832187500")
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.tabMACU = New System.Windows.Forms.TabControl()
        Me._tabMACU_TabPage0 = New System.Windows.Forms.TabPage()
        Me._pnlMACU_0 = New System.Windows.Forms.Panel()
        Me.pnlKashitsu = New System.Windows.Forms.Panel()
        Me._lblBasic_8 = New System.Windows.Forms.Label()
        Me.lblBasicKashitsuBak = New System.Windows.Forms.Label()
        Me._lblMess_2 = New System.Windows.Forms.Label()
        Me._lblBasic_10 = New System.Windows.Forms.Label()
        Me._lblMess_5 = New System.Windows.Forms.Label()
        Me.cboBasicKashitsu = New System.Windows.Forms.ComboBox()
        Me.txtKashiKou = New System.Windows.Forms.TextBox()
        Me.chkGaikiYusen = New System.Windows.Forms.CheckBox()
        Me.chkKaisuSeigen = New System.Windows.Forms.CheckBox()
        Me.chkType = New System.Windows.Forms.CheckBox()
        Me.txtOAhosei = New System.Windows.Forms.TextBox()
        Me._picUNIT_6 = New System.Windows.Forms.PictureBox()
        Me.picKoukanki = New System.Windows.Forms.Panel()
        Me.pnlKoritsuDanbo = New System.Windows.Forms.Panel()
        Me._lblBasic_5 = New System.Windows.Forms.Label()
        Me._lblBasic_7 = New System.Windows.Forms.Label()
        Me._txtKouritsu_1 = New System.Windows.Forms.TextBox()
        Me.pnlKoritsuReibo = New System.Windows.Forms.Panel()
        Me._lblBasic_4 = New System.Windows.Forms.Label()
        Me._lblBasic_6 = New System.Windows.Forms.Label()
        Me._txtKouritsu_0 = New System.Windows.Forms.TextBox()
        Me._lblBasic_2 = New System.Windows.Forms.Label()
        Me._lblBasic_9 = New System.Windows.Forms.Label()
        Me._lblMess_1 = New System.Windows.Forms.Label()
        Me._lblMess_3 = New System.Windows.Forms.Label()
        Me._lblOAR_1 = New System.Windows.Forms.Label()
        Me._lblBasic_0 = New System.Windows.Forms.Label()
        Me._lblOAR_0 = New System.Windows.Forms.Label()
        Me._lblBasic_1 = New System.Windows.Forms.Label()
        Me._lblMess_0 = New System.Windows.Forms.Label()
        Me._tabMACU_TabPage1 = New System.Windows.Forms.TabPage()
        Me._pnlMACU_1 = New System.Windows.Forms.Panel()
        Me.chkRHKotei = New System.Windows.Forms.CheckBox()
        Me.spdAirCond_0 = New FarPoint.Win.Spread.FpSpread()
        Me.spdAirCond_0_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtdtc2 = New System.Windows.Forms.TextBox()
        Me.txtRHc = New System.Windows.Forms.TextBox()
        Me._cmdGaikiStop_0 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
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
        Me._lblVent_1 = New System.Windows.Forms.Label()
        Me._lblSHF_1 = New System.Windows.Forms.Label()
        Me._lblSAdt_1 = New System.Windows.Forms.Label()
        Me._lblSAdt_3 = New System.Windows.Forms.Label()
        Me._lblVent_3 = New System.Windows.Forms.Label()
        Me._lblVent_5 = New System.Windows.Forms.Label()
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
        Me.Picture2 = New System.Windows.Forms.Panel()
        Me.txtPlanOnsuidt = New System.Windows.Forms.TextBox()
        Me._cboPlanInOndo_1 = New System.Windows.Forms.ComboBox()
        Me._txtPlanK4_0 = New System.Windows.Forms.TextBox()
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
        Me.txtPlanReisuidt = New System.Windows.Forms.TextBox()
        Me._cboPlanInOndo_0 = New System.Windows.Forms.ComboBox()
        Me.txtPlanSeiatsu = New System.Windows.Forms.TextBox()
        Me._lblKeisan_9 = New System.Windows.Forms.Label()
        Me._lblKeisan_10 = New System.Windows.Forms.Label()
        Me._lblKeisan_16 = New System.Windows.Forms.Label()
        Me._lblKeisan_15 = New System.Windows.Forms.Label()
        Me._lblKeisan_1 = New System.Windows.Forms.Label()
        Me._Line1_4 = New System.Windows.Forms.Label()
        Me._Line1_5 = New System.Windows.Forms.Label()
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
        Me.lblPlanSA = New System.Windows.Forms.Label()
        Me._lblKeisan_25 = New System.Windows.Forms.Label()
        Me._lblKeisan_26 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblPlanOnsuidt = New System.Windows.Forms.Label()
        Me.cmdCoilNum = New System.Windows.Forms.Button()
        Me.cboPlanCoil = New System.Windows.Forms.ComboBox()
        Me.Picture3 = New System.Windows.Forms.Panel()
        Me.txtPlanTosyutsu = New System.Windows.Forms.TextBox()
        Me.txtPlanMotor = New System.Windows.Forms.TextBox()
        Me._txtPlanK4_1 = New System.Windows.Forms.TextBox()
        Me.txtPlanSonsitsu = New System.Windows.Forms.TextBox()
        Me._Image1_1 = New System.Windows.Forms.PictureBox()
        Me._lblKeisan_12 = New System.Windows.Forms.Label()
        Me._Line1_15 = New System.Windows.Forms.Label()
        Me._Line1_14 = New System.Windows.Forms.Label()
        Me.lblPlanMotor = New System.Windows.Forms.Label()
        Me.lblPlanTosyutsu = New System.Windows.Forms.Label()
        Me._Line1_17 = New System.Windows.Forms.Label()
        Me._Line1_16 = New System.Windows.Forms.Label()
        Me._Line1_13 = New System.Windows.Forms.Label()
        Me._Line1_12 = New System.Windows.Forms.Label()
        Me._lblKeisan_17 = New System.Windows.Forms.Label()
        Me._lblKeisan_14 = New System.Windows.Forms.Label()
        Me._lblKeisan_21 = New System.Windows.Forms.Label()
        Me._lblPlanDBi_1 = New System.Windows.Forms.Label()
        Me._lblPlanWBi_1 = New System.Windows.Forms.Label()
        Me._lblKeisan_23 = New System.Windows.Forms.Label()
        Me._lblPlanDBi_0 = New System.Windows.Forms.Label()
        Me._lblKeisan_20 = New System.Windows.Forms.Label()
        Me._lblPlanWBi_0 = New System.Windows.Forms.Label()
        Me._lblKeisan_22 = New System.Windows.Forms.Label()
        Me._lblKeisan_13 = New System.Windows.Forms.Label()
        Me._lblKeisan_11 = New System.Windows.Forms.Label()
        Me._lblKeisan_24 = New System.Windows.Forms.Label()
        Me.lblPlanSonsitsu = New System.Windows.Forms.Label()
        Me.lblPlanWater = New System.Windows.Forms.Label()
        Me._lblKeisan_6 = New System.Windows.Forms.Label()
        Me.lblPlanHh = New System.Windows.Forms.Label()
        Me._lblKeisan_5 = New System.Windows.Forms.Label()
        Me._lblKeisan_4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me._lblKeisan_18 = New System.Windows.Forms.Label()
        Me._lblKeisan_19 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me._lblKeisan_7 = New System.Windows.Forms.Label()
        Me.lblPlanKataban = New System.Windows.Forms.Label()
        Me._lblKeisan_0 = New System.Windows.Forms.Label()
        Me._lblKeisan_28 = New System.Windows.Forms.Label()
        Me._tabMACU_TabPage5 = New System.Windows.Forms.TabPage()
        Me._pnlMACU_5 = New System.Windows.Forms.Panel()
        Me.Picture4 = New System.Windows.Forms.Panel()
        Me.cmdKatabanUp = New System.Windows.Forms.Button()
        Me.cmdKatabanDown = New System.Windows.Forms.Button()
        Me.UpDown1 = New System.Windows.Forms.HScrollBar()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me._picUNIT_5 = New System.Windows.Forms.PictureBox()
        Me._Line1_27 = New System.Windows.Forms.Label()
        Me._Line1_26 = New System.Windows.Forms.Label()
        Me._Line1_29 = New System.Windows.Forms.Label()
        Me._Line1_28 = New System.Windows.Forms.Label()
        Me._Line1_31 = New System.Windows.Forms.Label()
        Me._Line1_30 = New System.Windows.Forms.Label()
        Me._lblSenNouryoku_1 = New System.Windows.Forms.Label()
        Me._lblSenNouryoku_0 = New System.Windows.Forms.Label()
        Me._lblSentei_3 = New System.Windows.Forms.Label()
        Me._lblSentei_1 = New System.Windows.Forms.Label()
        Me._lblSenFanSA_0 = New System.Windows.Forms.Label()
        Me.lblSenKataban = New System.Windows.Forms.Label()
        Me._lblSentei_4 = New System.Windows.Forms.Label()
        Me.lblSenCoil = New System.Windows.Forms.Label()
        Me._lblSentei_6 = New System.Windows.Forms.Label()
        Me._lblSentei_2 = New System.Windows.Forms.Label()
        Me.Picture6 = New System.Windows.Forms.Panel()
        Me.Line4 = New System.Windows.Forms.Label()
        Me.lblSenRaitW = New System.Windows.Forms.Label()
        Me._lblSenFanSA_1 = New System.Windows.Forms.Label()
        Me.lblSenSA = New System.Windows.Forms.Label()
        Me._lblSentei_0 = New System.Windows.Forms.Label()
        Me.Picture7 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._lblSentei_14 = New System.Windows.Forms.Label()
        Me._lblSentei_13 = New System.Windows.Forms.Label()
        Me._lblSenRevW_1 = New System.Windows.Forms.Label()
        Me._lblSenRevW_0 = New System.Windows.Forms.Label()
        Me.Picture8 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me._lblSentei_5 = New System.Windows.Forms.Label()
        Me._lblSenRevA_1 = New System.Windows.Forms.Label()
        Me._lblSenRevA_0 = New System.Windows.Forms.Label()
        Me._lblSentei_10 = New System.Windows.Forms.Label()
        Me.Picture5 = New System.Windows.Forms.Panel()
        Me._lblSenHosei_4 = New System.Windows.Forms.Label()
        Me._lblSenHosei_5 = New System.Windows.Forms.Label()
        Me._lblSentei_7 = New System.Windows.Forms.Label()
        Me._Line1_33 = New System.Windows.Forms.Label()
        Me._Line1_32 = New System.Windows.Forms.Label()
        Me._lblSentei_8 = New System.Windows.Forms.Label()
        Me._lblSentei_9 = New System.Windows.Forms.Label()
        Me._lblSenGs_1 = New System.Windows.Forms.Label()
        Me._lblSenGs_0 = New System.Windows.Forms.Label()
        Me._lblSentei_11 = New System.Windows.Forms.Label()
        Me.lblSenKashitsuNetsu = New System.Windows.Forms.Label()
        Me.lblSenSainetsu = New System.Windows.Forms.Label()
        Me._Line1_37 = New System.Windows.Forms.Label()
        Me._Line1_36 = New System.Windows.Forms.Label()
        Me._Line1_35 = New System.Windows.Forms.Label()
        Me._Line1_34 = New System.Windows.Forms.Label()
        Me._lblSentei_16 = New System.Windows.Forms.Label()
        Me._lblSentei_15 = New System.Windows.Forms.Label()
        Me._lblSenNouryoku_2 = New System.Windows.Forms.Label()
        Me._lblSenHosei_2 = New System.Windows.Forms.Label()
        Me._lblSenHosei_0 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me._lblSenNouryoku_3 = New System.Windows.Forms.Label()
        Me._lblSenHosei_3 = New System.Windows.Forms.Label()
        Me._lblSenHosei_1 = New System.Windows.Forms.Label()
        Me._lblSentei_18 = New System.Windows.Forms.Label()
        Me._lblSentei_17 = New System.Windows.Forms.Label()
        Me._picSentei_16 = New System.Windows.Forms.Panel()
        Me.cboFilter = New System.Windows.Forms.ComboBox()
        Me._lblSentei_22 = New System.Windows.Forms.Label()
        Me._picSentei_15 = New System.Windows.Forms.Panel()
        Me._lblSentei_21 = New System.Windows.Forms.Label()
        Me._lblSentei_23 = New System.Windows.Forms.Label()
        Me.lblYukouKashitsu = New System.Windows.Forms.Label()
        Me._picSentei_14 = New System.Windows.Forms.Panel()
        Me._lblSentei_20 = New System.Windows.Forms.Label()
        Me.lblKasitsuki = New System.Windows.Forms.Label()
        Me._picSentei_20 = New System.Windows.Forms.Panel()
        Me._lblSentei_19 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblSenGT = New System.Windows.Forms.Label()
        Me._lblSentei_12 = New System.Windows.Forms.Label()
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
        Me.stbHeading = New System.Windows.Forms.StatusStrip()
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblErrMessage = New System.Windows.Forms.Label()
        Me.tabMACU.SuspendLayout()
        Me._tabMACU_TabPage0.SuspendLayout()
        Me._pnlMACU_0.SuspendLayout()
        Me.pnlKashitsu.SuspendLayout()
        CType(Me._picUNIT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.picKoukanki.SuspendLayout()
        Me.pnlKoritsuDanbo.SuspendLayout()
        Me.pnlKoritsuReibo.SuspendLayout()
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
        Me.Picture2.SuspendLayout()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture3.SuspendLayout()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._tabMACU_TabPage5.SuspendLayout()
        Me._pnlMACU_5.SuspendLayout()
        Me.Picture4.SuspendLayout()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture6.SuspendLayout()
        Me.Picture7.SuspendLayout()
        Me.Picture8.SuspendLayout()
        Me.Picture5.SuspendLayout()
        Me._picSentei_16.SuspendLayout()
        Me._picSentei_15.SuspendLayout()
        Me._picSentei_14.SuspendLayout()
        Me._picSentei_20.SuspendLayout()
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
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(436, 334)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 31
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(512, 334)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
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
        Me.tabMACU.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabMACU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tabMACU.ItemSize = New System.Drawing.Size(42, 25)
        Me.tabMACU.Location = New System.Drawing.Point(4, 24)
        Me.tabMACU.Name = "tabMACU"
        Me.tabMACU.SelectedIndex = 0
        Me.tabMACU.Size = New System.Drawing.Size(581, 307)
        Me.tabMACU.TabIndex = 0
        '
        '_tabMACU_TabPage0
        '
        Me._tabMACU_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me._tabMACU_TabPage0.Controls.Add(Me._pnlMACU_0)
        Me._tabMACU_TabPage0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._tabMACU_TabPage0.Location = New System.Drawing.Point(4, 29)
        Me._tabMACU_TabPage0.Name = "_tabMACU_TabPage0"
        Me._tabMACU_TabPage0.Size = New System.Drawing.Size(573, 274)
        Me._tabMACU_TabPage0.TabIndex = 0
        Me._tabMACU_TabPage0.Text = "基本条件"
        '
        '_pnlMACU_0
        '
        Me._pnlMACU_0.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACU_0.Controls.Add(Me.pnlKashitsu)
        Me._pnlMACU_0.Controls.Add(Me.chkGaikiYusen)
        Me._pnlMACU_0.Controls.Add(Me.chkKaisuSeigen)
        Me._pnlMACU_0.Controls.Add(Me.chkType)
        Me._pnlMACU_0.Controls.Add(Me.txtOAhosei)
        Me._pnlMACU_0.Controls.Add(Me._picUNIT_6)
        Me._pnlMACU_0.Controls.Add(Me.picKoukanki)
        Me._pnlMACU_0.Controls.Add(Me._lblOAR_1)
        Me._pnlMACU_0.Controls.Add(Me._lblBasic_0)
        Me._pnlMACU_0.Controls.Add(Me._lblOAR_0)
        Me._pnlMACU_0.Controls.Add(Me._lblBasic_1)
        Me._pnlMACU_0.Controls.Add(Me._lblMess_0)
        Me._pnlMACU_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACU_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACU_0.Location = New System.Drawing.Point(4, 4)
        Me._pnlMACU_0.Name = "_pnlMACU_0"
        Me._pnlMACU_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACU_0.Size = New System.Drawing.Size(574, 263)
        Me._pnlMACU_0.TabIndex = 111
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
        Me.pnlKashitsu.Location = New System.Drawing.Point(3, 138)
        Me.pnlKashitsu.Name = "pnlKashitsu"
        Me.pnlKashitsu.Size = New System.Drawing.Size(565, 74)
        Me.pnlKashitsu.TabIndex = 3
        '
        '_lblBasic_8
        '
        Me._lblBasic_8.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_8.Location = New System.Drawing.Point(43, 7)
        Me._lblBasic_8.Name = "_lblBasic_8"
        Me._lblBasic_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_8.Size = New System.Drawing.Size(113, 17)
        Me._lblBasic_8.TabIndex = 113
        Me._lblBasic_8.Text = "暖房時加湿方式"
        '
        'lblBasicKashitsuBak
        '
        Me.lblBasicKashitsuBak.BackColor = System.Drawing.SystemColors.Window
        Me.lblBasicKashitsuBak.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBasicKashitsuBak.Enabled = False
        Me.lblBasicKashitsuBak.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBasicKashitsuBak.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblBasicKashitsuBak.Location = New System.Drawing.Point(322, 6)
        Me.lblBasicKashitsuBak.Name = "lblBasicKashitsuBak"
        Me.lblBasicKashitsuBak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBasicKashitsuBak.Size = New System.Drawing.Size(25, 21)
        Me.lblBasicKashitsuBak.TabIndex = 115
        Me.lblBasicKashitsuBak.Text = "0"
        Me.lblBasicKashitsuBak.Visible = False
        '
        '_lblMess_2
        '
        Me._lblMess_2.BackColor = System.Drawing.Color.Transparent
        Me._lblMess_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMess_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMess_2.Location = New System.Drawing.Point(192, 47)
        Me._lblMess_2.Name = "_lblMess_2"
        Me._lblMess_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMess_2.Size = New System.Drawing.Size(59, 18)
        Me._lblMess_2.TabIndex = 116
        Me._lblMess_2.Text = "参考値："
        Me._lblMess_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblBasic_10
        '
        Me._lblBasic_10.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_10.Location = New System.Drawing.Point(38, 46)
        Me._lblBasic_10.Name = "_lblBasic_10"
        Me._lblBasic_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_10.Size = New System.Drawing.Size(81, 17)
        Me._lblBasic_10.TabIndex = 117
        Me._lblBasic_10.Text = "加湿効率＝"
        '
        '_lblMess_5
        '
        Me._lblMess_5.BackColor = System.Drawing.Color.Transparent
        Me._lblMess_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMess_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMess_5.Location = New System.Drawing.Point(256, 47)
        Me._lblMess_5.Name = "_lblMess_5"
        Me._lblMess_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMess_5.Size = New System.Drawing.Size(305, 17)
        Me._lblMess_5.TabIndex = 122
        Me._lblMess_5.Text = "蒸発気化式=0.4, 蒸気噴霧式=1.0"
        '
        'cboBasicKashitsu
        '
        Me.cboBasicKashitsu.BackColor = System.Drawing.SystemColors.Window
        Me.cboBasicKashitsu.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBasicKashitsu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBasicKashitsu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboBasicKashitsu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboBasicKashitsu.Location = New System.Drawing.Point(162, 5)
        Me.cboBasicKashitsu.Name = "cboBasicKashitsu"
        Me.cboBasicKashitsu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBasicKashitsu.Size = New System.Drawing.Size(143, 23)
        Me.cboBasicKashitsu.TabIndex = 4
        '
        'txtKashiKou
        '
        Me.txtKashiKou.AcceptsReturn = True
        Me.txtKashiKou.BackColor = System.Drawing.SystemColors.Window
        Me.txtKashiKou.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKashiKou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKashiKou.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKashiKou.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKashiKou.Location = New System.Drawing.Point(123, 43)
        Me.txtKashiKou.MaxLength = 4
        Me.txtKashiKou.Name = "txtKashiKou"
        Me.txtKashiKou.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKashiKou.Size = New System.Drawing.Size(49, 22)
        Me.txtKashiKou.TabIndex = 5
        Me.txtKashiKou.Tag = "4,2,0.01,1"
        Me.txtKashiKou.Text = "0.00"
        '
        'chkGaikiYusen
        '
        Me.chkGaikiYusen.BackColor = System.Drawing.SystemColors.Control
        Me.chkGaikiYusen.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkGaikiYusen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGaikiYusen.Location = New System.Drawing.Point(84, 237)
        Me.chkGaikiYusen.Name = "chkGaikiYusen"
        Me.chkGaikiYusen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkGaikiYusen.Size = New System.Drawing.Size(289, 18)
        Me.chkGaikiYusen.TabIndex = 124
        Me.chkGaikiYusen.Text = "コイル出口空気決定時に外気負荷の⊿hを優先する"
        Me.chkGaikiYusen.UseVisualStyleBackColor = False
        Me.chkGaikiYusen.Visible = False
        '
        'chkKaisuSeigen
        '
        Me.chkKaisuSeigen.BackColor = System.Drawing.SystemColors.Control
        Me.chkKaisuSeigen.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkKaisuSeigen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkKaisuSeigen.Location = New System.Drawing.Point(84, 237)
        Me.chkKaisuSeigen.Name = "chkKaisuSeigen"
        Me.chkKaisuSeigen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkKaisuSeigen.Size = New System.Drawing.Size(289, 18)
        Me.chkKaisuSeigen.TabIndex = 7
        Me.chkKaisuSeigen.Text = "各室風量決定時に換気回数の制限を考慮しない"
        Me.chkKaisuSeigen.UseVisualStyleBackColor = False
        '
        'chkType
        '
        Me.chkType.BackColor = System.Drawing.SystemColors.Control
        Me.chkType.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkType.Location = New System.Drawing.Point(392, 224)
        Me.chkType.Name = "chkType"
        Me.chkType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkType.Size = New System.Drawing.Size(89, 16)
        Me.chkType.TabIndex = 6
        Me.chkType.Text = "コンパクト形"
        Me.chkType.UseVisualStyleBackColor = False
        '
        'txtOAhosei
        '
        Me.txtOAhosei.AcceptsReturn = True
        Me.txtOAhosei.BackColor = System.Drawing.SystemColors.Window
        Me.txtOAhosei.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOAhosei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtOAhosei.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOAhosei.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtOAhosei.Location = New System.Drawing.Point(393, 16)
        Me.txtOAhosei.MaxLength = 8
        Me.txtOAhosei.Name = "txtOAhosei"
        Me.txtOAhosei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOAhosei.Size = New System.Drawing.Size(77, 22)
        Me.txtOAhosei.TabIndex = 1
        Me.txtOAhosei.Tag = "8,0,0,99999999"
        Me.txtOAhosei.Text = "0"
        '
        '_picUNIT_6
        '
        Me._picUNIT_6.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_6.Enabled = False
        Me._picUNIT_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picUNIT_6.Location = New System.Drawing.Point(473, 16)
        Me._picUNIT_6.Name = "_picUNIT_6"
        Me._picUNIT_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_6.Size = New System.Drawing.Size(45, 18)
        Me._picUNIT_6.TabIndex = 112
        Me._picUNIT_6.TabStop = False
        '
        'picKoukanki
        '
        Me.picKoukanki.BackColor = System.Drawing.SystemColors.Control
        Me.picKoukanki.Controls.Add(Me.pnlKoritsuDanbo)
        Me.picKoukanki.Controls.Add(Me.pnlKoritsuReibo)
        Me.picKoukanki.Controls.Add(Me._lblBasic_2)
        Me.picKoukanki.Controls.Add(Me._lblBasic_9)
        Me.picKoukanki.Controls.Add(Me._lblMess_1)
        Me.picKoukanki.Controls.Add(Me._lblMess_3)
        Me.picKoukanki.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKoukanki.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picKoukanki.Location = New System.Drawing.Point(44, 68)
        Me.picKoukanki.Name = "picKoukanki"
        Me.picKoukanki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picKoukanki.Size = New System.Drawing.Size(484, 61)
        Me.picKoukanki.TabIndex = 2
        '
        'pnlKoritsuDanbo
        '
        Me.pnlKoritsuDanbo.Controls.Add(Me._lblBasic_5)
        Me.pnlKoritsuDanbo.Controls.Add(Me._lblBasic_7)
        Me.pnlKoritsuDanbo.Controls.Add(Me._txtKouritsu_1)
        Me.pnlKoritsuDanbo.Location = New System.Drawing.Point(135, 31)
        Me.pnlKoritsuDanbo.Name = "pnlKoritsuDanbo"
        Me.pnlKoritsuDanbo.Size = New System.Drawing.Size(151, 25)
        Me.pnlKoritsuDanbo.TabIndex = 208
        '
        '_lblBasic_5
        '
        Me._lblBasic_5.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_5.Location = New System.Drawing.Point(3, 4)
        Me._lblBasic_5.Name = "_lblBasic_5"
        Me._lblBasic_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_5.Size = New System.Drawing.Size(63, 17)
        Me._lblBasic_5.TabIndex = 152
        Me._lblBasic_5.Text = "暖房時＝"
        '
        '_lblBasic_7
        '
        Me._lblBasic_7.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_7.Location = New System.Drawing.Point(126, 4)
        Me._lblBasic_7.Name = "_lblBasic_7"
        Me._lblBasic_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_7.Size = New System.Drawing.Size(25, 17)
        Me._lblBasic_7.TabIndex = 150
        Me._lblBasic_7.Text = "％"
        '
        '_txtKouritsu_1
        '
        Me._txtKouritsu_1.AcceptsReturn = True
        Me._txtKouritsu_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtKouritsu_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtKouritsu_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtKouritsu_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtKouritsu_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtKouritsu_1.Location = New System.Drawing.Point(70, 2)
        Me._txtKouritsu_1.MaxLength = 5
        Me._txtKouritsu_1.Name = "_txtKouritsu_1"
        Me._txtKouritsu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtKouritsu_1.Size = New System.Drawing.Size(49, 22)
        Me._txtKouritsu_1.TabIndex = 3
        Me._txtKouritsu_1.Tag = "5,1,0,100"
        Me._txtKouritsu_1.Text = "0"
        '
        'pnlKoritsuReibo
        '
        Me.pnlKoritsuReibo.Controls.Add(Me._lblBasic_4)
        Me.pnlKoritsuReibo.Controls.Add(Me._lblBasic_6)
        Me.pnlKoritsuReibo.Controls.Add(Me._txtKouritsu_0)
        Me.pnlKoritsuReibo.Location = New System.Drawing.Point(135, 5)
        Me.pnlKoritsuReibo.Name = "pnlKoritsuReibo"
        Me.pnlKoritsuReibo.Size = New System.Drawing.Size(151, 24)
        Me.pnlKoritsuReibo.TabIndex = 207
        '
        '_lblBasic_4
        '
        Me._lblBasic_4.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_4.Location = New System.Drawing.Point(3, 4)
        Me._lblBasic_4.Name = "_lblBasic_4"
        Me._lblBasic_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_4.Size = New System.Drawing.Size(63, 17)
        Me._lblBasic_4.TabIndex = 153
        Me._lblBasic_4.Text = "冷房時＝"
        '
        '_lblBasic_6
        '
        Me._lblBasic_6.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_6.Location = New System.Drawing.Point(125, 6)
        Me._lblBasic_6.Name = "_lblBasic_6"
        Me._lblBasic_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_6.Size = New System.Drawing.Size(25, 17)
        Me._lblBasic_6.TabIndex = 151
        Me._lblBasic_6.Text = "％"
        '
        '_txtKouritsu_0
        '
        Me._txtKouritsu_0.AcceptsReturn = True
        Me._txtKouritsu_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtKouritsu_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtKouritsu_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtKouritsu_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtKouritsu_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtKouritsu_0.Location = New System.Drawing.Point(70, 1)
        Me._txtKouritsu_0.MaxLength = 5
        Me._txtKouritsu_0.Name = "_txtKouritsu_0"
        Me._txtKouritsu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtKouritsu_0.Size = New System.Drawing.Size(49, 22)
        Me._txtKouritsu_0.TabIndex = 2
        Me._txtKouritsu_0.Tag = "5,1,0,100"
        Me._txtKouritsu_0.Text = "0"
        '
        '_lblBasic_2
        '
        Me._lblBasic_2.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_2.Location = New System.Drawing.Point(32, 30)
        Me._lblBasic_2.Name = "_lblBasic_2"
        Me._lblBasic_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_2.Size = New System.Drawing.Size(65, 23)
        Me._lblBasic_2.TabIndex = 206
        Me._lblBasic_2.Text = "η"
        Me._lblBasic_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBasic_9
        '
        Me._lblBasic_9.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_9.Location = New System.Drawing.Point(0, 8)
        Me._lblBasic_9.Name = "_lblBasic_9"
        Me._lblBasic_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_9.Size = New System.Drawing.Size(133, 15)
        Me._lblBasic_9.TabIndex = 154
        Me._lblBasic_9.Text = "全熱交換器交換効率"
        Me._lblBasic_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMess_1
        '
        Me._lblMess_1.BackColor = System.Drawing.Color.Transparent
        Me._lblMess_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMess_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMess_1.Location = New System.Drawing.Point(288, 25)
        Me._lblMess_1.Name = "_lblMess_1"
        Me._lblMess_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMess_1.Size = New System.Drawing.Size(161, 17)
        Me._lblMess_1.TabIndex = 149
        Me._lblMess_1.Text = "全熱交換器交換効率ηは"
        '
        '_lblMess_3
        '
        Me._lblMess_3.BackColor = System.Drawing.Color.Transparent
        Me._lblMess_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMess_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMess_3.Location = New System.Drawing.Point(292, 43)
        Me._lblMess_3.Name = "_lblMess_3"
        Me._lblMess_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMess_3.Size = New System.Drawing.Size(161, 17)
        Me._lblMess_3.TabIndex = 148
        Me._lblMess_3.Text = "0.0以上 100.0以下"
        '
        '_lblOAR_1
        '
        Me._lblOAR_1.BackColor = System.Drawing.Color.Transparent
        Me._lblOAR_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOAR_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOAR_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblOAR_1.Location = New System.Drawing.Point(341, 44)
        Me._lblOAR_1.Name = "_lblOAR_1"
        Me._lblOAR_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOAR_1.Size = New System.Drawing.Size(209, 17)
        Me._lblOAR_1.TabIndex = 121
        '
        '_lblBasic_0
        '
        Me._lblBasic_0.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_0.Location = New System.Drawing.Point(48, 19)
        Me._lblBasic_0.Name = "_lblBasic_0"
        Me._lblBasic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_0.Size = New System.Drawing.Size(258, 17)
        Me._lblBasic_0.TabIndex = 120
        Me._lblBasic_0.Text = "外気の合計＝各室の必要外気量の合計"
        '
        '_lblOAR_0
        '
        Me._lblOAR_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblOAR_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOAR_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOAR_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblOAR_0.Location = New System.Drawing.Point(288, 19)
        Me._lblOAR_0.Name = "_lblOAR_0"
        Me._lblOAR_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOAR_0.Size = New System.Drawing.Size(57, 17)
        Me._lblOAR_0.TabIndex = 119
        Me._lblOAR_0.Text = "0"
        Me._lblOAR_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblBasic_1
        '
        Me._lblBasic_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblBasic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_1.Location = New System.Drawing.Point(348, 19)
        Me._lblBasic_1.Name = "_lblBasic_1"
        Me._lblBasic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_1.Size = New System.Drawing.Size(46, 17)
        Me._lblBasic_1.TabIndex = 118
        Me._lblBasic_1.Text = "+ 補正"
        Me._lblBasic_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMess_0
        '
        Me._lblMess_0.BackColor = System.Drawing.Color.Transparent
        Me._lblMess_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMess_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMess_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMess_0.Location = New System.Drawing.Point(205, 44)
        Me._lblMess_0.Name = "_lblMess_0"
        Me._lblMess_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMess_0.Size = New System.Drawing.Size(137, 21)
        Me._lblMess_0.TabIndex = 114
        Me._lblMess_0.Text = "外気量の補正値は  "
        Me._lblMess_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_tabMACU_TabPage1
        '
        Me._tabMACU_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me._tabMACU_TabPage1.Controls.Add(Me._pnlMACU_1)
        Me._tabMACU_TabPage1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._tabMACU_TabPage1.Location = New System.Drawing.Point(4, 29)
        Me._tabMACU_TabPage1.Name = "_tabMACU_TabPage1"
        Me._tabMACU_TabPage1.Size = New System.Drawing.Size(573, 274)
        Me._tabMACU_TabPage1.TabIndex = 1
        Me._tabMACU_TabPage1.Text = "空気状態 冷房"
        '
        '_pnlMACU_1
        '
        Me._pnlMACU_1.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACU_1.Controls.Add(Me.chkRHKotei)
        Me._pnlMACU_1.Controls.Add(Me.spdAirCond_0)
        Me._pnlMACU_1.Controls.Add(Me.txtdtc2)
        Me._pnlMACU_1.Controls.Add(Me.txtRHc)
        Me._pnlMACU_1.Controls.Add(Me._cmdGaikiStop_0)
        Me._pnlMACU_1.Controls.Add(Me.Label10)
        Me._pnlMACU_1.Controls.Add(Me.Label2)
        Me._pnlMACU_1.Controls.Add(Me.Label11)
        Me._pnlMACU_1.Controls.Add(Me.Label4)
        Me._pnlMACU_1.Controls.Add(Me.Label5)
        Me._pnlMACU_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACU_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACU_1.Location = New System.Drawing.Point(4, 4)
        Me._pnlMACU_1.Name = "_pnlMACU_1"
        Me._pnlMACU_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACU_1.Size = New System.Drawing.Size(574, 267)
        Me._pnlMACU_1.TabIndex = 107
        '
        'chkRHKotei
        '
        Me.chkRHKotei.BackColor = System.Drawing.SystemColors.Control
        Me.chkRHKotei.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRHKotei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRHKotei.Location = New System.Drawing.Point(163, 249)
        Me.chkRHKotei.Name = "chkRHKotei"
        Me.chkRHKotei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRHKotei.Size = New System.Drawing.Size(334, 18)
        Me.chkRHKotei.TabIndex = 113
        Me.chkRHKotei.Text = "冷却コイル出口空気のRHを固定する"
        Me.chkRHKotei.UseVisualStyleBackColor = False
        '
        'spdAirCond_0
        '
        Me.spdAirCond_0.AccessibleDescription = "spdAirCond_0, Sheet1, Row 0, Column 0, "
        Me.spdAirCond_0.BackColor = System.Drawing.SystemColors.Control
        Me.spdAirCond_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdAirCond_0.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdAirCond_0.EditModeReplace = True
        Me.spdAirCond_0.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdAirCond_0.Location = New System.Drawing.Point(2, 4)
        Me.spdAirCond_0.Name = "spdAirCond_0"
        NamedStyle3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle3.Locked = True
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Parent = "DataAreaDefault"
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType2.MaxLength = 60
        NamedStyle1.CellType = TextCellType2
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.Locked = True
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.Renderer = TextCellType2
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType5.MaxLength = 30
        NamedStyle10.CellType = TextCellType5
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.Renderer = TextCellType5
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType4.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        TextCellType4.MaxLength = 5
        NamedStyle11.CellType = TextCellType4
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle11.Renderer = TextCellType4
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType7.MaxLength = 6
        NamedStyle4.CellType = TextCellType7
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Renderer = TextCellType7
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CurrencyCellType1.DecimalPlaces = 1
        CurrencyCellType1.DecimalSeparator = "."
        CurrencyCellType1.MaximumValue = New Decimal(New Integer() {9999, 0, 0, 65536})
        CurrencyCellType1.MinimumValue = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        CurrencyCellType1.Separator = ","
        CurrencyCellType1.ShowCurrencySymbol = False
        NamedStyle12.CellType = CurrencyCellType1
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle12.Renderer = CurrencyCellType1
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdAirCond_0.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle3, NamedStyle1, NamedStyle10, NamedStyle11, NamedStyle4, NamedStyle12, NamedStyle8})
        Me.spdAirCond_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdAirCond_0.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdAirCond_0.ScrollBarMaxAlign = False
        Me.spdAirCond_0.ScrollBarShowMax = False
        Me.spdAirCond_0.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdAirCond_0.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdAirCond_0_Sheet1})
        Me.spdAirCond_0.Size = New System.Drawing.Size(566, 177)
        Me.spdAirCond_0.TabIndex = 9
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdAirCond_0.TextTipAppearance = TipAppearance2
        Me.spdAirCond_0.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdAirCond_0.SetViewportTopRow(0, 0, 9)
        Me.spdAirCond_0.SetActiveViewport(0, -1, 0)
        '
        'spdAirCond_0_Sheet1
        '
        Me.spdAirCond_0_Sheet1.Reset()
        Me.spdAirCond_0_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.spdAirCond_0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdAirCond_0_Sheet1.ColumnCount = 6
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub
#End Region
End Class
