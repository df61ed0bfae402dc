<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKRQc
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents _optdBA_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optdBA_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optdBA_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optdBA_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optdBA_4 As System.Windows.Forms.RadioButton
	Public WithEvents _optdBA_5 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents lblA1 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents lblQC As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCLOSE As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me.picUNIT = New System.Windows.Forms.PictureBox()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me._optdBA_0 = New System.Windows.Forms.RadioButton()
		Me._optdBA_1 = New System.Windows.Forms.RadioButton()
		Me._optdBA_2 = New System.Windows.Forms.RadioButton()
		Me._optdBA_3 = New System.Windows.Forms.RadioButton()
		Me._optdBA_4 = New System.Windows.Forms.RadioButton()
		Me._optdBA_5 = New System.Windows.Forms.RadioButton()
		Me.lblA1 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.lblQC = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.cmdCLOSE = New System.Windows.Forms.Button()
		Me.Frame2.SuspendLayout()
		CType(Me.picUNIT, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.picUNIT)
		Me.Frame2.Controls.Add(Me.Frame1)
		Me.Frame2.Controls.Add(Me.lblA1)
		Me.Frame2.Controls.Add(Me.Label1)
		Me.Frame2.Controls.Add(Me.Label3)
		Me.Frame2.Controls.Add(Me.Label2)
		Me.Frame2.Controls.Add(Me.lblQC)
		Me.Frame2.Controls.Add(Me.Label4)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 4)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(277, 201)
		Me.Frame2.TabIndex = 0
		Me.Frame2.TabStop = False
		'
		'picUNIT
		'
		Me.picUNIT.BackColor = System.Drawing.SystemColors.Control
		Me.picUNIT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picUNIT.Cursor = System.Windows.Forms.Cursors.Default
		Me.picUNIT.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.picUNIT.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picUNIT.Location = New System.Drawing.Point(146, 170)
		Me.picUNIT.Name = "picUNIT"
		Me.picUNIT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picUNIT.Size = New System.Drawing.Size(49, 18)
		Me.picUNIT.TabIndex = 10
		Me.picUNIT.TabStop = False
		Me.picUNIT.Tag = "2"
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._optdBA_0)
		Me.Frame1.Controls.Add(Me._optdBA_1)
		Me.Frame1.Controls.Add(Me._optdBA_2)
		Me.Frame1.Controls.Add(Me._optdBA_3)
		Me.Frame1.Controls.Add(Me._optdBA_4)
		Me.Frame1.Controls.Add(Me._optdBA_5)
		Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(38, 66)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(216, 95)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "排気騒音"
		'
		'_optdBA_0
		'
		Me._optdBA_0.BackColor = System.Drawing.SystemColors.Control
		Me._optdBA_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optdBA_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optdBA_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optdBA_0.Location = New System.Drawing.Point(18, 20)
		Me._optdBA_0.Name = "_optdBA_0"
		Me._optdBA_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optdBA_0.Size = New System.Drawing.Size(76, 19)
		Me._optdBA_0.TabIndex = 0
		Me._optdBA_0.Text = "６０dBA"
		Me._optdBA_0.UseVisualStyleBackColor = False
		'
		'_optdBA_1
		'
		Me._optdBA_1.BackColor = System.Drawing.SystemColors.Control
		Me._optdBA_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optdBA_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optdBA_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optdBA_1.Location = New System.Drawing.Point(121, 20)
		Me._optdBA_1.Name = "_optdBA_1"
		Me._optdBA_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optdBA_1.Size = New System.Drawing.Size(76, 19)
		Me._optdBA_1.TabIndex = 3
		Me._optdBA_1.Text = "６５dBA"
		Me._optdBA_1.UseVisualStyleBackColor = False
		'
		'_optdBA_2
		'
		Me._optdBA_2.BackColor = System.Drawing.SystemColors.Control
		Me._optdBA_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optdBA_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optdBA_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optdBA_2.Location = New System.Drawing.Point(18, 43)
		Me._optdBA_2.Name = "_optdBA_2"
		Me._optdBA_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optdBA_2.Size = New System.Drawing.Size(76, 19)
		Me._optdBA_2.TabIndex = 1
		Me._optdBA_2.Text = "７０dBA"
		Me._optdBA_2.UseVisualStyleBackColor = False
		'
		'_optdBA_3
		'
		Me._optdBA_3.BackColor = System.Drawing.SystemColors.Control
		Me._optdBA_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._optdBA_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optdBA_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optdBA_3.Location = New System.Drawing.Point(121, 43)
		Me._optdBA_3.Name = "_optdBA_3"
		Me._optdBA_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optdBA_3.Size = New System.Drawing.Size(76, 19)
		Me._optdBA_3.TabIndex = 4
		Me._optdBA_3.Text = "７５dBA"
		Me._optdBA_3.UseVisualStyleBackColor = False
		'
		'_optdBA_4
		'
		Me._optdBA_4.BackColor = System.Drawing.SystemColors.Control
		Me._optdBA_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._optdBA_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optdBA_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optdBA_4.Location = New System.Drawing.Point(18, 65)
		Me._optdBA_4.Name = "_optdBA_4"
		Me._optdBA_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optdBA_4.Size = New System.Drawing.Size(76, 19)
		Me._optdBA_4.TabIndex = 2
		Me._optdBA_4.Text = "８０dBA"
		Me._optdBA_4.UseVisualStyleBackColor = False
		'
		'_optdBA_5
		'
		Me._optdBA_5.BackColor = System.Drawing.SystemColors.Control
		Me._optdBA_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._optdBA_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optdBA_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optdBA_5.Location = New System.Drawing.Point(121, 65)
		Me._optdBA_5.Name = "_optdBA_5"
		Me._optdBA_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optdBA_5.Size = New System.Drawing.Size(76, 19)
		Me._optdBA_5.TabIndex = 5
		Me._optdBA_5.Text = "８５dBA"
		Me._optdBA_5.UseVisualStyleBackColor = False
		'
		'lblA1
		'
		Me.lblA1.BackColor = System.Drawing.SystemColors.Control
		Me.lblA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblA1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblA1.Location = New System.Drawing.Point(174, 38)
		Me.lblA1.Name = "lblA1"
		Me.lblA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblA1.Size = New System.Drawing.Size(64, 18)
		Me.lblA1.TabIndex = 16
		Me.lblA1.Text = "0000.0"
		Me.lblA1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 20)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(231, 18)
		Me.Label1.TabIndex = 15
		Me.Label1.Text = "機関排気消音器の表面積 Ａ1 [㎡]"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(130, 38)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(37, 18)
		Me.Label3.TabIndex = 14
		Me.Label3.Text = "＝"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(16, 170)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(131, 18)
		Me.Label2.TabIndex = 13
		Me.Label2.Text = "機関吸気流量 ＱC"
		'
		'lblQC
		'
		Me.lblQC.BackColor = System.Drawing.SystemColors.Control
		Me.lblQC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblQC.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblQC.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblQC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblQC.Location = New System.Drawing.Point(214, 168)
		Me.lblQC.Name = "lblQC"
		Me.lblQC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblQC.Size = New System.Drawing.Size(47, 19)
		Me.lblQC.TabIndex = 12
		Me.lblQC.Text = "000"
		Me.lblQC.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(174, 170)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(37, 18)
		Me.Label4.TabIndex = 11
		Me.Label4.Text = "＝"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(148, 212)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(65, 26)
		Me.cmdOK.TabIndex = 6
		Me.cmdOK.Text = "ＯＫ"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'cmdCLOSE
		'
		Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCLOSE.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCLOSE.Location = New System.Drawing.Point(220, 212)
		Me.cmdCLOSE.Name = "cmdCLOSE"
		Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCLOSE.Size = New System.Drawing.Size(65, 26)
		Me.cmdCLOSE.TabIndex = 7
		Me.cmdCLOSE.Text = "閉じる"
		Me.cmdCLOSE.UseVisualStyleBackColor = False
		'
		'frmKRQc
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCLOSE
		Me.ClientSize = New System.Drawing.Size(296, 273)
		Me.ControlBox = False
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCLOSE)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(200, 168)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmKRQc"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "ガスタービンの機関吸気流量　ＱC"
		Me.Frame2.ResumeLayout(False)
		CType(Me.picUNIT, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
