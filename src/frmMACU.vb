' Declares the controls and form-wide state of frmMACU: five FarPoint Spread grids, each paired
' with its SheetView, four panels, a horizontal scroll bar, a context menu and a tooltip. The
' other fields are form-level state that the form's methods share and that lasts across calls.
' They include bit-flag constants for display tabs, room, zone and selection records, numeric
' working variables, and bitmaps and Graphics objects. Two user32 functions are imported so the
' form can read and write Win32 window attributes.
Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmMACU
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Declaring the grids and sheets WithEvents lets handlers bind to their events through Handles
    ''' clauses.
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UpDown1 As System.Windows.Forms.HScrollBar
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents pnlKoritsuDanbo As System.Windows.Forms.Panel
    Friend WithEvents pnlKoritsuReibo As System.Windows.Forms.Panel
    Friend WithEvents pnlKashitsu As System.Windows.Forms.Panel
    '
    '
#End Region

    ''1014 Ⅳ期改修
    Private Const DISP_TAB0 As Short = 1 '' 2^0       'オート
    ''' <summary>
    ''' Each DISP_TAB value is a distinct power of two, so the values can be combined with Or and
    ''' tested with And. For example, DISP_TAB1 Or DISP_TAB3 gives 10, and 10 And DISP_TAB3 is
    ''' nonzero.
    ''' </summary>
    Private Const DISP_TAB1 As Short = 2 '' 2^1       '空気状態
    Private Const DISP_TAB2 As Short = 4 ''  2^2       '相当顕熱比
    Private Const DISP_TAB3 As Short = 8 ''  2^3       'ファン負荷
    Private Const DISP_TAB4 As Short = 16 ''   2^4       '泉空調機詳細
    Private Const DISP_TAB5 As Short = 32 ''     2^5       'アルゴリズム
    Private Const DISP_TAB6 As Short = 64 ''     2^6       '泉空調機詳細 
    '
    '
    Const AC_UNIT As Short = 1 ''空調機
    ''' <summary>
    ''' AC_UNIT and AC_TERMINAL are distinct codes, 1 and 2, so a single Short can tell the two
    ''' kinds apart.
    ''' </summary>
    Const AC_TERMINAL As Short = 2 ''端末
    ''
    Dim PVT_OutKind As Short '' 呼び出し先
    '
    Dim KindOfAC As Short '' Acu=1,Acs=2

    Const REI_1SUB_INDEX As Short = 9 '' REI_1下線インデックス
    Dim FrmActivateFlag As Short ''' Form_Activate制御用
    ''

    Dim ROOMDATA As typAcr.RoomConditionRec '' 室条件レコード
    Dim ROOMZONE As typAcz.RoomZoneRec '' ゾーンレコード
    Dim RoomNum As Short
    '
    Dim Maxqn As Short
    Dim U As Short
    ''' <summary>
    ''' In a Dim list with one As clause, every name takes that type, so all seven of these
    ''' variables are Single.
    ''' </summary>
    Dim dthr, dxc, dtc, dtcr, dth, dxh, dxcr As Single
    Dim ShH, SHc, THc, THh As Integer
    Dim SRXh, SHFc, SRDBc, SRDBh, SHFh, SRXc, DB, DX, RH As Single
    Dim EXV As Integer
    Dim sh As Integer
    Dim CalSw As Short
    Dim OAF As Short
    Dim DT As Single
    ''2018/8/2 Ⅲ期対応
    Dim qc, OAr, HTH, QRM As Integer
    ''
    '2008/1/15 機器計算プログラムの時は使用しないとするが
    Dim ACUDATA As typAcu.ACUInformRec ' 空調機情報

    Dim ACUREC As Short '' 空調機Index
    Dim ACUD As typAcus.ACUSelectDataRec '' 空調機選定レコード
    Dim ACCD As typAccs.ACCSelectDataRec '' 端末機選定レコード
    '
    ''

    Dim SenzSDrawFlag As Boolean ''' 泉空調機線図(夏季)表示フラグ
    Dim SenzMDrawFlag As Boolean ''' 泉空調機線図(中間期)表示フラグ

    Dim PVT_KeitouBk As typAck.KeitouInformRec ' 系統データバックアップ用

    Dim PVT_fsk1 As Single
    Dim PVT_fsk2 As Single
    '20050516
    Dim PVT_bmp1 As System.Drawing.Bitmap
    Dim PVT_bmp2 As System.Drawing.Bitmap
    '2006/9/4 フォームロード時に初期化処理のフラグ
    Private IsInitializing As Boolean

    '2008/1/15 終了ボタン押下時の処理分岐子メニューフォームへの遷移
    Private _tabPageManager As AppUtilForDotNet.TabPageManager
    '2009/10/22'
    Dim PVTGraphics As System.Drawing.Graphics
    Dim PVTGraphicsG As System.Drawing.Graphics
    ''' <summary>
    ''' Being a Const, this scale factor is fixed at compile time and cannot change at run time.
    ''' </summary>
    Private Const PVT_Zoom As Single = 0.73

#Region "レポート印刷関連"


    Dim frm1kind As Short '2008/2/25 学校用入力フォーム表示種別
#End Region

    ''' <summary>
    ''' The wide-character export is bound by name. GetWindowLongW returns the 32-bit window value
    ''' that nIndex selects, for the window whose handle is hWnd.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=CharSet.Auto)> _
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    ''' <summary>
    ''' SetWindowLongW stores dwNewLong at nIndex and returns the previous value. To change a window
    ''' attribute, read it with GetWindowLongW, alter its bits, then write it back here.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=CharSet.Auto)> _
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
End Class
