Partial Friend Class frmMInpRoom
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents _stbHeading_0 As System.Windows.Forms.StatusStrip
	Public WithEvents lblMessageArea As System.Windows.Forms.Label
#End Region 
End Class
