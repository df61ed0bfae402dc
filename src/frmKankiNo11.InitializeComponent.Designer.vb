Partial Class frmKankiNo11
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナによって生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529524641250000", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text502633529524641250000", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static752633529524641406250")
        Dim BevelBorder1 As FarPoint.Win.BevelBorder = New FarPoint.Win.BevelBorder(FarPoint.Win.BevelBorderType.Raised, System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.Empty)
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text807633529524641406250")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number922633529524641875000")
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font938633529524641875000")
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Button1037633529524642031250")
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1282633529524642031250")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1829633529524642031250")
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1915633529524642187500")
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1937633529524642187500")
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2345633529524642187500")
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2385633529524642343750")
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font2417633529524642500000")
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text2475633529524642656250")
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Button2619633529524642656250")
        Dim ButtonCellType2 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim NamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color2641633529524642656250")
        Dim NamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number2704633529524642812500")
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NamedStyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color2868633529524642812500")
        Dim NamedStyle21 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color2906633529524642812500")
        Dim NamedStyle22 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx3001633529524642812500")
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim NamedStyle23 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color3297633529524642968750")
        Dim NamedStyle24 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx859633529524643750000")
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle25 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static915633529524643750000")
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle26 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx953633529524643750000")
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle27 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1029633529524643906250")
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle28 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1105633529524643906250")
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle29 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1161633529524643906250")
        Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle30 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1839633529524644375000")
        Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle31 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1989633529524644375000")
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle32 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2051633529524644531250")
        Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle33 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2107633529524644531250")
        Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle34 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2145633529524644531250")
        Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle35 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2221633529524644687500")
        Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim ComplexBorder16 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder17 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder18 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder19 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder20 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder21 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder22 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder23 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder24 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder25 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ButtonCellType3 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim ComplexBorder26 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder27 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder28 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder29 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder30 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder31 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder32 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder33 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder34 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder35 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.Control), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder36 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.Control), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder37 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.Control), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder38 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.Control), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder39 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.Control), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder40 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.Control), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder41 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.Control), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder42 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.Control), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder43 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.Control), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder44 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.Control), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder45 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.SystemColors.Control), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder46 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder47 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder48 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder49 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder50 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NamedStyle36 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529524305312500", "DataAreaDefault")
        Dim NamedStyle37 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text357633529524305781250", "DataAreaDefault")
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._picUNIT_5 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_4 = New System.Windows.Forms.PictureBox()
        Me._lblKNo11_5 = New System.Windows.Forms.Label()
        Me._lblKNo11_4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me._lblKNo11_2 = New System.Windows.Forms.Label()
        Me._lblKNo11_3 = New System.Windows.Forms.Label()
        Me.spdTable = New FarPoint.Win.Spread.FpSpread()
        Me.spdTable_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.vaSpread1 = New FarPoint.Win.Spread.FpSpread()
        Me.vaSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me._txtt_1 = New System.Windows.Forms.TextBox()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me._picUNIT_6 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_7 = New System.Windows.Forms.PictureBox()
        Me._txtt_0 = New System.Windows.Forms.TextBox()
        Me._fraV_0 = New System.Windows.Forms.GroupBox()
        Me._txtV_0 = New System.Windows.Forms.TextBox()
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
        Me._lblV_0 = New System.Windows.Forms.Label()
        Me._lblKNo6_12 = New System.Windows.Forms.Label()
        Me._lblKNo6_11 = New System.Windows.Forms.Label()
        Me._fraV_1 = New System.Windows.Forms.GroupBox()
        Me._txtV_1 = New System.Windows.Forms.TextBox()
        Me._picUNIT_3 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_2 = New System.Windows.Forms.PictureBox()
        Me._lblKNo6_13 = New System.Windows.Forms.Label()
        Me._lblKNo6_14 = New System.Windows.Forms.Label()
        Me._lblV_1 = New System.Windows.Forms.Label()
        Me._lblKNo11_14 = New System.Windows.Forms.Label()
        Me._lblKNo11_12 = New System.Windows.Forms.Label()
        Me._lblKNo11_11 = New System.Windows.Forms.Label()
        Me._lblKNo11_9 = New System.Windows.Forms.Label()
        Me._lblKNo11_8 = New System.Windows.Forms.Label()
        Me._lblKNo11_7 = New System.Windows.Forms.Label()
        Me._lblKNo11_10 = New System.Windows.Forms.Label()
        Me._lblKNo11_6 = New System.Windows.Forms.Label()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.stbHeading = New System.Windows.Forms.StatusStrip()
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.Frame1.SuspendLayout()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.spdTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_0.SuspendLayout()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_1.SuspendLayout()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stbHeading.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._picUNIT_5)
        Me.Frame1.Controls.Add(Me._picUNIT_4)
        Me.Frame1.Controls.Add(Me._lblKNo11_5)
        Me.Frame1.Controls.Add(Me._lblKNo11_4)
        Me.Frame1.Controls.Add(Me.Panel1)
        Me.Frame1.Controls.Add(Me.spdTable)
        Me.Frame1.Controls.Add(Me.vaSpread1)
        Me.Frame1.Controls.Add(Me._txtt_1)
        Me.Frame1.Controls.Add(Me.cmdDelete)
        Me.Frame1.Controls.Add(Me._picUNIT_6)
        Me.Frame1.Controls.Add(Me._picUNIT_7)
        Me.Frame1.Controls.Add(Me._txtt_0)
        Me.Frame1.Controls.Add(Me._fraV_0)
        Me.Frame1.Controls.Add(Me._fraV_1)
        Me.Frame1.Controls.Add(Me._lblKNo11_14)
        Me.Frame1.Controls.Add(Me._lblKNo11_12)
        Me.Frame1.Controls.Add(Me._lblKNo11_11)
        Me.Frame1.Controls.Add(Me._lblKNo11_9)
        Me.Frame1.Controls.Add(Me._lblKNo11_8)
        Me.Frame1.Controls.Add(Me._lblKNo11_7)
        Me.Frame1.Controls.Add(Me._lblKNo11_10)
        Me.Frame1.Controls.Add(Me._lblKNo11_6)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 18)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(569, 319)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        '
        '_picUNIT_5
        '
        Me._picUNIT_5.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_5.Enabled = False
        Me._picUNIT_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_5.Location = New System.Drawing.Point(248, 100)
        Me._picUNIT_5.Name = "_picUNIT_5"
        Me._picUNIT_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_5.Size = New System.Drawing.Size(66, 18)
        Me._picUNIT_5.TabIndex = 26
        Me._picUNIT_5.TabStop = False
        Me._picUNIT_5.Tag = "1"
        '
        '_picUNIT_4
        '
        Me._picUNIT_4.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_4.Enabled = False
        Me._picUNIT_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_4.Location = New System.Drawing.Point(248, 83)
        Me._picUNIT_4.Name = "_picUNIT_4"
        Me._picUNIT_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_4.Size = New System.Drawing.Size(66, 18)
        Me._picUNIT_4.TabIndex = 27
        Me._picUNIT_4.TabStop = False
        Me._picUNIT_4.Tag = "1"
        '
        '_lblKNo11_5
        '
        Me._lblKNo11_5.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_5.Location = New System.Drawing.Point(16, 100)
        Me._lblKNo11_5.Name = "_lblKNo11_5"
        Me._lblKNo11_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_5.Size = New System.Drawing.Size(189, 17)
        Me._lblKNo11_5.TabIndex = 29
        Me._lblKNo11_5.Text = "ＱG：発電機の冷却用空気量"
        '
        '_lblKNo11_4
        '
        Me._lblKNo11_4.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_4.Location = New System.Drawing.Point(16, 84)
        Me._lblKNo11_4.Name = "_lblKNo11_4"
        Me._lblKNo11_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_4.Size = New System.Drawing.Size(233, 17)
        Me._lblKNo11_4.TabIndex = 30
        Me._lblKNo11_4.Text = "ＱE：ガスタービン機関冷却用空気量"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me._lblKNo11_2)
        Me.Panel1.Controls.Add(Me._lblKNo11_3)
        Me.Panel1.Location = New System.Drawing.Point(8, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(271, 49)
        Me.Panel1.TabIndex = 41
        '
        '_lblKNo11_2
        '
        Me._lblKNo11_2.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_2.Font = New System.Drawing.Font("ＭＳ 明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_2.Location = New System.Drawing.Point(7, 8)
        Me._lblKNo11_2.Name = "_lblKNo11_2"
        Me._lblKNo11_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_2.Size = New System.Drawing.Size(197, 16)
        Me._lblKNo11_2.TabIndex = 42
        Me._lblKNo11_2.Text = "Ｑ1＝3600×ＱC＋0.95×Ｑ2"
        '
        '_lblKNo11_3
        '
        Me._lblKNo11_3.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_3.Location = New System.Drawing.Point(8, 24)
        Me._lblKNo11_3.Name = "_lblKNo11_3"
        Me._lblKNo11_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_3.Size = New System.Drawing.Size(256, 17)
        Me._lblKNo11_3.TabIndex = 41
        Me._lblKNo11_3.Text = "Ｑ2＝60×［ＱD＋1.05×（ＱE＋ＱG）］"
        '
        'spdTable
        '
        Me.spdTable.AccessibleDescription = "spdTable, Sheet1, Row 0, Column 0, "
        Me.spdTable.AllowCellOverflow = True
        Me.spdTable.BackColor = System.Drawing.SystemColors.Control
        Me.spdTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdTable.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentColumn
        Me.spdTable.EditModeReplace = True
        Me.spdTable.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTable.Location = New System.Drawing.Point(6, 180)
        Me.spdTable.Name = "spdTable"
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType1.MaxLength = 60
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle3.Locked = True
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle4.Border = BevelBorder1
        TextCellType2.Static = True
        NamedStyle4.CellType = TextCellType2
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle4.Locked = True
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Renderer = TextCellType2
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType3.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType3.MaxLength = 5
        NamedStyle5.CellType = TextCellType3
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.Renderer = TextCellType3
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NumberCellType1.MaximumValue = 9999.0R
        NumberCellType1.MinimumValue = 1.0R
        NamedStyle6.CellType = NumberCellType1
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Renderer = NumberCellType1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!)
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        ButtonCellType1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        ButtonCellType1.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType1.DarkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        ButtonCellType1.ShadowSize = 2
        ButtonCellType1.Text = "..."
        ButtonCellType1.TextAlign = FarPoint.Win.ButtonTextAlign.TextTopPictureBottom
        ButtonCellType1.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle8.CellType = ButtonCellType1
        NamedStyle8.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!)
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.Renderer = ButtonCellType1
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType4.MaxLength = 7
        NamedStyle9.CellType = TextCellType4
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle9.Locked = True
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.Renderer = TextCellType4
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        NamedStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle10.Locked = True
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        TextCellType5.MaxLength = 8
        NamedStyle11.CellType = TextCellType5
        NamedStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle11.Locked = True
        NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle11.Renderer = TextCellType5
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        NamedStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle13.Border = ComplexBorder1
        NamedStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle14.Border = ComplexBorder2
        TextCellType6.Static = True
        NamedStyle14.CellType = TextCellType6
        NamedStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle14.Renderer = TextCellType6
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType7.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType7.MaxLength = 5
        NamedStyle16.CellType = TextCellType7
        NamedStyle16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle16.Renderer = TextCellType7
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        ButtonCellType2.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        ButtonCellType2.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType2.DarkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        ButtonCellType2.ShadowSize = 2
        ButtonCellType2.Text = "..."
        ButtonCellType2.TextAlign = FarPoint.Win.ButtonTextAlign.TextTopPictureBottom
        ButtonCellType2.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle17.CellType = ButtonCellType2
        NamedStyle17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle17.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle17.Renderer = ButtonCellType2
        NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(171, Byte), Integer))
        NamedStyle18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle18.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NumberCellType2.MaximumValue = 9999.0R
        NumberCellType2.MinimumValue = 0.0R
        NamedStyle19.CellType = NumberCellType2
        NamedStyle19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle19.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle19.Renderer = NumberCellType2
        NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(176, Byte), Integer))
        NamedStyle20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle20.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(176, Byte), Integer))
        NamedStyle21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle21.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle21.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle21.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle22.Border = ComplexBorder3
        NamedStyle22.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle22.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle22.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(171, Byte), Integer))
        NamedStyle23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle23.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle23.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle23.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle24.Border = ComplexBorder4
        NamedStyle24.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle24.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle24.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle24.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle25.Border = ComplexBorder5
        TextCellType8.Static = True
        NamedStyle25.CellType = TextCellType8
        NamedStyle25.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle25.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle25.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle25.Renderer = TextCellType8
        NamedStyle25.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle26.Border = ComplexBorder6
        NamedStyle26.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle26.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle26.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle26.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle27.Border = ComplexBorder7
        NamedStyle27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle27.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle27.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle27.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle28.Border = ComplexBorder8
        NamedStyle28.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle28.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle28.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle29.Border = ComplexBorder9
        TextCellType9.Static = True
        NamedStyle29.CellType = TextCellType9
        NamedStyle29.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle29.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle29.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle29.Renderer = TextCellType9
        NamedStyle29.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle30.Border = ComplexBorder10
        NamedStyle30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle30.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle30.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle30.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle31.Border = ComplexBorder11
        TextCellType10.Static = True
        NamedStyle31.CellType = TextCellType10
        NamedStyle31.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle31.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle31.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle31.Renderer = TextCellType10
        NamedStyle31.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle32.Border = ComplexBorder12
        NamedStyle32.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle32.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle32.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle32.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle33.Border = ComplexBorder13
        TextCellType11.Static = True
        NamedStyle33.CellType = TextCellType11
        NamedStyle33.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle33.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle33.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle33.Renderer = TextCellType11
        NamedStyle33.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(176, Byte), Integer))
        NamedStyle34.Border = ComplexBorder14
        NamedStyle34.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle34.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle34.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle34.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(176, Byte), Integer))
        NamedStyle35.Border = ComplexBorder15
        NamedStyle35.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle35.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle35.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle35.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdTable.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8, NamedStyle9, NamedStyle10, NamedStyle11, NamedStyle12, NamedStyle13, NamedStyle14, NamedStyle15, NamedStyle16, NamedStyle17, NamedStyle18, NamedStyle19, NamedStyle20, NamedStyle21, NamedStyle22, NamedStyle23, NamedStyle24, NamedStyle25, NamedStyle26, NamedStyle27, NamedStyle28, NamedStyle29, NamedStyle30, NamedStyle31, NamedStyle32, NamedStyle33, NamedStyle34, NamedStyle35})
        Me.spdTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdTable.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTable_Sheet1})
        Me.spdTable.Size = New System.Drawing.Size(543, 77)
        Me.spdTable.TabIndex = 0
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdTable.TextTipAppearance = TipAppearance1
        Me.spdTable.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTable.SetViewportTopRow(0, 0, 5)
        Me.spdTable.SetActiveViewport(0, -1, 0)
        '
        'spdTable_Sheet1
        '
        Me.spdTable_Sheet1.Reset()
        Me.spdTable_Sheet1.SheetName = "Sheet1"
        Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdTable_Sheet1.ColumnCount = 16
        Me.spdTable_Sheet1.RowCount = 5
        Me.spdTable_Sheet1.AutoCalculation = False
        Me.spdTable_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(0, 0).Border = ComplexBorder16
        TextCellType12.Static = True
        Me.spdTable_Sheet1.Cells.Get(0, 0).CellType = TextCellType12
        Me.spdTable_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 0).Value = "1"
        Me.spdTable_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 4).StyleName = "Font2417633529524642500000"
        Me.spdTable_Sheet1.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 6).StyleName = "Button2619633529524642656250"
        Me.spdTable_Sheet1.Cells.Get(0, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(0, 7).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(0, 8).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 9).StyleName = "Font2417633529524642500000"
        Me.spdTable_Sheet1.Cells.Get(0, 10).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 11).StyleName = "Font2417633529524642500000"
        Me.spdTable_Sheet1.Cells.Get(0, 12).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 13).StyleName = "Font2417633529524642500000"
        Me.spdTable_Sheet1.Cells.Get(0, 14).BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(0, 14).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 14).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(0, 15).BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(0, 15).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 15).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(1, 0).Border = ComplexBorder17
        TextCellType13.Static = True
        Me.spdTable_Sheet1.Cells.Get(1, 0).CellType = TextCellType13
        Me.spdTable_Sheet1.Cells.Get(1, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 0).Value = "2"
        Me.spdTable_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 4).StyleName = "Font2417633529524642500000"
        Me.spdTable_Sheet1.Cells.Get(1, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 6).StyleName = "Button2619633529524642656250"
        Me.spdTable_Sheet1.Cells.Get(1, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(1, 7).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(1, 8).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 9).StyleName = "Font2417633529524642500000"
        Me.spdTable_Sheet1.Cells.Get(1, 10).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 11).StyleName = "Font2417633529524642500000"
        Me.spdTable_Sheet1.Cells.Get(1, 12).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 13).StyleName = "Font2417633529524642500000"
        Me.spdTable_Sheet1.Cells.Get(1, 14).BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(1, 14).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 14).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(1, 15).BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(1, 15).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 15).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(2, 0).Border = ComplexBorder18
        TextCellType14.Static = True
        Me.spdTable_Sheet1.Cells.Get(2, 0).CellType = TextCellType14
        Me.spdTable_Sheet1.Cells.Get(2, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 0).Value = "3"
        Me.spdTable_Sheet1.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 4).StyleName = "Font2417633529524642500000"
        Me.spdTable_Sheet1.Cells.Get(2, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 6).StyleName = "Button2619633529524642656250"
        Me.spdTable_Sheet1.Cells.Get(2, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(2, 7).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(2, 8).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 9).StyleName = "Font2417633529524642500000"
        Me.spdTable_Sheet1.Cells.Get(2, 10).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 11).StyleName = "Font2417633529524642500000"
        Me.spdTable_Sheet1.Cells.Get(2, 12).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 13).StyleName = "Font2417633529524642500000"
        Me.spdTable_Sheet1.Cells.Get(2, 14).BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(2, 14).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 14).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(2, 15).BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(2, 15).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 15).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(3, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(3, 0).Border = ComplexBorder19
        TextCellType15.Static = True
        Me.spdTable_Sheet1.Cells.Get(3, 0).CellType = TextCellType15
        Me.spdTable_Sheet1.Cells.Get(3, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 0).Value = "4"
        Me.spdTable_Sheet1.Cells.Get(3, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 1).Border = ComplexBorder20
        Me.spdTable_Sheet1.Cells.Get(3, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 2).Border = ComplexBorder21
        Me.spdTable_Sheet1.Cells.Get(3, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 3).Border = ComplexBorder22
        Me.spdTable_Sheet1.Cells.Get(3, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 4).Border = ComplexBorder23
        Me.spdTable_Sheet1.Cells.Get(3, 4).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 5).Border = ComplexBorder24
        Me.spdTable_Sheet1.Cells.Get(3, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 6).Border = ComplexBorder25
        ButtonCellType3.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        ButtonCellType3.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType3.DarkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        ButtonCellType3.ShadowSize = 2
        ButtonCellType3.Text = "..."
        ButtonCellType3.TextAlign = FarPoint.Win.ButtonTextAlign.TextTopPictureBottom
        ButtonCellType3.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(3, 6).CellType = ButtonCellType3
        Me.spdTable_Sheet1.Cells.Get(3, 6).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(3, 7).Border = ComplexBorder26
        Me.spdTable_Sheet1.Cells.Get(3, 7).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(3, 8).Border = ComplexBorder27
        Me.spdTable_Sheet1.Cells.Get(3, 8).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 9).Border = ComplexBorder28
        Me.spdTable_Sheet1.Cells.Get(3, 9).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 10).Border = ComplexBorder29
        Me.spdTable_Sheet1.Cells.Get(3, 10).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 11).Border = ComplexBorder30
        Me.spdTable_Sheet1.Cells.Get(3, 11).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 12).Border = ComplexBorder31
        Me.spdTable_Sheet1.Cells.Get(3, 12).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 13).Border = ComplexBorder32
        Me.spdTable_Sheet1.Cells.Get(3, 13).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 14).BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(3, 14).Border = ComplexBorder33
        Me.spdTable_Sheet1.Cells.Get(3, 14).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 14).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(3, 15).BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(3, 15).Border = ComplexBorder34
        Me.spdTable_Sheet1.Cells.Get(3, 15).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 15).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(4, 0).Border = ComplexBorder35
        TextCellType16.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 0).CellType = TextCellType16
        Me.spdTable_Sheet1.Cells.Get(4, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdTable_Sheet1.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(4, 1).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(4, 1).Border = ComplexBorder36
        Me.spdTable_Sheet1.Cells.Get(4, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 2).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(4, 2).Border = ComplexBorder37
        Me.spdTable_Sheet1.Cells.Get(4, 2).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 3).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(4, 3).Border = ComplexBorder38
        TextCellType17.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 3).CellType = TextCellType17
        Me.spdTable_Sheet1.Cells.Get(4, 3).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdTable_Sheet1.Cells.Get(4, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(4, 4).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(4, 4).Border = ComplexBorder39
        TextCellType18.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 4).CellType = TextCellType18
        Me.spdTable_Sheet1.Cells.Get(4, 4).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdTable_Sheet1.Cells.Get(4, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(4, 5).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(4, 5).Border = ComplexBorder40
        TextCellType19.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 5).CellType = TextCellType19
        Me.spdTable_Sheet1.Cells.Get(4, 5).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdTable_Sheet1.Cells.Get(4, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(4, 6).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(4, 6).Border = ComplexBorder41
        TextCellType20.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 6).CellType = TextCellType20
        Me.spdTable_Sheet1.Cells.Get(4, 6).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdTable_Sheet1.Cells.Get(4, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(4, 7).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(4, 7).Border = ComplexBorder42
        Me.spdTable_Sheet1.Cells.Get(4, 7).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 8).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(4, 8).Border = ComplexBorder43
        TextCellType21.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 8).CellType = TextCellType21
        Me.spdTable_Sheet1.Cells.Get(4, 8).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 8).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdTable_Sheet1.Cells.Get(4, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(4, 9).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(4, 9).Border = ComplexBorder44
        TextCellType22.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 9).CellType = TextCellType22
        Me.spdTable_Sheet1.Cells.Get(4, 9).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 9).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdTable_Sheet1.Cells.Get(4, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(4, 10).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(4, 10).Border = ComplexBorder45
        TextCellType23.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 10).CellType = TextCellType23
        Me.spdTable_Sheet1.Cells.Get(4, 10).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 10).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdTable_Sheet1.Cells.Get(4, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(4, 11).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 11).Border = ComplexBorder46
        TextCellType24.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 11).CellType = TextCellType24
        Me.spdTable_Sheet1.Cells.Get(4, 11).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 11).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdTable_Sheet1.Cells.Get(4, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(4, 12).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(4, 12).Border = ComplexBorder47
        TextCellType25.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 12).CellType = TextCellType25
        Me.spdTable_Sheet1.Cells.Get(4, 12).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 12).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 12).Value = "    計   "
        Me.spdTable_Sheet1.Cells.Get(4, 12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 13).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 13).Border = ComplexBorder48
        TextCellType26.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 13).CellType = TextCellType26
        Me.spdTable_Sheet1.Cells.Get(4, 13).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 13).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdTable_Sheet1.Cells.Get(4, 13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(4, 14).BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 14).Border = ComplexBorder49
        Me.spdTable_Sheet1.Cells.Get(4, 14).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(4, 14).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 15).BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 15).Border = ComplexBorder50
        Me.spdTable_Sheet1.Cells.Get(4, 15).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(4, 15).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Ａ1"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Ａ2"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "ｑ1"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "ｑ2"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "ＱD"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "ＱE"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "ＱG"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "ＱC"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "Ｑ1"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "Ｑ2"
        Me.spdTable_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.spdTable_Sheet1.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.Columns.Get(0).Label = " "
        Me.spdTable_Sheet1.Columns.Get(0).StyleName = "Static752633529524641406250"
        Me.spdTable_Sheet1.Columns.Get(0).Width = 22.0!
        Me.spdTable_Sheet1.Columns.Get(1).Label = "Ａ1"
        Me.spdTable_Sheet1.Columns.Get(1).StyleName = "Text807633529524641406250"
        Me.spdTable_Sheet1.Columns.Get(1).Width = 46.0!
        Me.spdTable_Sheet1.Columns.Get(2).Label = "Ａ2"
        Me.spdTable_Sheet1.Columns.Get(2).StyleName = "Text807633529524641406250"
        Me.spdTable_Sheet1.Columns.Get(2).Width = 46.0!
        TextCellType27.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType27.MaxLength = 5
        Me.spdTable_Sheet1.Columns.Get(3).CellType = TextCellType27
        Me.spdTable_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(3).Label = "ｑ1"
        Me.spdTable_Sheet1.Columns.Get(3).Width = 40.0!
        Me.spdTable_Sheet1.Columns.Get(4).StyleName = "Button1037633529524642031250"
        Me.spdTable_Sheet1.Columns.Get(4).Width = 19.0!
        TextCellType28.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType28.MaxLength = 5
        Me.spdTable_Sheet1.Columns.Get(5).CellType = TextCellType28
        Me.spdTable_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(5).Label = "ｑ2"
        Me.spdTable_Sheet1.Columns.Get(5).Width = 41.0!
        Me.spdTable_Sheet1.Columns.Get(6).StyleName = "Button1037633529524642031250"
        Me.spdTable_Sheet1.Columns.Get(6).Width = 19.0!
        Me.spdTable_Sheet1.Columns.Get(7).Label = "ＱD"
        Me.spdTable_Sheet1.Columns.Get(7).StyleName = "Text1282633529524642031250"
        Me.spdTable_Sheet1.Columns.Get(7).Width = 49.0!
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.MaximumValue = 9999.0R
        NumberCellType3.MinimumValue = 0.0R
        Me.spdTable_Sheet1.Columns.Get(8).CellType = NumberCellType3
        Me.spdTable_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(8).Label = "ＱE"
        Me.spdTable_Sheet1.Columns.Get(8).Width = 35.0!
        Me.spdTable_Sheet1.Columns.Get(9).StyleName = "Button1037633529524642031250"
        Me.spdTable_Sheet1.Columns.Get(9).Width = 19.0!
        NumberCellType4.DecimalPlaces = 0
        NumberCellType4.MaximumValue = 9999.0R
        NumberCellType4.MinimumValue = 0.0R
        Me.spdTable_Sheet1.Columns.Get(10).CellType = NumberCellType4
        Me.spdTable_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(10).Label = "ＱG"
        Me.spdTable_Sheet1.Columns.Get(10).Width = 36.0!
        Me.spdTable_Sheet1.Columns.Get(11).StyleName = "Button1037633529524642031250"
        Me.spdTable_Sheet1.Columns.Get(11).Width = 19.0!
        NumberCellType5.DecimalPlaces = 0
        NumberCellType5.MaximumValue = 999.0R
        NumberCellType5.MinimumValue = 0.0R
        Me.spdTable_Sheet1.Columns.Get(12).CellType = NumberCellType5
        Me.spdTable_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(12).Label = "ＱC"
        Me.spdTable_Sheet1.Columns.Get(12).Width = 31.0!
        Me.spdTable_Sheet1.Columns.Get(13).StyleName = "Button1037633529524642031250"
        Me.spdTable_Sheet1.Columns.Get(13).Width = 19.0!
        Me.spdTable_Sheet1.Columns.Get(14).Label = "Ｑ1"
        Me.spdTable_Sheet1.Columns.Get(14).StyleName = "Text1915633529524642187500"
        Me.spdTable_Sheet1.Columns.Get(14).Width = 50.0!
        Me.spdTable_Sheet1.Columns.Get(15).Label = "Ｑ2"
        Me.spdTable_Sheet1.Columns.Get(15).StyleName = "Text1915633529524642187500"
        Me.spdTable_Sheet1.Columns.Get(15).Width = 50.0!
        Me.spdTable_Sheet1.DefaultStyleName = "Text502633529524641250000"
        Me.spdTable_Sheet1.FrozenRowCount = 5
        Me.spdTable_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.spdTable_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdTable_Sheet1.Rows.Default.Resizable = False
        Me.spdTable_Sheet1.Rows.Get(0).Height = 15.0!
        Me.spdTable_Sheet1.Rows.Get(0).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(1).Height = 15.0!
        Me.spdTable_Sheet1.Rows.Get(1).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(2).Height = 15.0!
        Me.spdTable_Sheet1.Rows.Get(2).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(3).Height = 15.0!
        Me.spdTable_Sheet1.Rows.Get(3).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(4).Height = 15.0!
        Me.spdTable_Sheet1.Rows.Get(4).StyleName = "Style1"
        Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'vaSpread1
        '
        Me.vaSpread1.AccessibleDescription = "vaSpread1, Sheet1, Row 0, Column 0, "
        Me.vaSpread1.AutoClipboard = False
        Me.vaSpread1.BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vaSpread1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.vaSpread1.Location = New System.Drawing.Point(6, 162)
        Me.vaSpread1.MoveActiveOnFocus = False
        Me.vaSpread1.Name = "vaSpread1"
        NamedStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle36.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        NamedStyle36.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle36.Locked = False
        NamedStyle36.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle36.Parent = "DataAreaDefault"
        NamedStyle36.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        TextCellType29.MaxLength = 8
        NamedStyle37.CellType = TextCellType29
        NamedStyle37.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        NamedStyle37.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle37.Locked = False
        NamedStyle37.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle37.Parent = "DataAreaDefault"
        NamedStyle37.Renderer = TextCellType29
        NamedStyle37.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaSpread1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle36, NamedStyle37})
        Me.vaSpread1.RetainSelectionBlock = False
        Me.vaSpread1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vaSpread1.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.vaSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread1_Sheet1})
        Me.vaSpread1.Size = New System.Drawing.Size(543, 20)
        Me.vaSpread1.TabIndex = 39
        Me.vaSpread1.TabStop = False
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.vaSpread1.TextTipAppearance = TipAppearance2
        Me.vaSpread1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.vaSpread1.SetActiveViewport(0, -1, -1)
        '
        'vaSpread1_Sheet1
        '
        Me.vaSpread1_Sheet1.Reset()
        Me.vaSpread1_Sheet1.SheetName = "Sheet1"
        Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaSpread1_Sheet1.ColumnCount = 11
        Me.vaSpread1_Sheet1.RowCount = 0
        Me.vaSpread1_Sheet1.ActiveColumnIndex = -1
        Me.vaSpread1_Sheet1.ActiveRowIndex = -1
        Me.vaSpread1_Sheet1.AutoCalculation = False
        Me.vaSpread1_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Ａ1"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Ａ2"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "ｑ1"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "ｑ2"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "ＱD"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "ＱE"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "ＱG"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "ＱC"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "Ｑ1"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "Ｑ2"
        Me.vaSpread1_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaSpread1_Sheet1.ColumnHeader.Rows.Get(0).Height = 18.0!
        Me.vaSpread1_Sheet1.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.Columns.Get(0).Label = " "
        Me.vaSpread1_Sheet1.Columns.Get(0).Width = 23.0!
        Me.vaSpread1_Sheet1.Columns.Get(1).Label = "Ａ1"
        Me.vaSpread1_Sheet1.Columns.Get(1).Width = 45.0!
        Me.vaSpread1_Sheet1.Columns.Get(2).Label = "Ａ2"
        Me.vaSpread1_Sheet1.Columns.Get(2).Width = 45.0!
        Me.vaSpread1_Sheet1.Columns.Get(5).Label = "ＱD"
        Me.vaSpread1_Sheet1.Columns.Get(5).Width = 49.0!
        Me.vaSpread1_Sheet1.Columns.Get(6).Label = "ＱE"
        Me.vaSpread1_Sheet1.Columns.Get(6).Width = 54.0!
        Me.vaSpread1_Sheet1.Columns.Get(7).Label = "ＱG"
        Me.vaSpread1_Sheet1.Columns.Get(7).Width = 55.0!
        Me.vaSpread1_Sheet1.Columns.Get(8).Label = "ＱC"
        Me.vaSpread1_Sheet1.Columns.Get(8).Width = 50.0!
        Me.vaSpread1_Sheet1.Columns.Get(9).Label = "Ｑ1"
        Me.vaSpread1_Sheet1.Columns.Get(9).Width = 50.0!
        Me.vaSpread1_Sheet1.Columns.Get(10).Label = "Ｑ2"
        Me.vaSpread1_Sheet1.Columns.Get(10).Width = 50.0!
        Me.vaSpread1_Sheet1.DefaultStyleName = "Text357633529524305781250"
        Me.vaSpread1_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)))
        Me.vaSpread1_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.vaSpread1_Sheet1.RowHeader.Columns.Default.Resizable = True
        Me.vaSpread1_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.vaSpread1_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.vaSpread1_Sheet1.Rows.Default.Resizable = False
        Me.vaSpread1_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)))
        Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        '_txtt_1
        '
        Me._txtt_1.AcceptsReturn = True
        Me._txtt_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtt_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtt_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtt_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtt_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtt_1.Location = New System.Drawing.Point(508, 122)
        Me._txtt_1.MaxLength = 5
        Me._txtt_1.Name = "_txtt_1"
        Me._txtt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtt_1.Size = New System.Drawing.Size(53, 22)
        Me._txtt_1.TabIndex = 2
        Me._txtt_1.Tag = "5,1,-99.9,99.9"
        Me._txtt_1.Text = "0"
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(6, 138)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(61, 23)
        Me.cmdDelete.TabIndex = 3
        Me.cmdDelete.Text = "削除"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        '_picUNIT_6
        '
        Me._picUNIT_6.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_6.Enabled = False
        Me._picUNIT_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_6.Location = New System.Drawing.Point(248, 131)
        Me._picUNIT_6.Name = "_picUNIT_6"
        Me._picUNIT_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_6.Size = New System.Drawing.Size(66, 18)
        Me._picUNIT_6.TabIndex = 25
        Me._picUNIT_6.TabStop = False
        Me._picUNIT_6.Tag = "1"
        '
        '_picUNIT_7
        '
        Me._picUNIT_7.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_7.Enabled = False
        Me._picUNIT_7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_7.Location = New System.Drawing.Point(248, 66)
        Me._picUNIT_7.Name = "_picUNIT_7"
        Me._picUNIT_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_7.Size = New System.Drawing.Size(66, 18)
        Me._picUNIT_7.TabIndex = 24
        Me._picUNIT_7.TabStop = False
        Me._picUNIT_7.Tag = "1"
        '
        '_txtt_0
        '
        Me._txtt_0.AcceptsReturn = True
        Me._txtt_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtt_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtt_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtt_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtt_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtt_0.Location = New System.Drawing.Point(508, 102)
        Me._txtt_0.MaxLength = 5
        Me._txtt_0.Name = "_txtt_0"
        Me._txtt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtt_0.Size = New System.Drawing.Size(53, 22)
        Me._txtt_0.TabIndex = 1
        Me._txtt_0.Tag = "5,1,-99.9,99.9"
        Me._txtt_0.Text = "0"
        '
        '_fraV_0
        '
        Me._fraV_0.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_0.Controls.Add(Me._txtV_0)
        Me._fraV_0.Controls.Add(Me._picUNIT_1)
        Me._fraV_0.Controls.Add(Me._picUNIT_0)
        Me._fraV_0.Controls.Add(Me._lblV_0)
        Me._fraV_0.Controls.Add(Me._lblKNo6_12)
        Me._fraV_0.Controls.Add(Me._lblKNo6_11)
        Me._fraV_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_0.Location = New System.Drawing.Point(172, 259)
        Me._fraV_0.Name = "_fraV_0"
        Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_0.Size = New System.Drawing.Size(189, 56)
        Me._fraV_0.TabIndex = 12
        Me._fraV_0.TabStop = False
        Me._fraV_0.Text = "排気"
        '
        '_txtV_0
        '
        Me._txtV_0.AcceptsReturn = True
        Me._txtV_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtV_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtV_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtV_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtV_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtV_0.Location = New System.Drawing.Point(84, 32)
        Me._txtV_0.MaxLength = 6
        Me._txtV_0.Name = "_txtV_0"
        Me._txtV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtV_0.Size = New System.Drawing.Size(61, 22)
        Me._txtV_0.TabIndex = 4
        Me._txtV_0.Text = "0"
        '
        '_picUNIT_1
        '
        Me._picUNIT_1.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_1.Enabled = False
        Me._picUNIT_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_1.Location = New System.Drawing.Point(147, 34)
        Me._picUNIT_1.Name = "_picUNIT_1"
        Me._picUNIT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_1.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_1.TabIndex = 20
        Me._picUNIT_1.TabStop = False
        Me._picUNIT_1.Tag = "2"
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(147, 14)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_0.TabIndex = 19
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "2"
        '
        '_lblV_0
        '
        Me._lblV_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblV_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblV_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblV_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblV_0.Location = New System.Drawing.Point(84, 12)
        Me._lblV_0.Name = "_lblV_0"
        Me._lblV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblV_0.Size = New System.Drawing.Size(57, 17)
        Me._lblV_0.TabIndex = 23
        Me._lblV_0.Text = "0"
        Me._lblV_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo6_12
        '
        Me._lblKNo6_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo6_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo6_12.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo6_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo6_12.Location = New System.Drawing.Point(24, 35)
        Me._lblKNo6_12.Name = "_lblKNo6_12"
        Me._lblKNo6_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo6_12.Size = New System.Drawing.Size(65, 17)
        Me._lblKNo6_12.TabIndex = 22
        Me._lblKNo6_12.Text = "決定風量"
        '
        '_lblKNo6_11
        '
        Me._lblKNo6_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo6_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo6_11.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo6_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo6_11.Location = New System.Drawing.Point(24, 16)
        Me._lblKNo6_11.Name = "_lblKNo6_11"
        Me._lblKNo6_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo6_11.Size = New System.Drawing.Size(65, 17)
        Me._lblKNo6_11.TabIndex = 21
        Me._lblKNo6_11.Text = "計算風量"
        '
        '_fraV_1
        '
        Me._fraV_1.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_1.Controls.Add(Me._txtV_1)
        Me._fraV_1.Controls.Add(Me._picUNIT_3)
        Me._fraV_1.Controls.Add(Me._picUNIT_2)
        Me._fraV_1.Controls.Add(Me._lblKNo6_13)
        Me._fraV_1.Controls.Add(Me._lblKNo6_14)
        Me._fraV_1.Controls.Add(Me._lblV_1)
        Me._fraV_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_1.Location = New System.Drawing.Point(364, 259)
        Me._fraV_1.Name = "_fraV_1"
        Me._fraV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_1.Size = New System.Drawing.Size(189, 56)
        Me._fraV_1.TabIndex = 18
        Me._fraV_1.TabStop = False
        Me._fraV_1.Text = "給気"
        '
        '_txtV_1
        '
        Me._txtV_1.AcceptsReturn = True
        Me._txtV_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtV_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtV_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtV_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtV_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtV_1.Location = New System.Drawing.Point(84, 32)
        Me._txtV_1.MaxLength = 6
        Me._txtV_1.Name = "_txtV_1"
        Me._txtV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtV_1.Size = New System.Drawing.Size(61, 22)
        Me._txtV_1.TabIndex = 5
        Me._txtV_1.Text = "0"
        '
        '_picUNIT_3
        '
        Me._picUNIT_3.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_3.Enabled = False
        Me._picUNIT_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_3.Location = New System.Drawing.Point(147, 34)
        Me._picUNIT_3.Name = "_picUNIT_3"
        Me._picUNIT_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_3.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_3.TabIndex = 14
        Me._picUNIT_3.TabStop = False
        Me._picUNIT_3.Tag = "2"
        '
        '_picUNIT_2
        '
        Me._picUNIT_2.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_2.Location = New System.Drawing.Point(147, 14)
        Me._picUNIT_2.Name = "_picUNIT_2"
        Me._picUNIT_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_2.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_2.TabIndex = 13
        Me._picUNIT_2.TabStop = False
        Me._picUNIT_2.Tag = "2"
        '
        '_lblKNo6_13
        '
        Me._lblKNo6_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo6_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo6_13.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo6_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo6_13.Location = New System.Drawing.Point(24, 16)
        Me._lblKNo6_13.Name = "_lblKNo6_13"
        Me._lblKNo6_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo6_13.Size = New System.Drawing.Size(65, 17)
        Me._lblKNo6_13.TabIndex = 17
        Me._lblKNo6_13.Text = "計算風量"
        '
        '_lblKNo6_14
        '
        Me._lblKNo6_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo6_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo6_14.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo6_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo6_14.Location = New System.Drawing.Point(24, 35)
        Me._lblKNo6_14.Name = "_lblKNo6_14"
        Me._lblKNo6_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo6_14.Size = New System.Drawing.Size(65, 17)
        Me._lblKNo6_14.TabIndex = 16
        Me._lblKNo6_14.Text = "決定風量"
        '
        '_lblV_1
        '
        Me._lblV_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblV_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblV_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblV_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblV_1.Location = New System.Drawing.Point(84, 12)
        Me._lblV_1.Name = "_lblV_1"
        Me._lblV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblV_1.Size = New System.Drawing.Size(57, 17)
        Me._lblV_1.TabIndex = 15
        Me._lblV_1.Text = "0"
        Me._lblV_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo11_14
        '
        Me._lblKNo11_14.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_14.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_14.Location = New System.Drawing.Point(16, 68)
        Me._lblKNo11_14.Name = "_lblKNo11_14"
        Me._lblKNo11_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_14.Size = New System.Drawing.Size(205, 17)
        Me._lblKNo11_14.TabIndex = 37
        Me._lblKNo11_14.Text = "ＱC：ガスタービン機関給気量"
        '
        '_lblKNo11_12
        '
        Me._lblKNo11_12.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_12.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_12.Location = New System.Drawing.Point(321, 122)
        Me._lblKNo11_12.Name = "_lblKNo11_12"
        Me._lblKNo11_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_12.Size = New System.Drawing.Size(133, 17)
        Me._lblKNo11_12.TabIndex = 36
        Me._lblKNo11_12.Text = "tx：外気温度  [℃]"
        '
        '_lblKNo11_11
        '
        Me._lblKNo11_11.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_11.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_11.Location = New System.Drawing.Point(322, 102)
        Me._lblKNo11_11.Name = "_lblKNo11_11"
        Me._lblKNo11_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_11.Size = New System.Drawing.Size(203, 17)
        Me._lblKNo11_11.TabIndex = 35
        Me._lblKNo11_11.Text = "th：滞留している暖気温度 [℃]"
        '
        '_lblKNo11_9
        '
        Me._lblKNo11_9.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_9.Location = New System.Drawing.Point(320, 68)
        Me._lblKNo11_9.Name = "_lblKNo11_9"
        Me._lblKNo11_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_9.Size = New System.Drawing.Size(245, 17)
        Me._lblKNo11_9.TabIndex = 34
        Me._lblKNo11_9.Text = "q1：Ａ1の１㎡当りの放熱量   [kW/㎡]"
        '
        '_lblKNo11_8
        '
        Me._lblKNo11_8.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_8.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_8.Location = New System.Drawing.Point(316, 52)
        Me._lblKNo11_8.Name = "_lblKNo11_8"
        Me._lblKNo11_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_8.Size = New System.Drawing.Size(237, 17)
        Me._lblKNo11_8.TabIndex = 33
        Me._lblKNo11_8.Text = "Ａ2：機関排気管の表面積         [㎡]"
        '
        '_lblKNo11_7
        '
        Me._lblKNo11_7.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_7.Location = New System.Drawing.Point(316, 36)
        Me._lblKNo11_7.Name = "_lblKNo11_7"
        Me._lblKNo11_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_7.Size = New System.Drawing.Size(237, 17)
        Me._lblKNo11_7.TabIndex = 32
        Me._lblKNo11_7.Text = "Ａ1：機関排気消音器の表面積  [㎡]"
        '
        '_lblKNo11_10
        '
        Me._lblKNo11_10.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_10.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_10.Location = New System.Drawing.Point(320, 85)
        Me._lblKNo11_10.Name = "_lblKNo11_10"
        Me._lblKNo11_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_10.Size = New System.Drawing.Size(245, 15)
        Me._lblKNo11_10.TabIndex = 31
        Me._lblKNo11_10.Text = "q2：Ａ2の１㎡当りの放熱量   [kW/㎡]"
        '
        '_lblKNo11_6
        '
        Me._lblKNo11_6.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_6.Location = New System.Drawing.Point(16, 116)
        Me._lblKNo11_6.Name = "_lblKNo11_6"
        Me._lblKNo11_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_6.Size = New System.Drawing.Size(292, 17)
        Me._lblKNo11_6.TabIndex = 28
        Me._lblKNo11_6.Text = "ＱD＝0.06×（Ａ1×q1＋Ａ2×q2）/（th-tx）・ 860"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(4, 8)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(279, 57)
        Me.Command1.TabIndex = 42
        Me.Command1.TabStop = False
        Me.Command1.Text = "Command1"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(500, 340)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 7
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(421, 340)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'stbHeading
        '
        Me.stbHeading.BackColor = System.Drawing.SystemColors.Control
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4, Me._stbHeading_Panel5, Me._stbHeading_Panel6})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(582, 22)
        Me.stbHeading.SizingGrip = False
        Me.stbHeading.TabIndex = 8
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
        Me._stbHeading_Panel1.Text = "階"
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
        Me._stbHeading_Panel2.Size = New System.Drawing.Size(34, 20)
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
        Me._stbHeading_Panel3.Size = New System.Drawing.Size(61, 22)
        Me._stbHeading_Panel3.Text = "室記号"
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
        Me._stbHeading_Panel4.Size = New System.Drawing.Size(64, 20)
        Me._stbHeading_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel5
        '
        Me._stbHeading_Panel5.AutoSize = False
        Me._stbHeading_Panel5.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbHeading_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel5.Name = "_stbHeading_Panel5"
        Me._stbHeading_Panel5.Size = New System.Drawing.Size(54, 22)
        Me._stbHeading_Panel5.Text = "室名称"
        Me._stbHeading_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbHeading_Panel5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbHeading_Panel6
        '
        Me._stbHeading_Panel6.AutoSize = False
        Me._stbHeading_Panel6.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbHeading_Panel6.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel6.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel6.Name = "_stbHeading_Panel6"
        Me._stbHeading_Panel6.Size = New System.Drawing.Size(188, 20)
        Me._stbHeading_Panel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.SystemColors.Control
        Me.lblMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMessage.Location = New System.Drawing.Point(8, 341)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(401, 26)
        Me.lblMessage.TabIndex = 9
        '
        'frmKankiNo11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(582, 380)
        Me.ControlBox = False
        Me.Controls.Add(Me.stbHeading)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(8, 117)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKankiNo11"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［発電機室（ガスタービン）］"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.spdTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_7, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_0.ResumeLayout(False)
        Me._fraV_0.PerformLayout()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_1.ResumeLayout(False)
        Me._fraV_1.PerformLayout()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
