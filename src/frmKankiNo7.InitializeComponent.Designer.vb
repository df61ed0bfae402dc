Partial Class frmKankiNo7
    Inherits System.Windows.Forms.Form
#Region "Windows Form デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Dim namedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530241417968750", "DataAreaDefault")
        Dim namedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency413633530241418750000", "DataAreaDefault")
        Dim currencyCellType1 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim namedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim namedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static663633530241418750000")
        Dim beveledBorder1 As FarPoint.Win.BevelBorder = New FarPoint.Win.BevelBorder(CType(1, FarPoint.Win.BevelBorderType), System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.Empty)
        Dim textCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim namedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text718633530241418750000")
        Dim textCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim namedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text953633530241418750000")
        Dim textCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim namedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1063633530241418750000")
        Dim textCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim namedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number1123633530241418750000")
        Dim numberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim namedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number1180633530241418750000")
        Dim numberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim namedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1418633530241418750000")
        Dim namedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1485633530241418750000")
        Dim complexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim namedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1525633530241418750000")
        Dim complexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim textCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim namedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1557633530241418750000")
        Dim namedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1647633530241418750000")
        Dim textCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim namedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1794633530241418750000")
        Dim complexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim tipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim complexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim textCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim textCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim complexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim textCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim textCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim complexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim textCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim textCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim complexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim textCellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim textCellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim lineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim textCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim lineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim textCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim lineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim textCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim lineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim textCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim lineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim textCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim lineBorder6 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim textCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim lineBorder7 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim textCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim lineBorder8 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim textCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim lineBorder9 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim textCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim lineBorder10 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim textCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim lineBorder11 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim textCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim textCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim textCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim textCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim textCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim textCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim textCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim textCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim textCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim numberCellType12 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim numberCellType13 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me._optCalcKind_4 = New System.Windows.Forms.RadioButton()
        Me._optCalcKind_3 = New System.Windows.Forms.RadioButton()
        Me._optCalcKind_2 = New System.Windows.Forms.RadioButton()
        Me._optCalcKind_1 = New System.Windows.Forms.RadioButton()
        Me._optCalcKind_0 = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me._picUNIT_6 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me._picUNIT_5 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me._lblKNo7_4 = New System.Windows.Forms.Label()
        Me._Label3_1 = New System.Windows.Forms.Label()
        Me._linKNo7_6 = New System.Windows.Forms.Label()
        Me._lblKNo7_3 = New System.Windows.Forms.Label()
        Me._lblKNo7_5 = New System.Windows.Forms.Label()
        Me._lblKNo7_0 = New System.Windows.Forms.Label()
        Me._lblKNo7_6 = New System.Windows.Forms.Label()
        Me._lblKNo7_2 = New System.Windows.Forms.Label()
        Me._lblKNo7_1 = New System.Windows.Forms.Label()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me.spdTable = New FarPoint.Win.Spread.FpSpread()
        Me.spdTable_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me._txtt_1 = New System.Windows.Forms.TextBox()
        Me._txtt_0 = New System.Windows.Forms.TextBox()
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me._fraV_1 = New System.Windows.Forms.GroupBox()
        Me._picUNIT_2 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_3 = New System.Windows.Forms.PictureBox()
        Me._txtV_1 = New System.Windows.Forms.TextBox()
        Me._lblV_1 = New System.Windows.Forms.Label()
        Me._lblKNo6_14 = New System.Windows.Forms.Label()
        Me._lblKNo6_13 = New System.Windows.Forms.Label()
        Me._fraV_0 = New System.Windows.Forms.GroupBox()
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_4 = New System.Windows.Forms.PictureBox()
        Me._txtV_0 = New System.Windows.Forms.TextBox()
        Me._lblKNo6_11 = New System.Windows.Forms.Label()
        Me._lblKNo6_12 = New System.Windows.Forms.Label()
        Me._lblV_0 = New System.Windows.Forms.Label()
        Me._lblKNo7_7 = New System.Windows.Forms.Label()
        Me._lblKNo7_8 = New System.Windows.Forms.Label()
        Me._lblKNo7_9 = New System.Windows.Forms.Label()
        Me._lblKNo7_10 = New System.Windows.Forms.Label()
        Me._lblKNo7_11 = New System.Windows.Forms.Label()
        Me._lblKNo7_12 = New System.Windows.Forms.Label()
        Me._lblKNo7_13 = New System.Windows.Forms.Label()
        Me._lblKNo7_14 = New System.Windows.Forms.Label()
        Me._lblKNo7_15 = New System.Windows.Forms.Label()
        Me._lblKNo7_16 = New System.Windows.Forms.Label()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.stbHeading = New System.Windows.Forms.StatusStrip()
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.Frame1.SuspendLayout
        Me.Picture1.SuspendLayout
        CType(Me._picUNIT_6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me._picUNIT_5,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel1.SuspendLayout
        CType(Me.spdTable,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.spdTable_Sheet1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me._picUNIT_0,System.ComponentModel.ISupportInitialize).BeginInit
        Me._fraV_1.SuspendLayout
        CType(Me._picUNIT_2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me._picUNIT_3,System.ComponentModel.ISupportInitialize).BeginInit
        Me._fraV_0.SuspendLayout
        CType(Me._picUNIT_1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me._picUNIT_4,System.ComponentModel.ISupportInitialize).BeginInit
        Me.stbHeading.SuspendLayout
        Me.SuspendLayout
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.Button1)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me._picUNIT_6)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me._picUNIT_5)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Panel1)
        Me.Frame1.Controls.Add(Me.spdTable)
        Me.Frame1.Controls.Add(Me._txtt_1)
        Me.Frame1.Controls.Add(Me._txtt_0)
        Me.Frame1.Controls.Add(Me._picUNIT_0)
        Me.Frame1.Controls.Add(Me.cmdDelete)
        Me.Frame1.Controls.Add(Me._fraV_1)
        Me.Frame1.Controls.Add(Me._fraV_0)
        Me.Frame1.Controls.Add(Me._lblKNo7_7)
        Me.Frame1.Controls.Add(Me._lblKNo7_8)
        Me.Frame1.Controls.Add(Me._lblKNo7_9)
        Me.Frame1.Controls.Add(Me._lblKNo7_10)
        Me.Frame1.Controls.Add(Me._lblKNo7_11)
        Me.Frame1.Controls.Add(Me._lblKNo7_12)
        Me.Frame1.Controls.Add(Me._lblKNo7_13)
        Me.Frame1.Controls.Add(Me._lblKNo7_14)
        Me.Frame1.Controls.Add(Me._lblKNo7_15)
        Me.Frame1.Controls.Add(Me._lblKNo7_16)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(4, 19)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(569, 319)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = false
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(459, 134)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(29, 15)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "t2："
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(459, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(29, 15)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "t1："
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me._optCalcKind_4)
        Me.Picture1.Controls.Add(Me._optCalcKind_3)
        Me.Picture1.Controls.Add(Me._optCalcKind_2)
        Me.Picture1.Controls.Add(Me._optCalcKind_1)
        Me.Picture1.Controls.Add(Me._optCalcKind_0)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 77)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(227, 48)
        Me.Picture1.TabIndex = 6
        '
        '_optCalcKind_4
        '
        Me._optCalcKind_4.BackColor = System.Drawing.SystemColors.Control
        Me._optCalcKind_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._optCalcKind_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._optCalcKind_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optCalcKind_4.Location = New System.Drawing.Point(110, 30)
        Me._optCalcKind_4.Name = "_optCalcKind_4"
        Me._optCalcKind_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optCalcKind_4.Size = New System.Drawing.Size(109, 15)
        Me._optCalcKind_4.TabIndex = 4
        Me._optCalcKind_4.TabStop = true
        Me._optCalcKind_4.Text = "木質ペレット"
        Me._optCalcKind_4.UseVisualStyleBackColor = false
        '
        '_optCalcKind_3
        '
        Me._optCalcKind_3.BackColor = System.Drawing.SystemColors.Control
        Me._optCalcKind_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optCalcKind_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._optCalcKind_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optCalcKind_3.Location = New System.Drawing.Point(110, 15)
        Me._optCalcKind_3.Name = "_optCalcKind_3"
        Me._optCalcKind_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optCalcKind_3.Size = New System.Drawing.Size(109, 15)
        Me._optCalcKind_3.TabIndex = 3
        Me._optCalcKind_3.TabStop = true
        Me._optCalcKind_3.Text = "A重油"
        Me._optCalcKind_3.UseVisualStyleBackColor = false
        '
        '_optCalcKind_2
        '
        Me._optCalcKind_2.BackColor = System.Drawing.SystemColors.Control
        Me._optCalcKind_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optCalcKind_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._optCalcKind_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optCalcKind_2.Location = New System.Drawing.Point(110, 0)
        Me._optCalcKind_2.Name = "_optCalcKind_2"
        Me._optCalcKind_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optCalcKind_2.Size = New System.Drawing.Size(109, 15)
        Me._optCalcKind_2.TabIndex = 2
        Me._optCalcKind_2.TabStop = true
        Me._optCalcKind_2.Text = "灯油"
        Me._optCalcKind_2.UseVisualStyleBackColor = false
        '
        '_optCalcKind_1
        '
        Me._optCalcKind_1.BackColor = System.Drawing.SystemColors.Control
        Me._optCalcKind_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optCalcKind_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._optCalcKind_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optCalcKind_1.Location = New System.Drawing.Point(3, 16)
        Me._optCalcKind_1.Name = "_optCalcKind_1"
        Me._optCalcKind_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optCalcKind_1.Size = New System.Drawing.Size(109, 15)
        Me._optCalcKind_1.TabIndex = 1
        Me._optCalcKind_1.TabStop = true
        Me._optCalcKind_1.Text = "液化石油ガス"
        Me._optCalcKind_1.UseVisualStyleBackColor = false
        '
        '_optCalcKind_0
        '
        Me._optCalcKind_0.BackColor = System.Drawing.SystemColors.Control
        Me._optCalcKind_0.Checked = true
        Me._optCalcKind_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optCalcKind_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._optCalcKind_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optCalcKind_0.Location = New System.Drawing.Point(3, 0)
        Me._optCalcKind_0.Name = "_optCalcKind_0"
        Me._optCalcKind_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optCalcKind_0.Size = New System.Drawing.Size(96, 15)
        Me._optCalcKind_0.TabIndex = 0
        Me._optCalcKind_0.TabStop = true
        Me._optCalcKind_0.Text = "都市ガス 13A"
        Me._optCalcKind_0.UseVisualStyleBackColor = false
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Enabled = false
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(4, 73)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(235, 55)
        Me.Button1.TabIndex = 47
        Me.Button1.TabStop = false
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = false
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(257, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(217, 12)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Ｖ = C・ρO・H/3,600(液体燃料の場合)"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(257, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(217, 12)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Ｖ = C・H/3,600(都市ガスの場合)"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(242, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(174, 11)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "H ：低位発熱量 ρ0：燃料の密度"
        '
        '_picUNIT_6
        '
        Me._picUNIT_6.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._picUNIT_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_6.Location = New System.Drawing.Point(350, 80)
        Me._picUNIT_6.Name = "_picUNIT_6"
        Me._picUNIT_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_6.Size = New System.Drawing.Size(65, 15)
        Me._picUNIT_6.TabIndex = 42
        Me._picUNIT_6.TabStop = false
        Me._picUNIT_6.Tag = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(241, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(118, 11)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Ｃ ：各機器の燃焼量"
        '
        '_picUNIT_5
        '
        Me._picUNIT_5.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._picUNIT_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_5.Location = New System.Drawing.Point(497, 23)
        Me._picUNIT_5.Name = "_picUNIT_5"
        Me._picUNIT_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_5.Size = New System.Drawing.Size(64, 17)
        Me._picUNIT_5.TabIndex = 40
        Me._picUNIT_5.TabStop = false
        Me._picUNIT_5.Tag = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(240, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(265, 14)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Cp：空気の比熱[kJ/(kg・K)] (=1.0) ρ：空気の密度"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me._lblKNo7_4)
        Me.Panel1.Controls.Add(Me._Label3_1)
        Me.Panel1.Controls.Add(Me._linKNo7_6)
        Me.Panel1.Controls.Add(Me._lblKNo7_3)
        Me.Panel1.Controls.Add(Me._lblKNo7_5)
        Me.Panel1.Controls.Add(Me._lblKNo7_0)
        Me.Panel1.Controls.Add(Me._lblKNo7_6)
        Me.Panel1.Controls.Add(Me._lblKNo7_2)
        Me.Panel1.Controls.Add(Me._lblKNo7_1)
        Me.Panel1.Controls.Add(Me._Label2_0)
        Me.Panel1.Location = New System.Drawing.Point(8, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(228, 57)
        Me.Panel1.TabIndex = 36
        '
        '_lblKNo7_4
        '
        Me._lblKNo7_4.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo7_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_4.Location = New System.Drawing.Point(156, 13)
        Me._lblKNo7_4.Name = "_lblKNo7_4"
        Me._lblKNo7_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_4.Size = New System.Drawing.Size(27, 17)
        Me._lblKNo7_4.TabIndex = 47
        Me._lblKNo7_4.Text = "Ｖ・ｑ"
        Me._lblKNo7_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_1
        '
        Me._Label3_1.BackColor = System.Drawing.Color.Transparent
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_1.Location = New System.Drawing.Point(171, 0)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(25, 45)
        Me._Label3_1.TabIndex = 44
        Me._Label3_1.Text = "]"
        '
        '_linKNo7_6
        '
        Me._linKNo7_6.BackColor = System.Drawing.SystemColors.WindowText
        Me._linKNo7_6.Location = New System.Drawing.Point(58, 20)
        Me._linKNo7_6.Name = "_linKNo7_6"
        Me._linKNo7_6.Size = New System.Drawing.Size(87, 1)
        Me._linKNo7_6.TabIndex = 53
        '
        '_lblKNo7_3
        '
        Me._lblKNo7_3.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo7_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_3.Location = New System.Drawing.Point(144, 14)
        Me._lblKNo7_3.Name = "_lblKNo7_3"
        Me._lblKNo7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_3.Size = New System.Drawing.Size(19, 17)
        Me._lblKNo7_3.TabIndex = 46
        Me._lblKNo7_3.Text = "＋"
        '
        '_lblKNo7_5
        '
        Me._lblKNo7_5.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo7_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_5.Location = New System.Drawing.Point(6, 40)
        Me._lblKNo7_5.Name = "_lblKNo7_5"
        Me._lblKNo7_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_5.Size = New System.Drawing.Size(122, 15)
        Me._lblKNo7_5.TabIndex = 52
        Me._lblKNo7_5.Text = "Ｑ2＝Q1 － Ｖ・ｑ × Ｎ"
        '
        '_lblKNo7_0
        '
        Me._lblKNo7_0.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo7_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_0.Location = New System.Drawing.Point(57, 5)
        Me._lblKNo7_0.Name = "_lblKNo7_0"
        Me._lblKNo7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_0.Size = New System.Drawing.Size(93, 17)
        Me._lblKNo7_0.TabIndex = 51
        Me._lblKNo7_0.Text = "3600 (Ｈ1＋ Ｈ2)"
        Me._lblKNo7_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblKNo7_6
        '
        Me._lblKNo7_6.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo7_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_6.Location = New System.Drawing.Point(192, 13)
        Me._lblKNo7_6.Name = "_lblKNo7_6"
        Me._lblKNo7_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_6.Size = New System.Drawing.Size(37, 17)
        Me._lblKNo7_6.TabIndex = 50
        Me._lblKNo7_6.Text = "× Ｎ"
        '
        '_lblKNo7_2
        '
        Me._lblKNo7_2.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo7_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_2.Location = New System.Drawing.Point(1, 13)
        Me._lblKNo7_2.Name = "_lblKNo7_2"
        Me._lblKNo7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_2.Size = New System.Drawing.Size(47, 17)
        Me._lblKNo7_2.TabIndex = 49
        Me._lblKNo7_2.Text = "Ｑ1.n＝"
        Me._lblKNo7_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo7_1
        '
        Me._lblKNo7_1.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo7_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_1.Location = New System.Drawing.Point(58, 23)
        Me._lblKNo7_1.Name = "_lblKNo7_1"
        Me._lblKNo7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_1.Size = New System.Drawing.Size(91, 17)
        Me._lblKNo7_1.TabIndex = 48
        Me._lblKNo7_1.Text = "Cp・ρ・（t1－t2）"
        Me._lblKNo7_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.Color.Transparent
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Location = New System.Drawing.Point(39, 1)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(25, 38)
        Me._Label2_0.TabIndex = 45
        Me._Label2_0.Text = "["
        '
        'spdTable
        '
        Me.spdTable.AccessibleDescription = "spdTable, Sheet1, Row 0, Column 0, 1"
        Me.spdTable.BackColor = System.Drawing.SystemColors.Control
        Me.spdTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdTable.EditModeReplace = true
        Me.spdTable.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTable.Location = New System.Drawing.Point(11, 175)
        Me.spdTable.Name = "spdTable"
        namedStyle1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10!)
        namedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle1.Parent = "DataAreaDefault"
        namedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        currencyCellType1.CurrencySymbol = "\"
        currencyCellType1.DecimalPlaces = 2
        currencyCellType1.DecimalSeparator = "."
        currencyCellType1.MaximumValue = New Decimal(New Integer() {1410065407, 2, 0, 131072})
        currencyCellType1.MinimumValue = New Decimal(New Integer() {1410065407, 2, 0, -2147352576})
        currencyCellType1.Separator = ","
        currencyCellType1.ShowCurrencySymbol = false
        namedStyle9.CellType = currencyCellType1
        namedStyle9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10!)
        namedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle9.Parent = "DataAreaDefault"
        namedStyle9.Renderer = currencyCellType1
        namedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        namedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle4.Locked = true
        namedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        namedStyle11.Border = beveledBorder1
        textCellType11.Static = true
        namedStyle11.CellType = textCellType11
        namedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle11.Locked = true
        namedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle11.Renderer = textCellType11
        namedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        textCellType1.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        textCellType1.MaxLength = 8
        namedStyle13.CellType = textCellType1
        namedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        namedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle13.Renderer = textCellType1
        namedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        textCellType2.MaxLength = 9
        namedStyle8.CellType = textCellType2
        namedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        namedStyle8.Locked = true
        namedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle8.Renderer = textCellType2
        namedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        textCellType3.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        textCellType3.MaxLength = 5
        namedStyle14.CellType = textCellType3
        namedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        namedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle14.Renderer = textCellType3
        namedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        numberCellType1.MaximumValue = 9R
        numberCellType1.MinimumValue = 1R
        namedStyle2.CellType = numberCellType1
        namedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        namedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle2.Renderer = numberCellType1
        namedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        numberCellType2.MaximumValue = 99999999.0R
        numberCellType2.MinimumValue = 0R
        namedStyle3.CellType = numberCellType2
        namedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        namedStyle3.Locked = true
        namedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle3.Renderer = numberCellType2
        namedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        namedStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!)
        namedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        namedStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        namedStyle15.Border = complexBorder2
        namedStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        namedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        namedStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        namedStyle10.Border = complexBorder3
        textCellType10.Static = true
        namedStyle10.CellType = textCellType10
        namedStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        namedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        namedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle10.Renderer = textCellType10
        namedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        namedStyle5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!)
        namedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        textCellType4.MaxLength = 10
        namedStyle12.CellType = textCellType4
        namedStyle12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!)
        namedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        namedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle12.Renderer = textCellType4
        namedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        namedStyle7.Border = complexBorder1
        namedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        namedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        namedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdTable.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {namedStyle1, namedStyle9, namedStyle4, namedStyle11, namedStyle13, namedStyle8, namedStyle14, namedStyle2, namedStyle3, namedStyle6, namedStyle15, namedStyle10, namedStyle5, namedStyle12, namedStyle7})
        Me.spdTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdTable.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTable_Sheet1})
        Me.spdTable.Size = New System.Drawing.Size(548, 83)
        Me.spdTable.TabIndex = 0
        tipAppearance2.BackColor = System.Drawing.SystemColors.Info
        tipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!)
        tipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdTable.TextTipAppearance = tipAppearance2
        Me.spdTable.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTable.SetViewportTopRow(0, 0, 4)
        Me.spdTable.SetActiveViewport(0, -1, 0)
        '
        'spdTable_Sheet1
        '
        Me.spdTable_Sheet1.Reset
        Me.spdTable_Sheet1.SheetName = "Sheet1"
        Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdTable_Sheet1.ColumnCount = 11
        Me.spdTable_Sheet1.ColumnHeader.RowCount = 2
        Me.spdTable_Sheet1.RowCount = 4
        Me.spdTable_Sheet1.AutoCalculation = false
        Me.spdTable_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(0, 0).Border = complexBorder4
        textCellType6.Static = true
        Me.spdTable_Sheet1.Cells.Get(0, 0).CellType = textCellType6
        Me.spdTable_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.spdTable_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 0).Value = "1"
        Me.spdTable_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 1).Value = "9999.999"
        Me.spdTable_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 2).Value = "9999.9"
        Me.spdTable_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 3).Value = "99.99"
        Me.spdTable_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 4).Value = "999.9"
        Me.spdTable_Sheet1.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        textCellType5.MaxLength = 10
        Me.spdTable_Sheet1.Cells.Get(0, 5).CellType = textCellType5
        Me.spdTable_Sheet1.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 5).Value = "999999.999"
        Me.spdTable_Sheet1.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!)
        Me.spdTable_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 6).Value = "9999.9"
        Me.spdTable_Sheet1.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 7).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 7).Value = "999999.999"
        Me.spdTable_Sheet1.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 8).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 8).Value = "9.999"
        Me.spdTable_Sheet1.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 9).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 9).Value = 5R
        Me.spdTable_Sheet1.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 10).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 10).Locked = false
        Me.spdTable_Sheet1.Cells.Get(0, 10).Value = 6789R
        Me.spdTable_Sheet1.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(1, 0).Border = complexBorder5
        textCellType7.Static = true
        Me.spdTable_Sheet1.Cells.Get(1, 0).CellType = textCellType7
        Me.spdTable_Sheet1.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.spdTable_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 0).Value = "2"
        Me.spdTable_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        textCellType8.MaxLength = 10
        Me.spdTable_Sheet1.Cells.Get(1, 5).CellType = textCellType8
        Me.spdTable_Sheet1.Cells.Get(1, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!)
        Me.spdTable_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 7).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 8).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 9).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 10).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(2, 0).Border = complexBorder6
        textCellType9.Static = true
        Me.spdTable_Sheet1.Cells.Get(2, 0).CellType = textCellType9
        Me.spdTable_Sheet1.Cells.Get(2, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.spdTable_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 0).Value = "3"
        Me.spdTable_Sheet1.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        textCellType12.MaxLength = 10
        Me.spdTable_Sheet1.Cells.Get(2, 5).CellType = textCellType12
        Me.spdTable_Sheet1.Cells.Get(2, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!)
        Me.spdTable_Sheet1.Cells.Get(2, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 7).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 8).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 9).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 10).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(3, 0).Border = complexBorder7
        textCellType32.Static = true
        Me.spdTable_Sheet1.Cells.Get(3, 0).CellType = textCellType32
        Me.spdTable_Sheet1.Cells.Get(3, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.spdTable_Sheet1.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 0).Value = "4"
        Me.spdTable_Sheet1.Cells.Get(3, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        textCellType33.MaxLength = 10
        Me.spdTable_Sheet1.Cells.Get(3, 5).CellType = textCellType33
        Me.spdTable_Sheet1.Cells.Get(3, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!)
        Me.spdTable_Sheet1.Cells.Get(3, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 7).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 8).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 9).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 10).Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnFooter.Columns.Default.Resizable = false
        Me.spdTable_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdTable_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.spdTable_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = lineBorder1
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = textCellType13
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.25!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = lineBorder2
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = textCellType14
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.25!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Ｈ1"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = lineBorder3
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = textCellType15
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.25!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Ａ"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = lineBorder4
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = textCellType16
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.25!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Ｋ"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = lineBorder5
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = textCellType17
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.25!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "t3"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = lineBorder6
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = textCellType18
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.25!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "Ｈ2"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 6).Border = lineBorder7
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 6).CellType = textCellType19
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.25!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "Ｃ"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 7).Border = lineBorder8
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 7).CellType = textCellType20
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.25!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "Ｖ"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 8).Border = lineBorder9
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 8).CellType = textCellType21
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 8).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.25!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "q"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 9).Border = lineBorder10
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 9).CellType = textCellType22
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 9).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.25!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "台数"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 10).Border = lineBorder11
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 10).CellType = textCellType23
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 10).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.25!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "Ｑ1.n"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Columns.Default.Resizable = false
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdTable_Sheet1.ColumnHeader.Rows.Get(0).Height = 17!
        Me.spdTable_Sheet1.ColumnHeader.Rows.Get(1).Height = 0!
        Me.spdTable_Sheet1.Columns.Default.Resizable = false
        Me.spdTable_Sheet1.Columns.Get(0).StyleName = "Static663633530241418750000"
        Me.spdTable_Sheet1.Columns.Get(0).Width = 21!
        textCellType24.MaxLength = 8
        Me.spdTable_Sheet1.Columns.Get(1).CellType = textCellType24
        Me.spdTable_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(1).Resizable = true
        Me.spdTable_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Columns.Get(1).Width = 58!
        textCellType25.MaxLength = 6
        Me.spdTable_Sheet1.Columns.Get(2).CellType = textCellType25
        Me.spdTable_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(2).Resizable = true
        Me.spdTable_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Columns.Get(2).Width = 47!
        textCellType26.MaxLength = 5
        Me.spdTable_Sheet1.Columns.Get(3).CellType = textCellType26
        Me.spdTable_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(3).Resizable = true
        Me.spdTable_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Columns.Get(3).Width = 40!
        textCellType27.MaxLength = 5
        Me.spdTable_Sheet1.Columns.Get(4).CellType = textCellType27
        Me.spdTable_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(4).Resizable = true
        Me.spdTable_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Columns.Get(4).Width = 40!
        Me.spdTable_Sheet1.Columns.Get(5).CellType = textCellType28
        Me.spdTable_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(5).Resizable = true
        Me.spdTable_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Columns.Get(5).Width = 71!
        textCellType29.MaxLength = 6
        Me.spdTable_Sheet1.Columns.Get(6).CellType = textCellType29
        Me.spdTable_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(6).Resizable = true
        Me.spdTable_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Columns.Get(6).Width = 52!
        textCellType30.MaxLength = 10
        Me.spdTable_Sheet1.Columns.Get(7).CellType = textCellType30
        Me.spdTable_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(7).Resizable = true
        Me.spdTable_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Columns.Get(7).Width = 81!
        textCellType31.MaxLength = 5
        Me.spdTable_Sheet1.Columns.Get(8).CellType = textCellType31
        Me.spdTable_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(8).Resizable = true
        Me.spdTable_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Columns.Get(8).Width = 45!
        numberCellType12.DecimalPlaces = 0
        numberCellType12.MaximumValue = 9R
        numberCellType12.MinimumValue = 1R
        Me.spdTable_Sheet1.Columns.Get(9).CellType = numberCellType12
        Me.spdTable_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(9).Resizable = true
        Me.spdTable_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Columns.Get(9).Width = 36!
        numberCellType13.DecimalPlaces = 0
        numberCellType13.MaximumValue = 9999999.0R
        numberCellType13.MinimumValue = 0R
        Me.spdTable_Sheet1.Columns.Get(10).CellType = numberCellType13
        Me.spdTable_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(10).Locked = true
        Me.spdTable_Sheet1.Columns.Get(10).Resizable = true
        Me.spdTable_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Columns.Get(10).Width = 54!
        Me.spdTable_Sheet1.DefaultStyleName = "Currency413633530241418750000"
        Me.spdTable_Sheet1.FrozenRowCount = 4
        Me.spdTable_Sheet1.RowHeader.Columns.Default.Resizable = false
        Me.spdTable_Sheet1.RowHeader.Columns.Get(0).Width = 0!
        Me.spdTable_Sheet1.RowHeader.Rows.Default.Resizable = false
        Me.spdTable_Sheet1.RowHeader.Visible = false
        Me.spdTable_Sheet1.Rows.Default.Resizable = false
        Me.spdTable_Sheet1.Rows.Get(0).Height = 16.0!
        Me.spdTable_Sheet1.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Rows.Get(1).Height = 16.0!
        Me.spdTable_Sheet1.Rows.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Rows.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Rows.Get(2).Height = 16.0!
        Me.spdTable_Sheet1.Rows.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Rows.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Rows.Get(3).Height = 16.0!
        Me.spdTable_Sheet1.Rows.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Rows.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        '_txtt_1
        '
        Me._txtt_1.AcceptsReturn = true
        Me._txtt_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtt_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtt_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._txtt_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtt_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtt_1.Location = New System.Drawing.Point(490, 132)
        Me._txtt_1.MaxLength = 5
        Me._txtt_1.Name = "_txtt_1"
        Me._txtt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtt_1.Size = New System.Drawing.Size(53, 22)
        Me._txtt_1.TabIndex = 2
        Me._txtt_1.Tag = "5,1,-99.9,99.9"
        Me._txtt_1.Text = "0.0"
        '
        '_txtt_0
        '
        Me._txtt_0.AcceptsReturn = true
        Me._txtt_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtt_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtt_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._txtt_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtt_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtt_0.Location = New System.Drawing.Point(490, 109)
        Me._txtt_0.MaxLength = 5
        Me._txtt_0.Name = "_txtt_0"
        Me._txtt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtt_0.Size = New System.Drawing.Size(53, 22)
        Me._txtt_0.TabIndex = 1
        Me._txtt_0.Tag = "5,1,-99.9,99.9"
        Me._txtt_0.Text = "0.0"
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(380, 111)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(40, 15)
        Me._picUNIT_0.TabIndex = 23
        Me._picUNIT_0.TabStop = false
        Me._picUNIT_0.Tag = "2"
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(24, 149)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(61, 22)
        Me.cmdDelete.TabIndex = 3
        Me.cmdDelete.Text = "削除"
        Me.cmdDelete.UseVisualStyleBackColor = false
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
        Me._fraV_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._fraV_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_1.Location = New System.Drawing.Point(360, 261)
        Me._fraV_1.Name = "_fraV_1"
        Me._fraV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_1.Size = New System.Drawing.Size(189, 56)
        Me._fraV_1.TabIndex = 18
        Me._fraV_1.TabStop = false
        Me._fraV_1.Text = "給気"
        '
        '_picUNIT_2
        '
        Me._picUNIT_2.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._picUNIT_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_2.Location = New System.Drawing.Point(147, 14)
        Me._picUNIT_2.Name = "_picUNIT_2"
        Me._picUNIT_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_2.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_2.TabIndex = 19
        Me._picUNIT_2.TabStop = false
        Me._picUNIT_2.Tag = "2"
        '
        '_picUNIT_3
        '
        Me._picUNIT_3.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_3.Enabled = false
        Me._picUNIT_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._picUNIT_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_3.Location = New System.Drawing.Point(147, 34)
        Me._picUNIT_3.Name = "_picUNIT_3"
        Me._picUNIT_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_3.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_3.TabIndex = 18
        Me._picUNIT_3.TabStop = false
        Me._picUNIT_3.Tag = "2"
        '
        '_txtV_1
        '
        Me._txtV_1.AcceptsReturn = true
        Me._txtV_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtV_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtV_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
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
        '_lblV_1
        '
        Me._lblV_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblV_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblV_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblV_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblV_1.Location = New System.Drawing.Point(84, 15)
        Me._lblV_1.Name = "_lblV_1"
        Me._lblV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblV_1.Size = New System.Drawing.Size(57, 17)
        Me._lblV_1.TabIndex = 22
        Me._lblV_1.Text = "0"
        Me._lblV_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo6_14
        '
        Me._lblKNo6_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo6_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo6_14.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo6_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo6_14.Location = New System.Drawing.Point(24, 35)
        Me._lblKNo6_14.Name = "_lblKNo6_14"
        Me._lblKNo6_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo6_14.Size = New System.Drawing.Size(65, 17)
        Me._lblKNo6_14.TabIndex = 21
        Me._lblKNo6_14.Text = "決定風量"
        '
        '_lblKNo6_13
        '
        Me._lblKNo6_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo6_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo6_13.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo6_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo6_13.Location = New System.Drawing.Point(24, 16)
        Me._lblKNo6_13.Name = "_lblKNo6_13"
        Me._lblKNo6_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo6_13.Size = New System.Drawing.Size(65, 17)
        Me._lblKNo6_13.TabIndex = 20
        Me._lblKNo6_13.Text = "計算風量"
        '
        '_fraV_0
        '
        Me._fraV_0.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_0.Controls.Add(Me._picUNIT_1)
        Me._fraV_0.Controls.Add(Me._picUNIT_4)
        Me._fraV_0.Controls.Add(Me._txtV_0)
        Me._fraV_0.Controls.Add(Me._lblKNo6_11)
        Me._fraV_0.Controls.Add(Me._lblKNo6_12)
        Me._fraV_0.Controls.Add(Me._lblV_0)
        Me._fraV_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._fraV_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_0.Location = New System.Drawing.Point(168, 261)
        Me._fraV_0.Name = "_fraV_0"
        Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_0.Size = New System.Drawing.Size(189, 56)
        Me._fraV_0.TabIndex = 17
        Me._fraV_0.TabStop = false
        Me._fraV_0.Text = "排気"
        '
        '_picUNIT_1
        '
        Me._picUNIT_1.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._picUNIT_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_1.Location = New System.Drawing.Point(147, 14)
        Me._picUNIT_1.Name = "_picUNIT_1"
        Me._picUNIT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_1.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_1.TabIndex = 13
        Me._picUNIT_1.TabStop = false
        Me._picUNIT_1.Tag = "2"
        '
        '_picUNIT_4
        '
        Me._picUNIT_4.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_4.Enabled = false
        Me._picUNIT_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._picUNIT_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_4.Location = New System.Drawing.Point(147, 34)
        Me._picUNIT_4.Name = "_picUNIT_4"
        Me._picUNIT_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_4.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_4.TabIndex = 12
        Me._picUNIT_4.TabStop = false
        Me._picUNIT_4.Tag = "2"
        '
        '_txtV_0
        '
        Me._txtV_0.AcceptsReturn = true
        Me._txtV_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtV_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtV_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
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
        '_lblKNo6_11
        '
        Me._lblKNo6_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo6_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo6_11.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo6_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo6_11.Location = New System.Drawing.Point(24, 16)
        Me._lblKNo6_11.Name = "_lblKNo6_11"
        Me._lblKNo6_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo6_11.Size = New System.Drawing.Size(65, 17)
        Me._lblKNo6_11.TabIndex = 16
        Me._lblKNo6_11.Text = "計算風量"
        '
        '_lblKNo6_12
        '
        Me._lblKNo6_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo6_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo6_12.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo6_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo6_12.Location = New System.Drawing.Point(24, 35)
        Me._lblKNo6_12.Name = "_lblKNo6_12"
        Me._lblKNo6_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo6_12.Size = New System.Drawing.Size(65, 17)
        Me._lblKNo6_12.TabIndex = 15
        Me._lblKNo6_12.Text = "決定風量"
        '
        '_lblV_0
        '
        Me._lblV_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblV_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblV_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblV_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblV_0.Location = New System.Drawing.Point(84, 15)
        Me._lblV_0.Name = "_lblV_0"
        Me._lblV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblV_0.Size = New System.Drawing.Size(57, 17)
        Me._lblV_0.TabIndex = 14
        Me._lblV_0.Text = "0"
        Me._lblV_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo7_7
        '
        Me._lblKNo7_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo7_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_7.Location = New System.Drawing.Point(243, 9)
        Me._lblKNo7_7.Name = "_lblKNo7_7"
        Me._lblKNo7_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_7.Size = New System.Drawing.Size(122, 12)
        Me._lblKNo7_7.TabIndex = 33
        Me._lblKNo7_7.Text = "Ａ：煙道表面積     [㎡]"
        '
        '_lblKNo7_8
        '
        Me._lblKNo7_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo7_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_8.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_8.Location = New System.Drawing.Point(364, 9)
        Me._lblKNo7_8.Name = "_lblKNo7_8"
        Me._lblKNo7_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_8.Size = New System.Drawing.Size(181, 12)
        Me._lblKNo7_8.TabIndex = 32
        Me._lblKNo7_8.Text = "Ｋ：煙道の熱通過率  [W/(㎡・K)]"
        '
        '_lblKNo7_9
        '
        Me._lblKNo7_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo7_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_9.Location = New System.Drawing.Point(246, 39)
        Me._lblKNo7_9.Name = "_lblKNo7_9"
        Me._lblKNo7_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_9.Size = New System.Drawing.Size(217, 12)
        Me._lblKNo7_9.TabIndex = 31
        Me._lblKNo7_9.Text = "Ｖ：ボイラー等の消費熱量  [kW]"
        '
        '_lblKNo7_10
        '
        Me._lblKNo7_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo7_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_10.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_10.Location = New System.Drawing.Point(244, 111)
        Me._lblKNo7_10.Name = "_lblKNo7_10"
        Me._lblKNo7_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_10.Size = New System.Drawing.Size(189, 12)
        Me._lblKNo7_10.TabIndex = 30
        Me._lblKNo7_10.Text = "q ：1kW当りの必要空気量"
        '
        '_lblKNo7_11
        '
        Me._lblKNo7_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo7_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_11.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_11.Location = New System.Drawing.Point(244, 126)
        Me._lblKNo7_11.Name = "_lblKNo7_11"
        Me._lblKNo7_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_11.Size = New System.Drawing.Size(205, 12)
        Me._lblKNo7_11.TabIndex = 29
        Me._lblKNo7_11.Text = "t1：ボイラー室許容最高温度 [℃]"
        '
        '_lblKNo7_12
        '
        Me._lblKNo7_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo7_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_12.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_12.Location = New System.Drawing.Point(244, 141)
        Me._lblKNo7_12.Name = "_lblKNo7_12"
        Me._lblKNo7_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_12.Size = New System.Drawing.Size(161, 12)
        Me._lblKNo7_12.TabIndex = 28
        Me._lblKNo7_12.Text = "t2：設計用外気温度 [℃]"
        '
        '_lblKNo7_13
        '
        Me._lblKNo7_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo7_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_13.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_13.Location = New System.Drawing.Point(244, 156)
        Me._lblKNo7_13.Name = "_lblKNo7_13"
        Me._lblKNo7_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_13.Size = New System.Drawing.Size(251, 12)
        Me._lblKNo7_13.TabIndex = 27
        Me._lblKNo7_13.Text = "t3：煙道内温度（機器排ガス温度） [℃]"
        '
        '_lblKNo7_14
        '
        Me._lblKNo7_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo7_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_14.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_14.Location = New System.Drawing.Point(64, 132)
        Me._lblKNo7_14.Name = "_lblKNo7_14"
        Me._lblKNo7_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_14.Size = New System.Drawing.Size(171, 13)
        Me._lblKNo7_14.TabIndex = 26
        Me._lblKNo7_14.Text = "Ｈ1：機器本体からの放熱量 [kW]"
        '
        '_lblKNo7_15
        '
        Me._lblKNo7_15.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo7_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_15.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_15.Location = New System.Drawing.Point(85, 146)
        Me._lblKNo7_15.Name = "_lblKNo7_15"
        Me._lblKNo7_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_15.Size = New System.Drawing.Size(150, 13)
        Me._lblKNo7_15.TabIndex = 25
        Me._lblKNo7_15.Text = "Ｈ2：煙道からの放熱量  [kW]"
        '
        '_lblKNo7_16
        '
        Me._lblKNo7_16.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo7_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo7_16.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me._lblKNo7_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo7_16.Location = New System.Drawing.Point(116, 160)
        Me._lblKNo7_16.Name = "_lblKNo7_16"
        Me._lblKNo7_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo7_16.Size = New System.Drawing.Size(127, 11)
        Me._lblKNo7_16.TabIndex = 24
        Me._lblKNo7_16.Text = "＝Ａ･Ｋ（t3－t1）/1000"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = false
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(4, 9)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(235, 64)
        Me.Command1.TabIndex = 37
        Me.Command1.Text = "Command1"
        Me.Command1.UseVisualStyleBackColor = false
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(420, 340)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = false
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(500, 340)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 7
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = false
        '
        'stbHeading
        '
        Me.stbHeading.BackColor = System.Drawing.SystemColors.Control
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4, Me._stbHeading_Panel5, Me._stbHeading_Panel6})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(594, 22)
        Me.stbHeading.SizingGrip = false
        Me.stbHeading.TabIndex = 8
        '
        '_stbHeading_Panel1
        '
        Me._stbHeading_Panel1.AutoSize = false
        Me._stbHeading_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom),System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
        Me._stbHeading_Panel2.AutoSize = false
        Me._stbHeading_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom),System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbHeading_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel2.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel2.Name = "_stbHeading_Panel2"
        Me._stbHeading_Panel2.Size = New System.Drawing.Size(34, 20)
        Me._stbHeading_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel3
        '
        Me._stbHeading_Panel3.AutoSize = false
        Me._stbHeading_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom),System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
        Me._stbHeading_Panel4.AutoSize = false
        Me._stbHeading_Panel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom),System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbHeading_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel4.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel4.Name = "_stbHeading_Panel4"
        Me._stbHeading_Panel4.Size = New System.Drawing.Size(64, 20)
        Me._stbHeading_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel5
        '
        Me._stbHeading_Panel5.AutoSize = false
        Me._stbHeading_Panel5.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom),System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
        Me._stbHeading_Panel6.AutoSize = false
        Me._stbHeading_Panel6.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom),System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
        'frmKankiNo7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(594, 370)
        Me.ControlBox = false
        Me.Controls.Add(Me.stbHeading)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.lblMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(76, 109)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmKankiNo7"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［ボイラー室］"
        Me.Frame1.ResumeLayout(false)
        Me.Frame1.PerformLayout
        Me.Picture1.ResumeLayout(false)
        CType(Me._picUNIT_6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me._picUNIT_5,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel1.ResumeLayout(false)
        CType(Me.spdTable,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.spdTable_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me._picUNIT_0,System.ComponentModel.ISupportInitialize).EndInit
        Me._fraV_1.ResumeLayout(false)
        Me._fraV_1.PerformLayout
        CType(Me._picUNIT_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me._picUNIT_3,System.ComponentModel.ISupportInitialize).EndInit
        Me._fraV_0.ResumeLayout(false)
        Me._fraV_0.PerformLayout
        CType(Me._picUNIT_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me._picUNIT_4,System.ComponentModel.ISupportInitialize).EndInit
        Me.stbHeading.ResumeLayout(false)
        Me.stbHeading.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
#End Region 
End Class
