Partial Friend Class frmKInpRoom
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530255801562500", "DataAreaDefault")
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text350633530255801562500", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text593633530255801562500")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text758633530255801718750")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text883633530255801718750")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font1092633530255801718750")
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim LineBorder10 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder8 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder9 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._picUNIT_4 = New System.Windows.Forms.PictureBox()
        Me.spdKRoom = New FarPoint.Win.Spread.FpSpread()
        Me.spdKRoom_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.fraEA = New System.Windows.Forms.GroupBox()
        Me._cboKeitouKigou_0 = New System.Windows.Forms.ComboBox()
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox()
        Me._TXTKeitouMeisyou_0 = New System.Windows.Forms.TextBox()
        Me._lblEA_0 = New System.Windows.Forms.Label()
        Me._lblEA_1 = New System.Windows.Forms.Label()
        Me._lblEA_2 = New System.Windows.Forms.Label()
        Me._lblEA_3 = New System.Windows.Forms.Label()
        Me._lblEAQ_0 = New System.Windows.Forms.Label()
        Me._lblEAQ_1 = New System.Windows.Forms.Label()
        Me._lblKeitouCond_0 = New System.Windows.Forms.Label()
        Me.fraSA = New System.Windows.Forms.GroupBox()
        Me._cboKeitouKigou_1 = New System.Windows.Forms.ComboBox()
        Me._picUNIT_2 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_3 = New System.Windows.Forms.PictureBox()
        Me._TXTKeitouMeisyou_1 = New System.Windows.Forms.TextBox()
        Me._lblSAQ_1 = New System.Windows.Forms.Label()
        Me._lblSAQ_0 = New System.Windows.Forms.Label()
        Me._lblSA_3 = New System.Windows.Forms.Label()
        Me._lblSA_2 = New System.Windows.Forms.Label()
        Me._lblSA_1 = New System.Windows.Forms.Label()
        Me._lblSA_0 = New System.Windows.Forms.Label()
        Me._lblKeitouCond_1 = New System.Windows.Forms.Label()
        Me.cmdGoKanki = New System.Windows.Forms.Button()
        Me.cboKankiSyubetsu = New System.Windows.Forms.ComboBox()
        Me.cboKeisanHoushiki = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblSyurui = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.cmdKOUSIN = New System.Windows.Forms.Button()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.Frame1.SuspendLayout()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdKRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdKRoom_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraEA.SuspendLayout()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSA.SuspendLayout()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._picUNIT_4)
        Me.Frame1.Controls.Add(Me.spdKRoom)
        Me.Frame1.Controls.Add(Me.Check1)
        Me.Frame1.Controls.Add(Me.fraEA)
        Me.Frame1.Controls.Add(Me.fraSA)
        Me.Frame1.Controls.Add(Me.cmdGoKanki)
        Me.Frame1.Controls.Add(Me.cboKankiSyubetsu)
        Me.Frame1.Controls.Add(Me.cboKeisanHoushiki)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.lblSyurui)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(4, 0)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(581, 297)
        Me.Frame1.TabIndex = 12
        Me.Frame1.TabStop = False
        '
        '_picUNIT_4
        '
        Me._picUNIT_4.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_4.Enabled = False
        Me._picUNIT_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_4.Location = New System.Drawing.Point(401, 30)
        Me._picUNIT_4.Name = "_picUNIT_4"
        Me._picUNIT_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_4.Size = New System.Drawing.Size(27, 16)
        Me._picUNIT_4.TabIndex = 37
        Me._picUNIT_4.TabStop = False
        Me._picUNIT_4.Tag = "3"
        '
        'spdKRoom
        '
        Me.spdKRoom.AccessibleDescription = "spdKRoom, Sheet1, Row 0, Column 0, "
        Me.spdKRoom.BackColor = System.Drawing.SystemColors.Control
        Me.spdKRoom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdKRoom.EditModeReplace = True
        Me.spdKRoom.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdKRoom.Location = New System.Drawing.Point(12, 12)
        Me.spdKRoom.Name = "spdKRoom"
        NamedStyle6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Parent = "DataAreaDefault"
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType1.MaxLength = 20
        NamedStyle7.CellType = TextCellType1
        NamedStyle7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.Parent = "DataAreaDefault"
        NamedStyle7.Renderer = TextCellType1
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextCellType4.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AlphaNumeric
        TextCellType4.MaxLength = 2
        NamedStyle10.CellType = TextCellType4
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.Renderer = TextCellType4
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType3.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType3.MaxLength = 6
        NamedStyle3.CellType = TextCellType3
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Renderer = TextCellType3
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle9.Locked = True
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType2.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        TextCellType2.MaxLength = 8
        NamedStyle4.CellType = TextCellType2
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle4.Locked = True
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Renderer = TextCellType2
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdKRoom.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle6, NamedStyle7, NamedStyle10, NamedStyle3, NamedStyle9, NamedStyle4, NamedStyle5})
        Me.spdKRoom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdKRoom.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdKRoom.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdKRoom_Sheet1})
        Me.spdKRoom.Size = New System.Drawing.Size(435, 57)
        Me.spdKRoom.TabIndex = 0
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdKRoom.TextTipAppearance = TipAppearance1
        Me.spdKRoom.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spdKRoom_Sheet1
        '
        Me.spdKRoom_Sheet1.Reset()
        Me.spdKRoom_Sheet1.SheetName = "Sheet1"
        Me.spdKRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdKRoom_Sheet1.ColumnCount = 6
        Me.spdKRoom_Sheet1.RowCount = 2
        Me.spdKRoom_Sheet1.AutoCalculation = False
        Me.spdKRoom_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKRoom_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKRoom_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKRoom_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdKRoom_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdKRoom_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdKRoom_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.spdKRoom_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder10
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType13
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "階"
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder5
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType6
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "室記号"
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder8
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType14
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "室名称"
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder9
        TextCellType7.Multiline = True
        TextCellType7.WordWrap = True
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType7
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "面積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[㎡]"
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder2
        TextCellType8.Multiline = True
        TextCellType8.WordWrap = True
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType8
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "天井高" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m]"
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = LineBorder1
        TextCellType9.Multiline = True
        TextCellType9.WordWrap = True
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType9
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "容積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "m3"
        Me.spdKRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKRoom_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdKRoom_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKRoom_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdKRoom_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdKRoom_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spdKRoom_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdKRoom_Sheet1.ColumnHeader.Rows.Get(0).Height = 36.0!
        Me.spdKRoom_Sheet1.Columns.Default.Resizable = False
        TextCellType10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextCellType10.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AlphaNumeric
        TextCellType10.MaxLength = 2
        Me.spdKRoom_Sheet1.Columns.Get(0).CellType = TextCellType10
        Me.spdKRoom_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKRoom_Sheet1.Columns.Get(0).Label = "階"
        Me.spdKRoom_Sheet1.Columns.Get(0).Width = 22.0!
        TextCellType11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextCellType11.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AlphaNumeric
        TextCellType11.MaxLength = 6
        Me.spdKRoom_Sheet1.Columns.Get(1).CellType = TextCellType11
        Me.spdKRoom_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKRoom_Sheet1.Columns.Get(1).Label = "室記号"
        Me.spdKRoom_Sheet1.Columns.Get(1).Width = 51.0!
        TextCellType12.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.KanaAndKanji
        TextCellType12.MaxLength = 20
        Me.spdKRoom_Sheet1.Columns.Get(2).CellType = TextCellType12
        Me.spdKRoom_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKRoom_Sheet1.Columns.Get(2).Label = "室名称"
        Me.spdKRoom_Sheet1.Columns.Get(2).Width = 170.0!
        Me.spdKRoom_Sheet1.Columns.Get(3).Label = "面積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[㎡]"
        Me.spdKRoom_Sheet1.Columns.Get(3).StyleName = "Text758633530255801718750"
        Me.spdKRoom_Sheet1.Columns.Get(4).Label = "天井高" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m]"
        Me.spdKRoom_Sheet1.Columns.Get(4).StyleName = "Text758633530255801718750"
        Me.spdKRoom_Sheet1.Columns.Get(5).Label = "容積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "m3"
        Me.spdKRoom_Sheet1.Columns.Get(5).StyleName = "Text883633530255801718750"
        Me.spdKRoom_Sheet1.Columns.Get(5).Width = 70.0!
        Me.spdKRoom_Sheet1.DefaultStyleName = "Text350633530255801562500"
        Me.spdKRoom_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdKRoom_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.spdKRoom_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdKRoom_Sheet1.RowHeader.Visible = False
        Me.spdKRoom_Sheet1.Rows.Default.Resizable = False
        Me.spdKRoom_Sheet1.Rows.Get(0).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKRoom_Sheet1.Rows.Get(0).Height = 19.0!
        Me.spdKRoom_Sheet1.Rows.Get(1).Height = 1.0!
        Me.spdKRoom_Sheet1.Rows.Get(1).StyleName = "Style1"
        Me.spdKRoom_Sheet1.Rows.Get(1).Visible = False
        Me.spdKRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(60, 132)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(161, 25)
        Me.Check1.TabIndex = 10
        Me.Check1.Text = "熱負荷として集計する"
        Me.Check1.UseVisualStyleBackColor = False
        Me.Check1.Visible = False
        '
        'fraEA
        '
        Me.fraEA.BackColor = System.Drawing.SystemColors.Control
        Me.fraEA.Controls.Add(Me._cboKeitouKigou_0)
        Me.fraEA.Controls.Add(Me._picUNIT_0)
        Me.fraEA.Controls.Add(Me._picUNIT_1)
        Me.fraEA.Controls.Add(Me._TXTKeitouMeisyou_0)
        Me.fraEA.Controls.Add(Me._lblEA_0)
        Me.fraEA.Controls.Add(Me._lblEA_1)
        Me.fraEA.Controls.Add(Me._lblEA_2)
        Me.fraEA.Controls.Add(Me._lblEA_3)
        Me.fraEA.Controls.Add(Me._lblEAQ_0)
        Me.fraEA.Controls.Add(Me._lblEAQ_1)
        Me.fraEA.Controls.Add(Me._lblKeitouCond_0)
        Me.fraEA.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.fraEA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraEA.Location = New System.Drawing.Point(12, 164)
        Me.fraEA.Name = "fraEA"
        Me.fraEA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraEA.Size = New System.Drawing.Size(273, 121)
        Me.fraEA.TabIndex = 4
        Me.fraEA.TabStop = False
        Me.fraEA.Text = "排気（ＥＡ）"
        '
        '_cboKeitouKigou_0
        '
        Me._cboKeitouKigou_0.BackColor = System.Drawing.SystemColors.Window
        Me._cboKeitouKigou_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboKeitouKigou_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cboKeitouKigou_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboKeitouKigou_0.Location = New System.Drawing.Point(74, 17)
        Me._cboKeitouKigou_0.Name = "_cboKeitouKigou_0"
        Me._cboKeitouKigou_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboKeitouKigou_0.Size = New System.Drawing.Size(111, 23)
        Me._cboKeitouKigou_0.TabIndex = 4
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Enabled = False
        Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(159, 79)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(44, 18)
        Me._picUNIT_0.TabIndex = 25
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "2"
        '
        '_picUNIT_1
        '
        Me._picUNIT_1.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_1.Enabled = False
        Me._picUNIT_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_1.Location = New System.Drawing.Point(159, 96)
        Me._picUNIT_1.Name = "_picUNIT_1"
        Me._picUNIT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_1.Size = New System.Drawing.Size(44, 18)
        Me._picUNIT_1.TabIndex = 24
        Me._picUNIT_1.TabStop = False
        Me._picUNIT_1.Tag = "2"
        '
        '_TXTKeitouMeisyou_0
        '
        Me._TXTKeitouMeisyou_0.AcceptsReturn = True
        Me._TXTKeitouMeisyou_0.BackColor = System.Drawing.SystemColors.Window
        Me._TXTKeitouMeisyou_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._TXTKeitouMeisyou_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._TXTKeitouMeisyou_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._TXTKeitouMeisyou_0.Location = New System.Drawing.Point(74, 41)
        Me._TXTKeitouMeisyou_0.MaxLength = 20
        Me._TXTKeitouMeisyou_0.Name = "_TXTKeitouMeisyou_0"
        Me._TXTKeitouMeisyou_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TXTKeitouMeisyou_0.Size = New System.Drawing.Size(181, 22)
        Me._TXTKeitouMeisyou_0.TabIndex = 5
        '
        '_lblEA_0
        '
        Me._lblEA_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblEA_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEA_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblEA_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEA_0.Location = New System.Drawing.Point(12, 20)
        Me._lblEA_0.Name = "_lblEA_0"
        Me._lblEA_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEA_0.Size = New System.Drawing.Size(64, 17)
        Me._lblEA_0.TabIndex = 32
        Me._lblEA_0.Text = "系統記号"
        '
        '_lblEA_1
        '
        Me._lblEA_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblEA_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEA_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblEA_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEA_1.Location = New System.Drawing.Point(12, 44)
        Me._lblEA_1.Name = "_lblEA_1"
        Me._lblEA_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEA_1.Size = New System.Drawing.Size(64, 17)
        Me._lblEA_1.TabIndex = 31
        Me._lblEA_1.Text = "系統名称"
        '
        '_lblEA_2
        '
        Me._lblEA_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblEA_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEA_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblEA_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEA_2.Location = New System.Drawing.Point(12, 79)
        Me._lblEA_2.Name = "_lblEA_2"
        Me._lblEA_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEA_2.Size = New System.Drawing.Size(64, 17)
        Me._lblEA_2.TabIndex = 30
        Me._lblEA_2.Text = "計算風量"
        '
        '_lblEA_3
        '
        Me._lblEA_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblEA_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEA_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblEA_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEA_3.Location = New System.Drawing.Point(12, 97)
        Me._lblEA_3.Name = "_lblEA_3"
        Me._lblEA_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEA_3.Size = New System.Drawing.Size(64, 17)
        Me._lblEA_3.TabIndex = 29
        Me._lblEA_3.Text = "決定風量"
        '
        '_lblEAQ_0
        '
        Me._lblEAQ_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblEAQ_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEAQ_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblEAQ_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEAQ_0.Location = New System.Drawing.Point(76, 78)
        Me._lblEAQ_0.Name = "_lblEAQ_0"
        Me._lblEAQ_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEAQ_0.Size = New System.Drawing.Size(79, 17)
        Me._lblEAQ_0.TabIndex = 28
        Me._lblEAQ_0.Text = "00000000"
        Me._lblEAQ_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblEAQ_1
        '
        Me._lblEAQ_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblEAQ_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEAQ_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblEAQ_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEAQ_1.Location = New System.Drawing.Point(76, 97)
        Me._lblEAQ_1.Name = "_lblEAQ_1"
        Me._lblEAQ_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEAQ_1.Size = New System.Drawing.Size(79, 17)
        Me._lblEAQ_1.TabIndex = 27
        Me._lblEAQ_1.Text = "...."
        Me._lblEAQ_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKeitouCond_0
        '
        Me._lblKeitouCond_0.BackColor = System.Drawing.Color.Black
        Me._lblKeitouCond_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblKeitouCond_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeitouCond_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeitouCond_0.ForeColor = System.Drawing.Color.White
        Me._lblKeitouCond_0.Location = New System.Drawing.Point(192, 17)
        Me._lblKeitouCond_0.Name = "_lblKeitouCond_0"
        Me._lblKeitouCond_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeitouCond_0.Size = New System.Drawing.Size(55, 21)
        Me._lblKeitouCond_0.TabIndex = 26
        Me._lblKeitouCond_0.Text = "【新規】"
        Me._lblKeitouCond_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblKeitouCond_0.Visible = False
        '
        'fraSA
        '
        Me.fraSA.BackColor = System.Drawing.SystemColors.Control
        Me.fraSA.Controls.Add(Me._cboKeitouKigou_1)
        Me.fraSA.Controls.Add(Me._picUNIT_2)
        Me.fraSA.Controls.Add(Me._picUNIT_3)
        Me.fraSA.Controls.Add(Me._TXTKeitouMeisyou_1)
        Me.fraSA.Controls.Add(Me._lblSAQ_1)
        Me.fraSA.Controls.Add(Me._lblSAQ_0)
        Me.fraSA.Controls.Add(Me._lblSA_3)
        Me.fraSA.Controls.Add(Me._lblSA_2)
        Me.fraSA.Controls.Add(Me._lblSA_1)
        Me.fraSA.Controls.Add(Me._lblSA_0)
        Me.fraSA.Controls.Add(Me._lblKeitouCond_1)
        Me.fraSA.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.fraSA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraSA.Location = New System.Drawing.Point(296, 164)
        Me.fraSA.Name = "fraSA"
        Me.fraSA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraSA.Size = New System.Drawing.Size(273, 121)
        Me.fraSA.TabIndex = 5
        Me.fraSA.TabStop = False
        Me.fraSA.Text = "給気（ＳＡ）"
        '
        '_cboKeitouKigou_1
        '
        Me._cboKeitouKigou_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboKeitouKigou_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboKeitouKigou_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cboKeitouKigou_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboKeitouKigou_1.Location = New System.Drawing.Point(74, 17)
        Me._cboKeitouKigou_1.Name = "_cboKeitouKigou_1"
        Me._cboKeitouKigou_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboKeitouKigou_1.Size = New System.Drawing.Size(111, 23)
        Me._cboKeitouKigou_1.TabIndex = 6
        '
        '_picUNIT_2
        '
        Me._picUNIT_2.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_2.Enabled = False
        Me._picUNIT_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_2.Location = New System.Drawing.Point(159, 79)
        Me._picUNIT_2.Name = "_picUNIT_2"
        Me._picUNIT_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_2.Size = New System.Drawing.Size(44, 18)
        Me._picUNIT_2.TabIndex = 15
        Me._picUNIT_2.TabStop = False
        Me._picUNIT_2.Tag = "2"
        '
        '_picUNIT_3
        '
        Me._picUNIT_3.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_3.Enabled = False
        Me._picUNIT_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_3.Location = New System.Drawing.Point(159, 96)
        Me._picUNIT_3.Name = "_picUNIT_3"
        Me._picUNIT_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_3.Size = New System.Drawing.Size(44, 18)
        Me._picUNIT_3.TabIndex = 14
        Me._picUNIT_3.TabStop = False
        Me._picUNIT_3.Tag = "2"
        '
        '_TXTKeitouMeisyou_1
        '
        Me._TXTKeitouMeisyou_1.AcceptsReturn = True
        Me._TXTKeitouMeisyou_1.BackColor = System.Drawing.SystemColors.Window
        Me._TXTKeitouMeisyou_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._TXTKeitouMeisyou_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._TXTKeitouMeisyou_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._TXTKeitouMeisyou_1.Location = New System.Drawing.Point(74, 41)
        Me._TXTKeitouMeisyou_1.MaxLength = 20
        Me._TXTKeitouMeisyou_1.Name = "_TXTKeitouMeisyou_1"
        Me._TXTKeitouMeisyou_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TXTKeitouMeisyou_1.Size = New System.Drawing.Size(181, 22)
        Me._TXTKeitouMeisyou_1.TabIndex = 7
        '
        '_lblSAQ_1
        '
        Me._lblSAQ_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblSAQ_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSAQ_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSAQ_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSAQ_1.Location = New System.Drawing.Point(76, 97)
        Me._lblSAQ_1.Name = "_lblSAQ_1"
        Me._lblSAQ_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSAQ_1.Size = New System.Drawing.Size(79, 17)
        Me._lblSAQ_1.TabIndex = 22
        Me._lblSAQ_1.Text = "...."
        Me._lblSAQ_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblSAQ_0
        '
        Me._lblSAQ_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblSAQ_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSAQ_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSAQ_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSAQ_0.Location = New System.Drawing.Point(76, 78)
        Me._lblSAQ_0.Name = "_lblSAQ_0"
        Me._lblSAQ_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSAQ_0.Size = New System.Drawing.Size(79, 17)
        Me._lblSAQ_0.TabIndex = 21
        Me._lblSAQ_0.Text = "00000000"
        Me._lblSAQ_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblSA_3
        '
        Me._lblSA_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblSA_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSA_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSA_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSA_3.Location = New System.Drawing.Point(12, 97)
        Me._lblSA_3.Name = "_lblSA_3"
        Me._lblSA_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSA_3.Size = New System.Drawing.Size(64, 17)
        Me._lblSA_3.TabIndex = 20
        Me._lblSA_3.Text = "決定風量"
        '
        '_lblSA_2
        '
        Me._lblSA_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblSA_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSA_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSA_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSA_2.Location = New System.Drawing.Point(12, 79)
        Me._lblSA_2.Name = "_lblSA_2"
        Me._lblSA_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSA_2.Size = New System.Drawing.Size(64, 17)
        Me._lblSA_2.TabIndex = 19
        Me._lblSA_2.Text = "計算風量"
        '
        '_lblSA_1
        '
        Me._lblSA_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblSA_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSA_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSA_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSA_1.Location = New System.Drawing.Point(12, 44)
        Me._lblSA_1.Name = "_lblSA_1"
        Me._lblSA_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSA_1.Size = New System.Drawing.Size(64, 17)
        Me._lblSA_1.TabIndex = 18
        Me._lblSA_1.Text = "系統名称"
        '
        '_lblSA_0
        '
        Me._lblSA_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblSA_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSA_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblSA_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSA_0.Location = New System.Drawing.Point(12, 20)
        Me._lblSA_0.Name = "_lblSA_0"
        Me._lblSA_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSA_0.Size = New System.Drawing.Size(64, 17)
        Me._lblSA_0.TabIndex = 17
        Me._lblSA_0.Text = "系統記号"
        '
        '_lblKeitouCond_1
        '
        Me._lblKeitouCond_1.BackColor = System.Drawing.Color.Black
        Me._lblKeitouCond_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblKeitouCond_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKeitouCond_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKeitouCond_1.ForeColor = System.Drawing.Color.White
        Me._lblKeitouCond_1.Location = New System.Drawing.Point(192, 17)
        Me._lblKeitouCond_1.Name = "_lblKeitouCond_1"
        Me._lblKeitouCond_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeitouCond_1.Size = New System.Drawing.Size(57, 21)
        Me._lblKeitouCond_1.TabIndex = 16
        Me._lblKeitouCond_1.Text = "【新規】"
        Me._lblKeitouCond_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblKeitouCond_1.Visible = False
        '
        'cmdGoKanki
        '
        Me.cmdGoKanki.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGoKanki.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGoKanki.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdGoKanki.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGoKanki.Location = New System.Drawing.Point(452, 130)
        Me.cmdGoKanki.Name = "cmdGoKanki"
        Me.cmdGoKanki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGoKanki.Size = New System.Drawing.Size(101, 25)
        Me.cmdGoKanki.TabIndex = 3
        Me.cmdGoKanki.Text = "換気量計算"
        Me.cmdGoKanki.UseVisualStyleBackColor = False
        '
        'cboKankiSyubetsu
        '
        Me.cboKankiSyubetsu.BackColor = System.Drawing.SystemColors.Window
        Me.cboKankiSyubetsu.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboKankiSyubetsu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKankiSyubetsu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKankiSyubetsu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboKankiSyubetsu.Location = New System.Drawing.Point(92, 103)
        Me.cboKankiSyubetsu.Name = "cboKankiSyubetsu"
        Me.cboKankiSyubetsu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboKankiSyubetsu.Size = New System.Drawing.Size(141, 23)
        Me.cboKankiSyubetsu.TabIndex = 1
        '
        'cboKeisanHoushiki
        '
        Me.cboKeisanHoushiki.BackColor = System.Drawing.SystemColors.Window
        Me.cboKeisanHoushiki.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboKeisanHoushiki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKeisanHoushiki.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKeisanHoushiki.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboKeisanHoushiki.Location = New System.Drawing.Point(316, 103)
        Me.cboKeisanHoushiki.Name = "cboKeisanHoushiki"
        Me.cboKeisanHoushiki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboKeisanHoushiki.Size = New System.Drawing.Size(257, 23)
        Me.cboKeisanHoushiki.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(254, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(64, 17)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "計算方式"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(28, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(57, 17)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "室種類"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSyurui
        '
        Me.lblSyurui.AutoSize = True
        Me.lblSyurui.BackColor = System.Drawing.SystemColors.Control
        Me.lblSyurui.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSyurui.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyurui.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSyurui.Location = New System.Drawing.Point(94, 80)
        Me.lblSyurui.Name = "lblSyurui"
        Me.lblSyurui.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSyurui.Size = New System.Drawing.Size(62, 15)
        Me.lblSyurui.TabIndex = 34
        Me.lblSyurui.Text = "【MECH】"
        Me.lblSyurui.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(30, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(64, 17)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "換気種別"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(347, 302)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 8
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(428, 302)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 9
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'cmdKOUSIN
        '
        Me.cmdKOUSIN.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKOUSIN.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKOUSIN.Enabled = False
        Me.cmdKOUSIN.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdKOUSIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKOUSIN.Location = New System.Drawing.Point(508, 302)
        Me.cmdKOUSIN.Name = "cmdKOUSIN"
        Me.cmdKOUSIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKOUSIN.Size = New System.Drawing.Size(73, 25)
        Me.cmdKOUSIN.TabIndex = 10
        Me.cmdKOUSIN.Text = "更新"
        Me.cmdKOUSIN.UseVisualStyleBackColor = False
        Me.cmdKOUSIN.Visible = False
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.SystemColors.Control
        Me.lblMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMessage.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMessage.Location = New System.Drawing.Point(12, 304)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(325, 26)
        Me.lblMessage.TabIndex = 11
        '
        'frmKInpRoom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(596, 341)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.cmdKOUSIN)
        Me.Controls.Add(Me.lblMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(69, 117)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKInpRoom"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［室条件入力］"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdKRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdKRoom_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraEA.ResumeLayout(False)
        Me.fraEA.PerformLayout()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSA.ResumeLayout(False)
        Me.fraSA.PerformLayout()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
