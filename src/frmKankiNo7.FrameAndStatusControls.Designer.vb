Partial Friend Class frmKankiNo7
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
	Public WithEvents _lblKNo6_12 As System.Windows.Forms.Label
	Public WithEvents _lblV_0 As System.Windows.Forms.Label
	Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
	Public WithEvents _lblKNo7_7 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_8 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_9 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_10 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_11 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_12 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_13 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_14 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_15 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_16 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents _stbHeading_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel5 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel6 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stbHeading As System.Windows.Forms.StatusStrip
	Public WithEvents lblMessage As System.Windows.Forms.Label
#End Region 
End Class
