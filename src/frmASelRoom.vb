' Declares the designer half of an MDI child form: three spreadsheet grids with their sheets, two
' unit picture boxes, action buttons, a status strip, and working fields for selected-room records
' and running totals. The constructor keeps IsInitializing True only while InitializeComponent
' runs. It then attaches the form to frmACE as its MDI parent and shows that parent. Dispose frees
' the components container before the base form cleans up.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmASelRoom
    Inherits System.Windows.Forms.Form
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
	Public WithEvents cmdAddKanki As System.Windows.Forms.Button
	Public WithEvents cmdDELETE As System.Windows.Forms.Button
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents _stbHeading_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _stbHeading_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stbHeading As System.Windows.Forms.StatusStrip
	Public WithEvents lblMessage As System.Windows.Forms.Label
	Public WithEvents spdTotal As FarPoint.Win.Spread.FpSpread
	Public WithEvents spdTotal_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents spdARoom As FarPoint.Win.Spread.FpSpread
    Public WithEvents spdARoom_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents spdTitle As FarPoint.Win.Spread.FpSpread
    Public WithEvents spdTitle_Sheet1 As FarPoint.Win.Spread.SheetView
	''' <summary>
	''' Holds two elements, indices 0 and 1, matching _picUNIT_0 and _picUNIT_1.
	''' </summary>
	Public picUNIT(1) As System.Windows.Forms.PictureBox
    Dim FrmActivateFlag As Short
    ''' <summary>
    ''' The upper bound 1200 gives 1201 records, indices 0 to 1200.
    ''' </summary>
    Dim SELAIR(1200) As typAcselair.SelAirRoomRec
    Dim RoomNum As Integer
    Dim TALMEN As Double 'Ｍ面積
    Dim TALYOU As Double '容量
    Dim TALOA As Integer
    Dim TALSA As Integer
    Dim TALRA As Integer '暖房用冷房量計
    Dim TALSA2 As Integer
    Dim TALEA As Integer 'ペリ
    Dim TALBA As Integer 'ペリ
    Dim yojo As Integer 'ペリ
    Dim WORKD As String
    Dim DATBb As String
    ''' <summary>
    ''' The upper bound 13 gives 14 flags.
    ''' </summary>
    Dim sortflag(13) As Boolean
    Dim bakcol As Integer
    Dim PVT_bmp(1) As Bitmap

    '**W-LAN対策
    Private IsInitializing As Boolean
    '**W-LAN対策

    Private PVT_SpreadSort As SpreadSortClass
    Private PVTDPIResize As Boolean = False

    ''' <summary>
    ''' Reads a 32-bit window value, such as a style, at offset nIndex for hWnd through user32.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    ''' <summary>
    ''' Writes dwNewLong at offset nIndex and returns the value it replaced.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        '**W-LAN対策
        IsInitializing = True
        '**W-LAN対策

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        '**W-LAN対策
        IsInitializing = False
        '**W-LAN対策

		'メインフォーム登録（親フォーム設定）
		Me.MdiParent = My.Forms.frmACE
		' Assigning MdiParent throws unless frmACE is an MDI container.
		My.Forms.frmACE.Show()
    End Sub

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is False on the finalizer path, so the managed components are left alone then.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs on both paths so the base form always releases its own resources.
		MyBase.Dispose(Disposing)
	End Sub

End Class
