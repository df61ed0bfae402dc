' Turns selections on this unit input form into values in ACPDATA. Each handler writes one field
' and then calls a key-in routine (ACPSKeyIn, or AHPP2KeyIn for the second model combo) with a
' fixed item number. Every combo handler returns at once unless PVT_FrmActivateFlag is 1, so
' control values set while the form loads cause no key-in. SetArg must run before IDSP and ACPNum
' are used by the hour and cancel handlers. Creation removes the window caption, and Cancel closes
' through one of two exit routines chosen by IDSP.
Option Strict Off
Option Explicit On
Imports system.Math
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMACPHp
	Inherits System.Windows.Forms.Form
	
#Region "Windows フォーム デザイナで生成されたコード "
	
	''' <summary>
	''' On WM_CREATE the style at index -16 (GWL_STYLE) has its WS_CAPTION bits cleared, so the form
	''' is created with no title bar; every message still goes on to the base WndProc.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		Const WM_CREATE As Integer = 1
		Const WS_CAPTION As Integer = &HC00000
		
		Select Case m.Msg
			Case WM_CREATE
				Dim l As UInteger
				' The style is read as unsigned so the mask with Not WS_CAPTION works on the raw
				' bit pattern.
				l = CUInt(GetWindowLongW(Me.Handle, -16))
				Call SetWindowLongW(Me.Handle, -16, CInt(l And Not WS_CAPTION))
		End Select
		
		MyBase.WndProc(m)
	End Sub
	
	Public WithEvents lblZenKokan As System.Windows.Forms.Label
	Public WithEvents chkZenKokan As System.Windows.Forms.CheckBox
	Public WithEvents Panel3 As System.Windows.Forms.Panel
	Public WithEvents Label55 As System.Windows.Forms.Label
	Public WithEvents Label54 As System.Windows.Forms.Label
	Public WithEvents Label29 As System.Windows.Forms.Label
	Public WithEvents Label34 As System.Windows.Forms.Label
	Public WithEvents Label35 As System.Windows.Forms.Label
	Public WithEvents Label36 As System.Windows.Forms.Label
	Public WithEvents Label37 As System.Windows.Forms.Label
	Public WithEvents Label38 As System.Windows.Forms.Label
	Public WithEvents Panel4 As System.Windows.Forms.Panel
	Public WithEvents Label39 As System.Windows.Forms.Label
	Public WithEvents Label40 As System.Windows.Forms.Label
	Public WithEvents Label41 As System.Windows.Forms.Label
	Public WithEvents Label42 As System.Windows.Forms.Label
	Public WithEvents lblCalcOndo8 As System.Windows.Forms.Label
	Public WithEvents lblCalcOndo9 As System.Windows.Forms.Label
	Public WithEvents Label45 As System.Windows.Forms.Label
	Public WithEvents Label46 As System.Windows.Forms.Label
	Public WithEvents Label47 As System.Windows.Forms.Label
	Public WithEvents lblCalcOndo10 As System.Windows.Forms.Label
	Public WithEvents lblCalcOndo11 As System.Windows.Forms.Label
	Public WithEvents Label50 As System.Windows.Forms.Label
	Public WithEvents Label51 As System.Windows.Forms.Label
	Public WithEvents Label52 As System.Windows.Forms.Label
	Public WithEvents Label53 As System.Windows.Forms.Label
	Public WithEvents txtKoritsuC As System.Windows.Forms.TextBox
	Public WithEvents txtKoritsuH As System.Windows.Forms.TextBox
	Public WithEvents lblSenGs2 As System.Windows.Forms.Label
	Public WithEvents cmdKatabanUp As System.Windows.Forms.Button
	Public WithEvents cmdKatabanDown As System.Windows.Forms.Button
	
#End Region 
	
	Private Sub frmMACPHp_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		
		On Error GoTo ERR_Form_Resize
		Call GBLDebugTrace.ZZStart("frmMACPHp:Form_Resize")
		
		' Resize events raised while the form is still initializing are ignored, so layout code
		' never runs against controls that are not yet built.
		If IsInitializing Then Exit Sub
		
		Call Resize_Renamed()
		
		Exit Sub
		
ERR_Form_Resize: 
		Call GBLDebugTrace.TraceBack()
		
	End Sub
	
	''' <summary>
	''' The flag is typed Object, and the handlers compare it with 1 to decide whether a selection
	''' is a user change.
	''' </summary>
	Public Property FrmActivateFlag() As Object
		Get
			
			FrmActivateFlag = PVT_FrmActivateFlag
			
		End Get
		Set(ByVal Value As Object)
			
			PVT_FrmActivateFlag = Value
			
		End Set
	End Property
	
	'[引数]a_ACPNum...ACPのインデックス(スペース用)
	'[引数]a_IDSP   ...ACPの機種(1:床吹出_個別空調機、2:空調機雑(個別式)、
	'                   3:室用ファンコイル、4:ペリメータ用ファンコイル)
	Public Sub SetArg(ByRef a_IDSP As Short, ByRef a_ACPNum As Short)
		
		IDSP = a_IDSP
		ACPNum = a_ACPNum
		
	End Sub
	
	Private Sub cbocontrol_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbocontrol.SelectedIndexChanged
		
		Dim ret As Short
		If PVT_FrmActivateFlag <> 1 Then Exit Sub
		
		On Error GoTo ERR_cbocontrol_Click
		Call GBLDebugTrace.ZZStart("frmMACPHp:cbocontrol_Click")
		
		' The stored value is one-based, so the first list entry is saved as 1.
		ACPDATA.Machine.CompresCTL = cbocontrol.SelectedIndex + 1
		
		ret = ACPSKeyIn(itype, 2, 7, YK, XK, ACPDATA, ACPSDR, IERR)
		
		Exit Sub
		
ERR_cbocontrol_Click: 
		Call GBLDebugTrace.TraceBack()
		
	End Sub
	
	Private Sub cboHeater_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboHeater.SelectedIndexChanged
		
		Dim ret As Short
		If PVT_FrmActivateFlag <> 1 Then Exit Sub
		
		On Error GoTo ERR_cboHeater
		Call GBLDebugTrace.ZZStart("frmMACPHp:cboHeater_Click")
		
		' Unlike CompresCTL, Hojo keeps the zero-based index as is.
		ACPDATA.Plan.Hojo = cboHeater.SelectedIndex
		ACPDATA.Machine.Kataban = ""
		
		ret = ACPSKeyIn(itype, 2, 13, YK, XK, ACPDATA, ACPSDR, IERR)
		
		Exit Sub
		
ERR_cboHeater: 
		Call GBLDebugTrace.TraceBack()
		
	End Sub
	
	Private Sub cboKasitsuki_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboKasitsuki.SelectedIndexChanged
		
		Dim ret As Short
		Dim flag As Short
		If PVT_FrmActivateFlag <> 1 Then Exit Sub
		
		On Error GoTo ERR_cboKasitsuki
		Call GBLDebugTrace.ZZStart("frmMACPHp:cboKasitsuki_Click")
		
		' For itype 4 or 3, any entry after the first is stored as index+1 and the first as 0, so
		' value 1 is never stored; index 2 gives StSyurui 3 and index 0 gives 0. For other itype
		' values the index is stored directly.
		If itype = 4 And cboKasitsuki.SelectedIndex > 0 Then
			If ACPDATA.Plan.StSyurui = cboKasitsuki.SelectedIndex + 1 Then
				' An unchanged selection exits before Kataban is cleared, so reselecting the same
				' entry keeps the current machine.
				Exit Sub
			Else
				ACPDATA.Plan.StSyurui = cboKasitsuki.SelectedIndex + 1
			End If
		Else
			If itype = 3 And cboKasitsuki.SelectedIndex > 0 Then 
				If ACPDATA.Plan.StSyurui = cboKasitsuki.SelectedIndex + 1 Then
					Exit Sub
				Else
					ACPDATA.Plan.StSyurui = cboKasitsuki.SelectedIndex + 1
				End If
			Else
				If ACPDATA.Plan.StSyurui = cboKasitsuki.SelectedIndex Then
					Exit Sub
				Else
					ACPDATA.Plan.StSyurui = cboKasitsuki.SelectedIndex
				End If
			End If
		End If
		
		
		ACPDATA.Machine.Kataban = ""
		ret = ACPSKeyIn(itype, 2, 19, YK, XK, ACPDATA, ACPSDR, IERR)
		
		' After key-in, a nonzero StSyurui with both Steam and StkW at zero sets the combo to
		' color mode 1; in every other case it is reset to mode 0.
		flag = 0
		If ACPDATA.Plan.StSyurui <> 0 Then
			If ACPDATA.Machine.Steam = 0 And ACPDATA.Machine.StkW = 0 Then
				SetColor_.SetCOLOR(1, cboKasitsuki)
				flag = 1
			End If
		End If
		If flag = 0 Then SetColor_.SetCOLOR(0, cboKasitsuki)
		
		
		Exit Sub
		
ERR_cboKasitsuki: 
		Call GBLDebugTrace.TraceBack()
		
	End Sub
	
	Private Sub cboKatashiki_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboKatashiki.SelectedIndexChanged
		
		Dim ret As Short
		If PVT_FrmActivateFlag <> 1 Then Exit Sub
		
		' The offset is 1 for itype 4 and 2 otherwise, so index 0 maps to Kata 1 or 2. This check
		' runs before the error handler is set, and an unchanged value returns without key-in.
		If ACPDATA.Plan.Kata = cboKatashiki.SelectedIndex + IIf(itype = 4, 1, 2) Then Exit Sub
		
		On Error GoTo ERR_cboKatashiki
		Call GBLDebugTrace.ZZStart("frmMACPHp:cboKatashiki_Click")
		
		ACPDATA.Plan.Kata = cboKatashiki.SelectedIndex + IIf(itype = 4, 1, 2)
		ACPDATA.Machine.Kataban = ""
		ret = ACPSKeyIn(itype, 2, 1, YK, XK, ACPDATA, ACPSDR, IERR)
		
		Exit Sub
		
ERR_cboKatashiki: 
		Call GBLDebugTrace.TraceBack()
		
	End Sub
	
	Private Sub cboKatashiki2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboKatashiki2.SelectedIndexChanged
		
		Dim ret As Short
		If PVT_FrmActivateFlag <> 1 Then Exit Sub
		
		If ACPDATA.Plan.Kata = cboKatashiki2.SelectedIndex + IIf(itype = 4, 1, 2) Then Exit Sub
		
		On Error GoTo ERR_cboKatashiki2
		Call GBLDebugTrace.ZZStart("frmMACPHp:cboKatashiki2_Click")
		
		ACPDATA.Plan.Kata = cboKatashiki2.SelectedIndex + IIf(itype = 4, 1, 2)
		ACPDATA.Machine.Kataban = ""
		' This combo uses AHPP2KeyIn, which takes no YK/XK, and then refreshes the range through
		' SetSHKwRange.
		ret = AHPP2KeyIn(itype, 2, 1, ACPDATA, ACPSDR, IERR)
		SetSHKwRange()
		
		Exit Sub
		
ERR_cboKatashiki2: 
		Call GBLDebugTrace.TraceBack()
		
	End Sub
	
	Private Sub cboOAHour_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOAHour.SelectedIndexChanged
		
		Dim iHour As Short
		Dim ret As Short
		If PVT_FrmActivateFlag <> 1 Then Exit Sub
		
		On Error GoTo ERR_cboOaHour
		Call GBLDebugTrace.ZZStart("frmMACPHp:cboOaHour_Click")
		
		'OAカット時刻を配列に戻す
		iHour = cboOAHour.SelectedIndex + 1
		
		' Hours are one-based (index 0 is hour 1), so the arrays below are read at hour-1; for
		' hour 1 that is element 0.
		If iHour = ACPDATA.Plan.hour Then Exit Sub
		
		
		'容量を計算する
		Call RecalGaiki(ACPDATA, iHour, ACPNum)
		ACPDATA.Plan.hour = iHour
		ret = ACPSKeyIn(itype, 2, 22, YK, XK, ACPDATA, ACPSDR, IERR)
		' 9/2  表示内容が更新される不具合を修正（見た目変更時は再表示を行う）
		frmMACPin.lblCalcOndo(0).Text = Strf(Gbl_Mech_PlanCondMan.soDB(ACPDATA.Plan.hour - 1), 5, 1)
		frmMACPin.lblCalcOndo(1).Text = Strf(Gbl_Mech_PlanCondMan.soWB(ACPDATA.Plan.hour - 1), 5, 1)
		frmMACPin.lblHc2.Text = strform(W_to_kW(ACPDATA.Plan.Hc), 5, 1)
		
		' GetDBWB runs in mode 3 when IDSP is 2 and in mode 4 otherwise; the two labels below are
		' read from ACPDATA after that call.
		If IDSP = 2 Then
			ret = GetDBWB(3, 0, ACPDATA, ROOMDATA, ROOMZONE)
		Else
			ret = GetDBWB(4, 0, ACPDATA, ROOMDATA, ROOMZONE)
		End If
		frmMACPin.lblCalcOndo8.Text = Strf(ACPDATA.Plan.AcCHADB, 5, 1)
		frmMACPin.lblCalcOndo9.Text = Strf(ACPDATA.Plan.AcCHAWB, 5, 1)
		
		Exit Sub
		
ERR_cboOaHour: 
		Call GBLDebugTrace.TraceBack()
		
	End Sub
	
	Private Sub chkKashitsu_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkKashitsu.CheckStateChanged
		
		On Error GoTo chkKashitsu_Click_err
		Call GBLDebugTrace.ZZStart("frmMACPHp:chkKashitsu_Click")
		
		If PVT_FrmActivateFlag = 1 Then
			' An Indeterminate state leaves kashituFlag unchanged, but the display refresh and the
			' cmdSantei handler still run.
			Select Case chkKashitsu.CheckState
				Case System.Windows.Forms.CheckState.Unchecked
					ACPDATA.Plan.kashituFlag = 0
				Case System.Windows.Forms.CheckState.Checked
					ACPDATA.Plan.kashituFlag = 1
			End Select
			ACPKDisp(ACPDATA)
			
			' The calculation is rerun by calling the button's click handler directly with a new
			' EventArgs.
			Call cmdSantei_Click(cmdSantei, New System.EventArgs())
			
		End If
		
		Exit Sub
		
chkKashitsu_Click_err: 
		Call GBLDebugTrace.TraceBack()
		
	End Sub
	
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		
		Dim ret As Short
		On Error GoTo ERR_cmdCANCEL
		Call GBLDebugTrace.ZZStart("frmMACPHp:cmdCANCEL_Click")
		' ExitMPacHp records LastCond 0 before the exit routine runs.
		LastCond = 0
		ExitMPacHp = LastCond
		' IDSP 2 exits through ExitAceMPac and SelRoomShow(0); every other value reports back
		' through frmMInpRoom.ExitACP with the unit index.
		If IDSP = 2 Then 
			ret = ExitAceMPac()
			Call SelRoomShow(0)
		Else
			Call frmMInpRoom.ExitACP(ACPNum, LastCond)
		End If
		' The form closes only after the exit routine has been notified.
		Call Close()
		
		Exit Sub
		
ERR_cmdCANCEL: 
		Call GBLDebugTrace.TraceBack()
		
	End Sub
End Class
