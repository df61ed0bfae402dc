' Declares the state of a Windows Forms form: designer-created spreadsheet grids, each FpSpread
' paired with its SheetView, plus panels, labels, a check box and a context menu. These are
' followed by bit-flag tab constants, private numeric and drawing fields, and two user32 imports
' that read and write a window's long values. The declarations carry no logic of their own; they
' are the fields the partial class shares. Because Option Strict is On, moving values between the
' Short, Integer and Single fields needs explicit conversions such as CShort or CSng.
Option Strict On
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports AppUtilForDotNet

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmMDCU
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Each grid control is followed by the sheet view it displays, named with a _Sheet1 suffix;
    ''' WithEvents lets Handles clauses bind to their events.
    ''' </summary>
    Friend WithEvents spdAirCond_0 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdAirCond_0_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdAirCond_1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdAirCond_1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdSoufuuKei As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdSoufuuKei_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdSoufuu As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdSoufuu_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdTitle As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdTitle_Sheet1 As FarPoint.Win.Spread.SheetView
    ''' <summary>
    ''' The Panel controls group labels so that a whole area can be shown, hidden or moved as one
    ''' unit.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents chkRHKotei As System.Windows.Forms.CheckBox
    Friend WithEvents pnlKashitsu As System.Windows.Forms.Panel
    Friend WithEvents pnlSennetsuJoken As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
#End Region

    '------------------------------------------------------------------------------------------------

    Private Const DISP_TAB0 As Short = 1
    Private Const DISP_TAB1 As Short = 2
    Private Const DISP_TAB2 As Short = 4
    Private Const DISP_TAB3 As Short = 8
    Private Const DISP_TAB4 As Short = 16
    Private Const DISP_TAB5 As Short = 32
    Private Const DISP_TAB6 As Short = 64

    Private PVT_OutKind As Short
    Private KindOfAC As Short
    ''' <summary>
    ''' The form name is kept as a constant so the string matches the class name in one place.
    ''' </summary>
    Private Const THIS_FORM_NAME As String = "frmMDCU"
    Private Const DAN_4SUB_INDEX As Short = 9
    Private MaxEntalHour As Short
    Private FrmActivateFlag As Short
    Private ROOMDATA As typAcr.RoomConditionRec
    Private ROOMZONE As typAcz.RoomZoneRec
    Private RoomNum As Short
    Private Maxqn As Short
    Private U As Short
    ''' <summary>
    ''' These Single fields hold fractional values, while the Integer fields below hold whole
    ''' numbers. Under Option Strict, mixing the two kinds needs explicit conversion.
    ''' </summary>
    Private dthr As Single
    Private dxc As Single
    Private dtc As Single
    Private dtcr As Single
    Private dth As Single
    Private dxh As Single
    Private dtcr_dcu As Single
    Private dthr_dcu As Single
    Private dxcr As Single
    Private ShH As Integer
    Private SHc As Integer
    Private THc As Integer
    Private THh As Integer
    Private SRXh As Single
    Private SHFc As Single
    Private SRDBc As Single
    Private SRDBh As Single
    Private SHFh As Single
    Private SRXc As Single
    Private DB As Single
    Private DX As Single
    Private RH As Single
    Private EXV As Integer
    Private sh As Integer
    Private CalSw As Short
    Private OAF As Short
    Private DT As Single
    Private qc As Integer
    Private OAr As Integer
    Private HTH As Integer
    Private QRM As Integer
    Private DCUREC As Short
    Private DCUDATA As TypAcdcu.DCUInformRec
    ''' <summary>
    ''' Both Boolean flags start as False until code sets them.
    ''' </summary>
    Private SenzSDrawFlag As Boolean
    Private SenzMDrawFlag As Boolean
    Private PVT_KeitouBk As typAck.KeitouInformRec
    Private PVT_fsk1 As Single
    Private PVT_fsk2 As Single
    Private PVT_bmp1 As System.Drawing.Bitmap
    Private PVT_bmp2 As System.Drawing.Bitmap
    Private _tabPageManager As AppUtilForDotNet.TabPageManager
    Private PVTGraphics As System.Drawing.Graphics
    Private PVTGraphicsG As System.Drawing.Graphics
    ''' <summary>
    ''' The zoom factor is a Single literal because of the F suffix. For example, a length of 200
    ''' multiplied by it gives 146.
    ''' </summary>
    Private Const PVT_Zoom As Single = 0.73F
    Private frm1kind As Short
    ''' <summary>
    ''' Short coordinates are limited to the range -32768 to 32767.
    ''' </summary>
    Private x As Short
    Private y As Short

    ''' <summary>
    ''' EntryPoint binds the wide-character export directly. The result is a 32-bit Integer, so only
    ''' the low 32 bits of a window long are returned, and nIndex selects the value, such as -16 for
    ''' the window style.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=CharSet.Auto)>
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    ''' <summary>
    ''' SetWindowLongW returns the previous value. It is typically paired with GetWindowLongW as
    ''' read, change bits with Or or And Not, then write back, so that existing style bits are not
    ''' lost.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=CharSet.Auto)>
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
End Class
