Partial Class frmMSDU
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMSDU))
        _Line1_14.Size = New System.Drawing.Size(339, 1)
        _Line1_14.TabIndex = 204
        _lblPlanDBi_1.BackColor = System.Drawing.Color.Transparent
        _lblPlanDBi_1.Cursor = System.Windows.Forms.Cursors.Default
        _lblPlanDBi_1.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lblPlanDBi_1.ForeColor = System.Drawing.SystemColors.ControlText
        _lblPlanDBi_1.Location = New System.Drawing.Point(199, 168)
        _lblPlanDBi_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        _lblPlanDBi_1.Name = "_lblPlanDBi_1"
        _lblPlanDBi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lblPlanDBi_1.Size = New System.Drawing.Size(69, 21)
        _lblPlanDBi_1.TabIndex = 195
        _lblPlanDBi_1.Text = "...."
        _lblPlanDBi_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        _lblPlanWBi_1.BackColor = System.Drawing.Color.Transparent
        _lblPlanWBi_1.Cursor = System.Windows.Forms.Cursors.Default
        _lblPlanWBi_1.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lblPlanWBi_1.ForeColor = System.Drawing.SystemColors.ControlText
        _lblPlanWBi_1.Location = New System.Drawing.Point(265, 168)
        _lblPlanWBi_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        _lblPlanWBi_1.Name = "_lblPlanWBi_1"
        _lblPlanWBi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lblPlanWBi_1.Size = New System.Drawing.Size(69, 21)
        _lblPlanWBi_1.TabIndex = 194
        _lblPlanWBi_1.Text = "...."
        _lblPlanWBi_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        _lblPlanDBi_0.BackColor = System.Drawing.Color.Transparent
        _lblPlanDBi_0.Cursor = System.Windows.Forms.Cursors.Default
        _lblPlanDBi_0.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lblPlanDBi_0.ForeColor = System.Drawing.SystemColors.ControlText
        _lblPlanDBi_0.Location = New System.Drawing.Point(55, 168)
        _lblPlanDBi_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        _lblPlanDBi_0.Name = "_lblPlanDBi_0"
        _lblPlanDBi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lblPlanDBi_0.Size = New System.Drawing.Size(69, 21)
        _lblPlanDBi_0.TabIndex = 192
        _lblPlanDBi_0.Text = "...."
        _lblPlanDBi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        _lblKeisan_20.BackColor = System.Drawing.Color.Transparent
        _lblKeisan_20.Cursor = System.Windows.Forms.Cursors.Default
        _lblKeisan_20.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lblKeisan_20.ForeColor = System.Drawing.SystemColors.ControlText
        _lblKeisan_20.Location = New System.Drawing.Point(72, 142)
        _lblKeisan_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        _lblKeisan_20.Name = "_lblKeisan_20"
        _lblKeisan_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lblKeisan_20.Size = New System.Drawing.Size(49, 21)
        _lblKeisan_20.TabIndex = 191
        _lblKeisan_20.Text = "ＤＢ"
        _lblPlanWBi_0.BackColor = System.Drawing.Color.Transparent
        _lblPlanWBi_0.Cursor = System.Windows.Forms.Cursors.Default
        _lblPlanWBi_0.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lblPlanWBi_0.ForeColor = System.Drawing.SystemColors.ControlText
        _lblPlanWBi_0.Location = New System.Drawing.Point(125, 168)
        _lblPlanWBi_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        _lblPlanWBi_0.Name = "_lblPlanWBi_0"
        _lblPlanWBi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lblPlanWBi_0.Size = New System.Drawing.Size(69, 21)
        _lblPlanWBi_0.TabIndex = 190
        _lblPlanWBi_0.Text = "...."
        _lblPlanWBi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        _lblKeisan_22.BackColor = System.Drawing.Color.Transparent
        _lblKeisan_22.Cursor = System.Windows.Forms.Cursors.Default
        _lblKeisan_22.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lblKeisan_22.ForeColor = System.Drawing.SystemColors.ControlText
        _lblKeisan_22.Location = New System.Drawing.Point(145, 142)
        _lblKeisan_22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        _lblKeisan_22.Name = "_lblKeisan_22"
        _lblKeisan_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lblKeisan_22.Size = New System.Drawing.Size(49, 21)
        _lblKeisan_22.TabIndex = 189
        _lblKeisan_22.Text = "ＷＢ"
        _lblKeisan_13.BackColor = System.Drawing.Color.Transparent
        _lblKeisan_13.Cursor = System.Windows.Forms.Cursors.Default
        _lblKeisan_13.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lblKeisan_13.ForeColor = System.Drawing.SystemColors.ControlText
        _lblKeisan_13.Location = New System.Drawing.Point(105, 124)
        _lblKeisan_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        _lblKeisan_13.Name = "_lblKeisan_13"
        _lblKeisan_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lblKeisan_13.Size = New System.Drawing.Size(51, 21)
        _lblKeisan_13.TabIndex = 188
        _lblKeisan_13.Text = "冷房"
        _lblKeisan_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        _lblKeisan_6.BackColor = System.Drawing.Color.Transparent
        _lblKeisan_6.Cursor = System.Windows.Forms.Cursors.Default
        _lblKeisan_6.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lblKeisan_6.ForeColor = System.Drawing.SystemColors.ControlText
        _lblKeisan_6.Location = New System.Drawing.Point(50, 65)
        _lblKeisan_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        _lblKeisan_6.Name = "_lblKeisan_6"
        _lblKeisan_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lblKeisan_6.Size = New System.Drawing.Size(166, 21)
        _lblKeisan_6.TabIndex = 182
        _lblKeisan_6.Text = "　Ｋ4：経年係数"
        lblPlanHh.BackColor = System.Drawing.Color.Transparent
        lblPlanHh.Cursor = System.Windows.Forms.Cursors.Default
        lblPlanHh.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        lblPlanHh.ForeColor = System.Drawing.SystemColors.ControlText
        lblPlanHh.Location = New System.Drawing.Point(10, 40)
        lblPlanHh.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblPlanHh.Name = "lblPlanHh"
        lblPlanHh.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPlanHh.Size = New System.Drawing.Size(284, 21)
        lblPlanHh.TabIndex = 181
        lblPlanHh.Text = "　   ＝....× .....≒ ....."
        _lblKeisan_5.BackColor = System.Drawing.Color.Transparent
        _lblKeisan_5.Cursor = System.Windows.Forms.Cursors.Default
        _lblKeisan_5.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lblKeisan_5.ForeColor = System.Drawing.SystemColors.ControlText
        _lblKeisan_5.Location = New System.Drawing.Point(10, 20)
        _lblKeisan_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        _lblKeisan_5.Name = "_lblKeisan_5"
        _lblKeisan_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lblKeisan_5.Size = New System.Drawing.Size(190, 21)
        _lblKeisan_5.TabIndex = 180
        _lblKeisan_5.Text = "　Ｈh＝Ｋ4×加熱量"
        _lblKeisan_4.BackColor = System.Drawing.Color.Transparent
        _lblKeisan_4.Cursor = System.Windows.Forms.Cursors.Default
        _lblKeisan_4.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lblKeisan_4.ForeColor = System.Drawing.SystemColors.ControlText
        _lblKeisan_4.Location = New System.Drawing.Point(5, 0)
        _lblKeisan_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        _lblKeisan_4.Name = "_lblKeisan_4"
        _lblKeisan_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lblKeisan_4.Size = New System.Drawing.Size(181, 21)
        _lblKeisan_4.TabIndex = 179
        _lblKeisan_4.Text = "加熱能力 Ｈh  [kＷ]"
        Label23.BackColor = System.Drawing.SystemColors.Control
        Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label23.Cursor = System.Windows.Forms.Cursors.Default
        Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Label23.Location = New System.Drawing.Point(56, 164)
        Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label23.Name = "Label23"
        Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label23.Size = New System.Drawing.Size(286, 4)
        Label23.TabIndex = 177
        _lblKeisan_17.BackColor = System.Drawing.Color.Transparent
        _lblKeisan_17.Cursor = System.Windows.Forms.Cursors.Default
        _lblKeisan_17.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lblKeisan_17.ForeColor = System.Drawing.SystemColors.ControlText
        _lblKeisan_17.Location = New System.Drawing.Point(620, 236)
        _lblKeisan_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        _lblKeisan_17.Name = "_lblKeisan_17"
        _lblKeisan_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lblKeisan_17.Size = New System.Drawing.Size(91, 41)
        _lblKeisan_17.TabIndex = 198
        _lblKeisan_17.Text = "入口空気 温度"
        _lblKeisan_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        _lblKeisan_17.Visible = False
        _tabMACU_TabPage5.BackColor = System.Drawing.SystemColors.Control
        _tabMACU_TabPage5.Controls.Add(_pnlMACU_6)
        _tabMACU_TabPage5.Font = New System.Drawing.Font("MS PGothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _tabMACU_TabPage5.Location = New System.Drawing.Point(4, 29)
        _tabMACU_TabPage5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        _tabMACU_TabPage5.Name = "_tabMACU_TabPage5"
        _tabMACU_TabPage5.Size = New System.Drawing.Size(747, 351)
        _tabMACU_TabPage5.TabIndex = 5
        _tabMACU_TabPage5.Text = "再生コイル"
        _pnlMACU_6.BackColor = System.Drawing.SystemColors.Control
        _pnlMACU_6.Controls.Add(Panel2)
        _pnlMACU_6.Controls.Add(Panel5)
        _pnlMACU_6.Controls.Add(Panel4)
        _pnlMACU_6.Controls.Add(txtPlancK4r)
        _pnlMACU_6.Controls.Add(Label40)
        _pnlMACU_6.Controls.Add(Label59)
        _pnlMACU_6.Controls.Add(Label57)
        _pnlMACU_6.Controls.Add(Label34)
        _pnlMACU_6.Controls.Add(Label58)
        _pnlMACU_6.Controls.Add(Label68)
        _pnlMACU_6.Controls.Add(Label24)
        _pnlMACU_6.Controls.Add(Label20)
        _pnlMACU_6.Controls.Add(lblPlanHcr)
        _pnlMACU_6.Controls.Add(Label18)
        _pnlMACU_6.Cursor = System.Windows.Forms.Cursors.Default
        _pnlMACU_6.ForeColor = System.Drawing.SystemColors.ControlText
        _pnlMACU_6.Location = New System.Drawing.Point(5, 4)
        _pnlMACU_6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        _pnlMACU_6.Name = "_pnlMACU_6"
        _pnlMACU_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        _pnlMACU_6.Size = New System.Drawing.Size(721, 318)
        _pnlMACU_6.TabIndex = 36
        Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel2.Controls.Add(Label107)
        Panel2.Controls.Add(LblNetsuryo2)
        Panel2.Controls.Add(LblNetsuryo)
        Panel2.Controls.Add(Label111)
        Panel2.Controls.Add(Label105)
        Panel2.Controls.Add(Label102)
        Panel2.Controls.Add(Label101)
        Panel2.Controls.Add(Label99)
        Panel2.Controls.Add(CmbReNetsu)
        Panel2.Controls.Add(LblHcr)
        Panel2.Controls.Add(TxtNetsuryo)
        Panel2.Controls.Add(TxtJouki)
        Panel2.Controls.Add(TxtRyuryo)
        Panel2.Controls.Add(TxtOutOndo)
        Panel2.Controls.Add(TxtInOndo)
        Panel2.Controls.Add(Label97)
        Panel2.Controls.Add(Label95)
        Panel2.Controls.Add(Label93)
        Panel2.Controls.Add(Label81)
        Panel2.Controls.Add(Label39)
        Panel2.Controls.Add(Label38)
        Panel2.Controls.Add(Label37)
        Panel2.Controls.Add(Label35)
        Panel2.Controls.Add(LblInequality2)
        Panel2.Location = New System.Drawing.Point(306, 0)
        Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(413, 314)
        Panel2.TabIndex = 223
        Label107.BackColor = System.Drawing.Color.Transparent
        Label107.Cursor = System.Windows.Forms.Cursors.Default
        Label107.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label107.ForeColor = System.Drawing.SystemColors.ControlText
        Label107.Location = New System.Drawing.Point(299, 236)
        Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label107.Name = "Label107"
        Label107.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label107.Size = New System.Drawing.Size(35, 21)
        Label107.TabIndex = 240
        Label107.Text = "[W]"
        LblNetsuryo.BackColor = System.Drawing.Color.Transparent
        LblNetsuryo.Cursor = System.Windows.Forms.Cursors.Default
        LblNetsuryo.Font = New System.Drawing.Font("MS Gothic", 11.25!)
        LblNetsuryo.ForeColor = System.Drawing.SystemColors.ControlText
        LblNetsuryo.Location = New System.Drawing.Point(348, 236)
        LblNetsuryo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        LblNetsuryo.Name = "LblNetsuryo"
        LblNetsuryo.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblNetsuryo.Size = New System.Drawing.Size(64, 24)
        LblNetsuryo.TabIndex = 243
        LblNetsuryo.Text = "99999"
        LblNetsuryo.TextAlign = System.Drawing.ContentAlignment.TopRight
        Label111.BackColor = System.Drawing.Color.Transparent
        Label111.Cursor = System.Windows.Forms.Cursors.Default
        Label111.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label111.ForeColor = System.Drawing.SystemColors.ControlText
        Label111.Location = New System.Drawing.Point(299, 270)
        Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label111.Name = "Label111"
        Label111.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label111.Size = New System.Drawing.Size(44, 21)
        Label111.TabIndex = 241
        Label111.Text = "[W]"
        Label105.BackColor = System.Drawing.Color.Transparent
        Label105.Cursor = System.Windows.Forms.Cursors.Default
        Label105.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label105.ForeColor = System.Drawing.SystemColors.ControlText
        Label105.Location = New System.Drawing.Point(299, 198)
        Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label105.Name = "Label105"
        Label105.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label105.Size = New System.Drawing.Size(69, 21)
        Label105.TabIndex = 239
        Label105.Text = "[kg/h]"
        Label102.BackColor = System.Drawing.Color.Transparent
        Label102.Cursor = System.Windows.Forms.Cursors.Default
        Label102.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label102.ForeColor = System.Drawing.SystemColors.ControlText
        Label102.Location = New System.Drawing.Point(299, 156)
        Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label102.Name = "Label102"
        Label102.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label102.Size = New System.Drawing.Size(69, 21)
        Label102.TabIndex = 238
        Label102.Text = "[L/min]"
        Label101.BackColor = System.Drawing.Color.Transparent
        Label101.Cursor = System.Windows.Forms.Cursors.Default
        Label101.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Label101.Location = New System.Drawing.Point(299, 120)
        Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label101.Name = "Label101"
        Label101.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label101.Size = New System.Drawing.Size(44, 21)
        Label101.TabIndex = 237
        Label101.Text = "[℃]"
        Label99.BackColor = System.Drawing.Color.Transparent
        Label99.Cursor = System.Windows.Forms.Cursors.Default
        Label99.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Label99.Location = New System.Drawing.Point(299, 76)
        Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label99.Name = "Label99"
        Label99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label99.Size = New System.Drawing.Size(44, 21)
        Label99.TabIndex = 236
        Label99.Text = "[℃]"
        CmbReNetsu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CmbReNetsu.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CmbReNetsu.FormattingEnabled = True
        CmbReNetsu.Items.AddRange(New Object() {"温水", "蒸気"})
        CmbReNetsu.Location = New System.Drawing.Point(236, 21)
        CmbReNetsu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        CmbReNetsu.Name = "CmbReNetsu"
        CmbReNetsu.Size = New System.Drawing.Size(80, 27)
        CmbReNetsu.TabIndex = 200
        LblHcr.BackColor = System.Drawing.Color.Transparent
        LblHcr.Cursor = System.Windows.Forms.Cursors.Default
        LblHcr.Font = New System.Drawing.Font("MS Gothic", 11.25!)
        LblHcr.ForeColor = System.Drawing.SystemColors.ControlText
        LblHcr.Location = New System.Drawing.Point(225, 236)
        LblHcr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        LblHcr.Name = "LblHcr"
        LblHcr.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblHcr.Size = New System.Drawing.Size(79, 21)
        LblHcr.TabIndex = 224
        LblHcr.Text = "99999"
        LblHcr.TextAlign = System.Drawing.ContentAlignment.TopRight
        TxtNetsuryo.AcceptsReturn = True
        TxtNetsuryo.BackColor = System.Drawing.SystemColors.Window
        TxtNetsuryo.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtNetsuryo.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        TxtNetsuryo.ForeColor = System.Drawing.SystemColors.WindowText
        TxtNetsuryo.ImeMode = System.Windows.Forms.ImeMode.Off
        TxtNetsuryo.Location = New System.Drawing.Point(347, 284)
        TxtNetsuryo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        TxtNetsuryo.MaxLength = 5
        TxtNetsuryo.Name = "TxtNetsuryo"
        TxtNetsuryo.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtNetsuryo.Size = New System.Drawing.Size(62, 26)
        TxtNetsuryo.TabIndex = 205
        TxtNetsuryo.Tag = "5,0,0,99999"
        TxtNetsuryo.Text = "20"
        TxtNetsuryo.Visible = False
        TxtJouki.AcceptsReturn = True
        TxtJouki.BackColor = System.Drawing.SystemColors.Window
        TxtJouki.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtJouki.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        TxtJouki.ForeColor = System.Drawing.SystemColors.WindowText
        TxtJouki.ImeMode = System.Windows.Forms.ImeMode.Off
        TxtJouki.Location = New System.Drawing.Point(236, 194)
        TxtJouki.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        TxtJouki.MaxLength = 5
        TxtJouki.Name = "TxtJouki"
        TxtJouki.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtJouki.Size = New System.Drawing.Size(62, 26)
        TxtJouki.TabIndex = 204
        TxtJouki.Tag = "5,0,0,99999"
        TxtJouki.Text = "1"
        TxtRyuryo.AcceptsReturn = True
        TxtRyuryo.BackColor = System.Drawing.SystemColors.Window
        TxtRyuryo.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtRyuryo.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        TxtRyuryo.ForeColor = System.Drawing.SystemColors.WindowText
        TxtRyuryo.ImeMode = System.Windows.Forms.ImeMode.Off
        TxtRyuryo.Location = New System.Drawing.Point(236, 152)
        TxtRyuryo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        TxtRyuryo.MaxLength = 5
        TxtRyuryo.Name = "TxtRyuryo"
        TxtRyuryo.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtRyuryo.Size = New System.Drawing.Size(62, 26)
        TxtRyuryo.TabIndex = 203
        TxtRyuryo.Tag = "5,0,0,99999"
        TxtRyuryo.Text = "11"
        TxtOutOndo.AcceptsReturn = True
        TxtOutOndo.BackColor = System.Drawing.SystemColors.Window
        TxtOutOndo.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtOutOndo.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        TxtOutOndo.ForeColor = System.Drawing.SystemColors.WindowText
        TxtOutOndo.ImeMode = System.Windows.Forms.ImeMode.Off
        TxtOutOndo.Location = New System.Drawing.Point(236, 116)
        TxtOutOndo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        TxtOutOndo.MaxLength = 5
        TxtOutOndo.Name = "TxtOutOndo"
        TxtOutOndo.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtOutOndo.Size = New System.Drawing.Size(62, 26)
        TxtOutOndo.TabIndex = 202
        TxtOutOndo.Tag = "5,1,-99.9,99.9"
        TxtOutOndo.Text = "-66.6"
        TxtInOndo.AcceptsReturn = True
        TxtInOndo.BackColor = System.Drawing.SystemColors.Window
        TxtInOndo.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtInOndo.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        TxtInOndo.ForeColor = System.Drawing.SystemColors.WindowText
        TxtInOndo.ImeMode = System.Windows.Forms.ImeMode.Off
        TxtInOndo.Location = New System.Drawing.Point(236, 72)
        TxtInOndo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        TxtInOndo.MaxLength = 5
        TxtInOndo.Name = "TxtInOndo"
        TxtInOndo.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtInOndo.Size = New System.Drawing.Size(62, 26)
        TxtInOndo.TabIndex = 201
        TxtInOndo.Tag = "5,1,-99.9,99.9"
        TxtInOndo.Text = "66.6"
        Label97.BackColor = System.Drawing.Color.Transparent
        Label97.Cursor = System.Windows.Forms.Cursors.Default
        Label97.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label97.ForeColor = System.Drawing.SystemColors.ControlText
        Label97.Location = New System.Drawing.Point(4, 270)
        Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label97.Name = "Label97"
        Label97.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label97.Size = New System.Drawing.Size(232, 21)
        Label97.TabIndex = 187
        Label97.Text = "再生温水の利用熱量Hr ＝"
        Label95.BackColor = System.Drawing.Color.Transparent
        Label95.Cursor = System.Windows.Forms.Cursors.Default
        Label95.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Label95.Location = New System.Drawing.Point(4, 236)
        Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label95.Name = "Label95"
        Label95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label95.Size = New System.Drawing.Size(225, 26)
        Label95.TabIndex = 186
        Label95.Text = "再生コイル加熱能力Hcr ＝"
        Label93.BackColor = System.Drawing.Color.Transparent
        Label93.Cursor = System.Windows.Forms.Cursors.Default
        Label93.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label93.ForeColor = System.Drawing.SystemColors.ControlText
        Label93.Location = New System.Drawing.Point(4, 198)
        Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label93.Name = "Label93"
        Label93.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label93.Size = New System.Drawing.Size(209, 21)
        Label93.TabIndex = 185
        Label93.Text = "蒸気量"
        Label81.BackColor = System.Drawing.Color.Transparent
        Label81.Cursor = System.Windows.Forms.Cursors.Default
        Label81.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Label81.Location = New System.Drawing.Point(4, 156)
        Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label81.Name = "Label81"
        Label81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label81.Size = New System.Drawing.Size(209, 21)
        Label81.TabIndex = 184
        Label81.Text = "流量"
        Label39.BackColor = System.Drawing.Color.Transparent
        Label39.Cursor = System.Windows.Forms.Cursors.Default
        Label39.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Label39.Location = New System.Drawing.Point(4, 120)
        Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label39.Name = "Label39"
        Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label39.Size = New System.Drawing.Size(209, 21)
        Label39.TabIndex = 183
        Label39.Text = "再生空気出口温度"
        Label38.BackColor = System.Drawing.Color.Transparent
        Label38.Cursor = System.Windows.Forms.Cursors.Default
        Label38.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Label38.Location = New System.Drawing.Point(4, 76)
        Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label38.Name = "Label38"
        Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label38.Size = New System.Drawing.Size(209, 21)
        Label38.TabIndex = 182
        Label38.Text = "再生コイル入口温度"
        Label37.BackColor = System.Drawing.Color.Transparent
        Label37.Cursor = System.Windows.Forms.Cursors.Default
        Label37.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Label37.Location = New System.Drawing.Point(4, 55)
        Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label37.Name = "Label37"
        Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label37.Size = New System.Drawing.Size(209, 21)
        Label37.TabIndex = 181
        Label37.Text = "再生温水の"
        Label35.BackColor = System.Drawing.Color.Transparent
        Label35.Cursor = System.Windows.Forms.Cursors.Default
        Label35.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Label35.Location = New System.Drawing.Point(4, 21)
        Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label35.Name = "Label35"
        Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label35.Size = New System.Drawing.Size(209, 21)
        Label35.TabIndex = 180
        Label35.Text = "再生熱の種類"
        LblInequality2.BackColor = System.Drawing.Color.Transparent
        LblInequality2.Cursor = System.Windows.Forms.Cursors.Default
        LblInequality2.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        LblInequality2.ForeColor = System.Drawing.SystemColors.ControlText
        LblInequality2.Location = New System.Drawing.Point(329, 236)
        LblInequality2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        LblInequality2.Name = "LblInequality2"
        LblInequality2.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblInequality2.Size = New System.Drawing.Size(20, 21)
        LblInequality2.TabIndex = 242
        LblInequality2.Text = "≦"
        Panel5.BackColor = System.Drawing.SystemColors.Control
        Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel5.Controls.Add(Label55)
        Panel5.Controls.Add(Label50)
        Panel5.Controls.Add(Label41)
        Panel5.Controls.Add(Label71)
        Panel5.Controls.Add(Label72)
        Panel5.Controls.Add(Label45)
        Panel5.Controls.Add(Label42)
        Panel5.Controls.Add(Label66)
        Panel5.Controls.Add(Label30)
        Panel5.Controls.Add(Label56)
        Panel5.Controls.Add(lblPlanDBi5)
        Panel5.Controls.Add(lblPlanWBi5)
        Panel5.Controls.Add(lblPlanDBi4)
        Panel5.Controls.Add(lblPlanWBi4)
        Panel5.Controls.Add(Label69)
        Panel5.Controls.Add(Label70)
        Panel5.Controls.Add(lblPlanDBi3)
        Panel5.Controls.Add(lblPlanWBi3)
        Panel5.Controls.Add(lblPlanDBi2)
        Panel5.Controls.Add(Label47)
        Panel5.Controls.Add(lblPlanWBi2)
        Panel5.Controls.Add(Label49)
        Panel5.Cursor = System.Windows.Forms.Cursors.Default
        Panel5.ForeColor = System.Drawing.SystemColors.ControlText
        Panel5.Location = New System.Drawing.Point(5, 198)
        Panel5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Panel5.Name = "Panel5"
        Panel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Panel5.Size = New System.Drawing.Size(299, 119)
        Panel5.TabIndex = 3
        Label55.BackColor = System.Drawing.SystemColors.Control
        Label55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label55.Cursor = System.Windows.Forms.Cursors.Default
        Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Label55.Location = New System.Drawing.Point(52, 28)
        Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label55.Name = "Label55"
        Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label55.Size = New System.Drawing.Size(4, 98)
        Label55.TabIndex = 178
        Label50.BackColor = System.Drawing.Color.Transparent
        Label50.Cursor = System.Windows.Forms.Cursors.Default
        Label50.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Label50.Location = New System.Drawing.Point(92, 25)
        Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label50.Name = "Label50"
        Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label50.Size = New System.Drawing.Size(50, 20)
        Label50.TabIndex = 188
        Label50.Text = "冷房"
        Label50.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Label41.BackColor = System.Drawing.Color.Transparent
        Label41.Cursor = System.Windows.Forms.Cursors.Default
        Label41.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Label41.Location = New System.Drawing.Point(206, 25)
        Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label41.Name = "Label41"
        Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label41.Size = New System.Drawing.Size(50, 20)
        Label41.TabIndex = 197
        Label41.Text = "暖房"
        Label41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Label71.BackColor = System.Drawing.Color.Transparent
        Label71.Cursor = System.Windows.Forms.Cursors.Default
        Label71.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label71.ForeColor = System.Drawing.SystemColors.ControlText
        Label71.Location = New System.Drawing.Point(2, 89)
        Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label71.Name = "Label71"
        Label71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label71.Size = New System.Drawing.Size(50, 26)
        Label71.TabIndex = 230
        Label71.Text = "出口"
        Label71.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Label72.BackColor = System.Drawing.Color.Transparent
        Label72.Cursor = System.Windows.Forms.Cursors.Default
        Label72.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Label72.Location = New System.Drawing.Point(2, 65)
        Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label72.Name = "Label72"
        Label72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label72.Size = New System.Drawing.Size(50, 26)
        Label72.TabIndex = 229
        Label72.Text = "入口"
        Label72.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Label45.BackColor = System.Drawing.Color.Transparent
        Label45.Cursor = System.Windows.Forms.Cursors.Default
        Label45.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Label45.Location = New System.Drawing.Point(241, 41)
        Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label45.Name = "Label45"
        Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label45.Size = New System.Drawing.Size(49, 21)
        Label45.TabIndex = 193
        Label45.Text = "ＷＢ"
        Label42.BackColor = System.Drawing.Color.Transparent
        Label42.Cursor = System.Windows.Forms.Cursors.Default
        Label42.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Label42.Location = New System.Drawing.Point(180, 41)
        Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label42.Name = "Label42"
        Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label42.Size = New System.Drawing.Size(49, 21)
        Label42.TabIndex = 196
        Label42.Text = "ＤＢ"
        Label66.BackColor = System.Drawing.SystemColors.Control
        Label66.Cursor = System.Windows.Forms.Cursors.Default
        Label66.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Label66.Location = New System.Drawing.Point(68, 2)
        Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label66.Name = "Label66"
        Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label66.Size = New System.Drawing.Size(176, 21)
        Label66.TabIndex = 228
        Label66.Text = "空気状態　[℃]"
        Label66.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Label30.BackColor = System.Drawing.SystemColors.WindowText
        Label30.Location = New System.Drawing.Point(2, 24)
        Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(342, 1)
        Label30.TabIndex = 227
        Label56.BackColor = System.Drawing.SystemColors.Control
        Label56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label56.Cursor = System.Windows.Forms.Cursors.Default
        Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Label56.Location = New System.Drawing.Point(56, 62)
        Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label56.Name = "Label56"
        Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label56.Size = New System.Drawing.Size(286, 4)
        Label56.TabIndex = 177
        lblPlanDBi5.BackColor = System.Drawing.Color.Transparent
        lblPlanDBi5.Cursor = System.Windows.Forms.Cursors.Default
        lblPlanDBi5.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        lblPlanDBi5.ForeColor = System.Drawing.SystemColors.ControlText
        lblPlanDBi5.Location = New System.Drawing.Point(164, 91)
        lblPlanDBi5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblPlanDBi5.Name = "lblPlanDBi5"
        lblPlanDBi5.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPlanDBi5.Size = New System.Drawing.Size(62, 21)
        lblPlanDBi5.TabIndex = 218
        lblPlanDBi5.Text = "...."
        lblPlanDBi5.TextAlign = System.Drawing.ContentAlignment.TopRight
        lblPlanWBi5.BackColor = System.Drawing.Color.Transparent
        lblPlanWBi5.Cursor = System.Windows.Forms.Cursors.Default
        lblPlanWBi5.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        lblPlanWBi5.ForeColor = System.Drawing.SystemColors.ControlText
        lblPlanWBi5.Location = New System.Drawing.Point(225, 91)
        lblPlanWBi5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblPlanWBi5.Name = "lblPlanWBi5"
        lblPlanWBi5.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPlanWBi5.Size = New System.Drawing.Size(62, 21)
        lblPlanWBi5.TabIndex = 217
        lblPlanWBi5.Text = "...."
        lblPlanWBi5.TextAlign = System.Drawing.ContentAlignment.TopRight
        lblPlanDBi4.BackColor = System.Drawing.Color.Transparent
        lblPlanDBi4.Cursor = System.Windows.Forms.Cursors.Default
        lblPlanDBi4.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        lblPlanDBi4.ForeColor = System.Drawing.SystemColors.ControlText
        lblPlanDBi4.Location = New System.Drawing.Point(42, 91)
        lblPlanDBi4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblPlanDBi4.Name = "lblPlanDBi4"
        lblPlanDBi4.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPlanDBi4.Size = New System.Drawing.Size(69, 21)
        lblPlanDBi4.TabIndex = 215
        lblPlanDBi4.Text = "...."
        lblPlanDBi4.TextAlign = System.Drawing.ContentAlignment.TopRight
        lblPlanWBi4.BackColor = System.Drawing.Color.Transparent
        lblPlanWBi4.Cursor = System.Windows.Forms.Cursors.Default
        lblPlanWBi4.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        lblPlanWBi4.ForeColor = System.Drawing.SystemColors.ControlText
        lblPlanWBi4.Location = New System.Drawing.Point(100, 91)
        lblPlanWBi4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblPlanWBi4.Name = "lblPlanWBi4"
        lblPlanWBi4.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPlanWBi4.Size = New System.Drawing.Size(69, 21)
        lblPlanWBi4.TabIndex = 213
        lblPlanWBi4.Text = "...."
        lblPlanWBi4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Label69.BackColor = System.Drawing.SystemColors.Control
        Label69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label69.Cursor = System.Windows.Forms.Cursors.Default
        Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Label69.Location = New System.Drawing.Point(106, 216)
        Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label69.Name = "Label69"
        Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label69.Size = New System.Drawing.Size(4, 88)
        Label69.TabIndex = 210
        Label69.Visible = False
        Label70.BackColor = System.Drawing.SystemColors.Control
        Label70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label70.Cursor = System.Windows.Forms.Cursors.Default
        Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Label70.Location = New System.Drawing.Point(106, 258)
        Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label70.Name = "Label70"
        Label70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label70.Size = New System.Drawing.Size(216, 4)
        Label70.TabIndex = 209
        Label70.Visible = False
        lblPlanDBi3.BackColor = System.Drawing.Color.Transparent
        lblPlanDBi3.Cursor = System.Windows.Forms.Cursors.Default
        lblPlanDBi3.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        lblPlanDBi3.ForeColor = System.Drawing.SystemColors.ControlText
        lblPlanDBi3.Location = New System.Drawing.Point(164, 65)
        lblPlanDBi3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblPlanDBi3.Name = "lblPlanDBi3"
        lblPlanDBi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPlanDBi3.Size = New System.Drawing.Size(62, 21)
        lblPlanDBi3.TabIndex = 195
        lblPlanDBi3.Text = "...."
        lblPlanDBi3.TextAlign = System.Drawing.ContentAlignment.TopRight
        lblPlanWBi3.BackColor = System.Drawing.Color.Transparent
        lblPlanWBi3.Cursor = System.Windows.Forms.Cursors.Default
        lblPlanWBi3.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        lblPlanWBi3.ForeColor = System.Drawing.SystemColors.ControlText
        lblPlanWBi3.Location = New System.Drawing.Point(225, 65)
        lblPlanWBi3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblPlanWBi3.Name = "lblPlanWBi3"
        lblPlanWBi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPlanWBi3.Size = New System.Drawing.Size(62, 21)
        lblPlanWBi3.TabIndex = 194
        lblPlanWBi3.Text = "...."
        lblPlanWBi3.TextAlign = System.Drawing.ContentAlignment.TopRight
        lblPlanDBi2.BackColor = System.Drawing.Color.Transparent
        lblPlanDBi2.Cursor = System.Windows.Forms.Cursors.Default
        lblPlanDBi2.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        lblPlanDBi2.ForeColor = System.Drawing.SystemColors.ControlText
        lblPlanDBi2.Location = New System.Drawing.Point(42, 65)
        lblPlanDBi2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblPlanDBi2.Name = "lblPlanDBi2"
        lblPlanDBi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPlanDBi2.Size = New System.Drawing.Size(69, 21)
        lblPlanDBi2.TabIndex = 192
        lblPlanDBi2.Text = "...."
        lblPlanDBi2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Label47.BackColor = System.Drawing.Color.Transparent
        Label47.Cursor = System.Windows.Forms.Cursors.Default
        Label47.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Label47.Location = New System.Drawing.Point(62, 41)
        Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label47.Name = "Label47"
        Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label47.Size = New System.Drawing.Size(49, 21)
        Label47.TabIndex = 191
        Label47.Text = "ＤＢ"
        lblPlanWBi2.BackColor = System.Drawing.Color.Transparent
        lblPlanWBi2.Cursor = System.Windows.Forms.Cursors.Default
        lblPlanWBi2.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        lblPlanWBi2.ForeColor = System.Drawing.SystemColors.ControlText
        lblPlanWBi2.Location = New System.Drawing.Point(100, 65)
        lblPlanWBi2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblPlanWBi2.Name = "lblPlanWBi2"
        lblPlanWBi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPlanWBi2.Size = New System.Drawing.Size(69, 21)
        lblPlanWBi2.TabIndex = 190
        lblPlanWBi2.Text = "...."
        lblPlanWBi2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Label49.BackColor = System.Drawing.Color.Transparent
        Label49.Cursor = System.Windows.Forms.Cursors.Default
        Label49.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Label49.Location = New System.Drawing.Point(120, 41)
        Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label49.Name = "Label49"
        Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label49.Size = New System.Drawing.Size(49, 21)
        Label49.TabIndex = 189
        Label49.Text = "ＷＢ"
        Panel4.BackColor = System.Drawing.SystemColors.Control
        Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel4.Controls.Add(PictureBox2)
        Panel4.Controls.Add(_picUNIT_5)
        Panel4.Controls.Add(Label60)
        Panel4.Controls.Add(PictureBox1)
        Panel4.Controls.Add(txtPlanReisuidtr)
        Panel4.Controls.Add(Label19)
        Panel4.Controls.Add(Label63)
        Panel4.Controls.Add(lblPlanWaterr)
        Panel4.Controls.Add(Label16)
        Panel4.Controls.Add(Label65)
        Panel4.Controls.Add(Label29)
        Panel4.Controls.Add(Label67)
        Panel4.Controls.Add(Label17)
        Panel4.Controls.Add(txtPlanhK4r)
        Panel4.Controls.Add(Label21)
        Panel4.Controls.Add(Label22)
        Panel4.Controls.Add(Label25)
        Panel4.Controls.Add(Label26)
        Panel4.Controls.Add(Label27)
        Panel4.Controls.Add(lblPlanOAr)
        Panel4.Controls.Add(lblPlanSA)
        Panel4.Controls.Add(Label31)
        Panel4.Controls.Add(Label32)
        Panel4.Controls.Add(_lblKeisan_25)
        Panel4.Controls.Add(lblPlanOnsuidtr)
        Panel4.Controls.Add(Label54)
        Panel4.Controls.Add(Label53)
        Panel4.Controls.Add(Label51)
        Panel4.Controls.Add(lblPlanHhr)
        Panel4.Cursor = System.Windows.Forms.Cursors.Default
        Panel4.ForeColor = System.Drawing.SystemColors.ControlText
        Panel4.Location = New System.Drawing.Point(5, 0)
        Panel4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Panel4.Name = "Panel4"
        Panel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Panel4.Size = New System.Drawing.Size(299, 196)
        Panel4.TabIndex = 2
        PictureBox2.Cursor = System.Windows.Forms.Cursors.Default
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        PictureBox2.Location = New System.Drawing.Point(109, 141)
        PictureBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New System.Drawing.Size(20, 20)
        PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox2.TabIndex = 229
        PictureBox2.TabStop = False
        _picUNIT_5.BackColor = System.Drawing.SystemColors.Control
        _picUNIT_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _picUNIT_5.Cursor = System.Windows.Forms.Cursors.Default
        _picUNIT_5.Enabled = False
        _picUNIT_5.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _picUNIT_5.ForeColor = System.Drawing.SystemColors.ControlText
        _picUNIT_5.Location = New System.Drawing.Point(25, 111)
        _picUNIT_5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        _picUNIT_5.Name = "_picUNIT_5"
        _picUNIT_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        _picUNIT_5.Size = New System.Drawing.Size(56, 23)
        _picUNIT_5.TabIndex = 91
        _picUNIT_5.TabStop = False
        _picUNIT_5.Tag = "3"
        Label60.BackColor = System.Drawing.Color.Transparent
        Label60.Cursor = System.Windows.Forms.Cursors.Default
        Label60.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Label60.Location = New System.Drawing.Point(190, 260)
        Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label60.Name = "Label60"
        Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label60.Size = New System.Drawing.Size(49, 21)
        Label60.TabIndex = 219
        Label60.Text = "ＤＢ"
        Label60.Visible = False
        PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        PictureBox1.Location = New System.Drawing.Point(109, 141)
        PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New System.Drawing.Size(20, 20)
        PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    End Sub
#End Region
End Class
