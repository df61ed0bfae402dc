<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKSelEXTeisu
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
	Public WithEvents _optTeisu_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optTeisu_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optTeisu_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optTeisu_3 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._optTeisu_0 = New System.Windows.Forms.RadioButton()
        Me._optTeisu_1 = New System.Windows.Forms.RadioButton()
        Me._optTeisu_2 = New System.Windows.Forms.RadioButton()
        Me._optTeisu_3 = New System.Windows.Forms.RadioButton()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._optTeisu_0)
        Me.Frame1.Controls.Add(Me._optTeisu_1)
        Me.Frame1.Controls.Add(Me._optTeisu_2)
        Me.Frame1.Controls.Add(Me._optTeisu_3)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 4)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(225, 101)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        '
        '_optTeisu_0
        '
        Me._optTeisu_0.BackColor = System.Drawing.SystemColors.Control
        Me._optTeisu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optTeisu_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optTeisu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optTeisu_0.Location = New System.Drawing.Point(12, 16)
        Me._optTeisu_0.Name = "_optTeisu_0"
        Me._optTeisu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optTeisu_0.Size = New System.Drawing.Size(204, 18)
        Me._optTeisu_0.TabIndex = 0
        Me._optTeisu_0.TabStop = True
        Me._optTeisu_0.Text = "排気フードなし    40"
        Me._optTeisu_0.UseVisualStyleBackColor = False
        '
        '_optTeisu_1
        '
        Me._optTeisu_1.BackColor = System.Drawing.SystemColors.Control
        Me._optTeisu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optTeisu_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optTeisu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optTeisu_1.Location = New System.Drawing.Point(12, 36)
        Me._optTeisu_1.Name = "_optTeisu_1"
        Me._optTeisu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optTeisu_1.Size = New System.Drawing.Size(203, 18)
        Me._optTeisu_1.TabIndex = 1
        Me._optTeisu_1.TabStop = True
        Me._optTeisu_1.Text = "煙突に設ける       2"
        Me._optTeisu_1.UseVisualStyleBackColor = False
        '
        '_optTeisu_2
        '
        Me._optTeisu_2.BackColor = System.Drawing.SystemColors.Control
        Me._optTeisu_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optTeisu_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optTeisu_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optTeisu_2.Location = New System.Drawing.Point(12, 56)
        Me._optTeisu_2.Name = "_optTeisu_2"
        Me._optTeisu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optTeisu_2.Size = New System.Drawing.Size(203, 18)
        Me._optTeisu_2.TabIndex = 2
        Me._optTeisu_2.TabStop = True
        Me._optTeisu_2.Text = "排気フードⅠ型    30"
        Me._optTeisu_2.UseVisualStyleBackColor = False
        '
        '_optTeisu_3
        '
        Me._optTeisu_3.BackColor = System.Drawing.SystemColors.Control
        Me._optTeisu_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optTeisu_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optTeisu_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optTeisu_3.Location = New System.Drawing.Point(12, 75)
        Me._optTeisu_3.Name = "_optTeisu_3"
        Me._optTeisu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optTeisu_3.Size = New System.Drawing.Size(203, 18)
        Me._optTeisu_3.TabIndex = 3
        Me._optTeisu_3.TabStop = True
        Me._optTeisu_3.Text = "排気フードⅡ型    20"
        Me._optTeisu_3.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(72, 112)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(65, 26)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(144, 112)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(65, 26)
        Me.cmdCANCEL.TabIndex = 5
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'frmKSelEXTeisu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCANCEL
        Me.ClientSize = New System.Drawing.Size(242, 173)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(205, 365)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKSelEXTeisu"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "排気定数の選択"
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
