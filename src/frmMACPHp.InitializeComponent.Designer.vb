Partial Class frmMACPHp
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdOK = New System.Windows.Forms.Button
		Me.cmdCANCEL = New System.Windows.Forms.Button
		Me.tabMACP = New System.Windows.Forms.TabControl
		Me._tabMACP_TabPage0 = New System.Windows.Forms.TabPage
		Me._pnlMACP_0 = New System.Windows.Forms.Panel
		Me.chkKashitsu = New System.Windows.Forms.CheckBox
		Me._picBasic_4 = New System.Windows.Forms.Panel
		Me._lblBasic_11 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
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
		Me._txtPlanK_0 = New System.Windows.Forms.TextBox
		Me._lblPlanHc_1 = New System.Windows.Forms.Label
		Me._lblPlanHc_0 = New System.Windows.Forms.Label
		Me._txtPlanK_1 = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me._lblBasic_4 = New System.Windows.Forms.Label
		Me._lblBasic_1 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me._picBasic_1 = New System.Windows.Forms.Panel
		Me._lblPlanHh_0 = New System.Windows.Forms.Label
		Me._txtPlanK_3 = New System.Windows.Forms.TextBox
		Me._txtPlanK_2 = New System.Windows.Forms.TextBox
		Me._lblBasic_10 = New System.Windows.Forms.Label
		Me._lblPlanHh_1 = New System.Windows.Forms.Label
		Me._lblBasic_9 = New System.Windows.Forms.Label
		Me._lblBasic_5 = New System.Windows.Forms.Label
		Me._lblBasic_8 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me._picBasic_2 = New System.Windows.Forms.Panel
		Me.lblSenGs2 = New System.Windows.Forms.Label
		Me._lblSenGs_1 = New System.Windows.Forms.Label
		Me._lblSenGs_0 = New System.Windows.Forms.Label
		Me._lblBasic_12 = New System.Windows.Forms.Label
		Me._lblBasic_15 = New System.Windows.Forms.Label
		Me._lblBasic_16 = New System.Windows.Forms.Label
		Me._lblBasic_17 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me._tabMACP_TabPage1 = New System.Windows.Forms.TabPage
		Me._pnlMACP_1 = New System.Windows.Forms.Panel
		Me.Picture9 = New System.Windows.Forms.Panel
		Me.cboKatashiki2 = New System.Windows.Forms.ComboBox
		Me._lblCalc_2 = New System.Windows.Forms.Label
		Me.Picture10 = New System.Windows.Forms.Panel
		Me.txtHaikan = New System.Windows.Forms.TextBox
		Me.txtKouteisa = New System.Windows.Forms.TextBox
		Me._lblCalc_4 = New System.Windows.Forms.Label
		Me._lblCalc_5 = New System.Windows.Forms.Label
		Me._lblCalc_29 = New System.Windows.Forms.Label
		Me._lblCalc_3 = New System.Windows.Forms.Label
		Me._lblCalc_6 = New System.Windows.Forms.Label
		Me._lblCalc_7 = New System.Windows.Forms.Label
		Me.lblCompPlace2 = New System.Windows.Forms.Label
		Me.lblHz2 = New System.Windows.Forms.Label
		Me.lblHc2 = New System.Windows.Forms.Label
		Me.lblHh2 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me._Image1_2 = New System.Windows.Forms.PictureBox
		Me._Image1_0 = New System.Windows.Forms.PictureBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Picture11 = New System.Windows.Forms.Panel
		Me._optSupportHeater_1 = New System.Windows.Forms.RadioButton
		Me._optSupportHeater_0 = New System.Windows.Forms.RadioButton
		Me.txtSHkW = New System.Windows.Forms.TextBox
		Me._lblSen_7 = New System.Windows.Forms.Label
		Me.lblSenCMPkW = New System.Windows.Forms.Label
		Me._lblSen_8 = New System.Windows.Forms.Label
		Me._lblSen_9 = New System.Windows.Forms.Label
		Me._lblSenRMax_0 = New System.Windows.Forms.Label
		Me._lblSen_10 = New System.Windows.Forms.Label
		Me._lblSenRMax_1 = New System.Windows.Forms.Label
		Me._lblSen_0 = New System.Windows.Forms.Label
		Me._lblSen_3 = New System.Windows.Forms.Label
		Me._lblSen_4 = New System.Windows.Forms.Label
		Me._lblSen_5 = New System.Windows.Forms.Label
		Me._lblSen_6 = New System.Windows.Forms.Label
		Me.lblSenKataban = New System.Windows.Forms.Label
		Me._lblSenCapa_0 = New System.Windows.Forms.Label
		Me._lblSenCapa_1 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.lblSupportHeater = New System.Windows.Forms.Label
		Me._tabMACP_TabPage2 = New System.Windows.Forms.TabPage
		Me._pnlMACP_2 = New System.Windows.Forms.Panel
		Me.Picture12 = New System.Windows.Forms.Panel
		Me._lblRev_17 = New System.Windows.Forms.Label
		Me._lblRev_18 = New System.Windows.Forms.Label
		Me._lblRev_19 = New System.Windows.Forms.Label
		Me._lblRevc_3 = New System.Windows.Forms.Label
		Me._lblRevc_4 = New System.Windows.Forms.Label
		Me._lblRevc_5 = New System.Windows.Forms.Label
		Me._lblRev_14 = New System.Windows.Forms.Label
		Me._lblRev_15 = New System.Windows.Forms.Label
		Me._lblRev_16 = New System.Windows.Forms.Label
		Me._lblRevc_0 = New System.Windows.Forms.Label
		Me._lblRevc_1 = New System.Windows.Forms.Label
		Me._lblRevc_2 = New System.Windows.Forms.Label
		Me._lblRev_1 = New System.Windows.Forms.Label
		Me._lblRev_2 = New System.Windows.Forms.Label
		Me._lblRev_0 = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.Picture13 = New System.Windows.Forms.Panel
		Me._lblRevHc_5 = New System.Windows.Forms.Label
		Me._lblRevHc_4 = New System.Windows.Forms.Label
		Me._lblRevHc_7 = New System.Windows.Forms.Label
		Me._lblRevHc_6 = New System.Windows.Forms.Label
		Me._lblSentei_1 = New System.Windows.Forms.Label
		Me._lblSentei_0 = New System.Windows.Forms.Label
		Me._lblRevHc_3 = New System.Windows.Forms.Label
		Me._lneHosei_3 = New System.Windows.Forms.Label
		Me._lblCalcHc_3 = New System.Windows.Forms.Label
		Me._lblCalcHc_1 = New System.Windows.Forms.Label
		Me._lneHosei_2 = New System.Windows.Forms.Label
		Me._lblRev_11 = New System.Windows.Forms.Label
		Me._lblRev_12 = New System.Windows.Forms.Label
		Me._lblRev_13 = New System.Windows.Forms.Label
		Me._lblRev_4 = New System.Windows.Forms.Label
		Me._lblRevHc_2 = New System.Windows.Forms.Label
		Me._lblCalcHc_0 = New System.Windows.Forms.Label
		Me._lblCalcHc_2 = New System.Windows.Forms.Label
		Me._lneHosei_1 = New System.Windows.Forms.Label
		Me._lblRev_9 = New System.Windows.Forms.Label
		Me._lblRev_6 = New System.Windows.Forms.Label
		Me._lblRev_7 = New System.Windows.Forms.Label
		Me._lneHosei_0 = New System.Windows.Forms.Label
		Me._lblRev_3 = New System.Windows.Forms.Label
		Me._lblSentei_16 = New System.Windows.Forms.Label
		Me._Line1_34 = New System.Windows.Forms.Label
		Me._Line1_35 = New System.Windows.Forms.Label
		Me._Line1_36 = New System.Windows.Forms.Label
		Me._Line1_37 = New System.Windows.Forms.Label
		Me._Line1_33 = New System.Windows.Forms.Label
		Me._lblRevHc_0 = New System.Windows.Forms.Label
		Me._lblRevHc_1 = New System.Windows.Forms.Label
		Me._lblSentei_15 = New System.Windows.Forms.Label
		Me._Line1_32 = New System.Windows.Forms.Label
		Me._tabMACP_TabPage3 = New System.Windows.Forms.TabPage
		Me._pnlMACP_3 = New System.Windows.Forms.Panel
		Me.lblZenKokan = New System.Windows.Forms.Label
		Me.chkZenKokan = New System.Windows.Forms.CheckBox
		Me.Panel3 = New System.Windows.Forms.Panel
		Me.txtKoritsuH = New System.Windows.Forms.TextBox
		Me.txtKoritsuC = New System.Windows.Forms.TextBox
		Me.Label55 = New System.Windows.Forms.Label
		Me.Label54 = New System.Windows.Forms.Label
		Me.Label29 = New System.Windows.Forms.Label
		Me.Label34 = New System.Windows.Forms.Label
		Me.Label35 = New System.Windows.Forms.Label
		Me.Label36 = New System.Windows.Forms.Label
		Me.Label38 = New System.Windows.Forms.Label
		Me.Label37 = New System.Windows.Forms.Label
		Me.Panel4 = New System.Windows.Forms.Panel
		Me.Label39 = New System.Windows.Forms.Label
		Me.Label41 = New System.Windows.Forms.Label
		Me.Label42 = New System.Windows.Forms.Label
		Me.lblCalcOndo8 = New System.Windows.Forms.Label
		Me.lblCalcOndo9 = New System.Windows.Forms.Label
		Me.Label46 = New System.Windows.Forms.Label
		Me.Label47 = New System.Windows.Forms.Label
		Me.lblCalcOndo10 = New System.Windows.Forms.Label
		Me.lblCalcOndo11 = New System.Windows.Forms.Label
		Me.Label50 = New System.Windows.Forms.Label
		Me.Label51 = New System.Windows.Forms.Label
		Me.Label53 = New System.Windows.Forms.Label
		Me.Label52 = New System.Windows.Forms.Label
		Me.Label40 = New System.Windows.Forms.Label
		Me.Label45 = New System.Windows.Forms.Label
		Me.Picture15 = New System.Windows.Forms.Panel
		Me.cboOAHour = New System.Windows.Forms.ComboBox
		Me._lblCalcOndo_3 = New System.Windows.Forms.Label
		Me._lblCalcOndo_2 = New System.Windows.Forms.Label
		Me._lblCalc_20 = New System.Windows.Forms.Label
		Me._lblCalc_19 = New System.Windows.Forms.Label
		Me._lblCalc_11 = New System.Windows.Forms.Label
		Me._lblCalcOndo_1 = New System.Windows.Forms.Label
		Me._lblCalcOndo_0 = New System.Windows.Forms.Label
		Me._lblCalc_18 = New System.Windows.Forms.Label
		Me._lblCalc_17 = New System.Windows.Forms.Label
		Me._lblCalc_9 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me._lblCalc_1 = New System.Windows.Forms.Label
		Me._lblCalc_0 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.Picture16 = New System.Windows.Forms.Panel
		Me._lblCalc_14 = New System.Windows.Forms.Label
		Me._lblCalc_15 = New System.Windows.Forms.Label
		Me._lblCalc_21 = New System.Windows.Forms.Label
		Me._lblCalc_22 = New System.Windows.Forms.Label
		Me._lblCalcOndo_4 = New System.Windows.Forms.Label
		Me._lblCalcOndo_5 = New System.Windows.Forms.Label
		Me._lblCalc_16 = New System.Windows.Forms.Label
		Me._lblCalc_23 = New System.Windows.Forms.Label
		Me._lblCalc_24 = New System.Windows.Forms.Label
		Me._lblCalcOndo_6 = New System.Windows.Forms.Label
		Me._lblCalcOndo_7 = New System.Windows.Forms.Label
		Me.Label23 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me._lblCalc_12 = New System.Windows.Forms.Label
		Me._lblCalc_13 = New System.Windows.Forms.Label
		Me._tabMACP_TabPage4 = New System.Windows.Forms.TabPage
		Me._pnlMACP_4 = New System.Windows.Forms.Panel
		Me.cmdSantei = New System.Windows.Forms.Button
		Me.Picture7 = New System.Windows.Forms.Panel
		Me.cboKatashiki = New System.Windows.Forms.ComboBox
		Me._lblPlan_8 = New System.Windows.Forms.Label
		Me.Picture5 = New System.Windows.Forms.Panel
		Me.lblHc = New System.Windows.Forms.Label
		Me._lblPlan_6 = New System.Windows.Forms.Label
		Me.Picture2 = New System.Windows.Forms.Panel
		Me.imnCompMotor = New System.Windows.Forms.TextBox
		Me.cbocontrol = New System.Windows.Forms.ComboBox
		Me.lblCompPlace = New System.Windows.Forms.Label
		Me._lblSekkei_6 = New System.Windows.Forms.Label
		Me._lblPlan_11 = New System.Windows.Forms.Label
		Me._lblPlan_10 = New System.Windows.Forms.Label
		Me._label9_0 = New System.Windows.Forms.Label
		Me._lblPlan_3 = New System.Windows.Forms.Label
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.Panel2 = New System.Windows.Forms.Panel
		Me._lblPlan_2 = New System.Windows.Forms.Label
		Me.imnFanOutMotor = New System.Windows.Forms.TextBox
		Me.imnVeP = New System.Windows.Forms.TextBox
		Me.imnFanMotor = New System.Windows.Forms.TextBox
		Me._picUNIT_0 = New System.Windows.Forms.PictureBox
		Me.txtVeQ = New System.Windows.Forms.TextBox
		Me.Label11 = New System.Windows.Forms.Label
		Me._lblPlan_1 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me._lblPlan_15 = New System.Windows.Forms.Label
		Me._lblPlan_14 = New System.Windows.Forms.Label
		Me._lblPlan_13 = New System.Windows.Forms.Label
		Me._lblPlan_0 = New System.Windows.Forms.Label
		Me.Picture8 = New System.Windows.Forms.Panel
		Me.cmdKatabanUp = New System.Windows.Forms.Button
		Me.cmdKatabanDown = New System.Windows.Forms.Button
		Me.UpDown1 = New System.Windows.Forms.HScrollBar
		Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.lblkataban = New System.Windows.Forms.Label
		Me._lblPlan_9 = New System.Windows.Forms.Label
		Me.Picture6 = New System.Windows.Forms.Panel
		Me.lblHh = New System.Windows.Forms.Label
		Me._lblPlan_7 = New System.Windows.Forms.Label
		Me.Picture3 = New System.Windows.Forms.Panel
		Me.cboHeater = New System.Windows.Forms.ComboBox
		Me.lblHeater2 = New System.Windows.Forms.Label
		Me._lblPlan_18 = New System.Windows.Forms.Label
		Me._lblPlan_17 = New System.Windows.Forms.Label
		Me._lblPlan_4 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me._picHeterP_0 = New System.Windows.Forms.Panel
		Me._imnHeater_2 = New System.Windows.Forms.TextBox
		Me._imnHeater_1 = New System.Windows.Forms.TextBox
		Me._lblPlan_19 = New System.Windows.Forms.Label
		Me.lblHeater = New System.Windows.Forms.Label
		Me._Image1_1 = New System.Windows.Forms.PictureBox
		Me._lblPlan_20 = New System.Windows.Forms.Label
		Me._picHeterP_1 = New System.Windows.Forms.Panel
		Me._imnHeater_4 = New System.Windows.Forms.TextBox
		Me._lblPlan_22 = New System.Windows.Forms.Label
		Me._picHeterP_2 = New System.Windows.Forms.Panel
		Me._imnHeater_3 = New System.Windows.Forms.TextBox
		Me._lblPlan_21 = New System.Windows.Forms.Label
		Me.Picture4 = New System.Windows.Forms.Panel
		Me._imnKasitsuki_1 = New System.Windows.Forms.TextBox
		Me._imnKasitsuki_0 = New System.Windows.Forms.TextBox
		Me.cboKasitsuki = New System.Windows.Forms.ComboBox
		Me._lblPlan_5 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me._lblPlan_24 = New System.Windows.Forms.Label
		Me._lblPlan_25 = New System.Windows.Forms.Label
		Me._lblPlan_26 = New System.Windows.Forms.Label
		Me._lblChuui_4 = New System.Windows.Forms.Label
		Me._lblChuui_3 = New System.Windows.Forms.Label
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
		Me.tabMACP.SuspendLayout()
		Me._tabMACP_TabPage0.SuspendLayout()
		Me._pnlMACP_0.SuspendLayout()
		Me._picBasic_4.SuspendLayout()
		Me._picBasic_3.SuspendLayout()
		Me._picBasic_0.SuspendLayout()
		Me._picBasic_1.SuspendLayout()
		Me._picBasic_2.SuspendLayout()
		Me._tabMACP_TabPage1.SuspendLayout()
		Me._pnlMACP_1.SuspendLayout()
		Me.Picture9.SuspendLayout()
		Me.Picture10.SuspendLayout()
		CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture11.SuspendLayout()
		Me._tabMACP_TabPage2.SuspendLayout()
		Me._pnlMACP_2.SuspendLayout()
		Me.Picture12.SuspendLayout()
		Me.Picture13.SuspendLayout()
		Me._tabMACP_TabPage3.SuspendLayout()
		Me._pnlMACP_3.SuspendLayout()
		Me.Panel3.SuspendLayout()
		Me.Panel4.SuspendLayout()
		Me.Picture15.SuspendLayout()
		Me.Picture16.SuspendLayout()
		Me._tabMACP_TabPage4.SuspendLayout()
		Me._pnlMACP_4.SuspendLayout()
		Me.Picture7.SuspendLayout()
		Me.Picture5.SuspendLayout()
		Me.Picture2.SuspendLayout()
		Me.Picture1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture8.SuspendLayout()
		Me.Picture6.SuspendLayout()
		Me.Picture3.SuspendLayout()
		Me._picHeterP_0.SuspendLayout()
		CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._picHeterP_1.SuspendLayout()
		Me._picHeterP_2.SuspendLayout()
		Me.Picture4.SuspendLayout()
		Me.stbHeading.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(432, 340)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(73, 25)
		Me.cmdOK.TabIndex = 28
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'cmdCANCEL
		'
		Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCANCEL.Location = New System.Drawing.Point(512, 340)
		Me.cmdCANCEL.Name = "cmdCANCEL"
		Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
		Me.cmdCANCEL.TabIndex = 30
		Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
		Me.cmdCANCEL.UseVisualStyleBackColor = False
		'
		'tabMACP
		'
		Me.tabMACP.Controls.Add(Me._tabMACP_TabPage0)
		Me.tabMACP.Controls.Add(Me._tabMACP_TabPage1)
		Me.tabMACP.Controls.Add(Me._tabMACP_TabPage2)
		Me.tabMACP.Controls.Add(Me._tabMACP_TabPage3)
		Me.tabMACP.Controls.Add(Me._tabMACP_TabPage4)
		Me.tabMACP.ItemSize = New System.Drawing.Size(42, 24)
		Me.tabMACP.Location = New System.Drawing.Point(8, 28)
		Me.tabMACP.Name = "tabMACP"
		Me.tabMACP.SelectedIndex = 4
		Me.tabMACP.Size = New System.Drawing.Size(573, 312)
		Me.tabMACP.TabIndex = 0
		'
		'_tabMACP_TabPage0
		'
		Me._tabMACP_TabPage0.Controls.Add(Me._pnlMACP_0)
		Me._tabMACP_TabPage0.Location = New System.Drawing.Point(4, 28)
		Me._tabMACP_TabPage0.Name = "_tabMACP_TabPage0"
		Me._tabMACP_TabPage0.Size = New System.Drawing.Size(565, 280)
		Me._tabMACP_TabPage0.TabIndex = 0
		Me._tabMACP_TabPage0.Text = "基本条件"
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
		Me._pnlMACP_0.Location = New System.Drawing.Point(5, 3)
		Me._pnlMACP_0.Name = "_pnlMACP_0"
		Me._pnlMACP_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._pnlMACP_0.Size = New System.Drawing.Size(565, 284)
		Me._pnlMACP_0.TabIndex = 34
		'
		'chkKashitsu
		'
		Me.chkKashitsu.BackColor = System.Drawing.SystemColors.Control
		Me.chkKashitsu.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkKashitsu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.chkKashitsu.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkKashitsu.Location = New System.Drawing.Point(68, 259)
		Me.chkKashitsu.Name = "chkKashitsu"
		Me.chkKashitsu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkKashitsu.Size = New System.Drawing.Size(421, 16)
		Me.chkKashitsu.TabIndex = 241
		Me.chkKashitsu.Text = "加湿量にすきま風・換気扇取入外気・換気量計算の給気を考慮しない"
		Me.chkKashitsu.UseVisualStyleBackColor = False
		'
		'_picBasic_4
		'
		Me._picBasic_4.BackColor = System.Drawing.SystemColors.Control
		Me._picBasic_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._picBasic_4.Controls.Add(Me._lblBasic_11)
		Me._picBasic_4.Controls.Add(Me.Label8)
		Me._picBasic_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._picBasic_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picBasic_4.Location = New System.Drawing.Point(264, 128)
		Me._picBasic_4.Name = "_picBasic_4"
		Me._picBasic_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picBasic_4.Size = New System.Drawing.Size(273, 21)
		Me._picBasic_4.TabIndex = 74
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
		Me._lblBasic_11.TabIndex = 76
		Me._lblBasic_11.Text = "加熱"
		Me._lblBasic_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(72, 3)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(141, 21)
		Me.Label8.TabIndex = 75
		Me.Label8.Text = "空気状態　[℃]"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
		Me._picBasic_3.Location = New System.Drawing.Point(264, 148)
		Me._picBasic_3.Name = "_picBasic_3"
		Me._picBasic_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picBasic_3.Size = New System.Drawing.Size(273, 108)
		Me._picBasic_3.TabIndex = 59
		'
		'_lblBasic_26
		'
		Me._lblBasic_26.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_26.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_26.Location = New System.Drawing.Point(234, 28)
		Me._lblBasic_26.Name = "_lblBasic_26"
		Me._lblBasic_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_26.Size = New System.Drawing.Size(34, 16)
		Me._lblBasic_26.TabIndex = 73
		Me._lblBasic_26.Text = "加湿"
		Me._lblBasic_26.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblBasic_25
		'
		Me._lblBasic_25.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_25.Location = New System.Drawing.Point(195, 28)
		Me._lblBasic_25.Name = "_lblBasic_25"
		Me._lblBasic_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_25.Size = New System.Drawing.Size(35, 16)
		Me._lblBasic_25.TabIndex = 72
		Me._lblBasic_25.Text = "出口"
		Me._lblBasic_25.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblBasic_24
		'
		Me._lblBasic_24.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_24.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_24.Location = New System.Drawing.Point(155, 28)
		Me._lblBasic_24.Name = "_lblBasic_24"
		Me._lblBasic_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_24.Size = New System.Drawing.Size(34, 16)
		Me._lblBasic_24.TabIndex = 71
		Me._lblBasic_24.Text = "入口"
		Me._lblBasic_24.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblBasic_23
		'
		Me._lblBasic_23.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_23.Location = New System.Drawing.Point(115, 28)
		Me._lblBasic_23.Name = "_lblBasic_23"
		Me._lblBasic_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_23.Size = New System.Drawing.Size(34, 16)
		Me._lblBasic_23.TabIndex = 70
		Me._lblBasic_23.Text = "再熱"
		Me._lblBasic_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblBasic_22
		'
		Me._lblBasic_22.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_22.Location = New System.Drawing.Point(75, 28)
		Me._lblBasic_22.Name = "_lblBasic_22"
		Me._lblBasic_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_22.Size = New System.Drawing.Size(34, 16)
		Me._lblBasic_22.TabIndex = 69
		Me._lblBasic_22.Text = "出口"
		Me._lblBasic_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblBasic_21
		'
		Me._lblBasic_21.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_21.Location = New System.Drawing.Point(35, 28)
		Me._lblBasic_21.Name = "_lblBasic_21"
		Me._lblBasic_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_21.Size = New System.Drawing.Size(34, 16)
		Me._lblBasic_21.TabIndex = 68
		Me._lblBasic_21.Text = "入口"
		Me._lblBasic_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblPlanWBi_0
		'
		Me._lblPlanWBi_0.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanWBi_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanWBi_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanWBi_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanWBi_0.Location = New System.Drawing.Point(35, 78)
		Me._lblPlanWBi_0.Name = "_lblPlanWBi_0"
		Me._lblPlanWBi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanWBi_0.Size = New System.Drawing.Size(37, 17)
		Me._lblPlanWBi_0.TabIndex = 67
		Me._lblPlanWBi_0.Text = "...."
		Me._lblPlanWBi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblPlanDBi_1
		'
		Me._lblPlanDBi_1.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanDBi_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanDBi_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanDBi_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanDBi_1.Location = New System.Drawing.Point(155, 58)
		Me._lblPlanDBi_1.Name = "_lblPlanDBi_1"
		Me._lblPlanDBi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanDBi_1.Size = New System.Drawing.Size(37, 17)
		Me._lblPlanDBi_1.TabIndex = 66
		Me._lblPlanDBi_1.Text = "...."
		Me._lblPlanDBi_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblPlanWBi_1
		'
		Me._lblPlanWBi_1.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanWBi_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanWBi_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanWBi_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanWBi_1.Location = New System.Drawing.Point(155, 78)
		Me._lblPlanWBi_1.Name = "_lblPlanWBi_1"
		Me._lblPlanWBi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanWBi_1.Size = New System.Drawing.Size(37, 17)
		Me._lblPlanWBi_1.TabIndex = 65
		Me._lblPlanWBi_1.Text = "...."
		Me._lblPlanWBi_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblPlanDBi_0
		'
		Me._lblPlanDBi_0.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanDBi_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanDBi_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanDBi_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanDBi_0.Location = New System.Drawing.Point(35, 58)
		Me._lblPlanDBi_0.Name = "_lblPlanDBi_0"
		Me._lblPlanDBi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanDBi_0.Size = New System.Drawing.Size(37, 17)
		Me._lblPlanDBi_0.TabIndex = 64
		Me._lblPlanDBi_0.Text = "...."
		Me._lblPlanDBi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblBasic_28
		'
		Me._lblBasic_28.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_28.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_28.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_28.Location = New System.Drawing.Point(3, 78)
		Me._lblBasic_28.Name = "_lblBasic_28"
		Me._lblBasic_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_28.Size = New System.Drawing.Size(27, 17)
		Me._lblBasic_28.TabIndex = 63
		Me._lblBasic_28.Text = "WB"
		Me._lblBasic_28.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblBasic_27
		'
		Me._lblBasic_27.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_27.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblBasic_27.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_27.Location = New System.Drawing.Point(3, 58)
		Me._lblBasic_27.Name = "_lblBasic_27"
		Me._lblBasic_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_27.Size = New System.Drawing.Size(24, 17)
		Me._lblBasic_27.TabIndex = 62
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
		Me._lblBasic_19.Size = New System.Drawing.Size(57, 16)
		Me._lblBasic_19.TabIndex = 61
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
		Me._lblBasic_20.Size = New System.Drawing.Size(65, 16)
		Me._lblBasic_20.TabIndex = 60
		Me._lblBasic_20.Text = "加熱"
		Me._lblBasic_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lneBasic_2
		'
		Me._lneBasic_2.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_2.Location = New System.Drawing.Point(0, 48)
		Me._lneBasic_2.Name = "_lneBasic_2"
		Me._lneBasic_2.Size = New System.Drawing.Size(271, 1)
		Me._lneBasic_2.TabIndex = 74
		'
		'_lneBasic_3
		'
		Me._lneBasic_3.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_3.Location = New System.Drawing.Point(32, 0)
		Me._lneBasic_3.Name = "_lneBasic_3"
		Me._lneBasic_3.Size = New System.Drawing.Size(1, 103)
		Me._lneBasic_3.TabIndex = 75
		'
		'_lneBasic_1
		'
		Me._lneBasic_1.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_1.Location = New System.Drawing.Point(32, 24)
		Me._lneBasic_1.Name = "_lneBasic_1"
		Me._lneBasic_1.Size = New System.Drawing.Size(239, 1)
		Me._lneBasic_1.TabIndex = 76
		'
		'_lneBasic_6
		'
		Me._lneBasic_6.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_6.Location = New System.Drawing.Point(152, 0)
		Me._lneBasic_6.Name = "_lneBasic_6"
		Me._lneBasic_6.Size = New System.Drawing.Size(1, 103)
		Me._lneBasic_6.TabIndex = 77
		'
		'_lneBasic_4
		'
		Me._lneBasic_4.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_4.Location = New System.Drawing.Point(72, 25)
		Me._lneBasic_4.Name = "_lneBasic_4"
		Me._lneBasic_4.Size = New System.Drawing.Size(1, 79)
		Me._lneBasic_4.TabIndex = 78
		'
		'_lneBasic_5
		'
		Me._lneBasic_5.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_5.Location = New System.Drawing.Point(112, 24)
		Me._lneBasic_5.Name = "_lneBasic_5"
		Me._lneBasic_5.Size = New System.Drawing.Size(1, 79)
		Me._lneBasic_5.TabIndex = 79
		'
		'_lneBasic_7
		'
		Me._lneBasic_7.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_7.Location = New System.Drawing.Point(192, 24)
		Me._lneBasic_7.Name = "_lneBasic_7"
		Me._lneBasic_7.Size = New System.Drawing.Size(1, 79)
		Me._lneBasic_7.TabIndex = 80
		'
		'_lneBasic_8
		'
		Me._lneBasic_8.BackColor = System.Drawing.SystemColors.WindowText
		Me._lneBasic_8.Location = New System.Drawing.Point(232, 24)
		Me._lneBasic_8.Name = "_lneBasic_8"
		Me._lneBasic_8.Size = New System.Drawing.Size(1, 79)
		Me._lneBasic_8.TabIndex = 81
		'
		'_picBasic_0
		'
		Me._picBasic_0.BackColor = System.Drawing.SystemColors.Control
		Me._picBasic_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._picBasic_0.Controls.Add(Me._txtPlanK_0)
		Me._picBasic_0.Controls.Add(Me._lblPlanHc_1)
		Me._picBasic_0.Controls.Add(Me._lblPlanHc_0)
		Me._picBasic_0.Controls.Add(Me._txtPlanK_1)
		Me._picBasic_0.Controls.Add(Me.Label5)
		Me._picBasic_0.Controls.Add(Me._lblBasic_4)
		Me._picBasic_0.Controls.Add(Me._lblBasic_1)
		Me._picBasic_0.Controls.Add(Me.Label4)
		Me._picBasic_0.Controls.Add(Me.Label3)
		Me._picBasic_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picBasic_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picBasic_0.Location = New System.Drawing.Point(20, 4)
		Me._picBasic_0.Name = "_picBasic_0"
		Me._picBasic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picBasic_0.Size = New System.Drawing.Size(245, 125)
		Me._picBasic_0.TabIndex = 43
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
		Me._lblPlanHc_1.Location = New System.Drawing.Point(16, 50)
		Me._lblPlanHc_1.Name = "_lblPlanHc_1"
		Me._lblPlanHc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanHc_1.Size = New System.Drawing.Size(185, 17)
		Me._lblPlanHc_1.TabIndex = 53
		Me._lblPlanHc_1.Text = "　   ≒ ...."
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
		Me._lblPlanHc_0.Size = New System.Drawing.Size(197, 17)
		Me._lblPlanHc_0.TabIndex = 56
		Me._lblPlanHc_0.Text = "　   ＝....×....× ...."
		'
		'_txtPlanK_1
		'
		Me._txtPlanK_1.AcceptsReturn = True
		Me._txtPlanK_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtPlanK_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtPlanK_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtPlanK_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtPlanK_1.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._txtPlanK_1.Location = New System.Drawing.Point(200, 82)
		Me._txtPlanK_1.MaxLength = 4
		Me._txtPlanK_1.Name = "_txtPlanK_1"
		Me._txtPlanK_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtPlanK_1.Size = New System.Drawing.Size(41, 22)
		Me._txtPlanK_1.TabIndex = 2
		Me._txtPlanK_1.Tag = "4,2,1,1.1"
		Me._txtPlanK_1.Text = "1.00"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(48, 106)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(193, 17)
		Me.Label5.TabIndex = 58
		Me.Label5.Text = "　ｑm：冷房全熱負荷  [kW]"
		'
		'_lblBasic_4
		'
		Me._lblBasic_4.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_4.Location = New System.Drawing.Point(48, 68)
		Me._lblBasic_4.Name = "_lblBasic_4"
		Me._lblBasic_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_4.Size = New System.Drawing.Size(121, 16)
		Me._lblBasic_4.TabIndex = 57
		Me._lblBasic_4.Text = "　Ｋ4：経年係数 ＝"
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
		Me._lblBasic_1.Size = New System.Drawing.Size(150, 17)
		Me._lblBasic_1.TabIndex = 55
		Me._lblBasic_1.Text = "　Ｈc＝Ｋ4・Ｋ5・ｑm"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(48, 88)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(145, 17)
		Me.Label4.TabIndex = 54
		Me.Label4.Text = "　Ｋ5：能力補償係数 ＝"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 4)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(149, 21)
		Me.Label3.TabIndex = 52
		Me.Label3.Text = " 冷房能力　Ｈc　　[kW]"
		'
		'_picBasic_1
		'
		Me._picBasic_1.BackColor = System.Drawing.SystemColors.Control
		Me._picBasic_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._picBasic_1.Controls.Add(Me._lblPlanHh_0)
		Me._picBasic_1.Controls.Add(Me._txtPlanK_3)
		Me._picBasic_1.Controls.Add(Me._txtPlanK_2)
		Me._picBasic_1.Controls.Add(Me._lblBasic_10)
		Me._picBasic_1.Controls.Add(Me._lblPlanHh_1)
		Me._picBasic_1.Controls.Add(Me._lblBasic_9)
		Me._picBasic_1.Controls.Add(Me._lblBasic_5)
		Me._picBasic_1.Controls.Add(Me._lblBasic_8)
		Me._picBasic_1.Controls.Add(Me.Label6)
		Me._picBasic_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._picBasic_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picBasic_1.Location = New System.Drawing.Point(20, 128)
		Me._picBasic_1.Name = "_picBasic_1"
		Me._picBasic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picBasic_1.Size = New System.Drawing.Size(245, 128)
		Me._picBasic_1.TabIndex = 51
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
		Me._lblPlanHh_0.Size = New System.Drawing.Size(197, 17)
		Me._lblPlanHh_0.TabIndex = 46
		Me._lblPlanHh_0.Text = "　   ＝....×....× ...."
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
		Me._txtPlanK_3.TabIndex = 4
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
		Me._txtPlanK_2.TabIndex = 3
		Me._txtPlanK_2.Tag = "4,2,1,1.1"
		Me._txtPlanK_2.Text = "1.00"
		'
		'_lblBasic_10
		'
		Me._lblBasic_10.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_10.Location = New System.Drawing.Point(52, 108)
		Me._lblBasic_10.Name = "_lblBasic_10"
		Me._lblBasic_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_10.Size = New System.Drawing.Size(193, 17)
		Me._lblBasic_10.TabIndex = 50
		Me._lblBasic_10.Text = "　ｑh：暖房全熱負荷  [kW]"
		'
		'_lblPlanHh_1
		'
		Me._lblPlanHh_1.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanHh_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanHh_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanHh_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanHh_1.Location = New System.Drawing.Point(16, 51)
		Me._lblPlanHh_1.Name = "_lblPlanHh_1"
		Me._lblPlanHh_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanHh_1.Size = New System.Drawing.Size(185, 17)
		Me._lblPlanHh_1.TabIndex = 49
		Me._lblPlanHh_1.Text = "　   ≒ ...."
		'
		'_lblBasic_9
		'
		Me._lblBasic_9.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_9.Location = New System.Drawing.Point(52, 89)
		Me._lblBasic_9.Name = "_lblBasic_9"
		Me._lblBasic_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_9.Size = New System.Drawing.Size(145, 17)
		Me._lblBasic_9.TabIndex = 48
		Me._lblBasic_9.Text = "　Ｋ5：能力補償係数 ＝"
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
		Me._lblBasic_5.Size = New System.Drawing.Size(150, 17)
		Me._lblBasic_5.TabIndex = 47
		Me._lblBasic_5.Text = "　Ｈh＝Ｋ4・Ｋ5・ｑh"
		'
		'_lblBasic_8
		'
		Me._lblBasic_8.BackColor = System.Drawing.Color.Transparent
		Me._lblBasic_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBasic_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBasic_8.Location = New System.Drawing.Point(52, 70)
		Me._lblBasic_8.Name = "_lblBasic_8"
		Me._lblBasic_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBasic_8.Size = New System.Drawing.Size(121, 17)
		Me._lblBasic_8.TabIndex = 45
		Me._lblBasic_8.Text = "　Ｋ4：経年係数 ＝"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(8, 4)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(149, 21)
		Me.Label6.TabIndex = 44
		Me.Label6.Text = " 暖房能力　Ｈh　　[kW]"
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
		Me._picBasic_2.Controls.Add(Me.Label7)
		Me._picBasic_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._picBasic_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picBasic_2.Location = New System.Drawing.Point(264, 4)
		Me._picBasic_2.Name = "_picBasic_2"
		Me._picBasic_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picBasic_2.Size = New System.Drawing.Size(273, 125)
		Me._picBasic_2.TabIndex = 35
		'
		'lblSenGs2
		'
		Me.lblSenGs2.BackColor = System.Drawing.Color.Transparent
		Me.lblSenGs2.Cursor = System.Windows.Forms.Cursors.Default
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
	End Sub
#End Region
End Class
