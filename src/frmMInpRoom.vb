' Declares the fields and native imports of a form class whose other members are defined elsewhere
' in the partial class. It holds seven spreadsheet grids, each with its own sheet, plus private
' flags and data records that the form's methods share as state. Two Win32 imports read and write
' a window's long values.
Imports System.Runtime.InteropServices

#Region "Information"
'***************************************************************************************************
'   システム       : ＥＡＣＳシステム（Ｒ３）
'   ファイル名     : frmMInpRoom.frm
'   機能           : 一括データ登録
'***************************************************************************************************
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmMInpRoom
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Each grid is paired with the SheetView field named after it; declaring both WithEvents lets
    ''' Handles clauses in the form attach to their events.
    ''' </summary>
    Friend WithEvents spdMZone As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdMZone_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdInpSitsnai As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdInpSitsnai_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdMRoom As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdMRoom_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents vaSpread1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdACPDetails As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdACPDetails_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdACPMDetails As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdACPMDetails_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdFCUDetails As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdFCUDetails_Sheet1 As FarPoint.Win.Spread.SheetView
#End Region

	'呼び出し元を格納
    Private PVT_Itype As Short


	Private PVT_LastCond As Short ''ユーザー指定条件フラグ 1:ゾーン全体 2:室内負荷 3:FCUオペレーションスケジュール 4:室内条件
    Private FrmActivateFlag As Short ''Formのアクティベート制御フラグ

    ''タブをクリック中判別用フラグ　2005/08/05 高速オフィス用 '05/9/5
    Private iiiPreviousTab As Integer

	Private a_Rkey As Short    'R_KEY
	Private MaxG As Short      'グループの数
	Private Area As Single     'ゾーンの床面積

    ''' <summary>
    ''' These selection records are fields, so each keeps its contents across calls until a method
    ''' of the form overwrites it.
    ''' </summary>
    Private FCUS As typAcfs.FCUSelectDataRec     ''FCU機種選定データレコード
    Private ACPD As typAcps.ACPSelectDataRec     ''ACP選定データレコード
    Private ACPDM As typAcpsm.ACPMultiSelectDataRec    ''ACP(マルチ)選定データレコード

    ''室内条件登録グリッド用変数
    'QMG()をGUR16対応で拡張したので 2013.05.14

    ''電算データコンバートした室内条件登録の情報 2000.01.18追加
    Private ROOMDATA As typAcr.RoomConditionRec   ''室内条件データレコード(ゾーン毎）
    Private ROOMZONE As typAcz.RoomZoneRec        ''室内配置データレコード(ゾーン毎）

    Private ACTDATA As typAcu.ACUInformRec       ''空調機条件データレコード

    Private PVT_SpdError As Boolean ''QMO不具合対応　2014.12.23
    Private IsInitializing As Boolean ' 大文字環境対応 2014.06.17
    'タブ管理 2018/05/11 #3640
    Private _tabPageManager As AppUtilForDotNet.TabPageManager
    'Spdの幅を1ピクセル小さく設定する 2018/07/19 #3745
    Private Const SPDMZONE_WIDTH_ADJUST As Integer = 2

    'PC解像度全部125%用フラグを追加 2019/10/31 #4148

    'MAXセットＷ 2022/02
    Private Const PVT_SETCHI_MULTI_INSIDE As String = "CK-1,CK-2,CK-4,CR  ,CRK ,CIS ,CID ,WR  ,FRV ,FRH ,FIH ,FIO ,CIO "
    ''' <summary>
    ''' These flags and the row count start as False and zero when the form is created, and change
    ''' only when code in the form assigns them.
    ''' </summary>
    Private PVT_ISSDUSantei As Boolean
    Private PVT_IsMPacGUnitR As Boolean
    Private PVT_IsMPacGUnitK As Boolean
    Private PVT_GRows As Short

    ''' <summary>
    ''' Binds to user32's wide-character export. hWnd is a window handle and nIndex selects which
    ''' long value to read, which is returned as a 32-bit Integer.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=CharSet.Auto)> _
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    ''' <summary>
    ''' Counterpart of GetWindowLongW: it writes dwNewLong into the slot chosen by nIndex and, per
    ''' the Win32 API, returns the value that slot held before.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=CharSet.Auto)> _
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
End Class
