<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(),
 System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")>
Partial Friend Class frmACE
#Region "Windows フォーム デザイナにより生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        IsInitializing = True
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        IsInitializing = False
    End Sub
    'Form は dispose を上書きしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As ToolTip
    Public WithEvents Picture2 As Panel
    Public WithEvents picStatus As Panel
    Public WithEvents cmdFuka As Button
    Public WithEvents cmdIppan As Button
    Public WithEvents _Label1_2 As Label
    Public WithEvents _pnlMenu_5 As Panel
    Public WithEvents cmdABalaPrn As Button
    Public WithEvents cmdAirBalance As Button
    Public WithEvents _Command1_2 As Button
    Public WithEvents _pnlMenu_2 As Panel
    Public WithEvents _Label1_1 As Label
    Public WithEvents _pnlMenu_4 As Panel
    Public WithEvents cmdKankiPrn As Button
    Public WithEvents cmdKanki As Button
    Public WithEvents _Command1_1 As Button
    Public WithEvents _pnlMenu_1 As Panel
    Public WithEvents _Label1_0 As Label
    Public WithEvents _pnlMenu_3 As Panel
    Public WithEvents cmdACPrn As Button
    Public WithEvents cmdAC As Button
    Public WithEvents _Command1_0 As Button
    Public WithEvents _pnlMenu_0 As Panel
    Public WithEvents lblFullPath As Label
    Public WithEvents picMenuBase As Panel
    Public WithEvents pnlMainMenu As Panel
    Public CommonDialog1Print As PrintDialog
    Public WithEvents ImageList1 As ImageList
    Public WithEvents mnuFileNew As ToolStripMenuItem
    Public WithEvents mnuFileOpen As ToolStripMenuItem
    Public WithEvents mnuFileDmy0 As ToolStripSeparator
    Public WithEvents mnuFileOverWrite As ToolStripMenuItem
    Public WithEvents mnuFileChangeSave As ToolStripMenuItem
    Public WithEvents mnuFileDmy1 As ToolStripSeparator
    Public WithEvents mnuFileCopy As ToolStripMenuItem
    Public WithEvents mnuFileDel As ToolStripMenuItem
    Public WithEvents mnuFileDmy2 As ToolStripSeparator
    Public WithEvents mnuFilePrintMargin As ToolStripMenuItem
    Public WithEvents mnuFilePrinter As ToolStripMenuItem
    Public WithEvents mnuFileDmy3 As ToolStripSeparator
    Public WithEvents mnuFileFromMech As ToolStripMenuItem
    Public WithEvents mnuFileDmy4 As ToolStripSeparator
    Public WithEvents _mnuFileOld_0 As ToolStripMenuItem
    Public WithEvents _mnuFileOld_1 As ToolStripMenuItem
    Public WithEvents _mnuFileOld_2 As ToolStripMenuItem
    Public WithEvents _mnuFileOld_3 As ToolStripMenuItem
    Public WithEvents mnuFileDmy5 As ToolStripSeparator
    Public WithEvents mnuFileExit As ToolStripMenuItem
    Public WithEvents mnuFile As ToolStripMenuItem
    Public WithEvents mnuEdit1 As ToolStripMenuItem
    Public WithEvents mnuEditRoom As ToolStripMenuItem
    Public WithEvents mnuEditDmy0 As ToolStripSeparator
    Public WithEvents _mnuEditAC_0 As ToolStripMenuItem
    Public WithEvents _mnuEditAC_1 As ToolStripMenuItem
    Public WithEvents mnuEditDmy1 As ToolStripSeparator
    Public WithEvents _mnuEditEX_0 As ToolStripMenuItem
    Public WithEvents _mnuEditEX_1 As ToolStripMenuItem
    Public WithEvents mnuEditDmy2 As ToolStripSeparator
    Public WithEvents _mnuEditAB_0 As ToolStripMenuItem
    Public WithEvents _mnuEditAB_1 As ToolStripMenuItem
    Public WithEvents mnuEdit As ToolStripMenuItem
    Public WithEvents _mnuOption1_0 As ToolStripMenuItem
    Public WithEvents _mnuOption1_1 As ToolStripMenuItem
    Public WithEvents _mnuOption1_2 As ToolStripMenuItem
    Public WithEvents mnuOption As ToolStripMenuItem
    Public WithEvents mnuHelpVersion As ToolStripMenuItem
    Public WithEvents mnuHelpSupport As ToolStripMenuItem
    Public WithEvents mnuHelpPage As ToolStripMenuItem
    Public WithEvents mnuHelp As ToolStripMenuItem
    Public WithEvents MainMenu1 As MenuStrip
    Friend WithEvents ToolStripPanel1 As System.Windows.Forms.ToolStripPanel
    Public WithEvents Toolbar1 As System.Windows.Forms.ToolStrip
    Public WithEvents _MECH As System.Windows.Forms.ToolStripButton
    Public WithEvents _DRAW As System.Windows.Forms.ToolStripButton
    Public WithEvents _CALC As System.Windows.Forms.ToolStripButton
    Public WithEvents _DocDump As System.Windows.Forms.ToolStripButton
    Public WithEvents stbHeading As System.Windows.Forms.StatusStrip
    Public WithEvents _stbHeading_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
    Public WithEvents _StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _NEW As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _OPEN As System.Windows.Forms.ToolStripButton
    Friend WithEvents _SAVE As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuFileOldDelete As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileDmy6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _stbHeading_Panel5 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel7 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel6 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel8 As System.Windows.Forms.ToolStripStatusLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager =
            New System.ComponentModel.ComponentResourceManager(GetType(frmACE))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(components)
        Me.Picture2 = New System.Windows.Forms.Panel
        Me.stbHeading = New System.Windows.Forms.StatusStrip
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel7 = New System.Windows.Forms.ToolStripStatusLabel
        Me._stbHeading_Panel8 = New System.Windows.Forms.ToolStripStatusLabel
        Me.picStatus = New System.Windows.Forms.Panel
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.StatusBar1 = New System.Windows.Forms.StatusStrip
        Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.pnlMainMenu = New System.Windows.Forms.Panel
        Me.picMenuBase = New System.Windows.Forms.Panel
        Me.cmdFuka = New System.Windows.Forms.Button
        Me.cmdIppan = New System.Windows.Forms.Button
        Me._pnlMenu_2 = New System.Windows.Forms.Panel
        Me._pnlMenu_5 = New System.Windows.Forms.Panel
        Me._Label1_2 = New System.Windows.Forms.Label
        Me.cmdABalaPrn = New System.Windows.Forms.Button
        Me.cmdAirBalance = New System.Windows.Forms.Button
        Me._Command1_2 = New System.Windows.Forms.Button
        Me._pnlMenu_1 = New System.Windows.Forms.Panel
        Me._pnlMenu_4 = New System.Windows.Forms.Panel
        Me._Label1_1 = New System.Windows.Forms.Label
        Me.cmdKankiPrn = New System.Windows.Forms.Button
        Me.cmdKanki = New System.Windows.Forms.Button
        Me._Command1_1 = New System.Windows.Forms.Button
        Me._pnlMenu_0 = New System.Windows.Forms.Panel
        Me._pnlMenu_3 = New System.Windows.Forms.Panel
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.cmdACPrn = New System.Windows.Forms.Button
        Me.cmdAC = New System.Windows.Forms.Button
        Me._Command1_0 = New System.Windows.Forms.Button
        Me.lblFullPath = New System.Windows.Forms.Label
        Me.CommonDialog1Print = New System.Windows.Forms.PrintDialog
        Me._mnuEditAB_0 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuEditAB_1 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuEditAC_0 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuEditAC_1 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuEditEX_0 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuEditEX_1 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFileOld_0 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFileOld_1 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFileOld_2 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFileOld_3 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuOption1_0 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuOption1_1 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuOption1_2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileDmy0 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileOverWrite = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileChangeSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileDmy1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileDel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileDmy2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFilePrintMargin = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFilePrinter = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileDmy3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileFromMech = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileDmy4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileDmy5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileOldDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileDmy6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEditRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEditDmy0 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEditDmy1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEditDmy2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuOption = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpVersion = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpSupport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpPage = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripPanel1 = New System.Windows.Forms.ToolStripPanel
        Me.Toolbar1 = New System.Windows.Forms.ToolStrip
        Me._NEW = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me._OPEN = New System.Windows.Forms.ToolStripButton
        Me._SAVE = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me._MECH = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me._DRAW = New System.Windows.Forms.ToolStripButton
        Me._CALC = New System.Windows.Forms.ToolStripButton
        Me._DocDump = New System.Windows.Forms.ToolStripButton
        Me.Picture2.SuspendLayout()
        Me.stbHeading.SuspendLayout()
        Me.picStatus.SuspendLayout()
        Me.StatusBar1.SuspendLayout()
        Me.pnlMainMenu.SuspendLayout()
        Me.picMenuBase.SuspendLayout()
        Me._pnlMenu_2.SuspendLayout()
        Me._pnlMenu_5.SuspendLayout()
        Me._pnlMenu_1.SuspendLayout()
        Me._pnlMenu_4.SuspendLayout()
        Me._pnlMenu_0.SuspendLayout()
        Me._pnlMenu_3.SuspendLayout()
        Me.MainMenu1.SuspendLayout()
        Me.ToolStripPanel1.SuspendLayout()
        Me.Toolbar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "")
        Me.ImageList1.Images.SetKeyName(9, "")
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.Controls.Add(Me.stbHeading)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(0, 49)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(640, 24)
        Me.Picture2.TabIndex = 19
        '
        'stbHeading
        '
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4, Me._stbHeading_Panel5, Me._stbHeading_Panel6, Me._stbHeading_Panel7, Me._stbHeading_Panel8})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(640, 22)
        Me.stbHeading.SizingGrip = False
        Me.stbHeading.TabIndex = 22
        '
        '_stbHeading_Panel1
        '
        Me._stbHeading_Panel1.AutoSize = False
        Me._stbHeading_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel1.Name = "_stbHeading_Panel1"
        Me._stbHeading_Panel1.Size = New System.Drawing.Size(74, 22)
        Me._stbHeading_Panel1.Text = "物件ﾌｧｲﾙ名"
        Me._stbHeading_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbHeading_Panel1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbHeading_Panel2
        '
        Me._stbHeading_Panel2.AutoSize = False
        Me._stbHeading_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel2.Margin = New System.Windows.Forms.Padding(0, 2, 0, -1)
        Me._stbHeading_Panel2.Name = "_stbHeading_Panel2"
        Me._stbHeading_Panel2.Size = New System.Drawing.Size(154, 21)
        Me._stbHeading_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel3
        '
        Me._stbHeading_Panel3.AutoSize = False
        Me._stbHeading_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel3.Name = "_stbHeading_Panel3"
        Me._stbHeading_Panel3.Size = New System.Drawing.Size(54, 22)
        Me._stbHeading_Panel3.Text = "物件名"
        Me._stbHeading_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbHeading_Panel3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbHeading_Panel4
        '
        Me._stbHeading_Panel4.AutoSize = False
        Me._stbHeading_Panel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel4.Margin = New System.Windows.Forms.Padding(0, 2, 0, -1)
        Me._stbHeading_Panel4.Name = "_stbHeading_Panel4"
        Me._stbHeading_Panel4.Size = New System.Drawing.Size(345, 21)
        Me._stbHeading_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel5
        '
        Me._stbHeading_Panel5.AutoSize = False
        Me._stbHeading_Panel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel5.Name = "_stbHeading_Panel5"
        Me._stbHeading_Panel5.Size = New System.Drawing.Size(74, 22)
        Me._stbHeading_Panel5.Text = "系統記号"
        Me._stbHeading_Panel5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me._stbHeading_Panel5.Visible = False
        '
        '_stbHeading_Panel6
        '
        Me._stbHeading_Panel6.AutoSize = False
        Me._stbHeading_Panel6.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel6.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel6.Margin = New System.Windows.Forms.Padding(0, 2, 0, -1)
        Me._stbHeading_Panel6.Name = "_stbHeading_Panel6"
        Me._stbHeading_Panel6.Size = New System.Drawing.Size(154, 21)
        Me._stbHeading_Panel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._stbHeading_Panel6.Visible = False
        '
        '_stbHeading_Panel7
        '
        Me._stbHeading_Panel7.AutoSize = False
        Me._stbHeading_Panel7.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel7.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel7.Name = "_stbHeading_Panel7"
        Me._stbHeading_Panel7.Size = New System.Drawing.Size(57, 22)
        Me._stbHeading_Panel7.Text = "系統名称"
        Me._stbHeading_Panel7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbHeading_Panel7.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me._stbHeading_Panel7.Visible = False
        '
        '_stbHeading_Panel8
        '
        Me._stbHeading_Panel8.AutoSize = False
        Me._stbHeading_Panel8.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel8.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel8.Margin = New System.Windows.Forms.Padding(0, 2, 0, -1)
        Me._stbHeading_Panel8.Name = "_stbHeading_Panel8"
        Me._stbHeading_Panel8.Size = New System.Drawing.Size(154, 21)
        Me._stbHeading_Panel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._stbHeading_Panel8.Visible = False
        '
        'picStatus
        '
        Me.picStatus.BackColor = System.Drawing.SystemColors.Control
        Me.picStatus.Controls.Add(Me.ProgressBar1)
        Me.picStatus.Controls.Add(Me.StatusBar1)
        Me.picStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.picStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.picStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picStatus.Location = New System.Drawing.Point(0, 385)
        Me.picStatus.Name = "picStatus"
        Me.picStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picStatus.Size = New System.Drawing.Size(640, 23)
        Me.picStatus.TabIndex = 8
        Me.picStatus.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(162, 1)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(317, 20)
        Me.ProgressBar1.TabIndex = 12
        '
        'StatusBar1
        '
        Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar1_Panel1})
        Me.StatusBar1.Location = New System.Drawing.Point(0, 1)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(640, 22)
        Me.StatusBar1.TabIndex = 11
        '
        '_StatusBar1_Panel1
        '
        Me._StatusBar1_Panel1.AutoSize = False
        Me._StatusBar1_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._StatusBar1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._StatusBar1_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar1_Panel1.Name = "_StatusBar1_Panel1"
        Me._StatusBar1_Panel1.Size = New System.Drawing.Size(167, 22)
        Me._StatusBar1_Panel1.Text = "物件データの？？？中です"
        Me._StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMainMenu
        '
        Me.pnlMainMenu.BackColor = System.Drawing.SystemColors.Control
        Me.pnlMainMenu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlMainMenu.Controls.Add(Me.picMenuBase)
        Me.pnlMainMenu.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnlMainMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlMainMenu.Location = New System.Drawing.Point(0, 74)
        Me.pnlMainMenu.Name = "pnlMainMenu"
        Me.pnlMainMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pnlMainMenu.Size = New System.Drawing.Size(640, 311)
        Me.pnlMainMenu.TabIndex = 11
        Me.pnlMainMenu.Visible = False
        '
        'picMenuBase
        '
        Me.picMenuBase.BackColor = System.Drawing.SystemColors.Control
        Me.picMenuBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picMenuBase.Controls.Add(Me.cmdFuka)
        Me.picMenuBase.Controls.Add(Me.cmdIppan)
        Me.picMenuBase.Controls.Add(Me._pnlMenu_2)
        Me.picMenuBase.Controls.Add(Me._pnlMenu_1)
        Me.picMenuBase.Controls.Add(Me._pnlMenu_0)
        Me.picMenuBase.Controls.Add(Me.lblFullPath)
        Me.picMenuBase.Cursor = System.Windows.Forms.Cursors.Default
        Me.picMenuBase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picMenuBase.Location = New System.Drawing.Point(20, 12)
        Me.picMenuBase.Name = "picMenuBase"
        Me.picMenuBase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picMenuBase.Size = New System.Drawing.Size(557, 281)
        Me.picMenuBase.TabIndex = 12
        Me.picMenuBase.Visible = False
        '
        'cmdFuka
        '
        Me.cmdFuka.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFuka.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFuka.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdFuka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFuka.Location = New System.Drawing.Point(200, 4)
        Me.cmdFuka.Name = "cmdFuka"
        Me.cmdFuka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFuka.Size = New System.Drawing.Size(121, 29)
        Me.cmdFuka.TabIndex = 4
        Me.cmdFuka.Text = "各室負荷入力"
        Me.cmdFuka.UseVisualStyleBackColor = False
        '
        'cmdIppan
        '
        Me.cmdIppan.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIppan.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdIppan.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdIppan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIppan.Location = New System.Drawing.Point(14, 4)
        Me.cmdIppan.Name = "cmdIppan"
        Me.cmdIppan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdIppan.Size = New System.Drawing.Size(154, 29)
        Me.cmdIppan.TabIndex = 0
        Me.cmdIppan.Text = "物件データの入力"
        Me.cmdIppan.UseVisualStyleBackColor = False
        '
        '_pnlMenu_2
        '
        Me._pnlMenu_2.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMenu_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._pnlMenu_2.Controls.Add(Me._pnlMenu_5)
        Me._pnlMenu_2.Controls.Add(Me.cmdABalaPrn)
        Me._pnlMenu_2.Controls.Add(Me.cmdAirBalance)
        Me._pnlMenu_2.Controls.Add(Me._Command1_2)
        Me._pnlMenu_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMenu_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMenu_2.Location = New System.Drawing.Point(372, 52)
        Me._pnlMenu_2.Name = "_pnlMenu_2"
        Me._pnlMenu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMenu_2.Size = New System.Drawing.Size(177, 165)
        Me._pnlMenu_2.TabIndex = 3
        '
        '_pnlMenu_5
        '
        Me._pnlMenu_5.BackColor = System.Drawing.SystemColors.HotTrack
        Me._pnlMenu_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._pnlMenu_5.Controls.Add(Me._Label1_2)
        Me._pnlMenu_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMenu_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._pnlMenu_5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me._pnlMenu_5.Location = New System.Drawing.Point(23, 0)
        Me._pnlMenu_5.Name = "_pnlMenu_5"
        Me._pnlMenu_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMenu_5.Size = New System.Drawing.Size(129, 29)
        Me._pnlMenu_5.TabIndex = 26
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.Color.Transparent
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_2.ForeColor = System.Drawing.Color.White
        Me._Label1_2.Location = New System.Drawing.Point(0, 4)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(124, 25)
        Me._Label1_2.TabIndex = 29
        Me._Label1_2.Text = "エアバランス"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdABalaPrn
        '
        Me.cmdABalaPrn.BackColor = System.Drawing.SystemColors.Control
        Me.cmdABalaPrn.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdABalaPrn.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdABalaPrn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdABalaPrn.Location = New System.Drawing.Point(27, 100)
        Me.cmdABalaPrn.Name = "cmdABalaPrn"
        Me.cmdABalaPrn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdABalaPrn.Size = New System.Drawing.Size(120, 33)
        Me.cmdABalaPrn.TabIndex = 6
        Me.cmdABalaPrn.Text = "印  刷"
        Me.cmdABalaPrn.UseVisualStyleBackColor = False
        '
        'cmdAirBalance
        '
        Me.cmdAirBalance.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAirBalance.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAirBalance.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdAirBalance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAirBalance.Location = New System.Drawing.Point(27, 52)
        Me.cmdAirBalance.Name = "cmdAirBalance"
        Me.cmdAirBalance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAirBalance.Size = New System.Drawing.Size(120, 33)
        Me.cmdAirBalance.TabIndex = 5
        Me.cmdAirBalance.Text = "設　定"
        Me.cmdAirBalance.UseVisualStyleBackColor = False
        '
        '_Command1_2
        '
        Me._Command1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Command1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_2.Enabled = False
        Me._Command1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_2.Location = New System.Drawing.Point(4, 4)
        Me._Command1_2.Name = "_Command1_2"
        Me._Command1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_2.Size = New System.Drawing.Size(167, 156)
        Me._Command1_2.TabIndex = 24
        Me._Command1_2.TabStop = False
        Me._Command1_2.UseVisualStyleBackColor = False
        '
        '_pnlMenu_1
        '
        Me._pnlMenu_1.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMenu_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._pnlMenu_1.Controls.Add(Me._pnlMenu_4)
        Me._pnlMenu_1.Controls.Add(Me.cmdKankiPrn)
        Me._pnlMenu_1.Controls.Add(Me.cmdKanki)
        Me._pnlMenu_1.Controls.Add(Me._Command1_1)
        Me._pnlMenu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMenu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMenu_1.Location = New System.Drawing.Point(188, 52)
        Me._pnlMenu_1.Name = "_pnlMenu_1"
        Me._pnlMenu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMenu_1.Size = New System.Drawing.Size(177, 165)
        Me._pnlMenu_1.TabIndex = 2
        '
        '_pnlMenu_4
        '
        Me._pnlMenu_4.BackColor = System.Drawing.SystemColors.HotTrack
        Me._pnlMenu_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._pnlMenu_4.Controls.Add(Me._Label1_1)
        Me._pnlMenu_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMenu_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._pnlMenu_4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me._pnlMenu_4.Location = New System.Drawing.Point(23, 0)
        Me._pnlMenu_4.Name = "_pnlMenu_4"
        Me._pnlMenu_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMenu_4.Size = New System.Drawing.Size(129, 29)
        Me._pnlMenu_4.TabIndex = 24
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.Color.Transparent
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_1.ForeColor = System.Drawing.Color.White
        Me._Label1_1.Location = New System.Drawing.Point(0, 4)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(120, 25)
        Me._Label1_1.TabIndex = 28
        Me._Label1_1.Text = "換気量計算"
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdKankiPrn
        '
        Me.cmdKankiPrn.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKankiPrn.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKankiPrn.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdKankiPrn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKankiPrn.Location = New System.Drawing.Point(24, 100)
        Me.cmdKankiPrn.Name = "cmdKankiPrn"
        Me.cmdKankiPrn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKankiPrn.Size = New System.Drawing.Size(127, 33)
        Me.cmdKankiPrn.TabIndex = 4
        Me.cmdKankiPrn.Text = "印  刷"
        Me.cmdKankiPrn.UseVisualStyleBackColor = False
        '
        'cmdKanki
        '
        Me.cmdKanki.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKanki.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKanki.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdKanki.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKanki.Location = New System.Drawing.Point(24, 52)
        Me.cmdKanki.Name = "cmdKanki"
        Me.cmdKanki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKanki.Size = New System.Drawing.Size(127, 33)
        Me.cmdKanki.TabIndex = 3
        Me.cmdKanki.Text = "計  算"
        Me.cmdKanki.UseVisualStyleBackColor = False
        '
        '_Command1_1
        '
        Me._Command1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Command1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_1.Enabled = False
        Me._Command1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_1.Location = New System.Drawing.Point(4, 4)
        Me._Command1_1.Name = "_Command1_1"
        Me._Command1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_1.Size = New System.Drawing.Size(167, 156)
        Me._Command1_1.TabIndex = 23
        Me._Command1_1.TabStop = False
        Me._Command1_1.UseVisualStyleBackColor = False
        '
        '_pnlMenu_0
        '
        Me._pnlMenu_0.BackColor = System.Drawing.SystemColors.Control
        Me._pnlMenu_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._pnlMenu_0.Controls.Add(Me._pnlMenu_3)
        Me._pnlMenu_0.Controls.Add(Me.cmdACPrn)
        Me._pnlMenu_0.Controls.Add(Me.cmdAC)
        Me._pnlMenu_0.Controls.Add(Me._Command1_0)
        Me._pnlMenu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMenu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlMenu_0.Location = New System.Drawing.Point(4, 52)
        Me._pnlMenu_0.Name = "_pnlMenu_0"
        Me._pnlMenu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMenu_0.Size = New System.Drawing.Size(177, 165)
        Me._pnlMenu_0.TabIndex = 1
        '
        '_pnlMenu_3
        '
        Me._pnlMenu_3.BackColor = System.Drawing.SystemColors.HotTrack
        Me._pnlMenu_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._pnlMenu_3.Controls.Add(Me._Label1_0)
        Me._pnlMenu_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._pnlMenu_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._pnlMenu_3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me._pnlMenu_3.Location = New System.Drawing.Point(23, 0)
        Me._pnlMenu_3.Name = "_pnlMenu_3"
        Me._pnlMenu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._pnlMenu_3.Size = New System.Drawing.Size(129, 29)
        Me._pnlMenu_3.TabIndex = 22
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.Color.Transparent
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_0.ForeColor = System.Drawing.Color.White
        Me._Label1_0.Location = New System.Drawing.Point(1, 4)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(127, 25)
        Me._Label1_0.TabIndex = 27
        Me._Label1_0.Text = "空調機器の算定"
        '
        'cmdACPrn
        '
        Me.cmdACPrn.BackColor = System.Drawing.SystemColors.Control
        Me.cmdACPrn.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdACPrn.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdACPrn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdACPrn.Location = New System.Drawing.Point(27, 100)
        Me.cmdACPrn.Name = "cmdACPrn"
        Me.cmdACPrn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdACPrn.Size = New System.Drawing.Size(120, 33)
        Me.cmdACPrn.TabIndex = 2
        Me.cmdACPrn.Text = "印  刷"
        Me.cmdACPrn.UseVisualStyleBackColor = False
        '
        'cmdAC
        '
        Me.cmdAC.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAC.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAC.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdAC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAC.Location = New System.Drawing.Point(27, 52)
        Me.cmdAC.Name = "cmdAC"
        Me.cmdAC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAC.Size = New System.Drawing.Size(120, 33)
        Me.cmdAC.TabIndex = 1
        Me.cmdAC.Text = "算  定"
        Me.cmdAC.UseVisualStyleBackColor = False
        '
        '_Command1_0
        '
        Me._Command1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Command1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_0.Enabled = False
        Me._Command1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_0.Location = New System.Drawing.Point(4, 4)
        Me._Command1_0.Name = "_Command1_0"
        Me._Command1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_0.Size = New System.Drawing.Size(167, 156)
        Me._Command1_0.TabIndex = 22
        Me._Command1_0.TabStop = False
        Me._Command1_0.UseVisualStyleBackColor = False
        '
        'lblFullPath
        '
        Me.lblFullPath.BackColor = System.Drawing.SystemColors.Control
        Me.lblFullPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFullPath.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFullPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFullPath.Location = New System.Drawing.Point(8, 256)
        Me.lblFullPath.Name = "lblFullPath"
        Me.lblFullPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFullPath.Size = New System.Drawing.Size(541, 17)
        Me.lblFullPath.TabIndex = 16
        Me.lblFullPath.Text = "c:\path"
        '
        '_mnuEditAB_0
        '
        Me._mnuEditAB_0.Name = "_mnuEditAB_0"
        Me._mnuEditAB_0.Size = New System.Drawing.Size(182, 22)
        Me._mnuEditAB_0.Text = "エアバランス設定(&V)..."
        '
        '_mnuEditAB_1
        '
        Me._mnuEditAB_1.Name = "_mnuEditAB_1"
        Me._mnuEditAB_1.Size = New System.Drawing.Size(182, 22)
        Me._mnuEditAB_1.Text = "エアバランス印刷(&L)..."
        '
        '_mnuEditAC_0
        '
        Me._mnuEditAC_0.Name = "_mnuEditAC_0"
        Me._mnuEditAC_0.Size = New System.Drawing.Size(182, 22)
        Me._mnuEditAC_0.Text = "空調機器算定(&M)..."
        '
        '_mnuEditAC_1
        '
        Me._mnuEditAC_1.Name = "_mnuEditAC_1"
        Me._mnuEditAC_1.Size = New System.Drawing.Size(182, 22)
        Me._mnuEditAC_1.Text = "空調機器印刷(&A)..."
        '
        '_mnuEditEX_0
        '
        Me._mnuEditEX_0.Name = "_mnuEditEX_0"
        Me._mnuEditEX_0.Size = New System.Drawing.Size(182, 22)
        Me._mnuEditEX_0.Text = "換気量計算(&K)..."
        '
        '_mnuEditEX_1
        '
        Me._mnuEditEX_1.Name = "_mnuEditEX_1"
        Me._mnuEditEX_1.Size = New System.Drawing.Size(182, 22)
        Me._mnuEditEX_1.Text = "換気量計算印刷(&R)..."
        '
        '_mnuFileOld_0
        '
        Me._mnuFileOld_0.Name = "_mnuFileOld_0"
        Me._mnuFileOld_0.Size = New System.Drawing.Size(261, 22)
        Me._mnuFileOld_0.Text = "&1 "
        '
        '_mnuFileOld_1
        '
        Me._mnuFileOld_1.Name = "_mnuFileOld_1"
        Me._mnuFileOld_1.Size = New System.Drawing.Size(261, 22)
        Me._mnuFileOld_1.Text = "&2 "
        '
        '_mnuFileOld_2
        '
        Me._mnuFileOld_2.Name = "_mnuFileOld_2"
        Me._mnuFileOld_2.Size = New System.Drawing.Size(261, 22)
        Me._mnuFileOld_2.Text = "&3"
        '
        '_mnuFileOld_3
        '
        Me._mnuFileOld_3.Name = "_mnuFileOld_3"
        Me._mnuFileOld_3.Size = New System.Drawing.Size(261, 22)
        Me._mnuFileOld_3.Text = "&4"
        '
        '_mnuOption1_0
        '
        Me._mnuOption1_0.Name = "_mnuOption1_0"
        Me._mnuOption1_0.Size = New System.Drawing.Size(200, 22)
        Me._mnuOption1_0.Text = "有効桁の設定(&Y)..."
        '
        '_mnuOption1_1
        '
        Me._mnuOption1_1.Name = "_mnuOption1_1"
        Me._mnuOption1_1.Size = New System.Drawing.Size(200, 22)
        Me._mnuOption1_1.Text = "燃焼器具の登録(&E)..."
        '
        '_mnuOption1_2
        '
        Me._mnuOption1_2.Name = "_mnuOption1_2"
        Me._mnuOption1_2.Size = New System.Drawing.Size(200, 22)
        Me._mnuOption1_2.Text = "湿り空気線図の計算(&C)..."
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuOption, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(640, 24)
        Me.MainMenu1.TabIndex = 20
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.mnuFileDmy0, Me.mnuFileOverWrite, Me.mnuFileChangeSave, Me.mnuFileDmy1, Me.mnuFileCopy, Me.mnuFileDel, Me.mnuFileDmy2, Me.mnuFilePrintMargin, Me.mnuFilePrinter, Me.mnuFileDmy3, Me.mnuFileFromMech, Me.mnuFileDmy4, Me._mnuFileOld_0, Me._mnuFileOld_1, Me._mnuFileOld_2, Me._mnuFileOld_3, Me.mnuFileDmy5, Me.mnuFileOldDelete, Me.mnuFileDmy6, Me.mnuFileExit})
        Me.mnuFile.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(57, 20)
        Me.mnuFile.Text = "ﾌｧｲﾙ(&F)"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Name = "mnuFileNew"
        Me.mnuFileNew.Size = New System.Drawing.Size(261, 22)
        Me.mnuFileNew.Text = "新規作成(&N)"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Name = "mnuFileOpen"
        Me.mnuFileOpen.Size = New System.Drawing.Size(261, 22)
        Me.mnuFileOpen.Text = "物件データ読み込み(&O)..."
        '
        'mnuFileDmy0
        '
        Me.mnuFileDmy0.Name = "mnuFileDmy0"
        Me.mnuFileDmy0.Size = New System.Drawing.Size(258, 6)
        '
        'mnuFileOverWrite
        '
        Me.mnuFileOverWrite.Name = "mnuFileOverWrite"
        Me.mnuFileOverWrite.Size = New System.Drawing.Size(261, 22)
        Me.mnuFileOverWrite.Text = "物件データ上書き保存(&S)"
        '
        'mnuFileChangeSave
        '
        Me.mnuFileChangeSave.Name = "mnuFileChangeSave"
        Me.mnuFileChangeSave.Size = New System.Drawing.Size(261, 22)
        Me.mnuFileChangeSave.Text = "物件データ別名書き込み(&A)..."
        '
        'mnuFileDmy1
        '
        Me.mnuFileDmy1.Name = "mnuFileDmy1"
        Me.mnuFileDmy1.Size = New System.Drawing.Size(258, 6)
        '
        'mnuFileCopy
        '
        Me.mnuFileCopy.Name = "mnuFileCopy"
        Me.mnuFileCopy.Size = New System.Drawing.Size(261, 22)
        Me.mnuFileCopy.Text = "物件データコピー(&C)..."
        '
        'mnuFileDel
        '
        Me.mnuFileDel.Name = "mnuFileDel"
        Me.mnuFileDel.Size = New System.Drawing.Size(261, 22)
        Me.mnuFileDel.Text = "物件データ削除(&D)..."
        '
        'mnuFileDmy2
        '
        Me.mnuFileDmy2.Name = "mnuFileDmy2"
        Me.mnuFileDmy2.Size = New System.Drawing.Size(258, 6)
        '
        'mnuFilePrintMargin
        '
        Me.mnuFilePrintMargin.Name = "mnuFilePrintMargin"
        Me.mnuFilePrintMargin.Size = New System.Drawing.Size(261, 22)
        Me.mnuFilePrintMargin.Text = "余白の設定(&Y)..."
        '
        'mnuFilePrinter
        '
        Me.mnuFilePrinter.Name = "mnuFilePrinter"
        Me.mnuFilePrinter.Size = New System.Drawing.Size(261, 22)
        Me.mnuFilePrinter.Text = "プリンタの設定(&P)..."
        '
        'mnuFileDmy3
        '
        Me.mnuFileDmy3.Name = "mnuFileDmy3"
        Me.mnuFileDmy3.Size = New System.Drawing.Size(258, 6)
        '
        'mnuFileFromMech
        '
        Me.mnuFileFromMech.Name = "mnuFileFromMech"
        Me.mnuFileFromMech.Size = New System.Drawing.Size(261, 22)
        Me.mnuFileFromMech.Text = "ＭＥＣＨから室データを読み込む(&M)..."
        '
        'mnuFileDmy4
        '
        Me.mnuFileDmy4.Name = "mnuFileDmy4"
        Me.mnuFileDmy4.Size = New System.Drawing.Size(258, 6)
        '
        'mnuFileDmy5
        '
        Me.mnuFileDmy5.Name = "mnuFileDmy5"
        Me.mnuFileDmy5.Size = New System.Drawing.Size(258, 6)
        '
        'mnuFileOldDelete
        '
        Me.mnuFileOldDelete.Name = "mnuFileOldDelete"
        Me.mnuFileOldDelete.Size = New System.Drawing.Size(261, 22)
        Me.mnuFileOldDelete.Text = "ファイル履歴の削除"
        '
        'mnuFileDmy6
        '
        Me.mnuFileDmy6.Name = "mnuFileDmy6"
        Me.mnuFileDmy6.Size = New System.Drawing.Size(258, 6)
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(261, 22)
        Me.mnuFileExit.Text = "終了(&X)"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEdit1, Me.mnuEditRoom, Me.mnuEditDmy0, Me._mnuEditAC_0, Me._mnuEditAC_1, Me.mnuEditDmy1, Me._mnuEditEX_0, Me._mnuEditEX_1, Me.mnuEditDmy2, Me._mnuEditAB_0, Me._mnuEditAB_1})
        Me.mnuEdit.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(57, 20)
        Me.mnuEdit.Text = "編集(&E)"
        '
        'mnuEdit1
        '
        Me.mnuEdit1.Name = "mnuEdit1"
        Me.mnuEdit1.Size = New System.Drawing.Size(182, 22)
        Me.mnuEdit1.Text = "物件データの入力(&I)..."
        '
        'mnuEditRoom
        '
        Me.mnuEditRoom.Name = "mnuEditRoom"
        Me.mnuEditRoom.Size = New System.Drawing.Size(182, 22)
        Me.mnuEditRoom.Text = "各室負荷の入力(&F)..."
        '
        'mnuEditDmy0
        '
        Me.mnuEditDmy0.Name = "mnuEditDmy0"
        Me.mnuEditDmy0.Size = New System.Drawing.Size(179, 6)
        '
        'mnuEditDmy1
        '
        Me.mnuEditDmy1.Name = "mnuEditDmy1"
        Me.mnuEditDmy1.Size = New System.Drawing.Size(179, 6)
        '
        'mnuEditDmy2
        '
        Me.mnuEditDmy2.Name = "mnuEditDmy2"
        Me.mnuEditDmy2.Size = New System.Drawing.Size(179, 6)
        '
        'mnuOption
        '
        Me.mnuOption.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuOption1_0, Me._mnuOption1_1, Me._mnuOption1_2})
        Me.mnuOption.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuOption.Name = "mnuOption"
        Me.mnuOption.Size = New System.Drawing.Size(72, 20)
        Me.mnuOption.Text = "ｵﾌﾟｼｮﾝ(&O)"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpVersion, Me.mnuHelpSupport, Me.mnuHelpPage})
        Me.mnuHelp.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(60, 20)
        Me.mnuHelp.Text = "ﾍﾙﾌﾟ(&H)"
        '
        'mnuHelpVersion
        '
        Me.mnuHelpVersion.Name = "mnuHelpVersion"
        Me.mnuHelpVersion.Size = New System.Drawing.Size(183, 22)
        Me.mnuHelpVersion.Text = "バージョン情報(&V)..."
        '
        'mnuHelpSupport
        '
        Me.mnuHelpSupport.Name = "mnuHelpSupport"
        Me.mnuHelpSupport.Size = New System.Drawing.Size(183, 22)
        Me.mnuHelpSupport.Text = "サポート情報(&S)..."
        '
        'mnuHelpPage
        '
        Me.mnuHelpPage.Name = "mnuHelpPage"
        Me.mnuHelpPage.Size = New System.Drawing.Size(183, 22)
        Me.mnuHelpPage.Text = "APACホームページ(&P)..."
        '
        'ToolStripPanel1
        '
        Me.ToolStripPanel1.Controls.Add(Me.Toolbar1)
        Me.ToolStripPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStripPanel1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStripPanel1.Name = "ToolStripPanel1"
        Me.ToolStripPanel1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.ToolStripPanel1.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolStripPanel1.Size = New System.Drawing.Size(640, 25)
        '
        'Toolbar1
        '
        Me.Toolbar1.CanOverflow = False
        Me.Toolbar1.Dock = System.Windows.Forms.DockStyle.None
        Me.Toolbar1.ImageList = Me.ImageList1
        Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._NEW, Me.toolStripSeparator, Me._OPEN, Me._SAVE, Me.toolStripSeparator1, Me._MECH, Me.ToolStripSeparator2, Me._DRAW, Me._CALC, Me._DocDump})
        Me.Toolbar1.Location = New System.Drawing.Point(3, 0)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Size = New System.Drawing.Size(147, 25)
        Me.Toolbar1.TabIndex = 18
        '
        '_NEW
        '
        Me._NEW.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._NEW.Image = CType(resources.GetObject("_NEW.Image"), System.Drawing.Image)
        Me._NEW.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._NEW.Name = "_NEW"
        Me._NEW.Size = New System.Drawing.Size(23, 22)
        Me._NEW.Text = "新規作成"
        Me._NEW.ToolTipText = "物件データ新規作成"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        '_OPEN
        '
        Me._OPEN.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._OPEN.Image = CType(resources.GetObject("_OPEN.Image"), System.Drawing.Image)
        Me._OPEN.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._OPEN.Name = "_OPEN"
        Me._OPEN.Size = New System.Drawing.Size(23, 22)
        Me._OPEN.Text = "開く"
        Me._OPEN.ToolTipText = "物件データ読み込み"
        '
        '_SAVE
        '
        Me._SAVE.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._SAVE.Image = CType(resources.GetObject("_SAVE.Image"), System.Drawing.Image)
        Me._SAVE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._SAVE.Name = "_SAVE"
        Me._SAVE.Size = New System.Drawing.Size(23, 22)
        Me._SAVE.Text = "上書き保存"
        Me._SAVE.ToolTipText = "物件データ書き込み"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        '_MECH
        '
        Me._MECH.AutoSize = False
        Me._MECH.Image = CType(resources.GetObject("_MECH.Image"), System.Drawing.Image)
        Me._MECH.Name = "_MECH"
        Me._MECH.Size = New System.Drawing.Size(24, 22)
        Me._MECH.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._MECH.ToolTipText = "ＭＥＣＨから室データを読み込む"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        '_DRAW
        '
        Me._DRAW.AutoSize = False
        Me._DRAW.Enabled = False
        Me._DRAW.ImageIndex = 4
        Me._DRAW.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._DRAW.Name = "_DRAW"
        Me._DRAW.Size = New System.Drawing.Size(24, 22)
        Me._DRAW.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._DRAW.ToolTipText = "テスト　空気線図の描画"
        Me._DRAW.Visible = False
        '
        '_CALC
        '
        Me._CALC.AutoSize = False
        Me._CALC.ImageIndex = 5
        Me._CALC.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._CALC.Name = "_CALC"
        Me._CALC.Size = New System.Drawing.Size(24, 22)
        Me._CALC.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._CALC.ToolTipText = "空気状態の計算"
        '
        '_DocDump
        '
        Me._DocDump.AutoSize = False
        Me._DocDump.Enabled = False
        Me._DocDump.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._DocDump.Name = "_DocDump"
        Me._DocDump.Size = New System.Drawing.Size(24, 22)
        Me._DocDump.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._DocDump.ToolTipText = "Doc クラスのダンプ"
        Me._DocDump.Visible = False
        '
        'frmACE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(640, 408)
        Me.Controls.Add(Me.pnlMainMenu)
        Me.Controls.Add(Me.picStatus)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.ToolStripPanel1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(79, 128)
        Me.Name = "frmACE"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SOLDEVO-ACE 平成??年版"
        Me.Picture2.ResumeLayout(False)
        Me.Picture2.PerformLayout()
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.picStatus.ResumeLayout(False)
        Me.picStatus.PerformLayout()
        Me.StatusBar1.ResumeLayout(False)
        Me.StatusBar1.PerformLayout()
        Me.pnlMainMenu.ResumeLayout(False)
        Me.picMenuBase.ResumeLayout(False)
        Me._pnlMenu_2.ResumeLayout(False)
        Me._pnlMenu_5.ResumeLayout(False)
        Me._pnlMenu_1.ResumeLayout(False)
        Me._pnlMenu_4.ResumeLayout(False)
        Me._pnlMenu_0.ResumeLayout(False)
        Me._pnlMenu_3.ResumeLayout(False)
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ToolStripPanel1.ResumeLayout(False)
        Me.ToolStripPanel1.PerformLayout()
        Me.Toolbar1.ResumeLayout(False)
        Me.Toolbar1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
