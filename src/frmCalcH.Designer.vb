<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalcH
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナによって生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        '呼び出し元に必要です。
        InitializeComponent()
    End Sub

    'フォームは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents tabs As System.Windows.Forms.TabControl
    Friend WithEvents tabGenMaster As System.Windows.Forms.TabPage
    Friend WithEvents tabStandardRoom As System.Windows.Forms.TabPage
    Friend WithEvents spdGenMaster As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdGenMaster_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdStandRoom As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdStandRoom_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabDesHsCond As System.Windows.Forms.TabPage
    Friend WithEvents spdInpSitsnai As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdInpSitsnai_Sheet1 As FarPoint.Win.Spread.SheetView
    Public Option1(3) As System.Windows.Forms.RadioButton
    Public Option2(2) As System.Windows.Forms.RadioButton
#End Region

    Private PVT_LastCond As Boolean
    Private PVTDPIResize As Boolean = False
    Private PVT_IsExecActivated As Boolean
    Private Call_From As Integer

    '-- ﾀﾌﾞ制御 --'
    Private _tabPageManager As AppUtilForDotNet.TabPageManager

    Private PvtStandardFlg As Short
    Private srDB As Single
    Private srRH As Single
    Private SRH As Single
    Private srX As Single
    Private wrDB As Single
    Private wrRH As Single
    Private WRH As Single
    Private wrX As Single
End Class
