<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmKRCO2Hassei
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
	Public WithEvents cmdCLOSE As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim Color82633530262829531250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530262829531250", "DataAreaDefault")
		Dim Text381633530262829687500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text381633530262829687500", "DataAreaDefault")
		Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Text624633530262829687500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text624633530262829687500")
		Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Font910633530262829687500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font910633530262829687500")
		Dim Text987633530262829687500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text987633530262829687500")
		Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
		Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, False, False)
		Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
		Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdCLOSE = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.vaSpread1 = New FarPoint.Win.Spread.FpSpread
		Me.vaSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me._picCO2_0 = New System.Windows.Forms.PictureBox
		Me._picCO2_1 = New System.Windows.Forms.PictureBox
		CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picCO2_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._picCO2_1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ToolTip1
		'
		'
		'cmdCLOSE
		'
		Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCLOSE.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCLOSE.Location = New System.Drawing.Point(450, 72)
		Me.cmdCLOSE.Name = "cmdCLOSE"
		Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCLOSE.Size = New System.Drawing.Size(62, 22)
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
		Me.cmdOK.Location = New System.Drawing.Point(382, 72)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(62, 22)
		Me.cmdOK.TabIndex = 1
		Me.cmdOK.Text = "ＯＫ"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'vaSpread1
		'
		Me.vaSpread1.AccessibleDescription = "vaSpread1, Sheet1, Row 0, Column 0, 0.0129～0.0230"
		Me.vaSpread1.AutoClipboard = False
		Me.vaSpread1.BackColor = System.Drawing.SystemColors.Control
		Me.vaSpread1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.vaSpread1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.vaSpread1.Location = New System.Drawing.Point(10, 12)
		Me.vaSpread1.Name = "vaSpread1"
		Color82633530262829531250.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		Color82633530262829531250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Color82633530262829531250.Locked = True
		Color82633530262829531250.NoteIndicatorColor = System.Drawing.Color.Red
		Color82633530262829531250.Parent = "DataAreaDefault"
		Color82633530262829531250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType5.MaxLength = 60
		Text381633530262829687500.CellType = TextCellType5
		Text381633530262829687500.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		Text381633530262829687500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Text381633530262829687500.Locked = True
		Text381633530262829687500.NoteIndicatorColor = System.Drawing.Color.Red
		Text381633530262829687500.Parent = "DataAreaDefault"
		Text381633530262829687500.Renderer = TextCellType5
		Text381633530262829687500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType1.MaxLength = 10
		Text624633530262829687500.CellType = TextCellType1
		Text624633530262829687500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Text624633530262829687500.NoteIndicatorColor = System.Drawing.Color.Red
		Text624633530262829687500.Renderer = TextCellType1
		Text624633530262829687500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Font910633530262829687500.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Font910633530262829687500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Font910633530262829687500.NoteIndicatorColor = System.Drawing.Color.Red
		Font910633530262829687500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType4.MaxLength = 30
		Text987633530262829687500.CellType = TextCellType4
		Text987633530262829687500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Text987633530262829687500.NoteIndicatorColor = System.Drawing.Color.Red
		Text987633530262829687500.Renderer = TextCellType4
		Text987633530262829687500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.vaSpread1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633530262829531250, Text381633530262829687500, Text624633530262829687500, Font910633530262829687500, Text987633530262829687500})
		Me.vaSpread1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.vaSpread1.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
		Me.vaSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread1_Sheet1})
		Me.vaSpread1.Size = New System.Drawing.Size(532, 47)
		Me.vaSpread1.TabIndex = 4
		TipAppearance1.BackColor = System.Drawing.SystemColors.Info
		TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
		Me.vaSpread1.TextTipAppearance = TipAppearance1
		Me.vaSpread1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		'
		'vaSpread1_Sheet1
		'
		Me.vaSpread1_Sheet1.Reset()
		Me.vaSpread1_Sheet1.SheetName = "Sheet1"
		Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.vaSpread1_Sheet1.ColumnCount = 2
		Me.vaSpread1_Sheet1.ColumnHeader.RowCount = 2
		Me.vaSpread1_Sheet1.RowCount = 1
		Me.vaSpread1_Sheet1.RowHeader.ColumnCount = 2
		Me.vaSpread1_Sheet1.AutoCalculation = False
		TextCellType6.MaxLength = 30
		Me.vaSpread1_Sheet1.Cells.Get(0, 0).CellType = TextCellType6
		Me.vaSpread1_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.vaSpread1_Sheet1.Cells.Get(0, 0).Value = "0.0129～0.0230"
		Me.vaSpread1_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.vaSpread1_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.vaSpread1_Sheet1.Cells.Get(0, 1).Value = "0.0129～0.0184"
		Me.vaSpread1_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.vaSpread1_Sheet1.ColumnFooter.Columns.Default.Resizable = False
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
		TextCellType7.Multiline = True
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType7
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "　　　呼出量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder2
		TextCellType2.Multiline = True
		TextCellType2.WordWrap = True
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType2
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "労働時間8時間中の平均　　　　呼出量"
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.vaSpread1_Sheet1.ColumnHeader.Columns.Default.Resizable = False
		Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.Border = LineBorder3
		TextCellType3.Multiline = True
		Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.CellType = TextCellType3
		Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
		Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.Renderer = TextCellType3
		Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.vaSpread1_Sheet1.ColumnHeader.Rows.Get(0).Height = 24.0!
		Me.vaSpread1_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
		Me.vaSpread1_Sheet1.Columns.Default.Resizable = False
		Me.vaSpread1_Sheet1.Columns.Get(0).StyleName = "Text624633530262829687500"
		Me.vaSpread1_Sheet1.Columns.Get(0).Width = 180.0!
		TextCellType9.MaxLength = 30
		Me.vaSpread1_Sheet1.Columns.Get(1).CellType = TextCellType9
		Me.vaSpread1_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.vaSpread1_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.vaSpread1_Sheet1.Columns.Get(1).Width = 250.0!
		Me.vaSpread1_Sheet1.DefaultStyleName = "Text381633530262829687500"
		Me.vaSpread1_Sheet1.RowHeader.Cells.Get(0, 1).Border = LineBorder4
		Me.vaSpread1_Sheet1.RowHeader.Cells.Get(0, 1).CellType = TextCellType8
		Me.vaSpread1_Sheet1.RowHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.RowHeader.Cells.Get(0, 1).Value = "着座事務作業"
		Me.vaSpread1_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.vaSpread1_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
		Me.vaSpread1_Sheet1.RowHeader.Columns.Get(1).Width = 100.0!
		Me.vaSpread1_Sheet1.RowHeader.Rows.Default.Resizable = False
		Me.vaSpread1_Sheet1.Rows.Default.Resizable = False
		Me.vaSpread1_Sheet1.Rows.Get(0).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Rows.Get(0).Height = 22.0!
		Me.vaSpread1_Sheet1.Rows.Get(0).Label = "着座事務作業"
		Me.vaSpread1_Sheet1.SheetCornerStyle.Border = LineBorder5
		Me.vaSpread1_Sheet1.SheetCornerStyle.CanFocus = False
		Me.vaSpread1_Sheet1.SheetCornerStyle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.vaSpread1_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.vaSpread1_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
		Me.vaSpread1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'_picCO2_0
		'
		Me._picCO2_0.BackColor = System.Drawing.SystemColors.Control
		Me._picCO2_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picCO2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._picCO2_0.Enabled = False
		Me._picCO2_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picCO2_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picCO2_0.Location = New System.Drawing.Point(155, 15)
		Me._picCO2_0.Name = "_picCO2_0"
		Me._picCO2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picCO2_0.Size = New System.Drawing.Size(33, 18)
		Me._picCO2_0.TabIndex = 25
		Me._picCO2_0.TabStop = False
		Me._picCO2_0.Tag = "3"
		'
		'_picCO2_1
		'
		Me._picCO2_1.BackColor = System.Drawing.SystemColors.Control
		Me._picCO2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._picCO2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._picCO2_1.Enabled = False
		Me._picCO2_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._picCO2_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._picCO2_1.Location = New System.Drawing.Point(450, 15)
		Me._picCO2_1.Name = "_picCO2_1"
		Me._picCO2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picCO2_1.Size = New System.Drawing.Size(33, 18)
		Me._picCO2_1.TabIndex = 26
		Me._picCO2_1.TabStop = False
		Me._picCO2_1.Tag = "3"
		'
		'frmKRCO2Hassei
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCLOSE
		Me.ClientSize = New System.Drawing.Size(550, 107)
		Me.ControlBox = False
		Me.Controls.Add(Me._picCO2_1)
		Me.Controls.Add(Me._picCO2_0)
		Me.Controls.Add(Me.vaSpread1)
		Me.Controls.Add(Me.cmdCLOSE)
		Me.Controls.Add(Me.cmdOK)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(76, 255)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmKRCO2Hassei"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "1人当たりのCO2発生量"
		CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picCO2_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._picCO2_1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents vaSpread1 As FarPoint.Win.Spread.FpSpread
	Friend WithEvents vaSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
	Public WithEvents _picCO2_0 As System.Windows.Forms.PictureBox
	Public WithEvents _picCO2_1 As System.Windows.Forms.PictureBox
#End Region 
End Class
