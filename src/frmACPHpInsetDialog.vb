' A dialog for entering a type, a heater choice and three numeric settings, checked against an ACP
' data record. The caller first runs FormLoad to fill the control arrays and attach handlers, then
' SetArg to load the values and the record into the controls. Each text-box commit or option
' change writes into the private fields and into PVT_ACPDATA, then reruns
' SelectAcpSub.CheckKouteisa. OK or Cancel records the outcome in PVT_LastCond and closes; the
' caller then reads GetEndStatus and GetArg. FrmActivateFlag keeps the handlers idle while SetArg
' sets controls itself.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class frmACPHpInsetDialog
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' These arrays stay empty until mInitCtrlArray fills them, and only index 2 of the two button
	''' arrays is ever assigned.
	''' </summary>
	Public cmdCANCEL(2) As System.Windows.Forms.Button
	Public cmdOK(2) As System.Windows.Forms.Button
	Public optHeater(1) As System.Windows.Forms.RadioButton
	Public optKeisiki(1) As System.Windows.Forms.RadioButton


	'検索値(形式、加熱器種別)
	Dim PVT_keisiki As Short        '形式      '   20200502
	''' <summary>
	''' SetArg picks the option with Math.Sign, so any positive value selects optHeater(1);
	''' optHeater_CheckedChanged stores 0 or 4 here.
	''' </summary>
	Dim PVT_heater As Short         '加熱器種別　0:加熱器無、1:加熱器有
	'検索結果値(設定値)
	Dim PVT_koutei As Single        '工低差
	Dim PVT_haikan As Single        '配管長
	Dim PVT_hekW As Single          '容量 kW

	'状態フラグ
	Dim PVT_LastCond As Boolean

	''' <summary>
	''' Filled by SetGetSub.GetAcpData in SetArg; the handlers update its Plan and Machine fields
	''' before each CheckKouteisa call.
	''' </summary>
	Dim PVT_ACPDATA As typAcp.ACPInformRec

	''' <summary>
	''' 0 while loading, 1 once SetArg finishes; every edit handler exits unless it is 1.
	''' </summary>
	Dim FrmActivateFlag As Short

	''' <summary>
	''' The kW box and its labels are usable only when PVT_heater is nonzero, so a stored 4 enables
	''' them just like 1.
	''' </summary>
	Private Sub SetHeaterEnabled()

		If PVT_heater = 0 Then
			Me.txtSHkW.Enabled = False
			Me.txtSHkW.BackColor = System.Drawing.SystemColors.Control
			Me.Label1.Enabled = False
			Me.Label2.Enabled = False

		Else
			Me.txtSHkW.BackColor = System.Drawing.SystemColors.Window
			Me.txtSHkW.Enabled = True
			Me.Label1.Enabled = True
			Me.Label2.Enabled = True
		End If

	End Sub

	Public Sub SetArg(ByRef aKeisiki As Short, ByRef aheater As Short, ByRef akoutei As Single, ByRef ahaikan As Single, ByRef ahekW As Single)
		Dim mErrStat As Short

		GBLDebugTrace.ZZEnt("SetArg")
		FrmActivateFlag = 0

		PVT_keisiki = aKeisiki    '   20200502
		PVT_heater = aheater
		PVT_koutei = akoutei
		PVT_haikan = ahaikan
		PVT_hekW = ahekW
		''''''''''''''''''''
		SetGetSub.GetAcpData(PVT_ACPDATA)

		' 20200502 -
		optKeisiki(PVT_keisiki - 1).Checked = True
		' Keisiki 1 checks optKeisiki(0) and 2 checks optKeisiki(1); a heater value of 4 gives
		' Sign 1 and checks optHeater(1).
		optHeater(System.Math.Sign(PVT_heater)).Checked = True
		txtKoutei.Text = Strf_.strform(PVT_koutei, 5, 1)
		txtHaikan.Text = Strf_.strform(PVT_haikan, 3, 0)
		txtSHkW.Text = Strf_.strform(PVT_hekW, 4, 1)

		' A negative status jumps to err2, which skips the enabling steps and leaves
		' FrmActivateFlag at 0, so the dialog then ignores all edits.
		mErrStat = SelectAcpSub.CheckKouteisa(Me, PVT_ACPDATA)

		If mErrStat < 0 Then
			GoTo err2
		End If

		Call SetHeaterEnabled()

		' When KeisanKubun is 2, the heater is forced off and both heater options are locked,
		' whatever the caller passed, so GetArg will then return 0.
		If PVT_ACPDATA.Plan.KeisanKubun = 2 Then
			PVT_heater = 0
			PVT_ACPDATA.Plan.Hojo = PVT_heater
			Me.optHeater(0).Checked = True
			Me.optHeater(1).Checked = False
			Me.txtSHkW.Enabled = False
			Me.optHeater(0).Enabled = False
			Me.optHeater(1).Enabled = False

		End If

		' Set only after all programmatic Checked and Text changes above, so those changes did not
		' run the handlers.
		FrmActivateFlag = 1
		' 20200502 +

err2:
		GBLDebugTrace.ZZExit("SetArg")

	End Sub
	''' <summary>
	''' Returns the fields as last edited whether the user chose OK or Cancel; the caller must check
	''' GetEndStatus to tell which.
	''' </summary>
	Public Sub GetArg(ByRef aKeisiki As Short, ByRef aheater As Short, ByRef akoutei As Single, ByRef ahaikan As Single, ByRef ahekW As Single)

		aKeisiki = PVT_keisiki              '   20200502
		aheater = PVT_heater
		akoutei = PVT_koutei
		ahaikan = PVT_haikan
		ahekW = PVT_hekW

	End Sub

	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		PVT_LastCond = False
		Me.Close()
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		PVT_LastCond = True
		Me.Close()
	End Sub

	''' <summary>
	''' Must run before SetArg, which indexes optKeisiki and optHeater.
	''' </summary>
	Public Sub FormLoad()
		' 20200502 +
		FrmActivateFlag = 0
		PVT_LastCond = False

		Call mInitCtrlArray()
		' The first type option is hidden and the second moved into its place, so the user sees
		' only one type choice.
		optKeisiki(0).Visible = False
		optKeisiki(1).Left = optKeisiki(0).Left
		' 20200502 +
	End Sub

	Public ReadOnly Property GetEndStatus() As Boolean
		Get
			GetEndStatus = PVT_LastCond
		End Get
	End Property


	Private Sub txtHaikan_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtHaikan.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000

		' Enter commits the field the same way leaving it does.
		If KeyCode = System.Windows.Forms.Keys.Return Then
			txtHaikan_Leave(txtHaikan, New System.EventArgs())
		End If
	End Sub


	Private Sub txtKoutei_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKoutei.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000

		If KeyCode = System.Windows.Forms.Keys.Return Then
			txtKoutei_Leave(txtKoutei, New System.EventArgs())
		End If
	End Sub

	Private Sub txtKoutei_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKoutei.Leave
		Dim mErrStat As Short
		' 20200502 +
		If FrmActivateFlag <> 1 Then
			Exit Sub
		End If
		' 20200502 -
		On Error GoTo Err2
		GBLDebugTrace.ZZStart("frmACPHpInsetDialog:txtKoutei_LostFocus")

		' The returned status is not used; if the text is not numeric, CSng raises and On Error
		' sends control to TraceBack, leaving the field and record unchanged.
		mErrStat = InputManSub.TextBoxNumInvalidRange(txtKoutei)
		PVT_koutei = CSng(Me.txtKoutei.Text)
		PVT_ACPDATA.Plan.Kouteisa = PVT_koutei

		mErrStat = SelectAcpSub.CheckKouteisa(Me, PVT_ACPDATA)
		Exit Sub

Err2:
		GBLDebugTrace.TraceBack()

	End Sub


	Private Sub txtHaikan_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHaikan.Leave
		Dim mErrStat As Short
		On Error GoTo Err2
		GBLDebugTrace.ZZStart("frmACPHpInsetDialog:txtHaikan_LostFocus")
		' Here the trace starts before the flag test, unlike the other handlers.
		If FrmActivateFlag <> 1 Then
			Exit Sub
		End If

		mErrStat = InputManSub.TextBoxNumInvalidRange(txtHaikan)
		PVT_haikan = CSng(Me.txtHaikan.Text)
		PVT_ACPDATA.Plan.haikan = PVT_haikan

		mErrStat = SelectAcpSub.CheckKouteisa(Me, PVT_ACPDATA)
		Exit Sub

Err2:
		GBLDebugTrace.TraceBack()

	End Sub

	Private Sub txtSHkW_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSHkW.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000

		If KeyCode = System.Windows.Forms.Keys.Return Then
			txtSHkW_Leave(txtSHkW, New System.EventArgs())
		End If
	End Sub

	Private Sub txtSHkW_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSHkW.Leave
		Dim mErrStat As Short
		' 20200502 +
		If FrmActivateFlag <> 1 Then
			Exit Sub
		End If
		' 20200502 -
		On Error GoTo Err2
		GBLDebugTrace.ZZStart("frmACPHpInsetDialog:txtSHkW_LostFocus")

		mErrStat = InputManSub.TextBoxNumInvalidRange(txtSHkW)
		PVT_hekW = CSng(Me.txtSHkW.Text)
		' The kW value goes into Machine, not Plan.
		PVT_ACPDATA.Machine.hekW = PVT_hekW

		mErrStat = SelectAcpSub.CheckKouteisa(Me, PVT_ACPDATA)
		Exit Sub

Err2:
		GBLDebugTrace.TraceBack()

	End Sub

	Private Sub optHeater_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		' CheckedChanged fires for both the button losing and the one gaining the check, so only
		' the newly checked button proceeds.
		If eventSender.Checked Then

			Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
			Dim mErrStat As Short
			If FrmActivateFlag <> 1 Then
				Exit Sub
			End If
			' 20200502 -
			On Error GoTo Err2
			GBLDebugTrace.ZZStart("frmACPHpInsetDialog:optHeater_Click")

			If Me.optHeater(Index).Checked = True Then
				' Index 0 gives 0 and index 1 gives 4, stored both here and in Plan.Hojo.
				PVT_heater = Index * 4
				PVT_ACPDATA.Plan.Hojo = PVT_heater

				Call SetHeaterEnabled()
				mErrStat = SelectAcpSub.CheckKouteisa(Me, PVT_ACPDATA)
			End If
		End If
		Exit Sub

Err2:
		GBLDebugTrace.TraceBack()

	End Sub

	Private Sub optKeisiki_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		If eventSender.Checked Then

			Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
			Dim mErrStat As Short
			If FrmActivateFlag <> 1 Then
				Exit Sub
			End If
			' 20200502 -

			On Error GoTo Err2
			GBLDebugTrace.ZZStart("frmACPHpInsetDialog:optKeisiki_Click")

			If Me.optKeisiki(Index).Checked = True Then
				' Index 0 gives 1 and index 1 gives 2, the reverse of the mapping in SetArg.
				PVT_keisiki = Index + 1
				PVT_ACPDATA.Plan.Kata = PVT_keisiki
				mErrStat = SelectAcpSub.CheckKouteisa(Me, PVT_ACPDATA)
			End If
		End If
		Exit Sub

Err2:
		GBLDebugTrace.TraceBack()

	End Sub
	Private Sub mInitCtrlArray()
		GBLDebugTrace.ZZEnt("mInitCtrlArray")

		Me.cmdCANCEL(2) = _cmdCANCEL_2
		Me.cmdOK(2) = _cmdOK_2
		Me.optHeater(0) = _optHeater_0
		Me.optHeater(1) = _optHeater_1
		Me.optKeisiki(0) = _optKeisiki_0
		Me.optKeisiki(1) = _optKeisiki_1
		' Detaching first means a repeated FormLoad does not attach each handler twice; removing a
		' handler that is not attached does nothing.
		RemoveHandler _cmdCANCEL_2.Click, AddressOf cmdCANCEL_Click
		RemoveHandler _cmdOK_2.Click, AddressOf cmdOK_Click
		RemoveHandler _optHeater_0.CheckedChanged, AddressOf optHeater_CheckedChanged
		RemoveHandler _optHeater_1.CheckedChanged, AddressOf optHeater_CheckedChanged
		RemoveHandler _optKeisiki_0.CheckedChanged, AddressOf optKeisiki_CheckedChanged
		RemoveHandler _optKeisiki_1.CheckedChanged, AddressOf optKeisiki_CheckedChanged
		AddHandler _cmdCANCEL_2.Click, AddressOf cmdCANCEL_Click
		AddHandler _cmdOK_2.Click, AddressOf cmdOK_Click
		AddHandler _optHeater_0.CheckedChanged, AddressOf optHeater_CheckedChanged
		AddHandler _optHeater_1.CheckedChanged, AddressOf optHeater_CheckedChanged
		AddHandler _optKeisiki_0.CheckedChanged, AddressOf optKeisiki_CheckedChanged
		AddHandler _optKeisiki_1.CheckedChanged, AddressOf optKeisiki_CheckedChanged
		GBLDebugTrace.ZZExit("mInitCtrlArray")

	End Sub

End Class
