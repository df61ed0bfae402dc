' A borderless print-menu child form that fills the MDI client area, keeps its panel Picture1
' centered, and passes control to one of two follow-on print forms. Callers run FormLoad first,
' then Activate_Renamed. FormLoad fills the button array and hides the panel. The first activation
' after a load shows the panel, lays it out and focuses the first button. Closing notifies frmACE
' and calls its Enabled_OK_OVERWRITE, the counterpart of the Enabled_NO_OVERWRITE call in
' FormLoad.
Option Strict Off
Option Explicit On


Imports System.Windows.Forms
Friend Class frmKSelPrint
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Holds the two print-kind buttons, filled by mInitCtrlArray; the index of each button selects
	''' the branch in cmdPrintKind_Click.
	''' </summary>
	Public cmdPrintKind(1) As Button
	
	''' <summary>
	''' FormLoad sets this to 0 and FormActivated sets it to 1, so the show, layout and focus steps
	''' run only once per load.
	''' </summary>
	Private FrmActivateFlag As Short
	Private IsInitializing As Boolean = True
	
	
	Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
	Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
	
	''' <summary>
	''' Only WM_CREATE is intercepted; every other message passes straight to the base procedure.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		Const WM_CREATE As Integer = &H1
		Const GWL_STYLE As Integer = -16
		Const WS_CAPTION As ULong = &HC00000UL
		
		Dim style As UInteger
		
		Select Case m.Msg
			Case WM_CREATE
				'キャプションを消す
				style = CUInt(GetWindowLongW(Me.Handle, GWL_STYLE))
				' Masking with Not &HC00000 clears the WS_BORDER and WS_DLGFRAME bits together,
				' which removes the title bar before the base class finishes creating the window.
				Call SetWindowLongW(Me.Handle, GWL_STYLE, CInt(style And Not WS_CAPTION))
				
			Case Else
		End Select
		
		MyBase.WndProc(m)
	End Sub
	
	Private Sub frmKSelPrint_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo FORMRESIZE_ERR

        AppMain.GBLDebugTrace.ZZStart("frmKSelPrint:Form_Resize")

        '初期化中は何もしない
        If IsInitializing Then
            Exit Sub
        End If

        '共通手続きコール
        Call Resize_Renamed()

        Exit Sub

FORMRESIZE_ERR:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
	
	Public Sub Resize_Renamed()
		Dim CL As Integer
		Dim CT As Integer
		Dim WW As Integer
		Dim WH As Integer
		
		'初期化中は何もしない
		If IsInitializing Then
			Exit Sub
		End If
		
		If WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
			
			' Stretches the form to the MDI client area on every layout pass, whatever size it had
			' before.
			Call SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)
			
			WW = ClientRectangle.Width
			' Minimum layout width is 594 scaled by the DPI factor, for example 891 at a factor of
			' 1.5.
			If WW < 594 * DPIUtil.GBL_DPIFactorX Then
				WW = 594 * DPIUtil.GBL_DPIFactorX
			End If
			
			WH = ClientRectangle.Height
			If WH < 357 * DPIUtil.GBL_DPIFactorY Then
				WH = 357 * DPIUtil.GBL_DPIFactorY
			End If
			
			WH = WH - StatusBar1.Height 'ステータスバーの分減らしておく
			
			' Example: with WW 1000 and a panel 600 wide, CL is 200; a panel wider than WW gives a
			' negative value, which is clamped to 0.
			CL = (WW - Picture1.Width) / 2 'フォームの中央になるよう配置
			If CL < 0 Then CL = 0
			
			CT = (WH - Picture1.Height) / 2 'フォームの中央になるよう配置
			If CT < 0 Then CT = 0
			
			' BoundsSpecified.Location moves the panel without changing its size, so the zero
			' width and height are ignored.
			Call Picture1.SetBounds(CL, CT, 0, 0, System.Windows.Forms.BoundsSpecified.Location)
		End If
	End Sub
	
	Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
		Me.Close()
		frmACE.cmdKankiPrn.Focus()
	End Sub
	
	Private Sub cmdPrintKind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        ' The index comes from which array button raised the event; 0 opens frmKSelPrnKeitou and
        ' any other value opens frmKSelPrnRoom.
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

        ' Nothing happens unless Check_Key returns True.
        If AppMain.GBLProtectWrapper.Check_Key() = True Then

            ' The MDI parent is disabled while forms are switched and re-enabled after the target
            ' is activated.
            frmACE.MDIEnabled = False

            Select Case Index

                Case 0  '　換気量計算書
                    ' Order: load the target, keep it hidden, hide this form, then show and
                    ' activate the target, so its first-activation setup runs when it becomes
                    ' visible.
                    frmKSelPrnKeitou.FormLoad()
                    frmKSelPrnKeitou.Hide()
                    Hide()
                    frmKSelPrnKeitou.Show()
                    frmKSelPrnKeitou.Activate_Renamed()

                Case Else
                    'frmKSelPrnRoomの呼び出し
                    frmKSelPrnRoom.FormLoad()
                    frmKSelPrnRoom.Hide()
                    Hide()
                    frmKSelPrnRoom.Show()
                    frmKSelPrnRoom.Activate_Renamed()
            End Select

            frmACE.MDIEnabled = True

        End If

    End Sub
	
	Public Sub Activate_Renamed()
		Call FormActivated()
	End Sub
	
	Public Sub FormActivated()
		If FrmActivateFlag = 0 Then
			Picture1.Visible = True
			
            Call Resize_Renamed()
			FrmActivateFlag = 1

            cmdPrintKind(0).Focus()
		End If
	End Sub
	
	Public Sub FormLoad()
		
		FrmActivateFlag = 0
		
		'コントロール配列の初期化
		Call mInitCtrlArray()
		
		Picture1.Visible = False
		
		Call frmACE.Enabled_NO_OVERWRITE()
	End Sub
	
	
	Private Sub frmKSelPrint_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        AppMain.GBLDebugTrace.ZZStart("frmKSelPrint:Form_QueryUnload")

        Call frmACE.EndChildForm()

        ' Writes back the original Cancel value, so this handler never cancels the close.
        eventArgs.Cancel = Cancel

        Call frmACE.Enabled_OK_OVERWRITE()

    End Sub
	
	Private Sub mInitCtrlArray()
		
		AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")
		
		cmdPrintKind(0) = _cmdPrintKind_0
		cmdPrintKind(1) = _cmdPrintKind_1
		
		' Removing the handlers before adding them keeps repeated FormLoad calls from attaching
		' the click handler twice.
		RemoveHandler _cmdPrintKind_0.Click, AddressOf cmdPrintKind_Click
		RemoveHandler _cmdPrintKind_1.Click, AddressOf cmdPrintKind_Click
		AddHandler _cmdPrintKind_0.Click, AddressOf cmdPrintKind_Click
		AddHandler _cmdPrintKind_1.Click, AddressOf cmdPrintKind_Click
		
		AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")
	End Sub
	
End Class
