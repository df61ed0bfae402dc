' Builds and tears down an MDI child form of frmACE and declares the state the rest of the class
' works on. The constructor creates the designer controls first and only then clears
' IsInitializing. As a result, the flag reads True for anything raised while the controls are
' being set up. The indexed control arrays are declared here, but no element is assigned in this
' file. Fixed-size buffers hold intermediate values for calculations and images used elsewhere in
' the class.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports System.Math

Imports CND = CnvDef

Imports Ental = ACE_R3.Ace_Ental
Imports CalcAdt = ACE_R3.Ace_CalcAdt

Partial Friend Class frmMDCU
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        ' Field initializers run after MyBase.New and before InitializeComponent, so
        ' IsInitializing is already True while the designer code sets control properties.
        MyBase.New()
        InitializeComponent()
        ' Cleared only after every control exists, so any handler testing this flag can tell
        ' designer-time property changes apart from user edits.
        IsInitializing = False
        ' Going through My.Forms creates the default frmACE instance on first access. WinForms
        ' throws if the parent is not an MDI container.
        Me.MdiParent = My.Forms.frmACE
        ' Showing the parent makes sure the child has a visible MDI frame to appear in.
        My.Forms.frmACE.Show()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False on the finalizer path, where managed components must not be touched,
        ' so only an explicit Dispose releases them.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base form always frees its own resources.
        MyBase.Dispose(Disposing)
    End Sub

    ''' <summary>
    ''' VB array bounds are upper indexes, so fraOndosa(1) holds two slots and lblKeisan(27) holds
    ''' 28, indexed 0 to 27.
    ''' </summary>
    Public fraOndosa(1) As System.Windows.Forms.GroupBox
    Public lblBasic(10) As System.Windows.Forms.Label
    Public lblKeisan(27) As System.Windows.Forms.Label
    Public lblMess(5) As System.Windows.Forms.Label
    Public lblOAR(1) As System.Windows.Forms.Label
    Public lblPlanDBi(1) As System.Windows.Forms.Label
    Public lblPlanWBi(1) As System.Windows.Forms.Label
    Public lblSAdt(3) As System.Windows.Forms.Label
    Public lblSHF(1) As System.Windows.Forms.Label
    Public lblSenGs(1) As System.Windows.Forms.Label
    Public picSentei(20) As System.Windows.Forms.Panel
    Public picUNIT(11) As System.Windows.Forms.PictureBox
    Public pnlMACU(6) As System.Windows.Forms.Panel
    Public txtPlanK4(1) As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Upper bound 1000 gives 1001 entries, indexed 0 to 1000.
    ''' </summary>
    Dim RoomBuf(1000) As ROOMVENT       '室名称～使用時間用バッファー
    Dim qm(10) As Integer               '風量計算用
    ''' <summary>
    ''' Two-dimensional with upper bounds 10 and 2, so 11 rows of 3 strings each.
    ''' </summary>
    Dim TI(10, 2) As String             '吹き出し温度計算用
    ''' <summary>
    ''' Same 11 by 3 shape as TI.
    ''' </summary>
    Dim AirCond(10, 2) As typAcu.AirState   '空調時の状態点
    Dim AcuForm(2) As Short             '空調機形態番号
    Dim qmbuf(7) As Integer             '処理風量用バッファ
    Dim Kessen(15, 1) As String         '結露計算用温度
    ''' <summary>
    ''' Same upper bound as picUNIT, giving 12 bitmap slots against 12 picture box slots.
    ''' </summary>
    Dim PVT_bmp(11) As Bitmap
    ''' <summary>
    ''' The three Ental buffers each hold 101 entries, indexed 0 to 100.
    ''' </summary>
    Dim EntalBuf(100) As Ental.Ace_Ental       'エンタル値バッファー
    Dim EntalBuf1(100) As Ental.Ace_Ental      'エンタル値バッファー
    Dim EntalBuf2(100) As Ental.Ace_Ental      'エンタル値バッファー

    Private PVTDPIResize As Boolean = False
    Private IsInitializing As Boolean = True

    ''' <summary>
    ''' WithEvents lets the class attach handlers with Handles clauses. The underscore-and-number
    ''' names, such as _lblKeisan_16, line up only by name with slots in the arrays above, because
    ''' no assignment here links them.
    ''' </summary>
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
    ''' <summary>
    ''' Each _tabMACU_TabPageN is declared right after a matching _pnlMACU_N panel. pnlMACU(6) has
    ''' room for seven panels, but only four pairs are declared here.
    ''' </summary>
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
    Public WithEvents _lblVent_4 As System.Windows.Forms.Label
    Public WithEvents _lblVent_2 As System.Windows.Forms.Label
    Public WithEvents _lblVent_0 As System.Windows.Forms.Label
    Public WithEvents _fraOndosa_0 As System.Windows.Forms.GroupBox
    Public WithEvents cptFuuRyouHi As System.Windows.Forms.Label
    Public WithEvents _pnlMACU_3 As System.Windows.Forms.Panel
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

End Class
