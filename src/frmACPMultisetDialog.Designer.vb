<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmACPMultisetDialog
	Inherits System.Windows.Forms.Form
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
	Public WithEvents _cmdOK_3 As System.Windows.Forms.Button
	Public WithEvents _cmdCANCEL_3 As System.Windows.Forms.Button
	Public WithEvents _optKeisiki_12 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_11 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_10 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_9 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_8 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_7 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_6 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_5 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_4 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._cmdOK_3 = New System.Windows.Forms.Button()
		Me._cmdCANCEL_3 = New System.Windows.Forms.Button()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me._optKeisiki_10 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_9 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_8 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_7 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_6 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_5 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_4 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_3 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_2 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_1 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_0 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_12 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_11 = New System.Windows.Forms.RadioButton()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		Me._cmdOK_3.BackColor = System.Drawing.SystemColors.Control
		Me._cmdOK_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdOK_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdOK_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdOK_3.Location = New System.Drawing.Point(128, 245)
		Me._cmdOK_3.Name = "_cmdOK_3"
		Me._cmdOK_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdOK_3.Size = New System.Drawing.Size(65, 25)
		Me._cmdOK_3.TabIndex = 14
		Me._cmdOK_3.Text = "ＯＫ"
		Me._cmdOK_3.UseVisualStyleBackColor = False
		Me._cmdCANCEL_3.BackColor = System.Drawing.SystemColors.Control
		Me._cmdCANCEL_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdCANCEL_3.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me._cmdCANCEL_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdCANCEL_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdCANCEL_3.Location = New System.Drawing.Point(200, 245)
		Me._cmdCANCEL_3.Name = "_cmdCANCEL_3"
		Me._cmdCANCEL_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdCANCEL_3.Size = New System.Drawing.Size(65, 25)
		Me._cmdCANCEL_3.TabIndex = 15
		Me._cmdCANCEL_3.Text = "ｷｬﾝｾﾙ"
		Me._cmdCANCEL_3.UseVisualStyleBackColor = False
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(_optKeisiki_10)
		Me.Frame1.Controls.Add(_optKeisiki_9)
		Me.Frame1.Controls.Add(_optKeisiki_8)
		Me.Frame1.Controls.Add(_optKeisiki_7)
		Me.Frame1.Controls.Add(_optKeisiki_6)
		Me.Frame1.Controls.Add(_optKeisiki_5)
		Me.Frame1.Controls.Add(_optKeisiki_4)
		Me.Frame1.Controls.Add(_optKeisiki_3)
		Me.Frame1.Controls.Add(_optKeisiki_2)
		Me.Frame1.Controls.Add(_optKeisiki_1)
		Me.Frame1.Controls.Add(_optKeisiki_0)
		Me.Frame1.Controls.Add(_optKeisiki_12)
		Me.Frame1.Controls.Add(_optKeisiki_11)
		Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(16, 4)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(256, 233)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "形  式"
		Me._optKeisiki_10.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_10.Location = New System.Drawing.Point(20, 176)
		Me._optKeisiki_10.Name = "_optKeisiki_10"
		Me._optKeisiki_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_10.Size = New System.Drawing.Size(230, 20)
		Me._optKeisiki_10.TabIndex = 11
		Me._optKeisiki_10.TabStop = True
		Me._optKeisiki_10.Text = "床置（隠ぺい）横形             ＦＩＨ"
		Me._optKeisiki_10.UseVisualStyleBackColor = False
		Me._optKeisiki_9.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_9.Location = New System.Drawing.Point(20, 160)
		Me._optKeisiki_9.Name = "_optKeisiki_9"
		Me._optKeisiki_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_9.Size = New System.Drawing.Size(230, 20)
		Me._optKeisiki_9.TabIndex = 10
		Me._optKeisiki_9.TabStop = True
		Me._optKeisiki_9.Text = "床置（露出）横形                ＦＲＨ"
		Me._optKeisiki_9.UseVisualStyleBackColor = False
		Me._optKeisiki_8.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_8.Location = New System.Drawing.Point(20, 144)
		Me._optKeisiki_8.Name = "_optKeisiki_8"
		Me._optKeisiki_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_8.Size = New System.Drawing.Size(230, 20)
		Me._optKeisiki_8.TabIndex = 9
		Me._optKeisiki_8.TabStop = True
		Me._optKeisiki_8.Text = "床置（露出）立形                ＦＲＶ"
		Me._optKeisiki_8.UseVisualStyleBackColor = False
		Me._optKeisiki_7.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_7.Location = New System.Drawing.Point(20, 128)
		Me._optKeisiki_7.Name = "_optKeisiki_7"
		Me._optKeisiki_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_7.Size = New System.Drawing.Size(230, 20)
		Me._optKeisiki_7.TabIndex = 8
		Me._optKeisiki_7.TabStop = True
		Me._optKeisiki_7.Text = "壁掛（露出）                       ＷＲ"
		Me._optKeisiki_7.UseVisualStyleBackColor = False
		Me._optKeisiki_6.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_6.Location = New System.Drawing.Point(20, 112)
		Me._optKeisiki_6.Name = "_optKeisiki_6"
		Me._optKeisiki_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_6.Size = New System.Drawing.Size(230, 20)
		Me._optKeisiki_6.TabIndex = 7
		Me._optKeisiki_6.TabStop = True
		Me._optKeisiki_6.Text = "天井吊り（隠ぺい両ダクト）  ＣＩＤ"
		Me._optKeisiki_6.UseVisualStyleBackColor = False
		Me._optKeisiki_5.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_5.Location = New System.Drawing.Point(20, 96)
		Me._optKeisiki_5.Name = "_optKeisiki_5"
		Me._optKeisiki_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_5.Size = New System.Drawing.Size(230, 20)
		Me._optKeisiki_5.TabIndex = 6
		Me._optKeisiki_5.TabStop = True
		Me._optKeisiki_5.Text = "天井吊り（隠ぺい片ダクト）  ＣＩＳ"
		Me._optKeisiki_5.UseVisualStyleBackColor = False
		Me._optKeisiki_4.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_4.Location = New System.Drawing.Point(20, 80)
		Me._optKeisiki_4.Name = "_optKeisiki_4"
		Me._optKeisiki_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_4.Size = New System.Drawing.Size(230, 20)
		Me._optKeisiki_4.TabIndex = 5
		Me._optKeisiki_4.TabStop = True
		Me._optKeisiki_4.Text = "天井吊り（厨房用）             ＣＲＫ"
		Me._optKeisiki_4.UseVisualStyleBackColor = False
		Me._optKeisiki_3.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_3.Location = New System.Drawing.Point(20, 64)
		Me._optKeisiki_3.Name = "_optKeisiki_3"
		Me._optKeisiki_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_3.Size = New System.Drawing.Size(230, 20)
		Me._optKeisiki_3.TabIndex = 4
		Me._optKeisiki_3.TabStop = True
		Me._optKeisiki_3.Text = "天井吊り（露出）                 ＣＲ"
		Me._optKeisiki_3.UseVisualStyleBackColor = False
		Me._optKeisiki_2.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_2.Location = New System.Drawing.Point(20, 48)
		Me._optKeisiki_2.Name = "_optKeisiki_2"
		Me._optKeisiki_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_2.Size = New System.Drawing.Size(213, 20)
		Me._optKeisiki_2.TabIndex = 3
		Me._optKeisiki_2.TabStop = True
		Me._optKeisiki_2.Text = "カセット形（４方向）       ＣＫ－４"
		Me._optKeisiki_2.UseVisualStyleBackColor = False
		Me._optKeisiki_1.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_1.Location = New System.Drawing.Point(20, 32)
		Me._optKeisiki_1.Name = "_optKeisiki_1"
		Me._optKeisiki_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_1.Size = New System.Drawing.Size(213, 20)
		Me._optKeisiki_1.TabIndex = 2
		Me._optKeisiki_1.TabStop = True
		Me._optKeisiki_1.Text = "カセット形（２方向）       ＣＫ－２"
		Me._optKeisiki_1.UseVisualStyleBackColor = False
		Me._optKeisiki_0.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_0.Location = New System.Drawing.Point(20, 16)
		Me._optKeisiki_0.Name = "_optKeisiki_0"
		Me._optKeisiki_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_0.Size = New System.Drawing.Size(213, 20)
		Me._optKeisiki_0.TabIndex = 1
		Me._optKeisiki_0.TabStop = True
		Me._optKeisiki_0.Text = "カセット形（１方向）       ＣＫ－１"
		Me._optKeisiki_0.UseVisualStyleBackColor = False
		Me._optKeisiki_12.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_12.Location = New System.Drawing.Point(20, 209)
		Me._optKeisiki_12.Name = "_optKeisiki_12"
		Me._optKeisiki_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_12.Size = New System.Drawing.Size(230, 20)
		Me._optKeisiki_12.TabIndex = 13
		Me._optKeisiki_12.TabStop = True
		Me._optKeisiki_12.Text = "外気処理ﾕﾆｯﾄ（天井吊形） ＣＩＯ"
		Me._optKeisiki_12.UseVisualStyleBackColor = False
		Me._optKeisiki_11.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_11.Location = New System.Drawing.Point(20, 193)
		Me._optKeisiki_11.Name = "_optKeisiki_11"
		Me._optKeisiki_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_11.Size = New System.Drawing.Size(230, 20)
		Me._optKeisiki_11.TabIndex = 12
		Me._optKeisiki_11.TabStop = True
		Me._optKeisiki_11.Text = "外気処理ﾕﾆｯﾄ（床置形）     ＦＩＯ"
		Me._optKeisiki_11.UseVisualStyleBackColor = False
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(5, 293)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(283, 23)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "正式に決定するには詳細画面で行ってください。"
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(5, 274)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(245, 20)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "この入力は形番を仮に決めるためです。"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me._cmdCANCEL_3
        Me.ClientSize = New System.Drawing.Size(289, 353)
        Me.ControlBox = False
        Me.Controls.Add(_cmdOK_3)
        Me.Controls.Add(_cmdCANCEL_3)
        Me.Controls.Add(Frame1)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(303, 213)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmACPMultisetDialog"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "マルチパッケージ形（屋内機）"
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
