<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmASelKankiRoom
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップする Dispose をオーバーライドします。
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
	Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents _StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
	Public WithEvents lblWarnung As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529420045937500", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text340633529420046562500", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text583633529420046718750")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text858633529420046718750")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number991633529420047187500")
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1346633529420047187500")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1745633529420047187500")
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder6 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder7 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.StatusBar1 = New System.Windows.Forms.StatusStrip()
        Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblWarnung = New System.Windows.Forms.Label()
        Me.spdKSelRoom = New FarPoint.Win.Spread.FpSpread()
        Me.spdKSelRoom_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar1.SuspendLayout()
        CType(Me.spdKSelRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdKSelRoom_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Enabled = False
        Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(437, 32)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(45, 16)
        Me._picUNIT_0.TabIndex = 6
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "2"
        '
        '_picUNIT_1
        '
        Me._picUNIT_1.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_1.Enabled = False
        Me._picUNIT_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_1.Location = New System.Drawing.Point(500, 32)
        Me._picUNIT_1.Name = "_picUNIT_1"
        Me._picUNIT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_1.Size = New System.Drawing.Size(45, 16)
        Me._picUNIT_1.TabIndex = 5
        Me._picUNIT_1.TabStop = False
        Me._picUNIT_1.Tag = "2"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(435, 238)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(65, 25)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "追加"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(507, 238)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(65, 25)
        Me.cmdCANCEL.TabIndex = 2
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'StatusBar1
        '
        Me.StatusBar1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar1_Panel1})
        Me.StatusBar1.Location = New System.Drawing.Point(0, 310)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(589, 22)
        Me.StatusBar1.SizingGrip = False
        Me.StatusBar1.TabIndex = 3
        Me.StatusBar1.Text = " 既に本系統に含まれている室は一覧表にありません。"
        '
        '_StatusBar1_Panel1
        '
        Me._StatusBar1_Panel1.AutoSize = False
        Me._StatusBar1_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._StatusBar1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._StatusBar1_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar1_Panel1.Name = "_StatusBar1_Panel1"
        Me._StatusBar1_Panel1.Size = New System.Drawing.Size(500, 22)
        Me._StatusBar1_Panel1.Text = "既に本系統に含まれている室は一覧表にありません。"
        Me._StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWarnung
        '
        Me.lblWarnung.BackColor = System.Drawing.SystemColors.Control
        Me.lblWarnung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWarnung.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWarnung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWarnung.Location = New System.Drawing.Point(136, 128)
        Me.lblWarnung.Name = "lblWarnung"
        Me.lblWarnung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWarnung.Size = New System.Drawing.Size(305, 25)
        Me.lblWarnung.TabIndex = 4
        Me.lblWarnung.Text = "追加できる換気量計算の室はありません。"
        Me.lblWarnung.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblWarnung.Visible = False
        '
        'spdKSelRoom
        '
        Me.spdKSelRoom.AccessibleDescription = "spdKSelRoom, Sheet1, Row 0, Column 0, "
        Me.spdKSelRoom.AutoClipboard = False
        Me.spdKSelRoom.BackColor = System.Drawing.SystemColors.Control
        Me.spdKSelRoom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdKSelRoom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelRoom.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.spdKSelRoom.Location = New System.Drawing.Point(12, 12)
        Me.spdKSelRoom.Name = "spdKSelRoom"
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType1.MaxLength = 20
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType2.MaxLength = 10
        NamedStyle3.CellType = TextCellType2
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Renderer = TextCellType2
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType3.MaxLength = 8
        NamedStyle4.CellType = TextCellType3
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Renderer = TextCellType3
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        NumberCellType1.MaximumValue = 999999.0R
        NumberCellType1.MinimumValue = 0R
        NamedStyle5.CellType = NumberCellType1
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.Renderer = NumberCellType1
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType4.MaxLength = 10
        NamedStyle6.CellType = TextCellType4
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Renderer = TextCellType4
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType5.MaxLength = 10
        NamedStyle7.CellType = TextCellType5
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.Renderer = TextCellType5
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.spdKSelRoom.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7})
        Me.spdKSelRoom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdKSelRoom.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdKSelRoom.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
        Me.spdKSelRoom.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdKSelRoom.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdKSelRoom_Sheet1})
        Me.spdKSelRoom.Size = New System.Drawing.Size(564, 218)
        Me.spdKSelRoom.TabIndex = 7
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdKSelRoom.TextTipAppearance = TipAppearance1
        '
        'spdKSelRoom_Sheet1
        '
        Me.spdKSelRoom_Sheet1.Reset()
        Me.spdKSelRoom_Sheet1.SheetName = "Sheet1"
        Me.spdKSelRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdKSelRoom_Sheet1.ColumnCount = 13
        Me.spdKSelRoom_Sheet1.RowCount = 12
        Me.spdKSelRoom_Sheet1.AutoCalculation = False
        Me.spdKSelRoom_Sheet1.Cells.Get(0, 1).StyleName = "Text1745633529420047187500"
        Me.spdKSelRoom_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
        TextCellType6.Multiline = True
        TextCellType6.WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType6
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " 排気     " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   系統記号"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder2
        TextCellType7.Multiline = True
        TextCellType7.WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType7
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = " 給気        " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   系統記号"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder3
        TextCellType8.WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType8
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "階"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder4
        TextCellType9.WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType9
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "室記号"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder5
        TextCellType10.WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType10
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "室名称"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = LineBorder6
        TextCellType11.Multiline = True
        TextCellType11.WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType11
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "排気風量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "___"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).Border = LineBorder7
        TextCellType12.Multiline = True
        TextCellType12.WordWrap = True
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).CellType = TextCellType12
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "給気風量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "___"
        Me.spdKSelRoom_Sheet1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelRoom_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdKSelRoom_Sheet1.ColumnHeader.Rows.Get(0).Height = 36.0!
        Me.spdKSelRoom_Sheet1.Columns.Default.Resizable = False
        TextCellType13.MaxLength = 10
        Me.spdKSelRoom_Sheet1.Columns.Get(0).CellType = TextCellType13
        Me.spdKSelRoom_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelRoom_Sheet1.Columns.Get(0).Label = " 排気     " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   系統記号"
        Me.spdKSelRoom_Sheet1.Columns.Get(0).Width = 78.0!
        TextCellType14.MaxLength = 10
        Me.spdKSelRoom_Sheet1.Columns.Get(1).CellType = TextCellType14
        Me.spdKSelRoom_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelRoom_Sheet1.Columns.Get(1).Label = " 給気        " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   系統記号"
        Me.spdKSelRoom_Sheet1.Columns.Get(1).Width = 78.0!
        Me.spdKSelRoom_Sheet1.Columns.Get(2).Label = "階"
        Me.spdKSelRoom_Sheet1.Columns.Get(2).StyleName = "Text583633529420046718750"
        Me.spdKSelRoom_Sheet1.Columns.Get(2).Width = 23.0!
        Me.spdKSelRoom_Sheet1.Columns.Get(3).Label = "室記号"
        Me.spdKSelRoom_Sheet1.Columns.Get(3).StyleName = "Text583633529420046718750"
        Me.spdKSelRoom_Sheet1.Columns.Get(3).Width = 52.0!
        TextCellType15.MaxLength = 20
        Me.spdKSelRoom_Sheet1.Columns.Get(4).CellType = TextCellType15
        Me.spdKSelRoom_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKSelRoom_Sheet1.Columns.Get(4).Label = "室名称"
        Me.spdKSelRoom_Sheet1.Columns.Get(4).Width = 154.0!
        TextCellType16.MaxLength = 8
        TextCellType16.Multiline = True
        Me.spdKSelRoom_Sheet1.Columns.Get(5).CellType = TextCellType16
        Me.spdKSelRoom_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdKSelRoom_Sheet1.Columns.Get(5).Label = "排気風量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "___"
        Me.spdKSelRoom_Sheet1.Columns.Get(5).Width = 66.0!
        TextCellType17.MaxLength = 8
        TextCellType17.Multiline = True
        Me.spdKSelRoom_Sheet1.Columns.Get(6).CellType = TextCellType17
        Me.spdKSelRoom_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdKSelRoom_Sheet1.Columns.Get(6).Label = "給気風量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "___"
        Me.spdKSelRoom_Sheet1.Columns.Get(6).Width = 66.0!
        Me.spdKSelRoom_Sheet1.Columns.Get(7).StyleName = "Number991633529420047187500"
        Me.spdKSelRoom_Sheet1.Columns.Get(7).Visible = False
        Me.spdKSelRoom_Sheet1.Columns.Get(7).Width = 0.0!
        Me.spdKSelRoom_Sheet1.Columns.Get(8).StyleName = "Number991633529420047187500"
        Me.spdKSelRoom_Sheet1.Columns.Get(8).Visible = False
        Me.spdKSelRoom_Sheet1.Columns.Get(8).Width = 0.0!
        Me.spdKSelRoom_Sheet1.Columns.Get(9).StyleName = "Number991633529420047187500"
        Me.spdKSelRoom_Sheet1.Columns.Get(9).Visible = False
        Me.spdKSelRoom_Sheet1.Columns.Get(9).Width = 0.0!
        Me.spdKSelRoom_Sheet1.Columns.Get(10).StyleName = "Number991633529420047187500"
        Me.spdKSelRoom_Sheet1.Columns.Get(10).Visible = False
        Me.spdKSelRoom_Sheet1.Columns.Get(10).Width = 0.0!
        Me.spdKSelRoom_Sheet1.Columns.Get(11).StyleName = "Text1346633529420047187500"
        Me.spdKSelRoom_Sheet1.Columns.Get(11).Visible = False
        Me.spdKSelRoom_Sheet1.Columns.Get(11).Width = 0.0!
        Me.spdKSelRoom_Sheet1.Columns.Get(12).StyleName = "Number991633529420047187500"
        Me.spdKSelRoom_Sheet1.Columns.Get(12).Visible = False
        Me.spdKSelRoom_Sheet1.Columns.Get(12).Width = 0.0!
        Me.spdKSelRoom_Sheet1.DefaultStyleName = "Text340633529420046562500"
        Me.spdKSelRoom_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.spdKSelRoom_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdKSelRoom_Sheet1.RowHeader.Columns.Get(0).Width = 28.0!
        Me.spdKSelRoom_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdKSelRoom_Sheet1.Rows.Default.Resizable = False
        Me.spdKSelRoom_Sheet1.Rows.Get(0).Height = 15.0!
        Me.spdKSelRoom_Sheet1.Rows.Get(1).Height = 15.0!
        Me.spdKSelRoom_Sheet1.Rows.Get(2).Height = 15.0!
        Me.spdKSelRoom_Sheet1.Rows.Get(3).Height = 15.0!
        Me.spdKSelRoom_Sheet1.Rows.Get(4).Height = 15.0!
        Me.spdKSelRoom_Sheet1.Rows.Get(5).Height = 15.0!
        Me.spdKSelRoom_Sheet1.Rows.Get(6).Height = 15.0!
        Me.spdKSelRoom_Sheet1.Rows.Get(7).Height = 15.0!
        Me.spdKSelRoom_Sheet1.Rows.Get(8).Height = 15.0!
        Me.spdKSelRoom_Sheet1.Rows.Get(9).Height = 15.0!
        Me.spdKSelRoom_Sheet1.Rows.Get(10).Height = 15.0!
        Me.spdKSelRoom_Sheet1.Rows.Get(11).Height = 15.0!
        Me.spdKSelRoom_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.spdKSelRoom_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.spdKSelRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmASelKankiRoom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCANCEL
        Me.ClientSize = New System.Drawing.Size(589, 332)
        Me.ControlBox = False
        Me.Controls.Add(Me._picUNIT_0)
        Me.Controls.Add(Me._picUNIT_1)
        Me.Controls.Add(Me.spdKSelRoom)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.lblWarnung)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(101, 173)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmASelKankiRoom"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "エアバランスに含める換気室の選択"
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar1.ResumeLayout(False)
        Me.StatusBar1.PerformLayout()
        CType(Me.spdKSelRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdKSelRoom_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents spdKSelRoom As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdKSelRoom_Sheet1 As FarPoint.Win.Spread.SheetView
#End Region 
End Class
