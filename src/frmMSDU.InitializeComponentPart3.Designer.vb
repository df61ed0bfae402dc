Partial Class frmMSDU
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530324832031250", "DataAreaDefault")
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text379633530324832187500", "DataAreaDefault")
        Dim TextCellType79 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text604633530324832187500")
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text659633530324832187500")
        Dim TextCellType52 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text714633530324832187500")
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency788633530324832187500")
        Dim CurrencyCellType12 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1136633530324832187500")
        Dim TipAppearance4 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim LineBorder7 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim TextCellType80 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder8 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType81 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder9 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType82 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder10 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType83 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder11 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType84 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder12 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType85 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType86 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType87 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType88 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CurrencyCellType13 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim TextCellType89 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType90 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530325236406250", "DataAreaDefault")
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text379633530325236562500", "DataAreaDefault")
        Dim TextCellType91 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text604633530325236562500")
        Dim TextCellType92 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text659633530325236562500")
        Dim TextCellType93 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text714633530325236562500")
        Dim TextCellType94 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency788633530325236562500")
        Dim CurrencyCellType14 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim NamedStyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1135633530325236562500")
        Dim TipAppearance5 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim LineBorder13 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim TextCellType95 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder14 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType96 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder15 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType97 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder16 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType98 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder17 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType99 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder18 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType100 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType101 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType102 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CurrencyCellType15 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim TextCellType103 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType104 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        NamedStyle7.Font = New System.Drawing.Font("MS Gothic", 11.0!)
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle7.Locked = True
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.Parent = "DataAreaDefault"
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType79.MaxLength = 60
        NamedStyle8.CellType = TextCellType79
        NamedStyle8.Font = New System.Drawing.Font("MS Gothic", 11.0!)
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle8.Locked = True
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.Parent = "DataAreaDefault"
        NamedStyle8.Renderer = TextCellType79
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType7.MaxLength = 30
        NamedStyle9.CellType = TextCellType7
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.Renderer = TextCellType7
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType52.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType52.MaxLength = 5
        NamedStyle10.CellType = TextCellType52
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.Renderer = TextCellType52
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType12.MaxLength = 6
        NamedStyle11.CellType = TextCellType12
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle11.Renderer = TextCellType12
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CurrencyCellType12.CurrencySymbol = "\"
        CurrencyCellType12.DecimalPlaces = 1
        CurrencyCellType12.DecimalSeparator = "."
        CurrencyCellType12.MaximumValue = New Decimal(New Integer() {9999, 0, 0, 65536})
        CurrencyCellType12.MinimumValue = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        CurrencyCellType12.Separator = ","
        CurrencyCellType12.ShowCurrencySymbol = False
        NamedStyle12.CellType = CurrencyCellType12
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle12.Renderer = CurrencyCellType12
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle13.Font = New System.Drawing.Font("MS Gothic", 11.0!)
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdAirCond_0.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle7, NamedStyle8, NamedStyle9, NamedStyle10, NamedStyle11, NamedStyle12, NamedStyle13})
        Me.spdAirCond_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdAirCond_0.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdAirCond_0.ScrollBarMaxAlign = False
        Me.spdAirCond_0.ScrollBarShowMax = False
        Me.spdAirCond_0.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdAirCond_0.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdAirCond_0_Sheet1})
        Me.spdAirCond_0.Size = New System.Drawing.Size(707, 221)
        Me.spdAirCond_0.TabIndex = 9
        TipAppearance4.BackColor = System.Drawing.SystemColors.Info
        TipAppearance4.Font = New System.Drawing.Font("MS Gothic", 9.0!)
        TipAppearance4.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdAirCond_0.TextTipAppearance = TipAppearance4
        Me.spdAirCond_0.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdAirCond_0.SetViewportTopRow(0, 0, 9)
        Me.spdAirCond_0.SetActiveViewport(0, -1, 0)
        '
        'spdAirCond_0_Sheet1
        '
        Me.spdAirCond_0_Sheet1.Reset()
        Me.spdAirCond_0_Sheet1.SheetName = "Sheet1"
        Me.spdAirCond_0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'Sheet 開始セルデフォルト値の設定
        '
        Me.spdAirCond_0_Sheet1.ColumnCount = 6
        Me.spdAirCond_0_Sheet1.ColumnHeader.RowCount = 2
        Me.spdAirCond_0_Sheet1.RowCount = 9
        Me.spdAirCond_0_Sheet1.AutoCalculation = False
        Me.spdAirCond_0_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder7
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType80
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "状  態  点"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder8
        TextCellType81.Multiline = True
        TextCellType81.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType81
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "ｔ (DB)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder9
        TextCellType82.Multiline = True
        TextCellType82.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType82
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "ＲＨ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[％]"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder10
        TextCellType83.Multiline = True
        TextCellType83.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType83
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "ｈ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kJ/kg(DA)]"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder11
        TextCellType84.Multiline = True
        TextCellType84.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType84
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "ｘ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kg/kg(DA)]"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = LineBorder12
        TextCellType85.Multiline = True
        TextCellType85.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType85
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "ＷＢ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdAirCond_0_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_0_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdAirCond_0_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdAirCond_0_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spdAirCond_0_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdAirCond_0_Sheet1.ColumnHeader.Rows.Get(0).Height = 38.0!
        Me.spdAirCond_0_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
        Me.spdAirCond_0_Sheet1.Columns.Default.Resizable = False
        TextCellType86.MaxLength = 30
        Me.spdAirCond_0_Sheet1.Columns.Get(0).CellType = TextCellType86
        Me.spdAirCond_0_Sheet1.Columns.Get(0).Width = 207.0!
        TextCellType87.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AlphaNumeric
        TextCellType87.MaxLength = 5
        Me.spdAirCond_0_Sheet1.Columns.Get(1).CellType = TextCellType87
        Me.spdAirCond_0_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdAirCond_0_Sheet1.Columns.Get(1).Width = 56.0!
        TextCellType88.MaxLength = 6
        Me.spdAirCond_0_Sheet1.Columns.Get(2).CellType = TextCellType88
        Me.spdAirCond_0_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdAirCond_0_Sheet1.Columns.Get(2).Width = 44.0!
        CurrencyCellType13.CurrencySymbol = "\"
        CurrencyCellType13.DecimalPlaces = 1
        CurrencyCellType13.DecimalSeparator = "."
        CurrencyCellType13.MaximumValue = New Decimal(New Integer() {9999, 0, 0, 65536})
        CurrencyCellType13.MinimumValue = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        CurrencyCellType13.Separator = ","
        CurrencyCellType13.ShowCurrencySymbol = False
        Me.spdAirCond_0_Sheet1.Columns.Get(3).CellType = CurrencyCellType13
        Me.spdAirCond_0_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdAirCond_0_Sheet1.Columns.Get(3).Width = 83.0!
        TextCellType89.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType89.MaxLength = 8
        Me.spdAirCond_0_Sheet1.Columns.Get(4).CellType = TextCellType89
        Me.spdAirCond_0_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdAirCond_0_Sheet1.Columns.Get(4).Width = 83.0!
        TextCellType90.MaxLength = 6
        Me.spdAirCond_0_Sheet1.Columns.Get(5).CellType = TextCellType90
        Me.spdAirCond_0_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdAirCond_0_Sheet1.Columns.Get(5).Width = 56.0!
        Me.spdAirCond_0_Sheet1.DefaultStyle.Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_0_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdAirCond_0_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdAirCond_0_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spdAirCond_0_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdAirCond_0_Sheet1.FrozenRowCount = 9
        Me.spdAirCond_0_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdAirCond_0_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdAirCond_0_Sheet1.Rows.Default.Resizable = False
        Me.spdAirCond_0_Sheet1.Rows.Get(0).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_0_Sheet1.Rows.Get(0).Height = 17.0!
        Me.spdAirCond_0_Sheet1.Rows.Get(1).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_0_Sheet1.Rows.Get(1).Height = 17.0!
        Me.spdAirCond_0_Sheet1.Rows.Get(2).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_0_Sheet1.Rows.Get(2).Height = 17.0!
        Me.spdAirCond_0_Sheet1.Rows.Get(3).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_0_Sheet1.Rows.Get(3).Height = 17.0!
        Me.spdAirCond_0_Sheet1.Rows.Get(4).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_0_Sheet1.Rows.Get(4).Height = 17.0!
        Me.spdAirCond_0_Sheet1.Rows.Get(5).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_0_Sheet1.Rows.Get(5).Height = 17.0!
        Me.spdAirCond_0_Sheet1.Rows.Get(6).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_0_Sheet1.Rows.Get(6).Height = 17.0!
        Me.spdAirCond_0_Sheet1.Rows.Get(7).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_0_Sheet1.Rows.Get(7).Height = 17.0!
        Me.spdAirCond_0_Sheet1.Rows.Get(8).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_0_Sheet1.Rows.Get(8).Height = 17.0!
        Me.spdAirCond_0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txtRHc
        '
        Me.txtRHc.AcceptsReturn = True
        Me.txtRHc.BackColor = System.Drawing.SystemColors.Window
        Me.txtRHc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRHc.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRHc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRHc.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtRHc.Location = New System.Drawing.Point(500, 232)
        Me.txtRHc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtRHc.MaxLength = 4
        Me.txtRHc.Name = "txtRHc"
        Me.txtRHc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRHc.Size = New System.Drawing.Size(60, 26)
        Me.txtRHc.TabIndex = 111
        Me.txtRHc.Tag = "4,1,70,99.9"
        Me.txtRHc.Text = "0"
        Me.txtRHc.Visible = False
        '
        '_cmdGaikiStop_0
        '
        Me._cmdGaikiStop_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdGaikiStop_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdGaikiStop_0.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdGaikiStop_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdGaikiStop_0.Location = New System.Drawing.Point(25, 240)
        Me._cmdGaikiStop_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me._cmdGaikiStop_0.Name = "_cmdGaikiStop_0"
        Me._cmdGaikiStop_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdGaikiStop_0.Size = New System.Drawing.Size(101, 41)
        Me._cmdGaikiStop_0.TabIndex = 10
        Me._cmdGaikiStop_0.Text = "外気状態を 元に戻す"
        Me._cmdGaikiStop_0.UseVisualStyleBackColor = False
        Me._cmdGaikiStop_0.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(200, 236)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(291, 21)
        Me.Label2.TabIndex = 110
        Me.Label2.Text = "冷却コイル出口空気の相対湿度＝"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(585, 235)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(26, 21)
        Me.Label4.TabIndex = 109
        Me.Label4.Text = "％"
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(285, 266)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(331, 21)
        Me.Label5.TabIndex = 108
        Me.Label5.Text = "入力範囲は 70.0 ％ 以上 99.9 ％ 以下"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label5.Visible = False
        '
        '_tabMACU_TabPage2
        '
        Me._tabMACU_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me._tabMACU_TabPage2.Controls.Add(Me._pnlMACU_3)
        Me._tabMACU_TabPage2.Font = New System.Drawing.Font("MS PGothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._tabMACU_TabPage2.Location = New System.Drawing.Point(4, 29)
        Me._tabMACU_TabPage2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me._tabMACU_TabPage2.Name = "_tabMACU_TabPage2"
        Me._tabMACU_TabPage2.Size = New System.Drawing.Size(747, 351)
        Me._tabMACU_TabPage2.TabIndex = 2
        Me._tabMACU_TabPage2.Text = "空気状態 暖房"
        '
        '_pnlMACU_3
        '
        Me._pnlMACU_3.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACU_3.Controls.Add(Me.spdAirCond_1)
        Me._pnlMACU_3.Controls.Add(Me._optYonetsu_1)
        Me._pnlMACU_3.Controls.Add(Me._cmdGaikiStop_1)
        Me._pnlMACU_3.Controls.Add(Me.Frame1)
        Me._pnlMACU_3.Controls.Add(Me._optYonetsu_0)
        Me._pnlMACU_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACU_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACU_3.Location = New System.Drawing.Point(5, 5)
        Me._pnlMACU_3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me._pnlMACU_3.Name = "_pnlMACU_3"
        Me._pnlMACU_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACU_3.Size = New System.Drawing.Size(718, 318)
        Me._pnlMACU_3.TabIndex = 102
        '
        'spdAirCond_1
        '
        Me.spdAirCond_1.AccessibleDescription = "spdAirCond_1, Sheet1, Row 0, Column 0, "
        Me.spdAirCond_1.BackColor = System.Drawing.SystemColors.Control
        Me.spdAirCond_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdAirCond_1.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdAirCond_1.EditModeReplace = True
        Me.spdAirCond_1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdAirCond_1.Location = New System.Drawing.Point(2, 5)
        Me.spdAirCond_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.spdAirCond_1.Name = "spdAirCond_1"
        NamedStyle14.Font = New System.Drawing.Font("MS Gothic", 11.0!)
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle14.Locked = True
        NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle14.Parent = "DataAreaDefault"
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType91.MaxLength = 60
        NamedStyle15.CellType = TextCellType91
        NamedStyle15.Font = New System.Drawing.Font("MS Gothic", 11.0!)
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle15.Locked = True
        NamedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle15.Parent = "DataAreaDefault"
        NamedStyle15.Renderer = TextCellType91
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType92.MaxLength = 30
        NamedStyle16.CellType = TextCellType92
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle16.Renderer = TextCellType92
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType93.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType93.MaxLength = 5
        NamedStyle17.CellType = TextCellType93
        NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle17.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle17.Renderer = TextCellType93
        NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType94.MaxLength = 6
        NamedStyle18.CellType = TextCellType94
        NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle18.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle18.Renderer = TextCellType94
        NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CurrencyCellType14.CurrencySymbol = "\"
        CurrencyCellType14.DecimalPlaces = 1
        CurrencyCellType14.DecimalSeparator = "."
        CurrencyCellType14.MaximumValue = New Decimal(New Integer() {9999, 0, 0, 65536})
        CurrencyCellType14.MinimumValue = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        CurrencyCellType14.Separator = ","
        CurrencyCellType14.ShowCurrencySymbol = False
        NamedStyle19.CellType = CurrencyCellType14
        NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle19.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle19.Renderer = CurrencyCellType14
        NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle20.Font = New System.Drawing.Font("MS Gothic", 11.0!)
        NamedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle20.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdAirCond_1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle14, NamedStyle15, NamedStyle16, NamedStyle17, NamedStyle18, NamedStyle19, NamedStyle20})
        Me.spdAirCond_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdAirCond_1.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdAirCond_1.ScrollBarMaxAlign = False
        Me.spdAirCond_1.ScrollBarShowMax = False
        Me.spdAirCond_1.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdAirCond_1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdAirCond_1_Sheet1})
        Me.spdAirCond_1.Size = New System.Drawing.Size(707, 221)
        Me.spdAirCond_1.TabIndex = 12
        TipAppearance5.BackColor = System.Drawing.SystemColors.Info
        TipAppearance5.Font = New System.Drawing.Font("MS Gothic", 9.0!)
        TipAppearance5.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdAirCond_1.TextTipAppearance = TipAppearance5
        Me.spdAirCond_1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdAirCond_1.SetViewportTopRow(0, 0, 9)
        Me.spdAirCond_1.SetActiveViewport(0, -1, 0)
        '
        'spdAirCond_1_Sheet1
        '
        Me.spdAirCond_1_Sheet1.Reset()
        Me.spdAirCond_1_Sheet1.SheetName = "Sheet1"
        Me.spdAirCond_1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'Sheet 開始セルデフォルト値の設定
        '
        Me.spdAirCond_1_Sheet1.ColumnCount = 6
        Me.spdAirCond_1_Sheet1.ColumnHeader.RowCount = 2
        Me.spdAirCond_1_Sheet1.RowCount = 9
        Me.spdAirCond_1_Sheet1.AutoCalculation = False
        Me.spdAirCond_1_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder13
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType95
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "状  態  点"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder14
        TextCellType96.Multiline = True
        TextCellType96.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType96
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "ｔ (DB)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder15
        TextCellType97.Multiline = True
        TextCellType97.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType97
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "ＲＨ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[％]"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder16
        TextCellType98.Multiline = True
        TextCellType98.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType98
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "ｈ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kJ/kg(DA)]"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder17
        TextCellType99.Multiline = True
        TextCellType99.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType99
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "ｘ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kg/kg(DA)]"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = LineBorder18
        TextCellType100.Multiline = True
        TextCellType100.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType100
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "ＷＢ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdAirCond_1_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdAirCond_1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdAirCond_1_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spdAirCond_1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdAirCond_1_Sheet1.ColumnHeader.Rows.Get(0).Height = 38.0!
        Me.spdAirCond_1_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
        Me.spdAirCond_1_Sheet1.Columns.Default.Resizable = False
        Me.spdAirCond_1_Sheet1.Columns.Get(0).StyleName = "Text604633530325236562500"
        Me.spdAirCond_1_Sheet1.Columns.Get(0).Width = 207.0!
        TextCellType101.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AlphaNumeric
        TextCellType101.MaxLength = 5
        Me.spdAirCond_1_Sheet1.Columns.Get(1).CellType = TextCellType101
        Me.spdAirCond_1_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdAirCond_1_Sheet1.Columns.Get(1).Width = 56.0!
        TextCellType102.MaxLength = 6
        Me.spdAirCond_1_Sheet1.Columns.Get(2).CellType = TextCellType102
        Me.spdAirCond_1_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdAirCond_1_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdAirCond_1_Sheet1.Columns.Get(2).Width = 44.0!
        CurrencyCellType15.CurrencySymbol = "\"
        CurrencyCellType15.DecimalPlaces = 1
        CurrencyCellType15.DecimalSeparator = "."
        CurrencyCellType15.MaximumValue = New Decimal(New Integer() {9999, 0, 0, 65536})
        CurrencyCellType15.MinimumValue = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        CurrencyCellType15.Separator = ","
        CurrencyCellType15.ShowCurrencySymbol = False
        Me.spdAirCond_1_Sheet1.Columns.Get(3).CellType = CurrencyCellType15
        Me.spdAirCond_1_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdAirCond_1_Sheet1.Columns.Get(3).Width = 83.0!
        TextCellType103.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType103.MaxLength = 8
        Me.spdAirCond_1_Sheet1.Columns.Get(4).CellType = TextCellType103
        Me.spdAirCond_1_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdAirCond_1_Sheet1.Columns.Get(4).Width = 83.0!
        TextCellType104.MaxLength = 6
        Me.spdAirCond_1_Sheet1.Columns.Get(5).CellType = TextCellType104
        Me.spdAirCond_1_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdAirCond_1_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdAirCond_1_Sheet1.Columns.Get(5).Width = 56.0!
        Me.spdAirCond_1_Sheet1.DefaultStyle.Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_1_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdAirCond_1_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdAirCond_1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spdAirCond_1_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdAirCond_1_Sheet1.FrozenRowCount = 9
        Me.spdAirCond_1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdAirCond_1_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdAirCond_1_Sheet1.Rows.Default.Resizable = False
        Me.spdAirCond_1_Sheet1.Rows.Get(0).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_1_Sheet1.Rows.Get(0).Height = 17.0!
        Me.spdAirCond_1_Sheet1.Rows.Get(1).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_1_Sheet1.Rows.Get(1).Height = 17.0!
        Me.spdAirCond_1_Sheet1.Rows.Get(2).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_1_Sheet1.Rows.Get(2).Height = 17.0!
        Me.spdAirCond_1_Sheet1.Rows.Get(3).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_1_Sheet1.Rows.Get(3).Height = 17.0!
        Me.spdAirCond_1_Sheet1.Rows.Get(4).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_1_Sheet1.Rows.Get(4).Height = 17.0!
        Me.spdAirCond_1_Sheet1.Rows.Get(5).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_1_Sheet1.Rows.Get(5).Height = 17.0!
        Me.spdAirCond_1_Sheet1.Rows.Get(6).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_1_Sheet1.Rows.Get(6).Height = 17.0!
        Me.spdAirCond_1_Sheet1.Rows.Get(7).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_1_Sheet1.Rows.Get(7).Height = 17.0!
        Me.spdAirCond_1_Sheet1.Rows.Get(8).Font = New System.Drawing.Font("MS Gothic", 9.75!)
        Me.spdAirCond_1_Sheet1.Rows.Get(8).Height = 17.0!
        Me.spdAirCond_1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        '_optYonetsu_1
        '
        Me._optYonetsu_1.BackColor = System.Drawing.SystemColors.Control
        Me._optYonetsu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optYonetsu_1.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optYonetsu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optYonetsu_1.Location = New System.Drawing.Point(240, 235)
        Me._optYonetsu_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me._optYonetsu_1.Name = "_optYonetsu_1"
        Me._optYonetsu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optYonetsu_1.Size = New System.Drawing.Size(86, 21)
        Me._optYonetsu_1.TabIndex = 15
        Me._optYonetsu_1.TabStop = True
        Me._optYonetsu_1.Text = "予熱有"
        Me._optYonetsu_1.UseVisualStyleBackColor = False
        Me._optYonetsu_1.Visible = False
        '
        '_cmdGaikiStop_1
        '
        Me._cmdGaikiStop_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdGaikiStop_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdGaikiStop_1.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdGaikiStop_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdGaikiStop_1.Location = New System.Drawing.Point(25, 240)
        Me._cmdGaikiStop_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me._cmdGaikiStop_1.Name = "_cmdGaikiStop_1"
        Me._cmdGaikiStop_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdGaikiStop_1.Size = New System.Drawing.Size(101, 41)
        Me._cmdGaikiStop_1.TabIndex = 13
        Me._cmdGaikiStop_1.Text = "外気状態を 元に戻す"
        Me._cmdGaikiStop_1.UseVisualStyleBackColor = False
        Me._cmdGaikiStop_1.Visible = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txtYonetsu)
        Me.Frame1.Controls.Add(Me._lblYonetsu_0)
        Me.Frame1.Controls.Add(Me._lblYonetsu_1)
        Me.Frame1.Controls.Add(Me.lblYonetsuMess)
        Me.Frame1.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(250, 235)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(416, 75)
        Me.Frame1.TabIndex = 103
        Me.Frame1.TabStop = False
        Me.Frame1.Visible = False
        '
        'txtYonetsu
        '
        Me.txtYonetsu.AcceptsReturn = True
        Me.txtYonetsu.BackColor = System.Drawing.SystemColors.Window
        Me.txtYonetsu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtYonetsu.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYonetsu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtYonetsu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtYonetsu.Location = New System.Drawing.Point(260, 15)
        Me.txtYonetsu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtYonetsu.MaxLength = 5
        Me.txtYonetsu.Name = "txtYonetsu"
        Me.txtYonetsu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtYonetsu.Size = New System.Drawing.Size(60, 26)
        Me.txtYonetsu.TabIndex = 104
        Me.txtYonetsu.Tag = "5,1,-99.9,99.9"
        Me.txtYonetsu.Text = "0.00"
        '
        '_lblYonetsu_0
        '
        Me._lblYonetsu_0.BackColor = System.Drawing.Color.Transparent
        Me._lblYonetsu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblYonetsu_0.Enabled = False
        Me._lblYonetsu_0.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblYonetsu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblYonetsu_0.Location = New System.Drawing.Point(65, 19)
        Me._lblYonetsu_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblYonetsu_0.Name = "_lblYonetsu_0"
        Me._lblYonetsu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblYonetsu_0.Size = New System.Drawing.Size(186, 21)
        Me._lblYonetsu_0.TabIndex = 106
        Me._lblYonetsu_0.Text = "予熱出口空気のＤＢ＝"
        Me._lblYonetsu_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblYonetsu_1
        '
        Me._lblYonetsu_1.BackColor = System.Drawing.Color.Transparent
        Me._lblYonetsu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblYonetsu_1.Enabled = False
        Me._lblYonetsu_1.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblYonetsu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblYonetsu_1.Location = New System.Drawing.Point(330, 20)
        Me._lblYonetsu_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblYonetsu_1.Name = "_lblYonetsu_1"
        Me._lblYonetsu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblYonetsu_1.Size = New System.Drawing.Size(26, 16)
        Me._lblYonetsu_1.TabIndex = 105
        Me._lblYonetsu_1.Text = "℃"
        '
        'lblYonetsuMess
        '
        Me.lblYonetsuMess.BackColor = System.Drawing.Color.Transparent
        Me.lblYonetsuMess.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYonetsuMess.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYonetsuMess.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYonetsuMess.Location = New System.Drawing.Point(39, 50)
        Me.lblYonetsuMess.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYonetsuMess.Name = "lblYonetsuMess"
        Me.lblYonetsuMess.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYonetsuMess.Size = New System.Drawing.Size(370, 21)
        Me.lblYonetsuMess.TabIndex = 104
        Me.lblYonetsuMess.Text = "入力範囲は  以上  以下"
        Me.lblYonetsuMess.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_optYonetsu_0
        '
        Me._optYonetsu_0.BackColor = System.Drawing.SystemColors.Control
        Me._optYonetsu_0.Checked = True
        Me._optYonetsu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optYonetsu_0.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optYonetsu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optYonetsu_0.Location = New System.Drawing.Point(140, 235)
        Me._optYonetsu_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me._optYonetsu_0.Name = "_optYonetsu_0"
        Me._optYonetsu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optYonetsu_0.Size = New System.Drawing.Size(91, 21)
        Me._optYonetsu_0.TabIndex = 14
        Me._optYonetsu_0.TabStop = True
        Me._optYonetsu_0.Text = "予熱無"
        Me._optYonetsu_0.UseVisualStyleBackColor = False
        Me._optYonetsu_0.Visible = False
        '
        '_tabMACU_TabPage3
        '
        Me._tabMACU_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me._tabMACU_TabPage3.Controls.Add(Me._pnlMACU_4)
        Me._tabMACU_TabPage3.Font = New System.Drawing.Font("MS PGothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._tabMACU_TabPage3.Location = New System.Drawing.Point(4, 29)
        Me._tabMACU_TabPage3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me._tabMACU_TabPage3.Name = "_tabMACU_TabPage3"
        Me._tabMACU_TabPage3.Size = New System.Drawing.Size(747, 351)
        Me._tabMACU_TabPage3.TabIndex = 3
        Me._tabMACU_TabPage3.Text = "送風量の計算"
        '
        '_pnlMACU_4
        '
        Me._pnlMACU_4.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACU_4.Controls.Add(Me._picUNIT_7)
        Me._pnlMACU_4.Controls.Add(Me._picUNIT_11)
        Me._pnlMACU_4.Controls.Add(Me._picUNIT_10)
        Me._pnlMACU_4.Controls.Add(Me._picUNIT_8)
        Me._pnlMACU_4.Controls.Add(Me._picUNIT_9)
        Me._pnlMACU_4.Controls.Add(Me.spdSoufuuKei)
        Me._pnlMACU_4.Controls.Add(Me.spdSoufuu)
        Me._pnlMACU_4.Controls.Add(Me.spdTitle)
        Me._pnlMACU_4.Controls.Add(Me._fraOndosa_1)
        Me._pnlMACU_4.Controls.Add(Me._fraOndosa_0)
        Me._pnlMACU_4.Controls.Add(Me.cptFuuRyouHi)
        Me._pnlMACU_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACU_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACU_4.Location = New System.Drawing.Point(2, 5)
        Me._pnlMACU_4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me._pnlMACU_4.Name = "_pnlMACU_4"
        Me._pnlMACU_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACU_4.Size = New System.Drawing.Size(718, 318)
        Me._pnlMACU_4.TabIndex = 125
        '
        '_picUNIT_7
        '
        Me._picUNIT_7.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_7.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_7.Location = New System.Drawing.Point(101, 89)
        Me._picUNIT_7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me._picUNIT_7.Name = "_picUNIT_7"
        Me._picUNIT_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_7.Size = New System.Drawing.Size(56, 22)
        Me._picUNIT_7.TabIndex = 142
        Me._picUNIT_7.TabStop = False
        Me._picUNIT_7.Tag = "3"
        '
        '_picUNIT_11
        '
        Me._picUNIT_11.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_11.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_11.Location = New System.Drawing.Point(560, 89)
        Me._picUNIT_11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me._picUNIT_11.Name = "_picUNIT_11"
        Me._picUNIT_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_11.Size = New System.Drawing.Size(56, 22)
        Me._picUNIT_11.TabIndex = 146
        Me._picUNIT_11.TabStop = False
        Me._picUNIT_11.Tag = "3"
        '
        '_picUNIT_10
        '
        Me._picUNIT_10.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_10.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_10.Location = New System.Drawing.Point(475, 89)
        Me._picUNIT_10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me._picUNIT_10.Name = "_picUNIT_10"
        Me._picUNIT_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_10.Size = New System.Drawing.Size(56, 22)
        Me._picUNIT_10.TabIndex = 145
        Me._picUNIT_10.TabStop = False
        Me._picUNIT_10.Tag = "3"
        '
        '_picUNIT_8
        '
        Me._picUNIT_8.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_8.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_8.Location = New System.Drawing.Point(172, 89)
        Me._picUNIT_8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me._picUNIT_8.Name = "_picUNIT_8"
        Me._picUNIT_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_8.Size = New System.Drawing.Size(56, 22)
        Me._picUNIT_8.TabIndex = 141
        Me._picUNIT_8.TabStop = False
        Me._picUNIT_8.Tag = "3"
        '
        '_picUNIT_9
        '
        Me._picUNIT_9.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_9.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    End Sub
#End Region
End Class
