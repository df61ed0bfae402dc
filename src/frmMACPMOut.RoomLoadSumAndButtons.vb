' Totals room and outdoor-air loads over the selected rooms, picks the peak cooling hour and
' writes per-unit loads and capacities into the plan record ACPDATA(0), and handles this form's
' gas and outdoor-air-hour combos, its OK and Cancel buttons and its one-time activation.
' FormActivate sets FrmActivateFlag to 1, and the combo handlers act on user changes only once
' that flag is set. A change of outdoor-air hour stores the hour in Plan.hour, then reruns
' GetqmqhMT and ACPMTO. The methods share ACPDATA, ACPSDR, GBL_KEITOU and the global load arrays
' rather than passing results.
Option Strict Off
Option Explicit On
Partial Friend Class frmMACPMOut
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	Public WithEvents Panel1 As System.Windows.Forms.Panel
	Public WithEvents CboJikyu As System.Windows.Forms.ComboBox
#End Region
	
	''' <summary>
	''' Returns 0, or the negative RdWtRoom code on a read failure. It sums sensible plus latent
	''' cooling per candidate hour and outdoor-air load over rooms with SelFlag = 1, then divides
	''' the results by Plan.n into Plan.qm and Plan.Qh.
	''' </summary>
	Private Function GetqmqhMT(ByRef a_ACPDATA As typAcp.ACPMInformRec) As Short
		
		Dim iRet As Short
		Dim ret As Short
		Dim RmRecNoFg As Short
		Dim ZoneRecNo As Short
		Dim DMnum As Short
		
		Dim OasDnOA(5) As Integer
		Dim qmT As Integer
		Dim qhT As Integer
		Dim OaAmSum2(2) As Integer
		
		Dim itemp2 As Integer
		Dim w_qm As Integer
		Dim itemp3 As Short
		Dim iMaxQm As Integer
		Dim i As Short
		Dim k As Short
		Dim m_hour As Short
		Dim Gs2 As Double
		Dim WOAAm As Double
		Dim OAAm As Double
		Dim RoomConditionData As typAcr.RoomConditionRec
		Dim RoomZoneData As typAcz.RoomZoneRec
		Dim RoomACPDATA As typAcp.ACPMInformRec
		
		Dim ret2 As Short
		Dim inpGaichokiFf As Integer
		Dim inpGaichokiQh As Integer
		Dim a_Calc1 As Boolean
		Dim a_Calc2 As Boolean
		Dim roundvalue4 As Double

		Call GBLDebugTrace.ZZEnt("GetqmqhMT")

		iRet = 0
		
		Call RoomConditionData.Initialize()
		Call RoomZoneData.Initialize()

		' カレントレコードの室呼び出し
		
		itype = a_ACPDATA.Syurui
		' These first two calls, with 10 as second argument, supply the file numbers RmRecNoFg and
		' ZoneRecNo. The per-room reads with argument 1 reuse those numbers, and both are closed
		' before the normal exit.
		ret = RdWtRoom(2, 10, RmRecNoFg, GBL_SELROOM(DMnum).RecNo, RoomConditionData, RoomZoneData)
		If ret < 0 Then
			iRet = ret
			GoTo GetqmqhMT_Exit
		End If
		
		ret = RdWtRoom(3, 10, ZoneRecNo, GBL_SELROOM(DMnum).RecNo, RoomConditionData, RoomZoneData)
		If ret < 0 Then
			iRet = ret
			FileClose(RmRecNoFg)
			GoTo GetqmqhMT_Exit
		End If

		' Rows 1 to 4 of OasDnOA hold outdoor-air cooling load per candidate hour and row 5 holds
		' the heating outdoor-air load. Clearing them here keeps totals from an earlier run out of
		' this one.
		For m_hour = 1 To 5
			OasDnOA(m_hour) = 0
			For DMnum = 1 To 4
				GBL_qmOA(DMnum, m_hour) = 0
				GBL_qmsyukei(DMnum, m_hour) = 0
			Next
		Next

		qmT = 0
		qhT = 0
		OaAmSum2(1) = 0
		OaAmSum2(2) = 0

		For DMnum = 1 To GBL_SelRoomNum
			If GBL_SELROOM(DMnum).SelFlag = 1 Then

				ret = RdWtRoom(2, 1, RmRecNoFg, GBL_SELROOM(DMnum).RecNo, RoomConditionData, RoomZoneData)
				If ret < 0 Then
					iRet = ret
					FileClose(RmRecNoFg)
					FileClose(ZoneRecNo)
					GoTo GetqmqhMT_Exit
				End If

				ret = RdWtRoom(3, 1, ZoneRecNo, RoomConditionData.ZoneRecNo, RoomConditionData, RoomZoneData)
				If ret < 0 Then
					iRet = ret
					FileClose(RmRecNoFg)
					FileClose(ZoneRecNo)
					GoTo GetqmqhMT_Exit
				End If

				' 個別指定された外気量を読み込む
				w_qm = RoomConditionData.ACN.OA

				' A package outdoor-air unit makes w_qm 0, so the room adds no outdoor-air load
				' and nothing to OaAmSum2.
				If typAck.gblIsPacGaichoKi(GBL_KEITOU) = True Then
					'パッケージ外調機の場合、外気冷房時最大処理熱量は計算しない
					w_qm = 0
				End If

				'DBLE外気の場合、１／３
				If GBL_Bukken.GaikifukaFlag = 1 Then
					' The flag chooses 0.33 over an exact third: w_qm = 300 gives 99 here and 100
					' in the else branch.
					WOAAm = w_qm * 0.33
				Else
					WOAAm = w_qm / 3
				End If

				Call RoomACPDATA.Initialize()
				Call ACPInpRoom.mInitZenKoritsu(RoomACPDATA.Plan)

				If RoomConditionData.ACN.ZenkoritsuS > 0 Or RoomConditionData.ACN.ZenkoritsuW > 0 Then
					Call ACPInpRoom.mSetZenKoritsu(RoomACPDATA.Plan, RoomConditionData)
				End If

				' Calc values 1, 2, 4 and 5 count as cooling and 1, 3, 4 and 6 as heating, so 1
				' and 4 feed both branches.
				If RoomConditionData.ACN.Calc = 1 Or RoomConditionData.ACN.Calc = 2 Or RoomConditionData.ACN.Calc = 4 Or RoomConditionData.ACN.Calc = 5 Then

					For k = 1 To 4

						' hSAC is zero-based, so hour k reads hSAC(k - 1). For example, WOAAm =
						' 100, hSAC = 60 and rsh = 50 add 1000 to OasDnOA(k).
						OasDnOA(k) = CInt(OasDnOA(k) + Round.DROUND(WOAAm * (RoomACPDATA.Plan.hSAC(k - 1) - RoomConditionData.RoomIn.rsh), 1))

						If GBL_KEITOU.NaibufukaKoryo = 1 Then
							For i = 0 To 4

								' With NaibufukaKoryo = 1, loads for all five zones are added to
								' every cooling hour.
								Call gGetGaichokiFuka(GBL_KEITOU, RoomConditionData, RoomConditionData.ACN.OA, RoomZoneData.Zone(i).Area, RoomConditionData.ROOM.MENSEKI, inpGaichokiFf, inpGaichokiQh)

								OasDnOA(k) = OasDnOA(k) + inpGaichokiFf + inpGaichokiQh
							Next

						End If

					Next

					OaAmSum2(1) = OaAmSum2(1) + w_qm

				End If

				If RoomConditionData.ACN.Calc = 1 Or RoomConditionData.ACN.Calc = 3 Or RoomConditionData.ACN.Calc = 4 Or _
					RoomConditionData.ACN.Calc = 6 Then
					' Heating uses the room side minus the plan side, the reverse of the cooling
					' difference.
					OasDnOA(5) = CInt(OasDnOA(5) + Round.DROUND(WOAAm * (RoomConditionData.RoomIn.rwh - RoomACPDATA.Plan.hSAH), 1))
					OaAmSum2(2) = OaAmSum2(2) + w_qm
				End If

				ret2 = giGetQcTH(RoomZoneData.qT, itemp2)

				qmT = qmT + itemp2
				qhT = qhT + RoomZoneData.qT.qhSH + RoomZoneData.qT.qhLH

				' Rows 1 to 4 take the qT fields suffixed 9, 12, 14 and 16 and line up with
				' OasDnOA(1) to OasDnOA(4) when the peak is chosen.
				GBL_qmsyukei(1, 1) = GBL_qmsyukei(1, 1) + RoomZoneData.qT.qcSH9 + RoomZoneData.qT.qcLH9
				GBL_qmsyukei(2, 1) = GBL_qmsyukei(2, 1) + RoomZoneData.qT.qcSH12 + RoomZoneData.qT.qcLH12
				GBL_qmsyukei(3, 1) = GBL_qmsyukei(3, 1) + RoomZoneData.qT.qcSH14 + RoomZoneData.qT.qcLH14
				GBL_qmsyukei(4, 1) = GBL_qmsyukei(4, 1) + RoomZoneData.qT.qcSH16 + RoomZoneData.qT.qcLH16

				If RoomConditionData.ACN.Calc = 1 Or RoomConditionData.ACN.Calc = 2 Or RoomConditionData.ACN.Calc = 4 Or RoomConditionData.ACN.Calc = 5 Then
					a_Calc1 = True
				End If

				If RoomConditionData.ACN.Calc = 1 Or RoomConditionData.ACN.Calc = 3 Or RoomConditionData.ACN.Calc = 4 Or RoomConditionData.ACN.Calc = 6 Then
					a_Calc2 = True
				End If
			End If
		Next

		FileClose(RmRecNoFg)
		FileClose(ZoneRecNo)
		
		' 冷房暖房のデータあり？

		If (a_Calc1) And (Not a_Calc2) Then
			' Only cooling rooms give 2 and only heating rooms give 3. Both kinds, or no selected
			' room, give 1.
			GBL_KEITOU.KeisanKubun = 2
		ElseIf Not (a_Calc1) And (a_Calc2) Then
			GBL_KEITOU.KeisanKubun = 3
		Else
			GBL_KEITOU.KeisanKubun = 1
		End If

		a_ACPDATA.Plan.KeisanKubun = GBL_KEITOU.KeisanKubun

		For k = 1 To 4
			GBL_qmOA(k, 1) = OasDnOA(k)
		Next
		' The heating outdoor-air load goes into qhT for Plan.Qh but is taken off again for
		' GBL_MaxQrh.
		qhT = qhT + OasDnOA(5)

		'   ============  各時刻毎の外気負荷最大値 ==============

		If a_ACPDATA.Plan.Qh = Round.DROUND(qhT / a_ACPDATA.Plan.n, 1) And a_ACPDATA.Plan.hour > 0 Then
			' If the stored Qh still matches the new total and an hour is already set, that hour
			' is kept. This is how a choice made in cboOAHour survives the rerun. The index must
			' lie from 1 to 4.
			m_hour = a_ACPDATA.Plan.hour
			iMaxQm = GBL_qmsyukei(m_hour, 1) + OasDnOA(m_hour)

		Else

			' Otherwise hours 1 to 4 are searched. The strict < keeps the earliest hour on a tie.
			iMaxQm = GBL_qmsyukei(1, 1) + OasDnOA(1)
			m_hour = 1
			For k = 2 To 4

				If iMaxQm < GBL_qmsyukei(k, 1) + OasDnOA(k) Then
					iMaxQm = GBL_qmsyukei(k, 1) + OasDnOA(k)
					m_hour = k
				End If

			Next
			a_ACPDATA.Plan.hour = m_hour

		End If

		GBL_MaxQr = qmT

		GBL_MaxQrh = qhT - OasDnOA(5)

		' 最大時刻を由来として
		' qhのほうが外気分違う

		a_ACPDATA.Plan.qm = CInt(Round.DROUND(iMaxQm / a_ACPDATA.Plan.n, 1))

		a_ACPDATA.Plan.Qh = CInt(Round.DROUND(qhT / a_ACPDATA.Plan.n, 1))
		
		a_ACPDATA.Plan.OA(0) = OaAmSum2(1)
		a_ACPDATA.Plan.OA(1) = OaAmSum2(2)
		
		' Both capacities go through DROUND and then RoundExtention, and Hc and hh are written
		' only when they differ from the stored values.
		OAAm = Round.DROUND(a_ACPDATA.Plan.qm * a_ACPDATA.Plan.cK4 * a_ACPDATA.Plan.cK5, 1)
		roundvalue4 = Round.DROUND(a_ACPDATA.Plan.Qh * a_ACPDATA.Plan.hK4 * a_ACPDATA.Plan.hK5, 1)
		OAAm = RoundExtention(CInt(OAAm), 1)
		roundvalue4 = RoundExtention(CInt(roundvalue4), 1)

		itemp3 = 0

		If a_ACPDATA.Plan.Hc <> OAAm Then
			a_ACPDATA.Plan.Hc = CInt(OAAm)
			itemp3 = 1
		End If

		If a_ACPDATA.Plan.hh <> roundvalue4 Then
			a_ACPDATA.Plan.hh = CInt(roundvalue4)
			itemp3 = 1
		End If

		'   q=G(x-x')ρ・Cp・1000/3600 = G(x-x') * 1.2
		Gs2 = 1.2 * a_ACPDATA.Plan.OA(1) * (a_ACPDATA.Plan.xi - gsGetKasitsuX(a_ACPDATA.Plan))

		' 上記のデータの保持
		a_ACPDATA.Plan.Gs = Round.DROUND(Gs2, 10)

' Every exit, including the early errors, passes this label so the trace records the return code.
GetqmqhMT_Exit:
		GetqmqhMT = iRet
		Call GBLDebugTrace.ZZExit("GetqmqhMT " & iRet)
		
	End Function
	
	''' <summary>
	''' Gas columns are zero-based, so GASkind Mod 10 = 1 reads column 0. A rounded limit of 0.01 or
	''' less becomes 99.99, which is stored as the last field of each gas input's Tag.
	''' </summary>
	Private Sub SetLimits(ByRef ACPSDR As typAcpsm.ACPMultiTSelectDataRec)
		
		Dim d As Double
		Dim i As Short
		
		d = ACPSDR.kW(ACPDATA(0).MachineM.ShohiJikyu)
		d = Round.DROUND(d, 1000)
		If d <= 0.01 Then d = 99.99
		
		i = ACPDATA(0).MachineM.GASkind Mod 10
		
		d = ACPSDR.GNC(ACPDATA(0).MachineM.ShohiJikyu, i - 1)
		d = Round.DROUND(d, 1000)
		If d <= 0.01 Then d = 99.99
		imnGAS_N(0).Tag = "5,2,0," & d
		
		d = ACPSDR.GNH(ACPDATA(0).MachineM.ShohiJikyu, i - 1)
		d = Round.DROUND(d, 1000)
		If d <= 0.01 Then d = 99.99
		imnGAS_N(1).Tag = "5,2,0," & d
		
	End Sub
	
	''' <summary>
	''' A new gas kind (SelectedIndex + 1) triggers recalculation with PrevJikyu 8. Whether or not
	''' the form is active, a zero kW(1) forces the first CboJikyu entry and disables the combo.
	''' Before activation it also recalculates there.
	''' </summary>
	Private Sub cboGAS_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles cboGAS.SelectedIndexChanged
		Dim val As Short
		Dim PrevJikyu As Short
		If FrmActivateFlag = 1 Then
			On Error GoTo ErrorHandler

			Call GBLDebugTrace.ZZStart("frmMACPMOut:cboGAS_Click")

			If ACPDATA(0).MachineM.GASkind <> (cboGAS.SelectedIndex + 1) Then
				ACPDATA(0).MachineM.GASkind = cboGAS.SelectedIndex + 1
				PrevJikyu = 8
				val = ACPKeyInMTO1(PrevJikyu, ACPDATA, gblAcps.ACPNum, ACPSDR, IERR)
				lblErrMessage.Text = ""
			End If
		End If
		If ACPSDR.kW(1) = 0 Then
			CboJikyu.SelectedIndex = 0
			CboJikyu.Enabled = False
			If FrmActivateFlag <> 1 Then
				PrevJikyu = 8
				val = ACPKeyInMTO1(PrevJikyu, ACPDATA, gblAcps.ACPNum, ACPSDR, IERR)
			End If
		Else
			CboJikyu.Enabled = True
		End If

		Exit Sub

ErrorHandler:
		Call GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Plan.hour is set before GetqmqhMT runs, so the rerun keeps this hour when Qh is unchanged.
	''' The MDI parent is re-enabled on both the normal and error paths.
	''' </summary>
	Private Sub cboOAHour_SelectedIndexChanged(EventSender As Object, EventArgs As EventArgs) Handles cboOAHour.SelectedIndexChanged
		Dim var As Short
		Dim maxhour As Short
		Dim DMnum As Short
		If FrmActivateFlag = 1 Then
			On Error GoTo ErrorHandler

			Call GBLDebugTrace.ZZStart("frmMACPMOut:cboOaHour_Click")

			My.Forms.frmACE.MDIEnabled = False

			maxhour = cboOAHour.SelectedIndex + 1

			If maxhour <> ACPDATA(0).Plan.hour Then
				ACPDATA(0).Plan.hour = maxhour

				' The temperature tables are zero-based, so hour 1 reads index 0.
				lblCalcOndo(0).Text = Strf_.Strf(Gbl_OND.Gbl_Mech_PlanCondMan.soDB(ACPDATA(0).Plan.hour - 1), 5, 1)
				lblCalcOndo(1).Text = Strf_.Strf(Gbl_OND.Gbl_Mech_PlanCondMan.soWB(ACPDATA(0).Plan.hour - 1), 5, 1)

				var = GetqmqhMT(ACPDATA(0))

				var = ACPMTO(ACPDATA, gblAcps.ACPNum, RNum, DMnum)

			End If
			My.Forms.frmACE.MDIEnabled = True

		End If

		Exit Sub

ErrorHandler:
		Call GBLDebugTrace.TraceBack()
		My.Forms.frmACE.MDIEnabled = True

	End Sub
	
	''' <summary>
	''' Shows and reactivates the room selection form before this form closes, then selects column 0
	''' of its active sheet row again.
	''' </summary>
	Private Sub cmdCANCEL_Click(EventSender As Object, EventArgs As EventArgs) Handles cmdCANCEL.Click

		On Error GoTo ErrorHandler

		Call GBLDebugTrace.ZZStart("frmMACPMOut:cmdCANCEL_Click")

		My.Forms.frmACE.MDIEnabled = False

		My.Forms.frmMSelRoom.Show()
		Call My.Forms.frmMSelRoom.FormActivate()
		Call My.Forms.frmMSelRoom.Resize_Renamed()
		My.Forms.frmACE.MDIEnabled = True
		My.Forms.frmMSelRoom.Activate()

		Me.Close()
		My.Forms.frmMSelRoom.spdMRoom_Sheet1.AddSelection(My.Forms.frmMSelRoom.spdMRoom_Sheet1.ActiveRowIndex, 0, 1, 1)

		Exit Sub
ErrorHandler:
		Call GBLDebugTrace.TraceBack()

	End Sub
	
	''' <summary>
	''' ModifiedFlag is cleared while the system, its loads and the plan record are written, then
	''' set again afterwards and also on error.
	''' </summary>
	Private Sub cmdOK_Click(EventSender As Object, EventArgs As EventArgs) Handles cmdOK.Click
		Dim boolGaichoki As Boolean
		Dim blnGUnitK As Boolean

		On Error GoTo ErrorHandler

		Call GBLDebugTrace.ZZStart("frmMACPMOut:cmdOK_Click")

		AppMain.GBL_Appli.GetActiveDocument.ModifiedFlag = False

		boolGaichoki = typAck.gblIsPacGaichoKi(GBL_KEITOU)

		blnGUnitK = typAck.gblIsMPacGUnitK(GBL_KEITOU)

		If (Not boolGaichoki And Not blnGUnitK) Then
			My.Forms.frmMSelRoom.Close()

		End If

		' 選定、、サブアップチェックをやめる
		GBL_CHAINFLAG = (GBL_CHAINFLAG \ 10) * 10

		GBL_KEITOU.MultiFlag = 1
		' SenteiFlag becomes 1 only when AllMinFlagCheck passes and the system is neither unit
		' type, or the unit type's own flag is 1.
		If AllMinFlagCheck(GBL_KEITOU) Then
			If ((Not boolGaichoki And Not blnGUnitK) Or (boolGaichoki And GBL_KEITOU.GaichokiFlag = 1) Or (blnGUnitK And GBL_KEITOU.SenteiFlagGU = 1)) Then
				GBL_KEITOU.SenteiFlag = 1
			Else
				GBL_KEITOU.SenteiFlag = 0
			End If
		Else
			GBL_KEITOU.SenteiFlag = 0
		End If

		' The system record is written before GetQrMT and ACPWriteMTK run.
		Call WriteKeitouInf(GBL_KEITOU)

		Call GetQrMT(2, ACPDATA, RCR, RZR)

		Call ACPWriteMTK(ACPDATA(0), RecNo(0))

		AppMain.GBL_Appli.GetActiveDocument.ModifiedFlag = True
		' Plain systems, or a unit type whose flag is set, close back to the system list.
		' Otherwise the room selection form is reshown.
		If (Not boolGaichoki And Not blnGUnitK) Then

			My.Forms.frmMSelKeito.EndChildForm(True)

		ElseIf (boolGaichoki And GBL_KEITOU.GaichokiFlag = 1) Then

			My.Forms.frmMSelRoom.Close()
			My.Forms.frmMSelKeito.EndChildForm(True)

		ElseIf (blnGUnitK And GBL_KEITOU.SenteiFlagGU = 1) Then

			My.Forms.frmMSelRoom.Close()
			My.Forms.frmMSelKeito.EndChildForm(True)

		Else

			My.Forms.frmMSelRoom.SetGoAC_Button()

			Call SelRoomSub.SelRoomShow(0)
		End If

		Me.Close()

		Exit Sub
ErrorHandler:
		Call GBLDebugTrace.TraceBack()
		AppMain.GBL_Appli.GetActiveDocument.ModifiedFlag = True

	End Sub
	
	''' <summary>
	''' Runs only while FrmActivateFlag is 0. Setting it to 1 after AceMPacM lets the combo handlers
	''' respond to later changes, and DoEvents lets the resize finish before the tab and panel are
	''' shown.
	''' </summary>
	Public Sub FormActivate()
		
		If FrmActivateFlag = 0 Then

			On Error GoTo ErrorHandler

			Call GBLDebugTrace.ZZStart("frmMACPMOut:Activate")

			Dim var As Short
			var = AceMPacM()
			FrmActivateFlag = 1
			Resize_Renamed()
			System.Windows.Forms.Application.DoEvents()
			tabMACPM.Visible = True
			My.Forms.frmACE.MDIEnabled = True
			Activate()
			Panel1.Visible = True

		End If

		Exit Sub
ErrorHandler:
		Call GBLDebugTrace.TraceBack()
		Me.Enabled = True
		My.Forms.frmACE.MDIEnabled = True

	End Sub
	
End Class
