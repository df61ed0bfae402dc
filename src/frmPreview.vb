' Hosts a report viewer in a resizable window with a close button. FormLoad sets the window icon
' and viewer flags, lays out the controls and then passes the viewer to GBLCoRep for its settings.
' FormActivate picks the toolbar set from trial status and the caller's print permission and
' raises the window, while resizing keeps the viewer and button tied to the window edges, scaled
' by the DPI factors.
Option Strict Off
Option Explicit On
Friend Class frmPreview
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' When nonzero at close, it is released through DestroyIcon.
	''' </summary>
	Dim PVT_Icon As Integer '最前面のアイコン

	''' <summary>
	''' Stays True until InitializeComponent has finished in the constructor.
	''' </summary>
	Dim IsInitializing As Boolean = True	'初期化中?
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しはWindowフォームデザイナで必要です。
		InitializeComponent()

		IsInitializing = False
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Close()
	End Sub

	Public Sub FormActivate(Optional ByVal CanPrint As Boolean = True)
		' Trial mode gets the same toolbar value as CanPrint False, so only a non-trial call with
		' printing allowed gets 7.
		If GBLProtectWrapper.trial Then
			CrView1.ShowToolBars = 6
		Else
			If CanPrint Then
				CrView1.ShowToolBars = 7
			Else
				CrView1.ShowToolBars = 6
			End If
		End If
		Me.BringToFront()
	End Sub

	Public Sub FormLoad()
		Dim ICONNAME As String
		Const ICON_ID As Short = 2
		' ICON_ID is fixed at 2, so this always picks icons-a.ico.
		Select Case ICON_ID
			Case 1 '復旧中
				ICONNAME = "icons-m.ico"
			Case 2 'A
				ICONNAME = "icons-a.ico"
			Case 3 'D
				ICONNAME = "icons-d.ico"
			Case 4 'P
				ICONNAME = "icons-p.ico"
			Case 6 '本番
				ICONNAME = "icons-c.ico"
		End Select

		AppUtilForDotNet.Load_Image(ICONNAME, Me.Icon)
		Me.Icon = Me.Icon

		CrView1.Flags = &H4
		SubResize()
		GBLCoRep.ISEC_CoSetSettings(CrView1)
	End Sub

	Private Sub frmPreview_Resize(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Resize
		SubResize()
	End Sub

	''' <summary>
	''' Margins are design pixels scaled by the DPI factors, and each size or position is set only
	''' when the result stays positive; at factor 1.5 and width 400 the viewer becomes CInt(371.5) =
	''' 372 and the button left 238.
	''' </summary>
	Private Sub SubResize()
		'外枠より一回り小さく
		If (Me.Width - (19 * GBL_DPIFactorX)) > 0 Then CrView1.Width = CInt(Me.Width - (19 * GBL_DPIFactorX))
		If (Me.Height - (71 * GBL_DPIFactorY)) > 0 Then CrView1.Height = CInt(Me.Height - (71 * GBL_DPIFactorY))

		'ボタン位置
		If (Me.Width - (108 * GBL_DPIFactorX)) > 0 Then Command1.Left = CInt(Me.Width - (108 * GBL_DPIFactorX))
		If (Me.Height - (64 * GBL_DPIFactorY)) > 0 Then Command1.Top = CInt(Me.Height - (64 * GBL_DPIFactorY))
	End Sub

	Private Sub frmPreview_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		If PVT_Icon <> Nothing Then DestroyIcon(PVT_Icon)
	End Sub
	''' <summary>
	''' アイコンを削除
	''' </summary>
	Private Declare Function DestroyIcon Lib "user32" (ByVal hIcon As IntPtr) As IntPtr

End Class
