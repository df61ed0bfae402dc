Imports ACE_R3.projMain
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKankiNo9
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで必要です。"
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents _picUNIT_5 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
	Public WithEvents _txtt_0 As System.Windows.Forms.TextBox
	Public WithEvents _txtt_1 As System.Windows.Forms.TextBox
	Public WithEvents cmdDelete As System.Windows.Forms.Button
	Public WithEvents _cmdREF_0 As System.Windows.Forms.Button
	Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
	Public WithEvents _lblKNo6_13 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_14 As System.Windows.Forms.Label
	Public WithEvents _lblV_1 As System.Windows.Forms.Label
	Public WithEvents _fraV_1 As System.Windows.Forms.GroupBox
	Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
	Public WithEvents _lblV_0 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_12 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_11 As System.Windows.Forms.Label
	Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents _Label3_1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo9_4 As System.Windows.Forms.Label
	Public WithEvents _lblKNo9_3 As System.Windows.Forms.Label
	Public WithEvents _lblKNo9_5 As System.Windows.Forms.Label
	Public WithEvents _lblKNo9_2 As System.Windows.Forms.Label
	Public WithEvents _linKNo7_6 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents _lblKNo9_11 As System.Windows.Forms.Label
	Public WithEvents _lblKNo9_10 As System.Windows.Forms.Label
	Public WithEvents _lblKNo9_12 As System.Windows.Forms.Label
	Public WithEvents _lblKNo9_13 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo5_9 As System.Windows.Forms.Label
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
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Color82633530244765625000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530244765625000", "DataAreaDefault")
        Dim Text500633530244765625000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text500633530244765625000", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Style1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim Static750633530244765625000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static750633530244765625000")
        Dim BevelBorder1 As FarPoint.Win.BevelBorder = New FarPoint.Win.BevelBorder(FarPoint.Win.BevelBorderType.Raised, System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.Empty)
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Number810633530244765781250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number810633530244765781250")
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim Number930633530244765781250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number930633530244765781250")
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim Text1000633530244765781250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1000633530244765781250")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Font1185633530244765781250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1185633530244765781250")
        Dim BorderEx1264633530244765781250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1264633530244765781250")
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim Font1318633530244765781250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1318633530244765781250")
        Dim Text1344633530244765781250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1344633530244765781250")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim BorderEx2333633530244766562500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2333633530244766562500")
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim Static2389633530244766718750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2389633530244766718750")
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim BorderEx2471633530244766718750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2471633530244766718750")
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim Static2527633530244766718750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2527633530244766718750")
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim BorderEx2565633530244766718750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2565633530244766718750")
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim BorderEx2659633530244766875000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2659633530244766875000")
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim Static2715633530244766875000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2715633530244766875000")
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim BorderEx1539633530244765937500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1539633530244765937500")
        Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder16 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder17 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder18 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder19 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder20 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._picUNIT_5 = New System.Windows.Forms.PictureBox()
        Me._lblKNo9_9 = New System.Windows.Forms.Label()
        Me._lblKNo9_8 = New System.Windows.Forms.Label()
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
        Me.spdTable = New FarPoint.Win.Spread.FpSpread()
        Me.spdTable_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me._txtt_0 = New System.Windows.Forms.TextBox()
        Me._txtt_1 = New System.Windows.Forms.TextBox()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me._cmdREF_0 = New System.Windows.Forms.Button()
        Me._fraV_1 = New System.Windows.Forms.GroupBox()
        Me._txtV_1 = New System.Windows.Forms.TextBox()
        Me._picUNIT_3 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_2 = New System.Windows.Forms.PictureBox()
        Me._lblKNo6_13 = New System.Windows.Forms.Label()
        Me._lblKNo6_14 = New System.Windows.Forms.Label()
        Me._lblV_1 = New System.Windows.Forms.Label()
        Me._fraV_0 = New System.Windows.Forms.GroupBox()
        Me._txtV_0 = New System.Windows.Forms.TextBox()
        Me._picUNIT_4 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox()
        Me._lblV_0 = New System.Windows.Forms.Label()
        Me._lblKNo6_12 = New System.Windows.Forms.Label()
        Me._lblKNo6_11 = New System.Windows.Forms.Label()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me._Label3_1 = New System.Windows.Forms.Label()
        Me._lblKNo9_4 = New System.Windows.Forms.Label()
        Me._lblKNo9_3 = New System.Windows.Forms.Label()
        Me._lblKNo9_5 = New System.Windows.Forms.Label()
        Me._lblKNo9_2 = New System.Windows.Forms.Label()
        Me._linKNo7_6 = New System.Windows.Forms.Label()
        Me.Command1 = New System.Windows.Forms.Button()
        Me._lblKNo9_11 = New System.Windows.Forms.Label()
        Me._lblKNo9_10 = New System.Windows.Forms.Label()
        Me._lblKNo9_12 = New System.Windows.Forms.Label()
        Me._lblKNo9_13 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._lblKNo5_9 = New System.Windows.Forms.Label()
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
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_1.SuspendLayout()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_0.SuspendLayout()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.stbHeading.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._picUNIT_5)
        Me.Frame1.Controls.Add(Me._lblKNo9_9)
        Me.Frame1.Controls.Add(Me._lblKNo9_8)
        Me.Frame1.Controls.Add(Me._picUNIT_0)
        Me.Frame1.Controls.Add(Me.spdTable)
        Me.Frame1.Controls.Add(Me._txtt_0)
        Me.Frame1.Controls.Add(Me._txtt_1)
        Me.Frame1.Controls.Add(Me.cmdDelete)
        Me.Frame1.Controls.Add(Me._cmdREF_0)
        Me.Frame1.Controls.Add(Me._fraV_1)
        Me.Frame1.Controls.Add(Me._fraV_0)
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Controls.Add(Me._lblKNo9_11)
        Me.Frame1.Controls.Add(Me._lblKNo9_10)
        Me.Frame1.Controls.Add(Me._lblKNo9_12)
        Me.Frame1.Controls.Add(Me._lblKNo9_13)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me._lblKNo5_9)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(4, 22)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(569, 292)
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
        Me._picUNIT_5.Location = New System.Drawing.Point(116, 128)
        Me._picUNIT_5.Name = "_picUNIT_5"
        Me._picUNIT_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_5.Size = New System.Drawing.Size(54, 18)
        Me._picUNIT_5.TabIndex = 25
        Me._picUNIT_5.TabStop = False
        Me._picUNIT_5.Tag = "2"
        '
        '_lblKNo9_9
        '
        Me._lblKNo9_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo9_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo9_9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo9_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo9_9.Location = New System.Drawing.Point(21, 129)
        Me._lblKNo9_9.Name = "_lblKNo9_9"
        Me._lblKNo9_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo9_9.Size = New System.Drawing.Size(194, 17)
        Me._lblKNo9_9.TabIndex = 40
        Me._lblKNo9_9.Text = "ρ：空気の密度              (＝1.2)"
        '
        '_lblKNo9_8
        '
        Me._lblKNo9_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo9_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo9_8.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo9_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo9_8.Location = New System.Drawing.Point(18, 110)
        Me._lblKNo9_8.Name = "_lblKNo9_8"
        Me._lblKNo9_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo9_8.Size = New System.Drawing.Size(221, 17)
        Me._lblKNo9_8.TabIndex = 39
        Me._lblKNo9_8.Text = "Cp：空気の比熱[kJ/(" & ChrW(107) & "g・K)]  (＝1.0)"
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(475, 113)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(44, 16)
        Me._picUNIT_0.TabIndex = 38
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "1"
        '
        'spdTable
        '
        Me.spdTable.AccessibleDescription = "spdTable, Sheet1, Row 0, Column 0, 1"
        Me.spdTable.AllowCellOverflow = True
        Me.spdTable.BackColor = System.Drawing.SystemColors.Control
        Me.spdTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdTable.EditModeReplace = True
        Me.spdTable.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTable.Location = New System.Drawing.Point(296, 96)
        Me.spdTable.Name = "spdTable"
        Color82633530244765625000.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Color82633530244765625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Color82633530244765625000.NoteIndicatorColor = System.Drawing.Color.Red
        Color82633530244765625000.Parent = "DataAreaDefault"
        Color82633530244765625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType1.MaxLength = 60
        Text500633530244765625000.CellType = TextCellType1
        Text500633530244765625000.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Text500633530244765625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Text500633530244765625000.NoteIndicatorColor = System.Drawing.Color.Red
        Text500633530244765625000.Parent = "DataAreaDefault"
        Text500633530244765625000.Renderer = TextCellType1
        Text500633530244765625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Style1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Style1.Locked = True
        Style1.NoteIndicatorColor = System.Drawing.Color.Red
        Style1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Static750633530244765625000.Border = BevelBorder1
        TextCellType2.Static = True
        Static750633530244765625000.CellType = TextCellType2
        Static750633530244765625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Static750633530244765625000.Locked = True
        Static750633530244765625000.NoteIndicatorColor = System.Drawing.Color.Red
        Static750633530244765625000.Renderer = TextCellType2
        Static750633530244765625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NumberCellType1.MaximumValue = 9999.0R
        NumberCellType1.MinimumValue = 1.0R
        Number810633530244765781250.CellType = NumberCellType1
        Number810633530244765781250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Number810633530244765781250.NoteIndicatorColor = System.Drawing.Color.Red
        Number810633530244765781250.Renderer = NumberCellType1
        Number810633530244765781250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NumberCellType2.MaximumValue = 9.0R
        NumberCellType2.MinimumValue = 1.0R
        Number930633530244765781250.CellType = NumberCellType2
        Number930633530244765781250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Number930633530244765781250.NoteIndicatorColor = System.Drawing.Color.Red
        Number930633530244765781250.Renderer = NumberCellType2
        Number930633530244765781250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType3.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType3.MaxLength = 8
        Text1000633530244765781250.CellType = TextCellType3
        Text1000633530244765781250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Text1000633530244765781250.Locked = True
        Text1000633530244765781250.NoteIndicatorColor = System.Drawing.Color.Red
        Text1000633530244765781250.Renderer = TextCellType3
        Text1000633530244765781250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Font1185633530244765781250.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Font1185633530244765781250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Font1185633530244765781250.NoteIndicatorColor = System.Drawing.Color.Red
        Font1185633530244765781250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        BorderEx1264633530244765781250.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        BorderEx1264633530244765781250.Border = ComplexBorder1
        BorderEx1264633530244765781250.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        BorderEx1264633530244765781250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        BorderEx1264633530244765781250.NoteIndicatorColor = System.Drawing.Color.Red
        BorderEx1264633530244765781250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Font1318633530244765781250.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Font1318633530244765781250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Font1318633530244765781250.NoteIndicatorColor = System.Drawing.Color.Red
        Font1318633530244765781250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType4.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType4.MaxLength = 4
        Text1344633530244765781250.CellType = TextCellType4
        Text1344633530244765781250.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Text1344633530244765781250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Text1344633530244765781250.NoteIndicatorColor = System.Drawing.Color.Red
        Text1344633530244765781250.Renderer = TextCellType4
        Text1344633530244765781250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        BorderEx2333633530244766562500.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        BorderEx2333633530244766562500.Border = ComplexBorder2
        BorderEx2333633530244766562500.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        BorderEx2333633530244766562500.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        BorderEx2333633530244766562500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        BorderEx2333633530244766562500.NoteIndicatorColor = System.Drawing.Color.Red
        BorderEx2333633530244766562500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Static2389633530244766718750.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Static2389633530244766718750.Border = ComplexBorder3
        TextCellType5.Static = True
        Static2389633530244766718750.CellType = TextCellType5
        Static2389633530244766718750.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        Static2389633530244766718750.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Static2389633530244766718750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Static2389633530244766718750.NoteIndicatorColor = System.Drawing.Color.Red
        Static2389633530244766718750.Renderer = TextCellType5
        Static2389633530244766718750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        BorderEx2471633530244766718750.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        BorderEx2471633530244766718750.Border = ComplexBorder4
        BorderEx2471633530244766718750.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        BorderEx2471633530244766718750.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        BorderEx2471633530244766718750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        BorderEx2471633530244766718750.NoteIndicatorColor = System.Drawing.Color.Red
        BorderEx2471633530244766718750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Static2527633530244766718750.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Static2527633530244766718750.Border = ComplexBorder5
        TextCellType6.Static = True
        Static2527633530244766718750.CellType = TextCellType6
        Static2527633530244766718750.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Static2527633530244766718750.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Static2527633530244766718750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Static2527633530244766718750.NoteIndicatorColor = System.Drawing.Color.Red
        Static2527633530244766718750.Renderer = TextCellType6
        Static2527633530244766718750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        BorderEx2565633530244766718750.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        BorderEx2565633530244766718750.Border = ComplexBorder6
        BorderEx2565633530244766718750.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        BorderEx2565633530244766718750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        BorderEx2565633530244766718750.NoteIndicatorColor = System.Drawing.Color.Red
        BorderEx2565633530244766718750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        BorderEx2659633530244766875000.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        BorderEx2659633530244766875000.Border = ComplexBorder7
        BorderEx2659633530244766875000.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        BorderEx2659633530244766875000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        BorderEx2659633530244766875000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        BorderEx2659633530244766875000.NoteIndicatorColor = System.Drawing.Color.Red
        BorderEx2659633530244766875000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Static2715633530244766875000.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Static2715633530244766875000.Border = ComplexBorder8
        TextCellType7.Static = True
        Static2715633530244766875000.CellType = TextCellType7
        Static2715633530244766875000.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Static2715633530244766875000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Static2715633530244766875000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Static2715633530244766875000.NoteIndicatorColor = System.Drawing.Color.Red
        Static2715633530244766875000.Renderer = TextCellType7
        Static2715633530244766875000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        BorderEx1539633530244765937500.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        BorderEx1539633530244765937500.Border = ComplexBorder9
        BorderEx1539633530244765937500.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        BorderEx1539633530244765937500.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        BorderEx1539633530244765937500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        BorderEx1539633530244765937500.NoteIndicatorColor = System.Drawing.Color.Red
        BorderEx1539633530244765937500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdTable.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633530244765625000, Text500633530244765625000, Style1, Static750633530244765625000, Number810633530244765781250, Number930633530244765781250, Text1000633530244765781250, Font1185633530244765781250, BorderEx1264633530244765781250, Font1318633530244765781250, Text1344633530244765781250, BorderEx2333633530244766562500, Static2389633530244766718750, BorderEx2471633530244766718750, Static2527633530244766718750, BorderEx2565633530244766718750, BorderEx2659633530244766875000, Static2715633530244766875000, BorderEx1539633530244765937500})
        Me.spdTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdTable.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTable_Sheet1})
        Me.spdTable.Size = New System.Drawing.Size(225, 115)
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
        Me.spdTable_Sheet1.ColumnCount = 5
        Me.spdTable_Sheet1.RowCount = 5
        Me.spdTable_Sheet1.AutoCalculation = False
        Me.spdTable_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(0, 0).Border = ComplexBorder10
        Me.spdTable_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 0).Value = "1"
        TextCellType8.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType8.MaxLength = 4
        Me.spdTable_Sheet1.Cells.Get(0, 1).CellType = TextCellType8
        Me.spdTable_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 1).Value = "100"
        Me.spdTable_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType9.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType9.MaxLength = 6
        Me.spdTable_Sheet1.Cells.Get(0, 2).CellType = TextCellType9
        Me.spdTable_Sheet1.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 2).Value = "1000"
        Me.spdTable_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType10.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType10.MaxLength = 1
        Me.spdTable_Sheet1.Cells.Get(0, 3).CellType = TextCellType10
        Me.spdTable_Sheet1.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 3).Value = "1"
        Me.spdTable_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(0, 4).Value = "9999"
        Me.spdTable_Sheet1.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(1, 0).Border = ComplexBorder11
        Me.spdTable_Sheet1.Cells.Get(1, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 0).Value = "2"
        TextCellType11.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType11.MaxLength = 4
        Me.spdTable_Sheet1.Cells.Get(1, 1).CellType = TextCellType11
        Me.spdTable_Sheet1.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        TextCellType12.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType12.MaxLength = 6
        Me.spdTable_Sheet1.Cells.Get(1, 2).CellType = TextCellType12
        Me.spdTable_Sheet1.Cells.Get(1, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        TextCellType13.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType13.MaxLength = 1
        Me.spdTable_Sheet1.Cells.Get(1, 3).CellType = TextCellType13
        Me.spdTable_Sheet1.Cells.Get(1, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(2, 0).Border = ComplexBorder12
        Me.spdTable_Sheet1.Cells.Get(2, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(2, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 0).Value = "3"
        TextCellType14.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType14.MaxLength = 4
        Me.spdTable_Sheet1.Cells.Get(2, 1).CellType = TextCellType14
        Me.spdTable_Sheet1.Cells.Get(2, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(2, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        TextCellType15.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType15.MaxLength = 6
        Me.spdTable_Sheet1.Cells.Get(2, 2).CellType = TextCellType15
        Me.spdTable_Sheet1.Cells.Get(2, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(2, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        TextCellType16.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType16.MaxLength = 1
        Me.spdTable_Sheet1.Cells.Get(2, 3).CellType = TextCellType16
        Me.spdTable_Sheet1.Cells.Get(2, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(2, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(2, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(3, 0).Border = ComplexBorder13
        Me.spdTable_Sheet1.Cells.Get(3, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.Cells.Get(3, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 0).Value = "4"
        Me.spdTable_Sheet1.Cells.Get(3, 1).Border = ComplexBorder14
        TextCellType17.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType17.MaxLength = 4
        Me.spdTable_Sheet1.Cells.Get(3, 1).CellType = TextCellType17
        Me.spdTable_Sheet1.Cells.Get(3, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(3, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 2).Border = ComplexBorder15
        TextCellType18.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType18.MaxLength = 6
        Me.spdTable_Sheet1.Cells.Get(3, 2).CellType = TextCellType18
        Me.spdTable_Sheet1.Cells.Get(3, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(3, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 3).Border = ComplexBorder16
        TextCellType19.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType19.MaxLength = 1
        Me.spdTable_Sheet1.Cells.Get(3, 3).CellType = TextCellType19
        Me.spdTable_Sheet1.Cells.Get(3, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(3, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 4).Border = ComplexBorder17
        Me.spdTable_Sheet1.Cells.Get(3, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(3, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(4, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(4, 0).Border = ComplexBorder18
        TextCellType20.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 0).CellType = TextCellType20
        Me.spdTable_Sheet1.Cells.Get(4, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdTable_Sheet1.Cells.Get(4, 0).Value = "                   合  計    "
        Me.spdTable_Sheet1.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 1).StyleName = "Static2527633530244766718750"
        Me.spdTable_Sheet1.Cells.Get(4, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 2).Border = ComplexBorder19
        TextCellType21.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 2).CellType = TextCellType21
        Me.spdTable_Sheet1.Cells.Get(4, 2).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(4, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 3).StyleName = "Static2715633530244766875000"
        Me.spdTable_Sheet1.Cells.Get(4, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 4).Border = ComplexBorder20
        Me.spdTable_Sheet1.Cells.Get(4, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdTable_Sheet1.Cells.Get(4, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
        TextCellType22.Multiline = True
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType22
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder2
        TextCellType23.Multiline = True
        TextCellType23.WordWrap = True
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType23
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "容量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kVA]"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder3
        TextCellType24.Multiline = True
        TextCellType24.WordWrap = True
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType24
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Ｈ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kW]"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder4
        TextCellType25.Multiline = True
        TextCellType25.WordWrap = True
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType25
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "台数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ｎ"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder5
        TextCellType26.Multiline = True
        TextCellType26.WordWrap = True
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType26
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Ｑ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[]"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdTable_Sheet1.ColumnHeader.Rows.Get(0).Height = 33.0!
        Me.spdTable_Sheet1.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.Columns.Get(0).Label = " "
        Me.spdTable_Sheet1.Columns.Get(0).StyleName = "Static750633530244765625000"
        Me.spdTable_Sheet1.Columns.Get(0).Width = 27.0!
        Me.spdTable_Sheet1.Columns.Get(1).Label = "容量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kVA]"
        Me.spdTable_Sheet1.Columns.Get(1).StyleName = "Number810633530244765781250"
        Me.spdTable_Sheet1.Columns.Get(1).Width = 50.0!
        Me.spdTable_Sheet1.Columns.Get(2).Label = "Ｈ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kW]"
        Me.spdTable_Sheet1.Columns.Get(2).StyleName = "Number810633530244765781250"
        Me.spdTable_Sheet1.Columns.Get(2).Width = 53.0!
        Me.spdTable_Sheet1.Columns.Get(3).Label = "台数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ｎ"
        Me.spdTable_Sheet1.Columns.Get(3).StyleName = "Number930633530244765781250"
        Me.spdTable_Sheet1.Columns.Get(3).Width = 42.0!
        TextCellType27.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType27.MaxLength = 8
        Me.spdTable_Sheet1.Columns.Get(4).CellType = TextCellType27
        Me.spdTable_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(4).Label = "Ｑ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[]"
        Me.spdTable_Sheet1.Columns.Get(4).Locked = True
        Me.spdTable_Sheet1.Columns.Get(4).Width = 51.0!
        Me.spdTable_Sheet1.DefaultStyleName = "Text500633530244765625000"
        Me.spdTable_Sheet1.FrozenRowCount = 5
        Me.spdTable_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.spdTable_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdTable_Sheet1.RowHeader.Visible = False
        Me.spdTable_Sheet1.Rows.Default.Resizable = False
        Me.spdTable_Sheet1.Rows.Get(0).Height = 16.0!
        Me.spdTable_Sheet1.Rows.Get(0).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Rows.Get(1).Height = 16.0!
        Me.spdTable_Sheet1.Rows.Get(1).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Rows.Get(2).Height = 16.0!
        Me.spdTable_Sheet1.Rows.Get(2).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Rows.Get(3).Height = 16.0!
        Me.spdTable_Sheet1.Rows.Get(3).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTable_Sheet1.Rows.Get(4).Height = 16.0!
        Me.spdTable_Sheet1.Rows.Get(4).StyleName = "Style1"
        Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        '_txtt_0
        '
        Me._txtt_0.AcceptsReturn = True
        Me._txtt_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtt_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtt_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtt_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtt_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtt_0.Location = New System.Drawing.Point(224, 144)
        Me._txtt_0.MaxLength = 5
        Me._txtt_0.Name = "_txtt_0"
        Me._txtt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtt_0.Size = New System.Drawing.Size(53, 22)
        Me._txtt_0.TabIndex = 1
        Me._txtt_0.Tag = "5,1,-99.9,99.9"
        Me._txtt_0.Text = "0"
        '
        '_txtt_1
        '
        Me._txtt_1.AcceptsReturn = True
        Me._txtt_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtt_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtt_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtt_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtt_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtt_1.Location = New System.Drawing.Point(224, 165)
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
        Me.cmdDelete.Location = New System.Drawing.Point(296, 53)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(61, 25)
        Me.cmdDelete.TabIndex = 3
        Me.cmdDelete.Text = "削除"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        '_cmdREF_0
        '
        Me._cmdREF_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdREF_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdREF_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdREF_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdREF_0.Location = New System.Drawing.Point(464, 53)
        Me._cmdREF_0.Name = "_cmdREF_0"
        Me._cmdREF_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdREF_0.Size = New System.Drawing.Size(61, 25)
        Me._cmdREF_0.TabIndex = 4
        Me._cmdREF_0.Text = "参考値"
        Me._cmdREF_0.UseVisualStyleBackColor = False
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
        Me._fraV_1.Location = New System.Drawing.Point(364, 224)
        Me._fraV_1.Name = "_fraV_1"
        Me._fraV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_1.Size = New System.Drawing.Size(189, 56)
        Me._fraV_1.TabIndex = 25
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
        Me._picUNIT_3.TabIndex = 27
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
        Me._picUNIT_2.TabIndex = 26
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
        Me._lblKNo6_13.TabIndex = 30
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
        Me._lblKNo6_14.TabIndex = 29
        Me._lblKNo6_14.Text = "決定風量"
        '
        '_lblV_1
        '
        Me._lblV_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblV_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblV_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblV_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblV_1.Location = New System.Drawing.Point(84, 14)
        Me._lblV_1.Name = "_lblV_1"
        Me._lblV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblV_1.Size = New System.Drawing.Size(57, 17)
        Me._lblV_1.TabIndex = 28
        Me._lblV_1.Text = "0"
        Me._lblV_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_fraV_0
        '
        Me._fraV_0.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_0.Controls.Add(Me._txtV_0)
        Me._fraV_0.Controls.Add(Me._picUNIT_4)
        Me._fraV_0.Controls.Add(Me._picUNIT_1)
        Me._fraV_0.Controls.Add(Me._lblV_0)
        Me._fraV_0.Controls.Add(Me._lblKNo6_12)
        Me._fraV_0.Controls.Add(Me._lblKNo6_11)
        Me._fraV_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_0.Location = New System.Drawing.Point(172, 224)
        Me._fraV_0.Name = "_fraV_0"
        Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_0.Size = New System.Drawing.Size(189, 56)
        Me._fraV_0.TabIndex = 19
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
        '_picUNIT_4
        '
        Me._picUNIT_4.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_4.Enabled = False
        Me._picUNIT_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_4.Location = New System.Drawing.Point(147, 34)
        Me._picUNIT_4.Name = "_picUNIT_4"
        Me._picUNIT_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_4.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_4.TabIndex = 21
        Me._picUNIT_4.TabStop = False
        Me._picUNIT_4.Tag = "2"
        '
        '_picUNIT_1
        '
        Me._picUNIT_1.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_1.Location = New System.Drawing.Point(147, 14)
        Me._picUNIT_1.Name = "_picUNIT_1"
        Me._picUNIT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_1.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_1.TabIndex = 20
        Me._picUNIT_1.TabStop = False
        Me._picUNIT_1.Tag = "2"
        '
        '_lblV_0
        '
        Me._lblV_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblV_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblV_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblV_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblV_0.Location = New System.Drawing.Point(84, 14)
        Me._lblV_0.Name = "_lblV_0"
        Me._lblV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblV_0.Size = New System.Drawing.Size(57, 17)
        Me._lblV_0.TabIndex = 24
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
        Me._lblKNo6_12.TabIndex = 23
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
        Me._lblKNo6_11.TabIndex = 22
        Me._lblKNo6_11.Text = "計算風量"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me._Label2_0)
        Me.Picture1.Controls.Add(Me._Label3_1)
        Me.Picture1.Controls.Add(Me._lblKNo9_4)
        Me.Picture1.Controls.Add(Me._lblKNo9_3)
        Me.Picture1.Controls.Add(Me._lblKNo9_5)
        Me.Picture1.Controls.Add(Me._lblKNo9_2)
        Me.Picture1.Controls.Add(Me._linKNo7_6)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(20, 24)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(221, 61)
        Me.Picture1.TabIndex = 12
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.Color.Transparent
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Location = New System.Drawing.Point(40, 4)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(21, 52)
        Me._Label2_0.TabIndex = 18
        Me._Label2_0.Text = "["
        '
        '_Label3_1
        '
        Me._Label3_1.BackColor = System.Drawing.Color.Transparent
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_1.Location = New System.Drawing.Point(156, 4)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(21, 52)
        Me._Label3_1.TabIndex = 17
        Me._Label3_1.Text = "]"
        '
        '_lblKNo9_4
        '
        Me._lblKNo9_4.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo9_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo9_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo9_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo9_4.Location = New System.Drawing.Point(57, 30)
        Me._lblKNo9_4.Name = "_lblKNo9_4"
        Me._lblKNo9_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo9_4.Size = New System.Drawing.Size(107, 20)
        Me._lblKNo9_4.TabIndex = 16
        Me._lblKNo9_4.Text = "Cp・ρ（t1－t2）"
        Me._lblKNo9_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblKNo9_3
        '
        Me._lblKNo9_3.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo9_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo9_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo9_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo9_3.Location = New System.Drawing.Point(79, 9)
        Me._lblKNo9_3.Name = "_lblKNo9_3"
        Me._lblKNo9_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo9_3.Size = New System.Drawing.Size(61, 17)
        Me._lblKNo9_3.TabIndex = 15
        Me._lblKNo9_3.Text = "3600Ｈ"
        Me._lblKNo9_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblKNo9_5
        '
        Me._lblKNo9_5.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo9_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo9_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo9_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo9_5.Location = New System.Drawing.Point(177, 22)
        Me._lblKNo9_5.Name = "_lblKNo9_5"
        Me._lblKNo9_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo9_5.Size = New System.Drawing.Size(40, 17)
        Me._lblKNo9_5.TabIndex = 14
        Me._lblKNo9_5.Text = "× Ｎ"
        '
        '_lblKNo9_2
        '
        Me._lblKNo9_2.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo9_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo9_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo9_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo9_2.Location = New System.Drawing.Point(4, 22)
        Me._lblKNo9_2.Name = "_lblKNo9_2"
        Me._lblKNo9_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo9_2.Size = New System.Drawing.Size(47, 17)
        Me._lblKNo9_2.TabIndex = 13
        Me._lblKNo9_2.Text = "Ｑ＝"
        Me._lblKNo9_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_linKNo7_6
        '
        Me._linKNo7_6.BackColor = System.Drawing.SystemColors.WindowText
        Me._linKNo7_6.Location = New System.Drawing.Point(57, 26)
        Me._linKNo7_6.Name = "_linKNo7_6"
        Me._linKNo7_6.Size = New System.Drawing.Size(100, 1)
        Me._linKNo7_6.TabIndex = 19
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(16, 20)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(229, 69)
        Me.Command1.TabIndex = 31
        Me.Command1.Text = "Command1"
        Me.Command1.UseVisualStyleBackColor = False
        '
        '_lblKNo9_11
        '
        Me._lblKNo9_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo9_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo9_11.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo9_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo9_11.Location = New System.Drawing.Point(24, 148)
        Me._lblKNo9_11.Name = "_lblKNo9_11"
        Me._lblKNo9_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo9_11.Size = New System.Drawing.Size(205, 17)
        Me._lblKNo9_11.TabIndex = 37
        Me._lblKNo9_11.Text = "t1：電気室許容最高温度 [℃]"
        '
        '_lblKNo9_10
        '
        Me._lblKNo9_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo9_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo9_10.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo9_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo9_10.Location = New System.Drawing.Point(23, 91)
        Me._lblKNo9_10.Name = "_lblKNo9_10"
        Me._lblKNo9_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo9_10.Size = New System.Drawing.Size(165, 17)
        Me._lblKNo9_10.TabIndex = 36
        Me._lblKNo9_10.Text = "Ｈ：変圧器の発熱量  [kW]"
        '
        '_lblKNo9_12
        '
        Me._lblKNo9_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo9_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo9_12.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo9_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo9_12.Location = New System.Drawing.Point(24, 169)
        Me._lblKNo9_12.Name = "_lblKNo9_12"
        Me._lblKNo9_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo9_12.Size = New System.Drawing.Size(177, 17)
        Me._lblKNo9_12.TabIndex = 35
        Me._lblKNo9_12.Text = "t2：外気温度 [℃]"
        '
        '_lblKNo9_13
        '
        Me._lblKNo9_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo9_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo9_13.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo9_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo9_13.Location = New System.Drawing.Point(24, 188)
        Me._lblKNo9_13.Name = "_lblKNo9_13"
        Me._lblKNo9_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo9_13.Size = New System.Drawing.Size(69, 17)
        Me._lblKNo9_13.TabIndex = 34
        Me._lblKNo9_13.Text = "Ｎ：台数"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(68, 206)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(217, 20)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "： t1 ＞ t2 でなければいけません。"
        '
        '_lblKNo5_9
        '
        Me._lblKNo5_9.AutoSize = True
        Me._lblKNo5_9.BackColor = System.Drawing.Color.Yellow
        Me._lblKNo5_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo5_9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo5_9.ForeColor = System.Drawing.Color.Red
        Me._lblKNo5_9.Location = New System.Drawing.Point(52, 206)
        Me._lblKNo5_9.Name = "_lblKNo5_9"
        Me._lblKNo5_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo5_9.Size = New System.Drawing.Size(21, 14)
        Me._lblKNo5_9.TabIndex = 32
        Me._lblKNo5_9.Text = "注"
        Me._lblKNo5_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'stbHeading
        '
        Me.stbHeading.BackColor = System.Drawing.SystemColors.Control
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4, Me._stbHeading_Panel5, Me._stbHeading_Panel6})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(589, 22)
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
        'frmKankiNo9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(589, 345)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.stbHeading)
        Me.Controls.Add(Me.lblMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(103, 115)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKankiNo9"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［電気室］"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_1.ResumeLayout(False)
        Me._fraV_1.PerformLayout()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_0.ResumeLayout(False)
        Me._fraV_0.PerformLayout()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents spdTable As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdTable_Sheet1 As FarPoint.Win.Spread.SheetView
	Public WithEvents _lblKNo9_9 As System.Windows.Forms.Label
	Public WithEvents _lblKNo9_8 As System.Windows.Forms.Label
#End Region 
End Class
