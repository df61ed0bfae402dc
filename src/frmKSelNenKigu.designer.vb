<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmKSelNenKigu
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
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
	Public WithEvents _StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdSAVE As System.Windows.Forms.Button
	Public WithEvents cmdDelete As System.Windows.Forms.Button
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim Color82633530302634062500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530302634062500", "DataAreaDefault")
		Dim Text324633530302634062500 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text324633530302634062500", "DataAreaDefault")
		Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim Style11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
		Dim Text582633530302634218750 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text582633530302634218750")
		Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TipAppearance14 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
		Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
		Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.StatusBar1 = New System.Windows.Forms.StatusStrip
		Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me.cmdOK = New System.Windows.Forms.Button
		Me.cmdSAVE = New System.Windows.Forms.Button
		Me.cmdDelete = New System.Windows.Forms.Button
		Me.cmdCANCEL = New System.Windows.Forms.Button
		Me.spdNenKigu = New FarPoint.Win.Spread.FpSpread
		Me.spdNenKigu_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me.StatusBar1.SuspendLayout()
		CType(Me.spdNenKigu, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.spdNenKigu_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'StatusBar1
		'
		Me.StatusBar1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar1_Panel1})
		Me.StatusBar1.Location = New System.Drawing.Point(0, 352)
		Me.StatusBar1.Name = "StatusBar1"
		Me.StatusBar1.Size = New System.Drawing.Size(182, 25)
		Me.StatusBar1.SizingGrip = False
		Me.StatusBar1.TabIndex = 5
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
		Me._StatusBar1_Panel1.Size = New System.Drawing.Size(96, 25)
		Me._StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cmdOK
		'
		Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(37, 318)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(65, 26)
		Me.cmdOK.TabIndex = 3
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'cmdSAVE
		'
		Me.cmdSAVE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSAVE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSAVE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdSAVE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSAVE.Location = New System.Drawing.Point(9, 8)
		Me.cmdSAVE.Name = "cmdSAVE"
		Me.cmdSAVE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSAVE.Size = New System.Drawing.Size(61, 26)
		Me.cmdSAVE.TabIndex = 0
		Me.cmdSAVE.Text = "保存"
		Me.cmdSAVE.UseVisualStyleBackColor = False
		'
		'cmdDelete
		'
		Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDelete.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDelete.Location = New System.Drawing.Point(113, 8)
		Me.cmdDelete.Name = "cmdDelete"
		Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDelete.Size = New System.Drawing.Size(61, 26)
		Me.cmdDelete.TabIndex = 1
		Me.cmdDelete.Text = "削除"
		Me.cmdDelete.UseVisualStyleBackColor = False
		'
		'cmdCANCEL
		'
		Me.cmdCANCEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCANCEL.Location = New System.Drawing.Point(104, 318)
		Me.cmdCANCEL.Name = "cmdCANCEL"
		Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCANCEL.Size = New System.Drawing.Size(65, 26)
		Me.cmdCANCEL.TabIndex = 4
		Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
		Me.cmdCANCEL.UseVisualStyleBackColor = False
		'
		'spdNenKigu
		'
		Me.spdNenKigu.AccessibleDescription = "spdNenKigu, Sheet1, Row 0, Column 0, "
		Me.spdNenKigu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
		Me.spdNenKigu.BackColor = System.Drawing.SystemColors.Control
		Me.spdNenKigu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.spdNenKigu.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
		Me.spdNenKigu.Location = New System.Drawing.Point(9, 40)
		Me.spdNenKigu.Name = "spdNenKigu"
		Color82633530302634062500.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Color82633530302634062500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Color82633530302634062500.NoteIndicatorColor = System.Drawing.Color.Red
		Color82633530302634062500.Parent = "DataAreaDefault"
		Color82633530302634062500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType12.MaxLength = 60
		Text324633530302634062500.CellType = TextCellType12
		Text324633530302634062500.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Text324633530302634062500.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Text324633530302634062500.NoteIndicatorColor = System.Drawing.Color.Red
		Text324633530302634062500.Parent = "DataAreaDefault"
		Text324633530302634062500.Renderer = TextCellType12
		Text324633530302634062500.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Style11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Style11.Locked = False
		Style11.NoteIndicatorColor = System.Drawing.Color.Red
		Style11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType9.MaxLength = 14
		Text582633530302634218750.CellType = TextCellType9
		Text582633530302634218750.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Text582633530302634218750.Locked = False
		Text582633530302634218750.NoteIndicatorColor = System.Drawing.Color.Red
		Text582633530302634218750.Renderer = TextCellType9
		Text582633530302634218750.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdNenKigu.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633530302634062500, Text324633530302634062500, Style11, Text582633530302634218750})
		Me.spdNenKigu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.spdNenKigu.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.AsNeeded
		Me.spdNenKigu.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
		Me.spdNenKigu.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdNenKigu_Sheet1})
		Me.spdNenKigu.Size = New System.Drawing.Size(165, 258)
		Me.spdNenKigu.TabIndex = 2
		TipAppearance14.BackColor = System.Drawing.SystemColors.Info
		TipAppearance14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance14.ForeColor = System.Drawing.SystemColors.InfoText
		Me.spdNenKigu.TextTipAppearance = TipAppearance14
		'
		'spdNenKigu_Sheet1
		'
		Me.spdNenKigu_Sheet1.Reset()
		Me.spdNenKigu_Sheet1.SheetName = "Sheet1"
		'Formulas and custom names must be loaded with R1C1 reference style
		Me.spdNenKigu_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.spdNenKigu_Sheet1.ColumnCount = 1
		Me.spdNenKigu_Sheet1.RowCount = 20
		Me.spdNenKigu_Sheet1.AutoCalculation = False
		Me.spdNenKigu_Sheet1.ColumnFooter.Columns.Default.Resizable = False
		Me.spdNenKigu_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
		Me.spdNenKigu_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType7
		Me.spdNenKigu_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdNenKigu_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "燃焼器具名称"
		Me.spdNenKigu_Sheet1.ColumnHeader.Columns.Default.Resizable = False
		Me.spdNenKigu_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdNenKigu_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdNenKigu_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.spdNenKigu_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
		Me.spdNenKigu_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdNenKigu_Sheet1.ColumnHeader.Rows.Get(0).Height = 22.0!
		Me.spdNenKigu_Sheet1.Columns.Default.Resizable = False
		TextCellType8.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.SingleByte
		TextCellType8.MaxLength = 14
		Me.spdNenKigu_Sheet1.Columns.Get(0).CellType = TextCellType8
		Me.spdNenKigu_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdNenKigu_Sheet1.Columns.Get(0).Label = "燃焼器具名称"
		Me.spdNenKigu_Sheet1.Columns.Get(0).Locked = False
		Me.spdNenKigu_Sheet1.Columns.Get(0).Width = 120.0!
		Me.spdNenKigu_Sheet1.DefaultStyleName = "Text324633530302634062500"
		Me.spdNenKigu_Sheet1.RowHeader.Columns.Default.Resizable = False
		Me.spdNenKigu_Sheet1.RowHeader.Columns.Get(0).Width = 26.0!
		Me.spdNenKigu_Sheet1.RowHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdNenKigu_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdNenKigu_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.spdNenKigu_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
		Me.spdNenKigu_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdNenKigu_Sheet1.RowHeader.Rows.Default.Resizable = False
		Me.spdNenKigu_Sheet1.Rows.Default.Height = 18.0!
		Me.spdNenKigu_Sheet1.Rows.Default.Resizable = False
		Me.spdNenKigu_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'frmKSelNenKigu
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCANCEL
		Me.ClientSize = New System.Drawing.Size(182, 377)
		Me.ControlBox = False
		Me.Controls.Add(Me.spdNenKigu)
		Me.Controls.Add(Me.StatusBar1)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdSAVE)
		Me.Controls.Add(Me.cmdDelete)
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(416, 117)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.MinimumSize = New System.Drawing.Size(190, 349)
		Me.Name = "frmKSelNenKigu"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "器具名の選択"
		Me.StatusBar1.ResumeLayout(False)
		Me.StatusBar1.PerformLayout()
		CType(Me.spdNenKigu, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.spdNenKigu_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents spdNenKigu As FarPoint.Win.Spread.FpSpread
	Friend WithEvents spdNenKigu_Sheet1 As FarPoint.Win.Spread.SheetView
#End Region 
End Class
