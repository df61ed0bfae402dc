' Dialog that asks which of up to four orientations loses its outer skin and which orientation
' receives it. The caller runs FormLoad to bind the radio-button arrays, then SetArg to label and
' reset them, and reads the choice back with GetArg once the form closes. The two CheckedChanged
' handlers keep the choices consistent: the orientation chosen for deletion cannot be checked as
' the move target. FrmActivateFlag is held at 0 while code sets Checked, so the handlers ignore
' those changes.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class frmMDelGaihi
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Index i of both arrays stands for the same orientation; mInitCtrlArray fills them from the
	''' designer controls.
	''' </summary>
	Public optHoui(3) As System.Windows.Forms.RadioButton
	Public optHouiMove(3) As System.Windows.Forms.RadioButton
	
	Private DelHoui As Short '外皮が削除される方位
	Private MoveHoui As Short '外皮が移動される方位
	
	''' <summary>
	''' Becomes True only when OK passes its check; Cancel sets it False.
	''' </summary>
	Private LastCond As Boolean 'OK/Cancel
	
	''' <summary>
	''' 1 lets the CheckedChanged handlers act; 0 while code itself changes Checked.
	''' </summary>
	Private FrmActivateFlag As Short
	
	''' <summary>
	''' When aLastCond is True, aMoveHoui is a valid index that differs from aDelHoui.
	''' </summary>
	Public Sub GetArg(ByRef aDelHoui As Short, ByRef aMoveHoui As Short, ByRef aLastCond As Boolean)
		
		aDelHoui = DelHoui
		aMoveHoui = MoveHoui
		aLastCond = LastCond
		
	End Sub
	
	''' <summary>
	''' hmax must lie in 0..3 and houi needs at least hmax+1 entries, because each array holds four
	''' buttons; for example, hmax = 1 shows two pairs and hides indices 2 and 3.
	''' </summary>
	Public Sub SetArg(ByRef houi() As String, ByRef hmax As Short)
		Dim i As Short
		
		FrmActivateFlag = 0
		For i = 0 To hmax
			optHoui(i).Text = houi(i)
			optHoui(i).Visible = True
			optHoui(i).Enabled = True
			optHoui(i).Checked = False
			
			optHouiMove(i).Text = houi(i)
			optHouiMove(i).Visible = True
			' Move button 0 starts disabled because deletion defaults to orientation 0 below, and
			' the handler that would disable it is muted while FrmActivateFlag is 0.
			If i <> 0 Then
				optHouiMove(i).Enabled = True
			Else
				optHouiMove(i).Enabled = False
			End If
			optHouiMove(i).Checked = False
		Next 
		For i = hmax + 1 To 3
			optHoui(i).Visible = False
			optHoui(i).Checked = False
			
			optHouiMove(i).Visible = False
			optHouiMove(i).Checked = False
		Next 
		
		optHoui(0).Checked = True
		DelHoui = 0
		' No target is preselected, so OK refuses until the user picks one.
		MoveHoui = -1 '未設定
		
		FrmActivateFlag = 1
	End Sub
	
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		'キャンセル時
		LastCond = False
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		On Error GoTo ErrorHandler
		
		GBLDebugTrace.ZZStart("frmMDelGaihi:cmdOK_Click")
		
		'OK時
		If MoveHoui = -1 Then
			MsgBox(("移動先方位を選択してください。"), MsgBoxStyle.Exclamation, ("外皮の削除"))
			Exit Sub
		End If
		
		LastCond = True
		Me.Close()
		GBLDebugTrace.ZZExit("frmMDelGaihi:cmdOK_Click")
		Exit Sub
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	Public Sub FormLoad()
		On Error GoTo ErrorHandler
		
		GBLDebugTrace.ZZStart("frmMDelGaihi:Form_Load")
		
		Call mInitCtrlArray()
		
		FrmActivateFlag = 0
		
		DelHoui = -1
		MoveHoui = -1
		
		LastCond = False
		
		FrmActivateFlag = 1
		GBLDebugTrace.ZZExit("frmMDelGaihi:Form_Load")
		Exit Sub
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Unchecking a button also raises this event; only the button that becomes checked is handled.
	''' </summary>
	Private Sub opthoui_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If eventSender.Checked Then
			Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
			
			If FrmActivateFlag = 1 Then
				On Error GoTo ErrorHandler
				
				GBLDebugTrace.ZZStart("frmMDelGaihi:opthoui_Click")
				
				If optHoui(Index).Checked = True Then
					' The move target is cleared if it pointed at the orientation now marked for
					' deletion.
					optHouiMove(Index).Enabled = False
					optHouiMove(Index).Checked = False
					If MoveHoui = Index Then
						MoveHoui = -1
					End If
					Dim i As Short
					' Every other move button is re-enabled, including any that SetArg hid; those
					' stay invisible.
					For i = 0 To 4 - 1
						If i <> Index Then
							optHouiMove(i).Enabled = True
						End If
					Next 
					
					DelHoui = Index
				End If
				
				GBLDebugTrace.ZZExit("frmMDelGaihi:opthoui_Click")
				Exit Sub
ErrorHandler: 
				AppMain.GBLDebugTrace.TraceBack()
			End If
			
		End If
	End Sub
	
	Private Sub opthouimove_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If eventSender.Checked Then
			Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
			
			If FrmActivateFlag = 1 Then
				On Error GoTo ErrorHandler
				
				GBLDebugTrace.ZZStart("frmMDelGaihi:opthouimove_Click")
				
				If optHouiMove(Index).Checked = True Then
					MoveHoui = Index
				End If
				
				GBLDebugTrace.ZZExit("frmMDelGaihi:opthouimove_Click")
				Exit Sub
ErrorHandler: 
				AppMain.GBLDebugTrace.TraceBack()
			End If
			
		End If
	End Sub
	
	''' <summary>
	''' SetArg and both handlers index these arrays, so FormLoad must call this before either runs.
	''' </summary>
	Private Sub mInitCtrlArray()
		GBLDebugTrace.ZZEnt("mInitCtrlArray")
		optHoui(0) = _optHoui_0
		optHoui(1) = _optHoui_1
		optHoui(2) = _optHoui_2
		optHoui(3) = _optHoui_3
		optHouiMove(0) = _optHouiMove_0
		optHouiMove(1) = _optHouiMove_1
		optHouiMove(2) = _optHouiMove_2
		optHouiMove(3) = _optHouiMove_3
		' Removing before adding keeps one subscription per button if this runs again; otherwise
		' each change would invoke a handler twice.
		RemoveHandler _optHoui_0.CheckedChanged, AddressOf opthoui_CheckedChanged
		RemoveHandler _optHoui_1.CheckedChanged, AddressOf opthoui_CheckedChanged
		RemoveHandler _optHoui_2.CheckedChanged, AddressOf opthoui_CheckedChanged
		RemoveHandler _optHoui_3.CheckedChanged, AddressOf opthoui_CheckedChanged
		RemoveHandler _optHouiMove_0.CheckedChanged, AddressOf opthouimove_CheckedChanged
		RemoveHandler _optHouiMove_1.CheckedChanged, AddressOf opthouimove_CheckedChanged
		RemoveHandler _optHouiMove_2.CheckedChanged, AddressOf opthouimove_CheckedChanged
		RemoveHandler _optHouiMove_3.CheckedChanged, AddressOf opthouimove_CheckedChanged
		AddHandler _optHoui_0.CheckedChanged, AddressOf opthoui_CheckedChanged
		AddHandler _optHoui_1.CheckedChanged, AddressOf opthoui_CheckedChanged
		AddHandler _optHoui_2.CheckedChanged, AddressOf opthoui_CheckedChanged
		AddHandler _optHoui_3.CheckedChanged, AddressOf opthoui_CheckedChanged
		AddHandler _optHouiMove_0.CheckedChanged, AddressOf opthouimove_CheckedChanged
		AddHandler _optHouiMove_1.CheckedChanged, AddressOf opthouimove_CheckedChanged
		AddHandler _optHouiMove_2.CheckedChanged, AddressOf opthouimove_CheckedChanged
		AddHandler _optHouiMove_3.CheckedChanged, AddressOf opthouimove_CheckedChanged
		GBLDebugTrace.ZZExit("mInitCtrlArray")
	End Sub
End Class
