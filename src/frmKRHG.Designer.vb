<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKRHG
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form により dispose されるコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
    Public WithEvents picUNIT As System.Windows.Forms.PictureBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCLOSE As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Dim StyleInfo As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530265763281250", "DataAreaDefault")
        Dim StyleInfo1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text398633530265763281250", "DataAreaDefault")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim StyleInfo2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font602633530265763281250")
        Dim StyleInfo3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static664633530265763281250")
        Dim BevelBorder4 As FarPoint.Win.BevelBorder = New FarPoint.Win.BevelBorder(CType(1, FarPoint.Win.BevelBorderType), System.Drawing.SystemColors.ControlLightLight, System.Drawing.Color.Empty)
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim StyleInfo4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font727633530265763437500")
        Dim StyleInfo5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx794633530265763437500")
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim StyleInfo6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static834633530265763437500")
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))))
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim StyleInfo7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx952633530265763437500")
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim StyleInfo8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static992633530265763437500")
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim StyleInfo9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("BorderEx1110633530265763437500")
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black))
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Black))
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim StyleInfo10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530266156250000", "DataAreaDefault")
        Dim StyleInfo11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text325633530266156250000", "DataAreaDefault")
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim StyleInfo12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static560633530266156250000")
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picUNIT = New System.Windows.Forms.PictureBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCLOSE = New System.Windows.Forms.Button()
        Me.vaSpread0 = New FarPoint.Win.Spread.FpSpread()
        Me.vaSpread0_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.vaSpread1 = New FarPoint.Win.Spread.FpSpread()
        Me.vaSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.picUNIT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread0_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'picUNIT
        Me.picUNIT.BackColor = System.Drawing.SystemColors.Control
        Me.picUNIT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picUNIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUNIT.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.picUNIT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picUNIT.Location = New System.Drawing.Point(113, 55)
        Me.picUNIT.Name = "picUNIT"
        Me.picUNIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUNIT.Size = New System.Drawing.Size(50, 18)
        Me.picUNIT.TabIndex = 4
        Me.picUNIT.TabStop = False
        Me.picUNIT.Tag = "2"
        'cmdOK
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(393, 145)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(65, 26)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        'cmdCLOSE
        Me.cmdCLOSE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCLOSE.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCLOSE.Location = New System.Drawing.Point(464, 145)
        Me.cmdCLOSE.Name = "cmdCLOSE"
        Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCLOSE.Size = New System.Drawing.Size(65, 26)
        Me.cmdCLOSE.TabIndex = 2
        Me.cmdCLOSE.Text = "閉じる"
        Me.cmdCLOSE.UseVisualStyleBackColor = False
        'vaSpread0
        Me.vaSpread0.AccessibleDescription = "vaSpread0, Sheet1, Row 0, Column 0,  発電機定格出力 [kVA]      "
        Me.vaSpread0.AutoClipboard = False
        Me.vaSpread0.BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vaSpread0.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.vaSpread0.Location = New System.Drawing.Point(6, 12)
        Me.vaSpread0.MoveActiveOnFocus = False
        Me.vaSpread0.Name = "vaSpread0"
        StyleInfo.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        StyleInfo.Parent = "DataAreaDefault"
        TextCellType4.MaxLength = 60
        StyleInfo1.CellType = TextCellType4
        StyleInfo1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        StyleInfo1.Parent = "DataAreaDefault"
        StyleInfo2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        StyleInfo2.Locked = True
        StyleInfo3.Border = BevelBorder4
        TextCellType1.Static = True
        StyleInfo3.CellType = TextCellType1
        StyleInfo3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        StyleInfo3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        StyleInfo3.Locked = True
        StyleInfo3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        StyleInfo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        StyleInfo5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo5.Border = ComplexBorder1
        StyleInfo5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo6.Border = ComplexBorder2
        TextCellType2.Static = True
        StyleInfo6.CellType = TextCellType2
        StyleInfo6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        StyleInfo6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        StyleInfo7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo7.Border = ComplexBorder3
        StyleInfo7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleInfo8.Border = ComplexBorder4
        TextCellType3.Static = True
        StyleInfo8.CellType = TextCellType3
        StyleInfo8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        StyleInfo8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        StyleInfo8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        StyleInfo9.Border = ComplexBorder5
        Me.vaSpread0.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {StyleInfo, StyleInfo1, StyleInfo2, StyleInfo3, StyleInfo4, StyleInfo5, StyleInfo6, StyleInfo7, StyleInfo8, StyleInfo9})
        Me.vaSpread0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vaSpread0.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.vaSpread0.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread0_Sheet1})
        Me.vaSpread0.Size = New System.Drawing.Size(159, 62)
        Me.vaSpread0.TabIndex = 5
        Me.vaSpread0.TabStop = False
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.vaSpread0.TextTipAppearance = TipAppearance1
        Me.vaSpread0.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        'vaSpread0_Sheet1
        Me.vaSpread0_Sheet1.Reset()
        Me.vaSpread0_Sheet1.SheetName = "Sheet1"
        Me.vaSpread0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.vaSpread0_Sheet1.ColumnCount = 1
        Me.vaSpread0_Sheet1.RowCount = 3
        Me.vaSpread0_Sheet1.AllowNoteEdit = True
        Me.vaSpread0_Sheet1.AutoCalculation = False
        Me.vaSpread0_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread0_Sheet1.Cells.Get(0, 0).Border = ComplexBorder6
        TextCellType5.Static = True
        Me.vaSpread0_Sheet1.Cells.Get(0, 0).CellType = TextCellType5
        Me.vaSpread0_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread0_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.vaSpread0_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaSpread0_Sheet1.Cells.Get(0, 0).Value = " 発電機定格出力 [kVA]      "
        Me.vaSpread0_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread0_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread0_Sheet1.Cells.Get(1, 0).Border = ComplexBorder7
        TextCellType6.Static = True
        Me.vaSpread0_Sheet1.Cells.Get(1, 0).CellType = TextCellType6
        Me.vaSpread0_Sheet1.Cells.Get(1, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread0_Sheet1.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.vaSpread0_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaSpread0_Sheet1.Cells.Get(1, 0).Locked = True
        Me.vaSpread0_Sheet1.Cells.Get(1, 0).Value = " 発熱量（ＨＧ）     [kW]    "
        Me.vaSpread0_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread0_Sheet1.Cells.Get(2, 0).BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread0_Sheet1.Cells.Get(2, 0).Border = ComplexBorder8
        TextCellType7.Static = True
        Me.vaSpread0_Sheet1.Cells.Get(2, 0).CellType = TextCellType7
        Me.vaSpread0_Sheet1.Cells.Get(2, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread0_Sheet1.Cells.Get(2, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.vaSpread0_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaSpread0_Sheet1.Cells.Get(2, 0).Value = " 空気量（Ｖ）              "
        Me.vaSpread0_Sheet1.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread0_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.vaSpread0_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.vaSpread0_Sheet1.Columns.Default.Resizable = False
        Me.vaSpread0_Sheet1.Columns.Get(0).StyleName = "Static664633530265763281250"
        Me.vaSpread0_Sheet1.Columns.Get(0).Width = 200.0!
        Me.vaSpread0_Sheet1.DefaultStyleName = "Text398633530265763281250"
        Me.vaSpread0_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.vaSpread0_Sheet1.RowHeader.Columns.Default.Resizable = True
        Me.vaSpread0_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.vaSpread0_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.vaSpread0_Sheet1.Rows.Default.Resizable = False
        Me.vaSpread0_Sheet1.Rows.Get(0).StyleName = "Font727633530265763437500"
        Me.vaSpread0_Sheet1.Rows.Get(1).StyleName = "Font727633530265763437500"
        Me.vaSpread0_Sheet1.Rows.Get(2).StyleName = "Font727633530265763437500"
        Me.vaSpread0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'Formulas and custom names must be loaded with A1 reference style
        'vaSpread1
        Me.vaSpread1.AccessibleDescription = "vaSpread1, Sheet1, Row 0, Column 0, "
        Me.vaSpread1.AutoClipboard = False
        Me.vaSpread1.BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vaSpread1.ColumnSplitBoxPolicy = CType(1, FarPoint.Win.Spread.SplitBoxPolicy)
        Me.vaSpread1.Location = New System.Drawing.Point(164, 12)
        Me.vaSpread1.Name = "vaSpread1"
        StyleInfo10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        StyleInfo10.Locked = True
        StyleInfo10.Parent = "DataAreaDefault"
        TextCellType8.MaxLength = 60
        StyleInfo11.CellType = TextCellType8
        StyleInfo11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        StyleInfo11.Locked = True
        StyleInfo11.Parent = "DataAreaDefault"
        TextCellType9.Static = True
        StyleInfo12.CellType = TextCellType9
        StyleInfo12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        StyleInfo12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {StyleInfo10, StyleInfo11, StyleInfo12})
        Me.vaSpread1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vaSpread1.RowSplitBoxPolicy = CType(1, FarPoint.Win.Spread.SplitBoxPolicy)
        Me.vaSpread1.ScrollBarTrackPolicy = CType(2, FarPoint.Win.Spread.ScrollBarTrackPolicy)
        Me.vaSpread1.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.vaSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread1_Sheet1})
        Me.vaSpread1.Size = New System.Drawing.Size(371, 79)
        Me.vaSpread1.TabIndex = 0
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.vaSpread1.TextTipAppearance = TipAppearance2
        Me.vaSpread1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        'vaSpread1_Sheet1
        Me.vaSpread1_Sheet1.Reset()
        Me.vaSpread1_Sheet1.SheetName = "Sheet1"
        Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.vaSpread1_Sheet1.ColumnCount = 12
        Me.vaSpread1_Sheet1.RowCount = 3
        Me.vaSpread1_Sheet1.AllowNoteEdit = True
        Me.vaSpread1_Sheet1.AutoCalculation = False
        Me.vaSpread1_Sheet1.Cells.Get(0, 0).Value = "37.5"
        Me.vaSpread1_Sheet1.Cells.Get(0, 1).Value = "50"
        Me.vaSpread1_Sheet1.Cells.Get(0, 2).Value = "62.5"
        Me.vaSpread1_Sheet1.Cells.Get(0, 3).Value = "75"
        Me.vaSpread1_Sheet1.Cells.Get(0, 4).Value = "100"
        Me.vaSpread1_Sheet1.Cells.Get(0, 5).Value = "125"
        Me.vaSpread1_Sheet1.Cells.Get(0, 6).Value = "150"
        Me.vaSpread1_Sheet1.Cells.Get(0, 7).Value = "200"
        Me.vaSpread1_Sheet1.Cells.Get(0, 8).Value = "250"
        Me.vaSpread1_Sheet1.Cells.Get(0, 9).Value = "300"
        Me.vaSpread1_Sheet1.Cells.Get(0, 10).Value = "375"
        Me.vaSpread1_Sheet1.Cells.Get(0, 11).Value = "500"
        Me.vaSpread1_Sheet1.Cells.Get(1, 0).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Cells.Get(1, 0).Value = "12.5"
        Me.vaSpread1_Sheet1.Cells.Get(1, 1).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Cells.Get(1, 1).Value = "15.5"
        Me.vaSpread1_Sheet1.Cells.Get(1, 2).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Cells.Get(1, 2).Value = "18.5"
        Me.vaSpread1_Sheet1.Cells.Get(1, 3).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Cells.Get(1, 3).Value = "21.3"
        Me.vaSpread1_Sheet1.Cells.Get(1, 4).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Cells.Get(1, 4).Value = "26.9"
        Me.vaSpread1_Sheet1.Cells.Get(1, 5).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Cells.Get(1, 5).Value = "32.2"
        Me.vaSpread1_Sheet1.Cells.Get(1, 6).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Cells.Get(1, 6).Value = "37.6"
        Me.vaSpread1_Sheet1.Cells.Get(1, 7).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Cells.Get(1, 7).Value = "47.9"
        Me.vaSpread1_Sheet1.Cells.Get(1, 8).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Cells.Get(1, 8).Value = "53.8"
        Me.vaSpread1_Sheet1.Cells.Get(1, 9).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Cells.Get(1, 9).Value = "62.5"
        Me.vaSpread1_Sheet1.Cells.Get(1, 10).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Cells.Get(1, 10).Value = "71.6"
        Me.vaSpread1_Sheet1.Cells.Get(1, 11).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Cells.Get(1, 11).Value = "91.7"
        Me.vaSpread1_Sheet1.Cells.Get(2, 0).Value = "300"
        Me.vaSpread1_Sheet1.Cells.Get(2, 1).Value = "400"
        Me.vaSpread1_Sheet1.Cells.Get(2, 2).Value = "490"
        Me.vaSpread1_Sheet1.Cells.Get(2, 3).Value = "600"
        Me.vaSpread1_Sheet1.Cells.Get(2, 4).Value = "760"
        Me.vaSpread1_Sheet1.Cells.Get(2, 5).Value = "940"
        Me.vaSpread1_Sheet1.Cells.Get(2, 6).Value = "1260"
        Me.vaSpread1_Sheet1.Cells.Get(2, 7).Value = "1670"
        Me.vaSpread1_Sheet1.Cells.Get(2, 8).Value = "1860"
        Me.vaSpread1_Sheet1.Cells.Get(2, 9).Value = "2210"
        Me.vaSpread1_Sheet1.Cells.Get(2, 10).Value = "2540"
        Me.vaSpread1_Sheet1.Cells.Get(2, 11).Value = "3360"
        Me.vaSpread1_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.vaSpread1_Sheet1.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.Columns.Default.Width = 41.0!
        Me.vaSpread1_Sheet1.Columns.Get(0).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Columns.Get(1).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Columns.Get(2).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Columns.Get(3).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Columns.Get(4).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Columns.Get(5).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Columns.Get(6).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Columns.Get(7).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Columns.Get(8).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Columns.Get(9).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Columns.Get(10).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.Columns.Get(11).StyleName = "Static560633530266156250000"
        Me.vaSpread1_Sheet1.DefaultStyleName = "Text325633530266156250000"
        Me.vaSpread1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.vaSpread1_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.vaSpread1_Sheet1.Rows.Default.Resizable = False
        Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'Formulas and custom names must be loaded with A1 reference style
        'frmKRHG
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCLOSE
        Me.ClientSize = New System.Drawing.Size(538, 185)
        Me.ControlBox = False
        Me.Controls.Add(Me.picUNIT)
        Me.Controls.Add(Me.vaSpread1)
        Me.Controls.Add(Me.vaSpread0)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCLOSE)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(231, 274)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(546, 193)
        Me.Name = "frmKRHG"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "発電装置の発熱量と燃焼空気量（ディーゼル機関）"
        CType(Me.picUNIT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread0_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents vaSpread0 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaSpread0_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents vaSpread1 As FarPoint.Win.Spread.FpSpread
	Friend WithEvents vaSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
#End Region
End Class
