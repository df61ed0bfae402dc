<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKankiNo2
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()

        ReDim lblKNo2(16)
        ReDim optCalcKind(1)
        ReDim picUNIT(3)
        ReDim txtN(1)
        ReDim txtV(1)
        ReDim fraV(1)

        IsInitializing = True
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        IsInitializing = False
        Me.MdiParent = frmACE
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
    Public WithEvents cmdREF As System.Windows.Forms.Button
    Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
    Public WithEvents _txtN_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtN_1 As System.Windows.Forms.TextBox
    Public WithEvents _lblKNo2_6 As System.Windows.Forms.Label
    Public WithEvents _lblKNo2_15 As System.Windows.Forms.Label
    Public WithEvents _lblKNo2_11 As System.Windows.Forms.Label
    Public WithEvents lblA As System.Windows.Forms.Label
    Public WithEvents _lblKNo2_16 As System.Windows.Forms.Label
    Public WithEvents _lblKNo2_4 As System.Windows.Forms.Label
    Public WithEvents _lblKNo2_14 As System.Windows.Forms.Label
    Public WithEvents _lblKNo2_1 As System.Windows.Forms.Label
    Public WithEvents lblV As System.Windows.Forms.Label
    Public WithEvents _lblKNo2_7 As System.Windows.Forms.Label
    Public WithEvents _lblKNo2_8 As System.Windows.Forms.Label
    Public WithEvents Picture2 As System.Windows.Forms.Panel
    Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
    Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
    Public WithEvents _fraV_1 As System.Windows.Forms.GroupBox
    Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
    Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
    Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
    Public WithEvents txtK As System.Windows.Forms.TextBox
    Public WithEvents _optCalcKind_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optCalcKind_0 As System.Windows.Forms.RadioButton
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents _lblKNo2_9 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents _stbHeading_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel5 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel6 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stbHeading As System.Windows.Forms.StatusStrip
    Public WithEvents lblMessage As System.Windows.Forms.Label
    Public lblKNo2() As System.Windows.Forms.Label
    Public optCalcKind() As System.Windows.Forms.RadioButton
    Public picUNIT() As System.Windows.Forms.PictureBox
    Public txtN() As System.Windows.Forms.TextBox
    Public txtV() As System.Windows.Forms.TextBox
    Public fraV() As System.Windows.Forms.GroupBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._picUNIT_3 = New System.Windows.Forms.PictureBox()
        Me.Picture2 = New System.Windows.Forms.Panel()
        Me.cmdREF = New System.Windows.Forms.Button()
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
        Me._txtN_0 = New System.Windows.Forms.TextBox()
        Me._txtN_1 = New System.Windows.Forms.TextBox()
        Me._lblKNo2_6 = New System.Windows.Forms.Label()
        Me._lblKNo2_15 = New System.Windows.Forms.Label()
        Me._lblKNo2_11 = New System.Windows.Forms.Label()
        Me.lblA = New System.Windows.Forms.Label()
        Me._lblKNo2_16 = New System.Windows.Forms.Label()
        Me._lblKNo2_4 = New System.Windows.Forms.Label()
        Me._lblKNo2_14 = New System.Windows.Forms.Label()
        Me._lblKNo2_1 = New System.Windows.Forms.Label()
        Me.lblV = New System.Windows.Forms.Label()
        Me._lblKNo2_7 = New System.Windows.Forms.Label()
        Me._lblKNo2_8 = New System.Windows.Forms.Label()
        Me._fraV_1 = New System.Windows.Forms.GroupBox()
        Me._picUNIT_2 = New System.Windows.Forms.PictureBox()
        Me._txtV_1 = New System.Windows.Forms.TextBox()
        Me._fraV_0 = New System.Windows.Forms.GroupBox()
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox()
        Me._txtV_0 = New System.Windows.Forms.TextBox()
        Me.txtK = New System.Windows.Forms.TextBox()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me._optCalcKind_1 = New System.Windows.Forms.RadioButton()
        Me._optCalcKind_0 = New System.Windows.Forms.RadioButton()
        Me.Command1 = New System.Windows.Forms.Button()
        Me._lblKNo2_9 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.stbHeading = New System.Windows.Forms.StatusStrip()
        Me._stbHeading_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._stbHeading_Panel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.Frame1.SuspendLayout()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture2.SuspendLayout()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_1.SuspendLayout()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_0.SuspendLayout()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.stbHeading.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._picUNIT_3)
        Me.Frame1.Controls.Add(Me.Picture2)
        Me.Frame1.Controls.Add(Me._fraV_1)
        Me.Frame1.Controls.Add(Me._fraV_0)
        Me.Frame1.Controls.Add(Me.txtK)
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Controls.Add(Me._lblKNo2_9)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 22)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(569, 292)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        '
        '_picUNIT_3
        '
        Me._picUNIT_3.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_3.Enabled = False
        Me._picUNIT_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_3.Location = New System.Drawing.Point(402, 28)
        Me._picUNIT_3.Name = "_picUNIT_3"
        Me._picUNIT_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_3.Size = New System.Drawing.Size(71, 18)
        Me._picUNIT_3.TabIndex = 33
        Me._picUNIT_3.TabStop = False
        Me._picUNIT_3.Tag = "2"
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.Controls.Add(Me.cmdREF)
        Me.Picture2.Controls.Add(Me._picUNIT_0)
        Me.Picture2.Controls.Add(Me._txtN_0)
        Me.Picture2.Controls.Add(Me._txtN_1)
        Me.Picture2.Controls.Add(Me._lblKNo2_6)
        Me.Picture2.Controls.Add(Me._lblKNo2_15)
        Me.Picture2.Controls.Add(Me._lblKNo2_11)
        Me.Picture2.Controls.Add(Me.lblA)
        Me.Picture2.Controls.Add(Me._lblKNo2_16)
        Me.Picture2.Controls.Add(Me._lblKNo2_4)
        Me.Picture2.Controls.Add(Me._lblKNo2_14)
        Me.Picture2.Controls.Add(Me._lblKNo2_1)
        Me.Picture2.Controls.Add(Me.lblV)
        Me.Picture2.Controls.Add(Me._lblKNo2_7)
        Me.Picture2.Controls.Add(Me._lblKNo2_8)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(192, 56)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(353, 149)
        Me.Picture2.TabIndex = 2
        '
        'cmdREF
        '
        Me.cmdREF.BackColor = System.Drawing.SystemColors.Control
        Me.cmdREF.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdREF.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdREF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdREF.Location = New System.Drawing.Point(292, 76)
        Me.cmdREF.Name = "cmdREF"
        Me.cmdREF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdREF.Size = New System.Drawing.Size(50, 24)
        Me.cmdREF.TabIndex = 5
        Me.cmdREF.Text = "参考"
        Me.cmdREF.UseVisualStyleBackColor = False
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Enabled = False
        Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(188, 122)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_0.TabIndex = 21
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "2"
        '
        '_txtN_0
        '
        Me._txtN_0.AcceptsReturn = True
        Me._txtN_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtN_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtN_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtN_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtN_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtN_0.Location = New System.Drawing.Point(144, 0)
        Me._txtN_0.MaxLength = 4
        Me._txtN_0.Name = "_txtN_0"
        Me._txtN_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtN_0.Size = New System.Drawing.Size(61, 22)
        Me._txtN_0.TabIndex = 3
        Me._txtN_0.Tag = "4,0,1,9999"
        Me._txtN_0.Text = "1"
        '
        '_txtN_1
        '
        Me._txtN_1.AcceptsReturn = True
        Me._txtN_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtN_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtN_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtN_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtN_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtN_1.Location = New System.Drawing.Point(144, 72)
        Me._txtN_1.MaxLength = 4
        Me._txtN_1.Name = "_txtN_1"
        Me._txtN_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtN_1.Size = New System.Drawing.Size(61, 22)
        Me._txtN_1.TabIndex = 4
        Me._txtN_1.Tag = "4,2,0.01,9.99"
        Me._txtN_1.Text = "0.01"
        '
        '_lblKNo2_6
        '
        Me._lblKNo2_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo2_6.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo2_6.Location = New System.Drawing.Point(0, 2)
        Me._lblKNo2_6.Name = "_lblKNo2_6"
        Me._lblKNo2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo2_6.Size = New System.Drawing.Size(81, 17)
        Me._lblKNo2_6.TabIndex = 32
        Me._lblKNo2_6.Text = "N：人員数"
        '
        '_lblKNo2_15
        '
        Me._lblKNo2_15.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo2_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo2_15.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo2_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo2_15.Location = New System.Drawing.Point(212, 4)
        Me._lblKNo2_15.Name = "_lblKNo2_15"
        Me._lblKNo2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo2_15.Size = New System.Drawing.Size(25, 17)
        Me._lblKNo2_15.TabIndex = 31
        Me._lblKNo2_15.Text = "人"
        '
        '_lblKNo2_11
        '
        Me._lblKNo2_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo2_11.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo2_11.Location = New System.Drawing.Point(0, 48)
        Me._lblKNo2_11.Name = "_lblKNo2_11"
        Me._lblKNo2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo2_11.Size = New System.Drawing.Size(125, 17)
        Me._lblKNo2_11.TabIndex = 30
        Me._lblKNo2_11.Text = "Ａ：居室の床面積 "
        '
        'lblA
        '
        Me.lblA.BackColor = System.Drawing.SystemColors.Control
        Me.lblA.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblA.Location = New System.Drawing.Point(124, 48)
        Me.lblA.Name = "lblA"
        Me.lblA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblA.Size = New System.Drawing.Size(61, 21)
        Me.lblA.TabIndex = 29
        Me.lblA.Text = "0.0"
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo2_16
        '
        Me._lblKNo2_16.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo2_16.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo2_16.Location = New System.Drawing.Point(212, 76)
        Me._lblKNo2_16.Name = "_lblKNo2_16"
        Me._lblKNo2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo2_16.Size = New System.Drawing.Size(62, 17)
        Me._lblKNo2_16.TabIndex = 28
        Me._lblKNo2_16.Text = "人/㎡"
        '
        '_lblKNo2_4
        '
        Me._lblKNo2_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo2_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo2_4.Location = New System.Drawing.Point(4, 77)
        Me._lblKNo2_4.Name = "_lblKNo2_4"
        Me._lblKNo2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo2_4.Size = New System.Drawing.Size(121, 17)
        Me._lblKNo2_4.TabIndex = 27
        Me._lblKNo2_4.Text = "n：居室の人員密度"
        '
        '_lblKNo2_14
        '
        Me._lblKNo2_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo2_14.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo2_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo2_14.Location = New System.Drawing.Point(192, 48)
        Me._lblKNo2_14.Name = "_lblKNo2_14"
        Me._lblKNo2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo2_14.Size = New System.Drawing.Size(25, 17)
        Me._lblKNo2_14.TabIndex = 26
        Me._lblKNo2_14.Text = "㎡"
        '
        '_lblKNo2_1
        '
        Me._lblKNo2_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo2_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo2_1.Location = New System.Drawing.Point(4, 122)
        Me._lblKNo2_1.Name = "_lblKNo2_1"
        Me._lblKNo2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo2_1.Size = New System.Drawing.Size(105, 17)
        Me._lblKNo2_1.TabIndex = 25
        Me._lblKNo2_1.Text = "Ｑ：有効換気量"
        '
        'lblV
        '
        Me.lblV.BackColor = System.Drawing.SystemColors.Control
        Me.lblV.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblV.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblV.Location = New System.Drawing.Point(124, 122)
        Me.lblV.Name = "lblV"
        Me.lblV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblV.Size = New System.Drawing.Size(57, 17)
        Me.lblV.TabIndex = 24
        Me.lblV.Text = "0"
        Me.lblV.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo2_7
        '
        Me._lblKNo2_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo2_7.Location = New System.Drawing.Point(176, 28)
        Me._lblKNo2_7.Name = "_lblKNo2_7"
        Me._lblKNo2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo2_7.Size = New System.Drawing.Size(117, 18)
        Me._lblKNo2_7.TabIndex = 23
        Me._lblKNo2_7.Text = "(1 ～ 9999)"
        '
        '_lblKNo2_8
        '
        Me._lblKNo2_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo2_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo2_8.Location = New System.Drawing.Point(176, 100)
        Me._lblKNo2_8.Name = "_lblKNo2_8"
        Me._lblKNo2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo2_8.Size = New System.Drawing.Size(137, 18)
        Me._lblKNo2_8.TabIndex = 22
        Me._lblKNo2_8.Text = "(0.01 ～ 9.99)"
        '
        '_fraV_1
        '
        Me._fraV_1.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_1.Controls.Add(Me._picUNIT_2)
        Me._fraV_1.Controls.Add(Me._txtV_1)
        Me._fraV_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_1.Location = New System.Drawing.Point(368, 206)
        Me._fraV_1.Name = "_fraV_1"
        Me._fraV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_1.Size = New System.Drawing.Size(125, 44)
        Me._fraV_1.TabIndex = 4
        Me._fraV_1.TabStop = False
        Me._fraV_1.Text = "給気決定風量"
        '
        '_picUNIT_2
        '
        Me._picUNIT_2.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_2.Enabled = False
        Me._picUNIT_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_2.Location = New System.Drawing.Point(80, 20)
        Me._picUNIT_2.Name = "_picUNIT_2"
        Me._picUNIT_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_2.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_2.TabIndex = 17
        Me._picUNIT_2.TabStop = False
        Me._picUNIT_2.Tag = "2"
        '
        '_txtV_1
        '
        Me._txtV_1.AcceptsReturn = True
        Me._txtV_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtV_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtV_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtV_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtV_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtV_1.Location = New System.Drawing.Point(16, 16)
        Me._txtV_1.MaxLength = 6
        Me._txtV_1.Name = "_txtV_1"
        Me._txtV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtV_1.Size = New System.Drawing.Size(61, 22)
        Me._txtV_1.TabIndex = 7
        Me._txtV_1.Text = "0"
        '
        '_fraV_0
        '
        Me._fraV_0.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_0.Controls.Add(Me._picUNIT_1)
        Me._fraV_0.Controls.Add(Me._txtV_0)
        Me._fraV_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_0.Location = New System.Drawing.Point(240, 206)
        Me._fraV_0.Name = "_fraV_0"
        Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_0.Size = New System.Drawing.Size(125, 44)
        Me._fraV_0.TabIndex = 3
        Me._fraV_0.TabStop = False
        Me._fraV_0.Text = "排気決定風量"
        '
        '_picUNIT_1
        '
        Me._picUNIT_1.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_1.Enabled = False
        Me._picUNIT_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_1.Location = New System.Drawing.Point(80, 20)
        Me._picUNIT_1.Name = "_picUNIT_1"
        Me._picUNIT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_1.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_1.TabIndex = 15
        Me._picUNIT_1.TabStop = False
        Me._picUNIT_1.Tag = "2"
        '
        '_txtV_0
        '
        Me._txtV_0.AcceptsReturn = True
        Me._txtV_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtV_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtV_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtV_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtV_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtV_0.Location = New System.Drawing.Point(16, 16)
        Me._txtV_0.MaxLength = 6
        Me._txtV_0.Name = "_txtV_0"
        Me._txtV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtV_0.Size = New System.Drawing.Size(61, 22)
        Me._txtV_0.TabIndex = 6
        Me._txtV_0.Text = "0"
        '
        'txtK
        '
        Me.txtK.AcceptsReturn = True
        Me.txtK.BackColor = System.Drawing.SystemColors.Window
        Me.txtK.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtK.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtK.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtK.Location = New System.Drawing.Point(336, 24)
        Me.txtK.MaxLength = 6
        Me.txtK.Name = "txtK"
        Me.txtK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtK.Size = New System.Drawing.Size(61, 22)
        Me.txtK.TabIndex = 1
        Me.txtK.Tag = "6,2,0.0,999.99"
        Me.txtK.Text = "999.99"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me._optCalcKind_1)
        Me.Picture1.Controls.Add(Me._optCalcKind_0)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(36, 24)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(129, 73)
        Me.Picture1.TabIndex = 0
        '
        '_optCalcKind_1
        '
        Me._optCalcKind_1.BackColor = System.Drawing.SystemColors.Control
        Me._optCalcKind_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optCalcKind_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optCalcKind_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optCalcKind_1.Location = New System.Drawing.Point(12, 40)
        Me._optCalcKind_1.Name = "_optCalcKind_1"
        Me._optCalcKind_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optCalcKind_1.Size = New System.Drawing.Size(109, 21)
        Me._optCalcKind_1.TabIndex = 1
        Me._optCalcKind_1.TabStop = True
        Me._optCalcKind_1.Text = "Ｑ＝Ｋ・Ａ・ｎ"
        Me._optCalcKind_1.UseVisualStyleBackColor = False
        '
        '_optCalcKind_0
        '
        Me._optCalcKind_0.BackColor = System.Drawing.SystemColors.Control
        Me._optCalcKind_0.Checked = True
        Me._optCalcKind_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optCalcKind_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optCalcKind_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optCalcKind_0.Location = New System.Drawing.Point(12, 12)
        Me._optCalcKind_0.Name = "_optCalcKind_0"
        Me._optCalcKind_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optCalcKind_0.Size = New System.Drawing.Size(113, 21)
        Me._optCalcKind_0.TabIndex = 0
        Me._optCalcKind_0.TabStop = True
        Me._optCalcKind_0.Text = "Ｑ＝Ｋ・Ｎ"
        Me._optCalcKind_0.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(32, 20)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(137, 81)
        Me.Command1.TabIndex = 0
        Me.Command1.TabStop = False
        Me.Command1.Text = "Command1"
        Me.Command1.UseVisualStyleBackColor = False
        '
        '_lblKNo2_9
        '
        Me._lblKNo2_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo2_9.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo2_9.Location = New System.Drawing.Point(192, 28)
        Me._lblKNo2_9.Name = "_lblKNo2_9"
        Me._lblKNo2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo2_9.Size = New System.Drawing.Size(149, 17)
        Me._lblKNo2_9.TabIndex = 19
        Me._lblKNo2_9.Text = "Ｋ：１人当りの換気量"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(424, 320)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(504, 320)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 6
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'stbHeading
        '
        Me.stbHeading.BackColor = System.Drawing.SystemColors.Control
        Me.stbHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.stbHeading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._stbHeading_Panel1, Me._stbHeading_Panel2, Me._stbHeading_Panel3, Me._stbHeading_Panel4, Me._stbHeading_Panel5, Me._stbHeading_Panel6})
        Me.stbHeading.Location = New System.Drawing.Point(0, 0)
        Me.stbHeading.Name = "stbHeading"
        Me.stbHeading.Size = New System.Drawing.Size(588, 22)
        Me.stbHeading.SizingGrip = False
        Me.stbHeading.TabIndex = 11
        '
        '_stbHeading_Panel1
        '
        Me._stbHeading_Panel1.AutoSize = False
        Me._stbHeading_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel1.Name = "_stbHeading_Panel1"
        Me._stbHeading_Panel1.Size = New System.Drawing.Size(67, 22)
        Me._stbHeading_Panel1.Text = "階"
        Me._stbHeading_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbHeading_Panel1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbHeading_Panel2
        '
        Me._stbHeading_Panel2.AutoSize = False
        Me._stbHeading_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel2.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel2.Name = "_stbHeading_Panel2"
        Me._stbHeading_Panel2.Size = New System.Drawing.Size(34, 20)
        Me._stbHeading_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel3
        '
        Me._stbHeading_Panel3.AutoSize = False
        Me._stbHeading_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel3.Name = "_stbHeading_Panel3"
        Me._stbHeading_Panel3.Size = New System.Drawing.Size(61, 22)
        Me._stbHeading_Panel3.Text = "室記号"
        Me._stbHeading_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbHeading_Panel3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbHeading_Panel4
        '
        Me._stbHeading_Panel4.AutoSize = False
        Me._stbHeading_Panel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel4.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel4.Name = "_stbHeading_Panel4"
        Me._stbHeading_Panel4.Size = New System.Drawing.Size(64, 20)
        Me._stbHeading_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_stbHeading_Panel5
        '
        Me._stbHeading_Panel5.AutoSize = False
        Me._stbHeading_Panel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._stbHeading_Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me._stbHeading_Panel5.Name = "_stbHeading_Panel5"
        Me._stbHeading_Panel5.Size = New System.Drawing.Size(54, 22)
        Me._stbHeading_Panel5.Text = "室名称"
        Me._stbHeading_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._stbHeading_Panel5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_stbHeading_Panel6
        '
        Me._stbHeading_Panel6.AutoSize = False
        Me._stbHeading_Panel6.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._stbHeading_Panel6.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._stbHeading_Panel6.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me._stbHeading_Panel6.Name = "_stbHeading_Panel6"
        Me._stbHeading_Panel6.Size = New System.Drawing.Size(188, 20)
        Me._stbHeading_Panel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.SystemColors.Control
        Me.lblMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMessage.Location = New System.Drawing.Point(12, 320)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(401, 26)
        Me.lblMessage.TabIndex = 10
        '
        'frmKankiNo2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(588, 357)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.stbHeading)
        Me.Controls.Add(Me.lblMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(114, 120)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKankiNo2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［人員による場合]"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture2.ResumeLayout(False)
        Me.Picture2.PerformLayout()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_1.ResumeLayout(False)
        Me._fraV_1.PerformLayout()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_0.ResumeLayout(False)
        Me._fraV_0.PerformLayout()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
