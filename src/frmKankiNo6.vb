' Partial form class that declares this window's designer controls, the VB6-style control arrays
' and the module-level working buffers and flags its other code shares. The constructor raises
' IsInitializing around InitializeComponent, then attaches the form to frmACE as its MDI child and
' shows that parent. Dispose releases the designer component container before the base form is
' disposed. Two user32 imports at the end give raw access to a window's long values by index.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmKankiNo6
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        ' IsInitializing stays True only while InitializeComponent assigns control properties, so
        ' any code that reads the flag can tell those designer-driven changes apart from later
        ' user actions.
        IsInitializing = True
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
		'2009/05/21 INS（s）
		IsInitializing = False
		'2009/05/21 INS（e）
		MdiParent = My.Forms.frmACE
		My.Forms.frmACE.Show()
	End Sub

	'Form は、コンポーネント一覧に後処理を実行するために、dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only on an explicit Dispose call; on the finalizer path
		' Disposing is False and that step is skipped, while MyBase.Dispose runs in both cases.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。
	'コード エディターを使って変更しないでください。
	Public WithEvents _picUNIT_6 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_5 As System.Windows.Forms.PictureBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents cmdInsert As System.Windows.Forms.Button
	Public WithEvents cmdDelete As System.Windows.Forms.Button
	Public WithEvents cmdHood As System.Windows.Forms.Button
	Public WithEvents cmdCOPY As System.Windows.Forms.Button
	Public WithEvents cmdPASTE As System.Windows.Forms.Button
	Public WithEvents txtKaisuu As System.Windows.Forms.TextBox
	Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
	Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
	Public WithEvents _lblKNo6_11 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_12 As System.Windows.Forms.Label
	Public WithEvents _lblV_0 As System.Windows.Forms.Label
	Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
	Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
	Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
	Public WithEvents _lblV_1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_14 As System.Windows.Forms.Label
	Public WithEvents _lblKNo6_13 As System.Windows.Forms.Label
	Friend WithEvents spdTable As FarPoint.Win.Spread.FpSpread
	Friend WithEvents spdTable_Sheet1 As FarPoint.Win.Spread.SheetView
	Friend WithEvents vaSpread1 As FarPoint.Win.Spread.FpSpread
	Friend WithEvents vaSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
	Friend WithEvents vaSpread2 As FarPoint.Win.Spread.FpSpread
	Friend WithEvents vaSpread2_Sheet1 As FarPoint.Win.Spread.SheetView
	Friend WithEvents PopupKanki6 As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents PopupKanki6_edit0 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents PopupKanki6_edit1 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents PopupKanki6_edit2 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents PopupKanki6_edit3 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents PopupKanki6_edit4 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' VB array declarations give the upper bound, so lblV, txtV and fraV hold indices 0 and 1
    ''' each, and picUNIT holds 0 through 6, seven slots matching _picUNIT_0 to _picUNIT_6.
    ''' </summary>
    Public lblV(1) As System.Windows.Forms.Label
	Public picUNIT(6) As System.Windows.Forms.PictureBox
    Public txtV(1) As System.Windows.Forms.TextBox
    Public fraV(1) As System.Windows.Forms.GroupBox
#End Region 
	
	Private FrmActivateFlag As Short
	
	Dim RoomRec_Renamed As typAcr.RoomConditionRec
	Dim wkRoomRec As typAcr.RoomConditionRec
	
	''' <summary>
	''' KEISANREC2 and KehBUFF each hold 131 records (0 to 130).
	''' </summary>
	Dim KEISANREC2(130) As typAcv.VclRec
	Dim rs As Short
	
	''' <summary>
	''' Keh holds 261 records (0 to 260), so its upper bound is twice that of KehBUFF.
	''' </summary>
	Dim Keh(260) As typAcv.VclRec
	Dim KehBUFF(130) As typAcv.VclRec
	Dim n_KehBUFF As Integer
	Dim KehBUFFFlag As Boolean
	
	Dim KIKIMAX As Short
	Dim MaxKiguRec As Short
	Dim ZOKU2 As typAcv.VclRec
	
	Dim GQ As Double
	Dim V1, Kaifu As Integer
	Dim QFlag As Short
	Dim SFSU As Short
	Dim KIGU As Short
	Dim FKP As Short
	Dim FUE As Short
	Dim NBAN As Short
	Dim ins As Short
	Dim KTYPE As Short
	Dim GQ1 As Integer


    Dim mintKeisanNo As Short
    ''' <summary>
    ''' PVT_bmp has seven slots, 0 to 6, the same index range as picUNIT.
    ''' </summary>
    Dim PVT_bmp(6) As Bitmap
    Private IsInitializing As Boolean   '2009/05/21 INS
	''' <summary>
	''' PVTDPIResize starts False for each new form instance.
	''' </summary>
	Dim PVTDPIResize As Boolean = False

#Region "VB6からの移行に際し追加したDll文"
    ' @@@ 20051221 追加 フォームリサイズ用Dll文(ここから)
    <DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=CharSet.Auto)> _
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    ''' <summary>
    ''' Both imports name the wide-character entry points explicitly, so CharSet.Auto does not
    ''' change which function is bound; nIndex selects which 32-bit window value is read or
    ''' replaced.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=CharSet.Auto)> _
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
    ' @@@ 20051221 追加 フォームリサイズ用Dll文(ここまで)
#End Region

End Class
