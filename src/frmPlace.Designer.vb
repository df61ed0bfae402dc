<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlace
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents _ControlSheet_1 As System.Windows.Forms.Panel
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Color82633530982624531250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530982624531250", "DataAreaDefault")
        Dim Text327633530982624531250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text327633530982624531250", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComboEx590633530982624687500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ComboEx590633530982624687500")
        Dim ComboBoxCellType1 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboEx683633530982624687500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ComboEx683633530982624687500")
        Dim ComboBoxCellType2 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboEx766633530982624687500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ComboEx766633530982624687500")
        Dim ComboBoxCellType3 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim Style1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim Static1003633530982624687500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1003633530982624687500")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, True, True, True)
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder6 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me._ControlSheet_1 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.spdRoundCond = New FarPoint.Win.Spread.FpSpread()
        Me.spdRoundCond_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me._ControlSheet_1.SuspendLayout()
        CType(Me.spdRoundCond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdRoundCond_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(500, 244)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 9
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(420, 244)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 8
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        '_ControlSheet_1
        '
        Me._ControlSheet_1.BackColor = System.Drawing.SystemColors.Control
        Me._ControlSheet_1.Controls.Add(Me.Label10)
        Me._ControlSheet_1.Controls.Add(Me.Label8)
        Me._ControlSheet_1.Controls.Add(Me.spdRoundCond)
        Me._ControlSheet_1.Controls.Add(Me.Label7)
        Me._ControlSheet_1.Controls.Add(Me.Label17)
        Me._ControlSheet_1.Controls.Add(Me.Label18)
        Me._ControlSheet_1.Controls.Add(Me.Label9)
        Me._ControlSheet_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._ControlSheet_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ControlSheet_1.Location = New System.Drawing.Point(4, 4)
        Me._ControlSheet_1.Name = "_ControlSheet_1"
        Me._ControlSheet_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ControlSheet_1.Size = New System.Drawing.Size(565, 229)
        Me._ControlSheet_1.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Yellow
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(272, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(30, 15)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "注）"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(295, 149)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(137, 34)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "例）百の位、四捨五入 　　　２３４５→２３００"
        '
        'spdRoundCond
        '
        Me.spdRoundCond.AccessibleDescription = "spdRoundCond, Sheet1, Row 0, Column 0, しない"
        Me.spdRoundCond.AutoClipboard = False
        Me.spdRoundCond.BackColor = System.Drawing.SystemColors.Control
        Me.spdRoundCond.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdRoundCond.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdRoundCond.Location = New System.Drawing.Point(12, 17)
        Me.spdRoundCond.Name = "spdRoundCond"
        Color82633530982624531250.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Color82633530982624531250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Color82633530982624531250.Locked = True
        Color82633530982624531250.NoteIndicatorColor = System.Drawing.Color.Red
        Color82633530982624531250.Parent = "DataAreaDefault"
        Color82633530982624531250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType1.MaxLength = 60
        Text327633530982624531250.CellType = TextCellType1
        Text327633530982624531250.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Text327633530982624531250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Text327633530982624531250.Locked = True
        Text327633530982624531250.NoteIndicatorColor = System.Drawing.Color.Red
        Text327633530982624531250.Parent = "DataAreaDefault"
        Text327633530982624531250.Renderer = TextCellType1
        Text327633530982624531250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        ComboBoxCellType1.AllowEditorVerticalAlign = True
        ComboBoxCellType1.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType1.Items = New String() {"しない", "３桁", "４桁", "５桁"}
        ComboEx590633530982624687500.CellType = ComboBoxCellType1
        ComboEx590633530982624687500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        ComboEx590633530982624687500.NoteIndicatorColor = System.Drawing.Color.Red
        ComboEx590633530982624687500.Renderer = ComboBoxCellType1
        ComboEx590633530982624687500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        ComboBoxCellType2.AllowEditorVerticalAlign = True
        ComboBoxCellType2.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType2.Items = New String() {"しない", "十の位", "百の位", "千の位"}
        ComboEx683633530982624687500.CellType = ComboBoxCellType2
        ComboEx683633530982624687500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        ComboEx683633530982624687500.NoteIndicatorColor = System.Drawing.Color.Red
        ComboEx683633530982624687500.Renderer = ComboBoxCellType2
        ComboEx683633530982624687500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        ComboBoxCellType3.AllowEditorVerticalAlign = True
        ComboBoxCellType3.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType3.Items = New String() {"四捨五入", "切り上げ"}
        ComboEx766633530982624687500.CellType = ComboBoxCellType3
        ComboEx766633530982624687500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        ComboEx766633530982624687500.NoteIndicatorColor = System.Drawing.Color.Red
        ComboEx766633530982624687500.Renderer = ComboBoxCellType3
        ComboEx766633530982624687500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Style1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Style1.Locked = False
        Style1.NoteIndicatorColor = System.Drawing.Color.Red
        Style1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType2.Static = True
        Static1003633530982624687500.CellType = TextCellType2
        Static1003633530982624687500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Static1003633530982624687500.Locked = False
        Static1003633530982624687500.NoteIndicatorColor = System.Drawing.Color.Red
        Static1003633530982624687500.Renderer = TextCellType2
        Static1003633530982624687500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdRoundCond.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633530982624531250, Text327633530982624531250, ComboEx590633530982624687500, ComboEx683633530982624687500, ComboEx766633530982624687500, Style1, Static1003633530982624687500})
        Me.spdRoundCond.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdRoundCond.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdRoundCond.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdRoundCond_Sheet1})
        Me.spdRoundCond.Size = New System.Drawing.Size(510, 79)
        Me.spdRoundCond.TabIndex = 8
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdRoundCond.TextTipAppearance = TipAppearance1
        Me.spdRoundCond.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdRoundCond.SetViewportTopRow(0, 0, 3)
        Me.spdRoundCond.SetActiveViewport(0, -1, 0)
        '
        'spdRoundCond_Sheet1
        '
        Me.spdRoundCond_Sheet1.Reset()
        Me.spdRoundCond_Sheet1.SheetName = "Sheet1"
        '新しい数式インスタンスを取得するには、GcSpread.Spread.4.NetまたはGcSpread.Sheet.4.Netを参照してください。
        Me.spdRoundCond_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdRoundCond_Sheet1.ColumnCount = 3
        Me.spdRoundCond_Sheet1.RowCount = 3
        Me.spdRoundCond_Sheet1.AutoCalculation = False
        Me.spdRoundCond_Sheet1.Cells.Get(0, 0).StyleName = "Static1003633530982624687500"
        Me.spdRoundCond_Sheet1.Cells.Get(0, 0).Value = "しない"
        Me.spdRoundCond_Sheet1.Cells.Get(0, 1).StyleName = "Static1003633530982624687500"
        Me.spdRoundCond_Sheet1.Cells.Get(0, 1).Value = "小数点以下１桁"
        Me.spdRoundCond_Sheet1.Cells.Get(0, 2).StyleName = "Style1"
        Me.spdRoundCond_Sheet1.Cells.Get(0, 2).Value = "四捨五入"
        Me.spdRoundCond_Sheet1.Cells.Get(1, 0).StyleName = "Style1"
        Me.spdRoundCond_Sheet1.Cells.Get(1, 0).Value = "３桁"
        Me.spdRoundCond_Sheet1.Cells.Get(1, 1).StyleName = "Style1"
        Me.spdRoundCond_Sheet1.Cells.Get(1, 1).Value = "しない"
        Me.spdRoundCond_Sheet1.Cells.Get(1, 2).StyleName = "Style1"
        Me.spdRoundCond_Sheet1.Cells.Get(1, 2).Value = "切り上げ"
        Me.spdRoundCond_Sheet1.Cells.Get(2, 0).StyleName = "Style1"
        Me.spdRoundCond_Sheet1.Cells.Get(2, 0).Value = "５桁"
        Me.spdRoundCond_Sheet1.Cells.Get(2, 1).StyleName = "Style1"
        Me.spdRoundCond_Sheet1.Cells.Get(2, 1).Value = "百の位"
        Me.spdRoundCond_Sheet1.Cells.Get(2, 2).StyleName = "Style1"
        Me.spdRoundCond_Sheet1.Cells.Get(2, 2).Value = "四捨五入"
        Me.spdRoundCond_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType3
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "有効数字"
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder2
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType4
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "位による"
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder3
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType5
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "丸めの仕方"
        Me.spdRoundCond_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdRoundCond_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdRoundCond_Sheet1.Columns.Default.Resizable = False
        Me.spdRoundCond_Sheet1.Columns.Get(0).Label = "有効数字"
        Me.spdRoundCond_Sheet1.Columns.Get(0).StyleName = "ComboEx590633530982624687500"
        Me.spdRoundCond_Sheet1.Columns.Get(0).Width = 87.0!
        Me.spdRoundCond_Sheet1.Columns.Get(1).Label = "位による"
        Me.spdRoundCond_Sheet1.Columns.Get(1).StyleName = "ComboEx683633530982624687500"
        Me.spdRoundCond_Sheet1.Columns.Get(1).Width = 106.0!
        Me.spdRoundCond_Sheet1.Columns.Get(2).Label = "丸めの仕方"
        Me.spdRoundCond_Sheet1.Columns.Get(2).StyleName = "ComboEx766633530982624687500"
        Me.spdRoundCond_Sheet1.Columns.Get(2).Width = 87.0!
        Me.spdRoundCond_Sheet1.DefaultStyleName = "Text327633530982624531250"
        Me.spdRoundCond_Sheet1.FrozenRowCount = 3
        Me.spdRoundCond_Sheet1.RowHeader.Cells.Get(0, 0).Border = LineBorder4
        Me.spdRoundCond_Sheet1.RowHeader.Cells.Get(0, 0).CellType = TextCellType6
        Me.spdRoundCond_Sheet1.RowHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdRoundCond_Sheet1.RowHeader.Cells.Get(0, 0).Value = "空調機器補正後能力"
        Me.spdRoundCond_Sheet1.RowHeader.Cells.Get(1, 0).Border = LineBorder5
        Me.spdRoundCond_Sheet1.RowHeader.Cells.Get(1, 0).CellType = TextCellType7
        Me.spdRoundCond_Sheet1.RowHeader.Cells.Get(1, 0).Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdRoundCond_Sheet1.RowHeader.Cells.Get(1, 0).Value = "ユニット形空調機の各室決定風量"
        Me.spdRoundCond_Sheet1.RowHeader.Cells.Get(2, 0).Border = LineBorder6
        Me.spdRoundCond_Sheet1.RowHeader.Cells.Get(2, 0).CellType = TextCellType8
        Me.spdRoundCond_Sheet1.RowHeader.Cells.Get(2, 0).Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdRoundCond_Sheet1.RowHeader.Cells.Get(2, 0).Value = "換気量計算の決定風量"
        Me.spdRoundCond_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdRoundCond_Sheet1.RowHeader.Columns.Get(0).Width = 228.0!
        Me.spdRoundCond_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdRoundCond_Sheet1.Rows.Default.Resizable = False
        Me.spdRoundCond_Sheet1.Rows.Get(0).Height = 19.0!
        Me.spdRoundCond_Sheet1.Rows.Get(0).Label = "空調機器補正後能力"
        Me.spdRoundCond_Sheet1.Rows.Get(1).Height = 19.0!
        Me.spdRoundCond_Sheet1.Rows.Get(1).Label = "ユニット形空調機の各室決定風量"
        Me.spdRoundCond_Sheet1.Rows.Get(2).Height = 19.0!
        Me.spdRoundCond_Sheet1.Rows.Get(2).Label = "換気量計算の決定風量"
        Me.spdRoundCond_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(276, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(241, 37)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "「位による」とは、選ばれた位未満を丸めることを意味します。"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(16, 116)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(241, 37)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "「有効数字」と「位による」の両方が有効なときは、「位による」が優先します。"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(32, 153)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(225, 33)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "例）有効数字３桁、百の位、切り上げ 　　　１２３０→１３００"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(304, 192)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(239, 35)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "ここの設定は、変更後に空調機器算定、 換気量計算をしたときに有効になります。"
        '
        'frmPlace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCANCEL
        Me.ClientSize = New System.Drawing.Size(576, 315)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me._ControlSheet_1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPlace"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "有効桁の設定"
        Me._ControlSheet_1.ResumeLayout(False)
        Me._ControlSheet_1.PerformLayout()
        CType(Me.spdRoundCond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdRoundCond_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents spdRoundCond As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdRoundCond_Sheet1 As FarPoint.Win.Spread.SheetView
#End Region
End Class
