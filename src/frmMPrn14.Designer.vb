<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMPrn14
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
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Public WithEvents _lblKeitou_2 As System.Windows.Forms.Label
	Public WithEvents _Label2_2 As System.Windows.Forms.Label
	Public WithEvents _lblKeitou_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents _lblKeitou_0 As System.Windows.Forms.Label
    Public lblKeitou(2) As System.Windows.Forms.Label
    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Command1 = New System.Windows.Forms.Button
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
		Me._lblKeitou_2 = New System.Windows.Forms.Label
		Me._Label2_2 = New System.Windows.Forms.Label
		Me._lblKeitou_1 = New System.Windows.Forms.Label
		Me._Label2_1 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me._Label2_0 = New System.Windows.Forms.Label
		Me._lblKeitou_0 = New System.Windows.Forms.Label
		Me.SuspendLayout()
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(112, 192)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(81, 33)
        Me.Command1.TabIndex = 0
        Me.Command1.Text = "キャンセル"
        Me.Command1.UseVisualStyleBackColor = False
		Me.ProgressBar1.Location = New System.Drawing.Point(12, 156)
		Me.ProgressBar1.Name = "ProgressBar1"
		Me.ProgressBar1.Size = New System.Drawing.Size(269, 25)
		Me.ProgressBar1.TabIndex = 8
		Me._lblKeitou_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblKeitou_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeitou_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeitou_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeitou_2.Location = New System.Drawing.Point(96, 48)
		Me._lblKeitou_2.Name = "_lblKeitou_2"
        Me._lblKeitou_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeitou_2.Size = New System.Drawing.Size(170, 19)
		Me._lblKeitou_2.TabIndex = 7
		Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2.Location = New System.Drawing.Point(16, 48)
		Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2.Size = New System.Drawing.Size(75, 18)
		Me._Label2_2.TabIndex = 6
		Me._Label2_2.Text = "系統記号："
		Me._lblKeitou_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblKeitou_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeitou_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeitou_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeitou_1.Location = New System.Drawing.Point(96, 80)
		Me._lblKeitou_1.Name = "_lblKeitou_1"
        Me._lblKeitou_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeitou_1.Size = New System.Drawing.Size(161, 19)
		Me._lblKeitou_1.TabIndex = 5
		Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_1.Location = New System.Drawing.Point(16, 80)
		Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(75, 18)
		Me._Label2_1.TabIndex = 4
		Me._Label2_1.Text = "形番　　　："
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(70, 20)
		Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(161, 17)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "印刷中です"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_0.Location = New System.Drawing.Point(16, 112)
		Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(75, 18)
		Me._Label2_0.TabIndex = 2
		Me._Label2_0.Text = "系統名称："
		Me._lblKeitou_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblKeitou_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKeitou_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKeitou_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKeitou_0.Location = New System.Drawing.Point(96, 112)
		Me._lblKeitou_0.Name = "_lblKeitou_0"
        Me._lblKeitou_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKeitou_0.Size = New System.Drawing.Size(177, 19)
		Me._lblKeitou_0.TabIndex = 1
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(296, 276)
		Me.ControlBox = False
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.ProgressBar1)
		Me.Controls.Add(Me._lblKeitou_2)
		Me.Controls.Add(Me._Label2_2)
		Me.Controls.Add(Me._lblKeitou_1)
		Me.Controls.Add(Me._Label2_1)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me._Label2_0)
		Me.Controls.Add(Me._lblKeitou_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(238, 216)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmMPrn14"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "デシカント空調システム 機器ごと 印刷"
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
