Partial Class frmMACPMGU
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdCANCEL = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.tabMACPM = New System.Windows.Forms.TabControl
		Me._tabMACPM_TabPage0 = New System.Windows.Forms.TabPage
		Me._pnlMACP_0 = New System.Windows.Forms.Panel
		Me.chkKashitsu = New System.Windows.Forms.CheckBox
		Me._picBasic_4 = New System.Windows.Forms.Panel
		Me._lblBasic_11 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me._picBasic_3 = New System.Windows.Forms.Panel
		Me._lblBasic_26 = New System.Windows.Forms.Label
		Me._lblBasic_25 = New System.Windows.Forms.Label
		Me._lblBasic_24 = New System.Windows.Forms.Label
		Me._lblBasic_23 = New System.Windows.Forms.Label
		Me._lblBasic_22 = New System.Windows.Forms.Label
		Me._lblBasic_21 = New System.Windows.Forms.Label
		Me._lblPlanWBi_0 = New System.Windows.Forms.Label
		Me._lblPlanDBi_1 = New System.Windows.Forms.Label
		Me._lblPlanWBi_1 = New System.Windows.Forms.Label
		Me._lblPlanDBi_0 = New System.Windows.Forms.Label
		Me._lblBasic_28 = New System.Windows.Forms.Label
		Me._lblBasic_27 = New System.Windows.Forms.Label
		Me._lblBasic_19 = New System.Windows.Forms.Label
		Me._lblBasic_20 = New System.Windows.Forms.Label
		Me._lneBasic_2 = New System.Windows.Forms.Label
		Me._lneBasic_3 = New System.Windows.Forms.Label
		Me._lneBasic_1 = New System.Windows.Forms.Label
		Me._lneBasic_6 = New System.Windows.Forms.Label
		Me._lneBasic_4 = New System.Windows.Forms.Label
		Me._lneBasic_5 = New System.Windows.Forms.Label
		Me._lneBasic_7 = New System.Windows.Forms.Label
		Me._lneBasic_8 = New System.Windows.Forms.Label
		Me._picBasic_0 = New System.Windows.Forms.Panel
		Me._txtPlanK_1 = New System.Windows.Forms.TextBox
		Me._txtPlanK_0 = New System.Windows.Forms.TextBox
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me._lblBasic_4 = New System.Windows.Forms.Label
		Me._lblPlanHc_0 = New System.Windows.Forms.Label
		Me._lblBasic_1 = New System.Windows.Forms.Label
		Me._lblPlanHc_1 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me._picBasic_1 = New System.Windows.Forms.Panel
		Me._txtPlanK_3 = New System.Windows.Forms.TextBox
		Me._txtPlanK_2 = New System.Windows.Forms.TextBox
		Me._lblBasic_9 = New System.Windows.Forms.Label
		Me._lblBasic_10 = New System.Windows.Forms.Label
		Me._lblPlanHh_1 = New System.Windows.Forms.Label
		Me._lblBasic_5 = New System.Windows.Forms.Label
		Me._lblPlanHh_0 = New System.Windows.Forms.Label
		Me._lblBasic_8 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me._picBasic_2 = New System.Windows.Forms.Panel
		Me.lblSenGs2 = New System.Windows.Forms.Label
		Me._lblSenGs_1 = New System.Windows.Forms.Label
		Me._lblSenGs_0 = New System.Windows.Forms.Label
		Me._lblBasic_12 = New System.Windows.Forms.Label
		Me._lblBasic_15 = New System.Windows.Forms.Label
		Me._lblBasic_16 = New System.Windows.Forms.Label
		Me._lblBasic_17 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me._tabMACPM_TabPage1 = New System.Windows.Forms.TabPage
		Me._pnlMACP_1 = New System.Windows.Forms.Panel
		Me.Picture3 = New System.Windows.Forms.Panel
		Me._cboKatashiki_0 = New System.Windows.Forms.ComboBox
		Me._lblPlan_3 = New System.Windows.Forms.Label
		Me.Picture4 = New System.Windows.Forms.Panel
		Me._lblPlan_4 = New System.Windows.Forms.Label
		Me._lblKataban_0 = New System.Windows.Forms.Label
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.lblOA = New System.Windows.Forms.Label
		Me.picUnitGaiki = New System.Windows.Forms.PictureBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.lblCompGaiki = New System.Windows.Forms.Label
		Me.lblTwice = New System.Windows.Forms.Label
		Me.imnVeP = New System.Windows.Forms.TextBox
		Me.imnVeQ = New System.Windows.Forms.TextBox
		Me.imnFanMotor = New System.Windows.Forms.TextBox
		Me._picUNIT_0 = New System.Windows.Forms.PictureBox
		Me._lblPlan_15 = New System.Windows.Forms.Label
		Me._lblPlan_14 = New System.Windows.Forms.Label
		Me._lblPlan_13 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me._lblPlan_0 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me._lblPlan_1 = New System.Windows.Forms.Label
		Me.Picture2 = New System.Windows.Forms.Panel
		Me._imnKasitsuki_1 = New System.Windows.Forms.TextBox
		Me._imnKasitsuki_0 = New System.Windows.Forms.TextBox
		Me.cboKasitsuki = New System.Windows.Forms.ComboBox
		Me._lblPlan_26 = New System.Windows.Forms.Label
		Me._lblPlan_25 = New System.Windows.Forms.Label
		Me._lblPlan_24 = New System.Windows.Forms.Label
		Me._lblPlan_2 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me._tabMACPM_TabPage2 = New System.Windows.Forms.TabPage
		Me._pnlMACP_2 = New System.Windows.Forms.Panel
		Me.Picture9 = New System.Windows.Forms.Panel
		Me._cboKatashiki_1 = New System.Windows.Forms.ComboBox
		Me._lblPlan_5 = New System.Windows.Forms.Label
		Me.Picture10 = New System.Windows.Forms.Panel
		Me.cmdKatabanUp = New System.Windows.Forms.Button
		Me.cmdKatabanDown = New System.Windows.Forms.Button
		Me.UpDown1 = New System.Windows.Forms.HScrollBar
		Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me._lblKataban_1 = New System.Windows.Forms.Label
		Me._lblPlan_6 = New System.Windows.Forms.Label
		Me.cmdSantei = New System.Windows.Forms.Button
		Me.Picture5 = New System.Windows.Forms.Panel
		Me._lblrev_29 = New System.Windows.Forms.Label
		Me._lblrev_2 = New System.Windows.Forms.Label
		Me.lblHci = New System.Windows.Forms.Label
		Me.lblHhi = New System.Windows.Forms.Label
		Me.Picture6 = New System.Windows.Forms.Panel
		Me.txtKouteisa = New System.Windows.Forms.TextBox
		Me.lblComp = New System.Windows.Forms.Label
		Me._lblrev_4 = New System.Windows.Forms.Label
		Me._lblrev_3 = New System.Windows.Forms.Label
		Me.Picture16 = New System.Windows.Forms.Panel
		Me._lblRevWBi_1 = New System.Windows.Forms.Label
		Me._lblRevDBi_1 = New System.Windows.Forms.Label
		Me.Label116 = New System.Windows.Forms.Label
		Me.Label117 = New System.Windows.Forms.Label
		Me._lblrev_9 = New System.Windows.Forms.Label
		Me._lblRevWBi_0 = New System.Windows.Forms.Label
		Me._lblRevDBi_0 = New System.Windows.Forms.Label
		Me.Label118 = New System.Windows.Forms.Label
		Me.Label119 = New System.Windows.Forms.Label
		Me._lblrev_8 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me._lblCalc_13 = New System.Windows.Forms.Label
		Me._lblCalc_12 = New System.Windows.Forms.Label
		Me._lblCalc_14 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.Picture7 = New System.Windows.Forms.Panel
		Me.Label18 = New System.Windows.Forms.Label
		Me._lblrev_0 = New System.Windows.Forms.Label
		Me.lblRevH = New System.Windows.Forms.Label
		Me.lblRevC = New System.Windows.Forms.Label
		Me._lblrev_12 = New System.Windows.Forms.Label
		Me._lblrev_11 = New System.Windows.Forms.Label
		Me.Picture8 = New System.Windows.Forms.Panel
		Me._lblrev_1 = New System.Windows.Forms.Label
		Me._lblrHh_2 = New System.Windows.Forms.Label
		Me.lblHci1 = New System.Windows.Forms.Label
		Me._lblrHc_0 = New System.Windows.Forms.Label
		Me.lblHhi1 = New System.Windows.Forms.Label
		Me._lblrHc_2 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me._lblrHh_1 = New System.Windows.Forms.Label
		Me._Line1_35 = New System.Windows.Forms.Label
		Me._lblrHc_1 = New System.Windows.Forms.Label
		Me._Line1_34 = New System.Windows.Forms.Label
		Me._lblrHh_0 = New System.Windows.Forms.Label
		Me._lblrev_5 = New System.Windows.Forms.Label
		Me._lblrev_17 = New System.Windows.Forms.Label
		Me._lblrev_16 = New System.Windows.Forms.Label
		Me._tabMACPM_TabPage3 = New System.Windows.Forms.TabPage
		Me._pnlMACP_3 = New System.Windows.Forms.Panel
		Me.Picture15 = New System.Windows.Forms.Panel
		Me._lblCalcOndo_0 = New System.Windows.Forms.Label
		Me._lblCalcOndo_1 = New System.Windows.Forms.Label
		Me._lblCalcOndo_2 = New System.Windows.Forms.Label
		Me._lblCalcOndo_3 = New System.Windows.Forms.Label
		Me.cboOAHour = New System.Windows.Forms.ComboBox
		Me.Label23 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me._lblCalc_0 = New System.Windows.Forms.Label
		Me._lblCalc_1 = New System.Windows.Forms.Label
		Me._lblCalc_9 = New System.Windows.Forms.Label
		Me._lblCalc_11 = New System.Windows.Forms.Label
		Me._lblCalc_19 = New System.Windows.Forms.Label
		Me._lblCalc_20 = New System.Windows.Forms.Label
		Me._lblCalc_17 = New System.Windows.Forms.Label
		Me._lblCalc_18 = New System.Windows.Forms.Label
		Me.stbHeading = New System.Windows.Forms.StatusStrip
		Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbHeading_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbHeading_Panel6 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbHeading_Panel7 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbHeading_Panel8 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbHeading_Panel9 = New System.Windows.Forms.ToolStripStatusLabel
		Me._stbHeading_Panel10 = New System.Windows.Forms.ToolStripStatusLabel
		Me.lblErrMessage = New System.Windows.Forms.Label
		Me.Panel1 = New System.Windows.Forms.Panel
		Me._lblChuui_0 = New System.Windows.Forms.Label
		Me._lblChuui_1 = New System.Windows.Forms.Label
		Me.tabMACPM.SuspendLayout()
		Me._tabMACPM_TabPage0.SuspendLayout()
		Me._pnlMACP_0.SuspendLayout()
		Me._picBasic_4.SuspendLayout()
		Me._picBasic_3.SuspendLayout()
		Me._picBasic_0.SuspendLayout()
		Me._picBasic_1.SuspendLayout()
		Me._picBasic_2.SuspendLayout()
		Me._tabMACPM_TabPage1.SuspendLayout()
		Me._pnlMACP_1.SuspendLayout()
		Me.Picture3.SuspendLayout()
		Me.Picture4.SuspendLayout()
		Me.Picture1.SuspendLayout()
		CType(Me.picUnitGaiki, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture2.SuspendLayout()
		Me._tabMACPM_TabPage2.SuspendLayout()
		Me._pnlMACP_2.SuspendLayout()
		Me.Picture9.SuspendLayout()
		Me.Picture10.SuspendLayout()
		Me.Picture5.SuspendLayout()
		Me.Picture6.SuspendLayout()
		Me.Picture16.SuspendLayout()
		Me.Picture7.SuspendLayout()
		Me.Picture8.SuspendLayout()
		Me._tabMACPM_TabPage3.SuspendLayout()
		Me._pnlMACP_3.SuspendLayout()
		Me.Picture15.SuspendLayout()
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
		Me.cmdCANCEL.Location = New System.Drawing.Point(508, 338)
		Me.cmdCANCEL.Name = "cmdCANCEL"
		Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
		Me.cmdCANCEL.TabIndex = 18
		Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
		Me.cmdCANCEL.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(432, 338)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(73, 25)
		Me.cmdOK.TabIndex = 15
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'tabMACPM
		'
		Me.tabMACPM.Controls.Add(Me._tabMACPM_TabPage0)
		Me.tabMACPM.Controls.Add(Me._tabMACPM_TabPage1)
		Me.tabMACPM.Controls.Add(Me._tabMACPM_TabPage2)
		Me.tabMACPM.Controls.Add(Me._tabMACPM_TabPage3)
		Me.tabMACPM.ItemSize = New System.Drawing.Size(42, 24)
		Me.tabMACPM.Location = New System.Drawing.Point(8, 24)
		Me.tabMACPM.Name = "tabMACPM"
		Me.tabMACPM.SelectedIndex = 1
		Me.tabMACPM.Size = New System.Drawing.Size(573, 313)
		Me.tabMACPM.TabIndex = 130
		'
		'_tabMACPM_TabPage0
		'
		Me._tabMACPM_TabPage0.Controls.Add(Me._pnlMACP_0)
		Me._tabMACPM_TabPage0.Location = New System.Drawing.Point(4, 28)
		Me._tabMACPM_TabPage0.Name = "_tabMACPM_TabPage0"
		Me._tabMACPM_TabPage0.Size = New System.Drawing.Size(565, 281)
		Me._tabMACPM_TabPage0.TabIndex = 0
		Me._tabMACPM_TabPage0.Text = "基本条件"
		'
		'_pnlMACP_0
		'
		Me._pnlMACP_0.BackColor = System.Drawing.SystemColors.Control
		Me._pnlMACP_0.Controls.Add(Me.chkKashitsu)
		Me._pnlMACP_0.Controls.Add(Me._picBasic_4)
		Me._pnlMACP_0.Controls.Add(Me._picBasic_3)
		Me._pnlMACP_0.Controls.Add(Me._picBasic_0)
		Me._pnlMACP_0.Controls.Add(Me._picBasic_1)
		Me._pnlMACP_0.Controls.Add(Me._picBasic_2)
		Me._pnlMACP_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._pnlMACP_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._pnlMACP_0.Location = New System.Drawing.Point(4, 4)
		Me._pnlMACP_0.Name = "_pnlMACP_0"
		Me._pnlMACP_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._pnlMACP_0.Size = New System.Drawing.Size(565, 286)
		Me._pnlMACP_0.TabIndex = 0
		'
		'chkKashitsu
		'
		Me.chkKashitsu.BackColor = System.Drawing.SystemColors.Control
		Me.chkKashitsu.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkKashitsu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.chkKashitsu.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkKashitsu.Location = New System.Drawing.Point(68, 263)
		Me.chkKashitsu.Name = "chkKashitsu"
		Me.chkKashitsu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkKashitsu.Size = New System.Drawing.Size(421, 15)
		Me.chkKashitsu.TabIndex = 153
		Me.chkKashitsu.Text = "加湿量にすきま風・換気扇取入外気・換気量計算の給気を考慮しない"
		Me.chkKashitsu.UseVisualStyleBackColor = False
		'
		'_picBasic_4
		'
		Me._picBasic_4.BackColor = System.Drawing.SystemColors.Control
		Me._picBasic_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._picBasic_4.Controls.Add(Me._lblBasic_11)
		Me._picBasic_4.Controls.Add(Me.Label4)
		Me._picBasic_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._picBasic_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picBasic_4.Location = New System.Drawing.Point(264, 132)
		Me._picBasic_4.Name = "_picBasic_4"
		Me._picBasic_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picBasic_4.Size = New System.Drawing.Size(273, 21)
		Me._picBasic_4.TabIndex = 58
		'
		'_lblBasic_11
		'
		Me._lblBasic_11.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_11.Location = New System.Drawing.Point(232, 28)
		Me._lblBasic_11.Name = "_lblBasic_11"
		Me._lblBasic_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_11.Size = New System.Drawing.Size(41, 17)
		Me._lblBasic_11.TabIndex = 60
		Me._lblBasic_11.Text = "加熱"
		Me._lblBasic_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(72, 3)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(141, 21)
		Me.Label4.TabIndex = 59
		Me.Label4.Text = "空気状態　[℃]"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_picBasic_3
		'
		Me._picBasic_3.BackColor = System.Drawing.SystemColors.Control
		Me._picBasic_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._picBasic_3.Controls.Add(Me._lblBasic_26)
		Me._picBasic_3.Controls.Add(Me._lblBasic_25)
		Me._picBasic_3.Controls.Add(Me._lblBasic_24)
		Me._picBasic_3.Controls.Add(Me._lblBasic_23)
		Me._picBasic_3.Controls.Add(Me._lblBasic_22)
		Me._picBasic_3.Controls.Add(Me._lblBasic_21)
		Me._picBasic_3.Controls.Add(Me._lblPlanWBi_0)
		Me._picBasic_3.Controls.Add(Me._lblPlanDBi_1)
		Me._picBasic_3.Controls.Add(Me._lblPlanWBi_1)
		Me._picBasic_3.Controls.Add(Me._lblPlanDBi_0)
		Me._picBasic_3.Controls.Add(Me._lblBasic_28)
		Me._picBasic_3.Controls.Add(Me._lblBasic_27)
		Me._picBasic_3.Controls.Add(Me._lblBasic_19)
		Me._picBasic_3.Controls.Add(Me._lblBasic_20)
		Me._picBasic_3.Controls.Add(Me._lneBasic_2)
		Me._picBasic_3.Controls.Add(Me._lneBasic_3)
		Me._picBasic_3.Controls.Add(Me._lneBasic_1)
		Me._picBasic_3.Controls.Add(Me._lneBasic_6)
		Me._picBasic_3.Controls.Add(Me._lneBasic_4)
		Me._picBasic_3.Controls.Add(Me._lneBasic_5)
		Me._picBasic_3.Controls.Add(Me._lneBasic_7)
		Me._picBasic_3.Controls.Add(Me._lneBasic_8)
		Me._picBasic_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._picBasic_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picBasic_3.Location = New System.Drawing.Point(264, 152)
		Me._picBasic_3.Name = "_picBasic_3"
		Me._picBasic_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picBasic_3.Size = New System.Drawing.Size(273, 108)
		Me._picBasic_3.TabIndex = 43
		'
		'_lblBasic_26
		'
		Me._lblBasic_26.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_26.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_26.Location = New System.Drawing.Point(234, 30)
		Me._lblBasic_26.Name = "_lblBasic_26"
		Me._lblBasic_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_26.Size = New System.Drawing.Size(37, 15)
		Me._lblBasic_26.TabIndex = 57
		Me._lblBasic_26.Text = "加湿"
		Me._lblBasic_26.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblBasic_25
		'
		Me._lblBasic_25.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_25.Location = New System.Drawing.Point(195, 30)
		Me._lblBasic_25.Name = "_lblBasic_25"
		Me._lblBasic_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_25.Size = New System.Drawing.Size(37, 15)
		Me._lblBasic_25.TabIndex = 56
		Me._lblBasic_25.Text = "出口"
		Me._lblBasic_25.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblBasic_24
		'
		Me._lblBasic_24.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_24.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_24.Location = New System.Drawing.Point(155, 30)
		Me._lblBasic_24.Name = "_lblBasic_24"
		Me._lblBasic_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_24.Size = New System.Drawing.Size(37, 15)
		Me._lblBasic_24.TabIndex = 55
		Me._lblBasic_24.Text = "入口"
		Me._lblBasic_24.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblBasic_23
		'
		Me._lblBasic_23.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_23.Location = New System.Drawing.Point(115, 30)
		Me._lblBasic_23.Name = "_lblBasic_23"
		Me._lblBasic_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_23.Size = New System.Drawing.Size(37, 15)
		Me._lblBasic_23.TabIndex = 54
		Me._lblBasic_23.Text = "再熱"
		Me._lblBasic_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblBasic_22
		'
		Me._lblBasic_22.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_22.Location = New System.Drawing.Point(74, 30)
		Me._lblBasic_22.Name = "_lblBasic_22"
		Me._lblBasic_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_22.Size = New System.Drawing.Size(37, 15)
		Me._lblBasic_22.TabIndex = 53
		Me._lblBasic_22.Text = "出口"
		Me._lblBasic_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblBasic_21
		'
		Me._lblBasic_21.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_21.Location = New System.Drawing.Point(34, 30)
		Me._lblBasic_21.Name = "_lblBasic_21"
		Me._lblBasic_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_21.Size = New System.Drawing.Size(37, 15)
		Me._lblBasic_21.TabIndex = 52
		Me._lblBasic_21.Text = "入口"
		Me._lblBasic_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblPlanWBi_0
		'
		Me._lblPlanWBi_0.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanWBi_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanWBi_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanWBi_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanWBi_0.Location = New System.Drawing.Point(33, 78)
		Me._lblPlanWBi_0.Name = "_lblPlanWBi_0"
		Me._lblPlanWBi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanWBi_0.Size = New System.Drawing.Size(39, 17)
		Me._lblPlanWBi_0.TabIndex = 51
		Me._lblPlanWBi_0.Text = "...."
		Me._lblPlanWBi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblPlanDBi_1
		'
		Me._lblPlanDBi_1.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanDBi_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanDBi_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanDBi_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanDBi_1.Location = New System.Drawing.Point(153, 58)
		Me._lblPlanDBi_1.Name = "_lblPlanDBi_1"
		Me._lblPlanDBi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanDBi_1.Size = New System.Drawing.Size(39, 17)
		Me._lblPlanDBi_1.TabIndex = 50
		Me._lblPlanDBi_1.Text = "...."
		Me._lblPlanDBi_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblPlanWBi_1
		'
		Me._lblPlanWBi_1.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanWBi_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanWBi_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanWBi_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanWBi_1.Location = New System.Drawing.Point(153, 78)
		Me._lblPlanWBi_1.Name = "_lblPlanWBi_1"
		Me._lblPlanWBi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanWBi_1.Size = New System.Drawing.Size(39, 17)
		Me._lblPlanWBi_1.TabIndex = 49
		Me._lblPlanWBi_1.Text = "...."
		Me._lblPlanWBi_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblPlanDBi_0
		'
		Me._lblPlanDBi_0.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanDBi_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanDBi_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanDBi_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanDBi_0.Location = New System.Drawing.Point(33, 58)
		Me._lblPlanDBi_0.Name = "_lblPlanDBi_0"
		Me._lblPlanDBi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanDBi_0.Size = New System.Drawing.Size(39, 17)
		Me._lblPlanDBi_0.TabIndex = 48
		Me._lblPlanDBi_0.Text = "...."
		Me._lblPlanDBi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblBasic_28
		'
		Me._lblBasic_28.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_28.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_28.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_28.Location = New System.Drawing.Point(0, 78)
		Me._lblBasic_28.Name = "_lblBasic_28"
		Me._lblBasic_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_28.Size = New System.Drawing.Size(30, 17)
		Me._lblBasic_28.TabIndex = 47
		Me._lblBasic_28.Text = "WB"
		Me._lblBasic_28.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblBasic_27
		'
		Me._lblBasic_27.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_27.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_27.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_27.Location = New System.Drawing.Point(0, 58)
		Me._lblBasic_27.Name = "_lblBasic_27"
		Me._lblBasic_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_27.Size = New System.Drawing.Size(30, 17)
		Me._lblBasic_27.TabIndex = 46
		Me._lblBasic_27.Text = "DB"
		Me._lblBasic_27.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblBasic_19
		'
		Me._lblBasic_19.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_19.Location = New System.Drawing.Point(64, 4)
		Me._lblBasic_19.Name = "_lblBasic_19"
		Me._lblBasic_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_19.Size = New System.Drawing.Size(57, 15)
		Me._lblBasic_19.TabIndex = 45
		Me._lblBasic_19.Text = "冷却"
		Me._lblBasic_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblBasic_20
		'
		Me._lblBasic_20.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_20.Location = New System.Drawing.Point(180, 4)
		Me._lblBasic_20.Name = "_lblBasic_20"
		Me._lblBasic_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_20.Size = New System.Drawing.Size(65, 15)
		Me._lblBasic_20.TabIndex = 44
		Me._lblBasic_20.Text = "加熱"
		Me._lblBasic_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lneBasic_2
		'
		Me._lneBasic_2.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_2.Location = New System.Drawing.Point(0, 48)
		Me._lneBasic_2.Name = "_lneBasic_2"
		Me._lneBasic_2.Size = New System.Drawing.Size(271, 1)
		Me._lneBasic_2.TabIndex = 58
		'
		'_lneBasic_3
		'
		Me._lneBasic_3.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_3.Location = New System.Drawing.Point(32, 0)
		Me._lneBasic_3.Name = "_lneBasic_3"
		Me._lneBasic_3.Size = New System.Drawing.Size(1, 103)
		Me._lneBasic_3.TabIndex = 59
		'
		'_lneBasic_1
		'
		Me._lneBasic_1.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_1.Location = New System.Drawing.Point(32, 24)
		Me._lneBasic_1.Name = "_lneBasic_1"
		Me._lneBasic_1.Size = New System.Drawing.Size(239, 1)
		Me._lneBasic_1.TabIndex = 60
		'
		'_lneBasic_6
		'
		Me._lneBasic_6.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_6.Location = New System.Drawing.Point(152, 0)
		Me._lneBasic_6.Name = "_lneBasic_6"
		Me._lneBasic_6.Size = New System.Drawing.Size(1, 103)
		Me._lneBasic_6.TabIndex = 61
		'
		'_lneBasic_4
		'
		Me._lneBasic_4.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_4.Location = New System.Drawing.Point(72, 25)
		Me._lneBasic_4.Name = "_lneBasic_4"
		Me._lneBasic_4.Size = New System.Drawing.Size(1, 79)
		Me._lneBasic_4.TabIndex = 62
		'
		'_lneBasic_5
		'
		Me._lneBasic_5.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_5.Location = New System.Drawing.Point(112, 24)
		Me._lneBasic_5.Name = "_lneBasic_5"
		Me._lneBasic_5.Size = New System.Drawing.Size(1, 79)
		Me._lneBasic_5.TabIndex = 63
		'
		'_lneBasic_7
		'
		Me._lneBasic_7.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_7.Location = New System.Drawing.Point(192, 24)
		Me._lneBasic_7.Name = "_lneBasic_7"
		Me._lneBasic_7.Size = New System.Drawing.Size(1, 79)
		Me._lneBasic_7.TabIndex = 64
		'
		'_lneBasic_8
		'
		Me._lneBasic_8.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_8.Location = New System.Drawing.Point(232, 24)
		Me._lneBasic_8.Name = "_lneBasic_8"
		Me._lneBasic_8.Size = New System.Drawing.Size(1, 79)
		Me._lneBasic_8.TabIndex = 65
		'
		'_picBasic_0
		'
		Me._picBasic_0.BackColor = System.Drawing.SystemColors.Control
		Me._picBasic_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._picBasic_0.Controls.Add(Me._txtPlanK_1)
		Me._picBasic_0.Controls.Add(Me._txtPlanK_0)
		Me._picBasic_0.Controls.Add(Me.Label13)
		Me._picBasic_0.Controls.Add(Me.Label5)
		Me._picBasic_0.Controls.Add(Me._lblBasic_4)
		Me._picBasic_0.Controls.Add(Me._lblPlanHc_0)
		Me._picBasic_0.Controls.Add(Me._lblBasic_1)
		Me._picBasic_0.Controls.Add(Me._lblPlanHc_1)
		Me._picBasic_0.Controls.Add(Me.Label14)
		Me._picBasic_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picBasic_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picBasic_0.Location = New System.Drawing.Point(20, 8)
		Me._picBasic_0.Name = "_picBasic_0"
		Me._picBasic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picBasic_0.Size = New System.Drawing.Size(245, 125)
		Me._picBasic_0.TabIndex = 6
		'
		'_txtPlanK_1
		'
		Me._txtPlanK_1.AcceptsReturn = True
		Me._txtPlanK_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtPlanK_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtPlanK_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtPlanK_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtPlanK_1.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._txtPlanK_1.Location = New System.Drawing.Point(200, 83)
		Me._txtPlanK_1.MaxLength = 4
		Me._txtPlanK_1.Name = "_txtPlanK_1"
		Me._txtPlanK_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtPlanK_1.Size = New System.Drawing.Size(41, 22)
		Me._txtPlanK_1.TabIndex = 3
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
		Me._txtPlanK_0.Location = New System.Drawing.Point(200, 62)
		Me._txtPlanK_0.MaxLength = 4
		Me._txtPlanK_0.Name = "_txtPlanK_0"
		Me._txtPlanK_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtPlanK_0.Size = New System.Drawing.Size(41, 22)
		Me._txtPlanK_0.TabIndex = 2
		Me._txtPlanK_0.Tag = "4,2,1,1.1"
		Me._txtPlanK_0.Text = "1.00"
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.Color.Transparent
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(48, 87)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(161, 17)
		Me.Label13.TabIndex = 42
		Me.Label13.Text = "　Ｋ5：能力補償係数 ＝"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(48, 105)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(193, 17)
		Me.Label5.TabIndex = 41
		Me.Label5.Text = "　ｑci：冷房全熱負荷  [kW]"
		'
		'_lblBasic_4
		'
		Me._lblBasic_4.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_4.Location = New System.Drawing.Point(48, 68)
		Me._lblBasic_4.Name = "_lblBasic_4"
		Me._lblBasic_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_4.Size = New System.Drawing.Size(148, 17)
		Me._lblBasic_4.TabIndex = 40
		Me._lblBasic_4.Text = "　Ｋ4：経年係数 ＝"
		'
		'_lblPlanHc_0
		'
		Me._lblPlanHc_0.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanHc_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanHc_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanHc_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanHc_0.Location = New System.Drawing.Point(16, 34)
		Me._lblPlanHc_0.Name = "_lblPlanHc_0"
		Me._lblPlanHc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanHc_0.Size = New System.Drawing.Size(197, 16)
		Me._lblPlanHc_0.TabIndex = 39
		Me._lblPlanHc_0.Text = "　   ＝....×....× ...."
		'
		'_lblBasic_1
		'
		Me._lblBasic_1.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_1.Location = New System.Drawing.Point(16, 20)
		Me._lblBasic_1.Name = "_lblBasic_1"
		Me._lblBasic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_1.Size = New System.Drawing.Size(189, 16)
		Me._lblBasic_1.TabIndex = 38
		Me._lblBasic_1.Text = "　Ｈci＝Ｋ4・Ｋ5・ｑci"
		'
		'_lblPlanHc_1
		'
		Me._lblPlanHc_1.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanHc_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanHc_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanHc_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanHc_1.Location = New System.Drawing.Point(16, 49)
		Me._lblPlanHc_1.Name = "_lblPlanHc_1"
		Me._lblPlanHc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanHc_1.Size = New System.Drawing.Size(185, 16)
		Me._lblPlanHc_1.TabIndex = 37
		Me._lblPlanHc_1.Text = "　   ≒ ...."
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
		Me.Label14.Size = New System.Drawing.Size(161, 21)
		Me.Label14.TabIndex = 36
		Me.Label14.Text = " 冷房能力　Ｈc　　[kW]"
		'
		'_picBasic_1
		'
		Me._picBasic_1.BackColor = System.Drawing.SystemColors.Control
		Me._picBasic_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._picBasic_1.Controls.Add(Me._txtPlanK_3)
		Me._picBasic_1.Controls.Add(Me._txtPlanK_2)
		Me._picBasic_1.Controls.Add(Me._lblBasic_9)
		Me._picBasic_1.Controls.Add(Me._lblBasic_10)
		Me._picBasic_1.Controls.Add(Me._lblPlanHh_1)
		Me._picBasic_1.Controls.Add(Me._lblBasic_5)
		Me._picBasic_1.Controls.Add(Me._lblPlanHh_0)
		Me._picBasic_1.Controls.Add(Me._lblBasic_8)
		Me._picBasic_1.Controls.Add(Me.Label15)
		Me._picBasic_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._picBasic_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picBasic_1.Location = New System.Drawing.Point(20, 132)
		Me._picBasic_1.Name = "_picBasic_1"
		Me._picBasic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picBasic_1.Size = New System.Drawing.Size(245, 128)
		Me._picBasic_1.TabIndex = 7
		'
		'_txtPlanK_3
		'
		Me._txtPlanK_3.AcceptsReturn = True
		Me._txtPlanK_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtPlanK_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtPlanK_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtPlanK_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtPlanK_3.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._txtPlanK_3.Location = New System.Drawing.Point(200, 84)
		Me._txtPlanK_3.MaxLength = 4
		Me._txtPlanK_3.Name = "_txtPlanK_3"
		Me._txtPlanK_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtPlanK_3.Size = New System.Drawing.Size(41, 22)
		Me._txtPlanK_3.TabIndex = 5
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
		Me._txtPlanK_2.Location = New System.Drawing.Point(200, 64)
		Me._txtPlanK_2.MaxLength = 4
		Me._txtPlanK_2.Name = "_txtPlanK_2"
		Me._txtPlanK_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtPlanK_2.Size = New System.Drawing.Size(41, 22)
		Me._txtPlanK_2.TabIndex = 4
		Me._txtPlanK_2.Tag = "4,2,1,1.1"
		Me._txtPlanK_2.Text = "1.00"
		'
		'_lblBasic_9
		'
		Me._lblBasic_9.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_9.Location = New System.Drawing.Point(52, 89)
		Me._lblBasic_9.Name = "_lblBasic_9"
		Me._lblBasic_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_9.Size = New System.Drawing.Size(161, 17)
		Me._lblBasic_9.TabIndex = 34
		Me._lblBasic_9.Text = "　Ｋ5：能力補償係数 ＝"
		'
		'_lblBasic_10
		'
		Me._lblBasic_10.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_10.Location = New System.Drawing.Point(52, 108)
		Me._lblBasic_10.Name = "_lblBasic_10"
		Me._lblBasic_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_10.Size = New System.Drawing.Size(193, 17)
		Me._lblBasic_10.TabIndex = 33
		Me._lblBasic_10.Text = "　ｑhi：暖房全熱負荷  [kW]"
		'
		'_lblPlanHh_1
		'
		Me._lblPlanHh_1.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanHh_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanHh_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanHh_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanHh_1.Location = New System.Drawing.Point(16, 49)
		Me._lblPlanHh_1.Name = "_lblPlanHh_1"
		Me._lblPlanHh_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanHh_1.Size = New System.Drawing.Size(185, 16)
		Me._lblPlanHh_1.TabIndex = 32
		Me._lblPlanHh_1.Text = "　   ≒ ...."
		'
		'_lblBasic_5
		'
		Me._lblBasic_5.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_5.Location = New System.Drawing.Point(16, 20)
		Me._lblBasic_5.Name = "_lblBasic_5"
		Me._lblBasic_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_5.Size = New System.Drawing.Size(185, 16)
		Me._lblBasic_5.TabIndex = 31
		Me._lblBasic_5.Text = "　Ｈhi＝Ｋ4・Ｋ5・ｑhi"
		'
		'_lblPlanHh_0
		'
		Me._lblPlanHh_0.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanHh_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanHh_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanHh_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanHh_0.Location = New System.Drawing.Point(16, 35)
		Me._lblPlanHh_0.Name = "_lblPlanHh_0"
		Me._lblPlanHh_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanHh_0.Size = New System.Drawing.Size(197, 16)
		Me._lblPlanHh_0.TabIndex = 30
		Me._lblPlanHh_0.Text = "　   ＝....×....× ...."
		'
		'_lblBasic_8
		'
		Me._lblBasic_8.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_8.Location = New System.Drawing.Point(52, 70)
		Me._lblBasic_8.Name = "_lblBasic_8"
		Me._lblBasic_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_8.Size = New System.Drawing.Size(145, 17)
		Me._lblBasic_8.TabIndex = 29
		Me._lblBasic_8.Text = "　Ｋ4：経年係数 ＝"
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.Color.Transparent
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(8, 4)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(161, 21)
		Me.Label15.TabIndex = 28
		Me.Label15.Text = " 暖房能力　Ｈh　　[kW]"
		'
		'_picBasic_2
		'
		Me._picBasic_2.BackColor = System.Drawing.SystemColors.Control
		Me._picBasic_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._picBasic_2.Controls.Add(Me.lblSenGs2)
		Me._picBasic_2.Controls.Add(Me._lblSenGs_1)
		Me._picBasic_2.Controls.Add(Me._lblSenGs_0)
		Me._picBasic_2.Controls.Add(Me._lblBasic_12)
		Me._picBasic_2.Controls.Add(Me._lblBasic_15)
		Me._picBasic_2.Controls.Add(Me._lblBasic_16)
		Me._picBasic_2.Controls.Add(Me._lblBasic_17)
		Me._picBasic_2.Controls.Add(Me.Label16)
		Me._picBasic_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._picBasic_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picBasic_2.Location = New System.Drawing.Point(264, 8)
		Me._picBasic_2.Name = "_picBasic_2"
		Me._picBasic_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picBasic_2.Size = New System.Drawing.Size(273, 125)
		Me._picBasic_2.TabIndex = 19
		'
		'lblSenGs2
		'
		Me.lblSenGs2.BackColor = System.Drawing.Color.Transparent
		Me.lblSenGs2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSenGs2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblSenGs2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSenGs2.Location = New System.Drawing.Point(22, 48)
		Me.lblSenGs2.Name = "lblSenGs2"
		Me.lblSenGs2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSenGs2.Size = New System.Drawing.Size(247, 13)
		Me.lblSenGs2.TabIndex = 27
		Me.lblSenGs2.Text = "   ＝...× ...×(......－......)"
		'
		'_lblSenGs_1
		'
		Me._lblSenGs_1.BackColor = System.Drawing.Color.Transparent
		Me._lblSenGs_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSenGs_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSenGs_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSenGs_1.Location = New System.Drawing.Point(22, 61)
		Me._lblSenGs_1.Name = "_lblSenGs_1"
		Me._lblSenGs_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSenGs_1.Size = New System.Drawing.Size(89, 13)
		Me._lblSenGs_1.TabIndex = 26
		Me._lblSenGs_1.Text = "   ＝ ..."
		'
		'_lblSenGs_0
		'
		Me._lblSenGs_0.BackColor = System.Drawing.Color.Transparent
		Me._lblSenGs_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSenGs_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSenGs_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSenGs_0.Location = New System.Drawing.Point(22, 33)
		Me._lblSenGs_0.Name = "_lblSenGs_0"
		Me._lblSenGs_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSenGs_0.Size = New System.Drawing.Size(247, 13)
		Me._lblSenGs_0.TabIndex = 25
		Me._lblSenGs_0.Text = "   ＝...× ...×(......－......)"
		'
		'_lblBasic_12
		'
		Me._lblBasic_12.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_12.Location = New System.Drawing.Point(22, 17)
		Me._lblBasic_12.Name = "_lblBasic_12"
		Me._lblBasic_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_12.Size = New System.Drawing.Size(225, 13)
		Me._lblBasic_12.TabIndex = 24
		Me._lblBasic_12.Text = "Ｇs＝1.2 Ｑo(x1－x2)"
		'
		'_lblBasic_15
		'
		Me._lblBasic_15.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_15.Location = New System.Drawing.Point(12, 74)
		Me._lblBasic_15.Name = "_lblBasic_15"
		Me._lblBasic_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_15.Size = New System.Drawing.Size(113, 14)
		Me._lblBasic_15.TabIndex = 23
		Me._lblBasic_15.Text = "Ｑo：外気量"
		'
		'_lblBasic_16
		'
		Me._lblBasic_16.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_16.Location = New System.Drawing.Point(12, 89)
		Me._lblBasic_16.Name = "_lblBasic_16"
		Me._lblBasic_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_16.Size = New System.Drawing.Size(256, 15)
		Me._lblBasic_16.TabIndex = 22
		Me._lblBasic_16.Text = "x1 ：室内空気の絶対湿度 [kg/kg(DA)]"
		'
		'_lblBasic_17
		'
		Me._lblBasic_17.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_17.Location = New System.Drawing.Point(12, 105)
		Me._lblBasic_17.Name = "_lblBasic_17"
		Me._lblBasic_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_17.Size = New System.Drawing.Size(255, 15)
		Me._lblBasic_17.TabIndex = 21
		Me._lblBasic_17.Text = "x2 ：外気の絶対湿度       [kg/kg(DA)]"
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.Color.Transparent
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(12, 1)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(149, 14)
		Me.Label16.TabIndex = 20
		Me.Label16.Text = "加湿量　Ｇs　　[kg/h]"
		'
		'_tabMACPM_TabPage1
		'
		Me._tabMACPM_TabPage1.Controls.Add(Me._pnlMACP_1)
		Me._tabMACPM_TabPage1.Location = New System.Drawing.Point(4, 28)
		Me._tabMACPM_TabPage1.Name = "_tabMACPM_TabPage1"
		Me._tabMACPM_TabPage1.Size = New System.Drawing.Size(565, 281)
		Me._tabMACPM_TabPage1.TabIndex = 1
		Me._tabMACPM_TabPage1.Text = "設計仕様"
		'
		'_pnlMACP_1
		'
		Me._pnlMACP_1.BackColor = System.Drawing.SystemColors.Control
		Me._pnlMACP_1.Controls.Add(Me.Picture3)
		Me._pnlMACP_1.Controls.Add(Me.Picture4)
		Me._pnlMACP_1.Controls.Add(Me.Picture1)
		Me._pnlMACP_1.Controls.Add(Me.Picture2)
		Me._pnlMACP_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._pnlMACP_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._pnlMACP_1.Location = New System.Drawing.Point(2, 3)
		Me._pnlMACP_1.Name = "_pnlMACP_1"
		Me._pnlMACP_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._pnlMACP_1.Size = New System.Drawing.Size(565, 261)
		Me._pnlMACP_1.TabIndex = 61
		'
		'Picture3
		'
		Me.Picture3.BackColor = System.Drawing.SystemColors.Control
		Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture3.Controls.Add(Me._cboKatashiki_0)
		Me.Picture3.Controls.Add(Me._lblPlan_3)
		Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture3.Location = New System.Drawing.Point(48, 20)
		Me.Picture3.Name = "Picture3"
		Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture3.Size = New System.Drawing.Size(305, 37)
		Me.Picture3.TabIndex = 62
		'
		'_cboKatashiki_0
		'
		Me._cboKatashiki_0.BackColor = System.Drawing.SystemColors.Window
		Me._cboKatashiki_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cboKatashiki_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboKatashiki_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cboKatashiki_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cboKatashiki_0.Location = New System.Drawing.Point(60, 4)
		Me._cboKatashiki_0.Name = "_cboKatashiki_0"
		Me._cboKatashiki_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cboKatashiki_0.Size = New System.Drawing.Size(229, 21)
		Me._cboKatashiki_0.TabIndex = 5
		'
		'_lblPlan_3
		'
		Me._lblPlan_3.BackColor = System.Drawing.Color.Transparent
		Me._lblPlan_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlan_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlan_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlan_3.Location = New System.Drawing.Point(8, 8)
		Me._lblPlan_3.Name = "_lblPlan_3"
		Me._lblPlan_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlan_3.Size = New System.Drawing.Size(41, 21)
		Me._lblPlan_3.TabIndex = 82
		Me._lblPlan_3.Text = "形式"
		'
		'Picture4
		'
		Me.Picture4.BackColor = System.Drawing.SystemColors.Control
		Me.Picture4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture4.Controls.Add(Me._lblPlan_4)
		Me.Picture4.Controls.Add(Me._lblKataban_0)
		Me.Picture4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture4.Location = New System.Drawing.Point(352, 20)
		Me.Picture4.Name = "Picture4"
		Me.Picture4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture4.Size = New System.Drawing.Size(169, 37)
		Me.Picture4.TabIndex = 78
		'
		'_lblPlan_4
		'
		Me._lblPlan_4.BackColor = System.Drawing.Color.Transparent
		Me._lblPlan_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlan_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlan_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlan_4.Location = New System.Drawing.Point(8, 8)
		Me._lblPlan_4.Name = "_lblPlan_4"
		Me._lblPlan_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlan_4.Size = New System.Drawing.Size(42, 21)
		Me._lblPlan_4.TabIndex = 80
		Me._lblPlan_4.Text = "形番"
		'
		'_lblKataban_0
		'
		Me._lblKataban_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblKataban_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKataban_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKataban_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKataban_0.Location = New System.Drawing.Point(56, 8)
		Me._lblKataban_0.Name = "_lblKataban_0"
		Me._lblKataban_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKataban_0.Size = New System.Drawing.Size(77, 19)
		Me._lblKataban_0.TabIndex = 79
		Me._lblKataban_0.Text = "ACp-"
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Controls.Add(Me.lblOA)
		Me.Picture1.Controls.Add(Me.picUnitGaiki)
		Me.Picture1.Controls.Add(Me.Label3)
		Me.Picture1.Controls.Add(Me.lblCompGaiki)
		Me.Picture1.Controls.Add(Me.lblTwice)
		Me.Picture1.Controls.Add(Me.imnVeP)
		Me.Picture1.Controls.Add(Me.imnVeQ)
		Me.Picture1.Controls.Add(Me.imnFanMotor)
		Me.Picture1.Controls.Add(Me._picUNIT_0)
		Me.Picture1.Controls.Add(Me._lblPlan_15)
		Me.Picture1.Controls.Add(Me._lblPlan_14)
		Me.Picture1.Controls.Add(Me._lblPlan_13)
		Me.Picture1.Controls.Add(Me.Label8)
		Me.Picture1.Controls.Add(Me.Label1)
		Me.Picture1.Controls.Add(Me._lblPlan_0)
		Me.Picture1.Controls.Add(Me.Label10)
		Me.Picture1.Controls.Add(Me._lblPlan_1)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(48, 56)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(473, 93)
		Me.Picture1.TabIndex = 68
		'
		'lblOA
		'
		Me.lblOA.BackColor = System.Drawing.SystemColors.Control
		Me.lblOA.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblOA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblOA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblOA.Location = New System.Drawing.Point(358, 35)
		Me.lblOA.Name = "lblOA"
		Me.lblOA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblOA.Size = New System.Drawing.Size(57, 17)
		Me.lblOA.TabIndex = 128
		Me.lblOA.Text = "27800"
		Me.lblOA.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'picUnitGaiki
		'
		Me.picUnitGaiki.BackColor = System.Drawing.SystemColors.Control
		Me.picUnitGaiki.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picUnitGaiki.Cursor = System.Windows.Forms.Cursors.Default
		Me.picUnitGaiki.Enabled = False
		Me.picUnitGaiki.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picUnitGaiki.Location = New System.Drawing.Point(421, 34)
		Me.picUnitGaiki.Name = "picUnitGaiki"
		Me.picUnitGaiki.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picUnitGaiki.Size = New System.Drawing.Size(45, 18)
		Me.picUnitGaiki.TabIndex = 81
		Me.picUnitGaiki.TabStop = False
		Me.picUnitGaiki.Tag = "3"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(268, 37)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(91, 14)
		Me.Label3.TabIndex = 80
		Me.Label3.Text = "空調機外気量"
		'
		'lblCompGaiki
		'
		Me.lblCompGaiki.AutoSize = True
		Me.lblCompGaiki.Location = New System.Drawing.Point(247, 37)
		Me.lblCompGaiki.Name = "lblCompGaiki"
		Me.lblCompGaiki.Size = New System.Drawing.Size(21, 14)
		Me.lblCompGaiki.TabIndex = 79
		Me.lblCompGaiki.Text = "＞"
		'
		'lblTwice
		'
		Me.lblTwice.AutoSize = True
		Me.lblTwice.Location = New System.Drawing.Point(247, 15)
		Me.lblTwice.Name = "lblTwice"
		Me.lblTwice.Size = New System.Drawing.Size(28, 14)
		Me.lblTwice.TabIndex = 78
		Me.lblTwice.Text = "×2"
		'
		'imnVeP
		'
		Me.imnVeP.AcceptsReturn = True
		Me.imnVeP.BackColor = System.Drawing.SystemColors.Window
		Me.imnVeP.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.imnVeP.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.imnVeP.ForeColor = System.Drawing.SystemColors.WindowText
		Me.imnVeP.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.imnVeP.Location = New System.Drawing.Point(194, 56)
		Me.imnVeP.MaxLength = 5
		Me.imnVeP.Name = "imnVeP"
		Me.imnVeP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.imnVeP.Size = New System.Drawing.Size(49, 22)
		Me.imnVeP.TabIndex = 8
		Me.imnVeP.Tag = "5,1,0,999.9"
		Me.imnVeP.Text = "0"
		'
		'imnVeQ
		'
		Me.imnVeQ.AcceptsReturn = True
		Me.imnVeQ.BackColor = System.Drawing.SystemColors.Window
		Me.imnVeQ.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.imnVeQ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.imnVeQ.ForeColor = System.Drawing.SystemColors.WindowText
		Me.imnVeQ.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.imnVeQ.Location = New System.Drawing.Point(194, 34)
		Me.imnVeQ.MaxLength = 5
		Me.imnVeQ.Name = "imnVeQ"
		Me.imnVeQ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.imnVeQ.Size = New System.Drawing.Size(49, 22)
		Me.imnVeQ.TabIndex = 7
		Me.imnVeQ.Tag = "5,0,0,99999"
		Me.imnVeQ.Text = "0"
		'
		'imnFanMotor
		'
		Me.imnFanMotor.AcceptsReturn = True
		Me.imnFanMotor.BackColor = System.Drawing.SystemColors.Window
		Me.imnFanMotor.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.imnFanMotor.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.imnFanMotor.ForeColor = System.Drawing.SystemColors.WindowText
		Me.imnFanMotor.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.imnFanMotor.Location = New System.Drawing.Point(194, 12)
		Me.imnFanMotor.MaxLength = 4
		Me.imnFanMotor.Name = "imnFanMotor"
		Me.imnFanMotor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.imnFanMotor.Size = New System.Drawing.Size(49, 22)
		Me.imnFanMotor.TabIndex = 6
		Me.imnFanMotor.Tag = "5,3,0,9.999"
		Me.imnFanMotor.Text = "0.01"
		'
		'_picUNIT_0
		'
		Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_0.Enabled = False
		Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_0.Location = New System.Drawing.Point(146, 37)
		Me._picUNIT_0.Name = "_picUNIT_0"
		Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_0.Size = New System.Drawing.Size(45, 18)
		Me._picUNIT_0.TabIndex = 69
		Me._picUNIT_0.TabStop = False
		Me._picUNIT_0.Tag = "3"
		'
		'_lblPlan_15
		'
		Me._lblPlan_15.BackColor = System.Drawing.SystemColors.Control
		Me._lblPlan_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlan_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlan_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlan_15.Location = New System.Drawing.Point(58, 62)
		Me._lblPlan_15.Name = "_lblPlan_15"
		Me._lblPlan_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlan_15.Size = New System.Drawing.Size(71, 15)
		Me._lblPlan_15.TabIndex = 77
		Me._lblPlan_15.Text = "機外静圧"
		'
		'_lblPlan_14
		'
		Me._lblPlan_14.BackColor = System.Drawing.SystemColors.Control
		Me._lblPlan_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlan_14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlan_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlan_14.Location = New System.Drawing.Point(58, 37)
		Me._lblPlan_14.Name = "_lblPlan_14"
		Me._lblPlan_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlan_14.Size = New System.Drawing.Size(57, 15)
		Me._lblPlan_14.TabIndex = 76
		Me._lblPlan_14.Text = "送風量"
		'
		'_lblPlan_13
		'
		Me._lblPlan_13.BackColor = System.Drawing.SystemColors.Control
		Me._lblPlan_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlan_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlan_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlan_13.Location = New System.Drawing.Point(58, 14)
		Me._lblPlan_13.Name = "_lblPlan_13"
		Me._lblPlan_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlan_13.Size = New System.Drawing.Size(135, 17)
		Me._lblPlan_13.TabIndex = 75
		Me._lblPlan_13.Text = "電動機出力    [kW]"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(144, 62)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(41, 17)
		Me.Label8.TabIndex = 74
		Me.Label8.Text = "[Pa]"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(52, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(3, 100)
		Me.Label1.TabIndex = 73
		'
		'_lblPlan_0
		'
		Me._lblPlan_0.BackColor = System.Drawing.Color.Transparent
		Me._lblPlan_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlan_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlan_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlan_0.Location = New System.Drawing.Point(28, 20)
		Me._lblPlan_0.Name = "_lblPlan_0"
		Me._lblPlan_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlan_0.Size = New System.Drawing.Size(21, 57)
		Me._lblPlan_0.TabIndex = 72
		Me._lblPlan_0.Text = "屋　内"
		Me._lblPlan_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(24, 0)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(3, 100)
		Me.Label10.TabIndex = 71
		'
		'_lblPlan_1
		'
		Me._lblPlan_1.BackColor = System.Drawing.Color.Transparent
		Me._lblPlan_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlan_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlan_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlan_1.Location = New System.Drawing.Point(0, 20)
		Me._lblPlan_1.Name = "_lblPlan_1"
		Me._lblPlan_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlan_1.Size = New System.Drawing.Size(21, 57)
		Me._lblPlan_1.TabIndex = 70
		Me._lblPlan_1.Text = "送風機"
		Me._lblPlan_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Picture2
		'
		Me.Picture2.BackColor = System.Drawing.SystemColors.Control
		Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture2.Controls.Add(Me._imnKasitsuki_1)
		Me.Picture2.Controls.Add(Me._imnKasitsuki_0)
		Me.Picture2.Controls.Add(Me.cboKasitsuki)
		Me.Picture2.Controls.Add(Me._lblPlan_26)
		Me.Picture2.Controls.Add(Me._lblPlan_25)
		Me.Picture2.Controls.Add(Me._lblPlan_24)
		Me.Picture2.Controls.Add(Me._lblPlan_2)
		Me.Picture2.Controls.Add(Me.Label9)
		Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.Location = New System.Drawing.Point(48, 148)
		Me.Picture2.Name = "Picture2"
		Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture2.Size = New System.Drawing.Size(473, 97)
		Me.Picture2.TabIndex = 81
		'
		'_imnKasitsuki_1
		'
		Me._imnKasitsuki_1.AcceptsReturn = True
		Me._imnKasitsuki_1.BackColor = System.Drawing.SystemColors.Window
		Me._imnKasitsuki_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._imnKasitsuki_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._imnKasitsuki_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._imnKasitsuki_1.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._imnKasitsuki_1.Location = New System.Drawing.Point(216, 64)
		Me._imnKasitsuki_1.MaxLength = 5
		Me._imnKasitsuki_1.Name = "_imnKasitsuki_1"
		Me._imnKasitsuki_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._imnKasitsuki_1.Size = New System.Drawing.Size(49, 22)
		Me._imnKasitsuki_1.TabIndex = 11
		Me._imnKasitsuki_1.Tag = "5,2,0.00,99.99"
		Me._imnKasitsuki_1.Text = "0.00"
		'
		'_imnKasitsuki_0
		'
		Me._imnKasitsuki_0.AcceptsReturn = True
		Me._imnKasitsuki_0.BackColor = System.Drawing.SystemColors.Window
		Me._imnKasitsuki_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._imnKasitsuki_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._imnKasitsuki_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._imnKasitsuki_0.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._imnKasitsuki_0.Location = New System.Drawing.Point(216, 40)
		Me._imnKasitsuki_0.MaxLength = 4
		Me._imnKasitsuki_0.Name = "_imnKasitsuki_0"
		Me._imnKasitsuki_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._imnKasitsuki_0.Size = New System.Drawing.Size(49, 22)
		Me._imnKasitsuki_0.TabIndex = 10
		Me._imnKasitsuki_0.Tag = "4,1,0.0,99.9"
		Me._imnKasitsuki_0.Text = "0.0"
		'
		'cboKasitsuki
		'
		Me.cboKasitsuki.BackColor = System.Drawing.SystemColors.Window
		Me.cboKasitsuki.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboKasitsuki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboKasitsuki.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cboKasitsuki.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboKasitsuki.Location = New System.Drawing.Point(216, 12)
		Me.cboKasitsuki.Name = "cboKasitsuki"
		Me.cboKasitsuki.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboKasitsuki.Size = New System.Drawing.Size(140, 23)
		Me.cboKasitsuki.TabIndex = 9
		'
		'_lblPlan_26
		'
		Me._lblPlan_26.BackColor = System.Drawing.SystemColors.Control
		Me._lblPlan_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlan_26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlan_26.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlan_26.Location = New System.Drawing.Point(56, 66)
		Me._lblPlan_26.Name = "_lblPlan_26"
		Me._lblPlan_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlan_26.Size = New System.Drawing.Size(162, 15)
		Me._lblPlan_26.TabIndex = 67
		Me._lblPlan_26.Text = "消費電力             [kW]"
		'
		'_lblPlan_25
		'
		Me._lblPlan_25.BackColor = System.Drawing.SystemColors.Control
		Me._lblPlan_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlan_25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlan_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlan_25.Location = New System.Drawing.Point(56, 42)
		Me._lblPlan_25.Name = "_lblPlan_25"
		Me._lblPlan_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlan_25.Size = New System.Drawing.Size(162, 17)
		Me._lblPlan_25.TabIndex = 66
		Me._lblPlan_25.Text = "有効加湿量        [kg/h]"
		'
		'_lblPlan_24
		'
		Me._lblPlan_24.BackColor = System.Drawing.SystemColors.Control
		Me._lblPlan_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlan_24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlan_24.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlan_24.Location = New System.Drawing.Point(56, 18)
		Me._lblPlan_24.Name = "_lblPlan_24"
		Me._lblPlan_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlan_24.Size = New System.Drawing.Size(105, 17)
		Me._lblPlan_24.TabIndex = 65
		Me._lblPlan_24.Text = "形       式"
		'
		'_lblPlan_2
		'
		Me._lblPlan_2.BackColor = System.Drawing.Color.Transparent
		Me._lblPlan_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlan_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlan_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlan_2.Location = New System.Drawing.Point(0, 24)
		Me._lblPlan_2.Name = "_lblPlan_2"
		Me._lblPlan_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlan_2.Size = New System.Drawing.Size(21, 57)
		Me._lblPlan_2.TabIndex = 64
		Me._lblPlan_2.Text = "加湿器"
		Me._lblPlan_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(24, 0)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(3, 100)
		Me.Label9.TabIndex = 63
		'
		'_tabMACPM_TabPage2
		'
		Me._tabMACPM_TabPage2.Controls.Add(Me._pnlMACP_2)
		Me._tabMACPM_TabPage2.Location = New System.Drawing.Point(4, 28)
		Me._tabMACPM_TabPage2.Name = "_tabMACPM_TabPage2"
		Me._tabMACPM_TabPage2.Size = New System.Drawing.Size(565, 281)
		Me._tabMACPM_TabPage2.TabIndex = 2
		Me._tabMACPM_TabPage2.Text = "  補正  "
		'
		'_pnlMACP_2
		'
		Me._pnlMACP_2.BackColor = System.Drawing.SystemColors.Control
		Me._pnlMACP_2.Controls.Add(Me.Picture9)
		Me._pnlMACP_2.Controls.Add(Me.Picture10)
		Me._pnlMACP_2.Controls.Add(Me.cmdSantei)
		Me._pnlMACP_2.Controls.Add(Me.Picture5)
		Me._pnlMACP_2.Controls.Add(Me.Picture6)
		Me._pnlMACP_2.Controls.Add(Me.Picture16)
		Me._pnlMACP_2.Controls.Add(Me.Picture7)
		Me._pnlMACP_2.Controls.Add(Me.Picture8)
		Me._pnlMACP_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._pnlMACP_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._pnlMACP_2.Location = New System.Drawing.Point(4, 4)
		Me._pnlMACP_2.Name = "_pnlMACP_2"
		Me._pnlMACP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._pnlMACP_2.Size = New System.Drawing.Size(565, 261)
		Me._pnlMACP_2.TabIndex = 121
		'
		'Picture9
		'
		Me.Picture9.BackColor = System.Drawing.SystemColors.Control
		Me.Picture9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture9.Controls.Add(Me._cboKatashiki_1)
		Me.Picture9.Controls.Add(Me._lblPlan_5)
		Me.Picture9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture9.Location = New System.Drawing.Point(0, 4)
		Me.Picture9.Name = "Picture9"
		Me.Picture9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture9.Size = New System.Drawing.Size(289, 37)
		Me.Picture9.TabIndex = 133
		'
		'_cboKatashiki_1
		'
		Me._cboKatashiki_1.BackColor = System.Drawing.SystemColors.Window
		Me._cboKatashiki_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cboKatashiki_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboKatashiki_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cboKatashiki_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cboKatashiki_1.Location = New System.Drawing.Point(52, 6)
		Me._cboKatashiki_1.Name = "_cboKatashiki_1"
		Me._cboKatashiki_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cboKatashiki_1.Size = New System.Drawing.Size(229, 21)
		Me._cboKatashiki_1.TabIndex = 12
		'
		'_lblPlan_5
		'
		Me._lblPlan_5.BackColor = System.Drawing.Color.Transparent
		Me._lblPlan_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlan_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlan_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlan_5.Location = New System.Drawing.Point(4, 8)
		Me._lblPlan_5.Name = "_lblPlan_5"
		Me._lblPlan_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlan_5.Size = New System.Drawing.Size(43, 21)
		Me._lblPlan_5.TabIndex = 134
		Me._lblPlan_5.Text = "形式"
		'
		'Picture10
		'
		Me.Picture10.BackColor = System.Drawing.SystemColors.Control
		Me.Picture10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture10.Controls.Add(Me.cmdKatabanUp)
		Me.Picture10.Controls.Add(Me.cmdKatabanDown)
		Me.Picture10.Controls.Add(Me.UpDown1)
		Me.Picture10.Controls.Add(Me._lblKataban_1)
		Me.Picture10.Controls.Add(Me._lblPlan_6)
		Me.Picture10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture10.Location = New System.Drawing.Point(288, 4)
		Me.Picture10.Name = "Picture10"
		Me.Picture10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture10.Size = New System.Drawing.Size(185, 37)
		Me.Picture10.TabIndex = 134
		'
		'cmdKatabanUp
		'
		Me.cmdKatabanUp.BackColor = System.Drawing.SystemColors.Control
		Me.cmdKatabanUp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdKatabanUp.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdKatabanUp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdKatabanUp.Location = New System.Drawing.Point(155, 5)
		Me.cmdKatabanUp.Name = "cmdKatabanUp"
		Me.cmdKatabanUp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdKatabanUp.Size = New System.Drawing.Size(22, 21)
		Me.cmdKatabanUp.TabIndex = 155
		Me.cmdKatabanUp.Text = ">"
		Me.cmdKatabanUp.UseVisualStyleBackColor = False
		'
		'cmdKatabanDown
		'
		Me.cmdKatabanDown.BackColor = System.Drawing.SystemColors.Control
		Me.cmdKatabanDown.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdKatabanDown.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdKatabanDown.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdKatabanDown.Location = New System.Drawing.Point(133, 5)
		Me.cmdKatabanDown.Name = "cmdKatabanDown"
		Me.cmdKatabanDown.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdKatabanDown.Size = New System.Drawing.Size(22, 21)
		Me.cmdKatabanDown.TabIndex = 154
		Me.cmdKatabanDown.Text = "<"
		Me.cmdKatabanDown.UseVisualStyleBackColor = False
		'
		'UpDown1
		'
		Me.UpDown1.ContextMenuStrip = Me.ContextMenuStrip1
		Me.UpDown1.LargeChange = 1
		Me.UpDown1.Location = New System.Drawing.Point(142, 7)
		Me.UpDown1.Maximum = 1
		Me.UpDown1.Minimum = -1
		Me.UpDown1.Name = "UpDown1"
		Me.UpDown1.Size = New System.Drawing.Size(35, 20)
		Me.UpDown1.TabIndex = 153
		Me.UpDown1.Visible = False
		'
		'ContextMenuStrip1
		'
		Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
		Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
		'
		'_lblKataban_1
		'
		Me._lblKataban_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblKataban_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKataban_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKataban_1.Location = New System.Drawing.Point(48, 8)
		Me._lblKataban_1.Name = "_lblKataban_1"
		Me._lblKataban_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKataban_1.Size = New System.Drawing.Size(75, 17)
		Me._lblKataban_1.TabIndex = 132
		Me._lblKataban_1.Text = "ACp-"
		'
		'_lblPlan_6
		'
		Me._lblPlan_6.BackColor = System.Drawing.Color.Transparent
		Me._lblPlan_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlan_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlan_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlan_6.Location = New System.Drawing.Point(4, 8)
		Me._lblPlan_6.Name = "_lblPlan_6"
		Me._lblPlan_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlan_6.Size = New System.Drawing.Size(41, 21)
		Me._lblPlan_6.TabIndex = 131
		Me._lblPlan_6.Text = "形番"
		'
		'cmdSantei
		'
		Me.cmdSantei.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSantei.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSantei.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdSantei.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSantei.Location = New System.Drawing.Point(477, 4)
		Me.cmdSantei.Name = "cmdSantei"
		Me.cmdSantei.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSantei.Size = New System.Drawing.Size(81, 34)
		Me.cmdSantei.TabIndex = 190
		Me.cmdSantei.Text = "算定実行"
		Me.cmdSantei.UseVisualStyleBackColor = False
		'
		'Picture5
		'
		Me.Picture5.BackColor = System.Drawing.SystemColors.Control
		Me.Picture5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture5.Controls.Add(Me._lblrev_29)
		Me.Picture5.Controls.Add(Me._lblrev_2)
		Me.Picture5.Controls.Add(Me.lblHci)
		Me.Picture5.Controls.Add(Me.lblHhi)
		Me.Picture5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture5.Location = New System.Drawing.Point(0, 40)
		Me.Picture5.Name = "Picture5"
		Me.Picture5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture5.Size = New System.Drawing.Size(289, 53)
		Me.Picture5.TabIndex = 125
		'
		'_lblrev_29
		'
		Me._lblrev_29.BackColor = System.Drawing.Color.Transparent
		Me._lblrev_29.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrev_29.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrev_29.Location = New System.Drawing.Point(8, 8)
		Me._lblrev_29.Name = "_lblrev_29"
		Me._lblrev_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrev_29.Size = New System.Drawing.Size(153, 17)
		Me._lblrev_29.TabIndex = 129
		Me._lblrev_29.Text = "冷房能力　Ｈｃi　　[kW]"
		'
		'_lblrev_2
		'
		Me._lblrev_2.BackColor = System.Drawing.Color.Transparent
		Me._lblrev_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrev_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrev_2.Location = New System.Drawing.Point(8, 31)
		Me._lblrev_2.Name = "_lblrev_2"
		Me._lblrev_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrev_2.Size = New System.Drawing.Size(153, 17)
		Me._lblrev_2.TabIndex = 128
		Me._lblrev_2.Text = "暖房能力　Ｈhi     [kW]"
		'
		'lblHci
		'
		Me.lblHci.BackColor = System.Drawing.SystemColors.Control
		Me.lblHci.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHci.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblHci.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHci.Location = New System.Drawing.Point(172, 8)
		Me.lblHci.Name = "lblHci"
		Me.lblHci.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHci.Size = New System.Drawing.Size(57, 17)
		Me.lblHci.TabIndex = 127
		Me.lblHci.Text = "27800"
		Me.lblHci.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblHhi
		'
		Me.lblHhi.BackColor = System.Drawing.SystemColors.Control
		Me.lblHhi.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHhi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblHhi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHhi.Location = New System.Drawing.Point(172, 30)
		Me.lblHhi.Name = "lblHhi"
		Me.lblHhi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHhi.Size = New System.Drawing.Size(57, 17)
		Me.lblHhi.TabIndex = 126
		Me.lblHhi.Text = "15700"
		Me.lblHhi.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Picture6
		'
		Me.Picture6.BackColor = System.Drawing.SystemColors.Control
		Me.Picture6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture6.Controls.Add(Me.txtKouteisa)
		Me.Picture6.Controls.Add(Me.lblComp)
		Me.Picture6.Controls.Add(Me._lblrev_4)
		Me.Picture6.Controls.Add(Me._lblrev_3)
		Me.Picture6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture6.Location = New System.Drawing.Point(0, 92)
		Me.Picture6.Name = "Picture6"
		Me.Picture6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture6.Size = New System.Drawing.Size(289, 52)
		Me.Picture6.TabIndex = 154
		'
		'txtKouteisa
		'
		Me.txtKouteisa.AcceptsReturn = True
		Me.txtKouteisa.BackColor = System.Drawing.SystemColors.Window
		Me.txtKouteisa.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKouteisa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtKouteisa.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKouteisa.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtKouteisa.Location = New System.Drawing.Point(188, 4)
		Me.txtKouteisa.MaxLength = 5
		Me.txtKouteisa.Name = "txtKouteisa"
		Me.txtKouteisa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKouteisa.Size = New System.Drawing.Size(50, 22)
		Me.txtKouteisa.TabIndex = 13
		Me.txtKouteisa.Tag = "5,1,-35,50"
		Me.txtKouteisa.Text = "0.0"
		Me.txtKouteisa.Visible = False
		'
		'lblComp
		'
		Me.lblComp.BackColor = System.Drawing.SystemColors.Control
		Me.lblComp.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblComp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblComp.Location = New System.Drawing.Point(188, 28)
		Me.lblComp.Name = "lblComp"
		Me.lblComp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblComp.Size = New System.Drawing.Size(45, 17)
		Me.lblComp.TabIndex = 124
		Me.lblComp.Text = "ＥＨＰ"
		Me.lblComp.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblrev_4
		'
		Me._lblrev_4.BackColor = System.Drawing.SystemColors.Control
		Me._lblrev_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrev_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrev_4.Location = New System.Drawing.Point(4, 28)
		Me._lblrev_4.Name = "_lblrev_4"
		Me._lblrev_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrev_4.Size = New System.Drawing.Size(117, 17)
		Me._lblrev_4.TabIndex = 123
		Me._lblrev_4.Text = "圧縮機駆動方式"
		'
		'_lblrev_3
		'
		Me._lblrev_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblrev_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrev_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrev_3.Location = New System.Drawing.Point(4, 6)
		Me._lblrev_3.Name = "_lblrev_3"
		Me._lblrev_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrev_3.Size = New System.Drawing.Size(182, 17)
		Me._lblrev_3.TabIndex = 122
		Me._lblrev_3.Text = "屋内機と屋外機の高低差 [m]"
		Me._lblrev_3.Visible = False
		'
		'Picture16
		'
		Me.Picture16.BackColor = System.Drawing.SystemColors.Control
		Me.Picture16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture16.Controls.Add(Me._lblRevWBi_1)
		Me.Picture16.Controls.Add(Me._lblRevDBi_1)
		Me.Picture16.Controls.Add(Me.Label116)
		Me.Picture16.Controls.Add(Me.Label117)
		Me.Picture16.Controls.Add(Me._lblrev_9)
		Me.Picture16.Controls.Add(Me._lblRevWBi_0)
		Me.Picture16.Controls.Add(Me._lblRevDBi_0)
		Me.Picture16.Controls.Add(Me.Label118)
		Me.Picture16.Controls.Add(Me.Label119)
		Me.Picture16.Controls.Add(Me._lblrev_8)
		Me.Picture16.Controls.Add(Me.Label17)
		Me.Picture16.Controls.Add(Me._lblCalc_13)
		Me.Picture16.Controls.Add(Me._lblCalc_12)
		Me.Picture16.Controls.Add(Me._lblCalc_14)
		Me.Picture16.Controls.Add(Me.Label22)
		Me.Picture16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture16.Location = New System.Drawing.Point(288, 40)
		Me.Picture16.Name = "Picture16"
		Me.Picture16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture16.Size = New System.Drawing.Size(274, 104)
		Me.Picture16.TabIndex = 105
		'
		'_lblRevWBi_1
		'
		Me._lblRevWBi_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblRevWBi_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRevWBi_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblRevWBi_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblRevWBi_1.Location = New System.Drawing.Point(164, 81)
		Me._lblRevWBi_1.Name = "_lblRevWBi_1"
		Me._lblRevWBi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRevWBi_1.Size = New System.Drawing.Size(45, 17)
		Me._lblRevWBi_1.TabIndex = 120
		Me._lblRevWBi_1.Text = "13.9"
		Me._lblRevWBi_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblRevDBi_1
		'
		Me._lblRevDBi_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblRevDBi_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRevDBi_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblRevDBi_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblRevDBi_1.Location = New System.Drawing.Point(164, 61)
		Me._lblRevDBi_1.Name = "_lblRevDBi_1"
		Me._lblRevDBi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRevDBi_1.Size = New System.Drawing.Size(45, 17)
		Me._lblRevDBi_1.TabIndex = 119
		Me._lblRevDBi_1.Text = "22.0"
		Me._lblRevDBi_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label116
		'
		Me.Label116.BackColor = System.Drawing.SystemColors.Control
		Me.Label116.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label116.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label116.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label116.Location = New System.Drawing.Point(124, 81)
		Me.Label116.Name = "Label116"
		Me.Label116.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label116.Size = New System.Drawing.Size(39, 17)
		Me.Label116.TabIndex = 118
		Me.Label116.Text = "ＷＢ"
		'
		'Label117
		'
		Me.Label117.BackColor = System.Drawing.SystemColors.Control
		Me.Label117.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label117.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label117.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label117.Location = New System.Drawing.Point(124, 61)
		Me.Label117.Name = "Label117"
		Me.Label117.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label117.Size = New System.Drawing.Size(39, 17)
		Me.Label117.TabIndex = 117
		Me.Label117.Text = "ＤＢ"
		'
		'_lblrev_9
		'
		Me._lblrev_9.BackColor = System.Drawing.SystemColors.Control
		Me._lblrev_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrev_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblrev_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrev_9.Location = New System.Drawing.Point(76, 61)
		Me._lblrev_9.Name = "_lblrev_9"
		Me._lblrev_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrev_9.Size = New System.Drawing.Size(40, 17)
		Me._lblrev_9.TabIndex = 116
		Me._lblrev_9.Text = "暖房"
		Me._lblrev_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblRevWBi_0
		'
		Me._lblRevWBi_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblRevWBi_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRevWBi_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblRevWBi_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblRevWBi_0.Location = New System.Drawing.Point(164, 29)
		Me._lblRevWBi_0.Name = "_lblRevWBi_0"
		Me._lblRevWBi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRevWBi_0.Size = New System.Drawing.Size(45, 17)
		Me._lblRevWBi_0.TabIndex = 115
		Me._lblRevWBi_0.Text = "18.7"
		Me._lblRevWBi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblRevDBi_0
		'
		Me._lblRevDBi_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblRevDBi_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblRevDBi_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblRevDBi_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblRevDBi_0.Location = New System.Drawing.Point(164, 9)
		Me._lblRevDBi_0.Name = "_lblRevDBi_0"
		Me._lblRevDBi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblRevDBi_0.Size = New System.Drawing.Size(45, 17)
		Me._lblRevDBi_0.TabIndex = 114
		Me._lblRevDBi_0.Text = "26.0"
		Me._lblRevDBi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label118
		'
		Me.Label118.BackColor = System.Drawing.SystemColors.Control
		Me.Label118.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label118.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label118.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label118.Location = New System.Drawing.Point(124, 28)
		Me.Label118.Name = "Label118"
		Me.Label118.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label118.Size = New System.Drawing.Size(39, 17)
		Me.Label118.TabIndex = 113
		Me.Label118.Text = "ＷＢ"
		'
		'Label119
		'
		Me.Label119.BackColor = System.Drawing.SystemColors.Control
		Me.Label119.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label119.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label119.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label119.Location = New System.Drawing.Point(124, 9)
		Me.Label119.Name = "Label119"
		Me.Label119.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label119.Size = New System.Drawing.Size(39, 17)
		Me.Label119.TabIndex = 112
		Me.Label119.Text = "ＤＢ"
		'
		'_lblrev_8
		'
		Me._lblrev_8.BackColor = System.Drawing.SystemColors.Control
		Me._lblrev_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrev_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblrev_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrev_8.Location = New System.Drawing.Point(76, 10)
		Me._lblrev_8.Name = "_lblrev_8"
		Me._lblrev_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrev_8.Size = New System.Drawing.Size(40, 17)
		Me._lblrev_8.TabIndex = 111
		Me._lblrev_8.Text = "冷房"
		Me._lblrev_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(72, 0)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(3, 120)
		Me.Label17.TabIndex = 110
		'
		'_lblCalc_13
		'
		Me._lblCalc_13.BackColor = System.Drawing.SystemColors.Control
		Me._lblCalc_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCalc_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblCalc_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblCalc_13.Location = New System.Drawing.Point(4, 40)
		Me._lblCalc_13.Name = "_lblCalc_13"
		Me._lblCalc_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCalc_13.Size = New System.Drawing.Size(72, 17)
		Me._lblCalc_13.TabIndex = 109
		Me._lblCalc_13.Text = "空気温度"
		Me._lblCalc_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblCalc_12
		'
		Me._lblCalc_12.BackColor = System.Drawing.SystemColors.Control
		Me._lblCalc_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCalc_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblCalc_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblCalc_12.Location = New System.Drawing.Point(4, 24)
		Me._lblCalc_12.Name = "_lblCalc_12"
		Me._lblCalc_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCalc_12.Size = New System.Drawing.Size(72, 17)
		Me._lblCalc_12.TabIndex = 108
		Me._lblCalc_12.Text = "屋外吸込"
		Me._lblCalc_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblCalc_14
		'
		Me._lblCalc_14.BackColor = System.Drawing.SystemColors.Control
		Me._lblCalc_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCalc_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblCalc_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblCalc_14.Location = New System.Drawing.Point(16, 60)
		Me._lblCalc_14.Name = "_lblCalc_14"
		Me._lblCalc_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCalc_14.Size = New System.Drawing.Size(41, 21)
		Me._lblCalc_14.TabIndex = 107
		Me._lblCalc_14.Text = "[℃]"
		Me._lblCalc_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label22
		'
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Location = New System.Drawing.Point(72, 49)
		Me.Label22.Name = "Label22"
		Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label22.Size = New System.Drawing.Size(200, 3)
		Me.Label22.TabIndex = 106
		'
		'Picture7
		'
		Me.Picture7.BackColor = System.Drawing.SystemColors.Control
		Me.Picture7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture7.Controls.Add(Me.Label18)
		Me.Picture7.Controls.Add(Me._lblrev_0)
		Me.Picture7.Controls.Add(Me.lblRevH)
		Me.Picture7.Controls.Add(Me.lblRevC)
		Me.Picture7.Controls.Add(Me._lblrev_12)
		Me.Picture7.Controls.Add(Me._lblrev_11)
		Me.Picture7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture7.Location = New System.Drawing.Point(0, 143)
		Me.Picture7.Name = "Picture7"
		Me.Picture7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture7.Size = New System.Drawing.Size(563, 40)
		Me.Picture7.TabIndex = 98
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(292, 0)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(3, 40)
		Me.Label18.TabIndex = 104
		'
		'_lblrev_0
		'
		Me._lblrev_0.BackColor = System.Drawing.Color.Transparent
		Me._lblrev_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrev_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrev_0.Location = New System.Drawing.Point(32, 10)
		Me._lblrev_0.Name = "_lblrev_0"
		Me._lblrev_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrev_0.Size = New System.Drawing.Size(241, 17)
		Me._lblrev_0.TabIndex = 103
		Me._lblrev_0.Text = "屋外吸込空気条件による補正値"
		Me._lblrev_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblRevH
		'
		Me.lblRevH.BackColor = System.Drawing.SystemColors.Control
		Me.lblRevH.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblRevH.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblRevH.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRevH.Location = New System.Drawing.Point(384, 20)
		Me.lblRevH.Name = "lblRevH"
		Me.lblRevH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblRevH.Size = New System.Drawing.Size(69, 17)
		Me.lblRevH.TabIndex = 102
		Me.lblRevH.Text = "0.965"
		Me.lblRevH.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblRevC
		'
		Me.lblRevC.BackColor = System.Drawing.SystemColors.Control
		Me.lblRevC.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblRevC.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblRevC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRevC.Location = New System.Drawing.Point(384, 3)
		Me.lblRevC.Name = "lblRevC"
		Me.lblRevC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblRevC.Size = New System.Drawing.Size(69, 17)
		Me.lblRevC.TabIndex = 101
		Me.lblRevC.Text = "0.985"
		Me.lblRevC.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblrev_12
		'
		Me._lblrev_12.BackColor = System.Drawing.SystemColors.Control
		Me._lblrev_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrev_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblrev_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrev_12.Location = New System.Drawing.Point(333, 20)
		Me._lblrev_12.Name = "_lblrev_12"
		Me._lblrev_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrev_12.Size = New System.Drawing.Size(50, 17)
		Me._lblrev_12.TabIndex = 100
		Me._lblrev_12.Text = "暖房"
		Me._lblrev_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblrev_11
		'
		Me._lblrev_11.BackColor = System.Drawing.SystemColors.Control
		Me._lblrev_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrev_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblrev_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrev_11.Location = New System.Drawing.Point(333, 3)
		Me._lblrev_11.Name = "_lblrev_11"
		Me._lblrev_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrev_11.Size = New System.Drawing.Size(50, 17)
		Me._lblrev_11.TabIndex = 99
		Me._lblrev_11.Text = "冷房"
		Me._lblrev_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Picture8
		'
		Me.Picture8.BackColor = System.Drawing.SystemColors.Control
		Me.Picture8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture8.Controls.Add(Me._lblrev_1)
		Me.Picture8.Controls.Add(Me._lblrHh_2)
		Me.Picture8.Controls.Add(Me.lblHci1)
		Me.Picture8.Controls.Add(Me._lblrHc_0)
		Me.Picture8.Controls.Add(Me.lblHhi1)
		Me.Picture8.Controls.Add(Me._lblrHc_2)
		Me.Picture8.Controls.Add(Me.Label11)
		Me.Picture8.Controls.Add(Me._lblrHh_1)
		Me.Picture8.Controls.Add(Me._Line1_35)
		Me.Picture8.Controls.Add(Me._lblrHc_1)
		Me.Picture8.Controls.Add(Me._Line1_34)
		Me.Picture8.Controls.Add(Me._lblrHh_0)
		Me.Picture8.Controls.Add(Me._lblrev_5)
		Me.Picture8.Controls.Add(Me._lblrev_17)
		Me.Picture8.Controls.Add(Me._lblrev_16)
		Me.Picture8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture8.Location = New System.Drawing.Point(0, 182)
		Me.Picture8.Name = "Picture8"
		Me.Picture8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture8.Size = New System.Drawing.Size(563, 73)
		Me.Picture8.TabIndex = 84
		'
		'_lblrev_1
		'
		Me._lblrev_1.BackColor = System.Drawing.Color.Transparent
		Me._lblrev_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrev_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrev_1.Location = New System.Drawing.Point(320, 3)
		Me._lblrev_1.Name = "_lblrev_1"
		Me._lblrev_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrev_1.Size = New System.Drawing.Size(141, 17)
		Me._lblrev_1.TabIndex = 85
		Me._lblrev_1.Text = "必要能力    定格能力"
		Me._lblrev_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblrHh_2
		'
		Me._lblrHh_2.BackColor = System.Drawing.Color.Transparent
		Me._lblrHh_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrHh_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblrHh_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrHh_2.Location = New System.Drawing.Point(404, 49)
		Me._lblrHh_2.Name = "_lblrHh_2"
		Me._lblrHh_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrHh_2.Size = New System.Drawing.Size(55, 17)
		Me._lblrHh_2.TabIndex = 90
		Me._lblrHh_2.Text = "  5990"
		Me._lblrHh_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblHci1
		'
		Me.lblHci1.BackColor = System.Drawing.Color.Transparent
		Me.lblHci1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHci1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblHci1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHci1.Location = New System.Drawing.Point(110, 28)
		Me.lblHci1.Name = "lblHci1"
		Me.lblHci1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHci1.Size = New System.Drawing.Size(200, 17)
		Me.lblHci1.TabIndex = 87
		Me.lblHci1.Text = "...... × ..... ≒ ......"
		'
		'_lblrHc_0
		'
		Me._lblrHc_0.BackColor = System.Drawing.Color.Transparent
		Me._lblrHc_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrHc_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblrHc_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrHc_0.Location = New System.Drawing.Point(320, 26)
		Me._lblrHc_0.Name = "_lblrHc_0"
		Me._lblrHc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrHc_0.Size = New System.Drawing.Size(57, 17)
		Me._lblrHc_0.TabIndex = 95
		Me._lblrHc_0.Text = "  5990"
		Me._lblrHc_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblHhi1
		'
		Me.lblHhi1.BackColor = System.Drawing.Color.Transparent
		Me.lblHhi1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHhi1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblHhi1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHhi1.Location = New System.Drawing.Point(110, 51)
		Me.lblHhi1.Name = "lblHhi1"
		Me.lblHhi1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHhi1.Size = New System.Drawing.Size(200, 17)
		Me.lblHhi1.TabIndex = 86
		Me.lblHhi1.Text = "...... × ..... ≒ ......"
		'
		'_lblrHc_2
		'
		Me._lblrHc_2.BackColor = System.Drawing.Color.Transparent
		Me._lblrHc_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrHc_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblrHc_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrHc_2.Location = New System.Drawing.Point(404, 26)
		Me._lblrHc_2.Name = "_lblrHc_2"
		Me._lblrHc_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrHc_2.Size = New System.Drawing.Size(55, 17)
		Me._lblrHc_2.TabIndex = 93
		Me._lblrHc_2.Text = "  5990"
		Me._lblrHc_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(312, 0)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(3, 73)
		Me.Label11.TabIndex = 97
		'
		'_lblrHh_1
		'
		Me._lblrHh_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblrHh_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrHh_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblrHh_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrHh_1.Location = New System.Drawing.Point(380, 49)
		Me._lblrHh_1.Name = "_lblrHh_1"
		Me._lblrHh_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrHh_1.Size = New System.Drawing.Size(21, 17)
		Me._lblrHh_1.TabIndex = 91
		Me._lblrHh_1.Text = "≦"
		Me._lblrHh_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Line1_35
		'
		Me._Line1_35.BackColor = System.Drawing.Color.White
		Me._Line1_35.Location = New System.Drawing.Point(0, 20)
		Me._Line1_35.Name = "_Line1_35"
		Me._Line1_35.Size = New System.Drawing.Size(587, 1)
		Me._Line1_35.TabIndex = 98
		'
		'_lblrHc_1
		'
		Me._lblrHc_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblrHc_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrHc_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblrHc_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrHc_1.Location = New System.Drawing.Point(380, 26)
		Me._lblrHc_1.Name = "_lblrHc_1"
		Me._lblrHc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrHc_1.Size = New System.Drawing.Size(21, 17)
		Me._lblrHc_1.TabIndex = 94
		Me._lblrHc_1.Text = "≦"
		Me._lblrHc_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Line1_34
		'
		Me._Line1_34.BackColor = System.Drawing.SystemColors.WindowText
		Me._Line1_34.Location = New System.Drawing.Point(0, 21)
		Me._Line1_34.Name = "_Line1_34"
		Me._Line1_34.Size = New System.Drawing.Size(587, 1)
		Me._Line1_34.TabIndex = 99
		'
		'_lblrHh_0
		'
		Me._lblrHh_0.BackColor = System.Drawing.Color.Transparent
		Me._lblrHh_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrHh_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblrHh_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrHh_0.Location = New System.Drawing.Point(320, 49)
		Me._lblrHh_0.Name = "_lblrHh_0"
		Me._lblrHh_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrHh_0.Size = New System.Drawing.Size(57, 17)
		Me._lblrHh_0.TabIndex = 92
		Me._lblrHh_0.Text = "  5990"
		Me._lblrHh_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblrev_5
		'
		Me._lblrev_5.BackColor = System.Drawing.Color.Transparent
		Me._lblrev_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrev_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrev_5.Location = New System.Drawing.Point(104, 4)
		Me._lblrev_5.Name = "_lblrev_5"
		Me._lblrev_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrev_5.Size = New System.Drawing.Size(129, 17)
		Me._lblrev_5.TabIndex = 96
		Me._lblrev_5.Text = "計      算"
		Me._lblrev_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblrev_17
		'
		Me._lblrev_17.BackColor = System.Drawing.Color.Transparent
		Me._lblrev_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrev_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrev_17.Location = New System.Drawing.Point(-1, 51)
		Me._lblrev_17.Name = "_lblrev_17"
		Me._lblrev_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrev_17.Size = New System.Drawing.Size(116, 17)
		Me._lblrev_17.TabIndex = 89
		Me._lblrev_17.Text = "暖房能力  Ｈhi1＝"
		'
		'_lblrev_16
		'
		Me._lblrev_16.BackColor = System.Drawing.Color.Transparent
		Me._lblrev_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblrev_16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblrev_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblrev_16.Location = New System.Drawing.Point(-1, 29)
		Me._lblrev_16.Name = "_lblrev_16"
		Me._lblrev_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblrev_16.Size = New System.Drawing.Size(116, 17)
		Me._lblrev_16.TabIndex = 88
		Me._lblrev_16.Text = "冷房能力  Ｈci1＝"
		'
		'_tabMACPM_TabPage3
		'
		Me._tabMACPM_TabPage3.Controls.Add(Me._pnlMACP_3)
		Me._tabMACPM_TabPage3.Location = New System.Drawing.Point(4, 28)
		Me._tabMACPM_TabPage3.Name = "_tabMACPM_TabPage3"
		Me._tabMACPM_TabPage3.Size = New System.Drawing.Size(565, 281)
		Me._tabMACPM_TabPage3.TabIndex = 3
		Me._tabMACPM_TabPage3.Text = "外気条件"
		'
		'_pnlMACP_3
		'
		Me._pnlMACP_3.BackColor = System.Drawing.SystemColors.Control
		Me._pnlMACP_3.Controls.Add(Me.Picture15)
		Me._pnlMACP_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._pnlMACP_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._pnlMACP_3.Location = New System.Drawing.Point(4, 24)
		Me._pnlMACP_3.Name = "_pnlMACP_3"
		Me._pnlMACP_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._pnlMACP_3.Size = New System.Drawing.Size(565, 261)
		Me._pnlMACP_3.TabIndex = 135
		'
		'Picture15
		'
		Me.Picture15.BackColor = System.Drawing.SystemColors.Control
		Me.Picture15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture15.Controls.Add(Me._lblCalcOndo_0)
		Me.Picture15.Controls.Add(Me._lblCalcOndo_1)
		Me.Picture15.Controls.Add(Me._lblCalcOndo_2)
		Me.Picture15.Controls.Add(Me._lblCalcOndo_3)
		Me.Picture15.Controls.Add(Me.cboOAHour)
		Me.Picture15.Controls.Add(Me.Label23)
		Me.Picture15.Controls.Add(Me.Label2)
		Me.Picture15.Controls.Add(Me._lblCalc_0)
		Me.Picture15.Controls.Add(Me._lblCalc_1)
		Me.Picture15.Controls.Add(Me._lblCalc_9)
		Me.Picture15.Controls.Add(Me._lblCalc_11)
		Me.Picture15.Controls.Add(Me._lblCalc_19)
		Me.Picture15.Controls.Add(Me._lblCalc_20)
		Me.Picture15.Controls.Add(Me._lblCalc_17)
		Me.Picture15.Controls.Add(Me._lblCalc_18)
		Me.Picture15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture15.Location = New System.Drawing.Point(164, 56)
		Me.Picture15.Name = "Picture15"
		Me.Picture15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture15.Size = New System.Drawing.Size(221, 105)
		Me.Picture15.TabIndex = 136
		'
		'_lblCalcOndo_0
		'
		Me._lblCalcOndo_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblCalcOndo_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCalcOndo_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblCalcOndo_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblCalcOndo_0.Location = New System.Drawing.Point(166, 8)
		Me._lblCalcOndo_0.Name = "_lblCalcOndo_0"
		Me._lblCalcOndo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCalcOndo_0.Size = New System.Drawing.Size(50, 17)
		Me._lblCalcOndo_0.TabIndex = 139
		Me._lblCalcOndo_0.Text = "...."
		Me._lblCalcOndo_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblCalcOndo_1
		'
		Me._lblCalcOndo_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblCalcOndo_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCalcOndo_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblCalcOndo_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblCalcOndo_1.Location = New System.Drawing.Point(166, 28)
		Me._lblCalcOndo_1.Name = "_lblCalcOndo_1"
		Me._lblCalcOndo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCalcOndo_1.Size = New System.Drawing.Size(50, 17)
		Me._lblCalcOndo_1.TabIndex = 138
		Me._lblCalcOndo_1.Text = "...."
		Me._lblCalcOndo_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblCalcOndo_2
		'
		Me._lblCalcOndo_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblCalcOndo_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCalcOndo_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblCalcOndo_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblCalcOndo_2.Location = New System.Drawing.Point(166, 60)
		Me._lblCalcOndo_2.Name = "_lblCalcOndo_2"
		Me._lblCalcOndo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCalcOndo_2.Size = New System.Drawing.Size(50, 17)
		Me._lblCalcOndo_2.TabIndex = 143
		Me._lblCalcOndo_2.Text = "...."
		Me._lblCalcOndo_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblCalcOndo_3
		'
		Me._lblCalcOndo_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblCalcOndo_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCalcOndo_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblCalcOndo_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblCalcOndo_3.Location = New System.Drawing.Point(166, 80)
		Me._lblCalcOndo_3.Name = "_lblCalcOndo_3"
		Me._lblCalcOndo_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCalcOndo_3.Size = New System.Drawing.Size(50, 17)
		Me._lblCalcOndo_3.TabIndex = 142
		Me._lblCalcOndo_3.Text = "...."
		Me._lblCalcOndo_3.TextAlign = System.Drawing.ContentAlignment.TopRight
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
		Me.cboOAHour.Size = New System.Drawing.Size(53, 22)
		Me.cboOAHour.TabIndex = 137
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
		Me.Label23.TabIndex = 151
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(68, 0)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(3, 120)
		Me.Label2.TabIndex = 150
		'
		'_lblCalc_0
		'
		Me._lblCalc_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblCalc_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCalc_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblCalc_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblCalc_0.Location = New System.Drawing.Point(0, 32)
		Me._lblCalc_0.Name = "_lblCalc_0"
		Me._lblCalc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCalc_0.Size = New System.Drawing.Size(72, 17)
		Me._lblCalc_0.TabIndex = 149
		Me._lblCalc_0.Text = "外気温度"
		Me._lblCalc_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblCalc_1
		'
		Me._lblCalc_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblCalc_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCalc_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblCalc_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblCalc_1.Location = New System.Drawing.Point(16, 55)
		Me._lblCalc_1.Name = "_lblCalc_1"
		Me._lblCalc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCalc_1.Size = New System.Drawing.Size(40, 21)
		Me._lblCalc_1.TabIndex = 148
		Me._lblCalc_1.Text = "[℃]"
		Me._lblCalc_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
		Me._lblCalc_9.TabIndex = 147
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
		Me._lblCalc_11.TabIndex = 146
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
		Me._lblCalc_19.TabIndex = 145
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
		Me._lblCalc_20.TabIndex = 144
		Me._lblCalc_20.Text = "ＷＢ"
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
		Me._lblCalc_17.TabIndex = 141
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
		Me._lblCalc_18.TabIndex = 140
		Me._lblCalc_18.Text = "ＷＢ"
		'
		'stbHeading
		'
		Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
		Me.stbHeading.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4, Me._stbHeading_Panel5, Me._stbHeading_Panel6, Me._stbHeading_Panel7, Me._stbHeading_Panel8, Me._stbHeading_Panel9, Me._stbHeading_Panel10})
		Me.stbHeading.Location = New System.Drawing.Point(0, 0)
		Me.stbHeading.Name = "stbHeading"
		Me.stbHeading.Size = New System.Drawing.Size(589, 22)
		Me.stbHeading.SizingGrip = False
		Me.stbHeading.TabIndex = 16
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
		Me._stbHeading_Panel1.Size = New System.Drawing.Size(60, 22)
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
		Me._stbHeading_Panel2.Size = New System.Drawing.Size(81, 21)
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
		Me._stbHeading_Panel3.Size = New System.Drawing.Size(60, 22)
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
		Me._stbHeading_Panel4.Size = New System.Drawing.Size(147, 21)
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
		Me._stbHeading_Panel5.Size = New System.Drawing.Size(48, 22)
		Me._stbHeading_Panel5.Text = "室記号"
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
		Me._stbHeading_Panel6.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
		Me._stbHeading_Panel6.Name = "_stbHeading_Panel6"
		Me._stbHeading_Panel6.Size = New System.Drawing.Size(54, 21)
		Me._stbHeading_Panel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'_stbHeading_Panel7
		'
		Me._stbHeading_Panel7.AutoSize = False
		Me._stbHeading_Panel7.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
		   Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
		   Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._stbHeading_Panel7.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me._stbHeading_Panel7.Margin = New System.Windows.Forms.Padding(0)
		Me._stbHeading_Panel7.Name = "_stbHeading_Panel7"
		Me._stbHeading_Panel7.Size = New System.Drawing.Size(48, 22)
		Me._stbHeading_Panel7.Text = "室名称"
		Me._stbHeading_Panel7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._stbHeading_Panel7.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		'
		'_stbHeading_Panel8
		'
		Me._stbHeading_Panel8.AutoSize = False
		Me._stbHeading_Panel8.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
		   Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
		   Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._stbHeading_Panel8.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._stbHeading_Panel8.Margin = New System.Windows.Forms.Padding(0)
		Me._stbHeading_Panel8.Name = "_stbHeading_Panel8"
		Me._stbHeading_Panel8.Size = New System.Drawing.Size(147, 22)
		Me._stbHeading_Panel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'_stbHeading_Panel9
		'
		Me._stbHeading_Panel9.AutoSize = False
		Me._stbHeading_Panel9.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
		   Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
		   Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._stbHeading_Panel9.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me._stbHeading_Panel9.Margin = New System.Windows.Forms.Padding(0)
		Me._stbHeading_Panel9.Name = "_stbHeading_Panel9"
		Me._stbHeading_Panel9.Size = New System.Drawing.Size(41, 22)
		Me._stbHeading_Panel9.Text = "方位"
		Me._stbHeading_Panel9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._stbHeading_Panel9.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		'
		'_stbHeading_Panel10
		'
		Me._stbHeading_Panel10.AutoSize = False
		Me._stbHeading_Panel10.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
		   Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
		   Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._stbHeading_Panel10.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._stbHeading_Panel10.Margin = New System.Windows.Forms.Padding(0)
		Me._stbHeading_Panel10.Name = "_stbHeading_Panel10"
		Me._stbHeading_Panel10.Size = New System.Drawing.Size(41, 22)
		'
		'lblErrMessage
		'
		Me.lblErrMessage.BackColor = System.Drawing.SystemColors.Control
		Me.lblErrMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblErrMessage.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblErrMessage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblErrMessage.Location = New System.Drawing.Point(15, 344)
		Me.lblErrMessage.Name = "lblErrMessage"
		Me.lblErrMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblErrMessage.Size = New System.Drawing.Size(413, 29)
		Me.lblErrMessage.TabIndex = 17
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.SystemColors.Control
		Me.Panel1.Controls.Add(Me._lblChuui_0)
		Me.Panel1.Controls.Add(Me._lblChuui_1)
		Me.Panel1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Panel1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Panel1.Location = New System.Drawing.Point(393, 26)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Panel1.Size = New System.Drawing.Size(165, 16)
		Me.Panel1.TabIndex = 131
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
		'frmMACPMGU
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(589, 373)
		Me.ControlBox = False
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.tabMACPM)
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.stbHeading)
		Me.Controls.Add(Me.lblErrMessage)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Location = New System.Drawing.Point(86, 165)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmMACPMGU"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowIcon = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "マルチパッケージ形空気調和機（外気処理ユニット）の算定"
		Me.tabMACPM.ResumeLayout(False)
		Me._tabMACPM_TabPage0.ResumeLayout(False)
		Me._pnlMACP_0.ResumeLayout(False)
		Me._picBasic_4.ResumeLayout(False)
		Me._picBasic_3.ResumeLayout(False)
		Me._picBasic_0.ResumeLayout(False)
		Me._picBasic_0.PerformLayout()
		Me._picBasic_1.ResumeLayout(False)
		Me._picBasic_1.PerformLayout()
		Me._picBasic_2.ResumeLayout(False)
		Me._tabMACPM_TabPage1.ResumeLayout(False)
		Me._pnlMACP_1.ResumeLayout(False)
		Me.Picture3.ResumeLayout(False)
		Me.Picture4.ResumeLayout(False)
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.picUnitGaiki, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture2.ResumeLayout(False)
		Me.Picture2.PerformLayout()
		Me._tabMACPM_TabPage2.ResumeLayout(False)
		Me._pnlMACP_2.ResumeLayout(False)
		Me.Picture9.ResumeLayout(False)
		Me.Picture10.ResumeLayout(False)
		Me.Picture5.ResumeLayout(False)
		Me.Picture6.ResumeLayout(False)
		Me.Picture6.PerformLayout()
		Me.Picture16.ResumeLayout(False)
		Me.Picture7.ResumeLayout(False)
		Me.Picture8.ResumeLayout(False)
		Me._tabMACPM_TabPage3.ResumeLayout(False)
		Me._pnlMACP_3.ResumeLayout(False)
		Me.Picture15.ResumeLayout(False)
		Me.stbHeading.ResumeLayout(False)
		Me.stbHeading.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
