Option Strict Off
Option Explicit On

Partial Friend Class frmCalcH
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim LineBorder40 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder41 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder42 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder43 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NoPrinterPrintInfo2 As FarPoint.Win.Spread.NoPrinterPrintInfo = New FarPoint.Win.Spread.NoPrinterPrintInfo()
        Me.spdStandRoom_Sheet1.Cells.Get(20, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdStandRoom_Sheet1.Cells.Get(20, 8).Value = ""
        Me.spdStandRoom_Sheet1.Cells.Get(20, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdStandRoom_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdStandRoom_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.spdStandRoom_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdStandRoom_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdStandRoom_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdStandRoom_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.spdStandRoom_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder40
        TextCellType13.Multiline = True
        TextCellType13.WordWrap = True
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType13
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "室  名"
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.SystemColors.Control
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder41
        TextCellType14.Multiline = True
        TextCellType14.WordWrap = True
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType14
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).ColumnSpan = 4
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "夏  期"
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).BackColor = System.Drawing.SystemColors.Control
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).Border = LineBorder42
        TextCellType15.Multiline = True
        TextCellType15.WordWrap = True
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType15
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).ColumnSpan = 4
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "冬  期"
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 1).BackColor = System.Drawing.SystemColors.Control
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 1).Border = LineBorder43
        TextCellType16.Multiline = True
        TextCellType16.WordWrap = True
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 1).CellType = TextCellType16
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 1).Value = "DB"
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 2).BackColor = System.Drawing.SystemColors.Control
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 2).Border = LineBorder43
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 2).CellType = TextCellType16
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = "RH"
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 3).BackColor = System.Drawing.SystemColors.Control
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 3).Border = LineBorder43
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 3).CellType = TextCellType16
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "h"
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 4).BackColor = System.Drawing.SystemColors.Control
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 4).Border = LineBorder43
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 4).CellType = TextCellType16
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "χ"
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 5).BackColor = System.Drawing.SystemColors.Control
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 5).Border = LineBorder43
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 5).CellType = TextCellType16
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "DB"
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 6).BackColor = System.Drawing.SystemColors.Control
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 6).Border = LineBorder43
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 6).CellType = TextCellType16
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "RH"
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 7).BackColor = System.Drawing.SystemColors.Control
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 7).Border = LineBorder43
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 7).CellType = TextCellType16
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "h"
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 8).BackColor = System.Drawing.SystemColors.Control
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 8).Border = LineBorder43
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 8).CellType = TextCellType16
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "χ"
        Me.spdStandRoom_Sheet1.ColumnHeader.Cells.Get(1, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdStandRoom_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdStandRoom_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdStandRoom_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.spdStandRoom_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdStandRoom_Sheet1.ColumnHeader.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.Black)
        Me.spdStandRoom_Sheet1.ColumnHeader.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.Black)
        Me.spdStandRoom_Sheet1.Columns.Get(0).Resizable = False
        Me.spdStandRoom_Sheet1.Columns.Get(0).Width = 191.0!
        Me.spdStandRoom_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdStandRoom_Sheet1.Columns.Get(1).Label = "DB"
        Me.spdStandRoom_Sheet1.Columns.Get(1).Resizable = False
        Me.spdStandRoom_Sheet1.Columns.Get(1).Width = 33.0!
        Me.spdStandRoom_Sheet1.Columns.Get(2).Label = "RH"
        Me.spdStandRoom_Sheet1.Columns.Get(2).Resizable = False
        Me.spdStandRoom_Sheet1.Columns.Get(2).StyleName = "Text584633451610515312500"
        Me.spdStandRoom_Sheet1.Columns.Get(2).Width = 33.0!
        Me.spdStandRoom_Sheet1.Columns.Get(3).Label = "h"
        Me.spdStandRoom_Sheet1.Columns.Get(3).Resizable = False
        Me.spdStandRoom_Sheet1.Columns.Get(3).StyleName = "Text733633451610515468750"
        Me.spdStandRoom_Sheet1.Columns.Get(3).Width = 40.0!
        Me.spdStandRoom_Sheet1.Columns.Get(4).Label = "χ"
        Me.spdStandRoom_Sheet1.Columns.Get(4).Resizable = False
        Me.spdStandRoom_Sheet1.Columns.Get(4).StyleName = "Text584633451610515312500"
        Me.spdStandRoom_Sheet1.Columns.Get(4).Width = 44.0!
        Me.spdStandRoom_Sheet1.Columns.Get(5).Label = "DB"
        Me.spdStandRoom_Sheet1.Columns.Get(5).Resizable = False
        Me.spdStandRoom_Sheet1.Columns.Get(5).StyleName = "Text584633451610515312500"
        Me.spdStandRoom_Sheet1.Columns.Get(5).Width = 33.0!
        Me.spdStandRoom_Sheet1.Columns.Get(6).Label = "RH"
        Me.spdStandRoom_Sheet1.Columns.Get(6).Resizable = False
        Me.spdStandRoom_Sheet1.Columns.Get(6).StyleName = "Text584633451610515312500"
        Me.spdStandRoom_Sheet1.Columns.Get(6).Width = 33.0!
        Me.spdStandRoom_Sheet1.Columns.Get(7).Label = "h"
        Me.spdStandRoom_Sheet1.Columns.Get(7).Resizable = False
        Me.spdStandRoom_Sheet1.Columns.Get(7).StyleName = "Text733633451610515468750"
        Me.spdStandRoom_Sheet1.Columns.Get(7).Width = 40.0!
        Me.spdStandRoom_Sheet1.Columns.Get(8).Label = "χ"
        Me.spdStandRoom_Sheet1.Columns.Get(8).Resizable = False
        Me.spdStandRoom_Sheet1.Columns.Get(8).StyleName = "Text584633451610515312500"
        Me.spdStandRoom_Sheet1.Columns.Get(8).Width = 44.0!
        Me.spdStandRoom_Sheet1.DefaultStyleName = "Text320633451610515156250"
        Me.spdStandRoom_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdStandRoom_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdStandRoom_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.spdStandRoom_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdStandRoom_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdStandRoom_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdStandRoom_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.spdStandRoom_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdStandRoom_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        NoPrinterPrintInfo2.Bounds = New System.Drawing.Rectangle(0, 0, 816, 11)
        NoPrinterPrintInfo2.HardMarginX = 0.0!
        NoPrinterPrintInfo2.HardMarginY = 0.0!
        NoPrinterPrintInfo2.SupportColor = True
        Me.spdStandRoom_Sheet1.PrintInfo.NoPrinterSetting = NoPrinterPrintInfo2
        Me.spdStandRoom_Sheet1.PrintInfo.PdfSecurity = Nothing
        Me.spdStandRoom_Sheet1.PrintInfo.ZoomFactor = 1.0!
        Me.spdStandRoom_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdStandRoom_Sheet1.RowHeader.Columns.Get(0).Width = 30.0!
        Me.spdStandRoom_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdStandRoom_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdStandRoom_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.spdStandRoom_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdStandRoom_Sheet1.Rows.Default.Height = 17.0!
        Me.spdStandRoom_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.spdStandRoom_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.spdStandRoom_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdStandRoom_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdStandRoom_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.spdStandRoom_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdStandRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCANCEL
        Me.ClientSize = New System.Drawing.Size(582, 309)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabs)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.cmdOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(200, 170)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalcH"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "設計用屋内条件選択"
        Me.tabs.ResumeLayout(False)
        Me.tabDesHsCond.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.spdInpSitsnai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdInpSitsnai_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGenMaster.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.spdGenMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdGenMaster_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabStandardRoom.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.spdStandRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdStandRoom_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
