Partial Class frmMACPSui
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        IsInitializing = True
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
        IsInitializing = False
        Me.MdiParent = My.Forms.frmACE
        My.Forms.frmACE.Show()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public imnHeater(4) As System.Windows.Forms.TextBox
    Public imnKasitsuki(1) As System.Windows.Forms.TextBox
    Public lblCalcOndo(7) As System.Windows.Forms.Label
    Public picUNIT(1) As System.Windows.Forms.PictureBox
    Public pnlMACP(2) As System.Windows.Forms.Panel
    Public txtPlanK(3) As System.Windows.Forms.TextBox
    Public lblPlan(31) As System.Windows.Forms.Label
    Public lblPlanDBi(1) As System.Windows.Forms.Label
    Public lblPlanHc(1) As System.Windows.Forms.Label
    Public lblPlanHh(1) As System.Windows.Forms.Label
    Public lblPlanWBi(1) As System.Windows.Forms.Label
    Public lblSenGs(1) As System.Windows.Forms.Label
    Public lblrHc(5) As System.Windows.Forms.Label
    Public picHeterP(2) As System.Windows.Forms.Panel
    Private ACPDATA_(5) As typAcp.ACPInformRec
    Private YK(22) As Short
    Private XK(22) As Short
    Private IERR(22) As Short
    Private PVT_bmp(1) As System.Drawing.Bitmap
    Public WithEvents _lblChuui_0 As System.Windows.Forms.Label
    Public WithEvents _lblChuui_1 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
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
    Public WithEvents chkKashitsu As System.Windows.Forms.CheckBox
    Public WithEvents _txtPlanK_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtPlanK_2 As System.Windows.Forms.TextBox
    Public WithEvents _lblBasic_9 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_10 As System.Windows.Forms.Label
    Public WithEvents _lblPlanHh_1 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_5 As System.Windows.Forms.Label
    Public WithEvents _lblPlanHh_0 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_8 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents _picBasic_1 As System.Windows.Forms.Panel
    Public WithEvents _lblBasic_26 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_25 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_24 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_23 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_22 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_21 As System.Windows.Forms.Label
    Public WithEvents _lblPlanWBi_0 As System.Windows.Forms.Label
    Public WithEvents _lblPlanDBi_1 As System.Windows.Forms.Label
    Public WithEvents _lblPlanWBi_1 As System.Windows.Forms.Label
    Public WithEvents _lblPlanDBi_0 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_28 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_27 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_19 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_20 As System.Windows.Forms.Label
    Public WithEvents _lneBasic_2 As System.Windows.Forms.Label
    Public WithEvents _lneBasic_3 As System.Windows.Forms.Label
    Public WithEvents _lneBasic_1 As System.Windows.Forms.Label
    Public WithEvents _lneBasic_6 As System.Windows.Forms.Label
    Public WithEvents _lneBasic_4 As System.Windows.Forms.Label
    Public WithEvents _lneBasic_5 As System.Windows.Forms.Label
    Public WithEvents _lneBasic_7 As System.Windows.Forms.Label
    Public WithEvents _lneBasic_8 As System.Windows.Forms.Label
    Public WithEvents _picBasic_3 As System.Windows.Forms.Panel
    Public WithEvents _lblBasic_11 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents _picBasic_4 As System.Windows.Forms.Panel
    Public WithEvents _txtPlanK_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtPlanK_0 As System.Windows.Forms.TextBox
    Public WithEvents _lblPlanHc_1 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_4 As System.Windows.Forms.Label
    Public WithEvents _lblPlanHc_0 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_1 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents _picBasic_0 As System.Windows.Forms.Panel
    Public WithEvents _lblSenGs_1 As System.Windows.Forms.Label
    Public WithEvents _lblSenGs_0 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_12 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_15 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_16 As System.Windows.Forms.Label
    Public WithEvents _lblBasic_17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents _picBasic_2 As System.Windows.Forms.Panel
    Public WithEvents _pnlMACP_0 As System.Windows.Forms.Panel
#End Region
End Class
