<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMUndelGaihi
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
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
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents _optHoui_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optHoui_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optHoui_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optHoui_3 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._optHoui_0 = New System.Windows.Forms.RadioButton()
        Me._optHoui_1 = New System.Windows.Forms.RadioButton()
        Me._optHoui_2 = New System.Windows.Forms.RadioButton()
        Me._optHoui_3 = New System.Windows.Forms.RadioButton()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.Location = New System.Drawing.Point(140, 136)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.Location = New System.Drawing.Point(216, 136)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 6
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._optHoui_0)
        Me.Frame1.Controls.Add(Me._optHoui_1)
        Me.Frame1.Controls.Add(Me._optHoui_2)
        Me.Frame1.Controls.Add(Me._optHoui_3)
        Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(281, 120)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "復活する外皮"
        '
        '_optHoui_0
        '
        Me._optHoui_0.BackColor = System.Drawing.SystemColors.Control
        Me._optHoui_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optHoui_0.Location = New System.Drawing.Point(12, 20)
        Me._optHoui_0.Name = "_optHoui_0"
        Me._optHoui_0.Size = New System.Drawing.Size(261, 23)
        Me._optHoui_0.TabIndex = 1
        Me._optHoui_0.TabStop = True
        Me._optHoui_0.UseVisualStyleBackColor = False
        '
        '_optHoui_1
        '
        Me._optHoui_1.BackColor = System.Drawing.SystemColors.Control
        Me._optHoui_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optHoui_1.Location = New System.Drawing.Point(12, 44)
        Me._optHoui_1.Name = "_optHoui_1"
        Me._optHoui_1.Size = New System.Drawing.Size(261, 23)
        Me._optHoui_1.TabIndex = 2
        Me._optHoui_1.TabStop = True
        Me._optHoui_1.UseVisualStyleBackColor = False
        '
        '_optHoui_2
        '
        Me._optHoui_2.BackColor = System.Drawing.SystemColors.Control
        Me._optHoui_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optHoui_2.Location = New System.Drawing.Point(12, 68)
        Me._optHoui_2.Name = "_optHoui_2"
        Me._optHoui_2.Size = New System.Drawing.Size(261, 23)
        Me._optHoui_2.TabIndex = 3
        Me._optHoui_2.TabStop = True
        Me._optHoui_2.UseVisualStyleBackColor = False
        '
        '_optHoui_3
        '
        Me._optHoui_3.BackColor = System.Drawing.SystemColors.Control
        Me._optHoui_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optHoui_3.Location = New System.Drawing.Point(12, 92)
        Me._optHoui_3.Name = "_optHoui_3"
        Me._optHoui_3.Size = New System.Drawing.Size(261, 23)
        Me._optHoui_3.TabIndex = 4
        Me._optHoui_3.TabStop = True
        Me._optHoui_3.UseVisualStyleBackColor = False
        '
        'frmMUndelGaihi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCANCEL
        Me.ClientSize = New System.Drawing.Size(297, 169)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.Frame1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMUndelGaihi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "外皮の復活"
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
