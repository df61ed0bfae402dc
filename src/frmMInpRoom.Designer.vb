Partial Friend Class frmMInpRoom
    Inherits System.Windows.Forms.Form

    Public ControlSheet(2) As System.Windows.Forms.Panel
    Public cboSuion(1) As System.Windows.Forms.ComboBox
    Public lblFcu(5) As System.Windows.Forms.Label
    Public lblFuyu(8) As System.Windows.Forms.Label
    Public lblHituGaiki(1) As System.Windows.Forms.Label
    Public lblInpFuyu(8) As System.Windows.Forms.Label
    Public lblInpRoom(29) As System.Windows.Forms.Label
    Public lblKyuki(1) As System.Windows.Forms.Label
    Public lblNIN(1) As System.Windows.Forms.Label
    Public picUNIT(8) As System.Windows.Forms.PictureBox
    Public stbHeading(1) As System.Windows.Forms.StatusStrip
    Public txtInp(1) As System.Windows.Forms.TextBox
    Dim Zone(5) As typAcz.ZoneInfRec
    Dim grp1dt(7) As Single
    Dim grp2dt(6) As Single
    Dim grp2pdt(8, 6) As Single
    Dim grp3dt(2, 5) As Single
    Dim grp4dt(9, 6) As Short
    Dim qm(12, 6) As Integer
    Dim qmg(12, 10) As Integer
    Dim qmo(12, 5) As Integer
    Dim SKATA(6) As String
    Dim qmgForGUR(5) As Object
    Dim FCUDATA(5) As typAcf.FCUConditionRec
    Dim ACPDATA(5) As typAcp.ACPInformRec
    Dim ACPMDATA(6) As typAcp.ACPMInformRec
    Dim PVT_bmp(8) As System.Drawing.Bitmap
    Dim PVTDPIResize As Boolean = False

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        IsInitializing = True
        InitializeComponent()
        IsInitializing = False
        Me.MdiParent = My.Forms.frmACE
        My.Forms.frmACE.Show()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
	Public WithEvents cmdDELHOUI As System.Windows.Forms.Button
	Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
	Public WithEvents cmdSetti As System.Windows.Forms.Button
	Public WithEvents cmdUchiwake As System.Windows.Forms.Button
	Public WithEvents cmdUNDELHOUI As System.Windows.Forms.Button
	Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
	Public WithEvents _lblInpRoom_7 As System.Windows.Forms.Label
	Public WithEvents _lblInpRoom_6 As System.Windows.Forms.Label
	Public WithEvents _lblInpRoom_8 As System.Windows.Forms.Label
	Public WithEvents _lblKyuki_0 As System.Windows.Forms.Label
	Public WithEvents _lblHituGaiki_0 As System.Windows.Forms.Label
	Public WithEvents _lblNIN_0 As System.Windows.Forms.Label
	Public WithEvents _lblInpRoom_5 As System.Windows.Forms.Label
	Public WithEvents _ControlSheet_0 As System.Windows.Forms.Panel
	Public WithEvents _TabMinp_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents _picUNIT_8 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_7 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
	Public WithEvents _lblKyuki_1 As System.Windows.Forms.Label
	Public WithEvents _lblInpRoom_0 As System.Windows.Forms.Label
	Public WithEvents _lblInpRoom_29 As System.Windows.Forms.Label
	Public WithEvents fraKanki As System.Windows.Forms.GroupBox
	Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_5 As System.Windows.Forms.PictureBox
	Public WithEvents _lblFuyu_8 As System.Windows.Forms.Label
	Public WithEvents _lblFuyu_7 As System.Windows.Forms.Label
	Public WithEvents _lblInpFuyu_8 As System.Windows.Forms.Label
	Public WithEvents _lblInpFuyu_7 As System.Windows.Forms.Label
	Public WithEvents _lblInpRoom_19 As System.Windows.Forms.Label
	Public WithEvents _lblHituGaiki_1 As System.Windows.Forms.Label
	Public WithEvents _lblNIN_1 As System.Windows.Forms.Label
	Public WithEvents _lblInpRoom_22 As System.Windows.Forms.Label
	Public WithEvents _lblInpRoom_21 As System.Windows.Forms.Label
	Public WithEvents _ControlSheet_1 As System.Windows.Forms.Panel
	Public WithEvents _TabMinp_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents cmdSyousai As System.Windows.Forms.Button
	Public WithEvents _cboSuion_0 As System.Windows.Forms.ComboBox
	Public WithEvents _cboSuion_1 As System.Windows.Forms.ComboBox
	Public WithEvents _txtInp_0 As System.Windows.Forms.TextBox
	Public WithEvents _txtInp_1 As System.Windows.Forms.TextBox
	Public WithEvents _lblFcu_3 As System.Windows.Forms.Label
	Public WithEvents _lblFcu_1 As System.Windows.Forms.Label
	Public WithEvents _lblFcu_0 As System.Windows.Forms.Label
	Public WithEvents _lblFcu_2 As System.Windows.Forms.Label
	Public WithEvents _lblFcu_4 As System.Windows.Forms.Label
	Public WithEvents _lblFcu_5 As System.Windows.Forms.Label
	Public WithEvents fraFCU As System.Windows.Forms.GroupBox
	Public WithEvents _picUNIT_6 As System.Windows.Forms.PictureBox
	Public WithEvents lblACPKind As System.Windows.Forms.Label
	Public WithEvents _ControlSheet_2 As System.Windows.Forms.Panel
	Public WithEvents _TabMinp_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents TabMinp As System.Windows.Forms.TabControl
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents __stbHeading_1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents __stbHeading_1_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents __stbHeading_1_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents __stbHeading_1_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents __stbHeading_1_Panel5 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents __stbHeading_1_Panel6 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_1 As System.Windows.Forms.StatusStrip
	Public WithEvents __stbHeading_0_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents __stbHeading_0_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents __stbHeading_0_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents __stbHeading_0_Panel4 As System.Windows.Forms.ToolStripStatusLabel
End Class
