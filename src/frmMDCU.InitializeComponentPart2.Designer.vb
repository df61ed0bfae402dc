Partial Class frmMDCU
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナにより生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim CellBorder13 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim CellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellBorder14 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim CellType34 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType35 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType36 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType37 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType38 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim CellType39 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType40 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle67 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530325236406250", "DataAreaDefault")
        Dim NamedStyle68 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text379633530325236562500", "DataAreaDefault")
        Dim CellType41 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle69 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text604633530325236562500")
        Dim CellType42 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle70 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text659633530325236562500")
        Dim CellType43 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle71 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text714633530325236562500")
        Dim CellType44 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle72 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency788633530325236562500")
        Dim CellType45 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim NamedStyle73 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1135633530325236562500")
        Dim TipAppearance11 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim CellBorder15 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim CellType46 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellBorder16 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim CellType47 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellBorder17 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim CellType48 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellBorder18 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim CellType49 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellBorder19 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim CellType50 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellBorder20 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim CellType51 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType52 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType53 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim CellType54 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType55 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle74 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530326973750000", "DataAreaDefault")
        Dim NamedStyle75 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text357633530326973750000", "DataAreaDefault")
        Dim CellType56 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle76 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text600633530326973906250")
        Dim CellType57 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle77 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim NamedStyle78 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text670633530326973906250")
        Dim CellType58 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle79 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim NamedStyle80 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text810633530326973906250")
        Dim CellType59 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle81 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1230633530326973906250")
        Dim CellType60 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle82 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1344633530326973906250")
        Dim CellBorder21 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim NamedStyle83 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1384633530326973906250")
        Dim CellBorder22 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim CellType61 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle84 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1427633530326973906250")
        Dim NamedStyle85 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1475633530326973906250")
        Dim CellType62 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance12 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = CellBorder13
        CellType33.Multiline = True
        CellType33.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = CellType33
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "ｘ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kg/kg(DA)]"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = CellBorder14
        CellType34.Multiline = True
        CellType34.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = CellType34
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
        CellType35.MaxLength = 30
        Me.spdAirCond_0_Sheet1.Columns.Get(0).CellType = CellType35
        Me.spdAirCond_0_Sheet1.Columns.Get(0).Width = 207.0!
        CellType36.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AlphaNumeric
        CellType36.MaxLength = 5
        Me.spdAirCond_0_Sheet1.Columns.Get(1).CellType = CellType36
        Me.spdAirCond_0_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        CellType37.MaxLength = 6
        Me.spdAirCond_0_Sheet1.Columns.Get(2).CellType = CellType37
        Me.spdAirCond_0_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdAirCond_0_Sheet1.Columns.Get(2).Width = 36.0!
        CellType38.CurrencySymbol = "\"
        CellType38.DecimalPlaces = 1
        CellType38.DecimalSeparator = "."
        CellType38.MaximumValue = New Decimal(New Integer() {9999, 0, 0, 65536})
        CellType38.MinimumValue = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        CellType38.Separator = ","
        CellType38.ShowCurrencySymbol = False
        Me.spdAirCond_0_Sheet1.Columns.Get(3).CellType = CellType38
        Me.spdAirCond_0_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdAirCond_0_Sheet1.Columns.Get(3).Width = 83.0!
        CellType39.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        CellType39.MaxLength = 8
        Me.spdAirCond_0_Sheet1.Columns.Get(4).CellType = CellType39
        Me.spdAirCond_0_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdAirCond_0_Sheet1.Columns.Get(4).Width = 83.0!
        CellType40.MaxLength = 6
        Me.spdAirCond_0_Sheet1.Columns.Get(5).CellType = CellType40
        Me.spdAirCond_0_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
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
        Me.txtRHc.Margin = New System.Windows.Forms.Padding(4)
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
        Me._cmdGaikiStop_0.Margin = New System.Windows.Forms.Padding(4)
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
        Me._tabMACU_TabPage2.Controls.Add(Me._pnlMACU_2)
        Me._tabMACU_TabPage2.Font = New System.Drawing.Font("MS PGothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._tabMACU_TabPage2.Location = New System.Drawing.Point(4, 29)
        Me._tabMACU_TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me._tabMACU_TabPage2.Name = "_tabMACU_TabPage2"
        Me._tabMACU_TabPage2.Size = New System.Drawing.Size(718, 351)
        Me._tabMACU_TabPage2.TabIndex = 2
        Me._tabMACU_TabPage2.Text = "空気状態 暖房"
        '
        '_pnlMACU_2
        '
        Me._pnlMACU_2.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACU_2.Controls.Add(Me.spdAirCond_1)
        Me._pnlMACU_2.Controls.Add(Me._optYonetsu_1)
        Me._pnlMACU_2.Controls.Add(Me._cmdGaikiStop_1)
        Me._pnlMACU_2.Controls.Add(Me.Frame1)
        Me._pnlMACU_2.Controls.Add(Me._optYonetsu_0)
        Me._pnlMACU_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACU_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACU_2.Location = New System.Drawing.Point(5, 5)
        Me._pnlMACU_2.Margin = New System.Windows.Forms.Padding(4)
        Me._pnlMACU_2.Name = "_pnlMACU_2"
        Me._pnlMACU_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACU_2.Size = New System.Drawing.Size(718, 318)
        Me._pnlMACU_2.TabIndex = 102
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
        Me.spdAirCond_1.Margin = New System.Windows.Forms.Padding(4)
        Me.spdAirCond_1.Name = "spdAirCond_1"
        NamedStyle67.Font = New System.Drawing.Font("MS PGothic", 11.0!)
        NamedStyle67.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle67.Locked = True
        NamedStyle67.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle67.Parent = "DataAreaDefault"
        NamedStyle67.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CellType41.MaxLength = 60
        NamedStyle68.CellType = CellType41
        NamedStyle68.Font = New System.Drawing.Font("MS PGothic", 11.0!)
        NamedStyle68.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle68.Locked = True
        NamedStyle68.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle68.Parent = "DataAreaDefault"
        NamedStyle68.Renderer = CellType41
        NamedStyle68.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CellType42.MaxLength = 30
        NamedStyle69.CellType = CellType42
        NamedStyle69.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle69.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle69.Renderer = CellType42
        NamedStyle69.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CellType43.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        CellType43.MaxLength = 5
        NamedStyle70.CellType = CellType43
        NamedStyle70.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle70.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle70.Renderer = CellType43
        NamedStyle70.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CellType44.MaxLength = 6
        NamedStyle71.CellType = CellType44
        NamedStyle71.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle71.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle71.Renderer = CellType44
        NamedStyle71.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CellType45.CurrencySymbol = "\"
        CellType45.DecimalPlaces = 1
        CellType45.DecimalSeparator = "."
        CellType45.MaximumValue = New Decimal(New Integer() {9999, 0, 0, 65536})
        CellType45.MinimumValue = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        CellType45.Separator = ","
        CellType45.ShowCurrencySymbol = False
        NamedStyle72.CellType = CellType45
        NamedStyle72.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle72.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle72.Renderer = CellType45
        NamedStyle72.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle73.Font = New System.Drawing.Font("MS Gothic", 11.0!)
        NamedStyle73.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle73.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle73.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdAirCond_1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle67, NamedStyle68, NamedStyle69, NamedStyle70, NamedStyle71, NamedStyle72, NamedStyle73})
        Me.spdAirCond_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdAirCond_1.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdAirCond_1.ScrollBarMaxAlign = False
        Me.spdAirCond_1.ScrollBarShowMax = False
        Me.spdAirCond_1.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdAirCond_1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdAirCond_1_Sheet1})
        Me.spdAirCond_1.Size = New System.Drawing.Size(707, 221)
        Me.spdAirCond_1.TabIndex = 12
        TipAppearance11.BackColor = System.Drawing.SystemColors.Info
        TipAppearance11.Font = New System.Drawing.Font("MS PGothic", 9.0!)
        TipAppearance11.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdAirCond_1.TextTipAppearance = TipAppearance11
        Me.spdAirCond_1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdAirCond_1.SetViewportTopRow(0, 0, 9)
        Me.spdAirCond_1.SetActiveViewport(0, -1, 0)
        '
        'spdAirCond_1_Sheet1
        '
        Me.spdAirCond_1_Sheet1.Reset()
        Me.spdAirCond_1_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.spdAirCond_1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdAirCond_1_Sheet1.ColumnCount = 6
        Me.spdAirCond_1_Sheet1.ColumnHeader.RowCount = 2
        Me.spdAirCond_1_Sheet1.RowCount = 9
        Me.spdAirCond_1_Sheet1.AutoCalculation = False
        Me.spdAirCond_1_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = CellBorder15
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = CellType46
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("MS PGothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "状  態  点"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = CellBorder16
        CellType47.Multiline = True
        CellType47.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = CellType47
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "ｔ (DB)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = CellBorder17
        CellType48.Multiline = True
        CellType48.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = CellType48
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "ＲＨ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[％]"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = CellBorder18
        CellType49.Multiline = True
        CellType49.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = CellType49
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "ｈ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kJ/kg(DA)]"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = CellBorder19
        CellType50.Multiline = True
        CellType50.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = CellType50
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("MS PGothic", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "ｘ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kg/kg(DA)]"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = CellBorder20
        CellType51.Multiline = True
        CellType51.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = CellType51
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
        CellType52.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AlphaNumeric
        CellType52.MaxLength = 5
        Me.spdAirCond_1_Sheet1.Columns.Get(1).CellType = CellType52
        Me.spdAirCond_1_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdAirCond_1_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdAirCond_1_Sheet1.Columns.Get(2).Width = 36.0!
        CellType53.CurrencySymbol = "\"
        CellType53.DecimalPlaces = 1
        CellType53.DecimalSeparator = "."
        CellType53.MaximumValue = New Decimal(New Integer() {9999, 0, 0, 65536})
        CellType53.MinimumValue = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        CellType53.Separator = ","
        CellType53.ShowCurrencySymbol = False
        Me.spdAirCond_1_Sheet1.Columns.Get(3).CellType = CellType53
        Me.spdAirCond_1_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.Columns.Get(3).Width = 83.0!
        CellType54.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        CellType54.MaxLength = 8
        Me.spdAirCond_1_Sheet1.Columns.Get(4).CellType = CellType54
        Me.spdAirCond_1_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdAirCond_1_Sheet1.Columns.Get(4).Width = 83.0!
        CellType55.MaxLength = 6
        Me.spdAirCond_1_Sheet1.Columns.Get(5).CellType = CellType55
        Me.spdAirCond_1_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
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
        Me._optYonetsu_1.Margin = New System.Windows.Forms.Padding(4)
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
        Me._cmdGaikiStop_1.Margin = New System.Windows.Forms.Padding(4)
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
        Me.Frame1.Margin = New System.Windows.Forms.Padding(4)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(4)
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
        Me.txtYonetsu.Margin = New System.Windows.Forms.Padding(4)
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
        Me._optYonetsu_0.Margin = New System.Windows.Forms.Padding(4)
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
        Me._tabMACU_TabPage3.Controls.Add(Me._pnlMACU_3)
        Me._tabMACU_TabPage3.Font = New System.Drawing.Font("MS PGothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._tabMACU_TabPage3.Location = New System.Drawing.Point(4, 29)
        Me._tabMACU_TabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me._tabMACU_TabPage3.Name = "_tabMACU_TabPage3"
        Me._tabMACU_TabPage3.Size = New System.Drawing.Size(718, 351)
        Me._tabMACU_TabPage3.TabIndex = 3
        Me._tabMACU_TabPage3.Text = "送風量の計算"
        '
        '_pnlMACU_3
        '
        Me._pnlMACU_3.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMACU_3.Controls.Add(Me._picUNIT_7)
        Me._pnlMACU_3.Controls.Add(Me._picUNIT_11)
        Me._pnlMACU_3.Controls.Add(Me._picUNIT_10)
        Me._pnlMACU_3.Controls.Add(Me._picUNIT_8)
        Me._pnlMACU_3.Controls.Add(Me._picUNIT_9)
        Me._pnlMACU_3.Controls.Add(Me.spdSoufuuKei)
        Me._pnlMACU_3.Controls.Add(Me.spdSoufuu)
        Me._pnlMACU_3.Controls.Add(Me.spdTitle)
        Me._pnlMACU_3.Controls.Add(Me._fraOndosa_1)
        Me._pnlMACU_3.Controls.Add(Me._fraOndosa_0)
        Me._pnlMACU_3.Controls.Add(Me.cptFuuRyouHi)
        Me._pnlMACU_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMACU_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMACU_3.Location = New System.Drawing.Point(2, 5)
        Me._pnlMACU_3.Margin = New System.Windows.Forms.Padding(4)
        Me._pnlMACU_3.Name = "_pnlMACU_3"
        Me._pnlMACU_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMACU_3.Size = New System.Drawing.Size(718, 318)
        Me._pnlMACU_3.TabIndex = 125
        '
        '_picUNIT_7
        '
        Me._picUNIT_7.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_7.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_7.Location = New System.Drawing.Point(101, 89)
        Me._picUNIT_7.Margin = New System.Windows.Forms.Padding(4)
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
        Me._picUNIT_11.Margin = New System.Windows.Forms.Padding(4)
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
        Me._picUNIT_10.Margin = New System.Windows.Forms.Padding(4)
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
        Me._picUNIT_8.Margin = New System.Windows.Forms.Padding(4)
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
        Me._picUNIT_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_9.Location = New System.Drawing.Point(269, 89)
        Me._picUNIT_9.Margin = New System.Windows.Forms.Padding(4)
        Me._picUNIT_9.Name = "_picUNIT_9"
        Me._picUNIT_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_9.Size = New System.Drawing.Size(56, 22)
        Me._picUNIT_9.TabIndex = 140
        Me._picUNIT_9.TabStop = False
        Me._picUNIT_9.Tag = "3"
        '
        'spdSoufuuKei
        '
        Me.spdSoufuuKei.AccessibleDescription = "spdSoufuuKei, Sheet1, Row 0, Column 0, "
        Me.spdSoufuuKei.AutoClipboard = False
        Me.spdSoufuuKei.BackColor = System.Drawing.SystemColors.Control
        Me.spdSoufuuKei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdSoufuuKei.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdSoufuuKei.Location = New System.Drawing.Point(-1, 256)
        Me.spdSoufuuKei.Margin = New System.Windows.Forms.Padding(4)
        Me.spdSoufuuKei.MoveActiveOnFocus = False
        Me.spdSoufuuKei.Name = "spdSoufuuKei"
        NamedStyle74.Font = New System.Drawing.Font("MS Gothic", 9.0!)
        NamedStyle74.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle74.Locked = True
        NamedStyle74.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle74.Parent = "DataAreaDefault"
        NamedStyle74.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CellType56.MaxLength = 8
        NamedStyle75.CellType = CellType56
        NamedStyle75.Font = New System.Drawing.Font("MS Gothic", 9.0!)
        NamedStyle75.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle75.Locked = True
        NamedStyle75.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle75.Parent = "DataAreaDefault"
        NamedStyle75.Renderer = CellType56
        NamedStyle75.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CellType57.MaxLength = 8
        NamedStyle76.CellType = CellType57
        NamedStyle76.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle76.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle76.Renderer = CellType57
        NamedStyle76.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle77.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle77.Locked = True
        NamedStyle77.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle77.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CellType58.MaxLength = 8
        NamedStyle78.CellType = CellType58
        NamedStyle78.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle78.Locked = True
        NamedStyle78.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle78.Renderer = CellType58
        NamedStyle78.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle79.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle79.Locked = False
        NamedStyle79.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle79.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CellType59.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Alpha
        CellType59.MaxLength = 1
        NamedStyle80.CellType = CellType59
        NamedStyle80.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle80.Locked = False
        NamedStyle80.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle80.Renderer = CellType59
        NamedStyle80.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CellType60.MaxLength = 1
        NamedStyle81.CellType = CellType60
        NamedStyle81.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle81.Locked = False
        NamedStyle81.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle81.Renderer = CellType60
        NamedStyle81.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle82.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle82.Border = CellBorder21
        NamedStyle82.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle82.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle82.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle82.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle83.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle83.Border = CellBorder22
        CellType61.Static = True
        NamedStyle83.CellType = CellType61
        NamedStyle83.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle83.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle83.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle83.Renderer = CellType61
        NamedStyle83.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle84.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        NamedStyle84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle84.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle84.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle84.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CellType62.MaxLength = 9
        NamedStyle85.CellType = CellType62
        NamedStyle85.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle85.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle85.Renderer = CellType62
        NamedStyle85.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdSoufuuKei.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle74, NamedStyle75, NamedStyle76, NamedStyle77, NamedStyle78, NamedStyle79, NamedStyle80, NamedStyle81, NamedStyle82, NamedStyle83, NamedStyle84, NamedStyle85})
        Me.spdSoufuuKei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdSoufuuKei.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdSoufuuKei.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdSoufuuKei_Sheet1})
        Me.spdSoufuuKei.Size = New System.Drawing.Size(690, 20)
        Me.spdSoufuuKei.TabIndex = 149
        Me.spdSoufuuKei.TabStop = False
        TipAppearance12.BackColor = System.Drawing.SystemColors.Info
        TipAppearance12.Font = New System.Drawing.Font("MS PGothic", 9.0!)
        TipAppearance12.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdSoufuuKei.TextTipAppearance = TipAppearance12
        Me.spdSoufuuKei.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spdSoufuuKei_Sheet1
        '
        Me.spdSoufuuKei_Sheet1.Reset()
        Me.spdSoufuuKei_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.spdSoufuuKei_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdSoufuuKei_Sheet1.ColumnCount = 9
        Me.spdSoufuuKei_Sheet1.RowCount = 1
        Me.spdSoufuuKei_Sheet1.AutoCalculation = False
        Me.spdSoufuuKei_Sheet1.Cells.Get(0, 2).StyleName = "Color1427633530326973906250"
        Me.spdSoufuuKei_Sheet1.Cells.Get(0, 5).StyleName = "Color1427633530326973906250"
    End Sub
#End Region
End Class
