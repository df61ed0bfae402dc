Partial Class frmMInpRoom
    Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart10()
		Dim NamedStyle1 As New FarPoint.Win.Spread.NamedStyle("Color82633530350124218750", "DataAreaDefault")
		Dim NamedStyle2 As New FarPoint.Win.Spread.NamedStyle("Text540633530350124375000", "DataAreaDefault")
		Dim TextCellType1 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle3 As New FarPoint.Win.Spread.NamedStyle("Text783633530350124375000")
		Dim TextCellType2 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle4 As New FarPoint.Win.Spread.NamedStyle("BorderEx1456633530350124375000")
		Dim ComplexBorder1 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle5 As New FarPoint.Win.Spread.NamedStyle("Static1511633530350124687500")
		Dim ComplexBorder2 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType3 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle6 As New FarPoint.Win.Spread.NamedStyle("BorderEx1567633530350124687500")
		Dim ComplexBorder3 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle7 As New FarPoint.Win.Spread.NamedStyle("BorderEx1660633530350124687500")
		Dim ComplexBorder4 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle8 As New FarPoint.Win.Spread.NamedStyle("BorderEx2144633530350124843750")
		Dim ComplexBorder5 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle9 As New FarPoint.Win.Spread.NamedStyle("Text2223633530350124843750")
		Dim ComplexBorder6 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType4 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle10 As New FarPoint.Win.Spread.NamedStyle("BorderEx2281633530350124843750")
		Dim ComplexBorder7 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle11 As New FarPoint.Win.Spread.NamedStyle("Text2360633530350124843750")
		Dim ComplexBorder8 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType5 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle12 As New FarPoint.Win.Spread.NamedStyle("BorderEx2418633530350124843750")
		Dim ComplexBorder9 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle13 As New FarPoint.Win.Spread.NamedStyle("Text2497633530350124843750")
		Dim ComplexBorder10 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType6 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle14 As New FarPoint.Win.Spread.NamedStyle("BorderEx2554633530350124843750")
		Dim ComplexBorder11 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle15 As New FarPoint.Win.Spread.NamedStyle("Text2617633530350124843750")
		Dim ComplexBorder12 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType7 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle16 As New FarPoint.Win.Spread.NamedStyle("BorderEx2676633530350124843750")
		Dim ComplexBorder13 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle17 As New FarPoint.Win.Spread.NamedStyle("Text2739633530350124843750")
		Dim ComplexBorder14 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType8 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle18 As New FarPoint.Win.Spread.NamedStyle("BorderEx2800633530350124843750")
		Dim ComplexBorder15 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle19 As New FarPoint.Win.Spread.NamedStyle("BorderEx2965633530350125000000")
		Dim ComplexBorder16 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle20 As New FarPoint.Win.Spread.NamedStyle("Static3020633530350125000000")
		Dim ComplexBorder17 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType9 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle21 As New FarPoint.Win.Spread.NamedStyle("BorderEx3077633530350125000000")
		Dim ComplexBorder18 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle22 As New FarPoint.Win.Spread.NamedStyle("BorderEx3189633530350125000000")
		Dim ComplexBorder19 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle23 As New FarPoint.Win.Spread.NamedStyle("BorderEx3753633530350125000000")
		Dim ComplexBorder20 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle24 As New FarPoint.Win.Spread.NamedStyle("Text3832633530350125000000")
		Dim ComplexBorder21 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType10 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle25 As New FarPoint.Win.Spread.NamedStyle("BorderEx3870633530350125000000")
		Dim ComplexBorder22 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle26 As New FarPoint.Win.Spread.NamedStyle("Text3949633530350125000000")
		Dim ComplexBorder23 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType11 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle27 As New FarPoint.Win.Spread.NamedStyle("BorderEx3987633530350125000000")
		Dim ComplexBorder24 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle28 As New FarPoint.Win.Spread.NamedStyle("Text4066633530350125156250")
		Dim ComplexBorder25 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType12 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle29 As New FarPoint.Win.Spread.NamedStyle("BorderEx38633530350125156250")
		Dim ComplexBorder26 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle30 As New FarPoint.Win.Spread.NamedStyle("Text101633530350125156250")
		Dim ComplexBorder27 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType13 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle31 As New FarPoint.Win.Spread.NamedStyle("BorderEx161633530350125156250")
		Dim ComplexBorder28 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle32 As New FarPoint.Win.Spread.NamedStyle("Text224633530350125156250")
		Dim ComplexBorder29 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType14 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle33 As New FarPoint.Win.Spread.NamedStyle("BorderEx285633530350125156250")
		Dim ComplexBorder30 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle34 As New FarPoint.Win.Spread.NamedStyle("Text348633530350125156250")
		Dim ComplexBorder31 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType15 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle35 As New FarPoint.Win.Spread.NamedStyle("BorderEx1145633530350125156250")
		Dim ComplexBorder32 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle36 As New FarPoint.Win.Spread.NamedStyle("Text1208633530350125156250")
		Dim ComplexBorder33 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType16 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle37 As New FarPoint.Win.Spread.NamedStyle("BorderEx1264633530350125156250")
		Dim ComplexBorder34 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle38 As New FarPoint.Win.Spread.NamedStyle("Text1343633530350125312500")
		Dim ComplexBorder35 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType17 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle39 As New FarPoint.Win.Spread.NamedStyle("Text1462633530350125312500")
		Dim ComplexBorder36 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType18 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle40 As New FarPoint.Win.Spread.NamedStyle("BorderEx1519633530350125312500")
		Dim ComplexBorder37 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle41 As New FarPoint.Win.Spread.NamedStyle("BorderEx1638633530350125312500")
		Dim ComplexBorder38 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle42 As New FarPoint.Win.Spread.NamedStyle("Text1701633530350125312500")
		Dim ComplexBorder39 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType19 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle43 As New FarPoint.Win.Spread.NamedStyle("BorderEx1906633530350125312500")
		Dim ComplexBorder40 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle44 As New FarPoint.Win.Spread.NamedStyle("Static1961633530350125312500")
		Dim ComplexBorder41 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType20 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle45 As New FarPoint.Win.Spread.NamedStyle("BorderEx1999633530350125312500")
		Dim ComplexBorder42 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle46 As New FarPoint.Win.Spread.NamedStyle("Text2413633530350125312500")
		Dim ComplexBorder43 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType21 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle47 As New FarPoint.Win.Spread.NamedStyle("BorderEx2092633530350125312500")
		Dim ComplexBorder44 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle48 As New FarPoint.Win.Spread.NamedStyle("BorderEx2607633530350125468750")
		Dim ComplexBorder45 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle49 As New FarPoint.Win.Spread.NamedStyle("BorderEx2718633530350125468750")
		Dim ComplexBorder46 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
		Dim NamedStyle50 As New FarPoint.Win.Spread.NamedStyle("Text2797633530350125468750")
		Dim ComplexBorder47 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
		Dim TextCellType22 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle51 As New FarPoint.Win.Spread.NamedStyle("BorderEx2854633530350125468750")
		Dim ComplexBorder48 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
		Dim NamedStyle52 As New FarPoint.Win.Spread.NamedStyle("BorderEx2990633530350125468750")
		Dim ComplexBorder49 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle53 As New FarPoint.Win.Spread.NamedStyle("Text3069633530350125468750")
		Dim ComplexBorder50 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType23 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle54 As New FarPoint.Win.Spread.NamedStyle("BorderEx3126633530350125468750")
		Dim ComplexBorder51 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
		Dim NamedStyle55 As New FarPoint.Win.Spread.NamedStyle("BorderEx3262633530350125468750")
		Dim ComplexBorder52 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
		Dim NamedStyle56 As New FarPoint.Win.Spread.NamedStyle("BorderEx3398633530350125468750")
		Dim ComplexBorder53 As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle57 As New FarPoint.Win.Spread.NamedStyle("Style1")
		Dim NamedStyle58 As New FarPoint.Win.Spread.NamedStyle("Text3596633530350125625000")
		Dim TextCellType24 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle59 As New FarPoint.Win.Spread.NamedStyle("Text3712633530350125625000")
		Dim TextCellType25 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle60 As New FarPoint.Win.Spread.NamedStyle("Color3734633530350125625000")
		Dim NamedStyle61 As New FarPoint.Win.Spread.NamedStyle("Text3775633530350125625000")
		Dim TextCellType26 As New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle62 As New FarPoint.Win.Spread.NamedStyle("Color3797633530350125625000")
		NamedStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle1.Parent = "DataAreaDefault"
		NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		TextCellType1.MaxLength = 60
		NamedStyle2.CellType = TextCellType1
		NamedStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle2.Parent = "DataAreaDefault"
		NamedStyle2.Renderer = TextCellType1
		NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		TextCellType2.MaxLength = 4
		NamedStyle3.CellType = TextCellType2
		NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle3.Renderer = TextCellType2
		NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle4.Border = ComplexBorder1
		NamedStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle4.Locked = True
		NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle5.Border = ComplexBorder2
		CType(TextCellType3, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
		NamedStyle5.CellType = TextCellType3
		NamedStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle5.Locked = True
		NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle5.Renderer = TextCellType3
		NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
		NamedStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle6.Border = ComplexBorder3
		NamedStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle7.Border = ComplexBorder4
		NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle8.Border = ComplexBorder5
		NamedStyle8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle8.Locked = True
		NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle9.Border = ComplexBorder6
		TextCellType4.MaxLength = 6
		NamedStyle9.CellType = TextCellType4
		NamedStyle9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		NamedStyle9.Locked = True
		NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle9.Renderer = TextCellType4
		NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle10.Border = ComplexBorder7
		NamedStyle10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle10.Locked = True
		NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle11.Border = ComplexBorder8
		TextCellType5.MaxLength = 6
		NamedStyle11.CellType = TextCellType5
		NamedStyle11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle11.Locked = True
		NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle11.Renderer = TextCellType5
		NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle12.Border = ComplexBorder9
		NamedStyle12.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
		NamedStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle12.Locked = True
		NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle13.Border = ComplexBorder10
		TextCellType6.MaxLength = 60
		NamedStyle13.CellType = TextCellType6
		NamedStyle13.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
		NamedStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle13.Locked = True
		NamedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle13.Renderer = TextCellType6
		NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle14.Border = ComplexBorder11
		NamedStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle14.Locked = True
		NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle15.Border = ComplexBorder12
		TextCellType7.MaxLength = 60
		NamedStyle15.CellType = TextCellType7
		NamedStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		NamedStyle15.Locked = True
		NamedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle15.Renderer = TextCellType7
		NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle16.Border = ComplexBorder13
		NamedStyle16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle16.Locked = True
		NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle17.Border = ComplexBorder14
		TextCellType8.MaxLength = 60
		NamedStyle17.CellType = TextCellType8
		NamedStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle17.Locked = True
		NamedStyle17.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle17.Renderer = TextCellType8
		NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle18.Border = ComplexBorder15
		NamedStyle18.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
		NamedStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle18.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle19.Border = ComplexBorder16
		NamedStyle19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle19.Locked = True
		NamedStyle19.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle20.Border = ComplexBorder17
		CType(TextCellType9, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
		NamedStyle20.CellType = TextCellType9
		NamedStyle20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle20.Locked = True
		NamedStyle20.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle20.Renderer = TextCellType9
		NamedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
		NamedStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle21.Border = ComplexBorder18
		NamedStyle21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle21.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle21.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle21.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle22.Border = ComplexBorder19
		NamedStyle22.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle22.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle22.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle23.Border = ComplexBorder20
		NamedStyle23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle23.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle23.Locked = True
		NamedStyle23.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle23.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle24.Border = ComplexBorder21
		TextCellType10.MaxLength = 8
		NamedStyle24.CellType = TextCellType10
		NamedStyle24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle24.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle24.Locked = True
		NamedStyle24.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle24.Renderer = TextCellType10
		NamedStyle24.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle25.Border = ComplexBorder22
		NamedStyle25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle25.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle25.Locked = True
		NamedStyle25.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle25.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle26.Border = ComplexBorder23
		TextCellType11.MaxLength = 8
		NamedStyle26.CellType = TextCellType11
		NamedStyle26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle26.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle26.Locked = True
		NamedStyle26.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle26.Renderer = TextCellType11
		NamedStyle26.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle27.Border = ComplexBorder24
		NamedStyle27.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle27.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle27.Locked = True
		NamedStyle27.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle27.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle28.Border = ComplexBorder25
		TextCellType12.MaxLength = 8
		NamedStyle28.CellType = TextCellType12
		NamedStyle28.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle28.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle28.Locked = True
		NamedStyle28.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle28.Renderer = TextCellType12
		NamedStyle28.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle29.Border = ComplexBorder26
		NamedStyle29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle29.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle29.Locked = True
		NamedStyle29.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle29.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle30.Border = ComplexBorder27
		TextCellType13.MaxLength = 60
		NamedStyle30.CellType = TextCellType13
		NamedStyle30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle30.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		NamedStyle30.Locked = True
		NamedStyle30.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle30.Renderer = TextCellType13
		NamedStyle30.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle31.Border = ComplexBorder28
		NamedStyle31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle31.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle31.Locked = True
		NamedStyle31.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle31.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle32.Border = ComplexBorder29
		TextCellType14.MaxLength = 60
		NamedStyle32.CellType = TextCellType14
		NamedStyle32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle32.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle32.Locked = True
		NamedStyle32.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle32.Renderer = TextCellType14
		NamedStyle32.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle33.Border = ComplexBorder30
		NamedStyle33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle33.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle33.Locked = True
		NamedStyle33.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle33.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle34.Border = ComplexBorder31
		TextCellType15.MaxLength = 60
		NamedStyle34.CellType = TextCellType15
		NamedStyle34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle34.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle34.Locked = True
		NamedStyle34.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle34.Renderer = TextCellType15
		NamedStyle34.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle35.Border = ComplexBorder32
		NamedStyle35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle35.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle35.Locked = True
		NamedStyle35.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle35.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle36.Border = ComplexBorder33
		TextCellType16.MaxLength = 8
		NamedStyle36.CellType = TextCellType16
		NamedStyle36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle36.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		NamedStyle36.Locked = True
		NamedStyle36.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle36.Renderer = TextCellType16
		NamedStyle36.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle37.Border = ComplexBorder34
		NamedStyle37.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
		NamedStyle37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle37.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle37.Locked = True
		NamedStyle37.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle37.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle38.Border = ComplexBorder35
		TextCellType17.MaxLength = 8
		NamedStyle38.CellType = TextCellType17
		NamedStyle38.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
		NamedStyle38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle38.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle38.Locked = True
		NamedStyle38.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle38.Renderer = TextCellType17
		NamedStyle38.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle39.Border = ComplexBorder36
		TextCellType18.MaxLength = 8
		NamedStyle39.CellType = TextCellType18
		NamedStyle39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle39.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle39.Locked = True
		NamedStyle39.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle39.Renderer = TextCellType18
		NamedStyle39.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle40.Border = ComplexBorder37
		NamedStyle40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle40.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle40.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle40.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle41.Border = ComplexBorder38
		NamedStyle41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle41.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle41.Locked = True
		NamedStyle41.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle41.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle42.Border = ComplexBorder39
		TextCellType19.MaxLength = 8
		NamedStyle42.CellType = TextCellType19
		NamedStyle42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle42.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle42.Locked = True
		NamedStyle42.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle42.Renderer = TextCellType19
		NamedStyle42.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle43.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle43.Border = ComplexBorder40
		NamedStyle43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle43.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle43.Locked = True
		NamedStyle43.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle43.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle44.Border = ComplexBorder41
		CType(TextCellType20, FarPoint.Win.Spread.CellType.EditBaseCellType).Static = True
		NamedStyle44.CellType = TextCellType20
		NamedStyle44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle44.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle44.Locked = True
		NamedStyle44.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle44.Renderer = TextCellType20
		NamedStyle44.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
		NamedStyle45.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle45.Border = ComplexBorder42
		NamedStyle45.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		NamedStyle45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle45.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle45.Locked = True
		NamedStyle45.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle45.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle46.Border = ComplexBorder43
		TextCellType21.MaxLength = 4
		NamedStyle46.CellType = TextCellType21
		NamedStyle46.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		NamedStyle46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle46.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle46.Locked = True
		NamedStyle46.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle46.Renderer = TextCellType21
		NamedStyle46.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle47.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle47.Border = ComplexBorder44
		NamedStyle47.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		NamedStyle47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle47.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle47.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle47.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle48.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle48.Border = ComplexBorder45
		NamedStyle48.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!)
		NamedStyle48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle48.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle48.Locked = True
		NamedStyle48.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle48.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle49.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle49.Border = ComplexBorder46
		NamedStyle49.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle49.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle49.Locked = True
		NamedStyle49.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle49.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle50.Border = ComplexBorder47
		TextCellType22.MaxLength = 8
		NamedStyle50.CellType = TextCellType22
		NamedStyle50.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle50.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle50.Locked = True
		NamedStyle50.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle50.Renderer = TextCellType22
		NamedStyle50.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle51.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle51.Border = ComplexBorder48
		NamedStyle51.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle51.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle51.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle51.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle52.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle52.Border = ComplexBorder49
		NamedStyle52.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle52.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle52.Locked = True
		NamedStyle52.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle52.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle53.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle53.Border = ComplexBorder50
		TextCellType23.MaxLength = 8
		NamedStyle53.CellType = TextCellType23
		NamedStyle53.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle53.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle53.Locked = True
		NamedStyle53.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle53.Renderer = TextCellType23
		NamedStyle53.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle54.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle54.Border = ComplexBorder51
		NamedStyle54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle54.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle54.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle54.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle55.Border = ComplexBorder52
		NamedStyle55.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle55.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle55.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle56.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle56.Border = ComplexBorder53
		NamedStyle56.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		NamedStyle56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle56.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle56.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle56.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle57.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle57.Locked = True
		NamedStyle57.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle57.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		TextCellType24.MaxLength = 5
		NamedStyle58.CellType = TextCellType24
		NamedStyle58.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		NamedStyle58.Locked = True
		NamedStyle58.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle58.Renderer = TextCellType24
		NamedStyle58.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		TextCellType25.MaxLength = 8
		NamedStyle59.CellType = TextCellType25
		NamedStyle59.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle59.Locked = True
		NamedStyle59.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle59.Renderer = TextCellType25
		NamedStyle59.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		NamedStyle60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle60.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle60.Locked = True
		NamedStyle60.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle60.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		TextCellType26.MaxLength = 8
		NamedStyle61.CellType = TextCellType26
		NamedStyle61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle61.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle61.Locked = True
		NamedStyle61.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle61.Renderer = TextCellType26
		NamedStyle61.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		NamedStyle62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		NamedStyle62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle62.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle62.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle62.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.spdFCUDetails.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8, NamedStyle9, NamedStyle10, NamedStyle11, NamedStyle12, NamedStyle13, NamedStyle14, NamedStyle15, NamedStyle16, NamedStyle17, NamedStyle18, NamedStyle19, NamedStyle20, NamedStyle21, NamedStyle22, NamedStyle23, NamedStyle24, NamedStyle25, NamedStyle26, NamedStyle27, NamedStyle28, NamedStyle29, NamedStyle30, NamedStyle31, NamedStyle32, NamedStyle33, NamedStyle34, NamedStyle35, NamedStyle36, NamedStyle37, NamedStyle38, NamedStyle39, NamedStyle40, NamedStyle41, NamedStyle42, NamedStyle43, NamedStyle44, NamedStyle45, NamedStyle46, NamedStyle47, NamedStyle48, NamedStyle49, NamedStyle50, NamedStyle51, NamedStyle52, NamedStyle53, NamedStyle54, NamedStyle55, NamedStyle56, NamedStyle57, NamedStyle58, NamedStyle59, NamedStyle60, NamedStyle61, NamedStyle62})
	End Sub

End Class
