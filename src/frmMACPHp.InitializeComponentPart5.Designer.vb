Partial Class frmMACPHp
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Me._imnKasitsuki_0.BackColor = System.Drawing.SystemColors.Window
        Me._imnKasitsuki_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imnKasitsuki_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._imnKasitsuki_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._imnKasitsuki_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._imnKasitsuki_0.Location = New System.Drawing.Point(176, 23)
        Me._imnKasitsuki_0.MaxLength = 4
        Me._imnKasitsuki_0.Name = "_imnKasitsuki_0"
        Me._imnKasitsuki_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._imnKasitsuki_0.Size = New System.Drawing.Size(45, 22)
        Me._imnKasitsuki_0.TabIndex = 26
        Me._imnKasitsuki_0.Tag = "4,1,0.0,99.9"
        Me._imnKasitsuki_0.Text = "0.0"
        '
        'cboKasitsuki
        '
        Me.cboKasitsuki.BackColor = System.Drawing.SystemColors.Window
        Me.cboKasitsuki.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboKasitsuki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKasitsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKasitsuki.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboKasitsuki.Location = New System.Drawing.Point(133, 1)
        Me.cboKasitsuki.Name = "cboKasitsuki"
        Me.cboKasitsuki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboKasitsuki.Size = New System.Drawing.Size(139, 21)
        Me.cboKasitsuki.TabIndex = 25
        '
        '_lblPlan_5
        '
        Me._lblPlan_5.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_5.Location = New System.Drawing.Point(0, 12)
        Me._lblPlan_5.Name = "_lblPlan_5"
        Me._lblPlan_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_5.Size = New System.Drawing.Size(21, 57)
        Me._lblPlan_5.TabIndex = 191
        Me._lblPlan_5.Text = "加湿器"
        Me._lblPlan_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(24, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(3, 87)
        Me.Label13.TabIndex = 190
        '
        '_lblPlan_24
        '
        Me._lblPlan_24.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_24.Location = New System.Drawing.Point(34, 4)
        Me._lblPlan_24.Name = "_lblPlan_24"
        Me._lblPlan_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_24.Size = New System.Drawing.Size(90, 17)
        Me._lblPlan_24.TabIndex = 189
        Me._lblPlan_24.Text = "形式"
        '
        '_lblPlan_25
        '
        Me._lblPlan_25.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_25.Location = New System.Drawing.Point(34, 26)
        Me._lblPlan_25.Name = "_lblPlan_25"
        Me._lblPlan_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_25.Size = New System.Drawing.Size(124, 17)
        Me._lblPlan_25.TabIndex = 188
        Me._lblPlan_25.Text = "加湿量      [kg/h]"
        '
        '_lblPlan_26
        '
        Me._lblPlan_26.BackColor = System.Drawing.Color.Transparent
        Me._lblPlan_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPlan_26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPlan_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPlan_26.Location = New System.Drawing.Point(34, 47)
        Me._lblPlan_26.Name = "_lblPlan_26"
        Me._lblPlan_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPlan_26.Size = New System.Drawing.Size(122, 16)
        Me._lblPlan_26.TabIndex = 187
        Me._lblPlan_26.Text = "消費電力     [kW]"
        '
        '_lblChuui_4
        '
        Me._lblChuui_4.BackColor = System.Drawing.Color.Transparent
        Me._lblChuui_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblChuui_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblChuui_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblChuui_4.Location = New System.Drawing.Point(34, 2)
        Me._lblChuui_4.Name = "_lblChuui_4"
        Me._lblChuui_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblChuui_4.Size = New System.Drawing.Size(121, 17)
        Me._lblChuui_4.TabIndex = 32
        Me._lblChuui_4.Text = "は選定図表の範囲外"
        '
        '_lblChuui_3
        '
        Me._lblChuui_3.AutoSize = True
        Me._lblChuui_3.BackColor = System.Drawing.Color.Yellow
        Me._lblChuui_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblChuui_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblChuui_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblChuui_3.ForeColor = System.Drawing.Color.Red
        Me._lblChuui_3.Location = New System.Drawing.Point(2, 1)
        Me._lblChuui_3.Name = "_lblChuui_3"
        Me._lblChuui_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblChuui_3.Size = New System.Drawing.Size(31, 14)
        Me._lblChuui_3.TabIndex = 33
        Me._lblChuui_3.Text = "数字"
        Me._lblChuui_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'stbHeading
        '
        Me.stbHeading.BackColor = System.Drawing.SystemColors.Control
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4, Me._stbHeading_Panel5, Me._stbHeading_Panel6, Me._stbHeading_Panel7, Me._stbHeading_Panel8, Me._stbHeading_Panel9, Me._stbHeading_Panel10})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(587, 22)
        Me.stbHeading.SizingGrip = False
        Me.stbHeading.TabIndex = 29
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
        Me._stbHeading_Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel2.Name = "_stbHeading_Panel2"
        Me._stbHeading_Panel2.Size = New System.Drawing.Size(81, 22)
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
        Me._stbHeading_Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel4.Name = "_stbHeading_Panel4"
        Me._stbHeading_Panel4.Size = New System.Drawing.Size(147, 22)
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
        Me._stbHeading_Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel6.Name = "_stbHeading_Panel6"
        Me._stbHeading_Panel6.Size = New System.Drawing.Size(54, 22)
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
        'lblErrMessage
        '
        Me.lblErrMessage.BackColor = System.Drawing.SystemColors.Control
        Me.lblErrMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblErrMessage.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblErrMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblErrMessage.Location = New System.Drawing.Point(4, 341)
        Me.lblErrMessage.Name = "lblErrMessage"
        Me.lblErrMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblErrMessage.Size = New System.Drawing.Size(421, 29)
        Me.lblErrMessage.TabIndex = 31
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me._lblChuui_4)
        Me.Panel1.Controls.Add(Me._lblChuui_3)
        Me.Panel1.Location = New System.Drawing.Point(431, 29)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(160, 17)
        Me.Panel1.TabIndex = 34
        Me.Panel1.Visible = False
        '
        'frmMACPHp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(587, 373)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.tabMACP)
        Me.Controls.Add(Me.stbHeading)
        Me.Controls.Add(Me.lblErrMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(202, 346)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMACPHp"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "空気熱源ヒートポンプパッケージ形空気調和機の算定"
        Me.tabMACP.ResumeLayout(False)
        Me._tabMACP_TabPage0.ResumeLayout(False)
        Me._pnlMACP_0.ResumeLayout(False)
        Me._picBasic_4.ResumeLayout(False)
        Me._picBasic_3.ResumeLayout(False)
        Me._picBasic_0.ResumeLayout(False)
        Me._picBasic_0.PerformLayout()
        Me._picBasic_1.ResumeLayout(False)
        Me._picBasic_1.PerformLayout()
        Me._picBasic_2.ResumeLayout(False)
        Me._tabMACP_TabPage1.ResumeLayout(False)
        Me._pnlMACP_1.ResumeLayout(False)
        Me.Picture9.ResumeLayout(False)
        Me.Picture10.ResumeLayout(False)
        Me.Picture10.PerformLayout()
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture11.ResumeLayout(False)
        Me.Picture11.PerformLayout()
        Me._tabMACP_TabPage2.ResumeLayout(False)
        Me._pnlMACP_2.ResumeLayout(False)
        Me.Picture12.ResumeLayout(False)
        Me.Picture13.ResumeLayout(False)
        Me._tabMACP_TabPage3.ResumeLayout(False)
        Me._pnlMACP_3.ResumeLayout(False)
        Me._pnlMACP_3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Picture15.ResumeLayout(False)
        Me.Picture16.ResumeLayout(False)
        Me._tabMACP_TabPage4.ResumeLayout(False)
        Me._pnlMACP_4.ResumeLayout(False)
        Me.Picture7.ResumeLayout(False)
        Me.Picture5.ResumeLayout(False)
        Me.Picture2.ResumeLayout(False)
        Me.Picture2.PerformLayout()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture8.ResumeLayout(False)
        Me.Picture6.ResumeLayout(False)
        Me.Picture3.ResumeLayout(False)
        Me._picHeterP_0.ResumeLayout(False)
        Me._picHeterP_0.PerformLayout()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._picHeterP_1.ResumeLayout(False)
        Me._picHeterP_1.PerformLayout()
        Me._picHeterP_2.ResumeLayout(False)
        Me._picHeterP_2.PerformLayout()
        Me.Picture4.ResumeLayout(False)
        Me.Picture4.PerformLayout()
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
