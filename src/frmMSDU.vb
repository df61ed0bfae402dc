' Declares the state of a Windows form: its designer-created controls, a set of bit-flag tab
' constants, room and zone records, calculation fields, bitmaps and Graphics objects, and two
' user32 window-long imports. The controls are mostly FarPoint Spread grids, each paired with the
' SheetView that holds its cells, plus panels, labels, a check box, a text box and a combo box. No
' method bodies appear here. Private fields are shared by every partial part of frmMSDU. Option
' Strict Off allows late binding and implicit narrowing conversions.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports AppUtilForDotNet.Util
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmMSDU
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    Private components As System.ComponentModel.IContainer
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets Handles clauses in any part of the class bind to this grid's events;
    ''' assigning a new control to the field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents spdAirCond_0 As FarPoint.Win.Spread.FpSpread
    ''' <summary>
    ''' The SheetView holds the cell data and layout shown by the FpSpread declared above it, so
    ''' code that reads or writes cells goes through this field.
    ''' </summary>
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
    ''' The panels group the labels and inputs beneath them, so moving or hiding a panel moves or
    ''' hides its children with it.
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
    Friend WithEvents txtPlancK4r As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblPlanHcr As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lblPlanOnsuidtr As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents lblPlanDBi3 As System.Windows.Forms.Label
    Friend WithEvents lblPlanWBi3 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' ComboBox appears without a namespace and without a matching Imports line, so it resolves
    ''' through a project-level import.
    ''' </summary>
    Friend WithEvents CmbReNetsu As ComboBox
#End Region

    'add-str (#5078) 20120907
    Private Const DISP_TAB0 As Short = 1
    ''' <summary>
    ''' The DISP_TAB values are distinct powers of two, from 1 to 128, so they can be OR-ed into one
    ''' Short mask and tested with And. For example, DISP_TAB1 Or DISP_TAB3 is 10, and 10 And
    ''' DISP_TAB3 gives 8, which is nonzero. All eight flags together total 255, well within a
    ''' Short.
    ''' </summary>
    Private Const DISP_TAB1 As Short = 2
    Private Const DISP_TAB2 As Short = 4
    Private Const DISP_TAB3 As Short = 8
    Private Const DISP_TAB4 As Short = 16
    Private Const DISP_TAB5 As Short = 32
    Private Const DISP_TAB6 As Short = 64
    Private Const DISP_TAB7 As Short = 128
    'add-end (#5078) 20120907

    '印字タイプ
    Private PVT_OutKind As Short
    Private KindOfAC As Short

    '//定数宣言
    Private Const THIS_FORM_NAME As String = "frmMSDU"

    ''' <summary>
    ''' Both index constants equal 10; they are separate names, so changing one leaves the other
    ''' unaffected.
    ''' </summary>
    Private Const REI_4SUB_INDEX As Short = 10
    Private Const DAN_4SUB_INDEX As Short = 10

    '//パブリックページ配列

    Private FrmActivateFlag As Short
    '//プライベート変数宣言

    '//部屋情報
    Dim ROOMDATA As typAcr.RoomConditionRec

    ''' <summary>
    ''' A class-level Dim is Private; ROOMZONE and ROOMDATA are structures that start with default
    ''' member values.
    ''' </summary>
    Dim ROOMZONE As typAcz.RoomZoneRec
    '//ｺの回路で使用中の冷風吹出口レコード配列
    '//(最大配列数は,部屋と同じ数にしておく)
    Private RoomNum As Short
    '//配列No
    Private Maxqn As Short
    '//機器接続している機器数
    Private U As Short
    '//機器接続している機器の機器名称

    '//計算に使用する変数
    '//
    Private dthr, dxc, dtc, dtcr, dth, dxh, dtcr_dcu, dthr_dcu, dxcr As Single
    '//ﾏｯｸｽ冷房負荷,ﾏｯｸｽ加湿量,冷房設計温度,設計相対湿度,
    '//最大暖房負荷,最大除湿量,暖房設計温度,装置入口空気温度,
    Private ShH As Integer
    ''' <summary>
    ''' Integer fields start at 0 and Single fields at 0.0 until code assigns them.
    ''' </summary>
    Private SHc As Integer
    Private THc As Integer
    Private THh As Integer
    Private SRXh As Single
    Private SHFc As Single
    ''' <summary>
    ''' In VB.NET the trailing As Single types every name in the list, so all four fields here are
    ''' Single; in VB6 only the last name would be.
    ''' </summary>
    Private SRDBc, SRDBh, SHFh, SRXc As Single
    ''' <summary>
    ''' DB, DX and RH are all Single for the same reason.
    ''' </summary>
    Private DB, DX, RH As Single
    '//最大暖房潜熱負荷
    '//冷房潜顕熱比,顕熱負荷,潜熱負荷,暖房顕熱比,
    Private EXV As Integer
    Private sh As Integer
    ''' <summary>
    ''' CalSw is a Short, so it holds values from -32768 to 32767; arithmetic that exceeds that
    ''' range raises OverflowException.
    ''' </summary>
    Private CalSw As Short
    '//外気量(m3/H)
    Private OAF As Short
    Private DT As Single
    '//設計相対湿度(%)
    Private qc As Integer
    '//台数係数補正
    Private OAr As Integer
    Private HTH As Integer
    Private QRM As Integer
    '//起動サインがでているか調べる
    Private SDUREC As Short
    ''' <summary>
    ''' SDUDATA is a typAcsdu.SDUInformRec value held alongside the Short SDUREC.
    ''' </summary>
    Private SDUDATA As TypAcsdu.SDUInformRec
    '//立ち上がり負荷
    ''' <summary>
    ''' Both draw flags start as False until code in this class sets them.
    ''' </summary>
    Private SenzSDrawFlag As Boolean
    Private SenzMDrawFlag As Boolean

    '2014/02/27 ACE-VII No.11
    Private PVT_KeitouBk As typAck.KeitouInformRec

    ''' <summary>
    ''' Both fields start at 0.0 until code in the class sets them.
    ''' </summary>
    Private PVT_fsk1 As Single
    Private PVT_fsk2 As Single

    '//VB6 wo VB.NET ni kudou jikoku ga okureru
    '//sikatanaku kottini tenkou
    ''' <summary>
    ''' Each Bitmap wraps an unmanaged GDI+ image. Assigning a new instance to one of these fields
    ''' does not release the previous one; it stays alive until it is disposed.
    ''' </summary>
    Private PVT_bmp1 As Bitmap
    Private PVT_bmp2 As Bitmap
    '//erejeitaio sadou,teisi youtourikomi
    Private PVT_bmpGaiki As Bitmap
    Private PVT_bmpKanki As Bitmap

    '20081128
    Private _tabPageManager As AppUtilForDotNet.TabPageManager

    ''' <summary>
    ''' A Graphics object also wraps a GDI+ resource and holds it until disposed. One created over a
    ''' Bitmap cannot be used after that Bitmap is disposed.
    ''' </summary>
    Private PVTGraphics As Graphics
    Private PVTGraphicsG As Graphics
    ''' <summary>
    ''' The ! type character makes 0.73 a Single literal, matching the declared type without
    ''' converting from Double.
    ''' </summary>
    Private Const PVT_Zoom As Single = 0.73!

    '2008/12/19
    'end 2008 / 12 / 19

    Private frm1kind As Short

#Region "MSDU/Leモデルの選定"
    'MSDU/Leモデルの選定プロパティ（ADD 2017.9.14）
    Private KeitouNum As Short          '選択された表示室数
#End Region

    '2014/02/27 ACE-VII No.11
    Private z As Short
    ''' <summary>
    ''' z and aa are Short fields that start at 0.
    ''' </summary>
    Private aa As Short

    '2014/02/27 ACE-VII No.11 end
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function
    ''' <summary>
    ''' These Win32 functions read and replace a 32-bit value stored with a window at offset nIndex.
    ''' SetWindowLongW returns the previous value, or 0 on failure. A typical use is to read the
    ''' value with GetWindowLongW, OR in a bit, and write the result back with SetWindowLongW.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
End Class
