<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKSelNenryou
#Region "Windows フォーム デザイナで生成されたコード"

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
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _optNenryou_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optNenryou_7 As System.Windows.Forms.RadioButton
	Public WithEvents _optNenryou_4 As System.Windows.Forms.RadioButton
	Public WithEvents _optNenryou_5 As System.Windows.Forms.RadioButton
	Public WithEvents _optNenryou_6 As System.Windows.Forms.RadioButton
	Public WithEvents _optNenryou_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optNenryou_2 As System.Windows.Forms.RadioButton
	Public WithEvents _Label2_6 As System.Windows.Forms.Label
	Public WithEvents _Label2_4 As System.Windows.Forms.Label
	Public WithEvents _Label19_12 As System.Windows.Forms.Label
	Public WithEvents _Picture1_1 As System.Windows.Forms.Panel
	Public WithEvents _optNenryou_16 As System.Windows.Forms.RadioButton
	Public WithEvents _Label19_4 As System.Windows.Forms.Label
	Public WithEvents _Label19_3 As System.Windows.Forms.Label
	Public WithEvents _Label2_2 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents _Picture1_0 As System.Windows.Forms.Panel
	Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
	Public WithEvents _lblHatunetu_12 As System.Windows.Forms.Label
	Public WithEvents _lblHatunetu_11 As System.Windows.Forms.Label
	Public WithEvents _lblHatunetu_3 As System.Windows.Forms.Label
	Public WithEvents _lblHatunetu_8 As System.Windows.Forms.Label
	Public WithEvents _lblHatunetu_9 As System.Windows.Forms.Label
	Public WithEvents _lblHatunetu_2 As System.Windows.Forms.Label
	Public WithEvents _lblHatunetu_0 As System.Windows.Forms.Label
	Public WithEvents _Label2_3 As System.Windows.Forms.Label
	Public WithEvents _lblHatunetu_13 As System.Windows.Forms.Label
	Public WithEvents _Label19_0 As System.Windows.Forms.Label
	Public WithEvents _Label19_1 As System.Windows.Forms.Label
	Public WithEvents _Label19_2 As System.Windows.Forms.Label
	Public WithEvents Picture2 As System.Windows.Forms.Panel
	Public WithEvents _optNenryou_14 As System.Windows.Forms.RadioButton
	Public WithEvents _optNenryou_15 As System.Windows.Forms.RadioButton
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
	Public WithEvents _Label19_6 As System.Windows.Forms.Label
	Public WithEvents _Label19_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents Picture3 As System.Windows.Forms.Panel
	Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
	Public WithEvents _Label19_8 As System.Windows.Forms.Label
	Public WithEvents _Label19_7 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents Picture4 As System.Windows.Forms.Panel
	Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
	Public WithEvents _Label19_10 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents Picture5 As System.Windows.Forms.Panel
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._optNenryou_1 = New System.Windows.Forms.RadioButton
		Me._optNenryou_7 = New System.Windows.Forms.RadioButton
		Me._optNenryou_4 = New System.Windows.Forms.RadioButton
		Me._optNenryou_5 = New System.Windows.Forms.RadioButton
		Me._optNenryou_6 = New System.Windows.Forms.RadioButton
		Me._optNenryou_3 = New System.Windows.Forms.RadioButton
		Me._optNenryou_2 = New System.Windows.Forms.RadioButton
		Me._Picture1_1 = New System.Windows.Forms.Panel
		Me._Label2_6 = New System.Windows.Forms.Label
		Me._Label2_4 = New System.Windows.Forms.Label
		Me._Label19_12 = New System.Windows.Forms.Label
		Me._optNenryou_16 = New System.Windows.Forms.RadioButton
		Me._Picture1_0 = New System.Windows.Forms.Panel
		Me._Label19_4 = New System.Windows.Forms.Label
		Me._Label19_3 = New System.Windows.Forms.Label
		Me._Label2_2 = New System.Windows.Forms.Label
		Me._Label2_1 = New System.Windows.Forms.Label
		Me._Label2_0 = New System.Windows.Forms.Label
		Me.Picture2 = New System.Windows.Forms.Panel
		Me._picUNIT_4 = New System.Windows.Forms.PictureBox
		Me._picUNIT_0 = New System.Windows.Forms.PictureBox
		Me._lblHatunetu_12 = New System.Windows.Forms.Label
		Me._lblHatunetu_11 = New System.Windows.Forms.Label
		Me._lblHatunetu_3 = New System.Windows.Forms.Label
		Me._lblHatunetu_8 = New System.Windows.Forms.Label
		Me._lblHatunetu_9 = New System.Windows.Forms.Label
		Me._lblHatunetu_2 = New System.Windows.Forms.Label
		Me._lblHatunetu_0 = New System.Windows.Forms.Label
		Me._Label2_3 = New System.Windows.Forms.Label
		Me._lblHatunetu_13 = New System.Windows.Forms.Label
		Me._Label19_0 = New System.Windows.Forms.Label
		Me._Label19_1 = New System.Windows.Forms.Label
		Me._Label19_2 = New System.Windows.Forms.Label
		Me._optNenryou_14 = New System.Windows.Forms.RadioButton
		Me._optNenryou_15 = New System.Windows.Forms.RadioButton
		Me.cmdOK = New System.Windows.Forms.Button
		Me.cmdCANCEL = New System.Windows.Forms.Button
		Me.Picture3 = New System.Windows.Forms.Panel
		Me._picUNIT_1 = New System.Windows.Forms.PictureBox
		Me._Label19_6 = New System.Windows.Forms.Label
		Me._Label19_5 = New System.Windows.Forms.Label
		Me._Label1_4 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.Picture4 = New System.Windows.Forms.Panel
		Me._picUNIT_2 = New System.Windows.Forms.PictureBox
		Me._Label19_8 = New System.Windows.Forms.Label
		Me._Label19_7 = New System.Windows.Forms.Label
		Me._Label1_5 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me.Picture5 = New System.Windows.Forms.Panel
		Me._picUNIT_3 = New System.Windows.Forms.PictureBox
		Me._Label19_10 = New System.Windows.Forms.Label
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Picture1_1.SuspendLayout()
		Me._Picture1_0.SuspendLayout()
		Me.Picture2.SuspendLayout()
		CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture3.SuspendLayout()
		CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture4.SuspendLayout()
		CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture5.SuspendLayout()
		CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_optNenryou_1
		'
		Me._optNenryou_1.BackColor = System.Drawing.SystemColors.Control
		Me._optNenryou_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optNenryou_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optNenryou_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optNenryou_1.Location = New System.Drawing.Point(44, 40)
		Me._optNenryou_1.Name = "_optNenryou_1"
		Me._optNenryou_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optNenryou_1.Size = New System.Drawing.Size(59, 17)
		Me._optNenryou_1.TabIndex = 2
		Me._optNenryou_1.TabStop = True
		Me._optNenryou_1.Tag = "1"
		Me._optNenryou_1.Text = "１３Ａ"
		Me._optNenryou_1.UseVisualStyleBackColor = False
		'
		'_optNenryou_7
		'
		Me._optNenryou_7.BackColor = System.Drawing.SystemColors.Control
		Me._optNenryou_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._optNenryou_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optNenryou_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optNenryou_7.Location = New System.Drawing.Point(44, 192)
		Me._optNenryou_7.Name = "_optNenryou_7"
		Me._optNenryou_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optNenryou_7.Size = New System.Drawing.Size(59, 17)
		Me._optNenryou_7.TabIndex = 8
		Me._optNenryou_7.TabStop = True
		Me._optNenryou_7.Tag = "7"
		Me._optNenryou_7.Text = "５Ｃ"
		Me._optNenryou_7.UseVisualStyleBackColor = False
		'
		'_optNenryou_4
		'
		Me._optNenryou_4.BackColor = System.Drawing.SystemColors.Control
		Me._optNenryou_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._optNenryou_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optNenryou_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optNenryou_4.Location = New System.Drawing.Point(44, 116)
		Me._optNenryou_4.Name = "_optNenryou_4"
		Me._optNenryou_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optNenryou_4.Size = New System.Drawing.Size(125, 17)
		Me._optNenryou_4.TabIndex = 5
		Me._optNenryou_4.TabStop = True
		Me._optNenryou_4.Tag = "4"
		Me._optNenryou_4.Text = "L1(6B、6C、7C)"
		Me._optNenryou_4.UseVisualStyleBackColor = False
		'
		'_optNenryou_5
		'
		Me._optNenryou_5.BackColor = System.Drawing.SystemColors.Control
		Me._optNenryou_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._optNenryou_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optNenryou_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optNenryou_5.Location = New System.Drawing.Point(44, 142)
		Me._optNenryou_5.Name = "_optNenryou_5"
		Me._optNenryou_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optNenryou_5.Size = New System.Drawing.Size(143, 17)
		Me._optNenryou_5.TabIndex = 6
		Me._optNenryou_5.TabStop = True
		Me._optNenryou_5.Tag = "5"
		Me._optNenryou_5.Text = "L2(5A、5AN、5B)"
		Me._optNenryou_5.UseVisualStyleBackColor = False
		'
		'_optNenryou_6
		'
		Me._optNenryou_6.BackColor = System.Drawing.SystemColors.Control
		Me._optNenryou_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._optNenryou_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optNenryou_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optNenryou_6.Location = New System.Drawing.Point(44, 167)
		Me._optNenryou_6.Name = "_optNenryou_6"
		Me._optNenryou_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optNenryou_6.Size = New System.Drawing.Size(135, 17)
		Me._optNenryou_6.TabIndex = 7
		Me._optNenryou_6.TabStop = True
		Me._optNenryou_6.Tag = "6"
		Me._optNenryou_6.Text = "L3(4A、4B、4C)"
		Me._optNenryou_6.UseVisualStyleBackColor = False
		'
		'_optNenryou_3
		'
		Me._optNenryou_3.BackColor = System.Drawing.SystemColors.Control
		Me._optNenryou_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._optNenryou_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optNenryou_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optNenryou_3.Location = New System.Drawing.Point(44, 91)
		Me._optNenryou_3.Name = "_optNenryou_3"
		Me._optNenryou_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optNenryou_3.Size = New System.Drawing.Size(59, 17)
		Me._optNenryou_3.TabIndex = 4
		Me._optNenryou_3.TabStop = True
		Me._optNenryou_3.Tag = "3"
		Me._optNenryou_3.Text = "６Ａ"
		Me._optNenryou_3.UseVisualStyleBackColor = False
		'
		'_optNenryou_2
		'
		Me._optNenryou_2.BackColor = System.Drawing.SystemColors.Control
		Me._optNenryou_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optNenryou_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optNenryou_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optNenryou_2.Location = New System.Drawing.Point(44, 66)
		Me._optNenryou_2.Name = "_optNenryou_2"
		Me._optNenryou_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optNenryou_2.Size = New System.Drawing.Size(59, 17)
		Me._optNenryou_2.TabIndex = 3
		Me._optNenryou_2.TabStop = True
		Me._optNenryou_2.Tag = "2"
		Me._optNenryou_2.Text = "１２Ａ"
		Me._optNenryou_2.UseVisualStyleBackColor = False
		'
		'_Picture1_1
		'
		Me._Picture1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Picture1_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Picture1_1.Controls.Add(Me._Label2_6)
		Me._Picture1_1.Controls.Add(Me._Label2_4)
		Me._Picture1_1.Controls.Add(Me._Label19_12)
		Me._Picture1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture1_1.Enabled = False
		Me._Picture1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Picture1_1.Location = New System.Drawing.Point(8, 279)
		Me._Picture1_1.Name = "_Picture1_1"
		Me._Picture1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture1_1.Size = New System.Drawing.Size(381, 29)
		Me._Picture1_1.TabIndex = 43
		'
		'_Label2_6
		'
		Me._Label2_6.BackColor = System.Drawing.Color.Transparent
		Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6.Location = New System.Drawing.Point(28, 4)
		Me._Label2_6.Name = "_Label2_6"
		Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6.Size = New System.Drawing.Size(57, 17)
		Me._Label2_6.TabIndex = 46
		Me._Label2_6.Text = "種  類"
		Me._Label2_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_4
		'
		Me._Label2_4.BackColor = System.Drawing.Color.Transparent
		Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_4.Location = New System.Drawing.Point(136, 4)
		Me._Label2_4.Name = "_Label2_4"
		Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4.Size = New System.Drawing.Size(217, 17)
		Me._Label2_4.TabIndex = 45
		Me._Label2_4.Text = "電気式厨房器具の換気係数"
		Me._Label2_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label19_12
		'
		Me._Label19_12.BackColor = System.Drawing.SystemColors.Control
		Me._Label19_12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label19_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label19_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label19_12.Location = New System.Drawing.Point(124, 0)
		Me._Label19_12.Name = "_Label19_12"
		Me._Label19_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label19_12.Size = New System.Drawing.Size(3, 27)
		Me._Label19_12.TabIndex = 44
		'
		'_optNenryou_16
		'
		Me._optNenryou_16.BackColor = System.Drawing.SystemColors.Control
		Me._optNenryou_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._optNenryou_16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optNenryou_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optNenryou_16.Location = New System.Drawing.Point(24, 313)
		Me._optNenryou_16.Name = "_optNenryou_16"
		Me._optNenryou_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optNenryou_16.Size = New System.Drawing.Size(74, 18)
		Me._optNenryou_16.TabIndex = 11
		Me._optNenryou_16.TabStop = True
		Me._optNenryou_16.Tag = "16"
		Me._optNenryou_16.Text = "電　気"
		Me._optNenryou_16.UseVisualStyleBackColor = False
		'
		'_Picture1_0
		'
		Me._Picture1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Picture1_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Picture1_0.Controls.Add(Me._Label19_4)
		Me._Picture1_0.Controls.Add(Me._Label19_3)
		Me._Picture1_0.Controls.Add(Me._Label2_2)
		Me._Picture1_0.Controls.Add(Me._Label2_1)
		Me._Picture1_0.Controls.Add(Me._Label2_0)
		Me._Picture1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture1_0.Enabled = False
		Me._Picture1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Picture1_0.Location = New System.Drawing.Point(8, 4)
		Me._Picture1_0.Name = "_Picture1_0"
		Me._Picture1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture1_0.Size = New System.Drawing.Size(477, 29)
		Me._Picture1_0.TabIndex = 12
		'
		'_Label19_4
		'
		Me._Label19_4.BackColor = System.Drawing.SystemColors.Control
		Me._Label19_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label19_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label19_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label19_4.Location = New System.Drawing.Point(328, 0)
		Me._Label19_4.Name = "_Label19_4"
		Me._Label19_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label19_4.Size = New System.Drawing.Size(3, 27)
		Me._Label19_4.TabIndex = 17
		'
		'_Label19_3
		'
		Me._Label19_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label19_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label19_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label19_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label19_3.Location = New System.Drawing.Point(180, 4)
		Me._Label19_3.Name = "_Label19_3"
		Me._Label19_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label19_3.Size = New System.Drawing.Size(3, 27)
		Me._Label19_3.TabIndex = 16
		'
		'_Label2_2
		'
		Me._Label2_2.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2.Location = New System.Drawing.Point(360, 6)
		Me._Label2_2.Name = "_Label2_2"
		Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2.Size = New System.Drawing.Size(97, 17)
		Me._Label2_2.TabIndex = 15
		Me._Label2_2.Text = "理論廃ガス量"
		Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_1
		'
		Me._Label2_1.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_1.Location = New System.Drawing.Point(216, 4)
		Me._Label2_1.Name = "_Label2_1"
		Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1.Size = New System.Drawing.Size(85, 17)
		Me._Label2_1.TabIndex = 14
		Me._Label2_1.Text = "発  熱  量"
		Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_0
		'
		Me._Label2_0.BackColor = System.Drawing.Color.Transparent
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_0.Location = New System.Drawing.Point(56, 6)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(57, 17)
		Me._Label2_0.TabIndex = 13
		Me._Label2_0.Text = "種  類"
		Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Picture2
		'
		Me.Picture2.BackColor = System.Drawing.SystemColors.Control
		Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture2.Controls.Add(Me._picUNIT_4)
		Me.Picture2.Controls.Add(Me._picUNIT_0)
		Me.Picture2.Controls.Add(Me._lblHatunetu_12)
		Me.Picture2.Controls.Add(Me._lblHatunetu_11)
		Me.Picture2.Controls.Add(Me._lblHatunetu_3)
		Me.Picture2.Controls.Add(Me._lblHatunetu_8)
		Me.Picture2.Controls.Add(Me._lblHatunetu_9)
		Me.Picture2.Controls.Add(Me._lblHatunetu_2)
		Me.Picture2.Controls.Add(Me._lblHatunetu_0)
		Me.Picture2.Controls.Add(Me._Label2_3)
		Me.Picture2.Controls.Add(Me._lblHatunetu_13)
		Me.Picture2.Controls.Add(Me._Label19_0)
		Me.Picture2.Controls.Add(Me._Label19_1)
		Me.Picture2.Controls.Add(Me._Label19_2)
		Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture2.Enabled = False
		Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.Location = New System.Drawing.Point(8, 32)
		Me.Picture2.Name = "Picture2"
		Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture2.Size = New System.Drawing.Size(477, 213)
		Me.Picture2.TabIndex = 32
		'
		'_picUNIT_4
		'
		Me._picUNIT_4.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_4.Enabled = False
		Me._picUNIT_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_4.Location = New System.Drawing.Point(272, 184)
		Me._picUNIT_4.Name = "_picUNIT_4"
		Me._picUNIT_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_4.Size = New System.Drawing.Size(52, 18)
		Me._picUNIT_4.TabIndex = 47
		Me._picUNIT_4.TabStop = False
		Me._picUNIT_4.Tag = "2"
		'
		'_picUNIT_0
		'
		Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_0.Enabled = False
		Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_0.Location = New System.Drawing.Point(380, 116)
		Me._picUNIT_0.Name = "_picUNIT_0"
		Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_0.Size = New System.Drawing.Size(78, 18)
		Me._picUNIT_0.TabIndex = 33
		Me._picUNIT_0.TabStop = False
		Me._picUNIT_0.Tag = "2"
		'
		'_lblHatunetu_12
		'
		Me._lblHatunetu_12.BackColor = System.Drawing.Color.Transparent
		Me._lblHatunetu_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHatunetu_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblHatunetu_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblHatunetu_12.Location = New System.Drawing.Point(201, 8)
		Me._lblHatunetu_12.Name = "_lblHatunetu_12"
		Me._lblHatunetu_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHatunetu_12.Size = New System.Drawing.Size(107, 17)
		Me._lblHatunetu_12.TabIndex = 54
		Me._lblHatunetu_12.Text = "10000～15000"
		Me._lblHatunetu_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblHatunetu_11
		'
		Me._lblHatunetu_11.BackColor = System.Drawing.Color.Transparent
		Me._lblHatunetu_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHatunetu_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblHatunetu_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblHatunetu_11.Location = New System.Drawing.Point(201, 34)
		Me._lblHatunetu_11.Name = "_lblHatunetu_11"
		Me._lblHatunetu_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHatunetu_11.Size = New System.Drawing.Size(107, 17)
		Me._lblHatunetu_11.TabIndex = 53
		Me._lblHatunetu_11.Text = " 9070～11000"
		Me._lblHatunetu_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblHatunetu_3
		'
		Me._lblHatunetu_3.BackColor = System.Drawing.Color.Transparent
		Me._lblHatunetu_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHatunetu_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblHatunetu_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblHatunetu_3.Location = New System.Drawing.Point(201, 59)
		Me._lblHatunetu_3.Name = "_lblHatunetu_3"
		Me._lblHatunetu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHatunetu_3.Size = New System.Drawing.Size(107, 17)
		Me._lblHatunetu_3.TabIndex = 52
		Me._lblHatunetu_3.Text = "5800～7000"
		Me._lblHatunetu_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblHatunetu_8
		'
		Me._lblHatunetu_8.BackColor = System.Drawing.Color.Transparent
		Me._lblHatunetu_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHatunetu_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblHatunetu_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblHatunetu_8.Location = New System.Drawing.Point(201, 160)
		Me._lblHatunetu_8.Name = "_lblHatunetu_8"
		Me._lblHatunetu_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHatunetu_8.Size = New System.Drawing.Size(107, 17)
		Me._lblHatunetu_8.TabIndex = 51
		Me._lblHatunetu_8.Text = "4500～5000"
		Me._lblHatunetu_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblHatunetu_9
		'
		Me._lblHatunetu_9.BackColor = System.Drawing.Color.Transparent
		Me._lblHatunetu_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHatunetu_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblHatunetu_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblHatunetu_9.Location = New System.Drawing.Point(201, 84)
		Me._lblHatunetu_9.Name = "_lblHatunetu_9"
		Me._lblHatunetu_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHatunetu_9.Size = New System.Drawing.Size(107, 17)
		Me._lblHatunetu_9.TabIndex = 50
		Me._lblHatunetu_9.Text = "4200～5000"
		Me._lblHatunetu_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblHatunetu_2
		'
		Me._lblHatunetu_2.BackColor = System.Drawing.Color.Transparent
		Me._lblHatunetu_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHatunetu_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblHatunetu_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblHatunetu_2.Location = New System.Drawing.Point(201, 110)
		Me._lblHatunetu_2.Name = "_lblHatunetu_2"
		Me._lblHatunetu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHatunetu_2.Size = New System.Drawing.Size(107, 17)
		Me._lblHatunetu_2.TabIndex = 49
		Me._lblHatunetu_2.Text = "4500～5000"
		Me._lblHatunetu_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblHatunetu_0
		'
		Me._lblHatunetu_0.BackColor = System.Drawing.Color.Transparent
		Me._lblHatunetu_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHatunetu_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblHatunetu_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblHatunetu_0.Location = New System.Drawing.Point(201, 135)
		Me._lblHatunetu_0.Name = "_lblHatunetu_0"
		Me._lblHatunetu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHatunetu_0.Size = New System.Drawing.Size(107, 17)
		Me._lblHatunetu_0.TabIndex = 48
		Me._lblHatunetu_0.Text = "3600～4500"
		Me._lblHatunetu_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_3
		'
		Me._Label2_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_3.Location = New System.Drawing.Point(4, 36)
		Me._Label2_3.Name = "_Label2_3"
		Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3.Size = New System.Drawing.Size(17, 161)
		Me._Label2_3.TabIndex = 38
		Me._Label2_3.Text = "都　　市　　ガ　　ス"
		Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblHatunetu_13
		'
		Me._lblHatunetu_13.BackColor = System.Drawing.Color.Transparent
		Me._lblHatunetu_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHatunetu_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblHatunetu_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblHatunetu_13.Location = New System.Drawing.Point(348, 96)
		Me._lblHatunetu_13.Name = "_lblHatunetu_13"
		Me._lblHatunetu_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHatunetu_13.Size = New System.Drawing.Size(77, 17)
		Me._lblHatunetu_13.TabIndex = 37
		Me._lblHatunetu_13.Text = "0.93"
		Me._lblHatunetu_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label19_0
		'
		Me._Label19_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label19_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label19_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label19_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label19_0.Location = New System.Drawing.Point(24, 0)
		Me._Label19_0.Name = "_Label19_0"
		Me._Label19_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label19_0.Size = New System.Drawing.Size(3, 233)
		Me._Label19_0.TabIndex = 36
		'
		'_Label19_1
		'
		Me._Label19_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label19_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label19_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label19_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label19_1.Location = New System.Drawing.Point(180, 0)
		Me._Label19_1.Name = "_Label19_1"
		Me._Label19_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label19_1.Size = New System.Drawing.Size(3, 233)
		Me._Label19_1.TabIndex = 35
		'
		'_Label19_2
		'
		Me._Label19_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label19_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label19_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label19_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label19_2.Location = New System.Drawing.Point(328, 0)
		Me._Label19_2.Name = "_Label19_2"
		Me._Label19_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label19_2.Size = New System.Drawing.Size(3, 233)
		Me._Label19_2.TabIndex = 34
		'
		'_optNenryou_14
		'
		Me._optNenryou_14.BackColor = System.Drawing.SystemColors.Control
		Me._optNenryou_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._optNenryou_14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optNenryou_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optNenryou_14.Location = New System.Drawing.Point(24, 251)
		Me._optNenryou_14.Name = "_optNenryou_14"
		Me._optNenryou_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optNenryou_14.Size = New System.Drawing.Size(78, 18)
		Me._optNenryou_14.TabIndex = 9
		Me._optNenryou_14.TabStop = True
		Me._optNenryou_14.Tag = "14"
		Me._optNenryou_14.Text = "ＬＰガス"
		Me._optNenryou_14.UseVisualStyleBackColor = False
		'
		'_optNenryou_15
		'
		Me._optNenryou_15.BackColor = System.Drawing.SystemColors.Control
		Me._optNenryou_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._optNenryou_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optNenryou_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optNenryou_15.Location = New System.Drawing.Point(24, 279)
		Me._optNenryou_15.Name = "_optNenryou_15"
		Me._optNenryou_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optNenryou_15.Size = New System.Drawing.Size(74, 18)
		Me._optNenryou_15.TabIndex = 10
		Me._optNenryou_15.TabStop = True
		Me._optNenryou_15.Tag = "15"
		Me._optNenryou_15.Text = "灯　油"
		Me._optNenryou_15.UseVisualStyleBackColor = False
		Me._optNenryou_15.Visible = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(342, 375)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(65, 26)
		Me.cmdOK.TabIndex = 0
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
		Me.cmdCANCEL.Location = New System.Drawing.Point(412, 375)
		Me.cmdCANCEL.Name = "cmdCANCEL"
		Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCANCEL.Size = New System.Drawing.Size(65, 26)
		Me.cmdCANCEL.TabIndex = 1
		Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
		Me.cmdCANCEL.UseVisualStyleBackColor = False
		'
		'Picture3
		'
		Me.Picture3.BackColor = System.Drawing.SystemColors.Control
		Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture3.Controls.Add(Me._picUNIT_1)
		Me.Picture3.Controls.Add(Me._Label19_6)
		Me.Picture3.Controls.Add(Me._Label19_5)
		Me.Picture3.Controls.Add(Me._Label1_4)
		Me.Picture3.Controls.Add(Me._Label1_3)
		Me.Picture3.Controls.Add(Me._Label1_0)
		Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture3.Enabled = False
		Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture3.Location = New System.Drawing.Point(8, 244)
		Me.Picture3.Name = "Picture3"
		Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture3.Size = New System.Drawing.Size(477, 29)
		Me.Picture3.TabIndex = 18
		'
		'_picUNIT_1
		'
		Me._picUNIT_1.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_1.Enabled = False
		Me._picUNIT_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_1.Location = New System.Drawing.Point(392, 4)
		Me._picUNIT_1.Name = "_picUNIT_1"
		Me._picUNIT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_1.Size = New System.Drawing.Size(76, 18)
		Me._picUNIT_1.TabIndex = 24
		Me._picUNIT_1.TabStop = False
		Me._picUNIT_1.Tag = "2"
		'
		'_Label19_6
		'
		Me._Label19_6.BackColor = System.Drawing.SystemColors.Control
		Me._Label19_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label19_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label19_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label19_6.Location = New System.Drawing.Point(328, 0)
		Me._Label19_6.Name = "_Label19_6"
		Me._Label19_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label19_6.Size = New System.Drawing.Size(3, 27)
		Me._Label19_6.TabIndex = 29
		'
		'_Label19_5
		'
		Me._Label19_5.BackColor = System.Drawing.SystemColors.Control
		Me._Label19_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label19_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label19_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label19_5.Location = New System.Drawing.Point(180, 0)
		Me._Label19_5.Name = "_Label19_5"
		Me._Label19_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label19_5.Size = New System.Drawing.Size(3, 27)
		Me._Label19_5.TabIndex = 28
		'
		'_Label1_4
		'
		Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_4.Location = New System.Drawing.Point(336, 4)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_4.Size = New System.Drawing.Size(42, 18)
		Me._Label1_4.TabIndex = 26
		Me._Label1_4.Text = "0.93"
		Me._Label1_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_3
		'
		Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_3.Location = New System.Drawing.Point(200, 8)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(50, 18)
		Me._Label1_3.TabIndex = 23
		Me._Label1_3.Text = "50.2"
		Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(268, 8)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(50, 18)
		Me._Label1_0.TabIndex = 20
		Me._Label1_0.Text = "MJ/kg"
		'
		'Picture4
		'
		Me.Picture4.BackColor = System.Drawing.SystemColors.Control
		Me.Picture4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture4.Controls.Add(Me._picUNIT_2)
		Me.Picture4.Controls.Add(Me._Label19_8)
		Me.Picture4.Controls.Add(Me._Label19_7)
		Me.Picture4.Controls.Add(Me._Label1_5)
		Me.Picture4.Controls.Add(Me._Label1_2)
		Me.Picture4.Controls.Add(Me._Label1_1)
		Me.Picture4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture4.Enabled = False
		Me.Picture4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture4.Location = New System.Drawing.Point(8, 272)
		Me.Picture4.Name = "Picture4"
		Me.Picture4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture4.Size = New System.Drawing.Size(477, 29)
		Me.Picture4.TabIndex = 19
		Me.Picture4.Visible = False
		'
		'_picUNIT_2
		'
		Me._picUNIT_2.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_2.Enabled = False
		Me._picUNIT_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_2.Location = New System.Drawing.Point(392, 4)
		Me._picUNIT_2.Name = "_picUNIT_2"
		Me._picUNIT_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_2.Size = New System.Drawing.Size(75, 18)
		Me._picUNIT_2.TabIndex = 25
		Me._picUNIT_2.TabStop = False
		Me._picUNIT_2.Tag = "2"
		'
		'_Label19_8
		'
		Me._Label19_8.BackColor = System.Drawing.SystemColors.Control
		Me._Label19_8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label19_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label19_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label19_8.Location = New System.Drawing.Point(328, 0)
		Me._Label19_8.Name = "_Label19_8"
		Me._Label19_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label19_8.Size = New System.Drawing.Size(3, 27)
		Me._Label19_8.TabIndex = 31
		'
		'_Label19_7
		'
		Me._Label19_7.BackColor = System.Drawing.SystemColors.Control
		Me._Label19_7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label19_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label19_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label19_7.Location = New System.Drawing.Point(180, 0)
		Me._Label19_7.Name = "_Label19_7"
		Me._Label19_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label19_7.Size = New System.Drawing.Size(3, 27)
		Me._Label19_7.TabIndex = 30
		'
		'_Label1_5
		'
		Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_5.Location = New System.Drawing.Point(336, 4)
		Me._Label1_5.Name = "_Label1_5"
		Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_5.Size = New System.Drawing.Size(42, 18)
		Me._Label1_5.TabIndex = 27
		Me._Label1_5.Text = "12.1"
		Me._Label1_5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(200, 8)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(50, 18)
		Me._Label1_2.TabIndex = 22
		Me._Label1_2.Text = "43.1"
		Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(268, 8)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(50, 18)
		Me._Label1_1.TabIndex = 21
		Me._Label1_1.Text = "MJ/kg"
		'
		'Picture5
		'
		Me.Picture5.BackColor = System.Drawing.SystemColors.Control
		Me.Picture5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture5.Controls.Add(Me._picUNIT_3)
		Me.Picture5.Controls.Add(Me._Label19_10)
		Me.Picture5.Controls.Add(Me._Label1_6)
		Me.Picture5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture5.Enabled = False
		Me.Picture5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture5.Location = New System.Drawing.Point(8, 307)
		Me.Picture5.Name = "Picture5"
		Me.Picture5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture5.Size = New System.Drawing.Size(381, 29)
		Me.Picture5.TabIndex = 39
		'
		'_picUNIT_3
		'
		Me._picUNIT_3.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_3.Enabled = False
		Me._picUNIT_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_3.Location = New System.Drawing.Point(288, 4)
		Me._picUNIT_3.Name = "_picUNIT_3"
		Me._picUNIT_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_3.Size = New System.Drawing.Size(78, 18)
		Me._picUNIT_3.TabIndex = 40
		Me._picUNIT_3.TabStop = False
		Me._picUNIT_3.Tag = "2"
		'
		'_Label19_10
		'
		Me._Label19_10.BackColor = System.Drawing.SystemColors.Control
		Me._Label19_10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label19_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label19_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label19_10.Location = New System.Drawing.Point(124, 0)
		Me._Label19_10.Name = "_Label19_10"
		Me._Label19_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label19_10.Size = New System.Drawing.Size(3, 27)
		Me._Label19_10.TabIndex = 41
		'
		'_Label1_6
		'
		Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_6.Location = New System.Drawing.Point(220, 4)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(42, 18)
		Me._Label1_6.TabIndex = 42
		Me._Label1_6.Text = "30"
		Me._Label1_6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'frmKSelNenryou
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCANCEL
		Me.ClientSize = New System.Drawing.Size(492, 440)
		Me.ControlBox = False
		Me.Controls.Add(Me._optNenryou_1)
		Me.Controls.Add(Me._optNenryou_7)
		Me.Controls.Add(Me._optNenryou_4)
		Me.Controls.Add(Me._optNenryou_5)
		Me.Controls.Add(Me._optNenryou_6)
		Me.Controls.Add(Me._optNenryou_3)
		Me.Controls.Add(Me._optNenryou_2)
		Me.Controls.Add(Me._Picture1_1)
		Me.Controls.Add(Me._optNenryou_16)
		Me.Controls.Add(Me._Picture1_0)
		Me.Controls.Add(Me.Picture2)
		Me.Controls.Add(Me._optNenryou_14)
		Me.Controls.Add(Me._optNenryou_15)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Controls.Add(Me.Picture3)
		Me.Controls.Add(Me.Picture4)
		Me.Controls.Add(Me.Picture5)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(58, 40)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmKSelNenryou"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "燃料種類の選択"
		Me._Picture1_1.ResumeLayout(False)
		Me._Picture1_0.ResumeLayout(False)
		Me.Picture2.ResumeLayout(False)
		CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture3.ResumeLayout(False)
		CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture4.ResumeLayout(False)
		CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture5.ResumeLayout(False)
		CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
