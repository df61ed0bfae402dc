<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSUPPORT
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
    Public WithEvents txtSupport As System.Windows.Forms.TextBox
    Public WithEvents cmdEND As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtSupport = New System.Windows.Forms.TextBox()
        Me.cmdEND = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtSupport
        '
        Me.txtSupport.BackColor = System.Drawing.SystemColors.Window
        Me.txtSupport.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSupport.Location = New System.Drawing.Point(8, 8)
        Me.txtSupport.Multiline = True
        Me.txtSupport.Name = "txtSupport"
        Me.txtSupport.ReadOnly = True
        Me.txtSupport.Size = New System.Drawing.Size(409, 97)
        Me.txtSupport.TabIndex = 1
        Me.txtSupport.TabStop = False
        '
        'cmdEND
        '
        Me.cmdEND.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEND.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdEND.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdEND.Location = New System.Drawing.Point(336, 113)
        Me.cmdEND.Name = "cmdEND"
        Me.cmdEND.Size = New System.Drawing.Size(81, 25)
        Me.cmdEND.TabIndex = 0
        Me.cmdEND.Text = "閉じる"
        Me.cmdEND.UseVisualStyleBackColor = False
        '
        'frmSUPPORT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdEND
        Me.ClientSize = New System.Drawing.Size(425, 146)
        Me.Controls.Add(Me.txtSupport)
        Me.Controls.Add(Me.cmdEND)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSUPPORT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "サポート情報"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
