<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPrnSelect
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()>
	Public Sub New()
		MyBase.New()
		IsInitializing = True
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()

		IsInitializing = False
	End Sub

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents cmdPreview As System.Windows.Forms.Button
    Public WithEvents cmdStart As System.Windows.Forms.Button
    Public WithEvents cmdCLOSE As System.Windows.Forms.Button
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Public WithEvents cmdPDF As System.Windows.Forms.Button
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents _txtHF_0 As System.Windows.Forms.TextBox
    Friend WithEvents _chkHF_0 As System.Windows.Forms.CheckBox
    Friend WithEvents _cmdBukkenName_0 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents _optPHAlign0_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _optPHAlign0_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _optPHAlign0_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents _spnMargin_0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents _spnMargin_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents _optPHAlign1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _optPHAlign1_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _optPHAlign1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _cmdBukkenName_1 As System.Windows.Forms.Button
    Friend WithEvents _txtHF_1 As System.Windows.Forms.TextBox
    Friend WithEvents _chkHF_1 As System.Windows.Forms.CheckBox
    Friend WithEvents pnlPageNo As System.Windows.Forms.Panel
    Friend WithEvents chkPrintPageNo As System.Windows.Forms.CheckBox
    Friend WithEvents _txtPrePost_0 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents spnPitch As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents spnStartNo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents _txtPrePost_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblDispImage As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdPreview = New System.Windows.Forms.Button()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.cmdCLOSE = New System.Windows.Forms.Button()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cmdPDF = New System.Windows.Forms.Button()
        Me.pnlPageNo = New System.Windows.Forms.Panel()
        Me.lblDispImage = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me._txtPrePost_1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.spnPitch = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.spnStartNo = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me._txtPrePost_0 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkPrintPageNo = New System.Windows.Forms.CheckBox()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me._spnMargin_1 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me._optPHAlign1_2 = New System.Windows.Forms.RadioButton()
        Me._optPHAlign1_0 = New System.Windows.Forms.RadioButton()
        Me._optPHAlign1_1 = New System.Windows.Forms.RadioButton()
        Me._cmdBukkenName_1 = New System.Windows.Forms.Button()
        Me._txtHF_1 = New System.Windows.Forms.TextBox()
        Me._chkHF_1 = New System.Windows.Forms.CheckBox()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me._spnMargin_0 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._optPHAlign0_2 = New System.Windows.Forms.RadioButton()
        Me._optPHAlign0_0 = New System.Windows.Forms.RadioButton()
        Me._optPHAlign0_1 = New System.Windows.Forms.RadioButton()
        Me._cmdBukkenName_0 = New System.Windows.Forms.Button()
        Me._txtHF_0 = New System.Windows.Forms.TextBox()
        Me._chkHF_0 = New System.Windows.Forms.CheckBox()
        Me.pnlMain.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pnlPageNo.SuspendLayout()
        CType(Me.spnPitch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnStartNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFooter.SuspendLayout()
        CType(Me._spnMargin_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        CType(Me._spnMargin_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdPreview
        '
        Me.cmdPreview.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPreview.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPreview.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPreview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPreview.Location = New System.Drawing.Point(26, 0)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPreview.Size = New System.Drawing.Size(89, 25)
        Me.cmdPreview.TabIndex = 0
        Me.cmdPreview.Tag = "1"
        Me.cmdPreview.Text = "プレビュー"
        Me.cmdPreview.UseVisualStyleBackColor = False
        '
        'cmdStart
        '
        Me.cmdStart.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStart.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStart.Location = New System.Drawing.Point(174, 0)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStart.Size = New System.Drawing.Size(89, 25)
        Me.cmdStart.TabIndex = 1
        Me.cmdStart.Tag = "0"
        Me.cmdStart.Text = "印刷"
        Me.cmdStart.UseVisualStyleBackColor = False
        '
        'cmdCLOSE
        '
        Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCLOSE.Location = New System.Drawing.Point(479, 0)
        Me.cmdCLOSE.Name = "cmdCLOSE"
        Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCLOSE.Size = New System.Drawing.Size(89, 25)
        Me.cmdCLOSE.TabIndex = 3
        Me.cmdCLOSE.Text = "キャンセル"
        Me.cmdCLOSE.UseVisualStyleBackColor = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Panel6)
        Me.pnlMain.Controls.Add(Me.pnlPageNo)
        Me.pnlMain.Controls.Add(Me.pnlFooter)
        Me.pnlMain.Controls.Add(Me.pnlHeader)
        Me.pnlMain.Location = New System.Drawing.Point(2, 3)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(598, 284)
        Me.pnlMain.TabIndex = 3
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cmdCLOSE)
        Me.Panel6.Controls.Add(Me.cmdStart)
        Me.Panel6.Controls.Add(Me.cmdPreview)
        Me.Panel6.Controls.Add(Me.cmdPDF)
        Me.Panel6.Location = New System.Drawing.Point(0, 253)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(589, 25)
        Me.Panel6.TabIndex = 0
        '
        'cmdPDF
        '
        Me.cmdPDF.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPDF.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPDF.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPDF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPDF.Location = New System.Drawing.Point(326, 0)
        Me.cmdPDF.Name = "cmdPDF"
        Me.cmdPDF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPDF.Size = New System.Drawing.Size(89, 25)
        Me.cmdPDF.TabIndex = 2
        Me.cmdPDF.Tag = "2"
        Me.cmdPDF.Text = "PDF出力"
        Me.cmdPDF.UseVisualStyleBackColor = False
        '
        'pnlPageNo
        '
        Me.pnlPageNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPageNo.Controls.Add(Me.lblDispImage)
        Me.pnlPageNo.Controls.Add(Me.Label9)
        Me.pnlPageNo.Controls.Add(Me._txtPrePost_1)
        Me.pnlPageNo.Controls.Add(Me.Label8)
        Me.pnlPageNo.Controls.Add(Me.spnPitch)
        Me.pnlPageNo.Controls.Add(Me.Label7)
        Me.pnlPageNo.Controls.Add(Me.spnStartNo)
        Me.pnlPageNo.Controls.Add(Me.Label6)
        Me.pnlPageNo.Controls.Add(Me._txtPrePost_0)
        Me.pnlPageNo.Controls.Add(Me.Label5)
        Me.pnlPageNo.Controls.Add(Me.chkPrintPageNo)
        Me.pnlPageNo.Location = New System.Drawing.Point(1, 116)
        Me.pnlPageNo.Name = "pnlPageNo"
        Me.pnlPageNo.Size = New System.Drawing.Size(594, 133)
        Me.pnlPageNo.TabIndex = 6
        '
        'lblDispImage
        '
        Me.lblDispImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispImage.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDispImage.Location = New System.Drawing.Point(415, 82)
        Me.lblDispImage.Name = "lblDispImage"
        Me.lblDispImage.Size = New System.Drawing.Size(174, 18)
        Me.lblDispImage.TabIndex = 14
        Me.lblDispImage.Text = "WWWWWW9999WWWWWW"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(325, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 16)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "表示イメージ"
        '
        '_txtPrePost_1
        '
        Me._txtPrePost_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtPrePost_1.Location = New System.Drawing.Point(397, 44)
        Me._txtPrePost_1.MaxLength = 6
        Me._txtPrePost_1.Name = "_txtPrePost_1"
        Me._txtPrePost_1.Size = New System.Drawing.Size(79, 22)
        Me._txtPrePost_1.TabIndex = 12
        Me._txtPrePost_1.Text = "WWWWWW"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(325, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 16)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "後置文字"
        '
        'spnPitch
        '
        Me.spnPitch.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spnPitch.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.spnPitch.Location = New System.Drawing.Point(266, 81)
        Me.spnPitch.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.spnPitch.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnPitch.Name = "spnPitch"
        Me.spnPitch.Size = New System.Drawing.Size(50, 22)
        Me.spnPitch.TabIndex = 10
        Me.spnPitch.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(144, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 19)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "ページ番号ピッチ"
        '
        'spnStartNo
        '
        Me.spnStartNo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spnStartNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.spnStartNo.Location = New System.Drawing.Point(266, 43)
        Me.spnStartNo.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.spnStartNo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnStartNo.Name = "spnStartNo"
        Me.spnStartNo.Size = New System.Drawing.Size(50, 22)
        Me.spnStartNo.TabIndex = 8
        Me.spnStartNo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(154, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 19)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "開始ページ番号"
        '
        '_txtPrePost_0
        '
        Me._txtPrePost_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtPrePost_0.Location = New System.Drawing.Point(74, 44)
        Me._txtPrePost_0.MaxLength = 6
        Me._txtPrePost_0.Name = "_txtPrePost_0"
        Me._txtPrePost_0.Size = New System.Drawing.Size(79, 22)
        Me._txtPrePost_0.TabIndex = 6
        Me._txtPrePost_0.Text = "WWWWWW"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "前置文字"
        '
        'chkPrintPageNo
        '
        Me.chkPrintPageNo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkPrintPageNo.Location = New System.Drawing.Point(9, 15)
        Me.chkPrintPageNo.Name = "chkPrintPageNo"
        Me.chkPrintPageNo.Size = New System.Drawing.Size(138, 19)
        Me.chkPrintPageNo.TabIndex = 1
        Me.chkPrintPageNo.Tag = "2"
        Me.chkPrintPageNo.Text = "ページ番号印刷"
        Me.chkPrintPageNo.UseVisualStyleBackColor = True
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.Label11)
        Me.pnlFooter.Controls.Add(Me._spnMargin_1)
        Me.pnlFooter.Controls.Add(Me.Label3)
        Me.pnlFooter.Controls.Add(Me.Panel4)
        Me.pnlFooter.Controls.Add(Me._cmdBukkenName_1)
        Me.pnlFooter.Controls.Add(Me._txtHF_1)
        Me.pnlFooter.Controls.Add(Me._chkHF_1)
        Me.pnlFooter.Location = New System.Drawing.Point(4, 57)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(591, 54)
        Me.pnlFooter.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(557, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 16)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "mm"
        '
        '_spnMargin_1
        '
        Me._spnMargin_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._spnMargin_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._spnMargin_1.Location = New System.Drawing.Point(504, 29)
        Me._spnMargin_1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me._spnMargin_1.Name = "_spnMargin_1"
        Me._spnMargin_1.Size = New System.Drawing.Size(50, 22)
        Me._spnMargin_1.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(440, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "マージン"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me._optPHAlign1_2)
        Me.Panel4.Controls.Add(Me._optPHAlign1_0)
        Me.Panel4.Controls.Add(Me._optPHAlign1_1)
        Me.Panel4.Location = New System.Drawing.Point(68, 26)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(299, 26)
        Me.Panel4.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "表示位置"
        '
        '_optPHAlign1_2
        '
        Me._optPHAlign1_2.AutoSize = True
        Me._optPHAlign1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optPHAlign1_2.Location = New System.Drawing.Point(230, 3)
        Me._optPHAlign1_2.Name = "_optPHAlign1_2"
        Me._optPHAlign1_2.Size = New System.Drawing.Size(55, 19)
        Me._optPHAlign1_2.TabIndex = 2
        Me._optPHAlign1_2.Text = "右端"
        Me._optPHAlign1_2.UseVisualStyleBackColor = True
        '
        '_optPHAlign1_0
        '
        Me._optPHAlign1_0.AutoSize = True
        Me._optPHAlign1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optPHAlign1_0.Location = New System.Drawing.Point(163, 3)
        Me._optPHAlign1_0.Name = "_optPHAlign1_0"
        Me._optPHAlign1_0.Size = New System.Drawing.Size(55, 19)
        Me._optPHAlign1_0.TabIndex = 1
        Me._optPHAlign1_0.Text = "中央"
        Me._optPHAlign1_0.UseVisualStyleBackColor = True
        '
        '_optPHAlign1_1
        '
        Me._optPHAlign1_1.AutoSize = True
        Me._optPHAlign1_1.Checked = True
        Me._optPHAlign1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optPHAlign1_1.Location = New System.Drawing.Point(96, 3)
        Me._optPHAlign1_1.Name = "_optPHAlign1_1"
        Me._optPHAlign1_1.Size = New System.Drawing.Size(55, 19)
        Me._optPHAlign1_1.TabIndex = 0
        Me._optPHAlign1_1.TabStop = True
        Me._optPHAlign1_1.Text = "左端"
        Me._optPHAlign1_1.UseVisualStyleBackColor = True
        '
        '_cmdBukkenName_1
        '
        Me._cmdBukkenName_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdBukkenName_1.Location = New System.Drawing.Point(514, 2)
        Me._cmdBukkenName_1.Name = "_cmdBukkenName_1"
        Me._cmdBukkenName_1.Size = New System.Drawing.Size(76, 23)
        Me._cmdBukkenName_1.TabIndex = 2
        Me._cmdBukkenName_1.Text = "<<物件名"
        Me._cmdBukkenName_1.UseVisualStyleBackColor = True
        '
        '_txtHF_1
        '
        Me._txtHF_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtHF_1.Location = New System.Drawing.Point(69, 3)
        Me._txtHF_1.MaxLength = 60
        Me._txtHF_1.Name = "_txtHF_1"
        Me._txtHF_1.Size = New System.Drawing.Size(445, 22)
        Me._txtHF_1.TabIndex = 1
        Me._txtHF_1.Text = "WWWWWWWWWWWWWWWWWWWWWWWWWWWWWW"
        '
        '_chkHF_1
        '
        Me._chkHF_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkHF_1.Location = New System.Drawing.Point(8, 4)
        Me._chkHF_1.Name = "_chkHF_1"
        Me._chkHF_1.Size = New System.Drawing.Size(60, 19)
        Me._chkHF_1.TabIndex = 0
        Me._chkHF_1.Tag = "1"
        Me._chkHF_1.Text = "フッタ"
        Me._chkHF_1.UseVisualStyleBackColor = True
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.Label10)
        Me.pnlHeader.Controls.Add(Me._spnMargin_0)
        Me.pnlHeader.Controls.Add(Me.Label2)
        Me.pnlHeader.Controls.Add(Me.Panel2)
        Me.pnlHeader.Controls.Add(Me._cmdBukkenName_0)
        Me.pnlHeader.Controls.Add(Me._txtHF_0)
        Me.pnlHeader.Controls.Add(Me._chkHF_0)
        Me.pnlHeader.Location = New System.Drawing.Point(4, 2)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(591, 54)
        Me.pnlHeader.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(557, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 16)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "mm"
        '
        '_spnMargin_0
        '
        Me._spnMargin_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._spnMargin_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._spnMargin_0.Location = New System.Drawing.Point(504, 28)
        Me._spnMargin_0.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me._spnMargin_0.Name = "_spnMargin_0"
        Me._spnMargin_0.Size = New System.Drawing.Size(50, 22)
        Me._spnMargin_0.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(440, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "マージン"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me._optPHAlign0_2)
        Me.Panel2.Controls.Add(Me._optPHAlign0_0)
        Me.Panel2.Controls.Add(Me._optPHAlign0_1)
        Me.Panel2.Location = New System.Drawing.Point(68, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(299, 26)
        Me.Panel2.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "表示位置"
        '
        '_optPHAlign0_2
        '
        Me._optPHAlign0_2.AutoSize = True
        Me._optPHAlign0_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optPHAlign0_2.Location = New System.Drawing.Point(230, 3)
        Me._optPHAlign0_2.Name = "_optPHAlign0_2"
        Me._optPHAlign0_2.Size = New System.Drawing.Size(55, 19)
        Me._optPHAlign0_2.TabIndex = 2
        Me._optPHAlign0_2.Text = "右端"
        Me._optPHAlign0_2.UseVisualStyleBackColor = True
        '
        '_optPHAlign0_0
        '
        Me._optPHAlign0_0.AutoSize = True
        Me._optPHAlign0_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optPHAlign0_0.Location = New System.Drawing.Point(163, 3)
        Me._optPHAlign0_0.Name = "_optPHAlign0_0"
        Me._optPHAlign0_0.Size = New System.Drawing.Size(55, 19)
        Me._optPHAlign0_0.TabIndex = 1
        Me._optPHAlign0_0.Text = "中央"
        Me._optPHAlign0_0.UseVisualStyleBackColor = True
        '
        '_optPHAlign0_1
        '
        Me._optPHAlign0_1.AutoSize = True
        Me._optPHAlign0_1.Checked = True
        Me._optPHAlign0_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optPHAlign0_1.Location = New System.Drawing.Point(96, 3)
        Me._optPHAlign0_1.Name = "_optPHAlign0_1"
        Me._optPHAlign0_1.Size = New System.Drawing.Size(55, 19)
        Me._optPHAlign0_1.TabIndex = 0
        Me._optPHAlign0_1.TabStop = True
        Me._optPHAlign0_1.Text = "左端"
        Me._optPHAlign0_1.UseVisualStyleBackColor = True
        '
        '_cmdBukkenName_0
        '
        Me._cmdBukkenName_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdBukkenName_0.Location = New System.Drawing.Point(514, 1)
        Me._cmdBukkenName_0.Name = "_cmdBukkenName_0"
        Me._cmdBukkenName_0.Size = New System.Drawing.Size(76, 23)
        Me._cmdBukkenName_0.TabIndex = 2
        Me._cmdBukkenName_0.Text = "<<物件名"
        Me._cmdBukkenName_0.UseVisualStyleBackColor = True
        '
        '_txtHF_0
        '
        Me._txtHF_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtHF_0.Location = New System.Drawing.Point(69, 2)
        Me._txtHF_0.MaxLength = 60
        Me._txtHF_0.Name = "_txtHF_0"
        Me._txtHF_0.Size = New System.Drawing.Size(445, 22)
        Me._txtHF_0.TabIndex = 1
        Me._txtHF_0.Text = "WWWWWWWWWWWWWWWWWWWWWWWWWWWWWW"
        '
        '_chkHF_0
        '
        Me._chkHF_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkHF_0.Location = New System.Drawing.Point(8, 3)
        Me._chkHF_0.Name = "_chkHF_0"
        Me._chkHF_0.Size = New System.Drawing.Size(65, 19)
        Me._chkHF_0.TabIndex = 0
        Me._chkHF_0.Tag = "0"
        Me._chkHF_0.Text = "ヘッダ"
        Me._chkHF_0.UseVisualStyleBackColor = True
        '
        'frmPrnSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(616, 427)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlMain)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrnSelect"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "プリンタ印刷／プレビュー／PDF出力の選択"
        Me.pnlMain.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.pnlPageNo.ResumeLayout(False)
        Me.pnlPageNo.PerformLayout()
        CType(Me.spnPitch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnStartNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFooter.ResumeLayout(False)
        Me.pnlFooter.PerformLayout()
        CType(Me._spnMargin_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        CType(Me._spnMargin_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
