Partial Class frmKankiNo10
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで必要です。"
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents _lblKNo10_4 As System.Windows.Forms.Label
    Public WithEvents _lblKNo10_5 As System.Windows.Forms.Label
    Public WithEvents _lblKNo10_7 As System.Windows.Forms.Label
    Public WithEvents _lblKNo10_12 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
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
