Partial Class frmASelRoom
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529435732343750", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text397633529435732500000", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text640633529435732500000")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text695633529435732500000")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1367633529435732500000")
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1407633529435732500000")
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1466633529435732500000")
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {1.0!, 1.0!}, New Single(-1) {}))
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1508633529435732812500")
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {1.0!, 1.0!}, New Single(-1) {}))
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1546633529435732812500")
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), 1, System.Drawing.Drawing2D.DashStyle.Custom, New Single() {1.0!, 1.0!}, New Single(-1) {}))
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1935633529435732968750")
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1983633529435732968750")
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2021633529435732968750")
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text2069633529435732968750")
        Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2107633529435732968750")
        Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2279633529435733125000")
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text2327633529435733125000")
        Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2365633529435733125000")
        Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2491633529435733281250")
        Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2555633529435733281250")
        Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2593633529435733437500")
        Dim ComplexBorder16 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim ComplexBorder17 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)))
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder18 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(1, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(1, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder19 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(1, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder20 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(1, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder21 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(1, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder22 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(1, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder23 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(1, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder24 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(1, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder25 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder26 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder27 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder28 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder29 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder30 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder31 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder32 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder33 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder34 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle21 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529435504531250", "DataAreaDefault")
        Dim NamedStyle22 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text324633529435504531250", "DataAreaDefault")
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle23 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim NamedStyle24 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text582633529435504687500")
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle25 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency741633529435504843750")
        Dim CurrencyCellType1 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim NamedStyle26 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency830633529435504843750")
        Dim CurrencyCellType2 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim NamedStyle27 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number905633529435505000000")
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NamedStyle28 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1353633529435505000000")
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle29 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number1443633529435505000000")
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType6 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType7 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType8 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NamedStyle30 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529435226562500", "DataAreaDefault")
        Dim NamedStyle31 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text357633529435226718750", "DataAreaDefault")
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle32 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text600633529435226718750")
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle33 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1454633529435226718750")
        Dim ComplexBorder35 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle34 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1514633529435226718750")
        Dim ComplexBorder36 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle35 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1834633529435226718750")
        Dim ComplexBorder37 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle36 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1894633529435226875000")
        Dim ComplexBorder38 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle37 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1975633529435226875000")
        Dim ComplexBorder39 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle38 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2035633529435226875000")
        Dim ComplexBorder40 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle39 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text2083633529435226875000")
        Dim ComplexBorder41 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle40 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2139633529435226875000")
        Dim ComplexBorder42 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle41 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text2187633529435226875000")
        Dim ComplexBorder43 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle42 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2351633529435226875000")
        Dim ComplexBorder44 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle43 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2411633529435226875000")
        Dim ComplexBorder45 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle44 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text2579633529435226875000")
        Dim ComplexBorder46 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle45 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2677633529435226875000")
        Dim ComplexBorder47 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim NamedStyle46 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2756633529435226875000")
        Dim ComplexBorder48 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim TipAppearance3 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim ComplexBorder49 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder50 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder51 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder52 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder53 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder54 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder55 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder56 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder57 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder58 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder59 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder60 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder61 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder62 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder63 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder64 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder65 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder66 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder67 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder68 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder69 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder70 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox()
        Me.spdTotal = New FarPoint.Win.Spread.FpSpread()
        Me.spdTotal_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spdARoom = New FarPoint.Win.Spread.FpSpread()
        Me.spdARoom_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spdTitle = New FarPoint.Win.Spread.FpSpread()
        Me.spdTitle_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmdAddKanki = New System.Windows.Forms.Button()
        Me.cmdDELETE = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.stbHeading = New System.Windows.Forms.StatusStrip()
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.Picture1.SuspendLayout()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTotal_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdARoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdARoom_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTitle_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stbHeading.SuspendLayout()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me._picUNIT_0)
        Me.Picture1.Controls.Add(Me._picUNIT_1)
        Me.Picture1.Controls.Add(Me.spdTotal)
        Me.Picture1.Controls.Add(Me.spdARoom)
        Me.Picture1.Controls.Add(Me.spdTitle)
        Me.Picture1.Controls.Add(Me.cmdAddKanki)
        Me.Picture1.Controls.Add(Me.cmdDELETE)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(4, 28)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(593, 291)
        Me.Picture1.TabIndex = 7
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Enabled = False
        Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picUNIT_0.Location = New System.Drawing.Point(122, 44)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(41, 16)
        Me._picUNIT_0.TabIndex = 11
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "3"
        '
        '_picUNIT_1
        '
        Me._picUNIT_1.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_1.Enabled = False
        Me._picUNIT_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picUNIT_1.Location = New System.Drawing.Point(182, 44)
        Me._picUNIT_1.Name = "_picUNIT_1"
        Me._picUNIT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_1.Size = New System.Drawing.Size(41, 16)
        Me._picUNIT_1.TabIndex = 10
        Me._picUNIT_1.TabStop = False
        Me._picUNIT_1.Tag = "3"
        '
        'spdTotal
        '
        Me.spdTotal.AccessibleDescription = "spdTotal, Sheet1, Row 0, Column 0, 合　計"
        Me.spdTotal.AllowCellOverflow = True
        Me.spdTotal.AutoClipboard = False
        Me.spdTotal.BackColor = System.Drawing.SystemColors.Control
        Me.spdTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spdTotal.Enabled = False
        Me.spdTotal.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTotal.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTotal.Location = New System.Drawing.Point(12, 238)
        Me.spdTotal.MoveActiveOnFocus = False
        Me.spdTotal.Name = "spdTotal"
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ 明朝", 10.0!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle1.Locked = True
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        TextCellType1.MaxLength = 20
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.Font = New System.Drawing.Font("ＭＳ 明朝", 10.0!)
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.Locked = True
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        TextCellType2.MaxLength = 6
        NamedStyle3.CellType = TextCellType2
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Renderer = TextCellType2
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        TextCellType3.MaxLength = 8
        NamedStyle4.CellType = TextCellType3
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Renderer = TextCellType3
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle5.Border = ComplexBorder1
        NamedStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle6.Border = ComplexBorder2
        TextCellType4.Static = True
        NamedStyle6.CellType = TextCellType4
        NamedStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Renderer = TextCellType4
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle7.Border = ComplexBorder3
        NamedStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle8.Border = ComplexBorder4
        TextCellType5.MaxLength = 8
        NamedStyle8.CellType = TextCellType5
        NamedStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.Renderer = TextCellType5
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle9.Border = ComplexBorder5
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle10.Border = ComplexBorder6
        NamedStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle11.Border = ComplexBorder7
        TextCellType6.MaxLength = 6
        NamedStyle11.CellType = TextCellType6
        NamedStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle11.Renderer = TextCellType6
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle12.Border = ComplexBorder8
        NamedStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle13.Border = ComplexBorder9
        TextCellType7.MaxLength = 6
        NamedStyle13.CellType = TextCellType7
        NamedStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle13.Renderer = TextCellType7
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle14.Border = ComplexBorder10
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle15.Border = ComplexBorder11
        NamedStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle16.Border = ComplexBorder12
        TextCellType8.MaxLength = 6
        NamedStyle16.CellType = TextCellType8
        NamedStyle16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle16.Renderer = TextCellType8
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle17.Border = ComplexBorder13
        NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle17.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle18.Border = ComplexBorder14
        TextCellType9.Static = True
        NamedStyle18.CellType = TextCellType9
        NamedStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle18.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle18.Renderer = TextCellType9
        NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle19.Border = ComplexBorder15
        NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle19.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle20.Border = ComplexBorder16
        NamedStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle20.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTotal.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8, NamedStyle9, NamedStyle10, NamedStyle11, NamedStyle12, NamedStyle13, NamedStyle14, NamedStyle15, NamedStyle16, NamedStyle17, NamedStyle18, NamedStyle19, NamedStyle20})
        Me.spdTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdTotal.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdTotal.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTotal_Sheet1})
        Me.spdTotal.Size = New System.Drawing.Size(558, 32)
        Me.spdTotal.TabIndex = 14
        Me.spdTotal.TabStop = False
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdTotal.TextTipAppearance = TipAppearance1
        Me.spdTotal.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spdTotal_Sheet1
        '
        Me.spdTotal_Sheet1.Reset()
        Me.spdTotal_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spdTotal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdTotal_Sheet1.ColumnCount = 9
        Me.spdTotal_Sheet1.RowCount = 2
        Me.spdTotal_Sheet1.AutoCalculation = False
        Me.spdTotal_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTotal_Sheet1.Cells.Get(0, 0).Border = ComplexBorder17
        TextCellType10.Static = True
        Me.spdTotal_Sheet1.Cells.Get(0, 0).CellType = TextCellType10
        Me.spdTotal_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTotal_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTotal_Sheet1.Cells.Get(0, 0).Value = "合　計"
        Me.spdTotal_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTotal_Sheet1.Cells.Get(0, 1).Border = ComplexBorder18
        TextCellType11.MaxLength = 8
        Me.spdTotal_Sheet1.Cells.Get(0, 1).CellType = TextCellType11
        Me.spdTotal_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.spdTotal_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTotal_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTotal_Sheet1.Cells.Get(0, 2).Border = ComplexBorder19
        Me.spdTotal_Sheet1.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.spdTotal_Sheet1.Cells.Get(0, 3).Border = ComplexBorder20
        Me.spdTotal_Sheet1.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.spdTotal_Sheet1.Cells.Get(0, 4).Border = ComplexBorder21
        Me.spdTotal_Sheet1.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.spdTotal_Sheet1.Cells.Get(0, 5).Border = ComplexBorder22
        Me.spdTotal_Sheet1.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.spdTotal_Sheet1.Cells.Get(0, 6).Border = ComplexBorder23
        Me.spdTotal_Sheet1.Cells.Get(0, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.spdTotal_Sheet1.Cells.Get(0, 7).Border = ComplexBorder24
        Me.spdTotal_Sheet1.Cells.Get(0, 7).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.spdTotal_Sheet1.Cells.Get(0, 8).Border = ComplexBorder25
        Me.spdTotal_Sheet1.Cells.Get(0, 8).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.spdTotal_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTotal_Sheet1.Cells.Get(1, 0).Border = ComplexBorder26
        TextCellType12.MaxLength = 6
        Me.spdTotal_Sheet1.Cells.Get(1, 0).CellType = TextCellType12
        Me.spdTotal_Sheet1.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTotal_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTotal_Sheet1.Cells.Get(1, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTotal_Sheet1.Cells.Get(1, 1).Border = ComplexBorder27
        TextCellType13.MaxLength = 6
        Me.spdTotal_Sheet1.Cells.Get(1, 1).CellType = TextCellType13
        Me.spdTotal_Sheet1.Cells.Get(1, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTotal_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTotal_Sheet1.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTotal_Sheet1.Cells.Get(1, 2).Border = ComplexBorder28
        TextCellType14.MaxLength = 6
        Me.spdTotal_Sheet1.Cells.Get(1, 2).CellType = TextCellType14
        Me.spdTotal_Sheet1.Cells.Get(1, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTotal_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTotal_Sheet1.Cells.Get(1, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTotal_Sheet1.Cells.Get(1, 3).Border = ComplexBorder29
        TextCellType15.MaxLength = 6
        Me.spdTotal_Sheet1.Cells.Get(1, 3).CellType = TextCellType15
        Me.spdTotal_Sheet1.Cells.Get(1, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTotal_Sheet1.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTotal_Sheet1.Cells.Get(1, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTotal_Sheet1.Cells.Get(1, 4).Border = ComplexBorder30
        TextCellType16.MaxLength = 6
        Me.spdTotal_Sheet1.Cells.Get(1, 4).CellType = TextCellType16
        Me.spdTotal_Sheet1.Cells.Get(1, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTotal_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTotal_Sheet1.Cells.Get(1, 5).BackColor = System.Drawing.SystemColors.Control
        Me.spdTotal_Sheet1.Cells.Get(1, 5).Border = ComplexBorder31
        TextCellType17.MaxLength = 6
        Me.spdTotal_Sheet1.Cells.Get(1, 5).CellType = TextCellType17
        Me.spdTotal_Sheet1.Cells.Get(1, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTotal_Sheet1.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTotal_Sheet1.Cells.Get(1, 6).BackColor = System.Drawing.SystemColors.Control
        Me.spdTotal_Sheet1.Cells.Get(1, 6).Border = ComplexBorder32
        TextCellType18.Static = True
        Me.spdTotal_Sheet1.Cells.Get(1, 6).CellType = TextCellType18
        Me.spdTotal_Sheet1.Cells.Get(1, 6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTotal_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTotal_Sheet1.Cells.Get(1, 6).Value = "余 剰 排 気"
        Me.spdTotal_Sheet1.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTotal_Sheet1.Cells.Get(1, 7).BackColor = System.Drawing.SystemColors.Control
        Me.spdTotal_Sheet1.Cells.Get(1, 7).Border = ComplexBorder33
        Me.spdTotal_Sheet1.Cells.Get(1, 8).Border = ComplexBorder34
        Me.spdTotal_Sheet1.Cells.Get(1, 8).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.spdTotal_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdTotal_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "室記号"
        Me.spdTotal_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "面積"
        Me.spdTotal_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "容積"
        Me.spdTotal_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "ＯＡ"
        Me.spdTotal_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "ＳＡ"
        Me.spdTotal_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "ＲＡ"
        Me.spdTotal_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "ＳＡ"
        Me.spdTotal_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "ＥＡ"
        Me.spdTotal_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "収支"
        Me.spdTotal_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdTotal_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.spdTotal_Sheet1.Columns.Default.Resizable = False
        Me.spdTotal_Sheet1.Columns.Get(0).Label = "室記号"
        Me.spdTotal_Sheet1.Columns.Get(0).StyleName = "Text640633529435732500000"
        Me.spdTotal_Sheet1.Columns.Get(0).Width = 98.0!
        Me.spdTotal_Sheet1.Columns.Get(1).Label = "面積"
        Me.spdTotal_Sheet1.Columns.Get(1).StyleName = "Text695633529435732500000"
        Me.spdTotal_Sheet1.Columns.Get(1).Width = 56.0!
        Me.spdTotal_Sheet1.Columns.Get(2).Label = "容積"
        Me.spdTotal_Sheet1.Columns.Get(2).StyleName = "Text695633529435732500000"
        Me.spdTotal_Sheet1.Columns.Get(2).Width = 61.0!
        Me.spdTotal_Sheet1.Columns.Get(3).Label = "ＯＡ"
        Me.spdTotal_Sheet1.Columns.Get(3).StyleName = "Text695633529435732500000"
        Me.spdTotal_Sheet1.Columns.Get(3).Width = 56.0!
        Me.spdTotal_Sheet1.Columns.Get(4).Label = "ＳＡ"
        Me.spdTotal_Sheet1.Columns.Get(4).StyleName = "Text695633529435732500000"
        Me.spdTotal_Sheet1.Columns.Get(4).Width = 56.0!
        Me.spdTotal_Sheet1.Columns.Get(5).Label = "ＲＡ"
        Me.spdTotal_Sheet1.Columns.Get(5).StyleName = "Text695633529435732500000"
        Me.spdTotal_Sheet1.Columns.Get(5).Width = 56.0!
        Me.spdTotal_Sheet1.Columns.Get(6).Label = "ＳＡ"
        Me.spdTotal_Sheet1.Columns.Get(6).StyleName = "Text695633529435732500000"
        Me.spdTotal_Sheet1.Columns.Get(6).Width = 56.0!
        Me.spdTotal_Sheet1.Columns.Get(7).Label = "ＥＡ"
        Me.spdTotal_Sheet1.Columns.Get(7).StyleName = "Text695633529435732500000"
        Me.spdTotal_Sheet1.Columns.Get(7).Width = 56.0!
        Me.spdTotal_Sheet1.Columns.Get(8).Label = "収支"
        Me.spdTotal_Sheet1.Columns.Get(8).StyleName = "Text695633529435732500000"
        Me.spdTotal_Sheet1.Columns.Get(8).Width = 56.0!
        Me.spdTotal_Sheet1.DefaultStyleName = "Text397633529435732500000"
        Me.spdTotal_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdTotal_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.spdTotal_Sheet1.RowHeader.Columns.Default.Resizable = True
        Me.spdTotal_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.spdTotal_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdTotal_Sheet1.Rows.Default.Resizable = False
        Me.spdTotal_Sheet1.Rows.Get(0).Height = 16.0!
        Me.spdTotal_Sheet1.Rows.Get(1).Height = 16.0!
        Me.spdTotal_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdTotal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spdARoom
        '
        Me.spdARoom.AccessibleDescription = "spdARoom, Sheet1, Row 0, Column 0, "
        Me.spdARoom.BackColor = System.Drawing.SystemColors.Control
        Me.spdARoom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdARoom.EditModeReplace = True
        Me.spdARoom.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdARoom.Location = New System.Drawing.Point(12, 60)
        Me.spdARoom.Name = "spdARoom"
        NamedStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle21.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle21.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle21.Parent = "DataAreaDefault"
        NamedStyle21.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        TextCellType19.MaxLength = 20
        NamedStyle22.CellType = TextCellType19
        NamedStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle22.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle22.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle22.Parent = "DataAreaDefault"
        NamedStyle22.Renderer = TextCellType19
        NamedStyle22.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle23.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle23.Locked = True
        NamedStyle23.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle23.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        TextCellType20.MaxLength = 2
        NamedStyle24.CellType = TextCellType20
        NamedStyle24.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle24.Locked = True
        NamedStyle24.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle24.Renderer = TextCellType20
        NamedStyle24.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        CurrencyCellType1.DecimalPlaces = 1
        CurrencyCellType1.MaximumValue = New Decimal(New Integer() {9999999, 0, 0, 65536})
        CurrencyCellType1.MinimumValue = New Decimal(New Integer() {0, 0, 0, 0})
        CurrencyCellType1.ShowCurrencySymbol = False
        NamedStyle25.CellType = CurrencyCellType1
        NamedStyle25.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle25.Locked = True
        NamedStyle25.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle25.Renderer = CurrencyCellType1
        NamedStyle25.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CurrencyCellType2.CurrencySymbol = "\"
        CurrencyCellType2.DecimalPlaces = 1
        CurrencyCellType2.DecimalSeparator = "."
        CurrencyCellType2.MaximumValue = New Decimal(New Integer() {9999999, 0, 0, 65536})
        CurrencyCellType2.MinimumValue = New Decimal(New Integer() {0, 0, 0, 0})
        CurrencyCellType2.Separator = ","
        CurrencyCellType2.ShowCurrencySymbol = False
        NamedStyle26.CellType = CurrencyCellType2
        NamedStyle26.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle26.Locked = True
        NamedStyle26.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle26.Renderer = CurrencyCellType2
        NamedStyle26.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NumberCellType1.MaximumValue = 999999.0R
        NumberCellType1.MinimumValue = 0.0R
        NamedStyle27.CellType = NumberCellType1
        NamedStyle27.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle27.Locked = True
        NamedStyle27.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle27.Renderer = NumberCellType1
        NamedStyle27.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        TextCellType21.MaxLength = 20
        NamedStyle28.CellType = TextCellType21
        NamedStyle28.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle28.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle28.Renderer = TextCellType21
        NamedStyle28.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NumberCellType2.MaximumValue = 999999.0R
        NumberCellType2.MinimumValue = 0.0R
        NamedStyle29.CellType = NumberCellType2
        NamedStyle29.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle29.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle29.Renderer = NumberCellType2
        NamedStyle29.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdARoom.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle21, NamedStyle22, NamedStyle23, NamedStyle24, NamedStyle25, NamedStyle26, NamedStyle27, NamedStyle28, NamedStyle29})
        Me.spdARoom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdARoom.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
        Me.spdARoom.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
        Me.spdARoom.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdARoom.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdARoom_Sheet1})
        Me.spdARoom.Size = New System.Drawing.Size(574, 179)
        Me.spdARoom.TabIndex = 13
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdARoom.TextTipAppearance = TipAppearance2
        Me.spdARoom.SetViewportLeftColumn(0, 0, 12)
        Me.spdARoom.SetActiveViewport(0, 0, -1)
        '
        'spdARoom_Sheet1
        '
        Me.spdARoom_Sheet1.Reset()
        Me.spdARoom_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spdARoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdARoom_Sheet1.ColumnCount = 12
        Me.spdARoom_Sheet1.RowCount = 11
        Me.spdARoom_Sheet1.AutoCalculation = False
        Me.spdARoom_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdARoom_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "階"
        Me.spdARoom_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "室記号"
        Me.spdARoom_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "面積"
        Me.spdARoom_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "容積"
        Me.spdARoom_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "ＯＡ"
        Me.spdARoom_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "ＳＡ"
        Me.spdARoom_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "ＲＡ"
        Me.spdARoom_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "ＳＡ"
        Me.spdARoom_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "ＥＡ"
        Me.spdARoom_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "収支"
        Me.spdARoom_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdARoom_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.spdARoom_Sheet1.ColumnHeader.Visible = False
        Me.spdARoom_Sheet1.Columns.Default.Resizable = False
        Me.spdARoom_Sheet1.Columns.Get(0).Label = "階"
        Me.spdARoom_Sheet1.Columns.Get(0).StyleName = "Text582633529435504687500"
        Me.spdARoom_Sheet1.Columns.Get(0).Width = 22.0!
        TextCellType22.MaxLength = 6
        Me.spdARoom_Sheet1.Columns.Get(1).CellType = TextCellType22
        Me.spdARoom_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdARoom_Sheet1.Columns.Get(1).Label = "室記号"
        Me.spdARoom_Sheet1.Columns.Get(1).Locked = True
        Me.spdARoom_Sheet1.Columns.Get(1).Width = 48.0!
        Me.spdARoom_Sheet1.Columns.Get(2).Label = "面積"
        Me.spdARoom_Sheet1.Columns.Get(2).StyleName = "Currency741633529435504843750"
        Me.spdARoom_Sheet1.Columns.Get(2).Width = 56.0!
        Me.spdARoom_Sheet1.Columns.Get(3).Label = "容積"
        Me.spdARoom_Sheet1.Columns.Get(3).StyleName = "Currency830633529435504843750"
        Me.spdARoom_Sheet1.Columns.Get(3).Width = 61.0!
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.FixedPoint = False
        NumberCellType3.MaximumValue = 999999.0R
        NumberCellType3.MinimumValue = 0.0R
        Me.spdARoom_Sheet1.Columns.Get(4).CellType = NumberCellType3
        Me.spdARoom_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdARoom_Sheet1.Columns.Get(4).Label = "ＯＡ"
        Me.spdARoom_Sheet1.Columns.Get(4).Locked = True
        Me.spdARoom_Sheet1.Columns.Get(4).Width = 56.0!
        NumberCellType4.DecimalPlaces = 0
        NumberCellType4.MaximumValue = 999999.0R
        NumberCellType4.MinimumValue = 0.0R
        Me.spdARoom_Sheet1.Columns.Get(5).CellType = NumberCellType4
        Me.spdARoom_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdARoom_Sheet1.Columns.Get(5).Label = "ＳＡ"
        Me.spdARoom_Sheet1.Columns.Get(5).Locked = True
        Me.spdARoom_Sheet1.Columns.Get(5).Width = 56.0!
        NumberCellType5.DecimalPlaces = 0
        NumberCellType5.MaximumValue = 999999.0R
        NumberCellType5.MinimumValue = 0.0R
        Me.spdARoom_Sheet1.Columns.Get(6).CellType = NumberCellType5
        Me.spdARoom_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdARoom_Sheet1.Columns.Get(6).Label = "ＲＡ"
        Me.spdARoom_Sheet1.Columns.Get(6).Locked = True
        Me.spdARoom_Sheet1.Columns.Get(6).Width = 56.0!
        NumberCellType6.DecimalPlaces = 0
        NumberCellType6.MaximumValue = 999999.0R
        NumberCellType6.MinimumValue = 0.0R
        Me.spdARoom_Sheet1.Columns.Get(7).CellType = NumberCellType6
        Me.spdARoom_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdARoom_Sheet1.Columns.Get(7).Label = "ＳＡ"
        Me.spdARoom_Sheet1.Columns.Get(7).Locked = True
        Me.spdARoom_Sheet1.Columns.Get(7).Width = 56.0!
        NumberCellType7.DecimalPlaces = 0
        NumberCellType7.MaximumValue = 999999.0R
        NumberCellType7.MinimumValue = 0.0R
        Me.spdARoom_Sheet1.Columns.Get(8).CellType = NumberCellType7
        Me.spdARoom_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdARoom_Sheet1.Columns.Get(8).Label = "ＥＡ"
        Me.spdARoom_Sheet1.Columns.Get(8).Locked = True
        Me.spdARoom_Sheet1.Columns.Get(8).Width = 56.0!
        NumberCellType8.DecimalPlaces = 0
        NumberCellType8.MaximumValue = 999999.0R
        NumberCellType8.MinimumValue = 0.0R
        Me.spdARoom_Sheet1.Columns.Get(9).CellType = NumberCellType8
        Me.spdARoom_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdARoom_Sheet1.Columns.Get(9).Label = "収支"
        Me.spdARoom_Sheet1.Columns.Get(9).Locked = True
        Me.spdARoom_Sheet1.Columns.Get(9).Width = 56.0!
        Me.spdARoom_Sheet1.Columns.Get(10).StyleName = "Text1353633529435505000000"
        Me.spdARoom_Sheet1.Columns.Get(10).Visible = False
        Me.spdARoom_Sheet1.Columns.Get(10).Width = 0.0!
        Me.spdARoom_Sheet1.Columns.Get(11).StyleName = "Number1443633529435505000000"
        Me.spdARoom_Sheet1.Columns.Get(11).Visible = False
        Me.spdARoom_Sheet1.Columns.Get(11).Width = 0.0!
        Me.spdARoom_Sheet1.DefaultStyleName = "Text324633529435504531250"
        Me.spdARoom_Sheet1.FrozenColumnCount = 12
        Me.spdARoom_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdARoom_Sheet1.RowHeader.Columns.Get(0).Width = 32.0!
        Me.spdARoom_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdARoom_Sheet1.Rows.Default.Resizable = False
        Me.spdARoom_Sheet1.Rows.Get(0).Height = 16.0!
        Me.spdARoom_Sheet1.Rows.Get(1).Height = 16.0!
        Me.spdARoom_Sheet1.Rows.Get(2).Height = 16.0!
        Me.spdARoom_Sheet1.Rows.Get(3).Height = 16.0!
        Me.spdARoom_Sheet1.Rows.Get(4).Height = 16.0!
        Me.spdARoom_Sheet1.Rows.Get(5).Height = 16.0!
        Me.spdARoom_Sheet1.Rows.Get(6).Height = 16.0!
        Me.spdARoom_Sheet1.Rows.Get(7).Height = 16.0!
        Me.spdARoom_Sheet1.Rows.Get(8).Height = 16.0!
        Me.spdARoom_Sheet1.Rows.Get(9).Height = 16.0!
        Me.spdARoom_Sheet1.Rows.Get(10).Height = 16.0!
        Me.spdARoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spdTitle
        '
        Me.spdTitle.AccessibleDescription = "spdTitle, Sheet1, Row 0, Column 0, "
        Me.spdTitle.AutoClipboard = False
        Me.spdTitle.BackColor = System.Drawing.SystemColors.Control
        Me.spdTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spdTitle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTitle.Location = New System.Drawing.Point(12, 28)
        Me.spdTitle.MoveActiveOnFocus = False
        Me.spdTitle.Name = "spdTitle"
        NamedStyle30.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        NamedStyle30.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle30.Locked = True
        NamedStyle30.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle30.Parent = "DataAreaDefault"
        NamedStyle30.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        TextCellType23.MaxLength = 20
        NamedStyle31.CellType = TextCellType23
        NamedStyle31.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        NamedStyle31.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle31.Locked = True
        NamedStyle31.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle31.Parent = "DataAreaDefault"
        NamedStyle31.Renderer = TextCellType23
        NamedStyle31.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        TextCellType24.MaxLength = 20
        NamedStyle32.CellType = TextCellType24
        NamedStyle32.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle32.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle32.Renderer = TextCellType24
        NamedStyle32.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle33.Border = ComplexBorder35
        NamedStyle33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle33.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle33.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle33.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle34.Border = ComplexBorder36
        NamedStyle34.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle34.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle34.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle35.Border = ComplexBorder37
        NamedStyle35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle35.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle35.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle35.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle36.Border = ComplexBorder38
        NamedStyle36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle36.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle36.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle36.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle37.Border = ComplexBorder39
        NamedStyle37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle37.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle37.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle37.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle38.Border = ComplexBorder40
        NamedStyle38.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle38.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle38.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle39.Border = ComplexBorder41
        TextCellType25.MaxLength = 20
        NamedStyle39.CellType = TextCellType25
        NamedStyle39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle39.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle39.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle39.Renderer = TextCellType25
        NamedStyle39.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle40.Border = ComplexBorder42
        NamedStyle40.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle40.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle40.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle41.Border = ComplexBorder43
        TextCellType26.MaxLength = 20
        NamedStyle41.CellType = TextCellType26
        NamedStyle41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle41.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle41.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle41.Renderer = TextCellType26
        NamedStyle41.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle42.Border = ComplexBorder44
        NamedStyle42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle42.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle42.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle42.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle43.Border = ComplexBorder45
        NamedStyle43.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle43.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle43.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle44.Border = ComplexBorder46
        TextCellType27.MaxLength = 20
        NamedStyle44.CellType = TextCellType27
        NamedStyle44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle44.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle44.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle44.Renderer = TextCellType27
        NamedStyle44.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle45.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle45.Border = ComplexBorder47
        NamedStyle45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle45.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle45.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle45.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle46.Border = ComplexBorder48
        NamedStyle46.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle46.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle46.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTitle.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle30, NamedStyle31, NamedStyle32, NamedStyle33, NamedStyle34, NamedStyle35, NamedStyle36, NamedStyle37, NamedStyle38, NamedStyle39, NamedStyle40, NamedStyle41, NamedStyle42, NamedStyle43, NamedStyle44, NamedStyle45, NamedStyle46})
        Me.spdTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdTitle.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTitle_Sheet1})
        Me.spdTitle.Size = New System.Drawing.Size(559, 34)
        Me.spdTitle.TabIndex = 12
        Me.spdTitle.TabStop = False
        TipAppearance3.BackColor = System.Drawing.SystemColors.Info
        TipAppearance3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance3.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdTitle.TextTipAppearance = TipAppearance3
        Me.spdTitle.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spdTitle_Sheet1
        '
        Me.spdTitle_Sheet1.Reset()
        Me.spdTitle_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spdTitle_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdTitle_Sheet1.ColumnCount = 11
        Me.spdTitle_Sheet1.RowCount = 2
        Me.spdTitle_Sheet1.AutoCalculation = False
        Me.spdTitle_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 0).Border = ComplexBorder49
        Me.spdTitle_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 1).Border = ComplexBorder50
        Me.spdTitle_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 1).RowSpan = 2
        Me.spdTitle_Sheet1.Cells.Get(0, 1).Value = "階"
        Me.spdTitle_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(0, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 2).Border = ComplexBorder51
        Me.spdTitle_Sheet1.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(0, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 2).RowSpan = 2
        Me.spdTitle_Sheet1.Cells.Get(0, 2).Value = "室記号"
        Me.spdTitle_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(0, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 3).Border = ComplexBorder52
        Me.spdTitle_Sheet1.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(0, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 3).Value = "面　積"
        Me.spdTitle_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(0, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 4).Border = ComplexBorder53
        Me.spdTitle_Sheet1.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(0, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 4).Value = "容　積"
        Me.spdTitle_Sheet1.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(0, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 5).Border = ComplexBorder54
        Me.spdTitle_Sheet1.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(0, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(0, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 6).Border = ComplexBorder55
        Me.spdTitle_Sheet1.Cells.Get(0, 6).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(0, 6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 6).Value = "空　調"
        Me.spdTitle_Sheet1.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(0, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 7).Border = ComplexBorder56
        Me.spdTitle_Sheet1.Cells.Get(0, 7).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(0, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(0, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 8).Border = ComplexBorder57
        TextCellType28.MaxLength = 20
        Me.spdTitle_Sheet1.Cells.Get(0, 8).CellType = TextCellType28
        Me.spdTitle_Sheet1.Cells.Get(0, 8).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(0, 8).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTitle_Sheet1.Cells.Get(0, 8).Value = "換 "
        Me.spdTitle_Sheet1.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(0, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 9).Border = ComplexBorder58
        TextCellType29.MaxLength = 20
        Me.spdTitle_Sheet1.Cells.Get(0, 9).CellType = TextCellType29
        Me.spdTitle_Sheet1.Cells.Get(0, 9).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(0, 9).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdTitle_Sheet1.Cells.Get(0, 9).Value = " 気"
        Me.spdTitle_Sheet1.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(0, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 10).Border = ComplexBorder59
        Me.spdTitle_Sheet1.Cells.Get(0, 10).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(0, 10).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 10).RowSpan = 2
        Me.spdTitle_Sheet1.Cells.Get(0, 10).Value = "収支"
        Me.spdTitle_Sheet1.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 0).Border = ComplexBorder60
        Me.spdTitle_Sheet1.Cells.Get(1, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 1).Border = ComplexBorder61
        Me.spdTitle_Sheet1.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(1, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 2).Border = ComplexBorder62
        Me.spdTitle_Sheet1.Cells.Get(1, 2).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(1, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 3).Border = ComplexBorder63
        TextCellType30.MaxLength = 20
        Me.spdTitle_Sheet1.Cells.Get(1, 3).CellType = TextCellType30
        Me.spdTitle_Sheet1.Cells.Get(1, 3).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(1, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTitle_Sheet1.Cells.Get(1, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 4).Border = ComplexBorder64
        Me.spdTitle_Sheet1.Cells.Get(1, 4).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(1, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 5).Border = ComplexBorder65
        Me.spdTitle_Sheet1.Cells.Get(1, 5).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(1, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 5).Value = "ＯＡ"
        Me.spdTitle_Sheet1.Cells.Get(1, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(1, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 6).Border = ComplexBorder66
        Me.spdTitle_Sheet1.Cells.Get(1, 6).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(1, 6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 6).Value = "ＳＡ"
        Me.spdTitle_Sheet1.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(1, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 7).Border = ComplexBorder67
        Me.spdTitle_Sheet1.Cells.Get(1, 7).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(1, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 7).Value = "ＲＡ"
        Me.spdTitle_Sheet1.Cells.Get(1, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(1, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 8).Border = ComplexBorder68
        Me.spdTitle_Sheet1.Cells.Get(1, 8).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(1, 8).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 8).Value = "ＳＡ"
        Me.spdTitle_Sheet1.Cells.Get(1, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(1, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 9).Border = ComplexBorder69
        Me.spdTitle_Sheet1.Cells.Get(1, 9).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(1, 9).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 9).Value = "ＥＡ"
        Me.spdTitle_Sheet1.Cells.Get(1, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(1, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(1, 10).Border = ComplexBorder70
        Me.spdTitle_Sheet1.Cells.Get(1, 10).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle_Sheet1.Cells.Get(1, 10).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "階"
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "室記号"
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "面積"
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "容積"
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "ＯＡ"
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "ＳＡ"
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "ＲＡ"
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "ＳＡ"
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "ＥＡ"
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "収支"
        Me.spdTitle_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdTitle_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.spdTitle_Sheet1.ColumnHeader.Visible = False
        Me.spdTitle_Sheet1.Columns.Default.Resizable = False
        Me.spdTitle_Sheet1.Columns.Get(0).StyleName = "Text600633529435226718750"
        Me.spdTitle_Sheet1.Columns.Get(0).Width = 26.0!
        Me.spdTitle_Sheet1.Columns.Get(1).Label = "階"
        Me.spdTitle_Sheet1.Columns.Get(1).StyleName = "Text600633529435226718750"
        Me.spdTitle_Sheet1.Columns.Get(1).Width = 22.0!
        Me.spdTitle_Sheet1.Columns.Get(2).Label = "室記号"
        Me.spdTitle_Sheet1.Columns.Get(2).StyleName = "Text600633529435226718750"
        Me.spdTitle_Sheet1.Columns.Get(2).Width = 48.0!
        Me.spdTitle_Sheet1.Columns.Get(3).Label = "面積"
        Me.spdTitle_Sheet1.Columns.Get(3).StyleName = "Text600633529435226718750"
        Me.spdTitle_Sheet1.Columns.Get(3).Width = 56.0!
        Me.spdTitle_Sheet1.Columns.Get(4).Label = "容積"
        Me.spdTitle_Sheet1.Columns.Get(4).StyleName = "Text600633529435226718750"
        Me.spdTitle_Sheet1.Columns.Get(4).Width = 61.0!
        Me.spdTitle_Sheet1.Columns.Get(5).Label = "ＯＡ"
        Me.spdTitle_Sheet1.Columns.Get(5).StyleName = "Text600633529435226718750"
        Me.spdTitle_Sheet1.Columns.Get(5).Width = 56.0!
        Me.spdTitle_Sheet1.Columns.Get(6).Label = "ＳＡ"
        Me.spdTitle_Sheet1.Columns.Get(6).StyleName = "Text600633529435226718750"
        Me.spdTitle_Sheet1.Columns.Get(6).Width = 56.0!
        Me.spdTitle_Sheet1.Columns.Get(7).Label = "ＲＡ"
        Me.spdTitle_Sheet1.Columns.Get(7).StyleName = "Text600633529435226718750"
        Me.spdTitle_Sheet1.Columns.Get(7).Width = 56.0!
        Me.spdTitle_Sheet1.Columns.Get(8).Label = "ＳＡ"
        Me.spdTitle_Sheet1.Columns.Get(8).StyleName = "Text600633529435226718750"
        Me.spdTitle_Sheet1.Columns.Get(8).Width = 56.0!
        Me.spdTitle_Sheet1.Columns.Get(9).Label = "ＥＡ"
        Me.spdTitle_Sheet1.Columns.Get(9).StyleName = "Text600633529435226718750"
        Me.spdTitle_Sheet1.Columns.Get(9).Width = 56.0!
        Me.spdTitle_Sheet1.Columns.Get(10).Label = "収支"
        Me.spdTitle_Sheet1.Columns.Get(10).StyleName = "Text600633529435226718750"
        Me.spdTitle_Sheet1.Columns.Get(10).Width = 56.0!
        Me.spdTitle_Sheet1.DefaultStyleName = "Text357633529435226718750"
        Me.spdTitle_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdTitle_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.spdTitle_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdTitle_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.spdTitle_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdTitle_Sheet1.RowHeader.Visible = False
        Me.spdTitle_Sheet1.Rows.Default.Resizable = False
        Me.spdTitle_Sheet1.Rows.Get(0).CellType = TextCellType31
        Me.spdTitle_Sheet1.Rows.Get(0).Height = 16.0!
        Me.spdTitle_Sheet1.Rows.Get(1).CellType = TextCellType32
        Me.spdTitle_Sheet1.Rows.Get(1).Height = 16.0!
        Me.spdTitle_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdTitle_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmdAddKanki
        '
        Me.cmdAddKanki.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddKanki.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddKanki.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdAddKanki.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddKanki.Location = New System.Drawing.Point(12, 0)
        Me.cmdAddKanki.Name = "cmdAddKanki"
        Me.cmdAddKanki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAddKanki.Size = New System.Drawing.Size(105, 25)
        Me.cmdAddKanki.TabIndex = 0
        Me.cmdAddKanki.Text = "換気室追加"
        Me.cmdAddKanki.UseVisualStyleBackColor = False
        '
        'cmdDELETE
        '
        Me.cmdDELETE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDELETE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDELETE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdDELETE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDELETE.Location = New System.Drawing.Point(128, 0)
        Me.cmdDELETE.Name = "cmdDELETE"
        Me.cmdDELETE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDELETE.Size = New System.Drawing.Size(105, 25)
        Me.cmdDELETE.TabIndex = 1
        Me.cmdDELETE.Text = "換気室削除"
        Me.cmdDELETE.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(430, 327)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(510, 327)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 4
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'stbHeading
        '
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(600, 22)
        Me.stbHeading.SizingGrip = False
        Me.stbHeading.TabIndex = 5
        '
        '_stbHeading_Panel1
        '
        Me._stbHeading_Panel1.AutoSize = False
        Me._stbHeading_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbHeading_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel1.Name = "_stbHeading_Panel1"
        Me._stbHeading_Panel1.Size = New System.Drawing.Size(67, 22)
        Me._stbHeading_Panel1.Text = "系統記号"
        Me._stbHeading_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbHeading_Panel1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbHeading_Panel2
        '
        Me._stbHeading_Panel2.AutoSize = False
        Me._stbHeading_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbHeading_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel2.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel2.Name = "_stbHeading_Panel2"
        Me._stbHeading_Panel2.Size = New System.Drawing.Size(86, 20)
        Me._stbHeading_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel3
        '
        Me._stbHeading_Panel3.AutoSize = False
        Me._stbHeading_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbHeading_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel3.Name = "_stbHeading_Panel3"
        Me._stbHeading_Panel3.Size = New System.Drawing.Size(67, 22)
        Me._stbHeading_Panel3.Text = "系統名称"
        Me._stbHeading_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbHeading_Panel3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbHeading_Panel4
        '
        Me._stbHeading_Panel4.AutoSize = False
        Me._stbHeading_Panel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbHeading_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel4.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel4.Name = "_stbHeading_Panel4"
        Me._stbHeading_Panel4.Size = New System.Drawing.Size(174, 20)
        Me._stbHeading_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.SystemColors.Control
        Me.lblMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMessage.Location = New System.Drawing.Point(5, 332)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(419, 27)
        Me.lblMessage.TabIndex = 6
        '
        'frmASelRoom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(600, 362)
        Me.ControlBox = False
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.stbHeading)
        Me.Controls.Add(Me.lblMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(77, 117)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmASelRoom"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "エアバランス"
        Me.Picture1.ResumeLayout(False)
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTotal_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdARoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdARoom_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTitle_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region
End Class
