<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMSelPrnRoomMKInfo
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		IsInitializing = True
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
		IsInitializing = False
	End Sub
	'Form は dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public WithEvents stbHeading As System.Windows.Forms.StatusStrip
	Public WithEvents _stbHeading_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Color82633530967615468750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530967615468750", "DataAreaDefault")
        Dim Text340633530967615468750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text340633530967615468750", "DataAreaDefault")
        Dim TextCellType211 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Text617633530967615625000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text617633530967615625000")
        Dim TextCellType212 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Currency801633530967615937500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency801633530967615937500")
        Dim CurrencyCellType9 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Text856633530967615937500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text856633530967615937500")
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Text1271633530967615937500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1271633530967615937500")
        Dim TextCellType213 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Number1361633530967615937500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number1361633530967615937500")
        Dim NumberCellType9 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim Text1572633530967615937500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1572633530967615937500")
        Dim TextCellType214 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance4 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ButtonCellType4 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType
        Dim Color82633530967200156250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530967200156250", "DataAreaDefault")
        Dim Text357633530967200156250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text357633530967200156250", "DataAreaDefault")
        Dim TextCellType215 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Text634633530967200156250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text634633530967200156250")
        Dim TextCellType216 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim BorderEx1064633530967200312500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1064633530967200312500")
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim Text1280633530967200312500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1280633530967200312500")
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType217 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim BorderEx1329633530967200312500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1329633530967200312500")
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim Text1605633530967200312500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1605633530967200312500")
        Dim TextCellType218 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Text1688633530967200312500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1688633530967200312500")
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType219 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim BorderEx2101633530967200312500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx2101633530967200312500")
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim Text2317633530967200312500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text2317633530967200312500")
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType220 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance5 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType221 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder16 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder17 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder18 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder19 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder20 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder21 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType222 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder22 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType223 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder23 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder24 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder25 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder26 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder27 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder28 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder29 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType224 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder30 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType225 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ComplexBorder31 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder32 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder33 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder34 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder35 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder36 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder37 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder38 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType226 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Me.stbHeading = New System.Windows.Forms.StatusStrip
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.spdMRoom = New FarPoint.Win.Spread.FpSpread
        Me.spdMRoom_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.spdTitle = New FarPoint.Win.Spread.FpSpread
        Me.spdTitle_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.cmdCLOSE = New System.Windows.Forms.Button
        Me.stbHeading.SuspendLayout()
        Me.Picture1.SuspendLayout()
        CType(Me.spdMRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdMRoom_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTitle_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'stbHeading
        '
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(619, 22)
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
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.Button1)
        Me.Picture1.Controls.Add(Me.spdMRoom)
        Me.Picture1.Controls.Add(Me.spdTitle)
        Me.Picture1.Controls.Add(Me.cmdCLOSE)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(32, 24)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(565, 333)
        Me.Picture1.TabIndex = 10
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(3, 195)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(47, 25)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'spdMRoom
        '
        Me.spdMRoom.AccessibleDescription = "spdMRoom, Sheet1, Row 0, Column 0, "
        Me.spdMRoom.AutoClipboard = False
        Me.spdMRoom.BackColor = System.Drawing.SystemColors.Control
        Me.spdMRoom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdMRoom.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdMRoom.Location = New System.Drawing.Point(60, 97)
        Me.spdMRoom.Name = "spdMRoom"
        Color82633530967615468750.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Color82633530967615468750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Color82633530967615468750.NoteIndicatorColor = System.Drawing.Color.Red
        Color82633530967615468750.Parent = "DataAreaDefault"
        Color82633530967615468750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType211.MaxLength = 60
        Text340633530967615468750.CellType = TextCellType211
        Text340633530967615468750.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Text340633530967615468750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Text340633530967615468750.NoteIndicatorColor = System.Drawing.Color.Red
        Text340633530967615468750.Parent = "DataAreaDefault"
        Text340633530967615468750.Renderer = TextCellType211
        Text340633530967615468750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType212.MaxLength = 2
        Text617633530967615625000.CellType = TextCellType212
        Text617633530967615625000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Text617633530967615625000.NoteIndicatorColor = System.Drawing.Color.Red
        Text617633530967615625000.Renderer = TextCellType212
        Text617633530967615625000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CurrencyCellType9.CurrencySymbol = "\"
        CurrencyCellType9.DecimalPlaces = 1
        CurrencyCellType9.DecimalSeparator = "."
        CurrencyCellType9.MaximumValue = New Decimal(New Integer() {9999999, 0, 0, 131072})
        CurrencyCellType9.MinimumValue = New Decimal(New Integer() {0, 0, 0, 0})
        CurrencyCellType9.Separator = ","
        CurrencyCellType9.ShowCurrencySymbol = False
        Currency801633530967615937500.CellType = CurrencyCellType9
        Currency801633530967615937500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Currency801633530967615937500.NoteIndicatorColor = System.Drawing.Color.Red
        Currency801633530967615937500.Renderer = CurrencyCellType9
        Currency801633530967615937500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType8.MaxLength = 2
        Text856633530967615937500.CellType = TextCellType8
        Text856633530967615937500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Text856633530967615937500.NoteIndicatorColor = System.Drawing.Color.Red
        Text856633530967615937500.Renderer = TextCellType8
        Text856633530967615937500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType213.MaxLength = 10
        Text1271633530967615937500.CellType = TextCellType213
        Text1271633530967615937500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Text1271633530967615937500.NoteIndicatorColor = System.Drawing.Color.Red
        Text1271633530967615937500.Renderer = TextCellType213
        Text1271633530967615937500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NumberCellType9.MaximumValue = 999999.0R
        NumberCellType9.MinimumValue = 0.0R
        Number1361633530967615937500.CellType = NumberCellType9
        Number1361633530967615937500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Number1361633530967615937500.NoteIndicatorColor = System.Drawing.Color.Red
        Number1361633530967615937500.Renderer = NumberCellType9
        Number1361633530967615937500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType214.MaxLength = 2
        Text1572633530967615937500.CellType = TextCellType214
        Text1572633530967615937500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Text1572633530967615937500.NoteIndicatorColor = System.Drawing.Color.Red
        Text1572633530967615937500.Renderer = TextCellType214
        Text1572633530967615937500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdMRoom.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633530967615468750, Text340633530967615468750, Text617633530967615625000, Currency801633530967615937500, Text856633530967615937500, Text1271633530967615937500, Number1361633530967615937500, Text1572633530967615937500})
        Me.spdMRoom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdMRoom.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdMRoom.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
        Me.spdMRoom.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdMRoom.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdMRoom_Sheet1})
        Me.spdMRoom.Size = New System.Drawing.Size(471, 211)
        Me.spdMRoom.TabIndex = 8
        TipAppearance4.BackColor = System.Drawing.SystemColors.Info
        TipAppearance4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance4.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdMRoom.TextTipAppearance = TipAppearance4
        '
        'spdMRoom_Sheet1
        '
        Me.spdMRoom_Sheet1.Reset()
        Me.spdMRoom_Sheet1.SheetName = "Sheet1"
        Me.spdMRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdMRoom_Sheet1.ColumnCount = 17
        Me.spdMRoom_Sheet1.RowCount = 100
        Me.spdMRoom_Sheet1.AutoCalculation = False
        Me.spdMRoom_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Cells.Get(2, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Cells.Get(3, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Cells.Get(4, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Cells.Get(5, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Cells.Get(6, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Cells.Get(7, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Cells.Get(8, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Cells.Get(9, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Cells.Get(10, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Cells.Get(11, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Cells.Get(12, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Cells.Get(13, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdMRoom_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdMRoom_Sheet1.ColumnHeader.Rows.Get(0).Height = 0
        Me.spdMRoom_Sheet1.ColumnHeader.Visible = False
        Me.spdMRoom_Sheet1.Columns.Default.Resizable = False
        TextCellType9.MaxLength = 2
        Me.spdMRoom_Sheet1.Columns.Get(0).CellType = TextCellType9
        Me.spdMRoom_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(0).Locked = True
        Me.spdMRoom_Sheet1.Columns.Get(0).Width = 21.0!
        TextCellType10.MaxLength = 8
        Me.spdMRoom_Sheet1.Columns.Get(1).CellType = TextCellType10
        Me.spdMRoom_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(1).Locked = True
        Me.spdMRoom_Sheet1.Columns.Get(1).Width = 49.0!
        TextCellType11.MaxLength = 20
        Me.spdMRoom_Sheet1.Columns.Get(2).CellType = TextCellType11
        Me.spdMRoom_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdMRoom_Sheet1.Columns.Get(2).Locked = True
        Me.spdMRoom_Sheet1.Columns.Get(2).Width = 137.0!
        Me.spdMRoom_Sheet1.Columns.Get(3).CellType = TextCellType12
        Me.spdMRoom_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(3).Locked = True
        Me.spdMRoom_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(4).Locked = True
        TextCellType13.MaxLength = 2
        Me.spdMRoom_Sheet1.Columns.Get(5).CellType = TextCellType13
        Me.spdMRoom_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(5).Locked = True
        Me.spdMRoom_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(5).Width = 40.0!
        ButtonCellType4.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType4.ShadowSize = 2
        ButtonCellType4.Text = "入力"
        Me.spdMRoom_Sheet1.Columns.Get(6).CellType = ButtonCellType4
        Me.spdMRoom_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdMRoom_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(6).Width = 50.0!
        Me.spdMRoom_Sheet1.Columns.Get(7).Locked = True
        Me.spdMRoom_Sheet1.Columns.Get(8).Locked = True
        Me.spdMRoom_Sheet1.Columns.Get(11).Locked = True
        Me.spdMRoom_Sheet1.Columns.Get(13).Locked = True
        Me.spdMRoom_Sheet1.Columns.Get(13).Width = 180.0!
        Me.spdMRoom_Sheet1.Columns.Get(14).StyleName = "Text1271633530967615937500"
        Me.spdMRoom_Sheet1.Columns.Get(14).Width = 0.0!
        Me.spdMRoom_Sheet1.Columns.Get(15).StyleName = "Number1361633530967615937500"
        Me.spdMRoom_Sheet1.Columns.Get(15).Width = 0.0!
        Me.spdMRoom_Sheet1.Columns.Get(16).StyleName = "Text1271633530967615937500"
        Me.spdMRoom_Sheet1.Columns.Get(16).Width = 0.0!
        Me.spdMRoom_Sheet1.DefaultStyleName = "Text340633530967615468750"
        Me.spdMRoom_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdMRoom_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdMRoom_Sheet1.Rows.Default.Height = 16.0!
        Me.spdMRoom_Sheet1.Rows.Default.Resizable = False
        Me.spdMRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spdTitle
        '
        Me.spdTitle.AccessibleDescription = "spdTitle, Sheet1, Row 0, Column 0, "
        Me.spdTitle.AutoClipboard = False
        Me.spdTitle.BackColor = System.Drawing.SystemColors.Control
        Me.spdTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spdTitle.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTitle.Location = New System.Drawing.Point(60, 30)
        Me.spdTitle.MoveActiveOnFocus = False
        Me.spdTitle.Name = "spdTitle"
        Color82633530967200156250.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Color82633530967200156250.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Color82633530967200156250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Color82633530967200156250.Locked = True
        Color82633530967200156250.NoteIndicatorColor = System.Drawing.Color.Red
        Color82633530967200156250.Parent = "DataAreaDefault"
        Color82633530967200156250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Text357633530967200156250.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        TextCellType215.MaxLength = 60
        Text357633530967200156250.CellType = TextCellType215
        Text357633530967200156250.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        Text357633530967200156250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Text357633530967200156250.Locked = True
        Text357633530967200156250.NoteIndicatorColor = System.Drawing.Color.Red
        Text357633530967200156250.Parent = "DataAreaDefault"
        Text357633530967200156250.Renderer = TextCellType215
        Text357633530967200156250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType216.MaxLength = 8
        Text634633530967200156250.CellType = TextCellType216
        Text634633530967200156250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Text634633530967200156250.NoteIndicatorColor = System.Drawing.Color.Red
        Text634633530967200156250.Renderer = TextCellType216
        Text634633530967200156250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        BorderEx1064633530967200312500.Border = ComplexBorder1
        BorderEx1064633530967200312500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        BorderEx1064633530967200312500.NoteIndicatorColor = System.Drawing.Color.Red
        BorderEx1064633530967200312500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Text1280633530967200312500.Border = ComplexBorder2
        TextCellType217.MaxLength = 8
        Text1280633530967200312500.CellType = TextCellType217
        Text1280633530967200312500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Text1280633530967200312500.NoteIndicatorColor = System.Drawing.Color.Red
        Text1280633530967200312500.Renderer = TextCellType217
        Text1280633530967200312500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        BorderEx1329633530967200312500.Border = ComplexBorder3
        BorderEx1329633530967200312500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        BorderEx1329633530967200312500.NoteIndicatorColor = System.Drawing.Color.Red
        BorderEx1329633530967200312500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType218.MaxLength = 60
        Text1605633530967200312500.CellType = TextCellType218
        Text1605633530967200312500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Text1605633530967200312500.NoteIndicatorColor = System.Drawing.Color.Red
        Text1605633530967200312500.Renderer = TextCellType218
        Text1605633530967200312500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Text1688633530967200312500.Border = ComplexBorder4
        TextCellType219.MaxLength = 8
        Text1688633530967200312500.CellType = TextCellType219
        Text1688633530967200312500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Text1688633530967200312500.NoteIndicatorColor = System.Drawing.Color.Red
        Text1688633530967200312500.Renderer = TextCellType219
        Text1688633530967200312500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        BorderEx2101633530967200312500.Border = ComplexBorder5
        BorderEx2101633530967200312500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        BorderEx2101633530967200312500.NoteIndicatorColor = System.Drawing.Color.Red
        BorderEx2101633530967200312500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Text2317633530967200312500.Border = ComplexBorder6
        TextCellType220.MaxLength = 8
        Text2317633530967200312500.CellType = TextCellType220
        Text2317633530967200312500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Text2317633530967200312500.NoteIndicatorColor = System.Drawing.Color.Red
        Text2317633530967200312500.Renderer = TextCellType220
        Text2317633530967200312500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdTitle.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633530967200156250, Text357633530967200156250, Text634633530967200156250, BorderEx1064633530967200312500, Text1280633530967200312500, BorderEx1329633530967200312500, Text1605633530967200312500, Text1688633530967200312500, BorderEx2101633530967200312500, Text2317633530967200312500})
        Me.spdTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdTitle.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTitle_Sheet1})
        Me.spdTitle.Size = New System.Drawing.Size(454, 74)
        Me.spdTitle.TabIndex = 7
        Me.spdTitle.TabStop = False
        TipAppearance5.BackColor = System.Drawing.SystemColors.Info
        TipAppearance5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance5.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdTitle.TextTipAppearance = TipAppearance5
        Me.spdTitle.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spdTitle_Sheet1
        '
        Me.spdTitle_Sheet1.Reset()
        Me.spdTitle_Sheet1.SheetName = "Sheet1"
        Me.spdTitle_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdTitle_Sheet1.ColumnCount = 8
        Me.spdTitle_Sheet1.RowCount = 4
        Me.spdTitle_Sheet1.AutoCalculation = False
        Me.spdTitle_Sheet1.Cells.Get(0, 0).Border = ComplexBorder7
        Me.spdTitle_Sheet1.Cells.Get(0, 1).Border = ComplexBorder8
        Me.spdTitle_Sheet1.Cells.Get(0, 2).Border = ComplexBorder9
        Me.spdTitle_Sheet1.Cells.Get(0, 3).Border = ComplexBorder10
        Me.spdTitle_Sheet1.Cells.Get(0, 4).Border = ComplexBorder11
        Me.spdTitle_Sheet1.Cells.Get(0, 5).Border = ComplexBorder12
        Me.spdTitle_Sheet1.Cells.Get(0, 6).Border = ComplexBorder13
        Me.spdTitle_Sheet1.Cells.Get(0, 7).Border = ComplexBorder14
        TextCellType221.MaxLength = 8
        Me.spdTitle_Sheet1.Cells.Get(0, 7).CellType = TextCellType221
        Me.spdTitle_Sheet1.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 0).Border = ComplexBorder15
        Me.spdTitle_Sheet1.Cells.Get(1, 0).Value = "No."
        Me.spdTitle_Sheet1.Cells.Get(1, 1).Border = ComplexBorder16
        Me.spdTitle_Sheet1.Cells.Get(1, 1).Value = "階"
        Me.spdTitle_Sheet1.Cells.Get(1, 2).Border = ComplexBorder17
        Me.spdTitle_Sheet1.Cells.Get(1, 2).Value = "室記号"
        Me.spdTitle_Sheet1.Cells.Get(1, 3).Border = ComplexBorder18
        Me.spdTitle_Sheet1.Cells.Get(1, 3).Value = "室　　名"
        Me.spdTitle_Sheet1.Cells.Get(1, 4).Border = ComplexBorder19
        Me.spdTitle_Sheet1.Cells.Get(1, 4).Value = "方位"
        Me.spdTitle_Sheet1.Cells.Get(1, 5).Border = ComplexBorder20
        Me.spdTitle_Sheet1.Cells.Get(1, 5).Value = "形番"
        Me.spdTitle_Sheet1.Cells.Get(1, 6).Border = ComplexBorder21
        TextCellType222.MaxLength = 60
        Me.spdTitle_Sheet1.Cells.Get(1, 6).CellType = TextCellType222
        Me.spdTitle_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 6).Value = "機器"
        Me.spdTitle_Sheet1.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(1, 7).Border = ComplexBorder22
        TextCellType223.MaxLength = 8
        Me.spdTitle_Sheet1.Cells.Get(1, 7).CellType = TextCellType223
        Me.spdTitle_Sheet1.Cells.Get(1, 7).Value = "製造者"
        Me.spdTitle_Sheet1.Cells.Get(2, 0).Border = ComplexBorder23
        Me.spdTitle_Sheet1.Cells.Get(2, 1).Border = ComplexBorder24
        Me.spdTitle_Sheet1.Cells.Get(2, 2).Border = ComplexBorder25
        Me.spdTitle_Sheet1.Cells.Get(2, 3).Border = ComplexBorder26
        Me.spdTitle_Sheet1.Cells.Get(2, 4).Border = ComplexBorder27
        Me.spdTitle_Sheet1.Cells.Get(2, 5).Border = ComplexBorder28
        Me.spdTitle_Sheet1.Cells.Get(2, 6).Border = ComplexBorder29
        TextCellType224.MaxLength = 60
        Me.spdTitle_Sheet1.Cells.Get(2, 6).CellType = TextCellType224
        Me.spdTitle_Sheet1.Cells.Get(2, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(2, 6).Value = "選定"
        Me.spdTitle_Sheet1.Cells.Get(2, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdTitle_Sheet1.Cells.Get(2, 7).Border = ComplexBorder30
        TextCellType225.MaxLength = 8
        Me.spdTitle_Sheet1.Cells.Get(2, 7).CellType = TextCellType225
        Me.spdTitle_Sheet1.Cells.Get(2, 7).Value = "情報"
        Me.spdTitle_Sheet1.Cells.Get(3, 0).Border = ComplexBorder31
        Me.spdTitle_Sheet1.Cells.Get(3, 1).Border = ComplexBorder32
        Me.spdTitle_Sheet1.Cells.Get(3, 2).Border = ComplexBorder33
        Me.spdTitle_Sheet1.Cells.Get(3, 3).Border = ComplexBorder34
        Me.spdTitle_Sheet1.Cells.Get(3, 4).Border = ComplexBorder35
        Me.spdTitle_Sheet1.Cells.Get(3, 5).Border = ComplexBorder36
        Me.spdTitle_Sheet1.Cells.Get(3, 6).Border = ComplexBorder37
        Me.spdTitle_Sheet1.Cells.Get(3, 7).Border = ComplexBorder38
        TextCellType226.MaxLength = 8
        Me.spdTitle_Sheet1.Cells.Get(3, 7).CellType = TextCellType226
        Me.spdTitle_Sheet1.Cells.Get(3, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdTitle_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdTitle_Sheet1.ColumnHeader.Rows.Get(0).Height = 0
        Me.spdTitle_Sheet1.ColumnHeader.Visible = False
        Me.spdTitle_Sheet1.Columns.Default.Resizable = False
        TextCellType14.ReadOnly = True
        TextCellType14.Static = True
        Me.spdTitle_Sheet1.Columns.Get(0).CellType = TextCellType14
        Me.spdTitle_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Columns.Get(0).Width = 35.0!
        TextCellType15.ReadOnly = True
        TextCellType15.Static = True
        Me.spdTitle_Sheet1.Columns.Get(1).CellType = TextCellType15
        Me.spdTitle_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Columns.Get(1).Width = 22.0!
        TextCellType16.ReadOnly = True
        TextCellType16.Static = True
        Me.spdTitle_Sheet1.Columns.Get(2).CellType = TextCellType16
        Me.spdTitle_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Columns.Get(2).Width = 49.0!
        TextCellType17.ReadOnly = True
        TextCellType17.Static = True
        Me.spdTitle_Sheet1.Columns.Get(3).CellType = TextCellType17
        Me.spdTitle_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Columns.Get(3).Width = 137.0!
        Me.spdTitle_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        TextCellType18.ReadOnly = True
        TextCellType18.Static = True
        Me.spdTitle_Sheet1.Columns.Get(6).CellType = TextCellType18
        Me.spdTitle_Sheet1.Columns.Get(6).Width = 40.0!
        TextCellType19.ReadOnly = True
        TextCellType19.Static = True
        Me.spdTitle_Sheet1.Columns.Get(7).CellType = TextCellType19
        Me.spdTitle_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Columns.Get(7).Width = 50.0!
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
        Me.cmdCLOSE.Text = "閉じる"
        Me.cmdCLOSE.UseVisualStyleBackColor = False
        '
        'frmMSelPrnRoomMKInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(619, 361)
        Me.ControlBox = False
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.stbHeading)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMSelPrnRoomMKInfo"
        Me.ShowIcon = False
        Me.Text = "frmMSelPrnRoomMKInfo"
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.Picture1.ResumeLayout(False)
        CType(Me.spdMRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdMRoom_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTitle_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Friend WithEvents spdMRoom As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdMRoom_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdTitle As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdTitle_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents cmdCLOSE As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
#End Region
End Class
