Partial Class frmMSelKeito
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナ生成のコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim NamedStyle38 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530964563906250", "DataAreaDefault")
		Dim NamedStyle39 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text384633530964563906250", "DataAreaDefault")
		Dim TextCellType40 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim NamedStyle40 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text627633530964563906250")
		Dim TextCellType41 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim NamedStyle41 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font698633530964564062500")
		Dim NamedStyle42 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text753633530964564062500")
		Dim TextCellType42 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim NamedStyle43 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text808633530964564062500")
		Dim TextCellType43 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim NamedStyle44 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text863633530964564062500")
		Dim TextCellType44 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim NamedStyle45 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number1026633530964564531250")
		Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
		Dim TipAppearance4 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
		Dim LineBorder14 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
		Dim TextCellType48 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType49 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType50 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType51 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType52 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType53 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType54 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType55 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim LineBorder15 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		Dim TextCellType57 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType58 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType59 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType60 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType61 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Dim TextCellType62 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me._pnlButton_1 = New System.Windows.Forms.Panel()
		Me.cmdACPMKigou = New System.Windows.Forms.Button()
		Me.cmdMakerInfo = New System.Windows.Forms.Button()
		Me.cmdMultiSelRoom = New System.Windows.Forms.Button()
		Me.cmdPreview = New System.Windows.Forms.Button()
		Me.cmdPrnSel = New System.Windows.Forms.Button()
		Me.cmdPrnDel = New System.Windows.Forms.Button()
		Me.cmdPrintStart = New System.Windows.Forms.Button()
		Me.cmdGoPrint = New System.Windows.Forms.Button()
		Me.lstMKeitouSort = New System.Windows.Forms.ListBox()
		Me.StatusBar1 = New System.Windows.Forms.StatusStrip()
		Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me._StatusBar1_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.cmdCLOSE = New System.Windows.Forms.Button()
		Me._pnlButton_0 = New System.Windows.Forms.Panel()
		Me.cmdSYOZOKU = New System.Windows.Forms.Button()
		Me.cmdNEW = New System.Windows.Forms.Button()
		Me.cmdModify = New System.Windows.Forms.Button()
		Me.cmdDELETE = New System.Windows.Forms.Button()
		Me.spdMSelKeitou = New FarPoint.Win.Spread.FpSpread()
		Me.PopupMSelKeito = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.PopupMSelKeito_Edit0 = New System.Windows.Forms.ToolStripMenuItem()
		Me.PopupMSelKeito_Edit1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.PopupMSelKeito_Edit2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.PopupMSelKeito_Edit3 = New System.Windows.Forms.ToolStripMenuItem()
		Me.spdMSelKeitou_Sheet1 = New FarPoint.Win.Spread.SheetView()
		Me.PopupMPrnKeito = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.PopupMPrnKeito_Select0 = New System.Windows.Forms.ToolStripMenuItem()
		Me.PopupMPrnKeito_Select1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me.PopupMPrnKeito_Select2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.PopupMPrnKeito_Select3 = New System.Windows.Forms.ToolStripMenuItem()
		Me.pnlUnderR = New System.Windows.Forms.Panel()
		Me._pnlButton_1.SuspendLayout()
		Me.StatusBar1.SuspendLayout()
		Me._pnlButton_0.SuspendLayout()
		CType(Me.spdMSelKeitou, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PopupMSelKeito.SuspendLayout()
		CType(Me.spdMSelKeitou_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PopupMPrnKeito.SuspendLayout()
		Me.pnlUnderR.SuspendLayout()
		Me.SuspendLayout()
		'
		'_pnlButton_1
		'
		Me._pnlButton_1.BackColor = System.Drawing.SystemColors.Control
		Me._pnlButton_1.Controls.Add(Me.cmdACPMKigou)
		Me._pnlButton_1.Controls.Add(Me.cmdMakerInfo)
		Me._pnlButton_1.Controls.Add(Me.cmdMultiSelRoom)
		Me._pnlButton_1.Controls.Add(Me.cmdPreview)
		Me._pnlButton_1.Controls.Add(Me.cmdPrnSel)
		Me._pnlButton_1.Controls.Add(Me.cmdPrnDel)
		Me._pnlButton_1.Controls.Add(Me.cmdPrintStart)
		Me._pnlButton_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._pnlButton_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._pnlButton_1.Location = New System.Drawing.Point(8, 36)
		Me._pnlButton_1.Name = "_pnlButton_1"
		Me._pnlButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._pnlButton_1.Size = New System.Drawing.Size(550, 27)
		Me._pnlButton_1.TabIndex = 14
		'
		'cmdACPMKigou
		'
		Me.cmdACPMKigou.BackColor = System.Drawing.SystemColors.Control
		Me.cmdACPMKigou.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdACPMKigou.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdACPMKigou.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdACPMKigou.Location = New System.Drawing.Point(424, 0)
		Me.cmdACPMKigou.Name = "cmdACPMKigou"
		Me.cmdACPMKigou.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdACPMKigou.Size = New System.Drawing.Size(91, 25)
		Me.cmdACPMKigou.TabIndex = 11
		Me.cmdACPMKigou.Text = "空調機記号"
		Me.cmdACPMKigou.UseVisualStyleBackColor = False
		Me.cmdACPMKigou.Visible = False
		'
		'cmdMakerInfo
		'
		Me.cmdMakerInfo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdMakerInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdMakerInfo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdMakerInfo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdMakerInfo.Location = New System.Drawing.Point(274, 0)
		Me.cmdMakerInfo.Name = "cmdMakerInfo"
		Me.cmdMakerInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdMakerInfo.Size = New System.Drawing.Size(91, 25)
		Me.cmdMakerInfo.TabIndex = 10
		Me.cmdMakerInfo.Text = "製造者情報"
		Me.cmdMakerInfo.UseVisualStyleBackColor = False
		Me.cmdMakerInfo.Visible = False
		'
		'cmdMultiSelRoom
		'
		Me.cmdMultiSelRoom.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmdMultiSelRoom.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdMultiSelRoom.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdMultiSelRoom.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdMultiSelRoom.Location = New System.Drawing.Point(183, 0)
		Me.cmdMultiSelRoom.Name = "cmdMultiSelRoom"
		Me.cmdMultiSelRoom.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdMultiSelRoom.Size = New System.Drawing.Size(89, 25)
		Me.cmdMultiSelRoom.TabIndex = 9
		Me.cmdMultiSelRoom.Text = "印刷室選択"
		Me.cmdMultiSelRoom.UseVisualStyleBackColor = False
		'
		'cmdPreview
		'
		Me.cmdPreview.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPreview.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPreview.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdPreview.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPreview.Location = New System.Drawing.Point(182, 0)
		Me.cmdPreview.Name = "cmdPreview"
		Me.cmdPreview.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPreview.Size = New System.Drawing.Size(89, 25)
		Me.cmdPreview.TabIndex = 7
		Me.cmdPreview.Text = "プレビュー"
		Me.cmdPreview.UseVisualStyleBackColor = False
		Me.cmdPreview.Visible = False
		'
		'cmdPrnSel
		'
		Me.cmdPrnSel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrnSel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPrnSel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdPrnSel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrnSel.Location = New System.Drawing.Point(0, 0)
		Me.cmdPrnSel.Name = "cmdPrnSel"
		Me.cmdPrnSel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPrnSel.Size = New System.Drawing.Size(89, 25)
		Me.cmdPrnSel.TabIndex = 5
		Me.cmdPrnSel.Text = "印刷選択"
		Me.cmdPrnSel.UseVisualStyleBackColor = False
		'
		'cmdPrnDel
		'
		Me.cmdPrnDel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrnDel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPrnDel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdPrnDel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrnDel.Location = New System.Drawing.Point(91, 0)
		Me.cmdPrnDel.Name = "cmdPrnDel"
		Me.cmdPrnDel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPrnDel.Size = New System.Drawing.Size(89, 25)
		Me.cmdPrnDel.TabIndex = 6
		Me.cmdPrnDel.Text = "印刷解除"
		Me.cmdPrnDel.UseVisualStyleBackColor = False
		'
		'cmdPrintStart
		'
		Me.cmdPrintStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cmdPrintStart.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPrintStart.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdPrintStart.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrintStart.Location = New System.Drawing.Point(272, 0)
		Me.cmdPrintStart.Name = "cmdPrintStart"
		Me.cmdPrintStart.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPrintStart.Size = New System.Drawing.Size(89, 25)
		Me.cmdPrintStart.TabIndex = 8
		Me.cmdPrintStart.Text = "印刷開始"
		Me.cmdPrintStart.UseVisualStyleBackColor = False
		Me.cmdPrintStart.Visible = False
		'
		'cmdGoPrint
		'
		Me.cmdGoPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cmdGoPrint.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGoPrint.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdGoPrint.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGoPrint.Location = New System.Drawing.Point(0, 4)
		Me.cmdGoPrint.Name = "cmdGoPrint"
		Me.cmdGoPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGoPrint.Size = New System.Drawing.Size(89, 25)
		Me.cmdGoPrint.TabIndex = 10
		Me.cmdGoPrint.Text = "次へ"
		Me.cmdGoPrint.UseVisualStyleBackColor = False
		'
		'lstMKeitouSort
		'
		Me.lstMKeitouSort.BackColor = System.Drawing.SystemColors.Window
		Me.lstMKeitouSort.Cursor = System.Windows.Forms.Cursors.Default
		Me.lstMKeitouSort.Enabled = False
		Me.lstMKeitouSort.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lstMKeitouSort.ItemHeight = 12
		Me.lstMKeitouSort.Location = New System.Drawing.Point(144, -133)
		Me.lstMKeitouSort.Name = "lstMKeitouSort"
		Me.lstMKeitouSort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lstMKeitouSort.Size = New System.Drawing.Size(93, 16)
		Me.lstMKeitouSort.Sorted = True
		Me.lstMKeitouSort.TabIndex = 12
		'
		'StatusBar1
		'
		Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar1_Panel1, Me._StatusBar1_Panel2})
		Me.StatusBar1.Location = New System.Drawing.Point(0, 323)
		Me.StatusBar1.Name = "StatusBar1"
		Me.StatusBar1.Size = New System.Drawing.Size(640, 26)
		Me.StatusBar1.TabIndex = 15
		'
		'_StatusBar1_Panel1
		'
		Me._StatusBar1_Panel1.AutoSize = False
		Me._StatusBar1_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._StatusBar1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me._StatusBar1_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar1_Panel1.Name = "_StatusBar1_Panel1"
		Me._StatusBar1_Panel1.Size = New System.Drawing.Size(569, 26)
		Me._StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'_StatusBar1_Panel2
		'
		Me._StatusBar1_Panel2.AutoSize = False
		Me._StatusBar1_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._StatusBar1_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._StatusBar1_Panel2.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar1_Panel2.Name = "_StatusBar1_Panel2"
		Me._StatusBar1_Panel2.Size = New System.Drawing.Size(96, 26)
		Me._StatusBar1_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cmdCLOSE
		'
		Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCLOSE.Location = New System.Drawing.Point(95, 4)
		Me.cmdCLOSE.Name = "cmdCLOSE"
		Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCLOSE.Size = New System.Drawing.Size(89, 25)
		Me.cmdCLOSE.TabIndex = 16
		Me.cmdCLOSE.Text = "閉じる"
		Me.cmdCLOSE.UseVisualStyleBackColor = False
		Me.cmdCLOSE.Visible = False
		'
		'_pnlButton_0
		'
		Me._pnlButton_0.BackColor = System.Drawing.SystemColors.Control
		Me._pnlButton_0.Controls.Add(Me.cmdSYOZOKU)
		Me._pnlButton_0.Controls.Add(Me.cmdNEW)
		Me._pnlButton_0.Controls.Add(Me.cmdModify)
		Me._pnlButton_0.Controls.Add(Me.cmdDELETE)
		Me._pnlButton_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._pnlButton_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._pnlButton_0.Location = New System.Drawing.Point(8, 4)
		Me._pnlButton_0.Name = "_pnlButton_0"
		Me._pnlButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._pnlButton_0.Size = New System.Drawing.Size(470, 27)
		Me._pnlButton_0.TabIndex = 13
		'
		'cmdSYOZOKU
		'
		Me.cmdSYOZOKU.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cmdSYOZOKU.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSYOZOKU.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdSYOZOKU.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSYOZOKU.Location = New System.Drawing.Point(368, 0)
		Me.cmdSYOZOKU.Name = "cmdSYOZOKU"
		Me.cmdSYOZOKU.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSYOZOKU.Size = New System.Drawing.Size(89, 25)
		Me.cmdSYOZOKU.TabIndex = 4
		Me.cmdSYOZOKU.Text = "所属室設定"
		Me.cmdSYOZOKU.UseVisualStyleBackColor = False
		'
		'cmdNEW
		'
		Me.cmdNEW.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNEW.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNEW.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdNEW.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNEW.Location = New System.Drawing.Point(0, 0)
		Me.cmdNEW.Name = "cmdNEW"
		Me.cmdNEW.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNEW.Size = New System.Drawing.Size(89, 25)
		Me.cmdNEW.TabIndex = 1
		Me.cmdNEW.Text = "新規作成"
		Me.cmdNEW.UseVisualStyleBackColor = False
		'
		'cmdModify
		'
		Me.cmdModify.BackColor = System.Drawing.SystemColors.Control
		Me.cmdModify.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdModify.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdModify.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdModify.Location = New System.Drawing.Point(91, 0)
		Me.cmdModify.Name = "cmdModify"
		Me.cmdModify.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdModify.Size = New System.Drawing.Size(89, 25)
		Me.cmdModify.TabIndex = 2
		Me.cmdModify.Text = "修正"
		Me.cmdModify.UseVisualStyleBackColor = False
		'
		'cmdDELETE
		'
		Me.cmdDELETE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDELETE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDELETE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdDELETE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDELETE.Location = New System.Drawing.Point(182, 0)
		Me.cmdDELETE.Name = "cmdDELETE"
		Me.cmdDELETE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDELETE.Size = New System.Drawing.Size(89, 25)
		Me.cmdDELETE.TabIndex = 3
		Me.cmdDELETE.Text = "削除"
		Me.cmdDELETE.UseVisualStyleBackColor = False
		'
		'spdMSelKeitou
		'
		Me.spdMSelKeitou.AccessibleDescription = "spdMSelKeitou, Sheet1, Row 0, Column 0, 1234567890"
		Me.spdMSelKeitou.AutoClipboard = False
		Me.spdMSelKeitou.BackColor = System.Drawing.SystemColors.Control
		Me.spdMSelKeitou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.spdMSelKeitou.ContextMenuStrip = Me.PopupMSelKeito
		Me.spdMSelKeitou.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
		Me.spdMSelKeitou.Location = New System.Drawing.Point(12, 34)
		Me.spdMSelKeitou.Name = "spdMSelKeitou"
		NamedStyle38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
		NamedStyle38.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle38.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle38.Parent = "DataAreaDefault"
		NamedStyle38.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType40.MaxLength = 60
		NamedStyle39.CellType = TextCellType40
		NamedStyle39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
		NamedStyle39.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle39.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle39.Parent = "DataAreaDefault"
		NamedStyle39.Renderer = TextCellType40
		NamedStyle39.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType41.MaxLength = 10
		NamedStyle40.CellType = TextCellType41
		NamedStyle40.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle40.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle40.Renderer = TextCellType41
		NamedStyle40.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NamedStyle41.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		NamedStyle41.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle41.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle41.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType42.MaxLength = 70
		NamedStyle42.CellType = TextCellType42
		NamedStyle42.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		NamedStyle42.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		NamedStyle42.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle42.Renderer = TextCellType42
		NamedStyle42.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		TextCellType43.MaxLength = 2
		NamedStyle43.CellType = TextCellType43
		NamedStyle43.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle43.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle43.Renderer = TextCellType43
		NamedStyle43.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
		TextCellType44.MaxLength = 4
		NamedStyle44.CellType = TextCellType44
		NamedStyle44.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		NamedStyle44.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle44.Renderer = TextCellType44
		NamedStyle44.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		NumberCellType4.MaximumValue = 99999999.0R
		NumberCellType4.MinimumValue = -99999999.0R
		NamedStyle45.CellType = NumberCellType4
		NamedStyle45.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
		NamedStyle45.NoteIndicatorColor = System.Drawing.Color.Red
		NamedStyle45.Renderer = NumberCellType4
		NamedStyle45.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdMSelKeitou.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle38, NamedStyle39, NamedStyle40, NamedStyle41, NamedStyle42, NamedStyle43, NamedStyle44, NamedStyle45})
		Me.spdMSelKeitou.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.spdMSelKeitou.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
		Me.spdMSelKeitou.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
		Me.spdMSelKeitou.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
		Me.spdMSelKeitou.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdMSelKeitou_Sheet1})
		Me.spdMSelKeitou.Size = New System.Drawing.Size(616, 262)
		Me.spdMSelKeitou.TabIndex = 18
		TipAppearance4.BackColor = System.Drawing.SystemColors.Info
		TipAppearance4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		TipAppearance4.ForeColor = System.Drawing.SystemColors.InfoText
		Me.spdMSelKeitou.TextTipAppearance = TipAppearance4
		'
		'PopupMSelKeito
		'
		Me.PopupMSelKeito.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopupMSelKeito_Edit0, Me.PopupMSelKeito_Edit1, Me.PopupMSelKeito_Edit2, Me.ToolStripSeparator1, Me.PopupMSelKeito_Edit3})
		Me.PopupMSelKeito.Name = "PopupMSelKeito"
		Me.PopupMSelKeito.Size = New System.Drawing.Size(135, 98)
		'
		'PopupMSelKeito_Edit0
		'
		Me.PopupMSelKeito_Edit0.Name = "PopupMSelKeito_Edit0"
		Me.PopupMSelKeito_Edit0.Size = New System.Drawing.Size(134, 22)
		Me.PopupMSelKeito_Edit0.Text = "新規作成"
		'
		'PopupMSelKeito_Edit1
		'
		Me.PopupMSelKeito_Edit1.Name = "PopupMSelKeito_Edit1"
		Me.PopupMSelKeito_Edit1.Size = New System.Drawing.Size(134, 22)
		Me.PopupMSelKeito_Edit1.Text = "修正"
		'
		'PopupMSelKeito_Edit2
		'
		Me.PopupMSelKeito_Edit2.Name = "PopupMSelKeito_Edit2"
		Me.PopupMSelKeito_Edit2.Size = New System.Drawing.Size(134, 22)
		Me.PopupMSelKeito_Edit2.Text = "削除"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(131, 6)
		'
		'PopupMSelKeito_Edit3
		'
		Me.PopupMSelKeito_Edit3.Name = "PopupMSelKeito_Edit3"
		Me.PopupMSelKeito_Edit3.Size = New System.Drawing.Size(134, 22)
		Me.PopupMSelKeito_Edit3.Text = "所属室設定"
		'
		'spdMSelKeitou_Sheet1
		'
		Me.spdMSelKeitou_Sheet1.Reset()
		Me.spdMSelKeitou_Sheet1.SheetName = "Sheet1"
		'Formulas and custom names must be loaded with R1C1 reference style
		Me.spdMSelKeitou_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me.spdMSelKeitou_Sheet1.ColumnCount = 11
		Me.spdMSelKeitou_Sheet1.ColumnHeader.RowCount = 2
		Me.spdMSelKeitou_Sheet1.RowCount = 150
		Me.spdMSelKeitou_Sheet1.AutoCalculation = False
		Me.spdMSelKeitou_Sheet1.Cells.Get(0, 0).Value = "1234567890"
		Me.spdMSelKeitou_Sheet1.Cells.Get(0, 1).Value = "1234567890"
		Me.spdMSelKeitou_Sheet1.Cells.Get(0, 2).Value = "123456789012"
		Me.spdMSelKeitou_Sheet1.ColumnFooter.Columns.Get(-1).Resizable = False
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder14
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType48
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "系統記号"
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType49
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!)
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "系統名称"
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType50
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!)
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "集 計 方 法"
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		TextCellType51.Multiline = True
		TextCellType51.WordWrap = True
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType51
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "外調機" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "併用"
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		TextCellType52.Multiline = True
		TextCellType52.WordWrap = True
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType52
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "大温度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "差"
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		TextCellType53.Multiline = True
		TextCellType53.WordWrap = True
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType53
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "機器" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "選定"
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		TextCellType54.WordWrap = True
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 6).CellType = TextCellType54
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!)
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "印刷"
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "ソートキー"
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "レコード番号"
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "識別番号"
		TextCellType55.Multiline = True
		TextCellType55.WordWrap = True
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 10).CellType = TextCellType55
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 10).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "屋外機"
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Columns.Get(-1).CanFocus = False
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Columns.Get(-1).Resizable = False
		Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.Border = LineBorder15
		Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.CanFocus = False
		Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.CellType = TextCellType57
		Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
		Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.Locked = False
		Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
		Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
		Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.Renderer = TextCellType57
		Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Rows.Get(-1).CanFocus = False
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Rows.Get(0).Height = 32.0!
		Me.spdMSelKeitou_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
		Me.spdMSelKeitou_Sheet1.Columns.Get(-1).Resizable = False
		TextCellType58.MaxLength = 10
		Me.spdMSelKeitou_Sheet1.Columns.Get(0).CellType = TextCellType58
		Me.spdMSelKeitou_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.spdMSelKeitou_Sheet1.Columns.Get(0).Width = 78.0!
		TextCellType59.MaxLength = 20
		Me.spdMSelKeitou_Sheet1.Columns.Get(1).CellType = TextCellType59
		Me.spdMSelKeitou_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.spdMSelKeitou_Sheet1.Columns.Get(1).Width = 153.0!
		TextCellType60.MaxLength = 70
		Me.spdMSelKeitou_Sheet1.Columns.Get(2).CellType = TextCellType60
		Me.spdMSelKeitou_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
		Me.spdMSelKeitou_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
		Me.spdMSelKeitou_Sheet1.Columns.Get(2).Width = 248.0!
		Me.spdMSelKeitou_Sheet1.Columns.Get(3).CellType = TextCellType61
		Me.spdMSelKeitou_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdMSelKeitou_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdMSelKeitou_Sheet1.Columns.Get(3).Visible = False
		Me.spdMSelKeitou_Sheet1.Columns.Get(3).Width = 51.0!
		Me.spdMSelKeitou_Sheet1.Columns.Get(4).CellType = TextCellType62
		Me.spdMSelKeitou_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
		Me.spdMSelKeitou_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
		Me.spdMSelKeitou_Sheet1.Columns.Get(4).Visible = False
		Me.spdMSelKeitou_Sheet1.Columns.Get(4).Width = 51.0!
		Me.spdMSelKeitou_Sheet1.Columns.Get(5).StyleName = "Text808633530964564062500"
		Me.spdMSelKeitou_Sheet1.Columns.Get(5).Width = 51.0!
		Me.spdMSelKeitou_Sheet1.Columns.Get(6).StyleName = "Text863633530964564062500"
		Me.spdMSelKeitou_Sheet1.Columns.Get(6).Width = 39.0!
		Me.spdMSelKeitou_Sheet1.Columns.Get(7).StyleName = "Text863633530964564062500"
		Me.spdMSelKeitou_Sheet1.Columns.Get(7).Visible = False
		Me.spdMSelKeitou_Sheet1.Columns.Get(7).Width = 0.0!
		Me.spdMSelKeitou_Sheet1.Columns.Get(8).StyleName = "Number1026633530964564531250"
		Me.spdMSelKeitou_Sheet1.Columns.Get(8).Visible = False
		Me.spdMSelKeitou_Sheet1.Columns.Get(8).Width = 0.0!
		Me.spdMSelKeitou_Sheet1.Columns.Get(9).StyleName = "Number1026633530964564531250"
		Me.spdMSelKeitou_Sheet1.Columns.Get(9).Visible = False
		Me.spdMSelKeitou_Sheet1.Columns.Get(9).Width = 0.0!
		Me.spdMSelKeitou_Sheet1.Columns.Get(10).Width = 39.0!
		Me.spdMSelKeitou_Sheet1.DefaultStyleName = "Text384633530964563906250"
		Me.spdMSelKeitou_Sheet1.RowHeader.Columns.Get(-1).Resizable = False
		Me.spdMSelKeitou_Sheet1.RowHeader.Columns.Get(0).Width = 29.0!
		Me.spdMSelKeitou_Sheet1.RowHeader.Rows.Get(-1).Resizable = False
		Me.spdMSelKeitou_Sheet1.Rows.Get(-1).Resizable = False
		Me.spdMSelKeitou_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		'
		'PopupMPrnKeito
		'
		Me.PopupMPrnKeito.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopupMPrnKeito_Select0, Me.PopupMPrnKeito_Select1, Me.ToolStripSeparator2, Me.PopupMPrnKeito_Select2, Me.PopupMPrnKeito_Select3})
		Me.PopupMPrnKeito.Name = "PopupMPrnKeito"
		Me.PopupMPrnKeito.Size = New System.Drawing.Size(135, 98)
		'
		'PopupMPrnKeito_Select0
		'
		Me.PopupMPrnKeito_Select0.Name = "PopupMPrnKeito_Select0"
		Me.PopupMPrnKeito_Select0.Size = New System.Drawing.Size(134, 22)
		Me.PopupMPrnKeito_Select0.Text = "印刷選択"
		'
		'PopupMPrnKeito_Select1
		'
		Me.PopupMPrnKeito_Select1.Name = "PopupMPrnKeito_Select1"
		Me.PopupMPrnKeito_Select1.Size = New System.Drawing.Size(134, 22)
		Me.PopupMPrnKeito_Select1.Text = "印刷解除"
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(131, 6)
		'
		'PopupMPrnKeito_Select2
		'
		Me.PopupMPrnKeito_Select2.Name = "PopupMPrnKeito_Select2"
		Me.PopupMPrnKeito_Select2.Size = New System.Drawing.Size(134, 22)
		Me.PopupMPrnKeito_Select2.Text = "印刷室選択"
		'
		'PopupMPrnKeito_Select3
		'
		Me.PopupMPrnKeito_Select3.Name = "PopupMPrnKeito_Select3"
		Me.PopupMPrnKeito_Select3.Size = New System.Drawing.Size(134, 22)
		Me.PopupMPrnKeito_Select3.Text = "製造者情報"
		Me.PopupMPrnKeito_Select3.Visible = False
		'
		'pnlUnderR
		'
		Me.pnlUnderR.Controls.Add(Me.cmdGoPrint)
		Me.pnlUnderR.Controls.Add(Me.cmdCLOSE)
		Me.pnlUnderR.Location = New System.Drawing.Point(176, 289)
		Me.pnlUnderR.Name = "pnlUnderR"
		Me.pnlUnderR.Size = New System.Drawing.Size(185, 29)
		Me.pnlUnderR.TabIndex = 19
		'
		'frmMSelKeito
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(640, 349)
		Me.ControlBox = False
		Me.Controls.Add(Me.pnlUnderR)
		Me.Controls.Add(Me._pnlButton_1)
		Me.Controls.Add(Me.spdMSelKeitou)
		Me.Controls.Add(Me._pnlButton_0)
		Me.Controls.Add(Me.lstMKeitouSort)
		Me.Controls.Add(Me.StatusBar1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Location = New System.Drawing.Point(89, 129)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmMSelKeito"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowIcon = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "空調機器の算定 [系統選択]"
		Me._pnlButton_1.ResumeLayout(False)
		Me.StatusBar1.ResumeLayout(False)
		Me.StatusBar1.PerformLayout()
		Me._pnlButton_0.ResumeLayout(False)
		CType(Me.spdMSelKeitou, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PopupMSelKeito.ResumeLayout(False)
		CType(Me.spdMSelKeitou_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PopupMPrnKeito.ResumeLayout(False)
		Me.pnlUnderR.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

End Sub
#End Region 
End Class
