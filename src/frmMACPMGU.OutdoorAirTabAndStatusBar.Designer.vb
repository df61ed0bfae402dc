Partial Class frmMACPMGU
    Inherits System.Windows.Forms.Form

    Public WithEvents _lblrev_1 As System.Windows.Forms.Label
    Public WithEvents Picture8 As System.Windows.Forms.Panel
    Public WithEvents _pnlMACP_2 As System.Windows.Forms.Panel
    Public WithEvents _tabMACPM_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents cboOAHour As ComboBox
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _lblCalc_0 As System.Windows.Forms.Label
    Public WithEvents _lblCalc_1 As System.Windows.Forms.Label
    Public WithEvents _lblCalc_9 As System.Windows.Forms.Label
    Public WithEvents _lblCalc_11 As System.Windows.Forms.Label
    Public WithEvents _lblCalc_19 As System.Windows.Forms.Label
    Public WithEvents _lblCalc_20 As System.Windows.Forms.Label
    Public WithEvents _lblCalcOndo_2 As System.Windows.Forms.Label
    Public WithEvents _lblCalcOndo_3 As System.Windows.Forms.Label
    Public WithEvents _lblCalc_17 As System.Windows.Forms.Label
    Public WithEvents _lblCalc_18 As System.Windows.Forms.Label
    Public WithEvents _lblCalcOndo_0 As System.Windows.Forms.Label
    Public WithEvents _lblCalcOndo_1 As System.Windows.Forms.Label
    Public WithEvents Picture15 As System.Windows.Forms.Panel
    Public WithEvents _pnlMACP_3 As System.Windows.Forms.Panel
    Public WithEvents _tabMACPM_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents tabMACPM As System.Windows.Forms.TabControl
    Public WithEvents _stbHeading_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel5 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel6 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel7 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel8 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel9 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel10 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stbHeading As System.Windows.Forms.StatusStrip
    Public WithEvents lblErrMessage As System.Windows.Forms.Label
End Class
