Partial Class frmMInpRoom
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart13()
		Dim TextCellType232 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType233 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType234 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType235 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType236 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType237 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType238 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType239 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType240 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType241 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType242 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType243 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType244 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType245 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType246 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType247 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType248 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType249 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType250 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType251 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType252 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType253 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType254 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType255 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType256 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType257 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType258 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType259 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType260 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType261 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType262 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType263 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType264 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Me.spdFCUDetails_Sheet1.Cells.Get(6, 12).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(6, 12).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.Cells.Get(6, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Cells.Get(6, 12).Locked = True
		Me.spdFCUDetails_Sheet1.Cells.Get(6, 13).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		TextCellType232.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(6, 13).CellType = TextCellType232
		Me.spdFCUDetails_Sheet1.Cells.Get(6, 13).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(6, 13).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.Cells.Get(6, 13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Cells.Get(6, 13).Locked = True
		TextCellType233.MaxLength = 4
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 0).CellType = TextCellType233
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 0).Locked = True
		TextCellType234.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 1).CellType = TextCellType234
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 1).Locked = True
		TextCellType235.MaxLength = 5
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 2).CellType = TextCellType235
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 2).Locked = True
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		TextCellType236.MaxLength = 10
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 3).CellType = TextCellType236
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 3).Locked = True
		TextCellType237.MaxLength = 2
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 4).CellType = TextCellType237
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 4).Locked = True
		TextCellType238.MaxLength = 2
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 5).CellType = TextCellType238
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 5).Locked = True
		TextCellType239.MaxLength = 6
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 6).CellType = TextCellType239
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 6).Locked = True
		TextCellType240.MaxLength = 6
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 7).CellType = TextCellType240
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 7).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 7).Locked = True
		TextCellType241.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 8).CellType = TextCellType241
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 8).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 8).Locked = True
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		TextCellType242.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 9).CellType = TextCellType242
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 9).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 9).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 9).Locked = True
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		TextCellType243.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 10).CellType = TextCellType243
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 10).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 10).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 10).Locked = True
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 11).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		TextCellType244.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 11).CellType = TextCellType244
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 11).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 11).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 11).Locked = True
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 12).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		TextCellType245.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 12).CellType = TextCellType245
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 12).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 12).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 12).Locked = True
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 13).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		TextCellType246.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 13).CellType = TextCellType246
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 13).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 13).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Cells.Get(7, 13).Locked = True
		TextCellType247.MaxLength = 4
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 0).CellType = TextCellType247
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 0).Locked = True
		TextCellType248.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 1).CellType = TextCellType248
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 1).Locked = True
		TextCellType249.MaxLength = 5
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 2).CellType = TextCellType249
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 2).Locked = True
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		TextCellType250.MaxLength = 10
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 3).CellType = TextCellType250
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 3).Locked = True
		TextCellType251.MaxLength = 2
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 4).CellType = TextCellType251
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 4).Locked = True
		TextCellType252.MaxLength = 2
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 5).CellType = TextCellType252
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 5).Locked = True
		TextCellType253.MaxLength = 6
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 6).CellType = TextCellType253
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 6).Locked = True
		TextCellType254.MaxLength = 6
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 7).CellType = TextCellType254
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 7).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 7).Locked = True
		TextCellType255.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 8).CellType = TextCellType255
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 8).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 8).Locked = True
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		TextCellType256.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 9).CellType = TextCellType256
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 9).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 9).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 9).Locked = True
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		TextCellType257.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 10).CellType = TextCellType257
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 10).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 10).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 10).Locked = True
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 11).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		TextCellType258.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 11).CellType = TextCellType258
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 11).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 11).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 11).Locked = True
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 12).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		TextCellType259.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 12).CellType = TextCellType259
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 12).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 12).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 12).Locked = True
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 13).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		TextCellType260.MaxLength = 8
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 13).CellType = TextCellType260
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 13).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 13).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Cells.Get(8, 13).Locked = True
		CType(Me.spdFCUDetails_Sheet1.ColumnFooter.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
		CType(Me.spdFCUDetails_Sheet1.ColumnHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
		Me.spdFCUDetails_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdFCUDetails_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.spdFCUDetails_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
		Me.spdFCUDetails_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdFCUDetails_Sheet1.ColumnHeader.Rows.Get(0).Height = 0.0!
		Me.spdFCUDetails_Sheet1.ColumnHeader.Visible = False
		CType(Me.spdFCUDetails_Sheet1.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
		Me.spdFCUDetails_Sheet1.Columns.Get(0).StyleName = "Text783633530350124375000"
		Me.spdFCUDetails_Sheet1.Columns.Get(0).Width = 33.0!
		Me.spdFCUDetails_Sheet1.Columns.Get(1).StyleName = "Text783633530350124375000"
		Me.spdFCUDetails_Sheet1.Columns.Get(1).Width = 68.0!
		Me.spdFCUDetails_Sheet1.Columns.Get(2).StyleName = "Text783633530350124375000"
		Me.spdFCUDetails_Sheet1.Columns.Get(2).Width = 41.0!
		Me.spdFCUDetails_Sheet1.Columns.Get(3).StyleName = "Text783633530350124375000"
		Me.spdFCUDetails_Sheet1.Columns.Get(3).Width = 75.0!
		Me.spdFCUDetails_Sheet1.Columns.Get(4).StyleName = "Text783633530350124375000"
		Me.spdFCUDetails_Sheet1.Columns.Get(4).Width = 22.0!
		Me.spdFCUDetails_Sheet1.Columns.Get(5).StyleName = "Text783633530350124375000"
		Me.spdFCUDetails_Sheet1.Columns.Get(5).Width = 23.0!
		Me.spdFCUDetails_Sheet1.Columns.Get(6).StyleName = "Text783633530350124375000"
		Me.spdFCUDetails_Sheet1.Columns.Get(6).Width = 45.0!
		Me.spdFCUDetails_Sheet1.Columns.Get(7).StyleName = "Text783633530350124375000"
		Me.spdFCUDetails_Sheet1.Columns.Get(7).Width = 45.0!
		Me.spdFCUDetails_Sheet1.DefaultStyleName = "Text540633530350124375000"
		Me.spdFCUDetails_Sheet1.FrozenColumnCount = 2
		Me.spdFCUDetails_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.SystemColors.Control)
		Me.spdFCUDetails_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
		CType(Me.spdFCUDetails_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
		Me.spdFCUDetails_Sheet1.RowHeader.Columns.Get(0).Width = 0.0!
		Me.spdFCUDetails_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdFCUDetails_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.spdFCUDetails_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
		Me.spdFCUDetails_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		CType(Me.spdFCUDetails_Sheet1.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).Resizable = False
		Me.spdFCUDetails_Sheet1.RowHeader.Visible = False
		CType(Me.spdFCUDetails_Sheet1.Rows.Default, FarPoint.Win.Spread.Row).Resizable = False
		TextCellType261.Multiline = True
		TextCellType261.WordWrap = True
		Me.spdFCUDetails_Sheet1.Rows.Get(0).CellType = TextCellType261
		Me.spdFCUDetails_Sheet1.Rows.Get(0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdFCUDetails_Sheet1.Rows.Get(0).Height = 17.0!
		Me.spdFCUDetails_Sheet1.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		TextCellType262.Multiline = True
		TextCellType262.WordWrap = True
		Me.spdFCUDetails_Sheet1.Rows.Get(1).CellType = TextCellType262
		Me.spdFCUDetails_Sheet1.Rows.Get(1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdFCUDetails_Sheet1.Rows.Get(1).Height = 17.0!
		Me.spdFCUDetails_Sheet1.Rows.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		TextCellType263.Multiline = True
		TextCellType263.WordWrap = True
		Me.spdFCUDetails_Sheet1.Rows.Get(2).CellType = TextCellType263
		Me.spdFCUDetails_Sheet1.Rows.Get(2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdFCUDetails_Sheet1.Rows.Get(2).Height = 17.0!
		Me.spdFCUDetails_Sheet1.Rows.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		TextCellType264.Multiline = True
		TextCellType264.WordWrap = True
		Me.spdFCUDetails_Sheet1.Rows.Get(3).CellType = TextCellType264
		Me.spdFCUDetails_Sheet1.Rows.Get(3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdFCUDetails_Sheet1.Rows.Get(3).Height = 17.0!
		Me.spdFCUDetails_Sheet1.Rows.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdFCUDetails_Sheet1.Rows.Get(4).Height = 15.0!
		Me.spdFCUDetails_Sheet1.Rows.Get(5).Height = 15.0!
		Me.spdFCUDetails_Sheet1.Rows.Get(6).Height = 15.0!
		Me.spdFCUDetails_Sheet1.Rows.Get(7).Height = 15.0!
		Me.spdFCUDetails_Sheet1.Rows.Get(8).Height = 15.0!
		Me.spdFCUDetails_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
		Me.spdFCUDetails_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
		Me.spdFCUDetails_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.spdFCUDetails_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdFCUDetails_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.spdFCUDetails_Sheet1.SheetCornerStyle.Parent = "CornerDefault"
		Me.spdFCUDetails_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdFCUDetails_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.SystemColors.Control)
		Me.spdFCUDetails_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCANCEL.Location = New System.Drawing.Point(552, 338)
		Me.cmdCANCEL.Name = "cmdCANCEL"
		Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
		Me.cmdCANCEL.TabIndex = 55
		Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
		Me.cmdCANCEL.UseVisualStyleBackColor = False
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(472, 338)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(73, 25)
		Me.cmdOK.TabIndex = 54
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		Me._stbHeading_1.Dock = System.Windows.Forms.DockStyle.Top
		Me._stbHeading_1.Items.AddRange(New System.Windows.Forms.ToolStripItem(){Me.__stbHeading_1_Panel1, Me.__stbHeading_1_Panel2, Me.__stbHeading_1_Panel3, Me.__stbHeading_1_Panel4, Me.__stbHeading_1_Panel5, Me.__stbHeading_1_Panel6})
		Me._stbHeading_1.Location = New System.Drawing.Point(0, 22)
		Me._stbHeading_1.Name = "_stbHeading_1"
		Me._stbHeading_1.Size = New System.Drawing.Size(670, 22)
		Me._stbHeading_1.SizingGrip = False
		Me._stbHeading_1.TabIndex = 1
		Me.__stbHeading_1_Panel1.AutoSize = false
		Me.__stbHeading_1_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom
		Me.__stbHeading_1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me.__stbHeading_1_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me.__stbHeading_1_Panel1.Name = "__stbHeading_1_Panel1"
		Me.__stbHeading_1_Panel1.Size = New System.Drawing.Size(67, 22)
		Me.__stbHeading_1_Panel1.Text = "階"
		Me.__stbHeading_1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.__stbHeading_1_Panel1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me.__stbHeading_1_Panel2.AutoSize = false
		Me.__stbHeading_1_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom
		Me.__stbHeading_1_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.__stbHeading_1_Panel2.Margin = New System.Windows.Forms.Padding(0)
		Me.__stbHeading_1_Panel2.Name = "__stbHeading_1_Panel2"
		Me.__stbHeading_1_Panel2.Size = New System.Drawing.Size(34, 22)
		Me.__stbHeading_1_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.__stbHeading_1_Panel3.AutoSize = false
		Me.__stbHeading_1_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom
		Me.__stbHeading_1_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me.__stbHeading_1_Panel3.Margin = New System.Windows.Forms.Padding(0)
		Me.__stbHeading_1_Panel3.Name = "__stbHeading_1_Panel3"
		Me.__stbHeading_1_Panel3.Size = New System.Drawing.Size(61, 22)
		Me.__stbHeading_1_Panel3.Text = "室記号"
		Me.__stbHeading_1_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.__stbHeading_1_Panel3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me.__stbHeading_1_Panel4.AutoSize = false
		Me.__stbHeading_1_Panel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom
		Me.__stbHeading_1_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.__stbHeading_1_Panel4.Margin = New System.Windows.Forms.Padding(0)
		Me.__stbHeading_1_Panel4.Name = "__stbHeading_1_Panel4"
		Me.__stbHeading_1_Panel4.Size = New System.Drawing.Size(64, 22)
		Me.__stbHeading_1_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.__stbHeading_1_Panel5.AutoSize = false
		Me.__stbHeading_1_Panel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom
		Me.__stbHeading_1_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me.__stbHeading_1_Panel5.Margin = New System.Windows.Forms.Padding(0)
		Me.__stbHeading_1_Panel5.Name = "__stbHeading_1_Panel5"
		Me.__stbHeading_1_Panel5.Size = New System.Drawing.Size(54, 22)
		Me.__stbHeading_1_Panel5.Text = "室名称"
		Me.__stbHeading_1_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.__stbHeading_1_Panel5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me.__stbHeading_1_Panel6.AutoSize = false
		Me.__stbHeading_1_Panel6.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom
		Me.__stbHeading_1_Panel6.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.__stbHeading_1_Panel6.Margin = New System.Windows.Forms.Padding(0)
		Me.__stbHeading_1_Panel6.Name = "__stbHeading_1_Panel6"
		Me.__stbHeading_1_Panel6.Size = New System.Drawing.Size(188, 22)
		Me.__stbHeading_1_Panel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me._stbHeading_0.Dock = System.Windows.Forms.DockStyle.Top
		Me._stbHeading_0.Items.AddRange(New System.Windows.Forms.ToolStripItem(){Me.__stbHeading_0_Panel1, Me.__stbHeading_0_Panel2, Me.__stbHeading_0_Panel3, Me.__stbHeading_0_Panel4})
		Me._stbHeading_0.Location = New System.Drawing.Point(0, 0)
		Me._stbHeading_0.Name = "_stbHeading_0"
		Me._stbHeading_0.Size = New System.Drawing.Size(670, 22)
		Me._stbHeading_0.SizingGrip = False
		Me._stbHeading_0.TabIndex = 0
		Me.__stbHeading_0_Panel1.AutoSize = false
		Me.__stbHeading_0_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom
		Me.__stbHeading_0_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me.__stbHeading_0_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me.__stbHeading_0_Panel1.Name = "__stbHeading_0_Panel1"
		Me.__stbHeading_0_Panel1.Size = New System.Drawing.Size(67, 22)
		Me.__stbHeading_0_Panel1.Text = "系統記号"
		Me.__stbHeading_0_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.__stbHeading_0_Panel1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me.__stbHeading_0_Panel2.AutoSize = false
		Me.__stbHeading_0_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom
		Me.__stbHeading_0_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.__stbHeading_0_Panel2.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
		Me.__stbHeading_0_Panel2.Name = "__stbHeading_0_Panel2"
		Me.__stbHeading_0_Panel2.Size = New System.Drawing.Size(86, 21)
		Me.__stbHeading_0_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.__stbHeading_0_Panel3.AutoSize = false
		Me.__stbHeading_0_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom
		Me.__stbHeading_0_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me.__stbHeading_0_Panel3.Margin = New System.Windows.Forms.Padding(0)
		Me.__stbHeading_0_Panel3.Name = "__stbHeading_0_Panel3"
		Me.__stbHeading_0_Panel3.Size = New System.Drawing.Size(67, 22)
		Me.__stbHeading_0_Panel3.Text = "系統名称"
		Me.__stbHeading_0_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.__stbHeading_0_Panel3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me.__stbHeading_0_Panel4.AutoSize = false
		Me.__stbHeading_0_Panel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom
		Me.__stbHeading_0_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.__stbHeading_0_Panel4.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
		Me.__stbHeading_0_Panel4.Name = "__stbHeading_0_Panel4"
		Me.__stbHeading_0_Panel4.Size = New System.Drawing.Size(174, 21)
		Me.__stbHeading_0_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblMessageArea.BackColor = System.Drawing.SystemColors.Control
		Me.lblMessageArea.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMessageArea.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMessageArea.Location = New System.Drawing.Point(2, 338)
		Me.lblMessageArea.Name = "lblMessageArea"
		Me.lblMessageArea.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMessageArea.Size = New System.Drawing.Size(409, 29)
		Me.lblMessageArea.TabIndex = 53
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(670, 388)
		Me.ControlBox = false
		Me.Controls.Add(Me.TabMinp)
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me._stbHeading_1)
		Me.Controls.Add(Me._stbHeading_0)
		Me.Controls.Add(Me.lblMessageArea)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Location = New System.Drawing.Point(71, 98)
		Me.MaximizeBox = false
		Me.MinimizeBox = false
		Me.Name = "frmMInpRoom"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowIcon = false
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "各室負荷の修正"
		Me.TabMinp.ResumeLayout(false)
		Me._TabMinp_TabPage0.ResumeLayout(false)
		Me._ControlSheet_0.ResumeLayout(false)
		CType(Me._picUNIT_0,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me._picUNIT_3,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.spdMZone,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.spdMZone_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me._picUNIT_4,System.ComponentModel.ISupportInitialize).EndInit
		Me._TabMinp_TabPage1.ResumeLayout(false)
		Me._ControlSheet_1.ResumeLayout(false)
		CType(Me._picUNIT_5,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.spdInpSitsnai,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.spdInpSitsnai_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.spdMRoom,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.spdMRoom_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me._picUNIT_8,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me._picUNIT_7,System.ComponentModel.ISupportInitialize).EndInit
		Me.fraKanki.ResumeLayout(false)
		CType(Me.vaSpread1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.vaSpread1_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me._picUNIT_2,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me._picUNIT_1,System.ComponentModel.ISupportInitialize).EndInit
		Me._TabMinp_TabPage2.ResumeLayout(false)
		Me._ControlSheet_2.ResumeLayout(false)
		Me._ControlSheet_2.PerformLayout
		CType(Me._picUNIT_6,System.ComponentModel.ISupportInitialize).EndInit
		Me.fraFCU.ResumeLayout(false)
		Me.fraFCU.PerformLayout
		CType(Me.spdACPMDetails,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.spdACPMDetails_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.spdACPDetails,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.spdACPDetails_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.spdFCUDetails,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.spdFCUDetails_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
		Me._stbHeading_1.ResumeLayout(false)
		Me._stbHeading_1.PerformLayout
		Me._stbHeading_0.ResumeLayout(false)
		Me._stbHeading_0.PerformLayout
		Me.ResumeLayout(false)
		Me.PerformLayout

End Sub
#End Region 
End Class
