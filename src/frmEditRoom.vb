' Defines the designer-generated half of a form that runs as an MDI child of frmACE. It declares
' the form's buttons, panels, file-open dialog, FarPoint spreadsheet and context menu, plus
' private state fields and two user32 window-long imports. The constructor builds the controls,
' then attaches the form to frmACE and shows that parent. Dispose releases the designer's
' component container before the base form cleans up.
Option Strict Off
Option Explicit On

Imports DIA = System.IO
Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread
Imports FarPoint.CalcEngine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmEditRoom
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdInpFile As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents Picture2 As System.Windows.Forms.Panel
    Public WithEvents cmdInsert As System.Windows.Forms.Button
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents cmdCopy As System.Windows.Forms.Button
    Public WithEvents cmdPaste As System.Windows.Forms.Button
    Public WithEvents cmdOnd As System.Windows.Forms.Button
    Public WithEvents cmdInpRoom As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' The FarPoint grid and its sheet view are declared WithEvents, so handlers can bind to them
    ''' with Handles clauses.
    ''' </summary>
    Friend WithEvents spdEditRoom As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdEditRoom_Sheet1 As FarPoint.Win.Spread.SheetView
    ''' <summary>
    ''' The context menu holds five edit entries, with a separator between the fourth and fifth.
    ''' </summary>
    Friend WithEvents PopupEditRoom As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PopupEditRoom_edit0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupEditRoom_edit1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupEditRoom_edit2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupEditRoom_edit3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PopupEditRoom_edit4 As System.Windows.Forms.ToolStripMenuItem

    ''************************************************************************************************
    '**********************************************************
    '   変  数
    '           FrmActivateFlag : 0 = 一回目
    '                           : 1 = 一回目以後
    '**********************************************************
    Private FrmActivateFlag As Short '
    ''************************************************************************************************
    Private PVT_SOLDEVO_Bukken As Typ_Bukken.SOLDEVO_BukkenKanriManage
    Private PVT_Mech_Bukken As Typ_Bukken.Mech_BukkenKanriManage
    Private PVT_Mech_PlanCondMan As Typ_PlanCond.PlanConditionManage
    Private PVT_Bukken As typAce.Ace_BukkenInformRec
    Private PVTKOUSINFlag As Boolean
    Private PVTPasteFLAG As Boolean
    Private PVTCopyBuf As String
    ''' <summary>
    ''' True only while InitializeComponent runs, so any code that reads it during that call sees
    ''' the form as still being built.
    ''' </summary>
    Private IsInitializing As Boolean

    'DPIリサイズ中のスレッドブロック
    Private PVTDPIResize As Boolean = False

    ''************************************************************************************************
    Public Declare Auto Function GetWindowLongW _
                        Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer

    ''' <summary>
    ''' Setting a window long returns the value it replaces, so a caller can restore the earlier
    ''' style afterwards.
    ''' </summary>
    Public Declare Auto Function SetWindowLongW _
                        Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer

    ''************************************************************************************************
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        '
        IsInitializing = True
        InitializeComponent()
        ' The flag is cleared only after InitializeComponent returns; if that call throws, the
        ' flag stays True.
        IsInitializing = False
        ' Uses the default instance of frmACE as parent; WinForms raises an exception here unless
        ' that form is an MDI container.
        MdiParent = frmACE
        frmACE.Show()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' When called from a finalizer, Disposing is False and the managed component container is
        ' left untouched.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed in both cases, whatever the value of Disposing.
        MyBase.Dispose(Disposing)
    End Sub

End Class
