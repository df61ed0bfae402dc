<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCopyData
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
	Public WithEvents _cmdFileSet_1 As System.Windows.Forms.Button
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _lblFileName_1 As System.Windows.Forms.Label
	Public WithEvents _lblDirectory_1 As System.Windows.Forms.Label
	Public WithEvents _lblVer_1 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Shape1 As System.Windows.Forms.Label
	Public WithEvents _Frame1_1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdEND As System.Windows.Forms.Button
	Public WithEvents cmdCopyGO As System.Windows.Forms.Button
	Public WithEvents _cmdFileSet_0 As System.Windows.Forms.Button
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents _lblFileName_0 As System.Windows.Forms.Label
	Public WithEvents _lblDirectory_0 As System.Windows.Forms.Label
	Public WithEvents _lblVer_0 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Shape2 As System.Windows.Forms.Label
	Public WithEvents _Frame1_0 As System.Windows.Forms.GroupBox
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Public WithEvents _StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
	Public WithEvents picStatus As System.Windows.Forms.Panel
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'変更するには、Windows フォーム デザイナを使用してください。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Picture1 = New System.Windows.Forms.Panel()
		Me._Frame1_1 = New System.Windows.Forms.GroupBox()
		Me._cmdFileSet_1 = New System.Windows.Forms.Button()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me._lblFileName_1 = New System.Windows.Forms.Label()
		Me._lblDirectory_1 = New System.Windows.Forms.Label()
		Me._lblVer_1 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Shape1 = New System.Windows.Forms.Label()
		Me.cmdEND = New System.Windows.Forms.Button()
		Me.cmdCopyGO = New System.Windows.Forms.Button()
		Me._Frame1_0 = New System.Windows.Forms.GroupBox()
		Me._cmdFileSet_0 = New System.Windows.Forms.Button()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me._lblFileName_0 = New System.Windows.Forms.Label()
		Me._lblDirectory_0 = New System.Windows.Forms.Label()
		Me._lblVer_0 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Shape2 = New System.Windows.Forms.Label()
		Me.picStatus = New System.Windows.Forms.Panel()
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
		Me.StatusBar1 = New System.Windows.Forms.StatusStrip()
		Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.Picture1.SuspendLayout()
		Me._Frame1_1.SuspendLayout()
		Me._Frame1_0.SuspendLayout()
		Me.picStatus.SuspendLayout()
		Me.StatusBar1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1.Controls.Add(Me._Frame1_1)
		Me.Picture1.Controls.Add(Me.cmdEND)
		Me.Picture1.Controls.Add(Me.cmdCopyGO)
		Me.Picture1.Controls.Add(Me._Frame1_0)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Picture1.Location = New System.Drawing.Point(8, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(505, 305)
		Me.Picture1.TabIndex = 7
		'
		'_Frame1_1
		'
		Me._Frame1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Frame1_1.Controls.Add(Me._cmdFileSet_1)
		Me._Frame1_1.Controls.Add(Me.Label4)
		Me._Frame1_1.Controls.Add(Me.Label3)
		Me._Frame1_1.Controls.Add(Me._lblFileName_1)
		Me._Frame1_1.Controls.Add(Me._lblDirectory_1)
		Me._Frame1_1.Controls.Add(Me._lblVer_1)
		Me._Frame1_1.Controls.Add(Me.Label7)
		Me._Frame1_1.Controls.Add(Me.Label5)
		Me._Frame1_1.Controls.Add(Me.Shape1)
		Me._Frame1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frame1_1.Location = New System.Drawing.Point(12, 140)
		Me._Frame1_1.Name = "_Frame1_1"
		Me._Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame1_1.Size = New System.Drawing.Size(481, 125)
		Me._Frame1_1.TabIndex = 1
		Me._Frame1_1.TabStop = False
		'
		'_cmdFileSet_1
		'
		Me._cmdFileSet_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdFileSet_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdFileSet_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdFileSet_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdFileSet_1.Location = New System.Drawing.Point(410, 88)
		Me._cmdFileSet_1.Name = "_cmdFileSet_1"
		Me._cmdFileSet_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdFileSet_1.Size = New System.Drawing.Size(63, 29)
		Me._cmdFileSet_1.TabIndex = 1
		Me._cmdFileSet_1.Text = "参照"
		Me._cmdFileSet_1.UseVisualStyleBackColor = False
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(12, 78)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(105, 16)
		Me.Label4.TabIndex = 23
		Me.Label4.Text = "ファイル"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(12, 36)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(105, 16)
		Me.Label3.TabIndex = 22
		Me.Label3.Text = "ディレクトリ"
		'
		'_lblFileName_1
		'
		Me._lblFileName_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblFileName_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblFileName_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblFileName_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblFileName_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblFileName_1.Location = New System.Drawing.Point(16, 96)
		Me._lblFileName_1.Name = "_lblFileName_1"
		Me._lblFileName_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblFileName_1.Size = New System.Drawing.Size(265, 21)
		Me._lblFileName_1.TabIndex = 21
		'
		'_lblDirectory_1
		'
		Me._lblDirectory_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblDirectory_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblDirectory_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDirectory_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblDirectory_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblDirectory_1.Location = New System.Drawing.Point(16, 52)
		Me._lblDirectory_1.Name = "_lblDirectory_1"
		Me._lblDirectory_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDirectory_1.Size = New System.Drawing.Size(453, 22)
		Me._lblDirectory_1.TabIndex = 20
		'
		'_lblVer_1
		'
		Me._lblVer_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblVer_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblVer_1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblVer_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblVer_1.Location = New System.Drawing.Point(326, 104)
		Me._lblVer_1.Name = "_lblVer_1"
		Me._lblVer_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblVer_1.Size = New System.Drawing.Size(41, 15)
		Me._lblVer_1.TabIndex = 19
		Me._lblVer_1.Text = "-"
		Me._lblVer_1.Visible = False
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(310, 78)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(77, 21)
		Me.Label7.TabIndex = 18
		Me.Label7.Text = "バージョン"
		Me.Label7.Visible = False
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(20, 8)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(69, 16)
		Me.Label5.TabIndex = 11
		Me.Label5.Text = "コピー先"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Shape1
		'
		Me.Shape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Shape1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Shape1.Location = New System.Drawing.Point(16, 4)
		Me.Shape1.Name = "Shape1"
		Me.Shape1.Size = New System.Drawing.Size(81, 25)
		Me.Shape1.TabIndex = 24
		'
		'cmdEND
		'
		Me.cmdEND.BackColor = System.Drawing.SystemColors.Control
		Me.cmdEND.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdEND.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdEND.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdEND.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdEND.Location = New System.Drawing.Point(412, 272)
		Me.cmdEND.Name = "cmdEND"
		Me.cmdEND.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdEND.Size = New System.Drawing.Size(84, 29)
		Me.cmdEND.TabIndex = 3
		Me.cmdEND.Text = "閉じる"
		Me.cmdEND.UseVisualStyleBackColor = False
		'
		'cmdCopyGO
		'
		Me.cmdCopyGO.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCopyGO.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCopyGO.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCopyGO.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCopyGO.Location = New System.Drawing.Point(320, 272)
		Me.cmdCopyGO.Name = "cmdCopyGO"
		Me.cmdCopyGO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCopyGO.Size = New System.Drawing.Size(85, 29)
		Me.cmdCopyGO.TabIndex = 2
		Me.cmdCopyGO.Text = "コピー開始"
		Me.cmdCopyGO.UseVisualStyleBackColor = False
		'
		'_Frame1_0
		'
		Me._Frame1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Frame1_0.Controls.Add(Me._cmdFileSet_0)
		Me._Frame1_0.Controls.Add(Me.Label8)
		Me._Frame1_0.Controls.Add(Me.Label2)
		Me._Frame1_0.Controls.Add(Me.Label1)
		Me._Frame1_0.Controls.Add(Me._lblFileName_0)
		Me._Frame1_0.Controls.Add(Me._lblDirectory_0)
		Me._Frame1_0.Controls.Add(Me._lblVer_0)
		Me._Frame1_0.Controls.Add(Me.Label6)
		Me._Frame1_0.Controls.Add(Me.Shape2)
		Me._Frame1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frame1_0.Location = New System.Drawing.Point(12, 4)
		Me._Frame1_0.Name = "_Frame1_0"
		Me._Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame1_0.Size = New System.Drawing.Size(481, 125)
		Me._Frame1_0.TabIndex = 0
		Me._Frame1_0.TabStop = False
		'
		'_cmdFileSet_0
		'
		Me._cmdFileSet_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmdFileSet_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdFileSet_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdFileSet_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdFileSet_0.Location = New System.Drawing.Point(410, 88)
		Me._cmdFileSet_0.Name = "_cmdFileSet_0"
		Me._cmdFileSet_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdFileSet_0.Size = New System.Drawing.Size(63, 29)
		Me._cmdFileSet_0.TabIndex = 0
		Me._cmdFileSet_0.Text = "参照"
		Me._cmdFileSet_0.UseVisualStyleBackColor = False
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.Color.Transparent
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(310, 78)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(73, 21)
		Me.Label8.TabIndex = 17
		Me.Label8.Text = "バージョン"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(12, 78)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(105, 16)
		Me.Label2.TabIndex = 16
		Me.Label2.Text = "ファイル"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(12, 36)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(105, 16)
		Me.Label1.TabIndex = 15
		Me.Label1.Text = "ディレクトリ"
		'
		'_lblFileName_0
		'
		Me._lblFileName_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblFileName_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblFileName_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblFileName_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblFileName_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblFileName_0.Location = New System.Drawing.Point(16, 96)
		Me._lblFileName_0.Name = "_lblFileName_0"
		Me._lblFileName_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblFileName_0.Size = New System.Drawing.Size(265, 21)
		Me._lblFileName_0.TabIndex = 14
		'
		'_lblDirectory_0
		'
		Me._lblDirectory_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblDirectory_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblDirectory_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDirectory_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblDirectory_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblDirectory_0.Location = New System.Drawing.Point(16, 52)
		Me._lblDirectory_0.Name = "_lblDirectory_0"
		Me._lblDirectory_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDirectory_0.Size = New System.Drawing.Size(453, 22)
		Me._lblDirectory_0.TabIndex = 13
		'
		'_lblVer_0
		'
		Me._lblVer_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblVer_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblVer_0.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblVer_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblVer_0.Location = New System.Drawing.Point(326, 100)
		Me._lblVer_0.Name = "_lblVer_0"
		Me._lblVer_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblVer_0.Size = New System.Drawing.Size(41, 15)
		Me._lblVer_0.TabIndex = 12
		Me._lblVer_0.Text = "-"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(20, 8)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(69, 16)
		Me.Label6.TabIndex = 9
		Me.Label6.Text = "コピー元"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Shape2
		'
		Me.Shape2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Shape2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Shape2.Location = New System.Drawing.Point(16, 4)
		Me.Shape2.Name = "Shape2"
		Me.Shape2.Size = New System.Drawing.Size(81, 25)
		Me.Shape2.TabIndex = 18
		'
		'picStatus
		'
		Me.picStatus.BackColor = System.Drawing.SystemColors.Control
		Me.picStatus.Controls.Add(Me.ProgressBar1)
		Me.picStatus.Controls.Add(Me.StatusBar1)
		Me.picStatus.Cursor = System.Windows.Forms.Cursors.Default
		Me.picStatus.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.picStatus.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picStatus.Location = New System.Drawing.Point(0, 313)
		Me.picStatus.Name = "picStatus"
		Me.picStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picStatus.Size = New System.Drawing.Size(520, 23)
		Me.picStatus.TabIndex = 4
		Me.picStatus.Visible = False
		'
		'ProgressBar1
		'
		Me.ProgressBar1.Location = New System.Drawing.Point(180, 2)
		Me.ProgressBar1.Name = "ProgressBar1"
		Me.ProgressBar1.Size = New System.Drawing.Size(317, 19)
		Me.ProgressBar1.TabIndex = 6
		'
		'StatusBar1
		'
		Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar1_Panel1})
		Me.StatusBar1.Location = New System.Drawing.Point(0, 1)
		Me.StatusBar1.Name = "StatusBar1"
		Me.StatusBar1.Size = New System.Drawing.Size(520, 22)
		Me.StatusBar1.SizingGrip = False
		Me.StatusBar1.TabIndex = 5
		'
		'_StatusBar1_Panel1
		'
		Me._StatusBar1_Panel1.AutoSize = False
		Me._StatusBar1_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._StatusBar1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._StatusBar1_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar1_Panel1.Name = "_StatusBar1_Panel1"
		Me._StatusBar1_Panel1.Size = New System.Drawing.Size(167, 22)
		Me._StatusBar1_Panel1.Text = "物件データの？？？中です"
		Me._StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmCopyData
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdEND
		Me.ClientSize = New System.Drawing.Size(520, 336)
		Me.ControlBox = False
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.picStatus)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(69, 107)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmCopyData"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "ＡＣＥ物件データコピー"
		Me.Picture1.ResumeLayout(False)
		Me._Frame1_1.ResumeLayout(False)
		Me._Frame1_0.ResumeLayout(False)
		Me.picStatus.ResumeLayout(False)
		Me.picStatus.PerformLayout()
		Me.StatusBar1.ResumeLayout(False)
		Me.StatusBar1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
