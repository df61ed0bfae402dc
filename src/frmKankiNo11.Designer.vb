<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKankiNo11
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		IsInitializing = True
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
		Me.IsInitializing = False
		Me.MdiParent = frmACE
		frmACE.Show()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _txtt_1 As System.Windows.Forms.TextBox
	Public WithEvents cmdDelete As System.Windows.Forms.Button
	Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_5 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_6 As System.Windows.Forms.PictureBox
	Public WithEvents _picUNIT_7 As System.Windows.Forms.PictureBox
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
	Public WithEvents _lblKNo11_14 As System.Windows.Forms.Label
	Public WithEvents _lblKNo11_12 As System.Windows.Forms.Label
	Public WithEvents _lblKNo11_11 As System.Windows.Forms.Label
	Public WithEvents _lblKNo11_9 As System.Windows.Forms.Label
	Public WithEvents _lblKNo11_8 As System.Windows.Forms.Label
	Public WithEvents _lblKNo11_7 As System.Windows.Forms.Label
	Public WithEvents _lblKNo11_10 As System.Windows.Forms.Label
	Public WithEvents _lblKNo11_4 As System.Windows.Forms.Label
	Public WithEvents _lblKNo11_5 As System.Windows.Forms.Label
	Friend WithEvents spdTable As FarPoint.Win.Spread.FpSpread
	Friend WithEvents spdTable_Sheet1 As FarPoint.Win.Spread.SheetView
	Friend WithEvents vaSpread1 As FarPoint.Win.Spread.FpSpread
	Friend WithEvents vaSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Public lblV(1) As System.Windows.Forms.Label
	Public picUNIT(7) As System.Windows.Forms.PictureBox
	Public txtV(1) As System.Windows.Forms.TextBox
	Public txtt(1) As System.Windows.Forms.TextBox
	Public fraV(1) As System.Windows.Forms.GroupBox
	Dim KIKIMAX As Short
	Dim KIKISU As Short
	Dim PVT_bmp(7) As Bitmap
	'弐ノ拾壱用変数
	Dim FrmActivateFlag As Short
	Dim RoomRec_Renamed As typAcr.RoomConditionRec
	Dim wkRoomRec As typAcr.RoomConditionRec
	Dim KEISANREC(5) As typAcv.VclRec
	Dim wkKEISANREC(4) As typAcv.VclRec
	Dim rs As Short
	Dim Ond As typAcv.VclRec
	Dim IsInitializing As Boolean
	Dim PVTDPIResize As Boolean = False
	Dim PVTCellMove As Boolean
	Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
	Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
#End Region
End Class
