Partial Class frmKInpRoom
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents cmdKOUSIN As System.Windows.Forms.Button
    Public WithEvents lblMessage As System.Windows.Forms.Label
End Class
