<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmIppan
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
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents _cboChimei_0 As System.Windows.Forms.ComboBox
	Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
	Public WithEvents txtCO2 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
	Public WithEvents txtTo As System.Windows.Forms.TextBox
	Public WithEvents txtTo8 As System.Windows.Forms.TextBox
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents _lblMAConv_19 As System.Windows.Forms.Label
	Public WithEvents _lblMAConv_1 As System.Windows.Forms.Label
	Public WithEvents _lblMAConv_2 As System.Windows.Forms.Label
	Public WithEvents _lblMAConv_3 As System.Windows.Forms.Label
	Public WithEvents _lblMAConv_4 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cboGas As System.Windows.Forms.ComboBox
	Public WithEvents cboHz As System.Windows.Forms.ComboBox
	Public WithEvents _lblMAConv_0 As System.Windows.Forms.Label
	Public WithEvents _lblMAConv_18 As System.Windows.Forms.Label
	Public WithEvents _lblMAConv_17 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _txtIppan_3 As System.Windows.Forms.TextBox
	Public WithEvents _txtIppan_2 As System.Windows.Forms.TextBox
	Public WithEvents _txtIppan_1 As System.Windows.Forms.TextBox
	Public WithEvents _txtIppan_0 As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents _ControlSheet_0 As System.Windows.Forms.Panel
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public cboChimei(0) As System.Windows.Forms.ComboBox
	Public picUNIT(1) As System.Windows.Forms.PictureBox
	Public txtIppan(3) As System.Windows.Forms.TextBox
	'             注意 : 以下のプロシージャは Windows フォーム デザイナで必要です。
	'             修正するには、Windows フォーム デザイナを使用してください。
	'             コード エディタは使用しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.cmdCANCEL = New System.Windows.Forms.Button()
		Me._ControlSheet_0 = New System.Windows.Forms.Panel()
		Me.chkGaikifuka = New System.Windows.Forms.CheckBox()
		Me.chkFuryo = New System.Windows.Forms.CheckBox()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me._cboChimei_0 = New System.Windows.Forms.ComboBox()
		Me._picUNIT_1 = New System.Windows.Forms.PictureBox()
		Me.txtCO2 = New System.Windows.Forms.TextBox()
		Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
		Me.txtTo = New System.Windows.Forms.TextBox()
		Me.txtTo8 = New System.Windows.Forms.TextBox()
		Me.Label14 = New System.Windows.Forms.Label()
		Me._lblMAConv_19 = New System.Windows.Forms.Label()
		Me._lblMAConv_1 = New System.Windows.Forms.Label()
		Me._lblMAConv_2 = New System.Windows.Forms.Label()
		Me._lblMAConv_3 = New System.Windows.Forms.Label()
		Me._lblMAConv_4 = New System.Windows.Forms.Label()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me.cboGas = New System.Windows.Forms.ComboBox()
		Me.cboHz = New System.Windows.Forms.ComboBox()
		Me._lblMAConv_0 = New System.Windows.Forms.Label()
		Me._lblMAConv_18 = New System.Windows.Forms.Label()
		Me._lblMAConv_17 = New System.Windows.Forms.Label()
		Me._txtIppan_3 = New System.Windows.Forms.TextBox()
		Me._txtIppan_2 = New System.Windows.Forms.TextBox()
		Me._txtIppan_1 = New System.Windows.Forms.TextBox()
		Me._txtIppan_0 = New System.Windows.Forms.TextBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label24 = New System.Windows.Forms.Label()
		Me._ControlSheet_0.SuspendLayout()
		Me.Frame1.SuspendLayout()
		CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame2.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(412, 384)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(73, 25)
		Me.cmdOK.TabIndex = 27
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
		Me.cmdCANCEL.Location = New System.Drawing.Point(492, 384)
		Me.cmdCANCEL.Name = "cmdCANCEL"
		Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
		Me.cmdCANCEL.TabIndex = 28
		Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
		Me.cmdCANCEL.UseVisualStyleBackColor = False
		'
		'_ControlSheet_0
		'
		Me._ControlSheet_0.BackColor = System.Drawing.SystemColors.Control
		Me._ControlSheet_0.Controls.Add(Me.chkGaikifuka)
		Me._ControlSheet_0.Controls.Add(Me.chkFuryo)
		Me._ControlSheet_0.Controls.Add(Me.Frame1)
		Me._ControlSheet_0.Controls.Add(Me.Frame2)
		Me._ControlSheet_0.Controls.Add(Me._txtIppan_3)
		Me._ControlSheet_0.Controls.Add(Me._txtIppan_2)
		Me._ControlSheet_0.Controls.Add(Me._txtIppan_1)
		Me._ControlSheet_0.Controls.Add(Me._txtIppan_0)
		Me._ControlSheet_0.Controls.Add(Me.Label4)
		Me._ControlSheet_0.Controls.Add(Me.Label3)
		Me._ControlSheet_0.Controls.Add(Me.Label2)
		Me._ControlSheet_0.Controls.Add(Me.Label1)
		Me._ControlSheet_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._ControlSheet_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ControlSheet_0.Location = New System.Drawing.Point(4, 7)
		Me._ControlSheet_0.Name = "_ControlSheet_0"
		Me._ControlSheet_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ControlSheet_0.Size = New System.Drawing.Size(561, 371)
		Me._ControlSheet_0.TabIndex = 0
		'
		'chkGaikifuka
		'
		Me.chkGaikifuka.AutoSize = True
		Me.chkGaikifuka.Location = New System.Drawing.Point(37, 352)
		Me.chkGaikifuka.Name = "chkGaikifuka"
		Me.chkGaikifuka.Size = New System.Drawing.Size(357, 16)
		Me.chkGaikifuka.TabIndex = 17
		Me.chkGaikifuka.Text = "パッケージ形空気調和機算定時の外気負荷計算に略算式を使用する"
		Me.chkGaikifuka.UseVisualStyleBackColor = True
		Me.chkGaikifuka.Visible = False
		'
		'chkFuryo
		'
		Me.chkFuryo.AutoSize = True
		Me.chkFuryo.Location = New System.Drawing.Point(37, 331)
		Me.chkFuryo.Name = "chkFuryo"
		Me.chkFuryo.Size = New System.Drawing.Size(333, 16)
		Me.chkFuryo.TabIndex = 16
		Me.chkFuryo.Text = "ユニット形空気調和機算定時の送風量計算に略算式を使用する"
		Me.chkFuryo.UseVisualStyleBackColor = True
		Me.chkFuryo.Visible = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._cboChimei_0)
		Me.Frame1.Controls.Add(Me._picUNIT_1)
		Me.Frame1.Controls.Add(Me.txtCO2)
		Me.Frame1.Controls.Add(Me._picUNIT_0)
		Me.Frame1.Controls.Add(Me.txtTo)
		Me.Frame1.Controls.Add(Me.txtTo8)
		Me.Frame1.Controls.Add(Me.Label14)
		Me.Frame1.Controls.Add(Me._lblMAConv_19)
		Me.Frame1.Controls.Add(Me._lblMAConv_1)
		Me.Frame1.Controls.Add(Me._lblMAConv_2)
		Me.Frame1.Controls.Add(Me._lblMAConv_3)
		Me.Frame1.Controls.Add(Me._lblMAConv_4)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(20, 204)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(473, 121)
		Me.Frame1.TabIndex = 15
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "換気量計算の条件"
		'
		'_cboChimei_0
		'
		Me._cboChimei_0.BackColor = System.Drawing.SystemColors.Window
		Me._cboChimei_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cboChimei_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboChimei_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cboChimei_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cboChimei_0.Location = New System.Drawing.Point(216, 14)
		Me._cboChimei_0.Name = "_cboChimei_0"
		Me._cboChimei_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cboChimei_0.Size = New System.Drawing.Size(81, 23)
		Me._cboChimei_0.TabIndex = 17
		'
		'_picUNIT_1
		'
		Me._picUNIT_1.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_1.Enabled = False
		Me._picUNIT_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picUNIT_1.Location = New System.Drawing.Point(70, 53)
		Me._picUNIT_1.Name = "_picUNIT_1"
		Me._picUNIT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_1.Size = New System.Drawing.Size(33, 18)
		Me._picUNIT_1.TabIndex = 20
		Me._picUNIT_1.TabStop = False
		'
		'txtCO2
		'
		Me.txtCO2.AcceptsReturn = True
		Me.txtCO2.BackColor = System.Drawing.SystemColors.Window
		Me.txtCO2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCO2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtCO2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCO2.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtCO2.Location = New System.Drawing.Point(168, 50)
		Me.txtCO2.MaxLength = 7
		Me.txtCO2.Name = "txtCO2"
		Me.txtCO2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCO2.Size = New System.Drawing.Size(67, 22)
		Me.txtCO2.TabIndex = 19
		Me.txtCO2.Tag = "7,5,0.00001,0.00099"
		Me.txtCO2.Text = "0.00001"
		'
		'_picUNIT_0
		'
		Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_0.Enabled = False
		Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picUNIT_0.Location = New System.Drawing.Point(242, 52)
		Me._picUNIT_0.Name = "_picUNIT_0"
		Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_0.Size = New System.Drawing.Size(53, 18)
		Me._picUNIT_0.TabIndex = 19
		Me._picUNIT_0.TabStop = False
		'
		'txtTo
		'
		Me.txtTo.AcceptsReturn = True
		Me.txtTo.BackColor = System.Drawing.SystemColors.Window
		Me.txtTo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtTo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTo.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtTo.Location = New System.Drawing.Point(108, 75)
		Me.txtTo.MaxLength = 5
		Me.txtTo.Name = "txtTo"
		Me.txtTo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTo.Size = New System.Drawing.Size(49, 22)
		Me.txtTo.TabIndex = 21
		Me.txtTo.Tag = "5,1,1,50"
		Me.txtTo.Text = "33.3"
		'
		'txtTo8
		'
		Me.txtTo8.AcceptsReturn = True
		Me.txtTo8.BackColor = System.Drawing.SystemColors.Window
		Me.txtTo8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTo8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtTo8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTo8.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtTo8.Location = New System.Drawing.Point(384, 75)
		Me.txtTo8.MaxLength = 5
		Me.txtTo8.Name = "txtTo8"
		Me.txtTo8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTo8.Size = New System.Drawing.Size(49, 22)
		Me.txtTo8.TabIndex = 24
		Me.txtTo8.Tag = "5,1,1,50"
		Me.txtTo8.Text = "33.3"
		Me.txtTo8.Visible = False
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(8, 22)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(200, 17)
		Me.Label14.TabIndex = 16
		Me.Label14.Text = "設計用屋外条件参照　地名"
		'
		'_lblMAConv_19
		'
		Me._lblMAConv_19.BackColor = System.Drawing.Color.Transparent
		Me._lblMAConv_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMAConv_19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMAConv_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblMAConv_19.Location = New System.Drawing.Point(8, 54)
		Me._lblMAConv_19.Name = "_lblMAConv_19"
		Me._lblMAConv_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMAConv_19.Size = New System.Drawing.Size(157, 17)
		Me._lblMAConv_19.TabIndex = 18
		Me._lblMAConv_19.Text = "外気中の      濃度："
		'
		'_lblMAConv_1
		'
		Me._lblMAConv_1.BackColor = System.Drawing.Color.Transparent
		Me._lblMAConv_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMAConv_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMAConv_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblMAConv_1.Location = New System.Drawing.Point(8, 78)
		Me._lblMAConv_1.Name = "_lblMAConv_1"
		Me._lblMAConv_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMAConv_1.Size = New System.Drawing.Size(137, 17)
		Me._lblMAConv_1.TabIndex = 20
		Me._lblMAConv_1.Text = "設計外気条件："
		'
		'_lblMAConv_2
		'
		Me._lblMAConv_2.BackColor = System.Drawing.Color.Transparent
		Me._lblMAConv_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMAConv_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMAConv_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblMAConv_2.Location = New System.Drawing.Point(172, 78)
		Me._lblMAConv_2.Name = "_lblMAConv_2"
		Me._lblMAConv_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMAConv_2.Size = New System.Drawing.Size(37, 17)
		Me._lblMAConv_2.TabIndex = 22
		Me._lblMAConv_2.Text = "℃"
		'
		'_lblMAConv_3
		'
		Me._lblMAConv_3.BackColor = System.Drawing.Color.Transparent
		Me._lblMAConv_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMAConv_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMAConv_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblMAConv_3.Location = New System.Drawing.Point(220, 78)
		Me._lblMAConv_3.Name = "_lblMAConv_3"
		Me._lblMAConv_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMAConv_3.Size = New System.Drawing.Size(165, 29)
		Me._lblMAConv_3.TabIndex = 23
		Me._lblMAConv_3.Text = "日最高気温の月別平均値の最高値："
		Me._lblMAConv_3.Visible = False
		'
		'_lblMAConv_4
		'
		Me._lblMAConv_4.BackColor = System.Drawing.Color.Transparent
		Me._lblMAConv_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMAConv_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMAConv_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblMAConv_4.Location = New System.Drawing.Point(444, 78)
		Me._lblMAConv_4.Name = "_lblMAConv_4"
		Me._lblMAConv_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMAConv_4.Size = New System.Drawing.Size(37, 17)
		Me._lblMAConv_4.TabIndex = 25
		Me._lblMAConv_4.Text = "℃"
		Me._lblMAConv_4.Visible = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.cboGas)
		Me.Frame2.Controls.Add(Me.cboHz)
		Me.Frame2.Controls.Add(Me._lblMAConv_0)
		Me.Frame2.Controls.Add(Me._lblMAConv_18)
		Me.Frame2.Controls.Add(Me._lblMAConv_17)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(20, 120)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(473, 81)
		Me.Frame2.TabIndex = 9
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "空調機器算定と換気量計算の条件"
		'
		'cboGas
		'
		Me.cboGas.BackColor = System.Drawing.SystemColors.Window
		Me.cboGas.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboGas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboGas.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cboGas.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboGas.Location = New System.Drawing.Point(156, 44)
		Me.cboGas.Name = "cboGas"
		Me.cboGas.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboGas.Size = New System.Drawing.Size(145, 23)
		Me.cboGas.TabIndex = 14
		'
		'cboHz
		'
		Me.cboHz.BackColor = System.Drawing.SystemColors.Window
		Me.cboHz.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboHz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboHz.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cboHz.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboHz.Location = New System.Drawing.Point(68, 20)
		Me.cboHz.Name = "cboHz"
		Me.cboHz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboHz.Size = New System.Drawing.Size(49, 23)
		Me.cboHz.TabIndex = 11
		'
		'_lblMAConv_0
		'
		Me._lblMAConv_0.BackColor = System.Drawing.Color.Transparent
		Me._lblMAConv_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMAConv_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMAConv_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblMAConv_0.Location = New System.Drawing.Point(8, 48)
		Me._lblMAConv_0.Name = "_lblMAConv_0"
		Me._lblMAConv_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMAConv_0.Size = New System.Drawing.Size(137, 17)
		Me._lblMAConv_0.TabIndex = 13
		Me._lblMAConv_0.Text = "標準使用ガス種別："
		'
		'_lblMAConv_18
		'
		Me._lblMAConv_18.BackColor = System.Drawing.SystemColors.Control
		Me._lblMAConv_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMAConv_18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMAConv_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblMAConv_18.Location = New System.Drawing.Point(128, 24)
		Me._lblMAConv_18.Name = "_lblMAConv_18"
		Me._lblMAConv_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMAConv_18.Size = New System.Drawing.Size(29, 17)
		Me._lblMAConv_18.TabIndex = 12
		Me._lblMAConv_18.Text = "Ｈz"
		'
		'_lblMAConv_17
		'
		Me._lblMAConv_17.BackColor = System.Drawing.Color.Transparent
		Me._lblMAConv_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMAConv_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblMAConv_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblMAConv_17.Location = New System.Drawing.Point(8, 24)
		Me._lblMAConv_17.Name = "_lblMAConv_17"
		Me._lblMAConv_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMAConv_17.Size = New System.Drawing.Size(65, 17)
		Me._lblMAConv_17.TabIndex = 10
		Me._lblMAConv_17.Text = "電　源："
		'
		'_txtIppan_3
		'
		Me._txtIppan_3.AcceptsReturn = True
		Me._txtIppan_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtIppan_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtIppan_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtIppan_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtIppan_3.ImeMode = System.Windows.Forms.ImeMode.[On]
		Me._txtIppan_3.Location = New System.Drawing.Point(64, 92)
		Me._txtIppan_3.MaxLength = 40
		Me._txtIppan_3.Name = "_txtIppan_3"
		Me._txtIppan_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtIppan_3.Size = New System.Drawing.Size(337, 22)
		Me._txtIppan_3.TabIndex = 8
		Me._txtIppan_3.Text = "1111111111222222222233333333334444444444"
		'
		'_txtIppan_2
		'
		Me._txtIppan_2.AcceptsReturn = True
		Me._txtIppan_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtIppan_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtIppan_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtIppan_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtIppan_2.ImeMode = System.Windows.Forms.ImeMode.[On]
		Me._txtIppan_2.Location = New System.Drawing.Point(64, 64)
		Me._txtIppan_2.MaxLength = 40
		Me._txtIppan_2.Name = "_txtIppan_2"
		Me._txtIppan_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtIppan_2.Size = New System.Drawing.Size(337, 22)
		Me._txtIppan_2.TabIndex = 6
		Me._txtIppan_2.Text = "1111111111222222222233333333334444444444"
		'
		'_txtIppan_1
		'
		Me._txtIppan_1.AcceptsReturn = True
		Me._txtIppan_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtIppan_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtIppan_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtIppan_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtIppan_1.ImeMode = System.Windows.Forms.ImeMode.[On]
		Me._txtIppan_1.Location = New System.Drawing.Point(64, 36)
		Me._txtIppan_1.MaxLength = 60
		Me._txtIppan_1.Name = "_txtIppan_1"
		Me._txtIppan_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtIppan_1.Size = New System.Drawing.Size(493, 22)
		Me._txtIppan_1.TabIndex = 4
		Me._txtIppan_1.Text = "111111111122222222223333333333444444444455555555556666666666"
		'
		'_txtIppan_0
		'
		Me._txtIppan_0.AcceptsReturn = True
		Me._txtIppan_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtIppan_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtIppan_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtIppan_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtIppan_0.ImeMode = System.Windows.Forms.ImeMode.[On]
		Me._txtIppan_0.Location = New System.Drawing.Point(64, 8)
		Me._txtIppan_0.MaxLength = 60
		Me._txtIppan_0.Name = "_txtIppan_0"
		Me._txtIppan_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtIppan_0.Size = New System.Drawing.Size(493, 22)
		Me._txtIppan_0.TabIndex = 2
		Me._txtIppan_0.Text = "111111111122222222223333333333444444444455555555556666666666"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(7, 96)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(60, 17)
		Me.Label4.TabIndex = 7
		Me.Label4.Text = "構　造"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(7, 68)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(60, 17)
		Me.Label3.TabIndex = 5
		Me.Label3.Text = "用　途"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(7, 40)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(60, 17)
		Me.Label2.TabIndex = 3
		Me.Label2.Text = "所在地"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 12)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(60, 17)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "建物名"
		'
		'Label24
		'
		Me.Label24.BackColor = System.Drawing.SystemColors.Control
		Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(8, 384)
		Me.Label24.Name = "Label24"
		Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24.Size = New System.Drawing.Size(317, 25)
		Me.Label24.TabIndex = 26
		Me.Label24.Text = "項目移動は［TAB］または［SHIFT］＋［TAB］です。"
		'
		'frmIppan
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCANCEL
		Me.ClientSize = New System.Drawing.Size(571, 440)
		Me.ControlBox = False
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Controls.Add(Me._ControlSheet_0)
		Me.Controls.Add(Me.Label24)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(31, 40)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmIppan"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "物件データ入力"
		Me._ControlSheet_0.ResumeLayout(False)
		Me._ControlSheet_0.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region
    Friend WithEvents chkGaikifuka As System.Windows.Forms.CheckBox
    Friend WithEvents chkFuryo As System.Windows.Forms.CheckBox
End Class
