<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMInpKeitoSDUChild
#Region "Windows フォーム デザイナで必要です。"
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents cmdRefMech As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents txtKeitouKigou As System.Windows.Forms.TextBox
    Public WithEvents txtKeitouMeisyou As System.Windows.Forms.TextBox
    Public WithEvents _optKind_3 As System.Windows.Forms.RadioButton
    Public WithEvents _optKind_13 As System.Windows.Forms.RadioButton
    Public WithEvents _optKind_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optKind_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optKind_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optKind_6 As System.Windows.Forms.RadioButton
    Public WithEvents _optKind_5 As System.Windows.Forms.RadioButton
    Public WithEvents _optKind_4 As System.Windows.Forms.RadioButton
    Public WithEvents _optKind_10 As System.Windows.Forms.RadioButton
    Public WithEvents _optKind_9 As System.Windows.Forms.RadioButton
    Public WithEvents _optKind_8 As System.Windows.Forms.RadioButton
    Public WithEvents _optKind_7 As System.Windows.Forms.RadioButton
    Public WithEvents _optKind_12 As System.Windows.Forms.RadioButton
    Public WithEvents _optKind_11 As System.Windows.Forms.RadioButton
    Public WithEvents _fraKind_0 As System.Windows.Forms.GroupBox
    Public WithEvents _fraKind_1 As System.Windows.Forms.GroupBox
    Public WithEvents _fraKind_3 As System.Windows.Forms.GroupBox
    Public WithEvents _fraKind_2 As System.Windows.Forms.GroupBox
    Public WithEvents _lblInpKeito_4 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents _lblInpKeito_0 As System.Windows.Forms.Label
    Public WithEvents _lblInpKeito_1 As System.Windows.Forms.Label
    Public WithEvents _lblInpKeito_2 As System.Windows.Forms.Label
    Public WithEvents lblSyukei As System.Windows.Forms.Label
    Public WithEvents _lblInpKeito_3 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents txtKeitouMeisyouBak As System.Windows.Forms.TextBox
    Public WithEvents txtKeitouKigouBak As System.Windows.Forms.TextBox
    Public WithEvents txtOptSwitch As System.Windows.Forms.TextBox
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.lblDOndText = New System.Windows.Forms.Label()
        Me.lblDOndTitle = New System.Windows.Forms.Label()
        Me.cmdRefMech = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.txtKeitouKigou = New System.Windows.Forms.TextBox()
        Me.txtKeitouMeisyou = New System.Windows.Forms.TextBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._optKind_1 = New System.Windows.Forms.RadioButton()
        Me._chkDaiondo_0 = New System.Windows.Forms.CheckBox()
        Me._optKind_4 = New System.Windows.Forms.RadioButton()
        Me._optKind_2 = New System.Windows.Forms.RadioButton()
        Me._optKind_0 = New System.Windows.Forms.RadioButton()
        Me._chkDaiondo_1 = New System.Windows.Forms.CheckBox()
        Me._optKind_3 = New System.Windows.Forms.RadioButton()
        Me._optKind_13 = New System.Windows.Forms.RadioButton()
        Me._optKind_6 = New System.Windows.Forms.RadioButton()
        Me._optKind_5 = New System.Windows.Forms.RadioButton()
        Me._optKind_10 = New System.Windows.Forms.RadioButton()
        Me._optKind_9 = New System.Windows.Forms.RadioButton()
        Me._optKind_8 = New System.Windows.Forms.RadioButton()
        Me._optKind_7 = New System.Windows.Forms.RadioButton()
        Me._optKind_12 = New System.Windows.Forms.RadioButton()
        Me._optKind_11 = New System.Windows.Forms.RadioButton()
        Me._fraKind_0 = New System.Windows.Forms.GroupBox()
        Me._fraKind_1 = New System.Windows.Forms.GroupBox()
        Me._fraKind_3 = New System.Windows.Forms.GroupBox()
        Me._chkHeiyo_1 = New System.Windows.Forms.CheckBox()
        Me._fraKind_2 = New System.Windows.Forms.GroupBox()
        Me._chkHeiyo_0 = New System.Windows.Forms.CheckBox()
        Me._lblInpKeito_4 = New System.Windows.Forms.Label()
        Me._lblInpKeito_0 = New System.Windows.Forms.Label()
        Me._lblInpKeito_1 = New System.Windows.Forms.Label()
        Me._lblInpKeito_2 = New System.Windows.Forms.Label()
        Me.lblSyukei = New System.Windows.Forms.Label()
        Me._lblInpKeito_3 = New System.Windows.Forms.Label()
        Me.txtKeitouMeisyouBak = New System.Windows.Forms.TextBox()
        Me.txtKeitouKigouBak = New System.Windows.Forms.TextBox()
        Me.txtOptSwitch = New System.Windows.Forms.TextBox()
        Me.Picture1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me._fraKind_3.SuspendLayout()
        Me._fraKind_2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.lblDOndText)
        Me.Picture1.Controls.Add(Me.lblDOndTitle)
        Me.Picture1.Controls.Add(Me.cmdRefMech)
        Me.Picture1.Controls.Add(Me.cmdOK)
        Me.Picture1.Controls.Add(Me.cmdCANCEL)
        Me.Picture1.Controls.Add(Me.txtKeitouKigou)
        Me.Picture1.Controls.Add(Me.txtKeitouMeisyou)
        Me.Picture1.Controls.Add(Me.Frame1)
        Me.Picture1.Controls.Add(Me._lblInpKeito_0)
        Me.Picture1.Controls.Add(Me._lblInpKeito_1)
        Me.Picture1.Controls.Add(Me._lblInpKeito_2)
        Me.Picture1.Controls.Add(Me.lblSyukei)
        Me.Picture1.Controls.Add(Me._lblInpKeito_3)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(4, 3)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(569, 358)
        Me.Picture1.TabIndex = 0
        '
        'lblDOndText
        '
        Me.lblDOndText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDOndText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDOndText.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDOndText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDOndText.Location = New System.Drawing.Point(457, 3)
        Me.lblDOndText.Name = "lblDOndText"
        Me.lblDOndText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDOndText.Size = New System.Drawing.Size(102, 16)
        Me.lblDOndText.TabIndex = 32
        Me.lblDOndText.Text = "大温度差"
        Me.lblDOndText.Visible = False
        '
        'lblDOndTitle
        '
        Me.lblDOndTitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblDOndTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDOndTitle.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDOndTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDOndTitle.Location = New System.Drawing.Point(395, 3)
        Me.lblDOndTitle.Name = "lblDOndTitle"
        Me.lblDOndTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDOndTitle.Size = New System.Drawing.Size(65, 16)
        Me.lblDOndTitle.TabIndex = 31
        Me.lblDOndTitle.Text = "温度差："
        Me.lblDOndTitle.Visible = False
        '
        'cmdRefMech
        '
        Me.cmdRefMech.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRefMech.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRefMech.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdRefMech.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRefMech.Location = New System.Drawing.Point(400, 20)
        Me.cmdRefMech.Name = "cmdRefMech"
        Me.cmdRefMech.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRefMech.Size = New System.Drawing.Size(153, 25)
        Me.cmdRefMech.TabIndex = 8
        Me.cmdRefMech.Text = "MECHの系統参照"
        Me.cmdRefMech.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(332, 327)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 29
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(412, 327)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 30
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'txtKeitouKigou
        '
        Me.txtKeitouKigou.AcceptsReturn = True
        Me.txtKeitouKigou.BackColor = System.Drawing.SystemColors.Window
        Me.txtKeitouKigou.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKeitouKigou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKeitouKigou.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKeitouKigou.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKeitouKigou.Location = New System.Drawing.Point(88, 0)
        Me.txtKeitouKigou.MaxLength = 10
        Me.txtKeitouKigou.Name = "txtKeitouKigou"
        Me.txtKeitouKigou.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKeitouKigou.Size = New System.Drawing.Size(93, 22)
        Me.txtKeitouKigou.TabIndex = 2
        '
        'txtKeitouMeisyou
        '
        Me.txtKeitouMeisyou.AcceptsReturn = True
        Me.txtKeitouMeisyou.BackColor = System.Drawing.SystemColors.Window
        Me.txtKeitouMeisyou.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKeitouMeisyou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKeitouMeisyou.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKeitouMeisyou.Location = New System.Drawing.Point(88, 24)
        Me.txtKeitouMeisyou.MaxLength = 20
        Me.txtKeitouMeisyou.Name = "txtKeitouMeisyou"
        Me.txtKeitouMeisyou.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKeitouMeisyou.Size = New System.Drawing.Size(173, 22)
        Me.txtKeitouMeisyou.TabIndex = 5
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._optKind_1)
        Me.Frame1.Controls.Add(Me._chkDaiondo_0)
        Me.Frame1.Controls.Add(Me._optKind_4)
        Me.Frame1.Controls.Add(Me._optKind_2)
        Me.Frame1.Controls.Add(Me._optKind_0)
        Me.Frame1.Controls.Add(Me._chkDaiondo_1)
        Me.Frame1.Controls.Add(Me._optKind_3)
        Me.Frame1.Controls.Add(Me._optKind_13)
        Me.Frame1.Controls.Add(Me._optKind_6)
        Me.Frame1.Controls.Add(Me._optKind_5)
        Me.Frame1.Controls.Add(Me._optKind_10)
        Me.Frame1.Controls.Add(Me._optKind_9)
        Me.Frame1.Controls.Add(Me._optKind_8)
        Me.Frame1.Controls.Add(Me._optKind_7)
        Me.Frame1.Controls.Add(Me._optKind_12)
        Me.Frame1.Controls.Add(Me._optKind_11)
        Me.Frame1.Controls.Add(Me._fraKind_0)
        Me.Frame1.Controls.Add(Me._fraKind_1)
        Me.Frame1.Controls.Add(Me._fraKind_3)
        Me.Frame1.Controls.Add(Me._fraKind_2)
        Me.Frame1.Controls.Add(Me._lblInpKeito_4)
        Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(4, 71)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(560, 60)
        Me.Frame1.TabIndex = 9
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "集計方法は以下から選択してください"
        '
        '_optKind_1
        '
        Me._optKind_1.BackColor = System.Drawing.SystemColors.Control
        Me._optKind_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKind_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKind_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKind_1.Location = New System.Drawing.Point(29, 24)
        Me._optKind_1.Name = "_optKind_1"
        Me._optKind_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKind_1.Size = New System.Drawing.Size(168, 18)
        Me._optKind_1.TabIndex = 12
        Me._optKind_1.TabStop = True
        Me._optKind_1.Text = "ユニット形空気調和機"
        Me._optKind_1.UseVisualStyleBackColor = False
        '
        '_chkDaiondo_0
        '
        Me._chkDaiondo_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkDaiondo_0.Location = New System.Drawing.Point(166, 52)
        Me._chkDaiondo_0.Name = "_chkDaiondo_0"
        Me._chkDaiondo_0.Size = New System.Drawing.Size(196, 19)
        Me._chkDaiondo_0.TabIndex = 14
        Me._chkDaiondo_0.Text = "大温度差を使用"
        Me._chkDaiondo_0.UseVisualStyleBackColor = True
        Me._chkDaiondo_0.Visible = False
        '
        '_optKind_4
        '
        Me._optKind_4.BackColor = System.Drawing.SystemColors.Control
        Me._optKind_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKind_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKind_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKind_4.Location = New System.Drawing.Point(32, 183)
        Me._optKind_4.Name = "_optKind_4"
        Me._optKind_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKind_4.Size = New System.Drawing.Size(109, 18)
        Me._optKind_4.TabIndex = 16
        Me._optKind_4.TabStop = True
        Me._optKind_4.Text = "空冷式"
        Me._optKind_4.UseVisualStyleBackColor = False
        '
        '_optKind_2
        '
        Me._optKind_2.BackColor = System.Drawing.SystemColors.Control
        Me._optKind_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKind_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKind_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKind_2.Location = New System.Drawing.Point(77, 51)
        Me._optKind_2.Name = "_optKind_2"
        Me._optKind_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKind_2.Size = New System.Drawing.Size(120, 18)
        Me._optKind_2.TabIndex = 13
        Me._optKind_2.TabStop = True
        Me._optKind_2.Text = "外気処理用"
        Me._optKind_2.UseVisualStyleBackColor = False
        Me._optKind_2.Visible = False
        '
        '_optKind_0
        '
        Me._optKind_0.BackColor = System.Drawing.SystemColors.Control
        Me._optKind_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKind_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKind_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKind_0.Location = New System.Drawing.Point(23, 51)
        Me._optKind_0.Name = "_optKind_0"
        Me._optKind_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKind_0.Size = New System.Drawing.Size(95, 18)
        Me._optKind_0.TabIndex = 11
        Me._optKind_0.TabStop = True
        Me._optKind_0.Text = "暖房専用"
        Me._optKind_0.UseVisualStyleBackColor = False
        Me._optKind_0.Visible = False
        '
        '_chkDaiondo_1
        '
        Me._chkDaiondo_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkDaiondo_1.Location = New System.Drawing.Point(334, 49)
        Me._chkDaiondo_1.Name = "_chkDaiondo_1"
        Me._chkDaiondo_1.Size = New System.Drawing.Size(196, 19)
        Me._chkDaiondo_1.TabIndex = 28
        Me._chkDaiondo_1.Text = "大温度差を使用"
        Me._chkDaiondo_1.UseVisualStyleBackColor = True
        Me._chkDaiondo_1.Visible = False
        '
        '_optKind_3
        '
        Me._optKind_3.BackColor = System.Drawing.SystemColors.Control
        Me._optKind_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKind_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKind_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKind_3.Location = New System.Drawing.Point(154, 188)
        Me._optKind_3.Name = "_optKind_3"
        Me._optKind_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKind_3.Size = New System.Drawing.Size(109, 18)
        Me._optKind_3.TabIndex = 15
        Me._optKind_3.TabStop = True
        Me._optKind_3.Text = "水冷式"
        Me._optKind_3.UseVisualStyleBackColor = False
        Me._optKind_3.Visible = False
        '
        '_optKind_13
        '
        Me._optKind_13.BackColor = System.Drawing.SystemColors.Control
        Me._optKind_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKind_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKind_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKind_13.Location = New System.Drawing.Point(293, 24)
        Me._optKind_13.Name = "_optKind_13"
        Me._optKind_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKind_13.Size = New System.Drawing.Size(201, 18)
        Me._optKind_13.TabIndex = 27
        Me._optKind_13.TabStop = True
        Me._optKind_13.Text = "ファンコイルユニット"
        Me._optKind_13.UseVisualStyleBackColor = False
        '
        '_optKind_6
        '
        Me._optKind_6.BackColor = System.Drawing.SystemColors.Control
        Me._optKind_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKind_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKind_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKind_6.Location = New System.Drawing.Point(32, 221)
        Me._optKind_6.Name = "_optKind_6"
        Me._optKind_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKind_6.Size = New System.Drawing.Size(238, 18)
        Me._optKind_6.TabIndex = 18
        Me._optKind_6.TabStop = True
        Me._optKind_6.Text = "空気熱源ﾋｰﾄﾎﾟﾝﾌﾟ（圧縮機屋外）"
        Me._optKind_6.UseVisualStyleBackColor = False
        '
        '_optKind_5
        '
        Me._optKind_5.BackColor = System.Drawing.SystemColors.Control
        Me._optKind_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKind_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKind_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKind_5.Location = New System.Drawing.Point(32, 202)
        Me._optKind_5.Name = "_optKind_5"
        Me._optKind_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKind_5.Size = New System.Drawing.Size(238, 18)
        Me._optKind_5.TabIndex = 17
        Me._optKind_5.TabStop = True
        Me._optKind_5.Text = "空気熱源ﾋｰﾄﾎﾟﾝﾌﾟ（圧縮機屋内）"
        Me._optKind_5.UseVisualStyleBackColor = False
        '
        '_optKind_10
        '
        Me._optKind_10.BackColor = System.Drawing.SystemColors.Control
        Me._optKind_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKind_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKind_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKind_10.Location = New System.Drawing.Point(309, 123)
        Me._optKind_10.Name = "_optKind_10"
        Me._optKind_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKind_10.Size = New System.Drawing.Size(236, 18)
        Me._optKind_10.TabIndex = 23
        Me._optKind_10.TabStop = True
        Me._optKind_10.Text = "空気熱源ﾋｰﾄﾎﾟﾝﾌﾟ（圧縮機屋外）"
        Me._optKind_10.UseVisualStyleBackColor = False
        '
        '_optKind_9
        '
        Me._optKind_9.BackColor = System.Drawing.SystemColors.Control
        Me._optKind_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKind_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKind_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKind_9.Location = New System.Drawing.Point(309, 105)
        Me._optKind_9.Name = "_optKind_9"
        Me._optKind_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKind_9.Size = New System.Drawing.Size(236, 18)
        Me._optKind_9.TabIndex = 22
        Me._optKind_9.TabStop = True
        Me._optKind_9.Text = "空気熱源ﾋｰﾄﾎﾟﾝﾌﾟ（圧縮機屋内）"
        Me._optKind_9.UseVisualStyleBackColor = False
        '
        '_optKind_8
        '
        Me._optKind_8.BackColor = System.Drawing.SystemColors.Control
        Me._optKind_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKind_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKind_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKind_8.Location = New System.Drawing.Point(309, 86)
        Me._optKind_8.Name = "_optKind_8"
        Me._optKind_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKind_8.Size = New System.Drawing.Size(109, 18)
        Me._optKind_8.TabIndex = 21
        Me._optKind_8.TabStop = True
        Me._optKind_8.Text = "空冷式"
        Me._optKind_8.UseVisualStyleBackColor = False
        '
        '_optKind_7
        '
        Me._optKind_7.BackColor = System.Drawing.SystemColors.Control
        Me._optKind_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKind_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKind_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKind_7.Location = New System.Drawing.Point(429, 89)
        Me._optKind_7.Name = "_optKind_7"
        Me._optKind_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKind_7.Size = New System.Drawing.Size(109, 18)
        Me._optKind_7.TabIndex = 20
        Me._optKind_7.TabStop = True
        Me._optKind_7.Text = "水冷式"
        Me._optKind_7.UseVisualStyleBackColor = False
        Me._optKind_7.Visible = False
        '
        '_optKind_12
        '
        Me._optKind_12.BackColor = System.Drawing.SystemColors.Control
        Me._optKind_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKind_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKind_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKind_12.Location = New System.Drawing.Point(309, 206)
        Me._optKind_12.Name = "_optKind_12"
        Me._optKind_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKind_12.Size = New System.Drawing.Size(201, 18)
        Me._optKind_12.TabIndex = 26
        Me._optKind_12.TabStop = True
        Me._optKind_12.Text = "ＧＨＰ（内燃機関駆動形）"
        Me._optKind_12.UseVisualStyleBackColor = False
        '
        '_optKind_11
        '
        Me._optKind_11.BackColor = System.Drawing.SystemColors.Control
        Me._optKind_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKind_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKind_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKind_11.Location = New System.Drawing.Point(309, 187)
        Me._optKind_11.Name = "_optKind_11"
        Me._optKind_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKind_11.Size = New System.Drawing.Size(201, 18)
        Me._optKind_11.TabIndex = 25
        Me._optKind_11.TabStop = True
        Me._optKind_11.Text = "ＥＨＰ（電動機駆動形）"
        Me._optKind_11.UseVisualStyleBackColor = False
        '
        '_fraKind_0
        '
        Me._fraKind_0.BackColor = System.Drawing.SystemColors.Control
        Me._fraKind_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraKind_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraKind_0.Location = New System.Drawing.Point(16, 79)
        Me._fraKind_0.Name = "_fraKind_0"
        Me._fraKind_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraKind_0.Size = New System.Drawing.Size(257, 42)
        Me._fraKind_0.TabIndex = 10
        Me._fraKind_0.TabStop = False
        Me._fraKind_0.Text = "ユニット形空気調和機（FCU併用）"
        Me._fraKind_0.Visible = False
        '
        '_fraKind_1
        '
        Me._fraKind_1.BackColor = System.Drawing.SystemColors.Control
        Me._fraKind_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraKind_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraKind_1.Location = New System.Drawing.Point(16, 169)
        Me._fraKind_1.Name = "_fraKind_1"
        Me._fraKind_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraKind_1.Size = New System.Drawing.Size(257, 73)
        Me._fraKind_1.TabIndex = 14
        Me._fraKind_1.TabStop = False
        Me._fraKind_1.Text = "パｯｹｰジ形空気調和機（系統で１台）"
        '
        '_fraKind_3
        '
        Me._fraKind_3.BackColor = System.Drawing.SystemColors.Control
        Me._fraKind_3.Controls.Add(Me._chkHeiyo_1)
        Me._fraKind_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraKind_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraKind_3.Location = New System.Drawing.Point(293, 169)
        Me._fraKind_3.Name = "_fraKind_3"
        Me._fraKind_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraKind_3.Size = New System.Drawing.Size(262, 77)
        Me._fraKind_3.TabIndex = 24
        Me._fraKind_3.TabStop = False
        Me._fraKind_3.Text = "マルチパッケージ形空気調和機"
        '
        '_chkHeiyo_1
        '
        Me._chkHeiyo_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkHeiyo_1.Location = New System.Drawing.Point(34, 56)
        Me._chkHeiyo_1.Name = "_chkHeiyo_1"
        Me._chkHeiyo_1.Size = New System.Drawing.Size(196, 18)
        Me._chkHeiyo_1.TabIndex = 1
        Me._chkHeiyo_1.Text = "外調機にユニット形を併用"
        Me._chkHeiyo_1.UseVisualStyleBackColor = True
        '
        '_fraKind_2
        '
        Me._fraKind_2.BackColor = System.Drawing.SystemColors.Control
        Me._fraKind_2.Controls.Add(Me._chkHeiyo_0)
        Me._fraKind_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fraKind_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraKind_2.Location = New System.Drawing.Point(293, 72)
        Me._fraKind_2.Name = "_fraKind_2"
        Me._fraKind_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraKind_2.Size = New System.Drawing.Size(262, 94)
        Me._fraKind_2.TabIndex = 19
        Me._fraKind_2.TabStop = False
        Me._fraKind_2.Text = "パｯｹｰジ形空気調和機（各室に設置）"
        '
        '_chkHeiyo_0
        '
        Me._chkHeiyo_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkHeiyo_0.Location = New System.Drawing.Point(34, 71)
        Me._chkHeiyo_0.Name = "_chkHeiyo_0"
        Me._chkHeiyo_0.Size = New System.Drawing.Size(196, 19)
        Me._chkHeiyo_0.TabIndex = 0
        Me._chkHeiyo_0.Text = "外調機にユニット形を併用"
        Me._chkHeiyo_0.UseVisualStyleBackColor = True
        '
        '_lblInpKeito_4
        '
        Me._lblInpKeito_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblInpKeito_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInpKeito_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblInpKeito_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblInpKeito_4.Location = New System.Drawing.Point(167, 29)
        Me._lblInpKeito_4.Name = "_lblInpKeito_4"
        Me._lblInpKeito_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInpKeito_4.Size = New System.Drawing.Size(233, 17)
        Me._lblInpKeito_4.TabIndex = 28
        Me._lblInpKeito_4.Text = "集計方法は修正できません。"
        Me._lblInpKeito_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblInpKeito_4.Visible = False
        '
        '_lblInpKeito_0
        '
        Me._lblInpKeito_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblInpKeito_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInpKeito_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblInpKeito_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblInpKeito_0.Location = New System.Drawing.Point(8, 2)
        Me._lblInpKeito_0.Name = "_lblInpKeito_0"
        Me._lblInpKeito_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInpKeito_0.Size = New System.Drawing.Size(69, 17)
        Me._lblInpKeito_0.TabIndex = 1
        Me._lblInpKeito_0.Text = "系統記号"
        Me._lblInpKeito_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblInpKeito_1
        '
        Me._lblInpKeito_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblInpKeito_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInpKeito_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblInpKeito_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblInpKeito_1.Location = New System.Drawing.Point(8, 26)
        Me._lblInpKeito_1.Name = "_lblInpKeito_1"
        Me._lblInpKeito_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInpKeito_1.Size = New System.Drawing.Size(69, 17)
        Me._lblInpKeito_1.TabIndex = 4
        Me._lblInpKeito_1.Text = "系統名称"
        Me._lblInpKeito_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblInpKeito_2
        '
        Me._lblInpKeito_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblInpKeito_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInpKeito_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblInpKeito_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblInpKeito_2.Location = New System.Drawing.Point(8, 50)
        Me._lblInpKeito_2.Name = "_lblInpKeito_2"
        Me._lblInpKeito_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInpKeito_2.Size = New System.Drawing.Size(69, 17)
        Me._lblInpKeito_2.TabIndex = 6
        Me._lblInpKeito_2.Text = "集計方法"
        Me._lblInpKeito_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSyukei
        '
        Me.lblSyukei.BackColor = System.Drawing.SystemColors.Control
        Me.lblSyukei.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSyukei.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSyukei.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyukei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSyukei.Location = New System.Drawing.Point(88, 48)
        Me.lblSyukei.Name = "lblSyukei"
        Me.lblSyukei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSyukei.Size = New System.Drawing.Size(406, 20)
        Me.lblSyukei.TabIndex = 7
        '
        '_lblInpKeito_3
        '
        Me._lblInpKeito_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblInpKeito_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInpKeito_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblInpKeito_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblInpKeito_3.Location = New System.Drawing.Point(196, 2)
        Me._lblInpKeito_3.Name = "_lblInpKeito_3"
        Me._lblInpKeito_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInpKeito_3.Size = New System.Drawing.Size(160, 17)
        Me._lblInpKeito_3.TabIndex = 3
        Me._lblInpKeito_3.Text = "（半角英数字記号のみ）"
        '
        'txtKeitouMeisyouBak
        '
        Me.txtKeitouMeisyouBak.AcceptsReturn = True
        Me.txtKeitouMeisyouBak.BackColor = System.Drawing.SystemColors.Window
        Me.txtKeitouMeisyouBak.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKeitouMeisyouBak.Enabled = False
        Me.txtKeitouMeisyouBak.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKeitouMeisyouBak.Location = New System.Drawing.Point(152, 348)
        Me.txtKeitouMeisyouBak.MaxLength = 0
        Me.txtKeitouMeisyouBak.Name = "txtKeitouMeisyouBak"
        Me.txtKeitouMeisyouBak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKeitouMeisyouBak.Size = New System.Drawing.Size(129, 19)
        Me.txtKeitouMeisyouBak.TabIndex = 32
        Me.txtKeitouMeisyouBak.TabStop = False
        Me.txtKeitouMeisyouBak.Text = "txtKeitouMeisyouBak"
        Me.txtKeitouMeisyouBak.Visible = False
        '
        'txtKeitouKigouBak
        '
        Me.txtKeitouKigouBak.AcceptsReturn = True
        Me.txtKeitouKigouBak.BackColor = System.Drawing.SystemColors.Window
        Me.txtKeitouKigouBak.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKeitouKigouBak.Enabled = False
        Me.txtKeitouKigouBak.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKeitouKigouBak.Location = New System.Drawing.Point(20, 348)
        Me.txtKeitouKigouBak.MaxLength = 0
        Me.txtKeitouKigouBak.Name = "txtKeitouKigouBak"
        Me.txtKeitouKigouBak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKeitouKigouBak.Size = New System.Drawing.Size(129, 19)
        Me.txtKeitouKigouBak.TabIndex = 31
        Me.txtKeitouKigouBak.TabStop = False
        Me.txtKeitouKigouBak.Text = "txtKeitouKigouBak"
        Me.txtKeitouKigouBak.Visible = False
        '
        'txtOptSwitch
        '
        Me.txtOptSwitch.AcceptsReturn = True
        Me.txtOptSwitch.BackColor = System.Drawing.SystemColors.Window
        Me.txtOptSwitch.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOptSwitch.Enabled = False
        Me.txtOptSwitch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOptSwitch.Location = New System.Drawing.Point(284, 348)
        Me.txtOptSwitch.MaxLength = 0
        Me.txtOptSwitch.Name = "txtOptSwitch"
        Me.txtOptSwitch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOptSwitch.Size = New System.Drawing.Size(129, 19)
        Me.txtOptSwitch.TabIndex = 33
        Me.txtOptSwitch.TabStop = False
        Me.txtOptSwitch.Text = "txtOptSwitch"
        Me.txtOptSwitch.Visible = False
        '
        'frmMInpKeitoSDUChild
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(589, 380)
        Me.ControlBox = False
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.txtKeitouMeisyouBak)
        Me.Controls.Add(Me.txtKeitouKigouBak)
        Me.Controls.Add(Me.txtOptSwitch)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(103, 144)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMInpKeitoSDUChild"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "空調機器の算定 [系統情報の入力]"
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me._fraKind_3.ResumeLayout(False)
        Me._fraKind_2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _chkHeiyo_0 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkHeiyo_1 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkDaiondo_0 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkDaiondo_1 As System.Windows.Forms.CheckBox
    Public WithEvents lblDOndTitle As System.Windows.Forms.Label
    Public WithEvents lblDOndText As System.Windows.Forms.Label
#End Region 
End Class
