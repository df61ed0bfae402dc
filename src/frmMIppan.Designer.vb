<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMIppan
    Inherits System.Windows.Forms.Form

#Region "メンバーの宣言"
#Region "コントロール配列 : Public cboChimei() As VB.ComboBox 用宣言"
	Public cboChimei(0) As System.Windows.Forms.ComboBox
#End Region
#End Region

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
	
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _cboChimei_0 As System.Windows.Forms.ComboBox
    Public WithEvents cmdReset As System.Windows.Forms.Button
    Public WithEvents cmdOutDBCalc As System.Windows.Forms.Button
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents picSheet As System.Windows.Forms.Panel
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents Label24 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530355128906250", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text371633530355128906250", "DataAreaDefault")
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text614633530355129062500")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color636633530355129062500")
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text706633530355129062500")
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text776633530355129062500")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1041633530355129218750")
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1177633530355129218750")
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1271633530355129218750")
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1334633530355129218750")
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1432633530355129218750")
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1662633530355129218750")
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1725633530355129218750")
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2075633530355129218750")
        Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2461633530355129375000")
        Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text2524633530355129375000")
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1823633530355129218750")
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim TipAppearance5 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim LineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder6 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, False)
        Dim LineBorder7 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, False, True)
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder8 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder9 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder10 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder11 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, False)
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder12 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder13 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder14 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, False)
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder15 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder16 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder17 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder18 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder19 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, True, True, False)
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder20 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, True, True, True)
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder21 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim TextCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder22 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder23 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim TextCellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder24 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder25 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType34 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder26 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType35 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder27 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim TextCellType36 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder28 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim TextCellType37 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType38 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder29 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picSheet = New System.Windows.Forms.Panel()
        Me.spdOnshitudo = New FarPoint.Win.Spread.FpSpread()
        Me.spdOnshitudo_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me._cboChimei_0 = New System.Windows.Forms.ComboBox()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.cmdOutDBCalc = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.picSheet.SuspendLayout()
        CType(Me.spdOnshitudo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdOnshitudo_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picSheet
        '
        Me.picSheet.BackColor = System.Drawing.SystemColors.Control
        Me.picSheet.Controls.Add(Me.spdOnshitudo)
        Me.picSheet.Controls.Add(Me._cboChimei_0)
        Me.picSheet.Controls.Add(Me.cmdReset)
        Me.picSheet.Controls.Add(Me.cmdOutDBCalc)
        Me.picSheet.Controls.Add(Me.Label14)
        Me.picSheet.Cursor = System.Windows.Forms.Cursors.Default
        Me.picSheet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picSheet.Location = New System.Drawing.Point(24, 8)
        Me.picSheet.Name = "picSheet"
        Me.picSheet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picSheet.Size = New System.Drawing.Size(594, 269)
        Me.picSheet.TabIndex = 0
        '
        'spdOnshitudo
        '
        Me.spdOnshitudo.AccessibleDescription = "spdOnshitudo, Sheet1, Row 0, Column 0, 30.7"
        Me.spdOnshitudo.BackColor = System.Drawing.SystemColors.Control
        Me.spdOnshitudo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdOnshitudo.EditModeReplace = True
        Me.spdOnshitudo.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdOnshitudo.Location = New System.Drawing.Point(160, 50)
        Me.spdOnshitudo.Name = "spdOnshitudo"
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.Locked = False
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle2.Border = LineBorder1
        TextCellType1.CharacterSet = CType(2, FarPoint.Win.Spread.CellType.CharacterSet)
        TextCellType1.MaxLength = 7
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle2.Locked = False
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType2.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        TextCellType2.MaxLength = 5
        NamedStyle5.CellType = TextCellType2
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.Renderer = TextCellType2
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle3.Locked = False
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        TextCellType5.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        TextCellType5.MaxLength = 5
        NamedStyle4.CellType = TextCellType5
        NamedStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle4.Locked = False
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Renderer = TextCellType5
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle12.Locked = True
        NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType3.MaxLength = 6
        NamedStyle6.CellType = TextCellType3
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.Locked = True
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Renderer = TextCellType3
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle7.Border = ComplexBorder1
        NamedStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle8.Border = ComplexBorder2
        NamedStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle8.Locked = True
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle9.Border = ComplexBorder3
        NamedStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle9.Locked = True
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle13.Border = ComplexBorder5
        TextCellType7.MaxLength = 7
        NamedStyle13.CellType = TextCellType7
        NamedStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle13.Locked = True
        NamedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle13.Renderer = TextCellType7
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle18.Border = ComplexBorder7
        NamedStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle18.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle10.Border = ComplexBorder4
        NamedStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle10.Locked = True
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle16.Border = ComplexBorder6
        TextCellType4.MaxLength = 7
        NamedStyle16.CellType = TextCellType4
        NamedStyle16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle16.Locked = True
        NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle16.Renderer = TextCellType4
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle17.Border = ComplexBorder9
        NamedStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle17.Locked = False
        NamedStyle17.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle14.Border = ComplexBorder10
        NamedStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle14.Locked = True
        NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle15.Border = ComplexBorder11
        TextCellType6.MaxLength = 7
        NamedStyle15.CellType = TextCellType6
        NamedStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle15.Locked = True
        NamedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle15.Renderer = TextCellType6
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle19.Border = ComplexBorder8
        NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle19.Locked = False
        NamedStyle19.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdOnshitudo.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle5, NamedStyle3, NamedStyle4, NamedStyle12, NamedStyle6, NamedStyle7, NamedStyle8, NamedStyle9, NamedStyle13, NamedStyle18, NamedStyle10, NamedStyle16, NamedStyle17, NamedStyle14, NamedStyle15, NamedStyle19})
        Me.spdOnshitudo.RetainSelectionBlock = False
        Me.spdOnshitudo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdOnshitudo.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Cells
        Me.spdOnshitudo.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdOnshitudo_Sheet1})
        Me.spdOnshitudo.Size = New System.Drawing.Size(245, 154)
        Me.spdOnshitudo.TabIndex = 5
        TipAppearance5.BackColor = System.Drawing.SystemColors.Info
        TipAppearance5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance5.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdOnshitudo.TextTipAppearance = TipAppearance5
        Me.spdOnshitudo.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdOnshitudo.SetViewportTopRow(0, 0, 5)
        Me.spdOnshitudo.SetActiveViewport(0, -1, 0)
        '
        'spdOnshitudo_Sheet1
        '
        Me.spdOnshitudo_Sheet1.Reset()
        Me.spdOnshitudo_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.spdOnshitudo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdOnshitudo_Sheet1.ColumnCount = 4
        Me.spdOnshitudo_Sheet1.ColumnHeader.RowCount = 3
        Me.spdOnshitudo_Sheet1.RowCount = 5
        Me.spdOnshitudo_Sheet1.RowHeader.ColumnCount = 2
        Me.spdOnshitudo_Sheet1.AutoCalculation = False
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 0).Value = "30.7"
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 1).Value = "69.0"
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 2).Locked = True
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 2).Value = "80.5"
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 3).BackColor = System.Drawing.Color.White
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 3).Border = LineBorder2
        TextCellType8.MaxLength = 7
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 3).CellType = TextCellType8
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(0, 3).Locked = False
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.White
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 0).Value = "33.7"
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 1).Value = "58.0"
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 2).Locked = True
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 2).Value = "83.6"
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 3).BackColor = System.Drawing.Color.White
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 3).Border = LineBorder3
        TextCellType9.MaxLength = 7
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 3).CellType = TextCellType9
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(1, 3).Locked = False
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 0).Value = "34.3"
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 1).Value = "56.0"
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 2).Locked = True
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 2).Value = "84.2"
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 3).Border = LineBorder4
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 3).Locked = False
        Me.spdOnshitudo_Sheet1.Cells.Get(2, 3).Value = "0.0194"
        Me.spdOnshitudo_Sheet1.Cells.Get(3, 0).Locked = False
        Me.spdOnshitudo_Sheet1.Cells.Get(3, 0).Value = "33.4"
        Me.spdOnshitudo_Sheet1.Cells.Get(3, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(3, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(3, 1).Value = "59.0"
        Me.spdOnshitudo_Sheet1.Cells.Get(3, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(3, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(3, 2).Locked = True
        Me.spdOnshitudo_Sheet1.Cells.Get(3, 2).Value = "83.3"
        Me.spdOnshitudo_Sheet1.Cells.Get(3, 3).BackColor = System.Drawing.Color.White
        Me.spdOnshitudo_Sheet1.Cells.Get(3, 3).Border = LineBorder5
        TextCellType10.MaxLength = 7
        Me.spdOnshitudo_Sheet1.Cells.Get(3, 3).CellType = TextCellType10
        Me.spdOnshitudo_Sheet1.Cells.Get(3, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(3, 3).Locked = False
        Me.spdOnshitudo_Sheet1.Cells.Get(4, 0).Locked = False
        Me.spdOnshitudo_Sheet1.Cells.Get(4, 0).Value = "2.0"
        Me.spdOnshitudo_Sheet1.Cells.Get(4, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(4, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(4, 1).Value = "32.0"
        Me.spdOnshitudo_Sheet1.Cells.Get(4, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(4, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Cells.Get(4, 2).Locked = True
        Me.spdOnshitudo_Sheet1.Cells.Get(4, 2).Value = "5.5"
        Me.spdOnshitudo_Sheet1.Cells.Get(4, 3).Border = LineBorder6
        Me.spdOnshitudo_Sheet1.Cells.Get(4, 3).Locked = False
        Me.spdOnshitudo_Sheet1.Cells.Get(4, 3).Value = "0.0014"
        Me.spdOnshitudo_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdOnshitudo_Sheet1.ColumnHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder7
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType11
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder8
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType12
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "屋"
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder9
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType13
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "外"
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder10
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType14
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 0).Border = LineBorder11
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 0).CellType = TextCellType15
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Italic)
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 0).Value = "ＤＢ"
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 1).Border = LineBorder12
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 1).CellType = TextCellType16
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Italic)
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 1).Value = "ＲＨ"
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 2).Border = LineBorder13
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 2).CellType = TextCellType17
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 2).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Italic)
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = "ｈ"
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 3).Border = LineBorder14
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 3).CellType = TextCellType18
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 3).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Italic)
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "χ"
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 0).Border = LineBorder15
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 0).CellType = TextCellType19
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 0).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 0).Value = "[℃]"
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 1).Border = LineBorder16
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 1).CellType = TextCellType20
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 1).Value = "[％]"
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 2).Border = LineBorder17
        TextCellType21.Multiline = True
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 2).CellType = TextCellType21
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 2).Value = "[kJ/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  kg(DA)]"
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 3).Border = LineBorder18
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 3).CellType = TextCellType22
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 3).Value = "[kg/kg(DA)]"
        Me.spdOnshitudo_Sheet1.ColumnHeader.Cells.Get(2, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdOnshitudo_Sheet1.ColumnHeader.Columns.Default.CanFocus = False
        Me.spdOnshitudo_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdOnshitudo_Sheet1.ColumnHeader.DefaultStyle.CanFocus = False
        Me.spdOnshitudo_Sheet1.ColumnHeader.DefaultStyle.CellType = TextCellType23
        Me.spdOnshitudo_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!)
        Me.spdOnshitudo_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdOnshitudo_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdOnshitudo_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spdOnshitudo_Sheet1.ColumnHeader.DefaultStyle.Renderer = TextCellType23
        Me.spdOnshitudo_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdOnshitudo_Sheet1.ColumnHeader.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdOnshitudo_Sheet1.ColumnHeader.Rows.Default.CanFocus = False
        Me.spdOnshitudo_Sheet1.ColumnHeader.Rows.Get(0).Height = 15.0!
        Me.spdOnshitudo_Sheet1.ColumnHeader.Rows.Get(1).Height = 15.0!
        Me.spdOnshitudo_Sheet1.ColumnHeader.Rows.Get(2).Height = 27.0!
        Me.spdOnshitudo_Sheet1.ColumnHeader.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdOnshitudo_Sheet1.Columns.Default.Resizable = False
        TextCellType24.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        TextCellType24.MaxLength = 5
        Me.spdOnshitudo_Sheet1.Columns.Get(0).CellType = TextCellType24
        Me.spdOnshitudo_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdOnshitudo_Sheet1.Columns.Get(0).Label = "[℃]"
        Me.spdOnshitudo_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdOnshitudo_Sheet1.Columns.Get(0).Width = 43.0!
        Me.spdOnshitudo_Sheet1.Columns.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        TextCellType25.CharacterSet = CType(3, FarPoint.Win.Spread.CellType.CharacterSet)
        TextCellType25.MaxLength = 5
        Me.spdOnshitudo_Sheet1.Columns.Get(1).CellType = TextCellType25
        Me.spdOnshitudo_Sheet1.Columns.Get(1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdOnshitudo_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdOnshitudo_Sheet1.Columns.Get(1).Label = "[％]"
        Me.spdOnshitudo_Sheet1.Columns.Get(1).Locked = False
        Me.spdOnshitudo_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdOnshitudo_Sheet1.Columns.Get(1).Width = 40.0!
        TextCellType26.MaxLength = 6
        Me.spdOnshitudo_Sheet1.Columns.Get(2).CellType = TextCellType26
        Me.spdOnshitudo_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdOnshitudo_Sheet1.Columns.Get(2).Label = "[kJ/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  kg(DA)]"
        Me.spdOnshitudo_Sheet1.Columns.Get(2).Locked = True
        Me.spdOnshitudo_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdOnshitudo_Sheet1.Columns.Get(2).Width = 44.0!
        TextCellType27.MaxLength = 7
        Me.spdOnshitudo_Sheet1.Columns.Get(3).CellType = TextCellType27
        Me.spdOnshitudo_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdOnshitudo_Sheet1.Columns.Get(3).Label = "[kg/kg(DA)]"
        Me.spdOnshitudo_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdOnshitudo_Sheet1.Columns.Get(3).Width = 61.0!
        Me.spdOnshitudo_Sheet1.DefaultStyleName = "Text371633530355128906250"
        Me.spdOnshitudo_Sheet1.FrozenRowCount = 5
        Me.spdOnshitudo_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdOnshitudo_Sheet1.RowHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(0, 0).Border = LineBorder19
        TextCellType28.Multiline = True
        TextCellType28.TextOrientation = CType(4, FarPoint.Win.TextOrientation)
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(0, 0).CellType = TextCellType28
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(0, 1).Border = LineBorder20
        TextCellType29.Multiline = True
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(0, 1).CellType = TextCellType29
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(0, 1).Value = "9時"
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(1, 0).Border = LineBorder21
        TextCellType30.Multiline = True
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(1, 0).CellType = TextCellType30
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(1, 0).Value = "夏"
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(1, 1).Border = LineBorder22
        TextCellType31.Multiline = True
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(1, 1).CellType = TextCellType31
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(1, 1).Value = "12時"
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(2, 0).Border = LineBorder23
        TextCellType32.Multiline = True
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(2, 0).CellType = TextCellType32
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(2, 0).Value = "期"
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(2, 1).Border = LineBorder24
        TextCellType33.Multiline = True
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(2, 1).CellType = TextCellType33
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(2, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(2, 1).Value = "14時"
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(3, 0).Border = LineBorder25
        TextCellType34.Multiline = True
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(3, 0).CellType = TextCellType34
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(3, 1).Border = LineBorder26
        TextCellType35.Multiline = True
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(3, 1).CellType = TextCellType35
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(3, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(3, 1).Value = "16時"
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(4, 0).Border = LineBorder27
        TextCellType36.Multiline = True
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(4, 0).CellType = TextCellType36
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(4, 0).ColumnSpan = 2
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(4, 0).Value = "冬期"
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(4, 1).Border = LineBorder28
        TextCellType37.Multiline = True
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(4, 1).CellType = TextCellType37
        Me.spdOnshitudo_Sheet1.RowHeader.Cells.Get(4, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdOnshitudo_Sheet1.RowHeader.Columns.Default.CanFocus = False
        Me.spdOnshitudo_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdOnshitudo_Sheet1.RowHeader.Columns.Get(0).Width = 18.0!
        Me.spdOnshitudo_Sheet1.RowHeader.Columns.Get(1).Width = 36.0!
        Me.spdOnshitudo_Sheet1.RowHeader.DefaultStyle.CanFocus = False
        TextCellType38.Multiline = True
        Me.spdOnshitudo_Sheet1.RowHeader.DefaultStyle.CellType = TextCellType38
        Me.spdOnshitudo_Sheet1.RowHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdOnshitudo_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdOnshitudo_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdOnshitudo_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
        Me.spdOnshitudo_Sheet1.RowHeader.DefaultStyle.Renderer = TextCellType38
        Me.spdOnshitudo_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdOnshitudo_Sheet1.RowHeader.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdOnshitudo_Sheet1.RowHeader.Rows.Default.CanFocus = False
        Me.spdOnshitudo_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdOnshitudo_Sheet1.RowHeader.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdOnshitudo_Sheet1.Rows.Default.Resizable = False
        Me.spdOnshitudo_Sheet1.Rows.Get(0).Height = 19.0!
        Me.spdOnshitudo_Sheet1.Rows.Get(0).Label = "9時"
        Me.spdOnshitudo_Sheet1.Rows.Get(1).Height = 19.0!
        Me.spdOnshitudo_Sheet1.Rows.Get(1).Label = "12時"
        Me.spdOnshitudo_Sheet1.Rows.Get(2).Height = 19.0!
        Me.spdOnshitudo_Sheet1.Rows.Get(2).Label = "14時"
        Me.spdOnshitudo_Sheet1.Rows.Get(3).Height = 19.0!
        Me.spdOnshitudo_Sheet1.Rows.Get(3).Label = "16時"
        Me.spdOnshitudo_Sheet1.Rows.Get(4).Border = LineBorder29
        Me.spdOnshitudo_Sheet1.Rows.Get(4).Height = 19.0!
        Me.spdOnshitudo_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdOnshitudo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        '_cboChimei_0
        '
        Me._cboChimei_0.BackColor = System.Drawing.SystemColors.Window
        Me._cboChimei_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboChimei_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboChimei_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cboChimei_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboChimei_0.Location = New System.Drawing.Point(240, 8)
        Me._cboChimei_0.Name = "_cboChimei_0"
        Me._cboChimei_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboChimei_0.Size = New System.Drawing.Size(81, 23)
        Me._cboChimei_0.TabIndex = 2
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Location = New System.Drawing.Point(296, 224)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.Size = New System.Drawing.Size(149, 27)
        Me.cmdReset.TabIndex = 7
        Me.cmdReset.Text = "屋外条件を初期値に戻す"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        'cmdOutDBCalc
        '
        Me.cmdOutDBCalc.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOutDBCalc.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOutDBCalc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOutDBCalc.Location = New System.Drawing.Point(120, 224)
        Me.cmdOutDBCalc.Name = "cmdOutDBCalc"
        Me.cmdOutDBCalc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOutDBCalc.Size = New System.Drawing.Size(129, 27)
        Me.cmdOutDBCalc.TabIndex = 6
        Me.cmdOutDBCalc.Text = "夏期屋外ＤＢの計算"
        Me.cmdOutDBCalc.UseVisualStyleBackColor = False
        Me.cmdOutDBCalc.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(32, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(199, 17)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "設計用屋外条件参照　地名"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(348, 304)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(428, 304)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 10
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(20, 304)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(317, 25)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "項目移動は［TAB］または［SHIFT］＋［TAB］です。"
        '
        'frmMIppan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(661, 366)
        Me.ControlBox = False
        Me.Controls.Add(Me.picSheet)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.Label24)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(128, 272)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMIppan"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "屋外温湿度条件"
        Me.picSheet.ResumeLayout(False)
        CType(Me.spdOnshitudo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdOnshitudo_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents spdOnshitudo As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdOnshitudo_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
