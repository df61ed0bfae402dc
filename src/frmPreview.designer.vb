<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreview
#Region "Windows フォーム デザイナによって生成されたコード "
	'フォームが Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
	Public WithEvents Command1 As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Command1 = New System.Windows.Forms.Button()
		Me.CrView1 = New Hos.CnView.CnView()
		Me.SuspendLayout()
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(648, 500)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(89, 24)
		Me.Command1.TabIndex = 1
		Me.Command1.Text = "閉じる"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'CrView1
		'
		Me.CrView1.CausesValidation = False
		Me.CrView1.DocumentFileName = ""
		Me.CrView1.DocumentPath = ""
		Me.CrView1.Flags = CType(0, Hos.CnView.ConFlags)
		Me.CrView1.FormFrameColor = System.Drawing.Color.Red
		Me.CrView1.HardwareOffsetColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(200, Byte), Integer))
		Me.CrView1.Location = New System.Drawing.Point(0, 0)
		Me.CrView1.Name = "CrView1"
		Me.CrView1.Page = -1
		Me.CrView1.Password = ""
		Me.CrView1.PasswordCrypto = False
		Me.CrView1.PreviewAtDesignLayer = False
		Me.CrView1.PrintMode = CType(0, Hos.CnView.ConPrintMode)
		Me.CrView1.ShowFormFrame = False
		Me.CrView1.ShowHardwareOffset = False
		Me.CrView1.ShowStatusBar = True
		Me.CrView1.ShowToolBars = CType(7, Long)
		Me.CrView1.Size = New System.Drawing.Size(747, 494)
		Me.CrView1.TabIndex = 3
		Me.CrView1.Unit = CType(1, Hos.CnView.ConUnit)
		Me.CrView1.ViewScale = 100
		Me.CrView1.ViewScaleMode = CType(3, Hos.CnView.ConScaleMode)
		Me.CrView1.WorkPath = ""
		'
		'frmPreview
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(744, 526)
		Me.Controls.Add(Me.CrView1)
		Me.Controls.Add(Me.Command1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 30)
		Me.Name = "frmPreview"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "IPAC印刷プレビュー"
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents CrView1 As Hos.CnView.CnView
#End Region 
End Class
