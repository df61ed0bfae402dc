Partial Class frmMSDU
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdOK = New System.Windows.Forms.Button
		Me.cmdCANCEL = New System.Windows.Forms.Button
		Me.tabMACU = New System.Windows.Forms.TabControl
		Me._tabMACU_TabPage0 = New System.Windows.Forms.TabPage
		Me._pnlMACU_0 = New System.Windows.Forms.Panel
		Me.pnlSennetsuJoken = New System.Windows.Forms.Panel
		Me.pnlKihonReibo = New System.Windows.Forms.Panel
		Me.picSDUKanki = New System.Windows.Forms.PictureBox
		Me.Label73 = New System.Windows.Forms.Label
		Me.txtQra = New System.Windows.Forms.TextBox
		Me.txtRH3c = New System.Windows.Forms.TextBox
		Me.picSDUGaiki = New System.Windows.Forms.PictureBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.txtHatsugenC = New System.Windows.Forms.TextBox
		Me.txtt3c = New System.Windows.Forms.TextBox
		Me.Label43 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label44 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtQhlp = New System.Windows.Forms.TextBox
		Me.Label28 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.txtQp = New System.Windows.Forms.TextBox
		Me.pnlKihonDanbo = New System.Windows.Forms.Panel
		Me.Label33 = New System.Windows.Forms.Label
		Me.Label36 = New System.Windows.Forms.Label
		Me.txtRaitW = New System.Windows.Forms.TextBox
		Me.txtt3h = New System.Windows.Forms.TextBox
		Me.Label52 = New System.Windows.Forms.Label
		Me.Label48 = New System.Windows.Forms.Label
		Me.txtHatsugenH = New System.Windows.Forms.TextBox
		Me.Label46 = New System.Windows.Forms.Label
		Me.pnlKashitsu = New System.Windows.Forms.Panel
		Me.txtKashiKou = New System.Windows.Forms.TextBox
		Me._lblMess_5 = New System.Windows.Forms.Label
		Me._lblBasic_8 = New System.Windows.Forms.Label
		Me.lblBasicKashitsuBak = New System.Windows.Forms.Label
		Me._lblMess_2 = New System.Windows.Forms.Label
		Me._lblBasic_10 = New System.Windows.Forms.Label
		Me.cboBasicKashitsu = New System.Windows.Forms.ComboBox
		Me.chkKaisuSeigen = New System.Windows.Forms.CheckBox
		Me.txtOAhosei = New System.Windows.Forms.TextBox
		Me._lblOAR_1 = New System.Windows.Forms.Label
		Me._lblBasic_0 = New System.Windows.Forms.Label
		Me._lblOAR_0 = New System.Windows.Forms.Label
		Me._lblBasic_1 = New System.Windows.Forms.Label
		Me._lblMess_0 = New System.Windows.Forms.Label
		Me._picUNIT_6 = New System.Windows.Forms.PictureBox
		Me._tabMACU_TabPage7 = New System.Windows.Forms.TabPage
		Me._pnlMACU_1 = New System.Windows.Forms.Panel
		Me.Panel7 = New System.Windows.Forms.Panel
		Me.Label112 = New System.Windows.Forms.Label
		Me.LblX3 = New System.Windows.Forms.Label
		Me.Label106 = New System.Windows.Forms.Label
		Me.LblKashitsu = New System.Windows.Forms.Label
		Me.Label110 = New System.Windows.Forms.Label
		Me.Label103 = New System.Windows.Forms.Label
		Me.Label109 = New System.Windows.Forms.Label
		Me.Label108 = New System.Windows.Forms.Label
		Me.LblSennetsuH = New System.Windows.Forms.Label
		Me.Label78 = New System.Windows.Forms.Label
		Me.Label74 = New System.Windows.Forms.Label
		Me.Label76 = New System.Windows.Forms.Label
		Me.Label77 = New System.Windows.Forms.Label
		Me.Label100 = New System.Windows.Forms.Label
		Me.Label75 = New System.Windows.Forms.Label
		Me.TxtSennetsuH = New System.Windows.Forms.TextBox
		Me.LblK4H = New System.Windows.Forms.Label
		Me.TxtK4H = New System.Windows.Forms.TextBox
		Me.TxtK5H = New System.Windows.Forms.TextBox
		Me.LblK5H = New System.Windows.Forms.Label
		Me.LblX5 = New System.Windows.Forms.Label
		Me.Label104 = New System.Windows.Forms.Label
		Me.Panel8 = New System.Windows.Forms.Panel
		Me.LblSennetsuC = New System.Windows.Forms.Label
		Me.LblSennetsuC1 = New System.Windows.Forms.Label
		Me.Label94 = New System.Windows.Forms.Label
		Me.LblInequality = New System.Windows.Forms.Label
		Me.Label92 = New System.Windows.Forms.Label
		Me.Label91 = New System.Windows.Forms.Label
		Me.LblHatsugenritsu = New System.Windows.Forms.Label
		Me.Label89 = New System.Windows.Forms.Label
		Me.LblK5C = New System.Windows.Forms.Label
		Me.LblK4C = New System.Windows.Forms.Label
		Me.Label86 = New System.Windows.Forms.Label
		Me.Label87 = New System.Windows.Forms.Label
		Me.LblHatsugen = New System.Windows.Forms.Label
		Me.Label88 = New System.Windows.Forms.Label
		Me.Label85 = New System.Windows.Forms.Label
		Me.Label84 = New System.Windows.Forms.Label
		Me.Label83 = New System.Windows.Forms.Label
		Me.TxtK4C = New System.Windows.Forms.TextBox
		Me.Label80 = New System.Windows.Forms.Label
		Me.Label90 = New System.Windows.Forms.Label
		Me.Label79 = New System.Windows.Forms.Label
		Me.TxtSennetsuC = New System.Windows.Forms.TextBox
		Me.Label82 = New System.Windows.Forms.Label
		Me.TxtK5C = New System.Windows.Forms.TextBox
		Me.Label96 = New System.Windows.Forms.Label
		Me._tabMACU_TabPage1 = New System.Windows.Forms.TabPage
		Me._pnlMACU_2 = New System.Windows.Forms.Panel
		Me.chkRHKotei = New System.Windows.Forms.CheckBox
		Me.spdAirCond_0 = New FarPoint.Win.Spread.FpSpread
		Me.spdAirCond_0_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me.txtRHc = New System.Windows.Forms.TextBox
		Me._cmdGaikiStop_0 = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me._tabMACU_TabPage2 = New System.Windows.Forms.TabPage
		Me._pnlMACU_3 = New System.Windows.Forms.Panel
		Me.spdAirCond_1 = New FarPoint.Win.Spread.FpSpread
		Me.spdAirCond_1_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me._optYonetsu_1 = New System.Windows.Forms.RadioButton
		Me._cmdGaikiStop_1 = New System.Windows.Forms.Button
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.txtYonetsu = New System.Windows.Forms.TextBox
		Me._lblYonetsu_0 = New System.Windows.Forms.Label
		Me._lblYonetsu_1 = New System.Windows.Forms.Label
		Me.lblYonetsuMess = New System.Windows.Forms.Label
		Me._optYonetsu_0 = New System.Windows.Forms.RadioButton
		Me._tabMACU_TabPage3 = New System.Windows.Forms.TabPage
		Me._pnlMACU_4 = New System.Windows.Forms.Panel
		Me._picUNIT_7 = New System.Windows.Forms.PictureBox
		Me._picUNIT_11 = New System.Windows.Forms.PictureBox
		Me._picUNIT_10 = New System.Windows.Forms.PictureBox
		Me._picUNIT_8 = New System.Windows.Forms.PictureBox
		Me._picUNIT_9 = New System.Windows.Forms.PictureBox
		Me.spdSoufuuKei = New FarPoint.Win.Spread.FpSpread
		Me.spdSoufuuKei_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me.spdSoufuu = New FarPoint.Win.Spread.FpSpread
		Me.spdSoufuu_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me.spdTitle = New FarPoint.Win.Spread.FpSpread
		Me.spdTitle_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me._fraOndosa_1 = New System.Windows.Forms.GroupBox
		Me._lblSHF_1 = New System.Windows.Forms.Label
		Me._lblSAdt_3 = New System.Windows.Forms.Label
		Me._lblSAdt_1 = New System.Windows.Forms.Label
		Me._lblVent_3 = New System.Windows.Forms.Label
		Me._lblVent_5 = New System.Windows.Forms.Label
		Me._lblVent_1 = New System.Windows.Forms.Label
		Me._fraOndosa_0 = New System.Windows.Forms.GroupBox
		Me._lblSHF_0 = New System.Windows.Forms.Label
		Me._lblSAdt_0 = New System.Windows.Forms.Label
		Me._lblSAdt_2 = New System.Windows.Forms.Label
		Me._lblVent_4 = New System.Windows.Forms.Label
		Me._lblVent_2 = New System.Windows.Forms.Label
		Me._lblVent_0 = New System.Windows.Forms.Label
		Me.cptFuuRyouHi = New System.Windows.Forms.Label
		Me._tabMACU_TabPage4 = New System.Windows.Forms.TabPage
		Me._pnlMACU_5 = New System.Windows.Forms.Panel
		Me._lblKeisan_12 = New System.Windows.Forms.Label
		Me.Panel3 = New System.Windows.Forms.Panel
		Me._lblSentei_7 = New System.Windows.Forms.Label
		Me._lblSentei_11 = New System.Windows.Forms.Label
		Me._lblSenGs_0 = New System.Windows.Forms.Label
		Me._lblSenGs_1 = New System.Windows.Forms.Label
		Me._lblSentei_9 = New System.Windows.Forms.Label
		Me._picSentei_20 = New System.Windows.Forms.Panel
		Me._lblSentei_19 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.lblSenGT = New System.Windows.Forms.Label
		Me._lblSentei_12 = New System.Windows.Forms.Label
		Me._lblSentei_8 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Picture2 = New System.Windows.Forms.Panel
		Me._txtPlanK4_0 = New System.Windows.Forms.TextBox
		Me._picUNIT_0 = New System.Windows.Forms.PictureBox
		Me.txtPlanReisuidt = New System.Windows.Forms.TextBox
		Me._lblKeisan_16 = New System.Windows.Forms.Label
		Me._lblKeisan_15 = New System.Windows.Forms.Label
		Me._lblKeisan_27 = New System.Windows.Forms.Label
		Me.lblPlanHc = New System.Windows.Forms.Label
		Me._lblKeisan_8 = New System.Windows.Forms.Label
		Me._Line1_0 = New System.Windows.Forms.Label
		Me._Line1_1 = New System.Windows.Forms.Label
		Me._lblKeisan_2 = New System.Windows.Forms.Label
		Me._Image1_1 = New System.Windows.Forms.PictureBox
		Me._lblKeisan_3 = New System.Windows.Forms.Label
		Me._Line1_2 = New System.Windows.Forms.Label
		Me._Line1_3 = New System.Windows.Forms.Label
		Me.lblPlanOA = New System.Windows.Forms.Label
		Me._lblKeisan_26 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.lblPlanOnsuidt = New System.Windows.Forms.Label
		Me._lblKeisan_11 = New System.Windows.Forms.Label
		Me._lblKeisan_7 = New System.Windows.Forms.Label
		Me.lblPlanWater = New System.Windows.Forms.Label
		Me.Picture3 = New System.Windows.Forms.Panel
		Me.Label64 = New System.Windows.Forms.Label
		Me._Line1_12 = New System.Windows.Forms.Label
		Me._Line1_15 = New System.Windows.Forms.Label
		Me._lblPlanWBi_7 = New System.Windows.Forms.Label
		Me._lblPlanDBi_7 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me._lblKeisan_23 = New System.Windows.Forms.Label
		Me._lblKeisan_21 = New System.Windows.Forms.Label
		Me._lblPlanWBi_6 = New System.Windows.Forms.Label
		Me._lblPlanDBi_6 = New System.Windows.Forms.Label
		Me.Label62 = New System.Windows.Forms.Label
		Me.Label61 = New System.Windows.Forms.Label
		Me._txtPlanK4_1 = New System.Windows.Forms.TextBox
		Me._Line1_17 = New System.Windows.Forms.Label
		Me._Line1_16 = New System.Windows.Forms.Label
		Me._Line1_13 = New System.Windows.Forms.Label
		Me._lblKeisan_14 = New System.Windows.Forms.Label
		Me._Line1_14 = New System.Windows.Forms.Label
		Me._lblPlanDBi_1 = New System.Windows.Forms.Label
		Me._lblPlanWBi_1 = New System.Windows.Forms.Label
		Me._lblPlanDBi_0 = New System.Windows.Forms.Label
		Me._lblKeisan_20 = New System.Windows.Forms.Label
		Me._lblPlanWBi_0 = New System.Windows.Forms.Label
		Me._lblKeisan_22 = New System.Windows.Forms.Label
		Me._lblKeisan_13 = New System.Windows.Forms.Label
		Me._lblKeisan_6 = New System.Windows.Forms.Label
		Me.lblPlanHh = New System.Windows.Forms.Label
		Me._lblKeisan_5 = New System.Windows.Forms.Label
		Me._lblKeisan_4 = New System.Windows.Forms.Label
		Me.Label23 = New System.Windows.Forms.Label
		Me._lblKeisan_17 = New System.Windows.Forms.Label
		Me._tabMACU_TabPage5 = New System.Windows.Forms.TabPage
		Me._pnlMACU_6 = New System.Windows.Forms.Panel
		Me.Panel2 = New System.Windows.Forms.Panel
		Me.Label107 = New System.Windows.Forms.Label
		Me.LblNetsuryo = New System.Windows.Forms.Label
		Me.Label111 = New System.Windows.Forms.Label
		Me.Label105 = New System.Windows.Forms.Label
		Me.Label102 = New System.Windows.Forms.Label
		Me.Label101 = New System.Windows.Forms.Label
		Me.Label99 = New System.Windows.Forms.Label
		Me.CmbReNetsu = New System.Windows.Forms.ComboBox
		Me.LblHcr = New System.Windows.Forms.Label
		Me.TxtNetsuryo = New System.Windows.Forms.TextBox
		Me.TxtJouki = New System.Windows.Forms.TextBox
		Me.TxtRyuryo = New System.Windows.Forms.TextBox
		Me.TxtOutOndo = New System.Windows.Forms.TextBox
		Me.TxtInOndo = New System.Windows.Forms.TextBox
		Me.Label97 = New System.Windows.Forms.Label
		Me.Label95 = New System.Windows.Forms.Label
		Me.Label93 = New System.Windows.Forms.Label
		Me.Label81 = New System.Windows.Forms.Label
		Me.Label39 = New System.Windows.Forms.Label
		Me.Label38 = New System.Windows.Forms.Label
		Me.Label37 = New System.Windows.Forms.Label
		Me.Label35 = New System.Windows.Forms.Label
		Me.LblInequality2 = New System.Windows.Forms.Label
		Me.Panel5 = New System.Windows.Forms.Panel
		Me.Label55 = New System.Windows.Forms.Label
		Me.Label50 = New System.Windows.Forms.Label
		Me.Label41 = New System.Windows.Forms.Label
		Me.Label71 = New System.Windows.Forms.Label
		Me.Label72 = New System.Windows.Forms.Label
		Me.Label45 = New System.Windows.Forms.Label
		Me.Label42 = New System.Windows.Forms.Label
		Me.Label66 = New System.Windows.Forms.Label
		Me.Label30 = New System.Windows.Forms.Label
		Me.Label56 = New System.Windows.Forms.Label
		Me.lblPlanDBi5 = New System.Windows.Forms.Label
		Me.lblPlanWBi5 = New System.Windows.Forms.Label
		Me.lblPlanDBi4 = New System.Windows.Forms.Label
		Me.lblPlanWBi4 = New System.Windows.Forms.Label
		Me.Label69 = New System.Windows.Forms.Label
		Me.Label70 = New System.Windows.Forms.Label
		Me.lblPlanDBi3 = New System.Windows.Forms.Label
		Me.lblPlanWBi3 = New System.Windows.Forms.Label
		Me.lblPlanDBi2 = New System.Windows.Forms.Label
		Me.Label47 = New System.Windows.Forms.Label
		Me.lblPlanWBi2 = New System.Windows.Forms.Label
		Me.Label49 = New System.Windows.Forms.Label
		Me.Panel4 = New System.Windows.Forms.Panel
		Me.PictureBox2 = New System.Windows.Forms.PictureBox
		Me._picUNIT_5 = New System.Windows.Forms.PictureBox
		Me.Label60 = New System.Windows.Forms.Label
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.txtPlanReisuidtr = New System.Windows.Forms.TextBox
		Me.Label19 = New System.Windows.Forms.Label
		Me.Label63 = New System.Windows.Forms.Label
		Me.lblPlanWaterr = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label65 = New System.Windows.Forms.Label
		Me.Label29 = New System.Windows.Forms.Label
		Me.Label67 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.txtPlanhK4r = New System.Windows.Forms.TextBox
		Me.Label21 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.Label25 = New System.Windows.Forms.Label
		Me.Label26 = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.lblPlanOAr = New System.Windows.Forms.Label
		Me.lblPlanSA = New System.Windows.Forms.Label
		Me.Label31 = New System.Windows.Forms.Label
		Me.Label32 = New System.Windows.Forms.Label
		Me._lblKeisan_25 = New System.Windows.Forms.Label
		Me.lblPlanOnsuidtr = New System.Windows.Forms.Label
		Me.Label54 = New System.Windows.Forms.Label
		Me.Label53 = New System.Windows.Forms.Label
		Me.Label51 = New System.Windows.Forms.Label
		Me.lblPlanHhr = New System.Windows.Forms.Label
		Me.txtPlancK4r = New System.Windows.Forms.TextBox
		Me.Label40 = New System.Windows.Forms.Label
		Me.Label59 = New System.Windows.Forms.Label
		Me.Label57 = New System.Windows.Forms.Label
		Me.Label34 = New System.Windows.Forms.Label
		Me.Label58 = New System.Windows.Forms.Label
		Me.Label68 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.lblPlanHcr = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me._tabMACU_TabPage6 = New System.Windows.Forms.TabPage
		Me._pnlMACU_7 = New System.Windows.Forms.Panel
		Me.lblWaitMessage = New System.Windows.Forms.Label
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.cmdExtend = New System.Windows.Forms.Button
		Me.stbAirCond = New System.Windows.Forms.StatusStrip
		Me._stbAirCond_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbAirCond_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbAirCond_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbAirCond_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbAirCond_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbAirCond_Panel6 = New System.Windows.Forms.ToolStripStatusLabel
		Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(components)
		Me.stbHeading = New System.Windows.Forms.StatusStrip
		Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
		Me.lblErrMessage = New System.Windows.Forms.Label
		Me.LblNetsuryo2 = New System.Windows.Forms.Label
		Me.tabMACU.SuspendLayout()
		Me._tabMACU_TabPage0.SuspendLayout()
		Me._pnlMACU_0.SuspendLayout()
		Me.pnlSennetsuJoken.SuspendLayout()
		Me.pnlKihonReibo.SuspendLayout()
		CType(Me.picSDUKanki, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picSDUGaiki, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlKihonDanbo.SuspendLayout()
		Me.pnlKashitsu.SuspendLayout()
		CType(Me._picUNIT_6, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._tabMACU_TabPage7.SuspendLayout()
		Me._pnlMACU_1.SuspendLayout()
		Me.Panel7.SuspendLayout()
		Me.Panel8.SuspendLayout()
		Me._tabMACU_TabPage1.SuspendLayout()
		Me._pnlMACU_2.SuspendLayout()
		CType(Me.spdAirCond_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.spdAirCond_0_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._tabMACU_TabPage2.SuspendLayout()
		Me._pnlMACU_3.SuspendLayout()
		CType(Me.spdAirCond_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.spdAirCond_1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame1.SuspendLayout()
		Me._tabMACU_TabPage3.SuspendLayout()
		Me._pnlMACU_4.SuspendLayout()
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
		Me._pnlMACU_5.SuspendLayout()
		Me.Panel3.SuspendLayout()
		Me._picSentei_20.SuspendLayout()
		Me.Picture2.SuspendLayout()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture3.SuspendLayout()
		Me._tabMACU_TabPage5.SuspendLayout()
		Me._pnlMACU_6.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.Panel5.SuspendLayout()
		Me.Panel4.SuspendLayout()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._tabMACU_TabPage6.SuspendLayout()
		Me._pnlMACU_7.SuspendLayout()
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
		Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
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
		Me.cmdCANCEL.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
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
		Me.tabMACU.Controls.Add(Me._tabMACU_TabPage7)
		Me.tabMACU.Controls.Add(Me._tabMACU_TabPage1)
		Me.tabMACU.Controls.Add(Me._tabMACU_TabPage2)
		Me.tabMACU.Controls.Add(Me._tabMACU_TabPage3)
		Me.tabMACU.Controls.Add(Me._tabMACU_TabPage4)
		Me.tabMACU.Controls.Add(Me._tabMACU_TabPage5)
		Me.tabMACU.Controls.Add(Me._tabMACU_TabPage6)
		Me.tabMACU.Font = New System.Drawing.Font("MS PGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.tabMACU.ForeColor = System.Drawing.SystemColors.WindowText
		Me.tabMACU.ItemSize = New System.Drawing.Size(42, 25)
		Me.tabMACU.Location = New System.Drawing.Point(5, 31)
		Me.tabMACU.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.tabMACU.Name = "tabMACU"
		Me.tabMACU.SelectedIndex = 0
		Me.tabMACU.Size = New System.Drawing.Size(755, 384)
		Me.tabMACU.TabIndex = 0
		'
		'_tabMACU_TabPage0
		'
		Me._tabMACU_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me._tabMACU_TabPage0.Controls.Add(Me._pnlMACU_0)
		Me._tabMACU_TabPage0.Font = New System.Drawing.Font("MS PGothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._tabMACU_TabPage0.Location = New System.Drawing.Point(4, 29)
		Me._tabMACU_TabPage0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me._tabMACU_TabPage0.Name = "_tabMACU_TabPage0"
		Me._tabMACU_TabPage0.Size = New System.Drawing.Size(747, 351)
		Me._tabMACU_TabPage0.TabIndex = 0
		Me._tabMACU_TabPage0.Text = "基本条件"
		'
		'_pnlMACU_0
		'
		Me._pnlMACU_0.BackColor = System.Drawing.SystemColors.Control
		Me._pnlMACU_0.Controls.Add(Me.pnlSennetsuJoken)
		Me._pnlMACU_0.Controls.Add(Me.pnlKashitsu)
		Me._pnlMACU_0.Controls.Add(Me.chkKaisuSeigen)
		Me._pnlMACU_0.Controls.Add(Me.txtOAhosei)
		Me._pnlMACU_0.Controls.Add(Me._lblOAR_1)
		Me._pnlMACU_0.Controls.Add(Me._lblBasic_0)
		Me._pnlMACU_0.Controls.Add(Me._lblOAR_0)
		Me._pnlMACU_0.Controls.Add(Me._lblBasic_1)
		Me._pnlMACU_0.Controls.Add(Me._lblMess_0)
		Me._pnlMACU_0.Controls.Add(Me._picUNIT_6)
		Me._pnlMACU_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._pnlMACU_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._pnlMACU_0.Location = New System.Drawing.Point(5, 1)
		Me._pnlMACU_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me._pnlMACU_0.Name = "_pnlMACU_0"
		Me._pnlMACU_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._pnlMACU_0.Size = New System.Drawing.Size(718, 335)
		Me._pnlMACU_0.TabIndex = 111
		'
		'pnlSennetsuJoken
		'
		Me.pnlSennetsuJoken.Controls.Add(Me.pnlKihonReibo)
		Me.pnlSennetsuJoken.Controls.Add(Me.pnlKihonDanbo)
		Me.pnlSennetsuJoken.Location = New System.Drawing.Point(9, 25)
		Me.pnlSennetsuJoken.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.pnlSennetsuJoken.Name = "pnlSennetsuJoken"
		Me.pnlSennetsuJoken.Size = New System.Drawing.Size(579, 249)
		Me.pnlSennetsuJoken.TabIndex = 0
		'
		'pnlKihonReibo
		'
		Me.pnlKihonReibo.Controls.Add(Me.picSDUKanki)
		Me.pnlKihonReibo.Controls.Add(Me.Label73)
		Me.pnlKihonReibo.Controls.Add(Me.txtQra)
		Me.pnlKihonReibo.Controls.Add(Me.txtRH3c)
		Me.pnlKihonReibo.Controls.Add(Me.picSDUGaiki)
		Me.pnlKihonReibo.Controls.Add(Me.Label10)
		Me.pnlKihonReibo.Controls.Add(Me.Label13)
		Me.pnlKihonReibo.Controls.Add(Me.Label11)
		Me.pnlKihonReibo.Controls.Add(Me.Label15)
		Me.pnlKihonReibo.Controls.Add(Me.Label14)
		Me.pnlKihonReibo.Controls.Add(Me.txtHatsugenC)
		Me.pnlKihonReibo.Controls.Add(Me.txtt3c)
		Me.pnlKihonReibo.Controls.Add(Me.Label43)
		Me.pnlKihonReibo.Controls.Add(Me.Label3)
		Me.pnlKihonReibo.Controls.Add(Me.Label44)
		Me.pnlKihonReibo.Controls.Add(Me.Label1)
		Me.pnlKihonReibo.Controls.Add(Me.txtQhlp)
		Me.pnlKihonReibo.Controls.Add(Me.Label28)
		Me.pnlKihonReibo.Controls.Add(Me.Label9)
		Me.pnlKihonReibo.Controls.Add(Me.txtQp)
		Me.pnlKihonReibo.Location = New System.Drawing.Point(51, 2)
		Me.pnlKihonReibo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.pnlKihonReibo.Name = "pnlKihonReibo"
		Me.pnlKihonReibo.Size = New System.Drawing.Size(525, 189)
		Me.pnlKihonReibo.TabIndex = 137
		'
		'picSDUKanki
		'
		Me.picSDUKanki.BackColor = System.Drawing.SystemColors.Control
		Me.picSDUKanki.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picSDUKanki.Cursor = System.Windows.Forms.Cursors.Default
		Me.picSDUKanki.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.picSDUKanki.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picSDUKanki.Location = New System.Drawing.Point(414, 152)
		Me.picSDUKanki.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.picSDUKanki.Name = "picSDUKanki"
		Me.picSDUKanki.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picSDUKanki.Size = New System.Drawing.Size(56, 24)
		Me.picSDUKanki.TabIndex = 144
		Me.picSDUKanki.TabStop = False
		Me.picSDUKanki.Tag = "3"
		'
		'Label73
		'
		Me.Label73.BackColor = System.Drawing.Color.Transparent
		Me.Label73.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label73.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label73.Location = New System.Drawing.Point(50, 156)
		Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label73.Name = "Label73"
		Me.Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label73.Size = New System.Drawing.Size(282, 22)
		Me.Label73.TabIndex = 143
		Me.Label73.Text = "還気量＝"
		Me.Label73.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtQra
		'
		Me.txtQra.AcceptsReturn = True
		Me.txtQra.BackColor = System.Drawing.SystemColors.Window
		Me.txtQra.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtQra.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtQra.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtQra.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtQra.Location = New System.Drawing.Point(338, 151)
		Me.txtQra.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.txtQra.MaxLength = 6
		Me.txtQra.Name = "txtQra"
		Me.txtQra.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtQra.Size = New System.Drawing.Size(69, 26)
		Me.txtQra.TabIndex = 4
		Me.txtQra.Tag = "6,0,0,999999"
		Me.txtQra.Text = "999999"
		'
		'txtRH3c
		'
		Me.txtRH3c.AcceptsReturn = True
		Me.txtRH3c.BackColor = System.Drawing.SystemColors.Window
		Me.txtRH3c.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRH3c.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtRH3c.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRH3c.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtRH3c.Location = New System.Drawing.Point(336, 32)
		Me.txtRH3c.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.txtRH3c.MaxLength = 4
		Me.txtRH3c.Name = "txtRH3c"
		Me.txtRH3c.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRH3c.Size = New System.Drawing.Size(69, 26)
		Me.txtRH3c.TabIndex = 1
		Me.txtRH3c.Tag = "4,1,70,99.9"
		Me.txtRH3c.Text = "0"
		'
		'picSDUGaiki
		'
		Me.picSDUGaiki.BackColor = System.Drawing.SystemColors.Control
		Me.picSDUGaiki.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picSDUGaiki.Cursor = System.Windows.Forms.Cursors.Default
		Me.picSDUGaiki.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.picSDUGaiki.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picSDUGaiki.Location = New System.Drawing.Point(410, 120)
		Me.picSDUGaiki.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.picSDUGaiki.Name = "picSDUGaiki"
		Me.picSDUGaiki.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picSDUGaiki.Size = New System.Drawing.Size(102, 24)
		Me.picSDUGaiki.TabIndex = 141
		Me.picSDUGaiki.TabStop = False
		Me.picSDUGaiki.Tag = "3"
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(-22, 35)
		Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(355, 25)
		Me.Label10.TabIndex = 114
		Me.Label10.Text = "予冷コイル出口空気の相対湿度＝"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(120, 62)
		Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(331, 20)
		Me.Label13.TabIndex = 112
		Me.Label13.Text = "入力範囲は 70.0 ％ 以上 99.9 ％ 以下"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(419, 35)
		Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(26, 21)
		Me.Label11.TabIndex = 113
		Me.Label11.Text = "％"
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.Color.Transparent
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(415, 5)
		Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(26, 16)
		Me.Label15.TabIndex = 117
		Me.Label15.Text = "℃"
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.Color.Transparent
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(49, 5)
		Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(282, 22)
		Me.Label14.TabIndex = 118
		Me.Label14.Text = "予冷コイル出口空気のＤＢ＝"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtHatsugenC
		'
		Me.txtHatsugenC.AcceptsReturn = True
		Me.txtHatsugenC.BackColor = System.Drawing.SystemColors.Window
		Me.txtHatsugenC.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtHatsugenC.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtHatsugenC.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtHatsugenC.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtHatsugenC.Location = New System.Drawing.Point(338, 151)
		Me.txtHatsugenC.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.txtHatsugenC.MaxLength = 5
		Me.txtHatsugenC.Name = "txtHatsugenC"
		Me.txtHatsugenC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtHatsugenC.Size = New System.Drawing.Size(60, 26)
		Me.txtHatsugenC.TabIndex = 4
		Me.txtHatsugenC.Tag = "3,0,1,100"
		Me.txtHatsugenC.Text = "0"
		Me.txtHatsugenC.Visible = False
		'
		'txtt3c
		'
		Me.txtt3c.AcceptsReturn = True
		Me.txtt3c.BackColor = System.Drawing.SystemColors.Window
		Me.txtt3c.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtt3c.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtt3c.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtt3c.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtt3c.Location = New System.Drawing.Point(336, 0)
		Me.txtt3c.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.txtt3c.MaxLength = 5
		Me.txtt3c.Name = "txtt3c"
		Me.txtt3c.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtt3c.Size = New System.Drawing.Size(69, 26)
		Me.txtt3c.TabIndex = 0
		Me.txtt3c.Tag = "5,1,-99.9,99.9"
		Me.txtt3c.Text = "0.00"
		'
		'Label43
		'
		Me.Label43.BackColor = System.Drawing.Color.Transparent
		Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label43.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label43.Location = New System.Drawing.Point(50, 156)
		Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label43.Name = "Label43"
		Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label43.Size = New System.Drawing.Size(282, 22)
		Me.Label43.TabIndex = 130
		Me.Label43.Text = "冷房時発現率＝"
		Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label43.Visible = False
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(416, 91)
		Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(79, 22)
		Me.Label3.TabIndex = 120
		Me.Label3.Text = "W/人"
		'
		'Label44
		'
		Me.Label44.BackColor = System.Drawing.Color.Transparent
		Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label44.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label44.Location = New System.Drawing.Point(406, 156)
		Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label44.Name = "Label44"
		Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label44.Size = New System.Drawing.Size(102, 22)
		Me.Label44.TabIndex = 129
		Me.Label44.Text = "％"
		Me.Label44.Visible = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(50, 91)
		Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(282, 22)
		Me.Label1.TabIndex = 121
		Me.Label1.Text = "1人当たりの発生潜熱量＝"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtQhlp
		'
		Me.txtQhlp.AcceptsReturn = True
		Me.txtQhlp.BackColor = System.Drawing.SystemColors.Window
		Me.txtQhlp.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtQhlp.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtQhlp.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtQhlp.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtQhlp.Location = New System.Drawing.Point(338, 86)
		Me.txtQhlp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.txtQhlp.MaxLength = 4
		Me.txtQhlp.Name = "txtQhlp"
		Me.txtQhlp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtQhlp.Size = New System.Drawing.Size(69, 26)
		Me.txtQhlp.TabIndex = 2
		Me.txtQhlp.Tag = "3,0,0,999"
		Me.txtQhlp.Text = "0"
		'
		'Label28
		'
		Me.Label28.BackColor = System.Drawing.Color.Transparent
		Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label28.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label28.Location = New System.Drawing.Point(10, 106)
		Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label28.Name = "Label28"
		Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label28.Size = New System.Drawing.Size(102, 25)
		Me.Label28.TabIndex = 123
		Me.Label28.Text = "㎥/(h･人)"
		Me.Label28.Visible = False
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(50, 124)
		Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(282, 22)
		Me.Label9.TabIndex = 124
		Me.Label9.Text = "1人当たりの外気量＝"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtQp
		'
		Me.txtQp.AcceptsReturn = True
		Me.txtQp.BackColor = System.Drawing.SystemColors.Window
		Me.txtQp.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtQp.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtQp.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtQp.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtQp.Location = New System.Drawing.Point(338, 119)
		Me.txtQp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.txtQp.MaxLength = 4
		Me.txtQp.Name = "txtQp"
		Me.txtQp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtQp.Size = New System.Drawing.Size(69, 26)
		Me.txtQp.TabIndex = 3
		Me.txtQp.Tag = "3,0,0,999"
		Me.txtQp.Text = "0"
		'
		'pnlKihonDanbo
		'
		Me.pnlKihonDanbo.Controls.Add(Me.Label33)
		Me.pnlKihonDanbo.Controls.Add(Me.Label36)
		Me.pnlKihonDanbo.Controls.Add(Me.txtRaitW)
		Me.pnlKihonDanbo.Controls.Add(Me.txtt3h)
		Me.pnlKihonDanbo.Controls.Add(Me.Label52)
		Me.pnlKihonDanbo.Controls.Add(Me.Label48)
		Me.pnlKihonDanbo.Controls.Add(Me.txtHatsugenH)
		Me.pnlKihonDanbo.Controls.Add(Me.Label46)
		Me.pnlKihonDanbo.Location = New System.Drawing.Point(98, 164)
		Me.pnlKihonDanbo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.pnlKihonDanbo.Name = "pnlKihonDanbo"
		Me.pnlKihonDanbo.Size = New System.Drawing.Size(435, 88)
		Me.pnlKihonDanbo.TabIndex = 138
		Me.pnlKihonDanbo.Visible = False
		'
		'Label33
		'
		Me.Label33.BackColor = System.Drawing.Color.Transparent
		Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label33.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label33.Location = New System.Drawing.Point(4, 35)
		Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label33.Name = "Label33"
		Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label33.Size = New System.Drawing.Size(282, 22)
		Me.Label33.TabIndex = 127
		Me.Label33.Text = "予熱コイル出口空気のＤＢ＝"
		Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label36
		'
		Me.Label36.BackColor = System.Drawing.Color.Transparent
		Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label36.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label36.Location = New System.Drawing.Point(361, 35)
		Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label36.Name = "Label36"
		Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label36.Size = New System.Drawing.Size(26, 16)
		Me.Label36.TabIndex = 126
		Me.Label36.Text = "℃"
		'
		'txtRaitW
		'
		Me.txtRaitW.AcceptsReturn = True
		Me.txtRaitW.BackColor = System.Drawing.SystemColors.Window
		Me.txtRaitW.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRaitW.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtRaitW.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRaitW.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtRaitW.Location = New System.Drawing.Point(291, 1)
		Me.txtRaitW.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.txtRaitW.MaxLength = 3
		Me.txtRaitW.Name = "txtRaitW"
		Me.txtRaitW.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRaitW.Size = New System.Drawing.Size(60, 26)
		Me.txtRaitW.TabIndex = 5
		Me.txtRaitW.Tag = "3,1,0.1,1"
		Me.txtRaitW.Text = "0.0"
		'
		'txtt3h
		'
		Me.txtt3h.AcceptsReturn = True
		Me.txtt3h.BackColor = System.Drawing.SystemColors.Window
		Me.txtt3h.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtt3h.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtt3h.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtt3h.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtt3h.Location = New System.Drawing.Point(291, 30)
		Me.txtt3h.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.txtt3h.MaxLength = 5
		Me.txtt3h.Name = "txtt3h"
		Me.txtt3h.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtt3h.Size = New System.Drawing.Size(60, 26)
		Me.txtt3h.TabIndex = 6
		Me.txtt3h.Tag = "5,1,-99.9,99.9"
		Me.txtt3h.Text = "0.00"
		'
		'Label52
		'
		Me.Label52.BackColor = System.Drawing.Color.Transparent
		Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label52.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label52.Location = New System.Drawing.Point(4, 5)
		Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label52.Name = "Label52"
		Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label52.Size = New System.Drawing.Size(282, 22)
		Me.Label52.TabIndex = 136
		Me.Label52.Text = "風量比＝"
		Me.Label52.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label48
		'
		Me.Label48.BackColor = System.Drawing.Color.Transparent
		Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label48.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label48.Location = New System.Drawing.Point(360, 64)
		Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label48.Name = "Label48"
		Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label48.Size = New System.Drawing.Size(102, 22)
		Me.Label48.TabIndex = 132
		Me.Label48.Text = "％"
		'
		'txtHatsugenH
		'
		Me.txtHatsugenH.AcceptsReturn = True
		Me.txtHatsugenH.BackColor = System.Drawing.SystemColors.Window
		Me.txtHatsugenH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtHatsugenH.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtHatsugenH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtHatsugenH.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtHatsugenH.Location = New System.Drawing.Point(291, 58)
		Me.txtHatsugenH.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.txtHatsugenH.MaxLength = 5
		Me.txtHatsugenH.Name = "txtHatsugenH"
		Me.txtHatsugenH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtHatsugenH.Size = New System.Drawing.Size(60, 26)
		Me.txtHatsugenH.TabIndex = 7
		Me.txtHatsugenH.Tag = "3,0,1,100"
		Me.txtHatsugenH.Text = "0"
		'
		'Label46
		'
		Me.Label46.BackColor = System.Drawing.Color.Transparent
		Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label46.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label46.Location = New System.Drawing.Point(21, 64)
		Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label46.Name = "Label46"
		Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label46.Size = New System.Drawing.Size(265, 22)
		Me.Label46.TabIndex = 133
		Me.Label46.Text = "暖房時発現率＝"
		Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'pnlKashitsu
		'
		Me.pnlKashitsu.Controls.Add(Me.txtKashiKou)
		Me.pnlKashitsu.Controls.Add(Me._lblMess_5)
		Me.pnlKashitsu.Controls.Add(Me._lblBasic_8)
		Me.pnlKashitsu.Controls.Add(Me.lblBasicKashitsuBak)
		Me.pnlKashitsu.Controls.Add(Me._lblMess_2)
		Me.pnlKashitsu.Controls.Add(Me._lblBasic_10)
		Me.pnlKashitsu.Controls.Add(Me.cboBasicKashitsu)
		Me.pnlKashitsu.Location = New System.Drawing.Point(4, 274)
		Me.pnlKashitsu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.pnlKashitsu.Name = "pnlKashitsu"
		Me.pnlKashitsu.Size = New System.Drawing.Size(704, 62)
		Me.pnlKashitsu.TabIndex = 1
		'
		'txtKashiKou
		'
		Me.txtKashiKou.AcceptsReturn = True
		Me.txtKashiKou.BackColor = System.Drawing.SystemColors.Window
		Me.txtKashiKou.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKashiKou.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtKashiKou.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKashiKou.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtKashiKou.Location = New System.Drawing.Point(146, 34)
		Me.txtKashiKou.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.txtKashiKou.MaxLength = 4
		Me.txtKashiKou.Name = "txtKashiKou"
		Me.txtKashiKou.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKashiKou.Size = New System.Drawing.Size(60, 26)
		Me.txtKashiKou.TabIndex = 5
		Me.txtKashiKou.Tag = "4,2,0.01,1"
		Me.txtKashiKou.Text = "0.00"
		'
		'_lblMess_5
		'
		Me._lblMess_5.BackColor = System.Drawing.Color.Transparent
		Me._lblMess_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMess_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._lblMess_5.Location = New System.Drawing.Point(320, 40)
		Me._lblMess_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me._lblMess_5.Name = "_lblMess_5"
		Me._lblMess_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMess_5.Size = New System.Drawing.Size(386, 21)
		Me._lblMess_5.TabIndex = 122
		Me._lblMess_5.Text = "蒸発気化式=0.4, 蒸気噴霧式=1.0"
		'
		'_lblBasic_8
		'
		Me._lblBasic_8.BackColor = System.Drawing.Color.Transparent
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
		InitializeComponentPart6()
		InitializeComponentPart7()
	End Sub
#End Region

End Class
