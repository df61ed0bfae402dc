Partial Class frmMDCU
#Disable Warning BC40000 ' 型またはメンバーが旧型式です
    Inherits System.Windows.Forms.Form
#Enable Warning BC40000 ' 型またはメンバーが旧型式です

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim CellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType29 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType30 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType31 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType32 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType33 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim CellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim CellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530326091875000", "DataAreaDefault")
        Dim NamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text334633530326092031250", "DataAreaDefault")
        Dim CellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim NamedStyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text592633530326092031250")
        Dim CellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle21 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number737633530326092031250")
        Dim NumberCellType34 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NamedStyle22 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1092633530326092031250")
        Dim CellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle23 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1217633530326092031250")
        Dim CellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim NumberCellType35 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType36 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType37 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType38 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType39 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim CellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle24 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530325764843750", "DataAreaDefault")
        Dim NamedStyle25 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static359633530325764843750", "DataAreaDefault")
        Dim BevelBorder1 As FarPoint.Win.BevelBorder = New FarPoint.Win.BevelBorder(FarPoint.Win.BevelBorderType.Raised, System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.Empty)
        Dim CellType34 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle26 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx972633530325765000000")
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle27 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1049633530325765000000")
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle28 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1170633530325765000000")
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CellType35 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle29 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1548633530325765000000")
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CellType36 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Solid), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CellType37 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Solid), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CellType38 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Solid), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CellType39 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Solid), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CellType40 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Solid), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CellType41 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Solid), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CellType42 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Solid), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CellType43 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Solid), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CellType44 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Solid), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CellType45 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Solid), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CellType46 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CellType47 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType48 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        '
        'spdSoufuuKei_Sheet1
        '
        CType(CellType23, FarPoint.Win.Spread.CellType.TextCellType).MaxLength = 10
        Me.spdSoufuuKei_Sheet1.Cells.Get(0, 6).CellType = CellType23
        Me.spdSoufuuKei_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(CellType24, FarPoint.Win.Spread.CellType.TextCellType).MaxLength = 10
        Me.spdSoufuuKei_Sheet1.Cells.Get(0, 7).CellType = CellType24
        Me.spdSoufuuKei_Sheet1.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdSoufuuKei_Sheet1.Cells.Get(0, 8).StyleName = "Color1427633530326973906250"
        Me.spdSoufuuKei_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdSoufuuKei_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdSoufuuKei_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.spdSoufuuKei_Sheet1.ColumnHeader.Visible = False
        Me.spdSoufuuKei_Sheet1.Columns.Default.Resizable = False
        NumberCellType29.DecimalPlaces = 0
        NumberCellType29.MaximumValue = 10000000.0R
        NumberCellType29.MinimumValue = -10000000.0R
        Me.spdSoufuuKei_Sheet1.Columns.Get(0).CellType = NumberCellType29
        Me.spdSoufuuKei_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdSoufuuKei_Sheet1.Columns.Get(0).Locked = True
        Me.spdSoufuuKei_Sheet1.Columns.Get(0).Width = 63.0!
        NumberCellType30.DecimalPlaces = 0
        NumberCellType30.MaximumValue = 10000000.0R
        NumberCellType30.MinimumValue = -10000000.0R
        Me.spdSoufuuKei_Sheet1.Columns.Get(1).CellType = NumberCellType30
        Me.spdSoufuuKei_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdSoufuuKei_Sheet1.Columns.Get(1).Locked = True
        Me.spdSoufuuKei_Sheet1.Columns.Get(1).Width = 52.0!
        NumberCellType31.DecimalPlaces = 0
        NumberCellType31.FixedPoint = False
        NumberCellType31.MaximumValue = 99.0R
        NumberCellType31.MinimumValue = -99.0R
        Me.spdSoufuuKei_Sheet1.Columns.Get(2).CellType = NumberCellType31
        Me.spdSoufuuKei_Sheet1.Columns.Get(2).Locked = False
        Me.spdSoufuuKei_Sheet1.Columns.Get(2).Width = 23.0!
        NumberCellType32.DecimalPlaces = 0
        NumberCellType32.MaximumValue = 10000000.0R
        NumberCellType32.MinimumValue = -10000000.0R
        Me.spdSoufuuKei_Sheet1.Columns.Get(3).CellType = NumberCellType32
        Me.spdSoufuuKei_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdSoufuuKei_Sheet1.Columns.Get(3).Locked = True
        Me.spdSoufuuKei_Sheet1.Columns.Get(3).Width = 55.0!
        NumberCellType33.DecimalPlaces = 0
        NumberCellType33.MaximumValue = 10000000.0R
        NumberCellType33.MinimumValue = -10000000.0R
        Me.spdSoufuuKei_Sheet1.Columns.Get(4).CellType = NumberCellType33
        Me.spdSoufuuKei_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdSoufuuKei_Sheet1.Columns.Get(4).Locked = True
        Me.spdSoufuuKei_Sheet1.Columns.Get(4).Width = 58.0!
        CType(CellType25, FarPoint.Win.Spread.CellType.TextCellType).CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.KanaAndDoubleByte
        CType(CellType25, FarPoint.Win.Spread.CellType.TextCellType).MaxLength = 5
        Me.spdSoufuuKei_Sheet1.Columns.Get(5).CellType = CellType25
        Me.spdSoufuuKei_Sheet1.Columns.Get(5).Locked = False
        Me.spdSoufuuKei_Sheet1.Columns.Get(5).Width = 48.0!
        CType(CellType26, FarPoint.Win.Spread.CellType.TextCellType).MaxLength = 5
        Me.spdSoufuuKei_Sheet1.Columns.Get(6).CellType = CellType26
        Me.spdSoufuuKei_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdSoufuuKei_Sheet1.Columns.Get(6).Locked = True
        Me.spdSoufuuKei_Sheet1.Columns.Get(6).Width = 68.0!
        CType(CellType27, FarPoint.Win.Spread.CellType.TextCellType).MaxLength = 9
        Me.spdSoufuuKei_Sheet1.Columns.Get(7).CellType = CellType27
        Me.spdSoufuuKei_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdSoufuuKei_Sheet1.Columns.Get(7).Locked = True
        Me.spdSoufuuKei_Sheet1.Columns.Get(7).Width = 68.0!
        Me.spdSoufuuKei_Sheet1.Columns.Get(8).StyleName = "Text1230633530326973906250"
        Me.spdSoufuuKei_Sheet1.Columns.Get(8).Width = 46.0!
        Me.spdSoufuuKei_Sheet1.DefaultStyleName = "Text357633530326973750000"
        Me.spdSoufuuKei_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.spdSoufuuKei_Sheet1.RowHeader.Cells.Get(0, 0).Border = LineBorder3
        Me.spdSoufuuKei_Sheet1.RowHeader.Cells.Get(0, 0).CellType = CellType28
        Me.spdSoufuuKei_Sheet1.RowHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSoufuuKei_Sheet1.RowHeader.Cells.Get(0, 0).Value = "合  計"
        Me.spdSoufuuKei_Sheet1.RowHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdSoufuuKei_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdSoufuuKei_Sheet1.RowHeader.Columns.Get(0).Width = 71.0!
        Me.spdSoufuuKei_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdSoufuuKei_Sheet1.Rows.Default.Resizable = False
        Me.spdSoufuuKei_Sheet1.Rows.Get(0).Height = 15.0!
        Me.spdSoufuuKei_Sheet1.Rows.Get(0).Label = "合  計"
        Me.spdSoufuuKei_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spdSoufuu
        '
        Me.spdSoufuu.AccessibleDescription = "spdSoufuu, Sheet1, Row 0, Column 0, "
        Me.spdSoufuu.BackColor = System.Drawing.SystemColors.Control
        Me.spdSoufuu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdSoufuu.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdSoufuu.EditModeReplace = True
        Me.spdSoufuu.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdSoufuu.Location = New System.Drawing.Point(0, 111)
        Me.spdSoufuu.Margin = New System.Windows.Forms.Padding(4)
        Me.spdSoufuu.Name = "spdSoufuu"
        NamedStyle17.Font = New System.Drawing.Font("MS Gothic", 9.0!)
        NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle17.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle17.Parent = "DataAreaDefault"
        NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CType(CellType29, FarPoint.Win.Spread.CellType.TextCellType).CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllInput
        CType(CellType29, FarPoint.Win.Spread.CellType.TextCellType).MaxLength = 8
        NamedStyle18.CellType = CellType29
        NamedStyle18.Font = New System.Drawing.Font("MS Gothic", 9.0!)
        NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle18.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle18.Parent = "DataAreaDefault"
        NamedStyle18.Renderer = CellType29
        NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle19.Locked = True
        NamedStyle19.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CType(CellType30, FarPoint.Win.Spread.CellType.TextCellType).MaxLength = 8
        NamedStyle20.CellType = CellType30
        NamedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle20.Locked = True
        NamedStyle20.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle20.Renderer = CellType30
        NamedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NumberCellType34.MaximumValue = 99999999.0R
        NumberCellType34.MinimumValue = -99999999.0R
        NamedStyle21.CellType = NumberCellType34
        NamedStyle21.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle21.Locked = True
        NamedStyle21.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle21.Renderer = NumberCellType34
        NamedStyle21.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CType(CellType31, FarPoint.Win.Spread.CellType.TextCellType).CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllInput
        CType(CellType31, FarPoint.Win.Spread.CellType.TextCellType).MaxLength = 5
        NamedStyle22.CellType = CellType31
        NamedStyle22.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle22.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle22.Renderer = CellType31
        NamedStyle22.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CType(CellType32, FarPoint.Win.Spread.CellType.TextCellType).MaxLength = 9
        NamedStyle23.CellType = CellType32
        NamedStyle23.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle23.Locked = True
        NamedStyle23.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle23.Renderer = CellType32
        NamedStyle23.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdSoufuu.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle17, NamedStyle18, NamedStyle19, NamedStyle20, NamedStyle21, NamedStyle22, NamedStyle23})
        Me.spdSoufuu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdSoufuu.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdSoufuu.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
        Me.spdSoufuu.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdSoufuu.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdSoufuu_Sheet1})
        Me.spdSoufuu.Size = New System.Drawing.Size(712, 143)
        Me.spdSoufuu.TabIndex = 148
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("MS PGothic", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdSoufuu.TextTipAppearance = TipAppearance1
        Me.spdSoufuu.SetViewportLeftColumn(0, 0, 11)
        Me.spdSoufuu.SetActiveViewport(0, 0, -1)
        '
        'spdSoufuu_Sheet1
        '
        Me.spdSoufuu_Sheet1.Reset()
        Me.spdSoufuu_Sheet1.SheetName = "Sheet1"
        Me.spdSoufuu_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdSoufuu_Sheet1.ColumnCount = 11
        Me.spdSoufuu_Sheet1.RowCount = 20
        Me.spdSoufuu_Sheet1.AutoCalculation = False
        Me.spdSoufuu_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdSoufuu_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdSoufuu_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.spdSoufuu_Sheet1.Columns.Default.Resizable = False
        Me.spdSoufuu_Sheet1.Columns.Get(0).StyleName = "Text592633530326092031250"
        Me.spdSoufuu_Sheet1.Columns.Get(0).Width = 23.0!
        Me.spdSoufuu_Sheet1.Columns.Get(1).StyleName = "Text592633530326092031250"
        Me.spdSoufuu_Sheet1.Columns.Get(1).Width = 47.0!
        NumberCellType35.DecimalPlaces = 0
        NumberCellType35.MaximumValue = 99999999.0R
        NumberCellType35.MinimumValue = -99999999.0R
        Me.spdSoufuu_Sheet1.Columns.Get(2).CellType = NumberCellType35
        Me.spdSoufuu_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdSoufuu_Sheet1.Columns.Get(2).Locked = True
        Me.spdSoufuu_Sheet1.Columns.Get(2).Width = 63.0!
        NumberCellType36.DecimalPlaces = 0
        NumberCellType36.MaximumValue = 99999999.0R
        NumberCellType36.MinimumValue = -99999999.0R
        Me.spdSoufuu_Sheet1.Columns.Get(3).CellType = NumberCellType36
        Me.spdSoufuu_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdSoufuu_Sheet1.Columns.Get(3).Locked = True
        Me.spdSoufuu_Sheet1.Columns.Get(3).Width = 52.0!
        NumberCellType37.DecimalPlaces = 0
        NumberCellType37.MaximumValue = 99.0R
        NumberCellType37.MinimumValue = -99.0R
        Me.spdSoufuu_Sheet1.Columns.Get(4).CellType = NumberCellType37
        Me.spdSoufuu_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdSoufuu_Sheet1.Columns.Get(4).Locked = True
        Me.spdSoufuu_Sheet1.Columns.Get(4).Width = 23.0!
        NumberCellType38.DecimalPlaces = 0
        NumberCellType38.MaximumValue = 99999999.0R
        NumberCellType38.MinimumValue = -99999999.0R
        Me.spdSoufuu_Sheet1.Columns.Get(5).CellType = NumberCellType38
        Me.spdSoufuu_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdSoufuu_Sheet1.Columns.Get(5).Locked = True
        Me.spdSoufuu_Sheet1.Columns.Get(5).Width = 55.0!
        NumberCellType39.DecimalPlaces = 0
        NumberCellType39.MaximumValue = 99999999.0R
        NumberCellType39.MinimumValue = -99999999.0R
        Me.spdSoufuu_Sheet1.Columns.Get(6).CellType = NumberCellType39
        Me.spdSoufuu_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdSoufuu_Sheet1.Columns.Get(6).Locked = True
        Me.spdSoufuu_Sheet1.Columns.Get(6).Width = 58.0!
        Me.spdSoufuu_Sheet1.Columns.Get(7).StyleName = "Text1092633530326092031250"
        Me.spdSoufuu_Sheet1.Columns.Get(7).Width = 48.0!
        CType(CellType33, FarPoint.Win.Spread.CellType.TextCellType).CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllInput
        CType(CellType33, FarPoint.Win.Spread.CellType.TextCellType).MaxLength = 8
        Me.spdSoufuu_Sheet1.Columns.Get(8).CellType = CellType33
        Me.spdSoufuu_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdSoufuu_Sheet1.Columns.Get(8).Width = 68.0!
        Me.spdSoufuu_Sheet1.Columns.Get(9).StyleName = "Text1217633530326092031250"
        Me.spdSoufuu_Sheet1.Columns.Get(9).Width = 68.0!
        Me.spdSoufuu_Sheet1.Columns.Get(10).StyleName = "Text1092633530326092031250"
        Me.spdSoufuu_Sheet1.Columns.Get(10).Width = 46.0!
        Me.spdSoufuu_Sheet1.DefaultStyleName = "Text334633530326092031250"
        Me.spdSoufuu_Sheet1.FrozenColumnCount = 11
        Me.spdSoufuu_Sheet1.RowHeader.Columns.Default.Resizable = True
        Me.spdSoufuu_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.spdSoufuu_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdSoufuu_Sheet1.Rows.Default.Resizable = False
        Me.spdSoufuu_Sheet1.Rows.Get(0).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(0).Resizable = True
        Me.spdSoufuu_Sheet1.Rows.Get(1).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(2).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(3).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(4).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(5).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(6).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(7).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(8).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(8).Resizable = True
        Me.spdSoufuu_Sheet1.Rows.Get(9).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(10).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(11).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(12).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(13).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(14).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(15).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(16).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(17).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(18).Height = 16.0!
        Me.spdSoufuu_Sheet1.Rows.Get(19).Height = 16.0!
        '
        'spdTitle
        '
        Me.spdTitle.AccessibleDescription = "spdTitle, Sheet1, Row 0, Column 0, 階"
        Me.spdTitle.AutoClipboard = False
        Me.spdTitle.BackColor = System.Drawing.SystemColors.Control
        Me.spdTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spdTitle.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTitle.Location = New System.Drawing.Point(0, 69)
        Me.spdTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.spdTitle.MoveActiveOnFocus = False
        Me.spdTitle.Name = "spdTitle"
        NamedStyle24.Font = New System.Drawing.Font("MS PMincho", 9.0!)
        NamedStyle24.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle24.Locked = True
        NamedStyle24.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle24.Parent = "DataAreaDefault"
        NamedStyle24.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle25.Border = BevelBorder1
        CType(CellType34, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        CType(CellType34, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        NamedStyle25.CellType = CellType34
        NamedStyle25.Font = New System.Drawing.Font("MS PMincho", 9.0!)
        NamedStyle25.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle25.Locked = True
        NamedStyle25.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle25.Parent = "DataAreaDefault"
        NamedStyle25.Renderer = CellType34
        NamedStyle25.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle26.Border = ComplexBorder1
        NamedStyle26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle26.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle26.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle26.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle27.Border = ComplexBorder2
        NamedStyle27.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle27.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle27.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle28.Border = ComplexBorder3
        CType(CellType35, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        CType(CellType35, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        NamedStyle28.CellType = CellType35
        NamedStyle28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle28.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle28.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle28.Renderer = CellType35
        NamedStyle28.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle29.Border = ComplexBorder4
        CType(CellType36, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        CType(CellType36, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        NamedStyle29.CellType = CellType36
        NamedStyle29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle29.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle29.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle29.Renderer = CellType36
        NamedStyle29.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTitle.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle24, NamedStyle25, NamedStyle26, NamedStyle27, NamedStyle28, NamedStyle29})
        Me.spdTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdTitle.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTitle_Sheet1})
        Me.spdTitle.Size = New System.Drawing.Size(698, 42)
        Me.spdTitle.TabIndex = 147
        Me.spdTitle.TabStop = False
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("MS PGothic", 9.0!)
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdTitle.TextTipAppearance = TipAppearance2
        Me.spdTitle.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spdTitle_Sheet1
        '
        Me.spdTitle_Sheet1.Reset()
        Me.spdTitle_Sheet1.SheetName = "Sheet1"
        Me.spdTitle_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdTitle_Sheet1.ColumnCount = 11
        Me.spdTitle_Sheet1.RowCount = 1
        Me.spdTitle_Sheet1.AutoCalculation = False
        Me.spdTitle_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 0).Border = ComplexBorder5
        CType(CellType37, FarPoint.Win.Spread.CellType.EditBaseCellType).ReadOnly = True
        CType(CellType37, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        CType(CellType37, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 0).CellType = CellType37
        Me.spdTitle_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 0).Value = "階"
        Me.spdTitle_Sheet1.Cells.Get(0, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 1).Border = ComplexBorder6
        CType(CellType38, FarPoint.Win.Spread.CellType.EditBaseCellType).ReadOnly = True
        CType(CellType38, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        CType(CellType38, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 1).CellType = CellType38
        Me.spdTitle_Sheet1.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 1).Value = "室記号"
        Me.spdTitle_Sheet1.Cells.Get(0, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 2).Border = ComplexBorder7
        CType(CellType39, FarPoint.Win.Spread.CellType.EditBaseCellType).ReadOnly = True
        CType(CellType39, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        Me.spdTitle_Sheet1.Cells.Get(0, 2).CellType = CellType39
        Me.spdTitle_Sheet1.Cells.Get(0, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 2).Locked = False
        Me.spdTitle_Sheet1.Cells.Get(0, 2).Value = " 負荷風量　＿"
        Me.spdTitle_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTitle_Sheet1.Cells.Get(0, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 3).Border = ComplexBorder8
        CType(CellType40, FarPoint.Win.Spread.CellType.EditBaseCellType).ReadOnly = True
        CType(CellType40, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        CType(CellType40, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 3).CellType = CellType40
        Me.spdTitle_Sheet1.Cells.Get(0, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 3).Value = " 換気量 ＿"
        Me.spdTitle_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTitle_Sheet1.Cells.Get(0, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 4).Border = ComplexBorder9
        CType(CellType41, FarPoint.Win.Spread.CellType.EditBaseCellType).ReadOnly = True
        CType(CellType41, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        CType(CellType41, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 4).CellType = CellType41
        Me.spdTitle_Sheet1.Cells.Get(0, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 4).Value = "回数"
        Me.spdTitle_Sheet1.Cells.Get(0, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 5).Border = ComplexBorder10
        CType(CellType42, FarPoint.Win.Spread.CellType.EditBaseCellType).ReadOnly = True
        CType(CellType42, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        CType(CellType42, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 5).CellType = CellType42
        Me.spdTitle_Sheet1.Cells.Get(0, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 5).Value = " 外気量 ＿"
        Me.spdTitle_Sheet1.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTitle_Sheet1.Cells.Get(0, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 6).Border = ComplexBorder11
        CType(CellType43, FarPoint.Win.Spread.CellType.EditBaseCellType).ReadOnly = True
        CType(CellType43, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        CType(CellType43, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 6).CellType = CellType43
        Me.spdTitle_Sheet1.Cells.Get(0, 6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 6).Value = " 冷房    決定風量"
        Me.spdTitle_Sheet1.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 7).Border = ComplexBorder12
        CType(CellType44, FarPoint.Win.Spread.CellType.EditBaseCellType).ReadOnly = True
        CType(CellType44, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        CType(CellType44, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 7).CellType = CellType44
        Me.spdTitle_Sheet1.Cells.Get(0, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 7).Value = "暖房  温度差"
        Me.spdTitle_Sheet1.Cells.Get(0, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 8).Border = ComplexBorder13
        CType(CellType45, FarPoint.Win.Spread.CellType.EditBaseCellType).ReadOnly = True
        CType(CellType45, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        CType(CellType45, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 8).CellType = CellType45
        Me.spdTitle_Sheet1.Cells.Get(0, 8).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 8).Value = " 計算風量 ＿"
        Me.spdTitle_Sheet1.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTitle_Sheet1.Cells.Get(0, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 9).Border = ComplexBorder14
        CType(CellType46, FarPoint.Win.Spread.CellType.EditBaseCellType).ReadOnly = True
        CType(CellType46, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        CType(CellType46, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 9).CellType = CellType46
        Me.spdTitle_Sheet1.Cells.Get(0, 9).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 9).Value = " 決定風量 ＿"
        Me.spdTitle_Sheet1.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTitle_Sheet1.Cells.Get(0, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 10).Border = ComplexBorder15
        CType(CellType47, FarPoint.Win.Spread.CellType.EditBaseCellType).ReadOnly = True
        CType(CellType47, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
        CType(CellType47, FarPoint.Win.Spread.CellType.EditBaseCellType).WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 10).CellType = CellType47
        Me.spdTitle_Sheet1.Cells.Get(0, 10).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 10).Value = "換気  回数"
        Me.spdTitle_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.spdTitle_Sheet1.ColumnHeader.Visible = False
        Me.spdTitle_Sheet1.Columns.Get(0).Width = 24.0!
        Me.spdTitle_Sheet1.Columns.Get(1).Width = 47.0!
        Me.spdTitle_Sheet1.Columns.Get(2).Width = 63.0!
        Me.spdTitle_Sheet1.Columns.Get(3).Width = 52.0!
        Me.spdTitle_Sheet1.Columns.Get(4).Width = 23.0!
        Me.spdTitle_Sheet1.Columns.Get(5).Width = 55.0!
        Me.spdTitle_Sheet1.Columns.Get(6).Width = 58.0!
        Me.spdTitle_Sheet1.Columns.Get(7).Width = 48.0!
        Me.spdTitle_Sheet1.Columns.Get(8).Width = 68.0!
        Me.spdTitle_Sheet1.Columns.Get(9).Width = 68.0!
        Me.spdTitle_Sheet1.Columns.Get(10).Width = 46.0!
        Me.spdTitle_Sheet1.DefaultStyleName = "Static359633530325764843750"
        Me.spdTitle_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdTitle_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.spdTitle_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdTitle_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.spdTitle_Sheet1.RowHeader.Visible = False
        CellType48.Multiline = True
        Me.spdTitle_Sheet1.Rows.Get(0).CellType = CellType48
        Me.spdTitle_Sheet1.Rows.Get(0).Height = 34.0!
        Me.spdTitle_Sheet1.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTitle_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdTitle_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        '_fraOndosa_1
        '
        Me._fraOndosa_1.BackColor = System.Drawing.SystemColors.Control
        Me._fraOndosa_1.Controls.Add(Me._lblSHF_1)
        Me._fraOndosa_1.Controls.Add(Me._lblSAdt_3)
        Me._fraOndosa_1.Controls.Add(Me._lblSAdt_1)
        Me._fraOndosa_1.Controls.Add(Me._lblVent_3)
        Me._fraOndosa_1.Controls.Add(Me._lblVent_5)
        Me._fraOndosa_1.Controls.Add(Me._lblVent_1)
        Me._fraOndosa_1.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraOndosa_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraOndosa_1.Location = New System.Drawing.Point(356, 0)
        Me._fraOndosa_1.Margin = New System.Windows.Forms.Padding(4)
        Me._fraOndosa_1.Name = "_fraOndosa_1"
        Me._fraOndosa_1.Padding = New System.Windows.Forms.Padding(4)
        Me._fraOndosa_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraOndosa_1.Size = New System.Drawing.Size(346, 61)
        Me._fraOndosa_1.TabIndex = 133
        Me._fraOndosa_1.TabStop = False
        Me._fraOndosa_1.Text = "暖房"
        '
        '_lblSHF_1
        '
        Me._lblSHF_1.BackColor = System.Drawing.Color.Transparent
        Me._lblSHF_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSHF_1.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSHF_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSHF_1.Location = New System.Drawing.Point(80, 20)
        Me._lblSHF_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblSHF_1.Name = "_lblSHF_1"
        Me._lblSHF_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSHF_1.Size = New System.Drawing.Size(61, 21)
        Me._lblSHF_1.TabIndex = 138
        Me._lblSHF_1.Text = "0.000"
        '
        '_lblSAdt_3
        '
        Me._lblSAdt_3.BackColor = System.Drawing.Color.Transparent
        Me._lblSAdt_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSAdt_3.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSAdt_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSAdt_3.Location = New System.Drawing.Point(231, 41)
        Me._lblSAdt_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblSAdt_3.Name = "_lblSAdt_3"
        Me._lblSAdt_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSAdt_3.Size = New System.Drawing.Size(46, 21)
        Me._lblSAdt_3.TabIndex = 136
        Me._lblSAdt_3.Text = "0.0"
        Me._lblSAdt_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblSAdt_1
        '
        Me._lblSAdt_1.BackColor = System.Drawing.Color.Transparent
        Me._lblSAdt_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSAdt_1.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSAdt_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSAdt_1.Location = New System.Drawing.Point(240, 20)
        Me._lblSAdt_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblSAdt_1.Name = "_lblSAdt_1"
        Me._lblSAdt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSAdt_1.Size = New System.Drawing.Size(46, 21)
        Me._lblSAdt_1.TabIndex = 137
        Me._lblSAdt_1.Text = "0.0"
        Me._lblSAdt_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblVent_3
        '
        Me._lblVent_3.BackColor = System.Drawing.Color.Transparent
        Me._lblVent_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblVent_3.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblVent_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblVent_3.Location = New System.Drawing.Point(138, 16)
        Me._lblVent_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblVent_3.Name = "_lblVent_3"
        Me._lblVent_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblVent_3.Size = New System.Drawing.Size(202, 21)
        Me._lblVent_3.TabIndex = 135
        Me._lblVent_3.Text = "吹出温度差＝       ℃"
        '
        '_lblVent_5
        '
        Me._lblVent_5.BackColor = System.Drawing.Color.Transparent
        Me._lblVent_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblVent_5.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblVent_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblVent_5.Location = New System.Drawing.Point(18, 41)
        Me._lblVent_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblVent_5.Name = "_lblVent_5"
        Me._lblVent_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblVent_5.Size = New System.Drawing.Size(321, 22)
        Me._lblVent_5.TabIndex = 134
        Me._lblVent_5.Text = "(顕熱コイル出入口温度差＝       ℃)"
        '
        '_lblVent_1
        '
        Me._lblVent_1.BackColor = System.Drawing.Color.Transparent
        Me._lblVent_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblVent_1.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblVent_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblVent_1.Location = New System.Drawing.Point(25, 20)
        Me._lblVent_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblVent_1.Name = "_lblVent_1"
        Me._lblVent_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblVent_1.Size = New System.Drawing.Size(52, 21)
        Me._lblVent_1.TabIndex = 139
        Me._lblVent_1.Text = "SHF＝"
        '
        '_fraOndosa_0
        '
        Me._fraOndosa_0.BackColor = System.Drawing.SystemColors.Control
        Me._fraOndosa_0.Controls.Add(Me._lblSHF_0)
        Me._fraOndosa_0.Controls.Add(Me._lblSAdt_0)
        Me._fraOndosa_0.Controls.Add(Me._lblSAdt_2)
        Me._fraOndosa_0.Controls.Add(Me._lblVent_4)
        Me._fraOndosa_0.Controls.Add(Me._lblVent_2)
        Me._fraOndosa_0.Controls.Add(Me._lblVent_0)
        Me._fraOndosa_0.Font = New System.Drawing.Font("MS PGothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraOndosa_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraOndosa_0.Location = New System.Drawing.Point(0, 0)
        Me._fraOndosa_0.Margin = New System.Windows.Forms.Padding(4)
        Me._fraOndosa_0.Name = "_fraOndosa_0"
        Me._fraOndosa_0.Padding = New System.Windows.Forms.Padding(4)
        Me._fraOndosa_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraOndosa_0.Size = New System.Drawing.Size(346, 61)
        Me._fraOndosa_0.TabIndex = 126
        Me._fraOndosa_0.TabStop = False
        Me._fraOndosa_0.Text = "冷房"
        '
        '_lblSHF_0
        '
        Me._lblSHF_0.BackColor = System.Drawing.Color.Transparent
        Me._lblSHF_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSHF_0.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSHF_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSHF_0.Location = New System.Drawing.Point(80, 20)
        Me._lblSHF_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblSHF_0.Name = "_lblSHF_0"
        Me._lblSHF_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSHF_0.Size = New System.Drawing.Size(61, 21)
        Me._lblSHF_0.TabIndex = 132
        Me._lblSHF_0.Text = "0.000"
        '
        '_lblSAdt_0
        '
        Me._lblSAdt_0.BackColor = System.Drawing.Color.Transparent
        Me._lblSAdt_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSAdt_0.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSAdt_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSAdt_0.Location = New System.Drawing.Point(239, 41)
        Me._lblSAdt_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblSAdt_0.Name = "_lblSAdt_0"
        Me._lblSAdt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSAdt_0.Size = New System.Drawing.Size(46, 21)
        Me._lblSAdt_0.TabIndex = 131
        Me._lblSAdt_0.Text = "0.0"
        Me._lblSAdt_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblSAdt_2
        '
        Me._lblSAdt_2.BackColor = System.Drawing.Color.Transparent
        Me._lblSAdt_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSAdt_2.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSAdt_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSAdt_2.Location = New System.Drawing.Point(251, 19)
        Me._lblSAdt_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblSAdt_2.Name = "_lblSAdt_2"
        Me._lblSAdt_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSAdt_2.Size = New System.Drawing.Size(46, 21)
        Me._lblSAdt_2.TabIndex = 130
        Me._lblSAdt_2.Text = "0.0"
        Me._lblSAdt_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblVent_4
        '
        Me._lblVent_4.BackColor = System.Drawing.Color.Transparent
        Me._lblVent_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblVent_4.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblVent_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblVent_4.Location = New System.Drawing.Point(19, 41)
        Me._lblVent_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblVent_4.Name = "_lblVent_4"
        Me._lblVent_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblVent_4.Size = New System.Drawing.Size(318, 21)
        Me._lblVent_4.TabIndex = 129
        Me._lblVent_4.Text = "(顕熱コイル出入口温度差＝       ℃)"
        '
        '_lblVent_2
        '
        Me._lblVent_2.BackColor = System.Drawing.Color.Transparent
        Me._lblVent_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblVent_2.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblVent_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblVent_2.Location = New System.Drawing.Point(142, 18)
        Me._lblVent_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblVent_2.Name = "_lblVent_2"
        Me._lblVent_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblVent_2.Size = New System.Drawing.Size(200, 21)
        Me._lblVent_2.TabIndex = 128
        Me._lblVent_2.Text = "吹出温度差＝       ℃"
        '
        '_lblVent_0
        '
        Me._lblVent_0.BackColor = System.Drawing.Color.Transparent
        Me._lblVent_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblVent_0.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblVent_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblVent_0.Location = New System.Drawing.Point(25, 20)
        Me._lblVent_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblVent_0.Name = "_lblVent_0"
        Me._lblVent_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblVent_0.Size = New System.Drawing.Size(52, 21)
        Me._lblVent_0.TabIndex = 127
        Me._lblVent_0.Text = "SHF＝"
    End Sub

End Class
