Partial Friend Class frmMACU
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "

    Public cboPlanInOndo(1) As System.Windows.Forms.ComboBox
    Public cmdGaikiStop(1) As System.Windows.Forms.Button
    Public fraOndosa(1) As System.Windows.Forms.GroupBox
    Public lblBasic(10) As System.Windows.Forms.Label
    Public lblKeisan(28) As System.Windows.Forms.Label
    Public lblMess(5) As System.Windows.Forms.Label
    Public lblOAR(1) As System.Windows.Forms.Label
    Public lblPlanDBi(1) As System.Windows.Forms.Label
    Public lblPlanWBi(1) As System.Windows.Forms.Label
    Public lblSAdt(3) As System.Windows.Forms.Label
    Public lblSHF(1) As System.Windows.Forms.Label
    Public lblSenFanSA(1) As System.Windows.Forms.Label
    Public lblSenGs(1) As System.Windows.Forms.Label
    Public lblSenHosei(5) As System.Windows.Forms.Label
    Public lblSenNouryoku(3) As System.Windows.Forms.Label
    Public lblSenRevA(1) As System.Windows.Forms.Label
    Public lblSenRevW(1) As System.Windows.Forms.Label
    Public lblSentei(23) As System.Windows.Forms.Label
    Public lblYonetsu(1) As System.Windows.Forms.Label
    Public optYonetsu(1) As System.Windows.Forms.RadioButton
    Public picSentei(20) As System.Windows.Forms.Panel
    Public picUNIT(11) As System.Windows.Forms.PictureBox
    Public pnlMACU(6) As System.Windows.Forms.Panel
    Public txtKouritsu(1) As System.Windows.Forms.TextBox
    Public txtPlanK4(1) As System.Windows.Forms.TextBox
    Private RoomBuf(1000) As frmMACU.ROOMVENT
    Private qm(10) As Integer
    Private qmg(4) As Integer
    Private TI(10, 2) As String
    Private AirCond(10, 2) As typAcu.AirState
    Private AcuForm(2) As Short
    Private qmbuf(7) As Integer
    Private Kessen(15, 1) As String
    Private PVT_bmp(11) As System.Drawing.Bitmap
    Private EntalBuf(100) As Ental.Ace_Ental
    Private EntalBuf1(100) As Ental.Ace_Ental
    Private EntalBuf2(100) As Ental.Ace_Ental
    Private PVTDPIResize As Boolean = False

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        IsInitializing = True
        'これは Windows フォーム デザイナーで必要です。
        InitializeComponent()
        IsInitializing = False
        Me.MdiParent = My.Forms.frmACE
        My.Forms.frmACE.Show()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents chkKaisuSeigen As System.Windows.Forms.CheckBox
    Public WithEvents chkType As System.Windows.Forms.CheckBox
    Public WithEvents txtOAhosei As System.Windows.Forms.TextBox
    Public WithEvents cboBasicKashitsu As System.Windows.Forms.ComboBox
    Public WithEvents _picUNIT_6 As System.Windows.Forms.PictureBox
    Public WithEvents txtKashiKou As System.Windows.Forms.TextBox
    Public WithEvents _txtKouritsu_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtKouritsu_0 As System.Windows.Forms.TextBox
    Public WithEvents _lblBasic_2 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_9 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_4 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_5 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_6 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_7 As System.Windows.Forms.Label
    Public WithEvents _lblMess_1 As System.Windows.Forms.Label
    Public WithEvents _lblMess_3 As System.Windows.Forms.Label
    Public WithEvents picKoukanki As System.Windows.Forms.Panel
    Public WithEvents _lblMess_5 As System.Windows.Forms.Label
    Public WithEvents _lblOAR_1 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_0 As System.Windows.Forms.Label
    Public WithEvents _lblOAR_0 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_1 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_10 As System.Windows.Forms.Label
    Public WithEvents _lblMess_2 As System.Windows.Forms.Label
    Public WithEvents lblBasicKashitsuBak As System.Windows.Forms.Label
    Public WithEvents _lblMess_0 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_8 As System.Windows.Forms.Label
    Public WithEvents _pnlMACU_0 As System.Windows.Forms.Panel
    Public WithEvents _tabMACU_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents txtRHc As System.Windows.Forms.TextBox
    Public WithEvents _cmdGaikiStop_0 As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents _pnlMACU_1 As System.Windows.Forms.Panel
    Public WithEvents _tabMACU_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents _optYonetsu_1 As System.Windows.Forms.RadioButton
    Public WithEvents _cmdGaikiStop_1 As System.Windows.Forms.Button
    Public WithEvents txtYonetsu As System.Windows.Forms.TextBox
    Public WithEvents _lblYonetsu_0 As System.Windows.Forms.Label
    Public WithEvents _lblYonetsu_1 As System.Windows.Forms.Label
    Public WithEvents lblYonetsuMess As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents _optYonetsu_0 As System.Windows.Forms.RadioButton
    Public WithEvents _pnlMACU_2 As System.Windows.Forms.Panel
    Public WithEvents _tabMACU_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents _picUNIT_11 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_10 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_7 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_8 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_9 As System.Windows.Forms.PictureBox
    Public WithEvents _lblVent_1 As System.Windows.Forms.Label
    Public WithEvents _lblSHF_1 As System.Windows.Forms.Label
    Public WithEvents _lblSAdt_1 As System.Windows.Forms.Label
    Public WithEvents _lblSAdt_3 As System.Windows.Forms.Label
    Public WithEvents _lblVent_3 As System.Windows.Forms.Label
    Public WithEvents _lblVent_5 As System.Windows.Forms.Label
    Public WithEvents _fraOndosa_1 As System.Windows.Forms.GroupBox
    Public WithEvents _lblSHF_0 As System.Windows.Forms.Label
    Public WithEvents _lblSAdt_0 As System.Windows.Forms.Label
    Public WithEvents _lblSAdt_2 As System.Windows.Forms.Label
#End Region
End Class
