Partial Class frmMDCU
    Inherits System.Windows.Forms.Form


    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMDCU))
        Me.cptFuuRyouHi.AutoSize = True
        Me.cptFuuRyouHi.BackColor = System.Drawing.SystemColors.Control
        Me.cptFuuRyouHi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cptFuuRyouHi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cptFuuRyouHi.Location = New System.Drawing.Point(406, 295)
        Me.cptFuuRyouHi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.cptFuuRyouHi.Name = "cptFuuRyouHi"
        Me.cptFuuRyouHi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cptFuuRyouHi.Size = New System.Drawing.Size(279, 15)
        Me.cptFuuRyouHi.TabIndex = 144
        Me.cptFuuRyouHi.Text = "（決定風量と冷房決定風量の比＝100.0％）"
        Me.cptFuuRyouHi.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._tabMACU_TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me._tabMACU_TabPage4.Controls.Add(Me._pnlMACU_4)
        Me._tabMACU_TabPage4.Font = New System.Drawing.Font("MS PGothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._tabMACU_TabPage4.Location = New System.Drawing.Point(4, 29)
        Me._tabMACU_TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me._tabMACU_TabPage4.Name = "_tabMACU_TabPage4"
        Me._tabMACU_TabPage4.Size = New System.Drawing.Size(718, 351)
        Me._tabMACU_TabPage4.TabIndex = 4
        Me._tabMACU_TabPage4.Text = "潜熱コイル"
        Me._pnlMACU_4.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACU_4.Controls.Add(Me.Panel3)
        Me._pnlMACU_4.Controls.Add(Me._lblKeisan_12)
        Me._pnlMACU_4.Controls.Add(Me.Picture2)
        Me._pnlMACU_4.Controls.Add(Me.Picture3)
        Me._pnlMACU_4.Controls.Add(Me._lblKeisan_17)
        Me._pnlMACU_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACU_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACU_4.Location = New System.Drawing.Point(5, 5)
        Me._pnlMACU_4.Margin = New System.Windows.Forms.Padding(4)
        Me._pnlMACU_4.Name = "_pnlMACU_4"
        Me._pnlMACU_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACU_4.Size = New System.Drawing.Size(718, 329)
        Me._pnlMACU_4.TabIndex = 155
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me._lblSentei_7)
        Me.Panel3.Controls.Add(Me._lblSentei_11)
        Me.Panel3.Controls.Add(Me._lblSenGs_0)
        Me.Panel3.Controls.Add(Me._lblSenGs_1)
        Me.Panel3.Controls.Add(Me._lblSentei_9)
        Me.Panel3.Controls.Add(Me._picSentei_20)
        Me.Panel3.Controls.Add(Me._lblSentei_8)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Location = New System.Drawing.Point(5, 228)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(633, 100)
        Me.Panel3.TabIndex = 206
        Me._lblSentei_7.BackColor = System.Drawing.Color.Transparent
        Me._lblSentei_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSentei_7.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSentei_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSentei_7.Location = New System.Drawing.Point(4, 6)
        Me._lblSentei_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblSentei_7.Name = "_lblSentei_7"
        Me._lblSentei_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSentei_7.Size = New System.Drawing.Size(102, 21)
        Me._lblSentei_7.TabIndex = 72
        Me._lblSentei_7.Text = "有効加湿量"
        Me._lblSentei_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblSentei_11.BackColor = System.Drawing.Color.Transparent
        Me._lblSentei_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSentei_11.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSentei_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSentei_11.Location = New System.Drawing.Point(114, 1)
        Me._lblSentei_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblSentei_11.Name = "_lblSentei_11"
        Me._lblSentei_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSentei_11.Size = New System.Drawing.Size(236, 21)
        Me._lblSentei_11.TabIndex = 67
        Me._lblSentei_11.Text = "Ｇs＝1.2 Ｑs (x1－x2)"
        Me._lblSenGs_0.BackColor = System.Drawing.Color.Transparent
        Me._lblSenGs_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSenGs_0.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSenGs_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSenGs_0.Location = New System.Drawing.Point(114, 25)
        Me._lblSenGs_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblSenGs_0.Name = "_lblSenGs_0"
        Me._lblSenGs_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSenGs_0.Size = New System.Drawing.Size(428, 22)
        Me._lblSenGs_0.TabIndex = 68
        Me._lblSenGs_0.Text = "   ＝1.2× ....×(......－......)"
        Me._lblSenGs_1.BackColor = System.Drawing.Color.Transparent
        Me._lblSenGs_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSenGs_1.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSenGs_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSenGs_1.Location = New System.Drawing.Point(114, 48)
        Me._lblSenGs_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblSenGs_1.Name = "_lblSenGs_1"
        Me._lblSenGs_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSenGs_1.Size = New System.Drawing.Size(126, 21)
        Me._lblSenGs_1.TabIndex = 69
        Me._lblSenGs_1.Text = "   ＝...."
        Me._lblSentei_9.BackColor = System.Drawing.Color.Transparent
        Me._lblSentei_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSentei_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSentei_9.Location = New System.Drawing.Point(24, 51)
        Me._lblSentei_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblSentei_9.Name = "_lblSentei_9"
        Me._lblSentei_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSentei_9.Size = New System.Drawing.Size(61, 21)
        Me._lblSentei_9.TabIndex = 70
        Me._lblSentei_9.Text = "[kg/h]"
        Me._lblSentei_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._picSentei_20.BackColor = System.Drawing.SystemColors.Control
        Me._picSentei_20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._picSentei_20.Controls.Add(Me._lblSentei_19)
        Me._picSentei_20.Controls.Add(Me.Label7)
        Me._picSentei_20.Controls.Add(Me.lblSenGT)
        Me._picSentei_20.Controls.Add(Me._lblSentei_12)
        Me._picSentei_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._picSentei_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picSentei_20.Location = New System.Drawing.Point(-2, 72)
        Me._picSentei_20.Margin = New System.Windows.Forms.Padding(4)
        Me._picSentei_20.Name = "_picSentei_20"
        Me._picSentei_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picSentei_20.Size = New System.Drawing.Size(689, 29)
        Me._picSentei_20.TabIndex = 46
        Me._lblSentei_19.BackColor = System.Drawing.Color.Transparent
        Me._lblSentei_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSentei_19.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSentei_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSentei_19.Location = New System.Drawing.Point(5, 2)
        Me._lblSentei_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblSentei_19.Name = "_lblSentei_19"
        Me._lblSentei_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSentei_19.Size = New System.Drawing.Size(166, 21)
        Me._lblSentei_19.TabIndex = 50
        Me._lblSentei_19.Text = "噴霧量 ＧT [kg/h]"
        Me._lblSentei_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(175, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(4, 39)
        Me.Label7.TabIndex = 49
        Me.lblSenGT.BackColor = System.Drawing.Color.Transparent
        Me.lblSenGT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSenGT.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSenGT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSenGT.Location = New System.Drawing.Point(325, 2)
        Me.lblSenGT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSenGT.Name = "lblSenGT"
        Me.lblSenGT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSenGT.Size = New System.Drawing.Size(216, 21)
        Me.lblSenGT.TabIndex = 48
        Me.lblSenGT.Text = "....／....＝ ...."
        Me._lblSentei_12.BackColor = System.Drawing.Color.Transparent
        Me._lblSentei_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSentei_12.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSentei_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSentei_12.Location = New System.Drawing.Point(185, 2)
        Me._lblSentei_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblSentei_12.Name = "_lblSentei_12"
        Me._lblSentei_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSentei_12.Size = New System.Drawing.Size(131, 21)
        Me._lblSentei_12.TabIndex = 47
        Me._lblSentei_12.Text = "ＧT=Ｇs／η＝"
        Me._lblSentei_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._lblSentei_8.BackColor = System.Drawing.Color.Transparent
        Me._lblSentei_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSentei_8.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSentei_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSentei_8.Location = New System.Drawing.Point(34, 26)
        Me._lblSentei_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblSentei_8.Name = "_lblSentei_8"
        Me._lblSentei_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSentei_8.Size = New System.Drawing.Size(41, 21)
        Me._lblSentei_8.TabIndex = 71
        Me._lblSentei_8.Text = "Ｇs"
        Me._lblSentei_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(109, 1)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(4, 78)
        Me.Label6.TabIndex = 56
        Me._lblKeisan_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblKeisan_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_12.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_12.Location = New System.Drawing.Point(666, 162)
        Me._lblKeisan_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_12.Name = "_lblKeisan_12"
        Me._lblKeisan_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_12.Size = New System.Drawing.Size(40, 21)
        Me._lblKeisan_12.TabIndex = 202
        Me._lblKeisan_12.Text = "[℃]"
        Me._lblKeisan_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblKeisan_12.Visible = False
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Controls.Add(Me._Image1_1)
        Me.Picture2.Controls.Add(Me._txtPlanK4_0)
        Me.Picture2.Controls.Add(Me._picUNIT_0)
        Me.Picture2.Controls.Add(Me.txtPlanReisuidt)
        Me.Picture2.Controls.Add(Me._lblKeisan_16)
        Me.Picture2.Controls.Add(Me._lblKeisan_15)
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
        Me.Picture2.Controls.Add(Me._lblKeisan_26)
        Me.Picture2.Controls.Add(Me.Label12)
        Me.Picture2.Controls.Add(Me.lblPlanOnsuidt)
        Me.Picture2.Controls.Add(Me._lblKeisan_11)
        Me.Picture2.Controls.Add(Me._lblKeisan_7)
        Me.Picture2.Controls.Add(Me.lblPlanWater)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(5, 0)
        Me.Picture2.Margin = New System.Windows.Forms.Padding(4)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(290, 224)
        Me.Picture2.TabIndex = 0
        Me._Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_1.Image = CType(resources.GetObject("_Image1_1.Image"), System.Drawing.Image)
        Me._Image1_1.Location = New System.Drawing.Point(109, 145)
        Me._Image1_1.Margin = New System.Windows.Forms.Padding(4)
        Me._Image1_1.Name = "_Image1_1"
        Me._Image1_1.Size = New System.Drawing.Size(20, 20)
        Me._Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_1.TabIndex = 209
        Me._Image1_1.TabStop = False
        Me._txtPlanK4_0.AcceptsReturn = True
        Me._txtPlanK4_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtPlanK4_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPlanK4_0.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtPlanK4_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPlanK4_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtPlanK4_0.Location = New System.Drawing.Point(205, 61)
        Me._txtPlanK4_0.Margin = New System.Windows.Forms.Padding(4)
        Me._txtPlanK4_0.MaxLength = 4
        Me._txtPlanK4_0.Name = "_txtPlanK4_0"
        Me._txtPlanK4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPlanK4_0.Size = New System.Drawing.Size(50, 26)
        Me._txtPlanK4_0.TabIndex = 17
        Me._txtPlanK4_0.Tag = "4,2,1,1.2"
        Me._txtPlanK4_0.Text = "1.00"
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Enabled = False
        Me._picUNIT_0.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(25, 115)
        Me._picUNIT_0.Margin = New System.Windows.Forms.Padding(4)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(56, 23)
        Me._picUNIT_0.TabIndex = 157
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "3"
        Me.txtPlanReisuidt.AcceptsReturn = True
        Me.txtPlanReisuidt.BackColor = System.Drawing.SystemColors.Window
        Me.txtPlanReisuidt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPlanReisuidt.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPlanReisuidt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPlanReisuidt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPlanReisuidt.Location = New System.Drawing.Point(222, 169)
        Me.txtPlanReisuidt.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPlanReisuidt.MaxLength = 1
        Me.txtPlanReisuidt.Name = "txtPlanReisuidt"
        Me.txtPlanReisuidt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPlanReisuidt.Size = New System.Drawing.Size(50, 26)
        Me.txtPlanReisuidt.TabIndex = 21
        Me.txtPlanReisuidt.Tag = "1,0,1,9"
        Me.txtPlanReisuidt.Text = "1"
        Me._lblKeisan_16.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_16.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_16.Location = New System.Drawing.Point(10, 199)
        Me._lblKeisan_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_16.Name = "_lblKeisan_16"
        Me._lblKeisan_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_16.Size = New System.Drawing.Size(210, 21)
        Me._lblKeisan_16.TabIndex = 171
        Me._lblKeisan_16.Text = "温水出入口温度差  [℃]"
        Me._lblKeisan_15.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_15.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_15.Location = New System.Drawing.Point(10, 172)
        Me._lblKeisan_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_15.Name = "_lblKeisan_15"
        Me._lblKeisan_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_15.Size = New System.Drawing.Size(210, 21)
        Me._lblKeisan_15.TabIndex = 170
        Me._lblKeisan_15.Text = "冷水出入口温度差  [℃]"
        Me._lblKeisan_27.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_27.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_27.Location = New System.Drawing.Point(10, 20)
        Me._lblKeisan_27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_27.Name = "_lblKeisan_27"
        Me._lblKeisan_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_27.Size = New System.Drawing.Size(190, 21)
        Me._lblKeisan_27.TabIndex = 168
        Me._lblKeisan_27.Text = "　Ｈc＝Ｋ4×冷却量"
        Me.lblPlanHc.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanHc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlanHc.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPlanHc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanHc.Location = New System.Drawing.Point(10, 40)
        Me.lblPlanHc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlanHc.Name = "lblPlanHc"
        Me.lblPlanHc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlanHc.Size = New System.Drawing.Size(280, 21)
        Me.lblPlanHc.TabIndex = 167
        Me.lblPlanHc.Text = "　   ＝....× .....≒ ....."
        Me._lblKeisan_8.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_8.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_8.Location = New System.Drawing.Point(50, 65)
        Me._lblKeisan_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_8.Name = "_lblKeisan_8"
        Me._lblKeisan_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_8.Size = New System.Drawing.Size(161, 21)
        Me._lblKeisan_8.TabIndex = 166
        Me._lblKeisan_8.Text = "　Ｋ4：経年係数"
        Me._Line1_0.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_0.Location = New System.Drawing.Point(0, 91)
        Me._Line1_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Line1_0.Name = "_Line1_0"
        Me._Line1_0.Size = New System.Drawing.Size(311, 1)
        Me._Line1_0.TabIndex = 176
        Me._Line1_1.BackColor = System.Drawing.Color.White
        Me._Line1_1.Location = New System.Drawing.Point(0, 90)
        Me._Line1_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Line1_1.Name = "_Line1_1"
        Me._Line1_1.Size = New System.Drawing.Size(311, 1)
        Me._Line1_1.TabIndex = 177
        Me._lblKeisan_2.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_2.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_2.Location = New System.Drawing.Point(5, 0)
        Me._lblKeisan_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_2.Name = "_lblKeisan_2"
        Me._lblKeisan_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_2.Size = New System.Drawing.Size(181, 21)
        Me._lblKeisan_2.TabIndex = 165
        Me._lblKeisan_2.Text = "冷却能力 Ｈc  [kＷ]"
        Me._lblKeisan_3.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_3.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_3.Location = New System.Drawing.Point(20, 95)
        Me._lblKeisan_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_3.Name = "_lblKeisan_3"
        Me._lblKeisan_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_3.Size = New System.Drawing.Size(61, 21)
        Me._lblKeisan_3.TabIndex = 164
        Me._lblKeisan_3.Text = "風 量"
        Me._lblKeisan_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Line1_2.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_2.Location = New System.Drawing.Point(0, 141)
        Me._Line1_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Line1_2.Name = "_Line1_2"
        Me._Line1_2.Size = New System.Drawing.Size(311, 1)
        Me._Line1_2.TabIndex = 178
        Me._Line1_3.BackColor = System.Drawing.Color.White
        Me._Line1_3.Location = New System.Drawing.Point(0, 140)
        Me._Line1_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Line1_3.Name = "_Line1_3"
        Me._Line1_3.Size = New System.Drawing.Size(311, 1)
        Me._Line1_3.TabIndex = 179
        Me.lblPlanOA.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanOA.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlanOA.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPlanOA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanOA.Location = New System.Drawing.Point(205, 116)
        Me.lblPlanOA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlanOA.Name = "lblPlanOA"
        Me.lblPlanOA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlanOA.Size = New System.Drawing.Size(74, 21)
        Me.lblPlanOA.TabIndex = 163
        Me.lblPlanOA.Text = "...."
        Me.lblPlanOA.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._lblKeisan_26.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_26.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_26.Location = New System.Drawing.Point(110, 116)
        Me._lblKeisan_26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_26.Name = "_lblKeisan_26"
        Me._lblKeisan_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_26.Size = New System.Drawing.Size(81, 21)
        Me._lblKeisan_26.TabIndex = 160
        Me._lblKeisan_26.Text = "外気量"
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(100, 90)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(4, 50)
        Me.Label12.TabIndex = 159
        Me.lblPlanOnsuidt.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanOnsuidt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlanOnsuidt.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPlanOnsuidt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanOnsuidt.Location = New System.Drawing.Point(218, 199)
        Me.lblPlanOnsuidt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlanOnsuidt.Name = "lblPlanOnsuidt"
        Me.lblPlanOnsuidt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlanOnsuidt.Size = New System.Drawing.Size(51, 25)
        Me.lblPlanOnsuidt.TabIndex = 158
        Me.lblPlanOnsuidt.Text = "0"
        Me.lblPlanOnsuidt.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._lblKeisan_11.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_11.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_11.Location = New System.Drawing.Point(10, 145)
        Me._lblKeisan_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_11.Name = "_lblKeisan_11"
        Me._lblKeisan_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_11.Size = New System.Drawing.Size(92, 21)
        Me._lblKeisan_11.TabIndex = 187
        Me._lblKeisan_11.Text = "冷温水量"
        Me._lblKeisan_7.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_7.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_7.Location = New System.Drawing.Point(100, 145)
        Me._lblKeisan_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_7.Name = "_lblKeisan_7"
        Me._lblKeisan_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_7.Size = New System.Drawing.Size(88, 21)
        Me._lblKeisan_7.TabIndex = 186
        Me._lblKeisan_7.Text = "[   /min]"
        Me.lblPlanWater.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanWater.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlanWater.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPlanWater.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanWater.Location = New System.Drawing.Point(210, 145)
        Me.lblPlanWater.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlanWater.Name = "lblPlanWater"
        Me.lblPlanWater.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlanWater.Size = New System.Drawing.Size(69, 21)
        Me.lblPlanWater.TabIndex = 183
        Me.lblPlanWater.Text = "...."
        Me.lblPlanWater.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Picture3.BackColor = System.Drawing.SystemColors.Control
        Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture3.Controls.Add(Me.lblPlanDBi7)
        Me.Picture3.Controls.Add(Me.lblPlanWBi7)
        Me.Picture3.Controls.Add(Me.lblPlanDBi6)
        Me.Picture3.Controls.Add(Me.lblPlanWBi6)
        Me.Picture3.Controls.Add(Me.Label1)
        Me.Picture3.Controls.Add(Me._Line1_17)
        Me.Picture3.Controls.Add(Me.Label64)
        Me.Picture3.Controls.Add(Me.Label62)
        Me.Picture3.Controls.Add(Me.Label61)
        Me.Picture3.Controls.Add(Me._txtPlanK4_1)
        Me.Picture3.Controls.Add(Me._Line1_15)
        Me.Picture3.Controls.Add(Me._Line1_16)
        Me.Picture3.Controls.Add(Me._Line1_13)
        Me.Picture3.Controls.Add(Me._Line1_12)
        Me.Picture3.Controls.Add(Me._lblKeisan_14)
        Me.Picture3.Controls.Add(Me._Line1_14)
        Me.Picture3.Controls.Add(Me._lblPlanDBi_1)
        Me.Picture3.Controls.Add(Me._lblPlanWBi_1)
        Me.Picture3.Controls.Add(Me._lblKeisan_23)
        Me.Picture3.Controls.Add(Me._lblPlanDBi_0)
        Me.Picture3.Controls.Add(Me._lblKeisan_20)
        Me.Picture3.Controls.Add(Me._lblPlanWBi_0)
        Me.Picture3.Controls.Add(Me._lblKeisan_22)
        Me.Picture3.Controls.Add(Me._lblKeisan_13)
        Me.Picture3.Controls.Add(Me._lblKeisan_6)
        Me.Picture3.Controls.Add(Me.lblPlanHh)
        Me.Picture3.Controls.Add(Me._lblKeisan_5)
        Me.Picture3.Controls.Add(Me._lblKeisan_4)
        Me.Picture3.Controls.Add(Me.Label8)
        Me.Picture3.Controls.Add(Me.Label23)
        Me.Picture3.Controls.Add(Me._lblKeisan_21)
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture3.Location = New System.Drawing.Point(295, 0)
        Me.Picture3.Margin = New System.Windows.Forms.Padding(4)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture3.Size = New System.Drawing.Size(348, 224)
        Me.Picture3.TabIndex = 1
        Me.lblPlanDBi7.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanDBi7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlanDBi7.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPlanDBi7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanDBi7.Location = New System.Drawing.Point(199, 192)
        Me.lblPlanDBi7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlanDBi7.Name = "lblPlanDBi7"
        Me.lblPlanDBi7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlanDBi7.Size = New System.Drawing.Size(69, 21)
        Me.lblPlanDBi7.TabIndex = 221
        Me.lblPlanDBi7.Text = "...."
        Me.lblPlanDBi7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblPlanWBi7.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanWBi7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlanWBi7.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPlanWBi7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanWBi7.Location = New System.Drawing.Point(265, 192)
        Me.lblPlanWBi7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlanWBi7.Name = "lblPlanWBi7"
        Me.lblPlanWBi7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlanWBi7.Size = New System.Drawing.Size(69, 21)
        Me.lblPlanWBi7.TabIndex = 220
        Me.lblPlanWBi7.Text = "...."
        Me.lblPlanWBi7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblPlanDBi6.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanDBi6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlanDBi6.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPlanDBi6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanDBi6.Location = New System.Drawing.Point(55, 192)
        Me.lblPlanDBi6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlanDBi6.Name = "lblPlanDBi6"
        Me.lblPlanDBi6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlanDBi6.Size = New System.Drawing.Size(69, 21)
        Me.lblPlanDBi6.TabIndex = 219
        Me.lblPlanDBi6.Text = "...."
        Me.lblPlanDBi6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblPlanWBi6.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanWBi6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlanWBi6.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPlanWBi6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanWBi6.Location = New System.Drawing.Point(125, 192)
        Me.lblPlanWBi6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlanWBi6.Name = "lblPlanWBi6"
        Me.lblPlanWBi6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlanWBi6.Size = New System.Drawing.Size(69, 21)
        Me.lblPlanWBi6.TabIndex = 218
        Me.lblPlanWBi6.Text = "...."
        Me.lblPlanWBi6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(56, 164)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(286, 4)
        Me.Label1.TabIndex = 217
        Me._Line1_17.BackColor = System.Drawing.Color.White
        Me._Line1_17.Location = New System.Drawing.Point(11, 212)
        Me._Line1_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Line1_17.Name = "_Line1_17"
        Me._Line1_17.Size = New System.Drawing.Size(286, 4)
        Me._Line1_17.TabIndex = 205
        Me._Line1_17.Visible = False
        Me.Label64.BackColor = System.Drawing.SystemColors.Control
        Me.Label64.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label64.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(92, 96)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label64.Size = New System.Drawing.Size(176, 21)
        Me.Label64.TabIndex = 216
        Me.Label64.Text = "空気状態　[℃]"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(2, 194)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(50, 26)
        Me.Label62.TabIndex = 215
        Me.Label62.Text = "出口"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(2, 170)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(50, 26)
        Me.Label61.TabIndex = 214
        Me.Label61.Text = "入口"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._txtPlanK4_1.AcceptsReturn = True
        Me._txtPlanK4_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtPlanK4_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPlanK4_1.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtPlanK4_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPlanK4_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtPlanK4_1.Location = New System.Drawing.Point(205, 61)
        Me._txtPlanK4_1.Margin = New System.Windows.Forms.Padding(4)
        Me._txtPlanK4_1.MaxLength = 4
        Me._txtPlanK4_1.Name = "_txtPlanK4_1"
        Me._txtPlanK4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPlanK4_1.Size = New System.Drawing.Size(50, 26)
        Me._txtPlanK4_1.TabIndex = 22
        Me._txtPlanK4_1.Tag = "4,2,1,1.2"
        Me._txtPlanK4_1.Text = "1.00"
        Me._Line1_15.BackColor = System.Drawing.Color.White
        Me._Line1_15.Location = New System.Drawing.Point(1, 92)
        Me._Line1_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Line1_15.Name = "_Line1_15"
        Me._Line1_15.Size = New System.Drawing.Size(311, 1)
        Me._Line1_15.TabIndex = 203
        Me._Line1_16.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_16.Location = New System.Drawing.Point(29, 222)
        Me._Line1_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Line1_16.Name = "_Line1_16"
        Me._Line1_16.Size = New System.Drawing.Size(311, 1)
        Me._Line1_16.TabIndex = 206
        Me._Line1_13.BackColor = System.Drawing.Color.White
        Me._Line1_13.Location = New System.Drawing.Point(0, 89)
        Me._Line1_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Line1_13.Name = "_Line1_13"
        Me._Line1_13.Size = New System.Drawing.Size(322, 1)
        Me._Line1_13.TabIndex = 207
        Me._Line1_12.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_12.Location = New System.Drawing.Point(0, 91)
        Me._Line1_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Line1_12.Name = "_Line1_12"
        Me._Line1_12.Size = New System.Drawing.Size(351, 1)
        Me._Line1_12.TabIndex = 208
        Me._lblKeisan_14.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_14.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_14.Location = New System.Drawing.Point(255, 124)
        Me._lblKeisan_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_14.Name = "_lblKeisan_14"
        Me._lblKeisan_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_14.Size = New System.Drawing.Size(51, 21)
        Me._lblKeisan_14.TabIndex = 197
        Me._lblKeisan_14.Text = "暖房"
        Me._lblKeisan_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Line1_14.BackColor = System.Drawing.SystemColors.WindowText
        Me._Line1_14.Location = New System.Drawing.Point(1, 121)
        Me._Line1_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Line1_14.Name = "_Line1_14"
        Me._Line1_14.Size = New System.Drawing.Size(348, 1)
        Me._Line1_14.TabIndex = 204
        Me._lblPlanDBi_1.BackColor = System.Drawing.Color.Transparent
        Me._lblPlanDBi_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlanDBi_1.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlanDBi_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlanDBi_1.Location = New System.Drawing.Point(199, 168)
        Me._lblPlanDBi_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblPlanDBi_1.Name = "_lblPlanDBi_1"
        Me._lblPlanDBi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlanDBi_1.Size = New System.Drawing.Size(69, 21)
        Me._lblPlanDBi_1.TabIndex = 195
        Me._lblPlanDBi_1.Text = "...."
        Me._lblPlanDBi_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._lblPlanWBi_1.BackColor = System.Drawing.Color.Transparent
        Me._lblPlanWBi_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlanWBi_1.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlanWBi_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlanWBi_1.Location = New System.Drawing.Point(265, 168)
        Me._lblPlanWBi_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblPlanWBi_1.Name = "_lblPlanWBi_1"
        Me._lblPlanWBi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlanWBi_1.Size = New System.Drawing.Size(69, 21)
        Me._lblPlanWBi_1.TabIndex = 194
        Me._lblPlanWBi_1.Text = "...."
        Me._lblPlanWBi_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._lblKeisan_23.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_23.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_23.Location = New System.Drawing.Point(286, 142)
        Me._lblKeisan_23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_23.Name = "_lblKeisan_23"
        Me._lblKeisan_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_23.Size = New System.Drawing.Size(49, 21)
        Me._lblKeisan_23.TabIndex = 193
        Me._lblKeisan_23.Text = "ＷＢ"
        Me._lblPlanDBi_0.BackColor = System.Drawing.Color.Transparent
        Me._lblPlanDBi_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlanDBi_0.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlanDBi_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlanDBi_0.Location = New System.Drawing.Point(55, 168)
        Me._lblPlanDBi_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblPlanDBi_0.Name = "_lblPlanDBi_0"
        Me._lblPlanDBi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlanDBi_0.Size = New System.Drawing.Size(69, 21)
        Me._lblPlanDBi_0.TabIndex = 192
        Me._lblPlanDBi_0.Text = "...."
        Me._lblPlanDBi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._lblKeisan_20.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_20.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_20.Location = New System.Drawing.Point(72, 142)
        Me._lblKeisan_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_20.Name = "_lblKeisan_20"
        Me._lblKeisan_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_20.Size = New System.Drawing.Size(49, 21)
        Me._lblKeisan_20.TabIndex = 191
        Me._lblKeisan_20.Text = "ＤＢ"
        Me._lblPlanWBi_0.BackColor = System.Drawing.Color.Transparent
        Me._lblPlanWBi_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlanWBi_0.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlanWBi_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlanWBi_0.Location = New System.Drawing.Point(125, 168)
        Me._lblPlanWBi_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblPlanWBi_0.Name = "_lblPlanWBi_0"
        Me._lblPlanWBi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlanWBi_0.Size = New System.Drawing.Size(69, 21)
        Me._lblPlanWBi_0.TabIndex = 190
        Me._lblPlanWBi_0.Text = "...."
        Me._lblPlanWBi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._lblKeisan_22.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_22.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_22.Location = New System.Drawing.Point(145, 142)
        Me._lblKeisan_22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_22.Name = "_lblKeisan_22"
        Me._lblKeisan_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_22.Size = New System.Drawing.Size(49, 21)
        Me._lblKeisan_22.TabIndex = 189
        Me._lblKeisan_22.Text = "ＷＢ"
        Me._lblKeisan_13.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_13.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_13.Location = New System.Drawing.Point(105, 124)
        Me._lblKeisan_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_13.Name = "_lblKeisan_13"
        Me._lblKeisan_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_13.Size = New System.Drawing.Size(51, 21)
        Me._lblKeisan_13.TabIndex = 188
        Me._lblKeisan_13.Text = "冷房"
        Me._lblKeisan_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblKeisan_6.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_6.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_6.Location = New System.Drawing.Point(50, 65)
        Me._lblKeisan_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_6.Name = "_lblKeisan_6"
        Me._lblKeisan_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_6.Size = New System.Drawing.Size(166, 21)
        Me._lblKeisan_6.TabIndex = 182
        Me._lblKeisan_6.Text = "　Ｋ4：経年係数"
        Me.lblPlanHh.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanHh.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlanHh.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPlanHh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanHh.Location = New System.Drawing.Point(10, 40)
        Me.lblPlanHh.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlanHh.Name = "lblPlanHh"
        Me.lblPlanHh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlanHh.Size = New System.Drawing.Size(284, 21)
        Me.lblPlanHh.TabIndex = 181
        Me.lblPlanHh.Text = "　   ＝....× .....≒ ....."
        Me._lblKeisan_5.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_5.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_5.Location = New System.Drawing.Point(10, 20)
        Me._lblKeisan_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_5.Name = "_lblKeisan_5"
        Me._lblKeisan_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_5.Size = New System.Drawing.Size(190, 21)
        Me._lblKeisan_5.TabIndex = 180
        Me._lblKeisan_5.Text = "　Ｈh＝Ｋ4×加熱量"
        Me._lblKeisan_4.BackColor = System.Drawing.Color.Transparent
        Me._lblKeisan_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeisan_4.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeisan_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKeisan_4.Location = New System.Drawing.Point(5, 0)
        Me._lblKeisan_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblKeisan_4.Name = "_lblKeisan_4"
        Me._lblKeisan_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeisan_4.Size = New System.Drawing.Size(181, 21)
        Me._lblKeisan_4.TabIndex = 179
        Me._lblKeisan_4.Text = "加熱能力 Ｈh  [kＷ]"
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(52, 125)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(4, 91)
        Me.Label8.TabIndex = 178
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(1, 121)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    End Sub
End Class
