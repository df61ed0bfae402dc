Partial Class frmMACPHp
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMACPHp))
        '
        'lblSenGs2
        '
        Me.lblSenGs2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSenGs2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSenGs2.Location = New System.Drawing.Point(19, 47)
        Me.lblSenGs2.Name = "lblSenGs2"
        Me.lblSenGs2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSenGs2.Size = New System.Drawing.Size(248, 13)
        Me.lblSenGs2.TabIndex = 43
        Me.lblSenGs2.Text = "   ＝...× ...×(......－......)"
        '
        '_lblSenGs_1
        '
        Me._lblSenGs_1.BackColor = System.Drawing.Color.Transparent
        Me._lblSenGs_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSenGs_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSenGs_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSenGs_1.Location = New System.Drawing.Point(19, 62)
        Me._lblSenGs_1.Name = "_lblSenGs_1"
        Me._lblSenGs_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSenGs_1.Size = New System.Drawing.Size(91, 13)
        Me._lblSenGs_1.TabIndex = 42
        Me._lblSenGs_1.Text = "   ＝ ..."
        '
        '_lblSenGs_0
        '
        Me._lblSenGs_0.BackColor = System.Drawing.Color.Transparent
        Me._lblSenGs_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSenGs_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSenGs_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSenGs_0.Location = New System.Drawing.Point(19, 31)
        Me._lblSenGs_0.Name = "_lblSenGs_0"
        Me._lblSenGs_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSenGs_0.Size = New System.Drawing.Size(248, 13)
        Me._lblSenGs_0.TabIndex = 41
        Me._lblSenGs_0.Text = "   ＝...× ...×(......－......)"
        '
        '_lblBasic_12
        '
        Me._lblBasic_12.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblBasic_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_12.Location = New System.Drawing.Point(19, 17)
        Me._lblBasic_12.Name = "_lblBasic_12"
        Me._lblBasic_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_12.Size = New System.Drawing.Size(178, 13)
        Me._lblBasic_12.TabIndex = 40
        Me._lblBasic_12.Text = "Ｇs＝1.2 Ｑo(x1－x2)"
        '
        '_lblBasic_15
        '
        Me._lblBasic_15.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_15.Location = New System.Drawing.Point(11, 77)
        Me._lblBasic_15.Name = "_lblBasic_15"
        Me._lblBasic_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_15.Size = New System.Drawing.Size(113, 13)
        Me._lblBasic_15.TabIndex = 39
        Me._lblBasic_15.Text = "Ｑo：外気量"
        '
        '_lblBasic_16
        '
        Me._lblBasic_16.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_16.Location = New System.Drawing.Point(12, 91)
        Me._lblBasic_16.Name = "_lblBasic_16"
        Me._lblBasic_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_16.Size = New System.Drawing.Size(249, 14)
        Me._lblBasic_16.TabIndex = 38
        Me._lblBasic_16.Text = "x1 ：室内空気の絶対湿度 [kg/kg(DA)]"
        '
        '_lblBasic_17
        '
        Me._lblBasic_17.BackColor = System.Drawing.Color.Transparent
        Me._lblBasic_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBasic_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBasic_17.Location = New System.Drawing.Point(12, 106)
        Me._lblBasic_17.Name = "_lblBasic_17"
        Me._lblBasic_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBasic_17.Size = New System.Drawing.Size(253, 14)
        Me._lblBasic_17.TabIndex = 37
        Me._lblBasic_17.Text = "x2 ：外気の絶対湿度        [kg/kg(DA)]"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(12, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(149, 14)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "加湿量" & ChrW(&H3000) & "Ｇs" & ChrW(&H3000) & ChrW(&H3000) & "[kg/h]"
        '
        '_tabMACP_TabPage1
        '
        Me._tabMACP_TabPage1.Controls.Add(Me._pnlMACP_1)
        Me._tabMACP_TabPage1.Location = New System.Drawing.Point(4, 28)
        Me._tabMACP_TabPage1.Name = "_tabMACP_TabPage1"
        Me._tabMACP_TabPage1.Size = New System.Drawing.Size(565, 280)
        Me._tabMACP_TabPage1.TabIndex = 1
        Me._tabMACP_TabPage1.Text = "計算値・選定"
        '
        '_pnlMACP_1
        '
        Me._pnlMACP_1.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACP_1.Controls.Add(Me.Picture9)
        Me._pnlMACP_1.Controls.Add(Me.Picture10)
        Me._pnlMACP_1.Controls.Add(Me.Picture11)
        Me._pnlMACP_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACP_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACP_1.Location = New System.Drawing.Point(4, 3)
        Me._pnlMACP_1.Name = "_pnlMACP_1"
        Me._pnlMACP_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACP_1.Size = New System.Drawing.Size(565, 261)
        Me._pnlMACP_1.TabIndex = 77
        '
        'Picture9
        '
        Me.Picture9.BackColor = System.Drawing.SystemColors.Control
        Me.Picture9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture9.Controls.Add(Me.cboKatashiki2)
        Me.Picture9.Controls.Add(Me._lblCalc_2)
        Me.Picture9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture9.Location = New System.Drawing.Point(8, 16)
        Me.Picture9.Name = "Picture9"
        Me.Picture9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture9.Size = New System.Drawing.Size(273, 33)
        Me.Picture9.TabIndex = 0
        '
        'cboKatashiki2
        '
        Me.cboKatashiki2.BackColor = System.Drawing.SystemColors.Window
        Me.cboKatashiki2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboKatashiki2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKatashiki2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKatashiki2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboKatashiki2.Location = New System.Drawing.Point(72, 4)
        Me.cboKatashiki2.Name = "cboKatashiki2"
        Me.cboKatashiki2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboKatashiki2.Size = New System.Drawing.Size(188, 23)
        Me.cboKatashiki2.TabIndex = 5
        '
        '_lblCalc_2
        '
        Me._lblCalc_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_2.Location = New System.Drawing.Point(16, 8)
        Me._lblCalc_2.Name = "_lblCalc_2"
        Me._lblCalc_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_2.Size = New System.Drawing.Size(41, 17)
        Me._lblCalc_2.TabIndex = 112
        Me._lblCalc_2.Text = "形式"
        '
        'Picture10
        '
        Me.Picture10.BackColor = System.Drawing.SystemColors.Control
        Me.Picture10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture10.Controls.Add(Me.txtHaikan)
        Me.Picture10.Controls.Add(Me.txtKouteisa)
        Me.Picture10.Controls.Add(Me._lblCalc_4)
        Me.Picture10.Controls.Add(Me._lblCalc_5)
        Me.Picture10.Controls.Add(Me._lblCalc_29)
        Me.Picture10.Controls.Add(Me._lblCalc_3)
        Me.Picture10.Controls.Add(Me._lblCalc_6)
        Me.Picture10.Controls.Add(Me._lblCalc_7)
        Me.Picture10.Controls.Add(Me.lblCompPlace2)
        Me.Picture10.Controls.Add(Me.lblHz2)
        Me.Picture10.Controls.Add(Me.lblHc2)
        Me.Picture10.Controls.Add(Me.lblHh2)
        Me.Picture10.Controls.Add(Me.Label14)
        Me.Picture10.Controls.Add(Me.Label2)
        Me.Picture10.Controls.Add(Me._Image1_2)
        Me.Picture10.Controls.Add(Me._Image1_0)
        Me.Picture10.Controls.Add(Me.Label1)
        Me.Picture10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture10.Location = New System.Drawing.Point(8, 48)
        Me.Picture10.Name = "Picture10"
        Me.Picture10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture10.Size = New System.Drawing.Size(273, 201)
        Me.Picture10.TabIndex = 1
        '
        'txtHaikan
        '
        Me.txtHaikan.AcceptsReturn = True
        Me.txtHaikan.BackColor = System.Drawing.SystemColors.Window
        Me.txtHaikan.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHaikan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHaikan.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHaikan.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHaikan.Location = New System.Drawing.Point(218, 101)
        Me.txtHaikan.MaxLength = 5
        Me.txtHaikan.Name = "txtHaikan"
        Me.txtHaikan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHaikan.Size = New System.Drawing.Size(50, 22)
        Me.txtHaikan.TabIndex = 7
        Me.txtHaikan.Tag = "6,1,0,100"
        Me.txtHaikan.Text = "0.0"
        '
        'txtKouteisa
        '
        Me.txtKouteisa.AcceptsReturn = True
        Me.txtKouteisa.BackColor = System.Drawing.SystemColors.Window
        Me.txtKouteisa.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKouteisa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKouteisa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKouteisa.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKouteisa.Location = New System.Drawing.Point(218, 73)
        Me.txtKouteisa.MaxLength = 5
        Me.txtKouteisa.Name = "txtKouteisa"
        Me.txtKouteisa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKouteisa.Size = New System.Drawing.Size(50, 22)
        Me.txtKouteisa.TabIndex = 6
        Me.txtKouteisa.Tag = "6,1,-100,100"
        Me.txtKouteisa.Text = "0.0"
        '
        '_lblCalc_4
        '
        Me._lblCalc_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_4.Location = New System.Drawing.Point(30, 74)
        Me._lblCalc_4.Name = "_lblCalc_4"
        Me._lblCalc_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_4.Size = New System.Drawing.Size(193, 17)
        Me._lblCalc_4.TabIndex = 110
        Me._lblCalc_4.Text = "屋内機と屋外機の高低差 [m]"
        '
        '_lblCalc_5
        '
        Me._lblCalc_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_5.Location = New System.Drawing.Point(30, 103)
        Me._lblCalc_5.Name = "_lblCalc_5"
        Me._lblCalc_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_5.Size = New System.Drawing.Size(189, 17)
        Me._lblCalc_5.TabIndex = 109
        Me._lblCalc_5.Text = "冷媒相当配管長（片道）   [m]"
        '
        '_lblCalc_29
        '
        Me._lblCalc_29.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_29.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_29.Location = New System.Drawing.Point(32, 16)
        Me._lblCalc_29.Name = "_lblCalc_29"
        Me._lblCalc_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_29.Size = New System.Drawing.Size(166, 17)
        Me._lblCalc_29.TabIndex = 108
        Me._lblCalc_29.Text = "冷房能力" & ChrW(&H3000) & "Ｈｃ" & ChrW(&H3000) & ChrW(&H3000) & "[kW]"
        '
        '_lblCalc_3
        '
        Me._lblCalc_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_3.Location = New System.Drawing.Point(32, 46)
        Me._lblCalc_3.Name = "_lblCalc_3"
        Me._lblCalc_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_3.Size = New System.Drawing.Size(166, 17)
        Me._lblCalc_3.TabIndex = 107
        Me._lblCalc_3.Text = "暖房能力" & ChrW(&H3000) & "Ｈh" & ChrW(&H3000) & ChrW(&H3000) & "[kW]"
        '
        '_lblCalc_6
        '
        Me._lblCalc_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_6.Location = New System.Drawing.Point(32, 134)
        Me._lblCalc_6.Name = "_lblCalc_6"
        Me._lblCalc_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_6.Size = New System.Drawing.Size(69, 17)
        Me._lblCalc_6.TabIndex = 106
        Me._lblCalc_6.Text = "圧縮機"
        '
        '_lblCalc_7
        '
        Me._lblCalc_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblCalc_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCalc_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblCalc_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblCalc_7.Location = New System.Drawing.Point(32, 162)
        Me._lblCalc_7.Name = "_lblCalc_7"
        Me._lblCalc_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCalc_7.Size = New System.Drawing.Size(161, 17)
        Me._lblCalc_7.TabIndex = 105
        Me._lblCalc_7.Text = "電源周波数      [Ｈｚ]"
        '
        'lblCompPlace2
        '
        Me.lblCompPlace2.BackColor = System.Drawing.SystemColors.Control
        Me.lblCompPlace2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCompPlace2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCompPlace2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCompPlace2.Location = New System.Drawing.Point(216, 136)
        Me.lblCompPlace2.Name = "lblCompPlace2"
        Me.lblCompPlace2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCompPlace2.Size = New System.Drawing.Size(45, 17)
        Me.lblCompPlace2.TabIndex = 104
        Me.lblCompPlace2.Text = "...."
        Me.lblCompPlace2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHz2
        '
        Me.lblHz2.BackColor = System.Drawing.SystemColors.Control
        Me.lblHz2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHz2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHz2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHz2.Location = New System.Drawing.Point(216, 160)
        Me.lblHz2.Name = "lblHz2"
        Me.lblHz2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHz2.Size = New System.Drawing.Size(45, 17)
        Me.lblHz2.TabIndex = 103
        Me.lblHz2.Text = ".."
        Me.lblHz2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHc2
        '
        Me.lblHc2.BackColor = System.Drawing.SystemColors.Control
        Me.lblHc2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHc2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHc2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHc2.Location = New System.Drawing.Point(208, 17)
        Me.lblHc2.Name = "lblHc2"
        Me.lblHc2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHc2.Size = New System.Drawing.Size(57, 17)
        Me.lblHc2.TabIndex = 102
        Me.lblHc2.Text = "....."
        Me.lblHc2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblHh2
        '
        Me.lblHh2.BackColor = System.Drawing.SystemColors.Control
        Me.lblHh2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHh2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHh2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHh2.Location = New System.Drawing.Point(208, 48)
        Me.lblHh2.Name = "lblHh2"
        Me.lblHh2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHh2.Size = New System.Drawing.Size(57, 17)
        Me.lblHh2.TabIndex = 101
        Me.lblHh2.Text = "....."
        Me.lblHh2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(24, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(3, 214)
        Me.Label14.TabIndex = 100
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(3, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(19, 57)
        Me.Label2.TabIndex = 99
        Me.Label2.Text = "設計値"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Image1_2
        '
        Me._Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_2.Image = CType(resources.GetObject("_Image1_2.Image"), System.Drawing.Image)
        Me._Image1_2.Location = New System.Drawing.Point(2, 159)
        Me._Image1_2.Name = "_Image1_2"
        Me._Image1_2.Size = New System.Drawing.Size(21, 18)
        Me._Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_2.TabIndex = 111
        Me._Image1_2.TabStop = False
        '
        '_Image1_0
        '
        Me._Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_0.Image = CType(resources.GetObject("_Image1_0.Image"), System.Drawing.Image)
        Me._Image1_0.Location = New System.Drawing.Point(2, 88)
        Me._Image1_0.Name = "_Image1_0"
        Me._Image1_0.Size = New System.Drawing.Size(21, 15)
        Me._Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_0.TabIndex = 112
        Me._Image1_0.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(2, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(19, 53)
        Me.Label1.TabIndex = 98
        Me.Label1.Text = "計算値"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Picture11
        '
        Me.Picture11.BackColor = System.Drawing.SystemColors.Control
        Me.Picture11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture11.Controls.Add(Me._optSupportHeater_1)
        Me.Picture11.Controls.Add(Me._optSupportHeater_0)
        Me.Picture11.Controls.Add(Me.txtSHkW)
        Me.Picture11.Controls.Add(Me._lblSen_7)
        Me.Picture11.Controls.Add(Me.lblSenCMPkW)
        Me.Picture11.Controls.Add(Me._lblSen_8)
        Me.Picture11.Controls.Add(Me._lblSen_9)
        Me.Picture11.Controls.Add(Me._lblSenRMax_0)
        Me.Picture11.Controls.Add(Me._lblSen_10)
        Me.Picture11.Controls.Add(Me._lblSenRMax_1)
        Me.Picture11.Controls.Add(Me._lblSen_0)
        Me.Picture11.Controls.Add(Me._lblSen_3)
        Me.Picture11.Controls.Add(Me._lblSen_4)
        Me.Picture11.Controls.Add(Me._lblSen_5)
        Me.Picture11.Controls.Add(Me._lblSen_6)
        Me.Picture11.Controls.Add(Me.lblSenKataban)
        Me.Picture11.Controls.Add(Me._lblSenCapa_0)
        Me.Picture11.Controls.Add(Me._lblSenCapa_1)
        Me.Picture11.Controls.Add(Me.Label16)
        Me.Picture11.Controls.Add(Me.Label15)
        Me.Picture11.Controls.Add(Me.Label17)
        Me.Picture11.Controls.Add(Me.lblSupportHeater)
        Me.Picture11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture11.Location = New System.Drawing.Point(280, 16)
        Me.Picture11.Name = "Picture11"
        Me.Picture11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture11.Size = New System.Drawing.Size(273, 233)
        Me.Picture11.TabIndex = 2
        '
        '_optSupportHeater_1
        '
        Me._optSupportHeater_1.BackColor = System.Drawing.SystemColors.Control
        Me._optSupportHeater_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSupportHeater_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optSupportHeater_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optSupportHeater_1.Location = New System.Drawing.Point(232, 85)
        Me._optSupportHeater_1.Name = "_optSupportHeater_1"
        Me._optSupportHeater_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSupportHeater_1.Size = New System.Drawing.Size(45, 18)
        Me._optSupportHeater_1.TabIndex = 9
        Me._optSupportHeater_1.TabStop = True
        Me._optSupportHeater_1.Text = "有"
        Me._optSupportHeater_1.UseVisualStyleBackColor = False
        '
        '_optSupportHeater_0
        '
        Me._optSupportHeater_0.BackColor = System.Drawing.SystemColors.Control
        Me._optSupportHeater_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSupportHeater_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optSupportHeater_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optSupportHeater_0.Location = New System.Drawing.Point(188, 85)
        Me._optSupportHeater_0.Name = "_optSupportHeater_0"
        Me._optSupportHeater_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSupportHeater_0.Size = New System.Drawing.Size(45, 18)
        Me._optSupportHeater_0.TabIndex = 8
        Me._optSupportHeater_0.TabStop = True
        Me._optSupportHeater_0.Text = "無"
        Me._optSupportHeater_0.UseVisualStyleBackColor = False
        '
        'txtSHkW
        '
        Me.txtSHkW.AcceptsReturn = True
        Me.txtSHkW.BackColor = System.Drawing.SystemColors.Window
        Me.txtSHkW.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSHkW.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSHkW.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSHkW.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSHkW.Location = New System.Drawing.Point(212, 108)
        Me.txtSHkW.MaxLength = 6
        Me.txtSHkW.Name = "txtSHkW"
        Me.txtSHkW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSHkW.Size = New System.Drawing.Size(50, 22)
        Me.txtSHkW.TabIndex = 10
        Me.txtSHkW.Tag = "6,2,0,100"
        Me.txtSHkW.Text = "0.0"
        '
        '_lblSen_7
        '
        Me._lblSen_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblSen_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSen_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSen_7.Location = New System.Drawing.Point(30, 140)
        Me._lblSen_7.Name = "_lblSen_7"
        Me._lblSen_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSen_7.Size = New System.Drawing.Size(110, 17)
        Me._lblSen_7.TabIndex = 96
        Me._lblSen_7.Text = "形番圧縮機出力"
        '
        'lblSenCMPkW
        '
        Me.lblSenCMPkW.BackColor = System.Drawing.SystemColors.Control
        Me.lblSenCMPkW.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSenCMPkW.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSenCMPkW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSenCMPkW.Location = New System.Drawing.Point(188, 140)
        Me.lblSenCMPkW.Name = "lblSenCMPkW"
        Me.lblSenCMPkW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSenCMPkW.Size = New System.Drawing.Size(57, 17)
        Me.lblSenCMPkW.TabIndex = 95
        Me.lblSenCMPkW.Text = "....."
        Me.lblSenCMPkW.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblSen_8
        '
        Me._lblSen_8.BackColor = System.Drawing.Color.Transparent
        Me._lblSen_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSen_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSen_8.Location = New System.Drawing.Point(30, 164)
        Me._lblSen_8.Name = "_lblSen_8"
        Me._lblSen_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSen_8.Size = New System.Drawing.Size(157, 17)
        Me._lblSen_8.TabIndex = 94
        Me._lblSen_8.Text = "圧縮機の使用可能冷媒"
        '
        '_lblSen_9
        '
        Me._lblSen_9.BackColor = System.Drawing.Color.Transparent
        Me._lblSen_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSen_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSen_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSen_9.Location = New System.Drawing.Point(30, 185)
        Me._lblSen_9.Name = "_lblSen_9"
        Me._lblSen_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSen_9.Size = New System.Drawing.Size(185, 19)
        Me._lblSen_9.TabIndex = 93
        Me._lblSen_9.Text = "相当配管長（片道）限界[m]"
        '
        '_lblSenRMax_0
        '
        Me._lblSenRMax_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblSenRMax_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSenRMax_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSenRMax_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSenRMax_0.Location = New System.Drawing.Point(234, 179)
        Me._lblSenRMax_0.Name = "_lblSenRMax_0"
        Me._lblSenRMax_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSenRMax_0.Size = New System.Drawing.Size(33, 21)
        Me._lblSenRMax_0.TabIndex = 92
        Me._lblSenRMax_0.Text = "..."
        Me._lblSenRMax_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblSen_10
        '
        Me._lblSen_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblSen_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSen_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSen_10.Location = New System.Drawing.Point(30, 209)
        Me._lblSen_10.Name = "_lblSen_10"
        Me._lblSen_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSen_10.Size = New System.Drawing.Size(141, 17)
        Me._lblSen_10.TabIndex = 91
        Me._lblSen_10.Text = "圧縮機の高さ限界[m]"
        '
        '_lblSenRMax_1
        '
        Me._lblSenRMax_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblSenRMax_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSenRMax_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSenRMax_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSenRMax_1.Location = New System.Drawing.Point(188, 208)
        Me._lblSenRMax_1.Name = "_lblSenRMax_1"
        Me._lblSenRMax_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSenRMax_1.Size = New System.Drawing.Size(70, 17)
        Me._lblSenRMax_1.TabIndex = 90
        Me._lblSenRMax_1.Text = "...～..."
        Me._lblSenRMax_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblSen_0
        '
        Me._lblSen_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblSen_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSen_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSen_0.Location = New System.Drawing.Point(31, 8)
        Me._lblSen_0.Name = "_lblSen_0"
        Me._lblSen_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSen_0.Size = New System.Drawing.Size(101, 17)
        Me._lblSen_0.TabIndex = 89
        Me._lblSen_0.Text = "形番選定"
        '
        '_lblSen_3
        '
        Me._lblSen_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblSen_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSen_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSen_3.Location = New System.Drawing.Point(31, 36)
        Me._lblSen_3.Name = "_lblSen_3"
        Me._lblSen_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSen_3.Size = New System.Drawing.Size(100, 17)
        Me._lblSen_3.TabIndex = 88
        Me._lblSen_3.Text = "定格冷房能力 "
        '
        '_lblSen_4
        '
        Me._lblSen_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblSen_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSen_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSen_4.Location = New System.Drawing.Point(31, 60)
        Me._lblSen_4.Name = "_lblSen_4"
        Me._lblSen_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSen_4.Size = New System.Drawing.Size(101, 17)
        Me._lblSen_4.TabIndex = 87
        Me._lblSen_4.Text = "定格暖房能力"
        '
        '_lblSen_5
        '
        Me._lblSen_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblSen_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSen_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSen_5.Location = New System.Drawing.Point(31, 88)
        Me._lblSen_5.Name = "_lblSen_5"
        Me._lblSen_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSen_5.Size = New System.Drawing.Size(153, 17)
        Me._lblSen_5.TabIndex = 86
        Me._lblSen_5.Text = "補助加熱ヒーターの有無"
        '
        '_lblSen_6
        '
        Me._lblSen_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblSen_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSen_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSen_6.Location = New System.Drawing.Point(31, 110)
        Me._lblSen_6.Name = "_lblSen_6"
        Me._lblSen_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSen_6.Size = New System.Drawing.Size(122, 16)
        Me._lblSen_6.TabIndex = 85
        Me._lblSen_6.Text = "及び容量        [kW]"
        '
        'lblSenKataban
        '
        Me.lblSenKataban.BackColor = System.Drawing.SystemColors.Control
        Me.lblSenKataban.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSenKataban.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSenKataban.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSenKataban.Location = New System.Drawing.Point(168, 8)
        Me.lblSenKataban.Name = "lblSenKataban"
        Me.lblSenKataban.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSenKataban.Size = New System.Drawing.Size(85, 17)
        Me.lblSenKataban.TabIndex = 84
        Me.lblSenKataban.Text = "ACp-"
        '
        '_lblSenCapa_0
        '
        Me._lblSenCapa_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblSenCapa_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSenCapa_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSenCapa_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSenCapa_0.Location = New System.Drawing.Point(184, 36)
        Me._lblSenCapa_0.Name = "_lblSenCapa_0"
        Me._lblSenCapa_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSenCapa_0.Size = New System.Drawing.Size(57, 17)
        Me._lblSenCapa_0.TabIndex = 83
        Me._lblSenCapa_0.Text = "....."
        Me._lblSenCapa_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblSenCapa_1
        '
        Me._lblSenCapa_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblSenCapa_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSenCapa_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSenCapa_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSenCapa_1.Location = New System.Drawing.Point(184, 60)
        Me._lblSenCapa_1.Name = "_lblSenCapa_1"
        Me._lblSenCapa_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSenCapa_1.Size = New System.Drawing.Size(57, 17)
        Me._lblSenCapa_1.TabIndex = 82
        Me._lblSenCapa_1.Text = "....."
        Me._lblSenCapa_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(24, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(3, 234)
        Me.Label16.TabIndex = 81
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(2, 60)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(19, 117)
        Me.Label15.TabIndex = 80
        Me.Label15.Text = "選" & New String(ChrW(&H3000), 5) & "定"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(24, 132)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(267, 3)
        Me.Label17.TabIndex = 79
        '
        'lblSupportHeater
        '
        Me.lblSupportHeater.BackColor = System.Drawing.SystemColors.Control
        Me.lblSupportHeater.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSupportHeater.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSupportHeater.Location = New System.Drawing.Point(224, 92)
        Me.lblSupportHeater.Name = "lblSupportHeater"
        Me.lblSupportHeater.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSupportHeater.Size = New System.Drawing.Size(25, 18)
        Me.lblSupportHeater.TabIndex = 227
        Me.lblSupportHeater.Text = "無"
        '
        '_tabMACP_TabPage2
        '
        Me._tabMACP_TabPage2.Controls.Add(Me._pnlMACP_2)
        Me._tabMACP_TabPage2.Location = New System.Drawing.Point(4, 28)
        Me._tabMACP_TabPage2.Name = "_tabMACP_TabPage2"
        Me._tabMACP_TabPage2.Size = New System.Drawing.Size(565, 280)
        Me._tabMACP_TabPage2.TabIndex = 2
        Me._tabMACP_TabPage2.Text = "  補正  "
        '
        '_pnlMACP_2
        '
        Me._pnlMACP_2.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACP_2.Controls.Add(Me.Picture12)
        Me._pnlMACP_2.Controls.Add(Me.Picture13)
        Me._pnlMACP_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACP_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACP_2.Location = New System.Drawing.Point(4, 2)
        Me._pnlMACP_2.Name = "_pnlMACP_2"
        Me._pnlMACP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACP_2.Size = New System.Drawing.Size(565, 261)
        Me._pnlMACP_2.TabIndex = 113
        '
        'Picture12
        '
        Me.Picture12.BackColor = System.Drawing.SystemColors.Control
        Me.Picture12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture12.Controls.Add(Me._lblRev_17)
        Me.Picture12.Controls.Add(Me._lblRev_18)
        Me.Picture12.Controls.Add(Me._lblRev_19)
        Me.Picture12.Controls.Add(Me._lblRevc_3)
        Me.Picture12.Controls.Add(Me._lblRevc_4)
        Me.Picture12.Controls.Add(Me._lblRevc_5)
        Me.Picture12.Controls.Add(Me._lblRev_14)
        Me.Picture12.Controls.Add(Me._lblRev_15)
        Me.Picture12.Controls.Add(Me._lblRev_16)
        Me.Picture12.Controls.Add(Me._lblRevc_0)
        Me.Picture12.Controls.Add(Me._lblRevc_1)
        Me.Picture12.Controls.Add(Me._lblRevc_2)
        Me.Picture12.Controls.Add(Me._lblRev_1)
        Me.Picture12.Controls.Add(Me._lblRev_2)
        Me.Picture12.Controls.Add(Me._lblRev_0)
        Me.Picture12.Controls.Add(Me.Label20)
        Me.Picture12.Controls.Add(Me.Label18)
        Me.Picture12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture12.Location = New System.Drawing.Point(4, 4)
        Me.Picture12.Name = "Picture12"
        Me.Picture12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture12.Size = New System.Drawing.Size(552, 77)
        Me.Picture12.TabIndex = 135
        '
        '_lblRev_17
        '
        Me._lblRev_17.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_17.Location = New System.Drawing.Point(424, 8)
        Me._lblRev_17.Name = "_lblRev_17"
        Me._lblRev_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_17.Size = New System.Drawing.Size(53, 17)
        Me._lblRev_17.TabIndex = 152
        Me._lblRev_17.Text = "④暖房"
        '
        '_lblRev_18
        '
        Me._lblRev_18.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_18.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_18.Location = New System.Drawing.Point(424, 30)
        Me._lblRev_18.Name = "_lblRev_18"
        Me._lblRev_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_18.Size = New System.Drawing.Size(53, 17)
        Me._lblRev_18.TabIndex = 151
        Me._lblRev_18.Text = "⑤暖房"
        '
        '_lblRev_19
        '
        Me._lblRev_19.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_19.Location = New System.Drawing.Point(424, 52)
        Me._lblRev_19.Name = "_lblRev_19"
        Me._lblRev_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_19.Size = New System.Drawing.Size(53, 17)
        Me._lblRev_19.TabIndex = 150
        Me._lblRev_19.Text = "⑥暖房"
        '
        '_lblRevc_3
        '
        Me._lblRevc_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblRevc_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRevc_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRevc_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRevc_3.Location = New System.Drawing.Point(482, 8)
        Me._lblRevc_3.Name = "_lblRevc_3"
        Me._lblRevc_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRevc_3.Size = New System.Drawing.Size(50, 18)
        Me._lblRevc_3.TabIndex = 149
        Me._lblRevc_3.Text = "...."
        Me._lblRevc_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRevc_4
        '
        Me._lblRevc_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblRevc_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRevc_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRevc_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRevc_4.Location = New System.Drawing.Point(482, 30)
        Me._lblRevc_4.Name = "_lblRevc_4"
        Me._lblRevc_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRevc_4.Size = New System.Drawing.Size(50, 18)
        Me._lblRevc_4.TabIndex = 148
        Me._lblRevc_4.Text = "...."
        Me._lblRevc_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRevc_5
        '
        Me._lblRevc_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblRevc_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRevc_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRevc_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRevc_5.Location = New System.Drawing.Point(482, 52)
        Me._lblRevc_5.Name = "_lblRevc_5"
        Me._lblRevc_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRevc_5.Size = New System.Drawing.Size(50, 18)
        Me._lblRevc_5.TabIndex = 147
        Me._lblRevc_5.Text = "...."
        Me._lblRevc_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRev_14
        '
        Me._lblRev_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_14.Location = New System.Drawing.Point(280, 8)
        Me._lblRev_14.Name = "_lblRev_14"
        Me._lblRev_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_14.Size = New System.Drawing.Size(53, 17)
        Me._lblRev_14.TabIndex = 146
        Me._lblRev_14.Text = "①冷房"
        '
        '_lblRev_15
        '
        Me._lblRev_15.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_15.Location = New System.Drawing.Point(280, 30)
        Me._lblRev_15.Name = "_lblRev_15"
        Me._lblRev_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_15.Size = New System.Drawing.Size(53, 17)
        Me._lblRev_15.TabIndex = 145
        Me._lblRev_15.Text = "②冷房"
        '
        '_lblRev_16
        '
        Me._lblRev_16.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!)
        Me._lblRev_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_16.Location = New System.Drawing.Point(280, 52)
        Me._lblRev_16.Name = "_lblRev_16"
        Me._lblRev_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_16.Size = New System.Drawing.Size(55, 16)
        Me._lblRev_16.TabIndex = 144
        Me._lblRev_16.Text = "③冷房"
        '
        '_lblRevc_0
        '
        Me._lblRevc_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblRevc_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRevc_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRevc_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRevc_0.Location = New System.Drawing.Point(342, 8)
        Me._lblRevc_0.Name = "_lblRevc_0"
        Me._lblRevc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRevc_0.Size = New System.Drawing.Size(50, 18)
        Me._lblRevc_0.TabIndex = 143
        Me._lblRevc_0.Text = "...."
        Me._lblRevc_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRevc_1
        '
        Me._lblRevc_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblRevc_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRevc_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRevc_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRevc_1.Location = New System.Drawing.Point(342, 30)
        Me._lblRevc_1.Name = "_lblRevc_1"
        Me._lblRevc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRevc_1.Size = New System.Drawing.Size(50, 18)
        Me._lblRevc_1.TabIndex = 142
        Me._lblRevc_1.Text = "...."
        Me._lblRevc_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRevc_2
        '
        Me._lblRevc_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblRevc_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRevc_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRevc_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRevc_2.Location = New System.Drawing.Point(342, 52)
        Me._lblRevc_2.Name = "_lblRevc_2"
        Me._lblRevc_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRevc_2.Size = New System.Drawing.Size(50, 18)
        Me._lblRevc_2.TabIndex = 141
        Me._lblRevc_2.Text = "...."
        Me._lblRevc_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRev_1
        '
        Me._lblRev_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_1.Location = New System.Drawing.Point(8, 52)
        Me._lblRev_1.Name = "_lblRev_1"
        Me._lblRev_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_1.Size = New System.Drawing.Size(241, 17)
        Me._lblRev_1.TabIndex = 140
        Me._lblRev_1.Text = "冷媒管長さ及び高低差による補正値"
        '
        '_lblRev_2
        '
        Me._lblRev_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_2.Location = New System.Drawing.Point(8, 30)
        Me._lblRev_2.Name = "_lblRev_2"
        Me._lblRev_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_2.Size = New System.Drawing.Size(197, 17)
        Me._lblRev_2.TabIndex = 139
        Me._lblRev_2.Text = "吸込空気温度による補正値"
        '
        '_lblRev_0
        '
        Me._lblRev_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblRev_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRev_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRev_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRev_0.Location = New System.Drawing.Point(8, 8)
        Me._lblRev_0.Name = "_lblRev_0"
        Me._lblRev_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRev_0.Size = New System.Drawing.Size(197, 17)
        Me._lblRev_0.TabIndex = 138
        Me._lblRev_0.Text = "外気温度による補正値"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(256, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(3, 80)
        Me.Label20.TabIndex = 137
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(400, -4)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(3, 80)
        Me.Label18.TabIndex = 136
        '
        'Picture13
        '
        Me.Picture13.BackColor = System.Drawing.SystemColors.Control
        Me.Picture13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture13.Controls.Add(Me._lblRevHc_5)
        Me.Picture13.Controls.Add(Me._lblRevHc_4)
        Me.Picture13.Controls.Add(Me._lblRevHc_7)
        Me.Picture13.Controls.Add(Me._lblRevHc_6)
        Me.Picture13.Controls.Add(Me._lblSentei_1)
        Me.Picture13.Controls.Add(Me._lblSentei_0)
        Me.Picture13.Controls.Add(Me._lblRevHc_3)
        Me.Picture13.Controls.Add(Me._lneHosei_3)
        Me.Picture13.Controls.Add(Me._lblCalcHc_3)
        Me.Picture13.Controls.Add(Me._lblCalcHc_1)
        Me.Picture13.Controls.Add(Me._lneHosei_2)
        Me.Picture13.Controls.Add(Me._lblRev_11)
        Me.Picture13.Controls.Add(Me._lblRev_12)
        Me.Picture13.Controls.Add(Me._lblRev_13)
        Me.Picture13.Controls.Add(Me._lblRev_4)
        Me.Picture13.Controls.Add(Me._lblRevHc_2)
        Me.Picture13.Controls.Add(Me._lblCalcHc_0)
        Me.Picture13.Controls.Add(Me._lblCalcHc_2)
        Me.Picture13.Controls.Add(Me._lneHosei_1)
        Me.Picture13.Controls.Add(Me._lblRev_9)
        Me.Picture13.Controls.Add(Me._lblRev_6)
        Me.Picture13.Controls.Add(Me._lblRev_7)
        Me.Picture13.Controls.Add(Me._lneHosei_0)
        Me.Picture13.Controls.Add(Me._lblRev_3)
        Me.Picture13.Controls.Add(Me._lblSentei_16)
        Me.Picture13.Controls.Add(Me._Line1_34)
        Me.Picture13.Controls.Add(Me._Line1_35)
        Me.Picture13.Controls.Add(Me._Line1_36)
        Me.Picture13.Controls.Add(Me._Line1_37)
        Me.Picture13.Controls.Add(Me._Line1_33)
        Me.Picture13.Controls.Add(Me._lblRevHc_0)
        Me.Picture13.Controls.Add(Me._lblRevHc_1)
        Me.Picture13.Controls.Add(Me._lblSentei_15)
        Me.Picture13.Controls.Add(Me._Line1_32)
        Me.Picture13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture13.Location = New System.Drawing.Point(4, 80)
        Me.Picture13.Name = "Picture13"
        Me.Picture13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture13.Size = New System.Drawing.Size(552, 169)
        Me.Picture13.TabIndex = 114
        '
        '_lblRevHc_5
        '
        Me._lblRevHc_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblRevHc_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRevHc_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRevHc_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRevHc_5.Location = New System.Drawing.Point(456, 132)
        Me._lblRevHc_5.Name = "_lblRevHc_5"
        Me._lblRevHc_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRevHc_5.Size = New System.Drawing.Size(21, 17)
        Me._lblRevHc_5.TabIndex = 237
        Me._lblRevHc_5.Text = "≦"
        Me._lblRevHc_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblRevHc_4
        '
        Me._lblRevHc_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblRevHc_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRevHc_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblRevHc_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRevHc_4.Location = New System.Drawing.Point(456, 60)
        Me._lblRevHc_4.Name = "_lblRevHc_4"
        Me._lblRevHc_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRevHc_4.Size = New System.Drawing.Size(21, 17)
        Me._lblRevHc_4.TabIndex = 236
        Me._lblRevHc_4.Text = "≦"
        Me._lblRevHc_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblRevHc_7
        '
        Me._lblRevHc_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblRevHc_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRevHc_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    End Sub
#End Region

End Class
