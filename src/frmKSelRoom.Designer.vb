<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKSelRoom
#Region "Windows Form Designer generated code "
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdInMech As System.Windows.Forms.Button
    Public WithEvents cmdItiran As System.Windows.Forms.Button
    Public WithEvents cmdCLOSE As System.Windows.Forms.Button
    Public WithEvents cmdNEW As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCOPY As System.Windows.Forms.Button
    Public WithEvents cmdDELETE As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.Panel
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530306155000000", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text329633530306155000000", "DataAreaDefault")
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text572633530306155000000")
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text792633530306155156250")
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1067633530306155156250")
        Dim TextCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number1310633530306155312500")
        Dim NumberCellType25 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder6 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder7 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder8 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder9 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder10 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder11 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder12 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder13 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.cmdInMech = New System.Windows.Forms.Button()
        Me.cmdItiran = New System.Windows.Forms.Button()
        Me.cmdCLOSE = New System.Windows.Forms.Button()
        Me.cmdNEW = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCOPY = New System.Windows.Forms.Button()
        Me.cmdDELETE = New System.Windows.Forms.Button()
        Me.spdKSelRoom = New FarPoint.Win.Spread.FpSpread()
        Me.PopupKSelRoom = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PopupKSelRoom_Edit0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopupKSelRoom_Edit1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopupKSelRoom_Edit2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopupKSelRoom_Edit3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PopupKSelRoom_Edit4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopupKSelRoom_Edit5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.spdKSelRoom_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Picture1.SuspendLayout()
        CType(Me.spdKSelRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupKSelRoom.SuspendLayout()
        CType(Me.spdKSelRoom_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.cmdInMech)
        Me.Picture1.Controls.Add(Me.cmdItiran)
        Me.Picture1.Controls.Add(Me.cmdCLOSE)
        Me.Picture1.Controls.Add(Me.cmdNEW)
        Me.Picture1.Controls.Add(Me.cmdOK)
        Me.Picture1.Controls.Add(Me.cmdCOPY)
        Me.Picture1.Controls.Add(Me.cmdDELETE)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 4)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(574, 29)
        Me.Picture1.TabIndex = 8
        '
        'cmdInMech
        '
        Me.cmdInMech.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdInMech.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdInMech.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdInMech.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInMech.Location = New System.Drawing.Point(256, 0)
        Me.cmdInMech.Name = "cmdInMech"
        Me.cmdInMech.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdInMech.Size = New System.Drawing.Size(93, 25)
        Me.cmdInMech.TabIndex = 5
        Me.cmdInMech.Text = "MECHの室"
        Me.cmdInMech.UseVisualStyleBackColor = False
        '
        'cmdItiran
        '
        Me.cmdItiran.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdItiran.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdItiran.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdItiran.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdItiran.Location = New System.Drawing.Point(360, 0)
        Me.cmdItiran.Name = "cmdItiran"
        Me.cmdItiran.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdItiran.Size = New System.Drawing.Size(113, 25)
        Me.cmdItiran.TabIndex = 6
        Me.cmdItiran.Text = "系統一覧表示"
        Me.cmdItiran.UseVisualStyleBackColor = False
        '
        'cmdCLOSE
        '
        Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCLOSE.Location = New System.Drawing.Point(504, 0)
        Me.cmdCLOSE.Name = "cmdCLOSE"
        Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCLOSE.Size = New System.Drawing.Size(65, 25)
        Me.cmdCLOSE.TabIndex = 7
        Me.cmdCLOSE.Text = "閉じる"
        Me.cmdCLOSE.UseVisualStyleBackColor = False
        '
        'cmdNEW
        '
        Me.cmdNEW.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNEW.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNEW.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdNEW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNEW.Location = New System.Drawing.Point(0, 0)
        Me.cmdNEW.Name = "cmdNEW"
        Me.cmdNEW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNEW.Size = New System.Drawing.Size(57, 25)
        Me.cmdNEW.TabIndex = 1
        Me.cmdNEW.Text = "新規"
        Me.cmdNEW.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(60, 0)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(57, 25)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "修正"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCOPY
        '
        Me.cmdCOPY.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCOPY.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCOPY.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCOPY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCOPY.Location = New System.Drawing.Point(120, 0)
        Me.cmdCOPY.Name = "cmdCOPY"
        Me.cmdCOPY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCOPY.Size = New System.Drawing.Size(57, 25)
        Me.cmdCOPY.TabIndex = 3
        Me.cmdCOPY.Text = "コピー"
        Me.cmdCOPY.UseVisualStyleBackColor = False
        '
        'cmdDELETE
        '
        Me.cmdDELETE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDELETE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDELETE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdDELETE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDELETE.Location = New System.Drawing.Point(180, 0)
        Me.cmdDELETE.Name = "cmdDELETE"
        Me.cmdDELETE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDELETE.Size = New System.Drawing.Size(57, 25)
        Me.cmdDELETE.TabIndex = 4
        Me.cmdDELETE.Text = "削除"
        Me.cmdDELETE.UseVisualStyleBackColor = False
        '
        'spdKSelRoom
        '
        Me.spdKSelRoom.AccessibleDescription = "spdKSelRoom, Sheet1, Row 0, Column 0, "
        Me.spdKSelRoom.AutoClipboard = False
        Me.spdKSelRoom.BackColor = System.Drawing.SystemColors.Control
        Me.spdKSelRoom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdKSelRoom.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdKSelRoom.ContextMenuStrip = Me.PopupKSelRoom
        Me.spdKSelRoom.Location = New System.Drawing.Point(12, 40)
        Me.spdKSelRoom.Name = "spdKSelRoom"
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType22.MaxLength = 20
        NamedStyle2.CellType = TextCellType22
        NamedStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType22
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType23.MaxLength = 10
        NamedStyle3.CellType = TextCellType23
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Renderer = TextCellType23
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType26.MaxLength = 20
        NamedStyle4.CellType = TextCellType26
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Renderer = TextCellType26
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType30.MaxLength = 32
        NamedStyle5.CellType = TextCellType30
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.Renderer = TextCellType30
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NumberCellType25.MaximumValue = 999999.0R
        NumberCellType25.MinimumValue = -9.0R
        NamedStyle6.CellType = NumberCellType25
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Renderer = NumberCellType25
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdKSelRoom.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6})
        Me.spdKSelRoom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdKSelRoom.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdKSelRoom.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Both
        Me.spdKSelRoom.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdKSelRoom.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdKSelRoom_Sheet1})
        Me.spdKSelRoom.Size = New System.Drawing.Size(566, 291)
        Me.spdKSelRoom.TabIndex = 9
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdKSelRoom.TextTipAppearance = TipAppearance1
        '
        'PopupKSelRoom
        '
        Me.PopupKSelRoom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopupKSelRoom_Edit0, Me.PopupKSelRoom_Edit1, Me.PopupKSelRoom_Edit2, Me.PopupKSelRoom_Edit3, Me.ToolStripSeparator1, Me.PopupKSelRoom_Edit4, Me.PopupKSelRoom_Edit5})
        Me.PopupKSelRoom.Name = "PopupKSelRoom"
        Me.PopupKSelRoom.Size = New System.Drawing.Size(147, 142)
        '
        'PopupKSelRoom_Edit0
        '
        Me.PopupKSelRoom_Edit0.Name = "PopupKSelRoom_Edit0"
        Me.PopupKSelRoom_Edit0.Size = New System.Drawing.Size(146, 22)
        Me.PopupKSelRoom_Edit0.Text = "新規"
        '
        'PopupKSelRoom_Edit1
        '
        Me.PopupKSelRoom_Edit1.Name = "PopupKSelRoom_Edit1"
        Me.PopupKSelRoom_Edit1.Size = New System.Drawing.Size(146, 22)
        Me.PopupKSelRoom_Edit1.Text = "修正"
        '
        'PopupKSelRoom_Edit2
        '
        Me.PopupKSelRoom_Edit2.Name = "PopupKSelRoom_Edit2"
        Me.PopupKSelRoom_Edit2.Size = New System.Drawing.Size(146, 22)
        Me.PopupKSelRoom_Edit2.Text = "ｺﾋﾟｰ"
        '
        'PopupKSelRoom_Edit3
        '
        Me.PopupKSelRoom_Edit3.Name = "PopupKSelRoom_Edit3"
        Me.PopupKSelRoom_Edit3.Size = New System.Drawing.Size(146, 22)
        Me.PopupKSelRoom_Edit3.Text = "削除"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(143, 6)
        Me.ToolStripSeparator1.Visible = False
        '
        'PopupKSelRoom_Edit4
        '
        Me.PopupKSelRoom_Edit4.Name = "PopupKSelRoom_Edit4"
        Me.PopupKSelRoom_Edit4.Size = New System.Drawing.Size(146, 22)
        Me.PopupKSelRoom_Edit4.Text = "MECHの室"
        Me.PopupKSelRoom_Edit4.Visible = False
        '
        'PopupKSelRoom_Edit5
        '
        Me.PopupKSelRoom_Edit5.Name = "PopupKSelRoom_Edit5"
        Me.PopupKSelRoom_Edit5.Size = New System.Drawing.Size(146, 22)
        Me.PopupKSelRoom_Edit5.Text = "系統一覧表示"
        Me.PopupKSelRoom_Edit5.Visible = False
        '
        'spdKSelRoom_Sheet1
        '
        Me.spdKSelRoom_Sheet1.Reset()
        Me.spdKSelRoom_Sheet1.SheetName = "Sheet1"
        Me.spdKSelRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdKSelRoom_Sheet1.ColumnCount = 19
        Me.spdKSelRoom_Sheet1.AutoCalculation = False
        Me.spdKSelRoom_Sheet1.Cells.Get(0, 0).StyleName = "Text1067633530306155156250"
        Me.spdKSelRoom_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
        TextCellType1.Multiline = True
        CType(TextCellType1, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType1
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "  排気" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     系統記号"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder2
        TextCellType2.Multiline = True
        CType(TextCellType2, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType2
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "  給気" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     系統記号"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder3
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType3
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "階"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder4
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType4
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "室記号"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder5
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType5
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "室名称"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = LineBorder6
        TextCellType6.Multiline = True
        CType(TextCellType6, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType6
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "排気風量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m3/h]"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).Border = LineBorder7
        TextCellType7.Multiline = True
        CType(TextCellType7, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).CellType = TextCellType7
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "給気風量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m3/h]"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 7).Border = LineBorder8
        CType(TextCellType8, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 7).CellType = TextCellType8
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "室種類"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 8).Border = LineBorder9
        TextCellType9.Multiline = True
        CType(TextCellType9, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 8).CellType = TextCellType9
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "換気" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "種類"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 9).Border = LineBorder10
        CType(TextCellType10, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 9).CellType = TextCellType10
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "計算方式"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 10).Border = LineBorder11
        TextCellType11.Multiline = True
        CType(TextCellType11, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 10).CellType = TextCellType11
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "面積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[㎡]"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 11).Border = LineBorder12
        TextCellType12.Multiline = True
        CType(TextCellType12, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 11).CellType = TextCellType12
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "天井" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m]"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 12).Border = LineBorder13
        TextCellType13.Multiline = True
        CType(TextCellType13, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 12).CellType = TextCellType13
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = " 容積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m3]"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdKSelRoom_Sheet1.ColumnHeader.Rows.Get(0).Height = 32.0!
        Me.spdKSelRoom_Sheet1.Columns.Default.Resizable = False
        TextCellType14.MaxLength = 10
        Me.spdKSelRoom_Sheet1.Columns.Get(0).CellType = TextCellType14
        Me.spdKSelRoom_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelRoom_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKSelRoom_Sheet1.Columns.Get(0).Label = "  排気" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     系統記号"
        Me.spdKSelRoom_Sheet1.Columns.Get(0).Width = 78.0!
        TextCellType15.MaxLength = 10
        Me.spdKSelRoom_Sheet1.Columns.Get(1).CellType = TextCellType15
        Me.spdKSelRoom_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelRoom_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKSelRoom_Sheet1.Columns.Get(1).Label = "  給気" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     系統記号"
        Me.spdKSelRoom_Sheet1.Columns.Get(1).Width = 78.0!
        TextCellType16.MaxLength = 10
        Me.spdKSelRoom_Sheet1.Columns.Get(2).CellType = TextCellType16
        Me.spdKSelRoom_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelRoom_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.Columns.Get(2).Label = "階"
        Me.spdKSelRoom_Sheet1.Columns.Get(2).Width = 23.0!
        TextCellType17.MaxLength = 10
        Me.spdKSelRoom_Sheet1.Columns.Get(3).CellType = TextCellType17
        Me.spdKSelRoom_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelRoom_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKSelRoom_Sheet1.Columns.Get(3).Label = "室記号"
        Me.spdKSelRoom_Sheet1.Columns.Get(3).Width = 52.0!
        TextCellType18.MaxLength = 20
        Me.spdKSelRoom_Sheet1.Columns.Get(4).CellType = TextCellType18
        Me.spdKSelRoom_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelRoom_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKSelRoom_Sheet1.Columns.Get(4).Label = "室名称"
        Me.spdKSelRoom_Sheet1.Columns.Get(4).Width = 154.0!
        TextCellType19.MaxLength = 10
        Me.spdKSelRoom_Sheet1.Columns.Get(5).CellType = TextCellType19
        Me.spdKSelRoom_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelRoom_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelRoom_Sheet1.Columns.Get(5).Label = "排気風量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m3/h]"
        Me.spdKSelRoom_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.Columns.Get(5).Width = 66.0!
        TextCellType20.MaxLength = 10
        Me.spdKSelRoom_Sheet1.Columns.Get(6).CellType = TextCellType20
        Me.spdKSelRoom_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelRoom_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelRoom_Sheet1.Columns.Get(6).Label = "給気風量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m3/h]"
        Me.spdKSelRoom_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.Columns.Get(6).Width = 66.0!
        TextCellType21.MaxLength = 10
        Me.spdKSelRoom_Sheet1.Columns.Get(7).CellType = TextCellType21
        Me.spdKSelRoom_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelRoom_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.Columns.Get(7).Label = "室種類"
        Me.spdKSelRoom_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.Columns.Get(7).Width = 50.0!
        TextCellType24.MaxLength = 10
        Me.spdKSelRoom_Sheet1.Columns.Get(8).CellType = TextCellType24
        Me.spdKSelRoom_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelRoom_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.Columns.Get(8).Label = "換気" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "種類"
        Me.spdKSelRoom_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.Columns.Get(8).Width = 36.0!
        TextCellType25.MaxLength = 32
        Me.spdKSelRoom_Sheet1.Columns.Get(9).CellType = TextCellType25
        Me.spdKSelRoom_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelRoom_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKSelRoom_Sheet1.Columns.Get(9).Label = "計算方式"
        Me.spdKSelRoom_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.Columns.Get(9).Width = 205.0!
        TextCellType27.MaxLength = 10
        Me.spdKSelRoom_Sheet1.Columns.Get(10).CellType = TextCellType27
        Me.spdKSelRoom_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelRoom_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelRoom_Sheet1.Columns.Get(10).Label = "面積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[㎡]"
        Me.spdKSelRoom_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.Columns.Get(10).Width = 54.0!
        TextCellType28.MaxLength = 10
        Me.spdKSelRoom_Sheet1.Columns.Get(11).CellType = TextCellType28
        Me.spdKSelRoom_Sheet1.Columns.Get(11).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelRoom_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelRoom_Sheet1.Columns.Get(11).Label = "天井" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m]"
        Me.spdKSelRoom_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.Columns.Get(11).Width = 54.0!
        TextCellType29.MaxLength = 10
        Me.spdKSelRoom_Sheet1.Columns.Get(12).CellType = TextCellType29
        Me.spdKSelRoom_Sheet1.Columns.Get(12).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelRoom_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelRoom_Sheet1.Columns.Get(12).Label = " 容積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m3]"
        Me.spdKSelRoom_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.Columns.Get(12).Width = 61.0!
        NumberCellType1.DecimalPlaces = 0
        NumberCellType1.MaximumValue = 999999.0R
        NumberCellType1.MinimumValue = -9.0R
        Me.spdKSelRoom_Sheet1.Columns.Get(13).CellType = NumberCellType1
        Me.spdKSelRoom_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelRoom_Sheet1.Columns.Get(13).Visible = False
        Me.spdKSelRoom_Sheet1.Columns.Get(13).Width = 61.0!
        NumberCellType2.DecimalPlaces = 0
        NumberCellType2.MaximumValue = 99999999.0R
        NumberCellType2.MinimumValue = -99999999.0R
        Me.spdKSelRoom_Sheet1.Columns.Get(14).CellType = NumberCellType2
        Me.spdKSelRoom_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelRoom_Sheet1.Columns.Get(14).Visible = False
        Me.spdKSelRoom_Sheet1.Columns.Get(14).Width = 61.0!
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.MaximumValue = 999999.0R
        NumberCellType3.MinimumValue = -9.0R
        Me.spdKSelRoom_Sheet1.Columns.Get(15).CellType = NumberCellType3
        Me.spdKSelRoom_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelRoom_Sheet1.Columns.Get(15).Visible = False
        Me.spdKSelRoom_Sheet1.Columns.Get(15).Width = 61.0!
        TextCellType31.MaxLength = 2
        Me.spdKSelRoom_Sheet1.Columns.Get(16).CellType = TextCellType31
        Me.spdKSelRoom_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.Columns.Get(16).Visible = False
        Me.spdKSelRoom_Sheet1.Columns.Get(16).Width = 61.0!
        Me.spdKSelRoom_Sheet1.Columns.Get(17).StyleName = "Text572633530306155000000"
        Me.spdKSelRoom_Sheet1.Columns.Get(17).Visible = False
        Me.spdKSelRoom_Sheet1.Columns.Get(17).Width = 61.0!
        NumberCellType4.DecimalPlaces = 0
        NumberCellType4.MaximumValue = 999999.0R
        NumberCellType4.MinimumValue = 0.0R
        Me.spdKSelRoom_Sheet1.Columns.Get(18).CellType = NumberCellType4
        Me.spdKSelRoom_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelRoom_Sheet1.Columns.Get(18).Visible = False
        Me.spdKSelRoom_Sheet1.Columns.Get(18).Width = 61.0!
        Me.spdKSelRoom_Sheet1.DefaultStyleName = "Text329633530306155000000"
        Me.spdKSelRoom_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.spdKSelRoom_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdKSelRoom_Sheet1.RowHeader.Columns.Get(0).Width = 36.0!
        Me.spdKSelRoom_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdKSelRoom_Sheet1.Rows.Default.Height = 15.0!
        Me.spdKSelRoom_Sheet1.Rows.Default.Resizable = False
        Me.spdKSelRoom_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.spdKSelRoom_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.spdKSelRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmKSelRoom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(588, 355)
        Me.ControlBox = False
        Me.Controls.Add(Me.spdKSelRoom)
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(100, 274)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKSelRoom"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［一覧］"
        Me.Picture1.ResumeLayout(False)
        CType(Me.spdKSelRoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupKSelRoom.ResumeLayout(False)
        CType(Me.spdKSelRoom_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents spdKSelRoom As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdKSelRoom_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PopupKSelRoom As ContextMenuStrip
    Friend WithEvents PopupKSelRoom_Edit0 As ToolStripMenuItem
    Friend WithEvents PopupKSelRoom_Edit1 As ToolStripMenuItem
    Friend WithEvents PopupKSelRoom_Edit2 As ToolStripMenuItem
    Friend WithEvents PopupKSelRoom_Edit3 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents PopupKSelRoom_Edit4 As ToolStripMenuItem
    Friend WithEvents PopupKSelRoom_Edit5 As ToolStripMenuItem
#End Region
End Class
