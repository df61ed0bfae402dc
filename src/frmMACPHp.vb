' Declares the controls, state fields, data records and user32 window-long imports of a
' designer-generated partial form; it holds no logic of its own.
Option Strict Off
Option Explicit On
Imports ACE_R3.typAcz
Imports ACE_R3.typAcp
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Imaging
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmMACPHp
    Inherits System.Windows.Forms.Form
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' ToolTip1 is Public, while the other controls are Friend WithEvents, so only those can have
    ''' handlers bound with Handles clauses.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents UpDown1 As System.Windows.Forms.HScrollBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
	Private PVT_FrmActivateFlag As Short
	Private IDSP As Short
	Private itype As Short
	Private LastCond As Short
    ' Ver1.3.0 室単位に処理を行うため適用ゾーン選択を行う（２０１６／２／１８）
    Dim ACPDATA As ACPInformRec
	Dim ACPNum As Short
    '------------------------------------
    ' 逆算のために追加 2013/09/13
    Dim ROOMDATA As typAcr.RoomConditionRec
    Dim ROOMZONE As typAcz.RoomZoneRec
    Dim ACPSDR As typAcps.ACPSelectDataRec
	'---------------------------------------------------------------------------------*
    ' リサイズ処理（フォントサイズ変更）関連
    Private IsInitializing As Boolean
    ''' <summary>
    ''' Both imports pass and return 32-bit values, so window style bits are handled as Int32.
    ''' </summary>
    Public Declare Auto Function GetWindowLongW Lib "user32.dll" Alias "GetWindowLongW" (ByVal hWnd As IntPtr, ByVal nIndex As Int32) As Int32
    ''' <summary>
    ''' SetWindowLongW returns the slot's previous value, or zero on failure.
    ''' </summary>
    Public Declare Auto Function SetWindowLongW Lib "user32.dll" Alias "SetWindowLongW" (ByVal hWnd As IntPtr, ByVal nIndex As Int32, ByVal dwNewLong As Int32) As Int32
End Class
