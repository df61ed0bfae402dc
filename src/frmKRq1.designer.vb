<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKRq1
#Region "Windows フォーム デザイナによって生成されたコード "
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
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCLOSE As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Color73633530288859843750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color73633530288859843750", "DataAreaDefault")
        Dim Static293633530288859843750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static293633530288859843750", "DataAreaDefault")
        Dim Me_TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Style1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim Static705633530288860000000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static705633530288860000000")
        Dim Me_TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim LineBorder34 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim Me_TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder35 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim Me_TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder36 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim Me_TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder37 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim Me_TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder38 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim Me_TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder39 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim Me_TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder40 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim Me_TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder41 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim Me_TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder42 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCLOSE = New System.Windows.Forms.Button
        Me.vaSpread2 = New FarPoint.Win.Spread.FpSpread
        Me.vaSpread2_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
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
        Me.cmdOK.Location = New System.Drawing.Point(360, 167)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(65, 26)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCLOSE
        '
        Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCLOSE.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCLOSE.Location = New System.Drawing.Point(432, 167)
        Me.cmdCLOSE.Name = "cmdCLOSE"
        Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCLOSE.Size = New System.Drawing.Size(65, 26)
        Me.cmdCLOSE.TabIndex = 2
        Me.cmdCLOSE.Text = "閉じる"
        Me.cmdCLOSE.UseVisualStyleBackColor = False
        '
        'vaSpread2
        '
        Me.vaSpread2.AccessibleDescription = "vaSpread2, Sheet1, Row 0, Column 0, "
        Me.vaSpread2.BackColor = System.Drawing.SystemColors.Control
        Me.vaSpread2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vaSpread2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.vaSpread2.Location = New System.Drawing.Point(12, 12)
        Me.vaSpread2.Name = "vaSpread2"
        Color73633530288859843750.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Color73633530288859843750.Parent = "DataAreaDefault"
        Me_TextCellType8.Static = True
        Static293633530288859843750.CellType = Me_TextCellType8
        Static293633530288859843750.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Static293633530288859843750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Static293633530288859843750.Parent = "DataAreaDefault"
        Static293633530288859843750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Style1.Locked = True
        Me_TextCellType7.Static = True
        Static705633530288860000000.CellType = Me_TextCellType7
        Static705633530288860000000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Static705633530288860000000.Locked = True
        Static705633530288860000000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread2.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color73633530288859843750, Static293633530288859843750, Style1, Static705633530288860000000})
        Me.vaSpread2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vaSpread2.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Cells
        Me.vaSpread2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread2_Sheet1})
        Me.vaSpread2.Size = New System.Drawing.Size(489, 152)
        Me.vaSpread2.TabIndex = 4
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.vaSpread2.TextTipAppearance = TipAppearance1
        Me.vaSpread2.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'vaSpread2_Sheet1
        '
        Me.vaSpread2_Sheet1.Reset()
        Me.vaSpread2_Sheet1.SheetName = "Sheet1"
        Me.vaSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaSpread2_Sheet1.ColumnCount = 3
        Me.vaSpread2_Sheet1.ColumnHeader.RowCount = 2
        Me.vaSpread2_Sheet1.RowCount = 3
        Me.vaSpread2_Sheet1.RowHeader.ColumnCount = 2
        Me.vaSpread2_Sheet1.AllowNoteEdit = True
        Me.vaSpread2_Sheet1.Cells.Get(0, 0).StyleName = "Static705633530288860000000"
        Me.vaSpread2_Sheet1.Cells.Get(0, 0).Value = "0.58"
        Me.vaSpread2_Sheet1.Cells.Get(0, 1).StyleName = "Static705633530288860000000"
        Me.vaSpread2_Sheet1.Cells.Get(0, 1).Value = "1.05"
        Me.vaSpread2_Sheet1.Cells.Get(0, 2).StyleName = "Static705633530288860000000"
        Me.vaSpread2_Sheet1.Cells.Get(0, 2).Value = "1.74"
        Me.vaSpread2_Sheet1.Cells.Get(1, 0).StyleName = "Static705633530288860000000"
        Me.vaSpread2_Sheet1.Cells.Get(1, 0).Value = "0.41"
        Me.vaSpread2_Sheet1.Cells.Get(1, 1).StyleName = "Static705633530288860000000"
        Me.vaSpread2_Sheet1.Cells.Get(1, 1).Value = "0.76"
        Me.vaSpread2_Sheet1.Cells.Get(1, 2).StyleName = "Static705633530288860000000"
        Me.vaSpread2_Sheet1.Cells.Get(1, 2).Value = "1.28"
        Me.vaSpread2_Sheet1.Cells.Get(2, 0).StyleName = "Static705633530288860000000"
        Me.vaSpread2_Sheet1.Cells.Get(2, 0).Value = "0.29"
        Me.vaSpread2_Sheet1.Cells.Get(2, 1).StyleName = "Static705633530288860000000"
        Me.vaSpread2_Sheet1.Cells.Get(2, 1).Value = "0.52"
        Me.vaSpread2_Sheet1.Cells.Get(2, 2).StyleName = "Static705633530288860000000"
        Me.vaSpread2_Sheet1.Cells.Get(2, 2).Value = "0.93"
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder34
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = Me_TextCellType9
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 3
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "表面放熱量　　　　　　　q1　　[W/h]"
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 0).Border = LineBorder35
        Me_TextCellType10.Multiline = True
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 0).CellType = Me_TextCellType10
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 0).Value = "自然対流のみ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1.75 m/s"
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 1).Border = LineBorder36
        Me_TextCellType11.Multiline = True
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 1).CellType = Me_TextCellType11
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 1).Value = "表面風速" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.5 m/s"
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 2).Border = LineBorder37
        Me_TextCellType12.Multiline = True
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 2).CellType = Me_TextCellType12
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 2).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = "表面風速" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7 m/s"
        Me.vaSpread2_Sheet1.ColumnHeader.Columns.Get(-1).Resizable = False
        Me.vaSpread2_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.vaSpread2_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.vaSpread2_Sheet1.ColumnHeader.Rows.Get(0).Height = 16.0!
        Me.vaSpread2_Sheet1.ColumnHeader.Rows.Get(1).Height = 35.0!
        Me.vaSpread2_Sheet1.Columns.Get(-1).Resizable = False
        Me.vaSpread2_Sheet1.Columns.Get(0).Label = "自然対流のみ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1.75 m/s"
        Me.vaSpread2_Sheet1.Columns.Get(0).Width = 93.0!
        Me.vaSpread2_Sheet1.Columns.Get(1).Label = "表面風速" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.5 m/s"
        Me.vaSpread2_Sheet1.Columns.Get(1).Width = 93.0!
        Me.vaSpread2_Sheet1.Columns.Get(2).Label = "表面風速" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7 m/s"
        Me.vaSpread2_Sheet1.Columns.Get(2).Width = 93.0!
        Me.vaSpread2_Sheet1.DefaultStyleName = "Static293633530288859843750"
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 0).Border = LineBorder38
        Me_TextCellType13.Multiline = True
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 0).CellType = Me_TextCellType13
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 0).RowSpan = 3
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 0).Value = "機関排気" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "消  音  器"
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 1).Border = LineBorder39
        Me_TextCellType14.Multiline = True
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 1).CellType = Me_TextCellType14
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 1).Value = "内面吸音材断熱のみ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(外部断熱施工なし)"
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(1, 1).Border = LineBorder40
        Me_TextCellType15.Multiline = True
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(1, 1).CellType = Me_TextCellType15
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(1, 1).Value = "外部断熱施工" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    75 mm 以上"
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(2, 1).Border = LineBorder41
        Me_TextCellType16.Multiline = True
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(2, 1).CellType = Me_TextCellType16
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(2, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(2, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaSpread2_Sheet1.RowHeader.Cells.Get(2, 1).Value = "外部断熱施工" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   150 mm 以上"
        Me.vaSpread2_Sheet1.RowHeader.Columns.Get(-1).Resizable = False
        Me.vaSpread2_Sheet1.RowHeader.Columns.Get(0).Width = 73.0!
        Me.vaSpread2_Sheet1.RowHeader.Columns.Get(1).Width = 135.0!
        Me.vaSpread2_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.vaSpread2_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
        Me.vaSpread2_Sheet1.RowHeader.Rows.Get(-1).Resizable = False
        Me.vaSpread2_Sheet1.Rows.Get(-1).Resizable = False
        Me.vaSpread2_Sheet1.Rows.Get(0).Height = 33.0!
        Me.vaSpread2_Sheet1.Rows.Get(0).Label = "内面吸音材断熱のみ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(外部断熱施工なし)"
        Me.vaSpread2_Sheet1.Rows.Get(1).Height = 33.0!
        Me.vaSpread2_Sheet1.Rows.Get(1).Label = "外部断熱施工" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    75 mm 以上"
        Me.vaSpread2_Sheet1.Rows.Get(2).Height = 33.0!
        Me.vaSpread2_Sheet1.Rows.Get(2).Label = "外部断熱施工" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   150 mm 以上"
        Me.vaSpread2_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.vaSpread2_Sheet1.SheetCornerStyle.Border = LineBorder42
        Me.vaSpread2_Sheet1.SheetCornerStyle.Locked = True
        Me.vaSpread2_Sheet1.SheetCornerStyle.Parent = "CornerDefault"
        Me.vaSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(85, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 52)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "施工の種類"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(12, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 52)
        Me.Label2.TabIndex = 6
        '
        'frmKRq1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCLOSE
        Me.ClientSize = New System.Drawing.Size(508, 233)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.vaSpread2)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCLOSE)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(46, 158)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKRq1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "機関排気消音器の表面放熱量 ｑ1"
        CType(Me.vaSpread2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSpread2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents vaSpread2 As FarPoint.Win.Spread.FpSpread
	Friend WithEvents vaSpread2_Sheet1 As FarPoint.Win.Spread.SheetView
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
#End Region 
End Class
