<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPrnYohaku
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()>
	Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents picPage As System.Windows.Forms.PictureBox
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents _Picture1_0 As System.Windows.Forms.PictureBox
	Public WithEvents _Picture1_1 As System.Windows.Forms.PictureBox
	Public WithEvents _lblYohaku_1 As System.Windows.Forms.Label
	Public WithEvents _lblYohaku_0 As System.Windows.Forms.Label
	Public WithEvents _lblPrnYohaku_3 As System.Windows.Forms.Label
	Public WithEvents _lblPrnYohaku_2 As System.Windows.Forms.Label
	Public WithEvents _lblPrnYohaku_1 As System.Windows.Forms.Label
	Public WithEvents _lblPrnYohaku_0 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.picPage = New System.Windows.Forms.PictureBox
		Me.cmdCANCEL = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me._Picture1_0 = New System.Windows.Forms.PictureBox
		Me._Picture1_1 = New System.Windows.Forms.PictureBox
		Me._lblYohaku_1 = New System.Windows.Forms.Label
		Me._lblYohaku_0 = New System.Windows.Forms.Label
		Me._lblPrnYohaku_3 = New System.Windows.Forms.Label
		Me._lblPrnYohaku_2 = New System.Windows.Forms.Label
		Me._lblPrnYohaku_1 = New System.Windows.Forms.Label
		Me._lblPrnYohaku_0 = New System.Windows.Forms.Label
		Me._spnYohaku_0 = New System.Windows.Forms.NumericUpDown
		Me._spnYohaku_1 = New System.Windows.Forms.NumericUpDown
		CType(Me.picPage, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Picture1_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Picture1_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._spnYohaku_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._spnYohaku_1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.picPage.BackColor = System.Drawing.SystemColors.Window
		Me.picPage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picPage.Cursor = System.Windows.Forms.Cursors.Default
		Me.picPage.Enabled = False
		Me.picPage.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picPage.Location = New System.Drawing.Point(187, 16)
		Me.picPage.Name = "picPage"
		Me.picPage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picPage.Size = New System.Drawing.Size(120, 169)
		Me.picPage.TabIndex = 4
		Me.picPage.TabStop = False
		Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCANCEL.Location = New System.Drawing.Point(243, 198)
		Me.cmdCANCEL.Name = "cmdCANCEL"
		Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCANCEL.Size = New System.Drawing.Size(73, 21)
		Me.cmdCANCEL.TabIndex = 1
		Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
		Me.cmdCANCEL.UseVisualStyleBackColor = False
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(163, 198)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(73, 21)
		Me.cmdOK.TabIndex = 0
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		Me._Picture1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Picture1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Picture1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture1_0.Enabled = False
		Me._Picture1_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Picture1_0.Location = New System.Drawing.Point(191, 20)
		Me._Picture1_0.Name = "_Picture1_0"
		Me._Picture1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture1_0.Size = New System.Drawing.Size(120, 169)
		Me._Picture1_0.TabIndex = 5
		Me._Picture1_0.TabStop = False
		Me._Picture1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._Picture1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Picture1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture1_1.Enabled = False
		Me._Picture1_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Picture1_1.Location = New System.Drawing.Point(195, 24)
		Me._Picture1_1.Name = "_Picture1_1"
		Me._Picture1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture1_1.Size = New System.Drawing.Size(120, 169)
		Me._Picture1_1.TabIndex = 10
		Me._Picture1_1.TabStop = False
		Me._lblYohaku_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblYohaku_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblYohaku_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblYohaku_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblYohaku_1.Location = New System.Drawing.Point(128, 112)
		Me._lblYohaku_1.Name = "_lblYohaku_1"
		Me._lblYohaku_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblYohaku_1.Size = New System.Drawing.Size(31, 17)
		Me._lblYohaku_1.TabIndex = 9
		Me._lblYohaku_1.Text = "0"
		Me._lblYohaku_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblYohaku_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblYohaku_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblYohaku_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblYohaku_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblYohaku_0.Location = New System.Drawing.Point(128, 84)
		Me._lblYohaku_0.Name = "_lblYohaku_0"
		Me._lblYohaku_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblYohaku_0.Size = New System.Drawing.Size(31, 17)
		Me._lblYohaku_0.TabIndex = 8
		Me._lblYohaku_0.Text = "0"
		Me._lblYohaku_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblPrnYohaku_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblPrnYohaku_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPrnYohaku_3.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPrnYohaku_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPrnYohaku_3.Location = New System.Drawing.Point(6, 112)
		Me._lblPrnYohaku_3.Name = "_lblPrnYohaku_3"
		Me._lblPrnYohaku_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPrnYohaku_3.Size = New System.Drawing.Size(120, 17)
		Me._lblPrnYohaku_3.TabIndex = 7
		Me._lblPrnYohaku_3.Text = "右の余白 [mm] ＝"
		Me._lblPrnYohaku_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblPrnYohaku_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPrnYohaku_2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPrnYohaku_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPrnYohaku_2.Location = New System.Drawing.Point(6, 84)
		Me._lblPrnYohaku_2.Name = "_lblPrnYohaku_2"
		Me._lblPrnYohaku_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPrnYohaku_2.Size = New System.Drawing.Size(120, 17)
		Me._lblPrnYohaku_2.TabIndex = 6
		Me._lblPrnYohaku_2.Text = "下の余白 [mm] ＝"
		Me._lblPrnYohaku_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblPrnYohaku_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPrnYohaku_1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPrnYohaku_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPrnYohaku_1.Location = New System.Drawing.Point(6, 46)
		Me._lblPrnYohaku_1.Name = "_lblPrnYohaku_1"
		Me._lblPrnYohaku_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPrnYohaku_1.Size = New System.Drawing.Size(120, 17)
		Me._lblPrnYohaku_1.TabIndex = 3
		Me._lblPrnYohaku_1.Text = "左の余白 [mm] ＝"
		Me._lblPrnYohaku_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblPrnYohaku_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPrnYohaku_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblPrnYohaku_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPrnYohaku_0.Location = New System.Drawing.Point(6, 18)
		Me._lblPrnYohaku_0.Name = "_lblPrnYohaku_0"
		Me._lblPrnYohaku_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPrnYohaku_0.Size = New System.Drawing.Size(120, 17)
		Me._lblPrnYohaku_0.TabIndex = 2
		Me._lblPrnYohaku_0.Text = "上の余白 [mm] ＝"
		Me._spnYohaku_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._spnYohaku_0.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._spnYohaku_0.Location = New System.Drawing.Point(128, 18)
		Me._spnYohaku_0.Name = "_spnYohaku_0"
		Me._spnYohaku_0.Size = New System.Drawing.Size(52, 22)
		Me._spnYohaku_0.TabIndex = 15
		Me._spnYohaku_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me._spnYohaku_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._spnYohaku_1.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._spnYohaku_1.Location = New System.Drawing.Point(128, 44)
		Me._spnYohaku_1.Name = "_spnYohaku_1"
		Me._spnYohaku_1.Size = New System.Drawing.Size(52, 22)
		Me._spnYohaku_1.TabIndex = 16
		Me._spnYohaku_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCANCEL
		Me.ClientSize = New System.Drawing.Size(330, 256)
		Me.ControlBox = False
		Me.Controls.Add(Me._spnYohaku_1)
		Me.Controls.Add(Me._spnYohaku_0)
		Me.Controls.Add(Me.picPage)
		Me.Controls.Add(Me.cmdCANCEL)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me._Picture1_0)
		Me.Controls.Add(Me._Picture1_1)
		Me.Controls.Add(Me._lblYohaku_1)
		Me.Controls.Add(Me._lblYohaku_0)
		Me.Controls.Add(Me._lblPrnYohaku_3)
		Me.Controls.Add(Me._lblPrnYohaku_2)
		Me.Controls.Add(Me._lblPrnYohaku_1)
		Me.Controls.Add(Me._lblPrnYohaku_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(111, 374)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmPrnYohaku"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "［余白の設定］"
		CType(Me.picPage, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Picture1_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Picture1_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._spnYohaku_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._spnYohaku_1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents _spnYohaku_0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _spnYohaku_1 As System.Windows.Forms.NumericUpDown
#End Region 
End Class
