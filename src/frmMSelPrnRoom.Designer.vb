<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMSelPrnRoom
#Region "Windows Form デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
        Me.IsInitializing = True
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
		'InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.IsInitializing = False

        Me.MdiParent = frmACE
        frmACE.Show()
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
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCLOSE As System.Windows.Forms.Button
    Public WithEvents cmdPrnSel As System.Windows.Forms.Button
    Public WithEvents cmdPrnDel As System.Windows.Forms.Button
    Public WithEvents cmdSelALL As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents chkOut As System.Windows.Forms.CheckBox
    Public WithEvents _stbHeading_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stbHeading As System.Windows.Forms.StatusStrip
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    '変更するには、Windows フォーム デザイナを使用して行ってください。  
    '次の方法で変更しないでください。コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530967615468750", "DataAreaDefault")
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text340633530967615468750", "DataAreaDefault")
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text617633530967615625000")
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency801633530967615937500")
        Dim CurrencyCellType1 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text856633530967615937500")
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1271633530967615937500")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number1361633530967615937500")
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1572633530967615937500")
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance3 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530967200156250", "DataAreaDefault")
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text357633530967200156250", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text634633530967200156250")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1064633530967200312500")
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1280633530967200312500")
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1329633530967200312500")
        Dim ComplexBorder20 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1605633530967200312500")
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1688633530967200312500")
        Dim ComplexBorder19 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2101633530967200312500")
        Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim NamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text2317633530967200312500")
        Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance4 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder16 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder17 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder18 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder21 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder22 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder23 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder24 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder25 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder26 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder27 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder28 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder29 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder30 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder31 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder32 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder33 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder34 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.spdMRoom = New FarPoint.Win.Spread.FpSpread
        Me.spdMRoom_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.spdTitle = New FarPoint.Win.Spread.FpSpread
        Me.spdTitle_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCLOSE = New System.Windows.Forms.Button
        Me.cmdPrnSel = New System.Windows.Forms.Button
        Me.cmdPrnDel = New System.Windows.Forms.Button
        Me.cmdSelALL = New System.Windows.Forms.Button
        Me.chkOut = New System.Windows.Forms.CheckBox
        Me.stbHeading = New System.Windows.Forms.StatusStrip
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.chkGUnit = New System.Windows.Forms.CheckBox
        Me.Picture1.SuspendLayout()
        CType(Me.spdMRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdMRoom_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTitle_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stbHeading.SuspendLayout()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.spdMRoom)
        Me.Picture1.Controls.Add(Me.spdTitle)
        Me.Picture1.Controls.Add(Me.cmdOK)
        Me.Picture1.Controls.Add(Me.cmdCLOSE)
        Me.Picture1.Controls.Add(Me.cmdPrnSel)
        Me.Picture1.Controls.Add(Me.cmdPrnDel)
        Me.Picture1.Controls.Add(Me.cmdSelALL)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(32, 28)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(565, 322)
        Me.Picture1.TabIndex = 8
        '
        'spdMRoom
        '
        Me.spdMRoom.AccessibleDescription = "spdMRoom, Sheet1, Row 0, Column 0, "
        Me.spdMRoom.AutoClipboard = False
        Me.spdMRoom.BackColor = System.Drawing.SystemColors.Control
        Me.spdMRoom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdMRoom.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdMRoom.Location = New System.Drawing.Point(90, 97)
        Me.spdMRoom.Name = "spdMRoom"
        NamedStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.Parent = "DataAreaDefault"
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType6.MaxLength = 60
        NamedStyle11.CellType = TextCellType6
        NamedStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle11.Parent = "DataAreaDefault"
        NamedStyle11.Renderer = TextCellType6
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType7.MaxLength = 2
        NamedStyle3.CellType = TextCellType7
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Renderer = TextCellType7
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CurrencyCellType1.CurrencySymbol = "\"
        CurrencyCellType1.DecimalPlaces = 1
        CurrencyCellType1.DecimalSeparator = "."
        CurrencyCellType1.MaximumValue = New Decimal(New Integer() {9999999, 0, 0, 131072})
        CurrencyCellType1.MinimumValue = New Decimal(New Integer() {0, 0, 0, 0})
        CurrencyCellType1.Separator = ","
        CurrencyCellType1.ShowCurrencySymbol = False
        NamedStyle2.CellType = CurrencyCellType1
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Renderer = CurrencyCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType8.MaxLength = 2
        NamedStyle1.CellType = TextCellType8
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Renderer = TextCellType8
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType4.MaxLength = 10
        NamedStyle10.CellType = TextCellType4
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.Renderer = TextCellType4
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NumberCellType3.MaximumValue = 999999.0R
        NumberCellType3.MinimumValue = 0.0R
        NamedStyle17.CellType = NumberCellType3
        NamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle17.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle17.Renderer = NumberCellType3
        NamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType11.MaxLength = 2
        NamedStyle14.CellType = TextCellType11
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle14.Renderer = TextCellType11
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMRoom.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle7, NamedStyle11, NamedStyle3, NamedStyle2, NamedStyle1, NamedStyle10, NamedStyle17, NamedStyle14})
        Me.spdMRoom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdMRoom.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdMRoom.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
        Me.spdMRoom.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdMRoom.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdMRoom_Sheet1})
        Me.spdMRoom.Size = New System.Drawing.Size(389, 212)
        Me.spdMRoom.TabIndex = 8
        TipAppearance3.BackColor = System.Drawing.SystemColors.Info
        TipAppearance3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance3.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdMRoom.TextTipAppearance = TipAppearance3
        Me.spdMRoom.SetViewportLeftColumn(0, 0, 6)
        Me.spdMRoom.SetActiveViewport(0, 0, -1)
        '
        'spdMRoom_Sheet1
        '
        Me.spdMRoom_Sheet1.Reset()
        Me.spdMRoom_Sheet1.SheetName = "Sheet1"
        Me.spdMRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdMRoom_Sheet1.ColumnCount = 14
        Me.spdMRoom_Sheet1.RowCount = 14
        Me.spdMRoom_Sheet1.AutoCalculation = False
        Me.spdMRoom_Sheet1.Cells.Get(0, 4).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(0, 5).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(1, 4).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(1, 5).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(2, 4).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(2, 5).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(3, 4).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(3, 5).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(4, 4).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(4, 5).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(5, 4).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(5, 5).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(6, 4).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(6, 5).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(7, 4).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(7, 5).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(8, 4).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(8, 5).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(9, 4).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(9, 5).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(10, 4).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(10, 5).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(11, 4).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(11, 5).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(12, 4).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(12, 5).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(13, 4).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.Cells.Get(13, 5).StyleName = "Text1572633530967615937500"
        Me.spdMRoom_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdMRoom_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdMRoom_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.spdMRoom_Sheet1.ColumnHeader.Visible = False
        Me.spdMRoom_Sheet1.Columns.Default.Resizable = False
        Me.spdMRoom_Sheet1.Columns.Get(0).StyleName = "Text617633530967615625000"
        Me.spdMRoom_Sheet1.Columns.Get(0).Width = 21.0!
        TextCellType12.MaxLength = 8
        Me.spdMRoom_Sheet1.Columns.Get(1).CellType = TextCellType12
        Me.spdMRoom_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMRoom_Sheet1.Columns.Get(1).Width = 49.0!
        TextCellType13.MaxLength = 20
        Me.spdMRoom_Sheet1.Columns.Get(2).CellType = TextCellType13
        Me.spdMRoom_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(2).Width = 137.0!
        Me.spdMRoom_Sheet1.Columns.Get(3).StyleName = "Currency801633530967615937500"
        Me.spdMRoom_Sheet1.Columns.Get(3).Width = 50.0!
        TextCellType23.MaxLength = 2
        Me.spdMRoom_Sheet1.Columns.Get(4).CellType = TextCellType23
        Me.spdMRoom_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMRoom_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(4).Width = 40.0!
        Me.spdMRoom_Sheet1.Columns.Get(5).StyleName = "Text617633530967615625000"
        Me.spdMRoom_Sheet1.Columns.Get(5).Width = 40.0!
        Me.spdMRoom_Sheet1.Columns.Get(6).StyleName = "Text617633530967615625000"
        Me.spdMRoom_Sheet1.Columns.Get(6).Width = 23.0!
        Me.spdMRoom_Sheet1.Columns.Get(7).StyleName = "Text617633530967615625000"
        Me.spdMRoom_Sheet1.Columns.Get(7).Width = 23.0!
        Me.spdMRoom_Sheet1.Columns.Get(8).StyleName = "Text617633530967615625000"
        Me.spdMRoom_Sheet1.Columns.Get(8).Width = 23.0!
        Me.spdMRoom_Sheet1.Columns.Get(9).StyleName = "Text617633530967615625000"
        Me.spdMRoom_Sheet1.Columns.Get(9).Width = 23.0!
        TextCellType24.MaxLength = 8
        Me.spdMRoom_Sheet1.Columns.Get(10).CellType = TextCellType24
        Me.spdMRoom_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMRoom_Sheet1.Columns.Get(10).Width = 79.0!
        Me.spdMRoom_Sheet1.Columns.Get(11).StyleName = "Text1271633530967615937500"
        Me.spdMRoom_Sheet1.Columns.Get(11).Visible = False
        Me.spdMRoom_Sheet1.Columns.Get(11).Width = 0.0!
        Me.spdMRoom_Sheet1.Columns.Get(12).StyleName = "Number1361633530967615937500"
        Me.spdMRoom_Sheet1.Columns.Get(12).Visible = False
        Me.spdMRoom_Sheet1.Columns.Get(12).Width = 0.0!
        Me.spdMRoom_Sheet1.Columns.Get(13).StyleName = "Text1271633530967615937500"
        Me.spdMRoom_Sheet1.Columns.Get(13).Visible = False
        Me.spdMRoom_Sheet1.Columns.Get(13).Width = 0.0!
        Me.spdMRoom_Sheet1.DefaultStyleName = "Text340633530967615468750"
        Me.spdMRoom_Sheet1.FrozenColumnCount = 6
        Me.spdMRoom_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.spdMRoom_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdMRoom_Sheet1.RowHeader.Columns.Get(0).Width = 32.0!
        Me.spdMRoom_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdMRoom_Sheet1.Rows.Default.Height = 16.0!
        Me.spdMRoom_Sheet1.Rows.Default.Resizable = False
        Me.spdMRoom_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.spdMRoom_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.spdMRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spdTitle
        '
        Me.spdTitle.AccessibleDescription = "spdTitle, Sheet1, Row 0, Column 0, "
        Me.spdTitle.AutoClipboard = False
        Me.spdTitle.BackColor = System.Drawing.SystemColors.Control
        Me.spdTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spdTitle.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTitle.Location = New System.Drawing.Point(90, 30)
        Me.spdTitle.MoveActiveOnFocus = False
        Me.spdTitle.Name = "spdTitle"
        NamedStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        NamedStyle13.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle13.Locked = True
        NamedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle13.Parent = "DataAreaDefault"
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        TextCellType1.MaxLength = 60
        NamedStyle15.CellType = TextCellType1
        NamedStyle15.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle15.Locked = True
        NamedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle15.Parent = "DataAreaDefault"
        NamedStyle15.Renderer = TextCellType1
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType2.MaxLength = 8
        NamedStyle16.CellType = TextCellType2
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle16.Renderer = TextCellType2
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle5.Border = ComplexBorder3
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle12.Border = ComplexBorder4
        TextCellType3.MaxLength = 8
        NamedStyle12.CellType = TextCellType3
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle12.Renderer = TextCellType3
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle6.Border = ComplexBorder20
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType5.MaxLength = 60
        NamedStyle4.CellType = TextCellType5
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Renderer = TextCellType5
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle9.Border = ComplexBorder19
        TextCellType18.MaxLength = 8
        NamedStyle9.CellType = TextCellType18
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.Renderer = TextCellType18
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle8.Border = ComplexBorder15
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NamedStyle18.Border = ComplexBorder14
        TextCellType25.MaxLength = 8
        NamedStyle18.CellType = TextCellType25
        NamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle18.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle18.Renderer = TextCellType25
        NamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle13, NamedStyle15, NamedStyle16, NamedStyle5, NamedStyle12, NamedStyle6, NamedStyle4, NamedStyle9, NamedStyle8, NamedStyle18})
        Me.spdTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdTitle.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTitle_Sheet1})
        Me.spdTitle.Size = New System.Drawing.Size(386, 74)
        Me.spdTitle.TabIndex = 7
        Me.spdTitle.TabStop = False
        TipAppearance4.BackColor = System.Drawing.SystemColors.Info
        TipAppearance4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance4.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdTitle.TextTipAppearance = TipAppearance4
        Me.spdTitle.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spdTitle_Sheet1
        '
        Me.spdTitle_Sheet1.Reset()
        Me.spdTitle_Sheet1.SheetName = "Sheet1"
        Me.spdTitle_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdTitle_Sheet1.ColumnCount = 7
        Me.spdTitle_Sheet1.RowCount = 4
        Me.spdTitle_Sheet1.AutoCalculation = False
        Me.spdTitle_Sheet1.Cells.Get(0, 0).Border = ComplexBorder1
        Me.spdTitle_Sheet1.Cells.Get(0, 1).Border = ComplexBorder2
        Me.spdTitle_Sheet1.Cells.Get(0, 2).Border = ComplexBorder5
        Me.spdTitle_Sheet1.Cells.Get(0, 3).Border = ComplexBorder6
        Me.spdTitle_Sheet1.Cells.Get(0, 4).Border = ComplexBorder7
        Me.spdTitle_Sheet1.Cells.Get(0, 5).Border = ComplexBorder8
        Me.spdTitle_Sheet1.Cells.Get(0, 6).Border = ComplexBorder9
        TextCellType14.MaxLength = 8
        Me.spdTitle_Sheet1.Cells.Get(0, 6).CellType = TextCellType14
        Me.spdTitle_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTitle_Sheet1.Cells.Get(1, 0).Border = ComplexBorder10
        Me.spdTitle_Sheet1.Cells.Get(1, 0).Value = "No."
        Me.spdTitle_Sheet1.Cells.Get(1, 1).Border = ComplexBorder11
        Me.spdTitle_Sheet1.Cells.Get(1, 1).Value = "階"
        Me.spdTitle_Sheet1.Cells.Get(1, 2).Border = ComplexBorder12
        Me.spdTitle_Sheet1.Cells.Get(1, 2).Value = "室記号"
        Me.spdTitle_Sheet1.Cells.Get(1, 3).Border = ComplexBorder13
        Me.spdTitle_Sheet1.Cells.Get(1, 3).Value = "室　　名"
        Me.spdTitle_Sheet1.Cells.Get(1, 4).Border = ComplexBorder16
        Me.spdTitle_Sheet1.Cells.Get(1, 4).Value = "面積"
        Me.spdTitle_Sheet1.Cells.Get(1, 5).Border = ComplexBorder17
        TextCellType16.MaxLength = 60
        Me.spdTitle_Sheet1.Cells.Get(1, 5).CellType = TextCellType16
        Me.spdTitle_Sheet1.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTitle_Sheet1.Cells.Get(1, 5).Value = "機器"
        Me.spdTitle_Sheet1.Cells.Get(1, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 6).Border = ComplexBorder18
        TextCellType17.MaxLength = 8
        Me.spdTitle_Sheet1.Cells.Get(1, 6).CellType = TextCellType17
        Me.spdTitle_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTitle_Sheet1.Cells.Get(1, 6).Value = "印刷"
        Me.spdTitle_Sheet1.Cells.Get(2, 0).Border = ComplexBorder21
        Me.spdTitle_Sheet1.Cells.Get(2, 1).Border = ComplexBorder22
        Me.spdTitle_Sheet1.Cells.Get(2, 2).Border = ComplexBorder23
        Me.spdTitle_Sheet1.Cells.Get(2, 3).Border = ComplexBorder24
        Me.spdTitle_Sheet1.Cells.Get(2, 4).Border = ComplexBorder25
        Me.spdTitle_Sheet1.Cells.Get(2, 4).Value = "㎡"
        Me.spdTitle_Sheet1.Cells.Get(2, 5).Border = ComplexBorder26
        TextCellType19.MaxLength = 60
        Me.spdTitle_Sheet1.Cells.Get(2, 5).CellType = TextCellType19
        Me.spdTitle_Sheet1.Cells.Get(2, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTitle_Sheet1.Cells.Get(2, 5).Value = "選定"
        Me.spdTitle_Sheet1.Cells.Get(2, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(2, 6).Border = ComplexBorder27
        TextCellType20.MaxLength = 8
        Me.spdTitle_Sheet1.Cells.Get(2, 6).CellType = TextCellType20
        Me.spdTitle_Sheet1.Cells.Get(2, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTitle_Sheet1.Cells.Get(3, 0).Border = ComplexBorder28
        Me.spdTitle_Sheet1.Cells.Get(3, 1).Border = ComplexBorder29
        Me.spdTitle_Sheet1.Cells.Get(3, 2).Border = ComplexBorder30
        Me.spdTitle_Sheet1.Cells.Get(3, 3).Border = ComplexBorder31
        Me.spdTitle_Sheet1.Cells.Get(3, 4).Border = ComplexBorder32
        Me.spdTitle_Sheet1.Cells.Get(3, 5).Border = ComplexBorder33
        Me.spdTitle_Sheet1.Cells.Get(3, 6).Border = ComplexBorder34
        TextCellType22.MaxLength = 8
        Me.spdTitle_Sheet1.Cells.Get(3, 6).CellType = TextCellType22
        Me.spdTitle_Sheet1.Cells.Get(3, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTitle_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdTitle_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdTitle_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.spdTitle_Sheet1.ColumnHeader.Visible = False
        Me.spdTitle_Sheet1.Columns.Default.Resizable = False
        TextCellType9.ReadOnly = True
        TextCellType9.Static = True
        Me.spdTitle_Sheet1.Columns.Get(0).CellType = TextCellType9
        Me.spdTitle_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTitle_Sheet1.Columns.Get(0).Width = 33.0!
        TextCellType10.ReadOnly = True
        TextCellType10.Static = True
        Me.spdTitle_Sheet1.Columns.Get(1).CellType = TextCellType10
        Me.spdTitle_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTitle_Sheet1.Columns.Get(1).Width = 21.0!
        TextCellType15.ReadOnly = True
        TextCellType15.Static = True
        Me.spdTitle_Sheet1.Columns.Get(2).CellType = TextCellType15
        Me.spdTitle_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTitle_Sheet1.Columns.Get(2).Width = 49.0!
        TextCellType26.ReadOnly = True
        TextCellType26.Static = True
        Me.spdTitle_Sheet1.Columns.Get(3).CellType = TextCellType26
        Me.spdTitle_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTitle_Sheet1.Columns.Get(3).Width = 137.0!
        TextCellType27.ReadOnly = True
        TextCellType27.Static = True
        Me.spdTitle_Sheet1.Columns.Get(4).CellType = TextCellType27
        Me.spdTitle_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTitle_Sheet1.Columns.Get(4).Width = 50.0!
        TextCellType28.ReadOnly = True
        TextCellType28.Static = True
        Me.spdTitle_Sheet1.Columns.Get(5).CellType = TextCellType28
        Me.spdTitle_Sheet1.Columns.Get(5).Width = 40.0!
        TextCellType29.ReadOnly = True
        TextCellType29.Static = True
        Me.spdTitle_Sheet1.Columns.Get(6).CellType = TextCellType29
        Me.spdTitle_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdTitle_Sheet1.Columns.Get(6).Width = 40.0!
        Me.spdTitle_Sheet1.DefaultStyleName = "Text357633530967200156250"
        Me.spdTitle_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdTitle_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.spdTitle_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdTitle_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.spdTitle_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdTitle_Sheet1.RowHeader.Visible = False
        Me.spdTitle_Sheet1.Rows.Default.Resizable = False
        Me.spdTitle_Sheet1.Rows.Get(0).Height = 15.0!
        Me.spdTitle_Sheet1.Rows.Get(3).Height = 13.0!
        Me.spdTitle_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdTitle_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(338, 0)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(77, 25)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCLOSE
        '
        Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCLOSE.Location = New System.Drawing.Point(484, 0)
        Me.cmdCLOSE.Name = "cmdCLOSE"
        Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCLOSE.Size = New System.Drawing.Size(77, 25)
        Me.cmdCLOSE.TabIndex = 6
        Me.cmdCLOSE.Text = "ｷｬﾝｾﾙ"
        Me.cmdCLOSE.UseVisualStyleBackColor = False
        '
        'cmdPrnSel
        '
        Me.cmdPrnSel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrnSel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrnSel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPrnSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrnSel.Location = New System.Drawing.Point(0, 0)
        Me.cmdPrnSel.Name = "cmdPrnSel"
        Me.cmdPrnSel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrnSel.Size = New System.Drawing.Size(77, 25)
        Me.cmdPrnSel.TabIndex = 1
        Me.cmdPrnSel.Text = "印刷選択"
        Me.cmdPrnSel.UseVisualStyleBackColor = False
        '
        'cmdPrnDel
        '
        Me.cmdPrnDel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrnDel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrnDel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPrnDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrnDel.Location = New System.Drawing.Point(80, 0)
        Me.cmdPrnDel.Name = "cmdPrnDel"
        Me.cmdPrnDel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrnDel.Size = New System.Drawing.Size(77, 25)
        Me.cmdPrnDel.TabIndex = 2
        Me.cmdPrnDel.Text = "印刷解除"
        Me.cmdPrnDel.UseVisualStyleBackColor = False
        '
        'cmdSelALL
        '
        Me.cmdSelALL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelALL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelALL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdSelALL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelALL.Location = New System.Drawing.Point(160, 0)
        Me.cmdSelALL.Name = "cmdSelALL"
        Me.cmdSelALL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelALL.Size = New System.Drawing.Size(77, 25)
        Me.cmdSelALL.TabIndex = 3
        Me.cmdSelALL.Text = "全室選択"
        Me.cmdSelALL.UseVisualStyleBackColor = False
        '
        'chkOut
        '
        Me.chkOut.BackColor = System.Drawing.SystemColors.Control
        Me.chkOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkOut.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOut.Location = New System.Drawing.Point(399, 1)
        Me.chkOut.Name = "chkOut"
        Me.chkOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkOut.Size = New System.Drawing.Size(125, 18)
        Me.chkOut.TabIndex = 5
        Me.chkOut.Text = "屋外機の印刷"
        Me.chkOut.UseVisualStyleBackColor = False
        '
        'stbHeading
        '
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(619, 22)
        Me.stbHeading.SizingGrip = False
        Me.stbHeading.TabIndex = 7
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
        Me._stbHeading_Panel2.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me._stbHeading_Panel2.Name = "_stbHeading_Panel2"
        Me._stbHeading_Panel2.Size = New System.Drawing.Size(86, 21)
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
        Me._stbHeading_Panel4.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me._stbHeading_Panel4.Name = "_stbHeading_Panel4"
        Me._stbHeading_Panel4.Size = New System.Drawing.Size(174, 21)
        Me._stbHeading_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkGUnit
        '
        Me.chkGUnit.BackColor = System.Drawing.SystemColors.Control
        Me.chkGUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkGUnit.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkGUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGUnit.Location = New System.Drawing.Point(531, 1)
        Me.chkGUnit.Name = "chkGUnit"
        Me.chkGUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkGUnit.Size = New System.Drawing.Size(125, 18)
        Me.chkGUnit.TabIndex = 6
        Me.chkGUnit.Text = "外気処理ﾕﾆｯﾄ"
        Me.chkGUnit.UseVisualStyleBackColor = False
        '
        'frmMSelPrnRoom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(619, 361)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkGUnit)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.chkOut)
        Me.Controls.Add(Me.stbHeading)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(78, 243)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMSelPrnRoom"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "マルチパッケージ形　印刷する室の選択"
        Me.Picture1.ResumeLayout(False)
        CType(Me.spdMRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdMRoom_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTitle_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents spdMRoom As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdMRoom_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdTitle As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdTitle_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents chkGUnit As System.Windows.Forms.CheckBox
#End Region
End Class
