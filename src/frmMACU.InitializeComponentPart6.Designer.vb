Partial Class frmMACU
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
		Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(84, 60)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(3, 62)
		Me.Label6.TabIndex = 56
		Me._lblSenNouryoku_3.BackColor = System.Drawing.Color.Transparent
		Me._lblSenNouryoku_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSenNouryoku_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSenNouryoku_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSenNouryoku_3.Location = New System.Drawing.Point(16, 40)
		Me._lblSenNouryoku_3.Name = "_lblSenNouryoku_3"
		Me._lblSenNouryoku_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSenNouryoku_3.Size = New System.Drawing.Size(345, 17)
		Me._lblSenNouryoku_3.TabIndex = 55
		Me._lblSenNouryoku_3.Text = "加熱能力＝ .....×....×.... ≒ ....."
		Me._lblSenHosei_3.BackColor = System.Drawing.Color.Transparent
		Me._lblSenHosei_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSenHosei_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSenHosei_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSenHosei_3.Location = New System.Drawing.Point(468, 40)
		Me._lblSenHosei_3.Name = "_lblSenHosei_3"
		Me._lblSenHosei_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSenHosei_3.Size = New System.Drawing.Size(65, 17)
		Me._lblSenHosei_3.TabIndex = 53
		Me._lblSenHosei_3.Text = "....."
		Me._lblSenHosei_1.BackColor = System.Drawing.Color.Transparent
		Me._lblSenHosei_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSenHosei_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSenHosei_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSenHosei_1.Location = New System.Drawing.Point(380, 40)
		Me._lblSenHosei_1.Name = "_lblSenHosei_1"
		Me._lblSenHosei_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSenHosei_1.Size = New System.Drawing.Size(61, 17)
		Me._lblSenHosei_1.TabIndex = 52
		Me._lblSenHosei_1.Text = "....."
		Me._lblSenHosei_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblSentei_18.BackColor = System.Drawing.Color.Transparent
		Me._lblSentei_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSentei_18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSentei_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSentei_18.Location = New System.Drawing.Point(372, 96)
		Me._lblSentei_18.Name = "_lblSentei_18"
		Me._lblSentei_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSentei_18.Size = New System.Drawing.Size(121, 17)
		Me._lblSentei_18.TabIndex = 64
		Me._lblSentei_18.Text = "加湿熱量 [kＷ]"
		Me._lblSentei_17.BackColor = System.Drawing.Color.Transparent
		Me._lblSentei_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSentei_17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSentei_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSentei_17.Location = New System.Drawing.Point(372, 68)
		Me._lblSentei_17.Name = "_lblSentei_17"
		Me._lblSentei_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSentei_17.Size = New System.Drawing.Size(117, 17)
		Me._lblSentei_17.TabIndex = 63
		Me._lblSentei_17.Text = "再熱熱量 [kＷ]"
		Me._picSentei_16.BackColor = System.Drawing.SystemColors.Control
		Me._picSentei_16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._picSentei_16.Controls.Add(Me.cboFilter)
		Me._picSentei_16.Controls.Add(Me._lblSentei_22)
		Me._picSentei_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._picSentei_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picSentei_16.Location = New System.Drawing.Point(364, 216)
		Me._picSentei_16.Name = "_picSentei_16"
		Me._picSentei_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picSentei_16.Size = New System.Drawing.Size(196, 33)
		Me._picSentei_16.TabIndex = 44
		Me.cboFilter.BackColor = System.Drawing.SystemColors.Window
		Me.cboFilter.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboFilter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboFilter.Location = New System.Drawing.Point(60, 4)
		Me.cboFilter.Name = "cboFilter"
		Me.cboFilter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboFilter.Size = New System.Drawing.Size(129, 20)
		Me.cboFilter.TabIndex = 29
		Me._lblSentei_22.BackColor = System.Drawing.Color.Transparent
		Me._lblSentei_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSentei_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSentei_22.Location = New System.Drawing.Point(8, 8)
		Me._lblSentei_22.Name = "_lblSentei_22"
		Me._lblSentei_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSentei_22.Size = New System.Drawing.Size(49, 17)
		Me._lblSentei_22.TabIndex = 45
		Me._lblSentei_22.Text = "ｴｱﾌｨﾙﾀ"
		Me._picSentei_15.BackColor = System.Drawing.SystemColors.Control
		Me._picSentei_15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._picSentei_15.Controls.Add(Me._lblSentei_21)
		Me._picSentei_15.Controls.Add(Me._lblSentei_23)
		Me._picSentei_15.Controls.Add(Me.lblYukouKashitsu)
		Me._picSentei_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._picSentei_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picSentei_15.Location = New System.Drawing.Point(192, 216)
		Me._picSentei_15.Name = "_picSentei_15"
		Me._picSentei_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picSentei_15.Size = New System.Drawing.Size(173, 33)
		Me._picSentei_15.TabIndex = 40
		Me._lblSentei_21.BackColor = System.Drawing.Color.Transparent
		Me._lblSentei_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSentei_21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSentei_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSentei_21.Location = New System.Drawing.Point(4, 8)
		Me._lblSentei_21.Name = "_lblSentei_21"
		Me._lblSentei_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSentei_21.Size = New System.Drawing.Size(89, 17)
		Me._lblSentei_21.TabIndex = 43
		Me._lblSentei_21.Text = "有効加湿量"
		Me._lblSentei_23.BackColor = System.Drawing.Color.Transparent
		Me._lblSentei_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSentei_23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSentei_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSentei_23.Location = New System.Drawing.Point(136, 8)
		Me._lblSentei_23.Name = "_lblSentei_23"
		Me._lblSentei_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSentei_23.Size = New System.Drawing.Size(33, 18)
		Me._lblSentei_23.TabIndex = 42
		Me._lblSentei_23.Text = "kg/h"
		Me._lblSentei_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblYukouKashitsu.BackColor = System.Drawing.Color.Transparent
		Me.lblYukouKashitsu.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblYukouKashitsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblYukouKashitsu.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblYukouKashitsu.Location = New System.Drawing.Point(88, 8)
		Me.lblYukouKashitsu.Name = "lblYukouKashitsu"
		Me.lblYukouKashitsu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblYukouKashitsu.Size = New System.Drawing.Size(50, 15)
		Me.lblYukouKashitsu.TabIndex = 41
		Me.lblYukouKashitsu.Text = "....."
		Me.lblYukouKashitsu.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._picSentei_14.BackColor = System.Drawing.SystemColors.Control
		Me._picSentei_14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._picSentei_14.Controls.Add(Me._lblSentei_20)
		Me._picSentei_14.Controls.Add(Me.lblKasitsuki)
		Me._picSentei_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._picSentei_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picSentei_14.Location = New System.Drawing.Point(8, 216)
		Me._picSentei_14.Name = "_picSentei_14"
		Me._picSentei_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picSentei_14.Size = New System.Drawing.Size(185, 33)
		Me._picSentei_14.TabIndex = 37
		Me._lblSentei_20.BackColor = System.Drawing.Color.Transparent
		Me._lblSentei_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSentei_20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSentei_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSentei_20.Location = New System.Drawing.Point(4, 8)
		Me._lblSentei_20.Name = "_lblSentei_20"
		Me._lblSentei_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSentei_20.Size = New System.Drawing.Size(53, 17)
		Me._lblSentei_20.TabIndex = 39
		Me._lblSentei_20.Text = "加湿器"
		Me.lblKasitsuki.BackColor = System.Drawing.Color.Transparent
		Me.lblKasitsuki.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblKasitsuki.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblKasitsuki.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblKasitsuki.Location = New System.Drawing.Point(64, 8)
		Me.lblKasitsuki.Name = "lblKasitsuki"
		Me.lblKasitsuki.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblKasitsuki.Size = New System.Drawing.Size(109, 17)
		Me.lblKasitsuki.TabIndex = 38
		Me.lblKasitsuki.Text = "加圧水噴霧式"
		Me._picSentei_20.BackColor = System.Drawing.SystemColors.Control
		Me._picSentei_20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._picSentei_20.Controls.Add(Me._lblSentei_19)
		Me._picSentei_20.Controls.Add(Me.Label7)
		Me._picSentei_20.Controls.Add(Me.lblSenGT)
		Me._picSentei_20.Controls.Add(Me._lblSentei_12)
		Me._picSentei_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._picSentei_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picSentei_20.Location = New System.Drawing.Point(8, 216)
		Me._picSentei_20.Name = "_picSentei_20"
		Me._picSentei_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picSentei_20.Size = New System.Drawing.Size(552, 33)
		Me._picSentei_20.TabIndex = 46
		Me._lblSentei_19.BackColor = System.Drawing.Color.Transparent
		Me._lblSentei_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSentei_19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSentei_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSentei_19.Location = New System.Drawing.Point(4, 8)
		Me._lblSentei_19.Name = "_lblSentei_19"
		Me._lblSentei_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSentei_19.Size = New System.Drawing.Size(133, 17)
		Me._lblSentei_19.TabIndex = 50
		Me._lblSentei_19.Text = "噴霧量 ＧT [kg/h]"
		Me._lblSentei_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(140, 0)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(3, 31)
		Me.Label7.TabIndex = 49
		Me.lblSenGT.BackColor = System.Drawing.Color.Transparent
		Me.lblSenGT.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSenGT.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblSenGT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSenGT.Location = New System.Drawing.Point(260, 8)
		Me.lblSenGT.Name = "lblSenGT"
		Me.lblSenGT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSenGT.Size = New System.Drawing.Size(173, 17)
		Me.lblSenGT.TabIndex = 48
		Me.lblSenGT.Text = "....／....＝ ...."
		Me._lblSentei_12.BackColor = System.Drawing.Color.Transparent
		Me._lblSentei_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSentei_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblSentei_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSentei_12.Location = New System.Drawing.Point(148, 8)
		Me._lblSentei_12.Name = "_lblSentei_12"
		Me._lblSentei_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSentei_12.Size = New System.Drawing.Size(105, 17)
		Me._lblSentei_12.TabIndex = 47
		Me._lblSentei_12.Text = "ＧT=Ｇs／η＝"
		Me._lblSentei_12.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._tabMACU_TabPage6.BackColor = System.Drawing.SystemColors.Control
		Me._tabMACU_TabPage6.Controls.Add(Me._pnlMACU_6)
		Me._tabMACU_TabPage6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._tabMACU_TabPage6.Location = New System.Drawing.Point(4, 29)
		Me._tabMACU_TabPage6.Name = "_tabMACU_TabPage6"
		Me._tabMACU_TabPage6.Size = New System.Drawing.Size(573, 274)
		Me._tabMACU_TabPage6.TabIndex = 6
		Me._tabMACU_TabPage6.Text = "空気線図"
		Me._pnlMACU_6.BackColor = System.Drawing.SystemColors.Control
		Me._pnlMACU_6.Controls.Add(Me.lblWaitMessage)
		Me._pnlMACU_6.Controls.Add(Me.Panel1)
		Me._pnlMACU_6.Controls.Add(Me.cmdExtend)
		Me._pnlMACU_6.Controls.Add(Me.stbAirCond)
		Me._pnlMACU_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._pnlMACU_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._pnlMACU_6.Location = New System.Drawing.Point(4, 4)
		Me._pnlMACU_6.Name = "_pnlMACU_6"
		Me._pnlMACU_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._pnlMACU_6.Size = New System.Drawing.Size(574, 270)
		Me._pnlMACU_6.TabIndex = 35
		Me.lblWaitMessage.BackColor = System.Drawing.SystemColors.Control
		Me.lblWaitMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblWaitMessage.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblWaitMessage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblWaitMessage.Location = New System.Drawing.Point(188, 31)
		Me.lblWaitMessage.Name = "lblWaitMessage"
		Me.lblWaitMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblWaitMessage.Size = New System.Drawing.Size(173, 21)
		Me.lblWaitMessage.TabIndex = 123
		Me.lblWaitMessage.Text = "ただいま、描画中です。"
		Me.lblWaitMessage.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblWaitMessage.Visible = False
		Me.Panel1.AutoScroll = True
		Me.Panel1.Controls.Add(Me.Picture1)
		Me.Panel1.Location = New System.Drawing.Point(0, 24)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(570, 240)
		Me.Panel1.TabIndex = 208
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(569, 300)
		Me.Picture1.TabIndex = 209
		Me.Picture1.TabStop = False
		Me.Picture1.Visible = False
		Me.cmdExtend.BackColor = System.Drawing.SystemColors.Control
		Me.cmdExtend.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdExtend.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdExtend.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdExtend.Location = New System.Drawing.Point(500, 0)
		Me.cmdExtend.Name = "cmdExtend"
		Me.cmdExtend.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdExtend.Size = New System.Drawing.Size(69, 21)
		Me.cmdExtend.TabIndex = 30
		Me.cmdExtend.Text = "拡大描画"
		Me.cmdExtend.UseVisualStyleBackColor = False
		Me.stbAirCond.BackColor = System.Drawing.SystemColors.Control
		Me.stbAirCond.Dock = System.Windows.Forms.DockStyle.None
		Me.stbAirCond.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.stbAirCond.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.stbAirCond.Items.AddRange(New System.Windows.Forms.ToolStripItem(){Me._stbAirCond_Panel1, Me._stbAirCond_Panel2, Me._stbAirCond_Panel3, Me._stbAirCond_Panel4, Me._stbAirCond_Panel5, Me._stbAirCond_Panel6})
		Me.stbAirCond.Location = New System.Drawing.Point(0, 0)
		Me.stbAirCond.Name = "stbAirCond"
		Me.stbAirCond.Size = New System.Drawing.Size(441, 24)
		Me.stbAirCond.SizingGrip = False
		Me.stbAirCond.TabIndex = 124
		Me._stbAirCond_Panel1.AutoSize = False
		Me._stbAirCond_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._stbAirCond_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me._stbAirCond_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me._stbAirCond_Panel1.Name = "_stbAirCond_Panel1"
		Me._stbAirCond_Panel1.Size = New System.Drawing.Size(114, 24)
		Me._stbAirCond_Panel1.Text = "冷房吹出温度差"
		Me._stbAirCond_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._stbAirCond_Panel1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me._stbAirCond_Panel2.AutoSize = False
		Me._stbAirCond_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._stbAirCond_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._stbAirCond_Panel2.Margin = New System.Windows.Forms.Padding(0)
		Me._stbAirCond_Panel2.Name = "_stbAirCond_Panel2"
		Me._stbAirCond_Panel2.Size = New System.Drawing.Size(61, 24)
		Me._stbAirCond_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._stbAirCond_Panel2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me._stbAirCond_Panel3.AutoSize = False
		Me._stbAirCond_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._stbAirCond_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me._stbAirCond_Panel3.Margin = New System.Windows.Forms.Padding(0)
		Me._stbAirCond_Panel3.Name = "_stbAirCond_Panel3"
		Me._stbAirCond_Panel3.Size = New System.Drawing.Size(114, 24)
		Me._stbAirCond_Panel3.Text = "暖房吹出温度差"
		Me._stbAirCond_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._stbAirCond_Panel3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me._stbAirCond_Panel4.AutoSize = False
		Me._stbAirCond_Panel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._stbAirCond_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._stbAirCond_Panel4.Margin = New System.Windows.Forms.Padding(0)
		Me._stbAirCond_Panel4.Name = "_stbAirCond_Panel4"
		Me._stbAirCond_Panel4.Size = New System.Drawing.Size(61, 24)
		Me._stbAirCond_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._stbAirCond_Panel4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me._stbAirCond_Panel5.AutoSize = False
		Me._stbAirCond_Panel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._stbAirCond_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me._stbAirCond_Panel5.Margin = New System.Windows.Forms.Padding(0)
		Me._stbAirCond_Panel5.Name = "_stbAirCond_Panel5"
		Me._stbAirCond_Panel5.Size = New System.Drawing.Size(20, 24)
		Me._stbAirCond_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me._stbAirCond_Panel6.AutoSize = False
		Me._stbAirCond_Panel6.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._stbAirCond_Panel6.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._stbAirCond_Panel6.Margin = New System.Windows.Forms.Padding(0)
		Me._stbAirCond_Panel6.Name = "_stbAirCond_Panel6"
		Me._stbAirCond_Panel6.Size = New System.Drawing.Size(54, 24)
		Me._stbAirCond_Panel6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._stbAirCond_Panel6.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
		Me.stbHeading.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.stbHeading.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem(){Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4})
		Me.stbHeading.Location = New System.Drawing.Point(0, 0)
		Me.stbHeading.Name = "stbHeading"
		Me.stbHeading.Size = New System.Drawing.Size(594, 22)
		Me.stbHeading.SizingGrip = False
		Me.stbHeading.TabIndex = 34
		Me._stbHeading_Panel1.AutoSize = False
		Me._stbHeading_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._stbHeading_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me._stbHeading_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me._stbHeading_Panel1.Name = "_stbHeading_Panel1"
		Me._stbHeading_Panel1.Size = New System.Drawing.Size(67, 22)
		Me._stbHeading_Panel1.Text = "系統記号"
		Me._stbHeading_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._stbHeading_Panel1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me._stbHeading_Panel2.AutoSize = False
		Me._stbHeading_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._stbHeading_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._stbHeading_Panel2.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
		Me._stbHeading_Panel2.Name = "_stbHeading_Panel2"
		Me._stbHeading_Panel2.Size = New System.Drawing.Size(86, 21)
		Me._stbHeading_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me._stbHeading_Panel3.AutoSize = False
		Me._stbHeading_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._stbHeading_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me._stbHeading_Panel3.Margin = New System.Windows.Forms.Padding(0)
		Me._stbHeading_Panel3.Name = "_stbHeading_Panel3"
		Me._stbHeading_Panel3.Size = New System.Drawing.Size(67, 22)
		Me._stbHeading_Panel3.Text = "系統名称"
		Me._stbHeading_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._stbHeading_Panel3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me._stbHeading_Panel4.AutoSize = False
		Me._stbHeading_Panel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._stbHeading_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._stbHeading_Panel4.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
		Me._stbHeading_Panel4.Name = "_stbHeading_Panel4"
		Me._stbHeading_Panel4.Size = New System.Drawing.Size(174, 21)
		Me._stbHeading_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblErrMessage.BackColor = System.Drawing.SystemColors.Control
		Me.lblErrMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblErrMessage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblErrMessage.Location = New System.Drawing.Point(4, 338)
		Me.lblErrMessage.Name = "lblErrMessage"
		Me.lblErrMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblErrMessage.Size = New System.Drawing.Size(425, 23)
		Me.lblErrMessage.TabIndex = 33
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(594, 366)
		Me.ControlBox = False
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Controls.Add(Me.tabMACU)
		Me.Controls.Add(Me.stbHeading)
		Me.Controls.Add(Me.lblErrMessage)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Location = New System.Drawing.Point(52, 103)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmMACU"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowIcon = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "ユニット形空気調和機の算定"
		Me.tabMACU.ResumeLayout(False)
		Me._tabMACU_TabPage0.ResumeLayout(False)
		Me._pnlMACU_0.ResumeLayout(False)
		Me._pnlMACU_0.PerformLayout()
		Me.pnlKashitsu.ResumeLayout(False)
		Me.pnlKashitsu.PerformLayout()
		CType(Me._picUNIT_6, System.ComponentModel.ISupportInitialize).EndInit()
		Me.picKoukanki.ResumeLayout(False)
		Me.pnlKoritsuDanbo.ResumeLayout(False)
		Me.pnlKoritsuDanbo.PerformLayout()
		Me.pnlKoritsuReibo.ResumeLayout(False)
		Me.pnlKoritsuReibo.PerformLayout()
		Me._tabMACU_TabPage1.ResumeLayout(False)
		Me._pnlMACU_1.ResumeLayout(False)
		Me._pnlMACU_1.PerformLayout()
		CType(Me.spdAirCond_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdAirCond_0_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me._tabMACU_TabPage2.ResumeLayout(False)
		Me._pnlMACU_2.ResumeLayout(False)
		CType(Me.spdAirCond_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdAirCond_1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me._tabMACU_TabPage3.ResumeLayout(False)
		Me._pnlMACU_3.ResumeLayout(False)
		Me._pnlMACU_3.PerformLayout()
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
		Me._pnlMACU_4.ResumeLayout(False)
		Me.Picture2.ResumeLayout(False)
		Me.Picture2.PerformLayout()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture3.ResumeLayout(False)
		Me.Picture3.PerformLayout()
		CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
		Me._tabMACU_TabPage5.ResumeLayout(False)
		Me._pnlMACU_5.ResumeLayout(False)
		Me.Picture4.ResumeLayout(False)
		CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture6.ResumeLayout(False)
		Me.Picture7.ResumeLayout(False)
		Me.Picture8.ResumeLayout(False)
		Me.Picture5.ResumeLayout(False)
		Me._picSentei_16.ResumeLayout(False)
		Me._picSentei_15.ResumeLayout(False)
		Me._picSentei_14.ResumeLayout(False)
		Me._picSentei_20.ResumeLayout(False)
		Me._tabMACU_TabPage6.ResumeLayout(False)
		Me._pnlMACU_6.ResumeLayout(False)
		Me._pnlMACU_6.PerformLayout()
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
