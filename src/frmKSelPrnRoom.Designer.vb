<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKSelPrnRoom
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		IsInitializing = True
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
		IsInitializing = False
		Me.MdiParent = frmACE
		frmACE.Show()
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
	Public WithEvents cmdPreview As System.Windows.Forms.Button
	Public WithEvents cmdPrint As System.Windows.Forms.Button
	Public WithEvents cmdCLOSE As System.Windows.Forms.Button
	Public WithEvents cmdSEL As System.Windows.Forms.Button
	Public WithEvents cmdSelCANCEL As System.Windows.Forms.Button
	Public WithEvents cmdSelALL As System.Windows.Forms.Button
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタは使用しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim Color82633530305135468750 As New FarPoint.Win.Spread.NamedStyle("Color82633530305135468750", "DataAreaDefault")
		Dim Text384633530305135625000 As New FarPoint.Win.Spread.NamedStyle("Text384633530305135625000", "DataAreaDefault")
		Dim TextCellType16 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim Text627633530305135625000 As New FarPoint.Win.Spread.NamedStyle("Text627633530305135625000")
		Dim TextCellType17 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim Text847633530305135625000 As New FarPoint.Win.Spread.NamedStyle("Text847633530305135625000")
		Dim TextCellType18 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim Font863633530305135625000 As New FarPoint.Win.Spread.NamedStyle("Font863633530305135625000")
		Dim Text918633530305135625000 As New FarPoint.Win.Spread.NamedStyle("Text918633530305135625000")
		Dim TextCellType19 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim Number978633530305135625000 As New FarPoint.Win.Spread.NamedStyle("Number978633530305135625000")
		Dim NumberCellType1 As New FarPoint.Win.Spread.CellType.NumberCellType
		Dim Number1056633530305135625000 As New FarPoint.Win.Spread.NamedStyle("Number1056633530305135625000")
		Dim NumberCellType2 As New FarPoint.Win.Spread.CellType.NumberCellType
		Dim TipAppearance8 As New FarPoint.Win.Spread.TipAppearance
		Dim LineBorder67 As New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
		Dim TextCellType20 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder68 As New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType21 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder69 As New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType22 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder70 As New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType23 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder71 As New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType24 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder72 As New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType25 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder73 As New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
		Dim TextCellType26 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType27 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType28 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType29 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType30 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType31 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType32 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NumberCellType3 As New FarPoint.Win.Spread.CellType.NumberCellType
		Dim NumberCellType4 As New FarPoint.Win.Spread.CellType.NumberCellType
		Dim NumberCellType5 As New FarPoint.Win.Spread.CellType.NumberCellType
		Dim NumberCellType6 As New FarPoint.Win.Spread.CellType.NumberCellType
		Dim NumberCellType7 As New FarPoint.Win.Spread.CellType.NumberCellType
		Dim NumberCellType8 As New FarPoint.Win.Spread.CellType.NumberCellType
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.cmdPreview = New System.Windows.Forms.Button
		Me.cmdPrint = New System.Windows.Forms.Button
		Me.cmdSEL = New System.Windows.Forms.Button
		Me.cmdSelCANCEL = New System.Windows.Forms.Button
		Me.cmdSelALL = New System.Windows.Forms.Button
		Me.cmdGoPrint = New System.Windows.Forms.Button
		Me.cmdCLOSE = New System.Windows.Forms.Button
		Me.spdKSelRoom = New FarPoint.Win.Spread.FpSpread
		Me.PopupKPrnRoom = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.PopupKPrnRoom_Select0 = New System.Windows.Forms.ToolStripMenuItem
		Me.PopupKPrnRoom_Select1 = New System.Windows.Forms.ToolStripMenuItem
		Me.PopupKPrnRoom_Select2 = New System.Windows.Forms.ToolStripMenuItem
		Me.spdKSelRoom_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me.pnlUnderR = New System.Windows.Forms.Panel
		Me.Picture1.SuspendLayout()
		CType(Me.spdKSelRoom, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PopupKPrnRoom.SuspendLayout()
		CType(Me.spdKSelRoom_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlUnderR.SuspendLayout()
		Me.SuspendLayout()
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1.Controls.Add(Me.cmdPreview)
		Me.Picture1.Controls.Add(Me.cmdPrint)
		Me.Picture1.Controls.Add(Me.cmdSEL)
		Me.Picture1.Controls.Add(Me.cmdSelCANCEL)
		Me.Picture1.Controls.Add(Me.cmdSelALL)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(8, 4)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(565, 31)
		Me.Picture1.TabIndex = 7
		'
		'cmdPreview
		'
		Me.cmdPreview.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPreview.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPreview.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdPreview.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPreview.Location = New System.Drawing.Point(252, 0)
		Me.cmdPreview.Name = "cmdPreview"
		Me.cmdPreview.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPreview.Size = New System.Drawing.Size(85, 25)
		Me.cmdPreview.TabIndex = 4
		Me.cmdPreview.Text = "プレビュー"
		Me.cmdPreview.UseVisualStyleBackColor = False
		Me.cmdPreview.Visible = False
		'
		'cmdPrint
		'
		Me.cmdPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPrint.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrint.Location = New System.Drawing.Point(340, 0)
		Me.cmdPrint.Name = "cmdPrint"
		Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPrint.Size = New System.Drawing.Size(81, 25)
		Me.cmdPrint.TabIndex = 5
		Me.cmdPrint.Text = "印刷開始"
		Me.cmdPrint.UseVisualStyleBackColor = False
		Me.cmdPrint.Visible = False
		'
		'cmdSEL
		'
		Me.cmdSEL.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdSEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSEL.Location = New System.Drawing.Point(0, 0)
		Me.cmdSEL.Name = "cmdSEL"
		Me.cmdSEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSEL.Size = New System.Drawing.Size(81, 25)
		Me.cmdSEL.TabIndex = 1
		Me.cmdSEL.Text = "印刷選択"
		Me.cmdSEL.UseVisualStyleBackColor = False
		'
		'cmdSelCANCEL
		'
		Me.cmdSelCANCEL.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSelCANCEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSelCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdSelCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSelCANCEL.Location = New System.Drawing.Point(84, 0)
		Me.cmdSelCANCEL.Name = "cmdSelCANCEL"
		Me.cmdSelCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSelCANCEL.Size = New System.Drawing.Size(81, 25)
		Me.cmdSelCANCEL.TabIndex = 2
		Me.cmdSelCANCEL.Text = "印刷解除"
		Me.cmdSelCANCEL.UseVisualStyleBackColor = False
		'
		'cmdSelALL
		'
		Me.cmdSelALL.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSelALL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSelALL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdSelALL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSelALL.Location = New System.Drawing.Point(168, 0)
		Me.cmdSelALL.Name = "cmdSelALL"
		Me.cmdSelALL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSelALL.Size = New System.Drawing.Size(81, 25)
		Me.cmdSelALL.TabIndex = 3
		Me.cmdSelALL.Text = "全室選択"
		Me.cmdSelALL.UseVisualStyleBackColor = False
		'
		'cmdGoPrint
		'
		Me.cmdGoPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cmdGoPrint.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGoPrint.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdGoPrint.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGoPrint.Location = New System.Drawing.Point(0, 4)
		Me.cmdGoPrint.Name = "cmdGoPrint"
		Me.cmdGoPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGoPrint.Size = New System.Drawing.Size(81, 25)
		Me.cmdGoPrint.TabIndex = 6
		Me.cmdGoPrint.Text = "次へ"
		Me.cmdGoPrint.UseVisualStyleBackColor = False
		'
		'cmdCLOSE
		'
		Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCLOSE.Location = New System.Drawing.Point(87, 4)
		Me.cmdCLOSE.Name = "cmdCLOSE"
		Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCLOSE.Size = New System.Drawing.Size(81, 25)
		Me.cmdCLOSE.TabIndex = 8
		Me.cmdCLOSE.Text = "ｷｬﾝｾﾙ"
		Me.cmdCLOSE.UseVisualStyleBackColor = False
		'
		'spdKSelRoom
		'
		Me.spdKSelRoom.AccessibleDescription = "spdKSelRoom, Sheet1, Row 0, Column 0, "
		Me.spdKSelRoom.AutoClipboard = False
		Me.spdKSelRoom.BackColor = System.Drawing.SystemColors.Control
		Me.spdKSelRoom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.spdKSelRoom.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
		Me.spdKSelRoom.ContextMenuStrip = Me.PopupKPrnRoom
		Me.spdKSelRoom.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.spdKSelRoom.Location = New System.Drawing.Point(10, 40)
		Me.spdKSelRoom.Name = "spdKSelRoom"
		Color82633530305135468750.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
		Color82633530305135468750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Color82633530305135468750.NoteIndicatorColor = System.Drawing.Color.Red
		Color82633530305135468750.Parent = "DataAreaDefault"
		Color82633530305135468750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType16.MaxLength = 20
		Text384633530305135625000.CellType = TextCellType16
		Text384633530305135625000.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
		Text384633530305135625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Text384633530305135625000.NoteIndicatorColor = System.Drawing.Color.Red
		Text384633530305135625000.Parent = "DataAreaDefault"
		Text384633530305135625000.Renderer = TextCellType16
		Text384633530305135625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType17.MaxLength = 10
		Text627633530305135625000.CellType = TextCellType17
		Text627633530305135625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Text627633530305135625000.NoteIndicatorColor = System.Drawing.Color.Red
		Text627633530305135625000.Renderer = TextCellType17
		Text627633530305135625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType18.MaxLength = 20
		Text847633530305135625000.CellType = TextCellType18
		Text847633530305135625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Text847633530305135625000.NoteIndicatorColor = System.Drawing.Color.Red
		Text847633530305135625000.Renderer = TextCellType18
		Text847633530305135625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Font863633530305135625000.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		Font863633530305135625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Font863633530305135625000.NoteIndicatorColor = System.Drawing.Color.Red
		Font863633530305135625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType19.MaxLength = 32
		Text918633530305135625000.CellType = TextCellType19
		Text918633530305135625000.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		Text918633530305135625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Text918633530305135625000.NoteIndicatorColor = System.Drawing.Color.Red
		Text918633530305135625000.Renderer = TextCellType19
		Text918633530305135625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NumberCellType1.MaximumValue = 99999999.0R
		NumberCellType1.MinimumValue = -99999999.0R
		Number978633530305135625000.CellType = NumberCellType1
		Number978633530305135625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Number978633530305135625000.NoteIndicatorColor = System.Drawing.Color.Red
		Number978633530305135625000.Renderer = NumberCellType1
		Number978633530305135625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NumberCellType2.MaximumValue = 999999.0R
		NumberCellType2.MinimumValue = 0.0R
		Number1056633530305135625000.CellType = NumberCellType2
		Number1056633530305135625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Number1056633530305135625000.NoteIndicatorColor = System.Drawing.Color.Red
		Number1056633530305135625000.Renderer = NumberCellType2
		Number1056633530305135625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdKSelRoom.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633530305135468750, Text384633530305135625000, Text627633530305135625000, Text847633530305135625000, Font863633530305135625000, Text918633530305135625000, Number978633530305135625000, Number1056633530305135625000})
		Me.spdKSelRoom.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.spdKSelRoom.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
		Me.spdKSelRoom.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
		Me.spdKSelRoom.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
		Me.spdKSelRoom.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdKSelRoom_Sheet1})
		Me.spdKSelRoom.Size = New System.Drawing.Size(590, 275)
		Me.spdKSelRoom.TabIndex = 8
		TipAppearance8.BackColor = System.Drawing.SystemColors.Info
		TipAppearance8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance8.ForeColor = System.Drawing.SystemColors.InfoText
		Me.spdKSelRoom.TextTipAppearance = TipAppearance8
		'
		'PopupKPrnRoom
		'
		Me.PopupKPrnRoom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopupKPrnRoom_Select0, Me.PopupKPrnRoom_Select1, Me.PopupKPrnRoom_Select2})
		Me.PopupKPrnRoom.Name = "PopupKPrnRoom"
		Me.PopupKPrnRoom.Size = New System.Drawing.Size(123, 70)
		'
		'PopupKPrnRoom_Select0
		'
		Me.PopupKPrnRoom_Select0.Name = "PopupKPrnRoom_Select0"
		Me.PopupKPrnRoom_Select0.Size = New System.Drawing.Size(122, 22)
		Me.PopupKPrnRoom_Select0.Text = "印刷選択"
		'
		'PopupKPrnRoom_Select1
		'
		Me.PopupKPrnRoom_Select1.Name = "PopupKPrnRoom_Select1"
		Me.PopupKPrnRoom_Select1.Size = New System.Drawing.Size(122, 22)
		Me.PopupKPrnRoom_Select1.Text = "印刷解除"
		'
		'PopupKPrnRoom_Select2
		'
		Me.PopupKPrnRoom_Select2.Name = "PopupKPrnRoom_Select2"
		Me.PopupKPrnRoom_Select2.Size = New System.Drawing.Size(122, 22)
		Me.PopupKPrnRoom_Select2.Text = "全室選択"
		'
		'spdKSelRoom_Sheet1
		'
		Me.spdKSelRoom_Sheet1.Reset()
		Me.spdKSelRoom_Sheet1.SheetName = "Sheet1"
		'Formulas and custom names must be loaded with R1C1 reference style
		Me.spdKSelRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.spdKSelRoom_Sheet1.ColumnCount = 13
		Me.spdKSelRoom_Sheet1.AutoCalculation = False
		Me.spdKSelRoom_Sheet1.ColumnFooter.Columns.Default.Resizable = False
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder67
		TextCellType20.Multiline = True
		TextCellType20.WordWrap = True
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType20
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "  排気" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "     系統記号"
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder68
		TextCellType21.Multiline = True
		TextCellType21.WordWrap = True
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType21
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "  給気" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "     系統記号"
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder69
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType22
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "階"
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder70
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType23
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "室記号"
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder71
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType24
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "室名称"
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = LineBorder72
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType25
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "計算方式"
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).Border = LineBorder73
		TextCellType26.Multiline = True
		TextCellType26.WordWrap = True
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).CellType = TextCellType26
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "選択順"
		Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdKSelRoom_Sheet1.ColumnHeader.Columns.Default.Resizable = False
		Me.spdKSelRoom_Sheet1.ColumnHeader.Rows.Get(0).Height = 32.0!
		Me.spdKSelRoom_Sheet1.Columns.Default.Resizable = False
		TextCellType27.MaxLength = 10
		Me.spdKSelRoom_Sheet1.Columns.Get(0).CellType = TextCellType27
		Me.spdKSelRoom_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdKSelRoom_Sheet1.Columns.Get(0).Label = "  排気" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "     系統記号"
		Me.spdKSelRoom_Sheet1.Columns.Get(0).Width = 78.0!
		TextCellType28.MaxLength = 10
		Me.spdKSelRoom_Sheet1.Columns.Get(1).CellType = TextCellType28
		Me.spdKSelRoom_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdKSelRoom_Sheet1.Columns.Get(1).Label = "  給気" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "     系統記号"
		Me.spdKSelRoom_Sheet1.Columns.Get(1).Width = 78.0!
		TextCellType29.MaxLength = 2
		Me.spdKSelRoom_Sheet1.Columns.Get(2).CellType = TextCellType29
		Me.spdKSelRoom_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdKSelRoom_Sheet1.Columns.Get(2).Label = "階"
		Me.spdKSelRoom_Sheet1.Columns.Get(2).Width = 23.0!
		TextCellType30.MaxLength = 6
		Me.spdKSelRoom_Sheet1.Columns.Get(3).CellType = TextCellType30
		Me.spdKSelRoom_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdKSelRoom_Sheet1.Columns.Get(3).Label = "室記号"
		Me.spdKSelRoom_Sheet1.Columns.Get(3).Width = 51.0!
		TextCellType31.MaxLength = 20
		Me.spdKSelRoom_Sheet1.Columns.Get(4).CellType = TextCellType31
		Me.spdKSelRoom_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.spdKSelRoom_Sheet1.Columns.Get(4).Label = "室名称"
		Me.spdKSelRoom_Sheet1.Columns.Get(4).Width = 150.0!
		TextCellType32.MaxLength = 32
		Me.spdKSelRoom_Sheet1.Columns.Get(5).CellType = TextCellType32
		Me.spdKSelRoom_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		Me.spdKSelRoom_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.spdKSelRoom_Sheet1.Columns.Get(5).Label = "計算方式"
		Me.spdKSelRoom_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.spdKSelRoom_Sheet1.Columns.Get(5).Width = 118.0!
		NumberCellType3.DecimalPlaces = 0
		NumberCellType3.MaximumValue = 99999999.0R
		NumberCellType3.MinimumValue = -99999999.0R
		Me.spdKSelRoom_Sheet1.Columns.Get(6).CellType = NumberCellType3
		Me.spdKSelRoom_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdKSelRoom_Sheet1.Columns.Get(6).Label = "選択順"
		Me.spdKSelRoom_Sheet1.Columns.Get(6).Width = 35.0!
		NumberCellType4.DecimalPlaces = 0
		NumberCellType4.MaximumValue = 999999.0R
		NumberCellType4.MinimumValue = 0.0R
		Me.spdKSelRoom_Sheet1.Columns.Get(7).CellType = NumberCellType4
		Me.spdKSelRoom_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdKSelRoom_Sheet1.Columns.Get(7).Visible = False
		Me.spdKSelRoom_Sheet1.Columns.Get(7).Width = 0.0!
		NumberCellType5.DecimalPlaces = 0
		NumberCellType5.MaximumValue = 99999999.0R
		NumberCellType5.MinimumValue = -99999999.0R
		Me.spdKSelRoom_Sheet1.Columns.Get(8).CellType = NumberCellType5
		Me.spdKSelRoom_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdKSelRoom_Sheet1.Columns.Get(8).Visible = False
		Me.spdKSelRoom_Sheet1.Columns.Get(8).Width = 0.0!
		NumberCellType6.DecimalPlaces = 0
		NumberCellType6.MaximumValue = 99999999.0R
		NumberCellType6.MinimumValue = -99999999.0R
		Me.spdKSelRoom_Sheet1.Columns.Get(9).CellType = NumberCellType6
		Me.spdKSelRoom_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdKSelRoom_Sheet1.Columns.Get(9).Visible = False
		Me.spdKSelRoom_Sheet1.Columns.Get(9).Width = 0.0!
		Me.spdKSelRoom_Sheet1.Columns.Get(10).StyleName = "Text627633530305135625000"
		Me.spdKSelRoom_Sheet1.Columns.Get(10).Visible = False
		Me.spdKSelRoom_Sheet1.Columns.Get(10).Width = 0.0!
		NumberCellType7.DecimalPlaces = 0
		NumberCellType7.MaximumValue = 99999999.0R
		NumberCellType7.MinimumValue = -99999999.0R
		Me.spdKSelRoom_Sheet1.Columns.Get(11).CellType = NumberCellType7
		Me.spdKSelRoom_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdKSelRoom_Sheet1.Columns.Get(11).Visible = False
		Me.spdKSelRoom_Sheet1.Columns.Get(11).Width = 0.0!
		NumberCellType8.DecimalPlaces = 0
		NumberCellType8.MaximumValue = 10000000.0R
		NumberCellType8.MinimumValue = -10000000.0R
		Me.spdKSelRoom_Sheet1.Columns.Get(12).CellType = NumberCellType8
		Me.spdKSelRoom_Sheet1.Columns.Get(12).Visible = False
		Me.spdKSelRoom_Sheet1.Columns.Get(12).Width = 0.0!
		Me.spdKSelRoom_Sheet1.DefaultStyleName = "Text384633530305135625000"
		Me.spdKSelRoom_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
		Me.spdKSelRoom_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.spdKSelRoom_Sheet1.RowHeader.Columns.Get(0).Width = 38.0!
		Me.spdKSelRoom_Sheet1.RowHeader.Rows.Default.Resizable = False
		Me.spdKSelRoom_Sheet1.Rows.Default.Resizable = False
		Me.spdKSelRoom_Sheet1.Rows.Get(0).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(1).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(2).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(3).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(4).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(5).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(6).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(7).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(8).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(9).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(10).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(11).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(12).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(13).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(14).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(15).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(16).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(17).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(18).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(19).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(20).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(21).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(22).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(23).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(24).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(25).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(26).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(27).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(28).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(29).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(30).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(31).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(32).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(33).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(34).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(35).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(36).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(37).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(38).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(39).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(40).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(41).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(42).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(43).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(44).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(45).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(46).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(47).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(48).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(49).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(50).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(51).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(52).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(53).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(54).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(55).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(56).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(57).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(58).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(59).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(60).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(61).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(62).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(63).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(64).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(65).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(66).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(67).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(68).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(69).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(70).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(71).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(72).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(73).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(74).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(75).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(76).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(77).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(78).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(79).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(80).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(81).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(82).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(83).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(84).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(85).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(86).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(87).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(88).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(89).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(90).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(91).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(92).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(93).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(94).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(95).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(96).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(97).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(98).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(99).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(100).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(101).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(102).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(103).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(104).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(105).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(106).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(107).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(108).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(109).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(110).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(111).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(112).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(113).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(114).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(115).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(116).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(117).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(118).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(119).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(120).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(121).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(122).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(123).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(124).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(125).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(126).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(127).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(128).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(129).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(130).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(131).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(132).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(133).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(134).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(135).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(136).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(137).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(138).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(139).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(140).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(141).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(142).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(143).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(144).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(145).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(146).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(147).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(148).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(149).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(150).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(151).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(152).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(153).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(154).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(155).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(156).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(157).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(158).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(159).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(160).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(161).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(162).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(163).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(164).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(165).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(166).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(167).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(168).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(169).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(170).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(171).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(172).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(173).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(174).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(175).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(176).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(177).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(178).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(179).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(180).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(181).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(182).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(183).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(184).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(185).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(186).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(187).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(188).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(189).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(190).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(191).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(192).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(193).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(194).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(195).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(196).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(197).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(198).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(199).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(200).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(201).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(202).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(203).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(204).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(205).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(206).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(207).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(208).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(209).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(210).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(211).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(212).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(213).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(214).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(215).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(216).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(217).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(218).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(219).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(220).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(221).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(222).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(223).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(224).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(225).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(226).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(227).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(228).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(229).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(230).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(231).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(232).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(233).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(234).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(235).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(236).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(237).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(238).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(239).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(240).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(241).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(242).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(243).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(244).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(245).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(246).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(247).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(248).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(249).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(250).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(251).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(252).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(253).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(254).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(255).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(256).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(257).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(258).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(259).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(260).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(261).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(262).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(263).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(264).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(265).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(266).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(267).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(268).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(269).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(270).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(271).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(272).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(273).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(274).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(275).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(276).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(277).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(278).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(279).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(280).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(281).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(282).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(283).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(284).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(285).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(286).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(287).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(288).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(289).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(290).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(291).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(292).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(293).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(294).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(295).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(296).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(297).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(298).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(299).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(300).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(301).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(302).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(303).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(304).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(305).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(306).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(307).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(308).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(309).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(310).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(311).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(312).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(313).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(314).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(315).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(316).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(317).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(318).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(319).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(320).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(321).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(322).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(323).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(324).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(325).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(326).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(327).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(328).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(329).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(330).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(331).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(332).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(333).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(334).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(335).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(336).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(337).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(338).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(339).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(340).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(341).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(342).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(343).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(344).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(345).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(346).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(347).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(348).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(349).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(350).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(351).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(352).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(353).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(354).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(355).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(356).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(357).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(358).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(359).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(360).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(361).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(362).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(363).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(364).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(365).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(366).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(367).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(368).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(369).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(370).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(371).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(372).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(373).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(374).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(375).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(376).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(377).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(378).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(379).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(380).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(381).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(382).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(383).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(384).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(385).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(386).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(387).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(388).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(389).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(390).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(391).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(392).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(393).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(394).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(395).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(396).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(397).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(398).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(399).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(400).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(401).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(402).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(403).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(404).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(405).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(406).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(407).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(408).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(409).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(410).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(411).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(412).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(413).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(414).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(415).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(416).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(417).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(418).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(419).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(420).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(421).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(422).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(423).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(424).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(425).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(426).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(427).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(428).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(429).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(430).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(431).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(432).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(433).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(434).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(435).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(436).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(437).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(438).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(439).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(440).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(441).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(442).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(443).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(444).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(445).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(446).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(447).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(448).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(449).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(450).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(451).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(452).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(453).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(454).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(455).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(456).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(457).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(458).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(459).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(460).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(461).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(462).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(463).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(464).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(465).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(466).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(467).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(468).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(469).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(470).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(471).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(472).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(473).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(474).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(475).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(476).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(477).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(478).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(479).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(480).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(481).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(482).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(483).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(484).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(485).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(486).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(487).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(488).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(489).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(490).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(491).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(492).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(493).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(494).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(495).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(496).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(497).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(498).Height = 16.0!
		Me.spdKSelRoom_Sheet1.Rows.Get(499).Height = 16.0!
		Me.spdKSelRoom_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
		Me.spdKSelRoom_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
		Me.spdKSelRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'pnlUnderR
		'
		Me.pnlUnderR.Controls.Add(Me.cmdGoPrint)
		Me.pnlUnderR.Controls.Add(Me.cmdCLOSE)
		Me.pnlUnderR.Location = New System.Drawing.Point(340, 316)
		Me.pnlUnderR.Name = "pnlUnderR"
		Me.pnlUnderR.Size = New System.Drawing.Size(168, 29)
		Me.pnlUnderR.TabIndex = 9
		'
		'frmKSelPrnRoom
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(600, 353)
		Me.ControlBox = False
		Me.Controls.Add(Me.pnlUnderR)
		Me.Controls.Add(Me.spdKSelRoom)
		Me.Controls.Add(Me.Picture1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Location = New System.Drawing.Point(70, 146)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmKSelPrnRoom"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowIcon = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "換気量計算　［室ごとの詳細計算書の印刷 （室の選択）］"
		Me.Picture1.ResumeLayout(False)
		CType(Me.spdKSelRoom, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PopupKPrnRoom.ResumeLayout(False)
		CType(Me.spdKSelRoom_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlUnderR.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents spdKSelRoom As FarPoint.Win.Spread.FpSpread
	Friend WithEvents spdKSelRoom_Sheet1 As FarPoint.Win.Spread.SheetView
	Friend WithEvents PopupKPrnRoom As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents PopupKPrnRoom_Select0 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents PopupKPrnRoom_Select1 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents PopupKPrnRoom_Select2 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents cmdGoPrint As System.Windows.Forms.Button
	Friend WithEvents pnlUnderR As System.Windows.Forms.Panel
#End Region 
End Class
