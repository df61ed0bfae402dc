' Holds the state of a partial Windows Forms form: a FarPoint Spread sheet and a check box
' declared WithEvents, public arrays of labels, text boxes, picture boxes and panels, record
' arrays and single records, and two user32 entry points for reading and writing window
' attributes. Only declarations appear here, so each array stays Nothing until code sizes or
' assigns it.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic


Imports ACE_R3.frmMACPM

Imports ACE_R3.ctlMACPRev
Imports ACE_R3.ctlMACPHoui
Imports ACE_R3.ctlMACPFAN
Imports ACE_R3.ctlMACPMOA
Imports ACE_R3.ctlMACPH
Imports ACE_R3.ctlMACPC

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmMACPMOut
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで必要です。"

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' WithEvents lets methods subscribe to this control's events through Handles clauses; the
    ''' sheet view on the next line belongs to the same spreadsheet.
    ''' </summary>
    Friend WithEvents spdACPMInside As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdACPMInside_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents ChkBefore As System.Windows.Forms.CheckBox
#End Region

	'************************************************************
	'   各ユニットの台数＋特殊型式設定エディット用シートデータ
	'
	'       新  規    ：  97/9/22   START
	'************************************************************

	Dim FrmActivateFlag As Short
    Private itype As Short

    ''' <summary>
    ''' Declared without bounds, so indexing any of these before ReDim or assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Dim ACPDATA As ACPMInformRec()
    Dim RecNo() As Short
    Dim MHoui() As Short
    Dim RNum() As String
    Dim RKai() As String

    Dim RCR As RoomConditionRec
    Dim RZR As RoomZoneRec
    Dim ACPSDR As ACPMultiTSelectDataRec

    Dim YK() As Short
    Dim XK() As Short
    Dim IERR() As Short
    Dim PVT_bmp() As System.Drawing.Bitmap
    Private IsInitializing As Boolean
    Private _tabPageManager As AppUtilForDotNet.TabPageManager
    Private PVTDPIResize As Boolean


    ''' <summary>
    ''' Public control arrays without bounds; once assigned, their elements can be reached by index
    ''' from outside the form.
    ''' </summary>
    Public imnGAS_N() As TextBox
    Public lblCalcOndo() As Label
    Public lblDecide() As Label
    Public lblHci4() As Label
    Public lblHco1() As Label
    Public lblHhi4() As Label
    Public lblHho1() As Label
    Public lblKataban() As Label
    Public lblPlan() As Label
    Public lblPlanHc() As Label
    Public lblPlanHh() As Label
    Public lblRevc() As Label
    Public lblRevh() As Label
    Public lblrH() As Label
    Public picUNIT() As PictureBox
    Public pnlMACP() As Panel
    Public txtPlanK() As TextBox

    ''' <summary>
    ''' Calls user32 GetWindowLongW, which returns the 32-bit value at offset nIndex for the window
    ''' handle.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    ''' <summary>
    ''' SetWindowLongW stores dwNewLong at that offset and returns the previous value, or zero on
    ''' failure.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function

End Class
