Partial Friend Class frmMSelRoom
#Region "Windows フォーム デザイナで生成されたコード "
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.stbHeading = New System.Windows.Forms.StatusStrip()
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.cmdInpRoom = New System.Windows.Forms.Button()
        Me.cmdTorikesi = New System.Windows.Forms.Button()
        Me.cmdGoAC = New System.Windows.Forms.Button()
        Me.cmdGaichoki = New System.Windows.Forms.Button()
        Me.cmdCLOSE = New System.Windows.Forms.Button()
        Me.spdTitle = New FarPoint.Win.Spread.FpSpread()
        Me.spdTitle_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spdMRoom = New FarPoint.Win.Spread.FpSpread()
        Me.spdMRoom_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PopupMSelRoom = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PopupMSelRoom_Edit0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopupMSelRoom_Edit1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopupMSelRoom_Edit2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopupMSelRoom_Edit3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ChkGaikiYusen = New System.Windows.Forms.CheckBox()
        Me.ChkNaibufukaKoryo = New System.Windows.Forms.CheckBox()
        Me.stbHeading.SuspendLayout()
        Me.Picture1.SuspendLayout()
        CType(Me.spdTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTitle_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdMRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdMRoom_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupMSelRoom.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'stbHeading
        '
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(594, 22)
        Me.stbHeading.SizingGrip = False
        Me.stbHeading.TabIndex = 0
        '
        '_stbHeading_Panel1
        '
        Me._stbHeading_Panel1.AutoSize = False
        Me._stbHeading_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel1.Name = "_stbHeading_Panel1"
        Me._stbHeading_Panel1.Size = New System.Drawing.Size(64, 22)
        Me._stbHeading_Panel1.Text = "系統記号"
        Me._stbHeading_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_stbHeading_Panel2
        '
        Me._stbHeading_Panel2.AutoSize = False
        Me._stbHeading_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel2.Name = "_stbHeading_Panel2"
        Me._stbHeading_Panel2.Size = New System.Drawing.Size(120, 22)
        Me._stbHeading_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel3
        '
        Me._stbHeading_Panel3.AutoSize = False
        Me._stbHeading_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel3.Name = "_stbHeading_Panel3"
        Me._stbHeading_Panel3.Size = New System.Drawing.Size(64, 22)
        Me._stbHeading_Panel3.Text = "系統名称"
        Me._stbHeading_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_stbHeading_Panel4
        '
        Me._stbHeading_Panel4.AutoSize = False
        Me._stbHeading_Panel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel4.Name = "_stbHeading_Panel4"
        Me._stbHeading_Panel4.Size = New System.Drawing.Size(300, 22)
        Me._stbHeading_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.cmdInpRoom)
        Me.Picture1.Controls.Add(Me.cmdTorikesi)
        Me.Picture1.Controls.Add(Me.cmdGoAC)
        Me.Picture1.Controls.Add(Me.cmdGaichoki)
        Me.Picture1.Controls.Add(Me.cmdCLOSE)
        Me.Picture1.Controls.Add(Me.spdTitle)
        Me.Picture1.Controls.Add(Me.spdMRoom)
        Me.Picture1.Location = New System.Drawing.Point(8, 26)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(578, 300)
        Me.Picture1.TabIndex = 1
        '
        'cmdInpRoom
        '
        Me.cmdInpRoom.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInpRoom.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdInpRoom.Location = New System.Drawing.Point(0, 0)
        Me.cmdInpRoom.Name = "cmdInpRoom"
        Me.cmdInpRoom.Size = New System.Drawing.Size(97, 25)
        Me.cmdInpRoom.TabIndex = 1
        Me.cmdInpRoom.Text = "室の選択"
        Me.cmdInpRoom.UseVisualStyleBackColor = False
        '
        'cmdTorikesi
        '
        Me.cmdTorikesi.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTorikesi.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdTorikesi.Location = New System.Drawing.Point(101, 0)
        Me.cmdTorikesi.Name = "cmdTorikesi"
        Me.cmdTorikesi.Size = New System.Drawing.Size(97, 25)
        Me.cmdTorikesi.TabIndex = 2
        Me.cmdTorikesi.Text = "選択の取消"
        Me.cmdTorikesi.UseVisualStyleBackColor = False
        '
        'cmdGoAC
        '
        Me.cmdGoAC.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGoAC.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdGoAC.Location = New System.Drawing.Point(240, 0)
        Me.cmdGoAC.Name = "cmdGoAC"
        Me.cmdGoAC.Size = New System.Drawing.Size(113, 25)
        Me.cmdGoAC.TabIndex = 3
        Me.cmdGoAC.Text = "空調機の算定"
        Me.cmdGoAC.UseVisualStyleBackColor = False
        '
        'cmdGaichoki
        '
        Me.cmdGaichoki.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGaichoki.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdGaichoki.Location = New System.Drawing.Point(357, 0)
        Me.cmdGaichoki.Name = "cmdGaichoki"
        Me.cmdGaichoki.Size = New System.Drawing.Size(113, 25)
        Me.cmdGaichoki.TabIndex = 4
        Me.cmdGaichoki.Text = "外調機の算定"
        Me.cmdGaichoki.UseVisualStyleBackColor = False
        '
        'cmdCLOSE
        '
        Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCLOSE.Location = New System.Drawing.Point(509, 0)
        Me.cmdCLOSE.Name = "cmdCLOSE"
        Me.cmdCLOSE.Size = New System.Drawing.Size(65, 25)
        Me.cmdCLOSE.TabIndex = 5
        Me.cmdCLOSE.Text = "閉じる"
        Me.cmdCLOSE.UseVisualStyleBackColor = False
        '
        'spdTitle
        '
        Me.spdTitle.BackColor = System.Drawing.SystemColors.Control
        Me.spdTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spdTitle.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTitle.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTitle.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdTitle.Location = New System.Drawing.Point(0, 30)
        Me.spdTitle.MoveActiveOnFocus = False
        Me.spdTitle.Name = "spdTitle"
        Me.spdTitle.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTitle_Sheet1})
        Me.spdTitle.Size = New System.Drawing.Size(574, 56)
        Me.spdTitle.TabIndex = 6
        Me.spdTitle.TabStop = False
        '
        'spdTitle_Sheet1
        '
        Me.spdTitle_Sheet1.Reset()
        Me.spdTitle_Sheet1.SheetName = "Sheet1"
        ' 列0はspdMRoomの行ヘッダ、列1～10はspdMRoomの列0～9、列11は列11（系統記号）の上に置く
        Me.spdTitle_Sheet1.ColumnCount = 12
        Me.spdTitle_Sheet1.RowCount = 4
        Me.spdTitle_Sheet1.ColumnHeader.Visible = False
        Me.spdTitle_Sheet1.RowHeader.Visible = False
        Me.spdTitle_Sheet1.Rows.Default.Height = 14.0!
        Me.spdTitle_Sheet1.Columns.Get(0).Width = 36.0!
        Me.spdTitle_Sheet1.Columns.Get(1).Width = 30.0!
        Me.spdTitle_Sheet1.Columns.Get(2).Width = 60.0!
        Me.spdTitle_Sheet1.Columns.Get(3).Width = 150.0!
        Me.spdTitle_Sheet1.Columns.Get(4).Width = 54.0!
        Me.spdTitle_Sheet1.Columns.Get(5).Width = 30.0!
        Me.spdTitle_Sheet1.Columns.Get(6).Width = 32.0!
        Me.spdTitle_Sheet1.Columns.Get(7).Width = 32.0!
        Me.spdTitle_Sheet1.Columns.Get(8).Width = 32.0!
        Me.spdTitle_Sheet1.Columns.Get(9).Width = 32.0!
        Me.spdTitle_Sheet1.Columns.Get(10).Width = 32.0!
        Me.spdTitle_Sheet1.Columns.Get(11).Width = 78.0!
        Me.spdTitle_Sheet1.Cells.Get(0, 1).RowSpan = 4
        Me.spdTitle_Sheet1.Cells.Get(0, 1).Value = "階"
        Me.spdTitle_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 2).RowSpan = 4
        Me.spdTitle_Sheet1.Cells.Get(0, 2).Value = "室記号"
        Me.spdTitle_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 3).RowSpan = 4
        Me.spdTitle_Sheet1.Cells.Get(0, 3).Value = "室名称"
        Me.spdTitle_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 4).RowSpan = 4
        Me.spdTitle_Sheet1.Cells.Get(0, 4).Value = "面積"
        Me.spdTitle_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 5).RowSpan = 4
        Me.spdTitle_Sheet1.Cells.Get(0, 5).Value = "選択"
        Me.spdTitle_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 6).RowSpan = 3
        Me.spdTitle_Sheet1.Cells.Get(1, 6).Value = "ＦＣＵ"
        Me.spdTitle_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 7).RowSpan = 3
        Me.spdTitle_Sheet1.Cells.Get(1, 7).Value = "空調機"
        Me.spdTitle_Sheet1.Cells.Get(1, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 8).RowSpan = 3
        Me.spdTitle_Sheet1.Cells.Get(1, 8).Value = "パッケージ"
        Me.spdTitle_Sheet1.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 9).RowSpan = 3
        Me.spdTitle_Sheet1.Cells.Get(1, 9).Value = "ターミナル"
        Me.spdTitle_Sheet1.Cells.Get(1, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 10).RowSpan = 3
        Me.spdTitle_Sheet1.Cells.Get(1, 10).Value = "デシカント"
        Me.spdTitle_Sheet1.Cells.Get(1, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(1, 11).RowSpan = 3
        Me.spdTitle_Sheet1.Cells.Get(1, 11).Value = "系統記号"
        Me.spdTitle_Sheet1.Cells.Get(1, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.Cells.Get(0, 0).RowSpan = 4
        Me.spdTitle_Sheet1.Cells.Get(0, 6).ColumnSpan = 6
        Me.spdTitle_Sheet1.Cells.Get(0, 6).Value = "所属する系統"
        Me.spdTitle_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTitle_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        '
        'spdMRoom
        '
        Me.spdMRoom.BackColor = System.Drawing.SystemColors.Control
        Me.spdMRoom.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spdMRoom.ContextMenuStrip = Me.PopupMSelRoom
        Me.spdMRoom.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdMRoom.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdMRoom.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spdMRoom.Location = New System.Drawing.Point(0, 86)
        Me.spdMRoom.Name = "spdMRoom"
        Me.spdMRoom.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdMRoom_Sheet1})
        Me.spdMRoom.Size = New System.Drawing.Size(574, 210)
        Me.spdMRoom.TabIndex = 7
        '
        'spdMRoom_Sheet1
        '
        Me.spdMRoom_Sheet1.Reset()
        Me.spdMRoom_Sheet1.SheetName = "Sheet1"
        ' 列12：階の並び替えキー　列13：GBL_SELROOMの番号　列14：系統の並び替えキー（いずれも非表示）
        Me.spdMRoom_Sheet1.ColumnCount = 15
        Me.spdMRoom_Sheet1.RowCount = 0
        Me.spdMRoom_Sheet1.ColumnHeader.Visible = False
        ' The header is spdTitle's; no header row, so TabResize.gResizeSpreadV counts rows only
        Me.spdMRoom_Sheet1.ColumnHeader.RowCount = 0
        Me.spdMRoom_Sheet1.RowHeader.Columns.Get(0).Width = 36.0!
        Me.spdMRoom_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(0).Label = "階"
        Me.spdMRoom_Sheet1.Columns.Get(0).Width = 30.0!
        Me.spdMRoom_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdMRoom_Sheet1.Columns.Get(1).Label = "室記号"
        Me.spdMRoom_Sheet1.Columns.Get(1).Width = 60.0!
        Me.spdMRoom_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdMRoom_Sheet1.Columns.Get(2).Label = "室名称"
        Me.spdMRoom_Sheet1.Columns.Get(2).Width = 150.0!
        Me.spdMRoom_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMRoom_Sheet1.Columns.Get(3).Label = "面積"
        Me.spdMRoom_Sheet1.Columns.Get(3).Width = 54.0!
        Me.spdMRoom_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(4).Label = "選択"
        Me.spdMRoom_Sheet1.Columns.Get(4).Width = 30.0!
        Me.spdMRoom_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(5).Label = "ＦＣＵ"
        Me.spdMRoom_Sheet1.Columns.Get(5).Width = 32.0!
        Me.spdMRoom_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(6).Label = "空調機"
        Me.spdMRoom_Sheet1.Columns.Get(6).Width = 32.0!
        Me.spdMRoom_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(7).Label = "パッケージ"
        Me.spdMRoom_Sheet1.Columns.Get(7).Width = 32.0!
        Me.spdMRoom_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(8).Label = "ターミナル"
        Me.spdMRoom_Sheet1.Columns.Get(8).Width = 32.0!
        Me.spdMRoom_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(9).Label = "デシカント"
        Me.spdMRoom_Sheet1.Columns.Get(9).Width = 32.0!
        Me.spdMRoom_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMRoom_Sheet1.Columns.Get(10).Width = 32.0!
        Me.spdMRoom_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdMRoom_Sheet1.Columns.Get(11).Label = "系統記号"
        Me.spdMRoom_Sheet1.Columns.Get(11).Width = 78.0!
        Me.spdMRoom_Sheet1.Columns.Get(10).Visible = False
        Me.spdMRoom_Sheet1.Columns.Get(12).Visible = False
        Me.spdMRoom_Sheet1.Columns.Get(13).Visible = False
        Me.spdMRoom_Sheet1.Columns.Get(14).Visible = False
        Me.spdMRoom_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.spdMRoom_Sheet1.Rows.Default.Height = 15.0!
        Me.spdMRoom_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.spdMRoom_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        '
        'PopupMSelRoom
        '
        Me.PopupMSelRoom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopupMSelRoom_Edit0, Me.PopupMSelRoom_Edit1, Me.PopupMSelRoom_Edit2, Me.PopupMSelRoom_Edit3})
        Me.PopupMSelRoom.Name = "PopupMSelRoom"
        '
        'PopupMSelRoom_Edit0
        '
        Me.PopupMSelRoom_Edit0.Name = "PopupMSelRoom_Edit0"
        Me.PopupMSelRoom_Edit0.Text = "空調機の算定"
        '
        'PopupMSelRoom_Edit1
        '
        Me.PopupMSelRoom_Edit1.Name = "PopupMSelRoom_Edit1"
        Me.PopupMSelRoom_Edit1.Text = "室の選択"
        '
        'PopupMSelRoom_Edit2
        '
        Me.PopupMSelRoom_Edit2.Name = "PopupMSelRoom_Edit2"
        Me.PopupMSelRoom_Edit2.Text = "選択の取消"
        '
        'PopupMSelRoom_Edit3
        '
        Me.PopupMSelRoom_Edit3.Name = "PopupMSelRoom_Edit3"
        Me.PopupMSelRoom_Edit3.Text = "外調機の算定"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ChkGaikiYusen)
        Me.Panel1.Controls.Add(Me.ChkNaibufukaKoryo)
        Me.Panel1.Location = New System.Drawing.Point(8, 330)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(578, 24)
        Me.Panel1.TabIndex = 8
        '
        'ChkGaikiYusen
        '
        Me.ChkGaikiYusen.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ChkGaikiYusen.Location = New System.Drawing.Point(4, 4)
        Me.ChkGaikiYusen.Name = "ChkGaikiYusen"
        Me.ChkGaikiYusen.Size = New System.Drawing.Size(330, 18)
        Me.ChkGaikiYusen.TabIndex = 0
        Me.ChkGaikiYusen.Text = "コイル出口空気決定時に外気負荷の⊿hを優先する"
        Me.ChkGaikiYusen.UseVisualStyleBackColor = True
        '
        'ChkNaibufukaKoryo
        '
        Me.ChkNaibufukaKoryo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ChkNaibufukaKoryo.Location = New System.Drawing.Point(340, 4)
        Me.ChkNaibufukaKoryo.Name = "ChkNaibufukaKoryo"
        Me.ChkNaibufukaKoryo.Size = New System.Drawing.Size(230, 18)
        Me.ChkNaibufukaKoryo.TabIndex = 1
        Me.ChkNaibufukaKoryo.Text = "内部負荷を考慮する"
        Me.ChkNaibufukaKoryo.UseVisualStyleBackColor = True
        '
        'frmMSelRoom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(594, 357)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.stbHeading)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMSelRoom"
        Me.ShowIcon = False
        Me.Text = "系統に所属する室の設定"
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.Picture1.ResumeLayout(False)
        CType(Me.spdTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTitle_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdMRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdMRoom_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupMSelRoom.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
