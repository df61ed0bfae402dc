<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmACPKuusetDialog
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		' この呼び出しは、Windows フォーム デザイナで必要です。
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
	Public WithEvents _optHeater_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optHeater_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optHeater_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optHeater_3 As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _optKeisiki_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optKeisiki_1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents txtHaikan As System.Windows.Forms.TextBox
	Public WithEvents txtKoutei As System.Windows.Forms.TextBox
	Public WithEvents lblKataban As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _lblKuu_3 As System.Windows.Forms.Label
	Public WithEvents _lblKuu_1 As System.Windows.Forms.Label
	Public WithEvents _lblKuu_2 As System.Windows.Forms.Label
	Public WithEvents _lblKuu_0 As System.Windows.Forms.Label
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents lblMessage As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents _cmdCANCEL_1 As System.Windows.Forms.Button
	Public WithEvents _cmdOK_1 As System.Windows.Forms.Button
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	'メモ:  以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame4 = New System.Windows.Forms.GroupBox()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me._optHeater_0 = New System.Windows.Forms.RadioButton()
		Me._optHeater_1 = New System.Windows.Forms.RadioButton()
		Me._optHeater_2 = New System.Windows.Forms.RadioButton()
		Me._optHeater_3 = New System.Windows.Forms.RadioButton()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me._optKeisiki_0 = New System.Windows.Forms.RadioButton()
		Me._optKeisiki_1 = New System.Windows.Forms.RadioButton()
		Me.txtHaikan = New System.Windows.Forms.TextBox()
		Me.txtKoutei = New System.Windows.Forms.TextBox()
		Me.lblKataban = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me._lblKuu_3 = New System.Windows.Forms.Label()
		Me._lblKuu_1 = New System.Windows.Forms.Label()
		Me._lblKuu_2 = New System.Windows.Forms.Label()
		Me._lblKuu_0 = New System.Windows.Forms.Label()
		Me.Frame3 = New System.Windows.Forms.GroupBox()
		Me.lblMessage = New System.Windows.Forms.Label()
		Me._cmdCANCEL_1 = New System.Windows.Forms.Button()
		Me._cmdOK_1 = New System.Windows.Forms.Button()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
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
		Me.Frame4.Controls.Add(Me.txtHaikan)
		Me.Frame4.Controls.Add(Me.txtKoutei)
		Me.Frame4.Controls.Add(Me.lblKataban)
		Me.Frame4.Controls.Add(Me.Label3)
		Me.Frame4.Controls.Add(Me._lblKuu_3)
		Me.Frame4.Controls.Add(Me._lblKuu_1)
		Me.Frame4.Controls.Add(Me._lblKuu_2)
		Me.Frame4.Controls.Add(Me._lblKuu_0)
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(4, 0)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(317, 150)
		Me.Frame4.TabIndex = 0
		Me.Frame4.TabStop = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me._optHeater_0)
		Me.Frame2.Controls.Add(Me._optHeater_1)
		Me.Frame2.Controls.Add(Me._optHeater_2)
		Me.Frame2.Controls.Add(Me._optHeater_3)
		Me.Frame2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(242, 119)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(301, 61)
		Me.Frame2.TabIndex = 10
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "ヒーターの有無"
		Me.Frame2.Visible = False
		'
		'_optHeater_0
		'
		Me._optHeater_0.BackColor = System.Drawing.SystemColors.Control
		Me._optHeater_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optHeater_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optHeater_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optHeater_0.Location = New System.Drawing.Point(32, 16)
		Me._optHeater_0.Name = "_optHeater_0"
		Me._optHeater_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optHeater_0.Size = New System.Drawing.Size(85, 21)
		Me._optHeater_0.TabIndex = 11
		Me._optHeater_0.TabStop = True
		Me._optHeater_0.Text = "無"
		Me._optHeater_0.UseVisualStyleBackColor = False
		'
		'_optHeater_1
		'
		Me._optHeater_1.BackColor = System.Drawing.SystemColors.Control
		Me._optHeater_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optHeater_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optHeater_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optHeater_1.Location = New System.Drawing.Point(32, 36)
		Me._optHeater_1.Name = "_optHeater_1"
		Me._optHeater_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optHeater_1.Size = New System.Drawing.Size(105, 21)
		Me._optHeater_1.TabIndex = 12
		Me._optHeater_1.TabStop = True
		Me._optHeater_1.Text = "温水ヒーター"
		Me._optHeater_1.UseVisualStyleBackColor = False
		'
		'_optHeater_2
		'
		Me._optHeater_2.BackColor = System.Drawing.SystemColors.Control
		Me._optHeater_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optHeater_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optHeater_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optHeater_2.Location = New System.Drawing.Point(144, 16)
		Me._optHeater_2.Name = "_optHeater_2"
		Me._optHeater_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optHeater_2.Size = New System.Drawing.Size(105, 21)
		Me._optHeater_2.TabIndex = 13
		Me._optHeater_2.TabStop = True
		Me._optHeater_2.Text = "電気ヒーター"
		Me._optHeater_2.UseVisualStyleBackColor = False
		'
		'_optHeater_3
		'
		Me._optHeater_3.BackColor = System.Drawing.SystemColors.Control
		Me._optHeater_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._optHeater_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optHeater_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optHeater_3.Location = New System.Drawing.Point(144, 36)
		Me._optHeater_3.Name = "_optHeater_3"
		Me._optHeater_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optHeater_3.Size = New System.Drawing.Size(105, 21)
		Me._optHeater_3.TabIndex = 14
		Me._optHeater_3.TabStop = True
		Me._optHeater_3.Text = "蒸気ヒーター"
		Me._optHeater_3.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._optKeisiki_0)
		Me.Frame1.Controls.Add(Me._optKeisiki_1)
		Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 16)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(301, 44)
		Me.Frame1.TabIndex = 1
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "形  式"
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
		'_optKeisiki_1
		'
		Me._optKeisiki_1.BackColor = System.Drawing.SystemColors.Control
		Me._optKeisiki_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optKeisiki_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optKeisiki_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optKeisiki_1.Location = New System.Drawing.Point(156, 17)
		Me._optKeisiki_1.Name = "_optKeisiki_1"
		Me._optKeisiki_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optKeisiki_1.Size = New System.Drawing.Size(113, 21)
		Me._optKeisiki_1.TabIndex = 3
		Me._optKeisiki_1.TabStop = True
		Me._optKeisiki_1.Text = "床置ダクト形"
		Me._optKeisiki_1.UseVisualStyleBackColor = False
		'
		'txtHaikan
		'
		Me.txtHaikan.AcceptsReturn = True
		Me.txtHaikan.BackColor = System.Drawing.SystemColors.Window
		Me.txtHaikan.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtHaikan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtHaikan.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtHaikan.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtHaikan.Location = New System.Drawing.Point(220, 93)
		Me.txtHaikan.MaxLength = 3
		Me.txtHaikan.Name = "txtHaikan"
		Me.txtHaikan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtHaikan.Size = New System.Drawing.Size(50, 22)
		Me.txtHaikan.TabIndex = 8
		Me.txtHaikan.Tag = "4,0,0,100"
		Me.txtHaikan.Text = "0.0"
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
		Me.txtKoutei.Tag = "6,1,-100,100"
		Me.txtKoutei.Text = "0.0"
		'
		'lblKataban
		'
		Me.lblKataban.BackColor = System.Drawing.SystemColors.Control
		Me.lblKataban.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblKataban.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblKataban.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblKataban.Location = New System.Drawing.Point(85, 121)
		Me.lblKataban.Name = "lblKataban"
		Me.lblKataban.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblKataban.Size = New System.Drawing.Size(73, 20)
		Me.lblKataban.TabIndex = 16
		Me.lblKataban.Text = "ACp-"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(12, 121)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(70, 20)
		Me.Label3.TabIndex = 15
		Me.Label3.Text = "想定形番"
		'
		'_lblKuu_3
		'
		Me._lblKuu_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblKuu_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKuu_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKuu_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKuu_3.Location = New System.Drawing.Point(268, 98)
		Me._lblKuu_3.Name = "_lblKuu_3"
		Me._lblKuu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKuu_3.Size = New System.Drawing.Size(21, 17)
		Me._lblKuu_3.TabIndex = 9
		Me._lblKuu_3.Text = "m"
		'
		'_lblKuu_1
		'
		Me._lblKuu_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblKuu_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKuu_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKuu_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKuu_1.Location = New System.Drawing.Point(268, 74)
		Me._lblKuu_1.Name = "_lblKuu_1"
		Me._lblKuu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKuu_1.Size = New System.Drawing.Size(21, 17)
		Me._lblKuu_1.TabIndex = 6
		Me._lblKuu_1.Text = "m"
		'
		'_lblKuu_2
		'
		Me._lblKuu_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblKuu_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKuu_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKuu_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKuu_2.Location = New System.Drawing.Point(12, 92)
		Me._lblKuu_2.Name = "_lblKuu_2"
		Me._lblKuu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKuu_2.Size = New System.Drawing.Size(145, 17)
		Me._lblKuu_2.TabIndex = 7
		Me._lblKuu_2.Text = "冷媒相当配管長"
		'
		'_lblKuu_0
		'
		Me._lblKuu_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblKuu_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKuu_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKuu_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKuu_0.Location = New System.Drawing.Point(12, 67)
		Me._lblKuu_0.Name = "_lblKuu_0"
		Me._lblKuu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKuu_0.Size = New System.Drawing.Size(180, 21)
		Me._lblKuu_0.TabIndex = 4
		Me._lblKuu_0.Text = "屋内機と屋外機との高低差"
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.lblMessage)
		Me.Frame3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(7, 189)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(311, 61)
		Me.Frame3.TabIndex = 19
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
		Me.lblMessage.Size = New System.Drawing.Size(303, 42)
		Me.lblMessage.TabIndex = 20
		'
		'_cmdCANCEL_1
		'
		Me._cmdCANCEL_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdCANCEL_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdCANCEL_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdCANCEL_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdCANCEL_1.Location = New System.Drawing.Point(248, 158)
		Me._cmdCANCEL_1.Name = "_cmdCANCEL_1"
		Me._cmdCANCEL_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdCANCEL_1.Size = New System.Drawing.Size(65, 25)
		Me._cmdCANCEL_1.TabIndex = 18
		Me._cmdCANCEL_1.Text = "ｷｬﾝｾﾙ"
		Me._cmdCANCEL_1.UseVisualStyleBackColor = False
		'
		'_cmdOK_1
		'
		Me._cmdOK_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdOK_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdOK_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdOK_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdOK_1.Location = New System.Drawing.Point(176, 158)
		Me._cmdOK_1.Name = "_cmdOK_1"
		Me._cmdOK_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdOK_1.Size = New System.Drawing.Size(65, 25)
		Me._cmdOK_1.TabIndex = 17
		Me._cmdOK_1.Text = "ＯＫ"
		Me._cmdOK_1.UseVisualStyleBackColor = False
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(12, 277)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(282, 22)
		Me.Label5.TabIndex = 22
		Me.Label5.Text = "正式に決定するには詳細画面で行ってください。"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(12, 259)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(250, 19)
		Me.Label4.TabIndex = 21
		Me.Label4.Text = "この入力は形番を仮に決めるためです。"
		'
		'frmACPKuusetDialog
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(326, 325)
		Me.ControlBox = False
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me._cmdCANCEL_1)
		Me.Controls.Add(Me._cmdOK_1)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(121, 231)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmACPKuusetDialog"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "空冷式　設置形"
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
