' Declares a Windows Forms dialog built around a FarPoint Spread grid, with OK, Cancel, select and
' select-cancel buttons, a label, a panel and three status strips, plus private state fields. The
' constructor only runs the designer's InitializeComponent, and Dispose releases the components
' container before the base form. Option Strict Off permits late binding and implicit narrowing
' conversions throughout the class.
Option Strict Off
Option Explicit On
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmUMASelRoom
	Inherits System.Windows.Forms.Form
	'---------------------------------------------------------------------------------------
	' Form   : frmUMASELROOM
	'
	' Main form for UMA Select Room
	'---------------------------------------------------------------------------------------

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Components are released only on an explicit Dispose call (Disposing True), not from the
		' finalizer path.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base form is disposed on both paths, after the components container.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents __stbHeading_1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents __stbHeading_1_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_1 As System.Windows.Forms.StatusStrip
	Public WithEvents cmdSelCANCEL As System.Windows.Forms.Button
	Public WithEvents cmdSel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents __stbHeading_0_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents __stbHeading_0_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_0 As System.Windows.Forms.StatusStrip
	Public WithEvents __stbHeading_2_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents __stbHeading_2_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_2 As System.Windows.Forms.StatusStrip
	Public WithEvents spdUMASelRoom As FarPoint.Win.Spread.FpSpread
	Public WithEvents spdUMASelRoom_Sheet1 As FarPoint.Win.Spread.SheetView
	''' <summary>
	''' An upper bound of 2 gives three slots, indices 0 through 2.
	''' </summary>
	Public stbHeading(2) As System.Windows.Forms.StatusStrip
#End Region

	Dim LastCond As Boolean
	''' <summary>
	''' An upper bound of 1000 gives 1001 elements, indices 0 through 1000.
	''' </summary>
	Dim ROOMTEMP(1000) As typUMA.RMTEMP
	Dim TEMPREC As Short
	''' <summary>
	''' Holds 14 flags, indices 0 through 13, each starting False.
	''' </summary>
	Dim sortflag(13) As Boolean
	Dim bakcol As Long
	Dim PVT_SpreadSort As SpreadSortClass
	''' <summary>
	''' Set to False explicitly; the other fields start at their type defaults (False, 0 or
	''' Nothing).
	''' </summary>
	Dim PVTDPIResize As Boolean = False
End Class
