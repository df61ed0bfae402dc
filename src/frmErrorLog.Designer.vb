<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmErrorLog
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
		Form_Initialize()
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
	Public WithEvents lstErrorLog As System.Windows.Forms.ListBox
	Public WithEvents cmdPRN As System.Windows.Forms.Button
	Public WithEvents cmdEND As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmErrorLog))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lstErrorLog = New System.Windows.Forms.ListBox
        Me.cmdPRN = New System.Windows.Forms.Button
        Me.cmdEND = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lstErrorLog
        '
        Me.lstErrorLog.BackColor = System.Drawing.SystemColors.Window
        Me.lstErrorLog.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstErrorLog.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstErrorLog.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstErrorLog.ItemHeight = 15
        Me.lstErrorLog.Location = New System.Drawing.Point(0, 40)
        Me.lstErrorLog.Name = "lstErrorLog"
        Me.lstErrorLog.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstErrorLog.Size = New System.Drawing.Size(553, 274)
        Me.lstErrorLog.TabIndex = 2
        '
        'cmdPRN
        '
        Me.cmdPRN.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPRN.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPRN.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPRN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPRN.Location = New System.Drawing.Point(380, 8)
        Me.cmdPRN.Name = "cmdPRN"
        Me.cmdPRN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPRN.Size = New System.Drawing.Size(81, 25)
        Me.cmdPRN.TabIndex = 1
        Me.cmdPRN.Text = "印刷"
        Me.cmdPRN.UseVisualStyleBackColor = False
        '
        'cmdEND
        '
        Me.cmdEND.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEND.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEND.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdEND.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEND.Location = New System.Drawing.Point(464, 8)
        Me.cmdEND.Name = "cmdEND"
        Me.cmdEND.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEND.Size = New System.Drawing.Size(81, 25)
        Me.cmdEND.TabIndex = 0
        Me.cmdEND.Text = "閉じる"
        Me.cmdEND.UseVisualStyleBackColor = False
        '
        'frmErrorLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(554, 318)
        Me.Controls.Add(Me.lstErrorLog)
        Me.Controls.Add(Me.cmdPRN)
        Me.Controls.Add(Me.cmdEND)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(93, 241)
        Me.Name = "frmErrorLog"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ｴﾗｰﾒｯｾｰｼﾞ"
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
