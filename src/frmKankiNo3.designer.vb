<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmKankiNo3
#Region "Windows フォーム デザイナーで生成されたコード "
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
    Public WithEvents _cmdREF_1 As System.Windows.Forms.Button
    Public WithEvents _cmdREF_0 As System.Windows.Forms.Button
    Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_5 As System.Windows.Forms.PictureBox
    Public WithEvents _picCO2_0 As System.Windows.Forms.PictureBox
    Public WithEvents _picCO2_1 As System.Windows.Forms.PictureBox
    Public WithEvents _picCO2_2 As System.Windows.Forms.PictureBox
    Public WithEvents _txtCO2_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtCO2_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtCO2_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
    Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
    Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
    Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
    Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
    Public WithEvents _fraV_1 As System.Windows.Forms.GroupBox
    Public WithEvents txtMitsudo As System.Windows.Forms.TextBox
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents _lblKNo3_1 As System.Windows.Forms.Label
    Public WithEvents _lblKNo3_5 As System.Windows.Forms.Label
    Public WithEvents _lblKNo3_2 As System.Windows.Forms.Label
    Public WithEvents _lblKNo3_0 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents _lblKNo3_21 As System.Windows.Forms.Label
    Public WithEvents _lblKNo3_6 As System.Windows.Forms.Label
    Public WithEvents _lblKNo3_3 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _lblKNo3_11 As System.Windows.Forms.Label
    Public WithEvents _lblKNo3_13 As System.Windows.Forms.Label
    Public WithEvents _lblKNo3_12 As System.Windows.Forms.Label
    Public WithEvents _lblKNo3_14 As System.Windows.Forms.Label
    Public WithEvents _lblKNo3_16 As System.Windows.Forms.Label
    Public WithEvents lblV As System.Windows.Forms.Label
    Public WithEvents _lblKNo3_19 As System.Windows.Forms.Label
    Public WithEvents _lblKNo3_4 As System.Windows.Forms.Label
    Public WithEvents lblN As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lblA As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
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
    Public cmdREF(1) As System.Windows.Forms.Button
    Public picCO2(2) As System.Windows.Forms.PictureBox
    Public picUNIT(5) As System.Windows.Forms.PictureBox
    Public txtCO2(2) As System.Windows.Forms.TextBox
    Public txtV(1) As System.Windows.Forms.TextBox
    Public fraV(1) As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._cmdREF_1 = New System.Windows.Forms.Button()
        Me._cmdREF_0 = New System.Windows.Forms.Button()
        Me._picUNIT_0 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_3 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_4 = New System.Windows.Forms.PictureBox()
        Me._picUNIT_5 = New System.Windows.Forms.PictureBox()
        Me._picCO2_0 = New System.Windows.Forms.PictureBox()
        Me._picCO2_1 = New System.Windows.Forms.PictureBox()
        Me._picCO2_2 = New System.Windows.Forms.PictureBox()
        Me._txtCO2_0 = New System.Windows.Forms.TextBox()
        Me._txtCO2_1 = New System.Windows.Forms.TextBox()
        Me._txtCO2_2 = New System.Windows.Forms.TextBox()
        Me._fraV_0 = New System.Windows.Forms.GroupBox()
        Me._txtV_0 = New System.Windows.Forms.TextBox()
        Me._picUNIT_1 = New System.Windows.Forms.PictureBox()
        Me._fraV_1 = New System.Windows.Forms.GroupBox()
        Me._txtV_1 = New System.Windows.Forms.TextBox()
        Me._picUNIT_2 = New System.Windows.Forms.PictureBox()
        Me.txtMitsudo = New System.Windows.Forms.TextBox()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.Line1 = New System.Windows.Forms.Label()
        Me._lblKNo3_1 = New System.Windows.Forms.Label()
        Me._lblKNo3_5 = New System.Windows.Forms.Label()
        Me._lblKNo3_2 = New System.Windows.Forms.Label()
        Me._lblKNo3_0 = New System.Windows.Forms.Label()
        Me.Command1 = New System.Windows.Forms.Button()
        Me._lblKNo3_21 = New System.Windows.Forms.Label()
        Me._lblKNo3_6 = New System.Windows.Forms.Label()
        Me._lblKNo3_3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me._lblKNo3_11 = New System.Windows.Forms.Label()
        Me._lblKNo3_13 = New System.Windows.Forms.Label()
        Me._lblKNo3_12 = New System.Windows.Forms.Label()
        Me._lblKNo3_14 = New System.Windows.Forms.Label()
        Me._lblKNo3_16 = New System.Windows.Forms.Label()
        Me.lblV = New System.Windows.Forms.Label()
        Me._lblKNo3_19 = New System.Windows.Forms.Label()
        Me._lblKNo3_4 = New System.Windows.Forms.Label()
        Me.lblN = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblA = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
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
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picCO2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picCO2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picCO2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_0.SuspendLayout()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._fraV_1.SuspendLayout()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.stbHeading.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._cmdREF_1)
        Me.Frame1.Controls.Add(Me._cmdREF_0)
        Me.Frame1.Controls.Add(Me._picUNIT_0)
        Me.Frame1.Controls.Add(Me._picUNIT_3)
        Me.Frame1.Controls.Add(Me._picUNIT_4)
        Me.Frame1.Controls.Add(Me._picUNIT_5)
        Me.Frame1.Controls.Add(Me._picCO2_0)
        Me.Frame1.Controls.Add(Me._picCO2_1)
        Me.Frame1.Controls.Add(Me._picCO2_2)
        Me.Frame1.Controls.Add(Me._txtCO2_0)
        Me.Frame1.Controls.Add(Me._txtCO2_1)
        Me.Frame1.Controls.Add(Me._txtCO2_2)
        Me.Frame1.Controls.Add(Me._fraV_0)
        Me.Frame1.Controls.Add(Me._fraV_1)
        Me.Frame1.Controls.Add(Me.txtMitsudo)
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Controls.Add(Me._lblKNo3_21)
        Me.Frame1.Controls.Add(Me._lblKNo3_6)
        Me.Frame1.Controls.Add(Me._lblKNo3_3)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me._lblKNo3_11)
        Me.Frame1.Controls.Add(Me._lblKNo3_13)
        Me.Frame1.Controls.Add(Me._lblKNo3_12)
        Me.Frame1.Controls.Add(Me._lblKNo3_14)
        Me.Frame1.Controls.Add(Me._lblKNo3_16)
        Me.Frame1.Controls.Add(Me.lblV)
        Me.Frame1.Controls.Add(Me._lblKNo3_19)
        Me.Frame1.Controls.Add(Me._lblKNo3_4)
        Me.Frame1.Controls.Add(Me.lblN)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.lblA)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 22)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(569, 292)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        '
        '_cmdREF_1
        '
        Me._cmdREF_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdREF_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdREF_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdREF_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdREF_1.Location = New System.Drawing.Point(509, 161)
        Me._cmdREF_1.Name = "_cmdREF_1"
        Me._cmdREF_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdREF_1.Size = New System.Drawing.Size(50, 24)
        Me._cmdREF_1.TabIndex = 5
        Me._cmdREF_1.Text = "参考"
        Me._cmdREF_1.UseVisualStyleBackColor = False
        '
        '_cmdREF_0
        '
        Me._cmdREF_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdREF_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdREF_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdREF_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdREF_0.Location = New System.Drawing.Point(516, 20)
        Me._cmdREF_0.Name = "_cmdREF_0"
        Me._cmdREF_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdREF_0.Size = New System.Drawing.Size(50, 25)
        Me._cmdREF_0.TabIndex = 1
        Me._cmdREF_0.Text = "参考"
        Me._cmdREF_0.UseVisualStyleBackColor = False
        '
        '_picUNIT_0
        '
        Me._picUNIT_0.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_0.Enabled = False
        Me._picUNIT_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_0.Location = New System.Drawing.Point(379, 208)
        Me._picUNIT_0.Name = "_picUNIT_0"
        Me._picUNIT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_0.Size = New System.Drawing.Size(40, 18)
        Me._picUNIT_0.TabIndex = 28
        Me._picUNIT_0.TabStop = False
        Me._picUNIT_0.Tag = "1"
        '
        '_picUNIT_3
        '
        Me._picUNIT_3.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_3.Enabled = False
        Me._picUNIT_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_3.Location = New System.Drawing.Point(445, 21)
        Me._picUNIT_3.Name = "_picUNIT_3"
        Me._picUNIT_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_3.Size = New System.Drawing.Size(71, 18)
        Me._picUNIT_3.TabIndex = 27
        Me._picUNIT_3.TabStop = False
        Me._picUNIT_3.Tag = "1"
        '
        '_picUNIT_4
        '
        Me._picUNIT_4.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_4.Enabled = False
        Me._picUNIT_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_4.Location = New System.Drawing.Point(447, 61)
        Me._picUNIT_4.Name = "_picUNIT_4"
        Me._picUNIT_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_4.Size = New System.Drawing.Size(52, 20)
        Me._picUNIT_4.TabIndex = 26
        Me._picUNIT_4.TabStop = False
        Me._picUNIT_4.Tag = "1"
        '
        '_picUNIT_5
        '
        Me._picUNIT_5.BackColor = System.Drawing.SystemColors.Control
        Me._picUNIT_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picUNIT_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._picUNIT_5.Enabled = False
        Me._picUNIT_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picUNIT_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picUNIT_5.Location = New System.Drawing.Point(454, 106)
        Me._picUNIT_5.Name = "_picUNIT_5"
        Me._picUNIT_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picUNIT_5.Size = New System.Drawing.Size(53, 22)
        Me._picUNIT_5.TabIndex = 25
        Me._picUNIT_5.TabStop = False
        Me._picUNIT_5.Tag = "1"
        '
        '_picCO2_0
        '
        Me._picCO2_0.BackColor = System.Drawing.SystemColors.Control
        Me._picCO2_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picCO2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picCO2_0.Enabled = False
        Me._picCO2_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picCO2_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picCO2_0.Location = New System.Drawing.Point(287, 20)
        Me._picCO2_0.Name = "_picCO2_0"
        Me._picCO2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picCO2_0.Size = New System.Drawing.Size(33, 18)
        Me._picCO2_0.TabIndex = 24
        Me._picCO2_0.TabStop = False
        Me._picCO2_0.Tag = "3"
        '
        '_picCO2_1
        '
        Me._picCO2_1.BackColor = System.Drawing.SystemColors.Control
        Me._picCO2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picCO2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picCO2_1.Enabled = False
        Me._picCO2_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picCO2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picCO2_1.Location = New System.Drawing.Point(279, 80)
        Me._picCO2_1.Name = "_picCO2_1"
        Me._picCO2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picCO2_1.Size = New System.Drawing.Size(33, 18)
        Me._picCO2_1.TabIndex = 23
        Me._picCO2_1.TabStop = False
        Me._picCO2_1.Tag = "3"
        '
        '_picCO2_2
        '
        Me._picCO2_2.BackColor = System.Drawing.SystemColors.Control
        Me._picCO2_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._picCO2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picCO2_2.Enabled = False
        Me._picCO2_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._picCO2_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picCO2_2.Location = New System.Drawing.Point(283, 108)
        Me._picCO2_2.Name = "_picCO2_2"
        Me._picCO2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picCO2_2.Size = New System.Drawing.Size(33, 18)
        Me._picCO2_2.TabIndex = 22
        Me._picCO2_2.TabStop = False
        Me._picCO2_2.Tag = "3"
        '
        '_txtCO2_0
        '
        Me._txtCO2_0.AcceptsReturn = True
        Me._txtCO2_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtCO2_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCO2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtCO2_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtCO2_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtCO2_0.Location = New System.Drawing.Point(384, 20)
        Me._txtCO2_0.MaxLength = 6
        Me._txtCO2_0.Name = "_txtCO2_0"
        Me._txtCO2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCO2_0.Size = New System.Drawing.Size(61, 22)
        Me._txtCO2_0.TabIndex = 0
        Me._txtCO2_0.Tag = "6,4,0.0001,0.1"
        Me._txtCO2_0.Text = "0.0000"
        '
        '_txtCO2_1
        '
        Me._txtCO2_1.AcceptsReturn = True
        Me._txtCO2_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtCO2_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCO2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtCO2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtCO2_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtCO2_1.Location = New System.Drawing.Point(384, 60)
        Me._txtCO2_1.MaxLength = 6
        Me._txtCO2_1.Name = "_txtCO2_1"
        Me._txtCO2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCO2_1.Size = New System.Drawing.Size(61, 22)
        Me._txtCO2_1.TabIndex = 2
        Me._txtCO2_1.Tag = "6,4,0.001,0.005"
        Me._txtCO2_1.Text = "0.0000"
        '
        '_txtCO2_2
        '
        Me._txtCO2_2.AcceptsReturn = True
        Me._txtCO2_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtCO2_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCO2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtCO2_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtCO2_2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._txtCO2_2.Location = New System.Drawing.Point(384, 104)
        Me._txtCO2_2.MaxLength = 7
        Me._txtCO2_2.Name = "_txtCO2_2"
        Me._txtCO2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCO2_2.Size = New System.Drawing.Size(67, 22)
        Me._txtCO2_2.TabIndex = 3
        Me._txtCO2_2.Tag = "7,5,0.00001,0.00099"
        Me._txtCO2_2.Text = "0.00000"
        '
        '_fraV_0
        '
        Me._fraV_0.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_0.Controls.Add(Me._txtV_0)
        Me._fraV_0.Controls.Add(Me._picUNIT_1)
        Me._fraV_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_0.Location = New System.Drawing.Point(296, 236)
        Me._fraV_0.Name = "_fraV_0"
        Me._fraV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_0.Size = New System.Drawing.Size(125, 44)
        Me._fraV_0.TabIndex = 18
        Me._fraV_0.TabStop = False
        Me._fraV_0.Text = "排気決定風量"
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
        Me._picUNIT_1.TabIndex = 21
        Me._picUNIT_1.TabStop = False
        Me._picUNIT_1.Tag = "2"
        '
        '_fraV_1
        '
        Me._fraV_1.BackColor = System.Drawing.SystemColors.Control
        Me._fraV_1.Controls.Add(Me._txtV_1)
        Me._fraV_1.Controls.Add(Me._picUNIT_2)
        Me._fraV_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraV_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraV_1.Location = New System.Drawing.Point(424, 236)
        Me._fraV_1.Name = "_fraV_1"
        Me._fraV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraV_1.Size = New System.Drawing.Size(125, 44)
        Me._fraV_1.TabIndex = 20
        Me._fraV_1.TabStop = False
        Me._fraV_1.Text = "給気決定風量"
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
        Me._picUNIT_2.TabIndex = 19
        Me._picUNIT_2.TabStop = False
        Me._picUNIT_2.Tag = "2"
        '
        'txtMitsudo
        '
        Me.txtMitsudo.AcceptsReturn = True
        Me.txtMitsudo.BackColor = System.Drawing.SystemColors.Window
        Me.txtMitsudo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMitsudo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMitsudo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMitsudo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMitsudo.Location = New System.Drawing.Point(384, 160)
        Me.txtMitsudo.MaxLength = 4
        Me.txtMitsudo.Name = "txtMitsudo"
        Me.txtMitsudo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMitsudo.Size = New System.Drawing.Size(61, 22)
        Me.txtMitsudo.TabIndex = 4
        Me.txtMitsudo.Tag = "420,0.01,9.99"
        Me.txtMitsudo.Text = "0.00"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me.Line1)
        Me.Picture1.Controls.Add(Me._lblKNo3_1)
        Me.Picture1.Controls.Add(Me._lblKNo3_5)
        Me.Picture1.Controls.Add(Me._lblKNo3_2)
        Me.Picture1.Controls.Add(Me._lblKNo3_0)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(16, 20)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(153, 65)
        Me.Picture1.TabIndex = 13
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(44, 28)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(64, 1)
        Me.Line1.TabIndex = 0
        '
        '_lblKNo3_1
        '
        Me._lblKNo3_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo3_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo3_1.Location = New System.Drawing.Point(44, 32)
        Me._lblKNo3_1.Name = "_lblKNo3_1"
        Me._lblKNo3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo3_1.Size = New System.Drawing.Size(65, 17)
        Me._lblKNo3_1.TabIndex = 17
        Me._lblKNo3_1.Text = "Ｋ － Ｋo"
        Me._lblKNo3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblKNo3_5
        '
        Me._lblKNo3_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo3_5.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo3_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo3_5.Location = New System.Drawing.Point(112, 22)
        Me._lblKNo3_5.Name = "_lblKNo3_5"
        Me._lblKNo3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo3_5.Size = New System.Drawing.Size(34, 17)
        Me._lblKNo3_5.TabIndex = 16
        Me._lblKNo3_5.Text = "Ａ・ｎ"
        '
        '_lblKNo3_2
        '
        Me._lblKNo3_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo3_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo3_2.Location = New System.Drawing.Point(12, 22)
        Me._lblKNo3_2.Name = "_lblKNo3_2"
        Me._lblKNo3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo3_2.Size = New System.Drawing.Size(33, 17)
        Me._lblKNo3_2.TabIndex = 15
        Me._lblKNo3_2.Text = "Ｑ＝"
        Me._lblKNo3_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo3_0
        '
        Me._lblKNo3_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo3_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo3_0.Location = New System.Drawing.Point(64, 12)
        Me._lblKNo3_0.Name = "_lblKNo3_0"
        Me._lblKNo3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo3_0.Size = New System.Drawing.Size(29, 17)
        Me._lblKNo3_0.TabIndex = 14
        Me._lblKNo3_0.Text = "M"
        Me._lblKNo3_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(12, 16)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(161, 73)
        Me.Command1.TabIndex = 29
        Me.Command1.TabStop = False
        Me.Command1.Text = "Command1"
        Me.Command1.UseVisualStyleBackColor = False
        '
        '_lblKNo3_21
        '
        Me._lblKNo3_21.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo3_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo3_21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo3_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo3_21.Location = New System.Drawing.Point(188, 108)
        Me._lblKNo3_21.Name = "_lblKNo3_21"
        Me._lblKNo3_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo3_21.Size = New System.Drawing.Size(197, 17)
        Me._lblKNo3_21.TabIndex = 46
        Me._lblKNo3_21.Text = "Ｋo：外気中の         濃度"
        '
        '_lblKNo3_6
        '
        Me._lblKNo3_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo3_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo3_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo3_6.Location = New System.Drawing.Point(188, 20)
        Me._lblKNo3_6.Name = "_lblKNo3_6"
        Me._lblKNo3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo3_6.Size = New System.Drawing.Size(197, 17)
        Me._lblKNo3_6.TabIndex = 45
        Me._lblKNo3_6.Text = "M ：１人当りの         発生量"
        '
        '_lblKNo3_3
        '
        Me._lblKNo3_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo3_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo3_3.Location = New System.Drawing.Point(240, 80)
        Me._lblKNo3_3.Name = "_lblKNo3_3"
        Me._lblKNo3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo3_3.Size = New System.Drawing.Size(145, 17)
        Me._lblKNo3_3.TabIndex = 44
        Me._lblKNo3_3.Text = "室内         許容濃度"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(392, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(134, 21)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "( 0.0001 ～ 0.1 )"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(392, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(142, 21)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "( 0.001 ～ 0.005 )"
        '
        '_lblKNo3_11
        '
        Me._lblKNo3_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo3_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo3_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo3_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo3_11.Location = New System.Drawing.Point(188, 133)
        Me._lblKNo3_11.Name = "_lblKNo3_11"
        Me._lblKNo3_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo3_11.Size = New System.Drawing.Size(137, 17)
        Me._lblKNo3_11.TabIndex = 41
        Me._lblKNo3_11.Text = "Ａ ：居室の床面積 "
        '
        '_lblKNo3_13
        '
        Me._lblKNo3_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo3_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo3_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo3_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo3_13.Location = New System.Drawing.Point(188, 161)
        Me._lblKNo3_13.Name = "_lblKNo3_13"
        Me._lblKNo3_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo3_13.Size = New System.Drawing.Size(153, 17)
        Me._lblKNo3_13.TabIndex = 40
        Me._lblKNo3_13.Text = "n ：居室の人員密度"
        '
        '_lblKNo3_12
        '
        Me._lblKNo3_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo3_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo3_12.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo3_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo3_12.Location = New System.Drawing.Point(188, 208)
        Me._lblKNo3_12.Name = "_lblKNo3_12"
        Me._lblKNo3_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo3_12.Size = New System.Drawing.Size(117, 17)
        Me._lblKNo3_12.TabIndex = 39
        Me._lblKNo3_12.Text = "Ｑ ：必要換気量"
        '
        '_lblKNo3_14
        '
        Me._lblKNo3_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo3_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo3_14.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo3_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo3_14.Location = New System.Drawing.Point(451, 134)
        Me._lblKNo3_14.Name = "_lblKNo3_14"
        Me._lblKNo3_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo3_14.Size = New System.Drawing.Size(25, 17)
        Me._lblKNo3_14.TabIndex = 38
        Me._lblKNo3_14.Text = "㎡"
        '
        '_lblKNo3_16
        '
        Me._lblKNo3_16.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo3_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo3_16.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo3_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo3_16.Location = New System.Drawing.Point(451, 164)
        Me._lblKNo3_16.Name = "_lblKNo3_16"
        Me._lblKNo3_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo3_16.Size = New System.Drawing.Size(44, 17)
        Me._lblKNo3_16.TabIndex = 37
        Me._lblKNo3_16.Text = "人/㎡"
        '
        'lblV
        '
        Me.lblV.BackColor = System.Drawing.SystemColors.Control
        Me.lblV.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblV.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblV.Location = New System.Drawing.Point(300, 208)
        Me.lblV.Name = "lblV"
        Me.lblV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblV.Size = New System.Drawing.Size(70, 17)
        Me.lblV.TabIndex = 36
        Me.lblV.Text = "000000"
        Me.lblV.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblKNo3_19
        '
        Me._lblKNo3_19.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo3_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo3_19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo3_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo3_19.Location = New System.Drawing.Point(188, 60)
        Me._lblKNo3_19.Name = "_lblKNo3_19"
        Me._lblKNo3_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo3_19.Size = New System.Drawing.Size(161, 17)
        Me._lblKNo3_19.TabIndex = 35
        Me._lblKNo3_19.Text = "Ｋ ：定常状態における"
        '
        '_lblKNo3_4
        '
        Me._lblKNo3_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblKNo3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKNo3_4.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblKNo3_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKNo3_4.Location = New System.Drawing.Point(200, 178)
        Me._lblKNo3_4.Name = "_lblKNo3_4"
        Me._lblKNo3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKNo3_4.Size = New System.Drawing.Size(53, 17)
        Me._lblKNo3_4.TabIndex = 34
        Me._lblKNo3_4.Text = "（人数："
        Me._lblKNo3_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblN
        '
        Me.lblN.BackColor = System.Drawing.SystemColors.Control
        Me.lblN.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblN.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblN.Location = New System.Drawing.Point(252, 178)
        Me.lblN.Name = "lblN"
        Me.lblN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblN.Size = New System.Drawing.Size(43, 17)
        Me.lblN.TabIndex = 33
        Me.lblN.Text = "0000"
        Me.lblN.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(300, 178)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(33, 17)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "人）"
        '
        'lblA
        '
        Me.lblA.BackColor = System.Drawing.SystemColors.Control
        Me.lblA.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblA.Location = New System.Drawing.Point(380, 134)
        Me.lblA.Name = "lblA"
        Me.lblA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblA.Size = New System.Drawing.Size(61, 17)
        Me.lblA.TabIndex = 31
        Me.lblA.Text = "0000.0"
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(392, 184)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(125, 17)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "( 0.01 ～ 9.99 )"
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
        Me.cmdOK.TabIndex = 8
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
        Me.cmdCANCEL.TabIndex = 9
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
        Me.stbHeading.Size = New System.Drawing.Size(586, 22)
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
        'frmKankiNo3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(586, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.stbHeading)
        Me.Controls.Add(Me.lblMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(71, 105)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKankiNo3"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算　［ＣＯ2濃度による場合］"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me._picUNIT_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picUNIT_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picCO2_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picCO2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picCO2_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_0.ResumeLayout(False)
        Me._fraV_0.PerformLayout()
        CType(Me._picUNIT_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._fraV_1.ResumeLayout(False)
        Me._fraV_1.PerformLayout()
        CType(Me._picUNIT_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.stbHeading.ResumeLayout(False)
        Me.stbHeading.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
