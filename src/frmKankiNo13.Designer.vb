<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKankiNo13
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
        IsInitializing = False

        MdiParent = frmACE
        'Show the MDI child.
        frmACE.Show()
        AddHandler cmdDelete.Click, AddressOf cmdDELETE_Click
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
	Public WithEvents _lblKNo12_4 As System.Windows.Forms.Label
	Public WithEvents _lblKNo12_2 As System.Windows.Forms.Label
	Public WithEvents _linKNo7_6 As System.Windows.Forms.Label
	Public WithEvents _lblKNo12_3 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents _txtt_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtt_0 As System.Windows.Forms.TextBox
    Public WithEvents cmdDelete As System.Windows.Forms.Button
	Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
	Public WithEvents txtqm As System.Windows.Forms.TextBox
	Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
	Public WithEvents _lblKNo6_13 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_14 As System.Windows.Forms.Label
	Public WithEvents _lblV_1 As System.Windows.Forms.Label
	Public WithEvents _fraV_1 As System.Windows.Forms.GroupBox
	Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
	Public WithEvents _lblV_0 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_12 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_11 As System.Windows.Forms.Label
	Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents _lblKNo13_5 As System.Windows.Forms.Label
	Public WithEvents _lblKNo13_10 As System.Windows.Forms.Label
	Public WithEvents lblQ As System.Windows.Forms.Label
	Public WithEvents _lblKNo12_0 As System.Windows.Forms.Label
	Public WithEvents _lblKNo13_13 As System.Windows.Forms.Label
	Public WithEvents _lblKNo13_9 As System.Windows.Forms.Label
	Public WithEvents _lblKNo13_8 As System.Windows.Forms.Label
	Public WithEvents _lblKNo13_7 As System.Windows.Forms.Label
	Public WithEvents _lblKNo13_6 As System.Windows.Forms.Label
	Public WithEvents _lblKNo13_11 As System.Windows.Forms.Label
	Public WithEvents _lblKNo13_12 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents _stbHeading_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel5 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel6 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stbHeading As System.Windows.Forms.StatusStrip
	Public WithEvents lblMessage As System.Windows.Forms.Label
	'この手順は Windows フォーム デザイナで必要です。
	'修正するには、Windows フォーム デザイナを使用してください。
	'コード エディタを使って修正しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529528668593750", "DataAreaDefault")
		Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text474633529528668593750", "DataAreaDefault")
		Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
		Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static724633529528668593750")
		Dim BevelBorder1 As FarPoint.Win.BevelBorder = New FarPoint.Win.BevelBorder(FarPoint.Win.BevelBorderType.Raised, System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.Empty)
		Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text779633529528668750000")
		Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number839633529528668750000")
		Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
		Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number959633529528668750000")
		Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
		Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1029633529528668750000")
		Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1232633529528668750000")
		Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1311633529528668750000")
		Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)))
		Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1365633529528668750000")
		Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2117633529528669531250")
		Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2188633529528669687500")
		Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2290633529528669687500")
		Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2381633529528669843750")
		Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2452633529528670000000")
		Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2490633529528670000000")
		Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2599633529528670156250")
		Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim NamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2670633529528670156250")
		Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NamedStyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1524633529528668750000")
		Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)))
		Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromARGB(0, 0, 0)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim ComplexBorder16 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim ComplexBorder17 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim ComplexBorder18 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim ComplexBorder19 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim ComplexBorder20 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
		Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim ComplexBorder21 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
		Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder6 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
		Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
		Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
		Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
		Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.spdTable = New FarPoint.Win.Spread.FpSpread
		Me.spdTable_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me.Picture1 = New System.Windows.Forms.Panel
		Me._lblKNo12_4 = New System.Windows.Forms.Label
		Me._lblKNo12_2 = New System.Windows.Forms.Label
		Me._linKNo7_6 = New System.Windows.Forms.Label
		Me._lblKNo12_3 = New System.Windows.Forms.Label
		Me._txtt_1 = New System.Windows.Forms.TextBox
		Me._txtt_0 = New System.Windows.Forms.TextBox
		Me.cmdDelete = New System.Windows.Forms.Button
		Me._picUNIT_0 = New System.Windows.Forms.PictureBox
		Me.txtqm = New System.Windows.Forms.TextBox
		Me._fraV_1 = New System.Windows.Forms.GroupBox
		Me._txtV_1 = New System.Windows.Forms.TextBox
		Me._picUNIT_3 = New System.Windows.Forms.PictureBox
		Me._picUNIT_2 = New System.Windows.Forms.PictureBox
		Me._lblKNo6_13 = New System.Windows.Forms.Label
		Me._lblKNo6_14 = New System.Windows.Forms.Label
		Me._lblV_1 = New System.Windows.Forms.Label
		Me._fraV_0 = New System.Windows.Forms.GroupBox
		Me._txtV_0 = New System.Windows.Forms.TextBox
		Me._picUNIT_1 = New System.Windows.Forms.PictureBox
		Me._picUNIT_4 = New System.Windows.Forms.PictureBox
		Me._lblV_0 = New System.Windows.Forms.Label
		Me._lblKNo6_12 = New System.Windows.Forms.Label
		Me._lblKNo6_11 = New System.Windows.Forms.Label
		Me.Command1 = New System.Windows.Forms.Button
		Me._lblKNo13_5 = New System.Windows.Forms.Label
		Me._lblKNo13_10 = New System.Windows.Forms.Label
		Me.lblQ = New System.Windows.Forms.Label
		Me._lblKNo12_0 = New System.Windows.Forms.Label
		Me._lblKNo13_13 = New System.Windows.Forms.Label
		Me._lblKNo13_9 = New System.Windows.Forms.Label
		Me._lblKNo13_8 = New System.Windows.Forms.Label
		Me._lblKNo13_7 = New System.Windows.Forms.Label
		Me._lblKNo13_6 = New System.Windows.Forms.Label
		Me._lblKNo13_11 = New System.Windows.Forms.Label
		Me._lblKNo13_12 = New System.Windows.Forms.Label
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
		CType(Me.spdTable, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._fraV_1.SuspendLayout()
		CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._fraV_0.SuspendLayout()
		CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stbHeading.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.spdTable)
		Me.Frame1.Controls.Add(Me.Picture1)
		Me.Frame1.Controls.Add(Me._txtt_1)
		Me.Frame1.Controls.Add(Me._txtt_0)
		Me.Frame1.Controls.Add(Me.cmdDelete)
		Me.Frame1.Controls.Add(Me._picUNIT_0)
		Me.Frame1.Controls.Add(Me.txtqm)
		Me.Frame1.Controls.Add(Me._fraV_1)
		Me.Frame1.Controls.Add(Me._fraV_0)
		Me.Frame1.Controls.Add(Me.Command1)
		Me.Frame1.Controls.Add(Me._lblKNo13_5)
		Me.Frame1.Controls.Add(Me._lblKNo13_10)
		Me.Frame1.Controls.Add(Me.lblQ)
		Me.Frame1.Controls.Add(Me._lblKNo12_0)
		Me.Frame1.Controls.Add(Me._lblKNo13_13)
		Me.Frame1.Controls.Add(Me._lblKNo13_9)
		Me.Frame1.Controls.Add(Me._lblKNo13_8)
		Me.Frame1.Controls.Add(Me._lblKNo13_7)
		Me.Frame1.Controls.Add(Me._lblKNo13_6)
		Me.Frame1.Controls.Add(Me._lblKNo13_11)
		Me.Frame1.Controls.Add(Me._lblKNo13_12)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 22)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(569, 292)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		'
		'spdTable
		'
		Me.spdTable.AccessibleDescription = "spdTable, Sheet1, Row 0, Column 0, 1"
		Me.spdTable.AllowCellOverflow = True
		Me.spdTable.BackColor = System.Drawing.SystemColors.Control
		Me.spdTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.spdTable.EditModeReplace = True
		Me.spdTable.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.spdTable.Location = New System.Drawing.Point(325, 86)
		Me.spdTable.Name = "spdTable"
		NamedStyle1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle1.Parent = "DataAreaDefault"
		NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType1.MaxLength = 60
		NamedStyle2.CellType = TextCellType1
		NamedStyle2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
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
		TextCellType2.[Static] = True
		NamedStyle4.CellType = TextCellType2
		NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle4.Locked = True
		NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle4.Renderer = TextCellType2
		NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		TextCellType3.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
		TextCellType3.MaxLength = 4
		NamedStyle5.CellType = TextCellType3
		NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle5.Renderer = TextCellType3
		NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NumberCellType1.MaximumValue = 999
		NumberCellType1.MinimumValue = 1
		NamedStyle6.CellType = NumberCellType1
		NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle6.Renderer = NumberCellType1
		NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NumberCellType2.MaximumValue = 9
		NumberCellType2.MinimumValue = 1
		NamedStyle7.CellType = NumberCellType2
		NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle7.Renderer = NumberCellType2
		NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType4.MaxLength = 8
		NamedStyle8.CellType = TextCellType4
		NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		NamedStyle8.Locked = True
		NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle8.Renderer = TextCellType4
		NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
		NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle10.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle10.Border = ComplexBorder1
		NamedStyle10.ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle12.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle12.Border = ComplexBorder2
		NamedStyle12.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
		NamedStyle12.ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle12.Locked = True
		NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle13.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle13.Border = ComplexBorder3
		TextCellType5.[Static] = True
		NamedStyle13.CellType = TextCellType5
		NamedStyle13.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
		NamedStyle13.ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle13.Locked = True
		NamedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle13.Renderer = TextCellType5
		NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		NamedStyle14.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle14.Border = ComplexBorder4
		NamedStyle14.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		NamedStyle14.ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle14.Locked = True
		NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle15.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle15.Border = ComplexBorder5
		NamedStyle15.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		NamedStyle15.ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle16.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle16.Border = ComplexBorder6
		TextCellType6.[Static] = True
		NamedStyle16.CellType = TextCellType6
		NamedStyle16.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		NamedStyle16.ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle16.Locked = True
		NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle16.Renderer = TextCellType6
		NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		NamedStyle17.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle17.Border = ComplexBorder7
		NamedStyle17.ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle17.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle18.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle18.Border = ComplexBorder8
		NamedStyle18.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		NamedStyle18.ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle18.Locked = True
		NamedStyle18.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle19.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		NamedStyle19.Border = ComplexBorder9
		TextCellType7.[Static] = True
		NamedStyle19.CellType = TextCellType7
		NamedStyle19.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		NamedStyle19.ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle19.Locked = True
		NamedStyle19.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle19.Renderer = TextCellType7
		NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		NamedStyle20.Border = ComplexBorder10
		NamedStyle20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		NamedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle20.Locked = True
		NamedStyle20.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdTable.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8, NamedStyle9, NamedStyle10, NamedStyle11, NamedStyle12, NamedStyle13, NamedStyle14, NamedStyle15, NamedStyle16, NamedStyle17, NamedStyle18, NamedStyle19, NamedStyle20})
		Me.spdTable.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.spdTable.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTable_Sheet1})
		Me.spdTable.Size = New System.Drawing.Size(230, 108)
		Me.spdTable.TabIndex = 4
		TipAppearance1.BackColor = System.Drawing.SystemColors.Info
		TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
		Me.spdTable.TextTipAppearance = TipAppearance1
		Me.spdTable.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		'
		'spdTable_Sheet1
		'
		Me.spdTable_Sheet1.Reset()
		Me.spdTable_Sheet1.SheetName = "Sheet1"
		Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.spdTable_Sheet1.ColumnCount = 6
		Me.spdTable_Sheet1.RowCount = 5
		Me.spdTable_Sheet1.AutoCalculation = False
		Me.spdTable_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.spdTable_Sheet1.Cells.Get(0, 0).Border = ComplexBorder11
		Me.spdTable_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdTable_Sheet1.Cells.Get(0, 0).Value = "1"
		Me.spdTable_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.spdTable_Sheet1.Cells.Get(1, 0).Border = ComplexBorder12
		Me.spdTable_Sheet1.Cells.Get(1, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdTable_Sheet1.Cells.Get(1, 0).Value = "2"
		Me.spdTable_Sheet1.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(1, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(1, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(1, 4).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(1, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.spdTable_Sheet1.Cells.Get(2, 0).Border = ComplexBorder13
		Me.spdTable_Sheet1.Cells.Get(2, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(2, 0).ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdTable_Sheet1.Cells.Get(2, 0).Value = "3"
		Me.spdTable_Sheet1.Cells.Get(2, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(2, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(2, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(2, 4).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(2, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(3, 0).BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.spdTable_Sheet1.Cells.Get(3, 0).Border = ComplexBorder14
		Me.spdTable_Sheet1.Cells.Get(3, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(3, 0).ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdTable_Sheet1.Cells.Get(3, 0).Value = "4"
		Me.spdTable_Sheet1.Cells.Get(3, 1).Border = ComplexBorder15
		Me.spdTable_Sheet1.Cells.Get(3, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(3, 2).Border = ComplexBorder16
		Me.spdTable_Sheet1.Cells.Get(3, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(3, 3).Border = ComplexBorder17
		Me.spdTable_Sheet1.Cells.Get(3, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(3, 4).Border = ComplexBorder18
		Me.spdTable_Sheet1.Cells.Get(3, 4).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(3, 5).Border = ComplexBorder19
		Me.spdTable_Sheet1.Cells.Get(3, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(4, 0).BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.spdTable_Sheet1.Cells.Get(4, 0).Border = ComplexBorder20
		TextCellType8.[Static] = True
		Me.spdTable_Sheet1.Cells.Get(4, 0).CellType = TextCellType8
		Me.spdTable_Sheet1.Cells.Get(4, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
		Me.spdTable_Sheet1.Cells.Get(4, 0).ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdTable_Sheet1.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdTable_Sheet1.Cells.Get(4, 0).Locked = True
		Me.spdTable_Sheet1.Cells.Get(4, 0).Value = "                         ＨE  合  計             "
		Me.spdTable_Sheet1.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdTable_Sheet1.Cells.Get(4, 1).StyleName = "BorderEx2290633529528669687500"
		Me.spdTable_Sheet1.Cells.Get(4, 2).StyleName = "Static2452633529528670000000"
		Me.spdTable_Sheet1.Cells.Get(4, 3).StyleName = "Static2452633529528670000000"
		Me.spdTable_Sheet1.Cells.Get(4, 4).StyleName = "Static2670633529528670156250"
		Me.spdTable_Sheet1.Cells.Get(4, 5).Border = ComplexBorder21
		Me.spdTable_Sheet1.Cells.Get(4, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.Cells.Get(4, 5).Locked = True
		Me.spdTable_Sheet1.ColumnFooter.Columns.Default.Resizable = False
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
		TextCellType9.Multiline = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType9
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder2
		TextCellType10.Multiline = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType10
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Ｐ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kW]"
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder3
		TextCellType11.Multiline = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType11
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Ｔ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[s]"
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder4
		TextCellType12.Multiline = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType12
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Ｒ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[回]"
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder5
		TextCellType13.Multiline = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType13
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Ｎ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[台]"
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = LineBorder6
		TextCellType14.Multiline = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType14
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "ＨE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kW]"
		Me.spdTable_Sheet1.ColumnHeader.Columns.Default.Resizable = False
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdTable_Sheet1.ColumnHeader.Rows.Get(0).Height = 31.0!
		Me.spdTable_Sheet1.Columns.Default.Resizable = False
		Me.spdTable_Sheet1.Columns.Get(0).Label = " "
		Me.spdTable_Sheet1.Columns.Get(0).StyleName = "Static724633529528668593750"
		Me.spdTable_Sheet1.Columns.Get(0).Width = 21.0!
		Me.spdTable_Sheet1.Columns.Get(1).Label = "Ｐ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kW]"
		Me.spdTable_Sheet1.Columns.Get(1).StyleName = "Text779633529528668750000"
		Me.spdTable_Sheet1.Columns.Get(1).Width = 42.0!
		NumberCellType3.DecimalPlaces = 0
		NumberCellType3.MaximumValue = 999
		NumberCellType3.MinimumValue = 1
		Me.spdTable_Sheet1.Columns.Get(2).CellType = NumberCellType3
		Me.spdTable_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Columns.Get(2).Label = "Ｔ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[s]"
		Me.spdTable_Sheet1.Columns.Get(2).Width = 36.0!
		NumberCellType4.DecimalPlaces = 0
		NumberCellType4.MaximumValue = 99
		NumberCellType4.MinimumValue = 1
		Me.spdTable_Sheet1.Columns.Get(3).CellType = NumberCellType4
		Me.spdTable_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Columns.Get(3).Label = "Ｒ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[回]"
		Me.spdTable_Sheet1.Columns.Get(3).Width = 31.0!
		NumberCellType5.DecimalPlaces = 0
		NumberCellType5.MaximumValue = 9
		NumberCellType5.MinimumValue = 1
		Me.spdTable_Sheet1.Columns.Get(4).CellType = NumberCellType5
		Me.spdTable_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdTable_Sheet1.Columns.Get(4).Label = "Ｎ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[台]"
		Me.spdTable_Sheet1.Columns.Get(4).Width = 31.0!
		TextCellType15.MaxLength = 8
		Me.spdTable_Sheet1.Columns.Get(5).CellType = TextCellType15
		Me.spdTable_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Columns.Get(5).Label = "ＨE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kW]"
		Me.spdTable_Sheet1.Columns.Get(5).Locked = True
		Me.spdTable_Sheet1.Columns.Get(5).Width = 67.0!
		Me.spdTable_Sheet1.DefaultStyleName = "Text474633529528668593750"
		Me.spdTable_Sheet1.RowHeader.Columns.Default.Resizable = True
		Me.spdTable_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
		Me.spdTable_Sheet1.RowHeader.Rows.Default.Resizable = False
		Me.spdTable_Sheet1.Rows.Default.Resizable = False
		Me.spdTable_Sheet1.Rows.Get(0).Height = 15.0!
		Me.spdTable_Sheet1.Rows.Get(0).Resizable = True
		Me.spdTable_Sheet1.Rows.Get(0).StyleName = "Font1232633529528668750000"
		Me.spdTable_Sheet1.Rows.Get(1).Height = 15.0!
		Me.spdTable_Sheet1.Rows.Get(1).Resizable = True
		Me.spdTable_Sheet1.Rows.Get(1).StyleName = "Font1232633529528668750000"
		Me.spdTable_Sheet1.Rows.Get(2).Height = 15.0!
		Me.spdTable_Sheet1.Rows.Get(2).Resizable = True
		Me.spdTable_Sheet1.Rows.Get(2).StyleName = "Font1232633529528668750000"
		Me.spdTable_Sheet1.Rows.Get(3).Height = 15.0!
		Me.spdTable_Sheet1.Rows.Get(3).Resizable = True
		Me.spdTable_Sheet1.Rows.Get(3).StyleName = "Font1232633529528668750000"
		Me.spdTable_Sheet1.Rows.Get(4).Height = 15.0!
		Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Controls.Add(Me._lblKNo12_4)
		Me.Picture1.Controls.Add(Me._lblKNo12_2)
		Me.Picture1.Controls.Add(Me._linKNo7_6)
		Me.Picture1.Controls.Add(Me._lblKNo12_3)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(20, 20)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(161, 49)
		Me.Picture1.TabIndex = 36
		'
		'_lblKNo12_4
		'
		Me._lblKNo12_4.BackColor = System.Drawing.Color.Transparent
		Me._lblKNo12_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo12_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo12_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo12_4.Location = New System.Drawing.Point(48, 27)
		Me._lblKNo12_4.Name = "_lblKNo12_4"
		Me._lblKNo12_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo12_4.Size = New System.Drawing.Size(85, 17)
		Me._lblKNo12_4.TabIndex = 39
		Me._lblKNo12_4.Text = "0.33（t1－t2）"
		Me._lblKNo12_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblKNo12_2
		'
		Me._lblKNo12_2.BackColor = System.Drawing.Color.Transparent
		Me._lblKNo12_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo12_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo12_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo12_2.Location = New System.Drawing.Point(4, 19)
		Me._lblKNo12_2.Name = "_lblKNo12_2"
		Me._lblKNo12_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo12_2.Size = New System.Drawing.Size(33, 17)
		Me._lblKNo12_2.TabIndex = 38
		Me._lblKNo12_2.Text = "Ｑ＝"
		Me._lblKNo12_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_linKNo7_6
		'
		Me._linKNo7_6.BackColor = System.Drawing.SystemColors.WindowText
		Me._linKNo7_6.Location = New System.Drawing.Point(44, 23)
		Me._linKNo7_6.Name = "_linKNo7_6"
		Me._linKNo7_6.Size = New System.Drawing.Size(96, 1)
		Me._linKNo7_6.TabIndex = 40
		'
		'_lblKNo12_3
		'
		Me._lblKNo12_3.BackColor = System.Drawing.Color.Transparent
		Me._lblKNo12_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo12_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo12_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo12_3.Location = New System.Drawing.Point(40, 7)
		Me._lblKNo12_3.Name = "_lblKNo12_3"
		Me._lblKNo12_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo12_3.Size = New System.Drawing.Size(101, 17)
		Me._lblKNo12_3.TabIndex = 37
		Me._lblKNo12_3.Text = "1000(ＨE＋qm)"
		Me._lblKNo12_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_txtt_1
		'
		Me._txtt_1.AcceptsReturn = True
		Me._txtt_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtt_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtt_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtt_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtt_1.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._txtt_1.Location = New System.Drawing.Point(236, 156)
		Me._txtt_1.MaxLength = 5
		Me._txtt_1.Name = "_txtt_1"
		Me._txtt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtt_1.Size = New System.Drawing.Size(53, 22)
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
		Me._txtt_0.Location = New System.Drawing.Point(236, 136)
		Me._txtt_0.MaxLength = 5
		Me._txtt_0.Name = "_txtt_0"
		Me._txtt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtt_0.Size = New System.Drawing.Size(53, 22)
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
		Me.cmdDelete.Location = New System.Drawing.Point(324, 59)
		Me.cmdDelete.Name = "cmdDelete"
		Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDelete.Size = New System.Drawing.Size(61, 22)
		Me.cmdDelete.TabIndex = 3
		Me.cmdDelete.Text = "削除"
		Me.cmdDelete.UseVisualStyleBackColor = False
		'
		'_picUNIT_0
		'
		Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_0.Location = New System.Drawing.Point(524, 203)
		Me._picUNIT_0.Name = "_picUNIT_0"
		Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_0.Size = New System.Drawing.Size(40, 18)
		Me._picUNIT_0.TabIndex = 24
		Me._picUNIT_0.TabStop = False
		Me._picUNIT_0.Tag = "2"
		'
		'txtqm
		'
		Me.txtqm.AcceptsReturn = True
		Me.txtqm.BackColor = System.Drawing.SystemColors.Window
		Me.txtqm.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtqm.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtqm.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtqm.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtqm.Location = New System.Drawing.Point(236, 116)
		Me.txtqm.MaxLength = 6
		Me.txtqm.Name = "txtqm"
		Me.txtqm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtqm.Size = New System.Drawing.Size(53, 22)
		Me.txtqm.TabIndex = 0
		Me.txtqm.Tag = "6,3,0,99.999"
		Me.txtqm.Text = "0"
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
		Me._fraV_1.Location = New System.Drawing.Point(368, 228)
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
		Me._txtV_1.TabIndex = 6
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
		Me._picUNIT_3.TabIndex = 20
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
		Me._picUNIT_2.TabIndex = 19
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
		Me._lblKNo6_13.TabIndex = 23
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
		Me._lblKNo6_14.TabIndex = 22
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
		Me._lblV_1.TabIndex = 21
		Me._lblV_1.Text = "0"
		Me._lblV_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_fraV_0
		'
		Me._fraV_0.BackColor = System.Drawing.SystemColors.Control
		Me._fraV_0.Controls.Add(Me._txtV_0)
		Me._fraV_0.Controls.Add(Me._picUNIT_1)
		Me._fraV_0.Controls.Add(Me._picUNIT_4)
		Me._fraV_0.Controls.Add(Me._lblV_0)
		Me._fraV_0.Controls.Add(Me._lblKNo6_12)
		Me._fraV_0.Controls.Add(Me._lblKNo6_11)
		Me._fraV_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._fraV_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._fraV_0.Location = New System.Drawing.Point(176, 228)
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
		Me._txtV_0.TabIndex = 5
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
		Me._picUNIT_1.TabIndex = 14
		Me._picUNIT_1.TabStop = False
		Me._picUNIT_1.Tag = "2"
		'
		'_picUNIT_4
		'
		Me._picUNIT_4.BackColor = System.Drawing.SystemColors.Control
		Me._picUNIT_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picUNIT_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._picUNIT_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picUNIT_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picUNIT_4.Location = New System.Drawing.Point(147, 14)
		Me._picUNIT_4.Name = "_picUNIT_4"
		Me._picUNIT_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picUNIT_4.Size = New System.Drawing.Size(40, 18)
		Me._picUNIT_4.TabIndex = 13
		Me._picUNIT_4.TabStop = False
		Me._picUNIT_4.Tag = "2"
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
		Me._lblV_0.TabIndex = 17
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
		Me._lblKNo6_12.TabIndex = 16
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
		Me._lblKNo6_11.TabIndex = 15
		Me._lblKNo6_11.Text = "計算風量"
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Enabled = False
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(16, 16)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(169, 57)
		Me.Command1.TabIndex = 40
		Me.Command1.TabStop = False
		Me.Command1.Text = "Command1"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'_lblKNo13_5
		'
		Me._lblKNo13_5.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo13_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo13_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo13_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo13_5.Location = New System.Drawing.Point(67, 94)
		Me._lblKNo13_5.Name = "_lblKNo13_5"
		Me._lblKNo13_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo13_5.Size = New System.Drawing.Size(189, 17)
		Me._lblKNo13_5.TabIndex = 35
		Me._lblKNo13_5.Text = "＝（Ｐ･Ｔ･Ｒ / 3600）×Ｎ"
		'
		'_lblKNo13_10
		'
		Me._lblKNo13_10.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo13_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo13_10.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo13_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo13_10.Location = New System.Drawing.Point(36, 78)
		Me._lblKNo13_10.Name = "_lblKNo13_10"
		Me._lblKNo13_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo13_10.Size = New System.Drawing.Size(240, 17)
		Me._lblKNo13_10.TabIndex = 34
		Me._lblKNo13_10.Text = "ＨE：エレベーター機器の発熱量  [kW]"
		'
		'lblQ
		'
		Me.lblQ.BackColor = System.Drawing.Color.Transparent
		Me.lblQ.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblQ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblQ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblQ.Location = New System.Drawing.Point(448, 203)
		Me.lblQ.Name = "lblQ"
		Me.lblQ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblQ.Size = New System.Drawing.Size(65, 17)
		Me.lblQ.TabIndex = 33
		Me.lblQ.Text = "000000"
		Me.lblQ.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblKNo12_0
		'
		Me._lblKNo12_0.BackColor = System.Drawing.Color.Transparent
		Me._lblKNo12_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo12_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo12_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo12_0.Location = New System.Drawing.Point(400, 203)
		Me._lblKNo12_0.Name = "_lblKNo12_0"
		Me._lblKNo12_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo12_0.Size = New System.Drawing.Size(37, 17)
		Me._lblKNo12_0.TabIndex = 32
		Me._lblKNo12_0.Text = "Ｑ＝"
		Me._lblKNo12_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblKNo13_13
		'
		Me._lblKNo13_13.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo13_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo13_13.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo13_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo13_13.Location = New System.Drawing.Point(44, 232)
		Me._lblKNo13_13.Name = "_lblKNo13_13"
		Me._lblKNo13_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo13_13.Size = New System.Drawing.Size(69, 17)
		Me._lblKNo13_13.TabIndex = 31
		Me._lblKNo13_13.Text = "Ｎ：台数"
		'
		'_lblKNo13_9
		'
		Me._lblKNo13_9.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo13_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo13_9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo13_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo13_9.Location = New System.Drawing.Point(44, 214)
		Me._lblKNo13_9.Name = "_lblKNo13_9"
		Me._lblKNo13_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo13_9.Size = New System.Drawing.Size(189, 17)
		Me._lblKNo13_9.TabIndex = 30
		Me._lblKNo13_9.Text = "Ｒ：１時間当りの走行回数  [回]"
		'
		'_lblKNo13_8
		'
		Me._lblKNo13_8.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo13_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo13_8.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo13_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo13_8.Location = New System.Drawing.Point(44, 196)
		Me._lblKNo13_8.Name = "_lblKNo13_8"
		Me._lblKNo13_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo13_8.Size = New System.Drawing.Size(229, 17)
		Me._lblKNo13_8.TabIndex = 29
		Me._lblKNo13_8.Text = "Ｔ：１走行当りの電動機駆動時間  [s]"
		'
		'_lblKNo13_7
		'
		Me._lblKNo13_7.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo13_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo13_7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo13_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo13_7.Location = New System.Drawing.Point(44, 178)
		Me._lblKNo13_7.Name = "_lblKNo13_7"
		Me._lblKNo13_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo13_7.Size = New System.Drawing.Size(177, 17)
		Me._lblKNo13_7.TabIndex = 28
		Me._lblKNo13_7.Text = "Ｐ：使用電動機容量  [kW]"
		'
		'_lblKNo13_6
		'
		Me._lblKNo13_6.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo13_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo13_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo13_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo13_6.Location = New System.Drawing.Point(39, 119)
		Me._lblKNo13_6.Name = "_lblKNo13_6"
		Me._lblKNo13_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo13_6.Size = New System.Drawing.Size(185, 17)
		Me._lblKNo13_6.TabIndex = 27
		Me._lblKNo13_6.Text = "qm：外壁の熱負荷他  [kW]"
		'
		'_lblKNo13_11
		'
		Me._lblKNo13_11.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo13_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo13_11.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo13_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo13_11.Location = New System.Drawing.Point(44, 140)
		Me._lblKNo13_11.Name = "_lblKNo13_11"
		Me._lblKNo13_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo13_11.Size = New System.Drawing.Size(185, 17)
		Me._lblKNo13_11.TabIndex = 26
		Me._lblKNo13_11.Text = "t1：機械室許容最高温度  [℃]"
		'
		'_lblKNo13_12
		'
		Me._lblKNo13_12.BackColor = System.Drawing.SystemColors.Control
		Me._lblKNo13_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKNo13_12.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKNo13_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKNo13_12.Location = New System.Drawing.Point(44, 160)
		Me._lblKNo13_12.Name = "_lblKNo13_12"
		Me._lblKNo13_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKNo13_12.Size = New System.Drawing.Size(125, 17)
		Me._lblKNo13_12.TabIndex = 25
		Me._lblKNo13_12.Text = "t2：外気温度  [℃]"
		'
		'cmdCANCEL
		'
		Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCANCEL.Location = New System.Drawing.Point(504, 318)
		Me.cmdCANCEL.Name = "cmdCANCEL"
		Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
		Me.cmdCANCEL.TabIndex = 8
		Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
		Me.cmdCANCEL.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(424, 318)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(73, 25)
		Me.cmdOK.TabIndex = 7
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
		Me.stbHeading.Size = New System.Drawing.Size(585, 22)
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
		Me.lblMessage.Location = New System.Drawing.Point(12, 318)
		Me.lblMessage.Name = "lblMessage"
		Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMessage.Size = New System.Drawing.Size(401, 26)
		Me.lblMessage.TabIndex = 10
		'
		'frmKankiNo13
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(585, 357)
		Me.ControlBox = False
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.stbHeading)
		Me.Controls.Add(Me.lblMessage)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Location = New System.Drawing.Point(81, 116)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmKankiNo13"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowIcon = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "換気量計算　［エレベーター機械室（油圧式）］"
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		CType(Me.spdTable, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
		Me._fraV_1.ResumeLayout(False)
		Me._fraV_1.PerformLayout()
		CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).EndInit()
		Me._fraV_0.ResumeLayout(False)
		Me._fraV_0.PerformLayout()
		CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.stbHeading.ResumeLayout(False)
		Me.stbHeading.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents spdTable As FarPoint.Win.Spread.FpSpread
	Friend WithEvents spdTable_Sheet1 As FarPoint.Win.Spread.SheetView
#End Region 
End Class
