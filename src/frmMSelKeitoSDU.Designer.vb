<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMSelKeitoSDU
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
        IsInitializing = False
        Me.MdiParent = frmACE
        'MDIChildの表示
        frmACE.Show()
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
    Public WithEvents lstMKeitouSort As System.Windows.Forms.ListBox
    Public WithEvents _StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _StatusBar1_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
    Public WithEvents cmdCLOSE As System.Windows.Forms.Button
    Public WithEvents cmdSYOZOKU As System.Windows.Forms.Button
    Public WithEvents cmdNEW As System.Windows.Forms.Button
    Public WithEvents cmdModify As System.Windows.Forms.Button
    Public WithEvents cmdDELETE As System.Windows.Forms.Button
    Public WithEvents _pnlButton_0 As System.Windows.Forms.Panel
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないで下さい。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530964563906250", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text384633530964563906250", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text627633530964563906250")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Font698633530964564062500")
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text753633530964564062500")
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text808633530964564062500")
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text863633530964564062500")
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Number1026633530964564531250")
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdGoPrint = New System.Windows.Forms.Button
        Me.lstMKeitouSort = New System.Windows.Forms.ListBox
        Me.StatusBar1 = New System.Windows.Forms.StatusStrip
        Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me._StatusBar1_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.cmdCLOSE = New System.Windows.Forms.Button
        Me._pnlButton_0 = New System.Windows.Forms.Panel
        Me.cmdGoAC = New System.Windows.Forms.Button
        Me.cmdSYOZOKU = New System.Windows.Forms.Button
        Me.cmdNEW = New System.Windows.Forms.Button
        Me.cmdModify = New System.Windows.Forms.Button
        Me.cmdDELETE = New System.Windows.Forms.Button
        Me.spdMSelKeitou = New FarPoint.Win.Spread.FpSpread
        Me.PopupMSelKeito = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PopupMSelKeito_Edit0 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMSelKeito_Edit1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMSelKeito_Edit2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PopupMSelKeito_Edit3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.PopupMSelKeito_Edit4 = New System.Windows.Forms.ToolStripMenuItem
        Me.spdMSelKeitou_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.PopupMPrnKeito = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PopupMPrnKeito_Select0 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMPrnKeito_Select1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.PopupMPrnKeito_Select2 = New System.Windows.Forms.ToolStripMenuItem
        Me.PopupMPrnKeito_Select3 = New System.Windows.Forms.ToolStripMenuItem
        Me.pnlUnderR = New System.Windows.Forms.Panel
        Me.StatusBar1.SuspendLayout()
        Me._pnlButton_0.SuspendLayout()
        CType(Me.spdMSelKeitou, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupMSelKeito.SuspendLayout()
        CType(Me.spdMSelKeitou_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupMPrnKeito.SuspendLayout()
        Me.pnlUnderR.SuspendLayout()
        Me.SuspendLayout()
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
        Me._pnlButton_0.Controls.Add(Me.cmdGoAC)
        Me._pnlButton_0.Controls.Add(Me.cmdSYOZOKU)
        Me._pnlButton_0.Controls.Add(Me.cmdNEW)
        Me._pnlButton_0.Controls.Add(Me.cmdModify)
        Me._pnlButton_0.Controls.Add(Me.cmdDELETE)
        Me._pnlButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlButton_0.Location = New System.Drawing.Point(8, 4)
        Me._pnlButton_0.Name = "_pnlButton_0"
        Me._pnlButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlButton_0.Size = New System.Drawing.Size(620, 27)
        Me._pnlButton_0.TabIndex = 13
        '
        'cmdGoAC
        '
        Me.cmdGoAC.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGoAC.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGoAC.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdGoAC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGoAC.Location = New System.Drawing.Point(463, 0)
        Me.cmdGoAC.Name = "cmdGoAC"
        Me.cmdGoAC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGoAC.Size = New System.Drawing.Size(154, 25)
        Me.cmdGoAC.TabIndex = 5
        Me.cmdGoAC.Text = "デシカント外調機算定"
        Me.cmdGoAC.UseVisualStyleBackColor = False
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
        Me.spdMSelKeitou.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdMSelKeitou.Location = New System.Drawing.Point(12, 34)
        Me.spdMSelKeitou.Name = "spdMSelKeitou"
        NamedStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType1.MaxLength = 60
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType2.MaxLength = 10
        NamedStyle3.CellType = TextCellType2
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Renderer = TextCellType2
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType3.MaxLength = 70
        NamedStyle5.CellType = TextCellType3
        NamedStyle5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.Renderer = TextCellType3
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType4.MaxLength = 2
        NamedStyle6.CellType = TextCellType4
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Renderer = TextCellType4
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        TextCellType5.MaxLength = 4
        NamedStyle7.CellType = TextCellType5
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.Renderer = TextCellType5
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NumberCellType1.MaximumValue = 99999999.0R
        NumberCellType1.MinimumValue = -99999999.0R
        NamedStyle8.CellType = NumberCellType1
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.Renderer = NumberCellType1
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMSelKeitou.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8})
        Me.spdMSelKeitou.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdMSelKeitou.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
        Me.spdMSelKeitou.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
        Me.spdMSelKeitou.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdMSelKeitou.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdMSelKeitou_Sheet1})
        Me.spdMSelKeitou.Size = New System.Drawing.Size(616, 262)
        Me.spdMSelKeitou.TabIndex = 18
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdMSelKeitou.TextTipAppearance = TipAppearance1
        '
        'PopupMSelKeito
        '
        Me.PopupMSelKeito.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopupMSelKeito_Edit0, Me.PopupMSelKeito_Edit1, Me.PopupMSelKeito_Edit2, Me.ToolStripSeparator1, Me.PopupMSelKeito_Edit3, Me.ToolStripSeparator3, Me.PopupMSelKeito_Edit4})
        Me.PopupMSelKeito.Name = "PopupMSelKeito"
        Me.PopupMSelKeito.Size = New System.Drawing.Size(180, 126)
        '
        'PopupMSelKeito_Edit0
        '
        Me.PopupMSelKeito_Edit0.Name = "PopupMSelKeito_Edit0"
        Me.PopupMSelKeito_Edit0.Size = New System.Drawing.Size(179, 22)
        Me.PopupMSelKeito_Edit0.Text = "新規作成"
        '
        'PopupMSelKeito_Edit1
        '
        Me.PopupMSelKeito_Edit1.Name = "PopupMSelKeito_Edit1"
        Me.PopupMSelKeito_Edit1.Size = New System.Drawing.Size(179, 22)
        Me.PopupMSelKeito_Edit1.Text = "修正"
        '
        'PopupMSelKeito_Edit2
        '
        Me.PopupMSelKeito_Edit2.Name = "PopupMSelKeito_Edit2"
        Me.PopupMSelKeito_Edit2.Size = New System.Drawing.Size(179, 22)
        Me.PopupMSelKeito_Edit2.Text = "削除"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(176, 6)
        '
        'PopupMSelKeito_Edit3
        '
        Me.PopupMSelKeito_Edit3.Name = "PopupMSelKeito_Edit3"
        Me.PopupMSelKeito_Edit3.Size = New System.Drawing.Size(179, 22)
        Me.PopupMSelKeito_Edit3.Text = "所属室設定"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(176, 6)
        '
        'PopupMSelKeito_Edit4
        '
        Me.PopupMSelKeito_Edit4.Name = "PopupMSelKeito_Edit4"
        Me.PopupMSelKeito_Edit4.Size = New System.Drawing.Size(179, 22)
        Me.PopupMSelKeito_Edit4.Text = "デシカント空調機算定"
        '
        'spdMSelKeitou_Sheet1
        '
        Me.spdMSelKeitou_Sheet1.Reset()
        Me.spdMSelKeitou_Sheet1.SheetName = "Sheet1"
        Me.spdMSelKeitou_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdMSelKeitou_Sheet1.ColumnCount = 11
        Me.spdMSelKeitou_Sheet1.RowCount = 150
        Me.spdMSelKeitou_Sheet1.AutoCalculation = False
        Me.spdMSelKeitou_Sheet1.Cells.Get(0, 0).Value = "1234567890"
        Me.spdMSelKeitou_Sheet1.Cells.Get(0, 1).Value = "1234567890"
        Me.spdMSelKeitou_Sheet1.Cells.Get(0, 2).Value = "123456789012"
        Me.spdMSelKeitou_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType6
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "系統記号"
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType7
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "系統名称"
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).CellType = TextCellType8
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "集 計 方 法"
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType9.Multiline = True
        TextCellType9.WordWrap = True
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).CellType = TextCellType9
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "外調機" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "併用"
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType10.Multiline = True
        TextCellType10.WordWrap = True
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).CellType = TextCellType10
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "大温度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "差"
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType11.Multiline = True
        TextCellType11.WordWrap = True
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 5).CellType = TextCellType11
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "機器" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "選定"
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType12.Multiline = True
        TextCellType12.WordWrap = True
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 6).CellType = TextCellType12
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "印刷"
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "ソートキー"
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "レコード番号"
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "識別番号"
        TextCellType13.Multiline = True
        TextCellType13.WordWrap = True
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 10).CellType = TextCellType13
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 10).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "屋外機"
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Columns.Default.CanFocus = False
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.Border = LineBorder2
        Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.CanFocus = False
        Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.CellType = TextCellType14
        Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.Renderer = TextCellType14
        Me.spdMSelKeitou_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Rows.Default.CanFocus = False
        Me.spdMSelKeitou_Sheet1.ColumnHeader.Rows.Get(0).Height = 32.0!
        Me.spdMSelKeitou_Sheet1.Columns.Default.Resizable = False
        TextCellType15.MaxLength = 10
        Me.spdMSelKeitou_Sheet1.Columns.Get(0).CellType = TextCellType15
        Me.spdMSelKeitou_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdMSelKeitou_Sheet1.Columns.Get(0).Label = "系統記号"
        Me.spdMSelKeitou_Sheet1.Columns.Get(0).Width = 78.0!
        TextCellType16.MaxLength = 20
        Me.spdMSelKeitou_Sheet1.Columns.Get(1).CellType = TextCellType16
        Me.spdMSelKeitou_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdMSelKeitou_Sheet1.Columns.Get(1).Label = "系統名称"
        Me.spdMSelKeitou_Sheet1.Columns.Get(1).Width = 153.0!
        TextCellType17.MaxLength = 70
        Me.spdMSelKeitou_Sheet1.Columns.Get(2).CellType = TextCellType17
        Me.spdMSelKeitou_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.spdMSelKeitou_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdMSelKeitou_Sheet1.Columns.Get(2).Label = "集 計 方 法"
        Me.spdMSelKeitou_Sheet1.Columns.Get(2).Width = 248.0!
        Me.spdMSelKeitou_Sheet1.Columns.Get(3).CellType = TextCellType18
        Me.spdMSelKeitou_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMSelKeitou_Sheet1.Columns.Get(3).Label = "外調機" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "併用"
        Me.spdMSelKeitou_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMSelKeitou_Sheet1.Columns.Get(3).Visible = False
        Me.spdMSelKeitou_Sheet1.Columns.Get(3).Width = 51.0!
        Me.spdMSelKeitou_Sheet1.Columns.Get(4).CellType = TextCellType19
        Me.spdMSelKeitou_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMSelKeitou_Sheet1.Columns.Get(4).Label = "大温度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "差"
        Me.spdMSelKeitou_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMSelKeitou_Sheet1.Columns.Get(4).Visible = False
        Me.spdMSelKeitou_Sheet1.Columns.Get(4).Width = 51.0!
        Me.spdMSelKeitou_Sheet1.Columns.Get(5).Label = "機器" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "選定"
        Me.spdMSelKeitou_Sheet1.Columns.Get(5).StyleName = "Text808633530964564062500"
        Me.spdMSelKeitou_Sheet1.Columns.Get(5).Width = 51.0!
        Me.spdMSelKeitou_Sheet1.Columns.Get(6).Label = "印刷"
        Me.spdMSelKeitou_Sheet1.Columns.Get(6).StyleName = "Text863633530964564062500"
        Me.spdMSelKeitou_Sheet1.Columns.Get(6).Width = 39.0!
        Me.spdMSelKeitou_Sheet1.Columns.Get(7).Label = "ソートキー"
        Me.spdMSelKeitou_Sheet1.Columns.Get(7).StyleName = "Text863633530964564062500"
        Me.spdMSelKeitou_Sheet1.Columns.Get(7).Visible = False
        Me.spdMSelKeitou_Sheet1.Columns.Get(7).Width = 0.0!
        Me.spdMSelKeitou_Sheet1.Columns.Get(8).Label = "レコード番号"
        Me.spdMSelKeitou_Sheet1.Columns.Get(8).StyleName = "Number1026633530964564531250"
        Me.spdMSelKeitou_Sheet1.Columns.Get(8).Visible = False
        Me.spdMSelKeitou_Sheet1.Columns.Get(8).Width = 0.0!
        Me.spdMSelKeitou_Sheet1.Columns.Get(9).Label = "識別番号"
        Me.spdMSelKeitou_Sheet1.Columns.Get(9).StyleName = "Number1026633530964564531250"
        Me.spdMSelKeitou_Sheet1.Columns.Get(9).Visible = False
        Me.spdMSelKeitou_Sheet1.Columns.Get(9).Width = 0.0!
        Me.spdMSelKeitou_Sheet1.Columns.Get(10).Label = "屋外機"
        Me.spdMSelKeitou_Sheet1.Columns.Get(10).Width = 39.0!
        Me.spdMSelKeitou_Sheet1.DefaultStyleName = "Text384633530964563906250"
        Me.spdMSelKeitou_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdMSelKeitou_Sheet1.RowHeader.Columns.Get(0).Width = 29.0!
        Me.spdMSelKeitou_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdMSelKeitou_Sheet1.Rows.Default.Resizable = False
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
        'frmMSelKeitoSDU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(640, 349)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlUnderR)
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
        Me.Name = "frmMSelKeitoSDU"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "空調機器の算定 [系統選択]"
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
    Friend WithEvents spdMSelKeitou As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdMSelKeitou_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PopupMSelKeito As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PopupMSelKeito_Edit0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMSelKeito_Edit1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMSelKeito_Edit2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PopupMSelKeito_Edit3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMPrnKeito As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PopupMPrnKeito_Select0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMPrnKeito_Select1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PopupMPrnKeito_Select2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents cmdGoPrint As System.Windows.Forms.Button
    Friend WithEvents pnlUnderR As System.Windows.Forms.Panel
    Friend WithEvents PopupMPrnKeito_Select3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PopupMSelKeito_Edit4 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents cmdGoAC As System.Windows.Forms.Button
#End Region
End Class
