<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKHood
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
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
	Public WithEvents picUNIT As System.Windows.Forms.PictureBox
	Public WithEvents _optType_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optType_1 As System.Windows.Forms.RadioButton
	Public WithEvents _txtA_0 As System.Windows.Forms.TextBox
	Public WithEvents _txtA_1 As System.Windows.Forms.TextBox
	Public WithEvents txtS As System.Windows.Forms.TextBox
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents Line6 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents Line3 As System.Windows.Forms.Label
	Public WithEvents Line4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Line5 As System.Windows.Forms.Label
	Public WithEvents Line7 As System.Windows.Forms.Label
	Public WithEvents Line8 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents lblWarning As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	Friend WithEvents spdTable As FarPoint.Win.Spread.FpSpread
	Friend WithEvents spdTable_Sheet1 As FarPoint.Win.Spread.SheetView
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents Label10 As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim namedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530250185312500", "DataAreaDefault")
		Dim namedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text354633530250185312500", "DataAreaDefault")
		Dim textCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim namedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
		Dim namedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text656633530250185468750")
		Dim textCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim namedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style2")
		Dim namedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text726633530250185468750")
		Dim textCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim namedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font882633530250185468750")
		Dim tipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		Dim textCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim textCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim lineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
		Dim textCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim lineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim textCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.Panel2 = New System.Windows.Forms.Panel
		Me.Label10 = New System.Windows.Forms.Label
		Me.spdTable = New FarPoint.Win.Spread.FpSpread
		Me.spdTable_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me.picUNIT = New System.Windows.Forms.PictureBox
		Me._optType_0 = New System.Windows.Forms.RadioButton
		Me._optType_1 = New System.Windows.Forms.RadioButton
		Me._txtA_0 = New System.Windows.Forms.TextBox
		Me._txtA_1 = New System.Windows.Forms.TextBox
		Me.txtS = New System.Windows.Forms.TextBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me.Line6 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Line2 = New System.Windows.Forms.Label
		Me.Line3 = New System.Windows.Forms.Label
		Me.Line4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Line5 = New System.Windows.Forms.Label
		Me.Line7 = New System.Windows.Forms.Label
		Me.Line8 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.cmdCANCEL = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.lblWarning = New System.Windows.Forms.Label
		Me.Frame1.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		CType(Me.spdTable, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picUNIT, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Panel1)
		Me.Frame1.Controls.Add(Me.spdTable)
		Me.Frame1.Controls.Add(Me.picUNIT)
		Me.Frame1.Controls.Add(Me._optType_0)
		Me.Frame1.Controls.Add(Me._optType_1)
		Me.Frame1.Controls.Add(Me._txtA_0)
		Me.Frame1.Controls.Add(Me._txtA_1)
		Me.Frame1.Controls.Add(Me.txtS)
		Me.Frame1.Controls.Add(Me.Label11)
		Me.Frame1.Controls.Add(Me.Line1)
		Me.Frame1.Controls.Add(Me.Line6)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.Label3)
		Me.Frame1.Controls.Add(Me.Line2)
		Me.Frame1.Controls.Add(Me.Line3)
		Me.Frame1.Controls.Add(Me.Line4)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.Controls.Add(Me.Line5)
		Me.Frame1.Controls.Add(Me.Line7)
		Me.Frame1.Controls.Add(Me.Line8)
		Me.Frame1.Controls.Add(Me.Label6)
		Me.Frame1.Controls.Add(Me.Label7)
		Me.Frame1.Controls.Add(Me.Label8)
		Me.Frame1.Controls.Add(Me.Label9)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 0)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(405, 225)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		'
		'Panel1
		'
		Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel1.Controls.Add(Me.Panel2)
		Me.Panel1.Location = New System.Drawing.Point(16, 16)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(121, 93)
		Me.Panel1.TabIndex = 31
		'
		'Panel2
		'
		Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel2.Controls.Add(Me.Label10)
		Me.Panel2.Location = New System.Drawing.Point(6, 6)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(106, 78)
		Me.Panel2.TabIndex = 1
		'
		'Label10
		'
		Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.Label10.AutoSize = True
		Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label10.Location = New System.Drawing.Point(28, 30)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(47, 15)
		Me.Label10.TabIndex = 1
		Me.Label10.Text = "フード"
		'
		'spdTable
		'
		Me.spdTable.AccessibleDescription = "spdTable, Sheet1, Row 0, Column 0, "
		Me.spdTable.BackColor = System.Drawing.SystemColors.Control
		Me.spdTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.spdTable.EditModeReplace = True
		Me.spdTable.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.spdTable.Location = New System.Drawing.Point(182, 135)
		Me.spdTable.Name = "spdTable"
		namedStyle1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		namedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		namedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
		namedStyle1.Parent = "DataAreaDefault"
		namedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		textCellType1.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Ascii
		textCellType1.MaxLength = 8
		namedStyle2.CellType = textCellType1
		namedStyle2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
		namedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		namedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
		namedStyle2.Parent = "DataAreaDefault"
		namedStyle2.Renderer = textCellType1
		namedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		namedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		namedStyle3.Locked = True
		namedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
		namedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		textCellType2.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Ascii
		textCellType2.MaxLength = 5
		namedStyle4.CellType = textCellType2
		namedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		namedStyle4.Locked = True
		namedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
		namedStyle4.Renderer = textCellType2
		namedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		namedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		namedStyle5.Locked = False
		namedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
		namedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		textCellType3.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Ascii
		textCellType3.MaxLength = 5
		namedStyle6.CellType = textCellType3
		namedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		namedStyle6.Locked = False
		namedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
		namedStyle6.Renderer = textCellType3
		namedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		namedStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
		namedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		namedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
		namedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdTable.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {namedStyle1, namedStyle2, namedStyle3, namedStyle4, namedStyle5, namedStyle6, namedStyle7})
		Me.spdTable.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
		Me.spdTable.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTable_Sheet1})
		Me.spdTable.Size = New System.Drawing.Size(206, 75)
		Me.spdTable.TabIndex = 5
		tipAppearance1.BackColor = System.Drawing.SystemColors.Info
		tipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		tipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
		Me.spdTable.TextTipAppearance = tipAppearance1
		Me.spdTable.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		'
		'spdTable_Sheet1
		'
		Me.spdTable_Sheet1.Reset()
		Me.spdTable_Sheet1.SheetName = "Sheet1"
		Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.spdTable_Sheet1.ColumnCount = 3
		Me.spdTable_Sheet1.ColumnHeader.RowCount = 2
		Me.spdTable_Sheet1.RowCount = 1
		Me.spdTable_Sheet1.AutoCalculation = False
		Me.spdTable_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Me.spdTable_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		CType(Me.spdTable_Sheet1.ColumnFooter.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
		textCellType4.Multiline = True
		textCellType4.WordWrap = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = textCellType4
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "所属器具" & Microsoft.VisualBasic.Chr(13) & Microsoft.VisualBasic.Chr(10) & "換気量" & Microsoft.VisualBasic.Chr(13) & Microsoft.VisualBasic.Chr(10) & "小計"
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		textCellType5.Multiline = True
		textCellType5.WordWrap = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = textCellType5
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "有効" & Microsoft.VisualBasic.Chr(13) & Microsoft.VisualBasic.Chr(10) & "換気量"
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = lineBorder1
		textCellType6.Multiline = True
		textCellType6.WordWrap = True
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = textCellType6
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "修正" & Microsoft.VisualBasic.Chr(13) & Microsoft.VisualBasic.Chr(10) & "換気量"
		Me.spdTable_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		CType(Me.spdTable_Sheet1.ColumnHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Border = lineBorder2
		textCellType7.Multiline = True
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.CellType = textCellType7
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.Renderer = textCellType7
		Me.spdTable_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdTable_Sheet1.ColumnHeader.Rows.Get(0).Height = 54.0!
		Me.spdTable_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
		CType(Me.spdTable_Sheet1.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
		Me.spdTable_Sheet1.Columns.Get(0).StyleName = "Style1"
		Me.spdTable_Sheet1.Columns.Get(0).Width = 68.0!
		Me.spdTable_Sheet1.Columns.Get(1).StyleName = "Text656633530250185468750"
		Me.spdTable_Sheet1.Columns.Get(1).Width = 68.0!
		Me.spdTable_Sheet1.Columns.Get(2).StyleName = "Text726633530250185468750"
		Me.spdTable_Sheet1.Columns.Get(2).Width = 68.0!
		Me.spdTable_Sheet1.DefaultStyleName = "Text354633530250185312500"
		CType(Me.spdTable_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
		Me.spdTable_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
		CType(Me.spdTable_Sheet1.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).Resizable = False
		Me.spdTable_Sheet1.RowHeader.Visible = False
		CType(Me.spdTable_Sheet1.Rows.Default, FarPoint.Win.Spread.Row).Resizable = False
		Me.spdTable_Sheet1.Rows.Get(0).Height = 19.0!
		Me.spdTable_Sheet1.Rows.Get(0).StyleName = "Font882633530250185468750"
		Me.spdTable_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'picUNIT
		'
		Me.picUNIT.BackColor = System.Drawing.SystemColors.Control
		Me.picUNIT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picUNIT.Cursor = System.Windows.Forms.Cursors.Default
		Me.picUNIT.Enabled = False
		Me.picUNIT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.picUNIT.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picUNIT.Location = New System.Drawing.Point(104, 200)
		Me.picUNIT.Name = "picUNIT"
		Me.picUNIT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picUNIT.Size = New System.Drawing.Size(41, 18)
		Me.picUNIT.TabIndex = 19
		Me.picUNIT.TabStop = False
		Me.picUNIT.Tag = "2"
		'
		'_optType_0
		'
		Me._optType_0.BackColor = System.Drawing.SystemColors.Control
		Me._optType_0.Checked = True
		Me._optType_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optType_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optType_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optType_0.Location = New System.Drawing.Point(281, 16)
		Me._optType_0.Name = "_optType_0"
		Me._optType_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optType_0.Size = New System.Drawing.Size(55, 20)
		Me._optType_0.TabIndex = 0
		Me._optType_0.TabStop = True
		Me._optType_0.Text = "Ⅰ型"
		Me._optType_0.UseVisualStyleBackColor = False
		'
		'_optType_1
		'
		Me._optType_1.BackColor = System.Drawing.SystemColors.Control
		Me._optType_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optType_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._optType_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optType_1.Location = New System.Drawing.Point(341, 16)
		Me._optType_1.Name = "_optType_1"
		Me._optType_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optType_1.Size = New System.Drawing.Size(55, 20)
		Me._optType_1.TabIndex = 1
		Me._optType_1.TabStop = True
		Me._optType_1.Text = "Ⅱ型"
		Me._optType_1.UseVisualStyleBackColor = False
		'
		'_txtA_0
		'
		Me._txtA_0.AcceptsReturn = True
		Me._txtA_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtA_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtA_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtA_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtA_0.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._txtA_0.Location = New System.Drawing.Point(233, 46)
		Me._txtA_0.MaxLength = 4
		Me._txtA_0.Name = "_txtA_0"
		Me._txtA_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtA_0.Size = New System.Drawing.Size(45, 22)
		Me._txtA_0.TabIndex = 2
		Me._txtA_0.Tag = "4,2,0.1,9.9"
		Me._txtA_0.Text = "0.00"
		'
		'_txtA_1
		'
		Me._txtA_1.AcceptsReturn = True
		Me._txtA_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtA_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtA_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtA_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtA_1.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._txtA_1.Location = New System.Drawing.Point(233, 70)
		Me._txtA_1.MaxLength = 4
		Me._txtA_1.Name = "_txtA_1"
		Me._txtA_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtA_1.Size = New System.Drawing.Size(45, 22)
		Me._txtA_1.TabIndex = 3
		Me._txtA_1.Tag = "4,2,0.1,9.9"
		Me._txtA_1.Text = "0.00"
		'
		'txtS
		'
		Me.txtS.AcceptsReturn = True
		Me.txtS.BackColor = System.Drawing.SystemColors.Window
		Me.txtS.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtS.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtS.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtS.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtS.Location = New System.Drawing.Point(265, 98)
		Me.txtS.MaxLength = 4
		Me.txtS.Name = "txtS"
		Me.txtS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtS.Size = New System.Drawing.Size(45, 22)
		Me.txtS.TabIndex = 4
		Me.txtS.Tag = "4,2,0.1,9.9"
		Me.txtS.Text = "0.00"
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(28, 184)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(133, 17)
		Me.Label11.TabIndex = 18
		Me.Label11.Text = "右換気量はすべて"
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line1.Location = New System.Drawing.Point(16, 119)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(1, 15)
		Me.Line1.TabIndex = 22
		'
		'Line6
		'
		Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line6.Location = New System.Drawing.Point(144, 16)
		Me.Line6.Name = "Line6"
		Me.Line6.Size = New System.Drawing.Size(16, 1)
		Me.Line6.TabIndex = 23
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(64, 117)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(25, 20)
		Me.Label4.TabIndex = 17
		Me.Label4.Text = "ａ"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(198, 100)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(73, 20)
		Me.Label1.TabIndex = 16
		Me.Label1.Text = "面風速 ＝"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(197, 47)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(31, 18)
		Me.Label2.TabIndex = 15
		Me.Label2.Text = "ａ ＝"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(197, 73)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(31, 18)
		Me.Label3.TabIndex = 14
		Me.Label3.Text = "ｂ ＝"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Line2
		'
		Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line2.Location = New System.Drawing.Point(137, 119)
		Me.Line2.Name = "Line2"
		Me.Line2.Size = New System.Drawing.Size(1, 15)
		Me.Line2.TabIndex = 24
		'
		'Line3
		'
		Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line3.Location = New System.Drawing.Point(16, 126)
		Me.Line3.Name = "Line3"
		Me.Line3.Size = New System.Drawing.Size(44, 1)
		Me.Line3.TabIndex = 25
		'
		'Line4
		'
		Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line4.Location = New System.Drawing.Point(92, 126)
		Me.Line4.Name = "Line4"
		Me.Line4.Size = New System.Drawing.Size(45, 1)
		Me.Line4.TabIndex = 26
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(198, 18)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(77, 20)
		Me.Label5.TabIndex = 13
		Me.Label5.Text = "排気フード"
		'
		'Line5
		'
		Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line5.Location = New System.Drawing.Point(144, 110)
		Me.Line5.Name = "Line5"
		Me.Line5.Size = New System.Drawing.Size(16, 1)
		Me.Line5.TabIndex = 27
		'
		'Line7
		'
		Me.Line7.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line7.Location = New System.Drawing.Point(152, 16)
		Me.Line7.Name = "Line7"
		Me.Line7.Size = New System.Drawing.Size(1, 34)
		Me.Line7.TabIndex = 28
		'
		'Line8
		'
		Me.Line8.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line8.Location = New System.Drawing.Point(152, 74)
		Me.Line8.Name = "Line8"
		Me.Line8.Size = New System.Drawing.Size(1, 36)
		Me.Line8.TabIndex = 29
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(142, 54)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(25, 18)
		Me.Label6.TabIndex = 12
		Me.Label6.Text = "ｂ"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(318, 100)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(49, 20)
		Me.Label7.TabIndex = 11
		Me.Label7.Text = "m/sec"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(282, 47)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(25, 20)
		Me.Label8.TabIndex = 10
		Me.Label8.Text = "m"
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(282, 74)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(25, 20)
		Me.Label9.TabIndex = 9
		Me.Label9.Text = "m"
		'
		'cmdCANCEL
		'
		Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCANCEL.Location = New System.Drawing.Point(342, 231)
		Me.cmdCANCEL.Name = "cmdCANCEL"
		Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
		Me.cmdCANCEL.TabIndex = 7
		Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
		Me.cmdCANCEL.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(262, 231)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(73, 25)
		Me.cmdOK.TabIndex = 6
		Me.cmdOK.Text = "ＯＫ"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'lblWarning
		'
		Me.lblWarning.BackColor = System.Drawing.Color.Yellow
		Me.lblWarning.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblWarning.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblWarning.ForeColor = System.Drawing.Color.Red
		Me.lblWarning.Location = New System.Drawing.Point(8, 232)
		Me.lblWarning.Name = "lblWarning"
		Me.lblWarning.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblWarning.Size = New System.Drawing.Size(246, 29)
		Me.lblWarning.TabIndex = 20
		Me.lblWarning.Text = "フードによる換気量が所属している器具の換気量の合計を下回っています。"
		Me.lblWarning.Visible = False
		'
		'frmKHood
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCANCEL
		Me.ClientSize = New System.Drawing.Size(421, 296)
		Me.ControlBox = False
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.lblWarning)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(226, 118)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmKHood"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "排気フードの入力"
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		Me.Panel2.PerformLayout()
		CType(Me.spdTable, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdTable_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picUNIT, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
