<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmACPHpInsetDialog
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
	Public WithEvents _optHeater_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optHeater_0 As System.Windows.Forms.RadioButton
	Public WithEvents txtSHkW As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _optKeisiki_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents txtKoutei As System.Windows.Forms.TextBox
	Public WithEvents txtHaikan As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents lblKataban As System.Windows.Forms.Label
	Public WithEvents _lblHp_3 As System.Windows.Forms.Label
	Public WithEvents _lblHp_1 As System.Windows.Forms.Label
	Public WithEvents _lblHp_2 As System.Windows.Forms.Label
	Public WithEvents _lblHp_0 As System.Windows.Forms.Label
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents lblMessage As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents _cmdCANCEL_2 As System.Windows.Forms.Button
	Public WithEvents _cmdOK_2 As System.Windows.Forms.Button
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	'NOTE: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me._optHeater_1 = New System.Windows.Forms.RadioButton
		Me._optHeater_0 = New System.Windows.Forms.RadioButton
		Me.txtSHkW = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me._optKeisiki_1 = New System.Windows.Forms.RadioButton
		Me._optKeisiki_0 = New System.Windows.Forms.RadioButton
		Me.txtKoutei = New System.Windows.Forms.TextBox
		Me.txtHaikan = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.lblKataban = New System.Windows.Forms.Label
		Me._lblHp_3 = New System.Windows.Forms.Label
		Me._lblHp_1 = New System.Windows.Forms.Label
		Me._lblHp_2 = New System.Windows.Forms.Label
		Me._lblHp_0 = New System.Windows.Forms.Label
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.lblMessage = New System.Windows.Forms.Label
		Me._cmdCANCEL_2 = New System.Windows.Forms.Button
		Me._cmdOK_2 = New System.Windows.Forms.Button
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Frame4.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.Frame2)
		Me.Frame4.Controls.Add(Me.Frame1)
		Me.Frame4.Controls.Add(Me.txtKoutei)
		Me.Frame4.Controls.Add(Me.txtHaikan)
		Me.Frame4.Controls.Add(Me.Label3)
		Me.Frame4.Controls.Add(Me.lblKataban)
		Me.Frame4.Controls.Add(Me._lblHp_3)
		Me.Frame4.Controls.Add(Me._lblHp_1)
		Me.Frame4.Controls.Add(Me._lblHp_2)
		Me.Frame4.Controls.Add(Me._lblHp_0)
		Me.Frame4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(4, 0)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(317, 209)
		Me.Frame4.TabIndex = 0
		Me.Frame4.TabStop = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me._optHeater_1)
		Me.Frame2.Controls.Add(Me._optHeater_0)
		Me.Frame2.Controls.Add(Me.txtSHkW)
		Me.Frame2.Controls.Add(Me.Label1)
		Me.Frame2.Controls.Add(Me.Label2)
		Me.Frame2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 126)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(301, 45)
		Me.Frame2.TabIndex = 10
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "補助ヒーターの有無"
		'
		'_optHeater_1
		'
		Me._optHeater_1.BackColor = System.Drawing.SystemColors.Control
		Me._optHeater_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optHeater_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optHeater_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optHeater_1.Location = New System.Drawing.Point(120, 17)
		Me._optHeater_1.Name = "_optHeater_1"
		Me._optHeater_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optHeater_1.Size = New System.Drawing.Size(48, 21)
		Me._optHeater_1.TabIndex = 12
		Me._optHeater_1.TabStop = True
		Me._optHeater_1.Text = "付"
		Me._optHeater_1.UseVisualStyleBackColor = False
		'
		'_optHeater_0
		'
		Me._optHeater_0.BackColor = System.Drawing.SystemColors.Control
		Me._optHeater_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optHeater_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optHeater_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optHeater_0.Location = New System.Drawing.Point(36, 16)
		Me._optHeater_0.Name = "_optHeater_0"
		Me._optHeater_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optHeater_0.Size = New System.Drawing.Size(49, 21)
		Me._optHeater_0.TabIndex = 11
		Me._optHeater_0.TabStop = True
		Me._optHeater_0.Text = "無"
		Me._optHeater_0.UseVisualStyleBackColor = False
		'
		'txtSHkW
		'
		Me.txtSHkW.AcceptsReturn = True
		Me.txtSHkW.BackColor = System.Drawing.SystemColors.Window
		Me.txtSHkW.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSHkW.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtSHkW.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSHkW.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtSHkW.Location = New System.Drawing.Point(220, 20)
		Me.txtSHkW.MaxLength = 4
		Me.txtSHkW.Name = "txtSHkW"
		Me.txtSHkW.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSHkW.Size = New System.Drawing.Size(50, 22)
		Me.txtSHkW.TabIndex = 14
		Me.txtSHkW.Tag = "4,1,0,99.9"
		Me.txtSHkW.Text = "0.0"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(272, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(26, 17)
		Me.Label1.TabIndex = 15
		Me.Label1.Text = "kW"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(176, 22)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(38, 18)
		Me.Label2.TabIndex = 13
		Me.Label2.Text = "容量"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._optKeisiki_1)
		Me.Frame1.Controls.Add(Me._optKeisiki_0)
		Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 12)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(301, 44)
		Me.Frame1.TabIndex = 1
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "形  式"
		'
		'_optKeisiki_1
		'
		Me._optKeisiki_1.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_1.Location = New System.Drawing.Point(160, 17)
		Me._optKeisiki_1.Name = "_optKeisiki_1"
		Me._optKeisiki_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_1.Size = New System.Drawing.Size(113, 21)
		Me._optKeisiki_1.TabIndex = 3
		Me._optKeisiki_1.TabStop = True
		Me._optKeisiki_1.Text = "床置ダクト形"
		Me._optKeisiki_1.UseVisualStyleBackColor = False
		'
		'_optKeisiki_0
		'
		Me._optKeisiki_0.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_0.Location = New System.Drawing.Point(32, 16)
		Me._optKeisiki_0.Name = "_optKeisiki_0"
		Me._optKeisiki_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_0.Size = New System.Drawing.Size(121, 21)
		Me._optKeisiki_0.TabIndex = 2
		Me._optKeisiki_0.TabStop = True
		Me._optKeisiki_0.Text = "床置直吹形"
		Me._optKeisiki_0.UseVisualStyleBackColor = False
		'
		'txtKoutei
		'
		Me.txtKoutei.AcceptsReturn = True
		Me.txtKoutei.BackColor = System.Drawing.SystemColors.Window
		Me.txtKoutei.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKoutei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtKoutei.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKoutei.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtKoutei.Location = New System.Drawing.Point(220, 66)
		Me.txtKoutei.MaxLength = 5
		Me.txtKoutei.Name = "txtKoutei"
		Me.txtKoutei.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKoutei.Size = New System.Drawing.Size(50, 22)
		Me.txtKoutei.TabIndex = 5
		Me.txtKoutei.Tag = "5,1,-100,100"
		Me.txtKoutei.Text = "0.0"
		'
		'txtHaikan
		'
		Me.txtHaikan.AcceptsReturn = True
		Me.txtHaikan.BackColor = System.Drawing.SystemColors.Window
		Me.txtHaikan.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtHaikan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtHaikan.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtHaikan.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtHaikan.Location = New System.Drawing.Point(220, 94)
		Me.txtHaikan.MaxLength = 3
		Me.txtHaikan.Name = "txtHaikan"
		Me.txtHaikan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtHaikan.Size = New System.Drawing.Size(50, 22)
		Me.txtHaikan.TabIndex = 8
		Me.txtHaikan.Tag = "4,0,0,100"
		Me.txtHaikan.Text = "0.0"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(12, 184)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(68, 20)
		Me.Label3.TabIndex = 16
		Me.Label3.Text = "想定形番"
		'
		'lblKataban
		'
		Me.lblKataban.BackColor = System.Drawing.SystemColors.Control
		Me.lblKataban.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblKataban.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblKataban.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblKataban.Location = New System.Drawing.Point(86, 184)
		Me.lblKataban.Name = "lblKataban"
		Me.lblKataban.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblKataban.Size = New System.Drawing.Size(83, 20)
		Me.lblKataban.TabIndex = 17
		Me.lblKataban.Text = "ACp-"
		'
		'_lblHp_3
		'
		Me._lblHp_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblHp_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHp_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblHp_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblHp_3.Location = New System.Drawing.Point(272, 98)
		Me._lblHp_3.Name = "_lblHp_3"
		Me._lblHp_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHp_3.Size = New System.Drawing.Size(21, 17)
		Me._lblHp_3.TabIndex = 9
		Me._lblHp_3.Text = "m"
		'
		'_lblHp_1
		'
		Me._lblHp_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblHp_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHp_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblHp_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblHp_1.Location = New System.Drawing.Point(272, 66)
		Me._lblHp_1.Name = "_lblHp_1"
		Me._lblHp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHp_1.Size = New System.Drawing.Size(21, 17)
		Me._lblHp_1.TabIndex = 6
		Me._lblHp_1.Text = "m"
		'
		'_lblHp_2
		'
		Me._lblHp_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblHp_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHp_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblHp_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblHp_2.Location = New System.Drawing.Point(12, 98)
		Me._lblHp_2.Name = "_lblHp_2"
		Me._lblHp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHp_2.Size = New System.Drawing.Size(145, 17)
		Me._lblHp_2.TabIndex = 7
		Me._lblHp_2.Text = "冷媒相当配管長"
		'
		'_lblHp_0
		'
		Me._lblHp_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblHp_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblHp_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblHp_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblHp_0.Location = New System.Drawing.Point(12, 66)
		Me._lblHp_0.Name = "_lblHp_0"
		Me._lblHp_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblHp_0.Size = New System.Drawing.Size(185, 21)
		Me._lblHp_0.TabIndex = 4
		Me._lblHp_0.Text = "屋内機と屋外機との高低差"
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.lblMessage)
		Me.Frame3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(6, 244)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(313, 61)
		Me.Frame3.TabIndex = 20
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "補足"
		'
		'lblMessage
		'
		Me.lblMessage.BackColor = System.Drawing.SystemColors.Control
		Me.lblMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMessage.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblMessage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMessage.Location = New System.Drawing.Point(4, 15)
		Me.lblMessage.Name = "lblMessage"
		Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMessage.Size = New System.Drawing.Size(306, 42)
		Me.lblMessage.TabIndex = 21
		'
		'_cmdCANCEL_2
		'
		Me._cmdCANCEL_2.BackColor = System.Drawing.SystemColors.Control
		Me._cmdCANCEL_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdCANCEL_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdCANCEL_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdCANCEL_2.Location = New System.Drawing.Point(252, 215)
		Me._cmdCANCEL_2.Name = "_cmdCANCEL_2"
		Me._cmdCANCEL_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdCANCEL_2.Size = New System.Drawing.Size(65, 25)
		Me._cmdCANCEL_2.TabIndex = 19
		Me._cmdCANCEL_2.Text = "ｷｬﾝｾﾙ"
		Me._cmdCANCEL_2.UseVisualStyleBackColor = False
		'
		'_cmdOK_2
		'
		Me._cmdOK_2.BackColor = System.Drawing.SystemColors.Control
		Me._cmdOK_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdOK_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdOK_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdOK_2.Location = New System.Drawing.Point(180, 215)
		Me._cmdOK_2.Name = "_cmdOK_2"
		Me._cmdOK_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdOK_2.Size = New System.Drawing.Size(65, 25)
		Me._cmdOK_2.TabIndex = 18
		Me._cmdOK_2.Text = "ＯＫ"
		Me._cmdOK_2.UseVisualStyleBackColor = False
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(8, 334)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(282, 22)
		Me.Label5.TabIndex = 23
		Me.Label5.Text = "正式に決定するには詳細画面で行ってください。"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 315)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(272, 19)
		Me.Label4.TabIndex = 22
		Me.Label4.Text = "この入力は形番を仮に決めるためです。"
		'
		'frmACPHpInsetDialog
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(325, 386)
		Me.ControlBox = False
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me._cmdCANCEL_2)
		Me.Controls.Add(Me._cmdOK_2)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(222, 132)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmACPHpInsetDialog"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "空気熱源ﾋｰﾄﾎﾟﾝﾌﾟ　圧縮機屋内形"
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
