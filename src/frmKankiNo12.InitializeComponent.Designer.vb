Partial Class frmKankiNo12
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナーで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim StyleInfo1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529527127343750", "DataAreaDefault")
        Dim StyleInfo2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text500633529527127500000", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim StyleInfo3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim StyleInfo4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static750633529527127500000")
        Dim BevelBorder1 As FarPoint.Win.BevelBorder = New FarPoint.Win.BevelBorder(FarPoint.Win.BevelBorderType.Lowered, System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.Empty)
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim StyleInfo5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number810633529527127500000")
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim StyleInfo6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text940633529527127500000")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim StyleInfo7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font956633529527127500000")
        Dim StyleInfo8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Button1088633529527127500000")
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType
        Dim StyleInfo9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number1148633529527127500000")
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim StyleInfo10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1164633529527127500000")
        Dim StyleInfo11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1234633529527127656250")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim StyleInfo12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1439633529527127656250")
        Dim StyleInfo13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1518633529527127656250")
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim StyleInfo14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font2095633529527128281250")
        Dim StyleInfo15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2159633529527128281250")
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim StyleInfo16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2215633529527128437500")
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim StyleInfo17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2376633529527128593750")
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim StyleInfo18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2414633529527128593750")
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim StyleInfo19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2336633529527128437500")
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim StyleInfo20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2626633529527129062500")
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim StyleInfo21 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2664633529527129062500")
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim StyleInfo22 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2720633529527129218750")
        Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim StyleInfo23 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1682633529527127656250")
        Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder16 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder17 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder18 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder19 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder20 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder21 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder22 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder23 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder24 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder25 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder26 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(False, System.Drawing.SystemColors.WindowFrame, 0, System.Drawing.Drawing2D.DashStyle.Solid, New Single() {}, New Single() {}), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim StyleInfo24 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529526693906250", "DataAreaDefault")
        Dim StyleInfo25 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text342633529526693906250", "DataAreaDefault")
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim StyleInfo26 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim StyleInfo27 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static948633529526694062500")
        Dim BevelBorder2 As FarPoint.Win.BevelBorder = New FarPoint.Win.BevelBorder(FarPoint.Win.BevelBorderType.Lowered, System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.Empty)
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim StyleInfo28 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx998633529526694062500")
        Dim ComplexBorder27 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim StyleInfo29 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1058633529526694062500")
        Dim ComplexBorder28 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim StyleInfo30 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1098633529526694062500")
        Dim ComplexBorder29 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim StyleInfo31 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1165633529526694062500")
        Dim ComplexBorder30 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim StyleInfo32 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1269633529526694062500")
        Dim ComplexBorder31 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim StyleInfo33 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1386633529526694062500")
        Dim ComplexBorder32 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim ComplexBorder33 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder34 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder35 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder36 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder37 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder38 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._picUNIT_5 = New System.Windows.Forms.PictureBox
        Me._lblKNo12_14 = New System.Windows.Forms.Label
        Me._lblKNo12_13 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me._linKNo7_6 = New System.Windows.Forms.Label
        Me._lblKNo12_3 = New System.Windows.Forms.Label
        Me._lblKNo12_2 = New System.Windows.Forms.Label
        Me._lblKNo12_4 = New System.Windows.Forms.Label
        Me.spdTable = New FarPoint.Win.Spread.FpSpread
        Me.spdTable_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.spdTitle = New FarPoint.Win.Spread.FpSpread
        Me.spdTitle_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me._txtt_1 = New System.Windows.Forms.TextBox
        Me._txtt_0 = New System.Windows.Forms.TextBox
        Me.cmdDelete = New System.Windows.Forms.Button
        Me._picUNIT_4 = New System.Windows.Forms.PictureBox
        Me.txtqm = New System.Windows.Forms.TextBox
        Me._fraV_0 = New System.Windows.Forms.GroupBox
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox
        Me._txtV_0 = New System.Windows.Forms.TextBox
        Me._lblKNo6_11 = New System.Windows.Forms.Label
        Me._lblKNo6_12 = New System.Windows.Forms.Label
        Me._lblV_0 = New System.Windows.Forms.Label
        Me._fraV_1 = New System.Windows.Forms.GroupBox
        Me._picUNIT_2 = New System.Windows.Forms.PictureBox
        Me._picUNIT_3 = New System.Windows.Forms.PictureBox
        Me._txtV_1 = New System.Windows.Forms.TextBox
        Me._lblV_1 = New System.Windows.Forms.Label
        Me._lblKNo6_14 = New System.Windows.Forms.Label
        Me._lblKNo6_13 = New System.Windows.Forms.Label
        Me._lblKNo12_12 = New System.Windows.Forms.Label
        Me._lblKNo12_10 = New System.Windows.Forms.Label
        Me._lblKNo12_11 = New System.Windows.Forms.Label
        Me._lblKNo12_5 = New System.Windows.Forms.Label
        Me._lblKNo12_6 = New System.Windows.Forms.Label
        Me._lblKNo12_7 = New System.Windows.Forms.Label
        Me._lblKNo12_8 = New System.Windows.Forms.Label
        Me._lblKNo12_9 = New System.Windows.Forms.Label
        Me._lblKNo12_0 = New System.Windows.Forms.Label
        Me.lblQ = New System.Windows.Forms.Label
        Me.Command1 = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCANCEL = New System.Windows.Forms.Button
        Me.stbHeading = New System.Windows.Forms.StatusStrip
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblMessage = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.spdTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTitle_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_0.SuspendLayout()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_1.SuspendLayout()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stbHeading.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._picUNIT_5)
        Me.Frame1.Controls.Add(Me._lblKNo12_14)
        Me.Frame1.Controls.Add(Me._lblKNo12_13)
        Me.Frame1.Controls.Add(Me.Panel1)
        Me.Frame1.Controls.Add(Me.spdTable)
        Me.Frame1.Controls.Add(Me.spdTitle)
        Me.Frame1.Controls.Add(Me._txtt_1)
        Me.Frame1.Controls.Add(Me._txtt_0)
        Me.Frame1.Controls.Add(Me.cmdDelete)
        Me.Frame1.Controls.Add(Me._picUNIT_4)
        Me.Frame1.Controls.Add(Me.txtqm)
        Me.Frame1.Controls.Add(Me._fraV_0)
        Me.Frame1.Controls.Add(Me._fraV_1)
        Me.Frame1.Controls.Add(Me._lblKNo12_12)
        Me.Frame1.Controls.Add(Me._lblKNo12_10)
        Me.Frame1.Controls.Add(Me._lblKNo12_11)
        Me.Frame1.Controls.Add(Me._lblKNo12_5)
        Me.Frame1.Controls.Add(Me._lblKNo12_6)
        Me.Frame1.Controls.Add(Me._lblKNo12_7)
        Me.Frame1.Controls.Add(Me._lblKNo12_8)
        Me.Frame1.Controls.Add(Me._lblKNo12_9)
        Me.Frame1.Controls.Add(Me._lblKNo12_0)
        Me.Frame1.Controls.Add(Me.lblQ)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(4, 22)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(580, 292)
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
        Me._picUNIT_5.Location = New System.Drawing.Point(112, 143)
        Me._picUNIT_5.Name = "_picUNIT_5"
        Me._picUNIT_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_5.Size = New System.Drawing.Size(55, 18)
        Me._picUNIT_5.TabIndex = 43
        Me._picUNIT_5.TabStop = False
        Me._picUNIT_5.Tag = "2"
        '
        '_lblKNo12_14
        '
        Me._lblKNo12_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo12_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_14.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_14.Location = New System.Drawing.Point(18, 144)
        Me._lblKNo12_14.Name = "_lblKNo12_14"
        Me._lblKNo12_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_14.Size = New System.Drawing.Size(193, 18)
        Me._lblKNo12_14.TabIndex = 42
        Me._lblKNo12_14.Text = "ρ：空気の密度              (＝1.2)"
        '
        '_lblKNo12_13
        '
        Me._lblKNo12_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo12_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_13.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_13.Location = New System.Drawing.Point(15, 126)
        Me._lblKNo12_13.Name = "_lblKNo12_13"
        Me._lblKNo12_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_13.Size = New System.Drawing.Size(218, 17)
        Me._lblKNo12_13.TabIndex = 41
        Me._lblKNo12_13.Text = "Cp：空気の比熱[kJ/(kg・K)]  (＝1.0)"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me._linKNo7_6)
        Me.Panel1.Controls.Add(Me._lblKNo12_3)
        Me.Panel1.Controls.Add(Me._lblKNo12_2)
        Me.Panel1.Controls.Add(Me._lblKNo12_4)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(165, 47)
        Me.Panel1.TabIndex = 39
        '
        '_linKNo7_6
        '
        Me._linKNo7_6.BackColor = System.Drawing.SystemColors.WindowText
        Me._linKNo7_6.Location = New System.Drawing.Point(52, 22)
        Me._linKNo7_6.Name = "_linKNo7_6"
        Me._linKNo7_6.Size = New System.Drawing.Size(96, 1)
        Me._linKNo7_6.TabIndex = 43
        '
        '_lblKNo12_3
        '
        Me._lblKNo12_3.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo12_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_3.Location = New System.Drawing.Point(48, 6)
        Me._lblKNo12_3.Name = "_lblKNo12_3"
        Me._lblKNo12_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_3.Size = New System.Drawing.Size(101, 17)
        Me._lblKNo12_3.TabIndex = 42
        Me._lblKNo12_3.Text = "3600･ＨE"
        Me._lblKNo12_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblKNo12_2
        '
        Me._lblKNo12_2.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo12_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_2.Location = New System.Drawing.Point(12, 14)
        Me._lblKNo12_2.Name = "_lblKNo12_2"
        Me._lblKNo12_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_2.Size = New System.Drawing.Size(33, 17)
        Me._lblKNo12_2.TabIndex = 41
        Me._lblKNo12_2.Text = "Ｑ＝"
        Me._lblKNo12_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo12_4
        '
        Me._lblKNo12_4.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo12_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_4.Location = New System.Drawing.Point(50, 26)
        Me._lblKNo12_4.Name = "_lblKNo12_4"
        Me._lblKNo12_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_4.Size = New System.Drawing.Size(102, 19)
        Me._lblKNo12_4.TabIndex = 40
        Me._lblKNo12_4.Text = "Cp・ρ（t1－t2）"
        Me._lblKNo12_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'spdTable
        '
        Me.spdTable.AccessibleDescription = "spdTable, Sheet1, Row 0, Column 0, 1"
        Me.spdTable.AllowCellOverflow = True
        Me.spdTable.BackColor = System.Drawing.SystemColors.Control
        Me.spdTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdTable.ButtonDrawMode = CType(4, FarPoint.Win.Spread.ButtonDrawModes)
        Me.spdTable.EditModeReplace = True
        Me.spdTable.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTable.Location = New System.Drawing.Point(276, 119)
        Me.spdTable.Name = "spdTable"
        StyleInfo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        StyleInfo1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo1.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo1.Parent = "DataAreaDefault"
        StyleInfo1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType1.MaxLength = 60
        StyleInfo2.CellType = TextCellType1
        StyleInfo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        StyleInfo2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo2.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo2.Parent = "DataAreaDefault"
        StyleInfo2.Renderer = TextCellType1
        StyleInfo2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo3.Locked = True
        StyleInfo3.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo4.Border = BevelBorder1
        TextCellType2.Static = True
        StyleInfo4.CellType = TextCellType2
        StyleInfo4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        StyleInfo4.Locked = True
        StyleInfo4.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo4.Renderer = TextCellType2
        StyleInfo4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NumberCellType1.MaximumValue = 9999.0R
        NumberCellType1.MinimumValue = 1.0R
        StyleInfo5.CellType = NumberCellType1
        StyleInfo5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        StyleInfo5.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo5.Renderer = NumberCellType1
        StyleInfo5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType3.MaxLength = 4
        StyleInfo6.CellType = TextCellType3
        StyleInfo6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        StyleInfo6.Locked = True
        StyleInfo6.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo6.Renderer = TextCellType3
        StyleInfo6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!)
        StyleInfo7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo7.Locked = True
        StyleInfo7.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        ButtonCellType1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        ButtonCellType1.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType1.DarkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        ButtonCellType1.ShadowSize = 2
        ButtonCellType1.Text = "..."
        ButtonCellType1.TextAlign = CType(1, FarPoint.Win.ButtonTextAlign)
        ButtonCellType1.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo8.CellType = ButtonCellType1
        StyleInfo8.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!)
        StyleInfo8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        StyleInfo8.Locked = True
        StyleInfo8.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo8.Renderer = ButtonCellType1
        StyleInfo8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NumberCellType2.MaximumValue = 9.0R
        NumberCellType2.MinimumValue = 1.0R
        StyleInfo9.CellType = NumberCellType2
        StyleInfo9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        StyleInfo9.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo9.Renderer = NumberCellType2
        StyleInfo9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        StyleInfo10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo10.Locked = True
        StyleInfo10.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType4.MaxLength = 8
        StyleInfo11.CellType = TextCellType4
        StyleInfo11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        StyleInfo11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        StyleInfo11.Locked = True
        StyleInfo11.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo11.Renderer = TextCellType4
        StyleInfo11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        StyleInfo12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo12.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo13.Border = ComplexBorder1
        StyleInfo13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo13.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo14.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        StyleInfo14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo14.Locked = True
        StyleInfo14.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo15.Border = ComplexBorder2
        StyleInfo15.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        StyleInfo15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo15.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo16.Border = ComplexBorder3
        TextCellType5.Static = True
        StyleInfo16.CellType = TextCellType5
        StyleInfo16.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        StyleInfo16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        StyleInfo16.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo16.Renderer = TextCellType5
        StyleInfo16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        StyleInfo17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo17.Border = ComplexBorder4
        TextCellType6.Static = True
        StyleInfo17.CellType = TextCellType6
        StyleInfo17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        StyleInfo17.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo17.Renderer = TextCellType6
        StyleInfo17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        StyleInfo18.Border = ComplexBorder5
        StyleInfo18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo18.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo19.Border = ComplexBorder6
        StyleInfo19.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        StyleInfo19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo19.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo20.Border = ComplexBorder7
        TextCellType7.Static = True
        StyleInfo20.CellType = TextCellType7
        StyleInfo20.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        StyleInfo20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        StyleInfo20.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo20.Renderer = TextCellType7
        StyleInfo20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        StyleInfo21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo21.Border = ComplexBorder8
        StyleInfo21.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        StyleInfo21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo21.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo21.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo21.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo22.Border = ComplexBorder9
        TextCellType8.Static = True
        StyleInfo22.CellType = TextCellType8
        StyleInfo22.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        StyleInfo22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo22.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        StyleInfo22.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo22.Renderer = TextCellType8
        StyleInfo22.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        StyleInfo23.Border = ComplexBorder10
        StyleInfo23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        StyleInfo23.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo23.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo23.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdTable.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {StyleInfo1, StyleInfo2, StyleInfo3, StyleInfo4, StyleInfo5, StyleInfo6, StyleInfo7, StyleInfo8, StyleInfo9, StyleInfo10, StyleInfo11, StyleInfo12, StyleInfo13, StyleInfo14, StyleInfo15, StyleInfo16, StyleInfo17, StyleInfo18, StyleInfo19, StyleInfo20, StyleInfo21, StyleInfo22, StyleInfo23})
        Me.spdTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdTable.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTable_Sheet1})
        Me.spdTable.Size = New System.Drawing.Size(299, 82)
        Me.spdTable.TabIndex = 4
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
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdTable_Sheet1.ColumnCount = 7
        Me.spdTable_Sheet1.ColumnHeader.RowCount = 2
        Me.spdTable_Sheet1.RowCount = 5
        Me.spdTable_Sheet1.RowHeader.ColumnCount = 2
        Me.spdTable_Sheet1.AutoCalculation = False
        Me.spdTable_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(0, 0).Border = ComplexBorder11
        Me.spdTable_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 0).Value = "1"
        Me.spdTable_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 1).Value = "100"
        Me.spdTable_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 2).Value = "200"
        Me.spdTable_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 3).Locked = True
        Me.spdTable_Sheet1.Cells.Get(0, 3).Value = "987"
        Me.spdTable_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 5).Value = "1"
        Me.spdTable_Sheet1.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(0, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 6).Value = "1234"
        Me.spdTable_Sheet1.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(1, 0).Border = ComplexBorder12
        Me.spdTable_Sheet1.Cells.Get(1, 0).CellType = TextCellType9
        Me.spdTable_Sheet1.Cells.Get(1, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 0).Value = "2"
        Me.spdTable_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(1, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(1, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 3).Locked = True
        Me.spdTable_Sheet1.Cells.Get(1, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(1, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(1, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(1, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(2, 0).Border = ComplexBorder13
        Me.spdTable_Sheet1.Cells.Get(2, 0).CellType = TextCellType10
        Me.spdTable_Sheet1.Cells.Get(2, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(2, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 0).Value = "3"
        Me.spdTable_Sheet1.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(2, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(2, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(2, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(2, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(2, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 3).Locked = True
        Me.spdTable_Sheet1.Cells.Get(2, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(2, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(2, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(2, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(2, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(2, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(2, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(3, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(3, 0).Border = ComplexBorder14
        Me.spdTable_Sheet1.Cells.Get(3, 0).CellType = TextCellType11
        Me.spdTable_Sheet1.Cells.Get(3, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(3, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 0).Value = "4"
        Me.spdTable_Sheet1.Cells.Get(3, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 1).Border = ComplexBorder15
        Me.spdTable_Sheet1.Cells.Get(3, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(3, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(3, 2).Border = ComplexBorder16
        Me.spdTable_Sheet1.Cells.Get(3, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(3, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(3, 3).Border = ComplexBorder17
        Me.spdTable_Sheet1.Cells.Get(3, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(3, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 3).Locked = True
        Me.spdTable_Sheet1.Cells.Get(3, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(3, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(3, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(3, 5).Border = ComplexBorder18
        Me.spdTable_Sheet1.Cells.Get(3, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(3, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(3, 6).Border = ComplexBorder19
        Me.spdTable_Sheet1.Cells.Get(3, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(3, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(4, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 0).Border = ComplexBorder20
        Me.spdTable_Sheet1.Cells.Get(4, 0).CellType = TextCellType12
        Me.spdTable_Sheet1.Cells.Get(4, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(4, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 0).Value = "                                         ＨE  合  計   　　　　　　　　　     "
        Me.spdTable_Sheet1.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 1).Border = ComplexBorder21
        TextCellType13.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 1).CellType = TextCellType13
        Me.spdTable_Sheet1.Cells.Get(4, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(4, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 2).Border = ComplexBorder22
        TextCellType14.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 2).CellType = TextCellType14
        Me.spdTable_Sheet1.Cells.Get(4, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(4, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 3).Border = ComplexBorder23
        TextCellType15.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 3).CellType = TextCellType15
        Me.spdTable_Sheet1.Cells.Get(4, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(4, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 4).Border = ComplexBorder24
        TextCellType16.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 4).CellType = TextCellType16
        Me.spdTable_Sheet1.Cells.Get(4, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(4, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 5).Border = ComplexBorder25
        TextCellType17.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 5).CellType = TextCellType17
        Me.spdTable_Sheet1.Cells.Get(4, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(4, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 6).Border = ComplexBorder26
        Me.spdTable_Sheet1.Cells.Get(4, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(4, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(4, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CType(Me.spdTable_Sheet1.ColumnFooter.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.spdTable_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdTable_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.spdTable_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Ｌ  kg/台"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Ｖ  m/min"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "F"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = " "
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "Ｎ 台"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "ＨE  kcal/h"
        CType(Me.spdTable_Sheet1.ColumnHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.spdTable_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.spdTable_Sheet1.ColumnHeader.Visible = False
        CType(Me.spdTable_Sheet1.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.spdTable_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Columns.Get(0).Width = 21.0!
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.MaximumValue = 9999.0R
        NumberCellType3.MinimumValue = 1.0R
        Me.spdTable_Sheet1.Columns.Get(1).CellType = NumberCellType3
        Me.spdTable_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(1).Width = 55.0!
        NumberCellType4.DecimalPlaces = 0
        NumberCellType4.MaximumValue = 999.0R
        NumberCellType4.MinimumValue = 1.0R
        Me.spdTable_Sheet1.Columns.Get(2).CellType = NumberCellType4
        Me.spdTable_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(3).Locked = True
        Me.spdTable_Sheet1.Columns.Get(3).Width = 54.0!
        Me.spdTable_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Columns.Get(4).Visible = False
        Me.spdTable_Sheet1.Columns.Get(4).Width = 100.0!
        NumberCellType5.DecimalPlaces = 0
        NumberCellType5.MaximumValue = 9.0R
        NumberCellType5.MinimumValue = 1.0R
        Me.spdTable_Sheet1.Columns.Get(5).CellType = NumberCellType5
        Me.spdTable_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Columns.Get(5).Width = 34.0!
        Me.spdTable_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(6).Locked = True
        Me.spdTable_Sheet1.Columns.Get(6).Width = 73.0!
        Me.spdTable_Sheet1.DefaultStyleName = "Text500633529527127500000"
        Me.spdTable_Sheet1.FrozenRowCount = 5
        CType(Me.spdTable_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.spdTable_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        CType(Me.spdTable_Sheet1.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).Resizable = False
        Me.spdTable_Sheet1.RowHeader.Visible = False
        CType(Me.spdTable_Sheet1.Rows.Default, FarPoint.Win.Spread.Row).Resizable = False
        Me.spdTable_Sheet1.Rows.Get(0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Rows.Get(0).Height = 16.0!
        Me.spdTable_Sheet1.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Rows.Get(0).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Rows.Get(1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Rows.Get(1).Height = 16.0!
        Me.spdTable_Sheet1.Rows.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Rows.Get(1).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Rows.Get(2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Rows.Get(2).Height = 16.0!
        Me.spdTable_Sheet1.Rows.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Rows.Get(2).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Rows.Get(3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Rows.Get(3).Height = 16.0!
        Me.spdTable_Sheet1.Rows.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Rows.Get(3).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Rows.Get(4).Height = 16.0!
        Me.spdTable_Sheet1.Rows.Get(4).StyleName = "Font2095633529527128281250"
        Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spdTitle
        '
        Me.spdTitle.AccessibleDescription = "spdTitle, Sheet1, Row 0, Column 0, "
        Me.spdTitle.AutoClipboard = False
        Me.spdTitle.BackColor = System.Drawing.SystemColors.Control
        Me.spdTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdTitle.Enabled = False
        Me.spdTitle.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTitle.Location = New System.Drawing.Point(276, 86)
        Me.spdTitle.MoveActiveOnFocus = False
        Me.spdTitle.Name = "spdTitle"
        StyleInfo24.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        StyleInfo24.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo24.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo24.Parent = "DataAreaDefault"
        StyleInfo24.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType18.MaxLength = 8
        StyleInfo25.CellType = TextCellType18
        StyleInfo25.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        StyleInfo25.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        StyleInfo25.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo25.Parent = "DataAreaDefault"
        StyleInfo25.Renderer = TextCellType18
        StyleInfo25.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo26.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo26.Locked = True
        StyleInfo26.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo26.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo27.Border = BevelBorder2
        TextCellType19.Static = True
        TextCellType19.WordWrap = True
        StyleInfo27.CellType = TextCellType19
        StyleInfo27.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        StyleInfo27.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo27.Renderer = TextCellType19
        StyleInfo27.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        StyleInfo28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo28.Border = ComplexBorder27
        StyleInfo28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo28.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo28.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo28.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo29.Border = ComplexBorder28
        StyleInfo29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo29.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo29.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo29.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo30.Border = ComplexBorder29
        TextCellType20.Static = True
        TextCellType20.WordWrap = True
        StyleInfo30.CellType = TextCellType20
        StyleInfo30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo30.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        StyleInfo30.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo30.Renderer = TextCellType20
        StyleInfo30.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        StyleInfo31.Border = ComplexBorder30
        StyleInfo31.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo31.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo31.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo32.Border = ComplexBorder31
        StyleInfo32.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        StyleInfo32.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo32.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        StyleInfo33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo33.Border = ComplexBorder32
        TextCellType21.Static = True
        TextCellType21.WordWrap = True
        StyleInfo33.CellType = TextCellType21
        StyleInfo33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo33.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        StyleInfo33.NoteIndicatorColor = System.Drawing.Color.Red
        StyleInfo33.Renderer = TextCellType21
        StyleInfo33.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTitle.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {StyleInfo24, StyleInfo25, StyleInfo26, StyleInfo27, StyleInfo28, StyleInfo29, StyleInfo30, StyleInfo31, StyleInfo32, StyleInfo33})
        Me.spdTitle.RetainSelectionBlock = False
        Me.spdTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdTitle.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdTitle.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTitle_Sheet1})
        Me.spdTitle.Size = New System.Drawing.Size(299, 34)
        Me.spdTitle.TabIndex = 37
        Me.spdTitle.TabStop = False
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdTitle.TextTipAppearance = TipAppearance2
        Me.spdTitle.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spdTitle_Sheet1
        '
        Me.spdTitle_Sheet1.Reset()
        Me.spdTitle_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spdTitle_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdTitle_Sheet1.ColumnCount = 6
        Me.spdTitle_Sheet1.RowCount = 1
        Me.spdTitle_Sheet1.AutoCalculation = False
        Me.spdTitle_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 0).Border = ComplexBorder33
        Me.spdTitle_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 1).Border = ComplexBorder34
        TextCellType22.Multiline = True
        TextCellType22.WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 1).CellType = TextCellType22
        Me.spdTitle_Sheet1.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 1).Value = " Ｌ   [kg/台]"
        Me.spdTitle_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 2).Border = ComplexBorder35
        TextCellType23.Multiline = True
        TextCellType23.WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 2).CellType = TextCellType23
        Me.spdTitle_Sheet1.Cells.Get(0, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 2).Value = " Ｖ [m/min]"
        Me.spdTitle_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 3).Border = ComplexBorder36
        TextCellType24.Multiline = True
        TextCellType24.WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 3).CellType = TextCellType24
        Me.spdTitle_Sheet1.Cells.Get(0, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 3).Value = "Ｆ"
        Me.spdTitle_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 4).Border = ComplexBorder37
        TextCellType25.Multiline = True
        TextCellType25.WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 4).CellType = TextCellType25
        Me.spdTitle_Sheet1.Cells.Get(0, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 4).Value = " Ｎ  [台]"
        Me.spdTitle_Sheet1.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 5).Border = ComplexBorder38
        TextCellType26.Multiline = True
        TextCellType26.WordWrap = True
        Me.spdTitle_Sheet1.Cells.Get(0, 5).CellType = TextCellType26
        Me.spdTitle_Sheet1.Cells.Get(0, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTitle_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 5).Value = "ＨE     [kW]"
        Me.spdTitle_Sheet1.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CType(Me.spdTitle_Sheet1.ColumnFooter.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Ｌ  kg/台"
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Ｖ  m/min"
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Ｎ 台"
        Me.spdTitle_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "ＨE  W"
        CType(Me.spdTitle_Sheet1.ColumnHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.spdTitle_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        CType(Me.spdTitle_Sheet1.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.spdTitle_Sheet1.Columns.Get(0).Label = " "
        Me.spdTitle_Sheet1.Columns.Get(0).StyleName = "Style1"
        Me.spdTitle_Sheet1.Columns.Get(0).Width = 21.0!
        Me.spdTitle_Sheet1.Columns.Get(1).Label = "Ｌ  kg/台"
        Me.spdTitle_Sheet1.Columns.Get(1).Width = 55.0!
        Me.spdTitle_Sheet1.Columns.Get(3).StyleName = "Style1"
        Me.spdTitle_Sheet1.Columns.Get(3).Width = 54.0!
        Me.spdTitle_Sheet1.Columns.Get(4).Label = "Ｎ 台"
        Me.spdTitle_Sheet1.Columns.Get(4).Width = 34.0!
        Me.spdTitle_Sheet1.Columns.Get(5).Label = "ＨE  W"
        Me.spdTitle_Sheet1.Columns.Get(5).StyleName = "Style1"
        Me.spdTitle_Sheet1.Columns.Get(5).Width = 73.0!
        Me.spdTitle_Sheet1.DefaultStyleName = "Text342633529526693906250"
        Me.spdTitle_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdTitle_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        CType(Me.spdTitle_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.spdTitle_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        CType(Me.spdTitle_Sheet1.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).Resizable = False
        CType(Me.spdTitle_Sheet1.Rows.Default, FarPoint.Win.Spread.Row).Resizable = False
        Me.spdTitle_Sheet1.Rows.Get(0).Height = 32.0!
        Me.spdTitle_Sheet1.Rows.Get(0).Resizable = True
        Me.spdTitle_Sheet1.Rows.Get(0).StyleName = "Static948633529526694062500"
        Me.spdTitle_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdTitle_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        '_txtt_1
        '
        Me._txtt_1.AcceptsReturn = True
        Me._txtt_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtt_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtt_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtt_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtt_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtt_1.Location = New System.Drawing.Point(208, 186)
        Me._txtt_1.MaxLength = 5
        Me._txtt_1.Name = "_txtt_1"
        Me._txtt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtt_1.Size = New System.Drawing.Size(61, 22)
        Me._txtt_1.TabIndex = 2
        Me._txtt_1.Tag = "5,1,-99.9,99.9"
        Me._txtt_1.Text = "0"
        '
        '_txtt_0
        '
        Me._txtt_0.AcceptsReturn = True
        Me._txtt_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtt_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtt_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtt_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtt_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtt_0.Location = New System.Drawing.Point(208, 166)
        Me._txtt_0.MaxLength = 5
        Me._txtt_0.Name = "_txtt_0"
        Me._txtt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtt_0.Size = New System.Drawing.Size(61, 22)
        Me._txtt_0.TabIndex = 1
        Me._txtt_0.Tag = "5,1,-99.9,99.9"
        Me._txtt_0.Text = "0"
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(280, 60)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(61, 22)
        Me.cmdDelete.TabIndex = 3
        Me.cmdDelete.Text = "削除"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        '_picUNIT_4
        '
        Me._picUNIT_4.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_4.Location = New System.Drawing.Point(524, 206)
        Me._picUNIT_4.Name = "_picUNIT_4"
        Me._picUNIT_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_4.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_4.TabIndex = 25
        Me._picUNIT_4.TabStop = False
        Me._picUNIT_4.Tag = "2"
        '
        'txtqm
        '
        Me.txtqm.AcceptsReturn = True
        Me.txtqm.BackColor = System.Drawing.SystemColors.Window
        Me.txtqm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtqm.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtqm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtqm.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtqm.Location = New System.Drawing.Point(208, 106)
        Me.txtqm.MaxLength = 6
        Me.txtqm.Name = "txtqm"
        Me.txtqm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtqm.Size = New System.Drawing.Size(61, 22)
        Me.txtqm.TabIndex = 0
        Me.txtqm.Tag = "6,3,0,99.999"
        Me.txtqm.Text = "0"
        Me.txtqm.Visible = False
        '
        '_fraV_0
        '
        Me._fraV_0.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_0.Controls.Add(Me._picUNIT_0)
        Me._fraV_0.Controls.Add(Me._picUNIT_1)
        Me._fraV_0.Controls.Add(Me._txtV_0)
        Me._fraV_0.Controls.Add(Me._lblKNo6_11)
        Me._fraV_0.Controls.Add(Me._lblKNo6_12)
        Me._fraV_0.Controls.Add(Me._lblV_0)
        Me._fraV_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_0.Location = New System.Drawing.Point(176, 228)
        Me._fraV_0.Name = "_fraV_0"
        Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_0.Size = New System.Drawing.Size(189, 56)
        Me._fraV_0.TabIndex = 13
        Me._fraV_0.TabStop = False
        Me._fraV_0.Text = "排気"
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
        Me._picUNIT_0.TabIndex = 21
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "2"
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
        Me._txtV_0.TabIndex = 5
        Me._txtV_0.Text = "0"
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
        Me._lblKNo6_11.TabIndex = 24
        Me._lblKNo6_11.Text = "計算風量"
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
        Me._lblKNo6_12.TabIndex = 23
        Me._lblKNo6_12.Text = "決定風量"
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
        Me._lblV_0.TabIndex = 22
        Me._lblV_0.Text = "0"
        Me._lblV_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_fraV_1
        '
        Me._fraV_1.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_1.Controls.Add(Me._picUNIT_2)
        Me._fraV_1.Controls.Add(Me._picUNIT_3)
        Me._fraV_1.Controls.Add(Me._txtV_1)
        Me._fraV_1.Controls.Add(Me._lblV_1)
        Me._fraV_1.Controls.Add(Me._lblKNo6_14)
        Me._fraV_1.Controls.Add(Me._lblKNo6_13)
        Me._fraV_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_1.Location = New System.Drawing.Point(368, 228)
        Me._fraV_1.Name = "_fraV_1"
        Me._fraV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_1.Size = New System.Drawing.Size(189, 56)
        Me._fraV_1.TabIndex = 19
        Me._fraV_1.TabStop = False
        Me._fraV_1.Text = "給気"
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
        Me._picUNIT_2.TabIndex = 15
        Me._picUNIT_2.TabStop = False
        Me._picUNIT_2.Tag = "2"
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
        Me._txtV_1.TabIndex = 6
        Me._txtV_1.Text = "0"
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
        Me._lblV_1.TabIndex = 18
        Me._lblV_1.Text = "0"
        Me._lblV_1.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me._lblKNo6_14.TabIndex = 17
        Me._lblKNo6_14.Text = "決定風量"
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
        Me._lblKNo6_13.TabIndex = 16
        Me._lblKNo6_13.Text = "計算風量"
        '
        '_lblKNo12_12
        '
        Me._lblKNo12_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo12_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_12.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_12.Location = New System.Drawing.Point(20, 188)
        Me._lblKNo12_12.Name = "_lblKNo12_12"
        Me._lblKNo12_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_12.Size = New System.Drawing.Size(115, 17)
        Me._lblKNo12_12.TabIndex = 35
        Me._lblKNo12_12.Text = "t2：外気温度  [℃]"
        '
        '_lblKNo12_10
        '
        Me._lblKNo12_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo12_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_10.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_10.Location = New System.Drawing.Point(12, 76)
        Me._lblKNo12_10.Name = "_lblKNo12_10"
        Me._lblKNo12_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_10.Size = New System.Drawing.Size(240, 17)
        Me._lblKNo12_10.TabIndex = 34
        Me._lblKNo12_10.Text = "ＨE：エレベーター機器の発熱量  [kW]"
        '
        '_lblKNo12_11
        '
        Me._lblKNo12_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo12_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_11.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_11.Location = New System.Drawing.Point(20, 169)
        Me._lblKNo12_11.Name = "_lblKNo12_11"
        Me._lblKNo12_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_11.Size = New System.Drawing.Size(190, 17)
        Me._lblKNo12_11.TabIndex = 33
        Me._lblKNo12_11.Text = "t1：機械室許容最高温度  [℃]"
        '
        '_lblKNo12_5
        '
        Me._lblKNo12_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo12_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_5.Location = New System.Drawing.Point(44, 92)
        Me._lblKNo12_5.Name = "_lblKNo12_5"
        Me._lblKNo12_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_5.Size = New System.Drawing.Size(157, 17)
        Me._lblKNo12_5.TabIndex = 32
        Me._lblKNo12_5.Text = "＝0.00116Ｌ･Ｖ･Ｆ･Ｎ"
        '
        '_lblKNo12_6
        '
        Me._lblKNo12_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo12_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_6.Location = New System.Drawing.Point(16, 109)
        Me._lblKNo12_6.Name = "_lblKNo12_6"
        Me._lblKNo12_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_6.Size = New System.Drawing.Size(185, 17)
        Me._lblKNo12_6.TabIndex = 31
        Me._lblKNo12_6.Text = "qm：外壁の熱負荷他  [kW]"
        Me._lblKNo12_6.Visible = False
        '
        '_lblKNo12_7
        '
        Me._lblKNo12_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo12_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_7.Location = New System.Drawing.Point(23, 207)
        Me._lblKNo12_7.Name = "_lblKNo12_7"
        Me._lblKNo12_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_7.Size = New System.Drawing.Size(188, 17)
        Me._lblKNo12_7.TabIndex = 30
        Me._lblKNo12_7.Text = "Ｌ：１台当りの積載量  [kg/台]"
        '
        '_lblKNo12_8
        '
        Me._lblKNo12_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo12_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_8.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_8.Location = New System.Drawing.Point(21, 224)
        Me._lblKNo12_8.Name = "_lblKNo12_8"
        Me._lblKNo12_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_8.Size = New System.Drawing.Size(157, 17)
        Me._lblKNo12_8.TabIndex = 29
        Me._lblKNo12_8.Text = "Ｖ：定格速度  [m/min]"
        '
        '_lblKNo12_9
        '
        Me._lblKNo12_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo12_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_9.Location = New System.Drawing.Point(22, 241)
        Me._lblKNo12_9.Name = "_lblKNo12_9"
        Me._lblKNo12_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_9.Size = New System.Drawing.Size(144, 17)
        Me._lblKNo12_9.TabIndex = 28
        Me._lblKNo12_9.Text = "Ｆ：起動頻度係数"
        '
        '_lblKNo12_0
        '
        Me._lblKNo12_0.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo12_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_0.Location = New System.Drawing.Point(408, 206)
        Me._lblKNo12_0.Name = "_lblKNo12_0"
        Me._lblKNo12_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_0.Size = New System.Drawing.Size(41, 17)
        Me._lblKNo12_0.TabIndex = 27
        Me._lblKNo12_0.Text = "Ｑ＝"
        Me._lblKNo12_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblQ
        '
        Me.lblQ.BackColor = System.Drawing.Color.Transparent
        Me.lblQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQ.Location = New System.Drawing.Point(456, 206)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQ.Size = New System.Drawing.Size(57, 17)
        Me.lblQ.TabIndex = 26
        Me.lblQ.Text = "000000"
        Me.lblQ.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(8, 8)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(173, 55)
        Me.Command1.TabIndex = 40
        Me.Command1.TabStop = False
        Me.Command1.Text = "Command1"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(420, 318)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(500, 318)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 8
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'stbHeading
        '
        Me.stbHeading.BackColor = System.Drawing.SystemColors.Control
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4, Me._stbHeading_Panel5, Me._stbHeading_Panel6})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(587, 22)
        Me.stbHeading.SizingGrip = False
        Me.stbHeading.TabIndex = 9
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
        Me.lblMessage.Location = New System.Drawing.Point(8, 318)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(401, 26)
        Me.lblMessage.TabIndex = 10
        '
        'frmKankiNo12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(587, 349)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.stbHeading)
        Me.Controls.Add(Me.lblMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(347, 182)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKankiNo12"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［エレベーター機械室（ロープ式）］"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.spdTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTitle_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_0.ResumeLayout(False)
        Me._fraV_0.PerformLayout()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_1.ResumeLayout(False)
        Me._fraV_1.PerformLayout()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
