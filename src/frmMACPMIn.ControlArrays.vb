' Gathers the form's individually named controls into indexed collections and attaches shared
' event handlers to them, so the rest of the form can reach related controls by position. Its
' single method first fills the collection slots, then detaches and reattaches each handler, with
' the whole run bracketed by entry and exit trace calls. It has to run before code reads these
' collections or relies on the handlers firing. Because one handler serves several controls, the
' handler can only tell them apart through its sender argument.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class frmMACPMIn
	Inherits System.Windows.Forms.Form

	Private Sub mInitCtrlArray()
		AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")
		' Each assignment copies a control reference into the slot matching its name suffix, so
		' index 1 of cboKatashiki is the _cboKatashiki_1 control.
		cboKatashiki(0) = _cboKatashiki_0
		cboKatashiki(1) = _cboKatashiki_1
		imnKasitsuki(0) = _imnKasitsuki_0
		imnKasitsuki(1) = _imnKasitsuki_1
		lblCalcOndo(0) = _lblCalcOndo_0
		lblCalcOndo(1) = _lblCalcOndo_1
		lblCalcOndo(2) = _lblCalcOndo_2
		lblCalcOndo(3) = _lblCalcOndo_3
		lblKataban(0) = _lblKataban_0
		lblKataban(1) = _lblKataban_1
		' lblPlan is filled only at 0 to 6, 13 to 15 and 24 to 26. Code that walks lblPlan by
		' index must skip the gaps rather than assume every slot holds a label.
		lblPlan(0) = _lblPlan_0
		lblPlan(1) = _lblPlan_1
		lblPlan(2) = _lblPlan_2
		lblPlan(3) = _lblPlan_3
		lblPlan(4) = _lblPlan_4
		lblPlan(5) = _lblPlan_5
		lblPlan(6) = _lblPlan_6
		lblPlan(13) = _lblPlan_13
		lblPlan(14) = _lblPlan_14
		lblPlan(15) = _lblPlan_15
		lblPlan(24) = _lblPlan_24
		lblPlan(25) = _lblPlan_25
		lblPlan(26) = _lblPlan_26
		lblPlanDBi(0) = _lblPlanDBi_0
		lblPlanDBi(1) = _lblPlanDBi_1
		lblPlanHc(0) = _lblPlanHc_0
		lblPlanHc(1) = _lblPlanHc_1
		lblPlanHh(0) = _lblPlanHh_0
		lblPlanHh(1) = _lblPlanHh_1
		lblPlanWBi(0) = _lblPlanWBi_0
		lblPlanWBi(1) = _lblPlanWBi_1
		lblRevDBi(0) = _lblRevDBi_0
		lblRevDBi(1) = _lblRevDBi_1
		lblRevWBi(0) = _lblRevWBi_0
		lblRevWBi(1) = _lblRevWBi_1
		lblSenGs(0) = _lblSenGs_0
		lblSenGs(1) = _lblSenGs_1
		lblrHc(0) = _lblrHc_0
		lblrHc(1) = _lblrHc_1
		lblrHc(2) = _lblrHc_2
		lblrHh(0) = _lblrHh_0
		lblrHh(1) = _lblrHh_1
		lblrHh(2) = _lblrHh_2
		' picUNIT is filled only at index 0.
		picUNIT(0) = _picUNIT_0
		pnlMACP(0) = _pnlMACP_0
		pnlMACP(1) = _pnlMACP_1
		pnlMACP(2) = _pnlMACP_2
		pnlMACP(3) = _pnlMACP_3
		txtPlanK(0) = _txtPlanK_0
		txtPlanK(1) = _txtPlanK_1
		txtPlanK(2) = _txtPlanK_2
		txtPlanK(3) = _txtPlanK_3
		' Removing before adding leaves each control with exactly one subscription even if this
		' method runs more than once, since RemoveHandler on an unattached handler does nothing.
		' Without it, a second call would make every event run its handler twice.
		RemoveHandler _cboKatashiki_0.SelectedIndexChanged, AddressOf cboKatashiki_SelectedIndexChanged
		RemoveHandler _cboKatashiki_1.SelectedIndexChanged, AddressOf cboKatashiki_SelectedIndexChanged
		RemoveHandler _imnKasitsuki_0.KeyDown, AddressOf imnKasitsuki_KeyDown
		RemoveHandler _imnKasitsuki_0.Leave, AddressOf imnKasitsuki_Leave
		RemoveHandler _imnKasitsuki_1.KeyDown, AddressOf imnKasitsuki_KeyDown
		RemoveHandler _imnKasitsuki_1.Leave, AddressOf imnKasitsuki_Leave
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
		' Both combo boxes share one SelectedIndexChanged handler. From here on, changing
		' SelectedIndex in code also raises it.
		AddHandler _cboKatashiki_0.SelectedIndexChanged, AddressOf cboKatashiki_SelectedIndexChanged
		AddHandler _cboKatashiki_1.SelectedIndexChanged, AddressOf cboKatashiki_SelectedIndexChanged
		AddHandler _imnKasitsuki_0.KeyDown, AddressOf imnKasitsuki_KeyDown
		AddHandler _imnKasitsuki_0.Leave, AddressOf imnKasitsuki_Leave
		AddHandler _imnKasitsuki_1.KeyDown, AddressOf imnKasitsuki_KeyDown
		AddHandler _imnKasitsuki_1.Leave, AddressOf imnKasitsuki_Leave
		' Only Paint is wired for the picture control, so its drawing depends on picUNIT_Paint.
		AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
		' Each of the four txtPlanK boxes gets the same Enter, KeyDown and Leave handlers.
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
		' The name passed here matches the one given to ZZEnt, pairing the two trace records.
		AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")
	End Sub

End Class
