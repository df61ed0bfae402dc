<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMSelPrnACPMKigou
#Region "Windows フォーム デザイナで必要です。"

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#End Region
#Region "Windows フォーム デザイナで必要です。"
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents fraOut As System.Windows.Forms.GroupBox
    Public WithEvents optMultiONum1 As System.Windows.Forms.RadioButton
    Public WithEvents optMultiONum2 As System.Windows.Forms.RadioButton
    Public WithEvents fraIn As System.Windows.Forms.GroupBox
    Public WithEvents optMultiINum1 As System.Windows.Forms.RadioButton
    Public WithEvents optMultiINum2 As System.Windows.Forms.RadioButton
    Public WithEvents optMultiINum3 As System.Windows.Forms.RadioButton
    Public WithEvents txtMultiNum As System.Windows.Forms.TextBox
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Public WithEvents Button1 As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdCANCEL = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.fraOut = New System.Windows.Forms.GroupBox()
        Me.txtMultiNum = New System.Windows.Forms.TextBox()
        Me.optMultiONum1 = New System.Windows.Forms.RadioButton()
        Me.optMultiONum2 = New System.Windows.Forms.RadioButton()
        Me.fraIn = New System.Windows.Forms.GroupBox()
        Me.optMultiINum1 = New System.Windows.Forms.RadioButton()
        Me.optMultiINum2 = New System.Windows.Forms.RadioButton()
        Me.optMultiINum3 = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.pnlMain.SuspendLayout()
        Me.fraOut.SuspendLayout()
        Me.fraIn.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(512, 308)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(73, 25)
        Me.cmdCANCEL.TabIndex = 1
        Me.cmdCANCEL.Text = "ｷｬﾝｾﾙ"
        Me.cmdCANCEL.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(432, 308)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.TextBox1)
        Me.pnlMain.Controls.Add(Me.Button1)
        Me.pnlMain.Controls.Add(Me.fraOut)
        Me.pnlMain.Controls.Add(Me.fraIn)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.cmdOK)
        Me.pnlMain.Controls.Add(Me.cmdCANCEL)
        Me.pnlMain.Location = New System.Drawing.Point(7, 6)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(604, 346)
        Me.pnlMain.TabIndex = 16
        '
        'fraOut
        '
        Me.fraOut.BackColor = System.Drawing.SystemColors.Control
        Me.fraOut.Controls.Add(Me.txtMultiNum)
        Me.fraOut.Controls.Add(Me.optMultiONum1)
        Me.fraOut.Controls.Add(Me.optMultiONum2)
        Me.fraOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraOut.Location = New System.Drawing.Point(307, 48)
        Me.fraOut.Name = "fraOut"
        Me.fraOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraOut.Size = New System.Drawing.Size(259, 106)
        Me.fraOut.TabIndex = 39
        Me.fraOut.TabStop = False
        Me.fraOut.Text = "屋外機の追番"
        '
        'txtMultiNum
        '
        Me.txtMultiNum.AcceptsReturn = True
        Me.txtMultiNum.BackColor = System.Drawing.SystemColors.Window
        Me.txtMultiNum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMultiNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMultiNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMultiNum.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMultiNum.Location = New System.Drawing.Point(109, 42)
        Me.txtMultiNum.MaxLength = 6
        Me.txtMultiNum.Name = "txtMultiNum"
        Me.txtMultiNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMultiNum.Size = New System.Drawing.Size(82, 22)
        Me.txtMultiNum.TabIndex = 7
        Me.txtMultiNum.Tag = ""
        '
        'optMultiONum1
        '
        Me.optMultiONum1.BackColor = System.Drawing.SystemColors.Control
        Me.optMultiONum1.Checked = True
        Me.optMultiONum1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMultiONum1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMultiONum1.Location = New System.Drawing.Point(16, 21)
        Me.optMultiONum1.Name = "optMultiONum1"
        Me.optMultiONum1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMultiONum1.Size = New System.Drawing.Size(117, 21)
        Me.optMultiONum1.TabIndex = 5
        Me.optMultiONum1.TabStop = True
        Me.optMultiONum1.Text = "追番無し"
        Me.optMultiONum1.UseVisualStyleBackColor = False
        '
        'optMultiONum2
        '
        Me.optMultiONum2.BackColor = System.Drawing.SystemColors.Control
        Me.optMultiONum2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMultiONum2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMultiONum2.Location = New System.Drawing.Point(16, 44)
        Me.optMultiONum2.Name = "optMultiONum2"
        Me.optMultiONum2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMultiONum2.Size = New System.Drawing.Size(99, 21)
        Me.optMultiONum2.TabIndex = 6
        Me.optMultiONum2.Text = "追番をつける"
        Me.optMultiONum2.UseVisualStyleBackColor = False
        '
        'fraIn
        '
        Me.fraIn.BackColor = System.Drawing.SystemColors.Control
        Me.fraIn.Controls.Add(Me.optMultiINum1)
        Me.fraIn.Controls.Add(Me.optMultiINum2)
        Me.fraIn.Controls.Add(Me.optMultiINum3)
        Me.fraIn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraIn.Location = New System.Drawing.Point(32, 48)
        Me.fraIn.Name = "fraIn"
        Me.fraIn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraIn.Size = New System.Drawing.Size(259, 106)
        Me.fraIn.TabIndex = 38
        Me.fraIn.TabStop = False
        Me.fraIn.Text = "屋内機の追番"
        '
        'optMultiINum1
        '
        Me.optMultiINum1.BackColor = System.Drawing.SystemColors.Control
        Me.optMultiINum1.Checked = True
        Me.optMultiINum1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMultiINum1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMultiINum1.Location = New System.Drawing.Point(16, 21)
        Me.optMultiINum1.Name = "optMultiINum1"
        Me.optMultiINum1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMultiINum1.Size = New System.Drawing.Size(117, 21)
        Me.optMultiINum1.TabIndex = 2
        Me.optMultiINum1.TabStop = True
        Me.optMultiINum1.Text = "追番無し"
        Me.optMultiINum1.UseVisualStyleBackColor = False
        '
        'optMultiINum2
        '
        Me.optMultiINum2.BackColor = System.Drawing.SystemColors.Control
        Me.optMultiINum2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMultiINum2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMultiINum2.Location = New System.Drawing.Point(16, 44)
        Me.optMultiINum2.Name = "optMultiINum2"
        Me.optMultiINum2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMultiINum2.Size = New System.Drawing.Size(237, 21)
        Me.optMultiINum2.TabIndex = 3
        Me.optMultiINum2.Text = "「-1」・「-2」の様に数字の追番をつける"
        Me.optMultiINum2.UseVisualStyleBackColor = False
        '
        'optMultiINum3
        '
        Me.optMultiINum3.BackColor = System.Drawing.SystemColors.Control
        Me.optMultiINum3.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMultiINum3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMultiINum3.Location = New System.Drawing.Point(16, 68)
        Me.optMultiINum3.Name = "optMultiINum3"
        Me.optMultiINum3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMultiINum3.Size = New System.Drawing.Size(237, 21)
        Me.optMultiINum3.TabIndex = 4
        Me.optMultiINum3.Text = "「-A」・「-B」の様に英字で追番をつける"
        Me.optMultiINum3.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(19, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(377, 21)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "マルチパッケージ形空気調和機の空調機記号"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(139, 305)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(97, 25)
        Me.Button1.TabIndex = 40
        Me.Button1.Text = "追番生成"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1.Location = New System.Drawing.Point(242, 308)
        Me.TextBox1.MaxLength = 6
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(82, 22)
        Me.TextBox1.TabIndex = 41
        Me.TextBox1.Tag = ""
        Me.TextBox1.Visible = False
        '
        'frmMSelPrnACPMKigou
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(690, 412)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMSelPrnACPMKigou"
        Me.ShowIcon = False
        Me.Text = "frmMSelPrnACPMKigou"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.fraOut.ResumeLayout(False)
        Me.fraOut.PerformLayout()
        Me.fraIn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
