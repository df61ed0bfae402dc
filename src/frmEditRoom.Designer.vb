Partial Class frmEditRoom
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color74633529454911875000", "DataAreaDefault")
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text295633529454911875000", "DataAreaDefault")
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text520633529454911875000")
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text685633529454912187500")
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ComboEx1004633529454912343750")
        Dim ComboBoxCellType11 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ComboEx1833633529454912343750")
        Dim ComboBoxCellType12 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number3700633529454912656250")
        Dim NumberCellType11 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Currency3756633529454912656250")
        Dim CurrencyCellType11 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Picture2 = New System.Windows.Forms.Panel()
        Me.cmdInpFile = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.cmdInsert = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.cmdPaste = New System.Windows.Forms.Button()
        Me.cmdOnd = New System.Windows.Forms.Button()
        Me.cmdInpRoom = New System.Windows.Forms.Button()
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog()
        Me.spdEditRoom = New FarPoint.Win.Spread.FpSpread()
        Me.PopupEditRoom = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PopupEditRoom_edit0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopupEditRoom_edit1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopupEditRoom_edit2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopupEditRoom_edit3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PopupEditRoom_edit4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.spdEditRoom_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Picture2.SuspendLayout()
        Me.Picture1.SuspendLayout()
        CType(Me.spdEditRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupEditRoom.SuspendLayout()
        CType(Me.spdEditRoom_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.Controls.Add(Me.cmdInpFile)
        Me.Picture2.Controls.Add(Me.cmdOK)
        Me.Picture2.Controls.Add(Me.cmdCancel)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture2.Location = New System.Drawing.Point(10, 330)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(579, 25)
        Me.Picture2.TabIndex = 13
        Me.Picture2.TabStop = True
        '
        'cmdInpFile
        '
        Me.cmdInpFile.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInpFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdInpFile.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdInpFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInpFile.Location = New System.Drawing.Point(0, 0)
        Me.cmdInpFile.Name = "cmdInpFile"
        Me.cmdInpFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdInpFile.Size = New System.Drawing.Size(137, 25)
        Me.cmdInpFile.TabIndex = 7
        Me.cmdInpFile.Text = "ファイルから読み込み"
        Me.cmdInpFile.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(392, 0)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(81, 25)
        Me.cmdOK.TabIndex = 8
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(496, 0)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.TabIndex = 9
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.cmdInsert)
        Me.Picture1.Controls.Add(Me.cmdDelete)
        Me.Picture1.Controls.Add(Me.cmdCopy)
        Me.Picture1.Controls.Add(Me.cmdPaste)
        Me.Picture1.Controls.Add(Me.cmdOnd)
        Me.Picture1.Controls.Add(Me.cmdInpRoom)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Location = New System.Drawing.Point(10, 14)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(613, 25)
        Me.Picture1.TabIndex = 14
        Me.Picture1.TabStop = True
        '
        'cmdInsert
        '
        Me.cmdInsert.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInsert.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdInsert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInsert.Location = New System.Drawing.Point(2, 0)
        Me.cmdInsert.Name = "cmdInsert"
        Me.cmdInsert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdInsert.Size = New System.Drawing.Size(57, 25)
        Me.cmdInsert.TabIndex = 0
        Me.cmdInsert.Text = "挿入"
        Me.cmdInsert.UseVisualStyleBackColor = False
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(66, 0)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(57, 25)
        Me.cmdDelete.TabIndex = 1
        Me.cmdDelete.Text = "削除"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdCopy
        '
        Me.cmdCopy.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCopy.Location = New System.Drawing.Point(130, 0)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCopy.Size = New System.Drawing.Size(57, 25)
        Me.cmdCopy.TabIndex = 2
        Me.cmdCopy.Text = "複写"
        Me.cmdCopy.UseVisualStyleBackColor = False
        '
        'cmdPaste
        '
        Me.cmdPaste.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPaste.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPaste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPaste.Location = New System.Drawing.Point(194, 0)
        Me.cmdPaste.Name = "cmdPaste"
        Me.cmdPaste.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPaste.Size = New System.Drawing.Size(57, 25)
        Me.cmdPaste.TabIndex = 3
        Me.cmdPaste.Text = "貼付"
        Me.cmdPaste.UseVisualStyleBackColor = False
        '
        'cmdOnd
        '
        Me.cmdOnd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOnd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOnd.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOnd.Location = New System.Drawing.Point(376, 0)
        Me.cmdOnd.Name = "cmdOnd"
        Me.cmdOnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOnd.Size = New System.Drawing.Size(114, 25)
        Me.cmdOnd.TabIndex = 4
        Me.cmdOnd.Text = "屋外温湿度条件"
        Me.cmdOnd.UseVisualStyleBackColor = False
        '
        'cmdInpRoom
        '
        Me.cmdInpRoom.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInpRoom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdInpRoom.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdInpRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInpRoom.Location = New System.Drawing.Point(496, 0)
        Me.cmdInpRoom.Name = "cmdInpRoom"
        Me.cmdInpRoom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdInpRoom.Size = New System.Drawing.Size(115, 25)
        Me.cmdInpRoom.TabIndex = 5
        Me.cmdInpRoom.Text = "各室別入力へ>>"
        Me.cmdInpRoom.UseVisualStyleBackColor = False
        '
        'spdEditRoom
        '
        Me.spdEditRoom.AccessibleDescription = "spdEditRoom, Sheet1, Row 0, Column 0, "
        Me.spdEditRoom.BackColor = System.Drawing.SystemColors.Control
        Me.spdEditRoom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdEditRoom.ButtonDrawMode = CType(4, FarPoint.Win.Spread.ButtonDrawModes)
        Me.spdEditRoom.ColumnSplitBoxPolicy = CType(1, FarPoint.Win.Spread.SplitBoxPolicy)
        Me.spdEditRoom.ContextMenuStrip = Me.PopupEditRoom
        Me.spdEditRoom.EditModeReplace = True
        Me.spdEditRoom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.spdEditRoom.Location = New System.Drawing.Point(12, 45)
        Me.spdEditRoom.Name = "spdEditRoom"
        NamedStyle3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Parent = "DataAreaDefault"
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType11.MaxLength = 60
        NamedStyle4.CellType = TextCellType11
        NamedStyle4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Parent = "DataAreaDefault"
        NamedStyle4.Renderer = TextCellType11
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType12.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AlphaNumeric
        TextCellType12.MaxLength = 2
        NamedStyle5.CellType = TextCellType12
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.Renderer = TextCellType12
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType13.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType13.MaxLength = 6
        NamedStyle6.CellType = TextCellType13
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Renderer = TextCellType13
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        ComboBoxCellType11.AllowEditorVerticalAlign = True
        ComboBoxCellType11.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType11.Items = New String() {"冷暖とも", "冷房のみ", "暖房のみ"}
        ComboBoxCellType11.MaxDrop = 6
        ComboBoxCellType11.MaxLength = 150
        NamedStyle7.CellType = ComboBoxCellType11
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.Renderer = ComboBoxCellType11
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        ComboBoxCellType12.AllowEditorVerticalAlign = True
        ComboBoxCellType12.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType12.Items = New String() {"（なし)", "N", "NNE", "NE", "ENE", "E", "ESE", "SE", "SSE", "S", "SSW", "SW", "WSW", "W", "WNW", "NW", "NNW"}
        ComboBoxCellType12.MaxDrop = 6
        ComboBoxCellType12.MaxLength = 150
        NamedStyle8.CellType = ComboBoxCellType12
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.Renderer = ComboBoxCellType12
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NumberCellType11.MaximumValue = 100.0R
        NumberCellType11.MinimumValue = 0.0R
        NamedStyle9.CellType = NumberCellType11
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.Renderer = NumberCellType11
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        CurrencyCellType11.DecimalPlaces = 1
        CurrencyCellType11.MaximumValue = New Decimal(New Integer() {999999, 0, 0, 65536})
        CurrencyCellType11.MinimumValue = New Decimal(New Integer() {0, 0, 0, 0})
        CurrencyCellType11.ShowCurrencySymbol = False
        NamedStyle10.CellType = CurrencyCellType11
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.Renderer = CurrencyCellType11
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spdEditRoom.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8, NamedStyle9, NamedStyle10})
        Me.spdEditRoom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdEditRoom.RowSplitBoxPolicy = CType(1, FarPoint.Win.Spread.SplitBoxPolicy)
        Me.spdEditRoom.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Both
        Me.spdEditRoom.SelectionBlockOptions = CType((FarPoint.Win.Spread.SelectionBlockOptions.Cells Or FarPoint.Win.Spread.SelectionBlockOptions.Rows), FarPoint.Win.Spread.SelectionBlockOptions)
        Me.spdEditRoom.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdEditRoom_Sheet1})
        Me.spdEditRoom.Size = New System.Drawing.Size(654, 274)
        Me.spdEditRoom.TabIndex = 12
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdEditRoom.TextTipAppearance = TipAppearance1
        Me.spdEditRoom.SetViewportLeftColumn(0, 0, 2)
        Me.spdEditRoom.SetActiveViewport(0, 0, -1)
        '
        'PopupEditRoom
        '
        Me.PopupEditRoom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopupEditRoom_edit0, Me.PopupEditRoom_edit1, Me.PopupEditRoom_edit2, Me.PopupEditRoom_edit3, Me.ToolStripSeparator1, Me.PopupEditRoom_edit4})
        Me.PopupEditRoom.Name = "PopupEditRoom"
        Me.PopupEditRoom.Size = New System.Drawing.Size(161, 120)
        '
        'PopupEditRoom_edit0
        '
        Me.PopupEditRoom_edit0.Name = "PopupEditRoom_edit0"
        Me.PopupEditRoom_edit0.Size = New System.Drawing.Size(160, 22)
        Me.PopupEditRoom_edit0.Text = "挿入"
        '
        'PopupEditRoom_edit1
        '
        Me.PopupEditRoom_edit1.Name = "PopupEditRoom_edit1"
        Me.PopupEditRoom_edit1.Size = New System.Drawing.Size(160, 22)
        Me.PopupEditRoom_edit1.Text = "削除"
        '
        'PopupEditRoom_edit2
        '
        Me.PopupEditRoom_edit2.Name = "PopupEditRoom_edit2"
        Me.PopupEditRoom_edit2.Size = New System.Drawing.Size(160, 22)
        Me.PopupEditRoom_edit2.Text = "複写"
        '
        'PopupEditRoom_edit3
        '
        Me.PopupEditRoom_edit3.Name = "PopupEditRoom_edit3"
        Me.PopupEditRoom_edit3.Size = New System.Drawing.Size(160, 22)
        Me.PopupEditRoom_edit3.Text = "貼付"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(157, 6)
        '
        'PopupEditRoom_edit4
        '
        Me.PopupEditRoom_edit4.Name = "PopupEditRoom_edit4"
        Me.PopupEditRoom_edit4.Size = New System.Drawing.Size(160, 22)
        Me.PopupEditRoom_edit4.Text = "各室別入力へ>>"
        '
        'spdEditRoom_Sheet1
        '
        Me.spdEditRoom_Sheet1.Reset()
        Me.spdEditRoom_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spdEditRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdEditRoom_Sheet1.ColumnCount = 89
        Me.spdEditRoom_Sheet1.AutoCalculation = False
        Me.spdEditRoom_Sheet1.Cells.Get(0, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(1, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(2, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(3, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(4, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(5, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(6, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(7, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(8, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(9, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(10, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(11, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(12, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(13, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(14, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(15, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(16, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(17, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(18, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(19, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(20, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(21, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(22, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(23, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(24, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(25, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(26, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(27, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(28, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(29, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(30, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(31, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(32, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(33, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(34, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(35, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(36, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(37, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(38, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(39, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(40, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(41, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(42, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(43, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(44, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(45, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(46, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(47, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(48, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(49, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(50, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(51, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(52, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(53, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(54, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(55, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(56, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(57, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(58, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(59, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(60, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(61, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(62, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(63, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(64, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(65, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(66, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(67, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(68, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(69, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(70, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(71, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(72, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(73, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(74, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(75, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(76, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(77, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(78, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(79, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(80, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(81, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(82, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(83, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(84, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(85, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(86, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(87, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(88, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(89, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(90, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(91, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(92, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(93, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(94, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(95, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(96, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(97, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(98, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(99, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(100, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(101, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(102, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(103, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(104, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(105, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(106, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(107, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(108, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(109, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(110, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(111, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(112, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(113, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(114, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(115, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(116, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(117, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(118, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(119, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(120, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(121, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(122, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(123, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(124, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(125, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(126, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(127, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(128, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(129, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(130, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(131, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(132, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(133, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(134, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(135, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(136, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(137, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(138, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(139, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(140, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(141, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(142, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(143, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(144, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(145, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(146, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(147, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(148, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(149, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(150, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(151, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(152, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(153, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(154, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(155, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(156, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(157, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(158, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(159, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(160, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(161, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(162, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(163, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(164, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(165, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(166, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(167, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(168, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(169, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(170, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(171, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(172, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(173, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(174, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(175, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(176, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(177, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(178, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(179, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(180, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(181, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(182, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(183, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(184, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(185, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(186, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(187, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(188, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(189, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(190, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(191, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(192, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(193, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(194, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(195, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(196, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(197, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(198, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(199, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(200, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(201, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(202, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(203, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(204, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(205, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(206, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(207, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(208, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(209, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(210, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(211, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(212, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(213, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(214, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(215, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(216, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(217, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(218, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(219, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(220, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(221, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(222, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(223, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(224, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(225, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(226, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(227, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(228, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(229, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(230, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(231, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(232, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(233, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(234, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(235, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(236, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(237, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(238, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(239, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(240, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(241, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(242, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(243, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(244, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(245, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(246, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(247, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(248, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(249, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(250, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(251, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(252, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(253, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(254, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(255, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(256, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(257, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(258, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(259, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(260, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(261, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(262, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(263, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(264, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(265, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(266, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(267, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(268, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(269, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(270, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(271, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(272, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(273, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(274, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(275, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(276, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(277, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(278, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(279, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(280, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(281, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(282, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(283, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(284, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(285, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(286, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(287, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(288, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(289, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(290, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(291, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(292, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(293, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(294, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(295, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(296, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(297, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(298, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(299, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(300, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(301, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(302, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(303, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(304, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(305, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(306, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(307, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(308, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(309, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(310, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(311, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(312, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(313, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(314, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(315, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(316, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(317, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(318, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(319, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(320, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(321, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(322, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(323, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(324, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(325, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(326, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(327, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(328, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(329, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(330, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(331, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(332, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(333, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(334, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(335, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(336, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(337, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(338, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(339, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(340, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(341, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(342, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(343, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(344, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(345, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(346, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(347, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(348, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(349, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(350, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(351, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(352, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(353, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(354, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(355, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(356, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(357, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(358, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(359, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(360, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(361, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(362, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(363, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(364, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(365, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(366, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(367, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(368, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(369, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(370, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(371, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(372, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(373, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(374, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(375, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(376, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(377, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(378, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(379, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(380, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(381, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(382, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(383, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(384, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(385, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(386, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(387, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(388, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(389, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(390, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(391, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(392, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(393, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(394, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(395, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(396, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(397, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(398, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(399, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(400, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(401, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(402, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(403, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(404, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(405, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(406, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(407, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(408, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(409, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(410, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(411, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(412, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(413, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(414, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(415, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(416, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(417, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(418, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(419, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(420, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(421, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(422, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(423, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(424, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(425, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(426, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(427, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(428, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(429, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(430, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(431, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(432, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(433, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(434, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(435, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(436, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(437, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(438, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(439, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(440, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(441, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(442, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(443, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(444, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(445, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(446, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(447, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(448, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(449, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(450, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(451, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(452, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(453, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(454, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(455, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(456, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(457, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(458, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(459, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(460, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(461, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(462, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(463, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(464, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(465, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(466, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(467, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(468, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(469, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(470, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(471, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(472, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(473, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(474, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(475, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(476, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(477, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(478, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(479, 10).Value = -1
        Me.spdEditRoom_Sheet1.Cells.Get(480, 10).Value = -1
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
#End Region
End Class
