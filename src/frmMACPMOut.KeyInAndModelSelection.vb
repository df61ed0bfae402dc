' Form event handlers that validate entries for VeOkW, the four plan coefficients, the unit count
' N and the ShohiJikyu choice, write them into ACPDATA(0), and send every change through
' ACPKeyInMTO1. That function rounds and range-checks the value and recomputes Plan.Hc and
' Plan.hh. It then redraws the first tab, calls SelectACPMTK to pick a model, and refreshes the
' model label, the BEFORE check box and whether tab page 3 is visible. The form-level ACPDATA,
' ACPSDR and IERR arrays are shared by all handlers, and the Leave, tab and combo handlers return
' at once unless FrmActivateFlag is 1. Switching tabs redraws the chosen page and enables only its
' panel, while mInitCtrlArray fills the control arrays and wires the shared handlers that find
' their index through GetCtrlIndex.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMACPMOut
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ikno names the field just keyed in: 1 to 4 are the plan coefficients (no range check), 5 is
    ''' VeOkW, 6 and 7 are the two gas values, 8 is a ShohiJikyu change and 9 is the unit count. It
    ''' returns 0, or SelectACPMTK's result when that is negative; range errors go into IERR(ikno)
    ''' instead.
    ''' </summary>
    Private Function ACPKeyInMTO1(ByRef ikno As Short, ByRef a_ACPDATA() As typAcp.ACPMInformRec, ByRef a_ACPNum As Short, ByRef ACPSDR As typAcpsm.ACPMultiTSelectDataRec, ByRef IERR() As Short) As Short
		Dim MTYPE As Short
		Dim JikyuS As Short
		' Dt is indexed by ikno so that Dt(ikno) picks the edited value; Dt(1) to Dt(4) and Dt(8)
		' are never loaded and stay zero.
		Dim Dt(9) As Double
		Dim Dtd(2) As Double
		Dim DD As Double
		Dim Icode, N, i, Scan As Short
		Dim LastCond As Short
		Dim Res As Short
		Dim kataban As String

		Call GBLDebugTrace.ZZEnt("ACPKeyInMTO1")
		Res = 0
		JikyuS = 0

		' Only the last digit of GASkind is kept, and MTYPE - 1 becomes the second index into the
		' GNC and GNH tables.
		MTYPE = (a_ACPDATA(0).MachineM.GASkind Mod 10)
		Dt(5) = a_ACPDATA(0).MachineM.VeOkW
		Dt(5) = DROUND(Dt(5), 100)
		Dt(6) = a_ACPDATA(0).MachineM.GASshouhiC
		Dt(7) = a_ACPDATA(0).MachineM.GASshouhiH
		Dt(9) = a_ACPDATA(0).Plan.N

		Select Case ikno
			Case 5 '1.MT修正        
				' Dtd(1) and Dtd(2) are the lower and upper bounds handed to ACPMErrMsg; for VeOkW
				' the upper bound is the kW table entry for the current ShohiJikyu.
				Dtd(1) = 0 : DD = ACPSDR.kW(ACPDATA(0).MachineM.ShohiJikyu)
				Dtd(2) = DROUND(DD, 1000) : Icode = 263
			Case 6 '1.MT修正        
				Dtd(1) = 0 : DD = ACPSDR.GNC(a_ACPDATA(0).MachineM.ShohiJikyu, (MTYPE - 1))
				' A table value below 0.01 is treated as having no limit and is replaced by 99.99,
				' so any entry up to that passes.
				If DD < 0.01 Then DD = 99.99
				Dtd(2) = DROUND(DD, 1000) : Icode = 230
			Case 7 '1.MT修正        
				Dtd(1) = 0 : DD = ACPSDR.GNH(a_ACPDATA(0).MachineM.ShohiJikyu, (MTYPE - 1))
				If DD < 0.01 Then DD = 99.99
				Dtd(2) = DROUND(DD, 1000) : Icode = 230
			Case 9 '1.MT修正        
				Dtd(1) = 1 : Dtd(2) = 9 : Icode = 265
		End Select

		' Every Dt entry is rounded, and the writes that follow store the rounded values back, so
		' the record never keeps the unrounded entry.
		For i = 1 To 9 'Jan.30.04
			Dt(i) = DROUND(Dt(i), 100)
		Next 

		DD = Dt(ikno)
		N = 0
		' Only the fields that have bounds are checked; N returns the error state, and callers
		' pass IERR(ikno) to SetCOLOR.
		If (ikno >= 5 And ikno <= 7) Or ikno = 9 Then ACPMErrMsg(Icode, Dt(ikno), DD, Dtd, 1, N) : IERR(ikno) = N
		a_ACPDATA(0).MachineM.VeOkW = Dt(5)
		a_ACPDATA(0).MachineM.GASshouhiC = Dt(6)
		a_ACPDATA(0).MachineM.GASshouhiH = Dt(7)
		a_ACPDATA(0).Plan.N = Dt(9)

		' After a ShohiJikyu change, the table values for the new choice overwrite both gas
		' figures that were just written back.
		If ikno = 8 Then
			a_ACPDATA(0).MachineM.GASshouhiC = ACPSDR.GNC(a_ACPDATA(0).MachineM.ShohiJikyu, (MTYPE - 1))
			a_ACPDATA(0).MachineM.GASshouhiH = ACPSDR.GNH(a_ACPDATA(0).MachineM.ShohiJikyu, (MTYPE - 1))
			Dt(6) = a_ACPDATA(0).MachineM.GASshouhiC
			Dt(7) = a_ACPDATA(0).MachineM.GASshouhiH
		End If

		Dim mHc As Double
		Dim mHh As Double
		' Hc and hh are rebuilt on every call as Qm*cK4*cK5 and Qh*hK4*hK5, so a coefficient
		' change (ikno 1 to 4) reaches them without its own branch.
		mHc = a_ACPDATA(0).Plan.Qm * a_ACPDATA(0).Plan.cK4 * a_ACPDATA(0).Plan.cK5 : mHc = DROUND(mHc, 1)
		mHh = a_ACPDATA(0).Plan.Qh * a_ACPDATA(0).Plan.hK4 * a_ACPDATA(0).Plan.hK5 : mHh = DROUND(mHh, 1)

		' CInt rounds a .5 fraction to the even integer, for example 104.5 to 104, before
		' RoundExtention is applied.
		a_ACPDATA(0).Plan.Hc = RoundExtention(CInt(mHc), 1)
		a_ACPDATA(0).Plan.hh = RoundExtention(CInt(mHh), 1)

		Call ACPDispMTO1(a_ACPDATA)
		' The old model name is saved before SelectACPMTK can replace MachineM.Kataban, so the
		' checks below can see whether the model changed.
		kataban = a_ACPDATA(0).MachineM.Kataban
		' IERR(2) flags the masked-model case and is cleared before every selection.
		IERR(2) = 0
		Scan = SelectACPMTK(a_ACPDATA, a_ACPNum, ACPSDR, LastCond)
		If Scan < 0 Then
			Res = Scan
		Else
			' Unchecking fires ChkBefore_CheckedChanged, which hides tab 3 unless KUMIFLAG is 1;
			' this runs before KatabanComp and the visibility decision below.
			If Trim(kataban) <> Trim(a_ACPDATA(0).MachineM.Kataban) And LastCond <> -1 Then ChkBefore.Checked = False
			KatabanComp(a_ACPDATA(0))

			If a_ACPDATA(0).MachineM.KUMIFLAG = 1 Or ChkBefore.Checked = True Then
				_tabPageManager.ChangeTabPageVisible(3, True)
			Else
				_tabPageManager.ChangeTabPageVisible(3, False)
			End If

			' A LastCond of -1 masks the model name with asterisks and sets IERR(2); any other
			' value loads the limits from ACPSDR through SetLimits.
			If LastCond = -1 Then
				IERR(2) = 1
				a_ACPDATA(0).MachineM.Kataban = "********"
			Else
				Call SetLimits(ACPSDR)
			End If

			' On a new model, the table values replace the gas figures and VeOkW, discarding what
			' was keyed in, and the tab is redrawn again to show them.
			If Trim(kataban) <> Trim(a_ACPDATA(0).MachineM.Kataban) And LastCond <> -1 Then
				a_ACPDATA(0).MachineM.GASshouhiC = ACPSDR.GNC(a_ACPDATA(0).MachineM.ShohiJikyu, (MTYPE - 1))
				a_ACPDATA(0).MachineM.GASshouhiH = ACPSDR.GNH(a_ACPDATA(0).MachineM.ShohiJikyu, (MTYPE - 1))

				'090907
				'追加 CｸﾗｽMTの誤差対応
				'M99 Start
				If CboJikyu.SelectedIndex = 1 And ACPSDR.kW(1) = 0 Then
					' When the second choice is selected but its kW entry is 0, entry 0 is used
					' instead.
					a_ACPDATA(0).MachineM.VeOkW = ACPSDR.kW(0)
				Else
					a_ACPDATA(0).MachineM.VeOkW = ACPSDR.kW(ACPDATA(0).MachineM.ShohiJikyu)
				End If

				Call ACPDispMTO1(a_ACPDATA)
			End If

			lblKataban(0).Text = a_ACPDATA(0).MachineM.Kataban
		End If
		ACPKeyInMTO1 = Res

		Call GBLDebugTrace.ZZExit("ACPKeyInMTO1 " & CStr(Res))
	End Function

	''' <summary>
	''' On focus, the allowed VeOkW range is shown as 0 up to the kW table entry for the current
	''' ShohiJikyu.
	''' </summary>
	Private Sub imnVeOkW_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles imnVeOkW.Enter

		Dim Dtd(2) As Double

		On Error GoTo ErrHandler

		Call GBLDebugTrace.ZZStart("frmMACPMOut:imnVeOkW_GotFocus")
		Dtd(1) = 0 : Dtd(2) = ACPSDR.kW(ACPDATA(0).MachineM.ShohiJikyu)
		Call dispACPMErrMsg(263, Dtd, 1)

ProcExit:
		Exit Sub
ErrHandler:
		Call GBLDebugTrace.TraceBack()
		GoTo ProcExit
	End Sub

    Private Sub imnVeOkW_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles imnVeOkW.Leave

		Dim Dt As Single
		Dim Scan, Ret As Short : Dim Dtd(2) As Double

		If FrmActivateFlag <> 1 Then GoTo ProcExit

		On Error GoTo ErrHandler

		Call GBLDebugTrace.ZZStart("frmMACPMOut:imnVeOkW_LostFocus")
		Scan = TextBoxNumInvalidRange(Me.imnVeOkW)
		' Values above the table limit are flagged as well. CSng raises an error on text that is
		' not numeric, and the error handler then exits without storing anything.
		If CSng(Me.imnVeOkW.Text) > ACPSDR.kW(ACPDATA(0).MachineM.ShohiJikyu) Then Scan = 1
		If Scan > 0 Then
			Dtd(1) = 0 : Dtd(2) = ACPSDR.kW(ACPDATA(0).MachineM.ShohiJikyu)
			Call dispACPMErrMsg(263, Dtd, 1)
		End If
		' A zero or negative entry is replaced by the table limit, and the range check is run
		' again on the new text.
		If Val(Me.imnVeOkW.Text) <= 0 Then
			Dt = ACPSDR.kW(ACPDATA(0).MachineM.ShohiJikyu) : Me.imnVeOkW.Text = CStr(Dt)
			Scan = TextBoxNumInvalidRange(Me.imnVeOkW)
		Else
			Dt = CSng(Me.imnVeOkW.Text)
		End If

		' A change smaller than 0.001 is ignored, so the full recompute and model reselection do
		' not run.
		If Math.Abs(Dt - ACPDATA(0).MachineM.VeOkW) < 1.0E-03 Then GoTo ProcExit
		ACPDATA(0).MachineM.VeOkW = Dt

		Ret = ACPKeyInMTO1(5, ACPDATA, gblAcps.ACPNum, ACPSDR, IERR)
		' The error state set by ACPKeyInMTO1 decides the colour of the box.
		SetColor_.SetCOLOR(IERR(5), Me.imnVeOkW)

ProcExit:
		Exit Sub

ErrHandler:
		Call GBLDebugTrace.TraceBack()
		GoTo ProcExit
    End Sub
#Region "旧称：IMKEY.ocx - OCX 32 Bit methods"
	''' <summary>
	''' Fills the indexed control arrays from the individual designer controls; the shared handlers
	''' rely on these arrays through GetCtrlIndex and txtPlanK(Index).
	''' </summary>
	Private Sub mInitCtrlArray()

		Call GBLDebugTrace.ZZEnt("mInitCtrlArray")
		imnGAS_N(0) = _imnGAS_N_0
		imnGAS_N(1) = _imnGAS_N_1
		lblCalcOndo(0) = _lblCalcOndo_0
		lblCalcOndo(1) = _lblCalcOndo_1
		lblCalcOndo(2) = _lblCalcOndo_2
		lblCalcOndo(3) = _lblCalcOndo_3
		lblDecide(0) = _lblDecide_0
		lblDecide(1) = _lblDecide_1
		lblDecide(2) = _lblDecide_2
		lblDecide(3) = _lblDecide_3
		lblDecide(4) = _lblDecide_4
		lblDecide(5) = _lblDecide_5
		lblDecide(6) = _lblDecide_6
		lblDecide(7) = _lblDecide_7
		lblDecide(14) = _lblDecide_14
		lblDecide(15) = _lblDecide_15
		lblDecide(16) = _lblDecide_16
		lblDecide(17) = _lblDecide_17
		lblHci4(0) = _lblHci4_0
		lblHci4(1) = _lblHci4_1
		lblHci4(2) = _lblHci4_2
		lblHci4(3) = _lblHci4_3
		lblHco1(0) = _lblHco1_0
		lblHco1(1) = _lblHco1_1
		lblHhi4(0) = _lblHhi4_0
		lblHhi4(1) = _lblHhi4_1
		lblHhi4(2) = _lblHhi4_2
		lblHhi4(3) = _lblHhi4_3
		lblHho1(0) = _lblHho1_0
		lblHho1(1) = _lblHho1_1
		lblKataban(0) = _lblKataban_0
		lblKataban(1) = _lblKataban_1
		lblKataban(2) = _lblKataban_2
		lblKataban(3) = _lblKataban_3
		lblPlan(5) = _lblPlan_5
		lblPlanHc(0) = _lblPlanHc_0
		lblPlanHc(1) = _lblPlanHc_1
		lblPlanHh(0) = _lblPlanHh_0
		lblPlanHh(1) = _lblPlanHh_1
		lblRevc(0) = _lblRevc_0
		lblRevc(1) = _lblRevc_1
		lblRevh(0) = _lblRevh_0
		lblRevh(1) = _lblRevh_1
		lblrH(0) = _lblrH_0
		lblrH(1) = _lblrH_1
		lblrH(2) = _lblrH_2
		lblrH(3) = _lblrH_3
		picUNIT(0) = _picUNIT_0
		pnlMACP(0) = _pnlMACP_0
		pnlMACP(1) = _pnlMACP_1
		pnlMACP(2) = _pnlMACP_2
		pnlMACP(3) = _pnlMACP_3
		txtPlanK(0) = _txtPlanK_0
		txtPlanK(1) = _txtPlanK_1
		txtPlanK(2) = _txtPlanK_2
		txtPlanK(3) = _txtPlanK_3

		' enable event processing for control arrays on Form

		RemoveHandler _imnGAS_N_0.Enter, AddressOf imnGAS_N_Enter
		RemoveHandler _imnGAS_N_0.KeyDown, AddressOf imnGAS_N_KeyDown
		RemoveHandler _imnGAS_N_0.Leave, AddressOf imnGAS_N_Leave
		RemoveHandler _imnGAS_N_1.Enter, AddressOf imnGAS_N_Enter
		RemoveHandler _imnGAS_N_1.KeyDown, AddressOf imnGAS_N_KeyDown
		RemoveHandler _imnGAS_N_1.Leave, AddressOf imnGAS_N_Leave
		RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
		RemoveHandler _txtPlanK_0.Enter, AddressOf txtPlanK_Enter
		RemoveHandler _txtPlanK_0.KeyDown, AddressOf txtPlanK_KeyDown
		RemoveHandler _txtPlanK_0.Leave, AddressOf txtPlanK_Leave
		RemoveHandler _txtPlanK_1.Enter, AddressOf txtPlanK_Enter
		RemoveHandler _txtPlanK_1.KeyDown, AddressOf txtPlanK_KeyDown
		RemoveHandler _txtPlanK_1.Leave, AddressOf txtPlanK_Leave
		RemoveHandler _txtPlanK_2.Enter, AddressOf txtPlanK_Enter
		RemoveHandler _txtPlanK_2.KeyDown, AddressOf txtPlanK_KeyDown
		RemoveHandler _txtPlanK_2.Leave, AddressOf txtPlanK_Leave
		RemoveHandler _txtPlanK_3.Enter, AddressOf txtPlanK_Enter
		RemoveHandler _txtPlanK_3.KeyDown, AddressOf txtPlanK_KeyDown
		RemoveHandler _txtPlanK_3.Leave, AddressOf txtPlanK_Leave
		' The handlers are added only after they have been removed, so each event keeps one
		' subscription even if this runs more than once; RemoveHandler for a handler that is not
		' attached has no effect.
		AddHandler _imnGAS_N_0.Enter, AddressOf imnGAS_N_Enter
		AddHandler _imnGAS_N_0.KeyDown, AddressOf imnGAS_N_KeyDown
		AddHandler _imnGAS_N_0.Leave, AddressOf imnGAS_N_Leave
		AddHandler _imnGAS_N_1.Enter, AddressOf imnGAS_N_Enter
		AddHandler _imnGAS_N_1.KeyDown, AddressOf imnGAS_N_KeyDown
		AddHandler _imnGAS_N_1.Leave, AddressOf imnGAS_N_Leave
		AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
		AddHandler _txtPlanK_0.Enter, AddressOf txtPlanK_Enter
		AddHandler _txtPlanK_0.KeyDown, AddressOf txtPlanK_KeyDown
		AddHandler _txtPlanK_0.Leave, AddressOf txtPlanK_Leave
		AddHandler _txtPlanK_1.Enter, AddressOf txtPlanK_Enter
		AddHandler _txtPlanK_1.KeyDown, AddressOf txtPlanK_KeyDown
		AddHandler _txtPlanK_1.Leave, AddressOf txtPlanK_Leave
		AddHandler _txtPlanK_2.Enter, AddressOf txtPlanK_Enter
		AddHandler _txtPlanK_2.KeyDown, AddressOf txtPlanK_KeyDown
		AddHandler _txtPlanK_2.Leave, AddressOf txtPlanK_Leave
		AddHandler _txtPlanK_3.Enter, AddressOf txtPlanK_Enter
		AddHandler _txtPlanK_3.KeyDown, AddressOf txtPlanK_KeyDown
		AddHandler _txtPlanK_3.Leave, AddressOf txtPlanK_Leave
	Call GBLDebugTrace.ZZExit("mInitCtrlArray")
	End Sub
#End Region

	Private Sub tabMACPM_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles tabMACPM.SelectedIndexChanged

		' SelectedIndex is -1 while no page is selected, and that value would be an invalid
		' pnlMACP index.
		If tabMACPM.SelectedIndex < 0 Then
			Exit Sub
		End If

		' The Static variable is set once per form instance on the first pass and then holds the
		' previous page, so the right panel can be disabled.
		Static pvtLastPage As Short = tabMACPM.SelectedIndex

		If FrmActivateFlag <> 1 Then GoTo ProcExit

		On Error GoTo ErrHandler

		Call GBLDebugTrace.ZZStart("frmMACPMOut:tabMACPM_Click")
		System.Windows.Forms.Application.DoEvents()

		Select Case Me.tabMACPM.SelectedIndex
			Case 0
				Call ACPDispMTO1(ACPDATA)
				' When kW(1) is 0 the second choice has no table value, so the choice is forced to
				' 0 and locked. Setting SelectedIndex fires CboJikyu_SelectedIndexChanged, which
				' may recompute through ACPKeyInMTO1(8).
				If ACPSDR.kW(1) = 0 Then 'M99
					CboJikyu.SelectedIndex = 0
					CboJikyu.Enabled = False
				Else
					CboJikyu.Enabled = True
				End If
				lblErrMessage.Visible = True

			Case 1
				Call ACPDispMTO2(ACPDATA)
				lblErrMessage.Visible = True

			Case 2
				Call ACPDispMTO3(ACPDATA)
				lblErrMessage.Visible = False

			Case 3
				Call ACPMTDADispO4(ACPDATA, gblAcps.ACPNum, RNum)
				lblErrMessage.Visible = False
		End Select

		' On the first pass pvtLastPage equals the current page, so the panel is disabled and then
		' enabled again at once.
		pnlMACP(pvtLastPage).Enabled = False
		If Me.tabMACPM.SelectedIndex >= 0 Then pnlMACP(Me.tabMACPM.SelectedIndex).Enabled = True
		pvtLastPage = Me.tabMACPM.SelectedIndex

		If Me.tabMACPM.SelectedIndex = 0 Then
			Panel1.Visible = True
		Else
			Panel1.Visible = False
		End If
		lblErrMessage.Text = ""

    ProcExit:
		Exit Sub
    ErrHandler:
		Call GBLDebugTrace.TraceBack()
		' Even after an error the last page is advanced, so the next switch disables the panel
		' that is actually enabled.
		pvtLastPage = Me.tabMACPM.SelectedIndex
    	GoTo ProcExit
    End Sub

	''' <summary>
	''' Runs a model selection without a key-in: it clears IERR(1) to IERR(21), selects, masks or
	''' loads limits as ACPKeyInMTO1 does, and shows tab 3 from KUMIFLAG alone, ignoring ChkBefore.
	''' </summary>
	Private Function ACPMTO(ByRef a_ACPDATA() As typAcp.ACPMInformRec, ByRef a_ACPNum As Short, ByRef RNum() As String, ByRef LastCond As Short) As Short
		Dim Res As Short
		Dim Scan, cnt As Short

		Res = 0

		Call GBLDebugTrace.ZZEnt("ACPMTO")

		' CODE ADDED ON 04.25.97
		' Initialise all the labels other than the MT Datas
		For cnt = 1 To 21
			IERR(cnt) = 0
		Next 
		' CODE ENDS HERE

		Scan = SelectACPMTK(a_ACPDATA, a_ACPNum, ACPSDR, LastCond)
		If Scan < 0 Then
			Res = Scan
		Else
			If LastCond = -1 Then
				a_ACPDATA(0).MachineM.Kataban = "********"
			Else
				Call SetLimits(ACPSDR)
			End If

			' The txtKouteisa handler is called directly with fresh EventArgs to reuse its
			' processing after the selection.
			Call txtKouteisa_Leave(txtKouteisa, New System.EventArgs())

			If a_ACPDATA(0).MachineM.KUMIFLAG = 1 Then
				_tabPageManager.ChangeTabPageVisible(3, True)
			Else
				_tabPageManager.ChangeTabPageVisible(3, False)
			End If
		End If

		ACPMTO = Res

		Call GBLDebugTrace.ZZExit("ACPMTO " & CStr(Res))
	End Function

	''' <summary>
	''' Even indexes (cK4, hK4) show message 204 and odd indexes (cK5, hK5) show 205; Dtd stays all
	''' zeros.
	''' </summary>
	Private Sub txtPlanK_Enter(ByVal EventSender As Object, ByVal EventArgs As System.EventArgs)
		Dim Index As Short = GetCtrlIndex(EventSender)
		Dim Dtd(2) As Double

		On Error GoTo ErrHandler

		Call GBLDebugTrace.ZZStart("frmMACPMOut:txtPlanK_GotFocus")
		If Index Mod 2 = 0 Then
			Call dispACPMErrMsg(204, Dtd, 0)
		Else
			Call dispACPMErrMsg(205, Dtd, 0)
		End If

	ProcExit:
		Exit Sub

	ErrHandler:
		Call GBLDebugTrace.TraceBack()
		GoTo ProcExit
	End Sub

	Private Sub txtPlanK_KeyDown(ByVal EventSender As Object, ByVal EventArgs As System.Windows.Forms.KeyEventArgs)
		Dim KeyCode As Short = EventArgs.KeyCode
		Dim Shift As Short = EventArgs.KeyData \ &H10000
		Dim Index As Short = GetCtrlIndex(EventSender)

		' Enter commits the value at once by running the Leave logic without moving focus.
		If KeyCode = &HD Then
			txtPlanK_Leave(txtPlanK(Index), New System.EventArgs())
		End If
	End Sub

	Private Sub txtPlanK_Leave(ByVal EventSender As Object, ByVal EventArgs As System.EventArgs)
		Dim Index As Short = GetCtrlIndex(EventSender)
		Dim Dt As Single
		Dim Scan, Ret As Short
		Dim prevValue As Single

		If FrmActivateFlag <> 1 Then GoTo ProcExit

		On Error GoTo ErrHandler

		Call GBLDebugTrace.ZZStart("frmMACPMOut:txtPlanK_LostFocus")
		Scan = 0
		Scan = TextBoxNumInvalidRange(txtPlanK(Index))
		' With Option Strict Off the text is converted implicitly; text that is not numeric raises
		' an error, so nothing is stored.
		Dt = txtPlanK(Index).Text
		Dt = AROUND(Dt, 100)

		' The message is only a warning, because an out-of-range value is still stored below.
		If Scan > 0 Then
			Dim Dtd(2) As Double
			If Index Mod 2 = 0 Then
				Call dispACPMErrMsg(204, Dtd, 1)
			Else
				Call dispACPMErrMsg(205, Dtd, 1)
			End If
		End If

		' Indexes 0 to 3 map to cK4, cK5, hK4 and hK5, and the same mapping is used for the write
		' below.
		Select Case Index
			Case 0
				prevValue = ACPDATA(0).Plan.cK4
			Case 1
				prevValue = ACPDATA(0).Plan.cK5
			Case 2
				prevValue = ACPDATA(0).Plan.hK4
			Case 3
				prevValue = ACPDATA(0).Plan.hK5
		End Select

		If Math.Abs(Dt - prevValue) < 1.0E-03 Then GoTo ProcExit

		Select Case Index
			Case 0
				ACPDATA(0).Plan.cK4 = Dt
			Case 1
				ACPDATA(0).Plan.cK5 = Dt
			Case 2
				ACPDATA(0).Plan.hK4 = Dt
			Case 3
				ACPDATA(0).Plan.hK5 = Dt
		End Select

		' Index + 1 gives ikno 1 to 4, which ACPKeyInMTO1 does not range-check, so the call only
		' recomputes Hc and hh and reselects the model.
		Ret = ACPKeyInMTO1(Index + 1, ACPDATA, gblAcps.ACPNum, ACPSDR, IERR)

	ProcExit:
		Exit Sub

	ErrHandler:
		Call GBLDebugTrace.TraceBack()
		GoTo ProcExit
	End Sub

	Private Sub picUNIT_Paint(ByVal EventSender As Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs)
		Dim Index As Short = GetCtrlIndex(EventSender)
		' The bitmap for this index is drawn at the origin at its own size; with no bitmap nothing
		' is painted.
		If PVT_bmp(Index) Is Nothing = False Then
			EventArgs.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
		End If
	End Sub

	''' <summary>
	''' Sets the grid's height to the header plus at most DispRows rows, keeping its position and
	''' width.
	''' </summary>
	Public Sub Resize_spdACPMInside()
		Dim butH As Integer
		Dim sw As Integer
		Dim XPos As Integer
		Dim YPos As Integer
		Dim DispRows As Integer

		' Both Checked and Indeterminate leave room for only 5 rows.
		If ChkBefore.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			DispRows = 6
		Else
			DispRows = 5
		End If

		' An empty sheet returns here, before Rows(0) is read.
		If spdACPMInside_Sheet1.RowCount <= 0 Then Exit Sub
        If spdACPMInside_Sheet1.RowCount >= DispRows Then
            ' For example, a 20-pixel header, 18-pixel rows and 10 rows with the box unchecked
            ' give 20 + 18*6 = 128, and the bounds use 130.
            butH = spdACPMInside_Sheet1.ColumnHeader.Rows(0).Height + spdACPMInside_Sheet1.Rows(0).Height * DispRows
        Else
            butH = spdACPMInside_Sheet1.ColumnHeader.Rows(0).Height + spdACPMInside_Sheet1.Rows(0).Height * spdACPMInside_Sheet1.RowCount
		End If

		sw = spdACPMInside.Width
		XPos = spdACPMInside.Left : YPos = spdACPMInside.Top
        Call spdACPMInside.SetBounds(XPos, YPos, sw, butH + 2)

		Exit Sub

	End Sub

    Private Sub txtDaisuu_Enter(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDaisuu.Enter
        Dim Dtd(2) As Double

        On Error GoTo ErrHandler

        Call GBLDebugTrace.ZZStart("frmMACPMOut:txtDaisuu_Enter")
        ' On focus, the allowed range 1 to 9 for the unit count is shown.
        Dtd(1) = 1 : Dtd(2) = 9
        Call dispACPMErrMsg(265, Dtd, 1)

ProcExit:
        Exit Sub

ErrHandler:
        Call GBLDebugTrace.TraceBack()
        GoTo ProcExit
    End Sub

    Private Sub txtDaisuu_Leave(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDaisuu.Leave
        Dim Dt As Short
        Dim Scan, Ret As Short : Dim Dtd(2) As Double

        If FrmActivateFlag <> 1 Then GoTo ProcExit

        On Error GoTo ErrHandler

        Call GBLDebugTrace.ZZStart("frmMACPMOut:txtDaisuu_Leave")

        Scan = TextBoxNumInvalidRange(txtDaisuu)
        ' CShort raises an error on text that is not numeric or outside the Short range. An entry
        ' from 1 to 9 that fails only this check is still stored, and ACPKeyInMTO1(9) checks it
        ' again and sets IERR(9).
        If CShort(txtDaisuu.Text) < 1 Or CShort(txtDaisuu.Text) > 9 Then Scan = 1
        If Scan > 0 Then
            Dtd(1) = 1 : Dtd(2) = 9
            Call dispACPMErrMsg(265, Dtd, 1)
        End If
        Dt = CShort(Me.txtDaisuu.Text)
        If Math.Abs(Dt - ACPDATA(0).Plan.N) < 1.0E-03 Then GoTo ProcExit

        ACPDATA(0).Plan.N = Dt
        ' GetqmqhMT runs first, so ACPKeyInMTO1 recomputes Hc and hh from the record as GetqmqhMT
        ' leaves it.
        Ret = GetqmqhMT(ACPDATA(0))
        Ret = ACPKeyInMTO1(9, ACPDATA, gblAcps.ACPNum, ACPSDR, IERR)
        SetColor_.SetCOLOR(IERR(9), txtDaisuu)

ProcExit:
        Exit Sub
ErrHandler:
        Call GBLDebugTrace.TraceBack()
        GoTo ProcExit
    End Sub

    Private Sub txtDaisuu_KeyDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtDaisuu.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' Key code 13 (Enter) commits the value through the Leave logic.
        If KeyCode = 13 Then
            txtDaisuu_Leave(txtDaisuu, New System.EventArgs())
        End If
    End Sub
	
    Private Sub CboJikyu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboJikyu.SelectedIndexChanged
        If FrmActivateFlag <> 1 Then GoTo ProcExit
        On Error GoTo ErrHandler

        Call GBLDebugTrace.ZZStart("frmMACPMOut:CboJikyu_Click")

        ' This acts only on a real change. VeOkW is reset to the table value for the new index,
        ' and ikno 8 makes ACPKeyInMTO1 reload both gas values for that index.
        If ACPDATA(0).MachineM.ShohiJikyu <> CboJikyu.SelectedIndex Then
            ' M99
            ACPDATA(0).MachineM.VeOkW = ACPSDR.kW(CboJikyu.SelectedIndex)
            ACPDATA(0).MachineM.ShohiJikyu = CboJikyu.SelectedIndex
            Dim Ret As Short
            Ret = ACPKeyInMTO1(8, ACPDATA, gblAcps.ACPNum, ACPSDR, IERR)
            ' This clears any range message left by the recompute.
            lblErrMessage.Text = ""
        End If

ProcExit:
        Exit Sub
ErrHandler:
        Call GBLDebugTrace.TraceBack()
        GoTo ProcExit
        
    End Sub

    Private Sub KatabanComp(ByRef ACPDATA As typAcp.ACPMInformRec)
        '------------------------------------------------------
        '   名称    KatabanComp
        '   機能    新品盤名が前選定と異なる場合にBEFORE
        '           チェックボックスを表示する
        '           （少なくとも新品盤名が存在したときは必ず表示）
        '------------------------------------------------------

        If ACPDATA.MachineM.KUMIFLAG = 0 And pvtACPI0_Back.MachineM.Kataban <> Nothing Then
            ' This is shown only for a model with KUMIFLAG 0 while the backup record pvtACPI0_Back
            ' holds a model name; a null or empty name hides it.
            ChkBefore.Visible = True
        Else
            ' Unchecking before hiding fires ChkBefore_CheckedChanged, so tab 3 follows the
            ' cleared box.
            ChkBefore.Checked = False
            ChkBefore.Visible = False
        End If

    End Sub
	
    ''' <summary>
    ''' Keeps tab 3 visible while the box is checked or KUMIFLAG is 1, the same rule ACPKeyInMTO1
    ''' applies.
    ''' </summary>
    Private Sub ChkBefore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBefore.CheckedChanged
        If ChkBefore.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            If ACPDATA(0).MachineM.KUMIFLAG <> 1 Then
                _tabPageManager.ChangeTabPageVisible(3, False)
            End If
        Else
            _tabPageManager.ChangeTabPageVisible(3, True)
        End If
    End Sub
End Class
