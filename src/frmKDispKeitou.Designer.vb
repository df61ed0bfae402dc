<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKDispKeitou
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームはコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
	Public WithEvents cmdItiranCLOSE As System.Windows.Forms.Button
	Public WithEvents picUNIT As System.Windows.Forms.PictureBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim Color82633530247143906250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530247143906250", "DataAreaDefault")
		Dim Text332633530247143906250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text332633530247143906250", "DataAreaDefault")
		Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Text557633530247143906250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text557633530247143906250")
		Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Text612633530247143906250 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text612633530247143906250")
		Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Text667633530247144062500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text667633530247144062500")
		Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Number855633530247144062500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number855633530247144062500")
		Dim NumberCellType8 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
		Dim TipAppearance4 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		Dim LineBorder25 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
		Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder26 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder27 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder28 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim LineBorder29 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
		Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdItiranCLOSE = New System.Windows.Forms.Button
		Me.picUNIT = New System.Windows.Forms.PictureBox
		Me.spdKSelKeitou = New FarPoint.Win.Spread.FpSpread
		Me.spdKSelKeitou_Sheet1 = New FarPoint.Win.Spread.SheetView
		CType(Me.picUNIT, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.spdKSelKeitou, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.spdKSelKeitou_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.cmdItiranCLOSE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdItiranCLOSE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdItiranCLOSE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdItiranCLOSE.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdItiranCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdItiranCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdItiranCLOSE.Location = New System.Drawing.Point(380, 2)
		Me.cmdItiranCLOSE.Name = "cmdItiranCLOSE"
		Me.cmdItiranCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdItiranCLOSE.Size = New System.Drawing.Size(65, 25)
		Me.cmdItiranCLOSE.TabIndex = 1
		Me.cmdItiranCLOSE.Text = "閉じる"
		Me.cmdItiranCLOSE.UseVisualStyleBackColor = False
		Me.picUNIT.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.picUNIT.BackColor = System.Drawing.SystemColors.Control
		Me.picUNIT.Cursor = System.Windows.Forms.Cursors.Default
		Me.picUNIT.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.picUNIT.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picUNIT.Location = New System.Drawing.Point(324, 49)
		Me.picUNIT.Name = "picUNIT"
		Me.picUNIT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picUNIT.Size = New System.Drawing.Size(49, 18)
		Me.picUNIT.TabIndex = 2
		Me.picUNIT.TabStop = False
		Me.picUNIT.Tag = "2"
		Me.spdKSelKeitou.AccessibleDescription = "spdKSelKeitou, Sheet1, Row 0, Column 0, "
		Me.spdKSelKeitou.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
		Me.spdKSelKeitou.AutoClipboard = False
		Me.spdKSelKeitou.BackColor = System.Drawing.SystemColors.Control
		Me.spdKSelKeitou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.spdKSelKeitou.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
		Me.spdKSelKeitou.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.spdKSelKeitou.Location = New System.Drawing.Point(12, 33)
		Me.spdKSelKeitou.MoveActiveOnFocus = False
		Me.spdKSelKeitou.Name = "spdKSelKeitou"
		Color82633530247143906250.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
		Color82633530247143906250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Color82633530247143906250.NoteIndicatorColor = System.Drawing.Color.Red
		Color82633530247143906250.Parent = "DataAreaDefault"
		Color82633530247143906250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType11.MaxLength = 60
		Text332633530247143906250.CellType = TextCellType11
		Text332633530247143906250.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
		Text332633530247143906250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Text332633530247143906250.NoteIndicatorColor = System.Drawing.Color.Red
		Text332633530247143906250.Parent = "DataAreaDefault"
		Text332633530247143906250.Renderer = TextCellType11
		Text332633530247143906250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType12.MaxLength = 4
		Text557633530247143906250.CellType = TextCellType12
		Text557633530247143906250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Text557633530247143906250.NoteIndicatorColor = System.Drawing.Color.Red
		Text557633530247143906250.Renderer = TextCellType12
		Text557633530247143906250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		TextCellType13.MaxLength = 10
		Text612633530247143906250.CellType = TextCellType13
		Text612633530247143906250.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Text612633530247143906250.NoteIndicatorColor = System.Drawing.Color.Red
		Text612633530247143906250.Renderer = TextCellType13
		Text612633530247143906250.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType14.MaxLength = 20
		Text667633530247144062500.CellType = TextCellType14
		Text667633530247144062500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Text667633530247144062500.NoteIndicatorColor = System.Drawing.Color.Red
		Text667633530247144062500.Renderer = TextCellType14
		Text667633530247144062500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NumberCellType8.MaximumValue = 99999999.0#
		NumberCellType8.MinimumValue = -99999999.0#
		Number855633530247144062500.CellType = NumberCellType8
		Number855633530247144062500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		Number855633530247144062500.NoteIndicatorColor = System.Drawing.Color.Red
		Number855633530247144062500.Renderer = NumberCellType8
		Number855633530247144062500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdKSelKeitou.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633530247143906250, Text332633530247143906250, Text557633530247143906250, Text612633530247143906250, Text667633530247144062500, Number855633530247144062500})
		Me.spdKSelKeitou.RetainSelectionBlock = False
		Me.spdKSelKeitou.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.spdKSelKeitou.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
		Me.spdKSelKeitou.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
		Me.spdKSelKeitou.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
		Me.spdKSelKeitou.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdKSelKeitou_Sheet1})
		Me.spdKSelKeitou.Size = New System.Drawing.Size(434, 276)
		Me.spdKSelKeitou.TabIndex = 3
		Me.spdKSelKeitou.TabStop = False
		TipAppearance4.BackColor = System.Drawing.SystemColors.Info
		TipAppearance4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance4.ForeColor = System.Drawing.SystemColors.InfoText
		Me.spdKSelKeitou.TextTipAppearance = TipAppearance4
		'spdKSelKeitou_Sheet1
		Me.spdKSelKeitou_Sheet1.Reset()
		Me.spdKSelKeitou_Sheet1.SheetName = "Sheet1"
		'Formulas and custom names must be loaded with R1C1 reference style
		Me.spdKSelKeitou_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.spdKSelKeitou_Sheet1.ColumnCount = 9
		Me.spdKSelKeitou_Sheet1.ColumnHeader.RowCount = 2
		Me.spdKSelKeitou_Sheet1.RowCount = 100
		Me.spdKSelKeitou_Sheet1.AutoCalculation = False
		Me.spdKSelKeitou_Sheet1.ColumnFooter.Columns.Default.Resizable = False
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder25
		TextCellType1.Multiline = True
		TextCellType1.WordWrap = True
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType1
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "給排"
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder26
		TextCellType2.Multiline = True
		TextCellType2.WordWrap = True
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType2
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "系統記号"
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder27
		TextCellType3.Multiline = True
		TextCellType3.WordWrap = True
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType3
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "系統名称"
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).Border = LineBorder28
		TextCellType4.Multiline = True
		TextCellType4.WordWrap = True
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType4
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "系統風量" & ControlChars.CrLf & "____"
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).Border = LineBorder29
		TextCellType5.Multiline = True
		TextCellType5.WordWrap = True
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType5
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "所属" & ControlChars.CrLf & "室数"
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Columns.Default.Resizable = False
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Rows.Get(0).Height = 34.0!
		Me.spdKSelKeitou_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
		Me.spdKSelKeitou_Sheet1.Columns.Default.Resizable = False
		Me.spdKSelKeitou_Sheet1.Columns.Get(0).StyleName = "Text557633530247143906250"
		Me.spdKSelKeitou_Sheet1.Columns.Get(0).Width = 35.0!
		Me.spdKSelKeitou_Sheet1.Columns.Get(1).StyleName = "Text612633530247143906250"
		Me.spdKSelKeitou_Sheet1.Columns.Get(1).Width = 76.0!
		Me.spdKSelKeitou_Sheet1.Columns.Get(2).StyleName = "Text667633530247144062500"
		Me.spdKSelKeitou_Sheet1.Columns.Get(2).Width = 153.0!
		Me.spdKSelKeitou_Sheet1.Columns.Get(3).StyleName = "Text612633530247143906250"
		Me.spdKSelKeitou_Sheet1.Columns.Get(3).Width = 78.0!
		Me.spdKSelKeitou_Sheet1.Columns.Get(4).StyleName = "Text612633530247143906250"
		Me.spdKSelKeitou_Sheet1.Columns.Get(4).Width = 38.0!
		Me.spdKSelKeitou_Sheet1.Columns.Get(5).StyleName = "Number855633530247144062500"
		Me.spdKSelKeitou_Sheet1.Columns.Get(5).Visible = False
		Me.spdKSelKeitou_Sheet1.Columns.Get(5).Width = 0.0!
		Me.spdKSelKeitou_Sheet1.Columns.Get(6).StyleName = "Text667633530247144062500"
		Me.spdKSelKeitou_Sheet1.Columns.Get(6).Visible = False
		Me.spdKSelKeitou_Sheet1.Columns.Get(6).Width = 0.0!
		Me.spdKSelKeitou_Sheet1.Columns.Get(7).StyleName = "Number855633530247144062500"
		Me.spdKSelKeitou_Sheet1.Columns.Get(7).Visible = False
		Me.spdKSelKeitou_Sheet1.Columns.Get(7).Width = 0.0!
		Me.spdKSelKeitou_Sheet1.Columns.Get(8).Visible = False
		Me.spdKSelKeitou_Sheet1.Columns.Get(8).Width = 0.0!
		Me.spdKSelKeitou_Sheet1.DefaultStyleName = "Text332633530247143906250"
		Me.spdKSelKeitou_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
		Me.spdKSelKeitou_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.spdKSelKeitou_Sheet1.RowHeader.Rows.Default.Resizable = False
		Me.spdKSelKeitou_Sheet1.Rows.Default.Height = 15.0!
		Me.spdKSelKeitou_Sheet1.Rows.Default.Resizable = False
		Me.spdKSelKeitou_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdItiranCLOSE
		Me.ClientSize = New System.Drawing.Size(464, 366)
		Me.ControlBox = False
		Me.Controls.Add(Me.picUNIT)
		Me.Controls.Add(Me.cmdItiranCLOSE)
		Me.Controls.Add(Me.spdKSelKeitou)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(128, 129)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.MinimumSize = New System.Drawing.Size(472, 374)
		Me.Name = "frmKDispKeitou"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "換気量計算の系統一覧表示"
		CType(Me.picUNIT, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdKSelKeitou, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdKSelKeitou_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents spdKSelKeitou As FarPoint.Win.Spread.FpSpread
	Friend WithEvents spdKSelKeitou_Sheet1 As FarPoint.Win.Spread.SheetView
#End Region
End Class
