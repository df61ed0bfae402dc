' Handles the focus, Enter-key and leave events of the input boxes on frmMACPMIn, its load routine
' and the buttons that step the selected machine model up or down. On Enter a field shows its
' range hint through AceMPSubM.dispACPMErrMsg. On Leave the text is range-checked and compared
' with the stored ACPDATA.Plan value within 0.001. Only a real change is written back and handed
' to a recalculation routine (ACPKeyInMTI1 or ACPKeyInMTI2). ACPKeyInMTI2, ACPKeyInMTI3 and the
' up/down handlers end the same way: run model selection, zero the capacity the room's calculation
' mode excludes, mark a failed selection with asterisks and IERR(2), then refresh limits, lblTwice
' and the tab display.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMACPMIn
	Inherits System.Windows.Forms.Form

	'================================================================================
	'    CgFbhÖ


	Private Sub txtKouteisa_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKouteisa.Enter
		Dim DSPMSG(2) As Double
		On Error GoTo ERR
		Call AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:txtKouteisa_GotFocus")

		' The Tag holds delimited fields, and fields 3 and 4 go into slots 1 and 2 as the message
		' parameters; slot 0 is not used. Option Strict Off converts the text to Double, and a
		' non-numeric field jumps to ERR.
		DSPMSG(1) = Strf_.MidDelim(CStr(Me.txtKouteisa.Tag), 3)
		DSPMSG(2) = Strf_.MidDelim(CStr(Me.txtKouteisa.Tag), 4)
		Call AceMPSubM.dispACPMErrMsg(220, DSPMSG, 0)
		Exit Sub
ERR:
		Call AppMain.GBLDebugTrace.TraceBack()
	End Sub

	Private Sub txtKouteisa_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKouteisa.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		' Return runs the leave logic at once, so Enter commits the value without moving focus;
		' when focus later leaves, the 0.001 comparison makes the second pass write nothing.
		If KeyCode = System.Windows.Forms.Keys.Return Then
			txtKouteisa_Leave(txtKouteisa, New System.EventArgs())
		End If
	End Sub

	Private Sub txtKouteisa_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKouteisa.Leave
		Dim DSPMSG(2) As Double
		'   ±Ì‚©”Û‚©
		If FrmActivateFlag <> 1 Then Exit Sub
		On Error GoTo ERR
		Call AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:txtKouteisa_LostFocus")

		Dim KOUTEI As Single
		Dim ERFLG As Short
		' An out-of-range entry only shows the hint again; the value is still read and stored
		' below.
		ERFLG = InputManSub.TextBoxNumInvalidRange(Me.txtKouteisa)
		If ERFLG > 0 Then
			DSPMSG(1) = Strf_.MidDelim(CStr(Me.txtKouteisa.Tag), 3)
			DSPMSG(2) = Strf_.MidDelim(CStr(Me.txtKouteisa.Tag), 4)
			Call AceMPSubM.dispACPMErrMsg(220, DSPMSG, 0)
		End If

		' Empty or non-numeric text makes this conversion throw, so control goes to ERR and the
		' stored value stays as it was.
		KOUTEI = CType(Me.txtKouteisa.Text, Single)
		' Differences under 0.001 count as no change: typing 2.0004 over a stored 2.0 writes
		' nothing.
		If System.Math.Abs(KOUTEI - ACPDATA.Plan.Kouteisa) < 1.0E-03 Then
			GoTo EXIT_LOSTFOCUS
		End If
		' Stored with no recalculation, unlike the VeP and VeQ fields.
		ACPDATA.Plan.Kouteisa = KOUTEI

EXIT_LOSTFOCUS:
		Exit Sub

ERR:
		Call AppMain.GBLDebugTrace.TraceBack()
	End Sub
	''' <summary>
	''' ikno picks the edited item and doubles as the Xdata index (2 = VekW, 3 = VeQ, 4 = VeP).
	''' ERFLG is overwritten with the range result, and the return value is 0 or the negative code
	''' from SelectACPMT.
	''' </summary>
	Private Function ACPKeyInMTI2(ByRef ikno As Short, ByRef ERFLG As Short) As Short

		Dim i As Short
		Dim C As Single
		Dim wk As Double
		Dim RSTFLG As Short
		Dim SEL_KATAKEY As Short
		Dim Xdata(8) As Double
		Dim Ydata As Double
		Dim dmydat(2) As Double
		Dim iZenntaiFlg As Short
		Dim i_selgrud As Short

		Call AppMain.GBLDebugTrace.ZZEnt("ACPKeyInMTI2")
		iZenntaiFlg = 0
		RSTFLG = 0
		Dim iKata As Short
		iKata = ACPDATA.Plan.Kata
		Dim iSyurui As Short
		iSyurui = ACPDATA.Plan.StSyurui
		Xdata(2) = ACPDATA.Plan.VekW
		Xdata(3) = ACPDATA.Plan.VeQ
		Xdata(4) = ACPDATA.Plan.VeP
		Xdata(6) = ACPDATA.MachineM.Steam
		Xdata(7) = ACPDATA.MachineM.StkW
		' A Kataban starting with "*" (as set below when selection fails) uses fixed wide limits;
		' otherwise the upper limit comes from the ACPSDRM tables indexed by Kata - 1.
		If VB.Left(ACPDATA.MachineM.Kataban, 1) = "*" Then
			Select Case ikno
				Case 2
					dmydat(1) = 0.01
					dmydat(2) = 9.99
					SEL_KATAKEY = 259
				Case 3
					dmydat(1) = 0
					dmydat(2) = 99999
					SEL_KATAKEY = 260
				Case 4
					' For Kata other than 6 or 7, SEL_KATAKEY and dmydat stay 0 for item 4.
					If iKata = 6 Or iKata = 7 Then
						dmydat(1) = 0
						dmydat(2) = 999.9
						SEL_KATAKEY = 261
					End If
			End Select
		Else
			Select Case ikno
				Case 1
				Case 2
					dmydat(1) = 0.001
					wk = ACPSDRM.kW(iKata - 1)
					dmydat(2) = Round.DROUND(wk, 1000.0#)
					SEL_KATAKEY = 259
				Case 3
					dmydat(1) = 1.0#
					wk = ACPSDRM.qe(iKata - 1)
					dmydat(2) = Round.DROUND(wk, 1000.0#)
					SEL_KATAKEY = 260

				Case 4
					If iKata = 6 Or iKata = 7 Then
						dmydat(1) = 0
						' The Pe table starts at Kata 6, so Kata 6 reads index 0 and Kata 7 reads
						' index 1.
						wk = ACPSDRM.Pe(iKata - 5 - 1)
						dmydat(2) = Round.DROUND(wk, 1000.0#)
						SEL_KATAKEY = 261
					End If

				Case 5
				Case 6
				Case 7
			End Select
		End If
		' Ydata is rounded with factor 100, while the value compared in ACPErrMsg uses factor
		' 1000.
		Ydata = Round.DROUND(Xdata(ikno), 100.0#)
		ERFLG = 0
		' Only items 2 to 4 are range-checked; for other items ERFLG stays 0.
		If ikno >= 2 And ikno <= 4 Then
			wk = Round.DROUND(Xdata(ikno), 1000.0#)
			Call AceMPDsp.ACPErrMsg(SEL_KATAKEY, wk, Ydata, dmydat, 1, ERFLG)
		End If

		' VeP is forced to zero for every type except 6 and 7, so a VeP typed for such a type is
		' dropped here.
		If iKata <> 6 And iKata <> 7 Then
			ACPDATA.Plan.VeP = 0
		End If
		' For item 5 with a nonzero StSyurui, Steam takes Plan.Gs; in every other case Steam is
		' written back unchanged from Xdata(6).
		If ikno = 5 Then
			If iSyurui <> 0 Then
				Xdata(6) = ACPDATA.Plan.Gs
			End If
		End If
		ACPDATA.MachineM.Steam = CType(Xdata(6), Single)
		If iKata <> 6 And iKata <> 7 Then
			ACPDATA.Plan.VeP = 0
		End If
		If ikno = 3 Then
			' A changed VeQ refreshes data through GetDBWBMT; its return value is not used.
			i = GetDBWBMT(0, 0, ACPDATA, ROOMDATA, ROOMZONE)
		End If
		IERR(2) = 0
		' Items 2 to 4 keep the current model, and i_selgrud = 0 keeps Kataban as it is. Other
		' items rerun SelectACPMT, and a negative result skips every display update via NextSub.
		If ikno >= 2 And ikno <= 4 Then
			i_selgrud = 0
		Else
			iZenntaiFlg = SelectAcpSubMulti.SelectACPMT(ACPDATA, ACPSDRM, i_selgrud)
			If iZenntaiFlg < 0 Then
				RSTFLG = iZenntaiFlg
				GoTo NextSub
			End If
		End If

		'call(^[DaastNdHJTalOLLO[SILQ[^tVlLWZoXoROOMDATA.ACN.Calcn$
		If ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
			' Calc 3 or 6 clears the cooling capacity; Calc 2 or 5 clears the heating capacity.
			ACPDATA.MachineM.CapaC = 0.0#
		ElseIf ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 5 Then
			ACPDATA.MachineM.CapaH = 0.0#
		End If
		' -1 means no model matched; the asterisks send later limit lookups into the fixed-limit
		' branch.
		If i_selgrud = -1 Then
			IERR(2) = 1
			ACPDATA.MachineM.Kataban = "********"
		End If
		mDispTwice()
		'M[XSet
		SetLimits()
		'\Ž¦
		Call ACPDispMTI2(ACPDATA)
NextSub:
		ACPKeyInMTI2 = RSTFLG
		Call AppMain.GBLDebugTrace.ZZExit("ACPKeyInMTI2 " & CStr(RSTFLG))
	End Function
	''' <summary>
	''' Reruns model selection with no edited item and no range check; a negative selection code is
	''' returned and nothing is redisplayed.
	''' </summary>
	Private Function ACPKeyInMTI3() As Short
		Dim i_LastErrorNum As Short
		Dim iZenntaiFlg As Short
		Dim i_selgrud As Short
		Call AppMain.GBLDebugTrace.ZZEnt("ACPKeyInMTI3")

		i_LastErrorNum = 0
		IERR(2) = 0
		iZenntaiFlg = SelectAcpSubMulti.SelectACPMT(ACPDATA, ACPSDRM, i_selgrud)
		If iZenntaiFlg < 0 Then
			i_LastErrorNum = iZenntaiFlg
		Else
			If ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
				ACPDATA.MachineM.CapaC = 0.0#
			ElseIf ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 5 Then
				ACPDATA.MachineM.CapaH = 0.0#
			End If
			If i_selgrud = -1 Then
				IERR(2) = 1
				ACPDATA.MachineM.Kataban = "********"
			End If
			SetLimits()
			mDispTwice()
			Call ACPDispMTI3(ACPDATA)
		End If
		ACPKeyInMTI3 = i_LastErrorNum
		Call AppMain.GBLDebugTrace.ZZExit("ACPKeyInMTI3 " & CStr(i_LastErrorNum))
	End Function


	''' <summary>
	''' Order matters here: control arrays first, a one-time DPI resize guarded by PVTDPIResize,
	''' then all data structures are initialized before GetACPM_RoomData fills them.
	''' </summary>
	Public Sub FormLoad()
		Dim i As Short
		Dim strz As String
		Dim pic_g() As System.Drawing.Graphics
		Dim unitFont As System.Drawing.Font
		On Error GoTo ERR
		Call AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:Form_Load")

		Call mInitCtrlArray()

		If Me.PVTDPIResize = False Then
			DPIUtil.AllResizeByDPI(Me, False)
			Me.PVTDPIResize = True
		End If


		For i = 0 To 5
			ACPDATA_(i).Initialize()
		Next

		ROOMDATA.Initialize()
		ROOMZONE.Initialize()
		ACPSDRM.Initialize()

		' 0 makes every Leave handler and the tab handler ignore events raised while controls are
		' filled; some other code must set it to 1.
		FrmActivateFlag = 0
		LastCond = -1

		Call AceMPSubM.SetFrmMACP(Me)

		ReDim pic_g(0)

		' The unit text is drawn once into PVT_bmp(0), and picUNIT_Paint then copies that bitmap
		' on each repaint.
		PVT_bmp(0) = New System.Drawing.Bitmap(picUNIT(0).Width, picUNIT(0).Height)
		pic_g(0) = System.Drawing.Graphics.FromImage(PVT_bmp(0))

		strz = "[m^3@/h]"
		unitFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 11)
		Call SmartPrint_.SmartPrint(strz, Me.picUNIT(0), pic_g(0), (unitFont), 5)

		picUNIT(0).BorderStyle = System.Windows.Forms.BorderStyle.None '  //‚±‚±‚Å‚â‚ç‚È‚¢‚ئپAھژو‚ٌ‚È‚¢(’··°‚ھ‚¢)
		' The Graphics and font are freed once drawing is done; the bitmap is kept for painting.
		pic_g(0).Dispose()
		unitFont.Dispose()
		picUNIT(0).Invalidate()

		'اهڈˆ–@

		With cboKasitsuki
			.Items.Clear()
			.Items.Add("        －")
			.Items.Add("蒸気スプレー式")
			.Items.Add("パン形")
			.Items.Add("水気化式(滴下式)")
			.Items.Add("超音波形")
		End With

		With cboKatashiki(0)
			.Items.Clear()
			.Items.Add("カセット形（１方向）      ＣＫ－１")
			.Items.Add("カセット形（２方向）      ＣＫ－２")
			.Items.Add("カセット形（４方向）      ＣＫ－４")
			.Items.Add("天井吊り（露出）              ＣＲ")
			.Items.Add("天井吊り（厨房用）          ＣＲＫ")
			.Items.Add("天井吊り（隠ぺい片ダクト） ＣＩＳ")
			.Items.Add("天井吊り（隠ぺい両ダクト） ＣＩＤ")
			.Items.Add("壁掛（露出）                   ＷＲ")
			.Items.Add("床置（露出）立形            ＦＲＶ")

			' When GBL_KEITOU.EG is 1 the list has nine entries, otherwise eleven.
			If GBL_KEITOU.EG <> 1 Then
				.Items.Add("床置（露出）横形            ＦＲＨ")
				.Items.Add("床置（隠ぺい）横形         ＦＩＨ")
			End If
		End With

		With cboKatashiki(1)
			.Items.Clear()
			.Items.Add("カセット形（１方向）      ＣＫ－１")
			.Items.Add("カセット形（２方向）      ＣＫ－２")
			.Items.Add("カセット形（４方向）      ＣＫ－４")
			.Items.Add("天井吊り（露出）              ＣＲ")
			.Items.Add("天井吊り（厨房用）          ＣＲＫ")
			.Items.Add("天井吊り（隠ぺい片ダクト） ＣＩＳ")
			.Items.Add("天井吊り（隠ぺい両ダクト） ＣＩＤ")
			.Items.Add("壁掛（露出）                   ＷＲ")
			.Items.Add("床置（露出）立形            ＦＲＶ")

			If GBL_KEITOU.EG <> 1 Then
				.Items.Add("床置（露出）横形            ＦＲＨ")
				.Items.Add("床置（隠ぺい）横形         ＦＩＨ")
			End If
		End With

		' //ڈoُp—jوL‚َ
		With cboOAHour
			.Items.Clear()
			.Items.Add("９時 ")
			.Items.Add("12時 ")
			.Items.Add("14時 ")
			.Items.Add("16時 ")
			' Index 2 preselects the third entry.
			.SelectedIndex = 2
		End With

		' Removing the fourth page lowers TabPages.Count, so the loop below disables the panels of
		' the remaining pages after the first.
		Me.tabMACPM.TabPages.RemoveAt(3)
		Me.tabMACPM.Visible = False

		For i = 1 To Me.tabMACPM.TabPages.Count - 1
			Me.pnlMACP(i).Enabled = False
		Next i
		Me.pnlMACP(0).Enabled = True

		Me.tabMACPM.SelectedIndex = 0

		Call AceMInpRoom.GetACPM_RoomData(ROOMDATA, ROOMZONE, ACPDATA_)
		' The form works on the Clone() result of slot ACPNum, not on ACPDATA_(ACPNum) itself.
		ACPDATA = ACPDATA_(ACPNum).Clone()

		With Me.stbHeading
			.Items.Item(1).Text = GBL_KEITOU.Kigou
			.Items.Item(2).Visible = False
			.Items.Item(3).Visible = False

			' Status items 4 through 9 are shown.
			For i = 5 To 10
				.Items.Item(i - 1).Visible = True
			Next

			.Items.Item(5).Text = ROOMDATA.ROOM.Kigou
			.Items.Item(7).Text = ROOMDATA.ROOM.Meisyou
			' houi counts from 0 and MidDelim fields from 1, so houi 0 picks the first direction
			' code.
			.Items.Item(9).Text = RTrim(Strf_.MidDelim(GBL_HouiKigou, ACPDATA.houi + 1))

		End With
		mDispTwice()
		Exit Sub

ERR:
		' Only objects already created are disposed, since the error may come before either
		' exists.
		If Not unitFont Is Nothing Then unitFont.Dispose()
		If Not pic_g Is Nothing AndAlso Not pic_g(0) Is Nothing Then pic_g(0).Dispose()
		Call AppMain.GBLDebugTrace.TraceBack()
	End Sub


	Private Sub imnVeP_Enter(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles imnVeP.Enter
		Dim dmydat(2) As Double
		On Error GoTo ERR
		Call AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:imnVeP_GotFocus")

		' Item 4 limits go into dmydat(1) and dmydat(2) for message 261.
		Call GetLimitsMin(4, dmydat)
		Call AceMPSubM.dispACPMErrMsg(261, dmydat, 0)

		Exit Sub

ERR:
		Call AppMain.GBLDebugTrace.TraceBack()
	End Sub
	Private Sub imnVeP_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnVeP.Leave

		Dim VeP As Single
		Dim retZD As Short
		Dim ERFLG As Short
		Dim dmydat(2) As Double
		'   ±Ì‚©”Û‚©
		If FrmActivateFlag <> 1 Then Exit Sub

		On Error GoTo ERR
		Call AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:imnVeP_LostFocus")

		'bO‚ج‚ف
		Me.lblErrMessage.Text = ""

		'Œڈۆڈو¬’lژw’è’l‚إ‚ ‚é‚©
		ERFLG = InputManSub.TextBoxNumInvalidRange(Me.imnVeP)
		If ERFLG > 0 Then
			Call GetLimitsMin(4, dmydat)
			' Mode 1 here marks the out-of-range hint, and mode 0 is the plain hint.
			Call AceMPSubM.dispACPMErrMsg(261, dmydat, 1)
		End If

		'kidx‚ـ‚ـ‚إ‚ ‚éپHi‚ش°‚¦ت؟‚¦پj
		VeP = CType(Me.imnVeP.Text, Single)
		If Math.Abs(VeP - ACPDATA.Plan.VeP) < 1.0E-03 Then
			GoTo EXIT_LOSTFOCUS
		End If
		ACPDATA.Plan.VeP = VeP '// VEP]-

		' ERFLG is replaced by the range result from ACPKeyInMTI2, so the color and IERR(11)
		' reflect the model limits rather than the text-box check.
		retZD = ACPKeyInMTI2(4, ERFLG)

		Call SetColor_.SetCOLOR(ERFLG, Me.imnVeP)
		Call GetLimitsMin(4, dmydat)
		Call AceMPSubM.dispACPMErrMsg(261, dmydat, 0)
		IERR(11) = ERFLG

EXIT_LOSTFOCUS:

		Exit Sub

ERR:
		Call AppMain.GBLDebugTrace.TraceBack()
	End Sub

	Private Sub imnVeQ_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnVeQ.Enter
		Dim dmydat(2) As Double
		On Error GoTo ERR
		Call AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:imnVeQ_GotFocus")

		' Item 3 limits feed message 260.
		Call GetLimitsMin(3, dmydat)
		Call AceMPSubM.dispACPMErrMsg(260, dmydat, 0)

		Exit Sub

ERR:
		Call AppMain.GBLDebugTrace.TraceBack()
	End Sub
	Private Sub imnVeQ_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnVeQ.Leave

		Dim VeQ As Single
		Dim retZD As Short
		Dim ERFLG As Short
		Dim dmydat(2) As Double


		'   ±Ì‚©”Û‚©
		If FrmActivateFlag <> 1 Then Exit Sub
		On Error GoTo ERR
		Call AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:imnVeQ_LostFocus")

		'Œڈۆڈو¬’lژw’è’l‚إ‚ ‚é‚©
		ERFLG = InputManSub.TextBoxNumInvalidRange(Me.imnVeQ)
		If ERFLG > 0 Then
			Call GetLimitsMin(3, dmydat)
			Call AceMPSubM.dispACPMErrMsg(260, dmydat, 1)
		End If

		'kidx‚ـ‚ـ‚إ‚ ‚éپHi‚ش°‚¦ت؟‚¦پj
		VeQ = CType(Me.imnVeQ.Text, Single)
		If Math.Abs(VeQ - ACPDATA.Plan.VeQ) < 1.0E-03 Then
			GoTo EXIT_LOSTFOCUS
		End If
		ACPDATA.Plan.VeQ = VeQ

		' Item 3 also triggers the GetDBWBMT refresh inside ACPKeyInMTI2; IERR(10) keeps its range
		' flag.
		retZD = ACPKeyInMTI2(3, ERFLG)

		Call SetColor_.SetCOLOR(ERFLG, Me.imnVeQ)
		Call GetLimitsMin(3, dmydat)
		Call AceMPSubM.dispACPMErrMsg(260, dmydat, 0)
		IERR(10) = ERFLG


EXIT_LOSTFOCUS:

		Exit Sub

ERR:
		Call AppMain.GBLDebugTrace.TraceBack()
	End Sub

	Private Sub tabMACPM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tabMACPM.SelectedIndexChanged
		' The static bf_index remembers the previously selected tab so that only its panel is
		' disabled; it is set from the tab once, on the first call.
		Static bf_index As Short = Me.tabMACPM.SelectedIndex

		If FrmActivateFlag <> 1 Then Exit Sub
		On Error GoTo ERR
		Call AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:tabMACPM_Click")

		System.Windows.Forms.Application.DoEvents()

		Select Case tabMACPM.SelectedIndex
			Case 0
				Call ACPDispMTI1(ACPDATA)
			Case 1
				Call ACPDispMTI2(ACPDATA)
			Case 2
				Call ACPDispMTI3(ACPDATA)
			Case 3
				Call ACPDispMTI4(ACPDATA)
		End Select

		' The room's VeQ copy is refreshed on every tab switch.
		Me.ROOMDATA.ACV(0).Qr = Me.ACPDATA.Plan.VeQ

		Me.pnlMACP(bf_index).Enabled = False
		Me.pnlMACP(Me.tabMACPM.SelectedIndex).Enabled = True

		' Panel1 is shown and brought forward only on tab 1.
		If Me.tabMACPM.SelectedIndex = 1 Then
			Me.Panel1.Visible = True
			Me.Panel1.BringToFront()
		Else
			Me.Panel1.Visible = False
		End If

		Me.lblErrMessage.Text = ""
		bf_index = Me.tabMACPM.SelectedIndex


		Exit Sub

ERR:
		Call AppMain.GBLDebugTrace.TraceBack()
		' bf_index is updated even after an error so that the next switch disables the right
		' panel.
		bf_index = Me.tabMACPM.SelectedIndex
	End Sub

	Private Sub txtPlanK_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
		Dim dmyd(2) As Double
		On Error GoTo ERR
		Call AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:txtPlanK_GotFocus")

		' Even indexes (0, 2) use message 204 and odd ones (1, 3) use message 205.
		If Index Mod 2 = 0 Then
			Call AceMPSubM.dispACPMErrMsg(204, dmyd, 0)
		Else
			Call AceMPSubM.dispACPMErrMsg(205, dmyd, 0)
		End If
		Exit Sub

ERR:
		Call AppMain.GBLDebugTrace.TraceBack()
	End Sub
	Private Sub txtPlanK_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
		If KeyCode = System.Windows.Forms.Keys.Return Then
			txtPlanK_Leave(txtPlanK(Index), New System.EventArgs())
		End If
	End Sub
	Private Sub txtPlanK_Leave(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs)

		Dim PreValue As Single
		Dim iRet As Short
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(EventSender)
		Dim QType As Single
		Dim Value As Single
		Dim ERRFLG As Short
		Dim DSPMSG(2) As Double
		'   ±Ì‚©”Û‚©
		If FrmActivateFlag <> 1 Then Exit Sub
		On Error GoTo ERR
		Call AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:txtPlanK_LostFocus")

		ERRFLG = InputManSub.TextBoxNumInvalidRange(Me.txtPlanK(Index))

		QType = CType(txtPlanK(Index).Text, Single)
		' The value is rounded with factor 100 before the comparison, so the stored K value is the
		' rounded one.
		QType = Round.AROUND(QType, 100.0#)
		If ERRFLG > 0 Then
			If Index Mod 2 = 0 Then
				Call AceMPSubM.dispACPMErrMsg(204, DSPMSG, 1)
			Else
				Call AceMPSubM.dispACPMErrMsg(205, DSPMSG, 1)
			End If
		End If

		' Index 0 to 3 maps to cK4, cK5, hK4, hK5.
		Select Case Index
			Case 0
				Value = ACPDATA.Plan.cK4
			Case 1
				Value = ACPDATA.Plan.cK5
			Case 2
				Value = ACPDATA.Plan.hK4
			Case 3
				Value = ACPDATA.Plan.hK5

		End Select

		If Math.Abs(QType - Value) < 1.0E-03 Then
			GoTo EXIT_LOSTFOCUS
		End If

		Select Case Index
			Case 0
				ACPDATA.Plan.cK4 = QType
			Case 1
				ACPDATA.Plan.cK5 = QType
			Case 2
				ACPDATA.Plan.hK4 = QType
			Case 3
				ACPDATA.Plan.hK5 = QType
		End Select

		' The recalculation item is Index + 1, i.e. 1 to 4.
		iRet = ACPKeyInMTI1(Index + 1)

EXIT_LOSTFOCUS:
		Exit Sub

ERR:
		Call AppMain.GBLDebugTrace.TraceBack()
	End Sub
	''' <summary>
	''' Direction 0 steps the model down; the trace labels reuse the ACPKeyInMTI3 name, and iRet is
	''' only traced.
	''' </summary>
	Private Sub UpDown1_DownClick()

		Dim i_selgrud As Short
		Dim iRet As Short
		Dim iZenntaiFlg As Short
		Call AppMain.GBLDebugTrace.ZZEnt("ACPKeyInMTI3")

		iRet = 0
		IERR(2) = 0
		' Steps the model in the given direction (0 here, 1 in UpClick). A negative code leaves
		' the display as it was; otherwise the same capacity, asterisk and refresh steps as
		' ACPKeyInMTI3 follow.
		iZenntaiFlg = SelectAcpSubMulti.SelectACPMT_UPDOWN(ACPDATA, ACPSDRM, 0, i_selgrud)
		If iZenntaiFlg < 0 Then
			iRet = iZenntaiFlg
		Else
			'call(^[DaastNdHJTalOLLO[SILQ[^tVlLWZoXoROOMDATA.ACN.Calcn$
			If ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
				ACPDATA.MachineM.CapaC = 0.0#
			ElseIf ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 5 Then
				ACPDATA.MachineM.CapaH = 0.0#
			End If
			If i_selgrud = -1 Then
				IERR(2) = 1
				ACPDATA.MachineM.Kataban = "********"
			End If
			'M[XSet
			SetLimits()
			mDispTwice()

			'\Ž¦
			Call ACPDispMTI3(ACPDATA)
		End If

		Call AppMain.GBLDebugTrace.ZZExit("ACPKeyInMTI3 " & CStr(iRet))
	End Sub

	Private Sub UpDown1_UpClick()

		Dim i_selgrud As Short
		Dim iRet As Short
		Dim iZenntaiFlg As Short
		Call AppMain.GBLDebugTrace.ZZEnt("ACPKeyInMTI3")

		iRet = 0
		IERR(2) = 0
		iZenntaiFlg = SelectAcpSubMulti.SelectACPMT_UPDOWN(ACPDATA, ACPSDRM, 1, i_selgrud)
		If iZenntaiFlg < 0 Then
			iRet = iZenntaiFlg
		Else
			If ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
				ACPDATA.MachineM.CapaC = 0.0#
			ElseIf ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 5 Then
				ACPDATA.MachineM.CapaH = 0.0#
			End If
			If i_selgrud = -1 Then
				IERR(2) = 1
				ACPDATA.MachineM.Kataban = "********"
			End If
			SetLimits()
			mDispTwice()

			'\Ž¦
			Call ACPDispMTI3(ACPDATA)
		End If

		Call AppMain.GBLDebugTrace.ZZExit("ACPKeyInMTI3 " & CStr(iRet))
	End Sub

	''' <summary>
	''' Fills erdat(1) with the minimum and erdat(2) with the maximum for items 2 to 4, using the
	''' same limits as ACPKeyInMTI2 with two differences: item 3's minimum is 0, and item 4 falls
	''' back to 0 to 999.9 for other types. Other items leave erdat untouched.
	''' </summary>
	Private Sub GetLimitsMin(ByRef ikno As Short, ByRef erdat() As Double)

		Dim wk As Double
		Dim iKata As Short
		iKata = ACPDATA.Plan.Kata

		If VB.Left(ACPDATA.MachineM.Kataban, 1) = "*" Then
			Select Case ikno
				Case 2
					erdat(1) = 0.01
					erdat(2) = 9.99
				Case 3
					erdat(1) = 0
					erdat(2) = 99999
				Case 4
					erdat(1) = 0
					erdat(2) = 999.9
			End Select
		Else
			Select Case ikno
				Case 2
					wk = ACPSDRM.kW(iKata - 1)
					wk = Round.DROUND(wk, 1000.0#)
					erdat(1) = 0.001
					erdat(2) = wk
				Case 3
					wk = ACPSDRM.qe(iKata - 1)
					wk = Round.DROUND(wk, 1000.0#)
					erdat(1) = 0
					erdat(2) = wk
				Case 4
					If iKata = 6 Or iKata = 7 Then
						wk = ACPSDRM.Pe(iKata - 5 - 1)
						wk = Round.DROUND(wk, 1000.0#)
						erdat(1) = 0
						erdat(2) = wk
					Else
						erdat(1) = 0
						erdat(2) = 999.9
					End If

			End Select
		End If
	End Sub

	''' <summary>
	''' Only picUNIT(0) gets a bitmap in FormLoad; any index without one paints nothing.
	''' </summary>
	Private Sub picUNIT_Paint(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs)
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(EventSender)

		If Not Me.PVT_bmp(Index) Is Nothing Then
			EventArgs.Graphics.DrawImage(PVT_bmp(Index), 0, 0, Me.PVT_bmp(Index).Width, Me.PVT_bmp(Index).Height)
		End If
	End Sub

	Private Sub UpDown1_Scroll(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.ScrollEventArgs) Handles UpDown1.Scroll

	End Sub

	Private Sub cmdKataban_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdKatabanUp.Click, cmdKatabanDown.Click
		On Error GoTo ERR
		Call AppMain.GBLDebugTrace.ZZEnt("cmdKataban_Click")

		' Both buttons share this handler, and the sender's identity picks the direction.
		If sender Is cmdKatabanUp Then
			Call UpDown1_UpClick()

		ElseIf sender Is cmdKatabanDown Then
			Call UpDown1_DownClick()
		End If
		Me.lblErrMessage.Text = ""

		Exit Sub

ERR:
		Call AppMain.GBLDebugTrace.TraceBack()
	End Sub
	Private Function miConvKataToCboIndex(ByVal piKata As Short) As Short
		Dim iRet As Short
		iRet = 0

		' Both known EG values map the type number to the list index unchanged; any other EG gives
		' 0.
		Select Case GBL_KEITOU.EG
			Case 0 '“ْژY
				iRet = piKata
			Case 1 '‰ïژذ
				iRet = piKata
		End Select

		miConvKataToCboIndex = iRet
	End Function

	Private Function miConvCboIndexToKata(ByVal piSelIndex As Short) As Short
		Dim iRet As Short
		iRet = 0

		' Inverse of miConvKataToCboIndex: identity for EG 0 and 1, and 0 for any other EG.
		Select Case GBL_KEITOU.EG
			Case 0 '“ْژY
				iRet = piSelIndex
			Case 1 '‰ïژذ
				iRet = piSelIndex
		End Select

		miConvCboIndexToKata = iRet
	End Function

	Private Sub mDispTwice()
		' The label shows only for VeMotor 2 on a real model, since a Kataban starting with "*"
		' means no model was selected.
		If Me.ACPDATA.MachineM.VeMotor = 2 And VB.Left(Me.ACPDATA.MachineM.Kataban, 1) <> "*" Then
			Me.lblTwice.Visible = True
		Else
			Me.lblTwice.Visible = False
		End If
	End Sub

End Class
