<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMSenzu
#Region "Windows Form Disigner で生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
		MyBase.New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents cmdCLOSE As System.Windows.Forms.Button
	Public WithEvents _optSeason_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optSeason_0 As System.Windows.Forms.RadioButton
	Public WithEvents Picture2 As System.Windows.Forms.Panel
	Public WithEvents _stbAirCond_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbAirCond_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbAirCond_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbAirCond_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbAirCond_Panel5 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbAirCond_Panel6 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stbAirCond As System.Windows.Forms.StatusStrip
	Public WithEvents lblWaitMessage As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530979258281250", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text397633530979258437500", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text622633530979258437500")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency696633530979258593750")
        Dim CurrencyCellType1 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text751633530979258750000")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency899633530979258750000")
        Dim CurrencyCellType2 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1182633530979258750000")
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder6 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder7 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, True, True, True)
        Dim LineBorder8 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim LineBorder9 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim LineBorder10 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim LineBorder11 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim LineBorder12 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim LineBorder13 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim LineBorder14 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim LineBorder15 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530979640625000", "DataAreaDefault")
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text397633530979640781250", "DataAreaDefault")
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text622633530979640781250")
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency696633530979640781250")
        Dim CurrencyCellType3 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text751633530979640781250")
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency899633530979640781250")
        Dim CurrencyCellType4 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1181633530979640781250")
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim LineBorder16 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder17 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder18 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder19 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder20 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder21 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMSenzu))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCLOSE = New System.Windows.Forms.Button()
        Me.Picture2 = New System.Windows.Forms.Panel()
        Me._optSeason_1 = New System.Windows.Forms.RadioButton()
        Me._optSeason_0 = New System.Windows.Forms.RadioButton()
        Me.spdAirCond_0 = New FarPoint.Win.Spread.FpSpread()
        Me.spdAirCond_0_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spdAirCond_1 = New FarPoint.Win.Spread.FpSpread()
        Me.spdAirCond_1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.stbAirCond = New System.Windows.Forms.StatusStrip()
        Me._stbAirCond_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbAirCond_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbAirCond_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbAirCond_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbAirCond_Panel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbAirCond_Panel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblWaitMessage = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.Picture2.SuspendLayout()
        CType(Me.spdAirCond_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdAirCond_0_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdAirCond_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdAirCond_1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stbAirCond.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCLOSE
        '
        Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCLOSE.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCLOSE.Location = New System.Drawing.Point(452, 0)
        Me.cmdCLOSE.Name = "cmdCLOSE"
        Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCLOSE.Size = New System.Drawing.Size(73, 23)
        Me.cmdCLOSE.TabIndex = 3
        Me.cmdCLOSE.Text = "閉じる"
        Me.cmdCLOSE.UseVisualStyleBackColor = False
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Controls.Add(Me._optSeason_1)
        Me.Picture2.Controls.Add(Me._optSeason_0)
        Me.Picture2.Controls.Add(Me.spdAirCond_0)
        Me.Picture2.Controls.Add(Me.spdAirCond_1)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(0, 23)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(593, 97)
        Me.Picture2.TabIndex = 7
        '
        '_optSeason_1
        '
        Me._optSeason_1.BackColor = System.Drawing.SystemColors.Control
        Me._optSeason_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSeason_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optSeason_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optSeason_1.Location = New System.Drawing.Point(72, 0)
        Me._optSeason_1.Name = "_optSeason_1"
        Me._optSeason_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSeason_1.Size = New System.Drawing.Size(57, 20)
        Me._optSeason_1.TabIndex = 1
        Me._optSeason_1.TabStop = True
        Me._optSeason_1.Text = "暖房"
        Me._optSeason_1.UseVisualStyleBackColor = False
        '
        '_optSeason_0
        '
        Me._optSeason_0.BackColor = System.Drawing.SystemColors.Control
        Me._optSeason_0.Checked = True
        Me._optSeason_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSeason_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optSeason_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optSeason_0.Location = New System.Drawing.Point(8, 0)
        Me._optSeason_0.Name = "_optSeason_0"
        Me._optSeason_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSeason_0.Size = New System.Drawing.Size(57, 20)
        Me._optSeason_0.TabIndex = 0
        Me._optSeason_0.TabStop = True
        Me._optSeason_0.Text = "冷房"
        Me._optSeason_0.UseVisualStyleBackColor = False
        '
        'spdAirCond_0
        '
        Me.spdAirCond_0.AccessibleDescription = "spdAirCond_0, Sheet1, Row 0, Column 0, "
        Me.spdAirCond_0.BackColor = System.Drawing.SystemColors.Control
        Me.spdAirCond_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdAirCond_0.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdAirCond_0.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdAirCond_0.Location = New System.Drawing.Point(1, 20)
        Me.spdAirCond_0.Name = "spdAirCond_0"
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle1.Locked = True
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType1.MaxLength = 60
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle2.Locked = True
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType2.MaxLength = 30
        NamedStyle5.CellType = TextCellType2
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.Renderer = TextCellType2
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CurrencyCellType1.CurrencySymbol = "\"
        CurrencyCellType1.DecimalPlaces = 1
        CurrencyCellType1.DecimalSeparator = "."
        CurrencyCellType1.MaximumValue = New Decimal(New Integer() {9999, 0, 0, 65536})
        CurrencyCellType1.MinimumValue = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        CurrencyCellType1.Separator = ","
        CurrencyCellType1.ShowCurrencySymbol = False
        NamedStyle6.CellType = CurrencyCellType1
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Renderer = CurrencyCellType1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        TextCellType3.MaxLength = 6
        NamedStyle7.CellType = TextCellType3
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.Renderer = TextCellType3
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CurrencyCellType2.CurrencySymbol = "\"
        CurrencyCellType2.DecimalPlaces = 4
        CurrencyCellType2.DecimalSeparator = "."
        CurrencyCellType2.MaximumValue = New Decimal(New Integer() {9, 0, 0, 0})
        CurrencyCellType2.MinimumValue = New Decimal(New Integer() {9, 0, 0, -2147483648})
        CurrencyCellType2.Separator = ","
        CurrencyCellType2.ShowCurrencySymbol = False
        NamedStyle8.CellType = CurrencyCellType2
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.Renderer = CurrencyCellType2
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdAirCond_0.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8, NamedStyle9})
        Me.spdAirCond_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdAirCond_0.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdAirCond_0.ScrollBarMaxAlign = False
        Me.spdAirCond_0.ScrollBarShowMax = False
        Me.spdAirCond_0.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
        Me.spdAirCond_0.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdAirCond_0_Sheet1})
        Me.spdAirCond_0.Size = New System.Drawing.Size(588, 68)
        Me.spdAirCond_0.TabIndex = 2
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdAirCond_0.TextTipAppearance = TipAppearance1
        Me.spdAirCond_0.SetViewportLeftColumn(0, 0, 6)
        Me.spdAirCond_0.SetActiveViewport(0, 0, -1)
        '
        'spdAirCond_0_Sheet1
        '
        Me.spdAirCond_0_Sheet1.Reset()
        Me.spdAirCond_0_Sheet1.SheetName = "Sheet1"
        Me.spdAirCond_0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdAirCond_0_Sheet1.ColumnCount = 6
        Me.spdAirCond_0_Sheet1.ColumnHeader.RowCount = 2
        Me.spdAirCond_0_Sheet1.RowCount = 9
        Me.spdAirCond_0_Sheet1.AutoCalculation = False
        Me.spdAirCond_0_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
        TextCellType4.Multiline = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType4
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "状  態  点"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder2
        TextCellType5.Multiline = True
        TextCellType5.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType5
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "ｔ(DB)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder3
        TextCellType6.Multiline = True
        TextCellType6.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType6
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "ＲＨ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[％]"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder4
        TextCellType7.Multiline = True
        TextCellType7.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType7
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "ｈ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kJ/kg(DA)]"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder5
        TextCellType8.Multiline = True
        TextCellType8.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType8
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "ｘ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kg/kg(DA)]"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = LineBorder6
        TextCellType9.Multiline = True
        TextCellType9.WordWrap = True
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType9
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "ＷＢ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.spdAirCond_0_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_0_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdAirCond_0_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_0_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdAirCond_0_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdAirCond_0_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spdAirCond_0_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdAirCond_0_Sheet1.ColumnHeader.Rows.Get(0).Height = 33.0!
        Me.spdAirCond_0_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
        Me.spdAirCond_0_Sheet1.Columns.Default.Resizable = False
        Me.spdAirCond_0_Sheet1.Columns.Get(0).StyleName = "Text622633530979258437500"
        Me.spdAirCond_0_Sheet1.Columns.Get(0).Width = 218.0!
        Me.spdAirCond_0_Sheet1.Columns.Get(1).StyleName = "Currency696633530979258593750"
        Me.spdAirCond_0_Sheet1.Columns.Get(1).Width = 53.0!
        Me.spdAirCond_0_Sheet1.Columns.Get(2).StyleName = "Text751633530979258750000"
        Me.spdAirCond_0_Sheet1.Columns.Get(2).Width = 36.0!
        Me.spdAirCond_0_Sheet1.Columns.Get(3).StyleName = "Currency696633530979258593750"
        Me.spdAirCond_0_Sheet1.Columns.Get(3).Width = 87.0!
        Me.spdAirCond_0_Sheet1.Columns.Get(4).StyleName = "Currency899633530979258750000"
        Me.spdAirCond_0_Sheet1.Columns.Get(4).Width = 87.0!
        Me.spdAirCond_0_Sheet1.Columns.Get(5).StyleName = "Text751633530979258750000"
        Me.spdAirCond_0_Sheet1.Columns.Get(5).Width = 53.0!
        Me.spdAirCond_0_Sheet1.DefaultStyleName = "Text397633530979258437500"
        Me.spdAirCond_0_Sheet1.FrozenColumnCount = 6
        Me.spdAirCond_0_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.spdAirCond_0_Sheet1.RowHeader.Cells.Get(0, 0).Border = LineBorder7
        Me.spdAirCond_0_Sheet1.RowHeader.Cells.Get(1, 0).Border = LineBorder8
        Me.spdAirCond_0_Sheet1.RowHeader.Cells.Get(2, 0).Border = LineBorder9
        Me.spdAirCond_0_Sheet1.RowHeader.Cells.Get(3, 0).Border = LineBorder10
        Me.spdAirCond_0_Sheet1.RowHeader.Cells.Get(4, 0).Border = LineBorder11
        Me.spdAirCond_0_Sheet1.RowHeader.Cells.Get(5, 0).Border = LineBorder12
        Me.spdAirCond_0_Sheet1.RowHeader.Cells.Get(6, 0).Border = LineBorder13
        Me.spdAirCond_0_Sheet1.RowHeader.Cells.Get(7, 0).Border = LineBorder14
        Me.spdAirCond_0_Sheet1.RowHeader.Cells.Get(8, 0).Border = LineBorder15
        Me.spdAirCond_0_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdAirCond_0_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdAirCond_0_Sheet1.Rows.Default.Height = 17.0!
        Me.spdAirCond_0_Sheet1.Rows.Default.Resizable = False
        Me.spdAirCond_0_Sheet1.Rows.Get(0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_0_Sheet1.Rows.Get(1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_0_Sheet1.Rows.Get(2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_0_Sheet1.Rows.Get(3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_0_Sheet1.Rows.Get(4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_0_Sheet1.Rows.Get(5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_0_Sheet1.Rows.Get(6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_0_Sheet1.Rows.Get(7).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_0_Sheet1.Rows.Get(8).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spdAirCond_1
        '
        Me.spdAirCond_1.AccessibleDescription = "spdAirCond_1, Sheet1, Row 0, Column 0, "
        Me.spdAirCond_1.BackColor = System.Drawing.SystemColors.Control
        Me.spdAirCond_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdAirCond_1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdAirCond_1.Location = New System.Drawing.Point(1, 20)
        Me.spdAirCond_1.Name = "spdAirCond_1"
        NamedStyle10.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.0!)
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle10.Locked = True
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.Parent = "DataAreaDefault"
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType10.MaxLength = 60
        NamedStyle11.CellType = TextCellType10
        NamedStyle11.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle11.Locked = True
        NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle11.Parent = "DataAreaDefault"
        NamedStyle11.Renderer = TextCellType10
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType11.MaxLength = 30
        NamedStyle12.CellType = TextCellType11
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle12.Renderer = TextCellType11
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CurrencyCellType3.CurrencySymbol = "\"
        CurrencyCellType3.DecimalPlaces = 1
        CurrencyCellType3.DecimalSeparator = "."
        CurrencyCellType3.MaximumValue = New Decimal(New Integer() {9999, 0, 0, 65536})
        CurrencyCellType3.MinimumValue = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        CurrencyCellType3.Separator = ","
        CurrencyCellType3.ShowCurrencySymbol = False
        NamedStyle13.CellType = CurrencyCellType3
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle13.Renderer = CurrencyCellType3
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        TextCellType12.MaxLength = 6
        NamedStyle14.CellType = TextCellType12
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle14.Renderer = TextCellType12
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CurrencyCellType4.CurrencySymbol = "\"
        CurrencyCellType4.DecimalPlaces = 4
        CurrencyCellType4.DecimalSeparator = "."
        CurrencyCellType4.MaximumValue = New Decimal(New Integer() {9, 0, 0, 0})
        CurrencyCellType4.MinimumValue = New Decimal(New Integer() {9, 0, 0, -2147483648})
        CurrencyCellType4.Separator = ","
        CurrencyCellType4.ShowCurrencySymbol = False
        NamedStyle15.CellType = CurrencyCellType4
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle15.Renderer = CurrencyCellType4
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        NamedStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdAirCond_1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle10, NamedStyle11, NamedStyle12, NamedStyle13, NamedStyle14, NamedStyle15, NamedStyle16})
        Me.spdAirCond_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdAirCond_1.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdAirCond_1.ScrollBarMaxAlign = False
        Me.spdAirCond_1.ScrollBarShowMax = False
        Me.spdAirCond_1.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
        Me.spdAirCond_1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdAirCond_1_Sheet1})
        Me.spdAirCond_1.Size = New System.Drawing.Size(588, 68)
        Me.spdAirCond_1.TabIndex = 3
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdAirCond_1.TextTipAppearance = TipAppearance2
        Me.spdAirCond_1.SetViewportLeftColumn(0, 0, 6)
        Me.spdAirCond_1.SetActiveViewport(0, 0, -1)
        '
        'spdAirCond_1_Sheet1
        '
        Me.spdAirCond_1_Sheet1.Reset()
        Me.spdAirCond_1_Sheet1.SheetName = "Sheet1"
        Me.spdAirCond_1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdAirCond_1_Sheet1.ColumnCount = 6
        Me.spdAirCond_1_Sheet1.ColumnHeader.RowCount = 2
        Me.spdAirCond_1_Sheet1.RowCount = 9
        Me.spdAirCond_1_Sheet1.AutoCalculation = False
        Me.spdAirCond_1_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder16
        TextCellType13.Multiline = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType13
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "状  態  点"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder17
        TextCellType14.Multiline = True
        TextCellType14.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType14
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "ｔ(DB)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder18
        TextCellType15.Multiline = True
        TextCellType15.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType15
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "ＲＨ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[％]"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder19
        TextCellType16.Multiline = True
        TextCellType16.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType16
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "ｈ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kJ/kg(DA)]"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder20
        TextCellType17.Multiline = True
        TextCellType17.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType17
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "ｘ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kg/kg(DA)]"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = LineBorder21
        TextCellType18.Multiline = True
        TextCellType18.WordWrap = True
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType18
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!)
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "ＷＢ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.spdAirCond_1_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdAirCond_1_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdAirCond_1_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdAirCond_1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdAirCond_1_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spdAirCond_1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdAirCond_1_Sheet1.ColumnHeader.Rows.Get(0).Height = 33.0!
        Me.spdAirCond_1_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
        Me.spdAirCond_1_Sheet1.Columns.Default.Resizable = False
        Me.spdAirCond_1_Sheet1.Columns.Get(0).StyleName = "Text622633530979640781250"
        Me.spdAirCond_1_Sheet1.Columns.Get(0).Width = 218.0!
        Me.spdAirCond_1_Sheet1.Columns.Get(1).StyleName = "Currency696633530979640781250"
        Me.spdAirCond_1_Sheet1.Columns.Get(1).Width = 53.0!
        Me.spdAirCond_1_Sheet1.Columns.Get(2).StyleName = "Text751633530979640781250"
        Me.spdAirCond_1_Sheet1.Columns.Get(2).Width = 36.0!
        Me.spdAirCond_1_Sheet1.Columns.Get(3).StyleName = "Currency696633530979640781250"
        Me.spdAirCond_1_Sheet1.Columns.Get(3).Width = 87.0!
        Me.spdAirCond_1_Sheet1.Columns.Get(4).StyleName = "Currency899633530979640781250"
        Me.spdAirCond_1_Sheet1.Columns.Get(4).Width = 87.0!
        Me.spdAirCond_1_Sheet1.Columns.Get(5).StyleName = "Text751633530979640781250"
        Me.spdAirCond_1_Sheet1.Columns.Get(5).Width = 53.0!
        Me.spdAirCond_1_Sheet1.DefaultStyleName = "Text397633530979640781250"
        Me.spdAirCond_1_Sheet1.FrozenColumnCount = 6
        Me.spdAirCond_1_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.spdAirCond_1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdAirCond_1_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdAirCond_1_Sheet1.Rows.Default.Height = 17.0!
        Me.spdAirCond_1_Sheet1.Rows.Default.Resizable = False
        Me.spdAirCond_1_Sheet1.Rows.Get(0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_1_Sheet1.Rows.Get(1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_1_Sheet1.Rows.Get(2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_1_Sheet1.Rows.Get(3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_1_Sheet1.Rows.Get(4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_1_Sheet1.Rows.Get(5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_1_Sheet1.Rows.Get(6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_1_Sheet1.Rows.Get(7).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_1_Sheet1.Rows.Get(8).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdAirCond_1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'stbAirCond
        '
        Me.stbAirCond.BackColor = System.Drawing.SystemColors.Control
        Me.stbAirCond.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbAirCond.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.stbAirCond.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbAirCond_Panel1, Me._stbAirCond_Panel2, Me._stbAirCond_Panel3, Me._stbAirCond_Panel4, Me._stbAirCond_Panel5, Me._stbAirCond_Panel6})
        Me.stbAirCond.Location = New System.Drawing.Point(0, 0)
        Me.stbAirCond.Name = "stbAirCond"
        Me.stbAirCond.Size = New System.Drawing.Size(593, 23)
        Me.stbAirCond.SizingGrip = False
        Me.stbAirCond.TabIndex = 6
        '
        '_stbAirCond_Panel1
        '
        Me._stbAirCond_Panel1.AutoSize = False
        Me._stbAirCond_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbAirCond_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbAirCond_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._stbAirCond_Panel1.Name = "_stbAirCond_Panel1"
        Me._stbAirCond_Panel1.Size = New System.Drawing.Size(114, 23)
        Me._stbAirCond_Panel1.Text = "冷房吹出温度差"
        Me._stbAirCond_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbAirCond_Panel1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbAirCond_Panel2
        '
        Me._stbAirCond_Panel2.AutoSize = False
        Me._stbAirCond_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbAirCond_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbAirCond_Panel2.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me._stbAirCond_Panel2.Name = "_stbAirCond_Panel2"
        Me._stbAirCond_Panel2.Size = New System.Drawing.Size(61, 22)
        Me._stbAirCond_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbAirCond_Panel2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbAirCond_Panel3
        '
        Me._stbAirCond_Panel3.AutoSize = False
        Me._stbAirCond_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbAirCond_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbAirCond_Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me._stbAirCond_Panel3.Name = "_stbAirCond_Panel3"
        Me._stbAirCond_Panel3.Size = New System.Drawing.Size(114, 23)
        Me._stbAirCond_Panel3.Text = "暖房吹出温度差"
        Me._stbAirCond_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbAirCond_Panel3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbAirCond_Panel4
        '
        Me._stbAirCond_Panel4.AutoSize = False
        Me._stbAirCond_Panel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbAirCond_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbAirCond_Panel4.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me._stbAirCond_Panel4.Name = "_stbAirCond_Panel4"
        Me._stbAirCond_Panel4.Size = New System.Drawing.Size(61, 22)
        Me._stbAirCond_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbAirCond_Panel4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbAirCond_Panel5
        '
        Me._stbAirCond_Panel5.AutoSize = False
        Me._stbAirCond_Panel5.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbAirCond_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbAirCond_Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me._stbAirCond_Panel5.Name = "_stbAirCond_Panel5"
        Me._stbAirCond_Panel5.Size = New System.Drawing.Size(20, 23)
        Me._stbAirCond_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbAirCond_Panel6
        '
        Me._stbAirCond_Panel6.AutoSize = False
        Me._stbAirCond_Panel6.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._stbAirCond_Panel6.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbAirCond_Panel6.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me._stbAirCond_Panel6.Name = "_stbAirCond_Panel6"
        Me._stbAirCond_Panel6.Size = New System.Drawing.Size(54, 22)
        Me._stbAirCond_Panel6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbAirCond_Panel6.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'lblWaitMessage
        '
        Me.lblWaitMessage.BackColor = System.Drawing.SystemColors.Control
        Me.lblWaitMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWaitMessage.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWaitMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWaitMessage.Location = New System.Drawing.Point(168, 24)
        Me.lblWaitMessage.Name = "lblWaitMessage"
        Me.lblWaitMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWaitMessage.Size = New System.Drawing.Size(173, 21)
        Me.lblWaitMessage.TabIndex = 5
        Me.lblWaitMessage.Text = "ただいま、描画中です。"
        Me.lblWaitMessage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblWaitMessage.Visible = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Picture1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 115)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(593, 205)
        Me.Panel1.TabIndex = 9
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, -2)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(594, 206)
        Me.Picture1.TabIndex = 10
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'frmMSenzu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCLOSE
        Me.ClientSize = New System.Drawing.Size(593, 320)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdCLOSE)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.stbAirCond)
        Me.Controls.Add(Me.lblWaitMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(76, 138)
        Me.Name = "frmMSenzu"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "湿り空気線図"
        Me.Picture2.ResumeLayout(False)
        CType(Me.spdAirCond_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdAirCond_0_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdAirCond_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdAirCond_1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stbAirCond.ResumeLayout(False)
        Me.stbAirCond.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents spdAirCond_1 As FarPoint.Win.Spread.FpSpread
	Friend WithEvents spdAirCond_1_Sheet1 As FarPoint.Win.Spread.SheetView
	Friend WithEvents spdAirCond_0 As FarPoint.Win.Spread.FpSpread
	Friend WithEvents spdAirCond_0_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
#End Region
End Class
