' Declares a Windows Forms form that opens as an MDI child of frmACE. The designer region lists
' its controls: buttons on two panels, a list box, a status strip, a spreadsheet grid and two
' context menus. The rest of the class holds the form's working state in fixed-size arrays and
' counters. The constructor sets IsInitializing to True while InitializeComponent builds the
' controls, so code that checks the flag can tell construction-time events from user actions. It
' then attaches the form to frmACE and shows that parent.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class frmMSelKeito
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナーで生成されたコード "
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed resources are released only on the Dispose() path, not on the finalizer path,
        ' where Disposing is False.
        If Disposing Then
            ' components is Nothing when no designer component needed a container, so this check
            ' avoids a null reference.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base Form call runs on both paths so the window handle and the base class's own
        ' resources are always released.
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdPreview As System.Windows.Forms.Button
    Public WithEvents cmdMultiSelRoom As System.Windows.Forms.Button
    Public WithEvents cmdPrnSel As System.Windows.Forms.Button
    Public WithEvents cmdPrnDel As System.Windows.Forms.Button
    Public WithEvents cmdPrintStart As System.Windows.Forms.Button
    Public WithEvents _pnlButton_1 As System.Windows.Forms.Panel
    Public WithEvents lstMKeitouSort As System.Windows.Forms.ListBox
    Public WithEvents _StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _StatusBar1_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
    Public WithEvents cmdCLOSE As System.Windows.Forms.Button
    Public WithEvents cmdSYOZOKU As System.Windows.Forms.Button
    Public WithEvents cmdNEW As System.Windows.Forms.Button
    Public WithEvents cmdModify As System.Windows.Forms.Button
    Public WithEvents cmdDELETE As System.Windows.Forms.Button
    Public WithEvents _pnlButton_0 As System.Windows.Forms.Panel
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents spdMSelKeitou As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdMSelKeitou_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PopupMSelKeito As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PopupMSelKeito_Edit0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMSelKeito_Edit1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMSelKeito_Edit2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PopupMSelKeito_Edit3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMPrnKeito As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PopupMPrnKeito_Select0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopupMPrnKeito_Select1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PopupMPrnKeito_Select2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlUnderR As System.Windows.Forms.Panel
    Friend WithEvents PopupMPrnKeito_Select3 As System.Windows.Forms.ToolStripMenuItem
#End Region

    '-----------------------------------------------------------------------
    '   Windows APIを使用する宣言
    '-----------------------------------------------------------------------
    <DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=CharSet.Auto)>
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function
    ''' <summary>
    ''' Used with GetWindowLongW: read a window value, change it, then write it back with the same
    ''' nIndex. The Integer returned here is the previous value.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=CharSet.Auto)>
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function

    ''' <summary>
    ''' A VB upper bound of 1 gives two elements, indices 0 and 1, matching the two _pnlButton_
    ''' panels declared above.
    ''' </summary>
    Public pnlButton(1) As Panel            'ボタンフレームコントロール

    Private FrmActivateFlag As Short

    ''' <summary>
    ''' An upper bound of 150 gives 151 slots, indices 0 through 150, and KeitouNum counts how many
    ''' of them are in use.
    ''' </summary>
    Private SelKeitou(150) As typAck.KeitouInformRec   '選択された系等
    Private KeitouNum As Short  '選択された（見た）系等数

    Private iRecN(150) As Short     '系等並び順

    Private ISYU As Short
    Private nowrec As Short
    Dim Cg As Short

    '印刷出力する空調室の選択フラグ
    Private SelFlag_PrnRoom(1200) As Byte
    ''' <summary>
    ''' Both arrays have upper bound 150, so they have 151 entries each, like SelKeitou and iRecN.
    ''' </summary>
    Private NoPrnOutRoom_DiscrimNo(150) As Short        '未出力空調室判別No.
    Private NoPrnGUnitRoom_DiscrimNo(150) As Short      'グーピング未処理室判別No.


    ''' <summary>
    ''' Upper bound 1000 gives 1001 SelRoomRec slots, and PVT_SelRoomNum holds the count that goes
    ''' with them.
    ''' </summary>
    Private PVT_SELROOM(1000) As typAcselrom.SelRoomRec
    Private PVT_SelRoomNum As Short
    ''' <summary>
    ''' These eleven constants take the consecutive values 0 to 10, so they can serve as positional
    ''' indices.
    ''' </summary>
    Private Const PVT_SEL_KEITOU_KIGO As Short = 0
    Private Const PVT_SEL_KEITOU_NAME As Short = 1
    Private Const PVT_SEL_KEITOU_HOHO As Short = 2
    Private Const PVT_SEL_KEITOU_PACG As Short = 3
    Private Const PVT_SEL_KEITOU_DOND As Short = 4
    Private Const PVT_SEL_KEITOU_SELT As Short = 5
    Private Const PVT_SEL_KEITOU_PRNT As Short = 6
    Private Const PVT_SEL_KEITOU_SORT As Short = 7
    Private Const PVT_SEL_KEITOU_RECD As Short = 8
    Private Const PVT_SEL_KEITOU_BETU As Short = 9
    Private Const PVT_SEL_KEITOU_OUT As Short = 10

    Private ROOMDATA As typAcr.RoomConditionRec
    Private ROOMZONE As typAcz.RoomZoneRec
    ''' <summary>
    ''' FCUDATA, ACPDATA and ACPMDATA each have upper bound 5, which gives six records apiece.
    ''' </summary>
    Private FCUDATA(5) As typAcf.FCUConditionRec
    Private ACTDATA As typAcu.ACUInformRec
    Private ACPDATA(5) As typAcp.ACPInformRec
    Private ACPMDATA(5) As typAcp.ACPMInformRec
    Private PVT_Sentei As Short
    Private IsInitializing As Boolean
    Private PVT_SelectRow(150) As Short
    Private PVT_SelectRowNum As Short

    ''' <summary>
    ''' This is False by default anyway; the initializer only makes the starting state explicit.
    ''' </summary>
    Private PVTDPIResize As Boolean = False

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        '99/02/05 add start
        IsInitializing = True
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' Cleared right after InitializeComponent, so the flag reads True only while the controls
        ' are being built.
        IsInitializing = False
        ' Assigning MdiParent requires frmACE to be an MDI container; this form then lives inside
        ' frmACE's client area.
        MdiParent = frmACE
        frmACE.Show()
        '99/02/05 add end
    End Sub
End Class
