<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKSelPrint
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナーで必要です。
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
	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdCLOSE As System.Windows.Forms.Button
	Public WithEvents _cmdPrintKind_0 As System.Windows.Forms.Button
	Public WithEvents _cmdPrintKind_1 As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents _StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.cmdCLOSE = New System.Windows.Forms.Button()
        Me._cmdPrintKind_0 = New System.Windows.Forms.Button()
        Me._cmdPrintKind_1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusBar1 = New System.Windows.Forms.StatusStrip()
        Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Picture1.SuspendLayout()
        Me.StatusBar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.cmdCLOSE)
        Me.Picture1.Controls.Add(Me._cmdPrintKind_0)
        Me.Picture1.Controls.Add(Me._cmdPrintKind_1)
        Me.Picture1.Controls.Add(Me.Label2)
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Location = New System.Drawing.Point(152, 88)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(207, 154)
        Me.Picture1.TabIndex = 4
        '
        'cmdCLOSE
        '
        Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCLOSE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCLOSE.Location = New System.Drawing.Point(132, 124)
        Me.cmdCLOSE.Name = "cmdCLOSE"
        Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCLOSE.Size = New System.Drawing.Size(65, 29)
        Me.cmdCLOSE.TabIndex = 2
        Me.cmdCLOSE.Text = "ｷｬﾝｾﾙ"
        Me.cmdCLOSE.UseVisualStyleBackColor = False
        '
        '_cmdPrintKind_0
        '
        Me._cmdPrintKind_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdPrintKind_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdPrintKind_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdPrintKind_0.Location = New System.Drawing.Point(8, 5)
        Me._cmdPrintKind_0.Name = "_cmdPrintKind_0"
        Me._cmdPrintKind_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdPrintKind_0.Size = New System.Drawing.Size(21, 21)
        Me._cmdPrintKind_0.TabIndex = 0
        Me._cmdPrintKind_0.UseVisualStyleBackColor = False
        '
        '_cmdPrintKind_1
        '
        Me._cmdPrintKind_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdPrintKind_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdPrintKind_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdPrintKind_1.Location = New System.Drawing.Point(9, 44)
        Me._cmdPrintKind_1.Name = "_cmdPrintKind_1"
        Me._cmdPrintKind_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdPrintKind_1.Size = New System.Drawing.Size(21, 21)
        Me._cmdPrintKind_1.TabIndex = 1
        Me._cmdPrintKind_1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(40, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(158, 26)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "各室ごとの詳細計算書"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(40, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(149, 26)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "換気量計算一覧表"
        '
        'StatusBar1
        '
        Me.StatusBar1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar1_Panel1})
        Me.StatusBar1.Location = New System.Drawing.Point(0, 328)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(516, 25)
        Me.StatusBar1.TabIndex = 3
        Me.StatusBar1.Text = " 印刷する種類を選んでください。"
        Me.StatusBar1.Visible = False
        '
        '_StatusBar1_Panel1
        '
        Me._StatusBar1_Panel1.AutoSize = False
        Me._StatusBar1_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._StatusBar1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._StatusBar1_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar1_Panel1.Name = "_StatusBar1_Panel1"
        Me._StatusBar1_Panel1.Size = New System.Drawing.Size(96, 25)
        Me._StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmKSelPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(516, 353)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(116, 106)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKSelPrint"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "換気量計算の印刷種類選択"
        Me.Picture1.ResumeLayout(False)
        Me.StatusBar1.ResumeLayout(False)
        Me.StatusBar1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
