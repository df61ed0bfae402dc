Partial Friend Class frmMACPMOut
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        imnGAS_N = New System.Windows.Forms.TextBox(1) {}
        lblCalcOndo = New System.Windows.Forms.Label(3) {}
        lblDecide = New System.Windows.Forms.Label(17) {}
        lblHci4 = New System.Windows.Forms.Label(3) {}
        lblHco1 = New System.Windows.Forms.Label(1) {}
        lblHhi4 = New System.Windows.Forms.Label(3) {}
        lblHho1 = New System.Windows.Forms.Label(1) {}
        lblKataban = New System.Windows.Forms.Label(3) {}
        lblPlan = New System.Windows.Forms.Label(5) {}
        lblPlanHc = New System.Windows.Forms.Label(1) {}
        lblPlanHh = New System.Windows.Forms.Label(1) {}
        lblRevc = New System.Windows.Forms.Label(1) {}
        lblRevh = New System.Windows.Forms.Label(1) {}
        lblrH = New System.Windows.Forms.Label(3) {}
        picUNIT = New System.Windows.Forms.PictureBox(0) {}
        pnlMACP = New System.Windows.Forms.Panel(3) {}
        txtPlanK = New System.Windows.Forms.TextBox(3) {}
        ACPDATA = New typAcp.ACPMInformRec(300) {}
        RecNo = New Short(301) {}
        MHoui = New Short(301) {}
        RNum = New String(300) {}
        RKai = New String(300) {}
        YK = New Short(22) {}
        XK = New Short(22) {}
        IERR = New Short(22) {}
        PVT_bmp = New System.Drawing.Bitmap(0) {}
        PVTDPIResize = False
        IsInitializing = True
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

    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents _txtPlanK_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtPlanK_0 As System.Windows.Forms.TextBox
    Public WithEvents _lblPlanHc_1 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_1 As System.Windows.Forms.Label
    Public WithEvents _lblPlanHc_0 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_4 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents _picBasic_0 As System.Windows.Forms.Panel
    Public WithEvents _txtPlanK_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtPlanK_2 As System.Windows.Forms.TextBox
    Public WithEvents _lblPlanHh_1 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_10 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_9 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_5 As System.Windows.Forms.Label
    Public WithEvents _lblPlanHh_0 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_8 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _picBasic_1 As System.Windows.Forms.Panel
    Public WithEvents _imnGAS_N_1 As System.Windows.Forms.TextBox
    Public WithEvents _imnGAS_N_0 As System.Windows.Forms.TextBox
    Public WithEvents imnVeOkW As System.Windows.Forms.TextBox
    Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
    Public WithEvents cboGAS As System.Windows.Forms.ComboBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents _lblPlan_5 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_13 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_16 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_17 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Picture2 As System.Windows.Forms.Panel
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents _lblKataban_0 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents _pnlMACP_0 As System.Windows.Forms.Panel
    Public WithEvents _tabMACPM_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents txtKouteisa As System.Windows.Forms.TextBox
    Public WithEvents txtHaikan As System.Windows.Forms.TextBox
    Public WithEvents _lblCalc_0 As System.Windows.Forms.Label
    Public WithEvents _lblCalc_1 As System.Windows.Forms.Label
    Public WithEvents _lblCalc_3 As System.Windows.Forms.Label
    Public WithEvents _lblCalc_2 As System.Windows.Forms.Label
    Public WithEvents _lblCalc_4 As System.Windows.Forms.Label
    Public WithEvents Label86 As System.Windows.Forms.Label
    Public WithEvents Label88 As System.Windows.Forms.Label
    Public WithEvents _Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Picture3 As System.Windows.Forms.Panel
    Public WithEvents _lblCalc_5 As System.Windows.Forms.Label
    Public WithEvents lblComp As System.Windows.Forms.Label
    Public WithEvents Picture4 As System.Windows.Forms.Panel
    Public WithEvents _lblCalc_10 As System.Windows.Forms.Label
    Public WithEvents _lblKataban_1 As System.Windows.Forms.Label
    Public WithEvents Picture5 As System.Windows.Forms.Panel
    Public WithEvents cboOAHour As System.Windows.Forms.ComboBox
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents _lblCalc_7 As System.Windows.Forms.Label
End Class
