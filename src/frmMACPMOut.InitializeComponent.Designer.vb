Partial Class frmMACPMOut
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナ生成コード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMACPMOut))
        Dim Color82633530309617968750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530309617968750", "DataAreaDefault")
        Dim Text347633530309617968750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text347633530309617968750", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Text590633530309618125000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text590633530309618125000")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Text645633530309618125000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text645633530309618125000")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance23 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim LineBorder24 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder25 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder26 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder27 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder28 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder29 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder30 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder31 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.tabMACPM = New System.Windows.Forms.TabControl()
        Me._tabMACPM_TabPage0 = New System.Windows.Forms.TabPage()
        Me._pnlMACP_0 = New System.Windows.Forms.Panel()
        Me._picBasic_0 = New System.Windows.Forms.Panel()
        Me._txtPlanK_1 = New System.Windows.Forms.TextBox()
        Me._txtPlanK_0 = New System.Windows.Forms.TextBox()
        Me._lblPlanHc_1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me._lblBasic_1 = New System.Windows.Forms.Label()
        Me._lblPlanHc_0 = New System.Windows.Forms.Label()
        Me._lblBasic_4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me._picBasic_1 = New System.Windows.Forms.Panel()
        Me._txtPlanK_3 = New System.Windows.Forms.TextBox()
        Me._txtPlanK_2 = New System.Windows.Forms.TextBox()
        Me._lblPlanHh_1 = New System.Windows.Forms.Label()
        Me._lblBasic_10 = New System.Windows.Forms.Label()
        Me._lblBasic_9 = New System.Windows.Forms.Label()
        Me._lblBasic_5 = New System.Windows.Forms.Label()
        Me._lblPlanHh_0 = New System.Windows.Forms.Label()
        Me._lblBasic_8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Picture2 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CboJikyu = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me._imnGAS_N_1 = New System.Windows.Forms.TextBox()
        Me._imnGAS_N_0 = New System.Windows.Forms.TextBox()
        Me.imnVeOkW = New System.Windows.Forms.TextBox()
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
        Me.cboGAS = New System.Windows.Forms.ComboBox()
        Me._lblPlan_5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me._lblBasic_13 = New System.Windows.Forms.Label()
        Me._lblBasic_16 = New System.Windows.Forms.Label()
        Me._lblBasic_17 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me._lblKataban_0 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtDaisuu = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me._tabMACPM_TabPage1 = New System.Windows.Forms.TabPage()
        Me._pnlMACP_1 = New System.Windows.Forms.Panel()
        Me.Picture3 = New System.Windows.Forms.Panel()
        Me.txtKouteisa = New System.Windows.Forms.TextBox()
        Me.txtHaikan = New System.Windows.Forms.TextBox()
        Me._lblCalc_0 = New System.Windows.Forms.Label()
        Me._lblCalc_1 = New System.Windows.Forms.Label()
        Me._lblCalc_3 = New System.Windows.Forms.Label()
        Me._lblCalc_2 = New System.Windows.Forms.Label()
        Me._lblCalc_4 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me._Image1_2 = New System.Windows.Forms.PictureBox()
        Me._Image1_0 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Picture4 = New System.Windows.Forms.Panel()
        Me._lblCalc_5 = New System.Windows.Forms.Label()
        Me.lblComp = New System.Windows.Forms.Label()
        Me.Picture5 = New System.Windows.Forms.Panel()
        Me._lblCalc_10 = New System.Windows.Forms.Label()
        Me._lblKataban_1 = New System.Windows.Forms.Label()
        Me.Picture15 = New System.Windows.Forms.Panel()
        Me.cboOAHour = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me._lblCalc_7 = New System.Windows.Forms.Label()
        Me._lblCalc_6 = New System.Windows.Forms.Label()
        Me._lblCalc_9 = New System.Windows.Forms.Label()
        Me._lblCalc_11 = New System.Windows.Forms.Label()
        Me._lblCalc_19 = New System.Windows.Forms.Label()
        Me._lblCalc_20 = New System.Windows.Forms.Label()
        Me._lblCalcOndo_2 = New System.Windows.Forms.Label()
        Me._lblCalcOndo_3 = New System.Windows.Forms.Label()
        Me._lblCalc_17 = New System.Windows.Forms.Label()
        Me._lblCalc_18 = New System.Windows.Forms.Label()
        Me._lblCalcOndo_0 = New System.Windows.Forms.Label()
        Me._lblCalcOndo_1 = New System.Windows.Forms.Label()
        Me._tabMACPM_TabPage2 = New System.Windows.Forms.TabPage()
        Me._pnlMACP_2 = New System.Windows.Forms.Panel()
        Me.ChkBefore = New System.Windows.Forms.CheckBox()
        Me.Picture7 = New System.Windows.Forms.Panel()
        Me._lblDecide_0 = New System.Windows.Forms.Label()
        Me._lblDecide_2 = New System.Windows.Forms.Label()
        Me._lblRev_1 = New System.Windows.Forms.Label()
        Me._lblHco1_1 = New System.Windows.Forms.Label()
        Me._lblHho1_1 = New System.Windows.Forms.Label()
        Me._lblDecide_1 = New System.Windows.Forms.Label()
        Me._lblDecide_3 = New System.Windows.Forms.Label()
        Me._lblRev_23 = New System.Windows.Forms.Label()
        Me._lblRev_24 = New System.Windows.Forms.Label()
        Me._lblHco1_0 = New System.Windows.Forms.Label()
        Me._lblHho1_0 = New System.Windows.Forms.Label()
        Me._lblSentei_15 = New System.Windows.Forms.Label()
        Me._lblSentei_16 = New System.Windows.Forms.Label()
        Me._Line1_34 = New System.Windows.Forms.Label()
        Me._Line1_35 = New System.Windows.Forms.Label()
        Me._Line1_36 = New System.Windows.Forms.Label()
        Me._Line1_37 = New System.Windows.Forms.Label()
        Me._Line1_33 = New System.Windows.Forms.Label()
        Me._lblRevh_0 = New System.Windows.Forms.Label()
        Me._lblRev_3 = New System.Windows.Forms.Label()
        Me._lblRevh_1 = New System.Windows.Forms.Label()
        Me._lblRevc_0 = New System.Windows.Forms.Label()
        Me._lblRev_2 = New System.Windows.Forms.Label()
        Me._lblRevc_1 = New System.Windows.Forms.Label()
        Me._lblRev_0 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me._Line1_32 = New System.Windows.Forms.Label()
        Me.Picture8 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me._lblKataban_2 = New System.Windows.Forms.Label()
        Me.Picture9 = New System.Windows.Forms.Panel()
        Me._lblRev_9 = New System.Windows.Forms.Label()
        Me._lblRev_11 = New System.Windows.Forms.Label()
        Me._lblRev_10 = New System.Windows.Forms.Label()
        Me._lblrH_0 = New System.Windows.Forms.Label()
        Me._lblrH_1 = New System.Windows.Forms.Label()
        Me._lblRev_12 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Picture10 = New System.Windows.Forms.Panel()
        Me._lblRev_13 = New System.Windows.Forms.Label()
        Me._lblRev_14 = New System.Windows.Forms.Label()
        Me._lblRev_18 = New System.Windows.Forms.Label()
        Me._lblHhi4_0 = New System.Windows.Forms.Label()
        Me._lblHci4_0 = New System.Windows.Forms.Label()
        Me._lblRev_17 = New System.Windows.Forms.Label()
        Me._lblRev_16 = New System.Windows.Forms.Label()
        Me._lblRev_15 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Picture11 = New System.Windows.Forms.Panel()
        Me._lblDecide_6 = New System.Windows.Forms.Label()
        Me._lblDecide_4 = New System.Windows.Forms.Label()
        Me._lblRev_19 = New System.Windows.Forms.Label()
        Me._lblRev_20 = New System.Windows.Forms.Label()
        Me._lblDecide_7 = New System.Windows.Forms.Label()
        Me._lblDecide_5 = New System.Windows.Forms.Label()
        Me._lblHhi4_1 = New System.Windows.Forms.Label()
        Me._lblHci4_1 = New System.Windows.Forms.Label()
        Me._lblRev_22 = New System.Windows.Forms.Label()
        Me._lblRev_21 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me._tabMACPM_TabPage3 = New System.Windows.Forms.TabPage()
        Me.Picture18 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me._lblKataban_3 = New System.Windows.Forms.Label()
        Me.Picture19 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me._lblrH_2 = New System.Windows.Forms.Label()
        Me._lblrH_3 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me._pnlMACP_3 = New System.Windows.Forms.Panel()
        Me.Picture21 = New System.Windows.Forms.Panel()
        Me._lblDecide_16 = New System.Windows.Forms.Label()
        Me._lblDecide_14 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me._lblDecide_17 = New System.Windows.Forms.Label()
        Me._lblDecide_15 = New System.Windows.Forms.Label()
        Me._lblHhi4_3 = New System.Windows.Forms.Label()
        Me._lblHci4_3 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Picture20 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me._lblHhi4_2 = New System.Windows.Forms.Label()
        Me._lblHci4_2 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.spdACPMInside = New FarPoint.Win.Spread.FpSpread()
        Me.spdACPMInside_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.stbHeading = New System.Windows.Forms.StatusStrip()
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblErrMessage = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me._lblChuui_0 = New System.Windows.Forms.Label()
        Me._lblChuui_1 = New System.Windows.Forms.Label()
        Me.tabMACPM.SuspendLayout()
        Me._tabMACPM_TabPage0.SuspendLayout()
        Me._pnlMACP_0.SuspendLayout()
        Me._picBasic_0.SuspendLayout()
        Me._picBasic_1.SuspendLayout()
        Me.Picture2.SuspendLayout()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me._tabMACPM_TabPage1.SuspendLayout()
        Me._pnlMACP_1.SuspendLayout()
        Me.Picture3.SuspendLayout()
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture4.SuspendLayout()
        Me.Picture5.SuspendLayout()
        Me.Picture15.SuspendLayout()
        Me._tabMACPM_TabPage2.SuspendLayout()
        Me._pnlMACP_2.SuspendLayout()
        Me.Picture7.SuspendLayout()
        Me.Picture8.SuspendLayout()
        Me.Picture9.SuspendLayout()
        Me.Picture10.SuspendLayout()
        Me.Picture11.SuspendLayout()
        Me._tabMACPM_TabPage3.SuspendLayout()
        Me.Picture18.SuspendLayout()
        Me.Picture19.SuspendLayout()
        Me._pnlMACP_3.SuspendLayout()
        Me.Picture21.SuspendLayout()
        Me.Picture20.SuspendLayout()
        CType(Me.spdACPMInside, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdACPMInside_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stbHeading.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(507, 336)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 13
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(427, 336)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 12
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'tabMACPM
        '
        Me.tabMACPM.Controls.Add(Me._tabMACPM_TabPage0)
        Me.tabMACPM.Controls.Add(Me._tabMACPM_TabPage1)
        Me.tabMACPM.Controls.Add(Me._tabMACPM_TabPage2)
        Me.tabMACPM.Controls.Add(Me._tabMACPM_TabPage3)
        Me.tabMACPM.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabMACPM.ItemSize = New System.Drawing.Size(42, 24)
        Me.tabMACPM.Location = New System.Drawing.Point(7, 26)
        Me.tabMACPM.Name = "tabMACPM"
        Me.tabMACPM.SelectedIndex = 0
        Me.tabMACPM.Size = New System.Drawing.Size(573, 308)
        Me.tabMACPM.TabIndex = 0
        '
        '_tabMACPM_TabPage0
        '
        Me._tabMACPM_TabPage0.Controls.Add(Me._pnlMACP_0)
        Me._tabMACPM_TabPage0.Location = New System.Drawing.Point(4, 28)
        Me._tabMACPM_TabPage0.Name = "_tabMACPM_TabPage0"
        Me._tabMACPM_TabPage0.Size = New System.Drawing.Size(565, 276)
        Me._tabMACPM_TabPage0.TabIndex = 0
        Me._tabMACPM_TabPage0.Text = "基本条件"
        '
        '_pnlMACP_0
        '
        Me._pnlMACP_0.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACP_0.Controls.Add(Me._picBasic_0)
        Me._pnlMACP_0.Controls.Add(Me._picBasic_1)
        Me._pnlMACP_0.Controls.Add(Me.Picture2)
        Me._pnlMACP_0.Controls.Add(Me.Picture1)
        Me._pnlMACP_0.Controls.Add(Me.Panel2)
        Me._pnlMACP_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACP_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACP_0.Location = New System.Drawing.Point(0, 4)
        Me._pnlMACP_0.Name = "_pnlMACP_0"
        Me._pnlMACP_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACP_0.Size = New System.Drawing.Size(565, 276)
        Me._pnlMACP_0.TabIndex = 18
        '
        '_picBasic_0
        '
        Me._picBasic_0.BackColor = System.Drawing.SystemColors.Control
        Me._picBasic_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._picBasic_0.Controls.Add(Me._txtPlanK_1)
        Me._picBasic_0.Controls.Add(Me._txtPlanK_0)
        Me._picBasic_0.Controls.Add(Me._lblPlanHc_1)
        Me._picBasic_0.Controls.Add(Me.Label5)
        Me._picBasic_0.Controls.Add(Me.Label4)
        Me._picBasic_0.Controls.Add(Me._lblBasic_1)
        Me._picBasic_0.Controls.Add(Me._lblPlanHc_0)
        Me._picBasic_0.Controls.Add(Me._lblBasic_4)
        Me._picBasic_0.Controls.Add(Me.Label14)
        Me._picBasic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picBasic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picBasic_0.Location = New System.Drawing.Point(32, -1)
        Me._picBasic_0.Name = "_picBasic_0"
        Me._picBasic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picBasic_0.Size = New System.Drawing.Size(282, 125)
        Me._picBasic_0.TabIndex = 19
        '
        '_txtPlanK_1
        '
        Me._txtPlanK_1.AcceptsReturn = True
        Me._txtPlanK_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtPlanK_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPlanK_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtPlanK_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPlanK_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtPlanK_1.Location = New System.Drawing.Point(192, 81)
        Me._txtPlanK_1.MaxLength = 4
        Me._txtPlanK_1.Name = "_txtPlanK_1"
        Me._txtPlanK_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPlanK_1.Size = New System.Drawing.Size(41, 22)
        Me._txtPlanK_1.TabIndex = 2
        Me._txtPlanK_1.Tag = "4,2,1,1.1"
        Me._txtPlanK_1.Text = "1.00"
        '
        '_txtPlanK_0
        '
        Me._txtPlanK_0.AcceptsReturn = True
        Me._txtPlanK_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtPlanK_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPlanK_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtPlanK_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPlanK_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtPlanK_0.Location = New System.Drawing.Point(192, 61)
        Me._txtPlanK_0.MaxLength = 4
        Me._txtPlanK_0.Name = "_txtPlanK_0"
        Me._txtPlanK_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPlanK_0.Size = New System.Drawing.Size(41, 22)
        Me._txtPlanK_0.TabIndex = 1
        Me._txtPlanK_0.Tag = "4,2,1,1.1"
        Me._txtPlanK_0.Text = "1.00"
        '
        '_lblPlanHc_1
        '
        Me._lblPlanHc_1.BackColor = System.Drawing.Color.Transparent
        Me._lblPlanHc_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlanHc_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlanHc_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlanHc_1.Location = New System.Drawing.Point(20, 49)
        Me._lblPlanHc_1.Name = "_lblPlanHc_1"
        Me._lblPlanHc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlanHc_1.Size = New System.Drawing.Size(141, 16)
        Me._lblPlanHc_1.TabIndex = 49
        Me._lblPlanHc_1.Text = "　   ≒ ...."
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(28, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(193, 17)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "　ｑco：冷房全熱負荷  [kW]"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(28, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(162, 17)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "　Ｋ5：能力補償係数 ＝"
        '
        '_lblBasic_1
        '
        Me._lblBasic_1.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_1.Location = New System.Drawing.Point(20, 20)
        Me._lblBasic_1.Name = "_lblBasic_1"
        Me._lblBasic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_1.Size = New System.Drawing.Size(181, 16)
        Me._lblBasic_1.TabIndex = 46
        Me._lblBasic_1.Text = " Ｈco＝Ｋ4・Ｋ5・ｑco"
        '
        '_lblPlanHc_0
        '
        Me._lblPlanHc_0.BackColor = System.Drawing.Color.Transparent
        Me._lblPlanHc_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlanHc_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlanHc_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlanHc_0.Location = New System.Drawing.Point(20, 35)
        Me._lblPlanHc_0.Name = "_lblPlanHc_0"
        Me._lblPlanHc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlanHc_0.Size = New System.Drawing.Size(197, 16)
        Me._lblPlanHc_0.TabIndex = 45
        Me._lblPlanHc_0.Text = "　   ＝....×....× ...."
        '
        '_lblBasic_4
        '
        Me._lblBasic_4.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_4.Location = New System.Drawing.Point(28, 66)
        Me._lblBasic_4.Name = "_lblBasic_4"
        Me._lblBasic_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_4.Size = New System.Drawing.Size(162, 17)
        Me._lblBasic_4.TabIndex = 44
        Me._lblBasic_4.Text = "　Ｋ4：経年係数 ＝"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(8, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(181, 21)
        Me.Label14.TabIndex = 43
        Me.Label14.Text = "冷房能力　Ｈco　　[kW]"
        '
        '_picBasic_1
        '
        Me._picBasic_1.BackColor = System.Drawing.SystemColors.Control
        Me._picBasic_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._picBasic_1.Controls.Add(Me._txtPlanK_3)
        Me._picBasic_1.Controls.Add(Me._txtPlanK_2)
        Me._picBasic_1.Controls.Add(Me._lblPlanHh_1)
        Me._picBasic_1.Controls.Add(Me._lblBasic_10)
        Me._picBasic_1.Controls.Add(Me._lblBasic_9)
        Me._picBasic_1.Controls.Add(Me._lblBasic_5)
        Me._picBasic_1.Controls.Add(Me._lblPlanHh_0)
        Me._picBasic_1.Controls.Add(Me._lblBasic_8)
        Me._picBasic_1.Controls.Add(Me.Label1)
        Me._picBasic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picBasic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picBasic_1.Location = New System.Drawing.Point(317, -1)
        Me._picBasic_1.Name = "_picBasic_1"
        Me._picBasic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picBasic_1.Size = New System.Drawing.Size(245, 125)
        Me._picBasic_1.TabIndex = 42
        '
        '_txtPlanK_3
        '
        Me._txtPlanK_3.AcceptsReturn = True
        Me._txtPlanK_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtPlanK_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPlanK_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtPlanK_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPlanK_3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtPlanK_3.Location = New System.Drawing.Point(188, 80)
        Me._txtPlanK_3.MaxLength = 4
        Me._txtPlanK_3.Name = "_txtPlanK_3"
        Me._txtPlanK_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPlanK_3.Size = New System.Drawing.Size(41, 22)
        Me._txtPlanK_3.TabIndex = 8
        Me._txtPlanK_3.Tag = "4,2,1,1.1"
        Me._txtPlanK_3.Text = "1.00"
        '
        '_txtPlanK_2
        '
        Me._txtPlanK_2.AcceptsReturn = True
        Me._txtPlanK_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtPlanK_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPlanK_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtPlanK_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPlanK_2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtPlanK_2.Location = New System.Drawing.Point(188, 60)
        Me._txtPlanK_2.MaxLength = 4
        Me._txtPlanK_2.Name = "_txtPlanK_2"
        Me._txtPlanK_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPlanK_2.Size = New System.Drawing.Size(41, 22)
        Me._txtPlanK_2.TabIndex = 7
        Me._txtPlanK_2.Tag = "4,2,1,1.1"
        Me._txtPlanK_2.Text = "1.00"
        '
        '_lblPlanHh_1
        '
        Me._lblPlanHh_1.BackColor = System.Drawing.Color.Transparent
        Me._lblPlanHh_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlanHh_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlanHh_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlanHh_1.Location = New System.Drawing.Point(20, 50)
        Me._lblPlanHh_1.Name = "_lblPlanHh_1"
        Me._lblPlanHh_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlanHh_1.Size = New System.Drawing.Size(137, 16)
        Me._lblPlanHh_1.TabIndex = 41
        Me._lblPlanHh_1.Text = "　   ≒ ...."
        '
        '_lblBasic_10
        '
        Me._lblBasic_10.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_10.Location = New System.Drawing.Point(27, 102)
        Me._lblBasic_10.Name = "_lblBasic_10"
        Me._lblBasic_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_10.Size = New System.Drawing.Size(193, 17)
        Me._lblBasic_10.TabIndex = 40
        Me._lblBasic_10.Text = "　ｑho：暖房全熱負荷 [kW]"
        '
        '_lblBasic_9
        '
        Me._lblBasic_9.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_9.Location = New System.Drawing.Point(28, 83)
        Me._lblBasic_9.Name = "_lblBasic_9"
        Me._lblBasic_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_9.Size = New System.Drawing.Size(160, 17)
        Me._lblBasic_9.TabIndex = 39
        Me._lblBasic_9.Text = "　Ｋ5：能力補償係数 ＝"
        '
        '_lblBasic_5
        '
        Me._lblBasic_5.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_5.Location = New System.Drawing.Point(20, 20)
        Me._lblBasic_5.Name = "_lblBasic_5"
        Me._lblBasic_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_5.Size = New System.Drawing.Size(181, 16)
        Me._lblBasic_5.TabIndex = 38
        Me._lblBasic_5.Text = " Ｈho＝Ｋ4・Ｋ5・ｑho"
        '
        '_lblPlanHh_0
        '
        Me._lblPlanHh_0.BackColor = System.Drawing.Color.Transparent
        Me._lblPlanHh_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlanHh_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlanHh_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlanHh_0.Location = New System.Drawing.Point(20, 35)
        Me._lblPlanHh_0.Name = "_lblPlanHh_0"
        Me._lblPlanHh_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlanHh_0.Size = New System.Drawing.Size(197, 16)
        Me._lblPlanHh_0.TabIndex = 37
        Me._lblPlanHh_0.Text = "　   ＝....×....× ...."
        '
        '_lblBasic_8
        '
        Me._lblBasic_8.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_8.Location = New System.Drawing.Point(28, 66)
        Me._lblBasic_8.Name = "_lblBasic_8"
        Me._lblBasic_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_8.Size = New System.Drawing.Size(157, 17)
        Me._lblBasic_8.TabIndex = 36
        Me._lblBasic_8.Text = "　Ｋ4：経年係数 ＝"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(182, 21)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "暖房能力　Ｈho　　[kW]"
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Controls.Add(Me.Label19)
        Me.Picture2.Controls.Add(Me.CboJikyu)
        Me.Picture2.Controls.Add(Me.Label27)
        Me.Picture2.Controls.Add(Me._imnGAS_N_1)
        Me.Picture2.Controls.Add(Me._imnGAS_N_0)
        Me.Picture2.Controls.Add(Me.imnVeOkW)
        Me.Picture2.Controls.Add(Me._picUNIT_0)
        Me.Picture2.Controls.Add(Me.cboGAS)
        Me.Picture2.Controls.Add(Me._lblPlan_5)
        Me.Picture2.Controls.Add(Me.Label13)
        Me.Picture2.Controls.Add(Me.Label12)
        Me.Picture2.Controls.Add(Me._lblBasic_13)
        Me.Picture2.Controls.Add(Me._lblBasic_16)
        Me.Picture2.Controls.Add(Me._lblBasic_17)
        Me.Picture2.Controls.Add(Me.Label11)
        Me.Picture2.Controls.Add(Me.Label22)
        Me.Picture2.Controls.Add(Me.Label15)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(32, 123)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(282, 131)
        Me.Picture2.TabIndex = 34
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(20, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(3, 140)
        Me.Label19.TabIndex = 30
        '
        'CboJikyu
        '
        Me.CboJikyu.BackColor = System.Drawing.SystemColors.Window
        Me.CboJikyu.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboJikyu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboJikyu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CboJikyu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboJikyu.Items.AddRange(New Object() {"無し", "有り"})
        Me.CboJikyu.Location = New System.Drawing.Point(147, 102)
        Me.CboJikyu.Name = "CboJikyu"
        Me.CboJikyu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboJikyu.Size = New System.Drawing.Size(130, 23)
        Me.CboJikyu.TabIndex = 31
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(20, 107)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(129, 21)
        Me.Label27.TabIndex = 32
        Me.Label27.Text = "消費電力自給装置"
        '
        '_imnGAS_N_1
        '
        Me._imnGAS_N_1.AcceptsReturn = True
        Me._imnGAS_N_1.BackColor = System.Drawing.SystemColors.Window
        Me._imnGAS_N_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imnGAS_N_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._imnGAS_N_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._imnGAS_N_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._imnGAS_N_1.Location = New System.Drawing.Point(176, 50)
        Me._imnGAS_N_1.MaxLength = 5
        Me._imnGAS_N_1.Name = "_imnGAS_N_1"
        Me._imnGAS_N_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._imnGAS_N_1.Size = New System.Drawing.Size(53, 22)
        Me._imnGAS_N_1.TabIndex = 5
        Me._imnGAS_N_1.Tag = "5,2,0,99.99"
        Me._imnGAS_N_1.Text = "0.01"
        '
        '_imnGAS_N_0
        '
        Me._imnGAS_N_0.AcceptsReturn = True
        Me._imnGAS_N_0.BackColor = System.Drawing.SystemColors.Window
        Me._imnGAS_N_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imnGAS_N_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._imnGAS_N_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._imnGAS_N_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._imnGAS_N_0.Location = New System.Drawing.Point(176, 28)
        Me._imnGAS_N_0.MaxLength = 5
        Me._imnGAS_N_0.Name = "_imnGAS_N_0"
        Me._imnGAS_N_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._imnGAS_N_0.Size = New System.Drawing.Size(53, 22)
        Me._imnGAS_N_0.TabIndex = 4
        Me._imnGAS_N_0.Tag = "5,2,0,99.99"
        Me._imnGAS_N_0.Text = "0.01"
        '
        'imnVeOkW
        '
        Me.imnVeOkW.AcceptsReturn = True
        Me.imnVeOkW.BackColor = System.Drawing.SystemColors.Window
        Me.imnVeOkW.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imnVeOkW.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.imnVeOkW.ForeColor = System.Drawing.SystemColors.WindowText
        Me.imnVeOkW.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.imnVeOkW.Location = New System.Drawing.Point(176, 2)
        Me.imnVeOkW.MaxLength = 5
        Me.imnVeOkW.Name = "imnVeOkW"
        Me.imnVeOkW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.imnVeOkW.Size = New System.Drawing.Size(53, 22)
        Me.imnVeOkW.TabIndex = 3
        Me.imnVeOkW.Tag = "5,2,0,99.99"
        Me.imnVeOkW.Text = "0.01"
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Enabled = False
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(40, 49)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(61, 18)
        Me._picUNIT_0.TabIndex = 20
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "2"
        '
        'cboGAS
        '
        Me.cboGAS.BackColor = System.Drawing.SystemColors.Window
        Me.cboGAS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboGAS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGAS.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboGAS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboGAS.Location = New System.Drawing.Point(147, 75)
        Me.cboGAS.Name = "cboGAS"
        Me.cboGAS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboGAS.Size = New System.Drawing.Size(130, 23)
        Me.cboGAS.TabIndex = 6
        '
        '_lblPlan_5
        '
        Me._lblPlan_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblPlan_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_5.Location = New System.Drawing.Point(2, 16)
        Me._lblPlan_5.Name = "_lblPlan_5"
        Me._lblPlan_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_5.Size = New System.Drawing.Size(17, 81)
        Me._lblPlan_5.TabIndex = 29
        Me._lblPlan_5.Text = "電動機　等"
        Me._lblPlan_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(32, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(107, 21)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "機器入力  [kW]"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(20, 77)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(77, 21)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "ガス種別"
        '
        '_lblBasic_13
        '
        Me._lblBasic_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblBasic_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_13.Location = New System.Drawing.Point(32, 32)
        Me._lblBasic_13.Name = "_lblBasic_13"
        Me._lblBasic_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_13.Size = New System.Drawing.Size(81, 17)
        Me._lblBasic_13.TabIndex = 26
        Me._lblBasic_13.Text = "ガス消費量"
        '
        '_lblBasic_16
        '
        Me._lblBasic_16.BackColor = System.Drawing.SystemColors.Control
        Me._lblBasic_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_16.Location = New System.Drawing.Point(125, 33)
        Me._lblBasic_16.Name = "_lblBasic_16"
        Me._lblBasic_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_16.Size = New System.Drawing.Size(47, 17)
        Me._lblBasic_16.TabIndex = 25
        Me._lblBasic_16.Text = "冷房"
        Me._lblBasic_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBasic_17
        '
        Me._lblBasic_17.BackColor = System.Drawing.SystemColors.Control
        Me._lblBasic_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_17.Location = New System.Drawing.Point(125, 52)
        Me._lblBasic_17.Name = "_lblBasic_17"
        Me._lblBasic_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_17.Size = New System.Drawing.Size(47, 17)
        Me._lblBasic_17.TabIndex = 24
        Me._lblBasic_17.Text = "暖房"
        Me._lblBasic_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(120, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(3, 46)
        Me.Label11.TabIndex = 23
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(20, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(255, 3)
        Me.Label22.TabIndex = 22
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(20, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(255, 3)
        Me.Label15.TabIndex = 21
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me.Label10)
        Me.Picture1.Controls.Add(Me._lblKataban_0)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(317, 124)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(245, 27)
        Me.Picture1.TabIndex = 31
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(12, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(45, 21)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "形番"
        '
        '_lblKataban_0
        '
        Me._lblKataban_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblKataban_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKataban_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKataban_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKataban_0.Location = New System.Drawing.Point(91, 4)
        Me._lblKataban_0.Name = "_lblKataban_0"
        Me._lblKataban_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKataban_0.Size = New System.Drawing.Size(75, 17)
        Me._lblKataban_0.TabIndex = 32
        Me._lblKataban_0.Text = "Acp-..."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.txtDaisuu)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Location = New System.Drawing.Point(317, 151)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel2.Size = New System.Drawing.Size(245, 27)
        Me.Panel2.TabIndex = 43
        '
        'txtDaisuu
        '
        Me.txtDaisuu.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaisuu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaisuu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDaisuu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaisuu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDaisuu.Location = New System.Drawing.Point(94, 1)
        Me.txtDaisuu.MaxLength = 1
        Me.txtDaisuu.Name = "txtDaisuu"
        Me.txtDaisuu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaisuu.Size = New System.Drawing.Size(53, 22)
        Me.txtDaisuu.TabIndex = 34
        Me.txtDaisuu.Tag = "1,0,1,9"
        Me.txtDaisuu.Text = "1"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(12, 4)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(47, 21)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "台数"
        '
        '_tabMACPM_TabPage1
        '
        Me._tabMACPM_TabPage1.Controls.Add(Me._pnlMACP_1)
        Me._tabMACPM_TabPage1.Location = New System.Drawing.Point(4, 28)
        Me._tabMACPM_TabPage1.Name = "_tabMACPM_TabPage1"
        Me._tabMACPM_TabPage1.Size = New System.Drawing.Size(565, 276)
        Me._tabMACPM_TabPage1.TabIndex = 1
        Me._tabMACPM_TabPage1.Text = "計算値・外気条件"
        '
        '_pnlMACP_1
        '
        Me._pnlMACP_1.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACP_1.Controls.Add(Me.Picture3)
        Me._pnlMACP_1.Controls.Add(Me.Picture4)
        Me._pnlMACP_1.Controls.Add(Me.Picture5)
        Me._pnlMACP_1.Controls.Add(Me.Picture15)
        Me._pnlMACP_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACP_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACP_1.Location = New System.Drawing.Point(4, 6)
        Me._pnlMACP_1.Name = "_pnlMACP_1"
        Me._pnlMACP_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACP_1.Size = New System.Drawing.Size(565, 259)
        Me._pnlMACP_1.TabIndex = 50
        '
        'Picture3
        '
        Me.Picture3.BackColor = System.Drawing.SystemColors.Control
        Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture3.Controls.Add(Me.txtKouteisa)
        Me.Picture3.Controls.Add(Me.txtHaikan)
        Me.Picture3.Controls.Add(Me._lblCalc_0)
        Me.Picture3.Controls.Add(Me._lblCalc_1)
        Me.Picture3.Controls.Add(Me._lblCalc_3)
        Me.Picture3.Controls.Add(Me._lblCalc_2)
        Me.Picture3.Controls.Add(Me._lblCalc_4)
        Me.Picture3.Controls.Add(Me.Label86)
        Me.Picture3.Controls.Add(Me.Label88)
        Me.Picture3.Controls.Add(Me._Image1_2)
        Me.Picture3.Controls.Add(Me._Image1_0)
        Me.Picture3.Controls.Add(Me.Label16)
        Me.Picture3.Controls.Add(Me.Label3)
        Me.Picture3.Controls.Add(Me.Label2)
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture3.Location = New System.Drawing.Point(24, 16)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture3.Size = New System.Drawing.Size(285, 185)
        Me.Picture3.TabIndex = 57
        '
        'txtKouteisa
        '
        Me.txtKouteisa.AcceptsReturn = True
        Me.txtKouteisa.BackColor = System.Drawing.SystemColors.Window
        Me.txtKouteisa.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKouteisa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKouteisa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKouteisa.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKouteisa.Location = New System.Drawing.Point(228, 8)
        Me.txtKouteisa.MaxLength = 5
        Me.txtKouteisa.Name = "txtKouteisa"
        Me.txtKouteisa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKouteisa.Size = New System.Drawing.Size(50, 22)
        Me.txtKouteisa.TabIndex = 9
        Me.txtKouteisa.Tag = "5,1,-35,50"
        Me.txtKouteisa.Text = "0.0"
        '
        'txtHaikan
        '
        Me.txtHaikan.AcceptsReturn = True
        Me.txtHaikan.BackColor = System.Drawing.SystemColors.Window
        Me.txtHaikan.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHaikan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHaikan.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHaikan.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHaikan.Location = New System.Drawing.Point(228, 40)
        Me.txtHaikan.MaxLength = 5
        Me.txtHaikan.Name = "txtHaikan"
        Me.txtHaikan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHaikan.Size = New System.Drawing.Size(50, 22)
        Me.txtHaikan.TabIndex = 10
        Me.txtHaikan.Tag = "6,1,0,130"
        Me.txtHaikan.Text = "0.0"
        '
        '_lblCalc_0
        '
        Me._lblCalc_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_0.Location = New System.Drawing.Point(32, 12)
        Me._lblCalc_0.Name = "_lblCalc_0"
        Me._lblCalc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_0.Size = New System.Drawing.Size(200, 17)
        Me._lblCalc_0.TabIndex = 67
        Me._lblCalc_0.Text = "屋内機と屋外機の高低差 [m]"
        '
        '_lblCalc_1
        '
        Me._lblCalc_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_1.Location = New System.Drawing.Point(32, 46)
        Me._lblCalc_1.Name = "_lblCalc_1"
        Me._lblCalc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_1.Size = New System.Drawing.Size(202, 17)
        Me._lblCalc_1.TabIndex = 66
        Me._lblCalc_1.Text = "冷媒相当配管長（片道）   [m]"
        '
        '_lblCalc_3
        '
        Me._lblCalc_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_3.Location = New System.Drawing.Point(32, 126)
        Me._lblCalc_3.Name = "_lblCalc_3"
        Me._lblCalc_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_3.Size = New System.Drawing.Size(161, 17)
        Me._lblCalc_3.TabIndex = 65
        Me._lblCalc_3.Text = "圧縮機の使用可能冷媒"
        '
        '_lblCalc_2
        '
        Me._lblCalc_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_2.Location = New System.Drawing.Point(32, 88)
        Me._lblCalc_2.Name = "_lblCalc_2"
        Me._lblCalc_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_2.Size = New System.Drawing.Size(150, 17)
        Me._lblCalc_2.TabIndex = 64
        Me._lblCalc_2.Text = "圧縮機の高さ限界 [m]"
        '
        '_lblCalc_4
        '
        Me._lblCalc_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_4.Location = New System.Drawing.Point(32, 146)
        Me._lblCalc_4.Name = "_lblCalc_4"
        Me._lblCalc_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_4.Size = New System.Drawing.Size(191, 17)
        Me._lblCalc_4.TabIndex = 63
        Me._lblCalc_4.Text = "相当配管長（片道）限界 [m]"
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.SystemColors.Control
        Me.Label86.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label86.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label86.Location = New System.Drawing.Point(212, 146)
        Me.Label86.Name = "Label86"
        Me.Label86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label86.Size = New System.Drawing.Size(41, 17)
        Me.Label86.TabIndex = 62
        Me.Label86.Text = "130"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.SystemColors.Control
        Me.Label88.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label88.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label88.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label88.Location = New System.Drawing.Point(192, 88)
        Me.Label88.Name = "Label88"
        Me.Label88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label88.Size = New System.Drawing.Size(65, 17)
        Me.Label88.TabIndex = 61
        Me.Label88.Text = "-35～50"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Image1_2
        '
        Me._Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_2.Image = CType(resources.GetObject("_Image1_2.Image"), System.Drawing.Image)
        Me._Image1_2.Location = New System.Drawing.Point(2, 151)
        Me._Image1_2.Name = "_Image1_2"
        Me._Image1_2.Size = New System.Drawing.Size(20, 18)
        Me._Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_2.TabIndex = 68
        Me._Image1_2.TabStop = False
        '
        '_Image1_0
        '
        Me._Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_0.Image = CType(resources.GetObject("_Image1_0.Image"), System.Drawing.Image)
        Me._Image1_0.Location = New System.Drawing.Point(2, 80)
        Me._Image1_0.Name = "_Image1_0"
        Me._Image1_0.Size = New System.Drawing.Size(20, 18)
        Me._Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_0.TabIndex = 69
        Me._Image1_0.TabStop = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(2, 100)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(20, 57)
        Me.Label16.TabIndex = 60
        Me.Label16.Text = "設計値"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(2, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(20, 53)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "計算値"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(24, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(3, 187)
        Me.Label2.TabIndex = 58
        '
        'Picture4
        '
        Me.Picture4.BackColor = System.Drawing.SystemColors.Control
        Me.Picture4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture4.Controls.Add(Me._lblCalc_5)
        Me.Picture4.Controls.Add(Me.lblComp)
        Me.Picture4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture4.Location = New System.Drawing.Point(24, 200)
        Me.Picture4.Name = "Picture4"
        Me.Picture4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture4.Size = New System.Drawing.Size(285, 37)
        Me.Picture4.TabIndex = 54
        '
        '_lblCalc_5
        '
        Me._lblCalc_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_5.Location = New System.Drawing.Point(28, 8)
        Me._lblCalc_5.Name = "_lblCalc_5"
        Me._lblCalc_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_5.Size = New System.Drawing.Size(117, 17)
        Me._lblCalc_5.TabIndex = 56
        Me._lblCalc_5.Text = "屋外機駆動形"
        '
        'lblComp
        '
        Me.lblComp.BackColor = System.Drawing.SystemColors.Control
        Me.lblComp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblComp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComp.Location = New System.Drawing.Point(176, 8)
        Me.lblComp.Name = "lblComp"
        Me.lblComp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblComp.Size = New System.Drawing.Size(53, 15)
        Me.lblComp.TabIndex = 55
        Me.lblComp.Text = "ＥＨＰ"
        '
        'Picture5
        '
        Me.Picture5.BackColor = System.Drawing.SystemColors.Control
        Me.Picture5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture5.Controls.Add(Me._lblCalc_10)
        Me.Picture5.Controls.Add(Me._lblKataban_1)
        Me.Picture5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture5.Location = New System.Drawing.Point(308, 16)
        Me.Picture5.Name = "Picture5"
        Me.Picture5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture5.Size = New System.Drawing.Size(221, 29)
        Me.Picture5.TabIndex = 51
        '
        '_lblCalc_10
        '
        Me._lblCalc_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_10.Location = New System.Drawing.Point(8, 6)
        Me._lblCalc_10.Name = "_lblCalc_10"
        Me._lblCalc_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_10.Size = New System.Drawing.Size(49, 17)
        Me._lblCalc_10.TabIndex = 53
        Me._lblCalc_10.Text = "形番"
        '
        '_lblKataban_1
        '
        Me._lblKataban_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblKataban_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKataban_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKataban_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKataban_1.Location = New System.Drawing.Point(103, 6)
        Me._lblKataban_1.Name = "_lblKataban_1"
        Me._lblKataban_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKataban_1.Size = New System.Drawing.Size(75, 17)
        Me._lblKataban_1.TabIndex = 52
        Me._lblKataban_1.Text = "Acp-..."
        '
        'Picture15
        '
        Me.Picture15.BackColor = System.Drawing.SystemColors.Control
        Me.Picture15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture15.Controls.Add(Me.cboOAHour)
        Me.Picture15.Controls.Add(Me.Label23)
        Me.Picture15.Controls.Add(Me.Label17)
        Me.Picture15.Controls.Add(Me._lblCalc_7)
        Me.Picture15.Controls.Add(Me._lblCalc_6)
        Me.Picture15.Controls.Add(Me._lblCalc_9)
        Me.Picture15.Controls.Add(Me._lblCalc_11)
        Me.Picture15.Controls.Add(Me._lblCalc_19)
        Me.Picture15.Controls.Add(Me._lblCalc_20)
        Me.Picture15.Controls.Add(Me._lblCalcOndo_2)
        Me.Picture15.Controls.Add(Me._lblCalcOndo_3)
        Me.Picture15.Controls.Add(Me._lblCalc_17)
        Me.Picture15.Controls.Add(Me._lblCalc_18)
        Me.Picture15.Controls.Add(Me._lblCalcOndo_0)
        Me.Picture15.Controls.Add(Me._lblCalcOndo_1)
        Me.Picture15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture15.Location = New System.Drawing.Point(308, 44)
        Me.Picture15.Name = "Picture15"
        Me.Picture15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture15.Size = New System.Drawing.Size(221, 105)
        Me.Picture15.TabIndex = 129
        '
        'cboOAHour
        '
        Me.cboOAHour.BackColor = System.Drawing.SystemColors.Window
        Me.cboOAHour.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOAHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOAHour.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOAHour.Location = New System.Drawing.Point(72, 26)
        Me.cboOAHour.Name = "cboOAHour"
        Me.cboOAHour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOAHour.Size = New System.Drawing.Size(53, 23)
        Me.cboOAHour.TabIndex = 130
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(70, 52)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(155, 3)
        Me.Label23.TabIndex = 144
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(68, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(3, 120)
        Me.Label17.TabIndex = 143
        '
        '_lblCalc_7
        '
        Me._lblCalc_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_7.Location = New System.Drawing.Point(0, 32)
        Me._lblCalc_7.Name = "_lblCalc_7"
        Me._lblCalc_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_7.Size = New System.Drawing.Size(71, 17)
        Me._lblCalc_7.TabIndex = 142
        Me._lblCalc_7.Text = "外気温度"
        Me._lblCalc_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblCalc_6
        '
        Me._lblCalc_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_6.Location = New System.Drawing.Point(16, 55)
        Me._lblCalc_6.Name = "_lblCalc_6"
        Me._lblCalc_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_6.Size = New System.Drawing.Size(40, 14)
        Me._lblCalc_6.TabIndex = 141
        Me._lblCalc_6.Text = "[℃]"
        Me._lblCalc_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblCalc_9
        '
        Me._lblCalc_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_9.Location = New System.Drawing.Point(80, 8)
        Me._lblCalc_9.Name = "_lblCalc_9"
        Me._lblCalc_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_9.Size = New System.Drawing.Size(41, 15)
        Me._lblCalc_9.TabIndex = 140
        Me._lblCalc_9.Text = "冷房"
        Me._lblCalc_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblCalc_11
        '
        Me._lblCalc_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_11.Location = New System.Drawing.Point(80, 60)
        Me._lblCalc_11.Name = "_lblCalc_11"
        Me._lblCalc_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_11.Size = New System.Drawing.Size(41, 17)
        Me._lblCalc_11.TabIndex = 139
        Me._lblCalc_11.Text = "暖房"
        Me._lblCalc_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblCalc_19
        '
        Me._lblCalc_19.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_19.Location = New System.Drawing.Point(132, 60)
        Me._lblCalc_19.Name = "_lblCalc_19"
        Me._lblCalc_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_19.Size = New System.Drawing.Size(40, 17)
        Me._lblCalc_19.TabIndex = 138
        Me._lblCalc_19.Text = "ＤＢ"
        '
        '_lblCalc_20
        '
        Me._lblCalc_20.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_20.Location = New System.Drawing.Point(132, 80)
        Me._lblCalc_20.Name = "_lblCalc_20"
        Me._lblCalc_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_20.Size = New System.Drawing.Size(40, 17)
        Me._lblCalc_20.TabIndex = 137
        Me._lblCalc_20.Text = "ＷＢ"
        '
        '_lblCalcOndo_2
        '
        Me._lblCalcOndo_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalcOndo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalcOndo_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalcOndo_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalcOndo_2.Location = New System.Drawing.Point(164, 60)
        Me._lblCalcOndo_2.Name = "_lblCalcOndo_2"
        Me._lblCalcOndo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalcOndo_2.Size = New System.Drawing.Size(47, 17)
        Me._lblCalcOndo_2.TabIndex = 136
        Me._lblCalcOndo_2.Text = "...."
        Me._lblCalcOndo_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblCalcOndo_3
        '
        Me._lblCalcOndo_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalcOndo_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalcOndo_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalcOndo_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalcOndo_3.Location = New System.Drawing.Point(164, 80)
        Me._lblCalcOndo_3.Name = "_lblCalcOndo_3"
        Me._lblCalcOndo_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalcOndo_3.Size = New System.Drawing.Size(47, 17)
        Me._lblCalcOndo_3.TabIndex = 135
        Me._lblCalcOndo_3.Text = "...."
        Me._lblCalcOndo_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblCalc_17
        '
        Me._lblCalc_17.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_17.Location = New System.Drawing.Point(132, 8)
        Me._lblCalc_17.Name = "_lblCalc_17"
        Me._lblCalc_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_17.Size = New System.Drawing.Size(40, 17)
        Me._lblCalc_17.TabIndex = 134
        Me._lblCalc_17.Text = "ＤＢ"
        '
        '_lblCalc_18
        '
        Me._lblCalc_18.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_18.Location = New System.Drawing.Point(132, 28)
        Me._lblCalc_18.Name = "_lblCalc_18"
        Me._lblCalc_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_18.Size = New System.Drawing.Size(40, 17)
        Me._lblCalc_18.TabIndex = 133
        Me._lblCalc_18.Text = "ＷＢ"
        '
        '_lblCalcOndo_0
        '
        Me._lblCalcOndo_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalcOndo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalcOndo_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalcOndo_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalcOndo_0.Location = New System.Drawing.Point(164, 8)
        Me._lblCalcOndo_0.Name = "_lblCalcOndo_0"
        Me._lblCalcOndo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalcOndo_0.Size = New System.Drawing.Size(47, 17)
        Me._lblCalcOndo_0.TabIndex = 132
        Me._lblCalcOndo_0.Text = "...."
        Me._lblCalcOndo_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblCalcOndo_1
        '
        Me._lblCalcOndo_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalcOndo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalcOndo_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalcOndo_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalcOndo_1.Location = New System.Drawing.Point(164, 28)
        Me._lblCalcOndo_1.Name = "_lblCalcOndo_1"
        Me._lblCalcOndo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalcOndo_1.Size = New System.Drawing.Size(47, 17)
        Me._lblCalcOndo_1.TabIndex = 131
        Me._lblCalcOndo_1.Text = "...."
        Me._lblCalcOndo_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_tabMACPM_TabPage2
        '
        Me._tabMACPM_TabPage2.Controls.Add(Me._pnlMACP_2)
        Me._tabMACPM_TabPage2.Location = New System.Drawing.Point(4, 28)
        Me._tabMACPM_TabPage2.Name = "_tabMACPM_TabPage2"
        Me._tabMACPM_TabPage2.Size = New System.Drawing.Size(565, 276)
        Me._tabMACPM_TabPage2.TabIndex = 2
        Me._tabMACPM_TabPage2.Text = "  補正  "
        '
        '_pnlMACP_2
        '
        Me._pnlMACP_2.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACP_2.Controls.Add(Me.ChkBefore)
        Me._pnlMACP_2.Controls.Add(Me.Picture7)
        Me._pnlMACP_2.Controls.Add(Me.Picture8)
        Me._pnlMACP_2.Controls.Add(Me.Picture9)
        Me._pnlMACP_2.Controls.Add(Me.Picture10)
        Me._pnlMACP_2.Controls.Add(Me.Picture11)
        Me._pnlMACP_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACP_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACP_2.Location = New System.Drawing.Point(4, 4)
        Me._pnlMACP_2.Name = "_pnlMACP_2"
        Me._pnlMACP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACP_2.Size = New System.Drawing.Size(565, 269)
        Me._pnlMACP_2.TabIndex = 68
        '
        'ChkBefore
        '
        Me.ChkBefore.AutoSize = True
        Me.ChkBefore.Location = New System.Drawing.Point(12, 250)
        Me.ChkBefore.Name = "ChkBefore"
        Me.ChkBefore.Size = New System.Drawing.Size(335, 19)
        Me.ChkBefore.TabIndex = 104
        Me.ChkBefore.Text = "一つ前の形番の屋外機の出力配分をチェックする"
        Me.ChkBefore.UseVisualStyleBackColor = True
        Me.ChkBefore.Visible = False
        '
        'Picture7
        '
        Me.Picture7.BackColor = System.Drawing.SystemColors.Control
        Me.Picture7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture7.Controls.Add(Me._lblDecide_0)
        Me.Picture7.Controls.Add(Me._lblDecide_2)
        Me.Picture7.Controls.Add(Me._lblRev_1)
        Me.Picture7.Controls.Add(Me._lblHco1_1)
        Me.Picture7.Controls.Add(Me._lblHho1_1)
        Me.Picture7.Controls.Add(Me._lblDecide_1)
        Me.Picture7.Controls.Add(Me._lblDecide_3)
        Me.Picture7.Controls.Add(Me._lblRev_23)
        Me.Picture7.Controls.Add(Me._lblRev_24)
        Me.Picture7.Controls.Add(Me._lblHco1_0)
        Me.Picture7.Controls.Add(Me._lblHho1_0)
        Me.Picture7.Controls.Add(Me._lblSentei_15)
        Me.Picture7.Controls.Add(Me._lblSentei_16)
        Me.Picture7.Controls.Add(Me._Line1_34)
        Me.Picture7.Controls.Add(Me._Line1_35)
        Me.Picture7.Controls.Add(Me._Line1_36)
        Me.Picture7.Controls.Add(Me._Line1_37)
        Me.Picture7.Controls.Add(Me._Line1_33)
        Me.Picture7.Controls.Add(Me._lblRevh_0)
        Me.Picture7.Controls.Add(Me._lblRev_3)
        Me.Picture7.Controls.Add(Me._lblRevh_1)
        Me.Picture7.Controls.Add(Me._lblRevc_0)
        Me.Picture7.Controls.Add(Me._lblRev_2)
        Me.Picture7.Controls.Add(Me._lblRevc_1)
        Me.Picture7.Controls.Add(Me._lblRev_0)
        Me.Picture7.Controls.Add(Me.Label7)
        Me.Picture7.Controls.Add(Me.Label6)
        Me.Picture7.Controls.Add(Me.Label9)
        Me.Picture7.Controls.Add(Me.Label8)
        Me.Picture7.Controls.Add(Me._Line1_32)
        Me.Picture7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture7.Location = New System.Drawing.Point(12, 12)
        Me.Picture7.Name = "Picture7"
        Me.Picture7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture7.Size = New System.Drawing.Size(545, 129)
        Me.Picture7.TabIndex = 103
        '
        '_lblDecide_0
        '
        Me._lblDecide_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblDecide_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecide_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDecide_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDecide_0.Location = New System.Drawing.Point(448, 76)
        Me._lblDecide_0.Name = "_lblDecide_0"
        Me._lblDecide_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecide_0.Size = New System.Drawing.Size(21, 17)
        Me._lblDecide_0.TabIndex = 126
        Me._lblDecide_0.Text = "＜"
        Me._lblDecide_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDecide_2
        '
        Me._lblDecide_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblDecide_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecide_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDecide_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDecide_2.Location = New System.Drawing.Point(448, 98)
        Me._lblDecide_2.Name = "_lblDecide_2"
        Me._lblDecide_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecide_2.Size = New System.Drawing.Size(21, 17)
        Me._lblDecide_2.TabIndex = 122
        Me._lblDecide_2.Text = "＜"
        Me._lblDecide_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblRev_1
        '
        Me._lblRev_1.BackColor = System.Drawing.Color.Transparent
        Me._lblRev_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_1.Location = New System.Drawing.Point(32, 24)
        Me._lblRev_1.Name = "_lblRev_1"
        Me._lblRev_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_1.Size = New System.Drawing.Size(245, 17)
        Me._lblRev_1.TabIndex = 127
        Me._lblRev_1.Text = "冷媒管長さ及び高低差による補正値"
        '
        '_lblHco1_1
        '
        Me._lblHco1_1.BackColor = System.Drawing.Color.Transparent
        Me._lblHco1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHco1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblHco1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblHco1_1.Location = New System.Drawing.Point(386, 76)
        Me._lblHco1_1.Name = "_lblHco1_1"
        Me._lblHco1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHco1_1.Size = New System.Drawing.Size(61, 18)
        Me._lblHco1_1.TabIndex = 125
        Me._lblHco1_1.Text = "......"
        Me._lblHco1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblHho1_1
        '
        Me._lblHho1_1.BackColor = System.Drawing.Color.Transparent
        Me._lblHho1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHho1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblHho1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblHho1_1.Location = New System.Drawing.Point(386, 98)
        Me._lblHho1_1.Name = "_lblHho1_1"
        Me._lblHho1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHho1_1.Size = New System.Drawing.Size(61, 18)
        Me._lblHho1_1.TabIndex = 124
        Me._lblHho1_1.Text = "......"
        Me._lblHho1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblDecide_1
        '
        Me._lblDecide_1.BackColor = System.Drawing.Color.Transparent
        Me._lblDecide_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecide_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDecide_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDecide_1.Location = New System.Drawing.Point(472, 76)
        Me._lblDecide_1.Name = "_lblDecide_1"
        Me._lblDecide_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecide_1.Size = New System.Drawing.Size(57, 17)
        Me._lblDecide_1.TabIndex = 123
        Me._lblDecide_1.Text = "......"
        Me._lblDecide_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblDecide_3
        '
        Me._lblDecide_3.BackColor = System.Drawing.Color.Transparent
        Me._lblDecide_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecide_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDecide_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDecide_3.Location = New System.Drawing.Point(472, 98)
        Me._lblDecide_3.Name = "_lblDecide_3"
        Me._lblDecide_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecide_3.Size = New System.Drawing.Size(57, 17)
        Me._lblDecide_3.TabIndex = 121
        Me._lblDecide_3.Text = "......"
        Me._lblDecide_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRev_23
        '
        Me._lblRev_23.BackColor = System.Drawing.Color.Transparent
        Me._lblRev_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_23.Location = New System.Drawing.Point(30, 76)
        Me._lblRev_23.Name = "_lblRev_23"
        Me._lblRev_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_23.Size = New System.Drawing.Size(119, 17)
        Me._lblRev_23.TabIndex = 120
        Me._lblRev_23.Text = "冷房能力 Ｈco1＝"
        '
        '_lblRev_24
        '
        Me._lblRev_24.BackColor = System.Drawing.Color.Transparent
        Me._lblRev_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_24.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_24.Location = New System.Drawing.Point(30, 98)
        Me._lblRev_24.Name = "_lblRev_24"
        Me._lblRev_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_24.Size = New System.Drawing.Size(119, 17)
        Me._lblRev_24.TabIndex = 119
        Me._lblRev_24.Text = "暖房能力 Ｈho1＝"
        '
        '_lblHco1_0
        '
        Me._lblHco1_0.BackColor = System.Drawing.Color.Transparent
        Me._lblHco1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHco1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblHco1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblHco1_0.Location = New System.Drawing.Point(148, 76)
        Me._lblHco1_0.Name = "_lblHco1_0"
        Me._lblHco1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHco1_0.Size = New System.Drawing.Size(233, 17)
        Me._lblHco1_0.TabIndex = 118
        Me._lblHco1_0.Text = ".....／.....／..... ≒ ....."
        '
        '_lblHho1_0
        '
        Me._lblHho1_0.BackColor = System.Drawing.Color.Transparent
        Me._lblHho1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHho1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblHho1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblHho1_0.Location = New System.Drawing.Point(148, 98)
        Me._lblHho1_0.Name = "_lblHho1_0"
        Me._lblHho1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHho1_0.Size = New System.Drawing.Size(233, 17)
        Me._lblHho1_0.TabIndex = 117
        Me._lblHho1_0.Text = ".....／.....／..... ≒ ....."
        '
        '_lblSentei_15
        '
        Me._lblSentei_15.BackColor = System.Drawing.Color.Transparent
        Me._lblSentei_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSentei_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSentei_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSentei_15.Location = New System.Drawing.Point(392, 48)
        Me._lblSentei_15.Name = "_lblSentei_15"
        Me._lblSentei_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSentei_15.Size = New System.Drawing.Size(150, 16)
        Me._lblSentei_15.TabIndex = 116
        Me._lblSentei_15.Text = "必要能力    定格能力"
        Me._lblSentei_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblSentei_16
        '
        Me._lblSentei_16.BackColor = System.Drawing.Color.Transparent
        Me._lblSentei_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSentei_16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSentei_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSentei_16.Location = New System.Drawing.Point(136, 48)
        Me._lblSentei_16.Name = "_lblSentei_16"
        Me._lblSentei_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSentei_16.Size = New System.Drawing.Size(89, 16)
        Me._lblSentei_16.TabIndex = 115
        Me._lblSentei_16.Text = "計      算"
        Me._lblSentei_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Line1_34
        '
        Me._Line1_34.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_34.Location = New System.Drawing.Point(24, 45)
        Me._Line1_34.Name = "_Line1_34"
        Me._Line1_34.Size = New System.Drawing.Size(587, 1)
        Me._Line1_34.TabIndex = 128
        '
        '_Line1_35
        '
        Me._Line1_35.BackColor = System.Drawing.Color.White
        Me._Line1_35.Location = New System.Drawing.Point(24, 44)
        Me._Line1_35.Name = "_Line1_35"
        Me._Line1_35.Size = New System.Drawing.Size(587, 1)
        Me._Line1_35.TabIndex = 129
        '
        '_Line1_36
        '
        Me._Line1_36.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_36.Location = New System.Drawing.Point(24, 65)
        Me._Line1_36.Name = "_Line1_36"
        Me._Line1_36.Size = New System.Drawing.Size(587, 1)
        Me._Line1_36.TabIndex = 130
        '
        '_Line1_37
        '
        Me._Line1_37.BackColor = System.Drawing.Color.White
        Me._Line1_37.Location = New System.Drawing.Point(24, 64)
        Me._Line1_37.Name = "_Line1_37"
        Me._Line1_37.Size = New System.Drawing.Size(587, 1)
        Me._Line1_37.TabIndex = 131
        '
        '_Line1_33
        '
        Me._Line1_33.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_33.Location = New System.Drawing.Point(384, 44)
        Me._Line1_33.Name = "_Line1_33"
        Me._Line1_33.Size = New System.Drawing.Size(1, 134)
        Me._Line1_33.TabIndex = 132
        '
        '_lblRevh_0
        '
        Me._lblRevh_0.BackColor = System.Drawing.Color.Transparent
        Me._lblRevh_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRevh_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRevh_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRevh_0.Location = New System.Drawing.Point(468, 4)
        Me._lblRevh_0.Name = "_lblRevh_0"
        Me._lblRevh_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRevh_0.Size = New System.Drawing.Size(60, 17)
        Me._lblRevh_0.TabIndex = 114
        Me._lblRevh_0.Text = "....."
        Me._lblRevh_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRev_3
        '
        Me._lblRev_3.BackColor = System.Drawing.Color.Transparent
        Me._lblRev_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_3.Location = New System.Drawing.Point(420, 4)
        Me._lblRev_3.Name = "_lblRev_3"
        Me._lblRev_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_3.Size = New System.Drawing.Size(43, 17)
        Me._lblRev_3.TabIndex = 113
        Me._lblRev_3.Text = "暖房"
        Me._lblRev_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblRevh_1
        '
        Me._lblRevh_1.BackColor = System.Drawing.Color.Transparent
        Me._lblRevh_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRevh_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRevh_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRevh_1.Location = New System.Drawing.Point(468, 20)
        Me._lblRevh_1.Name = "_lblRevh_1"
        Me._lblRevh_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRevh_1.Size = New System.Drawing.Size(60, 17)
        Me._lblRevh_1.TabIndex = 112
        Me._lblRevh_1.Text = "....."
        Me._lblRevh_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRevc_0
        '
        Me._lblRevc_0.BackColor = System.Drawing.Color.Transparent
        Me._lblRevc_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRevc_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRevc_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRevc_0.Location = New System.Drawing.Point(336, 4)
        Me._lblRevc_0.Name = "_lblRevc_0"
        Me._lblRevc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRevc_0.Size = New System.Drawing.Size(60, 17)
        Me._lblRevc_0.TabIndex = 111
        Me._lblRevc_0.Text = "....."
        Me._lblRevc_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRev_2
        '
        Me._lblRev_2.BackColor = System.Drawing.Color.Transparent
        Me._lblRev_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_2.Location = New System.Drawing.Point(288, 4)
        Me._lblRev_2.Name = "_lblRev_2"
        Me._lblRev_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_2.Size = New System.Drawing.Size(43, 17)
        Me._lblRev_2.TabIndex = 110
        Me._lblRev_2.Text = "冷房"
        Me._lblRev_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblRevc_1
        '
        Me._lblRevc_1.BackColor = System.Drawing.Color.Transparent
        Me._lblRevc_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRevc_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRevc_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRevc_1.Location = New System.Drawing.Point(336, 20)
        Me._lblRevc_1.Name = "_lblRevc_1"
        Me._lblRevc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRevc_1.Size = New System.Drawing.Size(60, 17)
        Me._lblRevc_1.TabIndex = 109
        Me._lblRevc_1.Text = "....."
        Me._lblRevc_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRev_0
        '
        Me._lblRev_0.BackColor = System.Drawing.Color.Transparent
        Me._lblRev_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_0.Location = New System.Drawing.Point(32, 4)
        Me._lblRev_0.Name = "_lblRev_0"
        Me._lblRev_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_0.Size = New System.Drawing.Size(217, 21)
        Me._lblRev_0.TabIndex = 108
        Me._lblRev_0.Text = "外気温度による補正値"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(0, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(20, 73)
        Me.Label7.TabIndex = 107
        Me.Label7.Text = "補　　正"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(22, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(3, 127)
        Me.Label6.TabIndex = 106
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(408, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(3, 46)
        Me.Label9.TabIndex = 105
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(280, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(3, 46)
        Me.Label8.TabIndex = 104
        '
        '_Line1_32
        '
        Me._Line1_32.BackColor = System.Drawing.Color.White
        Me._Line1_32.Location = New System.Drawing.Point(384, 44)
        Me._Line1_32.Name = "_Line1_32"
        Me._Line1_32.Size = New System.Drawing.Size(1, 134)
        Me._Line1_32.TabIndex = 133
        '
        'Picture8
        '
        Me.Picture8.BackColor = System.Drawing.SystemColors.Control
        Me.Picture8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture8.Controls.Add(Me.Label18)
        Me.Picture8.Controls.Add(Me._lblKataban_2)
        Me.Picture8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture8.Location = New System.Drawing.Point(12, 140)
        Me.Picture8.Name = "Picture8"
        Me.Picture8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture8.Size = New System.Drawing.Size(245, 53)
        Me.Picture8.TabIndex = 100
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(4, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(93, 21)
        Me.Label18.TabIndex = 102
        Me.Label18.Text = "形  番"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblKataban_2
        '
        Me._lblKataban_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblKataban_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKataban_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKataban_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKataban_2.Location = New System.Drawing.Point(147, 16)
        Me._lblKataban_2.Name = "_lblKataban_2"
        Me._lblKataban_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKataban_2.Size = New System.Drawing.Size(75, 17)
        Me._lblKataban_2.TabIndex = 101
        Me._lblKataban_2.Text = "Acp-..."
        '
        'Picture9
        '
        Me.Picture9.BackColor = System.Drawing.SystemColors.Control
        Me.Picture9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture9.Controls.Add(Me._lblRev_9)
        Me.Picture9.Controls.Add(Me._lblRev_11)
        Me.Picture9.Controls.Add(Me._lblRev_10)
        Me.Picture9.Controls.Add(Me._lblrH_0)
        Me.Picture9.Controls.Add(Me._lblrH_1)
        Me.Picture9.Controls.Add(Me._lblRev_12)
        Me.Picture9.Controls.Add(Me.Label21)
        Me.Picture9.Controls.Add(Me.Label20)
        Me.Picture9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture9.Location = New System.Drawing.Point(256, 140)
        Me.Picture9.Name = "Picture9"
        Me.Picture9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture9.Size = New System.Drawing.Size(301, 53)
        Me.Picture9.TabIndex = 91
        '
        '_lblRev_9
        '
        Me._lblRev_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_9.Location = New System.Drawing.Point(124, 8)
        Me._lblRev_9.Name = "_lblRev_9"
        Me._lblRev_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_9.Size = New System.Drawing.Size(43, 17)
        Me._lblRev_9.TabIndex = 99
        Me._lblRev_9.Text = "冷房"
        Me._lblRev_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblRev_11
        '
        Me._lblRev_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_11.Location = New System.Drawing.Point(124, 30)
        Me._lblRev_11.Name = "_lblRev_11"
        Me._lblRev_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_11.Size = New System.Drawing.Size(43, 17)
        Me._lblRev_11.TabIndex = 98
        Me._lblRev_11.Text = "暖房"
        Me._lblRev_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblRev_10
        '
        Me._lblRev_10.BackColor = System.Drawing.Color.Transparent
        Me._lblRev_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_10.Location = New System.Drawing.Point(168, 8)
        Me._lblRev_10.Name = "_lblRev_10"
        Me._lblRev_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_10.Size = New System.Drawing.Size(60, 17)
        Me._lblRev_10.TabIndex = 97
        Me._lblRev_10.Text = "Ｈco3＝"
        '
        '_lblrH_0
        '
        Me._lblrH_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblrH_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblrH_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblrH_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblrH_0.Location = New System.Drawing.Point(228, 8)
        Me._lblrH_0.Name = "_lblrH_0"
        Me._lblrH_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblrH_0.Size = New System.Drawing.Size(57, 17)
        Me._lblrH_0.TabIndex = 96
        Me._lblrH_0.Text = "......"
        Me._lblrH_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblrH_1
        '
        Me._lblrH_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblrH_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblrH_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblrH_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblrH_1.Location = New System.Drawing.Point(228, 30)
        Me._lblrH_1.Name = "_lblrH_1"
        Me._lblrH_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblrH_1.Size = New System.Drawing.Size(57, 17)
        Me._lblrH_1.TabIndex = 95
        Me._lblrH_1.Text = "......"
        Me._lblrH_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRev_12
        '
        Me._lblRev_12.BackColor = System.Drawing.Color.Transparent
        Me._lblRev_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_12.Location = New System.Drawing.Point(168, 30)
        Me._lblRev_12.Name = "_lblRev_12"
        Me._lblRev_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_12.Size = New System.Drawing.Size(60, 17)
        Me._lblRev_12.TabIndex = 94
        Me._lblRev_12.Text = "Ｈho3＝"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(104, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(3, 54)
        Me.Label21.TabIndex = 93
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(8, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(89, 21)
        Me.Label20.TabIndex = 92
        Me.Label20.Text = "屋外機出力"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Picture10
        '
        Me.Picture10.BackColor = System.Drawing.SystemColors.Control
        Me.Picture10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture10.Controls.Add(Me._lblRev_13)
        Me.Picture10.Controls.Add(Me._lblRev_14)
        Me.Picture10.Controls.Add(Me._lblRev_18)
        Me.Picture10.Controls.Add(Me._lblHhi4_0)
        Me.Picture10.Controls.Add(Me._lblHci4_0)
        Me.Picture10.Controls.Add(Me._lblRev_17)
        Me.Picture10.Controls.Add(Me._lblRev_16)
        Me.Picture10.Controls.Add(Me._lblRev_15)
        Me.Picture10.Controls.Add(Me.Label24)
        Me.Picture10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture10.Location = New System.Drawing.Point(12, 192)
        Me.Picture10.Name = "Picture10"
        Me.Picture10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture10.Size = New System.Drawing.Size(245, 53)
        Me.Picture10.TabIndex = 81
        '
        '_lblRev_13
        '
        Me._lblRev_13.BackColor = System.Drawing.Color.Transparent
        Me._lblRev_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_13.Location = New System.Drawing.Point(-1, 8)
        Me._lblRev_13.Name = "_lblRev_13"
        Me._lblRev_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_13.Size = New System.Drawing.Size(85, 17)
        Me._lblRev_13.TabIndex = 90
        Me._lblRev_13.Text = "屋内機出力"
        Me._lblRev_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblRev_14
        '
        Me._lblRev_14.BackColor = System.Drawing.Color.Transparent
        Me._lblRev_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_14.Location = New System.Drawing.Point(8, 27)
        Me._lblRev_14.Name = "_lblRev_14"
        Me._lblRev_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_14.Size = New System.Drawing.Size(73, 17)
        Me._lblRev_14.TabIndex = 89
        Me._lblRev_14.Text = "合計値"
        Me._lblRev_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblRev_18
        '
        Me._lblRev_18.BackColor = System.Drawing.Color.Transparent
        Me._lblRev_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_18.Location = New System.Drawing.Point(130, 30)
        Me._lblRev_18.Name = "_lblRev_18"
        Me._lblRev_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_18.Size = New System.Drawing.Size(59, 17)
        Me._lblRev_18.TabIndex = 88
        Me._lblRev_18.Text = "Ｈhi4＝"
        '
        '_lblHhi4_0
        '
        Me._lblHhi4_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblHhi4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHhi4_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblHhi4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblHhi4_0.Location = New System.Drawing.Point(180, 30)
        Me._lblHhi4_0.Name = "_lblHhi4_0"
        Me._lblHhi4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHhi4_0.Size = New System.Drawing.Size(57, 17)
        Me._lblHhi4_0.TabIndex = 87
        Me._lblHhi4_0.Text = "....."
        Me._lblHhi4_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblHci4_0
        '
        Me._lblHci4_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblHci4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHci4_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblHci4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblHci4_0.Location = New System.Drawing.Point(180, 8)
        Me._lblHci4_0.Name = "_lblHci4_0"
        Me._lblHci4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHci4_0.Size = New System.Drawing.Size(57, 17)
        Me._lblHci4_0.TabIndex = 86
        Me._lblHci4_0.Text = "....."
        Me._lblHci4_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRev_17
        '
        Me._lblRev_17.BackColor = System.Drawing.Color.Transparent
        Me._lblRev_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_17.Location = New System.Drawing.Point(130, 8)
        Me._lblRev_17.Name = "_lblRev_17"
        Me._lblRev_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_17.Size = New System.Drawing.Size(59, 17)
        Me._lblRev_17.TabIndex = 85
        Me._lblRev_17.Text = "Ｈci4＝"
        '
        '_lblRev_16
        '
        Me._lblRev_16.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_16.Location = New System.Drawing.Point(87, 30)
        Me._lblRev_16.Name = "_lblRev_16"
        Me._lblRev_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_16.Size = New System.Drawing.Size(42, 17)
        Me._lblRev_16.TabIndex = 84
        Me._lblRev_16.Text = "暖房"
        Me._lblRev_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblRev_15
        '
        Me._lblRev_15.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_15.Location = New System.Drawing.Point(87, 8)
        Me._lblRev_15.Name = "_lblRev_15"
        Me._lblRev_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_15.Size = New System.Drawing.Size(42, 17)
        Me._lblRev_15.TabIndex = 83
        Me._lblRev_15.Text = "冷房"
        Me._lblRev_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(84, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(3, 54)
        Me.Label24.TabIndex = 82
        '
        'Picture11
        '
        Me.Picture11.BackColor = System.Drawing.SystemColors.Control
        Me.Picture11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture11.Controls.Add(Me._lblDecide_6)
        Me.Picture11.Controls.Add(Me._lblDecide_4)
        Me.Picture11.Controls.Add(Me._lblRev_19)
        Me.Picture11.Controls.Add(Me._lblRev_20)
        Me.Picture11.Controls.Add(Me._lblDecide_7)
        Me.Picture11.Controls.Add(Me._lblDecide_5)
        Me.Picture11.Controls.Add(Me._lblHhi4_1)
        Me.Picture11.Controls.Add(Me._lblHci4_1)
        Me.Picture11.Controls.Add(Me._lblRev_22)
        Me.Picture11.Controls.Add(Me._lblRev_21)
        Me.Picture11.Controls.Add(Me.Label25)
        Me.Picture11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture11.Location = New System.Drawing.Point(256, 192)
        Me.Picture11.Name = "Picture11"
        Me.Picture11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture11.Size = New System.Drawing.Size(301, 53)
        Me.Picture11.TabIndex = 69
        '
        '_lblDecide_6
        '
        Me._lblDecide_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblDecide_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecide_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDecide_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDecide_6.Location = New System.Drawing.Point(215, 30)
        Me._lblDecide_6.Name = "_lblDecide_6"
        Me._lblDecide_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecide_6.Size = New System.Drawing.Size(21, 17)
        Me._lblDecide_6.TabIndex = 72
        Me._lblDecide_6.Text = "≦"
        Me._lblDecide_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDecide_4
        '
        Me._lblDecide_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblDecide_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecide_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDecide_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDecide_4.Location = New System.Drawing.Point(215, 8)
        Me._lblDecide_4.Name = "_lblDecide_4"
        Me._lblDecide_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecide_4.Size = New System.Drawing.Size(21, 17)
        Me._lblDecide_4.TabIndex = 71
        Me._lblDecide_4.Text = "≦"
        Me._lblDecide_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblRev_19
        '
        Me._lblRev_19.BackColor = System.Drawing.Color.Transparent
        Me._lblRev_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_19.Location = New System.Drawing.Point(1, 8)
        Me._lblRev_19.Name = "_lblRev_19"
        Me._lblRev_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_19.Size = New System.Drawing.Size(118, 17)
        Me._lblRev_19.TabIndex = 80
        Me._lblRev_19.Text = "屋内機出力合計値"
        Me._lblRev_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblRev_20
        '
        Me._lblRev_20.BackColor = System.Drawing.Color.Transparent
        Me._lblRev_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_20.Location = New System.Drawing.Point(2, 28)
        Me._lblRev_20.Name = "_lblRev_20"
        Me._lblRev_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_20.Size = New System.Drawing.Size(113, 17)
        Me._lblRev_20.TabIndex = 79
        Me._lblRev_20.Text = "と屋外機出力比較"
        Me._lblRev_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDecide_7
        '
        Me._lblDecide_7.BackColor = System.Drawing.Color.Transparent
        Me._lblDecide_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecide_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDecide_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDecide_7.Location = New System.Drawing.Point(239, 30)
        Me._lblDecide_7.Name = "_lblDecide_7"
        Me._lblDecide_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecide_7.Size = New System.Drawing.Size(57, 17)
        Me._lblDecide_7.TabIndex = 78
        Me._lblDecide_7.Text = "......"
        Me._lblDecide_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblDecide_5
        '
        Me._lblDecide_5.BackColor = System.Drawing.Color.Transparent
        Me._lblDecide_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecide_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDecide_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDecide_5.Location = New System.Drawing.Point(239, 8)
        Me._lblDecide_5.Name = "_lblDecide_5"
        Me._lblDecide_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecide_5.Size = New System.Drawing.Size(57, 17)
        Me._lblDecide_5.TabIndex = 77
        Me._lblDecide_5.Text = "......"
        Me._lblDecide_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblHhi4_1
        '
        Me._lblHhi4_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblHhi4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHhi4_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblHhi4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblHhi4_1.Location = New System.Drawing.Point(159, 30)
        Me._lblHhi4_1.Name = "_lblHhi4_1"
        Me._lblHhi4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHhi4_1.Size = New System.Drawing.Size(53, 17)
        Me._lblHhi4_1.TabIndex = 76
        Me._lblHhi4_1.Text = "....."
        Me._lblHhi4_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblHci4_1
        '
        Me._lblHci4_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblHci4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHci4_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblHci4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblHci4_1.Location = New System.Drawing.Point(159, 8)
        Me._lblHci4_1.Name = "_lblHci4_1"
        Me._lblHci4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHci4_1.Size = New System.Drawing.Size(53, 17)
        Me._lblHci4_1.TabIndex = 75
        Me._lblHci4_1.Text = "....."
        Me._lblHci4_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRev_22
        '
        Me._lblRev_22.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_22.Location = New System.Drawing.Point(125, 30)
        Me._lblRev_22.Name = "_lblRev_22"
        Me._lblRev_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_22.Size = New System.Drawing.Size(43, 17)
        Me._lblRev_22.TabIndex = 74
        Me._lblRev_22.Text = "暖房"
        Me._lblRev_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblRev_21
        '
        Me._lblRev_21.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_21.Location = New System.Drawing.Point(125, 8)
        Me._lblRev_21.Name = "_lblRev_21"
        Me._lblRev_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_21.Size = New System.Drawing.Size(43, 17)
        Me._lblRev_21.TabIndex = 73
        Me._lblRev_21.Text = "冷房"
        Me._lblRev_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(122, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(3, 53)
        Me.Label25.TabIndex = 70
        '
        '_tabMACPM_TabPage3
        '
        Me._tabMACPM_TabPage3.Controls.Add(Me.Picture18)
        Me._tabMACPM_TabPage3.Controls.Add(Me.Picture19)
        Me._tabMACPM_TabPage3.Controls.Add(Me._pnlMACP_3)
        Me._tabMACPM_TabPage3.Location = New System.Drawing.Point(4, 28)
        Me._tabMACPM_TabPage3.Name = "_tabMACPM_TabPage3"
        Me._tabMACPM_TabPage3.Size = New System.Drawing.Size(565, 276)
        Me._tabMACPM_TabPage3.TabIndex = 3
        Me._tabMACPM_TabPage3.Text = "出力配分"
        '
        'Picture18
        '
        Me.Picture18.BackColor = System.Drawing.SystemColors.Control
        Me.Picture18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture18.Controls.Add(Me.Label28)
        Me.Picture18.Controls.Add(Me._lblKataban_3)
        Me.Picture18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture18.Location = New System.Drawing.Point(1, 0)
        Me.Picture18.Name = "Picture18"
        Me.Picture18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture18.Size = New System.Drawing.Size(245, 39)
        Me.Picture18.TabIndex = 132
        Me.Picture18.Visible = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(4, 10)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(93, 21)
        Me.Label28.TabIndex = 102
        Me.Label28.Text = "形  番"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblKataban_3
        '
        Me._lblKataban_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblKataban_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKataban_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKataban_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKataban_3.Location = New System.Drawing.Point(147, 10)
        Me._lblKataban_3.Name = "_lblKataban_3"
        Me._lblKataban_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKataban_3.Size = New System.Drawing.Size(75, 17)
        Me._lblKataban_3.TabIndex = 101
        Me._lblKataban_3.Text = "Acp-..."
        '
        'Picture19
        '
        Me.Picture19.BackColor = System.Drawing.SystemColors.Control
        Me.Picture19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture19.Controls.Add(Me.Label30)
        Me.Picture19.Controls.Add(Me.Label31)
        Me.Picture19.Controls.Add(Me.Label32)
        Me.Picture19.Controls.Add(Me._lblrH_2)
        Me.Picture19.Controls.Add(Me._lblrH_3)
        Me.Picture19.Controls.Add(Me.Label35)
        Me.Picture19.Controls.Add(Me.Label36)
        Me.Picture19.Controls.Add(Me.Label37)
        Me.Picture19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture19.Location = New System.Drawing.Point(245, 0)
        Me.Picture19.Name = "Picture19"
        Me.Picture19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture19.Size = New System.Drawing.Size(317, 39)
        Me.Picture19.TabIndex = 131
        Me.Picture19.Visible = False
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(124, 2)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(43, 17)
        Me.Label30.TabIndex = 99
        Me.Label30.Text = "冷房"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(124, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(43, 17)
        Me.Label31.TabIndex = 98
        Me.Label31.Text = "暖房"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(168, 2)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(60, 17)
        Me.Label32.TabIndex = 97
        Me.Label32.Text = "Ｈco3＝"
        '
        '_lblrH_2
        '
        Me._lblrH_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblrH_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblrH_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblrH_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblrH_2.Location = New System.Drawing.Point(228, 2)
        Me._lblrH_2.Name = "_lblrH_2"
        Me._lblrH_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblrH_2.Size = New System.Drawing.Size(57, 17)
        Me._lblrH_2.TabIndex = 96
        Me._lblrH_2.Text = "......"
        Me._lblrH_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblrH_3
        '
        Me._lblrH_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblrH_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblrH_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblrH_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblrH_3.Location = New System.Drawing.Point(228, 18)
        Me._lblrH_3.Name = "_lblrH_3"
        Me._lblrH_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblrH_3.Size = New System.Drawing.Size(57, 17)
        Me._lblrH_3.TabIndex = 95
        Me._lblrH_3.Text = "......"
        Me._lblrH_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(168, 18)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(60, 17)
        Me.Label35.TabIndex = 94
        Me.Label35.Text = "Ｈho3＝"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(104, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(3, 54)
        Me.Label36.TabIndex = 93
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(8, 10)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(89, 21)
        Me.Label37.TabIndex = 92
        Me.Label37.Text = "屋外機出力"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_pnlMACP_3
        '
        Me._pnlMACP_3.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACP_3.Controls.Add(Me.Picture21)
        Me._pnlMACP_3.Controls.Add(Me.Picture20)
        Me._pnlMACP_3.Controls.Add(Me.spdACPMInside)
        Me._pnlMACP_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACP_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACP_3.Location = New System.Drawing.Point(2, 24)
        Me._pnlMACP_3.Name = "_pnlMACP_3"
        Me._pnlMACP_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACP_3.Size = New System.Drawing.Size(565, 259)
        Me._pnlMACP_3.TabIndex = 128
        '
        'Picture21
        '
        Me.Picture21.BackColor = System.Drawing.SystemColors.Control
        Me.Picture21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture21.Controls.Add(Me._lblDecide_16)
        Me.Picture21.Controls.Add(Me._lblDecide_14)
        Me.Picture21.Controls.Add(Me.Label49)
        Me.Picture21.Controls.Add(Me.Label50)
        Me.Picture21.Controls.Add(Me._lblDecide_17)
        Me.Picture21.Controls.Add(Me._lblDecide_15)
        Me.Picture21.Controls.Add(Me._lblHhi4_3)
        Me.Picture21.Controls.Add(Me._lblHci4_3)
        Me.Picture21.Controls.Add(Me.Label55)
        Me.Picture21.Controls.Add(Me.Label56)
        Me.Picture21.Controls.Add(Me.Label57)
        Me.Picture21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture21.Location = New System.Drawing.Point(245, 210)
        Me.Picture21.Name = "Picture21"
        Me.Picture21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture21.Size = New System.Drawing.Size(315, 39)
        Me.Picture21.TabIndex = 129
        Me.Picture21.Visible = False
        '
        '_lblDecide_16
        '
        Me._lblDecide_16.BackColor = System.Drawing.SystemColors.Control
        Me._lblDecide_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecide_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDecide_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDecide_16.Location = New System.Drawing.Point(215, 20)
        Me._lblDecide_16.Name = "_lblDecide_16"
        Me._lblDecide_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecide_16.Size = New System.Drawing.Size(21, 17)
        Me._lblDecide_16.TabIndex = 72
        Me._lblDecide_16.Text = "≦"
        Me._lblDecide_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDecide_14
        '
        Me._lblDecide_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblDecide_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecide_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDecide_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDecide_14.Location = New System.Drawing.Point(215, 2)
        Me._lblDecide_14.Name = "_lblDecide_14"
        Me._lblDecide_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecide_14.Size = New System.Drawing.Size(21, 17)
        Me._lblDecide_14.TabIndex = 71
        Me._lblDecide_14.Text = "≦"
        Me._lblDecide_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(1, 4)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(118, 17)
        Me.Label49.TabIndex = 80
        Me.Label49.Text = "屋内機出力合計値"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(2, 21)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(113, 17)
        Me.Label50.TabIndex = 79
        Me.Label50.Text = "と屋外機出力比較"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDecide_17
        '
        Me._lblDecide_17.BackColor = System.Drawing.Color.Transparent
        Me._lblDecide_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecide_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDecide_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDecide_17.Location = New System.Drawing.Point(239, 20)
        Me._lblDecide_17.Name = "_lblDecide_17"
        Me._lblDecide_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecide_17.Size = New System.Drawing.Size(57, 17)
        Me._lblDecide_17.TabIndex = 78
        Me._lblDecide_17.Text = "......"
        Me._lblDecide_17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblDecide_15
        '
        Me._lblDecide_15.BackColor = System.Drawing.Color.Transparent
        Me._lblDecide_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecide_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDecide_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDecide_15.Location = New System.Drawing.Point(239, 2)
        Me._lblDecide_15.Name = "_lblDecide_15"
        Me._lblDecide_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecide_15.Size = New System.Drawing.Size(57, 17)
        Me._lblDecide_15.TabIndex = 77
        Me._lblDecide_15.Text = "......"
        Me._lblDecide_15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblHhi4_3
        '
        Me._lblHhi4_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblHhi4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHhi4_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblHhi4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblHhi4_3.Location = New System.Drawing.Point(159, 20)
        Me._lblHhi4_3.Name = "_lblHhi4_3"
        Me._lblHhi4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHhi4_3.Size = New System.Drawing.Size(53, 17)
        Me._lblHhi4_3.TabIndex = 76
        Me._lblHhi4_3.Text = "....."
        Me._lblHhi4_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblHci4_3
        '
        Me._lblHci4_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblHci4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHci4_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblHci4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblHci4_3.Location = New System.Drawing.Point(159, 2)
        Me._lblHci4_3.Name = "_lblHci4_3"
        Me._lblHci4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHci4_3.Size = New System.Drawing.Size(53, 17)
        Me._lblHci4_3.TabIndex = 75
        Me._lblHci4_3.Text = "....."
        Me._lblHci4_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.SystemColors.Control
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(125, 20)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(43, 17)
        Me.Label55.TabIndex = 74
        Me.Label55.Text = "暖房"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.SystemColors.Control
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(125, 2)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(43, 17)
        Me.Label56.TabIndex = 73
        Me.Label56.Text = "冷房"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.SystemColors.Control
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(122, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(3, 53)
        Me.Label57.TabIndex = 70
        '
        'Picture20
        '
        Me.Picture20.BackColor = System.Drawing.SystemColors.Control
        Me.Picture20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture20.Controls.Add(Me.Label38)
        Me.Picture20.Controls.Add(Me.Label39)
        Me.Picture20.Controls.Add(Me.Label40)
        Me.Picture20.Controls.Add(Me._lblHhi4_2)
        Me.Picture20.Controls.Add(Me._lblHci4_2)
        Me.Picture20.Controls.Add(Me.Label43)
        Me.Picture20.Controls.Add(Me.Label44)
        Me.Picture20.Controls.Add(Me.Label45)
        Me.Picture20.Controls.Add(Me.Label46)
        Me.Picture20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture20.Location = New System.Drawing.Point(1, 210)
        Me.Picture20.Name = "Picture20"
        Me.Picture20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture20.Size = New System.Drawing.Size(245, 39)
        Me.Picture20.TabIndex = 130
        Me.Picture20.Visible = False
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(-1, 4)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(85, 17)
        Me.Label38.TabIndex = 90
        Me.Label38.Text = "屋内機出力"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(8, 20)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(73, 17)
        Me.Label39.TabIndex = 89
        Me.Label39.Text = "合計値"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(130, 20)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(59, 17)
        Me.Label40.TabIndex = 88
        Me.Label40.Text = "Ｈhi4＝"
        '
        '_lblHhi4_2
        '
        Me._lblHhi4_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblHhi4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHhi4_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblHhi4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblHhi4_2.Location = New System.Drawing.Point(180, 20)
        Me._lblHhi4_2.Name = "_lblHhi4_2"
        Me._lblHhi4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHhi4_2.Size = New System.Drawing.Size(57, 17)
        Me._lblHhi4_2.TabIndex = 87
        Me._lblHhi4_2.Text = "....."
        Me._lblHhi4_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblHci4_2
        '
        Me._lblHci4_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblHci4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHci4_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblHci4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblHci4_2.Location = New System.Drawing.Point(180, 2)
        Me._lblHci4_2.Name = "_lblHci4_2"
        Me._lblHci4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHci4_2.Size = New System.Drawing.Size(57, 17)
        Me._lblHci4_2.TabIndex = 86
        Me._lblHci4_2.Text = "....."
        Me._lblHci4_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(130, 2)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(59, 17)
        Me.Label43.TabIndex = 85
        Me.Label43.Text = "Ｈci4＝"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(87, 20)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(42, 17)
        Me.Label44.TabIndex = 84
        Me.Label44.Text = "暖房"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(87, 2)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(42, 17)
        Me.Label45.TabIndex = 83
        Me.Label45.Text = "冷房"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(84, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(3, 54)
        Me.Label46.TabIndex = 82
        '
        'spdACPMInside
        '
        Me.spdACPMInside.AccessibleDescription = "spdACPMInside, Sheet1, Row 0, Column 0, 201"
        Me.spdACPMInside.AutoClipboard = False
        Me.spdACPMInside.BackColor = System.Drawing.SystemColors.Control
        Me.spdACPMInside.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdACPMInside.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdACPMInside.Location = New System.Drawing.Point(0, 0)
        Me.spdACPMInside.MoveActiveOnFocus = False
        Me.spdACPMInside.Name = "spdACPMInside"
        Color82633530309617968750.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Color82633530309617968750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Color82633530309617968750.Locked = True
        Color82633530309617968750.NoteIndicatorColor = System.Drawing.Color.Red
        Color82633530309617968750.Parent = "DataAreaDefault"
        Color82633530309617968750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType1.MaxLength = 60
        Text347633530309617968750.CellType = TextCellType1
        Text347633530309617968750.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Text347633530309617968750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Text347633530309617968750.Locked = True
        Text347633530309617968750.NoteIndicatorColor = System.Drawing.Color.Red
        Text347633530309617968750.Parent = "DataAreaDefault"
        Text347633530309617968750.Renderer = TextCellType1
        Text347633530309617968750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType2.MaxLength = 6
        Text590633530309618125000.CellType = TextCellType2
        Text590633530309618125000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Text590633530309618125000.NoteIndicatorColor = System.Drawing.Color.Red
        Text590633530309618125000.Renderer = TextCellType2
        Text590633530309618125000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType3.MaxLength = 4
        Text645633530309618125000.CellType = TextCellType3
        Text645633530309618125000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Text645633530309618125000.NoteIndicatorColor = System.Drawing.Color.Red
        Text645633530309618125000.Renderer = TextCellType3
        Text645633530309618125000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdACPMInside.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633530309617968750, Text347633530309617968750, Text590633530309618125000, Text645633530309618125000})
        Me.spdACPMInside.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdACPMInside.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
        Me.spdACPMInside.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
        Me.spdACPMInside.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdACPMInside_Sheet1})
        Me.spdACPMInside.Size = New System.Drawing.Size(561, 221)
        Me.spdACPMInside.TabIndex = 0
        TipAppearance23.BackColor = System.Drawing.SystemColors.Info
        TipAppearance23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance23.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdACPMInside.TextTipAppearance = TipAppearance23
        '
        'spdACPMInside_Sheet1
        '
        Me.spdACPMInside_Sheet1.Reset()
        Me.spdACPMInside_Sheet1.SheetName = "Sheet1"
        Me.spdACPMInside_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdACPMInside_Sheet1.ColumnCount = 8
        Me.spdACPMInside_Sheet1.ColumnHeader.RowCount = 2
        Me.spdACPMInside_Sheet1.RowCount = 50
        Me.spdACPMInside_Sheet1.AutoCalculation = False
        Me.spdACPMInside_Sheet1.Cells.Get(0, 0).Value = "201"
        Me.spdACPMInside_Sheet1.Cells.Get(0, 1).Value = "内部"
        Me.spdACPMInside_Sheet1.Cells.Get(0, 2).Value = "ACP-11.2      2 台"
        Me.spdACPMInside_Sheet1.Cells.Get(0, 3).Value = "冷房 暖房"
        Me.spdACPMInside_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder24
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType4
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "室記号"
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder25
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType5
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "方位"
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder26
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType6
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "形番"
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder27
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType7
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "  "
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder28
        TextCellType8.Multiline = True
        TextCellType8.WordWrap = True
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType8
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "屋内機" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "定格能力"
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = LineBorder29
        TextCellType9.Multiline = True
        TextCellType9.WordWrap = True
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType9
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "屋内機" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "出力"
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 6).Border = LineBorder30
        TextCellType10.Multiline = True
        TextCellType10.WordWrap = True
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 6).CellType = TextCellType10
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "屋内機" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "出力配分"
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 7).Border = LineBorder31
        TextCellType11.Multiline = True
        TextCellType11.WordWrap = True
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 7).CellType = TextCellType11
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "屋内機" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "必要能力"
        Me.spdACPMInside_Sheet1.ColumnHeader.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdACPMInside_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdACPMInside_Sheet1.ColumnHeader.Rows.Get(0).Height = 33.0!
        Me.spdACPMInside_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
        Me.spdACPMInside_Sheet1.Columns.Default.Resizable = False
        Me.spdACPMInside_Sheet1.Columns.Get(0).StyleName = "Text590633530309618125000"
        Me.spdACPMInside_Sheet1.Columns.Get(0).Width = 56.0!
        Me.spdACPMInside_Sheet1.Columns.Get(1).StyleName = "Text645633530309618125000"
        Me.spdACPMInside_Sheet1.Columns.Get(1).Width = 40.0!
        TextCellType12.MaxLength = 20
        TextCellType12.Multiline = True
        TextCellType12.WordWrap = True
        Me.spdACPMInside_Sheet1.Columns.Get(2).CellType = TextCellType12
        Me.spdACPMInside_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdACPMInside_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdACPMInside_Sheet1.Columns.Get(2).Width = 71.0!
        TextCellType13.MaxLength = 8
        TextCellType13.Multiline = True
        TextCellType13.WordWrap = True
        Me.spdACPMInside_Sheet1.Columns.Get(3).CellType = TextCellType13
        Me.spdACPMInside_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdACPMInside_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdACPMInside_Sheet1.Columns.Get(3).Width = 42.0!
        TextCellType14.MaxLength = 14
        TextCellType14.Multiline = True
        Me.spdACPMInside_Sheet1.Columns.Get(4).CellType = TextCellType14
        Me.spdACPMInside_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdACPMInside_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdACPMInside_Sheet1.Columns.Get(4).Width = 73.0!
        TextCellType15.MaxLength = 14
        TextCellType15.Multiline = True
        Me.spdACPMInside_Sheet1.Columns.Get(5).CellType = TextCellType15
        Me.spdACPMInside_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdACPMInside_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdACPMInside_Sheet1.Columns.Get(5).Width = 73.0!
        TextCellType16.MaxLength = 14
        TextCellType16.Multiline = True
        Me.spdACPMInside_Sheet1.Columns.Get(6).CellType = TextCellType16
        Me.spdACPMInside_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdACPMInside_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdACPMInside_Sheet1.Columns.Get(6).Width = 73.0!
        TextCellType17.MaxLength = 20
        TextCellType17.Multiline = True
        Me.spdACPMInside_Sheet1.Columns.Get(7).CellType = TextCellType17
        Me.spdACPMInside_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdACPMInside_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdACPMInside_Sheet1.Columns.Get(7).Width = 76.0!
        Me.spdACPMInside_Sheet1.DefaultStyleName = "Text347633530309617968750"
        Me.spdACPMInside_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.spdACPMInside_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdACPMInside_Sheet1.RowHeader.Columns.Get(0).Width = 38.0!
        Me.spdACPMInside_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdACPMInside_Sheet1.Rows.Default.Height = 31.0!
        Me.spdACPMInside_Sheet1.Rows.Default.Resizable = False
        Me.spdACPMInside_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'stbHeading
        '
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(590, 22)
        Me.stbHeading.SizingGrip = False
        Me.stbHeading.TabIndex = 14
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
        Me._stbHeading_Panel1.Text = "系統記号"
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
        Me._stbHeading_Panel2.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me._stbHeading_Panel2.Name = "_stbHeading_Panel2"
        Me._stbHeading_Panel2.Size = New System.Drawing.Size(86, 21)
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
        Me._stbHeading_Panel3.Size = New System.Drawing.Size(67, 22)
        Me._stbHeading_Panel3.Text = "系統名称"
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
        Me._stbHeading_Panel4.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me._stbHeading_Panel4.Name = "_stbHeading_Panel4"
        Me._stbHeading_Panel4.Size = New System.Drawing.Size(174, 21)
        Me._stbHeading_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblErrMessage
        '
        Me.lblErrMessage.BackColor = System.Drawing.SystemColors.Control
        Me.lblErrMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblErrMessage.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblErrMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblErrMessage.Location = New System.Drawing.Point(8, 315)
        Me.lblErrMessage.Name = "lblErrMessage"
        Me.lblErrMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblErrMessage.Size = New System.Drawing.Size(417, 15)
        Me.lblErrMessage.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me._lblChuui_0)
        Me.Panel1.Controls.Add(Me._lblChuui_1)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel1.Location = New System.Drawing.Point(359, 29)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel1.Size = New System.Drawing.Size(165, 16)
        Me.Panel1.TabIndex = 16
        Me.Panel1.Visible = False
        '
        '_lblChuui_0
        '
        Me._lblChuui_0.AutoSize = True
        Me._lblChuui_0.BackColor = System.Drawing.Color.Yellow
        Me._lblChuui_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblChuui_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblChuui_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblChuui_0.ForeColor = System.Drawing.Color.Red
        Me._lblChuui_0.Location = New System.Drawing.Point(12, 0)
        Me._lblChuui_0.Name = "_lblChuui_0"
        Me._lblChuui_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblChuui_0.Size = New System.Drawing.Size(31, 14)
        Me._lblChuui_0.TabIndex = 6
        Me._lblChuui_0.Text = "数字"
        Me._lblChuui_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblChuui_1
        '
        Me._lblChuui_1.BackColor = System.Drawing.Color.Transparent
        Me._lblChuui_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblChuui_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblChuui_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblChuui_1.Location = New System.Drawing.Point(42, 2)
        Me._lblChuui_1.Name = "_lblChuui_1"
        Me._lblChuui_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblChuui_1.Size = New System.Drawing.Size(121, 17)
        Me._lblChuui_1.TabIndex = 5
        Me._lblChuui_1.Text = "は選定図表の範囲外"
        '
        'frmMACPMOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(590, 371)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblErrMessage)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.tabMACPM)
        Me.Controls.Add(Me.stbHeading)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(39, 100)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMACPMOut"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "マルチパッケージ形空気調和機（屋外機）の算定"
        Me.tabMACPM.ResumeLayout(False)
        Me._tabMACPM_TabPage0.ResumeLayout(False)
        Me._pnlMACP_0.ResumeLayout(False)
        Me._picBasic_0.ResumeLayout(False)
        Me._picBasic_0.PerformLayout()
        Me._picBasic_1.ResumeLayout(False)
        Me._picBasic_1.PerformLayout()
        Me.Picture2.ResumeLayout(False)
        Me.Picture2.PerformLayout()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me._tabMACPM_TabPage1.ResumeLayout(False)
        Me._pnlMACP_1.ResumeLayout(False)
        Me.Picture3.ResumeLayout(False)
        Me.Picture3.PerformLayout()
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture4.ResumeLayout(False)
        Me.Picture5.ResumeLayout(False)
        Me.Picture15.ResumeLayout(False)
        Me._tabMACPM_TabPage2.ResumeLayout(False)
        Me._pnlMACP_2.ResumeLayout(False)
        Me._pnlMACP_2.PerformLayout()
        Me.Picture7.ResumeLayout(False)
        Me.Picture8.ResumeLayout(False)
        Me.Picture9.ResumeLayout(False)
        Me.Picture10.ResumeLayout(False)
        Me.Picture11.ResumeLayout(False)
        Me._tabMACPM_TabPage3.ResumeLayout(False)
        Me.Picture18.ResumeLayout(False)
        Me.Picture19.ResumeLayout(False)
        Me._pnlMACP_3.ResumeLayout(False)
        Me.Picture21.ResumeLayout(False)
        Me.Picture20.ResumeLayout(False)
        CType(Me.spdACPMInside, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdACPMInside_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region 
End Class
