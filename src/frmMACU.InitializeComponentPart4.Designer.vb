Partial Class frmMACU
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart4()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMACU))
		Me._lblSHF_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSHF_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSHF_1.Location = New System.Drawing.Point(64, 16)
		Me._lblSHF_1.Name = "_lblSHF_1"
		Me._lblSHF_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSHF_1.Size = New System.Drawing.Size(49, 17)
		Me._lblSHF_1.TabIndex = 138
		Me._lblSHF_1.Text = "0.000"
		Me._lblSAdt_1.BackColor = System.Drawing.Color.Transparent
		Me._lblSAdt_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSAdt_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSAdt_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSAdt_1.Location = New System.Drawing.Point(192, 16)
		Me._lblSAdt_1.Name = "_lblSAdt_1"
		Me._lblSAdt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSAdt_1.Size = New System.Drawing.Size(37, 17)
		Me._lblSAdt_1.TabIndex = 137
		Me._lblSAdt_1.Text = "0.0"
		Me._lblSAdt_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblSAdt_3.BackColor = System.Drawing.Color.Transparent
		Me._lblSAdt_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSAdt_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSAdt_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSAdt_3.Location = New System.Drawing.Point(172, 32)
		Me._lblSAdt_3.Name = "_lblSAdt_3"
		Me._lblSAdt_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSAdt_3.Size = New System.Drawing.Size(37, 17)
		Me._lblSAdt_3.TabIndex = 136
		Me._lblSAdt_3.Text = "0.0"
		Me._lblSAdt_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblVent_3.BackColor = System.Drawing.Color.Transparent
		Me._lblVent_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblVent_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblVent_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblVent_3.Location = New System.Drawing.Point(110, 13)
		Me._lblVent_3.Name = "_lblVent_3"
		Me._lblVent_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblVent_3.Size = New System.Drawing.Size(162, 17)
		Me._lblVent_3.TabIndex = 135
		Me._lblVent_3.Text = "吹出温度差＝       ℃"
		Me._lblVent_5.BackColor = System.Drawing.Color.Transparent
		Me._lblVent_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblVent_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblVent_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblVent_5.Location = New System.Drawing.Point(110, 33)
		Me._lblVent_5.Name = "_lblVent_5"
		Me._lblVent_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblVent_5.Size = New System.Drawing.Size(149, 17)
		Me._lblVent_5.TabIndex = 134
		Me._lblVent_5.Text = "(修正後＝       ℃)"
		Me._fraOndosa_0.BackColor = System.Drawing.SystemColors.Control
		Me._fraOndosa_0.Controls.Add(Me._lblSHF_0)
		Me._fraOndosa_0.Controls.Add(Me._lblSAdt_0)
		Me._fraOndosa_0.Controls.Add(Me._lblSAdt_2)
		Me._fraOndosa_0.Controls.Add(Me._lblVent_4)
		Me._fraOndosa_0.Controls.Add(Me._lblVent_2)
		Me._fraOndosa_0.Controls.Add(Me._lblVent_0)
		Me._fraOndosa_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._fraOndosa_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._fraOndosa_0.Location = New System.Drawing.Point(0, 0)
		Me._fraOndosa_0.Name = "_fraOndosa_0"
		Me._fraOndosa_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._fraOndosa_0.Size = New System.Drawing.Size(277, 49)
		Me._fraOndosa_0.TabIndex = 126
		Me._fraOndosa_0.TabStop = False
		Me._fraOndosa_0.Text = "冷房"
		Me._lblSHF_0.BackColor = System.Drawing.Color.Transparent
		Me._lblSHF_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSHF_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSHF_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSHF_0.Location = New System.Drawing.Point(64, 16)
		Me._lblSHF_0.Name = "_lblSHF_0"
		Me._lblSHF_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSHF_0.Size = New System.Drawing.Size(49, 17)
		Me._lblSHF_0.TabIndex = 132
		Me._lblSHF_0.Text = "0.000"
		Me._lblSAdt_0.BackColor = System.Drawing.Color.Transparent
		Me._lblSAdt_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSAdt_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSAdt_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSAdt_0.Location = New System.Drawing.Point(197, 16)
		Me._lblSAdt_0.Name = "_lblSAdt_0"
		Me._lblSAdt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSAdt_0.Size = New System.Drawing.Size(37, 17)
		Me._lblSAdt_0.TabIndex = 131
		Me._lblSAdt_0.Text = "0.0"
		Me._lblSAdt_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblSAdt_2.BackColor = System.Drawing.Color.Transparent
		Me._lblSAdt_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSAdt_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSAdt_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSAdt_2.Location = New System.Drawing.Point(176, 32)
		Me._lblSAdt_2.Name = "_lblSAdt_2"
		Me._lblSAdt_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSAdt_2.Size = New System.Drawing.Size(37, 17)
		Me._lblSAdt_2.TabIndex = 130
		Me._lblSAdt_2.Text = "0.0"
		Me._lblSAdt_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblVent_4.BackColor = System.Drawing.Color.Transparent
		Me._lblVent_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblVent_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblVent_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblVent_4.Location = New System.Drawing.Point(115, 33)
		Me._lblVent_4.Name = "_lblVent_4"
		Me._lblVent_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblVent_4.Size = New System.Drawing.Size(145, 17)
		Me._lblVent_4.TabIndex = 129
		Me._lblVent_4.Text = "(修正後＝       ℃)"
		Me._lblVent_2.BackColor = System.Drawing.Color.Transparent
		Me._lblVent_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblVent_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblVent_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblVent_2.Location = New System.Drawing.Point(114, 14)
		Me._lblVent_2.Name = "_lblVent_2"
		Me._lblVent_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblVent_2.Size = New System.Drawing.Size(160, 17)
		Me._lblVent_2.TabIndex = 128
		Me._lblVent_2.Text = "吹出温度差＝       ℃"
		Me._lblVent_0.BackColor = System.Drawing.Color.Transparent
		Me._lblVent_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblVent_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblVent_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblVent_0.Location = New System.Drawing.Point(20, 16)
		Me._lblVent_0.Name = "_lblVent_0"
		Me._lblVent_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblVent_0.Size = New System.Drawing.Size(42, 17)
		Me._lblVent_0.TabIndex = 127
		Me._lblVent_0.Text = "SHF＝"
		Me.cptFuuRyouHi.AutoSize = True
		Me.cptFuuRyouHi.BackColor = System.Drawing.SystemColors.Control
		Me.cptFuuRyouHi.Cursor = System.Windows.Forms.Cursors.Default
		Me.cptFuuRyouHi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cptFuuRyouHi.Location = New System.Drawing.Point(325, 236)
		Me.cptFuuRyouHi.Name = "cptFuuRyouHi"
		Me.cptFuuRyouHi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cptFuuRyouHi.Size = New System.Drawing.Size(220, 12)
		Me.cptFuuRyouHi.TabIndex = 144
		Me.cptFuuRyouHi.Text = "（決定風量と冷房決定風量の比＝100.0％）"
		Me.cptFuuRyouHi.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._tabMACU_TabPage4.BackColor = System.Drawing.SystemColors.Control
		Me._tabMACU_TabPage4.Controls.Add(Me._pnlMACU_4)
		Me._tabMACU_TabPage4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._tabMACU_TabPage4.Location = New System.Drawing.Point(4, 29)
		Me._tabMACU_TabPage4.Name = "_tabMACU_TabPage4"
		Me._tabMACU_TabPage4.Size = New System.Drawing.Size(573, 274)
		Me._tabMACU_TabPage4.TabIndex = 4
		Me._tabMACU_TabPage4.Text = "計算値 (設計値)"
		Me._pnlMACU_4.BackColor = System.Drawing.SystemColors.Control
		Me._pnlMACU_4.Controls.Add(Me.Picture2)
		Me._pnlMACU_4.Controls.Add(Me.cmdCoilNum)
		Me._pnlMACU_4.Controls.Add(Me.cboPlanCoil)
		Me._pnlMACU_4.Controls.Add(Me.Picture3)
		Me._pnlMACU_4.Controls.Add(Me.lblPlanKataban)
		Me._pnlMACU_4.Controls.Add(Me._lblKeisan_0)
		Me._pnlMACU_4.Controls.Add(Me._lblKeisan_28)
		Me._pnlMACU_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._pnlMACU_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._pnlMACU_4.Location = New System.Drawing.Point(4, 4)
		Me._pnlMACU_4.Name = "_pnlMACU_4"
		Me._pnlMACU_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._pnlMACU_4.Size = New System.Drawing.Size(574, 254)
		Me._pnlMACU_4.TabIndex = 155
		Me.Picture2.BackColor = System.Drawing.SystemColors.Control
		Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture2.Controls.Add(Me.txtPlanOnsuidt)
		Me.Picture2.Controls.Add(Me._cboPlanInOndo_1)
		Me.Picture2.Controls.Add(Me._txtPlanK4_0)
		Me.Picture2.Controls.Add(Me._picUNIT_0)
		Me.Picture2.Controls.Add(Me.txtPlanReisuidt)
		Me.Picture2.Controls.Add(Me._cboPlanInOndo_0)
		Me.Picture2.Controls.Add(Me.txtPlanSeiatsu)
		Me.Picture2.Controls.Add(Me._lblKeisan_9)
		Me.Picture2.Controls.Add(Me._lblKeisan_10)
		Me.Picture2.Controls.Add(Me._lblKeisan_16)
		Me.Picture2.Controls.Add(Me._lblKeisan_15)
		Me.Picture2.Controls.Add(Me._lblKeisan_1)
		Me.Picture2.Controls.Add(Me._Line1_4)
		Me.Picture2.Controls.Add(Me._Line1_5)
		Me.Picture2.Controls.Add(Me._lblKeisan_27)
		Me.Picture2.Controls.Add(Me.lblPlanHc)
		Me.Picture2.Controls.Add(Me._lblKeisan_8)
		Me.Picture2.Controls.Add(Me._Line1_0)
		Me.Picture2.Controls.Add(Me._Line1_1)
		Me.Picture2.Controls.Add(Me._lblKeisan_2)
		Me.Picture2.Controls.Add(Me._lblKeisan_3)
		Me.Picture2.Controls.Add(Me._Line1_2)
		Me.Picture2.Controls.Add(Me._Line1_3)
		Me.Picture2.Controls.Add(Me.lblPlanOA)
		Me.Picture2.Controls.Add(Me.lblPlanSA)
		Me.Picture2.Controls.Add(Me._lblKeisan_25)
		Me.Picture2.Controls.Add(Me._lblKeisan_26)
		Me.Picture2.Controls.Add(Me.Label12)
		Me.Picture2.Controls.Add(Me.lblPlanOnsuidt)
		Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.Location = New System.Drawing.Point(4, 0)
		Me.Picture2.Name = "Picture2"
		Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture2.Size = New System.Drawing.Size(233, 253)
		Me.Picture2.TabIndex = 0
		Me.txtPlanOnsuidt.AcceptsReturn = True
		Me.txtPlanOnsuidt.BackColor = System.Drawing.SystemColors.Window
		Me.txtPlanOnsuidt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPlanOnsuidt.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPlanOnsuidt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPlanOnsuidt.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtPlanOnsuidt.Location = New System.Drawing.Point(176, 226)
		Me.txtPlanOnsuidt.MaxLength = 1
		Me.txtPlanOnsuidt.Name = "txtPlanOnsuidt"
		Me.txtPlanOnsuidt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPlanOnsuidt.Size = New System.Drawing.Size(41, 22)
		Me.txtPlanOnsuidt.TabIndex = 180
		Me.txtPlanOnsuidt.Tag = "1,0,1,9"
		Me.txtPlanOnsuidt.Text = "1"
		Me.txtPlanOnsuidt.Visible = False
		Me._cboPlanInOndo_1.BackColor = System.Drawing.SystemColors.Window
		Me._cboPlanInOndo_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cboPlanInOndo_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboPlanInOndo_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cboPlanInOndo_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cboPlanInOndo_1.Location = New System.Drawing.Point(176, 168)
		Me._cboPlanInOndo_1.Name = "_cboPlanInOndo_1"
		Me._cboPlanInOndo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cboPlanInOndo_1.Size = New System.Drawing.Size(53, 23)
		Me._cboPlanInOndo_1.TabIndex = 20
		Me._txtPlanK4_0.AcceptsReturn = True
		Me._txtPlanK4_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtPlanK4_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtPlanK4_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtPlanK4_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtPlanK4_0.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._txtPlanK4_0.Location = New System.Drawing.Point(164, 49)
		Me._txtPlanK4_0.MaxLength = 4
		Me._txtPlanK4_0.Name = "_txtPlanK4_0"
		Me._txtPlanK4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtPlanK4_0.Size = New System.Drawing.Size(41, 22)
		Me._txtPlanK4_0.TabIndex = 17
		Me._txtPlanK4_0.Tag = "4,2,1,1.2"
		Me._txtPlanK4_0.Text = "1.00"
		Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_0.Enabled = False
		Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_0.Location = New System.Drawing.Point(20, 92)
		Me._picUNIT_0.Name = "_picUNIT_0"
		Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_0.Size = New System.Drawing.Size(45, 19)
		Me._picUNIT_0.TabIndex = 157
		Me._picUNIT_0.TabStop = False
		Me._picUNIT_0.Tag = "3"
		Me.txtPlanReisuidt.AcceptsReturn = True
		Me.txtPlanReisuidt.BackColor = System.Drawing.SystemColors.Window
		Me.txtPlanReisuidt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPlanReisuidt.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPlanReisuidt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPlanReisuidt.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtPlanReisuidt.Location = New System.Drawing.Point(176, 201)
		Me.txtPlanReisuidt.MaxLength = 1
		Me.txtPlanReisuidt.Name = "txtPlanReisuidt"
		Me.txtPlanReisuidt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPlanReisuidt.Size = New System.Drawing.Size(41, 22)
		Me.txtPlanReisuidt.TabIndex = 21
		Me.txtPlanReisuidt.Tag = "1,0,1,9"
		Me.txtPlanReisuidt.Text = "1"
		Me._cboPlanInOndo_0.BackColor = System.Drawing.SystemColors.Window
		Me._cboPlanInOndo_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cboPlanInOndo_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboPlanInOndo_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cboPlanInOndo_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cboPlanInOndo_0.Location = New System.Drawing.Point(176, 144)
		Me._cboPlanInOndo_0.Name = "_cboPlanInOndo_0"
		Me._cboPlanInOndo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cboPlanInOndo_0.Size = New System.Drawing.Size(53, 23)
		Me._cboPlanInOndo_0.TabIndex = 19
		Me.txtPlanSeiatsu.AcceptsReturn = True
		Me.txtPlanSeiatsu.BackColor = System.Drawing.SystemColors.Window
		Me.txtPlanSeiatsu.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPlanSeiatsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPlanSeiatsu.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPlanSeiatsu.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtPlanSeiatsu.Location = New System.Drawing.Point(176, 118)
		Me.txtPlanSeiatsu.MaxLength = 3
		Me.txtPlanSeiatsu.Name = "txtPlanSeiatsu"
		Me.txtPlanSeiatsu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPlanSeiatsu.Size = New System.Drawing.Size(41, 22)
		Me.txtPlanSeiatsu.TabIndex = 18
		Me.txtPlanSeiatsu.Tag = "3,0,0,999"
		Me.txtPlanSeiatsu.Text = "0"
		Me._lblKeisan_9.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_9.Location = New System.Drawing.Point(6, 148)
		Me._lblKeisan_9.Name = "_lblKeisan_9"
		Me._lblKeisan_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_9.Size = New System.Drawing.Size(143, 17)
		Me._lblKeisan_9.TabIndex = 173
		Me._lblKeisan_9.Text = "冷水入口温度    [℃]"
		Me._lblKeisan_10.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_10.Location = New System.Drawing.Point(6, 172)
		Me._lblKeisan_10.Name = "_lblKeisan_10"
		Me._lblKeisan_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_10.Size = New System.Drawing.Size(143, 17)
		Me._lblKeisan_10.TabIndex = 172
		Me._lblKeisan_10.Text = "温水入口温度    [℃]"
		Me._lblKeisan_16.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_16.Location = New System.Drawing.Point(6, 228)
		Me._lblKeisan_16.Name = "_lblKeisan_16"
		Me._lblKeisan_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_16.Size = New System.Drawing.Size(168, 17)
		Me._lblKeisan_16.TabIndex = 171
		Me._lblKeisan_16.Text = "温水出入口温度差  [℃]"
		Me._lblKeisan_15.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_15.Location = New System.Drawing.Point(6, 204)
		Me._lblKeisan_15.Name = "_lblKeisan_15"
		Me._lblKeisan_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_15.Size = New System.Drawing.Size(168, 17)
		Me._lblKeisan_15.TabIndex = 170
		Me._lblKeisan_15.Text = "冷水出入口温度差  [℃]"
		Me._lblKeisan_1.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_1.Location = New System.Drawing.Point(8, 120)
		Me._lblKeisan_1.Name = "_lblKeisan_1"
		Me._lblKeisan_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_1.Size = New System.Drawing.Size(117, 17)
		Me._lblKeisan_1.TabIndex = 169
		Me._lblKeisan_1.Text = "機外静圧 [Ｐa]"
		Me._Line1_4.BackColor = System.Drawing.SystemColors.WindowText
		Me._Line1_4.Location = New System.Drawing.Point(0, 141)
		Me._Line1_4.Name = "_Line1_4"
		Me._Line1_4.Size = New System.Drawing.Size(249, 1)
		Me._Line1_4.TabIndex = 174
		Me._Line1_5.BackColor = System.Drawing.Color.White
		Me._Line1_5.Location = New System.Drawing.Point(0, 140)
		Me._Line1_5.Name = "_Line1_5"
		Me._Line1_5.Size = New System.Drawing.Size(249, 1)
		Me._Line1_5.TabIndex = 175
		Me._lblKeisan_27.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_27.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_27.Location = New System.Drawing.Point(8, 16)
		Me._lblKeisan_27.Name = "_lblKeisan_27"
		Me._lblKeisan_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_27.Size = New System.Drawing.Size(152, 17)
		Me._lblKeisan_27.TabIndex = 168
		Me._lblKeisan_27.Text = "　Ｈc＝Ｋ4×冷却量"
		Me.lblPlanHc.BackColor = System.Drawing.Color.Transparent
		Me.lblPlanHc.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPlanHc.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblPlanHc.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPlanHc.Location = New System.Drawing.Point(8, 32)
		Me.lblPlanHc.Name = "lblPlanHc"
		Me.lblPlanHc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPlanHc.Size = New System.Drawing.Size(224, 17)
		Me.lblPlanHc.TabIndex = 167
		Me.lblPlanHc.Text = "　   ＝....× .....≒ ....."
		Me._lblKeisan_8.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_8.Location = New System.Drawing.Point(40, 52)
		Me._lblKeisan_8.Name = "_lblKeisan_8"
		Me._lblKeisan_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_8.Size = New System.Drawing.Size(129, 17)
		Me._lblKeisan_8.TabIndex = 166
		Me._lblKeisan_8.Text = "　Ｋ4：経年係数"
		Me._Line1_0.BackColor = System.Drawing.SystemColors.WindowText
		Me._Line1_0.Location = New System.Drawing.Point(0, 73)
		Me._Line1_0.Name = "_Line1_0"
		Me._Line1_0.Size = New System.Drawing.Size(249, 1)
		Me._Line1_0.TabIndex = 176
		Me._Line1_1.BackColor = System.Drawing.Color.White
		Me._Line1_1.Location = New System.Drawing.Point(0, 72)
		Me._Line1_1.Name = "_Line1_1"
		Me._Line1_1.Size = New System.Drawing.Size(249, 1)
		Me._Line1_1.TabIndex = 177
		Me._lblKeisan_2.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_2.Location = New System.Drawing.Point(4, 0)
		Me._lblKeisan_2.Name = "_lblKeisan_2"
		Me._lblKeisan_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_2.Size = New System.Drawing.Size(145, 17)
		Me._lblKeisan_2.TabIndex = 165
		Me._lblKeisan_2.Text = "冷却能力 Ｈc  [kＷ]"
		Me._lblKeisan_3.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_3.Location = New System.Drawing.Point(16, 76)
		Me._lblKeisan_3.Name = "_lblKeisan_3"
		Me._lblKeisan_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_3.Size = New System.Drawing.Size(49, 17)
		Me._lblKeisan_3.TabIndex = 164
		Me._lblKeisan_3.Text = "風 量"
		Me._lblKeisan_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Line1_2.BackColor = System.Drawing.SystemColors.WindowText
		Me._Line1_2.Location = New System.Drawing.Point(0, 113)
		Me._Line1_2.Name = "_Line1_2"
		Me._Line1_2.Size = New System.Drawing.Size(249, 1)
		Me._Line1_2.TabIndex = 178
		Me._Line1_3.BackColor = System.Drawing.Color.White
		Me._Line1_3.Location = New System.Drawing.Point(0, 112)
		Me._Line1_3.Name = "_Line1_3"
		Me._Line1_3.Size = New System.Drawing.Size(249, 1)
		Me._Line1_3.TabIndex = 179
		Me.lblPlanOA.BackColor = System.Drawing.Color.Transparent
		Me.lblPlanOA.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPlanOA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblPlanOA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPlanOA.Location = New System.Drawing.Point(164, 93)
		Me.lblPlanOA.Name = "lblPlanOA"
		Me.lblPlanOA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPlanOA.Size = New System.Drawing.Size(59, 17)
		Me.lblPlanOA.TabIndex = 163
		Me.lblPlanOA.Text = "...."
		Me.lblPlanOA.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblPlanSA.BackColor = System.Drawing.Color.Transparent
		Me.lblPlanSA.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPlanSA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblPlanSA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPlanSA.Location = New System.Drawing.Point(164, 76)
		Me.lblPlanSA.Name = "lblPlanSA"
		Me.lblPlanSA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPlanSA.Size = New System.Drawing.Size(59, 17)
		Me.lblPlanSA.TabIndex = 162
		Me.lblPlanSA.Text = "...."
		Me.lblPlanSA.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblKeisan_25.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_25.Location = New System.Drawing.Point(88, 76)
		Me._lblKeisan_25.Name = "_lblKeisan_25"
		Me._lblKeisan_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_25.Size = New System.Drawing.Size(69, 17)
		Me._lblKeisan_25.TabIndex = 161
		Me._lblKeisan_25.Text = "送風量"
		Me._lblKeisan_26.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_26.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_26.Location = New System.Drawing.Point(88, 93)
		Me._lblKeisan_26.Name = "_lblKeisan_26"
		Me._lblKeisan_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_26.Size = New System.Drawing.Size(65, 17)
		Me._lblKeisan_26.TabIndex = 160
		Me._lblKeisan_26.Text = "外気量"
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(80, 72)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(3, 40)
		Me.Label12.TabIndex = 159
		Me.lblPlanOnsuidt.BackColor = System.Drawing.Color.Transparent
		Me.lblPlanOnsuidt.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPlanOnsuidt.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblPlanOnsuidt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPlanOnsuidt.Location = New System.Drawing.Point(172, 228)
		Me.lblPlanOnsuidt.Name = "lblPlanOnsuidt"
		Me.lblPlanOnsuidt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPlanOnsuidt.Size = New System.Drawing.Size(41, 20)
		Me.lblPlanOnsuidt.TabIndex = 158
		Me.lblPlanOnsuidt.Text = "0"
		Me.lblPlanOnsuidt.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.cmdCoilNum.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCoilNum.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCoilNum.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCoilNum.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCoilNum.Location = New System.Drawing.Point(484, 128)
		Me.cmdCoilNum.Name = "cmdCoilNum"
		Me.cmdCoilNum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCoilNum.Size = New System.Drawing.Size(77, 28)
		Me.cmdCoilNum.TabIndex = 27
		Me.cmdCoilNum.Text = "自動決定"
		Me.cmdCoilNum.UseVisualStyleBackColor = False
		Me.cboPlanCoil.BackColor = System.Drawing.SystemColors.Window
		Me.cboPlanCoil.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboPlanCoil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboPlanCoil.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cboPlanCoil.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboPlanCoil.Location = New System.Drawing.Point(492, 100)
		Me.cboPlanCoil.Name = "cboPlanCoil"
		Me.cboPlanCoil.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboPlanCoil.Size = New System.Drawing.Size(47, 23)
		Me.cboPlanCoil.TabIndex = 26
		Me.Picture3.BackColor = System.Drawing.SystemColors.Control
		Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture3.Controls.Add(Me.txtPlanTosyutsu)
		Me.Picture3.Controls.Add(Me.txtPlanMotor)
		Me.Picture3.Controls.Add(Me._txtPlanK4_1)
		Me.Picture3.Controls.Add(Me.txtPlanSonsitsu)
		Me.Picture3.Controls.Add(Me._Image1_1)
		Me.Picture3.Controls.Add(Me._lblKeisan_12)
		Me.Picture3.Controls.Add(Me._Line1_15)
		Me.Picture3.Controls.Add(Me._Line1_14)
		Me.Picture3.Controls.Add(Me.lblPlanMotor)
		Me.Picture3.Controls.Add(Me.lblPlanTosyutsu)
		Me.Picture3.Controls.Add(Me._Line1_17)
		Me.Picture3.Controls.Add(Me._Line1_16)
		Me.Picture3.Controls.Add(Me._Line1_13)
		Me.Picture3.Controls.Add(Me._Line1_12)
		Me.Picture3.Controls.Add(Me._lblKeisan_17)
		Me.Picture3.Controls.Add(Me._lblKeisan_14)
		Me.Picture3.Controls.Add(Me._lblKeisan_21)
		Me.Picture3.Controls.Add(Me._lblPlanDBi_1)
		Me.Picture3.Controls.Add(Me._lblPlanWBi_1)
		Me.Picture3.Controls.Add(Me._lblKeisan_23)
		Me.Picture3.Controls.Add(Me._lblPlanDBi_0)
		Me.Picture3.Controls.Add(Me._lblKeisan_20)
		Me.Picture3.Controls.Add(Me._lblPlanWBi_0)
		Me.Picture3.Controls.Add(Me._lblKeisan_22)
		Me.Picture3.Controls.Add(Me._lblKeisan_13)
		Me.Picture3.Controls.Add(Me._lblKeisan_11)
		Me.Picture3.Controls.Add(Me._lblKeisan_24)
		Me.Picture3.Controls.Add(Me.lblPlanSonsitsu)
		Me.Picture3.Controls.Add(Me.lblPlanWater)
		Me.Picture3.Controls.Add(Me._lblKeisan_6)
		Me.Picture3.Controls.Add(Me.lblPlanHh)
		Me.Picture3.Controls.Add(Me._lblKeisan_5)
		Me.Picture3.Controls.Add(Me._lblKeisan_4)
		Me.Picture3.Controls.Add(Me.Label8)
		Me.Picture3.Controls.Add(Me.Label23)
		Me.Picture3.Controls.Add(Me._lblKeisan_18)
		Me.Picture3.Controls.Add(Me._lblKeisan_19)
		Me.Picture3.Controls.Add(Me.Label9)
		Me.Picture3.Controls.Add(Me._lblKeisan_7)
		Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture3.Location = New System.Drawing.Point(236, 0)
		Me.Picture3.Name = "Picture3"
		Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture3.Size = New System.Drawing.Size(225, 253)
		Me.Picture3.TabIndex = 1
		Me.txtPlanTosyutsu.AcceptsReturn = True
		Me.txtPlanTosyutsu.BackColor = System.Drawing.SystemColors.Window
		Me.txtPlanTosyutsu.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPlanTosyutsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPlanTosyutsu.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPlanTosyutsu.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtPlanTosyutsu.Location = New System.Drawing.Point(128, 230)
		Me.txtPlanTosyutsu.MaxLength = 3
		Me.txtPlanTosyutsu.Name = "txtPlanTosyutsu"
		Me.txtPlanTosyutsu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPlanTosyutsu.Size = New System.Drawing.Size(45, 22)
		Me.txtPlanTosyutsu.TabIndex = 25
		Me.txtPlanTosyutsu.Tag = "3,0,78,127"
		Me.txtPlanTosyutsu.Text = "0"
		Me.txtPlanTosyutsu.Visible = False
		Me.txtPlanMotor.AcceptsReturn = True
		Me.txtPlanMotor.BackColor = System.Drawing.SystemColors.Window
		Me.txtPlanMotor.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPlanMotor.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPlanMotor.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPlanMotor.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtPlanMotor.Location = New System.Drawing.Point(128, 205)
		Me.txtPlanMotor.MaxLength = 5
		Me.txtPlanMotor.Name = "txtPlanMotor"
		Me.txtPlanMotor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPlanMotor.Size = New System.Drawing.Size(45, 22)
		Me.txtPlanMotor.TabIndex = 24
		Me.txtPlanMotor.Tag = "5,2,0,99.99"
		Me.txtPlanMotor.Text = "0.00"
		Me.txtPlanMotor.Visible = False
		Me._txtPlanK4_1.AcceptsReturn = True
		Me._txtPlanK4_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtPlanK4_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtPlanK4_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtPlanK4_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtPlanK4_1.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._txtPlanK4_1.Location = New System.Drawing.Point(164, 49)
		Me._txtPlanK4_1.MaxLength = 4
		Me._txtPlanK4_1.Name = "_txtPlanK4_1"
		Me._txtPlanK4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtPlanK4_1.Size = New System.Drawing.Size(41, 22)
		Me._txtPlanK4_1.TabIndex = 22
		Me._txtPlanK4_1.Tag = "4,2,1,1.2"
		Me._txtPlanK4_1.Text = "1.00"
		Me.txtPlanSonsitsu.AcceptsReturn = True
		Me.txtPlanSonsitsu.BackColor = System.Drawing.SystemColors.Window
		Me.txtPlanSonsitsu.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPlanSonsitsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPlanSonsitsu.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPlanSonsitsu.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtPlanSonsitsu.Location = New System.Drawing.Point(152, 94)
		Me.txtPlanSonsitsu.MaxLength = 4
		Me.txtPlanSonsitsu.Name = "txtPlanSonsitsu"
		Me.txtPlanSonsitsu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPlanSonsitsu.Size = New System.Drawing.Size(45, 22)
		Me.txtPlanSonsitsu.TabIndex = 23
		Me.txtPlanSonsitsu.Tag = "4,1,0,50.0"
		Me.txtPlanSonsitsu.Text = "0.0"
		Me._Image1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Image1_1.Image = CType(resources.GetObject("_Image1_1.Image"), System.Drawing.Image)
		Me._Image1_1.Location = New System.Drawing.Point(87, 76)
		Me._Image1_1.Name = "_Image1_1"
		Me._Image1_1.Size = New System.Drawing.Size(16, 16)
		Me._Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me._Image1_1.TabIndex = 26
		Me._Image1_1.TabStop = False
		Me._lblKeisan_12.BackColor = System.Drawing.SystemColors.Control
		Me._lblKeisan_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_12.Location = New System.Drawing.Point(28, 170)
		Me._lblKeisan_12.Name = "_lblKeisan_12"
		Me._lblKeisan_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_12.Size = New System.Drawing.Size(32, 17)
		Me._lblKeisan_12.TabIndex = 202
		Me._lblKeisan_12.Text = "[℃]"
		Me._lblKeisan_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Line1_15.BackColor = System.Drawing.Color.White
		Me._Line1_15.Location = New System.Drawing.Point(0, 116)
		Me._Line1_15.Name = "_Line1_15"
		Me._Line1_15.Size = New System.Drawing.Size(249, 1)
		Me._Line1_15.TabIndex = 203
		Me._Line1_14.BackColor = System.Drawing.SystemColors.WindowText
		Me._Line1_14.Location = New System.Drawing.Point(0, 117)
		Me._Line1_14.Name = "_Line1_14"
		Me._Line1_14.Size = New System.Drawing.Size(249, 1)
		Me._Line1_14.TabIndex = 204
		Me.lblPlanMotor.BackColor = System.Drawing.Color.Transparent
		Me.lblPlanMotor.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPlanMotor.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblPlanMotor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPlanMotor.Location = New System.Drawing.Point(144, 208)
		Me.lblPlanMotor.Name = "lblPlanMotor"
		Me.lblPlanMotor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPlanMotor.Size = New System.Drawing.Size(49, 17)
		Me.lblPlanMotor.TabIndex = 200
		Me.lblPlanMotor.Text = "0.00"
		Me.lblPlanMotor.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblPlanTosyutsu.BackColor = System.Drawing.Color.Transparent
		Me.lblPlanTosyutsu.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPlanTosyutsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblPlanTosyutsu.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPlanTosyutsu.Location = New System.Drawing.Point(148, 232)
		Me.lblPlanTosyutsu.Name = "lblPlanTosyutsu"
		Me.lblPlanTosyutsu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPlanTosyutsu.Size = New System.Drawing.Size(45, 17)
		Me.lblPlanTosyutsu.TabIndex = 199
		Me.lblPlanTosyutsu.Text = "0"
		Me.lblPlanTosyutsu.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._Line1_17.BackColor = System.Drawing.Color.White
		Me._Line1_17.Location = New System.Drawing.Point(0, 198)
		Me._Line1_17.Name = "_Line1_17"
		Me._Line1_17.Size = New System.Drawing.Size(249, 1)
		Me._Line1_17.TabIndex = 205
		Me._Line1_16.BackColor = System.Drawing.SystemColors.WindowText
		Me._Line1_16.Location = New System.Drawing.Point(0, 199)
		Me._Line1_16.Name = "_Line1_16"
		Me._Line1_16.Size = New System.Drawing.Size(249, 1)
		Me._Line1_16.TabIndex = 206
		Me._Line1_13.BackColor = System.Drawing.Color.White
		Me._Line1_13.Location = New System.Drawing.Point(0, 72)
		Me._Line1_13.Name = "_Line1_13"
		Me._Line1_13.Size = New System.Drawing.Size(249, 1)
		Me._Line1_13.TabIndex = 207
		Me._Line1_12.BackColor = System.Drawing.SystemColors.WindowText
		Me._Line1_12.Location = New System.Drawing.Point(0, 73)
		Me._Line1_12.Name = "_Line1_12"
		Me._Line1_12.Size = New System.Drawing.Size(249, 1)
		Me._Line1_12.TabIndex = 208
		Me._lblKeisan_17.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_17.Location = New System.Drawing.Point(4, 134)
		Me._lblKeisan_17.Name = "_lblKeisan_17"
		Me._lblKeisan_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_17.Size = New System.Drawing.Size(73, 33)
		Me._lblKeisan_17.TabIndex = 198
		Me._lblKeisan_17.Text = "入口空気 温度"
		Me._lblKeisan_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._lblKeisan_14.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_14.Location = New System.Drawing.Point(87, 168)
		Me._lblKeisan_14.Name = "_lblKeisan_14"
		Me._lblKeisan_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_14.Size = New System.Drawing.Size(41, 17)
		Me._lblKeisan_14.TabIndex = 197
		Me._lblKeisan_14.Text = "暖房"
		Me._lblKeisan_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._lblKeisan_21.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_21.Location = New System.Drawing.Point(132, 160)
		Me._lblKeisan_21.Name = "_lblKeisan_21"
		Me._lblKeisan_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_21.Size = New System.Drawing.Size(39, 17)
		Me._lblKeisan_21.TabIndex = 196
		Me._lblKeisan_21.Text = "ＤＢ"
		Me._lblPlanDBi_1.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanDBi_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanDBi_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanDBi_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanDBi_1.Location = New System.Drawing.Point(165, 160)
		Me._lblPlanDBi_1.Name = "_lblPlanDBi_1"
		Me._lblPlanDBi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanDBi_1.Size = New System.Drawing.Size(55, 17)
		Me._lblPlanDBi_1.TabIndex = 195
		Me._lblPlanDBi_1.Text = "...."
		Me._lblPlanDBi_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblPlanWBi_1.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanWBi_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanWBi_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanWBi_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanWBi_1.Location = New System.Drawing.Point(165, 177)
		Me._lblPlanWBi_1.Name = "_lblPlanWBi_1"
		Me._lblPlanWBi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanWBi_1.Size = New System.Drawing.Size(55, 17)
		Me._lblPlanWBi_1.TabIndex = 194
		Me._lblPlanWBi_1.Text = "...."
		Me._lblPlanWBi_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblKeisan_23.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_23.Location = New System.Drawing.Point(132, 180)
		Me._lblKeisan_23.Name = "_lblKeisan_23"
		Me._lblKeisan_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_23.Size = New System.Drawing.Size(39, 17)
		Me._lblKeisan_23.TabIndex = 193
		Me._lblKeisan_23.Text = "ＷＢ"
		Me._lblPlanDBi_0.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanDBi_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanDBi_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanDBi_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanDBi_0.Location = New System.Drawing.Point(165, 118)
		Me._lblPlanDBi_0.Name = "_lblPlanDBi_0"
		Me._lblPlanDBi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanDBi_0.Size = New System.Drawing.Size(55, 17)
		Me._lblPlanDBi_0.TabIndex = 192
		Me._lblPlanDBi_0.Text = "...."
		Me._lblPlanDBi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblKeisan_20.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_20.Location = New System.Drawing.Point(132, 118)
		Me._lblKeisan_20.Name = "_lblKeisan_20"
		Me._lblKeisan_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_20.Size = New System.Drawing.Size(39, 17)
		Me._lblKeisan_20.TabIndex = 191
		Me._lblKeisan_20.Text = "ＤＢ"
		Me._lblPlanWBi_0.BackColor = System.Drawing.Color.Transparent
		Me._lblPlanWBi_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPlanWBi_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPlanWBi_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPlanWBi_0.Location = New System.Drawing.Point(165, 138)
		Me._lblPlanWBi_0.Name = "_lblPlanWBi_0"
		Me._lblPlanWBi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPlanWBi_0.Size = New System.Drawing.Size(55, 17)
		Me._lblPlanWBi_0.TabIndex = 190
		Me._lblPlanWBi_0.Text = "...."
		Me._lblPlanWBi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblKeisan_22.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_22.Location = New System.Drawing.Point(132, 138)
		Me._lblKeisan_22.Name = "_lblKeisan_22"
		Me._lblKeisan_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_22.Size = New System.Drawing.Size(39, 17)
		Me._lblKeisan_22.TabIndex = 189
		Me._lblKeisan_22.Text = "ＷＢ"
		Me._lblKeisan_13.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_13.Location = New System.Drawing.Point(87, 126)
		Me._lblKeisan_13.Name = "_lblKeisan_13"
		Me._lblKeisan_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_13.Size = New System.Drawing.Size(41, 17)
		Me._lblKeisan_13.TabIndex = 188
		Me._lblKeisan_13.Text = "冷房"
		Me._lblKeisan_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._lblKeisan_11.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_11.ForeColor = System.Drawing.SystemColors.ControlText
	End Sub
#End Region 
End Class
