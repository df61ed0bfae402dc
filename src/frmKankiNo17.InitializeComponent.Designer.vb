Partial Class frmKankiNo17
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529533551250000", "DataAreaDefault")
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text462633529533551562500", "DataAreaDefault")
        Dim CellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static712633529533551562500")
        Dim BevelBorder1 As FarPoint.Win.BevelBorder = New FarPoint.Win.BevelBorder(CType(1, FarPoint.Win.BevelBorderType), System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.Empty)
        Dim CellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text767633529533551562500")
        Dim CellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text822633529533551562500")
        Dim CellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text877633529533551562500")
        Dim CellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1002633529533551562500")
        Dim CellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1244633529533551562500")
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1330633529533551562500")
        Dim CellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1352633529533551562500")
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1764633529533551718750")
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)))
        Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1804633529533551718750")
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)))
        Dim CellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1836633529533551718750")
        Dim NamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1862633529533551718750")
        Dim CellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle21 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1974633529533551718750")
        Dim NamedStyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text2031633529533551875000")
        Dim CellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle22 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color2085633529533551875000")
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color2164633529533551875000")
        Dim NamedStyle23 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text2206633529533551875000")
        Dim CellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle24 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2349633529533552031250")
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)))
        Dim NamedStyle25 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx3856633529533552968750")
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle26 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text3935633529533553125000")
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle27 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx38633529533553125000")
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle28 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static94633529533553281250")
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle29 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx132633529533553281250")
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle30 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx208633529533553281250")
        Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle31 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx284633529533553281250")
        Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle32 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static796633529533553593750")
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle33 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx858633529533553593750")
        Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle34 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text922633529533553750000")
        Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle35 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx960633529533553750000")
        Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle36 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1024633529533553906250")
        Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim ComplexBorder16 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder17 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType34 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType35 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType36 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder18 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType37 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType38 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType39 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType40 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType41 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType42 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType43 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder19 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType44 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder20 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType45 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder21 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType46 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder22 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder23 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder24 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder25 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType47 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder26 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder27 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder28 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType48 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder29 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType49 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder30 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType50 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder31 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType51 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder32 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)))
        Dim ComplexBorder33 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)))
        Dim ComplexBorder34 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)))
        Dim ComplexBorder35 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)))
        Dim ComplexBorder36 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)))
        Dim ComplexBorder37 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)))
        Dim ComplexBorder38 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)))
        Dim ComplexBorder39 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)))
        Dim ComplexBorder40 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim CellType52 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder41 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)))
        Dim CellType53 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder42 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)))
        Dim CellType54 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType55 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529533151250000", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text334633529533151250000", "DataAreaDefault")
        Dim CellType56 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle3_1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim NamedStyle4_1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static584633529533151250000")
        Dim BevelBorder2 As FarPoint.Win.BevelBorder = New FarPoint.Win.BevelBorder(CType(1, FarPoint.Win.BevelBorderType), System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.Empty)
        Dim CellType4_1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle5_1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text639633529533151250000")
        Dim CellType13_1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle7_1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number754633529533151406250")
        Dim CellType7 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NamedStyle6_1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
        Dim NamedStyle20_1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text884633529533151406250")
        Dim CellType14_1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle22_1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1084633529533151406250")
        Dim NamedStyle23_1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1154633529533151406250")
        Dim CellType16_1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle24_1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1176633529533151406250")
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim LineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim LineBorder6 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim LineBorder7 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim LineBorder8 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim LineBorder9 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim LineBorder10 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim LineBorder11 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim LineBorder12 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, False)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me._lblKNo11_6 = New System.Windows.Forms.Label
        Me._lblKNo12_4 = New System.Windows.Forms.Label
        Me._lblKNo12_2 = New System.Windows.Forms.Label
        Me._linKNo7_6 = New System.Windows.Forms.Label
        Me._lblKNo12_3 = New System.Windows.Forms.Label
        Me.spdTable = New FarPoint.Win.Spread.FpSpread
        Me.spdTable_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.vaSpread1 = New FarPoint.Win.Spread.FpSpread
        Me.vaSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me._picUNIT_4 = New System.Windows.Forms.PictureBox
        Me._picUNIT_5 = New System.Windows.Forms.PictureBox
        Me._txtt_1 = New System.Windows.Forms.TextBox
        Me.cmdDelete = New System.Windows.Forms.Button
        Me._txtt_0 = New System.Windows.Forms.TextBox
        Me._fraV_0 = New System.Windows.Forms.GroupBox
        Me._txtV_0 = New System.Windows.Forms.TextBox
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox
        Me._lblV_0 = New System.Windows.Forms.Label
        Me._lblKNo6_12 = New System.Windows.Forms.Label
        Me._lblKNo6_11 = New System.Windows.Forms.Label
        Me._fraV_1 = New System.Windows.Forms.GroupBox
        Me._txtV_1 = New System.Windows.Forms.TextBox
        Me._picUNIT_3 = New System.Windows.Forms.PictureBox
        Me._picUNIT_2 = New System.Windows.Forms.PictureBox
        Me._lblKNo6_13 = New System.Windows.Forms.Label
        Me._lblKNo6_14 = New System.Windows.Forms.Label
        Me._lblV_1 = New System.Windows.Forms.Label
        Me._lblKNo11_2 = New System.Windows.Forms.Label
        Me._lblKNo11_1 = New System.Windows.Forms.Label
        Me._lblKNo11_0 = New System.Windows.Forms.Label
        Me._lblKNo11_14 = New System.Windows.Forms.Label
        Me._lblKNo11_12 = New System.Windows.Forms.Label
        Me._lblKNo11_11 = New System.Windows.Forms.Label
        Me._lblKNo11_9 = New System.Windows.Forms.Label
        Me._lblKNo11_8 = New System.Windows.Forms.Label
        Me._lblKNo11_7 = New System.Windows.Forms.Label
        Me._lblKNo11_10 = New System.Windows.Forms.Label
        Me._lblKNo11_4 = New System.Windows.Forms.Label
        Me._lblKNo11_5 = New System.Windows.Forms.Label
        Me.Command1 = New System.Windows.Forms.Button
        Me.cmdCANCEL = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.stbHeading = New System.Windows.Forms.StatusStrip
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblMessage = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.spdTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Frame1.Controls.Add(Me.Panel1)
        Me.Frame1.Controls.Add(Me.spdTable)
        Me.Frame1.Controls.Add(Me.vaSpread1)
        Me.Frame1.Controls.Add(Me._picUNIT_4)
        Me.Frame1.Controls.Add(Me._picUNIT_5)
        Me.Frame1.Controls.Add(Me._txtt_1)
        Me.Frame1.Controls.Add(Me.cmdDelete)
        Me.Frame1.Controls.Add(Me._txtt_0)
        Me.Frame1.Controls.Add(Me._fraV_0)
        Me.Frame1.Controls.Add(Me._fraV_1)
        Me.Frame1.Controls.Add(Me._lblKNo11_2)
        Me.Frame1.Controls.Add(Me._lblKNo11_1)
        Me.Frame1.Controls.Add(Me._lblKNo11_0)
        Me.Frame1.Controls.Add(Me._lblKNo11_14)
        Me.Frame1.Controls.Add(Me._lblKNo11_12)
        Me.Frame1.Controls.Add(Me._lblKNo11_11)
        Me.Frame1.Controls.Add(Me._lblKNo11_9)
        Me.Frame1.Controls.Add(Me._lblKNo11_8)
        Me.Frame1.Controls.Add(Me._lblKNo11_7)
        Me.Frame1.Controls.Add(Me._lblKNo11_10)
        Me.Frame1.Controls.Add(Me._lblKNo11_4)
        Me.Frame1.Controls.Add(Me._lblKNo11_5)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 17)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(569, 319)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me._lblKNo11_6)
        Me.Panel1.Controls.Add(Me._lblKNo12_4)
        Me.Panel1.Controls.Add(Me._lblKNo12_2)
        Me.Panel1.Controls.Add(Me._linKNo7_6)
        Me.Panel1.Controls.Add(Me._lblKNo12_3)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(245, 73)
        Me.Panel1.TabIndex = 45
        '
        '_lblKNo11_6
        '
        Me._lblKNo11_6.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_6.Location = New System.Drawing.Point(12, 48)
        Me._lblKNo11_6.Name = "_lblKNo11_6"
        Me._lblKNo11_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_6.Size = New System.Drawing.Size(224, 17)
        Me._lblKNo11_6.TabIndex = 44
        Me._lblKNo11_6.Text = "Ｖ2＝ａ・Ｇ・ε・{ (273＋t2)/273}"
        '
        '_lblKNo12_4
        '
        Me._lblKNo12_4.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo12_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_4.Location = New System.Drawing.Point(96, 28)
        Me._lblKNo12_4.Name = "_lblKNo12_4"
        Me._lblKNo12_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_4.Size = New System.Drawing.Size(85, 17)
        Me._lblKNo12_4.TabIndex = 43
        Me._lblKNo12_4.Text = "1.2（t1－t2）"
        Me._lblKNo12_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblKNo12_2
        '
        Me._lblKNo12_2.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo12_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_2.Location = New System.Drawing.Point(12, 20)
        Me._lblKNo12_2.Name = "_lblKNo12_2"
        Me._lblKNo12_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_2.Size = New System.Drawing.Size(39, 17)
        Me._lblKNo12_2.TabIndex = 42
        Me._lblKNo12_2.Text = "Ｖ1＝"
        Me._lblKNo12_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_linKNo7_6
        '
        Me._linKNo7_6.BackColor = System.Drawing.SystemColors.WindowText
        Me._linKNo7_6.Location = New System.Drawing.Point(52, 24)
        Me._linKNo7_6.Name = "_linKNo7_6"
        Me._linKNo7_6.Size = New System.Drawing.Size(176, 1)
        Me._linKNo7_6.TabIndex = 45
        '
        '_lblKNo12_3
        '
        Me._lblKNo12_3.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo12_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo12_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo12_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo12_3.Location = New System.Drawing.Point(48, 8)
        Me._lblKNo12_3.Name = "_lblKNo12_3"
        Me._lblKNo12_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo12_3.Size = New System.Drawing.Size(181, 17)
        Me._lblKNo12_3.TabIndex = 41
        Me._lblKNo12_3.Text = "Ｇ・Ｈ・ｆ＋Ｐ・（1/η－1）3600"
        Me._lblKNo12_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.spdTable.Location = New System.Drawing.Point(12, 179)
        Me.spdTable.Name = "spdTable"
        NamedStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Parent = "DataAreaDefault"
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CellType2.MaxLength = 60
        NamedStyle4.CellType = CellType2
        NamedStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Parent = "DataAreaDefault"
        NamedStyle4.Renderer = CellType2
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle5.Locked = True
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle6.Border = BevelBorder1
        CellType1.Static = True
        NamedStyle6.CellType = CellType1
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.Locked = True
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Renderer = CellType1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CellType10.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType10.MaxLength = 5
        NamedStyle7.CellType = CellType10
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.Renderer = CellType10
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CellType6.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType6.MaxLength = 5
        NamedStyle12.CellType = CellType6
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle12.Renderer = CellType6
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        CellType11.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType11.MaxLength = 4
        NamedStyle8.CellType = CellType11
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.Renderer = CellType11
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle13.Locked = False
        NamedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CellType3.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType3.MaxLength = 6
        NamedStyle14.CellType = CellType3
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle14.Locked = False
        NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle14.Renderer = CellType3
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle10.BackColor = System.Drawing.Color.FromArgb(128, 255, 128)
        NamedStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle10.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle10.Locked = True
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle15.BackColor = System.Drawing.Color.FromArgb(128, 255, 128)
        CellType12.MaxLength = 8
        NamedStyle15.CellType = CellType12
        NamedStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle15.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle15.Locked = True
        NamedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle15.Renderer = CellType12
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle16.BackColor = System.Drawing.Color.FromArgb(128, 255, 128)
        NamedStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle16.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle9.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        NamedStyle9.Border = ComplexBorder1
        NamedStyle9.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle17.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        NamedStyle17.Border = ComplexBorder2
        CellType13.Static = True
        NamedStyle17.CellType = CellType13
        NamedStyle17.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle17.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle17.Renderer = CellType13
        NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle18.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CellType16.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType16.MaxLength = 5
        NamedStyle19.CellType = CellType16
        NamedStyle19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle19.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle19.Renderer = CellType16
        NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle21.BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        NamedStyle21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle21.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle21.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle21.Locked = True
        NamedStyle21.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle21.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle20.BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        CellType4.MaxLength = 9
        NamedStyle20.CellType = CellType4
        NamedStyle20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle20.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle20.Locked = True
        NamedStyle20.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle20.Renderer = CellType4
        NamedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle22.BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        NamedStyle22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle22.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle22.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle22.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle22.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle11.BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        NamedStyle11.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle23.BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        CellType17.MaxLength = 9
        NamedStyle23.CellType = CellType17
        NamedStyle23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle23.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle23.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle23.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle23.Renderer = CellType17
        NamedStyle23.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle24.Border = ComplexBorder3
        NamedStyle24.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle24.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle24.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle25.BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        NamedStyle25.Border = ComplexBorder4
        NamedStyle25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle25.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle25.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle25.Locked = True
        NamedStyle25.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle25.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle26.BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        NamedStyle26.Border = ComplexBorder5
        CellType18.MaxLength = 9
        NamedStyle26.CellType = CellType18
        NamedStyle26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle26.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle26.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle26.Locked = True
        NamedStyle26.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle26.Renderer = CellType18
        NamedStyle26.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle27.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        NamedStyle27.Border = ComplexBorder6
        NamedStyle27.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle27.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle27.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle27.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle27.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle28.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        NamedStyle28.Border = ComplexBorder7
        CellType23.Static = True
        NamedStyle28.CellType = CellType23
        NamedStyle28.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle28.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle28.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle28.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle28.Renderer = CellType23
        NamedStyle28.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle29.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        NamedStyle29.Border = ComplexBorder8
        NamedStyle29.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle29.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle29.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle29.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle29.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle30.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        NamedStyle30.Border = ComplexBorder9
        NamedStyle30.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle30.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle30.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle30.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle31.Border = ComplexBorder10
        NamedStyle31.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle31.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle31.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle32.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        NamedStyle32.Border = ComplexBorder11
        CellType19.Static = True
        NamedStyle32.CellType = CellType19
        NamedStyle32.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle32.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle32.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle32.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle32.Renderer = CellType19
        NamedStyle32.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle33.BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        NamedStyle33.Border = ComplexBorder12
        NamedStyle33.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle33.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle33.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle33.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle33.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle34.BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        NamedStyle34.Border = ComplexBorder13
        CellType20.MaxLength = 8
        NamedStyle34.CellType = CellType20
        NamedStyle34.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle34.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle34.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle34.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle34.Renderer = CellType20
        NamedStyle34.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle35.BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        NamedStyle35.Border = ComplexBorder14
        NamedStyle35.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle35.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle35.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle35.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle35.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle36.BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        NamedStyle36.Border = ComplexBorder15
        CellType21.MaxLength = 8
        NamedStyle36.CellType = CellType21
        NamedStyle36.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle36.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle36.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle36.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle36.Renderer = CellType21
        NamedStyle36.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle12, NamedStyle8, NamedStyle13, NamedStyle14, NamedStyle10, NamedStyle15, NamedStyle16, NamedStyle9, NamedStyle17, NamedStyle18, NamedStyle19, NamedStyle21, NamedStyle20, NamedStyle22, NamedStyle11, NamedStyle23, NamedStyle24, NamedStyle25, NamedStyle26, NamedStyle27, NamedStyle28, NamedStyle29, NamedStyle30, NamedStyle31, NamedStyle32, NamedStyle33, NamedStyle34, NamedStyle35, NamedStyle36})
        Me.spdTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdTable.SelectionBlockOptions = CType(0, FarPoint.Win.Spread.SelectionBlockOptions)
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
        Me.spdTable_Sheet1.ColumnCount = 12
        Me.spdTable_Sheet1.RowCount = 5
        Me.spdTable_Sheet1.AutoCalculation = False
        Me.spdTable_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.spdTable_Sheet1.Cells.Get(0, 0).Border = ComplexBorder16
        CellType22.Static = True
        Me.spdTable_Sheet1.Cells.Get(0, 0).CellType = CellType22
        Me.spdTable_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 0).Value = "1"
        Me.spdTable_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CellType24.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType24.MaxLength = 5
        Me.spdTable_Sheet1.Cells.Get(0, 1).CellType = CellType24
        Me.spdTable_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        CellType25.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType25.MaxLength = 5
        Me.spdTable_Sheet1.Cells.Get(0, 2).CellType = CellType25
        Me.spdTable_Sheet1.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(0, 6).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        CellType26.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(0, 6).CellType = CellType26
        Me.spdTable_Sheet1.Cells.Get(0, 6).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(0, 6).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(0, 6).Locked = True
        Me.spdTable_Sheet1.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(0, 7).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(0, 8).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(0, 9).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        CellType27.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(0, 9).CellType = CellType27
        Me.spdTable_Sheet1.Cells.Get(0, 9).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(0, 9).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(0, 9).Locked = True
        Me.spdTable_Sheet1.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(0, 10).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        CellType28.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(0, 10).CellType = CellType28
        Me.spdTable_Sheet1.Cells.Get(0, 10).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(0, 10).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(0, 11).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        CellType29.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(0, 11).CellType = CellType29
        Me.spdTable_Sheet1.Cells.Get(0, 11).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(0, 11).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(0, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(0, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.spdTable_Sheet1.Cells.Get(1, 0).Border = ComplexBorder17
        CellType30.Static = True
        Me.spdTable_Sheet1.Cells.Get(1, 0).CellType = CellType30
        Me.spdTable_Sheet1.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 0).Value = "2"
        Me.spdTable_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CellType31.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType31.MaxLength = 5
        Me.spdTable_Sheet1.Cells.Get(1, 1).CellType = CellType31
        Me.spdTable_Sheet1.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        CellType32.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType32.MaxLength = 5
        Me.spdTable_Sheet1.Cells.Get(1, 2).CellType = CellType32
        Me.spdTable_Sheet1.Cells.Get(1, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(1, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(1, 4).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(1, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(1, 6).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        CellType33.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(1, 6).CellType = CellType33
        Me.spdTable_Sheet1.Cells.Get(1, 6).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(1, 6).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(1, 6).Locked = True
        Me.spdTable_Sheet1.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(1, 7).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(1, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(1, 8).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(1, 9).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        CellType34.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(1, 9).CellType = CellType34
        Me.spdTable_Sheet1.Cells.Get(1, 9).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(1, 9).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(1, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(1, 9).Locked = True
        Me.spdTable_Sheet1.Cells.Get(1, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(1, 10).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        CellType35.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(1, 10).CellType = CellType35
        Me.spdTable_Sheet1.Cells.Get(1, 10).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(1, 10).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(1, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(1, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(1, 11).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        CellType36.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(1, 11).CellType = CellType36
        Me.spdTable_Sheet1.Cells.Get(1, 11).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(1, 11).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(1, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(1, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.spdTable_Sheet1.Cells.Get(2, 0).Border = ComplexBorder18
        CellType37.Static = True
        Me.spdTable_Sheet1.Cells.Get(2, 0).CellType = CellType37
        Me.spdTable_Sheet1.Cells.Get(2, 0).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 0).Value = "3"
        Me.spdTable_Sheet1.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CellType38.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType38.MaxLength = 5
        Me.spdTable_Sheet1.Cells.Get(2, 1).CellType = CellType38
        Me.spdTable_Sheet1.Cells.Get(2, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(2, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(2, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        CellType39.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType39.MaxLength = 5
        Me.spdTable_Sheet1.Cells.Get(2, 2).CellType = CellType39
        Me.spdTable_Sheet1.Cells.Get(2, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(2, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(2, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(2, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(2, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(2, 4).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(2, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(2, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(2, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(2, 6).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        CellType40.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(2, 6).CellType = CellType40
        Me.spdTable_Sheet1.Cells.Get(2, 6).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(2, 6).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(2, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(2, 6).Locked = True
        Me.spdTable_Sheet1.Cells.Get(2, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(2, 7).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(2, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(2, 8).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(2, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(2, 9).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        CellType41.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(2, 9).CellType = CellType41
        Me.spdTable_Sheet1.Cells.Get(2, 9).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(2, 9).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(2, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(2, 9).Locked = True
        Me.spdTable_Sheet1.Cells.Get(2, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(2, 10).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        CellType42.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(2, 10).CellType = CellType42
        Me.spdTable_Sheet1.Cells.Get(2, 10).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(2, 10).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(2, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(2, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(2, 11).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        CellType43.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(2, 11).CellType = CellType43
        Me.spdTable_Sheet1.Cells.Get(2, 11).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(2, 11).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(2, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(2, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(3, 0).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.spdTable_Sheet1.Cells.Get(3, 0).Border = ComplexBorder19
        CellType44.Static = True
        Me.spdTable_Sheet1.Cells.Get(3, 0).CellType = CellType44
        Me.spdTable_Sheet1.Cells.Get(3, 0).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 0).Value = "4"
        Me.spdTable_Sheet1.Cells.Get(3, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 1).Border = ComplexBorder20
        CellType45.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType45.MaxLength = 5
        Me.spdTable_Sheet1.Cells.Get(3, 1).CellType = CellType45
        Me.spdTable_Sheet1.Cells.Get(3, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(3, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(3, 2).Border = ComplexBorder21
        CellType46.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType46.MaxLength = 5
        Me.spdTable_Sheet1.Cells.Get(3, 2).CellType = CellType46
        Me.spdTable_Sheet1.Cells.Get(3, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(3, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(3, 3).Border = ComplexBorder22
        Me.spdTable_Sheet1.Cells.Get(3, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(3, 4).Border = ComplexBorder23
        Me.spdTable_Sheet1.Cells.Get(3, 4).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(3, 5).Border = ComplexBorder24
        Me.spdTable_Sheet1.Cells.Get(3, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(3, 6).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        Me.spdTable_Sheet1.Cells.Get(3, 6).Border = ComplexBorder25
        CellType47.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(3, 6).CellType = CellType47
        Me.spdTable_Sheet1.Cells.Get(3, 6).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 6).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(3, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(3, 6).Locked = True
        Me.spdTable_Sheet1.Cells.Get(3, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(3, 7).Border = ComplexBorder26
        Me.spdTable_Sheet1.Cells.Get(3, 7).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(3, 8).Border = ComplexBorder27
        Me.spdTable_Sheet1.Cells.Get(3, 8).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(3, 9).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        Me.spdTable_Sheet1.Cells.Get(3, 9).Border = ComplexBorder28
        CellType48.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(3, 9).CellType = CellType48
        Me.spdTable_Sheet1.Cells.Get(3, 9).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 9).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(3, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(3, 9).Locked = True
        Me.spdTable_Sheet1.Cells.Get(3, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(3, 10).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        Me.spdTable_Sheet1.Cells.Get(3, 10).Border = ComplexBorder29
        CellType49.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(3, 10).CellType = CellType49
        Me.spdTable_Sheet1.Cells.Get(3, 10).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 10).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(3, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(3, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(3, 11).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        Me.spdTable_Sheet1.Cells.Get(3, 11).Border = ComplexBorder30
        CellType50.MaxLength = 9
        Me.spdTable_Sheet1.Cells.Get(3, 11).CellType = CellType50
        Me.spdTable_Sheet1.Cells.Get(3, 11).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 11).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(3, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(3, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(4, 0).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.spdTable_Sheet1.Cells.Get(4, 0).Border = ComplexBorder31
        CellType51.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 0).CellType = CellType51
        Me.spdTable_Sheet1.Cells.Get(4, 0).ColumnSpan = 10
        Me.spdTable_Sheet1.Cells.Get(4, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 0).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(4, 0).Value = "計　　"
        Me.spdTable_Sheet1.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(4, 1).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.spdTable_Sheet1.Cells.Get(4, 1).Border = ComplexBorder32
        Me.spdTable_Sheet1.Cells.Get(4, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 1).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(4, 2).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.spdTable_Sheet1.Cells.Get(4, 2).Border = ComplexBorder33
        Me.spdTable_Sheet1.Cells.Get(4, 2).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 2).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(4, 3).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.spdTable_Sheet1.Cells.Get(4, 3).Border = ComplexBorder34
        Me.spdTable_Sheet1.Cells.Get(4, 3).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 3).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(4, 4).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.spdTable_Sheet1.Cells.Get(4, 4).Border = ComplexBorder35
        Me.spdTable_Sheet1.Cells.Get(4, 4).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 4).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(4, 5).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.spdTable_Sheet1.Cells.Get(4, 5).Border = ComplexBorder36
        Me.spdTable_Sheet1.Cells.Get(4, 5).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 5).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(4, 6).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.spdTable_Sheet1.Cells.Get(4, 6).Border = ComplexBorder37
        Me.spdTable_Sheet1.Cells.Get(4, 6).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 6).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(4, 7).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.spdTable_Sheet1.Cells.Get(4, 7).Border = ComplexBorder38
        Me.spdTable_Sheet1.Cells.Get(4, 7).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 7).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(4, 8).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.spdTable_Sheet1.Cells.Get(4, 8).Border = ComplexBorder39
        Me.spdTable_Sheet1.Cells.Get(4, 8).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 8).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(4, 9).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.spdTable_Sheet1.Cells.Get(4, 9).Border = ComplexBorder40
        CellType52.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 9).CellType = CellType52
        Me.spdTable_Sheet1.Cells.Get(4, 9).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 9).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(4, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(4, 9).Value = "    計   "
        Me.spdTable_Sheet1.Cells.Get(4, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(4, 10).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        Me.spdTable_Sheet1.Cells.Get(4, 10).Border = ComplexBorder41
        CellType53.MaxLength = 8
        Me.spdTable_Sheet1.Cells.Get(4, 10).CellType = CellType53
        Me.spdTable_Sheet1.Cells.Get(4, 10).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 10).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(4, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(4, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Cells.Get(4, 11).BackColor = System.Drawing.Color.FromArgb(230, 255, 176)
        Me.spdTable_Sheet1.Cells.Get(4, 11).Border = ComplexBorder42
        CellType54.MaxLength = 8
        Me.spdTable_Sheet1.Cells.Get(4, 11).CellType = CellType54
        Me.spdTable_Sheet1.Cells.Get(4, 11).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 11).ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.spdTable_Sheet1.Cells.Get(4, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Cells.Get(4, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "G"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "H"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "f"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "P"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "η"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "V1"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "a"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "ε"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "V2"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "Ｑ1"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "Ｑ2"
        Me.spdTable_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.spdTable_Sheet1.ColumnHeader.Visible = False
        Me.spdTable_Sheet1.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.Columns.Get(0).Label = " "
        Me.spdTable_Sheet1.Columns.Get(0).StyleName = "Static712633529533551562500"
        Me.spdTable_Sheet1.Columns.Get(0).Width = 22.0!
        Me.spdTable_Sheet1.Columns.Get(1).Label = "G"
        Me.spdTable_Sheet1.Columns.Get(1).StyleName = "Text767633529533551562500"
        Me.spdTable_Sheet1.Columns.Get(1).Width = 45.0!
        Me.spdTable_Sheet1.Columns.Get(2).Label = "H"
        Me.spdTable_Sheet1.Columns.Get(2).StyleName = "Text822633529533551562500"
        Me.spdTable_Sheet1.Columns.Get(2).Width = 45.0!
        Me.spdTable_Sheet1.Columns.Get(3).Label = "f"
        Me.spdTable_Sheet1.Columns.Get(3).StyleName = "Text877633529533551562500"
        Me.spdTable_Sheet1.Columns.Get(3).Width = 40.0!
        Me.spdTable_Sheet1.Columns.Get(4).Label = "P"
        Me.spdTable_Sheet1.Columns.Get(4).StyleName = "Text877633529533551562500"
        Me.spdTable_Sheet1.Columns.Get(4).Width = 40.0!
        Me.spdTable_Sheet1.Columns.Get(5).Label = "η"
        Me.spdTable_Sheet1.Columns.Get(5).StyleName = "Text1002633529533551562500"
        Me.spdTable_Sheet1.Columns.Get(5).Width = 48.0!
        Me.spdTable_Sheet1.Columns.Get(6).Label = "V1"
        Me.spdTable_Sheet1.Columns.Get(6).StyleName = "Text877633529533551562500"
        Me.spdTable_Sheet1.Columns.Get(6).Width = 55.0!
        CellType55.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType55.MaxLength = 5
        Me.spdTable_Sheet1.Columns.Get(7).CellType = CellType55
        Me.spdTable_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.Columns.Get(7).Label = "a"
        Me.spdTable_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdTable_Sheet1.Columns.Get(7).Width = 40.0!
        Me.spdTable_Sheet1.Columns.Get(8).Label = "ε"
        Me.spdTable_Sheet1.Columns.Get(8).StyleName = "Text877633529533551562500"
        Me.spdTable_Sheet1.Columns.Get(8).Width = 35.0!
        Me.spdTable_Sheet1.Columns.Get(9).Label = "V2"
        Me.spdTable_Sheet1.Columns.Get(9).StyleName = "Text877633529533551562500"
        Me.spdTable_Sheet1.Columns.Get(9).Width = 57.0!
        Me.spdTable_Sheet1.Columns.Get(10).Label = "Ｑ1"
        Me.spdTable_Sheet1.Columns.Get(10).StyleName = "Text1330633529533551562500"
        Me.spdTable_Sheet1.Columns.Get(10).Width = 57.0!
        Me.spdTable_Sheet1.Columns.Get(11).Label = "Ｑ2"
        Me.spdTable_Sheet1.Columns.Get(11).StyleName = "Text1330633529533551562500"
        Me.spdTable_Sheet1.Columns.Get(11).Width = 57.0!
        Me.spdTable_Sheet1.DefaultStyleName = "Text462633529533551562500"
        Me.spdTable_Sheet1.FrozenRowCount = 5
        Me.spdTable_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.spdTable_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdTable_Sheet1.RowHeader.Visible = False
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
        Me.vaSpread1.AllowCellOverflow = True
        Me.vaSpread1.BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vaSpread1.ButtonDrawMode = CType(4, FarPoint.Win.Spread.ButtonDrawModes)
        Me.vaSpread1.EditModeReplace = True
        Me.vaSpread1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.vaSpread1.Location = New System.Drawing.Point(12, 161)
        Me.vaSpread1.Name = "vaSpread1"
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CellType56.MaxLength = 60
        NamedStyle2.CellType = CellType56
        NamedStyle2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!)
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = CellType56
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle3_1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle3_1.Locked = True
        NamedStyle3_1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3_1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle4_1.Border = BevelBorder2
        CellType4_1.Static = True
        NamedStyle4_1.CellType = CellType4_1
        NamedStyle4_1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle4_1.Locked = True
        NamedStyle4_1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4_1.Renderer = CellType4_1
        NamedStyle4_1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CellType13_1.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        CellType13_1.MaxLength = 5
        NamedStyle5_1.CellType = CellType13_1
        NamedStyle5_1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle5_1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5_1.Renderer = CellType13_1
        NamedStyle5_1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CellType7.MaximumValue = 9999.0R
        CellType7.MinimumValue = 1.0R
        NamedStyle7_1.CellType = CellType7
        NamedStyle7_1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle7_1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7_1.Renderer = CellType7
        NamedStyle7_1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle6_1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle6_1.Locked = False
        NamedStyle6_1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6_1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CellType14_1.MaxLength = 7
        NamedStyle20_1.CellType = CellType14_1
        NamedStyle20_1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle20_1.Locked = False
        NamedStyle20_1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle20_1.Renderer = CellType14_1
        NamedStyle20_1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle22_1.BackColor = System.Drawing.Color.FromArgb(128, 255, 128)
        NamedStyle22_1.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle22_1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle22_1.Locked = True
        NamedStyle22_1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle22_1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle23_1.BackColor = System.Drawing.Color.FromArgb(128, 255, 128)
        CellType16_1.MaxLength = 8
        NamedStyle23_1.CellType = CellType16_1
        NamedStyle23_1.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle23_1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle23_1.Locked = True
        NamedStyle23_1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle23_1.Renderer = CellType16_1
        NamedStyle23_1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle24_1.BackColor = System.Drawing.Color.FromArgb(128, 255, 128)
        NamedStyle24_1.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        NamedStyle24_1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle24_1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle24_1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.vaSpread1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3_1, NamedStyle4_1, NamedStyle5_1, NamedStyle7_1, NamedStyle6_1, NamedStyle20_1, NamedStyle22_1, NamedStyle23_1, NamedStyle24_1})
        Me.vaSpread1.RetainSelectionBlock = False
        Me.vaSpread1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vaSpread1.SelectionBlockOptions = CType(0, FarPoint.Win.Spread.SelectionBlockOptions)
        Me.vaSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread1_Sheet1})
        Me.vaSpread1.Size = New System.Drawing.Size(543, 40)
        Me.vaSpread1.TabIndex = 43
        Me.vaSpread1.TabStop = False
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.vaSpread1.TextTipAppearance = TipAppearance2
        Me.vaSpread1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'vaSpread1_Sheet1
        '
        Me.vaSpread1_Sheet1.Reset()
        Me.vaSpread1_Sheet1.SheetName = "Sheet1"
        Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaSpread1_Sheet1.ColumnCount = 12
        Me.vaSpread1_Sheet1.ColumnHeader.RowCount = 2
        Me.vaSpread1_Sheet1.RowCount = 1
        Me.vaSpread1_Sheet1.AutoCalculation = False
        Me.vaSpread1_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder2
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "G"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder3
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "H"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder4
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "f"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder5
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "P"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = LineBorder6
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "η"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 6).Border = LineBorder7
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "V1"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 7).Border = LineBorder8
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "a"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 8).Border = LineBorder9
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "ε"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 9).Border = LineBorder10
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "V2"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 10).Border = LineBorder11
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "Ｑ1"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 11).Border = LineBorder12
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "Ｑ2"
        Me.vaSpread1_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.vaSpread1_Sheet1.ColumnHeader.Rows.Get(0).Height = 19.0!
        Me.vaSpread1_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
        Me.vaSpread1_Sheet1.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.Columns.Get(0).StyleName = "Static584633529533151250000"
        Me.vaSpread1_Sheet1.Columns.Get(0).Width = 22.0!
        Me.vaSpread1_Sheet1.Columns.Get(1).StyleName = "Text639633529533151250000"
        Me.vaSpread1_Sheet1.Columns.Get(1).Width = 45.0!
        Me.vaSpread1_Sheet1.Columns.Get(2).StyleName = "Text639633529533151250000"
        Me.vaSpread1_Sheet1.Columns.Get(2).Width = 45.0!
        Me.vaSpread1_Sheet1.Columns.Get(3).StyleName = "Number754633529533151406250"
        Me.vaSpread1_Sheet1.Columns.Get(3).Width = 40.0!
        Me.vaSpread1_Sheet1.Columns.Get(4).StyleName = "Number754633529533151406250"
        Me.vaSpread1_Sheet1.Columns.Get(4).Width = 40.0!
        Me.vaSpread1_Sheet1.Columns.Get(5).StyleName = "Text884633529533151406250"
        Me.vaSpread1_Sheet1.Columns.Get(5).Width = 48.0!
        Me.vaSpread1_Sheet1.Columns.Get(6).Width = 55.0!
        Me.vaSpread1_Sheet1.Columns.Get(7).StyleName = "Number754633529533151406250"
        Me.vaSpread1_Sheet1.Columns.Get(7).Width = 40.0!
        Me.vaSpread1_Sheet1.Columns.Get(8).StyleName = "Number754633529533151406250"
        Me.vaSpread1_Sheet1.Columns.Get(8).Width = 35.0!
        Me.vaSpread1_Sheet1.Columns.Get(9).Width = 57.0!
        Me.vaSpread1_Sheet1.Columns.Get(10).StyleName = "Text1154633529533151406250"
        Me.vaSpread1_Sheet1.Columns.Get(10).Width = 57.0!
        Me.vaSpread1_Sheet1.Columns.Get(11).StyleName = "Text1154633529533151406250"
        Me.vaSpread1_Sheet1.Columns.Get(11).Width = 57.0!
        Me.vaSpread1_Sheet1.DefaultStyleName = "Text334633529533151250000"
        Me.vaSpread1_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(CType(1, FarPoint.Win.Spread.GridLineType), System.Drawing.Color.FromArgb(15, 0, 0))
        Me.vaSpread1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.vaSpread1_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.vaSpread1_Sheet1.RowHeader.Visible = False
        Me.vaSpread1_Sheet1.Rows.Default.Resizable = False
        Me.vaSpread1_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(CType(1, FarPoint.Win.Spread.GridLineType), System.Drawing.Color.FromArgb(15, 0, 0))
        Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        '_picUNIT_4
        '
        Me._picUNIT_4.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_4.Enabled = False
        Me._picUNIT_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_4.Location = New System.Drawing.Point(196, 106)
        Me._picUNIT_4.Name = "_picUNIT_4"
        Me._picUNIT_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_4.Size = New System.Drawing.Size(85, 18)
        Me._picUNIT_4.TabIndex = 24
        Me._picUNIT_4.TabStop = False
        Me._picUNIT_4.Tag = "1"
        '
        '_picUNIT_5
        '
        Me._picUNIT_5.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_5.Enabled = False
        Me._picUNIT_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_5.Location = New System.Drawing.Point(196, 89)
        Me._picUNIT_5.Name = "_picUNIT_5"
        Me._picUNIT_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_5.Size = New System.Drawing.Size(85, 18)
        Me._picUNIT_5.TabIndex = 23
        Me._picUNIT_5.TabStop = False
        Me._picUNIT_5.Tag = "1"
        '
        '_txtt_1
        '
        Me._txtt_1.AcceptsReturn = True
        Me._txtt_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtt_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtt_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtt_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtt_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtt_1.Location = New System.Drawing.Point(508, 134)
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
        Me.cmdDelete.Size = New System.Drawing.Size(61, 22)
        Me.cmdDelete.TabIndex = 3
        Me.cmdDelete.Text = "削除"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        '_txtt_0
        '
        Me._txtt_0.AcceptsReturn = True
        Me._txtt_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtt_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtt_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtt_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtt_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtt_0.Location = New System.Drawing.Point(508, 114)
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
        Me._fraV_0.Location = New System.Drawing.Point(172, 260)
        Me._fraV_0.Name = "_fraV_0"
        Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_0.Size = New System.Drawing.Size(189, 56)
        Me._fraV_0.TabIndex = 11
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
        Me._picUNIT_1.TabIndex = 19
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
        Me._picUNIT_0.TabIndex = 18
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
        Me._lblV_0.TabIndex = 22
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
        Me._lblKNo6_12.TabIndex = 21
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
        Me._lblKNo6_11.TabIndex = 20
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
        Me._fraV_1.Location = New System.Drawing.Point(364, 260)
        Me._fraV_1.Name = "_fraV_1"
        Me._fraV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_1.Size = New System.Drawing.Size(189, 56)
        Me._fraV_1.TabIndex = 17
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
        Me._picUNIT_3.TabIndex = 13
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
        Me._picUNIT_2.TabIndex = 12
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
        Me._lblKNo6_13.TabIndex = 16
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
        Me._lblKNo6_14.TabIndex = 15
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
        Me._lblV_1.TabIndex = 14
        Me._lblV_1.Text = "0"
        Me._lblV_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo11_2
        '
        Me._lblKNo11_2.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_2.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_2.Location = New System.Drawing.Point(24, 294)
        Me._lblKNo11_2.Name = "_lblKNo11_2"
        Me._lblKNo11_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_2.Size = New System.Drawing.Size(129, 17)
        Me._lblKNo11_2.TabIndex = 42
        Me._lblKNo11_2.Text = "Ｑ2＝Ｖ1"
        '
        '_lblKNo11_1
        '
        Me._lblKNo11_1.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_1.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_1.Location = New System.Drawing.Point(24, 274)
        Me._lblKNo11_1.Name = "_lblKNo11_1"
        Me._lblKNo11_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_1.Size = New System.Drawing.Size(129, 17)
        Me._lblKNo11_1.TabIndex = 41
        Me._lblKNo11_1.Text = "Ｑ1＝Ｖ1+Ｖ2"
        '
        '_lblKNo11_0
        '
        Me._lblKNo11_0.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_0.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_0.Location = New System.Drawing.Point(296, 96)
        Me._lblKNo11_0.Name = "_lblKNo11_0"
        Me._lblKNo11_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_0.Size = New System.Drawing.Size(198, 17)
        Me._lblKNo11_0.TabIndex = 40
        Me._lblKNo11_0.Text = "t1：ｺｰｼﾞｪﾈﾚｰｼｮﾝ設置室"
        '
        '_lblKNo11_14
        '
        Me._lblKNo11_14.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_14.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_14.Location = New System.Drawing.Point(16, 90)
        Me._lblKNo11_14.Name = "_lblKNo11_14"
        Me._lblKNo11_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_14.Size = New System.Drawing.Size(205, 15)
        Me._lblKNo11_14.TabIndex = 33
        Me._lblKNo11_14.Text = "Ｇ：燃料ガス消費量"
        '
        '_lblKNo11_12
        '
        Me._lblKNo11_12.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_12.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_12.Location = New System.Drawing.Point(296, 134)
        Me._lblKNo11_12.Name = "_lblKNo11_12"
        Me._lblKNo11_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_12.Size = New System.Drawing.Size(215, 17)
        Me._lblKNo11_12.TabIndex = 32
        Me._lblKNo11_12.Text = "t2：夏期設計外気温度  [℃]"
        '
        '_lblKNo11_11
        '
        Me._lblKNo11_11.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_11.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_11.Location = New System.Drawing.Point(364, 114)
        Me._lblKNo11_11.Name = "_lblKNo11_11"
        Me._lblKNo11_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_11.Size = New System.Drawing.Size(143, 17)
        Me._lblKNo11_11.TabIndex = 31
        Me._lblKNo11_11.Text = "許容最高温度 [℃]"
        '
        '_lblKNo11_9
        '
        Me._lblKNo11_9.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_9.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_9.Location = New System.Drawing.Point(296, 60)
        Me._lblKNo11_9.Name = "_lblKNo11_9"
        Me._lblKNo11_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_9.Size = New System.Drawing.Size(189, 17)
        Me._lblKNo11_9.TabIndex = 30
        Me._lblKNo11_9.Text = "ａ：完全燃焼理論空気量"
        '
        '_lblKNo11_8
        '
        Me._lblKNo11_8.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_8.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_8.Location = New System.Drawing.Point(296, 44)
        Me._lblKNo11_8.Name = "_lblKNo11_8"
        Me._lblKNo11_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_8.Size = New System.Drawing.Size(265, 17)
        Me._lblKNo11_8.TabIndex = 29
        Me._lblKNo11_8.Text = "η：発電機効率 （0.916～0.918）"
        '
        '_lblKNo11_7
        '
        Me._lblKNo11_7.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_7.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_7.Location = New System.Drawing.Point(296, 28)
        Me._lblKNo11_7.Name = "_lblKNo11_7"
        Me._lblKNo11_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_7.Size = New System.Drawing.Size(237, 17)
        Me._lblKNo11_7.TabIndex = 28
        Me._lblKNo11_7.Text = "Ｐ：発電機の定格出力  [kW]"
        '
        '_lblKNo11_10
        '
        Me._lblKNo11_10.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_10.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_10.Location = New System.Drawing.Point(296, 76)
        Me._lblKNo11_10.Name = "_lblKNo11_10"
        Me._lblKNo11_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_10.Size = New System.Drawing.Size(185, 17)
        Me._lblKNo11_10.TabIndex = 27
        Me._lblKNo11_10.Text = "ε：空気過剰率"
        '
        '_lblKNo11_4
        '
        Me._lblKNo11_4.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_4.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_4.Location = New System.Drawing.Point(16, 106)
        Me._lblKNo11_4.Name = "_lblKNo11_4"
        Me._lblKNo11_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_4.Size = New System.Drawing.Size(233, 15)
        Me._lblKNo11_4.TabIndex = 26
        Me._lblKNo11_4.Text = "Ｈ：燃料ガス低位発熱量"
        '
        '_lblKNo11_5
        '
        Me._lblKNo11_5.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo11_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo11_5.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo11_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo11_5.Location = New System.Drawing.Point(16, 122)
        Me._lblKNo11_5.Name = "_lblKNo11_5"
        Me._lblKNo11_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo11_5.Size = New System.Drawing.Size(189, 15)
        Me._lblKNo11_5.TabIndex = 25
        Me._lblKNo11_5.Text = "ｆ：機関の放散損失率"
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
        Me.Command1.Size = New System.Drawing.Size(253, 81)
        Me.Command1.TabIndex = 54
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
        Me.cmdCANCEL.Location = New System.Drawing.Point(500, 338)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 6
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(421, 338)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 5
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
        Me._stbHeading_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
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
        Me._stbHeading_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel2.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel2.Name = "_stbHeading_Panel2"
        Me._stbHeading_Panel2.Size = New System.Drawing.Size(34, 20)
        Me._stbHeading_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel3
        '
        Me._stbHeading_Panel3.AutoSize = False
        Me._stbHeading_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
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
        Me._stbHeading_Panel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel4.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel4.Name = "_stbHeading_Panel4"
        Me._stbHeading_Panel4.Size = New System.Drawing.Size(64, 20)
        Me._stbHeading_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel5
        '
        Me._stbHeading_Panel5.AutoSize = False
        Me._stbHeading_Panel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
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
        Me._stbHeading_Panel6.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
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
        Me.lblMessage.Location = New System.Drawing.Point(8, 342)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(401, 26)
        Me.lblMessage.TabIndex = 9
        '
        'frmKankiNo17
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(582, 391)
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
        Me.Name = "frmKankiNo17"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［コージェネレーションシステムの機器設置室］"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.spdTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).EndInit()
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
