Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMACPSui
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Enter works as commit: pressing Return runs the same Leave logic that losing focus would, so
	''' the field is applied without leaving it.
	''' </summary>
	Private Sub imnVeP_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnVeP.KeyDown
		Dim KeyAscii As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		If KeyAscii = System.Windows.Forms.Keys.Return Then imnVeP_Leave(imnVeP, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Applies the VeP entry to ACPDATA.Plan.VeP and asks AceMPDsp.ACPSKeyIn to recalculate. Work
	''' is done only while PVT_FrmActivateFlag is 1. Any conversion error, such as non-numeric text,
	''' jumps to ErrorHandler, which only traces and returns.
	''' </summary>
	Private Sub imnVeP_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnVeP.Leave
		Dim cmpValue As Object
		Dim VeP As Integer
		Dim ACPS_KeyRet As Short
		
		If PVT_FrmActivateFlag = 1 Then
			On Error GoTo ErrorHandler
			AppMain.GBLDebugTrace.ZZStart("frmMACPSui:imnVeP_LostFocus")
			
			cmpValue = InputManSub.TextBoxNumInvalidRange(CType(imnVeP, System.Windows.Forms.TextBox))
			' Negative entries are clamped to 0 in the text box before conversion, so the stored
			' value and the display agree; for example "-3" becomes "0".
			If CDbl(imnVeP.Text) < 0 Then
				imnVeP.Text = CStr(0)
			End If
			' CShort rounds to the nearest even integer, so "2.5" stores 2 and "3.5" stores 4;
			' text above 32767 raises an overflow and ends up in ErrorHandler.
			VeP = CShort(imnVeP.Text)
			' An unchanged value leaves through ErrorHandler, which only calls TraceBack, so no
			' recalculation or recolouring happens.
			If ACPDATA.Plan.VeP = VeP Then GoTo ErrorHandler
			ACPDATA.Plan.VeP = VeP
			
			' The third argument, 11, is the same slot whose IERR entry is read on the next line,
			' so the colour reflects the status ACPSKeyIn left for this field.
			ACPS_KeyRet = AceMPDsp.ACPSKeyIn(itype, 2, 11, YK, XK, ACPDATA, ACPSDR, IERR)
			'UPGRADE_WARNING: テキストボックス プロパティについてはより多くの情報があります。をクリックしてください: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
			Call SetColor_.SetCOLOR(IERR(11), imnVeP)
		End If


		Exit Sub
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	Private Sub imnWcL_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnWcL.KeyDown
		Dim KeyAscii As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		If KeyAscii = System.Windows.Forms.Keys.Return Then imnWcL_Leave(imnWcL, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Same flow as imnVeP_Leave, but it does not check PVT_FrmActivateFlag, so it runs whatever
	''' that flag holds, and it has no unchanged-value shortcut: every exit recalculates.
	''' </summary>
	Private Sub imnWcL_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnWcL.Leave
		Dim cmpValue As Object
		Dim ACPS_KeyRet As Short
		
		On Error GoTo ErrorHandler
		AppMain.GBLDebugTrace.ZZStart("frmMACPSui:imnWcL_LostFocus")
		
		cmpValue = InputManSub.TextBoxNumInvalidRange(CType(imnWcL, System.Windows.Forms.TextBox))
		If CDbl(imnWcL.Text) < 0 Then
			imnWcL.Text = CStr(0)
		End If
		' WcL is stored as a Double, so fractions are kept here, unlike the integer VeP.
		ACPDATA.Machine.WcL = CDbl(imnWcL.Text)
		
		' Slot 5 is used for WcL; no SetCOLOR call follows, so this field's colour is not updated
		' here.
		ACPS_KeyRet = AceMPDsp.ACPSKeyIn(itype, 2, 5, YK, XK, ACPDATA, ACPSDR, IERR)
		Exit Sub
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	Private Sub imnWct_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnWct.KeyDown
		Dim KeyAscii As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		If KeyAscii = System.Windows.Forms.Keys.Return Then imnWct_Leave(imnWct, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Applies the Wct entry. An out-of-range result only shows a message and beeps; the value is
	''' still stored and recalculated.
	''' </summary>
	Private Sub imnWct_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnWct.Leave
		Dim cmpValue As Object
		Dim Wct As Single
		Dim ACPS_KeyRet As Short
		
		If PVT_FrmActivateFlag = 1 Then
			On Error GoTo ErrorHandler
			AppMain.GBLDebugTrace.ZZStart("frmMACPSui:imnWct_LostFocus")
			
			cmpValue = InputManSub.TextBoxNumInvalidRange(CType(imnWct, System.Windows.Forms.TextBox))
			' TextBoxNumInvalidRange returns a number here, and only a positive result is treated
			' as out of range.
			If cmpValue > 0 Then
				lblErrMessage.Text = "冷水入口温度の入力範囲は 20 ～ 34 です。"
				Call VB.Beep()
			End If
			
			' CSng keeps fractional temperatures; non-numeric text raises an error and skips
			' storing.
			Wct = CSng(imnWct.Text)
			If System.Math.Abs(ACPDATA.Machine.Wct - Wct) < 0.1 Then
				'System の相対的変化が０の場合
			End If
			
			ACPDATA.Machine.Wct = Wct
			
			' Slot 3 belongs to Wct; no colour update follows.
			ACPS_KeyRet = AceMPDsp.ACPSKeyIn(itype, 2, 3, YK, XK, ACPDATA, ACPSDR, IERR)
		End If


		Exit Sub
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	Private Sub imnWcW_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnWcW.KeyDown
		Dim KeyAscii As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		If KeyAscii = System.Windows.Forms.Keys.Return Then imnWcW_Leave(imnWcW, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Same pattern as imnWcL_Leave with negative clamping, but guarded by PVT_FrmActivateFlag and
	''' using ACPSKeyIn slot 4.
	''' </summary>
	Private Sub imnWcW_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnWcW.Leave
		Dim cmpValue As Object
		Dim ACPS_KeyRet As Short
		
		If PVT_FrmActivateFlag = 1 Then
			On Error GoTo ErrorHandler
			AppMain.GBLDebugTrace.ZZStart("frmMACPSui:imnWcW_LostFocus")
			
			cmpValue = InputManSub.TextBoxNumInvalidRange(CType(imnWcW, System.Windows.Forms.TextBox))
			If CDbl(imnWcW.Text) < 0 Then
				imnWcW.Text = CStr(0)
			End If
			ACPDATA.Machine.WcW = CDbl(imnWcW.Text)
			
			ACPS_KeyRet = AceMPDsp.ACPSKeyIn(itype, 2, 4, YK, XK, ACPDATA, ACPSDR, IERR)
		End If


		Exit Sub
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' There is no KeyDown handler for this field, so Return does not commit it; the value is
	''' applied only on Leave. Negative values are not clamped here.
	''' </summary>
	Private Sub imnFanMotor_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnFanMotor.Leave
		Dim cmpValue As Object
		Dim ACPS_KeyRet As Short
		
		If PVT_FrmActivateFlag = 1 Then
			On Error GoTo ErrorHandler
			AppMain.GBLDebugTrace.ZZStart("frmMACPSui:imnFanMotor_LostFocus")
			
			cmpValue = InputManSub.TextBoxNumInvalidRange(CType(imnFanMotor, System.Windows.Forms.TextBox))
			
			' The fan-motor entry is stored in ACPDATA.Plan.VekW as a Double.
			ACPDATA.Plan.VekW = CDbl(imnFanMotor.Text)
			
			' Slot 9 drives both the recalculation and the IERR(9) colour below.
			ACPS_KeyRet = AceMPDsp.ACPSKeyIn(itype, 2, 9, YK, XK, ACPDATA, ACPSDR, IERR)
			'UPGRADE_WARNING: テキストボックス プロパティについてはより多くの情報があります。をクリックしてください: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
			Call SetColor_.SetCOLOR(IERR(9), imnFanMotor)
		End If


		Exit Sub
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Switches the visible tab. The data is reloaded when the tab being left was index 1, the new
	''' tab is redrawn, and the panels are swapped. ai always ends holding the newly selected index,
	''' even on error, so it names the previous tab on the next call.
	''' </summary>
	Private Sub tabMACP_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tabMACP.SelectedIndexChanged
		Dim i As Short
		Dim Dummy As Short
		Dim ACPS_KeyRet As Short
		On Error GoTo ErrorHandler
		AppMain.GBLDebugTrace.ZZStart("frmMACPSui:tabMACP_Click")
		
		If PVT_FrmActivateFlag = 1 Then
			' Lets pending window messages run before the reload and redraw.
			Application.DoEvents()
			'データの再読み込み
			If ai = 1 Then
				' The table number follows IDSP: 3 when IDSP is 2, otherwise 4. txtVeQ_Leave uses
				' the same rule.
				If IDSP = 2 Then
					i = 3
				Else
					i = 4
				End If
				ACPS_KeyRet = AceMPDsp.GetDBWB(i, 0, ACPDATA, ROOMDATA, ROOMZONE)
			End If
			
			' Each tab has its own display routine: 0 uses ACPKDisp, 1 uses ACPSDisp, and 2 uses
			' AHPP4Disp. Any other index redraws nothing.
			Select Case tabMACP.SelectedIndex
				Case 0
					Call AceMPDsp.ACPKDisp(ACPDATA)
				Case 1
					Dummy = AceMPDsp.ACPSDisp(itype, IDSP, 0, YK, XK, ACPDATA, ACPSDR, IERR)
				Case 2
					Call AceMPDsp.AHPP4Disp(ACPDATA)
			End Select
			
			' Disabling the old panel before enabling the new one means that when ai equals the
			' new index the panel ends enabled. Example: moving from tab 1 to 2 disables
			' pnlMACP(1), enables pnlMACP(2) and hides Picture1.
			pnlMACP(ai).Enabled = False
			pnlMACP(tabMACP.SelectedIndex).Enabled = True
			If tabMACP.SelectedIndex = 1 Then
				Picture1.Visible = True
			Else
				Picture1.Visible = False
			End If
		End If
		
		' Updated even when the form is not active, so the first tab change after activation still
		' knows the last index.
		ai = CShort(tabMACP.SelectedIndex)
		Exit Sub
		
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
		' Keeps ai in step with the tab after a failure, so the next call disables the right
		' panel.
		ai = CShort(tabMACP.SelectedIndex)
	End Sub
	
	''' <summary>
	''' Shows the guidance message for the focused K field: even indexes (cK4, hK4) get message 204
	''' and odd indexes (cK5, hK5) get 205. Temp is an all-zero array and RetCode is 0.
	''' </summary>
	Private Sub txtPlanK_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
		
		Dim RetCode As Short
		Dim Message As Short
		Dim Temp(2) As Double
		
		If Index Mod 2 = 0 Then
			Message = 204
			AceMPDsp.dispACPErrMsg(Message, Temp, RetCode)
		Else
			Message = 205
			AceMPDsp.dispACPErrMsg(Message, Temp, RetCode)
		End If
	End Sub
	
	''' <summary>
	''' Wired with AddHandler in mInitCtrlArray rather than Handles; the array index comes from the
	''' sender, so Return commits the same txtPlanK element.
	''' </summary>
	Private Sub txtPlanK_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
		Dim KeyAscii As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
		
		If KeyAscii = System.Windows.Forms.Keys.Return Then txtPlanK_Leave(txtPlanK(Index), New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Applies one of the four K factors and recalculates the capacity that depends on it. Indexes
	''' 0 and 1 rebuild Plan.Hc and indexes 2 and 3 rebuild Plan.hh. The handler then redraws and
	''' runs the cmdSantei_Click handler.
	''' </summary>
	Private Sub txtPlanK_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
		
		Dim ACPSMsg As typAcps.ACPSelectDataRec
		Dim K As Single
		Dim RetCode As Short
		Dim Work As Single
		Dim HcWork, HhWork As Integer
		Dim Dummy As Double
		Dim ErrCd As Object
		Dim V(2) As Double
		If PVT_FrmActivateFlag = 1 Then
			On Error GoTo ErrorHandler
			AppMain.GBLDebugTrace.ZZStart("frmMACPSui:txtPlanK_LostFocus")
			
			Call ACPSMsg.Initialize()
			
			'入力データ範囲エラーチェック
			ErrCd = InputManSub.TextBoxNumInvalidRange(CType(txtPlanK(Index), System.Windows.Forms.TextBox))
			' Non-numeric text makes CSng raise an error, so nothing is stored.
			K = CSng(txtPlanK(Index).Text)
			K = Round.AROUND(K, 100.0!)
			
			' An out-of-range entry shows message 204 or 205 with RetCode 1, but the value is
			' still stored below.
			If ErrCd > 0 Then
				If Index Mod 2 = 0 Then
					RetCode = 1
					Call AceMPDsp.dispACPErrMsg(204, V, RetCode)
				Else
					RetCode = 1
					Call AceMPDsp.dispACPErrMsg(205, V, RetCode)
				End If
			End If
			
			' Index must be 0 to 3; any other index leaves Work at 0.
			Select Case Index
				Case 0 'cK4
					Work = ACPDATA.Plan.cK4
				Case 1 'cK5
					Work = ACPDATA.Plan.cK5
				Case 2 'hK4
					Work = ACPDATA.Plan.hK4
				Case 3 'hK5
					Work = ACPDATA.Plan.hK5
			End Select
			
			' A change smaller than 0.001 counts as no change and exits through ErrorHandler
			' without recalculating.
			If System.Math.Abs(K - Work) < 0.001 Then
				GoTo ErrorHandler
			End If
			
			Select Case Index
				Case 0 'cK4
					ACPDATA.Plan.cK4 = K
				Case 1 'cK5
					ACPDATA.Plan.cK5 = K
				Case 2 'hK4
					ACPDATA.Plan.hK4 = K
				Case 3 'hK5
					ACPDATA.Plan.hK5 = K
			End Select
			
			' Only the product that uses the changed factor is rebuilt, so cooling and heating
			' capacities stay independent.
			Select Case Index
				Case 0, 1
					' Example: qm = 1000, cK4 = 1.1, cK5 = 0.9 gives Dummy = 990 before DROUND,
					' CInt and RoundExtention.
					Dummy = ACPDATA.Plan.qm * ACPDATA.Plan.cK4 * ACPDATA.Plan.cK5
					HcWork = CInt(Round.DROUND(Dummy, 1))
					ACPDATA.Plan.Hc = RoundAce.RoundExtention(HcWork, 1)
				Case 2, 3
					' The heating side has the same form: Qh times hK4 times hK5.
					Dummy = ACPDATA.Plan.Qh * ACPDATA.Plan.hK4 * ACPDATA.Plan.hK5
					HhWork = CInt(Round.DROUND(Dummy, 1))
					ACPDATA.Plan.hh = RoundAce.RoundExtention(HhWork, 1)
			End Select
			
			'UPGRADE_WARNING: 構造体 ACPSMsg の既定のプロパティを解決できませんでした。詳しくは、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			ACPSMsg.Hc = ACPDATA.Plan.Hc
			'UPGRADE_WARNING: 構造体 ACPSMsg の既定のプロパティを解決できませんでした。詳しくは、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			ACPSMsg.hh = ACPDATA.Plan.hh
			'UPGRADE_WARNING: 構造体 ACPSMsg の既定のプロパティを解決できませんでした。詳しくは、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			ACPSMsg.HcBAK = ACPDATA.Plan.HcBAK
			'UPGRADE_WARNING: 構造体 ACPSMsg の既定のプロパティを解決できませんでした。詳しくは、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			ACPSMsg.hhBAK = ACPDATA.Plan.hhBAK
			
			' Redraws the K tab from ACPDATA so the new Hc or hh appears before the recalculation
			' runs.
			Call AceMPDsp.ACPKDisp(ACPDATA)
			Call cmdSantei_Click(cmdSantei, New System.EventArgs())
		End If


		Exit Sub
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Fetches limit values for slot 10 into V and shows message 260 with them.
	''' </summary>
	Private Sub txtVeQ_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtVeQ.Enter
		Dim V(2) As Double
		On Error GoTo ErrorHandler
		AppMain.GBLDebugTrace.ZZStart("frmMACPSui:txtVeQ_GotFocus")
		
		Call AceMPDsp.GetLimits(itype, ACPDATA, ACPSDR, 10, V)
		Call AceMPDsp.dispACPErrMsg(260, V, 0)

		Exit Sub
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	Private Sub txtVeQ_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtVeQ.KeyDown
		Dim KeyAscii As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		If KeyAscii = System.Windows.Forms.Keys.Return Then txtVeQ_Leave(txtVeQ, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Applies VeQ. When it changes, the handler reloads the table-dependent data, recalculates
	''' through slot 10 and colours the field by IERR(10).
	''' </summary>
	Private Sub txtVeQ_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtVeQ.Leave
		Dim cmpValue, TableNo As Short
		Dim VeQ As Integer
		Dim ACPS_KeyRet As Short
		If PVT_FrmActivateFlag = 1 Then
			On Error GoTo ErrorHandler
			AppMain.GBLDebugTrace.ZZStart("frmMACPSui:txtVeQ_LostFocus")
			
			'入力データ範囲エラーチェック
			cmpValue = InputManSub.TextBoxNumInvalidRange(CType(txtVeQ, System.Windows.Forms.TextBox))
			
			' CInt rounds to the nearest even integer, so "12.5" becomes 12; non-numeric text goes
			' to ErrorHandler.
			VeQ = CInt(txtVeQ.Text)
			
			' An unchanged VeQ skips the reload and recalculation by jumping to ErrorHandler.
			If System.Math.Abs(ACPDATA.Plan.VeQ - VeQ) < 0.001 Then
				GoTo ErrorHandler
			Else
				ACPDATA.Plan.VeQ = VeQ
				If IDSP = 2 Then
					TableNo = 3
				Else
					TableNo = 4
				End If
				' GetDBWB runs after VeQ is stored, so it sees the new value; ACPSKeyIn then
				' recalculates on the reloaded data.
				cmpValue = AceMPDsp.GetDBWB(TableNo, 0, ACPDATA, ROOMDATA, ROOMZONE)
				ACPS_KeyRet = AceMPDsp.ACPSKeyIn(itype, 2, 10, YK, XK, ACPDATA, ACPSDR, IERR)
				'UPGRADE_WARNING: テキストボックス プロパティについてはより多くの情報があります。をクリックしてください: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
				Call SetColor_.SetCOLOR(IERR(10), txtVeQ)
			End If
		End If
		
		Exit Sub
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Steps the machine selection down (IMODE 0) through SelectACP_UPDOWN and redraws the
	''' selection display.
	''' </summary>
	Private Sub UpDown1_DownClick()
		Dim IACP As Short
		Dim ACPS_KeyRet As Short
		On Error GoTo ErrorHandler
		AppMain.GBLDebugTrace.ZZStart("frmMACPSui:cmdSantei_Click")
		
		ACPS_KeyRet = 2
		' The IERR(2) flag is reset before each step, so a failure from an earlier step does not
		' persist.
		IERR(2) = 0
		Dim IMODE As Short = 0
		ACPS_KeyRet = SelectAcpSub.SelectACP_UPDOWN(ACPDATA, ACPSDR, IMODE, IACP)
		' IACP is a Short, so with Option Strict Off it is compared with True as -1; only -1
		' counts here, and a value of 1 would take the Else branch.
		If IACP = True Then
			IERR(2) = 1
			ACPDATA.Machine.Kataban = "********"
			ACPDATA.Machine.CompreskW = 0
		Else
			' Only when itype is 4 are the steam values copied from ACPSDR, or zeroed when
			' StSyurui is 0.
			If itype = 4 Then
				If ACPDATA.Plan.StSyurui = 0 Then
					ACPDATA.Machine.Steam = 0
					ACPDATA.Machine.StkW = 0
				Else
					ACPDATA.Machine.Steam = ACPSDR.Hum2
					ACPDATA.Machine.StkW = ACPSDR.HukW2
				End If
			End If
		End If
		ACPS_KeyRet = AceMPDsp.ACPSDisp(itype, IDSP, 0, YK, XK, ACPDATA, ACPSDR, IERR)

		Exit Sub
		
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Mirror of UpDown1_DownClick, with IMODE 1 to step up.
	''' </summary>
	Private Sub UpDown1_UpClick()
		Dim IACP As Short
		Dim ACPS_KeyRet As Short
		On Error GoTo ErrorHandler
		AppMain.GBLDebugTrace.ZZStart("frmMACPSui:cmdSantei_Click")
		
		ACPS_KeyRet = 2
		IERR(2) = 0
		Dim IMODE As Short = 1
		ACPS_KeyRet = SelectAcpSub.SelectACP_UPDOWN(ACPDATA, ACPSDR, IMODE, IACP)
		If IACP = True Then
			IERR(2) = 1
			ACPDATA.Machine.Kataban = "********"
			ACPDATA.Machine.CompreskW = 0
		Else
			If itype = 4 Then
				If ACPDATA.Plan.StSyurui = 0 Then
					ACPDATA.Machine.Steam = 0
					ACPDATA.Machine.StkW = 0
				Else
					ACPDATA.Machine.Steam = ACPSDR.Hum2
					ACPDATA.Machine.StkW = ACPSDR.HukW2
				End If
			End If
		End If
		ACPS_KeyRet = AceMPDsp.ACPSDisp(itype, IDSP, 0, YK, XK, ACPDATA, ACPSDR, IERR)
		
		Exit Sub
		
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	'UPGRADE_WARNING: イベント picUNIT.Paint は、フォームが初期化されるときに発生するように拡張されました。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"' をクリックしてください。
    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(sender)
        ' Draws the cached bitmap for this index at its natural size from the top-left corner.
        ' When no bitmap is cached, nothing is drawn. Only picUNIT(1) is wired.
        If PVT_bmp(Index) Is Nothing = False Then
            e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If
    End Sub

    ''' <summary>
    ''' Turns each scroll into one relative step: a larger NewValue steps up and a smaller one steps
    ''' down. An equal value does nothing.
    ''' </summary>
    Private Sub UpDown1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles UpDown1.Scroll
        If UpDown1.Value < e.NewValue Then
            UpDown1_UpClick()
        ElseIf UpDown1.Value > e.NewValue Then
            UpDown1_DownClick()
        Else
            Exit Sub
        End If

        ' Resetting NewValue to 0 makes the control settle at 0 after each step, so the next click
        ' is compared against 0 again.
        e.NewValue = 0
    End Sub

    ''' <summary>
    ''' Fills the control arrays from the designer fields, so handlers that map a sender to an index
    ''' through GetCtrlIndex can reach the matching element. Indexes not filled, such as
    ''' imnHeater(0) and lblPlan 28 to 30, stay empty.
    ''' </summary>
    Private Sub mInitCtrlArray()
        AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")

        imnHeater(1) = _imnHeater_1
        imnHeater(2) = _imnHeater_2
        imnHeater(3) = _imnHeater_3
        imnHeater(4) = _imnHeater_4

        imnKasitsuki(0) = _imnKasitsuki_0
        imnKasitsuki(1) = _imnKasitsuki_1

        lblCalcOndo(0) = _lblCalcOndo_0
        lblCalcOndo(1) = _lblCalcOndo_1
        lblCalcOndo(2) = _lblCalcOndo_2
        lblCalcOndo(3) = _lblCalcOndo_3
        lblCalcOndo(4) = _lblCalcOndo_4
        lblCalcOndo(5) = _lblCalcOndo_5
        lblCalcOndo(6) = _lblCalcOndo_6
        lblCalcOndo(7) = _lblCalcOndo_7

        picUNIT(1) = _picUNIT_1


        pnlMACP(0) = _pnlMACP_0
        pnlMACP(1) = _pnlMACP_1
        pnlMACP(2) = _pnlMACP_2

        txtPlanK(0) = _txtPlanK_0
        txtPlanK(1) = _txtPlanK_1
        txtPlanK(2) = _txtPlanK_2
        txtPlanK(3) = _txtPlanK_3

        lblPlan(0) = _lblPlan_0
        lblPlan(1) = _lblPlan_1
        lblPlan(2) = _lblPlan_2
        lblPlan(3) = _lblPlan_3
        lblPlan(4) = _lblPlan_4
        lblPlan(5) = _lblPlan_5
        lblPlan(6) = _lblPlan_6
        lblPlan(7) = _lblPlan_7
        lblPlan(8) = _lblPlan_8
        lblPlan(9) = _lblPlan_9
        lblPlan(10) = _lblPlan_10
        lblPlan(11) = _lblPlan_11
        lblPlan(12) = _lblPlan_12
        lblPlan(13) = _lblPlan_13
        lblPlan(14) = _lblPlan_14
        lblPlan(15) = _lblPlan_15
        lblPlan(16) = _lblPlan_16
        lblPlan(17) = _lblPlan_17
        lblPlan(18) = _lblPlan_18
        lblPlan(19) = _lblPlan_19
        lblPlan(20) = _lblPlan_20
        lblPlan(21) = _lblPlan_21
        lblPlan(22) = _lblPlan_22
        lblPlan(23) = _lblPlan_23
        lblPlan(24) = _lblPlan_24
        lblPlan(25) = _lblPlan_25
        lblPlan(26) = _lblPlan_26
        lblPlan(27) = _lblPlan_27
        lblPlan(31) = _lblPlan_31


        lblPlanDBi(0) = _lblPlanDBi_0
        lblPlanDBi(1) = _lblPlanDBi_1

        lblPlanHc(0) = _lblPlanHc_0
        lblPlanHc(1) = _lblPlanHc_1

        lblPlanHh(0) = _lblPlanHh_0
        lblPlanHh(1) = _lblPlanHh_1

        lblPlanWBi(0) = _lblPlanWBi_0
        lblPlanWBi(1) = _lblPlanWBi_1

        lblSenGs(0) = _lblSenGs_0
        lblSenGs(1) = _lblSenGs_1


        lblrHc(0) = _lblrHc_0
        lblrHc(1) = _lblrHc_1
        lblrHc(2) = _lblrHc_2
        lblrHc(3) = _lblrHc_3
        lblrHc(4) = _lblrHc_4
        lblrHc(5) = _lblrHc_5

        picHeterP(0) = _picHeterP_0
        picHeterP(1) = _picHeterP_1
        picHeterP(2) = _picHeterP_2


        ' RemoveHandler is a no-op for a handler that is not attached, and removing first keeps a
        ' repeated call from registering each handler twice.
        RemoveHandler _imnHeater_1.KeyDown, AddressOf Me.imnHeater_KeyDown
        RemoveHandler _imnHeater_1.Leave, AddressOf Me.imnHeater_Leave
        RemoveHandler _imnHeater_2.KeyDown, AddressOf Me.imnHeater_KeyDown
        RemoveHandler _imnHeater_2.Leave, AddressOf Me.imnHeater_Leave
        RemoveHandler _imnHeater_3.KeyDown, AddressOf Me.imnHeater_KeyDown
        RemoveHandler _imnHeater_3.Leave, AddressOf Me.imnHeater_Leave
        RemoveHandler _imnHeater_4.KeyDown, AddressOf Me.imnHeater_KeyDown
        RemoveHandler _imnHeater_4.Leave, AddressOf Me.imnHeater_Leave
        RemoveHandler _imnKasitsuki_0.KeyDown, AddressOf Me.imnKasitsuki_KeyDown
        RemoveHandler _imnKasitsuki_0.Leave, AddressOf Me.imnKasitsuki_Leave
        RemoveHandler _imnKasitsuki_1.KeyDown, AddressOf Me.imnKasitsuki_KeyDown
        RemoveHandler _imnKasitsuki_1.Leave, AddressOf Me.imnKasitsuki_Leave
        RemoveHandler _picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _txtPlanK_0.Enter, AddressOf Me.txtPlanK_Enter
        RemoveHandler _txtPlanK_0.KeyDown, AddressOf Me.txtPlanK_KeyDown
        RemoveHandler _txtPlanK_0.Leave, AddressOf Me.txtPlanK_Leave
        RemoveHandler _txtPlanK_1.Enter, AddressOf Me.txtPlanK_Enter
        RemoveHandler _txtPlanK_1.KeyDown, AddressOf Me.txtPlanK_KeyDown
        RemoveHandler _txtPlanK_1.Leave, AddressOf Me.txtPlanK_Leave
        RemoveHandler _txtPlanK_2.Enter, AddressOf Me.txtPlanK_Enter
        RemoveHandler _txtPlanK_2.KeyDown, AddressOf Me.txtPlanK_KeyDown
        RemoveHandler _txtPlanK_2.Leave, AddressOf Me.txtPlanK_Leave
        RemoveHandler _txtPlanK_3.Enter, AddressOf Me.txtPlanK_Enter
        RemoveHandler _txtPlanK_3.KeyDown, AddressOf Me.txtPlanK_KeyDown
        RemoveHandler _txtPlanK_3.Leave, AddressOf Me.txtPlanK_Leave

        ' These controls have no Handles clauses, so these registrations are the only wiring for
        ' their Enter, KeyDown, Leave and Paint events.
        AddHandler _imnHeater_1.KeyDown, AddressOf Me.imnHeater_KeyDown
        AddHandler _imnHeater_1.Leave, AddressOf Me.imnHeater_Leave
        AddHandler _imnHeater_2.KeyDown, AddressOf Me.imnHeater_KeyDown
        AddHandler _imnHeater_2.Leave, AddressOf Me.imnHeater_Leave
        AddHandler _imnHeater_3.KeyDown, AddressOf Me.imnHeater_KeyDown
        AddHandler _imnHeater_3.Leave, AddressOf Me.imnHeater_Leave
        AddHandler _imnHeater_4.KeyDown, AddressOf Me.imnHeater_KeyDown
        AddHandler _imnHeater_4.Leave, AddressOf Me.imnHeater_Leave
        AddHandler _imnKasitsuki_0.KeyDown, AddressOf Me.imnKasitsuki_KeyDown
        AddHandler _imnKasitsuki_0.Leave, AddressOf Me.imnKasitsuki_Leave
        AddHandler _imnKasitsuki_1.KeyDown, AddressOf Me.imnKasitsuki_KeyDown
        AddHandler _imnKasitsuki_1.Leave, AddressOf Me.imnKasitsuki_Leave
        AddHandler _picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _txtPlanK_0.Enter, AddressOf Me.txtPlanK_Enter
        AddHandler _txtPlanK_0.KeyDown, AddressOf Me.txtPlanK_KeyDown
        AddHandler _txtPlanK_0.Leave, AddressOf Me.txtPlanK_Leave
        AddHandler _txtPlanK_1.Enter, AddressOf Me.txtPlanK_Enter
        AddHandler _txtPlanK_1.KeyDown, AddressOf Me.txtPlanK_KeyDown
        AddHandler _txtPlanK_1.Leave, AddressOf Me.txtPlanK_Leave
        AddHandler _txtPlanK_2.Enter, AddressOf Me.txtPlanK_Enter
        AddHandler _txtPlanK_2.KeyDown, AddressOf Me.txtPlanK_KeyDown
        AddHandler _txtPlanK_2.Leave, AddressOf Me.txtPlanK_Leave
        AddHandler _txtPlanK_3.Enter, AddressOf Me.txtPlanK_Enter
        AddHandler _txtPlanK_3.KeyDown, AddressOf Me.txtPlanK_KeyDown
        AddHandler _txtPlanK_3.Leave, AddressOf Me.txtPlanK_Leave

        AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
End Class
