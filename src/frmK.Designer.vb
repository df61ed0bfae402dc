<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmK
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は、Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529464816718750", "DataAreaDefault")
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text379633529464816718750", "DataAreaDefault")
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text622633529464816718750")
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529465140937500", "DataAreaDefault")
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text320633529465140937500", "DataAreaDefault")
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text592633529465141093750")
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.vaSpread1 = New FarPoint.Win.Spread.FpSpread()
        Me.vaSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.vaSpread2 = New FarPoint.Win.Spread.FpSpread()
        Me.vaSpread2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(360, 344)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(440, 344)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 2
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1.Location = New System.Drawing.Point(16, 4)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(497, 23)
        Me.Combo1.TabIndex = 3
        '
        'vaSpread1
        '
        Me.vaSpread1.AccessibleDescription = "vaSpread1, Sheet1, Row 0, Column 0, "
        Me.vaSpread1.BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vaSpread1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.vaSpread1.Location = New System.Drawing.Point(16, 117)
        Me.vaSpread1.Name = "vaSpread1"
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.Locked = True
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType9.MaxLength = 60
        NamedStyle4.CellType = TextCellType9
        NamedStyle4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle4.Locked = True
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Parent = "DataAreaDefault"
        NamedStyle4.Renderer = TextCellType9
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType10.MaxLength = 60
        NamedStyle7.CellType = TextCellType10
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.Renderer = TextCellType10
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaSpread1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle4, NamedStyle7})
        Me.vaSpread1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vaSpread1.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Rows
        Me.vaSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread1_Sheet1})
        Me.vaSpread1.Size = New System.Drawing.Size(498, 206)
        Me.vaSpread1.TabIndex = 0
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.vaSpread1.TextTipAppearance = TipAppearance1
        Me.vaSpread1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        '
        'vaSpread1_Sheet1
        '
        Me.vaSpread1_Sheet1.Reset()
        Me.vaSpread1_Sheet1.SheetName = "Sheet1"
        Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaSpread1_Sheet1.ColumnCount = 7
        Me.vaSpread1_Sheet1.RowCount = 48
        Me.vaSpread1_Sheet1.AutoCalculation = False
        Me.vaSpread1_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
        Me.vaSpread1_Sheet1.ColumnHeader.Visible = False
        Me.vaSpread1_Sheet1.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.Columns.Get(0).StyleName = "Text622633529464816718750"
        Me.vaSpread1_Sheet1.Columns.Get(0).Width = 33.0!
        Me.vaSpread1_Sheet1.Columns.Get(1).StyleName = "Text622633529464816718750"
        Me.vaSpread1_Sheet1.Columns.Get(1).Width = 33.0!
        Me.vaSpread1_Sheet1.Columns.Get(2).StyleName = "Text622633529464816718750"
        Me.vaSpread1_Sheet1.Columns.Get(2).Width = 33.0!
        Me.vaSpread1_Sheet1.Columns.Get(3).StyleName = "Text622633529464816718750"
        Me.vaSpread1_Sheet1.Columns.Get(3).Width = 33.0!
        Me.vaSpread1_Sheet1.Columns.Get(4).Width = 173.0!
        Me.vaSpread1_Sheet1.Columns.Get(5).Visible = False
        Me.vaSpread1_Sheet1.Columns.Get(5).Width = 0.0!
        Me.vaSpread1_Sheet1.Columns.Get(6).Visible = False
        Me.vaSpread1_Sheet1.Columns.Get(6).Width = 0.0!
        Me.vaSpread1_Sheet1.DefaultStyleName = "Text379633529464816718750"
        Me.vaSpread1_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.vaSpread1_Sheet1.RowHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
        Me.vaSpread1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.RowHeader.Columns.Get(0).Width = 191.0!
        Me.vaSpread1_Sheet1.RowHeader.DefaultStyle.Border = LineBorder1
        Me.vaSpread1_Sheet1.RowHeader.DefaultStyle.CellType = TextCellType1
        Me.vaSpread1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread1_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaSpread1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
        Me.vaSpread1_Sheet1.RowHeader.DefaultStyle.Renderer = TextCellType1
        Me.vaSpread1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaSpread1_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.vaSpread1_Sheet1.Rows.Default.Height = 13.0!
        Me.vaSpread1_Sheet1.Rows.Default.Resizable = False
        Me.vaSpread1_Sheet1.Rows.Get(0).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(1).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(2).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(3).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(4).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(5).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(6).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(7).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(8).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(9).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(10).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(11).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(12).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(13).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(14).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(15).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(16).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(17).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(18).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(19).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(20).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(21).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(22).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(23).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(24).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(25).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(26).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(27).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(28).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(29).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(30).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(31).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(32).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(33).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(34).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(35).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(36).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(37).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(38).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(39).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(40).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(41).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(42).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(43).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(44).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(45).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(46).Height = 17.0!
        Me.vaSpread1_Sheet1.Rows.Get(47).Height = 17.0!
        Me.vaSpread1_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.vaSpread1_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'vaSpread2
        '
        Me.vaSpread2.AccessibleDescription = "vaSpread2, Sheet1, Row 0, Column 0, "
        Me.vaSpread2.AutoClipboard = False
        Me.vaSpread2.BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vaSpread2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.vaSpread2.Location = New System.Drawing.Point(16, 33)
        Me.vaSpread2.MoveActiveOnFocus = False
        Me.vaSpread2.Name = "vaSpread2"
        NamedStyle13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle13.Parent = "DataAreaDefault"
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType11.MaxLength = 60
        NamedStyle16.CellType = TextCellType11
        NamedStyle16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle16.Parent = "DataAreaDefault"
        NamedStyle16.Renderer = TextCellType11
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType12.MaxLength = 2
        NamedStyle19.CellType = TextCellType12
        NamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle19.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle19.Renderer = TextCellType12
        NamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaSpread2.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle13, NamedStyle16, NamedStyle19})
        Me.vaSpread2.RetainSelectionBlock = False
        Me.vaSpread2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vaSpread2.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.vaSpread2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread2_Sheet1})
        Me.vaSpread2.Size = New System.Drawing.Size(498, 90)
        Me.vaSpread2.TabIndex = 5
        Me.vaSpread2.TabStop = False
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.vaSpread2.TextTipAppearance = TipAppearance2
        Me.vaSpread2.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        '
        'vaSpread2_Sheet1
        '
        Me.vaSpread2_Sheet1.Reset()
        Me.vaSpread2_Sheet1.SheetName = "Sheet1"
        Me.vaSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaSpread2_Sheet1.ColumnCount = 6
        Me.vaSpread2_Sheet1.ColumnHeader.RowCount = 2
        Me.vaSpread2_Sheet1.RowCount = 1
        Me.vaSpread2_Sheet1.AutoCalculation = False
        Me.vaSpread2_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "室名 "
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType4.Multiline = True
        TextCellType4.WordWrap = True
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType4
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "自  然  換  気 "
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        TextCellType5.Multiline = True
        TextCellType5.WordWrap = True
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType5
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "第  一  種  換  気 "
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType6.Multiline = True
        TextCellType6.WordWrap = True
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType6
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "第  二  種  換  気 "
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType7.Multiline = True
        TextCellType7.WordWrap = True
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType7
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "第  三  種  換  気 "
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = LineBorder2
        TextCellType8.Multiline = True
        TextCellType8.WordWrap = True
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType8
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "換気回数 [回/h]"
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread2_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.vaSpread2_Sheet1.ColumnHeader.DefaultStyle.Border = LineBorder3
        TextCellType13.Multiline = True
        Me.vaSpread2_Sheet1.ColumnHeader.DefaultStyle.CellType = TextCellType13
        Me.vaSpread2_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread2_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaSpread2_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaSpread2_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.vaSpread2_Sheet1.ColumnHeader.DefaultStyle.Renderer = TextCellType13
        Me.vaSpread2_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaSpread2_Sheet1.ColumnHeader.Rows.Get(0).Height = 86.0!
        Me.vaSpread2_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
        Me.vaSpread2_Sheet1.Columns.Default.Resizable = False
        Me.vaSpread2_Sheet1.Columns.Get(0).Width = 191.0!
        Me.vaSpread2_Sheet1.Columns.Get(1).StyleName = "Text592633529465141093750"
        Me.vaSpread2_Sheet1.Columns.Get(1).Width = 33.0!
        Me.vaSpread2_Sheet1.Columns.Get(2).StyleName = "Text592633529465141093750"
        Me.vaSpread2_Sheet1.Columns.Get(2).Width = 33.0!
        Me.vaSpread2_Sheet1.Columns.Get(3).StyleName = "Text592633529465141093750"
        Me.vaSpread2_Sheet1.Columns.Get(3).Width = 33.0!
        Me.vaSpread2_Sheet1.Columns.Get(4).StyleName = "Text592633529465141093750"
        Me.vaSpread2_Sheet1.Columns.Get(4).Width = 33.0!
        Me.vaSpread2_Sheet1.Columns.Get(5).Width = 173.0!
        Me.vaSpread2_Sheet1.DefaultStyleName = "Text320633529465140937500"
        Me.vaSpread2_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.vaSpread2_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaSpread2_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.vaSpread2_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.vaSpread2_Sheet1.RowHeader.Visible = False
        Me.vaSpread2_Sheet1.Rows.Default.Resizable = False
        Me.vaSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCANCEL
        Me.ClientSize = New System.Drawing.Size(530, 411)
        Me.ControlBox = False
        Me.Controls.Add(Me.vaSpread1)
        Me.Controls.Add(Me.vaSpread2)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.Combo1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(21, 77)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmK"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "室用途別換気回数"
        CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents vaSpread1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents vaSpread2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaSpread2_Sheet1 As FarPoint.Win.Spread.SheetView
#End Region
End Class
