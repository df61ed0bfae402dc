<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMDelGaihi
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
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
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents _optHouiMove_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optHouiMove_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optHouiMove_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optHouiMove_3 As System.Windows.Forms.RadioButton
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _optHoui_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optHoui_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optHoui_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optHoui_2 As System.Windows.Forms.RadioButton
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMDelGaihi))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.cmdCANCEL = New System.Windows.Forms.Button()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me._optHouiMove_0 = New System.Windows.Forms.RadioButton()
		Me._optHouiMove_1 = New System.Windows.Forms.RadioButton()
		Me._optHouiMove_2 = New System.Windows.Forms.RadioButton()
		Me._optHouiMove_3 = New System.Windows.Forms.RadioButton()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me._optHoui_3 = New System.Windows.Forms.RadioButton()
		Me._optHoui_1 = New System.Windows.Forms.RadioButton()
		Me._optHoui_0 = New System.Windows.Forms.RadioButton()
		Me._optHoui_2 = New System.Windows.Forms.RadioButton()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Image1 = New System.Windows.Forms.PictureBox()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(92, 232)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(73, 25)
		Me.cmdOK.TabIndex = 10
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'cmdCANCEL
		'
		Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCANCEL.Location = New System.Drawing.Point(168, 232)
		Me.cmdCANCEL.Name = "cmdCANCEL"
		Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
		Me.cmdCANCEL.TabIndex = 11
		Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
		Me.cmdCANCEL.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me._optHouiMove_0)
		Me.Frame2.Controls.Add(Me._optHouiMove_1)
		Me.Frame2.Controls.Add(Me._optHouiMove_2)
		Me.Frame2.Controls.Add(Me._optHouiMove_3)
		Me.Frame2.Controls.Add(Me.Label2)
		Me.Frame2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 133)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(233, 88)
		Me.Frame2.TabIndex = 5
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "移動先方位"
		'
		'_optHouiMove_0
		'
		Me._optHouiMove_0.BackColor = System.Drawing.SystemColors.Control
		Me._optHouiMove_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optHouiMove_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optHouiMove_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optHouiMove_0.Location = New System.Drawing.Point(12, 15)
		Me._optHouiMove_0.Name = "_optHouiMove_0"
		Me._optHouiMove_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optHouiMove_0.Size = New System.Drawing.Size(61, 23)
		Me._optHouiMove_0.TabIndex = 6
		Me._optHouiMove_0.TabStop = True
		Me._optHouiMove_0.Text = "WWW"
		Me._optHouiMove_0.UseVisualStyleBackColor = False
		'
		'_optHouiMove_1
		'
		Me._optHouiMove_1.BackColor = System.Drawing.SystemColors.Control
		Me._optHouiMove_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optHouiMove_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optHouiMove_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optHouiMove_1.Location = New System.Drawing.Point(12, 37)
		Me._optHouiMove_1.Name = "_optHouiMove_1"
		Me._optHouiMove_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optHouiMove_1.Size = New System.Drawing.Size(61, 23)
		Me._optHouiMove_1.TabIndex = 7
		Me._optHouiMove_1.TabStop = True
		Me._optHouiMove_1.Text = "WWW"
		Me._optHouiMove_1.UseVisualStyleBackColor = False
		'
		'_optHouiMove_2
		'
		Me._optHouiMove_2.BackColor = System.Drawing.SystemColors.Control
		Me._optHouiMove_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optHouiMove_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optHouiMove_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optHouiMove_2.Location = New System.Drawing.Point(104, 15)
		Me._optHouiMove_2.Name = "_optHouiMove_2"
		Me._optHouiMove_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optHouiMove_2.Size = New System.Drawing.Size(61, 23)
		Me._optHouiMove_2.TabIndex = 8
		Me._optHouiMove_2.TabStop = True
		Me._optHouiMove_2.Text = "WWW"
		Me._optHouiMove_2.UseVisualStyleBackColor = False
		'
		'_optHouiMove_3
		'
		Me._optHouiMove_3.BackColor = System.Drawing.SystemColors.Control
		Me._optHouiMove_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._optHouiMove_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optHouiMove_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optHouiMove_3.Location = New System.Drawing.Point(104, 37)
		Me._optHouiMove_3.Name = "_optHouiMove_3"
		Me._optHouiMove_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optHouiMove_3.Size = New System.Drawing.Size(61, 23)
		Me._optHouiMove_3.TabIndex = 9
		Me._optHouiMove_3.TabStop = True
		Me._optHouiMove_3.Text = "WWW"
		Me._optHouiMove_3.UseVisualStyleBackColor = False
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(14, 60)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(213, 21)
		Me.Label2.TabIndex = 13
		Me.Label2.Text = "の方位の外皮負荷に移動します。"
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._optHoui_3)
		Me.Frame1.Controls.Add(Me._optHoui_1)
		Me.Frame1.Controls.Add(Me._optHoui_0)
		Me.Frame1.Controls.Add(Me._optHoui_2)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 8)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(233, 84)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "削除方位"
		'
		'_optHoui_3
		'
		Me._optHoui_3.BackColor = System.Drawing.SystemColors.Control
		Me._optHoui_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._optHoui_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optHoui_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optHoui_3.Location = New System.Drawing.Point(104, 37)
		Me._optHoui_3.Name = "_optHoui_3"
		Me._optHoui_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optHoui_3.Size = New System.Drawing.Size(61, 23)
		Me._optHoui_3.TabIndex = 4
		Me._optHoui_3.TabStop = True
		Me._optHoui_3.Text = "WWW"
		Me._optHoui_3.UseVisualStyleBackColor = False
		'
		'_optHoui_1
		'
		Me._optHoui_1.BackColor = System.Drawing.SystemColors.Control
		Me._optHoui_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optHoui_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optHoui_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optHoui_1.Location = New System.Drawing.Point(12, 37)
		Me._optHoui_1.Name = "_optHoui_1"
		Me._optHoui_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optHoui_1.Size = New System.Drawing.Size(61, 23)
		Me._optHoui_1.TabIndex = 2
		Me._optHoui_1.TabStop = True
		Me._optHoui_1.Text = "WWW"
		Me._optHoui_1.UseVisualStyleBackColor = False
		'
		'_optHoui_0
		'
		Me._optHoui_0.BackColor = System.Drawing.SystemColors.Control
		Me._optHoui_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optHoui_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optHoui_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optHoui_0.Location = New System.Drawing.Point(12, 15)
		Me._optHoui_0.Name = "_optHoui_0"
		Me._optHoui_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optHoui_0.Size = New System.Drawing.Size(61, 23)
		Me._optHoui_0.TabIndex = 1
		Me._optHoui_0.TabStop = True
		Me._optHoui_0.Text = "WWW"
		Me._optHoui_0.UseVisualStyleBackColor = False
		'
		'_optHoui_2
		'
		Me._optHoui_2.BackColor = System.Drawing.SystemColors.Control
		Me._optHoui_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optHoui_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optHoui_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optHoui_2.Location = New System.Drawing.Point(104, 15)
		Me._optHoui_2.Name = "_optHoui_2"
		Me._optHoui_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optHoui_2.Size = New System.Drawing.Size(61, 23)
		Me._optHoui_2.TabIndex = 3
		Me._optHoui_2.TabStop = True
		Me._optHoui_2.Text = "WWW"
		Me._optHoui_2.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(24, 60)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(145, 19)
		Me.Label1.TabIndex = 12
		Me.Label1.Text = "の方位の外皮負荷を"
		'
		'Image1
		'
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Enabled = False
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.Location = New System.Drawing.Point(108, 96)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(32, 32)
		Me.Image1.TabIndex = 12
		Me.Image1.TabStop = False
		'
		'frmMDelGaihi
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCANCEL
		Me.ClientSize = New System.Drawing.Size(248, 297)
		Me.ControlBox = False
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Image1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(225, 185)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmMDelGaihi"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "外皮の削除"
		Me.Frame2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
