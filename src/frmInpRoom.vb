' Declares the controls and private state of a room input form whose two tab pages hold
' spreadsheet grids, with buttons for a new, previous and next room plus OK and Cancel. The state
' fields record whether the form was opened for a new entry, which tab is current and which was
' current before, whether data was changed, and which grid row is being edited. The constructor
' builds the controls under an initializing flag and then attaches the form to the main MDI
' window. Two user32 imports expose reading and writing of window attributes by handle.
Imports System
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmInpRoom
    Inherits System.Windows.Forms.Form

    '作成日  :1996.08.18

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _tabRoomData_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents _tabRoomData_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents tabRoomData As System.Windows.Forms.TabControl
    Public WithEvents cmdNewRoom As System.Windows.Forms.Button
    Public WithEvents cmdPrevRoom As System.Windows.Forms.Button
    Public WithEvents cmdNextRoom As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCANCEL As System.Windows.Forms.Button
    Friend WithEvents spdInpKihon As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdInpKihon_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel0 As System.Windows.Forms.Panel
    Friend WithEvents spdSukimaWinter As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdSukimaWinter_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdInpJintai As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdInpJintai_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdInpSitsnai As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdInpSitsnai_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents spdInpGaihi As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdInpGaihi_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chkOAZero As System.Windows.Forms.CheckBox
    Friend WithEvents chkGaikiHenko As System.Windows.Forms.CheckBox

    Private PVTSinkiFlg As Short ':新規フラグ。新規の時に呼ばれた場合に１。他は参照変更共に-1
    Private PVTCurrentTab As Short ':現在のタブ
    Private PVTPreviousTab As Short ':前のタブ
    Private PVTKOUSINFlag As Boolean    'TRUE:更新された、FALSE:更新されていない

    Private PVT_SOLDEVO_Bukken As Typ_Bukken.SOLDEVO_BukkenKanriManage
    Private PVT_Mech_Bukken As Typ_Bukken.Mech_BukkenKanriManage
    Private PVT_Mech_PlanCondMan As Typ_PlanCond.PlanConditionManage
    Private PVT_Bukken As typAce.Ace_BukkenInformRec

    Private PVT_EditRowNo As Integer        'グリッドのどの行をエディットしているか

    ''' <summary>
    ''' True only while InitializeComponent runs in the constructor, so code that reads it can tell
    ''' events raised by control setup from those raised by user actions.
    ''' </summary>
    Private IsInitializing As Boolean
    Private PVTDPIResize As Boolean = False

    ''' <summary>
    ''' Declared Shared with an empty body; the DllImport attribute routes each call to the native
    ''' user32 function, with SetWindowLongW below as its writing counterpart.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=CharSet.Auto)>
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    <DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=CharSet.Auto)>
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()

        '|Set this form in the mdi form.
        IsInitializing = True
        InitializeComponent()
        IsInitializing = False
        ' My.Forms.frmACE returns the project's default instance, creating it on first use;
        ' assigning MdiParent makes this form a child of it, and Show keeps the parent visible so
        ' the child can be displayed inside it.
        Me.MdiParent = My.Forms.frmACE
        My.Forms.frmACE.Show()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; when Disposing is False, as
        ' on the finalizer path, only the base class cleans up.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
End Class
