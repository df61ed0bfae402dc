' Works out airflow and the psychrometric air states for an air-handling unit, then picks a unit
' model and checks it. CaLRoomQ sets per-room and total airflow in RoomBuf, where slot 0 holds the
' sums. CalAirCond fills the AirCond grid: the second index is 1 for cooling and 2 for heating,
' and the first index is a state row (1 room, 2 outdoor, 10 treated outdoor, 3 mixed, 4 and 5
' coil-side). It also updates the shared SRDBc/SRXc values that EDTACU1 reads. EDTACU1 then
' selects the unit and shows its warnings. AddHuka adds zone loads into a caller's buffer.
Option Strict Off
Option Explicit On

Imports boMACU.Mechanical.Aircd
Imports boMACU.Electricity
Imports boMACU.FrmSubs
Imports boMACU.App
Imports boMACU.Mechanical.Zoning
Imports ACE_R3.typAce
Imports boMACU.Mechanical.Aircf
Imports boMACU.Mechanical.Ductsub
Imports boMACU.Mechanical.Acom
Partial Friend Class frmMACU
	Inherits System.Windows.Forms.Form
	
	'// *******************************************************************************
	'// Module ID  : CAL.DLL :処理Ｍ内処理
	'//
	'// Function   : 処理Ｍ計算処理
	'// *******************************************************************************
	'/*      ## [ Declaration area ] ## */
	'/*      <<< Public Value >>> */
	
	Private Sub CaLRoomQ(ByRef DT As Single, ByRef CalSw As Short)
		' Sets each room's airflow to the largest of the load-based flow qv, V1 and OAV. It writes
		' the sums into RoomBuf(0) and sets CalSw to 1 when any room's values were rewritten, so a
		' caller can repeat the calculation until nothing changes.
		Const ProcName As String = "CaLRoomQ"
		GBLDebugTrace.ZZEnt(ProcName)
		
		Dim j As Short
		Dim i As Short
		Dim TotalC As Integer
		Dim kind As Short
		
		' RoomBuf(0) is the total slot, so it is cleared here and rebuilt from rooms 1..RoomNum.
		RoomBuf(0).ACV.qv = 0
		RoomBuf(0).ACV.Qrc = 0
		RoomBuf(0).ACV.Qrh = 0
		RoomBuf(0).ACV.Qr = 0

		CalSw = 0
		
		For i = 1 To RoomNum
			If GBL_KEITOU.Syukei = 20101 Or ACUDATA.Capacity.KeisanKubun = 3 Then
				RoomBuf(i).ACV.qv = 0
			ElseIf Math.Abs(DT) < 0.001 Then
				RoomBuf(i).ACV.qv = 0
			Else
				RoomBuf(i).ACV.qv = Round.AROUND(RoomBuf(i).SHc / (PVT_fsk2 * DT), 1)
			End If
			RoomBuf(0).ACV.qv = RoomBuf(0).ACV.qv + RoomBuf(i).ACV.qv
			
			' TotalC is an Integer, so assigning the Single qv rounds it. For example, qv 12.4
			' becomes 12; with V1 = 15 and OAV = 10, TotalC ends at 15 and kind at 2.
			TotalC = RoomBuf(i).ACV.qv
			kind = 1
			' The comparisons are strict, so on a tie the earlier source keeps its kind (qv before
			' V1 before OAV).
			If TotalC < RoomBuf(i).ACV.V1 Then
				TotalC = RoomBuf(i).ACV.V1
				kind = 2
			End If
			If TotalC < RoomBuf(i).OAV Then
				TotalC = RoomBuf(i).OAV
				kind = 3
			End If
			' Values are rewritten, and CalSw raised, when the flow changed, when Qr is not yet
			' positive, or always when gblIsPacGaichoKi holds.
			If RoomBuf(i).ACV.Qrc <> TotalC Or RoomBuf(i).ACV.Qr <= 0 Or gblIsPacGaichoKi(GBL_KEITOU) Then
				RoomBuf(i).ACV.Qrc = TotalC
				RoomBuf(i).ACV.Qrh = TotalC
				RoomBuf(i).ACV.Qr = RoundExtention(TotalC, 2)
				CalSw = 1
			End If
			
			RoomBuf(i).mq = kind
			
			' The totals add every room's current values whether or not that room was rewritten
			' this pass.
			RoomBuf(0).ACV.Qrc = RoomBuf(0).ACV.Qrc + RoomBuf(i).ACV.Qrc
			RoomBuf(0).ACV.Qrh = RoomBuf(0).ACV.Qrh + RoomBuf(i).ACV.Qrh
			RoomBuf(0).ACV.Qr = RoomBuf(0).ACV.Qr + RoomBuf(i).ACV.Qr
		Next i
		
		GBLDebugTrace.ZZExit(ProcName)
	End Sub
	
	''' <summary>
	''' Builds state row 10 in column kind by moving from outdoor (row 2) toward room (row 1) by
	''' Kouritsu percent, applied to h, t and X alike. For example, Kouritsu 60 with h2 = 80 and h1
	''' = 50 gives 80 − 0.6·30 = 62. Row 1 must be final before this is called.
	''' </summary>
	Private Sub CalGaikiKou(ByRef GAIKI As Integer, ByRef Kouritsu As Single, ByRef AirCond(,) As typAcu.AirState, ByRef kind As Short)
		Dim kouritu As Single
		kouritu = Kouritsu / 100
		AirCond(10, kind).h = AirCond(2, kind).h - (kouritu * (AirCond(2, kind).h - AirCond(1, kind).h))
		AirCond(10, kind).t = AirCond(2, kind).t - (kouritu * (AirCond(2, kind).t - AirCond(1, kind).t))
		AirCond(10, kind).X = AirCond(2, kind).X - (kouritu * (AirCond(2, kind).X - AirCond(1, kind).X))
	End Sub
	
	''' <summary>
	''' Runs unit selection on ACUIDATA and returns 0, or the negative code from SelectACU. On
	''' success it shows tabs 4 and 5 and sets FrmActivateFlag to 1. Each warning overwrites
	''' lblErrMessage, so only the last one raised stays visible.
	''' </summary>
	Private Function EDTACU1(ByRef ACUIDATA As typAcu.ACUInformRec) As Short
		Const ProcName As String = "EDTACU1"
		GBLDebugTrace.ZZEnt(ProcName)
		
		Dim wImin As Short
		Dim wIndex As Short
		Dim i As Short
		Dim AFdata As typAcus.ACUSelectDataRec
		Dim motoOA As Single
		Dim fl As Short
		Dim WMsg As String
		Dim names As Short
		Dim pSeiatsuMin As Short
		Dim pSeiatsuMax As Short
		Dim fPFlg As Short
		Dim WACUIDATA As typAcu.ACUInformRec
		Dim RC As Short
		Dim ErrRC As Short
		
		RC = 0
		AFdata.Initialize()
		FrmActivateFlag = 0
		lblErrMessage.Text = ""
		
		If GBL_KEITOU.Syukei <> 20101 And ACUDATA.Capacity.KeisanKubun <> 3 Then
			' Compares the coil-outlet humidity SRXc − dxc with the value CalDBXs gives at SRDBc −
			' dtcr. Both depend on CalAirCond having run first.
			Aircd.CalDBXs((SRDBc - dtcr), motoOA) '最低面取入りx
			If SRXc - dxc > motoOA Then
				Beep()
				WMsg = "送風量が少なすぎるためコイル出口状態点がＲＨ１００％を超えています。"
				lblErrMessage.Text = WMsg
			End If
		End If
		
		WACUIDATA = ACUIDATA.Clone()
		
		' A negative result skips all checks and the display, and leaves FrmActivateFlag at 0.
		names = SelectACUSub.SelectACU(ACUIDATA, AFdata, fPFlg)
		If names < 0 Then
			RC = names
		Else
			If fPFlg = -2 Or fPFlg = 1 Then
				' CoilRow / 2 gives a floating result that is rounded into the Short index used by
				' GetACUPSdat.
				wImin = ACUIDATA.Machine.CoilRow / 2 - 1
				fl = 0
				For i = 1 To 34
					fl = AFdata.motor(i - 1)
					If fl = 0 Then
						fl = i - 1
						Exit For
					End If
				Next i
				SelectACUSub.GetACUPSdat(AFdata, wImin, wIndex, pSeiatsuMin, pSeiatsuMax)

				' The Tag stores the allowed static-pressure range as "3,0,min,max" for later use
				' by the text box.
				txtPlanSeiatsu.Tag = "3,0," & pSeiatsuMin & "," & pSeiatsuMax

				If ACUIDATA.Capacity.Seiatsu < pSeiatsuMin Or ACUIDATA.Capacity.Seiatsu > pSeiatsuMax Then
					Dim tmpNum As Short
					tmpNum = 1
					WMsg = "機外静圧の入力範囲は " & pSeiatsuMin & " 以上 " & pSeiatsuMax & " 以下です。"
					lblErrMessage.Text = WMsg
					ErrRC = 3
				End If

				' A warning is raised when either the cooling or the heating machine capacity
				' falls below the required capacity.
				If ACUIDATA.Machine.CapaCR < ACUIDATA.Capacity.Hc Or ACUIDATA.Machine.CapaHR < ACUIDATA.Capacity.hh Then
					Beep()
					WMsg = "送風量で決定した形番では能力不足です。"
					lblErrMessage.Text = WMsg
				End If
			ElseIf fPFlg = -1 Then
				WMsg = "形番が選択できませんでした。条件を修正してください。"
				Beep()
				lblErrMessage.Text = WMsg
			End If

			' The tabs are redrawn even when a warning was raised, as long as SelectACU did not
			' fail.
			DispTab4(ACUIDATA)
			DispTab5(ACUIDATA)
			FrmActivateFlag = 1
		End If
		
		EDTACU1 = RC
		GBLDebugTrace.ZZExit("EDTACU1 " & RC)
	End Function
	
	''' <summary>
	''' Fills AirCond for cooling (column 1) and heating (column 2), and records FormC and FormH in
	''' AcuForm(1) and AcuForm(2). Digits of FormC/FormH choose branches: the ten-thousands digit 1
	''' takes outdoor air from AirPicture, and the units digit selects the coil-state method.
	''' </summary>
	Private Sub CalAirCond(ByRef ACUIDATA As typAcu.ACUInformRec, ByRef AirCond(,) As typAcu.AirState, ByRef AcuForm() As Short, ByRef EXV As Integer)
		'//   計    算： AFM状態点                                           *
		
		Dim qw(2) As Single
		Dim ws(2) As Single
		Dim wq(2) As Single
		
		Const ProcName As String = "CalAirCond"
		GBLDebugTrace.ZZEnt(ProcName)
		
		Dim Qr As Integer
		Dim i As Integer
		
		Dim Tb As Single
		Dim htb As Single
		Dim xtb As Single
		Dim TW As Single
		Dim Hw As Single
		Dim HWA As Single
		Dim tc As Single
		Dim uu As Single
		Dim WA As Single
		Dim air1 As Single
		Dim RHx As Single
		Dim SHFx As Single
		
		Dim ip As Short
		Dim sduDATA As TypAcsdu.SDUInformRec
		
		' Qr is the outdoor-air volume. It weights the mixing against the return air
		' RoomBuf(0).ACV.Qr − Qr.
		Qr = ACUIDATA.Ventirate.OAtot + ACUIDATA.Ventirate.OArev
		
		AcuForm(1) = 0
		' The cooling column is skipped under the same condition that zeroes qv in CaLRoomQ.
		If GBL_KEITOU.Syukei <> 20101 And ACUDATA.Capacity.KeisanKubun <> 3 Then
			SRDBc = RoomBuf(1).RoomIn.RSDB
			SRXc = RoomBuf(1).RoomIn.RSX
			htb = RoomBuf(1).RoomIn.rsh
			AirCond(1, 1).t = SRDBc
			AirCond(1, 1).X = SRXc
			AirCond(1, 1).h = htb
			If gblIsSDU Then
				Call SelectSDUSub.SDUReadByParentNo(sduDATA, GBL_KEITOU.ParentNo)
				With AirCond(2, 1)
					.t = sduDATA.Ventirate.t4cDB
					.X = sduDATA.Ventirate.x4cX
					Aircd.CalENTAL(.t, .X, .h)
				End With
			Else
				' Example: FormC 10002 gives 10002 \ 10000 = 1, taking AirC(1), and 10002 Mod 10 =
				' 2, taking the branch at row 5 below.
				If ACUIDATA.AirPicture.FormC \ 10000 = 1 Then
					AirCond(2, 1).t = ACUIDATA.AirPicture.AirC(1).t
					AirCond(2, 1).X = ACUIDATA.AirPicture.AirC(1).X
					AirCond(2, 1).h = ACUIDATA.AirPicture.AirC(1).h
				Else
					AirCond(2, 1).t = Gbl_Mech_PlanCondMan.soDB(Maxqn - 1)
					AirCond(2, 1).X = Gbl_Mech_PlanCondMan.soX(Maxqn - 1)
					AirCond(2, 1).h = Gbl_Mech_PlanCondMan.soH(Maxqn - 1)
				End If
			End If
			
			If ACUIDATA.AirPicture.FormC Mod 10 = 2 Then
				AirCond(5, 1).t = SRDBc - dtcr
				AirCond(5, 1).X = SRXc - dxc
				Aircd.CalENTAL(AirCond(5, 1).t, AirCond(5, 1).X, HWA)
				AirCond(5, 1).h = HWA
				' Any nonzero RHKotei uses the entered CRH; zero falls back to 90.
				If ACUDATA.Ventirate.RHKotei = 0 Then
					uu = 90
				Else
					uu = ACUDATA.AirPicture.CRH
				End If
				Aircd.CalxRHDB(SRXc - dxc, uu, tc) '最低面取入りt
				AirCond(4, 1).t = tc
				AirCond(4, 1).X = AirCond(5, 1).X
				Aircd.CalENTAL(AirCond(4, 1).t, AirCond(4, 1).X, HWA)
				AirCond(4, 1).h = HWA
			Else
				If GBL_KEITOU.GaikiYusen = 1 Then
					' This branch overwrites the shared dtc and dxc with rounded values from
					' AirPicture.
					dtc = Round.AROUND(ACUIDATA.AirPicture.Cdt, 10)
					dxc = Round.AROUND(ACUIDATA.AirPicture.Cdx, 10000)
					AirCond(4, 1).t = SRDBc - dtc
					AirCond(4, 1).h = AirCond(1, 1).h
					Aircd.Calx(AirCond(4, 1).t, AirCond(4, 1).h, AirCond(4, 1).X)
				Else
					If Not gblIsSDU Then
						AirCond(4, 1).t = SRDBc - dtcr '最低面取入りt
						If gblIsSDU Then
							Aircd.CalRHx(SRDBc - dtcr, 90, RHx)
							AirCond(4, 1).X = Round.AROUND(RHx, 10000) '最低面取入りx
						ElseIf ACUDATA.Ventirate.RHKotei Then
							Aircd.CalRHx(SRDBc - dtcr, ACUIDATA.AirPicture.CRH, RHx)
							AirCond(4, 1).X = Round.AROUND(RHx, 10000) '最低面取入りx
						Else
							AirCond(4, 1).X = SRXc - dxc
						End If
						Aircd.CalENTAL(AirCond(4, 1).t, AirCond(4, 1).X, HWA)
						AirCond(4, 1).h = HWA
					End If
				End If
			End If
			'VW200改造 20090306 深夜電力外気処理字の表示修正 BEGIN
			If GBL_KEITOU.IsFixedDtc2 = 1 Then
				'VW200改造 20090306 深夜電力外気処理字の表示修正 END
				Aircd.CalRHx(AirCond(4, 1).t, 90, SHFx)
				AirCond(4, 1).X = Round.AROUND(SHFx, 10000)
				Aircd.CalENTAL(AirCond(4, 1).t, AirCond(4, 1).X, HWA)
				AirCond(4, 1).h = HWA

				' Row 9 keeps the room state before row 1 is shifted, so it has to be copied
				' first.
				AirCond(9, 1) = AirCond(1, 1)
				Aircd.CalSHF(AirCond(4, 1).t, AirCond(4, 1).X, SHFc, -dtcr, SHFx)

				' The room humidity is recomputed from the new coil state and the SHF difference.
				' Updating SRDBc, SRXc and htb makes EDTACU1's check use the adjusted room.
				AirCond(1, 1).X = AirCond(4, 1).X - SHFx
				Aircd.CalENTAL(AirCond(1, 1).t, AirCond(1, 1).X, HWA)
				AirCond(1, 1).h = HWA
				SRDBc = AirCond(1, 1).t
				SRXc = AirCond(1, 1).X
				htb = AirCond(1, 1).h
			End If
			' This runs after any room adjustment, so row 10 interpolates from the final room
			' state.
			Call CalGaikiKou(GAIKI:=Qr, Kouritsu:=ACUIDATA.Ventirate.KouritsuC, AirCond:=AirCond, kind:=1)
			If gblIsSDU Then
				Tb = AirCond(1, 1).t
				qw(1) = AirCond(1, 1).X
				ws(1) = AirCond(1, 1).h
				wq(1) = RoomBuf(0).ACV.Qr - Qr
				Aircd.CalENTAL(Tb, qw(1), ws(1))
				Tb = AirCond(10, 1).t
				qw(2) = AirCond(10, 1).X
				ws(2) = AirCond(10, 1).h
				wq(2) = Qr
				Aircd.CalENTAL(Tb, qw(2), ws(2))
				Aircd.AIRMIX(ws, qw, wq)
				AirCond(3, 1).X = qw(0)
				AirCond(3, 1).h = ws(0)
				Aircd.CalDB(AirCond(3, 1).X, AirCond(3, 1).h, AirCond(3, 1).t)
			Else
				' In these cases the mixed state is the treated outdoor air alone; when Qr is 0 it
				' is the room state alone.
				If (GBL_KEITOU.Syukei = 20103 Or gblIsPacGaichoKi(GBL_KEITOU)) Then
					AirCond(3, 1).X = AirCond(10, 1).X
					AirCond(3, 1).h = AirCond(10, 1).h
					AirCond(3, 1).t = AirCond(10, 1).t
				ElseIf (Qr = 0) Then
					AirCond(3, 1).X = AirCond(1, 1).X
					AirCond(3, 1).h = AirCond(1, 1).h
					AirCond(3, 1).t = AirCond(1, 1).t
				Else
					Tb = AirCond(1, 1).t
					qw(1) = AirCond(1, 1).X
					ws(1) = AirCond(1, 1).h
					' Example: a total Qr of 1000 with outdoor 200 weights return air 800 against
					' outdoor 200.
					wq(1) = RoomBuf(0).ACV.Qr - Qr
					' CalENTAL recomputes the enthalpy from t and X, replacing the copied h before
					' AIRMIX, which returns the mix in index 0.
					Aircd.CalENTAL(Tb, qw(1), ws(1))
					Tb = AirCond(10, 1).t
					qw(2) = AirCond(10, 1).X
					ws(2) = AirCond(10, 1).h
					wq(2) = Qr
					Aircd.CalENTAL(Tb, qw(2), ws(2))
					Aircd.AIRMIX(ws, qw, wq)
					AirCond(3, 1).X = qw(0)
					AirCond(3, 1).h = ws(0)
					Aircd.CalDB(AirCond(3, 1).X, AirCond(3, 1).h, AirCond(3, 1).t)
				End If
			End If
			' With an SDU, the cooling coil state takes the mixed humidity at 90% RH.
			If gblIsSDU Then
				With AirCond(4, 1)
					.X = AirCond(3, 1).X
					Aircd.CalxRHDB(.X, 90, WA)
					.t = WA
					Aircd.CalENTAL(.t, .X, .h)
				End With
			End If
			
		End If
		
		AcuForm(1) = ACUIDATA.AirPicture.FormC
		
		' The heating column is computed whatever the Syukei or KeisanKubun values.
		SRDBh = RoomBuf(1).RoomIn.RWDB
		SRXh = RoomBuf(1).RoomIn.RWX
		' VB names are case-insensitive, so hw here is the local Hw.
		hw = RoomBuf(1).RoomIn.rwh
		AirCond(1, 1 + 1).t = SRDBh
		AirCond(1, 1 + 1).X = SRXh
		AirCond(1, 1 + 1).h = hw
		
		' The SDU record is read again because the earlier read only happens inside the cooling
		' branch.
		If gblIsSDU Then
			Call SelectSDUSub.SDUReadByParentNo(sduDATA, GBL_KEITOU.ParentNo)
			With AirCond(1 + 1, 2)
				.t = sduDATA.Ventirate.t6hDB
				.X = sduDATA.Ventirate.x6hX
				Call CalENTAL(.t, .X, .h)
			End With
			Call CalGaikiKou(GAIKI:=Qr, Kouritsu:=ACUIDATA.Ventirate.KouritsuH, AirCond:=AirCond, kind:=1 + 1)
			With AirCond(1 + 3, 1 + 1)
				.t = SRDBh + dthr
				.X = SRXh
				Call CalENTAL(.t, .X, .h)
			End With
			If Qr = 0 Then
				AirCond(2 + 1, 1 + 1).X = AirCond(1 + 0, 1 + 1).X
				AirCond(2 + 1, 1 + 1).h = AirCond(1 + 0, 1 + 1).h
				AirCond(2 + 1, 1 + 1).t = AirCond(1 + 0, 1 + 1).t
			Else
				Tb = AirCond(1 + 0, 1 + 1).t
				qw(1) = AirCond(1 + 0, 1 + 1).X
				ws(1) = AirCond(1 + 0, 1 + 1).h
				wq(1) = CDbl(RoomBuf(0).ACV.Qr - Qr)
				Call CalENTAL(Tb, qw(1), ws(1))
				Tb = AirCond(1 + 9, 1 + 1).t
				qw(2) = AirCond(1 + 9, 1 + 1).X
				ws(2) = AirCond(1 + 9, 1 + 1).h
				wq(2) = CDbl(Qr)
				Call CalENTAL(Tb, qw(2), ws(2))
				Call AIRMIX(ws, qw, wq)
				AirCond(1 + 2, 1 + 1).X = qw(0)
				AirCond(1 + 2, 1 + 1).h = ws(0)

				Call CalDB(AirCond(1 + 2, 1 + 1).X, AirCond(1 + 2, 1 + 1).h, AirCond(1 + 2, 1 + 1).t)
			End If
		Else
			If ACUIDATA.AirPicture.FormH \ 10000 = 1 Then
				AirCond(1 + 1, 1 + 1).t = ACUIDATA.AirPicture.AirH(1).t
				AirCond(1 + 1, 1 + 1).X = ACUIDATA.AirPicture.AirH(1).X
				AirCond(1 + 1, 1 + 1).h = ACUIDATA.AirPicture.AirH(1).h
			Else
				AirCond(1 + 1, 1 + 1).t = Gbl_Mech_PlanCondMan.woDB
				AirCond(1 + 1, 1 + 1).X = Gbl_Mech_PlanCondMan.woX
				AirCond(1 + 1, 1 + 1).h = Gbl_Mech_PlanCondMan.woH
			End If
			
			' Row 5 is the room state raised by dthr and dxh.
			AirCond(1 + 4, 1 + 1).t = SRDBh + dthr
			AirCond(1 + 4, 1 + 1).X = SRXh + dxh
			Call CalENTAL(AirCond(1 + 4, 1 + 1).t, AirCond(1 + 4, 1 + 1).X, AirCond(1 + 4, 1 + 1).h)
			' When the thousands digit of FormH is 2, row 10 takes its temperature from AirH(9)
			' and keeps the outdoor humidity instead of being interpolated.
			If Int((ACUIDATA.AirPicture.FormH Mod 10000) \ 1000) <> 2 Then
				Call CalGaikiKou(GAIKI:=Qr, Kouritsu:=ACUIDATA.Ventirate.KouritsuH, AirCond:=AirCond, kind:=1 + 1)
			Else
				AirCond(1 + 9, 1 + 1).t = ACUIDATA.AirPicture.AirH(1 + 8).t
				AirCond(1 + 9, 1 + 1).X = AirCond(1 + 1, 1 + 1).X
				Call CalENTAL(AirCond(1 + 9, 1 + 1).t, AirCond(1 + 9, 1 + 1).X, AirCond(1 + 9, 1 + 1).h)
			End If
			If GBL_KEITOU.Syukei = 20103 Or gblIsPacGaichoKi(GBL_KEITOU) Then
				AirCond(1 + 2, 1 + 1).X = AirCond(1 + 9, 1 + 1).X
				AirCond(1 + 2, 1 + 1).h = AirCond(1 + 9, 1 + 1).h
				AirCond(1 + 2, 1 + 1).t = AirCond(1 + 9, 1 + 1).t
			ElseIf Qr = 0 Then
				AirCond(1 + 2, 1 + 1).X = AirCond(1 + 0, 1 + 1).X
				AirCond(1 + 2, 1 + 1).h = AirCond(1 + 0, 1 + 1).h
				AirCond(1 + 2, 1 + 1).t = AirCond(1 + 0, 1 + 1).t
			Else
				Tb = AirCond(1 + 0, 1 + 1).t
				qw(1) = AirCond(1 + 0, 1 + 1).X
				ws(1) = AirCond(1 + 0, 1 + 1).h
				wq(1) = CDbl(RoomBuf(0).ACV.Qr - Qr)
				Call CalENTAL(Tb, qw(1), ws(1))
				Tb = AirCond(1 + 9, 1 + 1).t
				qw(2) = AirCond(1 + 9, 1 + 1).X
				ws(2) = AirCond(1 + 9, 1 + 1).h
				wq(2) = CDbl(Qr)
				Call CalENTAL(Tb, qw(2), ws(2))
				Call AIRMIX(ws, qw, wq)
				AirCond(1 + 2, 1 + 1).X = qw(0)
				AirCond(1 + 2, 1 + 1).h = ws(0)
				
				Call CalDB(AirCond(1 + 2, 1 + 1).X, AirCond(1 + 2, 1 + 1).h, AirCond(1 + 2, 1 + 1).t)
			End If
			' Row 4 takes the mixed humidity. uu is its gap to row 5, so wa equals row 4's
			' humidity again.
			AirCond(1 + 3, 1 + 1).X = AirCond(1 + 2, 1 + 1).X
			uu = AirCond(1 + 4, 1 + 1).X - AirCond(1 + 3, 1 + 1).X
			' U is 2680 only when the FormH units digit is 1; otherwise TW is 0 and row 4's
			' enthalpy equals row 5's.
			i = ACUIDATA.AirPicture.FormH Mod 10
			If i = 1 Then
				U = 2680
			Else
				U = 0
			End If
			TW = U * uu
			wa = AirCond(1 + 4, 1 + 1).X - uu
			air1 = AirCond(1 + 4, 1 + 1).h - TW
			' The temperature is derived from humidity wa and enthalpy air1 by CalDB.
			Call CalDB(wa, air1, tc)
			AirCond(1 + 3, 1 + 1).h = air1
			AirCond(1 + 3, 1 + 1).t = tc
		End If
		
		' AcuForm(2) is set even when the cooling part was skipped; AcuForm(1) was likewise set to
		' FormC.
		AcuForm(1 + 1) = ACUIDATA.AirPicture.FormH
		
		GBLDebugTrace.ZZExit(ProcName)
	End Sub
	
	''' <summary>
	''' Adds a zone's ten load values into qmbuf(1..10) only when DirectNo is positive and UseNo is
	''' 0. Other zones leave the buffer unchanged. qmbuf must reach index 10, and since values
	''' accumulate, the caller has to clear it.
	''' </summary>
	Private Sub AddHuka(ByRef Zone As typAcz.ZoneInfRec, ByRef qmbuf() As Integer)
		
		Const ProcName As String = "AddHuka"
		GBLDebugTrace.ZZEnt(ProcName)
		' Slots 1–4 take the four qcSH values, 5–8 the qcLH values, and 9–10 qhSH and qhLH.
		If (Zone.DirectNo > 0) And (Zone.UseNo = 0) Then
			qmbuf(1) = qmbuf(1) + Zone.Qr.qcSH9
			qmbuf(2) = qmbuf(2) + Zone.Qr.qcSH12
			qmbuf(3) = qmbuf(3) + Zone.Qr.qcSH14
			qmbuf(4) = qmbuf(4) + Zone.Qr.qcSH16
			qmbuf(5) = qmbuf(5) + Zone.Qr.qcLH9
			qmbuf(6) = qmbuf(6) + Zone.Qr.qcLH12
			qmbuf(7) = qmbuf(7) + Zone.Qr.qcLH14
			qmbuf(8) = qmbuf(8) + Zone.Qr.qcLH16
			qmbuf(9) = qmbuf(9) + Zone.Qr.qhSH
			qmbuf(10) = qmbuf(10) + Zone.Qr.qhLH
		End If
		GBLDebugTrace.ZZExit(ProcName)
	End Sub
End Class
