<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmKRQE
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents picUNIT As System.Windows.Forms.PictureBox
    Public WithEvents txtPS As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents lblQE As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdCLOSE As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないで下さい。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.picUNIT = New System.Windows.Forms.PictureBox
        Me.txtPS = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.lblQE = New System.Windows.Forms.Label
		Me.cmdCLOSE = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.Frame1.SuspendLayout()
		CType(Me.picUNIT, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(picUNIT)
		Me.Frame1.Controls.Add(txtPS)
		Me.Frame1.Controls.Add(Label1)
		Me.Frame1.Controls.Add(Label2)
		Me.Frame1.Controls.Add(lblQE)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 4)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(405, 73)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.picUNIT.BackColor = System.Drawing.SystemColors.Control
		Me.picUNIT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picUNIT.Cursor = System.Windows.Forms.Cursors.Default
		Me.picUNIT.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.picUNIT.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picUNIT.Location = New System.Drawing.Point(244, 41)
		Me.picUNIT.Name = "picUNIT"
		Me.picUNIT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picUNIT.Size = New System.Drawing.Size(67, 18)
		Me.picUNIT.TabIndex = 7
		Me.picUNIT.TabStop = False
		Me.picUNIT.Tag = "2"
        Me.txtPS.AcceptsReturn = True
		Me.txtPS.BackColor = System.Drawing.SystemColors.Window
		Me.txtPS.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPS.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPS.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPS.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtPS.Location = New System.Drawing.Point(342, 16)
		Me.txtPS.MaxLength = 4
		Me.txtPS.Name = "txtPS"
		Me.txtPS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPS.Size = New System.Drawing.Size(49, 22)
		Me.txtPS.TabIndex = 0
		Me.txtPS.Tag = "4,0,100,3000"
		Me.txtPS.Text = "100"
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 18)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(271, 18)
		Me.Label1.TabIndex = 6
		Me.Label1.Text = "ガスタービンの連続最大出力 [kW] ＝"
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 42)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(332, 23)
		Me.Label2.TabIndex = 5
		Me.Label2.Text = "冷却ファン等が吸引する空気量  ＱE [m3/min]   ＝"
		Me.lblQE.BackColor = System.Drawing.SystemColors.Control
		Me.lblQE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblQE.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblQE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblQE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblQE.Location = New System.Drawing.Point(342, 42)
		Me.lblQE.Name = "lblQE"
		Me.lblQE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblQE.Size = New System.Drawing.Size(50, 22)
		Me.lblQE.TabIndex = 4
		Me.lblQE.Text = "000"
		Me.lblQE.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCLOSE.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCLOSE.Location = New System.Drawing.Point(344, 84)
		Me.cmdCLOSE.Name = "cmdCLOSE"
		Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCLOSE.Size = New System.Drawing.Size(65, 26)
		Me.cmdCLOSE.TabIndex = 2
		Me.cmdCLOSE.Text = "閉じる"
		Me.cmdCLOSE.UseVisualStyleBackColor = False
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(272, 84)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(65, 26)
		Me.cmdOK.TabIndex = 1
		Me.cmdOK.Text = "ＯＫ"
		Me.cmdOK.UseVisualStyleBackColor = False
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCLOSE
		Me.ClientSize = New System.Drawing.Size(420, 145)
		Me.ControlBox = False
		Me.Controls.Add(Frame1)
		Me.Controls.Add(cmdCLOSE)
		Me.Controls.Add(cmdOK)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(170, 368)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmKRQE"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "ｶﾞｽﾀｰﾋﾞﾝの冷却用ﾌｧﾝ等が吸引する空気量 ＱE の傾向値"
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		CType(Me.picUNIT, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
