Partial Class frmMDCU
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        '
        'Label58
        '
        Label58.Size = New System.Drawing.Size(91, 41)
        Label58.TabIndex = 221
        Label58.Text = "出口空気 温度"
        Label58.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Label58.Visible = False
        '
        '_tabMACU_TabPage6
        '
        _tabMACU_TabPage6.BackColor = System.Drawing.SystemColors.Control
        _tabMACU_TabPage6.Controls.Add(_pnlMACU_6)
        _tabMACU_TabPage6.Font = New System.Drawing.Font("MS PGothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _tabMACU_TabPage6.Location = New System.Drawing.Point(4, 29)
        _tabMACU_TabPage6.Margin = New System.Windows.Forms.Padding(4)
        _tabMACU_TabPage6.Name = "_tabMACU_TabPage6"
        _tabMACU_TabPage6.Size = New System.Drawing.Size(718, 351)
        _tabMACU_TabPage6.TabIndex = 6
        _tabMACU_TabPage6.Text = "空気線図"
        '
        '_pnlMACU_6
        '
        _pnlMACU_6.BackColor = System.Drawing.SystemColors.Control
        _pnlMACU_6.Controls.Add(lblWaitMessage)
        _pnlMACU_6.Controls.Add(Panel1)
        _pnlMACU_6.Controls.Add(cmdExtend)
        _pnlMACU_6.Controls.Add(stbAirCond)
        _pnlMACU_6.Cursor = System.Windows.Forms.Cursors.Default
        _pnlMACU_6.ForeColor = System.Drawing.SystemColors.ControlText
        _pnlMACU_6.Location = New System.Drawing.Point(5, 5)
        _pnlMACU_6.Margin = New System.Windows.Forms.Padding(4)
        _pnlMACU_6.Name = "_pnlMACU_6"
        _pnlMACU_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        _pnlMACU_6.Size = New System.Drawing.Size(718, 338)
        _pnlMACU_6.TabIndex = 35
        '
        'lblWaitMessage
        '
        lblWaitMessage.BackColor = System.Drawing.SystemColors.Control
        lblWaitMessage.Cursor = System.Windows.Forms.Cursors.Default
        lblWaitMessage.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        lblWaitMessage.ForeColor = System.Drawing.SystemColors.ControlText
        lblWaitMessage.Location = New System.Drawing.Point(235, 39)
        lblWaitMessage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblWaitMessage.Name = "lblWaitMessage"
        lblWaitMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblWaitMessage.Size = New System.Drawing.Size(216, 26)
        lblWaitMessage.TabIndex = 123
        lblWaitMessage.Text = "ただいま、描画中です。"
        lblWaitMessage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        lblWaitMessage.Visible = False
        '
        'Panel1
        '
        Panel1.AutoScroll = True
        Panel1.Controls.Add(Picture1)
        Panel1.Location = New System.Drawing.Point(0, 30)
        Panel1.Margin = New System.Windows.Forms.Padding(4)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(712, 300)
        Panel1.TabIndex = 208
        '
        'Picture1
        '
        Picture1.BackColor = System.Drawing.SystemColors.Window
        Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Picture1.Font = New System.Drawing.Font("MS Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Picture1.Location = New System.Drawing.Point(0, 0)
        Picture1.Margin = New System.Windows.Forms.Padding(4)
        Picture1.Name = "Picture1"
        Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Picture1.Size = New System.Drawing.Size(711, 374)
        Picture1.TabIndex = 209
        Picture1.TabStop = False
        Picture1.Visible = False
        '
        'cmdExtend
        '
        cmdExtend.BackColor = System.Drawing.SystemColors.Control
        cmdExtend.Cursor = System.Windows.Forms.Cursors.Default
        cmdExtend.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cmdExtend.ForeColor = System.Drawing.SystemColors.ControlText
        cmdExtend.Location = New System.Drawing.Point(625, 0)
        cmdExtend.Margin = New System.Windows.Forms.Padding(4)
        cmdExtend.Name = "cmdExtend"
        cmdExtend.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdExtend.Size = New System.Drawing.Size(86, 26)
        cmdExtend.TabIndex = 30
        cmdExtend.Text = "拡大描画"
        cmdExtend.UseVisualStyleBackColor = False
        '
        'stbAirCond
        '
        stbAirCond.BackColor = System.Drawing.SystemColors.Control
        stbAirCond.Dock = System.Windows.Forms.DockStyle.None
        stbAirCond.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        stbAirCond.ImageScalingSize = New System.Drawing.Size(20, 20)
        stbAirCond.Items.AddRange(New System.Windows.Forms.ToolStripItem() {_stbAirCond_Panel1, _stbAirCond_Panel2, _stbAirCond_Panel3, _stbAirCond_Panel4, _stbAirCond_Panel5, _stbAirCond_Panel6})
        stbAirCond.Location = New System.Drawing.Point(0, 0)
        stbAirCond.Name = "stbAirCond"
        stbAirCond.Padding = New System.Windows.Forms.Padding(1, 0, 18, 0)
        stbAirCond.Size = New System.Drawing.Size(445, 24)
        stbAirCond.SizingGrip = False
        stbAirCond.TabIndex = 124
        '
        '_stbAirCond_Panel1
        '
        _stbAirCond_Panel1.AutoSize = False
        _stbAirCond_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        _stbAirCond_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        _stbAirCond_Panel1.Margin = New System.Windows.Forms.Padding(0)
        _stbAirCond_Panel1.Name = "_stbAirCond_Panel1"
        _stbAirCond_Panel1.Size = New System.Drawing.Size(114, 24)
        _stbAirCond_Panel1.Text = "冷房吹出温度差"
        _stbAirCond_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        _stbAirCond_Panel1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbAirCond_Panel2
        '
        _stbAirCond_Panel2.AutoSize = False
        _stbAirCond_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        _stbAirCond_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        _stbAirCond_Panel2.Margin = New System.Windows.Forms.Padding(0)
        _stbAirCond_Panel2.Name = "_stbAirCond_Panel2"
        _stbAirCond_Panel2.Size = New System.Drawing.Size(61, 24)
        _stbAirCond_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        _stbAirCond_Panel2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbAirCond_Panel3
        '
        _stbAirCond_Panel3.AutoSize = False
        _stbAirCond_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        _stbAirCond_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        _stbAirCond_Panel3.Margin = New System.Windows.Forms.Padding(0)
        _stbAirCond_Panel3.Name = "_stbAirCond_Panel3"
        _stbAirCond_Panel3.Size = New System.Drawing.Size(114, 24)
        _stbAirCond_Panel3.Text = "暖房吹出温度差"
        _stbAirCond_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        _stbAirCond_Panel3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbAirCond_Panel4
        '
        _stbAirCond_Panel4.AutoSize = False
        _stbAirCond_Panel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        _stbAirCond_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        _stbAirCond_Panel4.Margin = New System.Windows.Forms.Padding(0)
        _stbAirCond_Panel4.Name = "_stbAirCond_Panel4"
        _stbAirCond_Panel4.Size = New System.Drawing.Size(61, 24)
        _stbAirCond_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        _stbAirCond_Panel4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbAirCond_Panel5
        '
        _stbAirCond_Panel5.AutoSize = False
        _stbAirCond_Panel5.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        _stbAirCond_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        _stbAirCond_Panel5.Margin = New System.Windows.Forms.Padding(0)
        _stbAirCond_Panel5.Name = "_stbAirCond_Panel5"
        _stbAirCond_Panel5.Size = New System.Drawing.Size(20, 24)
        _stbAirCond_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbAirCond_Panel6
        '
        _stbAirCond_Panel6.AutoSize = False
        _stbAirCond_Panel6.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        _stbAirCond_Panel6.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        _stbAirCond_Panel6.Margin = New System.Windows.Forms.Padding(0)
        _stbAirCond_Panel6.Name = "_stbAirCond_Panel6"
        _stbAirCond_Panel6.Size = New System.Drawing.Size(54, 24)
        _stbAirCond_Panel6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        _stbAirCond_Panel6.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ContextMenuStrip1
        '
        ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        ContextMenuStrip1.Name = "ContextMenuStrip1"
        ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'stbHeading
        '
        stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        stbHeading.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        stbHeading.ImageScalingSize = New System.Drawing.Size(20, 20)
        stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {_stbHeading_Panel1, _stbHeading_Panel2, _stbHeading_Panel3, _stbHeading_Panel4})
        stbHeading.Location = New System.Drawing.Point(0, 0)
        stbHeading.Name = "stbHeading"
        stbHeading.Padding = New System.Windows.Forms.Padding(1, 0, 18, 0)
        stbHeading.Size = New System.Drawing.Size(742, 22)
        stbHeading.SizingGrip = False
        stbHeading.TabIndex = 34
        '
        '_stbHeading_Panel1
        '
        _stbHeading_Panel1.AutoSize = False
        _stbHeading_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        _stbHeading_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        _stbHeading_Panel1.Margin = New System.Windows.Forms.Padding(0)
        _stbHeading_Panel1.Name = "_stbHeading_Panel1"
        _stbHeading_Panel1.Size = New System.Drawing.Size(67, 22)
        _stbHeading_Panel1.Text = "系統記号"
        _stbHeading_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        _stbHeading_Panel1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbHeading_Panel2
        '
        _stbHeading_Panel2.AutoSize = False
        _stbHeading_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        _stbHeading_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        _stbHeading_Panel2.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        _stbHeading_Panel2.Name = "_stbHeading_Panel2"
        _stbHeading_Panel2.Size = New System.Drawing.Size(86, 21)
        _stbHeading_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel3
        '
        _stbHeading_Panel3.AutoSize = False
        _stbHeading_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        _stbHeading_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        _stbHeading_Panel3.Margin = New System.Windows.Forms.Padding(0)
        _stbHeading_Panel3.Name = "_stbHeading_Panel3"
        _stbHeading_Panel3.Size = New System.Drawing.Size(67, 22)
        _stbHeading_Panel3.Text = "系統名称"
        _stbHeading_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        _stbHeading_Panel3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbHeading_Panel4
        '
        _stbHeading_Panel4.AutoSize = False
        _stbHeading_Panel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        _stbHeading_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        _stbHeading_Panel4.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        _stbHeading_Panel4.Name = "_stbHeading_Panel4"
        _stbHeading_Panel4.Size = New System.Drawing.Size(174, 21)
        _stbHeading_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblErrMessage
        '
        lblErrMessage.BackColor = System.Drawing.SystemColors.Control
        lblErrMessage.Cursor = System.Windows.Forms.Cursors.Default
        lblErrMessage.ForeColor = System.Drawing.SystemColors.ControlText
        lblErrMessage.Location = New System.Drawing.Point(5, 422)
        lblErrMessage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblErrMessage.Name = "lblErrMessage"
        lblErrMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblErrMessage.Size = New System.Drawing.Size(531, 29)
        lblErrMessage.TabIndex = 33
        '
        'txtQoMINQo
        '
        txtQoMINQo.AcceptsReturn = True
        txtQoMINQo.BackColor = System.Drawing.SystemColors.Window
        txtQoMINQo.Cursor = System.Windows.Forms.Cursors.IBeam
        txtQoMINQo.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        txtQoMINQo.ForeColor = System.Drawing.SystemColors.WindowText
        txtQoMINQo.ImeMode = System.Windows.Forms.ImeMode.Off
        txtQoMINQo.Location = New System.Drawing.Point(466, 291)
        txtQoMINQo.Margin = New System.Windows.Forms.Padding(4)
        txtQoMINQo.MaxLength = 4
        txtQoMINQo.Name = "txtQoMINQo"
        txtQoMINQo.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtQoMINQo.Size = New System.Drawing.Size(60, 26)
        txtQoMINQo.TabIndex = 9
        txtQoMINQo.Tag = "3,1,0.1,1"
        txtQoMINQo.Text = "0.00"
        '
        'Label3
        '
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.Cursor = System.Windows.Forms.Cursors.Default
        Label3.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Label3.Location = New System.Drawing.Point(356, 295)
        Label3.Margin = New System.Windows.Forms.Padding(0)
        Label3.Name = "Label3"
        Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label3.Size = New System.Drawing.Size(108, 21)
        Label3.TabIndex = 117
        Label3.Text = "QoMIN/Qo＝"
        '
        'frmMDCU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(742, 458)
        Me.ControlBox = False
        Me.Controls.Add(cmdOK)
        Me.Controls.Add(cmdCANCEL)
        Me.Controls.Add(tabMACU)
        Me.Controls.Add(stbHeading)
        Me.Controls.Add(lblErrMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("MS PGothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(52, 103)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Me.THIS_FORM_NAME
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "ユニット形空気調和機の算定"
        tabMACU.ResumeLayout(False)
        _tabMACU_TabPage0.ResumeLayout(False)
        _pnlMACU_0.ResumeLayout(False)
        _pnlMACU_0.PerformLayout()
        pnlSennetsuJoken.ResumeLayout(False)
        pnlSennetsuJoken.PerformLayout()
        pnlKashitsu.ResumeLayout(False)
        pnlKashitsu.PerformLayout()
        CType(_picUNIT_6, System.ComponentModel.ISupportInitialize).EndInit()
        _tabMACU_TabPage1.ResumeLayout(False)
        _pnlMACU_1.ResumeLayout(False)
        _pnlMACU_1.PerformLayout()
        CType(spdAirCond_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(spdAirCond_0_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        _tabMACU_TabPage2.ResumeLayout(False)
        _pnlMACU_2.ResumeLayout(False)
        CType(spdAirCond_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(spdAirCond_1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Frame1.ResumeLayout(False)
        Frame1.PerformLayout()
        _tabMACU_TabPage3.ResumeLayout(False)
        _pnlMACU_3.ResumeLayout(False)
        _pnlMACU_3.PerformLayout()
        CType(_picUNIT_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(_picUNIT_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(_picUNIT_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(_picUNIT_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(_picUNIT_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(spdSoufuuKei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(spdSoufuuKei_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(spdSoufuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(spdSoufuu_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(spdTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(spdTitle_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        _fraOndosa_1.ResumeLayout(False)
        _fraOndosa_0.ResumeLayout(False)
        _tabMACU_TabPage4.ResumeLayout(False)
        _pnlMACU_4.ResumeLayout(False)
        Panel3.ResumeLayout(False)
        _picSentei_20.ResumeLayout(False)
        Picture2.ResumeLayout(False)
        Picture2.PerformLayout()
        CType(_Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(_picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
        Picture3.ResumeLayout(False)
        Picture3.PerformLayout()
        _tabMACU_TabPage5.ResumeLayout(False)
        _pnlMACU_5.ResumeLayout(False)
        Panel4.ResumeLayout(False)
        Panel4.PerformLayout()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(_picUNIT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Panel5.ResumeLayout(False)
        Panel5.PerformLayout()
        _tabMACU_TabPage6.ResumeLayout(False)
        _pnlMACU_6.ResumeLayout(False)
        _pnlMACU_6.PerformLayout()
        Panel1.ResumeLayout(False)
        CType(Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        stbAirCond.ResumeLayout(False)
        stbAirCond.PerformLayout()
        stbHeading.ResumeLayout(False)
        stbHeading.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
