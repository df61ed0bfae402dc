<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmFCUsetDialog
	Inherits System.Windows.Forms.Form

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _optKeisiki_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_3 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents _optCyousei2_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optCyousei2_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optCyousei2_1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents _optCyousei_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optCyousei_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optCyousei_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optCyousei_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optCyousei_4 As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _optFanSpeed_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optFanSpeed_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optFanSpeed_2 As System.Windows.Forms.RadioButton
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents lblMessage As System.Windows.Forms.Label
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame6 = New System.Windows.Forms.GroupBox()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me._optKeisiki_2 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_0 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_1 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_3 = New System.Windows.Forms.RadioButton()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me.Frame5 = New System.Windows.Forms.GroupBox()
		Me._optCyousei2_2 = New System.Windows.Forms.RadioButton()
		Me._optCyousei2_0 = New System.Windows.Forms.RadioButton()
		Me._optCyousei2_1 = New System.Windows.Forms.RadioButton()
		Me._optCyousei_0 = New System.Windows.Forms.RadioButton()
		Me._optCyousei_1 = New System.Windows.Forms.RadioButton()
		Me._optCyousei_2 = New System.Windows.Forms.RadioButton()
		Me._optCyousei_3 = New System.Windows.Forms.RadioButton()
		Me._optCyousei_4 = New System.Windows.Forms.RadioButton()
		Me.Frame3 = New System.Windows.Forms.GroupBox()
		Me._optFanSpeed_1 = New System.Windows.Forms.RadioButton()
		Me._optFanSpeed_0 = New System.Windows.Forms.RadioButton()
		Me._optFanSpeed_2 = New System.Windows.Forms.RadioButton()
		Me.Frame4 = New System.Windows.Forms.GroupBox()
		Me.lblMessage = New System.Windows.Forms.Label()
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.cmdCANCEL = New System.Windows.Forms.Button()
		Me.Frame6.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.Frame1)
		Me.Frame6.Controls.Add(Me.Frame2)
		Me.Frame6.Controls.Add(Me.Frame3)
		Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame6.Location = New System.Drawing.Point(4, 0)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(485, 205)
		Me.Frame6.TabIndex = 0
		Me.Frame6.TabStop = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._optKeisiki_2)
		Me.Frame1.Controls.Add(Me._optKeisiki_0)
		Me.Frame1.Controls.Add(Me._optKeisiki_1)
		Me.Frame1.Controls.Add(Me._optKeisiki_3)
		Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(12, 16)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(257, 61)
		Me.Frame1.TabIndex = 1
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "形  式"
		'
		'_optKeisiki_2
		'
		Me._optKeisiki_2.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_2.Location = New System.Drawing.Point(140, 16)
		Me._optKeisiki_2.Name = "_optKeisiki_2"
		Me._optKeisiki_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_2.Size = New System.Drawing.Size(107, 21)
		Me._optKeisiki_2.TabIndex = 3
		Me._optKeisiki_2.TabStop = True
		Me._optKeisiki_2.Text = "ローボイ形"
		Me._optKeisiki_2.UseVisualStyleBackColor = False
		'
		'_optKeisiki_0
		'
		Me._optKeisiki_0.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_0.Location = New System.Drawing.Point(22, 16)
		Me._optKeisiki_0.Name = "_optKeisiki_0"
		Me._optKeisiki_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_0.Size = New System.Drawing.Size(107, 21)
		Me._optKeisiki_0.TabIndex = 2
		Me._optKeisiki_0.TabStop = True
		Me._optKeisiki_0.Text = "床置形"
		Me._optKeisiki_0.UseVisualStyleBackColor = False
		'
		'_optKeisiki_1
		'
		Me._optKeisiki_1.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_1.Location = New System.Drawing.Point(22, 35)
		Me._optKeisiki_1.Name = "_optKeisiki_1"
		Me._optKeisiki_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_1.Size = New System.Drawing.Size(107, 21)
		Me._optKeisiki_1.TabIndex = 4
		Me._optKeisiki_1.TabStop = True
		Me._optKeisiki_1.Text = "天井吊り形"
		Me._optKeisiki_1.UseVisualStyleBackColor = False
		'
		'_optKeisiki_3
		'
		Me._optKeisiki_3.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_3.Location = New System.Drawing.Point(140, 35)
		Me._optKeisiki_3.Name = "_optKeisiki_3"
		Me._optKeisiki_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_3.Size = New System.Drawing.Size(107, 21)
		Me._optKeisiki_3.TabIndex = 5
		Me._optKeisiki_3.TabStop = True
		Me._optKeisiki_3.Text = "カセット形"
		Me._optKeisiki_3.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.Frame5)
		Me.Frame2.Controls.Add(Me._optCyousei_0)
		Me.Frame2.Controls.Add(Me._optCyousei_1)
		Me.Frame2.Controls.Add(Me._optCyousei_2)
		Me.Frame2.Controls.Add(Me._optCyousei_3)
		Me.Frame2.Controls.Add(Me._optCyousei_4)
		Me.Frame2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(12, 80)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(461, 114)
		Me.Frame2.TabIndex = 10
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "水量調整方法"
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame5.Controls.Add(Me._optCyousei2_2)
		Me.Frame5.Controls.Add(Me._optCyousei2_0)
		Me.Frame5.Controls.Add(Me._optCyousei2_1)
		Me.Frame5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(224, 16)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(229, 89)
		Me.Frame5.TabIndex = 16
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "水量計算"
		'
		'_optCyousei2_2
		'
		Me._optCyousei2_2.BackColor = System.Drawing.SystemColors.Control
		Me._optCyousei2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optCyousei2_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optCyousei2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optCyousei2_2.Location = New System.Drawing.Point(16, 64)
		Me._optCyousei2_2.Name = "_optCyousei2_2"
		Me._optCyousei2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optCyousei2_2.Size = New System.Drawing.Size(209, 21)
		Me._optCyousei2_2.TabIndex = 19
		Me._optCyousei2_2.TabStop = True
		Me._optCyousei2_2.Text = "水量は負荷に基づく  Δtc=自動"
		Me._optCyousei2_2.UseVisualStyleBackColor = False
		'
		'_optCyousei2_0
		'
		Me._optCyousei2_0.BackColor = System.Drawing.SystemColors.Control
		Me._optCyousei2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optCyousei2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optCyousei2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optCyousei2_0.Location = New System.Drawing.Point(16, 16)
		Me._optCyousei2_0.Name = "_optCyousei2_0"
		Me._optCyousei2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optCyousei2_0.Size = New System.Drawing.Size(109, 21)
		Me._optCyousei2_0.TabIndex = 17
		Me._optCyousei2_0.TabStop = True
		Me._optCyousei2_0.Text = "水量は標準"
		Me._optCyousei2_0.UseVisualStyleBackColor = False
		'
		'_optCyousei2_1
		'
		Me._optCyousei2_1.BackColor = System.Drawing.SystemColors.Control
		Me._optCyousei2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optCyousei2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optCyousei2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optCyousei2_1.Location = New System.Drawing.Point(16, 36)
		Me._optCyousei2_1.Name = "_optCyousei2_1"
		Me._optCyousei2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optCyousei2_1.Size = New System.Drawing.Size(209, 21)
		Me._optCyousei2_1.TabIndex = 18
		Me._optCyousei2_1.TabStop = True
		Me._optCyousei2_1.Text = "水量は負荷に基づく  Δtc=5℃"
		Me._optCyousei2_1.UseVisualStyleBackColor = False
		'
		'_optCyousei_0
		'
		Me._optCyousei_0.BackColor = System.Drawing.SystemColors.Control
		Me._optCyousei_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optCyousei_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optCyousei_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optCyousei_0.Location = New System.Drawing.Point(24, 16)
		Me._optCyousei_0.Name = "_optCyousei_0"
		Me._optCyousei_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optCyousei_0.Size = New System.Drawing.Size(209, 18)
		Me._optCyousei_0.TabIndex = 11
		Me._optCyousei_0.TabStop = True
		Me._optCyousei_0.Text = "電動二方弁（二位置）"
		Me._optCyousei_0.UseVisualStyleBackColor = False
		'
		'_optCyousei_1
		'
		Me._optCyousei_1.BackColor = System.Drawing.SystemColors.Control
		Me._optCyousei_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optCyousei_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optCyousei_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optCyousei_1.Location = New System.Drawing.Point(24, 34)
		Me._optCyousei_1.Name = "_optCyousei_1"
		Me._optCyousei_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optCyousei_1.Size = New System.Drawing.Size(209, 18)
		Me._optCyousei_1.TabIndex = 12
		Me._optCyousei_1.TabStop = True
		Me._optCyousei_1.Text = "流量調整弁を設ける場合"
		Me._optCyousei_1.UseVisualStyleBackColor = False
		'
		'_optCyousei_2
		'
		Me._optCyousei_2.BackColor = System.Drawing.SystemColors.Control
		Me._optCyousei_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optCyousei_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optCyousei_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optCyousei_2.Location = New System.Drawing.Point(24, 52)
		Me._optCyousei_2.Name = "_optCyousei_2"
		Me._optCyousei_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optCyousei_2.Size = New System.Drawing.Size(209, 18)
		Me._optCyousei_2.TabIndex = 13
		Me._optCyousei_2.TabStop = True
		Me._optCyousei_2.Text = "調整用の弁を設けない場合"
		Me._optCyousei_2.UseVisualStyleBackColor = False
		'
		'_optCyousei_3
		'
		Me._optCyousei_3.BackColor = System.Drawing.SystemColors.Control
		Me._optCyousei_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._optCyousei_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optCyousei_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optCyousei_3.Location = New System.Drawing.Point(24, 70)
		Me._optCyousei_3.Name = "_optCyousei_3"
		Me._optCyousei_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optCyousei_3.Size = New System.Drawing.Size(209, 18)
		Me._optCyousei_3.TabIndex = 14
		Me._optCyousei_3.TabStop = True
		Me._optCyousei_3.Text = "電動二方弁（比例） "
		Me._optCyousei_3.UseVisualStyleBackColor = False
		'
		'_optCyousei_4
		'
		Me._optCyousei_4.BackColor = System.Drawing.SystemColors.Control
		Me._optCyousei_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._optCyousei_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optCyousei_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optCyousei_4.Location = New System.Drawing.Point(24, 88)
		Me._optCyousei_4.Name = "_optCyousei_4"
		Me._optCyousei_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optCyousei_4.Size = New System.Drawing.Size(209, 18)
		Me._optCyousei_4.TabIndex = 15
		Me._optCyousei_4.TabStop = True
		Me._optCyousei_4.Text = "定流量弁を設ける場合"
		Me._optCyousei_4.UseVisualStyleBackColor = False
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me._optFanSpeed_1)
		Me.Frame3.Controls.Add(Me._optFanSpeed_0)
		Me.Frame3.Controls.Add(Me._optFanSpeed_2)
		Me.Frame3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(280, 16)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(193, 61)
		Me.Frame3.TabIndex = 6
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "送風機スピード段階"
		'
		'_optFanSpeed_1
		'
		Me._optFanSpeed_1.BackColor = System.Drawing.SystemColors.Control
		Me._optFanSpeed_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optFanSpeed_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optFanSpeed_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optFanSpeed_1.Location = New System.Drawing.Point(80, 24)
		Me._optFanSpeed_1.Name = "_optFanSpeed_1"
		Me._optFanSpeed_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optFanSpeed_1.Size = New System.Drawing.Size(53, 21)
		Me._optFanSpeed_1.TabIndex = 8
		Me._optFanSpeed_1.TabStop = True
		Me._optFanSpeed_1.Text = "中"
		Me._optFanSpeed_1.UseVisualStyleBackColor = False
		'
		'_optFanSpeed_0
		'
		Me._optFanSpeed_0.BackColor = System.Drawing.SystemColors.Control
		Me._optFanSpeed_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optFanSpeed_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optFanSpeed_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optFanSpeed_0.Location = New System.Drawing.Point(24, 24)
		Me._optFanSpeed_0.Name = "_optFanSpeed_0"
		Me._optFanSpeed_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optFanSpeed_0.Size = New System.Drawing.Size(53, 21)
		Me._optFanSpeed_0.TabIndex = 7
		Me._optFanSpeed_0.TabStop = True
		Me._optFanSpeed_0.Text = "高"
		Me._optFanSpeed_0.UseVisualStyleBackColor = False
		'
		'_optFanSpeed_2
		'
		Me._optFanSpeed_2.BackColor = System.Drawing.SystemColors.Control
		Me._optFanSpeed_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optFanSpeed_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optFanSpeed_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optFanSpeed_2.Location = New System.Drawing.Point(133, 24)
		Me._optFanSpeed_2.Name = "_optFanSpeed_2"
		Me._optFanSpeed_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optFanSpeed_2.Size = New System.Drawing.Size(44, 21)
		Me._optFanSpeed_2.TabIndex = 9
		Me._optFanSpeed_2.TabStop = True
		Me._optFanSpeed_2.Text = "低"
		Me._optFanSpeed_2.UseVisualStyleBackColor = False
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.lblMessage)
		Me.Frame4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(8, 212)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(325, 61)
		Me.Frame4.TabIndex = 20
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "補足"
		'
		'lblMessage
		'
		Me.lblMessage.BackColor = System.Drawing.SystemColors.Control
		Me.lblMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMessage.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblMessage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMessage.Location = New System.Drawing.Point(4, 16)
		Me.lblMessage.Name = "lblMessage"
		Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMessage.Size = New System.Drawing.Size(313, 42)
		Me.lblMessage.TabIndex = 21
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(340, 216)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(73, 25)
		Me.cmdOK.TabIndex = 22
		Me.cmdOK.Text = "ＯＫ"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'cmdCANCEL
		'
		Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCANCEL.Location = New System.Drawing.Point(416, 216)
		Me.cmdCANCEL.Name = "cmdCANCEL"
		Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
		Me.cmdCANCEL.TabIndex = 23
		Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
		Me.cmdCANCEL.UseVisualStyleBackColor = False
		'
		'frmFCUsetDialog
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCANCEL
		Me.ClientSize = New System.Drawing.Size(496, 312)
		Me.ControlBox = False
		Me.Controls.Add(Me.Frame6)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(205, 203)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmFCUsetDialog"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "ＦＣＵの設置形"
		Me.Frame6.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.Frame5.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.Frame4.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
End Class
