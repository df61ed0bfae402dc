<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalcODB
#Region "Windows Form Designer generated code "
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
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents cmdRESET As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	'Note: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529489888281250", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text398633529489888281250", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font803633529489888281250")
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font860633529489888437500")
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529490181406250", "DataAreaDefault")
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text371633529490181406250", "DataAreaDefault")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font943633529490181562500")
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text969633529490181562500")
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1117633529490181562500")
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim LineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim LineBorder6 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim LineBorder7 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, True, True, True)
        Dim LineBorder8 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCANCEL = New System.Windows.Forms.Button
        Me.cmdRESET = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.spdDB = New FarPoint.Win.Spread.FpSpread
        Me.spdDB_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.spdPHAI = New FarPoint.Win.Spread.FpSpread
        Me.spdPHAI_Sheet1 = New FarPoint.Win.Spread.SheetView
        CType(Me.spdDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdDB_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdPHAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdPHAI_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(208, 144)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(69, 33)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(284, 144)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(69, 33)
        Me.cmdCANCEL.TabIndex = 3
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'cmdRESET
        '
        Me.cmdRESET.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRESET.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRESET.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRESET.Location = New System.Drawing.Point(364, 84)
        Me.cmdRESET.Name = "cmdRESET"
        Me.cmdRESET.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRESET.Size = New System.Drawing.Size(73, 25)
        Me.cmdRESET.TabIndex = 2
        Me.cmdRESET.Text = "<< 初期値"
        Me.cmdRESET.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(190, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "ｔoj＝ｔmin＋ψj（ｔmax-ｔmin）"
        '
        'spdDB
        '
        Me.spdDB.AccessibleDescription = "spdDB, Sheet1, Row 0, Column 0, "
        Me.spdDB.BackColor = System.Drawing.SystemColors.Control
        Me.spdDB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdDB.EditModeReplace = True
        Me.spdDB.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdDB.Location = New System.Drawing.Point(140, 5)
        Me.spdDB.Name = "spdDB"
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType1.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIME
        TextCellType1.MaxLength = 5
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdDB.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4})
        Me.spdDB.RetainSelectionBlock = False
        Me.spdDB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdDB.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdDB_Sheet1})
        Me.spdDB.Size = New System.Drawing.Size(162, 53)
        Me.spdDB.TabIndex = 0
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdDB.TextTipAppearance = TipAppearance1
        Me.spdDB.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spdDB_Sheet1
        '
        Me.spdDB_Sheet1.Reset()
        Me.spdDB_Sheet1.SheetName = "Sheet1"
        '	Formulas and custom names must be loaded with R1C1 reference style
        Me.spdDB_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdDB_Sheet1.ColumnCount = 2
        Me.spdDB_Sheet1.RowCount = 1
        Me.spdDB_Sheet1.AutoCalculation = False
        Me.spdDB_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Me.spdDB_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdDB_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdDB_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Me.spdDB_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdDB_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdDB_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdDB_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
        TextCellType2.Multiline = True
        TextCellType2.WordWrap = True
        Me.spdDB_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType2
        Me.spdDB_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdDB_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "日最低温度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tmin [℃]"
        Me.spdDB_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder2
        TextCellType3.Multiline = True
        TextCellType3.WordWrap = True
        Me.spdDB_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType3
        Me.spdDB_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdDB_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "日最高温度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tmax [℃]"
        Me.spdDB_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdDB_Sheet1.ColumnHeader.Rows.Get(0).Height = 32.0!
        Me.spdDB_Sheet1.Columns.Default.Resizable = False
        Me.spdDB_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdDB_Sheet1.Columns.Get(0).Label = "日最低温度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tmin [℃]"
        Me.spdDB_Sheet1.Columns.Get(0).Width = 80.0!
        Me.spdDB_Sheet1.Columns.Get(1).Label = "日最高温度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tmax [℃]"
        Me.spdDB_Sheet1.Columns.Get(1).Width = 80.0!
        Me.spdDB_Sheet1.DefaultStyleName = "Text398633529489888281250"
        Me.spdDB_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdDB_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.spdDB_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdDB_Sheet1.RowHeader.Visible = False
        Me.spdDB_Sheet1.Rows.Default.Resizable = False
        Me.spdDB_Sheet1.Rows.Get(0).Height = 19.0!
        Me.spdDB_Sheet1.Rows.Get(0).Resizable = True
        Me.spdDB_Sheet1.Rows.Get(0).StyleName = "Font803633529489888281250"
        Me.spdDB_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spdPHAI
        '
        Me.spdPHAI.AccessibleDescription = "spdPHAI, Sheet1, Row 0, Column 0, "
        Me.spdPHAI.BackColor = System.Drawing.SystemColors.Control
        Me.spdPHAI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdPHAI.EditModeReplace = True
        Me.spdPHAI.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdPHAI.Location = New System.Drawing.Point(6, 65)
        Me.spdPHAI.Name = "spdPHAI"
        NamedStyle5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle5.Locked = False
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.Parent = "DataAreaDefault"
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType4.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIME
        TextCellType4.MaxLength = 6
        NamedStyle6.CellType = TextCellType4
        NamedStyle6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle6.Locked = False
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Parent = "DataAreaDefault"
        NamedStyle6.Renderer = TextCellType4
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType5.MaxLength = 6
        NamedStyle8.CellType = TextCellType5
        NamedStyle8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.Renderer = TextCellType5
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        NamedStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdPHAI.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8, NamedStyle9})
        Me.spdPHAI.RetainSelectionBlock = False
        Me.spdPHAI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdPHAI.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdPHAI_Sheet1})
        Me.spdPHAI.Size = New System.Drawing.Size(350, 59)
        Me.spdPHAI.TabIndex = 1
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdPHAI.TextTipAppearance = TipAppearance2
        Me.spdPHAI.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spdPHAI_Sheet1
        '
        Me.spdPHAI_Sheet1.Reset()
        Me.spdPHAI_Sheet1.SheetName = "Sheet1"
        '	Formulas and custom names must be loaded with R1C1 reference style
        Me.spdPHAI_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdPHAI_Sheet1.ColumnCount = 4
        Me.spdPHAI_Sheet1.RowCount = 2
        Me.spdPHAI_Sheet1.AutoCalculation = False
        Me.spdPHAI_Sheet1.Cells.Get(0, 0).StyleName = "Text969633529490181562500"
        Me.spdPHAI_Sheet1.Cells.Get(0, 1).StyleName = "Text969633529490181562500"
        Me.spdPHAI_Sheet1.Cells.Get(0, 2).StyleName = "Text969633529490181562500"
        Me.spdPHAI_Sheet1.Cells.Get(0, 3).StyleName = "Text969633529490181562500"
        Me.spdPHAI_Sheet1.Cells.Get(1, 0).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Me.spdPHAI_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdPHAI_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdPHAI_Sheet1.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Me.spdPHAI_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdPHAI_Sheet1.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdPHAI_Sheet1.Cells.Get(1, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Me.spdPHAI_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdPHAI_Sheet1.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdPHAI_Sheet1.Cells.Get(1, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Me.spdPHAI_Sheet1.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdPHAI_Sheet1.Cells.Get(1, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdPHAI_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdPHAI_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder3
        Me.spdPHAI_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdPHAI_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "９時"
        Me.spdPHAI_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder4
        Me.spdPHAI_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdPHAI_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "１２時"
        Me.spdPHAI_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder5
        Me.spdPHAI_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdPHAI_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "１４時"
        Me.spdPHAI_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder6
        Me.spdPHAI_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdPHAI_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "１６時"
        Me.spdPHAI_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdPHAI_Sheet1.ColumnHeader.Rows.Get(0).Height = 17.0!
        Me.spdPHAI_Sheet1.Columns.Default.Resizable = False
        Me.spdPHAI_Sheet1.Columns.Get(0).Label = "９時"
        Me.spdPHAI_Sheet1.Columns.Get(0).Width = 53.0!
        Me.spdPHAI_Sheet1.Columns.Get(1).Label = "１２時"
        Me.spdPHAI_Sheet1.Columns.Get(1).Width = 53.0!
        Me.spdPHAI_Sheet1.Columns.Get(2).Label = "１４時"
        Me.spdPHAI_Sheet1.Columns.Get(2).Width = 53.0!
        Me.spdPHAI_Sheet1.Columns.Get(3).Label = "１６時"
        Me.spdPHAI_Sheet1.Columns.Get(3).Width = 53.0!
        Me.spdPHAI_Sheet1.DefaultStyleName = "Text371633529490181406250"
        Me.spdPHAI_Sheet1.RowHeader.Cells.Get(0, 0).Border = LineBorder7
        Me.spdPHAI_Sheet1.RowHeader.Cells.Get(0, 0).Value = "無次元化日変動率ψj"
        Me.spdPHAI_Sheet1.RowHeader.Cells.Get(1, 0).Border = LineBorder8
        Me.spdPHAI_Sheet1.RowHeader.Cells.Get(1, 0).Value = "夏期屋外温度 toj[℃]"
        Me.spdPHAI_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdPHAI_Sheet1.RowHeader.Columns.Get(0).Width = 136.0!
        Me.spdPHAI_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdPHAI_Sheet1.Rows.Default.Resizable = False
        Me.spdPHAI_Sheet1.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdPHAI_Sheet1.Rows.Get(0).Label = "無次元化日変動率ψj"
        Me.spdPHAI_Sheet1.Rows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spdPHAI_Sheet1.Rows.Get(1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spdPHAI_Sheet1.Rows.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdPHAI_Sheet1.Rows.Get(1).Label = "夏期屋外温度 toj[℃]"
        Me.spdPHAI_Sheet1.Rows.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdPHAI_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmCalcODB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCANCEL
        Me.ClientSize = New System.Drawing.Size(449, 224)
        Me.ControlBox = False
        Me.Controls.Add(Me.spdPHAI)
        Me.Controls.Add(Me.spdDB)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.cmdRESET)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(200, 170)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalcODB"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "冷房設計用屋外温度の計算"
        CType(Me.spdDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdDB_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdPHAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdPHAI_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents spdDB As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdDB_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdPHAI As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdPHAI_Sheet1 As FarPoint.Win.Spread.SheetView
#End Region 
End Class
