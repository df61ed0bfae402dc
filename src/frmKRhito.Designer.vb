<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKRhito
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'このフォームは、Windows フォーム デザイナで必要です。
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
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCLOSE As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは、Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim Color82633530270103906250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530270103906250", "DataAreaDefault")
		Dim Text381633530270104062500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text381633530270104062500", "DataAreaDefault")
		Dim TextCellType658316335302701 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Text624633530270104062500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text624633530270104062500")
		Dim TextCellType642633530270104062 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Text679633530270104062500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text679633530270104062500")
		Dim TextCellType802158273831 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Font786633530270104062500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font786633530270104062500")
		Dim TipAppearance381 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		Dim LineBorder277992918802 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType288357377806 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder313797250339 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
		Dim TextCellType246158908840 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdOK = New System.Windows.Forms.Button
		Me.cmdCLOSE = New System.Windows.Forms.Button
		Me.vaSpread1 = New FarPoint.Win.Spread.FpSpread
		Me.vaSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView
		CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(75, 104)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(58, 22)
		Me.cmdOK.TabIndex = 1
		Me.cmdOK.Text = "ＯＫ"
		Me.cmdOK.UseVisualStyleBackColor = False
		Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCLOSE.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCLOSE.Location = New System.Drawing.Point(139, 104)
		Me.cmdCLOSE.Name = "cmdCLOSE"
		Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCLOSE.Size = New System.Drawing.Size(58, 22)
		Me.cmdCLOSE.TabIndex = 2
		Me.cmdCLOSE.Text = "閉じる"
		Me.cmdCLOSE.UseVisualStyleBackColor = False
		Me.vaSpread1.AccessibleDescription = "vaSpread1, Sheet1, Row 0, Column 0, 事務室"
		Me.vaSpread1.AutoClipboard = False
		Me.vaSpread1.BackColor = System.Drawing.SystemColors.Control
		Me.vaSpread1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.vaSpread1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.vaSpread1.Location = New System.Drawing.Point(9, 12)
		Me.vaSpread1.Name = "vaSpread1"
		Color82633530270103906250.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		Color82633530270103906250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Color82633530270103906250.Locked = True
		Color82633530270103906250.NoteIndicatorColor = System.Drawing.Color.Red
		Color82633530270103906250.Parent = "DataAreaDefault"
		Color82633530270103906250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		TextCellType658316335302701.MaxLength = 60
		Text381633530270104062500.CellType = TextCellType658316335302701
		Text381633530270104062500.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Text381633530270104062500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Text381633530270104062500.Locked = True
		Text381633530270104062500.NoteIndicatorColor = System.Drawing.Color.Red
		Text381633530270104062500.Parent = "DataAreaDefault"
		Text381633530270104062500.Renderer = TextCellType658316335302701
		Text381633530270104062500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		TextCellType642633530270104062.MaxLength = 10
		Text624633530270104062500.CellType = TextCellType642633530270104062
		Text624633530270104062500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Text624633530270104062500.NoteIndicatorColor = System.Drawing.Color.Red
		Text624633530270104062500.Renderer = TextCellType642633530270104062
		Text624633530270104062500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		TextCellType802158273831.MaxLength = 20
		Text679633530270104062500.CellType = TextCellType802158273831
		Text679633530270104062500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Text679633530270104062500.NoteIndicatorColor = System.Drawing.Color.Red
		Text679633530270104062500.Renderer = TextCellType802158273831
		Text679633530270104062500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Font786633530270104062500.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Font786633530270104062500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Font786633530270104062500.NoteIndicatorColor = System.Drawing.Color.Red
		Font786633530270104062500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.vaSpread1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633530270103906250, Text381633530270104062500, Text624633530270104062500, Text679633530270104062500, Font786633530270104062500})
		Me.vaSpread1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.vaSpread1.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Columns
		Me.vaSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSpread1_Sheet1})
		Me.vaSpread1.Size = New System.Drawing.Size(186, 90)
		Me.vaSpread1.TabIndex = 3
		TipAppearance381.BackColor = System.Drawing.SystemColors.Info
		TipAppearance381.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance381.ForeColor = System.Drawing.SystemColors.InfoText
		Me.vaSpread1.TextTipAppearance = TipAppearance381
		Me.vaSpread1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.vaSpread1_Sheet1.Reset()
		Me.vaSpread1_Sheet1.SheetName = "Sheet1"
		Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.vaSpread1_Sheet1.ColumnCount = 2
		Me.vaSpread1_Sheet1.ColumnHeader.RowCount = 2
		Me.vaSpread1_Sheet1.RowCount = 4
		Me.vaSpread1_Sheet1.AutoCalculation = False
		Me.vaSpread1_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Cells.Get(0, 0).Value = "事務室"
		Me.vaSpread1_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Cells.Get(0, 1).Value = " 0.1～0.2 (0.15)"
		Me.vaSpread1_Sheet1.Cells.Get(1, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Cells.Get(1, 0).Value = "会議室"
		Me.vaSpread1_Sheet1.Cells.Get(1, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Cells.Get(1, 1).Value = " 0.3～0.6 (0.5)"
		Me.vaSpread1_Sheet1.Cells.Get(2, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Cells.Get(2, 0).Value = "講　堂"
		Me.vaSpread1_Sheet1.Cells.Get(2, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Cells.Get(2, 1).Value = " 0.3～1.0 (0.7)"
		Me.vaSpread1_Sheet1.Cells.Get(3, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Cells.Get(3, 0).Value = "食　堂"
		Me.vaSpread1_Sheet1.Cells.Get(3, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Cells.Get(3, 1).Value = " 0.5～1.0 (0.8)"
		Me.vaSpread1_Sheet1.ColumnFooter.Columns.Default.Resizable = False
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder277992918802
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType288357377806
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "室名"
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder313797250339
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType246158908840
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.0!)
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "ｎ [人/㎡]"
		Me.vaSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.vaSpread1_Sheet1.ColumnHeader.Columns.Default.Resizable = False
		Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
		Me.vaSpread1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.vaSpread1_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
		Me.vaSpread1_Sheet1.Columns.Default.Resizable = False
		Me.vaSpread1_Sheet1.Columns.Get(0).StyleName = "Text624633530270104062500"
		Me.vaSpread1_Sheet1.Columns.Get(0).Width = 54.0!
		Me.vaSpread1_Sheet1.Columns.Get(1).StyleName = "Text679633530270104062500"
		Me.vaSpread1_Sheet1.Columns.Get(1).Width = 130.0!
		Me.vaSpread1_Sheet1.DefaultStyleName = "Text381633530270104062500"
		Me.vaSpread1_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
		Me.vaSpread1_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.vaSpread1_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
		Me.vaSpread1_Sheet1.RowHeader.Rows.Default.Resizable = False
		Me.vaSpread1_Sheet1.RowHeader.Visible = False
		Me.vaSpread1_Sheet1.Rows.Default.Resizable = False
		Me.vaSpread1_Sheet1.Rows.Get(0).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Rows.Get(0).Height = 17.0!
		Me.vaSpread1_Sheet1.Rows.Get(1).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Rows.Get(1).Height = 17.0!
		Me.vaSpread1_Sheet1.Rows.Get(2).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Rows.Get(2).Height = 17.0!
		Me.vaSpread1_Sheet1.Rows.Get(3).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.vaSpread1_Sheet1.Rows.Get(3).Height = 17.0!
		Me.vaSpread1_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
		Me.vaSpread1_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
		Me.vaSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCLOSE
		Me.ClientSize = New System.Drawing.Size(205, 162)
		Me.ControlBox = False
		Me.Controls.Add(Me.vaSpread1)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCLOSE)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(210, 130)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmKRhito"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "居室の人員密度"
		CType(Me.vaSpread1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.vaSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents vaSpread1 As FarPoint.Win.Spread.FpSpread
	Friend WithEvents vaSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
#End Region 
End Class
