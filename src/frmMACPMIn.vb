' Partial form class that declares this form's designer controls, private fields holding room,
' zone and multi-selection records plus counters and flags, and user32 declarations for reading
' and writing a window's 32-bit values.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class frmMACPMIn
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	''' <summary>
	''' Public, so other forms can change tooltip text and delays on this form directly.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' Declared WithEvents so handlers with Handles clauses bind to this scroll bar.
	''' </summary>
	Friend WithEvents UpDown1 As System.Windows.Forms.HScrollBar
	Friend WithEvents lblTwice As System.Windows.Forms.Label
	Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
	'<分散負荷計算書　図枠表示用追加>
	'</分散負荷計算書　図枠表示用追加>
#End Region 
    ''' <summary>
    ''' These Short flags and counters start at zero until assigned.
    ''' </summary>
    Private ACPNum As Short
    Private FrmActivateFlag As Short
    Private itype As Short
    Private LastCond As Short
    Private ACPDATA As typAcp.ACPMInformRec
    Private ROOMDATA As typAcr.RoomConditionRec
    Private ROOMZONE As typAcz.RoomZoneRec
    Private ACPSDRM As typAcpsm.ACPMultiSelectDataRec

    ''' <summary>
    ''' Returns the 32-bit window value at offset nIndex for hWnd.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)>
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    ''' <summary>
    ''' Stores dwNewLong at offset nIndex and returns the previous value, so reading first with
    ''' GetWindowLongW lets callers change only selected bits.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)>
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
End Class
