Imports FarPoint.Win

'*******************************************************************************
'* FILE NAME.  : frmInpRoomFile.designer                                       *
'*                                                                             *
'* MODULE NAME : 振分矩計算                                                    *
'*                                                                             *
'* FUNCTION    : ファイルの項目と自動対応付け                                  *
'*                                                                             *
'*******************************************************************************
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInpRoomFile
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents txtFileName As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents _picPicture_0 As System.Windows.Forms.Panel
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _picPicture_1 As System.Windows.Forms.Panel
	Public WithEvents lstFileHeader As System.Windows.Forms.ListBox
	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._picPicture_0 = New System.Windows.Forms.Panel()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me._picPicture_1 = New System.Windows.Forms.Panel()
        Me.updRowNum = New System.Windows.Forms.NumericUpDown()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lstFileHeader = New System.Windows.Forms.ListBox()
        Me._picPicture_0.SuspendLayout()
        Me._picPicture_1.SuspendLayout()
        CType(Me.updRowNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_picPicture_0
        '
        Me._picPicture_0.BackColor = System.Drawing.SystemColors.Control
        Me._picPicture_0.Controls.Add(Me.txtFileName)
        Me._picPicture_0.Controls.Add(Me.Label1)
        Me._picPicture_0.Controls.Add(Me.Label2)
        Me._picPicture_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picPicture_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picPicture_0.Location = New System.Drawing.Point(18, 6)
        Me._picPicture_0.Name = "_picPicture_0"
        Me._picPicture_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picPicture_0.Size = New System.Drawing.Size(495, 61)
        Me._picPicture_0.TabIndex = 2
        Me._picPicture_0.TabStop = True
        '
        'txtFileName
        '
        Me.txtFileName.AcceptsReturn = True
        Me.txtFileName.BackColor = System.Drawing.SystemColors.Control
        Me.txtFileName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFileName.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFileName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFileName.Location = New System.Drawing.Point(99, 30)
        Me.txtFileName.MaxLength = 0
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFileName.Size = New System.Drawing.Size(388, 20)
        Me.txtFileName.TabIndex = 7
        Me.txtFileName.Text = "Text1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(286, 17)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "下記内容のファイルをCSV形式で読み込みます"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(83, 17)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "ファイル名："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_picPicture_1
        '
        Me._picPicture_1.BackColor = System.Drawing.SystemColors.Control
        Me._picPicture_1.Controls.Add(Me.updRowNum)
        Me._picPicture_1.Controls.Add(Me.cmdOK)
        Me._picPicture_1.Controls.Add(Me.cmdCancel)
        Me._picPicture_1.Controls.Add(Me.Label3)
        Me._picPicture_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picPicture_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picPicture_1.Location = New System.Drawing.Point(16, 216)
        Me._picPicture_1.Name = "_picPicture_1"
        Me._picPicture_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picPicture_1.Size = New System.Drawing.Size(497, 45)
        Me._picPicture_1.TabIndex = 1
        Me._picPicture_1.TabStop = True
        '
        'updRowNum
        '
        Me.updRowNum.Location = New System.Drawing.Point(121, 20)
        Me.updRowNum.Name = "updRowNum"
        Me.updRowNum.Size = New System.Drawing.Size(52, 19)
        Me.updRowNum.TabIndex = 0
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(258, 6)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(81, 25)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "読み込み"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(370, 6)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(34, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "タイトル行数"
        '
        'lstFileHeader
        '
        Me.lstFileHeader.BackColor = System.Drawing.SystemColors.Window
        Me.lstFileHeader.ColumnWidth = 497
        Me.lstFileHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstFileHeader.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstFileHeader.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstFileHeader.Items.AddRange(New Object() {"lstFileHeader"})
        Me.lstFileHeader.Location = New System.Drawing.Point(16, 72)
        Me.lstFileHeader.MultiColumn = True
        Me.lstFileHeader.Name = "lstFileHeader"
        Me.lstFileHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstFileHeader.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstFileHeader.Size = New System.Drawing.Size(497, 134)
        Me.lstFileHeader.TabIndex = 0
        '
        'frmInpRoomFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(528, 269)
        Me.ControlBox = False
        Me.Controls.Add(Me._picPicture_0)
        Me.Controls.Add(Me._picPicture_1)
        Me.Controls.Add(Me.lstFileHeader)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInpRoomFile"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "室データのファイルからの読み込み"
        Me._picPicture_0.ResumeLayout(False)
        Me._picPicture_0.PerformLayout()
        Me._picPicture_1.ResumeLayout(False)
        CType(Me.updRowNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents updRowNum As System.Windows.Forms.NumericUpDown
#End Region 
End Class
