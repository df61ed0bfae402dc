<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmACPSuisetDialog
#Region "Windows フォーム デザイナーで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()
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
    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _optKeisiki_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optKeisiki_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents _optHeater_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optHeater_3 As System.Windows.Forms.RadioButton
    Public WithEvents _optHeater_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optHeater_2 As System.Windows.Forms.RadioButton
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents _cmdCANCEL_0 As System.Windows.Forms.Button
    Public WithEvents _cmdOK_0 As System.Windows.Forms.Button
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._optKeisiki_1 = New System.Windows.Forms.RadioButton()
        Me._optKeisiki_0 = New System.Windows.Forms.RadioButton()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me._optHeater_1 = New System.Windows.Forms.RadioButton()
        Me._optHeater_3 = New System.Windows.Forms.RadioButton()
        Me._optHeater_0 = New System.Windows.Forms.RadioButton()
        Me._optHeater_2 = New System.Windows.Forms.RadioButton()
        Me._cmdCANCEL_0 = New System.Windows.Forms.Button()
        Me._cmdOK_0 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Frame3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Frame1)
        Me.Frame3.Controls.Add(Me.Frame2)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(28, 0)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(233, 153)
        Me.Frame3.TabIndex = 0
        Me.Frame3.TabStop = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._optKeisiki_1)
        Me.Frame1.Controls.Add(Me._optKeisiki_0)
        Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(24, 16)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(185, 61)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "形  式"
        '
        '_optKeisiki_1
        '
        Me._optKeisiki_1.BackColor = System.Drawing.SystemColors.Control
        Me._optKeisiki_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKeisiki_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKeisiki_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKeisiki_1.Location = New System.Drawing.Point(32, 35)
        Me._optKeisiki_1.Name = "_optKeisiki_1"
        Me._optKeisiki_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKeisiki_1.Size = New System.Drawing.Size(113, 21)
        Me._optKeisiki_1.TabIndex = 3
        Me._optKeisiki_1.TabStop = True
        Me._optKeisiki_1.Text = "床置ダクト形"
        Me._optKeisiki_1.UseVisualStyleBackColor = False
        '
        '_optKeisiki_0
        '
        Me._optKeisiki_0.BackColor = System.Drawing.SystemColors.Control
        Me._optKeisiki_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKeisiki_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optKeisiki_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKeisiki_0.Location = New System.Drawing.Point(32, 16)
        Me._optKeisiki_0.Name = "_optKeisiki_0"
        Me._optKeisiki_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKeisiki_0.Size = New System.Drawing.Size(105, 21)
        Me._optKeisiki_0.TabIndex = 2
        Me._optKeisiki_0.TabStop = True
        Me._optKeisiki_0.Text = "床置直吹形"
        Me._optKeisiki_0.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me._optHeater_1)
        Me.Frame2.Controls.Add(Me._optHeater_3)
        Me.Frame2.Controls.Add(Me._optHeater_0)
        Me.Frame2.Controls.Add(Me._optHeater_2)
        Me.Frame2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(24, 80)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(185, 61)
        Me.Frame2.TabIndex = 4
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "ヒーターの有無"
        '
        '_optHeater_1
        '
        Me._optHeater_1.BackColor = System.Drawing.SystemColors.Control
        Me._optHeater_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optHeater_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optHeater_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optHeater_1.Location = New System.Drawing.Point(32, 35)
        Me._optHeater_1.Name = "_optHeater_1"
        Me._optHeater_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optHeater_1.Size = New System.Drawing.Size(73, 21)
        Me._optHeater_1.TabIndex = 6
        Me._optHeater_1.TabStop = True
        Me._optHeater_1.Text = "温水"
        Me._optHeater_1.UseVisualStyleBackColor = False
        '
        '_optHeater_3
        '
        Me._optHeater_3.BackColor = System.Drawing.SystemColors.Control
        Me._optHeater_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optHeater_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optHeater_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optHeater_3.Location = New System.Drawing.Point(108, 35)
        Me._optHeater_3.Name = "_optHeater_3"
        Me._optHeater_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optHeater_3.Size = New System.Drawing.Size(69, 21)
        Me._optHeater_3.TabIndex = 8
        Me._optHeater_3.TabStop = True
        Me._optHeater_3.Text = "蒸気"
        Me._optHeater_3.UseVisualStyleBackColor = False
        '
        '_optHeater_0
        '
        Me._optHeater_0.BackColor = System.Drawing.SystemColors.Control
        Me._optHeater_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optHeater_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optHeater_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optHeater_0.Location = New System.Drawing.Point(32, 16)
        Me._optHeater_0.Name = "_optHeater_0"
        Me._optHeater_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optHeater_0.Size = New System.Drawing.Size(73, 21)
        Me._optHeater_0.TabIndex = 5
        Me._optHeater_0.TabStop = True
        Me._optHeater_0.Text = "無"
        Me._optHeater_0.UseVisualStyleBackColor = False
        '
        '_optHeater_2
        '
        Me._optHeater_2.BackColor = System.Drawing.SystemColors.Control
        Me._optHeater_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optHeater_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optHeater_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optHeater_2.Location = New System.Drawing.Point(108, 16)
        Me._optHeater_2.Name = "_optHeater_2"
        Me._optHeater_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optHeater_2.Size = New System.Drawing.Size(69, 21)
        Me._optHeater_2.TabIndex = 7
        Me._optHeater_2.TabStop = True
        Me._optHeater_2.Text = "電気"
        Me._optHeater_2.UseVisualStyleBackColor = False
        '
        '_cmdCANCEL_0
        '
        Me._cmdCANCEL_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdCANCEL_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdCANCEL_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdCANCEL_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdCANCEL_0.Location = New System.Drawing.Point(214, 160)
        Me._cmdCANCEL_0.Name = "_cmdCANCEL_0"
        Me._cmdCANCEL_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdCANCEL_0.Size = New System.Drawing.Size(65, 25)
        Me._cmdCANCEL_0.TabIndex = 10
        Me._cmdCANCEL_0.Text = "ｷｬﾝｾﾙ"
        Me._cmdCANCEL_0.UseVisualStyleBackColor = False
        '
        '_cmdOK_0
        '
        Me._cmdOK_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdOK_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOK_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdOK_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOK_0.Location = New System.Drawing.Point(142, 160)
        Me._cmdOK_0.Name = "_cmdOK_0"
        Me._cmdOK_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOK_0.Size = New System.Drawing.Size(65, 25)
        Me._cmdOK_0.TabIndex = 9
        Me._cmdOK_0.Text = "ＯＫ"
        Me._cmdOK_0.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(4, 210)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(282, 22)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "正式に決定するには詳細画面で行ってください。"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(4, 191)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(247, 19)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "この入力は形番を仮に決めるためです。"
        '
        'frmACPSuisetDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(282, 271)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me._cmdCANCEL_0)
        Me.Controls.Add(Me._cmdOK_0)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(228, 148)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmACPSuisetDialog"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "水冷式　設置形"
        Me.Frame3.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
