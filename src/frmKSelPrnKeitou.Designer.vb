<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKSelPrnKeitou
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
	'フォームは Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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
	Public WithEvents cmdPreview_Click As System.Windows.Forms.Button
	Public WithEvents cmdPrint As System.Windows.Forms.Button
	Public WithEvents cmdCLOSE As System.Windows.Forms.Button
	Public WithEvents cmdSel As System.Windows.Forms.Button
	Public WithEvents cmdSelCancel As System.Windows.Forms.Button
	Public WithEvents cmdSelAll As System.Windows.Forms.Button
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。

	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Color82633530304025468750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530304025468750", "DataAreaDefault")
        Dim Text340633530304025625000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text340633530304025625000", "DataAreaDefault")
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Text565633530304025625000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text565633530304025625000")
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Number790633530304025625000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number790633530304025625000")
        Dim NumberCellType7 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim Number868633530304025625000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number868633530304025625000")
        Dim NumberCellType8 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim Text953633530304025625000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text953633530304025625000")
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Text1302633530304025625000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1302633530304025625000")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim LineBorder8 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder9 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder10 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder12 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder11 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType6 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.cmdPreview_Click = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdSel = New System.Windows.Forms.Button()
        Me.cmdSelCancel = New System.Windows.Forms.Button()
        Me.cmdSelAll = New System.Windows.Forms.Button()
        Me.cmdGoPrint = New System.Windows.Forms.Button()
        Me.cmdCLOSE = New System.Windows.Forms.Button()
        Me.spdKSelKeitou = New FarPoint.Win.Spread.FpSpread()
        Me.PopupKPrnKeito = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PopupKPrnKeito_Select0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopupKPrnKeito_Select1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopupKPrnKeito_Select2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.spdKSelKeitou_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlUnderR = New System.Windows.Forms.Panel()
        Me.Picture1.SuspendLayout()
        CType(Me.spdKSelKeitou, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupKPrnKeito.SuspendLayout()
        CType(Me.spdKSelKeitou_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUnderR.SuspendLayout()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.cmdPreview_Click)
        Me.Picture1.Controls.Add(Me.cmdPrint)
        Me.Picture1.Controls.Add(Me.cmdSel)
        Me.Picture1.Controls.Add(Me.cmdSelCancel)
        Me.Picture1.Controls.Add(Me.cmdSelAll)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 4)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(585, 31)
        Me.Picture1.TabIndex = 7
        '
        'cmdPreview_Click
        '
        Me.cmdPreview_Click.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPreview_Click.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPreview_Click.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPreview_Click.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPreview_Click.Location = New System.Drawing.Point(288, 0)
        Me.cmdPreview_Click.Name = "cmdPreview_Click"
        Me.cmdPreview_Click.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPreview_Click.Size = New System.Drawing.Size(93, 25)
        Me.cmdPreview_Click.TabIndex = 4
        Me.cmdPreview_Click.Text = "プレビュー"
        Me.cmdPreview_Click.UseVisualStyleBackColor = False
        Me.cmdPreview_Click.Visible = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrint.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrint.Location = New System.Drawing.Point(384, 0)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrint.Size = New System.Drawing.Size(93, 25)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "印刷開始"
        Me.cmdPrint.UseVisualStyleBackColor = False
        Me.cmdPrint.Visible = False
        '
        'cmdSel
        '
        Me.cmdSel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSel.Location = New System.Drawing.Point(0, 0)
        Me.cmdSel.Name = "cmdSel"
        Me.cmdSel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSel.Size = New System.Drawing.Size(93, 25)
        Me.cmdSel.TabIndex = 1
        Me.cmdSel.Text = "印刷選択"
        Me.cmdSel.UseVisualStyleBackColor = False
        '
        'cmdSelCancel
        '
        Me.cmdSelCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelCancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdSelCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelCancel.Location = New System.Drawing.Point(96, 0)
        Me.cmdSelCancel.Name = "cmdSelCancel"
        Me.cmdSelCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelCancel.Size = New System.Drawing.Size(93, 25)
        Me.cmdSelCancel.TabIndex = 2
        Me.cmdSelCancel.Text = "印刷解除"
        Me.cmdSelCancel.UseVisualStyleBackColor = False
        '
        'cmdSelAll
        '
        Me.cmdSelAll.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelAll.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdSelAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelAll.Location = New System.Drawing.Point(192, 0)
        Me.cmdSelAll.Name = "cmdSelAll"
        Me.cmdSelAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelAll.Size = New System.Drawing.Size(93, 25)
        Me.cmdSelAll.TabIndex = 3
        Me.cmdSelAll.Text = "全系統選択"
        Me.cmdSelAll.UseVisualStyleBackColor = False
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
        Me.cmdGoPrint.Size = New System.Drawing.Size(97, 25)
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
        Me.cmdCLOSE.Location = New System.Drawing.Point(103, 4)
        Me.cmdCLOSE.Name = "cmdCLOSE"
        Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCLOSE.Size = New System.Drawing.Size(93, 25)
        Me.cmdCLOSE.TabIndex = 9
        Me.cmdCLOSE.Text = "ｷｬﾝｾﾙ"
        Me.cmdCLOSE.UseVisualStyleBackColor = False
        '
        'spdKSelKeitou
        '
        Me.spdKSelKeitou.AccessibleDescription = "spdKSelKeitou, Sheet1, Row 0, Column 0, "
        Me.spdKSelKeitou.AutoClipboard = False
        Me.spdKSelKeitou.BackColor = System.Drawing.SystemColors.Control
        Me.spdKSelKeitou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdKSelKeitou.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.[Never]
        Me.spdKSelKeitou.ContextMenuStrip = Me.PopupKPrnKeito
        Me.spdKSelKeitou.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdKSelKeitou.Location = New System.Drawing.Point(71, 48)
        Me.spdKSelKeitou.Name = "spdKSelKeitou"
        Color82633530304025468750.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Color82633530304025468750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Color82633530304025468750.NoteIndicatorColor = System.Drawing.Color.Red
        Color82633530304025468750.Parent = "DataAreaDefault"
        Color82633530304025468750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Top]
        TextCellType21.MaxLength = 60
        Text340633530304025625000.CellType = TextCellType21
        Text340633530304025625000.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Text340633530304025625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Text340633530304025625000.NoteIndicatorColor = System.Drawing.Color.Red
        Text340633530304025625000.Parent = "DataAreaDefault"
        Text340633530304025625000.Renderer = TextCellType21
        Text340633530304025625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Top]
        TextCellType18.MaxLength = 4
        Text565633530304025625000.CellType = TextCellType18
        Text565633530304025625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Text565633530304025625000.NoteIndicatorColor = System.Drawing.Color.Red
        Text565633530304025625000.Renderer = TextCellType18
        Text565633530304025625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Top]
        NumberCellType7.MaximumValue = 99999999.0R
        NumberCellType7.MinimumValue = -99999999.0R
        Number790633530304025625000.CellType = NumberCellType7
        Number790633530304025625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Number790633530304025625000.NoteIndicatorColor = System.Drawing.Color.Red
        Number790633530304025625000.Renderer = NumberCellType7
        Number790633530304025625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Top]
        NumberCellType8.MaximumValue = 99999999.0R
        NumberCellType8.MinimumValue = -99999999.0R
        Number868633530304025625000.CellType = NumberCellType8
        Number868633530304025625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Number868633530304025625000.NoteIndicatorColor = System.Drawing.Color.Red
        Number868633530304025625000.Renderer = NumberCellType8
        Number868633530304025625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Top]
        TextCellType9.MaxLength = 25
        Text953633530304025625000.CellType = TextCellType9
        Text953633530304025625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Text953633530304025625000.NoteIndicatorColor = System.Drawing.Color.Red
        Text953633530304025625000.Renderer = TextCellType9
        Text953633530304025625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Top]
        TextCellType4.MaxLength = 10
        Text1302633530304025625000.CellType = TextCellType4
        Text1302633530304025625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Text1302633530304025625000.NoteIndicatorColor = System.Drawing.Color.Red
        Text1302633530304025625000.Renderer = TextCellType4
        Text1302633530304025625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelKeitou.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633530304025468750, Text340633530304025625000, Text565633530304025625000, Number790633530304025625000, Number868633530304025625000, Text953633530304025625000, Text1302633530304025625000})
        Me.spdKSelKeitou.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdKSelKeitou.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.[Never]
        Me.spdKSelKeitou.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
        Me.spdKSelKeitou.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdKSelKeitou.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdKSelKeitou_Sheet1})
        Me.spdKSelKeitou.Size = New System.Drawing.Size(446, 293)
        Me.spdKSelKeitou.TabIndex = 8
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdKSelKeitou.TextTipAppearance = TipAppearance2
        '
        'PopupKPrnKeito
        '
        Me.PopupKPrnKeito.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopupKPrnKeito_Select0, Me.PopupKPrnKeito_Select1, Me.PopupKPrnKeito_Select2})
        Me.PopupKPrnKeito.Name = "PopupKPrnKeito"
        Me.PopupKPrnKeito.Size = New System.Drawing.Size(135, 70)
        '
        'PopupKPrnKeito_Select0
        '
        Me.PopupKPrnKeito_Select0.Name = "PopupKPrnKeito_Select0"
        Me.PopupKPrnKeito_Select0.Size = New System.Drawing.Size(134, 22)
        Me.PopupKPrnKeito_Select0.Text = "印刷選択"
        '
        'PopupKPrnKeito_Select1
        '
        Me.PopupKPrnKeito_Select1.Name = "PopupKPrnKeito_Select1"
        Me.PopupKPrnKeito_Select1.Size = New System.Drawing.Size(134, 22)
        Me.PopupKPrnKeito_Select1.Text = "印刷解除"
        '
        'PopupKPrnKeito_Select2
        '
        Me.PopupKPrnKeito_Select2.Name = "PopupKPrnKeito_Select2"
        Me.PopupKPrnKeito_Select2.Size = New System.Drawing.Size(134, 22)
        Me.PopupKPrnKeito_Select2.Text = "全系統選択"
        '
        'spdKSelKeitou_Sheet1
        '
        Me.spdKSelKeitou_Sheet1.Reset()
        Me.spdKSelKeitou_Sheet1.SheetName = "Sheet1"
        Me.spdKSelKeitou_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdKSelKeitou_Sheet1.ColumnCount = 9
        Me.spdKSelKeitou_Sheet1.RowCount = 750
        Me.spdKSelKeitou_Sheet1.AutoCalculation = False
        Me.spdKSelKeitou_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder8
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType15
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "給排"
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder9
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType16
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "系統記号"
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder10
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType17
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "系統名称"
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder12
        TextCellType22.Multiline = True
        TextCellType22.WordWrap = True
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType22
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "系統風量   m3/h"
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder11
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType13
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "選択順"
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdKSelKeitou_Sheet1.ColumnHeader.Rows.Get(0).Height = 34.0!
        Me.spdKSelKeitou_Sheet1.Columns.Default.Resizable = False
        TextCellType20.MaxLength = 4
        Me.spdKSelKeitou_Sheet1.Columns.Get(0).CellType = TextCellType20
        Me.spdKSelKeitou_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdKSelKeitou_Sheet1.Columns.Get(0).Label = "給排"
        Me.spdKSelKeitou_Sheet1.Columns.Get(0).Width = 35.0!
        TextCellType14.MaxLength = 10
        Me.spdKSelKeitou_Sheet1.Columns.Get(1).CellType = TextCellType14
        Me.spdKSelKeitou_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdKSelKeitou_Sheet1.Columns.Get(1).Label = "系統記号"
        Me.spdKSelKeitou_Sheet1.Columns.Get(1).Width = 76.0!
        TextCellType11.MaxLength = 20
        Me.spdKSelKeitou_Sheet1.Columns.Get(2).CellType = TextCellType11
        Me.spdKSelKeitou_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdKSelKeitou_Sheet1.Columns.Get(2).Label = "系統名称"
        Me.spdKSelKeitou_Sheet1.Columns.Get(2).Width = 153.0!
        TextCellType10.MaxLength = 10
        Me.spdKSelKeitou_Sheet1.Columns.Get(3).CellType = TextCellType10
        Me.spdKSelKeitou_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelKeitou_Sheet1.Columns.Get(3).Label = "系統風量   m3/h"
        Me.spdKSelKeitou_Sheet1.Columns.Get(3).Width = 78.0!
        NumberCellType4.DecimalPlaces = 0
        NumberCellType4.MaximumValue = 10000000.0R
        NumberCellType4.MinimumValue = -10000000.0R
        Me.spdKSelKeitou_Sheet1.Columns.Get(4).CellType = NumberCellType4
        Me.spdKSelKeitou_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelKeitou_Sheet1.Columns.Get(4).Label = "選択順"
        Me.spdKSelKeitou_Sheet1.Columns.Get(4).Width = 51.0!
        NumberCellType5.DecimalPlaces = 0
        NumberCellType5.MaximumValue = 99999999.0R
        NumberCellType5.MinimumValue = -99999999.0R
        Me.spdKSelKeitou_Sheet1.Columns.Get(5).CellType = NumberCellType5
        Me.spdKSelKeitou_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelKeitou_Sheet1.Columns.Get(5).Visible = False
        Me.spdKSelKeitou_Sheet1.Columns.Get(5).Width = 0.0!
        TextCellType6.MaxLength = 25
        Me.spdKSelKeitou_Sheet1.Columns.Get(6).CellType = TextCellType6
        Me.spdKSelKeitou_Sheet1.Columns.Get(6).Visible = False
        Me.spdKSelKeitou_Sheet1.Columns.Get(6).Width = 0.0!
        NumberCellType2.DecimalPlaces = 0
        NumberCellType2.MaximumValue = 999999.0R
        NumberCellType2.MinimumValue = 0.0R
        Me.spdKSelKeitou_Sheet1.Columns.Get(7).CellType = NumberCellType2
        Me.spdKSelKeitou_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelKeitou_Sheet1.Columns.Get(7).Visible = False
        Me.spdKSelKeitou_Sheet1.Columns.Get(7).Width = 0.0!
        NumberCellType6.DecimalPlaces = 0
        NumberCellType6.MaximumValue = 10000000.0R
        NumberCellType6.MinimumValue = -10000000.0R
        Me.spdKSelKeitou_Sheet1.Columns.Get(8).CellType = NumberCellType6
        Me.spdKSelKeitou_Sheet1.Columns.Get(8).Visible = False
        Me.spdKSelKeitou_Sheet1.Columns.Get(8).Width = 0.0!
        Me.spdKSelKeitou_Sheet1.DefaultStyleName = "Text340633530304025625000"
        Me.spdKSelKeitou_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.spdKSelKeitou_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdKSelKeitou_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdKSelKeitou_Sheet1.Rows.Default.Resizable = False
        Me.spdKSelKeitou_Sheet1.Rows.Get(0).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(1).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(2).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(3).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(4).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(5).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(6).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(7).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(8).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(9).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(10).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(11).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(12).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(13).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(14).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(15).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(16).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(17).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(18).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(19).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(20).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(21).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(22).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(23).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(24).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(25).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(26).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(27).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(28).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(29).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(30).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(31).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(32).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(33).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(34).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(35).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(36).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(37).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(38).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(39).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(40).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(41).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(42).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(43).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(44).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(45).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(46).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(47).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(48).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(49).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(50).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(51).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(52).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(53).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(54).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(55).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(56).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(57).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(58).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(59).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(60).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(61).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(62).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(63).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(64).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(65).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(66).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(67).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(68).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(69).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(70).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(71).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(72).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(73).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(74).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(75).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(76).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(77).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(78).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(79).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(80).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(81).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(82).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(83).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(84).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(85).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(86).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(87).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(88).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(89).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(90).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(91).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(92).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(93).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(94).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(95).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(96).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(97).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(98).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(99).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(100).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(101).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(102).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(103).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(104).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(105).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(106).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(107).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(108).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(109).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(110).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(111).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(112).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(113).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(114).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(115).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(116).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(117).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(118).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(119).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(120).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(121).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(122).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(123).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(124).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(125).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(126).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(127).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(128).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(129).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(130).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(131).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(132).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(133).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(134).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(135).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(136).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(137).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(138).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(139).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(140).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(141).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(142).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(143).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(144).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(145).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(146).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(147).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(148).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(149).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(150).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(151).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(152).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(153).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(154).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(155).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(156).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(157).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(158).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(159).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(160).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(161).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(162).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(163).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(164).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(165).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(166).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(167).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(168).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(169).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(170).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(171).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(172).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(173).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(174).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(175).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(176).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(177).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(178).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(179).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(180).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(181).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(182).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(183).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(184).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(185).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(186).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(187).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(188).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(189).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(190).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(191).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(192).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(193).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(194).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(195).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(196).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(197).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(198).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(199).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(200).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(201).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(202).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(203).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(204).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(205).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(206).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(207).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(208).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(209).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(210).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(211).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(212).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(213).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(214).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(215).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(216).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(217).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(218).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(219).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(220).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(221).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(222).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(223).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(224).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(225).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(226).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(227).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(228).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(229).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(230).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(231).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(232).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(233).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(234).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(235).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(236).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(237).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(238).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(239).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(240).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(241).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(242).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(243).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(244).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(245).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(246).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(247).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(248).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(249).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(250).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(251).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(252).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(253).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(254).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(255).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(256).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(257).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(258).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(259).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(260).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(261).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(262).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(263).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(264).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(265).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(266).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(267).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(268).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(269).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(270).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(271).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(272).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(273).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(274).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(275).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(276).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(277).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(278).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(279).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(280).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(281).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(282).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(283).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(284).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(285).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(286).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(287).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(288).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(289).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(290).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(291).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(292).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(293).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(294).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(295).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(296).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(297).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(298).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(299).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(300).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(301).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(302).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(303).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(304).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(305).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(306).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(307).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(308).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(309).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(310).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(311).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(312).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(313).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(314).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(315).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(316).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(317).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(318).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(319).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(320).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(321).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(322).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(323).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(324).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(325).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(326).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(327).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(328).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(329).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(330).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(331).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(332).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(333).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(334).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(335).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(336).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(337).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(338).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(339).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(340).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(341).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(342).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(343).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(344).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(345).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(346).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(347).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(348).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(349).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(350).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(351).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(352).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(353).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(354).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(355).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(356).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(357).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(358).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(359).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(360).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(361).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(362).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(363).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(364).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(365).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(366).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(367).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(368).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(369).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(370).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(371).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(372).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(373).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(374).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(375).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(376).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(377).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(378).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(379).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(380).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(381).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(382).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(383).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(384).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(385).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(386).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(387).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(388).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(389).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(390).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(391).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(392).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(393).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(394).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(395).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(396).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(397).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(398).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(399).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(400).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(401).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(402).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(403).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(404).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(405).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(406).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(407).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(408).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(409).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(410).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(411).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(412).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(413).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(414).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(415).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(416).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(417).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(418).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(419).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(420).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(421).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(422).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(423).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(424).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(425).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(426).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(427).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(428).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(429).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(430).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(431).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(432).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(433).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(434).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(435).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(436).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(437).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(438).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(439).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(440).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(441).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(442).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(443).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(444).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(445).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(446).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(447).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(448).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(449).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(450).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(451).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(452).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(453).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(454).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(455).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(456).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(457).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(458).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(459).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(460).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(461).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(462).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(463).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(464).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(465).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(466).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(467).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(468).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(469).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(470).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(471).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(472).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(473).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(474).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(475).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(476).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(477).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(478).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(479).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(480).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(481).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(482).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(483).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(484).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(485).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(486).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(487).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(488).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(489).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(490).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(491).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(492).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(493).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(494).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(495).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(496).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(497).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(498).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(499).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(500).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(501).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(502).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(503).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(504).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(505).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(506).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(507).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(508).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(509).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(510).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(511).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(512).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(513).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(514).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(515).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(516).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(517).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(518).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(519).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(520).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(521).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(522).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(523).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(524).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(525).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(526).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(527).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(528).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(529).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(530).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(531).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(532).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(533).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(534).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(535).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(536).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(537).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(538).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(539).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(540).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(541).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(542).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(543).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(544).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(545).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(546).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(547).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(548).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(549).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(550).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(551).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(552).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(553).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(554).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(555).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(556).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(557).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(558).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(559).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(560).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(561).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(562).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(563).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(564).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(565).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(566).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(567).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(568).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(569).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(570).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(571).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(572).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(573).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(574).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(575).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(576).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(577).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(578).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(579).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(580).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(581).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(582).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(583).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(584).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(585).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(586).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(587).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(588).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(589).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(590).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(591).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(592).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(593).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(594).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(595).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(596).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(597).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(598).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(599).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(600).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(601).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(602).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(603).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(604).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(605).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(606).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(607).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(608).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(609).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(610).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(611).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(612).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(613).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(614).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(615).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(616).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(617).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(618).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(619).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(620).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(621).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(622).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(623).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(624).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(625).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(626).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(627).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(628).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(629).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(630).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(631).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(632).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(633).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(634).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(635).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(636).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(637).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(638).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(639).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(640).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(641).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(642).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(643).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(644).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(645).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(646).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(647).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(648).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(649).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(650).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(651).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(652).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(653).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(654).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(655).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(656).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(657).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(658).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(659).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(660).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(661).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(662).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(663).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(664).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(665).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(666).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(667).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(668).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(669).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(670).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(671).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(672).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(673).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(674).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(675).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(676).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(677).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(678).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(679).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(680).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(681).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(682).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(683).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(684).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(685).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(686).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(687).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(688).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(689).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(690).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(691).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(692).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(693).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(694).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(695).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(696).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(697).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(698).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(699).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(700).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(701).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(702).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(703).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(704).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(705).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(706).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(707).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(708).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(709).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(710).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(711).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(712).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(713).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(714).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(715).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(716).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(717).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(718).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(719).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(720).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(721).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(722).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(723).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(724).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(725).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(726).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(727).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(728).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(729).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(730).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(731).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(732).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(733).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(734).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(735).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(736).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(737).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(738).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(739).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(740).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(741).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(742).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(743).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(744).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(745).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(746).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(747).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(748).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.Rows.Get(749).Height = 16.0!
        Me.spdKSelKeitou_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.spdKSelKeitou_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.spdKSelKeitou_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlUnderR
        '
        Me.pnlUnderR.Controls.Add(Me.cmdGoPrint)
        Me.pnlUnderR.Controls.Add(Me.cmdCLOSE)
        Me.pnlUnderR.Location = New System.Drawing.Point(7, 97)
        Me.pnlUnderR.Name = "pnlUnderR"
        Me.pnlUnderR.Size = New System.Drawing.Size(198, 29)
        Me.pnlUnderR.TabIndex = 9
        '
        'frmKSelPrnKeitou
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(577, 365)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlUnderR)
        Me.Controls.Add(Me.spdKSelKeitou)
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(118, 280)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKSelPrnKeitou"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［換気量計算一覧表の印刷 （系統の選択）］"
        Me.Picture1.ResumeLayout(False)
        CType(Me.spdKSelKeitou, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupKPrnKeito.ResumeLayout(False)
        CType(Me.spdKSelKeitou_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUnderR.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents spdKSelKeitou As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdKSelKeitou_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PopupKPrnKeito As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PopupKPrnKeito_Select0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupKPrnKeito_Select1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupKPrnKeito_Select2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents cmdGoPrint As System.Windows.Forms.Button
    Friend WithEvents pnlUnderR As System.Windows.Forms.Panel
#End Region
End Class
