<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKRq2
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form は dispose をオーバーライドしてコンポーネントリストをクリーンアップします。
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
	Public WithEvents cmdCLOSE As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim Color73633530293581562500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color73633530293581562500", "DataAreaDefault")
Dim Text345633530293581562500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text345633530293581562500", "DataAreaDefault")
Dim CellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
Dim Font752633530293581562500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font752633530293581562500")
Dim Static785633530293581718750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static785633530293581718750")
Dim EditBaseCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
Dim Font820633530293581718750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font820633530293581718750")
Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
Dim LineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
Dim LineBorder6 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
Dim LineBorder7 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
Dim LineBorder8 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.cmdCLOSE = New System.Windows.Forms.Button
Me.cmdOK = New System.Windows.Forms.Button
Me.vaSpread2 = New FarPoint.Win.Spread.FpSpread
Me.vaSpread2_Sheet1 = New FarPoint.Win.Spread.SheetView
Me.Label1 = New System.Windows.Forms.Label
Me.Label2 = New System.Windows.Forms.Label
CType(Me.vaSpread2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.vaSpread2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'cmdCLOSE
'
Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdCLOSE.DialogResult = System.Windows.Forms.DialogResult.Cancel
Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdCLOSE.Location = New System.Drawing.Point(412, 132)
Me.cmdCLOSE.Name = "cmdCLOSE"
Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdCLOSE.Size = New System.Drawing.Size(65, 26)
Me.cmdCLOSE.TabIndex = 2
Me.cmdCLOSE.Text = "閉じる"
Me.cmdCLOSE.UseVisualStyleBackColor = False
'
'cmdOK
'
Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdOK.Location = New System.Drawing.Point(340, 132)
Me.cmdOK.Name = "cmdOK"
Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdOK.Size = New System.Drawing.Size(65, 26)
Me.cmdOK.TabIndex = 1
Me.cmdOK.Text = "ＯＫ"
Me.cmdOK.UseVisualStyleBackColor = False
'
'vaSpread2
'
Me.vaSpread2.AccessibleDescription = "vaSpread2, Sheet1, Row 0, Column 0, "
Me.vaSpread2.BackColor = System.Drawing.SystemColors.Control
Me.vaSpread2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.vaSpread2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
Me.vaSpread2.Location = New System.Drawing.Point(12, 12)
Me.vaSpread2.Name = "vaSpread2"
Color73633530293581562500.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
Color73633530293581562500.Parent = "DataAreaDefault"
CellType1.MaxLength = 60
Text345633530293581562500.CellType = CellType1
Text345633530293581562500.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
Text345633530293581562500.Parent = "DataAreaDefault"
Font752633530293581562500.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
Font752633530293581562500.Locked = True
EditBaseCellType1.Static = True
Static785633530293581718750.CellType = EditBaseCellType1
Static785633530293581718750.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
Static785633530293581718750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
Static785633530293581718750.Locked = True
Static785633530293581718750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
Font820633530293581718750.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
Me.vaSpread2.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color73633530293581562500, Text345633530293581562500, Font752633530293581562500, Static785633530293581718750, Font820633530293581718750})
Me.vaSpread2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.vaSpread2.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Cells
Me.vaSpread2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread2_Sheet1})
Me.vaSpread2.Size = New System.Drawing.Size(461, 119)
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
'Formulas and custom names must be loaded with R1C1 reference style
Me.vaSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
Me.vaSpread2_Sheet1.ColumnCount = 3
Me.vaSpread2_Sheet1.ColumnHeader.RowCount = 2
Me.vaSpread2_Sheet1.RowCount = 2
Me.vaSpread2_Sheet1.RowHeader.ColumnCount = 2
Me.vaSpread2_Sheet1.AllowNoteEdit = True
Me.vaSpread2_Sheet1.Cells.Get(0, 0).StyleName = "Static785633530293581718750"
Me.vaSpread2_Sheet1.Cells.Get(0, 0).Value = "0.58"
Me.vaSpread2_Sheet1.Cells.Get(0, 1).StyleName = "Static785633530293581718750"
Me.vaSpread2_Sheet1.Cells.Get(0, 1).Value = "1.05"
Me.vaSpread2_Sheet1.Cells.Get(0, 2).StyleName = "Static785633530293581718750"
Me.vaSpread2_Sheet1.Cells.Get(0, 2).Value = "1.74"
Me.vaSpread2_Sheet1.Cells.Get(1, 0).StyleName = "Static785633530293581718750"
Me.vaSpread2_Sheet1.Cells.Get(1, 0).Value = "0.35"
Me.vaSpread2_Sheet1.Cells.Get(1, 1).StyleName = "Static785633530293581718750"
Me.vaSpread2_Sheet1.Cells.Get(1, 1).Value = "0.64"
Me.vaSpread2_Sheet1.Cells.Get(1, 2).StyleName = "Static785633530293581718750"
Me.vaSpread2_Sheet1.Cells.Get(1, 2).Value = "1.05"
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType1
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 3
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "表面放熱量          q2     [W/h]"
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 0).Border = LineBorder2
TextCellType2.Multiline = True
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 0).CellType = TextCellType2
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 0).Value = "自然対流のみ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1.75 m/s"
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 1).Border = LineBorder3
TextCellType3.Multiline = True
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 1).CellType = TextCellType3
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 1).Value = "表面風速" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.5 m/s"
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 2).Border = LineBorder4
TextCellType4.Multiline = True
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 2).CellType = TextCellType4
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 2).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.vaSpread2_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = "表面風速" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7 m/s"
Me.vaSpread2_Sheet1.ColumnHeader.Columns.Default.Resizable = False
Me.vaSpread2_Sheet1.ColumnHeader.DefaultStyle.Locked = False
Me.vaSpread2_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
Me.vaSpread2_Sheet1.ColumnHeader.Rows.Get(0).Height = 16.0!
Me.vaSpread2_Sheet1.ColumnHeader.Rows.Get(1).Height = 35.0!
Me.vaSpread2_Sheet1.Columns.Default.Resizable = False
Me.vaSpread2_Sheet1.Columns.Get(0).Label = "自然対流のみ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1.75 m/s"
Me.vaSpread2_Sheet1.Columns.Get(0).Width = 93.0!
Me.vaSpread2_Sheet1.Columns.Get(1).Label = "表面風速" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.5 m/s"
Me.vaSpread2_Sheet1.Columns.Get(1).Width = 93.0!
Me.vaSpread2_Sheet1.Columns.Get(2).Label = "表面風速" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7 m/s"
Me.vaSpread2_Sheet1.Columns.Get(2).Width = 93.0!
Me.vaSpread2_Sheet1.DefaultStyleName = "Text345633530293581562500"
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 0).Border = LineBorder5
TextCellType5.Multiline = True
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 0).CellType = TextCellType5
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 0).RowSpan = 2
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 0).Value = "排気管"
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 1).Border = LineBorder6
TextCellType6.Multiline = True
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 1).CellType = TextCellType6
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(0, 1).Value = "外部断熱施工" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    75 mm 以上"
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(1, 1).Border = LineBorder7
TextCellType7.Multiline = True
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(1, 1).CellType = TextCellType7
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
Me.vaSpread2_Sheet1.RowHeader.Cells.Get(1, 1).Value = "外部断熱施工" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   150 mm 以上"
Me.vaSpread2_Sheet1.RowHeader.Columns.Default.Resizable = False
Me.vaSpread2_Sheet1.RowHeader.Columns.Get(0).Width = 60.0!
Me.vaSpread2_Sheet1.RowHeader.Columns.Get(1).Width = 120.0!
Me.vaSpread2_Sheet1.RowHeader.DefaultStyle.Locked = False
Me.vaSpread2_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
Me.vaSpread2_Sheet1.RowHeader.Rows.Default.Resizable = False
Me.vaSpread2_Sheet1.Rows.Default.Resizable = False
Me.vaSpread2_Sheet1.Rows.Get(0).Height = 33.0!
Me.vaSpread2_Sheet1.Rows.Get(0).Label = "外部断熱施工" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    75 mm 以上"
Me.vaSpread2_Sheet1.Rows.Get(1).Height = 33.0!
Me.vaSpread2_Sheet1.Rows.Get(1).Label = "外部断熱施工" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   150 mm 以上"
Me.vaSpread2_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
Me.vaSpread2_Sheet1.SheetCornerStyle.Border = LineBorder8
Me.vaSpread2_Sheet1.SheetCornerStyle.Locked = True
Me.vaSpread2_Sheet1.SheetCornerStyle.Parent = "CornerDefault"
Me.vaSpread2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
'
'Label1
'
Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.Label1.Location = New System.Drawing.Point(12, 12)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(61, 52)
Me.Label1.TabIndex = 5
'
'Label2
'
Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.Label2.Location = New System.Drawing.Point(72, 12)
Me.Label2.Name = "Label2"
Me.Label2.Size = New System.Drawing.Size(121, 52)
Me.Label2.TabIndex = 6
Me.Label2.Text = "施工の種類"
Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
'
'frmKRq2
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
Me.BackColor = System.Drawing.SystemColors.Control
Me.CancelButton = Me.cmdCLOSE
Me.ClientSize = New System.Drawing.Size(491, 195)
Me.ControlBox = False
Me.Controls.Add(Me.Label2)
Me.Controls.Add(Me.Label1)
Me.Controls.Add(Me.vaSpread2)
Me.Controls.Add(Me.cmdCLOSE)
Me.Controls.Add(Me.cmdOK)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
Me.Location = New System.Drawing.Point(108, 145)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "frmKRq2"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ShowInTaskbar = False
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
Me.Text = "機関排気管の表面放熱量 ｑ2"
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
