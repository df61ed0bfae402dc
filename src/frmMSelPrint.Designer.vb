<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmMSelPrint
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		IsInitializing = True
		InitializeComponent()
		IsInitializing = False
		Me.MdiParent = frmACE
		frmACE.Show
	End Sub
	Public ToolTip1 As System.Windows.Forms.ToolTip

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

    Public WithEvents cmdCLOSE As System.Windows.Forms.Button
    Public WithEvents _cmdPrintKind_7 As System.Windows.Forms.Button
    Public WithEvents _cmdPrintKind_5 As System.Windows.Forms.Button
    Public WithEvents _cmdPrintKind_6 As System.Windows.Forms.Button
    Public WithEvents _cmdPrintKind_2 As System.Windows.Forms.Button
    Public WithEvents _cmdPrintKind_3 As System.Windows.Forms.Button
    Public WithEvents _cmdPrintKind_4 As System.Windows.Forms.Button
    Public WithEvents _cmdPrintKind_0 As System.Windows.Forms.Button
    Public WithEvents _cmdPrintKind_1 As System.Windows.Forms.Button
    Public WithEvents _lblPrintKind_8 As System.Windows.Forms.Label
    Public WithEvents _lblPrintKind_7 As System.Windows.Forms.Label
    Public WithEvents _lblPrintKind_5 As System.Windows.Forms.Label
    Public WithEvents _lblPrintKind_6 As System.Windows.Forms.Label
    Public WithEvents _lblPrintKind_2 As System.Windows.Forms.Label
    Public WithEvents _lblPrintKind_3 As System.Windows.Forms.Label
    Public WithEvents _lblPrintKind_4 As System.Windows.Forms.Label
    Public WithEvents _lblPrintKind_0 As System.Windows.Forms.Label
    Public WithEvents _lblPrintKind_1 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents _StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.Label6 = New System.Windows.Forms.Label
		Me._cmdPrintKind_13 = New System.Windows.Forms.Button
		Me.Label4 = New System.Windows.Forms.Label
		Me._cmdPrintKind_12 = New System.Windows.Forms.Button
		Me.Label5 = New System.Windows.Forms.Label
		Me._cmdPrintKind_11 = New System.Windows.Forms.Button
		Me.Label3 = New System.Windows.Forms.Label
		Me._cmdPrintKind_10 = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me._cmdPrintKind_9 = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me._lblPrintKind_9 = New System.Windows.Forms.Label
		Me._cmdPrintKind_8 = New System.Windows.Forms.Button
		Me.chkOldStyle = New System.Windows.Forms.CheckBox
		Me.cmdCLOSE = New System.Windows.Forms.Button
		Me._cmdPrintKind_7 = New System.Windows.Forms.Button
		Me._cmdPrintKind_5 = New System.Windows.Forms.Button
		Me._cmdPrintKind_6 = New System.Windows.Forms.Button
		Me._cmdPrintKind_2 = New System.Windows.Forms.Button
		Me._cmdPrintKind_3 = New System.Windows.Forms.Button
		Me._cmdPrintKind_4 = New System.Windows.Forms.Button
		Me._cmdPrintKind_0 = New System.Windows.Forms.Button
		Me._cmdPrintKind_1 = New System.Windows.Forms.Button
		Me._lblPrintKind_8 = New System.Windows.Forms.Label
		Me._lblPrintKind_7 = New System.Windows.Forms.Label
		Me._lblPrintKind_5 = New System.Windows.Forms.Label
		Me._lblPrintKind_6 = New System.Windows.Forms.Label
		Me._lblPrintKind_2 = New System.Windows.Forms.Label
		Me._lblPrintKind_3 = New System.Windows.Forms.Label
		Me._lblPrintKind_4 = New System.Windows.Forms.Label
		Me._lblPrintKind_0 = New System.Windows.Forms.Label
		Me._lblPrintKind_1 = New System.Windows.Forms.Label
		Me.StatusBar1 = New System.Windows.Forms.StatusStrip
		Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me.Picture1.SuspendLayout()
		Me.StatusBar1.SuspendLayout()
		Me.SuspendLayout()
		Me.Picture1.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1.Controls.Add(Me.Label6)
		Me.Picture1.Controls.Add(Me._cmdPrintKind_13)
		Me.Picture1.Controls.Add(Me.Label4)
		Me.Picture1.Controls.Add(Me._cmdPrintKind_12)
		Me.Picture1.Controls.Add(Me.Label5)
		Me.Picture1.Controls.Add(Me._cmdPrintKind_11)
		Me.Picture1.Controls.Add(Me.Label3)
		Me.Picture1.Controls.Add(Me._cmdPrintKind_10)
		Me.Picture1.Controls.Add(Me.Label2)
		Me.Picture1.Controls.Add(Me._cmdPrintKind_9)
		Me.Picture1.Controls.Add(Me.Label1)
		Me.Picture1.Controls.Add(Me._lblPrintKind_9)
		Me.Picture1.Controls.Add(Me._cmdPrintKind_8)
		Me.Picture1.Controls.Add(Me.chkOldStyle)
		Me.Picture1.Controls.Add(Me.cmdCLOSE)
		Me.Picture1.Controls.Add(Me._cmdPrintKind_7)
		Me.Picture1.Controls.Add(Me._cmdPrintKind_5)
		Me.Picture1.Controls.Add(Me._cmdPrintKind_6)
		Me.Picture1.Controls.Add(Me._cmdPrintKind_2)
		Me.Picture1.Controls.Add(Me._cmdPrintKind_3)
		Me.Picture1.Controls.Add(Me._cmdPrintKind_4)
		Me.Picture1.Controls.Add(Me._cmdPrintKind_0)
		Me.Picture1.Controls.Add(Me._cmdPrintKind_1)
		Me.Picture1.Controls.Add(Me._lblPrintKind_8)
		Me.Picture1.Controls.Add(Me._lblPrintKind_7)
		Me.Picture1.Controls.Add(Me._lblPrintKind_5)
		Me.Picture1.Controls.Add(Me._lblPrintKind_6)
		Me.Picture1.Controls.Add(Me._lblPrintKind_2)
		Me.Picture1.Controls.Add(Me._lblPrintKind_3)
		Me.Picture1.Controls.Add(Me._lblPrintKind_4)
		Me.Picture1.Controls.Add(Me._lblPrintKind_0)
		Me.Picture1.Controls.Add(Me._lblPrintKind_1)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Picture1.Location = New System.Drawing.Point(4, 2)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(556, 337)
		Me.Picture1.TabIndex = 10
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(277, 73)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(275, 17)
		Me.Label6.TabIndex = 51
		Me.Label6.Text = "（様式 機-022-2～機-022-3・機-025-2）"
		Me._cmdPrintKind_13.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPrintKind_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPrintKind_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPrintKind_13.Location = New System.Drawing.Point(8, 280)
		Me._cmdPrintKind_13.Name = "_cmdPrintKind_13"
		Me._cmdPrintKind_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPrintKind_13.Size = New System.Drawing.Size(21, 21)
		Me._cmdPrintKind_13.TabIndex = 33
		Me._cmdPrintKind_13.UseVisualStyleBackColor = False
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(40, 283)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(379, 17)
		Me.Label4.TabIndex = 34
		Me.Label4.Text = "デシカント空調システム    機 器 ごと  （様式 機-024-2）"
		Me._cmdPrintKind_12.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPrintKind_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPrintKind_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPrintKind_12.Location = New System.Drawing.Point(8, 259)
		Me._cmdPrintKind_12.Name = "_cmdPrintKind_12"
		Me._cmdPrintKind_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPrintKind_12.Size = New System.Drawing.Size(21, 21)
		Me._cmdPrintKind_12.TabIndex = 31
		Me._cmdPrintKind_12.UseVisualStyleBackColor = False
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(40, 262)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(379, 17)
		Me.Label5.TabIndex = 32
		Me.Label5.Text = "デシカント空調システム    空気線図表  （様式 機-024-1）"
		Me._cmdPrintKind_11.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPrintKind_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPrintKind_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPrintKind_11.Location = New System.Drawing.Point(8, 239)
		Me._cmdPrintKind_11.Name = "_cmdPrintKind_11"
		Me._cmdPrintKind_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPrintKind_11.Size = New System.Drawing.Size(21, 21)
		Me._cmdPrintKind_11.TabIndex = 29
		Me._cmdPrintKind_11.UseVisualStyleBackColor = False
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(40, 242)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(387, 17)
		Me.Label3.TabIndex = 30
		Me.Label3.Text = "ダブルコイル空調システム    機 器 ごと  （様式 機-023-3）"
		Me._cmdPrintKind_10.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPrintKind_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPrintKind_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPrintKind_10.Location = New System.Drawing.Point(8, 218)
		Me._cmdPrintKind_10.Name = "_cmdPrintKind_10"
		Me._cmdPrintKind_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPrintKind_10.Size = New System.Drawing.Size(21, 21)
		Me._cmdPrintKind_10.TabIndex = 27
		Me._cmdPrintKind_10.UseVisualStyleBackColor = False
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(40, 220)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(404, 17)
		Me.Label2.TabIndex = 28
		Me.Label2.Text = "ダブルコイル空調システム    空気線図表  （様式 機-023-2）"
		Me._cmdPrintKind_9.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPrintKind_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPrintKind_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPrintKind_9.Location = New System.Drawing.Point(8, 197)
		Me._cmdPrintKind_9.Name = "_cmdPrintKind_9"
		Me._cmdPrintKind_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPrintKind_9.Size = New System.Drawing.Size(21, 21)
		Me._cmdPrintKind_9.TabIndex = 25
		Me._cmdPrintKind_9.UseVisualStyleBackColor = False
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(40, 198)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(407, 17)
		Me.Label1.TabIndex = 26
		Me.Label1.Text = "ダブルコイル空調システム    各室風量表  （様式 機-023-1）"
		Me._lblPrintKind_9.BackColor = System.Drawing.SystemColors.Control
		Me._lblPrintKind_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPrintKind_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPrintKind_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPrintKind_9.Location = New System.Drawing.Point(40, 115)
		Me._lblPrintKind_9.Name = "_lblPrintKind_9"
		Me._lblPrintKind_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPrintKind_9.Size = New System.Drawing.Size(379, 17)
		Me._lblPrintKind_9.TabIndex = 24
		Me._lblPrintKind_9.Text = "パッケージ形空気調和機  熱負荷集計表  （様式 機-027） "
		Me._cmdPrintKind_8.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPrintKind_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPrintKind_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPrintKind_8.Location = New System.Drawing.Point(8, 113)
		Me._cmdPrintKind_8.Name = "_cmdPrintKind_8"
		Me._cmdPrintKind_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPrintKind_8.Size = New System.Drawing.Size(21, 21)
		Me._cmdPrintKind_8.TabIndex = 5
		Me._cmdPrintKind_8.UseVisualStyleBackColor = False
		Me.chkOldStyle.AutoSize = True
		Me.chkOldStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.chkOldStyle.Location = New System.Drawing.Point(94, 308)
		Me.chkOldStyle.Name = "chkOldStyle"
		Me.chkOldStyle.Size = New System.Drawing.Size(122, 19)
		Me.chkOldStyle.TabIndex = 20
		Me.chkOldStyle.Text = "旧様式で印刷"
		Me.chkOldStyle.UseVisualStyleBackColor = True
		Me.chkOldStyle.Visible = False
		Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCLOSE.Location = New System.Drawing.Point(388, 301)
		Me.cmdCLOSE.Name = "cmdCLOSE"
		Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCLOSE.Size = New System.Drawing.Size(73, 29)
		Me.cmdCLOSE.TabIndex = 50
		Me.cmdCLOSE.Text = "ｷｬﾝｾﾙ"
		Me.cmdCLOSE.UseVisualStyleBackColor = False
		Me._cmdPrintKind_7.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPrintKind_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPrintKind_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPrintKind_7.Location = New System.Drawing.Point(8, 176)
		Me._cmdPrintKind_7.Name = "_cmdPrintKind_7"
		Me._cmdPrintKind_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPrintKind_7.Size = New System.Drawing.Size(21, 21)
		Me._cmdPrintKind_7.TabIndex = 8
		Me._cmdPrintKind_7.UseVisualStyleBackColor = False
		Me._cmdPrintKind_5.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPrintKind_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPrintKind_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPrintKind_5.Location = New System.Drawing.Point(8, 134)
		Me._cmdPrintKind_5.Name = "_cmdPrintKind_5"
		Me._cmdPrintKind_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPrintKind_5.Size = New System.Drawing.Size(21, 21)
		Me._cmdPrintKind_5.TabIndex = 6
		Me._cmdPrintKind_5.UseVisualStyleBackColor = False
		Me._cmdPrintKind_6.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPrintKind_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPrintKind_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPrintKind_6.Location = New System.Drawing.Point(8, 155)
		Me._cmdPrintKind_6.Name = "_cmdPrintKind_6"
		Me._cmdPrintKind_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPrintKind_6.Size = New System.Drawing.Size(21, 21)
		Me._cmdPrintKind_6.TabIndex = 7
		Me._cmdPrintKind_6.UseVisualStyleBackColor = False
		Me._cmdPrintKind_2.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPrintKind_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPrintKind_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPrintKind_2.Location = New System.Drawing.Point(8, 50)
		Me._cmdPrintKind_2.Name = "_cmdPrintKind_2"
		Me._cmdPrintKind_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPrintKind_2.Size = New System.Drawing.Size(21, 21)
		Me._cmdPrintKind_2.TabIndex = 2
		Me._cmdPrintKind_2.UseVisualStyleBackColor = False
		Me._cmdPrintKind_3.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPrintKind_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPrintKind_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPrintKind_3.Location = New System.Drawing.Point(8, 71)
		Me._cmdPrintKind_3.Name = "_cmdPrintKind_3"
		Me._cmdPrintKind_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPrintKind_3.Size = New System.Drawing.Size(21, 21)
		Me._cmdPrintKind_3.TabIndex = 3
		Me._cmdPrintKind_3.UseVisualStyleBackColor = False
		Me._cmdPrintKind_4.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPrintKind_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPrintKind_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPrintKind_4.Location = New System.Drawing.Point(8, 92)
		Me._cmdPrintKind_4.Name = "_cmdPrintKind_4"
		Me._cmdPrintKind_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPrintKind_4.Size = New System.Drawing.Size(21, 21)
		Me._cmdPrintKind_4.TabIndex = 4
		Me._cmdPrintKind_4.UseVisualStyleBackColor = False
		Me._cmdPrintKind_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPrintKind_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPrintKind_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPrintKind_0.Location = New System.Drawing.Point(8, 8)
		Me._cmdPrintKind_0.Name = "_cmdPrintKind_0"
		Me._cmdPrintKind_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPrintKind_0.Size = New System.Drawing.Size(21, 21)
		Me._cmdPrintKind_0.TabIndex = 0
		Me._cmdPrintKind_0.UseVisualStyleBackColor = False
		Me._cmdPrintKind_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPrintKind_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPrintKind_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPrintKind_1.Location = New System.Drawing.Point(8, 29)
		Me._cmdPrintKind_1.Name = "_cmdPrintKind_1"
		Me._cmdPrintKind_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPrintKind_1.Size = New System.Drawing.Size(21, 21)
		Me._cmdPrintKind_1.TabIndex = 1
		Me._cmdPrintKind_1.UseVisualStyleBackColor = False
		Me._lblPrintKind_8.BackColor = System.Drawing.SystemColors.Control
		Me._lblPrintKind_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPrintKind_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPrintKind_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPrintKind_8.Location = New System.Drawing.Point(290, 177)
		Me._lblPrintKind_8.Name = "_lblPrintKind_8"
		Me._lblPrintKind_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPrintKind_8.Size = New System.Drawing.Size(168, 17)
		Me._lblPrintKind_8.TabIndex = 19
		Me._lblPrintKind_8.Text = "（様式 機-028～機-029）"
		Me._lblPrintKind_7.BackColor = System.Drawing.SystemColors.Control
		Me._lblPrintKind_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPrintKind_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPrintKind_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPrintKind_7.Location = New System.Drawing.Point(40, 94)
		Me._lblPrintKind_7.Name = "_lblPrintKind_7"
		Me._lblPrintKind_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPrintKind_7.Size = New System.Drawing.Size(379, 17)
		Me._lblPrintKind_7.TabIndex = 18
		Me._lblPrintKind_7.Text = "ユニット形空気調和機    機 器 ごと  （様式 機-022-4）"
		Me._lblPrintKind_5.BackColor = System.Drawing.SystemColors.Control
		Me._lblPrintKind_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPrintKind_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPrintKind_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPrintKind_5.Location = New System.Drawing.Point(40, 177)
		Me._lblPrintKind_5.Name = "_lblPrintKind_5"
		Me._lblPrintKind_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPrintKind_5.Size = New System.Drawing.Size(369, 17)
		Me._lblPrintKind_5.TabIndex = 17
		Me._lblPrintKind_5.Text = "パッケージ形空気調和機  機 器 ごと "
		Me._lblPrintKind_6.BackColor = System.Drawing.SystemColors.Control
		Me._lblPrintKind_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPrintKind_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPrintKind_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPrintKind_6.Location = New System.Drawing.Point(40, 136)
		Me._lblPrintKind_6.Name = "_lblPrintKind_6"
		Me._lblPrintKind_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPrintKind_6.Size = New System.Drawing.Size(379, 17)
		Me._lblPrintKind_6.TabIndex = 16
		Me._lblPrintKind_6.Text = "パッケージ形空気調和機  各室風量表  （様式 機-022-1）"
		Me._lblPrintKind_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblPrintKind_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPrintKind_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPrintKind_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPrintKind_2.Location = New System.Drawing.Point(40, 53)
		Me._lblPrintKind_2.Name = "_lblPrintKind_2"
		Me._lblPrintKind_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPrintKind_2.Size = New System.Drawing.Size(379, 17)
		Me._lblPrintKind_2.TabIndex = 15
		Me._lblPrintKind_2.Text = "ユニット形空気調和機    一  覧  表"
		Me._lblPrintKind_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblPrintKind_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPrintKind_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPrintKind_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPrintKind_3.Location = New System.Drawing.Point(40, 73)
		Me._lblPrintKind_3.Name = "_lblPrintKind_3"
		Me._lblPrintKind_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPrintKind_3.Size = New System.Drawing.Size(241, 17)
		Me._lblPrintKind_3.TabIndex = 14
		Me._lblPrintKind_3.Text = "ユニット形空気調和機    空気線図表  "
		Me._lblPrintKind_4.BackColor = System.Drawing.SystemColors.Control
		Me._lblPrintKind_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPrintKind_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPrintKind_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPrintKind_4.Location = New System.Drawing.Point(40, 158)
		Me._lblPrintKind_4.Name = "_lblPrintKind_4"
		Me._lblPrintKind_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPrintKind_4.Size = New System.Drawing.Size(379, 17)
		Me._lblPrintKind_4.TabIndex = 13
		Me._lblPrintKind_4.Text = "パッケージ形空気調和機  一  覧  表"
		Me._lblPrintKind_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblPrintKind_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPrintKind_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPrintKind_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPrintKind_0.Location = New System.Drawing.Point(40, 12)
		Me._lblPrintKind_0.Name = "_lblPrintKind_0"
		Me._lblPrintKind_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPrintKind_0.Size = New System.Drawing.Size(379, 17)
		Me._lblPrintKind_0.TabIndex = 12
		Me._lblPrintKind_0.Text = "ファンコイルユニット    一  覧  表  （様式 機-026）"
		Me._lblPrintKind_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblPrintKind_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPrintKind_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPrintKind_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPrintKind_1.Location = New System.Drawing.Point(40, 32)
		Me._lblPrintKind_1.Name = "_lblPrintKind_1"
		Me._lblPrintKind_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPrintKind_1.Size = New System.Drawing.Size(450, 17)
		Me._lblPrintKind_1.TabIndex = 11
		Me._lblPrintKind_1.Text = "ユニット形空気調和機    各室風量表  （様式 機-022-1・機-025-1）"
		Me.StatusBar1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar1_Panel1})
		Me.StatusBar1.Location = New System.Drawing.Point(0, 346)
		Me.StatusBar1.Name = "StatusBar1"
		Me.StatusBar1.Size = New System.Drawing.Size(516, 25)
		Me.StatusBar1.SizingGrip = False
		Me.StatusBar1.TabIndex = 9
		Me.StatusBar1.Text = " 印刷する種類を選んでください。"
		Me._StatusBar1_Panel1.AutoSize = False
		Me._StatusBar1_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._StatusBar1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._StatusBar1_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar1_Panel1.Name = "_StatusBar1_Panel1"
		Me._StatusBar1_Panel1.Size = New System.Drawing.Size(480, 25)
		Me._StatusBar1_Panel1.Text = "印刷する種類を選んでください。"
		Me._StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(516, 371)
		Me.ControlBox = False
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.StatusBar1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Location = New System.Drawing.Point(267, 119)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmMSelPrint"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowIcon = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "空調機器の算定の印刷種類選択"
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		Me.StatusBar1.ResumeLayout(False)
		Me.StatusBar1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents chkOldStyle As System.Windows.Forms.CheckBox
    Public WithEvents _lblPrintKind_9 As System.Windows.Forms.Label
    Public WithEvents _cmdPrintKind_8 As System.Windows.Forms.Button
    Public WithEvents _cmdPrintKind_11 As System.Windows.Forms.Button
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _cmdPrintKind_10 As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _cmdPrintKind_9 As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _cmdPrintKind_13 As System.Windows.Forms.Button
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents _cmdPrintKind_12 As System.Windows.Forms.Button
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label

#End Region 
End Class
