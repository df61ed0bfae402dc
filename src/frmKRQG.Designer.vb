<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmKRQG
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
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
	Public WithEvents picUNIT As System.Windows.Forms.PictureBox
    Public WithEvents cmdCLOSE As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    '注: 以下のプロシージャは Windows フォーム デザイナで必要です。
    '変更するには、Windows フォーム デザイナを使用してください。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530295629843750", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text318633530295629843750", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text576633530295629843750")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text631633530295630000000")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx998633530295630000000")
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1016633530295630000000")
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1076633530295630000000")
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder6 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder7 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder8 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530295727187500", "DataAreaDefault")
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text310633530295727187500", "DataAreaDefault")
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static824633530295727343750")
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picUNIT = New System.Windows.Forms.PictureBox()
        Me.cmdCLOSE = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.vaSpread1 = New FarPoint.Win.Spread.FpSpread()
        Me.vaSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.vaSpread2 = New FarPoint.Win.Spread.FpSpread()
        Me.vaSpread2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.picUNIT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picUNIT
        '
        Me.picUNIT.BackColor = System.Drawing.SystemColors.Control
        Me.picUNIT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picUNIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUNIT.Enabled = False
        Me.picUNIT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.picUNIT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picUNIT.Location = New System.Drawing.Point(110, 36)
        Me.picUNIT.Name = "picUNIT"
        Me.picUNIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUNIT.Size = New System.Drawing.Size(69, 18)
        Me.picUNIT.TabIndex = 4
        Me.picUNIT.TabStop = False
        Me.picUNIT.Tag = "2"
        '
        'cmdCLOSE
        '
        Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCLOSE.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCLOSE.Location = New System.Drawing.Point(332, 57)
        Me.cmdCLOSE.Name = "cmdCLOSE"
        Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCLOSE.Size = New System.Drawing.Size(65, 26)
        Me.cmdCLOSE.TabIndex = 2
        Me.cmdCLOSE.Text = "閉じる"
        Me.cmdCLOSE.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(260, 57)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(65, 26)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'vaSpread1
        '
        Me.vaSpread1.AccessibleDescription = "vaSpread1, Sheet1, Row 0, Column 0, ＱG         "
        Me.vaSpread1.AutoClipboard = False
        Me.vaSpread1.BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vaSpread1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.vaSpread1.Location = New System.Drawing.Point(12, 12)
        Me.vaSpread1.MoveActiveOnFocus = False
        Me.vaSpread1.Name = "vaSpread1"
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle1.Parent = "DataAreaDefault"
        TextCellType1.MaxLength = 60
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle3.Locked = True
        TextCellType2.MaxLength = 10
        NamedStyle4.CellType = TextCellType2
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle4.Locked = True
        TextCellType3.MaxLength = 20
        NamedStyle5.CellType = TextCellType3
        NamedStyle6.Border = ComplexBorder1
        NamedStyle7.Border = ComplexBorder2
        CType(TextCellType4, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        NamedStyle7.CellType = TextCellType4
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CType(TextCellType5, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        NamedStyle8.CellType = TextCellType5
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle8.Locked = True
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8})
        Me.vaSpread1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vaSpread1.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.vaSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread1_Sheet1})
        Me.vaSpread1.Size = New System.Drawing.Size(387, 43)
        Me.vaSpread1.TabIndex = 5
        Me.vaSpread1.TabStop = False
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.vaSpread1.TextTipAppearance = TipAppearance1
        Me.vaSpread1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'vaSpread1_Sheet1
        '
        Me.vaSpread1_Sheet1.Reset()
        Me.vaSpread1_Sheet1.SheetName = "Sheet1"
        Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaSpread1_Sheet1.ColumnCount = 6
        Me.vaSpread1_Sheet1.RowCount = 1
        Me.vaSpread1_Sheet1.AllowNoteEdit = True
        Me.vaSpread1_Sheet1.AutoCalculation = False
        Me.vaSpread1_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread1_Sheet1.Cells.Get(0, 0).Border = ComplexBorder3
        CType(TextCellType6, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        Me.vaSpread1_Sheet1.Cells.Get(0, 0).CellType = TextCellType6
        Me.vaSpread1_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.Cells.Get(0, 0).Value = "ＱG         "
        Me.vaSpread1_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread1_Sheet1.Cells.Get(0, 1).StyleName = "Static1076633530295630000000"
        Me.vaSpread1_Sheet1.Cells.Get(0, 1).Value = "46"
        Me.vaSpread1_Sheet1.Cells.Get(0, 2).StyleName = "Static1076633530295630000000"
        Me.vaSpread1_Sheet1.Cells.Get(0, 2).Value = "54"
        Me.vaSpread1_Sheet1.Cells.Get(0, 3).StyleName = "Static1076633530295630000000"
        Me.vaSpread1_Sheet1.Cells.Get(0, 3).Value = "61"
        Me.vaSpread1_Sheet1.Cells.Get(0, 4).StyleName = "Static1076633530295630000000"
        Me.vaSpread1_Sheet1.Cells.Get(0, 4).Value = "70"
        Me.vaSpread1_Sheet1.Cells.Get(0, 5).StyleName = "Static1076633530295630000000"
        Me.vaSpread1_Sheet1.Cells.Get(0, 5).Value = "85"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder3
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType7
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "発電機定格出力 [kVA]"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder4
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType8
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "200"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder5
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType9
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "250"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder6
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType10
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "300"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder7
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType11
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "375"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = LineBorder8
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType12
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "500"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.vaSpread1_Sheet1.ColumnHeader.Rows.Get(0).Height = 22.0!
        Me.vaSpread1_Sheet1.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.Columns.Get(0).Label = "発電機定格出力 [kVA]"
        Me.vaSpread1_Sheet1.Columns.Get(0).StyleName = "Text576633530295629843750"
        Me.vaSpread1_Sheet1.Columns.Get(0).Width = 185.0!
        Me.vaSpread1_Sheet1.Columns.Get(1).Label = "200"
        Me.vaSpread1_Sheet1.Columns.Get(1).StyleName = "Text631633530295630000000"
        Me.vaSpread1_Sheet1.Columns.Get(1).Width = 40.0!
        Me.vaSpread1_Sheet1.Columns.Get(2).Label = "250"
        Me.vaSpread1_Sheet1.Columns.Get(2).Width = 40.0!
        Me.vaSpread1_Sheet1.Columns.Get(3).Label = "300"
        Me.vaSpread1_Sheet1.Columns.Get(3).Width = 40.0!
        Me.vaSpread1_Sheet1.Columns.Get(4).Label = "375"
        Me.vaSpread1_Sheet1.Columns.Get(4).Width = 40.0!
        Me.vaSpread1_Sheet1.Columns.Get(5).Label = "500"
        Me.vaSpread1_Sheet1.Columns.Get(5).Width = 40.0!
        Me.vaSpread1_Sheet1.DefaultStyleName = "Text318633530295629843750"
        Me.vaSpread1_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.vaSpread1_Sheet1.RowHeader.Columns.Default.Resizable = True
        Me.vaSpread1_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.vaSpread1_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.vaSpread1_Sheet1.Rows.Default.Resizable = False
        Me.vaSpread1_Sheet1.Rows.Get(0).Height = 19.0!
        Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'vaSpread2
        '
        Me.vaSpread2.AccessibleDescription = "vaSpread2, Sheet1, Row 0, Column 0, "
        Me.vaSpread2.AutoClipboard = False
        Me.vaSpread2.BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vaSpread2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.vaSpread2.Location = New System.Drawing.Point(197, 34)
        Me.vaSpread2.MoveActiveOnFocus = False
        Me.vaSpread2.Name = "vaSpread2"
        NamedStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle9.Parent = "DataAreaDefault"
        TextCellType13.MaxLength = 60
        NamedStyle10.CellType = TextCellType13
        NamedStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle10.Parent = "DataAreaDefault"
        NamedStyle11.Locked = True
        CType(TextCellType14, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        NamedStyle12.CellType = TextCellType14
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle12.Locked = True
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread2.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle9, NamedStyle10, NamedStyle11, NamedStyle12})
        Me.vaSpread2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vaSpread2.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.vaSpread2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread2_Sheet1})
        Me.vaSpread2.Size = New System.Drawing.Size(202, 21)
        Me.vaSpread2.TabIndex = 6
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.vaSpread2.TextTipAppearance = TipAppearance2
        Me.vaSpread2.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'vaSpread2_Sheet1
        '
        Me.vaSpread2_Sheet1.Reset()
        Me.vaSpread2_Sheet1.SheetName = "Sheet1"
        Me.vaSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaSpread2_Sheet1.ColumnCount = 5
        Me.vaSpread2_Sheet1.RowCount = 1
        Me.vaSpread2_Sheet1.AllowNoteEdit = True
        Me.vaSpread2_Sheet1.AutoCalculation = False
        Me.vaSpread2_Sheet1.Cells.Get(0, 0).StyleName = "Static824633530295727343750"
        Me.vaSpread2_Sheet1.Cells.Get(0, 0).Value = "46"
        Me.vaSpread2_Sheet1.Cells.Get(0, 1).StyleName = "Static824633530295727343750"
        Me.vaSpread2_Sheet1.Cells.Get(0, 1).Value = "54"
        Me.vaSpread2_Sheet1.Cells.Get(0, 2).StyleName = "Static824633530295727343750"
        Me.vaSpread2_Sheet1.Cells.Get(0, 2).Value = "61"
        Me.vaSpread2_Sheet1.Cells.Get(0, 3).StyleName = "Static824633530295727343750"
        Me.vaSpread2_Sheet1.Cells.Get(0, 3).Value = "70"
        Me.vaSpread2_Sheet1.Cells.Get(0, 4).StyleName = "Static824633530295727343750"
        Me.vaSpread2_Sheet1.Cells.Get(0, 4).Value = "85"
        Me.vaSpread2_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.vaSpread2_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.vaSpread2_Sheet1.Columns.Default.Resizable = False
        Me.vaSpread2_Sheet1.Columns.Get(0).Resizable = True
        Me.vaSpread2_Sheet1.Columns.Get(0).Width = 40.0!
        Me.vaSpread2_Sheet1.Columns.Get(1).Resizable = True
        Me.vaSpread2_Sheet1.Columns.Get(1).Width = 40.0!
        Me.vaSpread2_Sheet1.Columns.Get(2).Resizable = True
        Me.vaSpread2_Sheet1.Columns.Get(2).Width = 40.0!
        Me.vaSpread2_Sheet1.Columns.Get(3).Resizable = True
        Me.vaSpread2_Sheet1.Columns.Get(3).Width = 40.0!
        Me.vaSpread2_Sheet1.Columns.Get(4).Resizable = True
        Me.vaSpread2_Sheet1.Columns.Get(4).Width = 40.0!
        Me.vaSpread2_Sheet1.DefaultStyleName = "Text310633530295727187500"
        Me.vaSpread2_Sheet1.RowHeader.Columns.Default.Resizable = True
        Me.vaSpread2_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.vaSpread2_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.vaSpread2_Sheet1.Rows.Default.Resizable = False
        Me.vaSpread2_Sheet1.Rows.Get(0).Height = 19.0!
        Me.vaSpread2_Sheet1.Rows.Get(0).Resizable = True
        Me.vaSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmKRQG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCLOSE
        Me.ClientSize = New System.Drawing.Size(412, 117)
        Me.ControlBox = False
        Me.Controls.Add(Me.picUNIT)
        Me.Controls.Add(Me.vaSpread2)
        Me.Controls.Add(Me.vaSpread1)
        Me.Controls.Add(Me.cmdCLOSE)
        Me.Controls.Add(Me.cmdOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(96, 222)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKRQG"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ガスタービン用４極発電機の空気量ＱGの傾向"
        CType(Me.picUNIT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents vaSpread1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents vaSpread2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaSpread2_Sheet1 As FarPoint.Win.Spread.SheetView
#End Region
End Class
