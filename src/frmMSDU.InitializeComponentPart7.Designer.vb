Partial Class frmMSDU
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
		Me.PictureBox1.TabIndex = 223
		Me.PictureBox1.TabStop = False
		Me.txtPlanReisuidtr.AcceptsReturn = True
		Me.txtPlanReisuidtr.BackColor = System.Drawing.SystemColors.Window
		Me.txtPlanReisuidtr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPlanReisuidtr.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPlanReisuidtr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPlanReisuidtr.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtPlanReisuidtr.Location = New System.Drawing.Point(222, 165)
		Me.txtPlanReisuidtr.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.txtPlanReisuidtr.MaxLength = 1
		Me.txtPlanReisuidtr.Name = "txtPlanReisuidtr"
		Me.txtPlanReisuidtr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPlanReisuidtr.Size = New System.Drawing.Size(50, 26)
		Me.txtPlanReisuidtr.TabIndex = 21
		Me.txtPlanReisuidtr.Tag = "1,0,1,9"
		Me.txtPlanReisuidtr.Text = "1"
		Me.Label19.BackColor = System.Drawing.Color.Transparent
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(10, 141)
		Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(92, 21)
		Me.Label19.TabIndex = 226
		Me.Label19.Text = "温水量"
		Me.Label63.BackColor = System.Drawing.Color.Transparent
		Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label63.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label63.Location = New System.Drawing.Point(190, 280)
		Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label63.Name = "Label63"
		Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label63.Size = New System.Drawing.Size(49, 21)
		Me.Label63.TabIndex = 216
		Me.Label63.Text = "ＷＢ"
		Me.Label63.Visible = False
		Me.lblPlanWaterr.BackColor = System.Drawing.Color.Transparent
		Me.lblPlanWaterr.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPlanWaterr.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblPlanWaterr.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPlanWaterr.Location = New System.Drawing.Point(210, 141)
		Me.lblPlanWaterr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblPlanWaterr.Name = "lblPlanWaterr"
		Me.lblPlanWaterr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPlanWaterr.Size = New System.Drawing.Size(69, 21)
		Me.lblPlanWaterr.TabIndex = 224
		Me.lblPlanWaterr.Text = "...."
		Me.lblPlanWaterr.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label16.BackColor = System.Drawing.Color.Transparent
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(10, 169)
		Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(210, 21)
		Me.Label16.TabIndex = 171
		Me.Label16.Text = "温水出入口温度差  [℃]"
		Me.Label65.BackColor = System.Drawing.Color.Transparent
		Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label65.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label65.Location = New System.Drawing.Point(190, 212)
		Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label65.Name = "Label65"
		Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label65.Size = New System.Drawing.Size(49, 21)
		Me.Label65.TabIndex = 214
		Me.Label65.Text = "ＤＢ"
		Me.Label65.Visible = False
		Me.Label29.BackColor = System.Drawing.Color.Transparent
		Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label29.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label29.Location = New System.Drawing.Point(100, 141)
		Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label29.Name = "Label29"
		Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label29.Size = New System.Drawing.Size(88, 21)
		Me.Label29.TabIndex = 225
		Me.Label29.Text = "[   /min]"
		Me.Label67.BackColor = System.Drawing.Color.Transparent
		Me.Label67.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label67.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label67.Location = New System.Drawing.Point(190, 234)
		Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label67.Name = "Label67"
		Me.Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label67.Size = New System.Drawing.Size(49, 21)
		Me.Label67.TabIndex = 212
		Me.Label67.Text = "ＷＢ"
		Me.Label67.Visible = False
		Me.Label17.BackColor = System.Drawing.Color.Transparent
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(10, 222)
		Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(210, 21)
		Me.Label17.TabIndex = 170
		Me.Label17.Text = "冷水出入口温度差  [℃]"
		Me.Label17.Visible = False
		Me.txtPlanhK4r.AcceptsReturn = True
		Me.txtPlanhK4r.BackColor = System.Drawing.SystemColors.Window
		Me.txtPlanhK4r.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPlanhK4r.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPlanhK4r.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPlanhK4r.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtPlanhK4r.Location = New System.Drawing.Point(205, 59)
		Me.txtPlanhK4r.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.txtPlanhK4r.MaxLength = 4
		Me.txtPlanhK4r.Name = "txtPlanhK4r"
		Me.txtPlanhK4r.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPlanhK4r.Size = New System.Drawing.Size(50, 26)
		Me.txtPlanhK4r.TabIndex = 20
		Me.txtPlanhK4r.Tag = "4,2,1,1.2"
		Me.txtPlanhK4r.Text = "1.00"
		Me.Label21.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label21.Location = New System.Drawing.Point(0, 88)
		Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(311, 1)
		Me.Label21.TabIndex = 176
		Me.Label22.BackColor = System.Drawing.Color.White
		Me.Label22.Location = New System.Drawing.Point(0, 86)
		Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(311, 1)
		Me.Label22.TabIndex = 177
		Me.Label25.BackColor = System.Drawing.Color.Transparent
		Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label25.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Location = New System.Drawing.Point(20, 91)
		Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label25.Name = "Label25"
		Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label25.Size = New System.Drawing.Size(61, 21)
		Me.Label25.TabIndex = 164
		Me.Label25.Text = "風 量"
		Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label26.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label26.Location = New System.Drawing.Point(0, 138)
		Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(311, 1)
		Me.Label26.TabIndex = 178
		Me.Label27.BackColor = System.Drawing.Color.White
		Me.Label27.Location = New System.Drawing.Point(0, 136)
		Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(311, 1)
		Me.Label27.TabIndex = 179
		Me.lblPlanOAr.BackColor = System.Drawing.Color.Transparent
		Me.lblPlanOAr.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPlanOAr.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblPlanOAr.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPlanOAr.Location = New System.Drawing.Point(205, 112)
		Me.lblPlanOAr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblPlanOAr.Name = "lblPlanOAr"
		Me.lblPlanOAr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPlanOAr.Size = New System.Drawing.Size(74, 21)
		Me.lblPlanOAr.TabIndex = 163
		Me.lblPlanOAr.Text = "...."
		Me.lblPlanOAr.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblPlanSA.BackColor = System.Drawing.Color.Transparent
		Me.lblPlanSA.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPlanSA.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblPlanSA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPlanSA.Location = New System.Drawing.Point(205, 90)
		Me.lblPlanSA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblPlanSA.Name = "lblPlanSA"
		Me.lblPlanSA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPlanSA.Size = New System.Drawing.Size(74, 21)
		Me.lblPlanSA.TabIndex = 162
		Me.lblPlanSA.Text = "...."
		Me.lblPlanSA.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblPlanSA.Visible = False
		Me.Label31.BackColor = System.Drawing.Color.Transparent
		Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label31.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label31.Location = New System.Drawing.Point(110, 112)
		Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label31.Name = "Label31"
		Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label31.Size = New System.Drawing.Size(81, 21)
		Me.Label31.TabIndex = 160
		Me.Label31.Text = "外気量"
		Me.Label32.BackColor = System.Drawing.SystemColors.Control
		Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label32.Location = New System.Drawing.Point(100, 86)
		Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label32.Name = "Label32"
		Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label32.Size = New System.Drawing.Size(4, 50)
		Me.Label32.TabIndex = 159
		Me._lblKeisan_25.BackColor = System.Drawing.Color.Transparent
		Me._lblKeisan_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeisan_25.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeisan_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeisan_25.Location = New System.Drawing.Point(110, 90)
		Me._lblKeisan_25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me._lblKeisan_25.Name = "_lblKeisan_25"
		Me._lblKeisan_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKeisan_25.Size = New System.Drawing.Size(86, 21)
		Me._lblKeisan_25.TabIndex = 161
		Me._lblKeisan_25.Text = "送風量"
		Me._lblKeisan_25.Visible = False
		Me.lblPlanOnsuidtr.BackColor = System.Drawing.Color.Transparent
		Me.lblPlanOnsuidtr.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPlanOnsuidtr.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblPlanOnsuidtr.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPlanOnsuidtr.Location = New System.Drawing.Point(219, 221)
		Me.lblPlanOnsuidtr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblPlanOnsuidtr.Name = "lblPlanOnsuidtr"
		Me.lblPlanOnsuidtr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPlanOnsuidtr.Size = New System.Drawing.Size(51, 25)
		Me.lblPlanOnsuidtr.TabIndex = 158
		Me.lblPlanOnsuidtr.Text = "0"
		Me.lblPlanOnsuidtr.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblPlanOnsuidtr.Visible = False
		Me.Label54.BackColor = System.Drawing.Color.Transparent
		Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label54.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label54.Location = New System.Drawing.Point(5, 0)
		Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label54.Name = "Label54"
		Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label54.Size = New System.Drawing.Size(209, 21)
		Me.Label54.TabIndex = 179
		Me.Label54.Text = "加熱能力 Ｈcr  [kＷ]"
		Me.Label53.BackColor = System.Drawing.Color.Transparent
		Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label53.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label53.Location = New System.Drawing.Point(0, 20)
		Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label53.Name = "Label53"
		Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label53.Size = New System.Drawing.Size(226, 21)
		Me.Label53.TabIndex = 180
		Me.Label53.Text = "　Ｈcr＝Ｋ4×加熱量"
		Me.Label51.BackColor = System.Drawing.Color.Transparent
		Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label51.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label51.Location = New System.Drawing.Point(50, 61)
		Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label51.Name = "Label51"
		Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label51.Size = New System.Drawing.Size(166, 21)
		Me.Label51.TabIndex = 182
		Me.Label51.Text = "　Ｋ4：経年係数"
		Me.lblPlanHhr.BackColor = System.Drawing.Color.Transparent
		Me.lblPlanHhr.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPlanHhr.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblPlanHhr.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPlanHhr.Location = New System.Drawing.Point(10, 39)
		Me.lblPlanHhr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblPlanHhr.Name = "lblPlanHhr"
		Me.lblPlanHhr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPlanHhr.Size = New System.Drawing.Size(279, 21)
		Me.lblPlanHhr.TabIndex = 181
		Me.lblPlanHhr.Text = "　   ＝....× .....≒ ....."
		Me.txtPlancK4r.AcceptsReturn = True
		Me.txtPlancK4r.BackColor = System.Drawing.SystemColors.Window
		Me.txtPlancK4r.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPlancK4r.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPlancK4r.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPlancK4r.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtPlancK4r.Location = New System.Drawing.Point(821, 69)
		Me.txtPlancK4r.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.txtPlancK4r.MaxLength = 4
		Me.txtPlancK4r.Name = "txtPlancK4r"
		Me.txtPlancK4r.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPlancK4r.Size = New System.Drawing.Size(50, 26)
		Me.txtPlancK4r.TabIndex = 17
		Me.txtPlancK4r.Tag = "4,2,1,1.2"
		Me.txtPlancK4r.Text = "1.00"
		Me.txtPlancK4r.Visible = False
		Me.Label40.BackColor = System.Drawing.Color.Transparent
		Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label40.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label40.Location = New System.Drawing.Point(649, 96)
		Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label40.Name = "Label40"
		Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label40.Size = New System.Drawing.Size(91, 41)
		Me.Label40.TabIndex = 198
		Me.Label40.Text = "入口空気 温度"
		Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label40.Visible = False
		Me.Label59.BackColor = System.Drawing.Color.Transparent
		Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label59.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label59.Location = New System.Drawing.Point(649, 284)
		Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label59.Name = "Label59"
		Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label59.Size = New System.Drawing.Size(51, 21)
		Me.Label59.TabIndex = 220
		Me.Label59.Text = "暖房"
		Me.Label59.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label59.Visible = False
		Me.Label57.BackColor = System.Drawing.SystemColors.Control
		Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label57.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label57.Location = New System.Drawing.Point(679, 232)
		Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label57.Name = "Label57"
		Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label57.Size = New System.Drawing.Size(40, 21)
		Me.Label57.TabIndex = 222
		Me.Label57.Text = "[℃]"
		Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label57.Visible = False
		Me.Label34.BackColor = System.Drawing.SystemColors.Control
		Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label34.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label34.Location = New System.Drawing.Point(679, 141)
		Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label34.Name = "Label34"
		Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label34.Size = New System.Drawing.Size(40, 21)
		Me.Label34.TabIndex = 202
		Me.Label34.Text = "[℃]"
		Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label34.Visible = False
		Me.Label58.BackColor = System.Drawing.Color.Transparent
		Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label58.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label58.Location = New System.Drawing.Point(649, 188)
		Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label58.Name = "Label58"
		Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label58.Size = New System.Drawing.Size(91, 41)
		Me.Label58.TabIndex = 221
		Me.Label58.Text = "出口空気 温度"
		Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label58.Visible = False
		Me.Label68.BackColor = System.Drawing.Color.Transparent
		Me.Label68.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label68.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label68.Location = New System.Drawing.Point(649, 236)
		Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label68.Name = "Label68"
		Me.Label68.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label68.Size = New System.Drawing.Size(51, 21)
		Me.Label68.TabIndex = 211
		Me.Label68.Text = "冷房"
		Me.Label68.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label68.Visible = False
		Me.Label24.BackColor = System.Drawing.Color.Transparent
		Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(621, 8)
		Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label24.Name = "Label24"
		Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24.Size = New System.Drawing.Size(181, 21)
		Me.Label24.TabIndex = 165
		Me.Label24.Text = "冷却能力 Ｈc  [kＷ]"
		Me.Label24.Visible = False
		Me.Label20.BackColor = System.Drawing.Color.Transparent
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(666, 72)
		Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label20.Size = New System.Drawing.Size(161, 21)
		Me.Label20.TabIndex = 166
		Me.Label20.Text = "　Ｋ4：経年係数"
		Me.Label20.Visible = False
		Me.lblPlanHcr.BackColor = System.Drawing.Color.Transparent
		Me.lblPlanHcr.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPlanHcr.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblPlanHcr.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPlanHcr.Location = New System.Drawing.Point(626, 48)
		Me.lblPlanHcr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblPlanHcr.Name = "lblPlanHcr"
		Me.lblPlanHcr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPlanHcr.Size = New System.Drawing.Size(280, 21)
		Me.lblPlanHcr.TabIndex = 167
		Me.lblPlanHcr.Text = "　   ＝....× .....≒ ....."
		Me.lblPlanHcr.Visible = False
		Me.Label18.BackColor = System.Drawing.Color.Transparent
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(626, 28)
		Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(190, 21)
		Me.Label18.TabIndex = 168
		Me.Label18.Text = "　Ｈc＝Ｋ4×冷却量"
		Me.Label18.Visible = False
		Me._tabMACU_TabPage6.BackColor = System.Drawing.SystemColors.Control
		Me._tabMACU_TabPage6.Controls.Add(Me._pnlMACU_7)
		Me._tabMACU_TabPage6.Font = New System.Drawing.Font("MS PGothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._tabMACU_TabPage6.Location = New System.Drawing.Point(4, 29)
		Me._tabMACU_TabPage6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me._tabMACU_TabPage6.Name = "_tabMACU_TabPage6"
		Me._tabMACU_TabPage6.Size = New System.Drawing.Size(747, 351)
		Me._tabMACU_TabPage6.TabIndex = 6
		Me._tabMACU_TabPage6.Text = "空気線図"
		Me._pnlMACU_7.BackColor = System.Drawing.SystemColors.Control
		Me._pnlMACU_7.Controls.Add(Me.lblWaitMessage)
		Me._pnlMACU_7.Controls.Add(Me.Panel1)
		Me._pnlMACU_7.Controls.Add(Me.cmdExtend)
		Me._pnlMACU_7.Controls.Add(Me.stbAirCond)
		Me._pnlMACU_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._pnlMACU_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._pnlMACU_7.Location = New System.Drawing.Point(5, 5)
		Me._pnlMACU_7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me._pnlMACU_7.Name = "_pnlMACU_7"
		Me._pnlMACU_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._pnlMACU_7.Size = New System.Drawing.Size(718, 338)
		Me._pnlMACU_7.TabIndex = 35
		Me.lblWaitMessage.BackColor = System.Drawing.SystemColors.Control
		Me.lblWaitMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblWaitMessage.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblWaitMessage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblWaitMessage.Location = New System.Drawing.Point(235, 39)
		Me.lblWaitMessage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblWaitMessage.Name = "lblWaitMessage"
		Me.lblWaitMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblWaitMessage.Size = New System.Drawing.Size(216, 26)
		Me.lblWaitMessage.TabIndex = 123
		Me.lblWaitMessage.Text = "ただいま、描画中です。"
		Me.lblWaitMessage.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblWaitMessage.Visible = False
		Me.Panel1.AutoScroll = True
		Me.Panel1.Controls.Add(Me.Picture1)
		Me.Panel1.Location = New System.Drawing.Point(0, 30)
		Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(712, 300)
		Me.Panel1.TabIndex = 208
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = New System.Drawing.Font("MS Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(711, 374)
		Me.Picture1.TabIndex = 209
		Me.Picture1.TabStop = False
		Me.Picture1.Visible = False
		Me.cmdExtend.BackColor = System.Drawing.SystemColors.Control
		Me.cmdExtend.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdExtend.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdExtend.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdExtend.Location = New System.Drawing.Point(625, 0)
		Me.cmdExtend.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.cmdExtend.Name = "cmdExtend"
		Me.cmdExtend.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdExtend.Size = New System.Drawing.Size(86, 26)
		Me.cmdExtend.TabIndex = 30
		Me.cmdExtend.Text = "拡大描画"
		Me.cmdExtend.UseVisualStyleBackColor = False
		Me.stbAirCond.BackColor = System.Drawing.SystemColors.Control
		Me.stbAirCond.Dock = System.Windows.Forms.DockStyle.None
		Me.stbAirCond.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.stbAirCond.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.stbAirCond.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbAirCond_Panel1, Me._stbAirCond_Panel2, Me._stbAirCond_Panel3, Me._stbAirCond_Panel4, Me._stbAirCond_Panel5, Me._stbAirCond_Panel6})
		Me.stbAirCond.Location = New System.Drawing.Point(0, 0)
		Me.stbAirCond.Name = "stbAirCond"
		Me.stbAirCond.Padding = New System.Windows.Forms.Padding(1, 0, 18, 0)
		Me.stbAirCond.Size = New System.Drawing.Size(445, 22)
		Me.stbAirCond.SizingGrip = False
		Me.stbAirCond.TabIndex = 124
		Me.stbAirCond.Visible = False
		Me._stbAirCond_Panel1.AutoSize = False
		Me._stbAirCond_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._stbAirCond_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me._stbAirCond_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me._stbAirCond_Panel1.Name = "_stbAirCond_Panel1"
		Me._stbAirCond_Panel1.Size = New System.Drawing.Size(114, 22)
		Me._stbAirCond_Panel1.Text = "冷房吹出温度差"
		Me._stbAirCond_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._stbAirCond_Panel1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me._stbAirCond_Panel2.AutoSize = False
		Me._stbAirCond_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._stbAirCond_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._stbAirCond_Panel2.Margin = New System.Windows.Forms.Padding(0)
		Me._stbAirCond_Panel2.Name = "_stbAirCond_Panel2"
		Me._stbAirCond_Panel2.Size = New System.Drawing.Size(61, 22)
		Me._stbAirCond_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._stbAirCond_Panel2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me._stbAirCond_Panel2.Visible = False
		Me._stbAirCond_Panel3.AutoSize = False
		Me._stbAirCond_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._stbAirCond_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me._stbAirCond_Panel3.Margin = New System.Windows.Forms.Padding(0)
		Me._stbAirCond_Panel3.Name = "_stbAirCond_Panel3"
		Me._stbAirCond_Panel3.Size = New System.Drawing.Size(114, 22)
		Me._stbAirCond_Panel3.Text = "暖房吹出温度差"
		Me._stbAirCond_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._stbAirCond_Panel3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me._stbAirCond_Panel3.Visible = False
		Me._stbAirCond_Panel4.AutoSize = False
		Me._stbAirCond_Panel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._stbAirCond_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._stbAirCond_Panel4.Margin = New System.Windows.Forms.Padding(0)
		Me._stbAirCond_Panel4.Name = "_stbAirCond_Panel4"
		Me._stbAirCond_Panel4.Size = New System.Drawing.Size(61, 22)
		Me._stbAirCond_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._stbAirCond_Panel4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me._stbAirCond_Panel4.Visible = False
		Me._stbAirCond_Panel5.AutoSize = False
		Me._stbAirCond_Panel5.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._stbAirCond_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me._stbAirCond_Panel5.Margin = New System.Windows.Forms.Padding(0)
		Me._stbAirCond_Panel5.Name = "_stbAirCond_Panel5"
		Me._stbAirCond_Panel5.Size = New System.Drawing.Size(20, 22)
		Me._stbAirCond_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me._stbAirCond_Panel6.AutoSize = False
		Me._stbAirCond_Panel6.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._stbAirCond_Panel6.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._stbAirCond_Panel6.Margin = New System.Windows.Forms.Padding(0)
		Me._stbAirCond_Panel6.Name = "_stbAirCond_Panel6"
		Me._stbAirCond_Panel6.Size = New System.Drawing.Size(54, 22)
		Me._stbAirCond_Panel6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._stbAirCond_Panel6.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
		Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
		Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
		Me.stbHeading.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.stbHeading.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4})
		Me.stbHeading.Location = New System.Drawing.Point(0, 0)
		Me.stbHeading.Name = "stbHeading"
		Me.stbHeading.Padding = New System.Windows.Forms.Padding(1, 0, 18, 0)
		Me.stbHeading.Size = New System.Drawing.Size(780, 24)
		Me.stbHeading.SizingGrip = False
		Me.stbHeading.TabIndex = 34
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
		Me._stbHeading_Panel2.AutoSize = False
		Me._stbHeading_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._stbHeading_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._stbHeading_Panel2.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
		Me._stbHeading_Panel2.Name = "_stbHeading_Panel2"
		Me._stbHeading_Panel2.Size = New System.Drawing.Size(86, 21)
		Me._stbHeading_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
		Me._stbHeading_Panel4.AutoSize = False
		Me._stbHeading_Panel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
			Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._stbHeading_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._stbHeading_Panel4.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
		Me._stbHeading_Panel4.Name = "_stbHeading_Panel4"
		Me._stbHeading_Panel4.Size = New System.Drawing.Size(174, 21)
		Me._stbHeading_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblErrMessage.BackColor = System.Drawing.SystemColors.Control
		Me.lblErrMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblErrMessage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblErrMessage.Location = New System.Drawing.Point(5, 422)
		Me.lblErrMessage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblErrMessage.Name = "lblErrMessage"
		Me.lblErrMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblErrMessage.Size = New System.Drawing.Size(531, 29)
		Me.lblErrMessage.TabIndex = 33
		Me.LblNetsuryo2.BackColor = System.Drawing.Color.Transparent
		Me.LblNetsuryo2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblNetsuryo2.Font = New System.Drawing.Font("MS Gothic", 11.25!)
		Me.LblNetsuryo2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblNetsuryo2.Location = New System.Drawing.Point(240, 270)
		Me.LblNetsuryo2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.LblNetsuryo2.Name = "LblNetsuryo2"
		Me.LblNetsuryo2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblNetsuryo2.Size = New System.Drawing.Size(64, 24)
		Me.LblNetsuryo2.TabIndex = 243
		Me.LblNetsuryo2.Text = "99999"
		Me.LblNetsuryo2.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(780, 458)
		Me.ControlBox = False
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Controls.Add(Me.tabMACU)
		Me.Controls.Add(Me.stbHeading)
		Me.Controls.Add(Me.lblErrMessage)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("MS PGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Location = New System.Drawing.Point(52, 103)
		Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = THIS_FORM_NAME
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowIcon = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "ユニット形空気調和機の算定"
		Me.tabMACU.ResumeLayout(False)
		Me._tabMACU_TabPage0.ResumeLayout(False)
		Me._pnlMACU_0.ResumeLayout(False)
		Me._pnlMACU_0.PerformLayout()
		Me.pnlSennetsuJoken.ResumeLayout(False)
		Me.pnlKihonReibo.ResumeLayout(False)
		Me.pnlKihonReibo.PerformLayout()
		CType(Me.picSDUKanki, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picSDUGaiki, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlKihonDanbo.ResumeLayout(False)
		Me.pnlKihonDanbo.PerformLayout()
		Me.pnlKashitsu.ResumeLayout(False)
		Me.pnlKashitsu.PerformLayout()
		CType(Me._picUNIT_6, System.ComponentModel.ISupportInitialize).EndInit()
		Me._tabMACU_TabPage7.ResumeLayout(False)
		Me._pnlMACU_1.ResumeLayout(False)
		Me.Panel7.ResumeLayout(False)
		Me.Panel7.PerformLayout()
		Me.Panel8.ResumeLayout(False)
		Me.Panel8.PerformLayout()
		Me._tabMACU_TabPage1.ResumeLayout(False)
		Me._pnlMACU_2.ResumeLayout(False)
		Me._pnlMACU_2.PerformLayout()
		CType(Me.spdAirCond_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdAirCond_0_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me._tabMACU_TabPage2.ResumeLayout(False)
		Me._pnlMACU_3.ResumeLayout(False)
		CType(Me.spdAirCond_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdAirCond_1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me._tabMACU_TabPage3.ResumeLayout(False)
		Me._pnlMACU_4.ResumeLayout(False)
		Me._pnlMACU_4.PerformLayout()
		CType(Me._picUNIT_7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_10, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdSoufuuKei, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdSoufuuKei_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdSoufuu, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdSoufuu_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdTitle, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdTitle_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me._fraOndosa_1.ResumeLayout(False)
		Me._fraOndosa_0.ResumeLayout(False)
		Me._tabMACU_TabPage4.ResumeLayout(False)
		Me._pnlMACU_5.ResumeLayout(False)
		Me.Panel3.ResumeLayout(False)
		Me._picSentei_20.ResumeLayout(False)
		Me.Picture2.ResumeLayout(False)
		Me.Picture2.PerformLayout()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture3.ResumeLayout(False)
		Me.Picture3.PerformLayout()
		Me._tabMACU_TabPage5.ResumeLayout(False)
		Me._pnlMACU_6.ResumeLayout(False)
		Me._pnlMACU_6.PerformLayout()
		Me.Panel2.ResumeLayout(False)
		Me.Panel2.PerformLayout()
		Me.Panel5.ResumeLayout(False)
		Me.Panel4.ResumeLayout(False)
		Me.Panel4.PerformLayout()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me._tabMACU_TabPage6.ResumeLayout(False)
		Me._pnlMACU_7.ResumeLayout(False)
		Me._pnlMACU_7.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.stbAirCond.ResumeLayout(False)
		Me.stbAirCond.PerformLayout()
		Me.stbHeading.ResumeLayout(False)
		Me.stbHeading.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
