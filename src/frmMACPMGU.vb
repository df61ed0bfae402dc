' Holds the designer-declared controls of a Windows Forms form together with private work state:
' the current unit number, an activation flag, the previous condition, record variables of several
' typAcp, typAcr, typAcz and typAcpsm types, and two user32 window-long imports.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.Resources

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmMACPMGU
	Inherits System.Windows.Forms.Form

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Declared WithEvents so event handlers elsewhere in the class can attach to this horizontal
    ''' scroll bar through Handles clauses.
    ''' </summary>
    Friend WithEvents UpDown1 As System.Windows.Forms.HScrollBar
    Friend WithEvents lblTwice As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblCompGaiki As System.Windows.Forms.Label

    Private ACPNum As Short '-- NOWのACP機番号
    Private FrmActivateFlag As Short
    Private itype As Short
    Private LastCond As Short '-- 前の条件
    Private ACPDATA As typAcp.ACPMInformRec
    Private ROOMDATA As typAcr.RoomConditionRec '-- 室内条件ワーク
    Private ROOMZONE As typAcz.RoomZoneRec '-- 負荷計算書データ

    Private ACPSDRM As typAcpsm.ACPMultiSelectDataRec
    Private PVT_OA As Short

    ' 空調機群データ

    'VB6 IDE上での動き改善
    Private IsInitializing As Boolean

    ''' <summary>
    ''' Imported from user32.dll by explicit W entry name; the window handle passes as IntPtr, while
    ''' the index and values are 32-bit.
    ''' </summary>
    Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Int32) As Int32
    Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Int32, ByVal dwNewLong As Int32) As Int32

End Class
