Partial Class frmMACPMOut
    Inherits System.Windows.Forms.Form

    Public WithEvents _tabMACPM_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents _pnlMACP_3 As System.Windows.Forms.Panel
    Public WithEvents _tabMACPM_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents tabMACPM As System.Windows.Forms.TabControl
    Public WithEvents _lblHhi4_2 As System.Windows.Forms.Label
    Public WithEvents _lblHci4_2 As System.Windows.Forms.Label
    Public WithEvents _lblHhi4_3 As System.Windows.Forms.Label
    Public WithEvents _lblHci4_3 As System.Windows.Forms.Label
    Public WithEvents _stbHeading_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stbHeading As System.Windows.Forms.StatusStrip
    Public WithEvents lblErrMessage As System.Windows.Forms.Label
End Class
