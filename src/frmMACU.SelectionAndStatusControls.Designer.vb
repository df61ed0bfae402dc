Partial Class frmMACU
    Inherits System.Windows.Forms.Form

    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents lblSenGT As System.Windows.Forms.Label
    Public WithEvents _lblSentei_12 As System.Windows.Forms.Label
    Public WithEvents _picSentei_20 As System.Windows.Forms.Panel
    Public WithEvents cboFilter As System.Windows.Forms.ComboBox
    Public WithEvents _lblSentei_22 As System.Windows.Forms.Label
    Public WithEvents _picSentei_16 As System.Windows.Forms.Panel
    Public WithEvents _lblSentei_21 As System.Windows.Forms.Label
    Public WithEvents _lblSentei_23 As System.Windows.Forms.Label
    Public WithEvents lblYukouKashitsu As System.Windows.Forms.Label
    Public WithEvents _picSentei_15 As System.Windows.Forms.Panel
    Public WithEvents _lblSentei_20 As System.Windows.Forms.Label
    Public WithEvents lblKasitsuki As System.Windows.Forms.Label
    Public WithEvents _picSentei_14 As System.Windows.Forms.Panel
    Public WithEvents _pnlMACU_5 As System.Windows.Forms.Panel
    Public WithEvents _tabMACU_TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents cmdExtend As System.Windows.Forms.Button
    Public WithEvents _stbAirCond_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbAirCond_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbAirCond_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbAirCond_Panel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbAirCond_Panel5 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbAirCond_Panel6 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stbAirCond As System.Windows.Forms.StatusStrip
    Public WithEvents lblWaitMessage As System.Windows.Forms.Label
    Public WithEvents _pnlMACU_6 As System.Windows.Forms.Panel
    Public WithEvents _tabMACU_TabPage6 As System.Windows.Forms.TabPage
    Public WithEvents tabMACU As System.Windows.Forms.TabControl
    Public WithEvents _stbHeading_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stbHeading As System.Windows.Forms.StatusStrip
    Public WithEvents lblErrMessage As System.Windows.Forms.Label
End Class
