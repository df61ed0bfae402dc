Imports FarPoint.Win.Spread.CellType

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKankiNo8
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()>
	Public Sub New()
		MyBase.New()
        IsInitializing = True
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
		'この呼び出しは以下に必要です。
		'フォームを作成する時必要なもの
        IsInitializing = False
        Me.MdiParent = My.Forms.frmACE
        My.Forms.frmACE.Show()

	End Sub
	'フォームは、コンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overloads Overrides Sub Dispose(Disposing As Boolean)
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
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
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
    Public WithEvents txtKaisuu As System.Windows.Forms.TextBox
    Public WithEvents _lblKNo8_5 As System.Windows.Forms.Label
    Public WithEvents _lblKNo8_6 As System.Windows.Forms.Label
    Public WithEvents _lblKNo8_2 As System.Windows.Forms.Label
    Public WithEvents _lblKNo8_3 As System.Windows.Forms.Label
    Public WithEvents _lblKNo8_4 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents _lblKNo8_1 As System.Windows.Forms.Label
    Public WithEvents lblY As System.Windows.Forms.Label
    Public WithEvents _lblKNo8_20 As System.Windows.Forms.Label
    Public WithEvents _lblKNo8_0 As System.Windows.Forms.Label
    Public WithEvents lblQ2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lblQ As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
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
        Dim NamedStyle23 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530243223437500", "DataAreaDefault")
        Dim NamedStyle24 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text500633530243223593750", "DataAreaDefault")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle25 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim NamedStyle26 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static750633530243223593750")
        Dim BevelBorder3 As FarPoint.Win.BevelBorder = New FarPoint.Win.BevelBorder(FarPoint.Win.BevelBorderType.Raised, System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.Empty)
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle27 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text805633530243223593750")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle28 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number865633530243223593750")
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NamedStyle29 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text935633530243223593750")
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle30 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1101633530243223593750")
        Dim NamedStyle31 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1180633530243223593750")
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim NamedStyle32 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1234633530243223593750")
        Dim NamedStyle33 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1276633530243223750000")
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle34 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1977633530243224375000")
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle35 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2033633530243224531250")
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle36 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2137633530243224531250")
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle37 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2213633530243224843750")
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle38 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static2269633530243224843750")
        Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle39 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1387633530243223906250")
        Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder16 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder17 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder18 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder19 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder20 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder67 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder68 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder69 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder70 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder21 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._picUNIT_5 = New System.Windows.Forms.PictureBox()
        Me.spdTable = New FarPoint.Win.Spread.FpSpread()
        Me.spdTable_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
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
        Me.txtKaisuu = New System.Windows.Forms.TextBox()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me._lblKNo8_6 = New System.Windows.Forms.Label()
        Me._lblKNo8_5 = New System.Windows.Forms.Label()
        Me._lblKNo8_2 = New System.Windows.Forms.Label()
        Me._lblKNo8_3 = New System.Windows.Forms.Label()
        Me._lblKNo8_4 = New System.Windows.Forms.Label()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me._lblKNo8_1 = New System.Windows.Forms.Label()
        Me.lblY = New System.Windows.Forms.Label()
        Me._lblKNo8_20 = New System.Windows.Forms.Label()
        Me._lblKNo8_0 = New System.Windows.Forms.Label()
        Me.lblQ2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblQ = New System.Windows.Forms.Label()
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
        Me.Frame1.SuspendLayout()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Frame1.Controls.Add(Me.spdTable)
        Me.Frame1.Controls.Add(Me.cmdDelete)
        Me.Frame1.Controls.Add(Me._picUNIT_0)
        Me.Frame1.Controls.Add(Me._fraV_1)
        Me.Frame1.Controls.Add(Me._fraV_0)
        Me.Frame1.Controls.Add(Me.txtKaisuu)
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me._lblKNo8_1)
        Me.Frame1.Controls.Add(Me.lblY)
        Me.Frame1.Controls.Add(Me._lblKNo8_20)
        Me.Frame1.Controls.Add(Me._lblKNo8_0)
        Me.Frame1.Controls.Add(Me.lblQ2)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.lblQ)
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
        Me._picUNIT_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_5.Location = New System.Drawing.Point(456, 66)
        Me._picUNIT_5.Name = "_picUNIT_5"
        Me._picUNIT_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_5.Size = New System.Drawing.Size(44, 16)
        Me._picUNIT_5.TabIndex = 38
        Me._picUNIT_5.TabStop = False
        Me._picUNIT_5.Tag = "1"
        '
        'spdTable
        '
        Me.spdTable.AccessibleDescription = "spdTable, Sheet1, Row 0, Column 0, 1"
        Me.spdTable.AllowCellOverflow = True
        Me.spdTable.BackColor = System.Drawing.SystemColors.Control
        Me.spdTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdTable.EditModeReplace = True
        Me.spdTable.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTable.Location = New System.Drawing.Point(292, 51)
        Me.spdTable.Name = "spdTable"
        NamedStyle23.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        NamedStyle23.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle23.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle23.Parent = "DataAreaDefault"
        NamedStyle23.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType2.MaxLength = 60
        NamedStyle24.CellType = TextCellType2
        NamedStyle24.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        NamedStyle24.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle24.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle24.Parent = "DataAreaDefault"
        NamedStyle24.Renderer = TextCellType2
        NamedStyle24.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle25.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle25.Locked = True
        NamedStyle25.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle25.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle26.Border = BevelBorder3
        TextCellType3.Static = True
        NamedStyle26.CellType = TextCellType3
        NamedStyle26.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle26.Locked = True
        NamedStyle26.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle26.Renderer = TextCellType3
        NamedStyle26.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType4.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType4.MaxLength = 3
        NamedStyle27.CellType = TextCellType4
        NamedStyle27.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle27.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle27.Renderer = TextCellType4
        NamedStyle27.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NumberCellType4.MaximumValue = 9.0R
        NumberCellType4.MinimumValue = 1.0R
        NamedStyle28.CellType = NumberCellType4
        NamedStyle28.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle28.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle28.Renderer = NumberCellType4
        NamedStyle28.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType5.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType5.MaxLength = 8
        NamedStyle29.CellType = TextCellType5
        NamedStyle29.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle29.Locked = True
        NamedStyle29.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle29.Renderer = TextCellType5
        NamedStyle29.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle30.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle30.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle30.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle31.Border = ComplexBorder4
        NamedStyle31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle31.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle31.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle31.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle32.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle32.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle32.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle32.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType6.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType6.MaxLength = 1
        NamedStyle33.CellType = TextCellType6
        NamedStyle33.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle33.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle33.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle33.Renderer = TextCellType6
        NamedStyle33.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle34.Border = ComplexBorder5
        NamedStyle34.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle34.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle34.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle34.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle35.Border = ComplexBorder6
        TextCellType7.Static = True
        NamedStyle35.CellType = TextCellType7
        NamedStyle35.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle35.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle35.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle35.Renderer = TextCellType7
        NamedStyle35.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle36.Border = ComplexBorder7
        NamedStyle36.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        NamedStyle36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle36.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle36.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle36.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle37.Border = ComplexBorder8
        NamedStyle37.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        NamedStyle37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle37.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle37.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle37.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle38.Border = ComplexBorder9
        TextCellType8.Static = True
        NamedStyle38.CellType = TextCellType8
        NamedStyle38.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        NamedStyle38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle38.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle38.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle38.Renderer = TextCellType8
        NamedStyle38.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle39.Border = ComplexBorder10
        NamedStyle39.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle39.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle39.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle39.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdTable.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle23, NamedStyle24, NamedStyle25, NamedStyle26, NamedStyle27, NamedStyle28, NamedStyle29, NamedStyle30, NamedStyle31, NamedStyle32, NamedStyle33, NamedStyle34, NamedStyle35, NamedStyle36, NamedStyle37, NamedStyle38, NamedStyle39})
        Me.spdTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdTable.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTable_Sheet1})
        Me.spdTable.Size = New System.Drawing.Size(211, 108)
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
        Me.spdTable_Sheet1.ColumnCount = 4
        Me.spdTable_Sheet1.ColumnHeader.RowCount = 2
        Me.spdTable_Sheet1.RowCount = 5
        Me.spdTable_Sheet1.AutoCalculation = False
        Me.spdTable_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(0, 0).Border = ComplexBorder11
        Me.spdTable_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 0).Value = "1"
        Me.spdTable_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        TextCellType9.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType9.MaxLength = 1
        Me.spdTable_Sheet1.Cells.Get(0, 2).CellType = TextCellType9
        Me.spdTable_Sheet1.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(1, 0).Border = ComplexBorder12
        Me.spdTable_Sheet1.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 0).Value = "2"
        Me.spdTable_Sheet1.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        TextCellType10.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType10.MaxLength = 1
        Me.spdTable_Sheet1.Cells.Get(1, 2).CellType = TextCellType10
        Me.spdTable_Sheet1.Cells.Get(1, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(1, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(2, 0).Border = ComplexBorder13
        Me.spdTable_Sheet1.Cells.Get(2, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 0).Value = "3"
        Me.spdTable_Sheet1.Cells.Get(2, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(2, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        TextCellType11.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType11.MaxLength = 1
        Me.spdTable_Sheet1.Cells.Get(2, 2).CellType = TextCellType11
        Me.spdTable_Sheet1.Cells.Get(2, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(2, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(2, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(2, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(3, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(3, 0).Border = ComplexBorder14
        Me.spdTable_Sheet1.Cells.Get(3, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 0).Value = "4"
        Me.spdTable_Sheet1.Cells.Get(3, 1).Border = ComplexBorder15
        Me.spdTable_Sheet1.Cells.Get(3, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 2).Border = ComplexBorder16
        TextCellType12.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType12.MaxLength = 1
        Me.spdTable_Sheet1.Cells.Get(3, 2).CellType = TextCellType12
        Me.spdTable_Sheet1.Cells.Get(3, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(3, 3).Border = ComplexBorder17
        Me.spdTable_Sheet1.Cells.Get(3, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(3, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Cells.Get(4, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells.Get(4, 0).Border = ComplexBorder18
        TextCellType13.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 0).CellType = TextCellType13
        Me.spdTable_Sheet1.Cells.Get(4, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 0).Value = "                          Ｑ1  合  計              "
        Me.spdTable_Sheet1.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 1).Border = ComplexBorder19
        Me.spdTable_Sheet1.Cells.Get(4, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 2).Border = ComplexBorder20
        TextCellType14.Static = True
        Me.spdTable_Sheet1.Cells.Get(4, 2).CellType = TextCellType14
        Me.spdTable_Sheet1.Cells.Get(4, 2).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdTable_Sheet1.Cells.Get(4, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTable_Sheet1.Cells.Get(4, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdTable_Sheet1.Cells.Get(4, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder67
        TextCellType15.Multiline = True
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType15
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder68
        TextCellType16.Multiline = True
        TextCellType16.WordWrap = True
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType16
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "法定冷凍トン" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[Ｔ]"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder69
        TextCellType17.Multiline = True
        TextCellType17.WordWrap = True
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType17
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "台数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[Ｎ]"
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder70
        TextCellType18.Multiline = True
        TextCellType18.WordWrap = True
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType18
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Ｑ1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[]"
        Me.spdTable_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdTable_Sheet1.ColumnHeader.Rows.Get(0).Height = 31.0!
        Me.spdTable_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
        Me.spdTable_Sheet1.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.Columns.Get(0).StyleName = "Static750633530243223593750"
        Me.spdTable_Sheet1.Columns.Get(0).Width = 25.0!
        Me.spdTable_Sheet1.Columns.Get(1).StyleName = "Text805633530243223593750"
        Me.spdTable_Sheet1.Columns.Get(1).Width = 93.0!
        Me.spdTable_Sheet1.Columns.Get(2).Border = ComplexBorder21
        NumberCellType5.MaximumValue = 9.0R
        NumberCellType5.MinimumValue = 1.0R
        Me.spdTable_Sheet1.Columns.Get(2).CellType = NumberCellType5
        Me.spdTable_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTable_Sheet1.Columns.Get(2).Width = 39.0!
        TextCellType19.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType19.MaxLength = 8
        Me.spdTable_Sheet1.Columns.Get(3).CellType = TextCellType19
        Me.spdTable_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTable_Sheet1.Columns.Get(3).Locked = True
        Me.spdTable_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdTable_Sheet1.Columns.Get(3).Width = 52.0!
        Me.spdTable_Sheet1.DefaultStyleName = "Text500633530243223593750"
        Me.spdTable_Sheet1.FrozenRowCount = 5
        Me.spdTable_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdTable_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.spdTable_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdTable_Sheet1.RowHeader.Visible = False
        Me.spdTable_Sheet1.Rows.Default.Resizable = False
        Me.spdTable_Sheet1.Rows.Get(0).Height = 15.0!
        Me.spdTable_Sheet1.Rows.Get(0).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(0).StyleName = "Font1101633530243223593750"
        Me.spdTable_Sheet1.Rows.Get(1).Height = 15.0!
        Me.spdTable_Sheet1.Rows.Get(1).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(1).StyleName = "Font1101633530243223593750"
        Me.spdTable_Sheet1.Rows.Get(2).Height = 15.0!
        Me.spdTable_Sheet1.Rows.Get(2).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(2).StyleName = "Font1101633530243223593750"
        Me.spdTable_Sheet1.Rows.Get(3).Height = 15.0!
        Me.spdTable_Sheet1.Rows.Get(3).Resizable = True
        Me.spdTable_Sheet1.Rows.Get(3).StyleName = "Font1101633530243223593750"
        Me.spdTable_Sheet1.Rows.Get(4).Height = 15.0!
        Me.spdTable_Sheet1.Rows.Get(4).StyleName = "Style1"
        Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(292, 20)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(61, 25)
        Me.cmdDelete.TabIndex = 1
        Me.cmdDelete.Text = "削除"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Enabled = False
        Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(512, 178)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_0.TabIndex = 28
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "2"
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
        Me._fraV_1.Location = New System.Drawing.Point(376, 232)
        Me._fraV_1.Name = "_fraV_1"
        Me._fraV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_1.Size = New System.Drawing.Size(189, 56)
        Me._fraV_1.TabIndex = 22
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
        Me._txtV_1.TabIndex = 4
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
        Me._picUNIT_3.TabIndex = 24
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
        Me._picUNIT_2.TabIndex = 23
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
        Me._lblKNo6_13.TabIndex = 27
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
        Me._lblKNo6_14.TabIndex = 26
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
        Me._lblV_1.TabIndex = 25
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
        Me._fraV_0.Location = New System.Drawing.Point(184, 232)
        Me._fraV_0.Name = "_fraV_0"
        Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_0.Size = New System.Drawing.Size(189, 56)
        Me._fraV_0.TabIndex = 16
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
        Me._txtV_0.TabIndex = 3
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
        Me._picUNIT_4.TabIndex = 18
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
        Me._picUNIT_1.TabIndex = 17
        Me._picUNIT_1.TabStop = False
        Me._picUNIT_1.Tag = "2"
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
        Me._lblV_0.TabIndex = 21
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
        Me._lblKNo6_12.TabIndex = 20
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
        Me._lblKNo6_11.TabIndex = 19
        Me._lblKNo6_11.Text = "計算風量"
        '
        'txtKaisuu
        '
        Me.txtKaisuu.AcceptsReturn = True
        Me.txtKaisuu.BackColor = System.Drawing.SystemColors.Window
        Me.txtKaisuu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKaisuu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKaisuu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKaisuu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaisuu.Location = New System.Drawing.Point(368, 175)
        Me.txtKaisuu.MaxLength = 2
        Me.txtKaisuu.Name = "txtKaisuu"
        Me.txtKaisuu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKaisuu.Size = New System.Drawing.Size(33, 22)
        Me.txtKaisuu.TabIndex = 2
        Me.txtKaisuu.Tag = "2,0,1,99"
        Me.txtKaisuu.Text = "0"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me._lblKNo8_6)
        Me.Picture1.Controls.Add(Me._lblKNo8_5)
        Me.Picture1.Controls.Add(Me._lblKNo8_2)
        Me.Picture1.Controls.Add(Me._lblKNo8_3)
        Me.Picture1.Controls.Add(Me._lblKNo8_4)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(24, 28)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(205, 109)
        Me.Picture1.TabIndex = 10
        '
        '_lblKNo8_6
        '
        Me._lblKNo8_6.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo8_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo8_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo8_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo8_6.Location = New System.Drawing.Point(129, 80)
        Me._lblKNo8_6.Name = "_lblKNo8_6"
        Me._lblKNo8_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo8_6.Size = New System.Drawing.Size(29, 13)
        Me._lblKNo8_6.TabIndex = 14
        Me._lblKNo8_6.Text = "0.65"
        '
        '_lblKNo8_5
        '
        Me._lblKNo8_5.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo8_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo8_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo8_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo8_5.Location = New System.Drawing.Point(40, 80)
        Me._lblKNo8_5.Name = "_lblKNo8_5"
        Me._lblKNo8_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo8_5.Size = New System.Drawing.Size(165, 17)
        Me._lblKNo8_5.TabIndex = 15
        Me._lblKNo8_5.Text = "Ｑ1＝（2×60Ｔ       ）×Ｎ"
        '
        '_lblKNo8_2
        '
        Me._lblKNo8_2.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo8_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo8_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo8_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo8_2.Location = New System.Drawing.Point(20, 16)
        Me._lblKNo8_2.Name = "_lblKNo8_2"
        Me._lblKNo8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo8_2.Size = New System.Drawing.Size(177, 17)
        Me._lblKNo8_2.TabIndex = 13
        Me._lblKNo8_2.Text = "法定冷凍トン20～100未満"
        '
        '_lblKNo8_3
        '
        Me._lblKNo8_3.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo8_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo8_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo8_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo8_3.Location = New System.Drawing.Point(40, 32)
        Me._lblKNo8_3.Name = "_lblKNo8_3"
        Me._lblKNo8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo8_3.Size = New System.Drawing.Size(149, 17)
        Me._lblKNo8_3.TabIndex = 12
        Me._lblKNo8_3.Text = "Ｑ1＝（0.4×60Ｔ）×Ｎ"
        '
        '_lblKNo8_4
        '
        Me._lblKNo8_4.BackColor = System.Drawing.Color.Transparent
        Me._lblKNo8_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo8_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo8_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo8_4.Location = New System.Drawing.Point(20, 64)
        Me._lblKNo8_4.Name = "_lblKNo8_4"
        Me._lblKNo8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo8_4.Size = New System.Drawing.Size(157, 17)
        Me._lblKNo8_4.TabIndex = 11
        Me._lblKNo8_4.Text = "法定冷凍トン100以上"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(20, 24)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(213, 117)
        Me.Command1.TabIndex = 29
        Me.Command1.TabStop = False
        Me.Command1.Text = "Command1"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ 明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(16, 250)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(101, 17)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "Ｑ ＝ Ｑ1合計"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo8_1
        '
        Me._lblKNo8_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo8_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo8_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo8_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo8_1.Location = New System.Drawing.Point(396, 178)
        Me._lblKNo8_1.Name = "_lblKNo8_1"
        Me._lblKNo8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo8_1.Size = New System.Drawing.Size(33, 17)
        Me._lblKNo8_1.TabIndex = 36
        Me._lblKNo8_1.Text = "＝"
        Me._lblKNo8_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblY
        '
        Me.lblY.BackColor = System.Drawing.SystemColors.Control
        Me.lblY.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblY.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblY.Location = New System.Drawing.Point(264, 178)
        Me.lblY.Name = "lblY"
        Me.lblY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblY.Size = New System.Drawing.Size(73, 18)
        Me.lblY.TabIndex = 35
        Me.lblY.Text = "  131.3"
        Me.lblY.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo8_20
        '
        Me._lblKNo8_20.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo8_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo8_20.Font = New System.Drawing.Font("ＭＳ 明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo8_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo8_20.Location = New System.Drawing.Point(60, 178)
        Me._lblKNo8_20.Name = "_lblKNo8_20"
        Me._lblKNo8_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo8_20.Size = New System.Drawing.Size(205, 17)
        Me._lblKNo8_20.TabIndex = 34
        Me._lblKNo8_20.Text = "Ｑ2 ＝ 室容積 × 換気回数 ＝"
        Me._lblKNo8_20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo8_0
        '
        Me._lblKNo8_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo8_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo8_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo8_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo8_0.Location = New System.Drawing.Point(336, 178)
        Me._lblKNo8_0.Name = "_lblKNo8_0"
        Me._lblKNo8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo8_0.Size = New System.Drawing.Size(29, 17)
        Me._lblKNo8_0.TabIndex = 33
        Me._lblKNo8_0.Text = "×"
        Me._lblKNo8_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblQ2
        '
        Me.lblQ2.BackColor = System.Drawing.SystemColors.Control
        Me.lblQ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQ2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQ2.Location = New System.Drawing.Point(432, 178)
        Me.lblQ2.Name = "lblQ2"
        Me.lblQ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQ2.Size = New System.Drawing.Size(73, 17)
        Me.lblQ2.TabIndex = 32
        Me.lblQ2.Text = "  5253"
        Me.lblQ2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ 明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(148, 250)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(33, 17)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Ｑ2"
        '
        'lblQ
        '
        Me.lblQ.BackColor = System.Drawing.SystemColors.Control
        Me.lblQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQ.Font = New System.Drawing.Font("ＭＳ 明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQ.Location = New System.Drawing.Point(120, 250)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQ.Size = New System.Drawing.Size(25, 17)
        Me.lblQ.TabIndex = 30
        Me.lblQ.Text = "＞"
        Me.lblQ.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(420, 320)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(500, 320)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 6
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
        Me.stbHeading.Size = New System.Drawing.Size(588, 22)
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
        Me.lblMessage.Location = New System.Drawing.Point(8, 318)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(401, 26)
        Me.lblMessage.TabIndex = 7
        '
        'frmKankiNo8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(588, 372)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.stbHeading)
        Me.Controls.Add(Me.lblMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(309, 93)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKankiNo8"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［冷凍機室］"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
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
#End Region
End Class
