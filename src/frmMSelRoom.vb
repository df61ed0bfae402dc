' Partial half of an MDI child form: its constructor runs the designer setup while IsInitializing
' is raised, then attaches the form to the frmACE main window and shows that window. Dispose
' releases the designer component container before the base form. The remaining fields hold the
' form's controls (two Spread grids, buttons, status labels, a context menu and two check boxes),
' two column constants and the private state kept for the selected room, zone, unit and system
' records.
Option Strict Off
Option Explicit On
Imports ACE_R3.MainModule
Imports FarPoint.Win.Spread
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmMSelRoom
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        ' IsInitializing reads True only while InitializeComponent runs and is lowered right after
        ' it.
        IsInitializing = True
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
        IsInitializing = False
        ' The parent is assigned only after InitializeComponent has built the controls, and frmACE
        ' is then shown so the child opens inside a visible container.
        Me.MdiParent = My.Forms.frmACE
        My.Forms.frmACE.Show()
    End Sub
    'フォームは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Only an explicit Dispose call (Disposing = True) releases the component container; in
        ' either case the base form is always disposed afterwards.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdGoAC As System.Windows.Forms.Button
    Public WithEvents cmdInpRoom As System.Windows.Forms.Button
    Public WithEvents cmdTorikesi As System.Windows.Forms.Button
    Public WithEvents cmdCLOSE As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents _stbHeading_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _stbHeading_Panel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stbHeading As System.Windows.Forms.StatusStrip
    Friend WithEvents spdMRoom As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdMRoom_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdTitle As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdTitle_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PopupMSelRoom As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PopupMSelRoom_Edit0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMSelRoom_Edit1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMSelRoom_Edit2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMSelRoom_Edit3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ChkNaibufukaKoryo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkGaikiYusen As System.Windows.Forms.CheckBox
#End Region
#Region "定数宣言 "
    Private Const ci_COL_SortKey As Short = 12
    Private Const ci_COL_RecNo As Short = 13

#End Region
#Region "変数宣言 "
    Private FrmActivateFlag As Short
    Private FrmLoadedFlag As Boolean
    Dim PVT_Itype As Short
    Dim PVT_ThisRenewFlag As Short
    Dim NoRm As Short
    Dim NoRow As Short
    Dim ROOMDATA As typAcr.RoomConditionRec
    Dim ROOMZONE As typAcz.RoomZoneRec
    Dim ACUDATA As typAcu.ACUInformRec
    Private RecNoA As Short
    ''' <summary>
    ''' An upper bound of 15 gives 16 flags, indexed 0 through 15.
    ''' </summary>
    Private sortflag(15) As Boolean
    Private bakcol As Integer

#End Region
#Region "Win32APIの宣言"
#End Region

    Private IsInitializing As Boolean
    ''' <summary>
    ''' Starts False explicitly, before the constructor runs.
    ''' </summary>
    Private PVTDPIResize As Boolean = False

    ''' <summary>
    ''' An upper bound of 150 gives 151 records, indexed 0 through 150.
    ''' </summary>
    Dim SelKeitou(150) As typAck.KeitouInformRec
    Dim liKeitouNum As Short

End Class
