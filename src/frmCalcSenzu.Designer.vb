<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalcSenzu
#Region "Windows フォーム デザイナーで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナーで必要です。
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
    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents picUNIT As System.Windows.Forms.PictureBox
    Public WithEvents cmdCLOSE As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Color82633529447811562500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529447811562500", "DataAreaDefault")
        Dim Text312633529447811562500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text312633529447811562500", "DataAreaDefault")
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Text637633529447811718750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text637633529447811718750")
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim LineBorder6 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder7 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder8 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Color82633529448167187500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633529448167187500", "DataAreaDefault")
        Dim Text320633529448167187500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text320633529448167187500", "DataAreaDefault")
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Text686633529448167343750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text686633529448167343750")
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim LineBorder9 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder10 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder11 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder12 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picUNIT = New System.Windows.Forms.PictureBox
        Me.cmdCLOSE = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.vaSpread1 = New FarPoint.Win.Spread.FpSpread
        Me.vaSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.vaSpread2 = New FarPoint.Win.Spread.FpSpread
        Me.vaSpread2_Sheet1 = New FarPoint.Win.Spread.SheetView
        CType(Me.picUNIT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSpread2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picUNIT
        '
        Me.picUNIT.BackColor = System.Drawing.SystemColors.Control
        Me.picUNIT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picUNIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.picUNIT.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.picUNIT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picUNIT.Location = New System.Drawing.Point(285, 99)
        Me.picUNIT.Name = "picUNIT"
        Me.picUNIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picUNIT.Size = New System.Drawing.Size(65, 18)
        Me.picUNIT.TabIndex = 5
        Me.picUNIT.TabStop = False
        Me.picUNIT.Tag = "2"
        '
        'cmdCLOSE
        '
        Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCLOSE.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCLOSE.Location = New System.Drawing.Point(280, 224)
        Me.cmdCLOSE.Name = "cmdCLOSE"
        Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCLOSE.Size = New System.Drawing.Size(81, 29)
        Me.cmdCLOSE.TabIndex = 5
        Me.cmdCLOSE.Text = "閉じる"
        Me.cmdCLOSE.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 172)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(341, 41)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "湿球温度、比エンタルピー、露点温度、比容積を計算します。"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(341, 21)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "乾球温度、相対湿度、絶対湿度を入力してください。"
        '
        'vaSpread1
        '
        Me.vaSpread1.AccessibleDescription = "vaSpread1, Sheet1, Row 0, Column 0, "
        Me.vaSpread1.AutoClipboard = False
        Me.vaSpread1.BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vaSpread1.EditModeReplace = True
        Me.vaSpread1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.vaSpread1.Location = New System.Drawing.Point(12, 12)
        Me.vaSpread1.Name = "vaSpread1"
        Color82633529447811562500.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Color82633529447811562500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Color82633529447811562500.NoteIndicatorColor = System.Drawing.Color.Red
        Color82633529447811562500.Parent = "DataAreaDefault"
        Color82633529447811562500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType8.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.ASCII
        TextCellType8.MaxLength = 7
        Text312633529447811562500.CellType = TextCellType8
        Text312633529447811562500.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Text312633529447811562500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Text312633529447811562500.NoteIndicatorColor = System.Drawing.Color.Red
        Text312633529447811562500.Parent = "DataAreaDefault"
        Text312633529447811562500.Renderer = TextCellType8
        Text312633529447811562500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType9.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.ASCII
        TextCellType9.MaxLength = 7
        Text637633529447811718750.CellType = TextCellType9
        Text637633529447811718750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Text637633529447811718750.NoteIndicatorColor = System.Drawing.Color.Red
        Text637633529447811718750.Renderer = TextCellType9
        Text637633529447811718750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633529447811562500, Text312633529447811562500, Text637633529447811718750})
        Me.vaSpread1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vaSpread1.SelectionBlockOptions = CType(0, FarPoint.Win.Spread.SelectionBlockOptions)
        Me.vaSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread1_Sheet1})
        Me.vaSpread1.Size = New System.Drawing.Size(263, 62)
        Me.vaSpread1.TabIndex = 1
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.vaSpread1.TextTipAppearance = TipAppearance1
        Me.vaSpread1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.vaSpread1.SetViewportLeftColumn(0, 0, 3)
        Me.vaSpread1.SetActiveViewport(0, 0, -1)
        '
        'vaSpread1_Sheet1
        '
        Me.vaSpread1_Sheet1.Reset()
        Me.vaSpread1_Sheet1.SheetName = "Sheet1"
        Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaSpread1_Sheet1.ColumnCount = 3
        Me.vaSpread1_Sheet1.ColumnHeader.RowCount = 2
        Me.vaSpread1_Sheet1.RowCount = 1
        Me.vaSpread1_Sheet1.AutoCalculation = False
        Me.vaSpread1_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder6
        TextCellType10.Multiline = True
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType10
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "乾球温度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder7
        TextCellType11.Multiline = True
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType11
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "相対湿度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[％]"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder8
        TextCellType12.Multiline = True
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType12
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "絶対湿度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kg/kg(DA)]"
        Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.vaSpread1_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.ColumnHeader.Rows.Get(0).Height = 40.0!
        Me.vaSpread1_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
        Me.vaSpread1_Sheet1.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.Columns.Get(0).Width = 87.0!
        Me.vaSpread1_Sheet1.Columns.Get(1).Width = 87.0!
        Me.vaSpread1_Sheet1.Columns.Get(2).StyleName = "Text637633529447811718750"
        Me.vaSpread1_Sheet1.Columns.Get(2).Width = 87.0!
        Me.vaSpread1_Sheet1.DefaultStyleName = "Text312633529447811562500"
        Me.vaSpread1_Sheet1.FrozenColumnCount = 3
        Me.vaSpread1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaSpread1_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.vaSpread1_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.vaSpread1_Sheet1.RowHeader.Visible = False
        Me.vaSpread1_Sheet1.Rows.Default.Resizable = False
        Me.vaSpread1_Sheet1.Rows.Get(0).Height = 19.0!
        Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'vaSpread2
        '
        Me.vaSpread2.AccessibleDescription = "vaSpread2, Sheet1, Row 0, Column 0, "
        Me.vaSpread2.AutoClipboard = False
        Me.vaSpread2.BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vaSpread2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.vaSpread2.Location = New System.Drawing.Point(12, 78)
        Me.vaSpread2.Name = "vaSpread2"
        Color82633529448167187500.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Color82633529448167187500.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Color82633529448167187500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Color82633529448167187500.NoteIndicatorColor = System.Drawing.Color.Red
        Color82633529448167187500.Parent = "DataAreaDefault"
        Color82633529448167187500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Text320633529448167187500.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        TextCellType13.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.ASCII
        TextCellType13.MaxLength = 9
        Text320633529448167187500.CellType = TextCellType13
        Text320633529448167187500.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.0!)
        Text320633529448167187500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Text320633529448167187500.NoteIndicatorColor = System.Drawing.Color.Red
        Text320633529448167187500.Parent = "DataAreaDefault"
        Text320633529448167187500.Renderer = TextCellType13
        Text320633529448167187500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType14.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.ASCII
        TextCellType14.MaxLength = 9
        Text686633529448167343750.CellType = TextCellType14
        Text686633529448167343750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Text686633529448167343750.NoteIndicatorColor = System.Drawing.Color.Red
        Text686633529448167343750.Renderer = TextCellType14
        Text686633529448167343750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread2.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633529448167187500, Text320633529448167187500, Text686633529448167343750})
        Me.vaSpread2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vaSpread2.SelectionBlockOptions = CType(0, FarPoint.Win.Spread.SelectionBlockOptions)
        Me.vaSpread2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread2_Sheet1})
        Me.vaSpread2.Size = New System.Drawing.Size(349, 60)
        Me.vaSpread2.TabIndex = 2
        Me.vaSpread2.TabStop = False
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.vaSpread2.TextTipAppearance = TipAppearance2
        Me.vaSpread2.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.vaSpread2.SetViewportLeftColumn(0, 0, 4)
        Me.vaSpread2.SetActiveViewport(0, 0, -1)
        '
        'vaSpread2_Sheet1
        '
        Me.vaSpread2_Sheet1.Reset()
        Me.vaSpread2_Sheet1.SheetName = "Sheet1"
        Me.vaSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaSpread2_Sheet1.ColumnCount = 4
        Me.vaSpread2_Sheet1.RowCount = 1
        Me.vaSpread2_Sheet1.AutoCalculation = False
        Me.vaSpread2_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder9
        TextCellType15.Multiline = True
        TextCellType15.WordWrap = True
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType15
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "湿球温度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder10
        TextCellType16.Multiline = True
        TextCellType16.WordWrap = True
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType16
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "比ｴﾝﾀﾙﾋﾟｰ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kJ/kg(DA)]"
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder11
        TextCellType17.Multiline = True
        TextCellType17.WordWrap = True
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType17
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "露点温度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder12
        TextCellType18.Multiline = True
        TextCellType18.WordWrap = True
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType18
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "比容積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "_____"
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.vaSpread2_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.vaSpread2_Sheet1.ColumnHeader.Rows.Get(0).Height = 40.0!
        Me.vaSpread2_Sheet1.Columns.Default.Resizable = False
        Me.vaSpread2_Sheet1.Columns.Get(0).Label = "湿球温度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.vaSpread2_Sheet1.Columns.Get(0).Locked = False
        Me.vaSpread2_Sheet1.Columns.Get(0).Width = 87.0!
        Me.vaSpread2_Sheet1.Columns.Get(1).Label = "比ｴﾝﾀﾙﾋﾟｰ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[kJ/kg(DA)]"
        Me.vaSpread2_Sheet1.Columns.Get(1).Width = 87.0!
        Me.vaSpread2_Sheet1.Columns.Get(2).Label = "露点温度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[℃]"
        Me.vaSpread2_Sheet1.Columns.Get(2).Width = 87.0!
        TextCellType19.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.ASCII
        TextCellType19.MaxLength = 9
        Me.vaSpread2_Sheet1.Columns.Get(3).CellType = TextCellType19
        Me.vaSpread2_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.vaSpread2_Sheet1.Columns.Get(3).Label = "比容積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "_____"
        Me.vaSpread2_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread2_Sheet1.Columns.Get(3).Width = 87.0!
        Me.vaSpread2_Sheet1.DefaultStyleName = "Text320633529448167187500"
        Me.vaSpread2_Sheet1.FrozenColumnCount = 4
        Me.vaSpread2_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.vaSpread2_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaSpread2_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
        Me.vaSpread2_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.vaSpread2_Sheet1.RowHeader.Visible = False
        Me.vaSpread2_Sheet1.Rows.Default.Resizable = False
        Me.vaSpread2_Sheet1.Rows.Get(0).Height = 19.0!
        Me.vaSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmCalcSenzu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCLOSE
        Me.ClientSize = New System.Drawing.Size(369, 289)
        Me.ControlBox = False
        Me.Controls.Add(Me.picUNIT)
        Me.Controls.Add(Me.vaSpread2)
        Me.Controls.Add(Me.vaSpread1)
        Me.Controls.Add(Me.cmdCLOSE)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(76, 101)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalcSenzu"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "湿り空気線図の計算"
        CType(Me.picUNIT, System.ComponentModel.ISupportInitialize).EndInit()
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
