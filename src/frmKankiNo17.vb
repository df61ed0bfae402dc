' Partial form class that declares a window's controls and the state its other parts share, and
' attaches the form to frmACE as an MDI child when it is created. The constructor raises
' IsInitializing only for the duration of InitializeComponent. Arrays below are sized to the same
' index ranges as the numbered control fields. Room-condition and VclRec records, counters and
' bitmaps are kept as form-level fields so every method of the class can reach them.
Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmKankiNo17
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        ' The flag is True only while InitializeComponent builds the controls, so any code that
        ' reads it can tell designer setup from user activity.
        IsInitializing = True
        'このコールはデザイナで必要です。
        InitializeComponent()
        IsInitializing = False
        ' Assigning MdiParent makes this form a child of frmACE; if frmACE is not an MDI
        ' container, WinForms throws here, so this line depends on that setting.
        Me.MdiParent = frmACE
        frmACE.Show()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True for an explicit Dispose call and False from the finalizer, where
        ' managed objects such as components must not be touched.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases so the window handle is always released.
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_5 As System.Windows.Forms.PictureBox
    Public WithEvents _txtt_1 As System.Windows.Forms.TextBox
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents _txtt_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
    Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
    Public WithEvents _lblV_0 As System.Windows.Forms.Label
    Public WithEvents _lblKNo6_12 As System.Windows.Forms.Label
    Public WithEvents _lblKNo6_11 As System.Windows.Forms.Label
    Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
    Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
    Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
    Public WithEvents _lblKNo6_13 As System.Windows.Forms.Label
    Public WithEvents _lblKNo6_14 As System.Windows.Forms.Label
    Public WithEvents _lblV_1 As System.Windows.Forms.Label
    Public WithEvents _fraV_1 As System.Windows.Forms.GroupBox
    Public WithEvents _lblKNo11_2 As System.Windows.Forms.Label
    Public WithEvents _lblKNo11_1 As System.Windows.Forms.Label
    Public WithEvents _lblKNo11_0 As System.Windows.Forms.Label
    Public WithEvents _lblKNo11_14 As System.Windows.Forms.Label
    Public WithEvents _lblKNo11_12 As System.Windows.Forms.Label
    Public WithEvents _lblKNo11_11 As System.Windows.Forms.Label
    Public WithEvents _lblKNo11_9 As System.Windows.Forms.Label
    Public WithEvents _lblKNo11_8 As System.Windows.Forms.Label
    Public WithEvents _lblKNo11_7 As System.Windows.Forms.Label
    Public WithEvents spdTable As FarPoint.Win.Spread.FpSpread
    Public WithEvents spdTable_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents vaSpread1 As FarPoint.Win.Spread.FpSpread
    Public WithEvents vaSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents _lblKNo11_6 As System.Windows.Forms.Label
    Public WithEvents _lblKNo12_4 As System.Windows.Forms.Label
    Public WithEvents _lblKNo12_2 As System.Windows.Forms.Label
    Public WithEvents _linKNo7_6 As System.Windows.Forms.Label
    Public WithEvents _lblKNo12_3 As System.Windows.Forms.Label
    Public WithEvents Command1 As System.Windows.Forms.Button
    ' 外部呼出し関数
    Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
#End Region
	
	''' <summary>
	''' A VB array declared with (1) has indexes 0 and 1, two slots, the same range as _lblV_0 and
	''' _lblV_1.
	''' </summary>
	Public lblV(1) As System.Windows.Forms.Label
	''' <summary>
	''' Six slots, 0 through 5, the same range as _picUNIT_0 to _picUNIT_5.
	''' </summary>
	Public picUNIT(5) As System.Windows.Forms.PictureBox
	Public txtV(1) As System.Windows.Forms.TextBox
	Public txtt(1) As System.Windows.Forms.TextBox
	Public fraV(1) As System.Windows.Forms.GroupBox
	
	Dim FrmActivateFlag As Short
	
	Dim RoomRec_Renamed As typAcr.RoomConditionRec
	Dim wkRoomRec As typAcr.RoomConditionRec
	''' <summary>
	''' KEISANREC holds six records (0 to 5), one more than wkKEISANREC's five (0 to 4).
	''' </summary>
	Dim KEISANREC(5) As typAcv.VclRec
	Dim rs As Short
	Dim wkKEISANREC(4) As typAcv.VclRec
	Dim Ond As typAcv.VclRec
	Dim KIKIMAX As Short
	Dim KIKISU As Short
	
	''' <summary>
	''' Six bitmaps, indexed 0 to 5 like picUNIT.
	''' </summary>
	Private PVT_bmp(5) As System.Drawing.Bitmap
	
	Dim IsInitializing As Boolean
	''' <summary>
	''' Starts False when the form is constructed.
	''' </summary>
	Dim PVTDPIResize As Boolean = False
End Class
