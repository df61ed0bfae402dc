Partial Class frmMACPSui
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナが生成したコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMACPSui))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me._lblChuui_0 = New System.Windows.Forms.Label()
        Me._lblChuui_1 = New System.Windows.Forms.Label()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.stbHeading = New System.Windows.Forms.StatusStrip()
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tabMACP = New System.Windows.Forms.TabControl()
        Me._tabMACP_TabPage0 = New System.Windows.Forms.TabPage()
        Me._pnlMACP_0 = New System.Windows.Forms.Panel()
        Me.chkKashitsu = New System.Windows.Forms.CheckBox()
        Me._picBasic_1 = New System.Windows.Forms.Panel()
        Me._lblPlanHh_0 = New System.Windows.Forms.Label()
        Me._txtPlanK_3 = New System.Windows.Forms.TextBox()
        Me._txtPlanK_2 = New System.Windows.Forms.TextBox()
        Me._lblBasic_9 = New System.Windows.Forms.Label()
        Me._lblBasic_10 = New System.Windows.Forms.Label()
        Me._lblPlanHh_1 = New System.Windows.Forms.Label()
        Me._lblBasic_5 = New System.Windows.Forms.Label()
        Me._lblBasic_8 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me._picBasic_3 = New System.Windows.Forms.Panel()
        Me._lblBasic_26 = New System.Windows.Forms.Label()
        Me._lblBasic_25 = New System.Windows.Forms.Label()
        Me._lblBasic_24 = New System.Windows.Forms.Label()
        Me._lblBasic_23 = New System.Windows.Forms.Label()
        Me._lblBasic_22 = New System.Windows.Forms.Label()
        Me._lblBasic_21 = New System.Windows.Forms.Label()
        Me._lblPlanWBi_0 = New System.Windows.Forms.Label()
        Me._lblPlanDBi_1 = New System.Windows.Forms.Label()
        Me._lblPlanWBi_1 = New System.Windows.Forms.Label()
        Me._lblPlanDBi_0 = New System.Windows.Forms.Label()
        Me._lblBasic_28 = New System.Windows.Forms.Label()
        Me._lblBasic_27 = New System.Windows.Forms.Label()
        Me._lblBasic_19 = New System.Windows.Forms.Label()
        Me._lblBasic_20 = New System.Windows.Forms.Label()
        Me._lneBasic_2 = New System.Windows.Forms.Label()
        Me._lneBasic_3 = New System.Windows.Forms.Label()
        Me._lneBasic_1 = New System.Windows.Forms.Label()
        Me._lneBasic_6 = New System.Windows.Forms.Label()
        Me._lneBasic_4 = New System.Windows.Forms.Label()
        Me._lneBasic_5 = New System.Windows.Forms.Label()
        Me._lneBasic_7 = New System.Windows.Forms.Label()
        Me._lneBasic_8 = New System.Windows.Forms.Label()
        Me._picBasic_4 = New System.Windows.Forms.Panel()
        Me._lblBasic_11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me._picBasic_0 = New System.Windows.Forms.Panel()
        Me._txtPlanK_1 = New System.Windows.Forms.TextBox()
        Me._txtPlanK_0 = New System.Windows.Forms.TextBox()
        Me._lblPlanHc_1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me._lblBasic_4 = New System.Windows.Forms.Label()
        Me._lblPlanHc_0 = New System.Windows.Forms.Label()
        Me._lblBasic_1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me._picBasic_2 = New System.Windows.Forms.Panel()
        Me._lblSenGs_1 = New System.Windows.Forms.Label()
        Me._lblSenGs_0 = New System.Windows.Forms.Label()
        Me._lblBasic_12 = New System.Windows.Forms.Label()
        Me._lblBasic_15 = New System.Windows.Forms.Label()
        Me._lblBasic_16 = New System.Windows.Forms.Label()
        Me._lblBasic_17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me._tabMACP_TabPage1 = New System.Windows.Forms.TabPage()
        Me._pnlMACP_1 = New System.Windows.Forms.Panel()
        Me.Picture5 = New System.Windows.Forms.Panel()
        Me.cbocontrol = New System.Windows.Forms.ComboBox()
        Me.imnCompMotor = New System.Windows.Forms.TextBox()
        Me._lblPlan_10 = New System.Windows.Forms.Label()
        Me._lblPlan_11 = New System.Windows.Forms.Label()
        Me._lblPlan_0 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Picture4 = New System.Windows.Forms.Panel()
        Me.imnWcL = New System.Windows.Forms.TextBox()
        Me.imnWcW = New System.Windows.Forms.TextBox()
        Me.imnWct = New System.Windows.Forms.TextBox()
        Me._Image1_2 = New System.Windows.Forms.PictureBox()
        Me._lblPlan_7 = New System.Windows.Forms.Label()
        Me._lblPlan_9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me._lblPlan_1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._lblPlan_8 = New System.Windows.Forms.Label()
        Me.Picture8 = New System.Windows.Forms.Panel()
        Me._imnKasitsuki_0 = New System.Windows.Forms.TextBox()
        Me._imnKasitsuki_1 = New System.Windows.Forms.TextBox()
        Me.cboKasitsuki = New System.Windows.Forms.ComboBox()
        Me._lblPlan_6 = New System.Windows.Forms.Label()
        Me._lblPlan_24 = New System.Windows.Forms.Label()
        Me._lblPlan_25 = New System.Windows.Forms.Label()
        Me._lblPlan_26 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Picture6 = New System.Windows.Forms.Panel()
        Me._picHeterP_0 = New System.Windows.Forms.Panel()
        Me._imnHeater_2 = New System.Windows.Forms.TextBox()
        Me._imnHeater_1 = New System.Windows.Forms.TextBox()
        Me._Image1_1 = New System.Windows.Forms.PictureBox()
        Me.lblHeater = New System.Windows.Forms.Label()
        Me._lblPlan_19 = New System.Windows.Forms.Label()
        Me._lblPlan_20 = New System.Windows.Forms.Label()
        Me._picHeterP_1 = New System.Windows.Forms.Panel()
        Me._imnHeater_4 = New System.Windows.Forms.TextBox()
        Me._lblPlan_22 = New System.Windows.Forms.Label()
        Me._picHeterP_2 = New System.Windows.Forms.Panel()
        Me._imnHeater_3 = New System.Windows.Forms.TextBox()
        Me._lblPlan_21 = New System.Windows.Forms.Label()
        Me.cboHeater = New System.Windows.Forms.ComboBox()
        Me._lblPlan_5 = New System.Windows.Forms.Label()
        Me.lblHeater2 = New System.Windows.Forms.Label()
        Me._lblPlan_17 = New System.Windows.Forms.Label()
        Me._lblPlan_18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Picture3 = New System.Windows.Forms.Panel()
        Me.txtVeQ = New System.Windows.Forms.TextBox()
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox()
        Me.imnVeP = New System.Windows.Forms.TextBox()
        Me.imnFanMotor = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me._lblPlan_15 = New System.Windows.Forms.Label()
        Me._lblPlan_14 = New System.Windows.Forms.Label()
        Me._lblPlan_13 = New System.Windows.Forms.Label()
        Me._lblPlan_12 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Picture2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me._lblPlan_2 = New System.Windows.Forms.Label()
        Me.lblHc = New System.Windows.Forms.Label()
        Me.lblRev = New System.Windows.Forms.Label()
        Me._lblPlan_4 = New System.Windows.Forms.Label()
        Me._lblPlan_3 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me._Line1_31 = New System.Windows.Forms.Label()
        Me._Line1_30 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me._Line1_0 = New System.Windows.Forms.Label()
        Me._Line1_1 = New System.Windows.Forms.Label()
        Me._lblrHc_5 = New System.Windows.Forms.Label()
        Me._lblrHc_2 = New System.Windows.Forms.Label()
        Me._lblrHc_3 = New System.Windows.Forms.Label()
        Me._lblrHc_0 = New System.Windows.Forms.Label()
        Me._lblrHc_4 = New System.Windows.Forms.Label()
        Me._lblrHc_1 = New System.Windows.Forms.Label()
        Me.Picture7 = New System.Windows.Forms.Panel()
        Me.UpDown1 = New System.Windows.Forms.HScrollBar()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmdSantei = New System.Windows.Forms.Button()
        Me.cboKatashiki = New System.Windows.Forms.ComboBox()
        Me._Line1_5 = New System.Windows.Forms.Label()
        Me._Line1_4 = New System.Windows.Forms.Label()
        Me._lblPlan_27 = New System.Windows.Forms.Label()
        Me._lblPlan_23 = New System.Windows.Forms.Label()
        Me.lblHz = New System.Windows.Forms.Label()
        Me._lblPlan_16 = New System.Windows.Forms.Label()
        Me.lblkataban = New System.Windows.Forms.Label()
        Me._Line1_2 = New System.Windows.Forms.Label()
        Me._Line1_3 = New System.Windows.Forms.Label()
        Me._Line1_6 = New System.Windows.Forms.Label()
        Me._Line1_7 = New System.Windows.Forms.Label()
        Me._lblPlan_31 = New System.Windows.Forms.Label()
        Me._tabMACP_TabPage2 = New System.Windows.Forms.TabPage()
        Me._pnlMACP_2 = New System.Windows.Forms.Panel()
        Me.Picture16 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me._lblCalc_14 = New System.Windows.Forms.Label()
        Me._lblCalc_12 = New System.Windows.Forms.Label()
        Me._lblCalc_13 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me._lblCalc_16 = New System.Windows.Forms.Label()
        Me._lblCalc_23 = New System.Windows.Forms.Label()
        Me._lblCalc_24 = New System.Windows.Forms.Label()
        Me._lblCalcOndo_6 = New System.Windows.Forms.Label()
        Me._lblCalcOndo_7 = New System.Windows.Forms.Label()
        Me._lblCalc_15 = New System.Windows.Forms.Label()
        Me._lblCalc_21 = New System.Windows.Forms.Label()
        Me._lblCalc_22 = New System.Windows.Forms.Label()
        Me._lblCalcOndo_4 = New System.Windows.Forms.Label()
        Me._lblCalcOndo_5 = New System.Windows.Forms.Label()
        Me.Picture15 = New System.Windows.Forms.Panel()
        Me._lblCalcOndo_0 = New System.Windows.Forms.Label()
        Me.cboOAHour = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me._lblCalc_0 = New System.Windows.Forms.Label()
        Me._lblCalc_1 = New System.Windows.Forms.Label()
        Me._lblCalc_9 = New System.Windows.Forms.Label()
        Me._lblCalc_11 = New System.Windows.Forms.Label()
        Me._lblCalc_19 = New System.Windows.Forms.Label()
        Me._lblCalc_20 = New System.Windows.Forms.Label()
        Me._lblCalcOndo_2 = New System.Windows.Forms.Label()
        Me._lblCalcOndo_3 = New System.Windows.Forms.Label()
        Me._lblCalc_17 = New System.Windows.Forms.Label()
        Me._lblCalc_18 = New System.Windows.Forms.Label()
        Me._lblCalcOndo_1 = New System.Windows.Forms.Label()
        Me.lblErrMessage = New System.Windows.Forms.Label()
        Me.Picture1.SuspendLayout()
        Me.stbHeading.SuspendLayout()
        Me.tabMACP.SuspendLayout()
        Me._tabMACP_TabPage0.SuspendLayout()
        Me._pnlMACP_0.SuspendLayout()
        Me._picBasic_1.SuspendLayout()
        Me._picBasic_3.SuspendLayout()
        Me._picBasic_4.SuspendLayout()
        Me._picBasic_0.SuspendLayout()
        Me._picBasic_2.SuspendLayout()
        Me._tabMACP_TabPage1.SuspendLayout()
        Me._pnlMACP_1.SuspendLayout()
        Me.Picture5.SuspendLayout()
        Me.Picture4.SuspendLayout()
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture8.SuspendLayout()
        Me.Picture6.SuspendLayout()
        Me._picHeterP_0.SuspendLayout()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._picHeterP_1.SuspendLayout()
        Me._picHeterP_2.SuspendLayout()
        Me.Picture3.SuspendLayout()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture2.SuspendLayout()
        Me.Picture7.SuspendLayout()
        Me._tabMACP_TabPage2.SuspendLayout()
        Me._pnlMACP_2.SuspendLayout()
        Me.Picture16.SuspendLayout()
        Me.Picture15.SuspendLayout()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me._lblChuui_0)
        Me.Picture1.Controls.Add(Me._lblChuui_1)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(323, 26)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(165, 16)
        Me.Picture1.TabIndex = 4
        Me.Picture1.Visible = False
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
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(512, 332)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 1
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(432, 333)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'stbHeading
        '
        Me.stbHeading.BackColor = System.Drawing.SystemColors.Control
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4, Me._stbHeading_Panel5, Me._stbHeading_Panel6, Me._stbHeading_Panel7, Me._stbHeading_Panel8, Me._stbHeading_Panel9, Me._stbHeading_Panel10})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(604, 22)
        Me.stbHeading.SizingGrip = False
        Me.stbHeading.TabIndex = 3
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
        Me._stbHeading_Panel5.Size = New System.Drawing.Size(61, 22)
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
        Me._stbHeading_Panel7.Size = New System.Drawing.Size(54, 22)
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
        Me._stbHeading_Panel9.Size = New System.Drawing.Size(41, 18)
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
        Me._stbHeading_Panel10.Size = New System.Drawing.Size(41, 18)
        '
        'tabMACP
        '
        Me.tabMACP.Controls.Add(Me._tabMACP_TabPage0)
        Me.tabMACP.Controls.Add(Me._tabMACP_TabPage1)
        Me.tabMACP.Controls.Add(Me._tabMACP_TabPage2)
        Me.tabMACP.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabMACP.ItemSize = New System.Drawing.Size(42, 20)
        Me.tabMACP.Location = New System.Drawing.Point(8, 24)
        Me.tabMACP.Name = "tabMACP"
        Me.tabMACP.SelectedIndex = 1
        Me.tabMACP.Size = New System.Drawing.Size(573, 307)
        Me.tabMACP.TabIndex = 7
        '
        '_tabMACP_TabPage0
        '
        Me._tabMACP_TabPage0.Controls.Add(Me._pnlMACP_0)
        Me._tabMACP_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me._tabMACP_TabPage0.Name = "_tabMACP_TabPage0"
        Me._tabMACP_TabPage0.Size = New System.Drawing.Size(565, 279)
        Me._tabMACP_TabPage0.TabIndex = 0
        Me._tabMACP_TabPage0.Text = "基本条件"
        '
        '_pnlMACP_0
        '
        Me._pnlMACP_0.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACP_0.Controls.Add(Me.chkKashitsu)
        Me._pnlMACP_0.Controls.Add(Me._picBasic_1)
        Me._pnlMACP_0.Controls.Add(Me._picBasic_3)
        Me._pnlMACP_0.Controls.Add(Me._picBasic_4)
        Me._pnlMACP_0.Controls.Add(Me._picBasic_0)
        Me._pnlMACP_0.Controls.Add(Me._picBasic_2)
        Me._pnlMACP_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACP_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACP_0.Location = New System.Drawing.Point(4, 4)
        Me._pnlMACP_0.Name = "_pnlMACP_0"
        Me._pnlMACP_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACP_0.Size = New System.Drawing.Size(565, 284)
        Me._pnlMACP_0.TabIndex = 123
        '
        'chkKashitsu
        '
        Me.chkKashitsu.BackColor = System.Drawing.SystemColors.Control
        Me.chkKashitsu.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkKashitsu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKashitsu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkKashitsu.Location = New System.Drawing.Point(68, 252)
        Me.chkKashitsu.Name = "chkKashitsu"
        Me.chkKashitsu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkKashitsu.Size = New System.Drawing.Size(421, 32)
        Me.chkKashitsu.TabIndex = 170
        Me.chkKashitsu.Text = "加湿量にすきま風・換気扇取入外気・換気量計算の給気を考慮しない"
        Me.chkKashitsu.UseVisualStyleBackColor = False
        '
        '_picBasic_1
        '
        Me._picBasic_1.BackColor = System.Drawing.SystemColors.Control
        Me._picBasic_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._picBasic_1.Controls.Add(Me._lblPlanHh_0)
        Me._picBasic_1.Controls.Add(Me._txtPlanK_3)
        Me._picBasic_1.Controls.Add(Me._txtPlanK_2)
        Me._picBasic_1.Controls.Add(Me._lblBasic_9)
        Me._picBasic_1.Controls.Add(Me._lblBasic_10)
        Me._picBasic_1.Controls.Add(Me._lblPlanHh_1)
        Me._picBasic_1.Controls.Add(Me._lblBasic_5)
        Me._picBasic_1.Controls.Add(Me._lblBasic_8)
        Me._picBasic_1.Controls.Add(Me.Label15)
        Me._picBasic_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picBasic_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picBasic_1.Location = New System.Drawing.Point(24, 124)
        Me._picBasic_1.Name = "_picBasic_1"
        Me._picBasic_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picBasic_1.Size = New System.Drawing.Size(245, 128)
        Me._picBasic_1.TabIndex = 160
        '
        '_lblPlanHh_0
        '
        Me._lblPlanHh_0.BackColor = System.Drawing.Color.Transparent
        Me._lblPlanHh_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlanHh_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlanHh_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlanHh_0.Location = New System.Drawing.Point(16, 37)
        Me._lblPlanHh_0.Name = "_lblPlanHh_0"
        Me._lblPlanHh_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlanHh_0.Size = New System.Drawing.Size(197, 17)
        Me._lblPlanHh_0.TabIndex = 165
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
        Me._txtPlanK_3.TabIndex = 162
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
        Me._txtPlanK_2.TabIndex = 161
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
        Me._lblBasic_9.TabIndex = 169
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
        Me._lblBasic_10.TabIndex = 168
        Me._lblBasic_10.Text = "　ｑh：暖房全熱負荷  [kW]"
        '
        '_lblPlanHh_1
        '
        Me._lblPlanHh_1.BackColor = System.Drawing.Color.Transparent
        Me._lblPlanHh_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlanHh_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlanHh_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlanHh_1.Location = New System.Drawing.Point(16, 53)
        Me._lblPlanHh_1.Name = "_lblPlanHh_1"
        Me._lblPlanHh_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlanHh_1.Size = New System.Drawing.Size(185, 17)
        Me._lblPlanHh_1.TabIndex = 167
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
        Me._lblBasic_5.Size = New System.Drawing.Size(147, 17)
        Me._lblBasic_5.TabIndex = 166
        Me._lblBasic_5.Text = "　Ｈh＝Ｋ4・Ｋ5・ｑh"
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
        Me._lblBasic_8.Size = New System.Drawing.Size(124, 17)
        Me._lblBasic_8.TabIndex = 164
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
        Me.Label15.Size = New System.Drawing.Size(155, 21)
        Me.Label15.TabIndex = 163
        Me.Label15.Text = " 暖房能力　Ｈh　　[kW]"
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
        Me._picBasic_3.Location = New System.Drawing.Point(268, 144)
        Me._picBasic_3.Name = "_picBasic_3"
        Me._picBasic_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picBasic_3.Size = New System.Drawing.Size(273, 108)
        Me._picBasic_3.TabIndex = 145
        '
        '_lblBasic_26
        '
        Me._lblBasic_26.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_26.Location = New System.Drawing.Point(233, 28)
        Me._lblBasic_26.Name = "_lblBasic_26"
        Me._lblBasic_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_26.Size = New System.Drawing.Size(38, 17)
        Me._lblBasic_26.TabIndex = 159
        Me._lblBasic_26.Text = "加熱"
        Me._lblBasic_26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBasic_25
        '
        Me._lblBasic_25.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_25.Location = New System.Drawing.Point(193, 28)
        Me._lblBasic_25.Name = "_lblBasic_25"
        Me._lblBasic_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_25.Size = New System.Drawing.Size(38, 17)
        Me._lblBasic_25.TabIndex = 158
        Me._lblBasic_25.Text = "出口"
        Me._lblBasic_25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBasic_24
        '
        Me._lblBasic_24.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_24.Location = New System.Drawing.Point(153, 28)
        Me._lblBasic_24.Name = "_lblBasic_24"
        Me._lblBasic_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_24.Size = New System.Drawing.Size(38, 17)
        Me._lblBasic_24.TabIndex = 157
        Me._lblBasic_24.Text = "入口"
        Me._lblBasic_24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBasic_23
        '
        Me._lblBasic_23.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_23.Location = New System.Drawing.Point(113, 28)
        Me._lblBasic_23.Name = "_lblBasic_23"
        Me._lblBasic_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_23.Size = New System.Drawing.Size(38, 17)
        Me._lblBasic_23.TabIndex = 156
        Me._lblBasic_23.Text = "再熱"
        Me._lblBasic_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBasic_22
        '
        Me._lblBasic_22.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_22.Location = New System.Drawing.Point(73, 28)
        Me._lblBasic_22.Name = "_lblBasic_22"
        Me._lblBasic_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_22.Size = New System.Drawing.Size(38, 17)
        Me._lblBasic_22.TabIndex = 155
        Me._lblBasic_22.Text = "出口"
        Me._lblBasic_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBasic_21
        '
        Me._lblBasic_21.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_21.Location = New System.Drawing.Point(33, 28)
        Me._lblBasic_21.Name = "_lblBasic_21"
        Me._lblBasic_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_21.Size = New System.Drawing.Size(38, 17)
        Me._lblBasic_21.TabIndex = 154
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
        Me._lblPlanWBi_0.TabIndex = 153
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
        Me._lblPlanDBi_1.TabIndex = 152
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
        Me._lblPlanWBi_1.TabIndex = 151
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
        Me._lblPlanDBi_0.TabIndex = 150
        Me._lblPlanDBi_0.Text = "...."
        Me._lblPlanDBi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblBasic_28
        '
        Me._lblBasic_28.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_28.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_28.Location = New System.Drawing.Point(-1, 78)
        Me._lblBasic_28.Name = "_lblBasic_28"
        Me._lblBasic_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_28.Size = New System.Drawing.Size(33, 17)
        Me._lblBasic_28.TabIndex = 149
        Me._lblBasic_28.Text = "WB"
        Me._lblBasic_28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBasic_27
        '
        Me._lblBasic_27.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_27.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_27.Location = New System.Drawing.Point(-1, 58)
        Me._lblBasic_27.Name = "_lblBasic_27"
        Me._lblBasic_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_27.Size = New System.Drawing.Size(33, 17)
        Me._lblBasic_27.TabIndex = 148
        Me._lblBasic_27.Text = "DB"
        Me._lblBasic_27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBasic_19
        '
        Me._lblBasic_19.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_19.Location = New System.Drawing.Point(64, 4)
        Me._lblBasic_19.Name = "_lblBasic_19"
        Me._lblBasic_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_19.Size = New System.Drawing.Size(57, 17)
        Me._lblBasic_19.TabIndex = 147
        Me._lblBasic_19.Text = "冷却"
        Me._lblBasic_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblBasic_20
        '
        Me._lblBasic_20.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_20.Location = New System.Drawing.Point(180, 4)
        Me._lblBasic_20.Name = "_lblBasic_20"
        Me._lblBasic_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_20.Size = New System.Drawing.Size(65, 17)
        Me._lblBasic_20.TabIndex = 146
        Me._lblBasic_20.Text = "加熱"
        Me._lblBasic_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lneBasic_2
        '
        Me._lneBasic_2.BackColor = System.Drawing.SystemColors.WindowText
        Me._lneBasic_2.Location = New System.Drawing.Point(0, 48)
        Me._lneBasic_2.Name = "_lneBasic_2"
        Me._lneBasic_2.Size = New System.Drawing.Size(271, 1)
        Me._lneBasic_2.TabIndex = 160
        '
        '_lneBasic_3
        '
        Me._lneBasic_3.BackColor = System.Drawing.SystemColors.WindowText
        Me._lneBasic_3.Location = New System.Drawing.Point(32, 0)
        Me._lneBasic_3.Name = "_lneBasic_3"
        Me._lneBasic_3.Size = New System.Drawing.Size(1, 103)
        Me._lneBasic_3.TabIndex = 161
        '
        '_lneBasic_1
        '
        Me._lneBasic_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._lneBasic_1.Location = New System.Drawing.Point(32, 24)
        Me._lneBasic_1.Name = "_lneBasic_1"
        Me._lneBasic_1.Size = New System.Drawing.Size(239, 1)
        Me._lneBasic_1.TabIndex = 162
        '
        '_lneBasic_6
        '
        Me._lneBasic_6.BackColor = System.Drawing.SystemColors.WindowText
        Me._lneBasic_6.Location = New System.Drawing.Point(152, 0)
        Me._lneBasic_6.Name = "_lneBasic_6"
        Me._lneBasic_6.Size = New System.Drawing.Size(1, 103)
        Me._lneBasic_6.TabIndex = 163
        '
        '_lneBasic_4
        '
        Me._lneBasic_4.BackColor = System.Drawing.SystemColors.WindowText
        Me._lneBasic_4.Location = New System.Drawing.Point(72, 25)
        Me._lneBasic_4.Name = "_lneBasic_4"
        Me._lneBasic_4.Size = New System.Drawing.Size(1, 79)
        Me._lneBasic_4.TabIndex = 164
        '
        '_lneBasic_5
        '
        Me._lneBasic_5.BackColor = System.Drawing.SystemColors.WindowText
        Me._lneBasic_5.Location = New System.Drawing.Point(112, 24)
        Me._lneBasic_5.Name = "_lneBasic_5"
        Me._lneBasic_5.Size = New System.Drawing.Size(1, 79)
        Me._lneBasic_5.TabIndex = 165
        '
        '_lneBasic_7
        '
        Me._lneBasic_7.BackColor = System.Drawing.SystemColors.WindowText
        Me._lneBasic_7.Location = New System.Drawing.Point(192, 24)
        Me._lneBasic_7.Name = "_lneBasic_7"
        Me._lneBasic_7.Size = New System.Drawing.Size(1, 79)
        Me._lneBasic_7.TabIndex = 166
        '
        '_lneBasic_8
        '
        Me._lneBasic_8.BackColor = System.Drawing.SystemColors.WindowText
        Me._lneBasic_8.Location = New System.Drawing.Point(232, 24)
        Me._lneBasic_8.Name = "_lneBasic_8"
        Me._lneBasic_8.Size = New System.Drawing.Size(1, 79)
        Me._lneBasic_8.TabIndex = 167
        '
        '_picBasic_4
        '
        Me._picBasic_4.BackColor = System.Drawing.SystemColors.Control
        Me._picBasic_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._picBasic_4.Controls.Add(Me._lblBasic_11)
        Me._picBasic_4.Controls.Add(Me.Label4)
        Me._picBasic_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._picBasic_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picBasic_4.Location = New System.Drawing.Point(268, 124)
        Me._picBasic_4.Name = "_picBasic_4"
        Me._picBasic_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picBasic_4.Size = New System.Drawing.Size(273, 21)
        Me._picBasic_4.TabIndex = 142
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
        Me._lblBasic_11.TabIndex = 144
        Me._lblBasic_11.Text = "加熱"
        Me._lblBasic_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(72, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(141, 21)
        Me.Label4.TabIndex = 143
        Me.Label4.Text = "空気状態　[℃]"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_picBasic_0
        '
        Me._picBasic_0.BackColor = System.Drawing.SystemColors.Control
        Me._picBasic_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._picBasic_0.Controls.Add(Me._txtPlanK_1)
        Me._picBasic_0.Controls.Add(Me._txtPlanK_0)
        Me._picBasic_0.Controls.Add(Me._lblPlanHc_1)
        Me._picBasic_0.Controls.Add(Me.Label13)
        Me._picBasic_0.Controls.Add(Me.Label5)
        Me._picBasic_0.Controls.Add(Me._lblBasic_4)
        Me._picBasic_0.Controls.Add(Me._lblPlanHc_0)
        Me._picBasic_0.Controls.Add(Me._lblBasic_1)
        Me._picBasic_0.Controls.Add(Me.Label14)
        Me._picBasic_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picBasic_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picBasic_0.Location = New System.Drawing.Point(24, 0)
        Me._picBasic_0.Name = "_picBasic_0"
        Me._picBasic_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picBasic_0.Size = New System.Drawing.Size(245, 125)
        Me._picBasic_0.TabIndex = 132
        '
        '_txtPlanK_1
        '
        Me._txtPlanK_1.AcceptsReturn = True
        Me._txtPlanK_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtPlanK_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPlanK_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtPlanK_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPlanK_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtPlanK_1.Location = New System.Drawing.Point(200, 84)
        Me._txtPlanK_1.MaxLength = 4
        Me._txtPlanK_1.Name = "_txtPlanK_1"
        Me._txtPlanK_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPlanK_1.Size = New System.Drawing.Size(41, 22)
        Me._txtPlanK_1.TabIndex = 134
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
        Me._txtPlanK_0.Location = New System.Drawing.Point(200, 64)
        Me._txtPlanK_0.MaxLength = 4
        Me._txtPlanK_0.Name = "_txtPlanK_0"
        Me._txtPlanK_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPlanK_0.Size = New System.Drawing.Size(41, 22)
        Me._txtPlanK_0.TabIndex = 133
        Me._txtPlanK_0.Tag = "4,2,1,1.1"
        Me._txtPlanK_0.Text = "1.00"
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
        Me._lblPlanHc_1.Size = New System.Drawing.Size(185, 17)
        Me._lblPlanHc_1.TabIndex = 141
        Me._lblPlanHc_1.Text = "　   ≒ ...."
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
        Me.Label13.TabIndex = 140
        Me.Label13.Text = "　Ｋ5：能力補償係数 ＝"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(48, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(193, 17)
        Me.Label5.TabIndex = 139
        Me.Label5.Text = "　ｑm：冷房全熱負荷  [kW]"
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
        Me._lblBasic_4.Size = New System.Drawing.Size(124, 17)
        Me._lblBasic_4.TabIndex = 138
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
        Me._lblPlanHc_0.Size = New System.Drawing.Size(197, 17)
        Me._lblPlanHc_0.TabIndex = 137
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
        Me._lblBasic_1.Size = New System.Drawing.Size(147, 17)
        Me._lblBasic_1.TabIndex = 136
        Me._lblBasic_1.Text = "　Ｈc＝Ｋ4・Ｋ5・ｑm"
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
        Me.Label14.Size = New System.Drawing.Size(153, 21)
        Me.Label14.TabIndex = 135
        Me.Label14.Text = " 冷房能力　Ｈc　　[kW]"
        '
        '_picBasic_2
        '
        Me._picBasic_2.BackColor = System.Drawing.SystemColors.Control
        Me._picBasic_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._picBasic_2.Controls.Add(Me._lblSenGs_1)
        Me._picBasic_2.Controls.Add(Me._lblSenGs_0)
        Me._picBasic_2.Controls.Add(Me._lblBasic_12)
        Me._picBasic_2.Controls.Add(Me._lblBasic_15)
        Me._picBasic_2.Controls.Add(Me._lblBasic_16)
        Me._picBasic_2.Controls.Add(Me._lblBasic_17)
        Me._picBasic_2.Controls.Add(Me.Label16)
        Me._picBasic_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picBasic_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picBasic_2.Location = New System.Drawing.Point(268, 0)
        Me._picBasic_2.Name = "_picBasic_2"
        Me._picBasic_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picBasic_2.Size = New System.Drawing.Size(273, 125)
        Me._picBasic_2.TabIndex = 124
        '
        '_lblSenGs_1
        '
        Me._lblSenGs_1.BackColor = System.Drawing.Color.Transparent
        Me._lblSenGs_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSenGs_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSenGs_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSenGs_1.Location = New System.Drawing.Point(32, 48)
        Me._lblSenGs_1.Name = "_lblSenGs_1"
        Me._lblSenGs_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSenGs_1.Size = New System.Drawing.Size(89, 13)
        Me._lblSenGs_1.TabIndex = 131
        Me._lblSenGs_1.Text = "   ＝ ..."
        '
        '_lblSenGs_0
        '
        Me._lblSenGs_0.BackColor = System.Drawing.Color.Transparent
        Me._lblSenGs_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSenGs_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSenGs_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSenGs_0.Location = New System.Drawing.Point(32, 34)
        Me._lblSenGs_0.Name = "_lblSenGs_0"
        Me._lblSenGs_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSenGs_0.Size = New System.Drawing.Size(238, 13)
        Me._lblSenGs_0.TabIndex = 130
        Me._lblSenGs_0.Text = "   ＝...× ...×(......－......)"
        '
        '_lblBasic_12
        '
        Me._lblBasic_12.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_12.Location = New System.Drawing.Point(32, 20)
        Me._lblBasic_12.Name = "_lblBasic_12"
        Me._lblBasic_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_12.Size = New System.Drawing.Size(147, 13)
        Me._lblBasic_12.TabIndex = 129
        Me._lblBasic_12.Text = "Ｇs＝1.2 Ｑo(x1－x2)"
        '
        '_lblBasic_15
        '
        Me._lblBasic_15.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_15.Location = New System.Drawing.Point(14, 68)
        Me._lblBasic_15.Name = "_lblBasic_15"
        Me._lblBasic_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_15.Size = New System.Drawing.Size(113, 17)
        Me._lblBasic_15.TabIndex = 128
        Me._lblBasic_15.Text = "Ｑo：外気量"
        '
        '_lblBasic_16
        '
        Me._lblBasic_16.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_16.Location = New System.Drawing.Point(13, 85)
        Me._lblBasic_16.Name = "_lblBasic_16"
        Me._lblBasic_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_16.Size = New System.Drawing.Size(251, 17)
        Me._lblBasic_16.TabIndex = 127
        Me._lblBasic_16.Text = "x1 ：室内空気の絶対湿度 [kg/kg(DA)]"
        '
        '_lblBasic_17
        '
        Me._lblBasic_17.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_17.Location = New System.Drawing.Point(13, 104)
        Me._lblBasic_17.Name = "_lblBasic_17"
        Me._lblBasic_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_17.Size = New System.Drawing.Size(251, 17)
        Me._lblBasic_17.TabIndex = 126
        Me._lblBasic_17.Text = "x2 ：外気の絶対湿度       [kg/kg(DA)]"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(12, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(149, 21)
        Me.Label16.TabIndex = 125
        Me.Label16.Text = "加湿量　Ｇs　　[kg/h]"
        '
        '_tabMACP_TabPage1
        '
        Me._tabMACP_TabPage1.Controls.Add(Me._pnlMACP_1)
        Me._tabMACP_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me._tabMACP_TabPage1.Name = "_tabMACP_TabPage1"
        Me._tabMACP_TabPage1.Size = New System.Drawing.Size(565, 279)
        Me._tabMACP_TabPage1.TabIndex = 1
        Me._tabMACP_TabPage1.Text = "設計仕様"
        '
        '_pnlMACP_1
        '
        Me._pnlMACP_1.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACP_1.Controls.Add(Me.Picture5)
        Me._pnlMACP_1.Controls.Add(Me.Picture4)
        Me._pnlMACP_1.Controls.Add(Me.Picture8)
        Me._pnlMACP_1.Controls.Add(Me.Picture6)
        Me._pnlMACP_1.Controls.Add(Me.Picture3)
        Me._pnlMACP_1.Controls.Add(Me.Picture2)
        Me._pnlMACP_1.Controls.Add(Me.Picture7)
        Me._pnlMACP_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACP_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACP_1.Location = New System.Drawing.Point(4, 4)
        Me._pnlMACP_1.Name = "_pnlMACP_1"
        Me._pnlMACP_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACP_1.Size = New System.Drawing.Size(565, 265)
        Me._pnlMACP_1.TabIndex = 41
        '
        'Picture5
        '
        Me.Picture5.BackColor = System.Drawing.SystemColors.Control
        Me.Picture5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture5.Controls.Add(Me.cbocontrol)
        Me.Picture5.Controls.Add(Me.imnCompMotor)
        Me.Picture5.Controls.Add(Me._lblPlan_10)
        Me.Picture5.Controls.Add(Me._lblPlan_11)
        Me.Picture5.Controls.Add(Me._lblPlan_0)
        Me.Picture5.Controls.Add(Me.Label20)
        Me.Picture5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture5.Location = New System.Drawing.Point(8, 212)
        Me.Picture5.Name = "Picture5"
        Me.Picture5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture5.Size = New System.Drawing.Size(273, 50)
        Me.Picture5.TabIndex = 77
        '
        'cbocontrol
        '
        Me.cbocontrol.BackColor = System.Drawing.SystemColors.Window
        Me.cbocontrol.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbocontrol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocontrol.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbocontrol.Location = New System.Drawing.Point(184, 24)
        Me.cbocontrol.Name = "cbocontrol"
        Me.cbocontrol.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cbocontrol.Size = New System.Drawing.Size(82, 23)
        Me.cbocontrol.TabIndex = 79
        '
        'imnCompMotor
        '
        Me.imnCompMotor.AcceptsReturn = True
        Me.imnCompMotor.BackColor = System.Drawing.SystemColors.Window
        Me.imnCompMotor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imnCompMotor.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.imnCompMotor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.imnCompMotor.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.imnCompMotor.Location = New System.Drawing.Point(184, 2)
        Me.imnCompMotor.MaxLength = 5
        Me.imnCompMotor.Name = "imnCompMotor"
        Me.imnCompMotor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.imnCompMotor.Size = New System.Drawing.Size(49, 22)
        Me.imnCompMotor.TabIndex = 78
        Me.imnCompMotor.Tag = "5,2,0,99.99"
        Me.imnCompMotor.Text = "0.00"
        '
        '_lblPlan_10
        '
        Me._lblPlan_10.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_10.Location = New System.Drawing.Point(48, 6)
        Me._lblPlan_10.Name = "_lblPlan_10"
        Me._lblPlan_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_10.Size = New System.Drawing.Size(129, 17)
        Me._lblPlan_10.TabIndex = 83
        Me._lblPlan_10.Text = "電動機出力　 [kW]"
        '
        '_lblPlan_11
        '
        Me._lblPlan_11.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_11.Location = New System.Drawing.Point(48, 24)
        Me._lblPlan_11.Name = "_lblPlan_11"
        Me._lblPlan_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_11.Size = New System.Drawing.Size(85, 17)
        Me._lblPlan_11.TabIndex = 82
        Me._lblPlan_11.Text = "容量制御"
        '
        '_lblPlan_0
        '
        Me._lblPlan_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblPlan_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_0.Location = New System.Drawing.Point(4, 0)
        Me._lblPlan_0.Name = "_lblPlan_0"
        Me._lblPlan_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_0.Size = New System.Drawing.Size(17, 49)
        Me._lblPlan_0.TabIndex = 81
        Me._lblPlan_0.Text = "圧縮機"
        Me._lblPlan_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(24, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(3, 59)
        Me.Label20.TabIndex = 80
        '
        'Picture4
        '
        Me.Picture4.BackColor = System.Drawing.SystemColors.Control
        Me.Picture4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture4.Controls.Add(Me.imnWcL)
        Me.Picture4.Controls.Add(Me.imnWcW)
        Me.Picture4.Controls.Add(Me.imnWct)
        Me.Picture4.Controls.Add(Me._Image1_2)
        Me.Picture4.Controls.Add(Me._lblPlan_7)
        Me.Picture4.Controls.Add(Me._lblPlan_9)
        Me.Picture4.Controls.Add(Me.Label2)
        Me.Picture4.Controls.Add(Me._lblPlan_1)
        Me.Picture4.Controls.Add(Me.Label1)
        Me.Picture4.Controls.Add(Me._lblPlan_8)
        Me.Picture4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture4.Location = New System.Drawing.Point(8, 148)
        Me.Picture4.Name = "Picture4"
        Me.Picture4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture4.Size = New System.Drawing.Size(273, 65)
        Me.Picture4.TabIndex = 67
        '
        'imnWcL
        '
        Me.imnWcL.AcceptsReturn = True
        Me.imnWcL.BackColor = System.Drawing.SystemColors.Window
        Me.imnWcL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imnWcL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.imnWcL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.imnWcL.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.imnWcL.Location = New System.Drawing.Point(184, 40)
        Me.imnWcL.MaxLength = 4
        Me.imnWcL.Name = "imnWcL"
        Me.imnWcL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.imnWcL.Size = New System.Drawing.Size(49, 22)
        Me.imnWcL.TabIndex = 70
        Me.imnWcL.Tag = "4,1,0,99.9"
        Me.imnWcL.Text = "0.0"
        '
        'imnWcW
        '
        Me.imnWcW.AcceptsReturn = True
        Me.imnWcW.BackColor = System.Drawing.SystemColors.Window
        Me.imnWcW.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imnWcW.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.imnWcW.ForeColor = System.Drawing.SystemColors.WindowText
        Me.imnWcW.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.imnWcW.Location = New System.Drawing.Point(184, 22)
        Me.imnWcW.MaxLength = 3
        Me.imnWcW.Name = "imnWcW"
        Me.imnWcW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.imnWcW.Size = New System.Drawing.Size(49, 22)
        Me.imnWcW.TabIndex = 69
        Me.imnWcW.Tag = "3,0,0,999"
        Me.imnWcW.Text = "0"
        '
        'imnWct
        '
        Me.imnWct.AcceptsReturn = True
        Me.imnWct.BackColor = System.Drawing.SystemColors.Window
        Me.imnWct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imnWct.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.imnWct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.imnWct.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.imnWct.Location = New System.Drawing.Point(184, 1)
        Me.imnWct.MaxLength = 2
        Me.imnWct.Name = "imnWct"
        Me.imnWct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.imnWct.Size = New System.Drawing.Size(49, 22)
        Me.imnWct.TabIndex = 68
        Me.imnWct.Tag = "2,0,20,35"
        Me.imnWct.Text = "20"
        '
        '_Image1_2
        '
        Me._Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_2.Image = CType(resources.GetObject("_Image1_2.Image"), System.Drawing.Image)
        Me._Image1_2.Location = New System.Drawing.Point(119, 20)
        Me._Image1_2.Name = "_Image1_2"
        Me._Image1_2.Size = New System.Drawing.Size(16, 16)
        Me._Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_2.TabIndex = 71
        Me._Image1_2.TabStop = False
        '
        '_lblPlan_7
        '
        Me._lblPlan_7.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_7.Location = New System.Drawing.Point(48, 4)
        Me._lblPlan_7.Name = "_lblPlan_7"
        Me._lblPlan_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_7.Size = New System.Drawing.Size(128, 15)
        Me._lblPlan_7.TabIndex = 75
        Me._lblPlan_7.Text = "入口温度       [℃]"
        '
        '_lblPlan_9
        '
        Me._lblPlan_9.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_9.Location = New System.Drawing.Point(48, 42)
        Me._lblPlan_9.Name = "_lblPlan_9"
        Me._lblPlan_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_9.Size = New System.Drawing.Size(69, 15)
        Me._lblPlan_9.TabIndex = 74
        Me._lblPlan_9.Text = "圧力損失 "
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(136, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(40, 17)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "[kPa]"
        '
        '_lblPlan_1
        '
        Me._lblPlan_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblPlan_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_1.Location = New System.Drawing.Point(4, 8)
        Me._lblPlan_1.Name = "_lblPlan_1"
        Me._lblPlan_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_1.Size = New System.Drawing.Size(17, 49)
        Me._lblPlan_1.TabIndex = 72
        Me._lblPlan_1.Text = "冷却水"
        Me._lblPlan_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(24, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(3, 62)
        Me.Label1.TabIndex = 71
        '
        '_lblPlan_8
        '
        Me._lblPlan_8.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_8.Location = New System.Drawing.Point(48, 22)
        Me._lblPlan_8.Name = "_lblPlan_8"
        Me._lblPlan_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_8.Size = New System.Drawing.Size(129, 15)
        Me._lblPlan_8.TabIndex = 76
        Me._lblPlan_8.Text = "水量       [   /min]"
        '
        'Picture8
        '
        Me.Picture8.BackColor = System.Drawing.SystemColors.Control
        Me.Picture8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture8.Controls.Add(Me._imnKasitsuki_0)
        Me.Picture8.Controls.Add(Me._imnKasitsuki_1)
        Me.Picture8.Controls.Add(Me.cboKasitsuki)
        Me.Picture8.Controls.Add(Me._lblPlan_6)
        Me.Picture8.Controls.Add(Me._lblPlan_24)
        Me.Picture8.Controls.Add(Me._lblPlan_25)
        Me.Picture8.Controls.Add(Me._lblPlan_26)
        Me.Picture8.Controls.Add(Me.Label21)
        Me.Picture8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture8.Location = New System.Drawing.Point(280, 196)
        Me.Picture8.Name = "Picture8"
        Me.Picture8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture8.Size = New System.Drawing.Size(273, 66)
        Me.Picture8.TabIndex = 114
        '
        '_imnKasitsuki_0
        '
        Me._imnKasitsuki_0.AcceptsReturn = True
        Me._imnKasitsuki_0.BackColor = System.Drawing.SystemColors.Window
        Me._imnKasitsuki_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imnKasitsuki_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._imnKasitsuki_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._imnKasitsuki_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._imnKasitsuki_0.Location = New System.Drawing.Point(176, 24)
        Me._imnKasitsuki_0.MaxLength = 4
        Me._imnKasitsuki_0.Name = "_imnKasitsuki_0"
        Me._imnKasitsuki_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._imnKasitsuki_0.Size = New System.Drawing.Size(49, 22)
        Me._imnKasitsuki_0.TabIndex = 116
        Me._imnKasitsuki_0.Tag = "4,1,0,99.9"
        Me._imnKasitsuki_0.Text = "0.0"
        '
        '_imnKasitsuki_1
        '
        Me._imnKasitsuki_1.AcceptsReturn = True
        Me._imnKasitsuki_1.BackColor = System.Drawing.SystemColors.Window
        Me._imnKasitsuki_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imnKasitsuki_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._imnKasitsuki_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._imnKasitsuki_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._imnKasitsuki_1.Location = New System.Drawing.Point(176, 44)
        Me._imnKasitsuki_1.MaxLength = 5
        Me._imnKasitsuki_1.Name = "_imnKasitsuki_1"
        Me._imnKasitsuki_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._imnKasitsuki_1.Size = New System.Drawing.Size(49, 22)
        Me._imnKasitsuki_1.TabIndex = 117
        Me._imnKasitsuki_1.Tag = "5,2,0,99.99"
        Me._imnKasitsuki_1.Text = "0.00"
        '
        'cboKasitsuki
        '
        Me.cboKasitsuki.BackColor = System.Drawing.SystemColors.Window
        Me.cboKasitsuki.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboKasitsuki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKasitsuki.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboKasitsuki.Location = New System.Drawing.Point(124, 0)
        Me.cboKasitsuki.Name = "cboKasitsuki"
        Me.cboKasitsuki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboKasitsuki.Size = New System.Drawing.Size(145, 23)
        Me.cboKasitsuki.TabIndex = 115
        '
        '_lblPlan_6
        '
        Me._lblPlan_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblPlan_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_6.Location = New System.Drawing.Point(4, 8)
        Me._lblPlan_6.Name = "_lblPlan_6"
        Me._lblPlan_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_6.Size = New System.Drawing.Size(17, 49)
        Me._lblPlan_6.TabIndex = 122
        Me._lblPlan_6.Text = "加湿器"
        Me._lblPlan_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblPlan_24
        '
        Me._lblPlan_24.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_24.Location = New System.Drawing.Point(40, 4)
        Me._lblPlan_24.Name = "_lblPlan_24"
        Me._lblPlan_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_24.Size = New System.Drawing.Size(105, 17)
        Me._lblPlan_24.TabIndex = 121
        Me._lblPlan_24.Text = "形式"
        '
        '_lblPlan_25
        '
        Me._lblPlan_25.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_25.Location = New System.Drawing.Point(40, 23)
        Me._lblPlan_25.Name = "_lblPlan_25"
        Me._lblPlan_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_25.Size = New System.Drawing.Size(133, 17)
        Me._lblPlan_25.TabIndex = 120
        Me._lblPlan_25.Text = "加湿量        [kg/h]"
        '
        '_lblPlan_26
        '
        Me._lblPlan_26.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_26.Location = New System.Drawing.Point(40, 44)
        Me._lblPlan_26.Name = "_lblPlan_26"
        Me._lblPlan_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_26.Size = New System.Drawing.Size(133, 17)
        Me._lblPlan_26.TabIndex = 119
        Me._lblPlan_26.Text = "消費電力       [kW]"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(24, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(3, 67)
        Me.Label21.TabIndex = 118
        '
        'Picture6
        '
        Me.Picture6.BackColor = System.Drawing.SystemColors.Control
        Me.Picture6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture6.Controls.Add(Me._picHeterP_0)
        Me.Picture6.Controls.Add(Me._picHeterP_1)
        Me.Picture6.Controls.Add(Me._picHeterP_2)
        Me.Picture6.Controls.Add(Me.cboHeater)
        Me.Picture6.Controls.Add(Me._lblPlan_5)
        Me.Picture6.Controls.Add(Me.lblHeater2)
        Me.Picture6.Controls.Add(Me._lblPlan_17)
        Me.Picture6.Controls.Add(Me._lblPlan_18)
        Me.Picture6.Controls.Add(Me.Label19)
        Me.Picture6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture6.Location = New System.Drawing.Point(280, 92)
        Me.Picture6.Name = "Picture6"
        Me.Picture6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture6.Size = New System.Drawing.Size(273, 105)
        Me.Picture6.TabIndex = 95
        '
        '_picHeterP_0
        '
        Me._picHeterP_0.BackColor = System.Drawing.SystemColors.Control
        Me._picHeterP_0.Controls.Add(Me._imnHeater_2)
        Me._picHeterP_0.Controls.Add(Me._imnHeater_1)
        Me._picHeterP_0.Controls.Add(Me._Image1_1)
        Me._picHeterP_0.Controls.Add(Me.lblHeater)
        Me._picHeterP_0.Controls.Add(Me._lblPlan_19)
        Me._picHeterP_0.Controls.Add(Me._lblPlan_20)
        Me._picHeterP_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picHeterP_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picHeterP_0.Location = New System.Drawing.Point(40, 48)
        Me._picHeterP_0.Name = "_picHeterP_0"
        Me._picHeterP_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picHeterP_0.Size = New System.Drawing.Size(205, 53)
        Me._picHeterP_0.TabIndex = 103
        '
        '_imnHeater_2
        '
        Me._imnHeater_2.AcceptsReturn = True
        Me._imnHeater_2.BackColor = System.Drawing.SystemColors.Window
        Me._imnHeater_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imnHeater_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._imnHeater_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._imnHeater_2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._imnHeater_2.Location = New System.Drawing.Point(144, 24)
        Me._imnHeater_2.MaxLength = 3
        Me._imnHeater_2.Name = "_imnHeater_2"
        Me._imnHeater_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._imnHeater_2.Size = New System.Drawing.Size(49, 22)
        Me._imnHeater_2.TabIndex = 105
        Me._imnHeater_2.Tag = "3,0,0,999"
        Me._imnHeater_2.Text = "0"
        '
        '_imnHeater_1
        '
        Me._imnHeater_1.AcceptsReturn = True
        Me._imnHeater_1.BackColor = System.Drawing.SystemColors.Control
        Me._imnHeater_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._imnHeater_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imnHeater_1.Enabled = False
        Me._imnHeater_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._imnHeater_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._imnHeater_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._imnHeater_1.Location = New System.Drawing.Point(168, 4)
        Me._imnHeater_1.MaxLength = 2
        Me._imnHeater_1.Name = "_imnHeater_1"
        Me._imnHeater_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._imnHeater_1.Size = New System.Drawing.Size(25, 15)
        Me._imnHeater_1.TabIndex = 104
        Me._imnHeater_1.TabStop = False
        Me._imnHeater_1.Tag = "2,0,0,99"
        Me._imnHeater_1.Text = "0"
        Me._imnHeater_1.Visible = False
        '
        '_Image1_1
        '
        Me._Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_1.Image = CType(resources.GetObject("_Image1_1.Image"), System.Drawing.Image)
        Me._Image1_1.Location = New System.Drawing.Point(76, 24)
        Me._Image1_1.Name = "_Image1_1"
        Me._Image1_1.Size = New System.Drawing.Size(16, 16)
        Me._Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_1.TabIndex = 106
        Me._Image1_1.TabStop = False
        '
        'lblHeater
        '
        Me.lblHeater.BackColor = System.Drawing.Color.Transparent
        Me.lblHeater.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHeater.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHeater.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHeater.Location = New System.Drawing.Point(136, 3)
        Me.lblHeater.Name = "lblHeater"
        Me.lblHeater.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHeater.Size = New System.Drawing.Size(25, 17)
        Me.lblHeater.TabIndex = 107
        Me.lblHeater.Text = "0"
        Me.lblHeater.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblPlan_19
        '
        Me._lblPlan_19.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_19.Location = New System.Drawing.Point(0, 0)
        Me._lblPlan_19.Name = "_lblPlan_19"
        Me._lblPlan_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_19.Size = New System.Drawing.Size(132, 17)
        Me._lblPlan_19.TabIndex = 106
        Me._lblPlan_19.Text = "温水入口温度  [℃]"
        '
        '_lblPlan_20
        '
        Me._lblPlan_20.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_20.Location = New System.Drawing.Point(0, 25)
        Me._lblPlan_20.Name = "_lblPlan_20"
        Me._lblPlan_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_20.Size = New System.Drawing.Size(132, 17)
        Me._lblPlan_20.TabIndex = 108
        Me._lblPlan_20.Text = "温水量     [   /min]"
        '
        '_picHeterP_1
        '
        Me._picHeterP_1.BackColor = System.Drawing.SystemColors.Control
        Me._picHeterP_1.Controls.Add(Me._imnHeater_4)
        Me._picHeterP_1.Controls.Add(Me._lblPlan_22)
        Me._picHeterP_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picHeterP_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picHeterP_1.Location = New System.Drawing.Point(40, 48)
        Me._picHeterP_1.Name = "_picHeterP_1"
        Me._picHeterP_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picHeterP_1.Size = New System.Drawing.Size(193, 53)
        Me._picHeterP_1.TabIndex = 100
        '
        '_imnHeater_4
        '
        Me._imnHeater_4.AcceptsReturn = True
        Me._imnHeater_4.BackColor = System.Drawing.SystemColors.Window
        Me._imnHeater_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imnHeater_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._imnHeater_4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._imnHeater_4.Location = New System.Drawing.Point(136, 0)
        Me._imnHeater_4.MaxLength = 3
        Me._imnHeater_4.Name = "_imnHeater_4"
        Me._imnHeater_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._imnHeater_4.Size = New System.Drawing.Size(49, 22)
        Me._imnHeater_4.TabIndex = 101
        Me._imnHeater_4.Tag = "3,0,0,999"
        Me._imnHeater_4.Text = "0"
        '
        '_lblPlan_22
        '
        Me._lblPlan_22.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_22.Location = New System.Drawing.Point(0, 0)
        Me._lblPlan_22.Name = "_lblPlan_22"
        Me._lblPlan_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_22.Size = New System.Drawing.Size(129, 17)
        Me._lblPlan_22.TabIndex = 102
        Me._lblPlan_22.Text = "電気容量       [kW]"
        '
        '_picHeterP_2
        '
        Me._picHeterP_2.BackColor = System.Drawing.SystemColors.Control
        Me._picHeterP_2.Controls.Add(Me._imnHeater_3)
        Me._picHeterP_2.Controls.Add(Me._lblPlan_21)
        Me._picHeterP_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picHeterP_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picHeterP_2.Location = New System.Drawing.Point(40, 48)
        Me._picHeterP_2.Name = "_picHeterP_2"
        Me._picHeterP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picHeterP_2.Size = New System.Drawing.Size(193, 53)
        Me._picHeterP_2.TabIndex = 97
        '
        '_imnHeater_3
        '
        Me._imnHeater_3.AcceptsReturn = True
        Me._imnHeater_3.BackColor = System.Drawing.SystemColors.Window
        Me._imnHeater_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imnHeater_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._imnHeater_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._imnHeater_3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._imnHeater_3.Location = New System.Drawing.Point(136, 0)
        Me._imnHeater_3.MaxLength = 5
        Me._imnHeater_3.Name = "_imnHeater_3"
        Me._imnHeater_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._imnHeater_3.Size = New System.Drawing.Size(49, 22)
        Me._imnHeater_3.TabIndex = 98
        Me._imnHeater_3.Tag = "5,1,0,999.9"
        Me._imnHeater_3.Text = "0.0"
        '
        '_lblPlan_21
        '
        Me._lblPlan_21.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_21.Location = New System.Drawing.Point(0, 0)
        Me._lblPlan_21.Name = "_lblPlan_21"
        Me._lblPlan_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_21.Size = New System.Drawing.Size(129, 17)
        Me._lblPlan_21.TabIndex = 99
        Me._lblPlan_21.Text = "蒸気量        [kg/h]"
        '
        'cboHeater
        '
        Me.cboHeater.BackColor = System.Drawing.SystemColors.Window
        Me.cboHeater.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboHeater.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHeater.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboHeater.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboHeater.Location = New System.Drawing.Point(140, 0)
        Me.cboHeater.Name = "cboHeater"
        Me.cboHeater.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboHeater.Size = New System.Drawing.Size(129, 23)
        Me.cboHeater.TabIndex = 96
        '
        '_lblPlan_5
        '
        Me._lblPlan_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblPlan_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_5.Location = New System.Drawing.Point(4, 20)
        Me._lblPlan_5.Name = "_lblPlan_5"
        Me._lblPlan_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_5.Size = New System.Drawing.Size(17, 65)
        Me._lblPlan_5.TabIndex = 113
        Me._lblPlan_5.Text = "ヒ｜タ｜"
        Me._lblPlan_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHeater2
        '
        Me.lblHeater2.BackColor = System.Drawing.SystemColors.Control
        Me.lblHeater2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHeater2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHeater2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHeater2.Location = New System.Drawing.Point(176, 28)
        Me.lblHeater2.Name = "lblHeater2"
        Me.lblHeater2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHeater2.Size = New System.Drawing.Size(49, 17)
        Me.lblHeater2.TabIndex = 112
        Me.lblHeater2.Text = "000"
        Me.lblHeater2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblPlan_17
        '
        Me._lblPlan_17.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_17.Location = New System.Drawing.Point(40, 5)
        Me._lblPlan_17.Name = "_lblPlan_17"
        Me._lblPlan_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_17.Size = New System.Drawing.Size(88, 17)
        Me._lblPlan_17.TabIndex = 111
        Me._lblPlan_17.Text = "ヒーター種類"
        '
        '_lblPlan_18
        '
        Me._lblPlan_18.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_18.Location = New System.Drawing.Point(40, 26)
        Me._lblPlan_18.Name = "_lblPlan_18"
        Me._lblPlan_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_18.Size = New System.Drawing.Size(131, 17)
        Me._lblPlan_18.TabIndex = 110
        Me._lblPlan_18.Text = "加熱能力       [kW]"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(24, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(3, 120)
        Me.Label19.TabIndex = 109
        '
        'Picture3
        '
        Me.Picture3.BackColor = System.Drawing.SystemColors.Control
        Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture3.Controls.Add(Me.txtVeQ)
        Me.Picture3.Controls.Add(Me._picUNIT_1)
        Me.Picture3.Controls.Add(Me.imnVeP)
        Me.Picture3.Controls.Add(Me.imnFanMotor)
        Me.Picture3.Controls.Add(Me.Label18)
        Me.Picture3.Controls.Add(Me._lblPlan_15)
        Me.Picture3.Controls.Add(Me._lblPlan_14)
        Me.Picture3.Controls.Add(Me._lblPlan_13)
        Me.Picture3.Controls.Add(Me._lblPlan_12)
        Me.Picture3.Controls.Add(Me.Label17)
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture3.Location = New System.Drawing.Point(280, 24)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture3.Size = New System.Drawing.Size(273, 69)
        Me.Picture3.TabIndex = 84
        '
        'txtVeQ
        '
        Me.txtVeQ.AcceptsReturn = True
        Me.txtVeQ.BackColor = System.Drawing.SystemColors.Window
        Me.txtVeQ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVeQ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtVeQ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVeQ.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtVeQ.Location = New System.Drawing.Point(176, 23)
        Me.txtVeQ.MaxLength = 5
        Me.txtVeQ.Name = "txtVeQ"
        Me.txtVeQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVeQ.Size = New System.Drawing.Size(49, 22)
        Me.txtVeQ.TabIndex = 86
        Me.txtVeQ.Tag = "5,0,0,99999"
        Me.txtVeQ.Text = "0"
        '
        '_picUNIT_1
        '
        Me._picUNIT_1.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_1.Enabled = False
        Me._picUNIT_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_1.Location = New System.Drawing.Point(126, 24)
        Me._picUNIT_1.Name = "_picUNIT_1"
        Me._picUNIT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_1.Size = New System.Drawing.Size(49, 18)
        Me._picUNIT_1.TabIndex = 87
        Me._picUNIT_1.TabStop = False
        Me._picUNIT_1.Tag = "2"
        '
        'imnVeP
        '
        Me.imnVeP.AcceptsReturn = True
        Me.imnVeP.BackColor = System.Drawing.SystemColors.Window
        Me.imnVeP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imnVeP.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.imnVeP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.imnVeP.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.imnVeP.Location = New System.Drawing.Point(176, 44)
        Me.imnVeP.MaxLength = 3
        Me.imnVeP.Name = "imnVeP"
        Me.imnVeP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.imnVeP.Size = New System.Drawing.Size(49, 22)
        Me.imnVeP.TabIndex = 88
        Me.imnVeP.Tag = "3,0,0,999"
        Me.imnVeP.Text = "0"
        '
        'imnFanMotor
        '
        Me.imnFanMotor.AcceptsReturn = True
        Me.imnFanMotor.BackColor = System.Drawing.SystemColors.Window
        Me.imnFanMotor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imnFanMotor.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.imnFanMotor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.imnFanMotor.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.imnFanMotor.Location = New System.Drawing.Point(176, 4)
        Me.imnFanMotor.MaxLength = 5
        Me.imnFanMotor.Name = "imnFanMotor"
        Me.imnFanMotor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.imnFanMotor.Size = New System.Drawing.Size(49, 22)
        Me.imnFanMotor.TabIndex = 85
        Me.imnFanMotor.Tag = "5,2,0,99.99"
        Me.imnFanMotor.Text = "0.00"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(137, 46)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(33, 17)
        Me.Label18.TabIndex = 94
        Me.Label18.Text = "[Pa]"
        '
        '_lblPlan_15
        '
        Me._lblPlan_15.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_15.Location = New System.Drawing.Point(40, 44)
        Me._lblPlan_15.Name = "_lblPlan_15"
        Me._lblPlan_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_15.Size = New System.Drawing.Size(68, 17)
        Me._lblPlan_15.TabIndex = 93
        Me._lblPlan_15.Text = "機外静圧"
        '
        '_lblPlan_14
        '
        Me._lblPlan_14.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_14.Location = New System.Drawing.Point(40, 24)
        Me._lblPlan_14.Name = "_lblPlan_14"
        Me._lblPlan_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_14.Size = New System.Drawing.Size(57, 17)
        Me._lblPlan_14.TabIndex = 92
        Me._lblPlan_14.Text = "送風量"
        '
        '_lblPlan_13
        '
        Me._lblPlan_13.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_13.Location = New System.Drawing.Point(40, 4)
        Me._lblPlan_13.Name = "_lblPlan_13"
        Me._lblPlan_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_13.Size = New System.Drawing.Size(131, 17)
        Me._lblPlan_13.TabIndex = 91
        Me._lblPlan_13.Text = "電動機出力    [kW]"
        '
        '_lblPlan_12
        '
        Me._lblPlan_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblPlan_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_12.Location = New System.Drawing.Point(4, 8)
        Me._lblPlan_12.Name = "_lblPlan_12"
        Me._lblPlan_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_12.Size = New System.Drawing.Size(17, 45)
        Me._lblPlan_12.TabIndex = 90
        Me._lblPlan_12.Text = "送風機"
        Me._lblPlan_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(24, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(3, 67)
        Me.Label17.TabIndex = 89
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Controls.Add(Me.Label6)
        Me.Picture2.Controls.Add(Me._lblPlan_2)
        Me.Picture2.Controls.Add(Me.lblHc)
        Me.Picture2.Controls.Add(Me.lblRev)
        Me.Picture2.Controls.Add(Me._lblPlan_4)
        Me.Picture2.Controls.Add(Me._lblPlan_3)
        Me.Picture2.Controls.Add(Me.Label3)
        Me.Picture2.Controls.Add(Me._Line1_31)
        Me.Picture2.Controls.Add(Me._Line1_30)
        Me.Picture2.Controls.Add(Me.Label7)
        Me.Picture2.Controls.Add(Me._Line1_0)
        Me.Picture2.Controls.Add(Me._Line1_1)
        Me.Picture2.Controls.Add(Me._lblrHc_5)
        Me.Picture2.Controls.Add(Me._lblrHc_2)
        Me.Picture2.Controls.Add(Me._lblrHc_3)
        Me.Picture2.Controls.Add(Me._lblrHc_0)
        Me.Picture2.Controls.Add(Me._lblrHc_4)
        Me.Picture2.Controls.Add(Me._lblrHc_1)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(8, 24)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(273, 125)
        Me.Picture2.TabIndex = 52
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(196, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(69, 17)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "定格能力"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblPlan_2
        '
        Me._lblPlan_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblPlan_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_2.Location = New System.Drawing.Point(12, 4)
        Me._lblPlan_2.Name = "_lblPlan_2"
        Me._lblPlan_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_2.Size = New System.Drawing.Size(97, 13)
        Me._lblPlan_2.TabIndex = 65
        Me._lblPlan_2.Text = "冷房能力  [kW]"
        '
        'lblHc
        '
        Me.lblHc.BackColor = System.Drawing.SystemColors.Control
        Me.lblHc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHc.Location = New System.Drawing.Point(188, 4)
        Me.lblHc.Name = "lblHc"
        Me.lblHc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHc.Size = New System.Drawing.Size(73, 17)
        Me.lblHc.TabIndex = 64
        Me.lblHc.Text = "......."
        Me.lblHc.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblRev
        '
        Me.lblRev.BackColor = System.Drawing.SystemColors.Control
        Me.lblRev.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRev.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRev.Location = New System.Drawing.Point(208, 36)
        Me.lblRev.Name = "lblRev"
        Me.lblRev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRev.Size = New System.Drawing.Size(49, 17)
        Me.lblRev.TabIndex = 63
        Me.lblRev.Text = "...."
        Me.lblRev.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblPlan_4
        '
        Me._lblPlan_4.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_4.Location = New System.Drawing.Point(12, 44)
        Me._lblPlan_4.Name = "_lblPlan_4"
        Me._lblPlan_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_4.Size = New System.Drawing.Size(173, 17)
        Me._lblPlan_4.TabIndex = 62
        Me._lblPlan_4.Text = "入口温度による補正"
        '
        '_lblPlan_3
        '
        Me._lblPlan_3.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_3.Location = New System.Drawing.Point(12, 28)
        Me._lblPlan_3.Name = "_lblPlan_3"
        Me._lblPlan_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_3.Size = New System.Drawing.Size(169, 17)
        Me._lblPlan_3.TabIndex = 61
        Me._lblPlan_3.Text = "吸込空気温度、冷却水"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(4, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(117, 21)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "補正後冷房能力"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Line1_31
        '
        Me._Line1_31.BackColor = System.Drawing.Color.White
        Me._Line1_31.Location = New System.Drawing.Point(0, 64)
        Me._Line1_31.Name = "_Line1_31"
        Me._Line1_31.Size = New System.Drawing.Size(314, 1)
        Me._Line1_31.TabIndex = 67
        '
        '_Line1_30
        '
        Me._Line1_30.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_30.Location = New System.Drawing.Point(0, 65)
        Me._Line1_30.Name = "_Line1_30"
        Me._Line1_30.Size = New System.Drawing.Size(314, 1)
        Me._Line1_30.TabIndex = 68
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(4, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(117, 21)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "暖房能力"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Line1_0
        '
        Me._Line1_0.BackColor = System.Drawing.Color.White
        Me._Line1_0.Location = New System.Drawing.Point(0, 24)
        Me._Line1_0.Name = "_Line1_0"
        Me._Line1_0.Size = New System.Drawing.Size(314, 1)
        Me._Line1_0.TabIndex = 69
        '
        '_Line1_1
        '
        Me._Line1_1.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_1.Location = New System.Drawing.Point(0, 25)
        Me._Line1_1.Name = "_Line1_1"
        Me._Line1_1.Size = New System.Drawing.Size(314, 1)
        Me._Line1_1.TabIndex = 70
        '
        '_lblrHc_5
        '
        Me._lblrHc_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblrHc_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblrHc_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblrHc_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblrHc_5.Location = New System.Drawing.Point(204, 104)
        Me._lblrHc_5.Name = "_lblrHc_5"
        Me._lblrHc_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblrHc_5.Size = New System.Drawing.Size(57, 17)
        Me._lblrHc_5.TabIndex = 58
        Me._lblrHc_5.Text = "0"
        Me._lblrHc_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblrHc_2
        '
        Me._lblrHc_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblrHc_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblrHc_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblrHc_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblrHc_2.Location = New System.Drawing.Point(204, 84)
        Me._lblrHc_2.Name = "_lblrHc_2"
        Me._lblrHc_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblrHc_2.Size = New System.Drawing.Size(57, 17)
        Me._lblrHc_2.TabIndex = 57
        Me._lblrHc_2.Text = "0"
        Me._lblrHc_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblrHc_3
        '
        Me._lblrHc_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblrHc_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblrHc_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblrHc_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblrHc_3.Location = New System.Drawing.Point(124, 104)
        Me._lblrHc_3.Name = "_lblrHc_3"
        Me._lblrHc_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblrHc_3.Size = New System.Drawing.Size(57, 17)
        Me._lblrHc_3.TabIndex = 56
        Me._lblrHc_3.Text = "0"
        Me._lblrHc_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblrHc_0
        '
        Me._lblrHc_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblrHc_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblrHc_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblrHc_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblrHc_0.Location = New System.Drawing.Point(124, 84)
        Me._lblrHc_0.Name = "_lblrHc_0"
        Me._lblrHc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblrHc_0.Size = New System.Drawing.Size(57, 17)
        Me._lblrHc_0.TabIndex = 55
        Me._lblrHc_0.Text = "0"
        Me._lblrHc_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblrHc_4
        '
        Me._lblrHc_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblrHc_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblrHc_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblrHc_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblrHc_4.Location = New System.Drawing.Point(184, 104)
        Me._lblrHc_4.Name = "_lblrHc_4"
        Me._lblrHc_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblrHc_4.Size = New System.Drawing.Size(25, 17)
        Me._lblrHc_4.TabIndex = 54
        Me._lblrHc_4.Text = ">"
        Me._lblrHc_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblrHc_1
        '
        Me._lblrHc_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblrHc_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblrHc_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblrHc_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblrHc_1.Location = New System.Drawing.Point(184, 84)
        Me._lblrHc_1.Name = "_lblrHc_1"
        Me._lblrHc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblrHc_1.Size = New System.Drawing.Size(25, 17)
        Me._lblrHc_1.TabIndex = 53
        Me._lblrHc_1.Text = ">"
        Me._lblrHc_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Picture7
        '
        Me.Picture7.BackColor = System.Drawing.SystemColors.Control
        Me.Picture7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture7.Controls.Add(Me.UpDown1)
        Me.Picture7.Controls.Add(Me.cmdSantei)
        Me.Picture7.Controls.Add(Me.cboKatashiki)
        Me.Picture7.Controls.Add(Me._Line1_5)
        Me.Picture7.Controls.Add(Me._Line1_4)
        Me.Picture7.Controls.Add(Me._lblPlan_27)
        Me.Picture7.Controls.Add(Me._lblPlan_23)
        Me.Picture7.Controls.Add(Me.lblHz)
        Me.Picture7.Controls.Add(Me._lblPlan_16)
        Me.Picture7.Controls.Add(Me.lblkataban)
        Me.Picture7.Controls.Add(Me._Line1_2)
        Me.Picture7.Controls.Add(Me._Line1_3)
        Me.Picture7.Controls.Add(Me._Line1_6)
        Me.Picture7.Controls.Add(Me._Line1_7)
        Me.Picture7.Controls.Add(Me._lblPlan_31)
        Me.Picture7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture7.Location = New System.Drawing.Point(8, 0)
        Me.Picture7.Name = "Picture7"
        Me.Picture7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture7.Size = New System.Drawing.Size(545, 25)
        Me.Picture7.TabIndex = 42
        '
        'UpDown1
        '
        Me.UpDown1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.UpDown1.LargeChange = 1
        Me.UpDown1.Location = New System.Drawing.Point(288, 2)
        Me.UpDown1.Maximum = 1
        Me.UpDown1.Minimum = -1
        Me.UpDown1.Name = "UpDown1"
        Me.UpDown1.Size = New System.Drawing.Size(29, 17)
        Me.UpDown1.TabIndex = 56
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'cmdSantei
        '
        Me.cmdSantei.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSantei.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSantei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSantei.Location = New System.Drawing.Point(464, 0)
        Me.cmdSantei.Name = "cmdSantei"
        Me.cmdSantei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSantei.Size = New System.Drawing.Size(76, 22)
        Me.cmdSantei.TabIndex = 45
        Me.cmdSantei.Text = "算定実行"
        Me.cmdSantei.UseVisualStyleBackColor = False
        '
        'cboKatashiki
        '
        Me.cboKatashiki.BackColor = System.Drawing.SystemColors.Window
        Me.cboKatashiki.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboKatashiki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKatashiki.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKatashiki.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboKatashiki.Location = New System.Drawing.Point(40, 0)
        Me.cboKatashiki.Name = "cboKatashiki"
        Me.cboKatashiki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboKatashiki.Size = New System.Drawing.Size(129, 23)
        Me.cboKatashiki.TabIndex = 44
        '
        '_Line1_5
        '
        Me._Line1_5.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_5.Location = New System.Drawing.Point(461, 0)
        Me._Line1_5.Name = "_Line1_5"
        Me._Line1_5.Size = New System.Drawing.Size(1, 42)
        Me._Line1_5.TabIndex = 46
        '
        '_Line1_4
        '
        Me._Line1_4.BackColor = System.Drawing.Color.White
        Me._Line1_4.Location = New System.Drawing.Point(460, 0)
        Me._Line1_4.Name = "_Line1_4"
        Me._Line1_4.Size = New System.Drawing.Size(1, 42)
        Me._Line1_4.TabIndex = 47
        '
        '_lblPlan_27
        '
        Me._lblPlan_27.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_27.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_27.Location = New System.Drawing.Point(322, 4)
        Me._lblPlan_27.Name = "_lblPlan_27"
        Me._lblPlan_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_27.Size = New System.Drawing.Size(81, 17)
        Me._lblPlan_27.TabIndex = 51
        Me._lblPlan_27.Text = "電源周波数"
        Me._lblPlan_27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblPlan_23
        '
        Me._lblPlan_23.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_23.Location = New System.Drawing.Point(180, 4)
        Me._lblPlan_23.Name = "_lblPlan_23"
        Me._lblPlan_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_23.Size = New System.Drawing.Size(37, 17)
        Me._lblPlan_23.TabIndex = 50
        Me._lblPlan_23.Text = "形番"
        '
        'lblHz
        '
        Me.lblHz.BackColor = System.Drawing.SystemColors.Control
        Me.lblHz.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHz.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHz.Location = New System.Drawing.Point(408, 4)
        Me.lblHz.Name = "lblHz"
        Me.lblHz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHz.Size = New System.Drawing.Size(26, 17)
        Me.lblHz.TabIndex = 49
        Me.lblHz.Text = ".."
        Me.lblHz.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblPlan_16
        '
        Me._lblPlan_16.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_16.Location = New System.Drawing.Point(4, 4)
        Me._lblPlan_16.Name = "_lblPlan_16"
        Me._lblPlan_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_16.Size = New System.Drawing.Size(37, 17)
        Me._lblPlan_16.TabIndex = 48
        Me._lblPlan_16.Text = "形式"
        '
        'lblkataban
        '
        Me.lblkataban.BackColor = System.Drawing.SystemColors.Control
        Me.lblkataban.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblkataban.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblkataban.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkataban.Location = New System.Drawing.Point(220, 4)
        Me.lblkataban.Name = "lblkataban"
        Me.lblkataban.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblkataban.Size = New System.Drawing.Size(62, 19)
        Me.lblkataban.TabIndex = 47
        Me.lblkataban.Text = "ACp-"
        '
        '_Line1_2
        '
        Me._Line1_2.BackColor = System.Drawing.Color.White
        Me._Line1_2.Location = New System.Drawing.Point(320, 0)
        Me._Line1_2.Name = "_Line1_2"
        Me._Line1_2.Size = New System.Drawing.Size(1, 42)
        Me._Line1_2.TabIndex = 52
        '
        '_Line1_3
        '
        Me._Line1_3.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_3.Location = New System.Drawing.Point(321, 0)
        Me._Line1_3.Name = "_Line1_3"
        Me._Line1_3.Size = New System.Drawing.Size(1, 42)
        Me._Line1_3.TabIndex = 53
        '
        '_Line1_6
        '
        Me._Line1_6.BackColor = System.Drawing.Color.White
        Me._Line1_6.Location = New System.Drawing.Point(172, 0)
        Me._Line1_6.Name = "_Line1_6"
        Me._Line1_6.Size = New System.Drawing.Size(1, 42)
        Me._Line1_6.TabIndex = 54
        '
        '_Line1_7
        '
        Me._Line1_7.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_7.Location = New System.Drawing.Point(173, 0)
        Me._Line1_7.Name = "_Line1_7"
        Me._Line1_7.Size = New System.Drawing.Size(1, 42)
        Me._Line1_7.TabIndex = 55
        '
        '_lblPlan_31
        '
        Me._lblPlan_31.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_31.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_31.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_31.Location = New System.Drawing.Point(436, 4)
        Me._lblPlan_31.Name = "_lblPlan_31"
        Me._lblPlan_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_31.Size = New System.Drawing.Size(23, 17)
        Me._lblPlan_31.TabIndex = 46
        Me._lblPlan_31.Text = "Hz"
        '
        '_tabMACP_TabPage2
        '
        Me._tabMACP_TabPage2.Controls.Add(Me._pnlMACP_2)
        Me._tabMACP_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me._tabMACP_TabPage2.Name = "_tabMACP_TabPage2"
        Me._tabMACP_TabPage2.Size = New System.Drawing.Size(565, 279)
        Me._tabMACP_TabPage2.TabIndex = 2
        Me._tabMACP_TabPage2.Text = "外気・室内吸込条件"
        '
        '_pnlMACP_2
        '
        Me._pnlMACP_2.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACP_2.Controls.Add(Me.Picture16)
        Me._pnlMACP_2.Controls.Add(Me.Picture15)
        Me._pnlMACP_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACP_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACP_2.Location = New System.Drawing.Point(4, 2)
        Me._pnlMACP_2.Name = "_pnlMACP_2"
        Me._pnlMACP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACP_2.Size = New System.Drawing.Size(565, 261)
        Me._pnlMACP_2.TabIndex = 8
        '
        'Picture16
        '
        Me.Picture16.BackColor = System.Drawing.SystemColors.Control
        Me.Picture16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture16.Controls.Add(Me.Label25)
        Me.Picture16.Controls.Add(Me._lblCalc_14)
        Me.Picture16.Controls.Add(Me._lblCalc_12)
        Me.Picture16.Controls.Add(Me._lblCalc_13)
        Me.Picture16.Controls.Add(Me.Label24)
        Me.Picture16.Controls.Add(Me._lblCalc_16)
        Me.Picture16.Controls.Add(Me._lblCalc_23)
        Me.Picture16.Controls.Add(Me._lblCalc_24)
        Me.Picture16.Controls.Add(Me._lblCalcOndo_6)
        Me.Picture16.Controls.Add(Me._lblCalcOndo_7)
        Me.Picture16.Controls.Add(Me._lblCalc_15)
        Me.Picture16.Controls.Add(Me._lblCalc_21)
        Me.Picture16.Controls.Add(Me._lblCalc_22)
        Me.Picture16.Controls.Add(Me._lblCalcOndo_4)
        Me.Picture16.Controls.Add(Me._lblCalcOndo_5)
        Me.Picture16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture16.Location = New System.Drawing.Point(288, 52)
        Me.Picture16.Name = "Picture16"
        Me.Picture16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture16.Size = New System.Drawing.Size(221, 105)
        Me.Picture16.TabIndex = 25
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(68, 48)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(155, 3)
        Me.Label25.TabIndex = 40
        '
        '_lblCalc_14
        '
        Me._lblCalc_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_14.Location = New System.Drawing.Point(12, 64)
        Me._lblCalc_14.Name = "_lblCalc_14"
        Me._lblCalc_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_14.Size = New System.Drawing.Size(41, 21)
        Me._lblCalc_14.TabIndex = 39
        Me._lblCalc_14.Text = "[℃]"
        Me._lblCalc_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblCalc_12
        '
        Me._lblCalc_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_12.Location = New System.Drawing.Point(-3, 24)
        Me._lblCalc_12.Name = "_lblCalc_12"
        Me._lblCalc_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_12.Size = New System.Drawing.Size(71, 17)
        Me._lblCalc_12.TabIndex = 38
        Me._lblCalc_12.Text = "室内吸込"
        Me._lblCalc_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblCalc_13
        '
        Me._lblCalc_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_13.Location = New System.Drawing.Point(-4, 40)
        Me._lblCalc_13.Name = "_lblCalc_13"
        Me._lblCalc_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_13.Size = New System.Drawing.Size(71, 17)
        Me._lblCalc_13.TabIndex = 37
        Me._lblCalc_13.Text = "空気温度"
        Me._lblCalc_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(68, -8)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(3, 120)
        Me.Label24.TabIndex = 36
        '
        '_lblCalc_16
        '
        Me._lblCalc_16.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_16.Location = New System.Drawing.Point(76, 60)
        Me._lblCalc_16.Name = "_lblCalc_16"
        Me._lblCalc_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_16.Size = New System.Drawing.Size(41, 17)
        Me._lblCalc_16.TabIndex = 35
        Me._lblCalc_16.Text = "暖房"
        Me._lblCalc_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblCalc_23
        '
        Me._lblCalc_23.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_23.Location = New System.Drawing.Point(128, 60)
        Me._lblCalc_23.Name = "_lblCalc_23"
        Me._lblCalc_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_23.Size = New System.Drawing.Size(39, 17)
        Me._lblCalc_23.TabIndex = 34
        Me._lblCalc_23.Text = "ＤＢ"
        '
        '_lblCalc_24
        '
        Me._lblCalc_24.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_24.Location = New System.Drawing.Point(128, 80)
        Me._lblCalc_24.Name = "_lblCalc_24"
        Me._lblCalc_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_24.Size = New System.Drawing.Size(39, 17)
        Me._lblCalc_24.TabIndex = 33
        Me._lblCalc_24.Text = "ＷＢ"
        '
        '_lblCalcOndo_6
        '
        Me._lblCalcOndo_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalcOndo_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalcOndo_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalcOndo_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalcOndo_6.Location = New System.Drawing.Point(160, 60)
        Me._lblCalcOndo_6.Name = "_lblCalcOndo_6"
        Me._lblCalcOndo_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalcOndo_6.Size = New System.Drawing.Size(52, 17)
        Me._lblCalcOndo_6.TabIndex = 32
        Me._lblCalcOndo_6.Text = "...."
        Me._lblCalcOndo_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblCalcOndo_7
        '
        Me._lblCalcOndo_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalcOndo_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalcOndo_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalcOndo_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalcOndo_7.Location = New System.Drawing.Point(160, 80)
        Me._lblCalcOndo_7.Name = "_lblCalcOndo_7"
        Me._lblCalcOndo_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalcOndo_7.Size = New System.Drawing.Size(52, 17)
        Me._lblCalcOndo_7.TabIndex = 31
        Me._lblCalcOndo_7.Text = "...."
        Me._lblCalcOndo_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblCalc_15
        '
        Me._lblCalc_15.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_15.Location = New System.Drawing.Point(76, 8)
        Me._lblCalc_15.Name = "_lblCalc_15"
        Me._lblCalc_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_15.Size = New System.Drawing.Size(41, 17)
        Me._lblCalc_15.TabIndex = 30
        Me._lblCalc_15.Text = "冷房"
        Me._lblCalc_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblCalc_21
        '
        Me._lblCalc_21.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_21.Location = New System.Drawing.Point(128, 8)
        Me._lblCalc_21.Name = "_lblCalc_21"
        Me._lblCalc_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_21.Size = New System.Drawing.Size(39, 17)
        Me._lblCalc_21.TabIndex = 29
        Me._lblCalc_21.Text = "ＤＢ"
        '
        '_lblCalc_22
        '
        Me._lblCalc_22.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_22.Location = New System.Drawing.Point(128, 28)
        Me._lblCalc_22.Name = "_lblCalc_22"
        Me._lblCalc_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_22.Size = New System.Drawing.Size(39, 17)
        Me._lblCalc_22.TabIndex = 28
        Me._lblCalc_22.Text = "ＷＢ"
        '
        '_lblCalcOndo_4
        '
        Me._lblCalcOndo_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalcOndo_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalcOndo_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalcOndo_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalcOndo_4.Location = New System.Drawing.Point(160, 8)
        Me._lblCalcOndo_4.Name = "_lblCalcOndo_4"
        Me._lblCalcOndo_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalcOndo_4.Size = New System.Drawing.Size(52, 17)
        Me._lblCalcOndo_4.TabIndex = 27
        Me._lblCalcOndo_4.Text = "...."
        Me._lblCalcOndo_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblCalcOndo_5
        '
        Me._lblCalcOndo_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalcOndo_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalcOndo_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalcOndo_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalcOndo_5.Location = New System.Drawing.Point(160, 28)
        Me._lblCalcOndo_5.Name = "_lblCalcOndo_5"
        Me._lblCalcOndo_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalcOndo_5.Size = New System.Drawing.Size(52, 17)
        Me._lblCalcOndo_5.TabIndex = 26
        Me._lblCalcOndo_5.Text = "...."
        Me._lblCalcOndo_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Picture15
        '
        Me.Picture15.BackColor = System.Drawing.SystemColors.Control
        Me.Picture15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture15.Controls.Add(Me._lblCalcOndo_0)
        Me.Picture15.Controls.Add(Me.cboOAHour)
        Me.Picture15.Controls.Add(Me.Label23)
        Me.Picture15.Controls.Add(Me.Label22)
        Me.Picture15.Controls.Add(Me._lblCalc_0)
        Me.Picture15.Controls.Add(Me._lblCalc_1)
        Me.Picture15.Controls.Add(Me._lblCalc_9)
        Me.Picture15.Controls.Add(Me._lblCalc_11)
        Me.Picture15.Controls.Add(Me._lblCalc_19)
        Me.Picture15.Controls.Add(Me._lblCalc_20)
        Me.Picture15.Controls.Add(Me._lblCalcOndo_2)
        Me.Picture15.Controls.Add(Me._lblCalcOndo_3)
        Me.Picture15.Controls.Add(Me._lblCalc_17)
        Me.Picture15.Controls.Add(Me._lblCalc_18)
        Me.Picture15.Controls.Add(Me._lblCalcOndo_1)
        Me.Picture15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture15.Location = New System.Drawing.Point(64, 52)
        Me.Picture15.Name = "Picture15"
        Me.Picture15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture15.Size = New System.Drawing.Size(221, 105)
        Me.Picture15.TabIndex = 9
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
        Me._lblCalcOndo_0.Size = New System.Drawing.Size(52, 17)
        Me._lblCalcOndo_0.TabIndex = 12
        Me._lblCalcOndo_0.Text = "...."
        Me._lblCalcOndo_0.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.cboOAHour.TabIndex = 10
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
        Me.Label23.TabIndex = 24
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(68, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(3, 120)
        Me.Label22.TabIndex = 23
        '
        '_lblCalc_0
        '
        Me._lblCalc_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_0.Location = New System.Drawing.Point(-1, 32)
        Me._lblCalc_0.Name = "_lblCalc_0"
        Me._lblCalc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_0.Size = New System.Drawing.Size(72, 17)
        Me._lblCalc_0.TabIndex = 22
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
        Me._lblCalc_1.Size = New System.Drawing.Size(39, 21)
        Me._lblCalc_1.TabIndex = 21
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
        Me._lblCalc_9.TabIndex = 20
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
        Me._lblCalc_11.TabIndex = 19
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
        Me._lblCalc_19.Size = New System.Drawing.Size(39, 17)
        Me._lblCalc_19.TabIndex = 18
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
        Me._lblCalc_20.Size = New System.Drawing.Size(39, 17)
        Me._lblCalc_20.TabIndex = 17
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
        Me._lblCalcOndo_2.Size = New System.Drawing.Size(52, 17)
        Me._lblCalcOndo_2.TabIndex = 16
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
        Me._lblCalcOndo_3.Size = New System.Drawing.Size(52, 17)
        Me._lblCalcOndo_3.TabIndex = 15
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
        Me._lblCalc_17.Size = New System.Drawing.Size(39, 17)
        Me._lblCalc_17.TabIndex = 14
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
        Me._lblCalc_18.Size = New System.Drawing.Size(39, 17)
        Me._lblCalc_18.TabIndex = 13
        Me._lblCalc_18.Text = "ＷＢ"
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
        Me._lblCalcOndo_1.Size = New System.Drawing.Size(52, 17)
        Me._lblCalcOndo_1.TabIndex = 11
        Me._lblCalcOndo_1.Text = "...."
        Me._lblCalcOndo_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblErrMessage
        '
        Me.lblErrMessage.BackColor = System.Drawing.SystemColors.Control
        Me.lblErrMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblErrMessage.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblErrMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblErrMessage.Location = New System.Drawing.Point(4, 334)
        Me.lblErrMessage.Name = "lblErrMessage"
        Me.lblErrMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblErrMessage.Size = New System.Drawing.Size(421, 29)
        Me.lblErrMessage.TabIndex = 2
        '
        'frmMACPSui
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(604, 375)
        Me.ControlBox = False
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.stbHeading)
        Me.Controls.Add(Me.tabMACP)
        Me.Controls.Add(Me.lblErrMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(32, 14)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMACPSui"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "水冷式パッケージ形空気調和機の算定"
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.tabMACP.ResumeLayout(False)
        Me._tabMACP_TabPage0.ResumeLayout(False)
        Me._pnlMACP_0.ResumeLayout(False)
        Me._picBasic_1.ResumeLayout(False)
        Me._picBasic_1.PerformLayout()
        Me._picBasic_3.ResumeLayout(False)
        Me._picBasic_4.ResumeLayout(False)
        Me._picBasic_0.ResumeLayout(False)
        Me._picBasic_0.PerformLayout()
        Me._picBasic_2.ResumeLayout(False)
        Me._tabMACP_TabPage1.ResumeLayout(False)
        Me._pnlMACP_1.ResumeLayout(False)
        Me.Picture5.ResumeLayout(False)
        Me.Picture5.PerformLayout()
        Me.Picture4.ResumeLayout(False)
        Me.Picture4.PerformLayout()
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture8.ResumeLayout(False)
        Me.Picture8.PerformLayout()
        Me.Picture6.ResumeLayout(False)
        Me._picHeterP_0.ResumeLayout(False)
        Me._picHeterP_0.PerformLayout()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._picHeterP_1.ResumeLayout(False)
        Me._picHeterP_1.PerformLayout()
        Me._picHeterP_2.ResumeLayout(False)
        Me._picHeterP_2.PerformLayout()
        Me.Picture3.ResumeLayout(False)
        Me.Picture3.PerformLayout()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture2.ResumeLayout(False)
        Me.Picture7.ResumeLayout(False)
        Me._tabMACP_TabPage2.ResumeLayout(False)
        Me._pnlMACP_2.ResumeLayout(False)
        Me.Picture16.ResumeLayout(False)
        Me.Picture15.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
