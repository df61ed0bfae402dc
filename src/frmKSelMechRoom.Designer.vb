<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmKSelMechRoom
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームは コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents _StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
    '注: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Color82633530297716250000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color82633530297716250000", "DataAreaDefault")
        Dim Text340633530297716250000 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text340633530297716250000", "DataAreaDefault")
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCANCEL = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.StatusBar1 = New System.Windows.Forms.StatusStrip
        Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.spdKSelMechRoom = New FarPoint.Win.Spread.FpSpread
        Me.spdKSelMechRoom_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.StatusBar1.SuspendLayout()
        CType(Me.spdKSelMechRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdKSelMechRoom_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(224, 330)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(65, 26)
        Me.cmdCANCEL.TabIndex = 2
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(152, 330)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(65, 26)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'StatusBar1
        '
        Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar1_Panel1})
        Me.StatusBar1.Location = New System.Drawing.Point(0, 370)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(317, 22)
        Me.StatusBar1.SizingGrip = False
        Me.StatusBar1.TabIndex = 3
        Me.StatusBar1.Text = " 既に換気量計算されている室は一覧表にありません。"
        '
        '_StatusBar1_Panel1
        '
        Me._StatusBar1_Panel1.AutoSize = False
        Me._StatusBar1_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom
        Me._StatusBar1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._StatusBar1_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar1_Panel1.Name = "_StatusBar1_Panel1"
        Me._StatusBar1_Panel1.Size = New System.Drawing.Size(300, 22)
        Me._StatusBar1_Panel1.Text = " 既に換気量計算されている室は一覧表にありません。"
        Me._StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'spdKSelMechRoom
        '
        Me.spdKSelMechRoom.AccessibleDescription = "spdKSelMechRoom, Sheet1, Row 0, Column 0, "
        Me.spdKSelMechRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.spdKSelMechRoom.AutoClipboard = False
        Me.spdKSelMechRoom.BackColor = System.Drawing.SystemColors.Control
        Me.spdKSelMechRoom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdKSelMechRoom.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdKSelMechRoom.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdKSelMechRoom.Location = New System.Drawing.Point(16, 12)
        Me.spdKSelMechRoom.Name = "spdKSelMechRoom"
        Color82633530297716250000.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Color82633530297716250000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Color82633530297716250000.NoteIndicatorColor = System.Drawing.Color.Red
        Color82633530297716250000.Parent = "DataAreaDefault"
        Color82633530297716250000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType9.MaxLength = 60
        Text340633530297716250000.CellType = TextCellType9
        Text340633530297716250000.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Text340633530297716250000.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Text340633530297716250000.NoteIndicatorColor = System.Drawing.Color.Red
        Text340633530297716250000.Parent = "DataAreaDefault"
        Text340633530297716250000.Renderer = TextCellType9
        Text340633530297716250000.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdKSelMechRoom.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {Color82633530297716250000, Text340633530297716250000})
        Me.spdKSelMechRoom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdKSelMechRoom.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        Me.spdKSelMechRoom.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
        Me.spdKSelMechRoom.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.None
        Me.spdKSelMechRoom.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdKSelMechRoom_Sheet1})
        Me.spdKSelMechRoom.Size = New System.Drawing.Size(282, 312)
        Me.spdKSelMechRoom.TabIndex = 0
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.spdKSelMechRoom.TextTipAppearance = TipAppearance1
        '
        'spdKSelMechRoom_Sheet1
        '
        Me.spdKSelMechRoom_Sheet1.Reset()
        Me.spdKSelMechRoom_Sheet1.SheetName = "Sheet1"
        Me.spdKSelMechRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdKSelMechRoom_Sheet1.ColumnCount = 3
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.RowCount = 2
        Me.spdKSelMechRoom_Sheet1.RowCount = 100
        Me.spdKSelMechRoom_Sheet1.AutoCalculation = False
        Me.spdKSelMechRoom_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "階"
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).Border = LineBorder2
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "室記号"
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).Border = LineBorder3
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "室名称"
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Rows.Get(0).Height = 22.0!
        Me.spdKSelMechRoom_Sheet1.ColumnHeader.Rows.Get(1).Height = 0.0!
        Me.spdKSelMechRoom_Sheet1.Columns.Default.Resizable = False
        Me.spdKSelMechRoom_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelMechRoom_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKSelMechRoom_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelMechRoom_Sheet1.Columns.Get(0).Width = 25.0!
        Me.spdKSelMechRoom_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelMechRoom_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKSelMechRoom_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelMechRoom_Sheet1.Columns.Get(1).Width = 54.0!
        Me.spdKSelMechRoom_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKSelMechRoom_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKSelMechRoom_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKSelMechRoom_Sheet1.Columns.Get(2).Width = 149.0!
        Me.spdKSelMechRoom_Sheet1.DefaultStyleName = "Text340633530297716250000"
        Me.spdKSelMechRoom_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.spdKSelMechRoom_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdKSelMechRoom_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdKSelMechRoom_Sheet1.Rows.Default.Height = 16.0!
        Me.spdKSelMechRoom_Sheet1.Rows.Default.Resizable = False
        Me.spdKSelMechRoom_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.spdKSelMechRoom_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.spdKSelMechRoom_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmKSelMechRoom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCANCEL
        Me.ClientSize = New System.Drawing.Size(317, 392)
        Me.ControlBox = False
        Me.Controls.Add(Me.spdKSelMechRoom)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.StatusBar1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(392, 74)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(325, 389)
        Me.Name = "frmKSelMechRoom"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "換気量計算するＭＥＣＨからの室を選択"
        Me.StatusBar1.ResumeLayout(False)
        Me.StatusBar1.PerformLayout()
        CType(Me.spdKSelMechRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdKSelMechRoom_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents spdKSelMechRoom As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdKSelMechRoom_Sheet1 As FarPoint.Win.Spread.SheetView
#End Region
End Class
