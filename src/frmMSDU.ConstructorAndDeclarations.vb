' Builds an MDI child form. The constructor lets the designer create its controls, then clears an
' initialization flag, attaches the form to the frmACE parent and shows that parent. Dispose
' releases the designer's component container before the base form cleans up. The remaining
' declarations hold the designer's controls, control arrays indexed by number, and class-level
' working buffers whose sizes are fixed by their upper bounds. With Option Strict Off, late
' binding and implicit narrowing conversions compile in this class.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.CalcEngine

Partial Friend Class frmMSDU

    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' IsInitializing starts True from its field initializer, which runs right after
        ' MyBase.New. It therefore stays True for the whole of InitializeComponent and becomes
        ' False only once every designer control has been built.
        Me.IsInitializing = False
        ' Assigning MdiParent requires frmACE to be an MDI container, or WinForms throws. The
        ' default instance frmACE is then shown so the child has a visible parent window.
        Me.MdiParent = frmACE
        frmACE.Show()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only on the explicit Dispose path. When Disposing is
        ' False (the finalizer path), only the base class cleanup runs.
        If Disposing Then
            ' components stays Nothing when the designer created no components that need disposal,
            ' hence the guard before calling Dispose on it.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents chkKaisuSeigen As System.Windows.Forms.CheckBox
    Public WithEvents txtOAhosei As System.Windows.Forms.TextBox
    Public WithEvents cboBasicKashitsu As System.Windows.Forms.ComboBox
    Public WithEvents _picUNIT_6 As System.Windows.Forms.PictureBox
    Public WithEvents txtKashiKou As System.Windows.Forms.TextBox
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
    Public WithEvents _pnlMACU_2 As System.Windows.Forms.Panel
    Public WithEvents _tabMACU_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents _optYonetsu_1 As System.Windows.Forms.RadioButton
    Public WithEvents _cmdGaikiStop_1 As System.Windows.Forms.Button
    Public WithEvents txtYonetsu As System.Windows.Forms.TextBox
    Public WithEvents _lblYonetsu_0 As System.Windows.Forms.Label
    Public WithEvents _lblYonetsu_1 As System.Windows.Forms.Label
    Public WithEvents lblYonetsuMess As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents _optYonetsu_0 As System.Windows.Forms.RadioButton
    Public WithEvents _pnlMACU_3 As System.Windows.Forms.Panel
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
    Public WithEvents _lblVent_4 As System.Windows.Forms.Label
    Public WithEvents _lblVent_2 As System.Windows.Forms.Label
    Public WithEvents _lblVent_0 As System.Windows.Forms.Label
    Public WithEvents _fraOndosa_0 As System.Windows.Forms.GroupBox
    Public WithEvents cptFuuRyouHi As System.Windows.Forms.Label
    Public WithEvents _pnlMACU_4 As System.Windows.Forms.Panel
    Public WithEvents _tabMACU_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents _txtPlanK4_0 As System.Windows.Forms.TextBox
    Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
    Public WithEvents txtPlanReisuidt As System.Windows.Forms.TextBox
    Public WithEvents _lblKeisan_16 As System.Windows.Forms.Label
    Public WithEvents _lblKeisan_15 As System.Windows.Forms.Label
    Public WithEvents _lblKeisan_27 As System.Windows.Forms.Label
    Public WithEvents lblPlanHc As System.Windows.Forms.Label
    Public WithEvents _lblKeisan_8 As System.Windows.Forms.Label
    Public WithEvents _Line1_0 As System.Windows.Forms.Label
    Public WithEvents _Line1_1 As System.Windows.Forms.Label
    ''' <summary>
    ''' VB array declarations give upper bounds, not lengths, so fraOndosa(1) holds two elements and
    ''' lblKeisan(27) holds 28. Each slot is Nothing until a control is stored in it, and no slot is
    ''' filled here.
    ''' </summary>
    Public fraOndosa(1) As System.Windows.Forms.GroupBox
    Public lblBasic(10) As System.Windows.Forms.Label
    Public lblKeisan(27) As System.Windows.Forms.Label
    Public lblMess(5) As System.Windows.Forms.Label
    Public lblOAR(1) As System.Windows.Forms.Label
    Public lblPlanDBi(1) As System.Windows.Forms.Label
    Public lblPlanWBi(1) As System.Windows.Forms.Label
    Public lblSenGs(1) As System.Windows.Forms.Label
    ''' <summary>
    ''' picSentei holds 21 Panel slots (indexes 0 to 20), while pnlMACU(7) holds eight.
    ''' </summary>
    Public picSentei(20) As System.Windows.Forms.Panel
    Public picUNIT(11) As System.Windows.Forms.PictureBox
    Public txtPlanK4(1) As System.Windows.Forms.TextBox
    Public pnlMACU(7) As System.Windows.Forms.Panel
#End Region

    ''' <summary>
    ''' Dim at class level makes these fields Private to the form. RoomBuf spans indexes 0 through
    ''' 1000, giving 1001 ROOMVENT entries.
    ''' </summary>
    Dim RoomBuf(1000) As ROOMVENT
    Dim qm(10) As Integer
    ''' <summary>
    ''' TI and AirCond share the bounds (10, 2), giving 11 rows of three columns each, or 33 cells
    ''' apiece.
    ''' </summary>
    Dim TI(10, 2) As String
    Dim AirCond(10, 2) As typAcu.AirState
    Dim AcuForm(2) As Short
    Dim qmbuf(7) As Integer
    ''' <summary>
    ''' Kessen spans (15, 1), giving 16 rows of two strings each.
    ''' </summary>
    Dim Kessen(15, 1) As String
    Dim PVT_bmp(11) As System.Drawing.Bitmap
    ''' <summary>
    ''' The three Ental buffers each hold 101 entries, indexes 0 to 100.
    ''' </summary>
    Dim EntalBuf(100) As Ental.Ace_Ental
    Dim EntalBuf1(100) As Ental.Ace_Ental
    Dim EntalBuf2(100) As Ental.Ace_Ental

    ''' <summary>
    ''' Defaults to False, and nothing in this file changes it.
    ''' </summary>
    Dim PVTDPIResize As Boolean = False '2013/02/22追加

    ''' <summary>
    ''' SelKeitou and iRecN use the same bounds, indexes 0 to 150, so each holds 151 entries.
    ''' </summary>
    Dim SelKeitou(150) As typAck.KeitouInformRec
    Dim iRecN(150) As Short
    ''' <summary>
    ''' Declared True so that it already reads True while InitializeComponent runs inside the
    ''' constructor.
    ''' </summary>
    Dim IsInitializing As Boolean = True


End Class
