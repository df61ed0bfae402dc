' Builds the list of rooms served by the current system and moves the resulting loads and air
' states into DCUDATA. ReadHEYA scans the ROM room file and the ZON zone file and copies each
' matching room into RoomBuf from index 1 upward, using RoomBuf(0) and qm as running totals. It
' then sets RoomNum and calls RoomSORT, which reorders RoomBuf by a floor-and-symbol key. ResetACU
' reads a 10×2 AirCond table together with the RoomBuf(0) totals and Ventirate fields, and writes
' wet-bulb values and heat quantities into DCUDATA.Capacity. getACUBasicCond copies the form
' controls into DCUDATA.Ventirate and returns True when a value that affects airflow has changed.
Option Strict Off
Option Explicit On
Partial Friend Class frmMDCU
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Read by getACUBasicCond as the cooling humidity, which is compared with Ventirate.rh4c and
	''' then stored into it.
	''' </summary>
	Public WithEvents txtRH4c As System.Windows.Forms.TextBox
	''' <summary>
	''' Read by getACUBasicCond as the cooling temperature, which is compared with Ventirate.t4c and
	''' then stored into it.
	''' </summary>
	Public WithEvents txtt4c As System.Windows.Forms.TextBox
	
	'''''************************************************************************************
	''    Description:ファイルの読込 - ROM
	'''''************************************************************************************
	Private Function ReadHEYA(ByRef EXV As Integer, ByRef CalSw As Short, ByRef LastCond As Short) As Short
		' Any runtime error jumps to ErrRtn, which closes the handles and re-raises the error, so
		' callers get an exception, never a -2 return.
		On Error GoTo ErrRtn
		
		' Slots 1–4 take the qcSH9/12/14/16 values and slots 5–8 the matching qcLH values, so slot
		' n+4 pairs with slot n. Slots 9 and 10 hold qhSH and qhLH, and slot 0 is not used.
		Dim RoomAc(10) As Integer
		Dim AirCondition As Integer
		Dim Throw_sum As Integer
		Dim RecSize As Short
		
		Dim RoomHand As Short
		Dim ZoneHand As Short
		
		Dim RecNo As Short
		Dim RoomCent As Short
		Dim RoomCount As Integer
		
		Dim TotalRoomNum As Short
		Dim ZBUF As Short
		Dim retCode As Short
		Dim Mv1 As Integer
		Dim Dtmp As Object
		Dim Flag1 As Boolean
		Dim Flag2 As Boolean
		Dim Flag3 As Boolean
		
		Flag1 = False
		Flag2 = False
		Flag3 = False
		
		Call AppMain.GBLDebugTrace.ZZEnt("ReadHEYA")
		
		retCode = 0
		
		'/**** Zone間換気負荷値の初期化 ****/
		For ZBUF = 0 To UBound(qm)
			' qm sums RoomAc slots over all selected rooms; slot 0 is cleared here but never added
			' to by the later sum loop.
			qm(ZBUF) = 0
		Next
		'/****  換気風量の合計を求める為の初期化 ****/
		RoomBuf(0).ACV.qv = 0
		' RoomBuf(0) serves as a totals row, and real rooms occupy indexes 1..RoomNum.
		RoomBuf(0).ACV.V1 = 0
		'/****  外気の合計値 ****/
		RoomBuf(0).ACN.OA = 0
		RoomBuf(0).ACV.Qrc = 0
		RoomBuf(0).ACV.dth = 0
		RoomBuf(0).ACV.Qrh = 0
		RoomBuf(0).ACV.Qr = 0
		'/****  室負荷計算モードの初期化 ****/
		CalSw = 0
		
		'/**** 部屋のレコード数を取得 ****/
		RoomHand = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
		' A negative handle means the open failed, so the function returns -1. ZoneHand is still 0
		' at this point, so ErrResume closes only the handles that were opened.
		If RoomHand < 0 Then
			retCode = -1
			GoTo ErrResume
		End If
		
		' The record count is the file length divided by the record length. For a zero-length file
		' the loop does not run and RoomNum ends up 0.
		TotalRoomNum = CShort(LOF(RoomHand) / typAcr.RoomConditionRecLength)
		
		ZoneHand = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
		If ZoneHand < 0 Then
			retCode = -1
			GoTo ErrResume
		End If
		
		RoomCount = 0
		EXV = 0
		RoomCent = 0
		
		For RecNo = 1 To TotalRoomNum
			ROOMDATA.ROOM.Kai = ""
			ROOMDATA.ROOM.Kigou = ""
			ROOMDATA.ROOM.Meisyou = ""
			
			FileGet(RoomHand, ROOMDATA, RecNo)
			
			'空調機器及び冷房方式をチェックし、該当室でなければ読み飛ばす
			If (ROOMDATA.Cond = 1 Or ROOMDATA.Cond = 3) _
				And (ROOMDATA.ACN.DiscrimNo = gblAce.GBL_KEITOU.DiscrimNo Or ROOMDATA.ACN.DiscrimNoM = gblAce.GBL_KEITOU.DiscrimNo) Then
				
				'ROMから空調ゾーンのデータを読む
				FileGet(ZoneHand, ROOMZONE, ROOMDATA.ZoneRecNo)
				
				' A room is taken only when Cond is 1 or 3 and either DiscrimNo or DiscrimNoM
				' equals the system's DiscrimNo, so RoomCent counts only matching rooms.
				RoomCent = RoomCent + 1
				
				'/****  部分外気レコード計算 ****/
				RoomBuf(RoomCent).RoomRecNo = RecNo
				RoomBuf(RoomCent).ZoneRecNo = ROOMDATA.ZoneRecNo
				RoomBuf(RoomCent).Kai = ROOMDATA.ROOM.Kai
				RoomBuf(RoomCent).Kigou = ROOMDATA.ROOM.Kigou
				RoomBuf(RoomCent).MENSEKI = ROOMDATA.ROOM.MENSEKI
				RoomBuf(RoomCent).Youseki = ROOMDATA.ROOM.Youseki
				RoomBuf(RoomCent).ACN = ROOMDATA.ACN
				RoomBuf(RoomCent).ACV = ROOMDATA.ACV(0)
				'/****  外気量指定フラグと量のコピー ****/
				If ROOMDATA.ACV(1).Qrh > 0 Then
					' A positive ACV(1).Qrh marks a user-specified amount; otherwise both the flag
					' and the amount are cleared.
					RoomBuf(RoomCent).InpFlag = 1
					RoomBuf(RoomCent).QrhInp = ROOMDATA.ACV(1).Qrh
				Else
					RoomBuf(RoomCent).InpFlag = 0
					RoomBuf(RoomCent).QrhInp = 0
				End If
				RoomBuf(RoomCent).RoomIn = ROOMDATA.RoomIn
				
				' 計算方法の取得
				RoomBuf(RoomCent).KeisanKubun = CShort(((ROOMDATA.ACN.Calc - 1) Mod 3) + 1)
				' For SAM2/SAM5 rooms only cooling slots are filled and the heating slots are
				' zeroed, for FCU3/FCU6 rooms only heating slots are filled, and every other
				' method fills both.
				If ROOMDATA.ACN.Calc = KeisanKubun.SAM2 Or ROOMDATA.ACN.Calc = KeisanKubun.SAM5 Then  '...Sum Of Air Method
					RoomAc(1) = ROOMZONE.Zone(0).Qr.qcSH9
					RoomAc(2) = ROOMZONE.Zone(0).Qr.qcSH12
					RoomAc(3) = ROOMZONE.Zone(0).Qr.qcSH14
					RoomAc(4) = ROOMZONE.Zone(0).Qr.qcSH16
					RoomAc(5) = ROOMZONE.Zone(0).Qr.qcLH9
					RoomAc(6) = ROOMZONE.Zone(0).Qr.qcLH12
					RoomAc(7) = ROOMZONE.Zone(0).Qr.qcLH14
					RoomAc(8) = ROOMZONE.Zone(0).Qr.qcLH16
					RoomAc(9) = 0
					RoomAc(10) = 0
				ElseIf ROOMDATA.ACN.Calc = KeisanKubun.FCU3 Or ROOMDATA.ACN.Calc = KeisanKubun.FCU6 Then  '...FCU round up max
					RoomAc(1) = 0
					RoomAc(2) = 0
					RoomAc(3) = 0
					RoomAc(4) = 0
					RoomAc(5) = 0
					RoomAc(6) = 0
					RoomAc(7) = 0
					RoomAc(8) = 0
					RoomAc(9) = ROOMZONE.Zone(0).Qr.qhSH
					RoomAc(10) = ROOMZONE.Zone(0).Qr.qhLH
				Else
					RoomAc(1) = ROOMZONE.Zone(0).Qr.qcSH9
					RoomAc(2) = ROOMZONE.Zone(0).Qr.qcSH12
					RoomAc(3) = ROOMZONE.Zone(0).Qr.qcSH14
					RoomAc(4) = ROOMZONE.Zone(0).Qr.qcSH16
					RoomAc(5) = ROOMZONE.Zone(0).Qr.qcLH9
					RoomAc(6) = ROOMZONE.Zone(0).Qr.qcLH12
					RoomAc(7) = ROOMZONE.Zone(0).Qr.qcLH14
					RoomAc(8) = ROOMZONE.Zone(0).Qr.qcLH16
					RoomAc(9) = ROOMZONE.Zone(0).Qr.qhSH
					RoomAc(10) = ROOMZONE.Zone(0).Qr.qhLH
				End If
				
				'' ''１Ｆピークのチェック
				If gblAce.GBL_KEITOU.Syukei <> 20103 And Not (gblIsPacGaichoKi(gblAce.GBL_KEITOU)) Then
					' Unless Syukei is 20103 or the system is a PacGaichoKi type, RoomAc is passed
					' to AddHuka for each of zones 1–4.
					For ZBUF = 1 To 4
						AddHuka(ROOMZONE.Zone(ZBUF), RoomAc)
					Next
				End If
				
				'''''***********************************************************************************************************
				AirCondition = RoomAc(1)
				' Picks the hour with the largest sensible-plus-latent cooling load, and later
				' hours win only when strictly greater. For example, SH 100/120/110/90 with LH
				' 50/20/60/40 gives totals 150/140/170/130, so slot 3 is chosen with SHc = 110 and
				' THc = 170.
				Throw_sum = RoomAc(5)
				For ZBUF = 2 To 4
					If AirCondition + Throw_sum < RoomAc(ZBUF) + RoomAc((ZBUF + 4)) Then
						AirCondition = RoomAc(ZBUF)
						Throw_sum = RoomAc((ZBUF + 4))
					End If
				Next ZBUF
				
				'/****  室内負荷の合計を求める ****/
				For ZBUF = 1 To UBound(qm)
					' This loop indexes RoomAc by qm's bounds, so qm must not extend past index
					' 10.
					qm(ZBUF) = qm(ZBUF) + RoomAc(ZBUF)
				Next ZBUF
				
				RoomBuf(RoomCent).SHc = AirCondition
				RoomBuf(RoomCent).THc = AirCondition + Throw_sum
				RoomBuf(RoomCent).ShH = RoomAc(9)
				RoomBuf(RoomCent).THh = RoomAc(9) + RoomAc(10)
				' Outdoor air is kept per room in OAV and summed into RoomBuf(0).ACN.OA. EXV is a
				' ByRef output that collects VRM.Balance over the selected rooms.
				Mv1 = RoomBuf(RoomCent).ACN.OA
				RoomBuf(RoomCent).OAV = Mv1
				'/****  外気量の合計を求める為Loop ****/
				RoomBuf(0).ACN.OA = RoomBuf(0).ACN.OA + Mv1
				EXV = EXV + ROOMDATA.VRM.Balance
				
				'/****  換気風量を求める ****/
				Dim VN As Short
				
				VN = 0
				
				' The air-change count VN is 5 when KaisuSeigen is set and 0 otherwise. It is
				' taken from DCUDATA while the form is not shown, and from the checkbox once it
				' is.
				If FrmActivateFlag = 0 Then
					'画面表示してない時
					If DCUDATA.Ventirate.KaisuSeigen = 1 Then VN = 5
				Else
					If chkKaisuSeigen.CheckState = 1 Then VN = 5
				End If
				
				RoomBuf(RoomCent).ACV.VNum = VN
				' V1 = VN × volume; for example, Youseki 120 with VN 5 gives 600. The room's V1 is
				' added to the total in RoomBuf(0).ACV.V1.
				RoomBuf(RoomCent).ACV.V1 = CInt(Round.AROUND(RoomBuf(RoomCent).ACV.VNum * ROOMDATA.ROOM.Youseki, 1))
				RoomBuf(0).ACV.V1 = RoomBuf(0).ACV.V1 + RoomBuf(RoomCent).ACV.V1
				'/****  計算方式により該当フラグ設定  ****/
				If ROOMDATA.ACN.Calc = KeisanKubun.SAM1 Or ROOMDATA.ACN.Calc = KeisanKubun.SAM2 Or ROOMDATA.ACN.Calc = KeisanKubun.SAM4 Or ROOMDATA.ACN.Calc = KeisanKubun.SAM5 Then Flag1 = True
				' Flag1 marks SAM1/2/4/5 rooms and Flag2 marks SAM1/FCU3/SAM4/FCU6 rooms, so SAM1
				' and SAM4 set both flags.
				If ROOMDATA.ACN.Calc = KeisanKubun.SAM1 Or ROOMDATA.ACN.Calc = KeisanKubun.FCU3 Or ROOMDATA.ACN.Calc = KeisanKubun.SAM4 Or ROOMDATA.ACN.Calc = KeisanKubun.FCU6 Then Flag2 = True
				
				'Mobile PACxyyyyに対応
				If Flag3 = False And gblAce.GBL_KEITOU.SenteiFlag = 0 And (gblAce.GBL_KEITOU.Syukei Mod 100) <> 3 _
					And gblIsPacGaichoKi(gblAce.GBL_KEITOU) = False _
					And (ROOMDATA.ACN.ZenkoritsuS > 0 Or ROOMDATA.ACN.ZenkoritsuW > 0) Then
					Flag3 = True
				End If
			End If
		Next RecNo
		
		' Called without arguments, FileClose closes all open files. The handles are then zeroed
		' so ErrResume does not close them a second time.
		FileClose()
		
		RoomHand = 0
		ZoneHand = 0
		'/****  計算方式により該当フラグ設定  ****/
		If Flag1 = True And Flag2 = False Then
			' Only cooling-type rooms give 2 and only heating-type rooms give 3. Mixed rooms, such
			' as one SAM2 and one FCU3, or no rooms at all, give 1.
			gblAce.GBL_KEITOU.KeisanKubun = 2
		ElseIf Flag1 = False And Flag2 = True Then
			gblAce.GBL_KEITOU.KeisanKubun = 3
		Else
			gblAce.GBL_KEITOU.KeisanKubun = 1
		End If
		DCUDATA.Capacity.KeisanKubun = gblAce.GBL_KEITOU.KeisanKubun
		
		' RoomNum must be set before RoomSORT, which sorts RoomBuf(1..RoomNum).
		RoomNum = RoomCent '/**  RoomBufの数を求める **/
		
		'室の並び順にソート
		RoomSORT()
		
ErrResume:
		If RoomHand > 0 Then
			FileClose(RoomHand)
		End If
		If ZoneHand > 0 Then
			FileClose(ZoneHand)
		End If
		' The function returns 0 on success and -1 when a file cannot be opened.
		ReadHEYA = retCode
		Call AppMain.GBLDebugTrace.ZZExit("ReadHEYA " & retCode)
		Exit Function
		
ErrRtn:
		
		retCode = -2
		' The description is replaced with a message naming the work files, and the error is then
		' re-raised with its original number.
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, ("作業用ファイル ZON または ROM"))
		If RoomHand > 0 Then
			FileClose(RoomHand)
		End If
		If ZoneHand > 0 Then
			FileClose(ZoneHand)
		End If
		Err.Raise(Err.Number, Err.Source, Err.Description)
		
	End Function
	
	'''''************************************************************************************
	'3.DCU設定項目へのデータ転送
	'''''************************************************************************************
	Private Sub ResetACU(ByRef AirCond(,) As typAcu.AirState)
		' AirCond is read with rows 1–10, using column 1 for cooling and column 2 for heating
		' states.
		Dim Qc, Qct2, Qr As Single
		Dim qx As Short
		Dim tx1, tx2 As Single
		Dim dtxc, dtxh As Single
		Dim dxc, dxh As Single
		Dim dx As Single
		Dim dc As Integer
		Dim HOSEIryu As Single
		
		'換気量のリセット
		With DCUDATA
			'空調負荷から換気量を計算するときの基準温度をDCUDATAに転送
			.Ventirate.dtc = dtcr
			.Ventirate.dth = dthr
			'全室の処理熱量をDCUDATAに転送
			.Ventirate.Qs = RoomBuf(0).ACV.Qr
			.Ventirate.Hour = Maxqn
			
			'***** '***** '***** '***** '***** '***** '***** *****
			'計算結果を空調機条件設定用データにコピー
			For qx = 1 To 10
				' The row index is shifted down by one, so Airc(0) holds AirCond(1,1) and Airh(0)
				' holds AirCond(1,2).
				.AirPicture.Airc(qx - 1) = AirCond(qx, 1)
			Next qx
			For qx = 1 To 10
				.AirPicture.Airh(qx - 1) = AirCond(qx, 2)
			Next qx
			
			'***** '***** '***** '***** '***** '***** '***** *****
			'	　　　HC　
			
			'還気
			tx1 = .AirPicture.Airc(0).t
			tx2 = (.AirPicture.Airc(0).X)
			' The third argument of CalxWB is read back as the wet-bulb value for the given dry
			' bulb and humidity ratio.
			Call Aircd.CalxWB(tx1, tx2, HOSEIryu)
			.Capacity.tcDBr = tx1
			.Capacity.tcWBr = Round.AROUND(HOSEIryu, 10)
			'給気
			tx1 = .AirPicture.Airh(0).t
			tx2 = (.AirPicture.Airh(0).X)
			Call Aircd.CalxWB(tx1, tx2, HOSEIryu)
			.Capacity.thDBr = tx1
			.Capacity.thWBr = Round.AROUND(HOSEIryu, 10)
			'空還
			tx1 = .AirPicture.Airc(1).t
			tx2 = (.AirPicture.Airc(1).X)
			Call Aircd.CalxWB(tx1, tx2, HOSEIryu)
			.Capacity.tcDBo = tx1
			.Capacity.tcWBo = Round.AROUND(HOSEIryu, 10)
			'空給
			tx1 = .AirPicture.Airh(1).t
			tx2 = (.AirPicture.Airh(1).X)
			Call Aircd.CalxWB(tx1, tx2, HOSEIryu)
			.Capacity.thDBo = tx1
			.Capacity.thWBo = Round.AROUND(HOSEIryu, 10)
			
			'***** '***** '***** '***** '***** '***** '***** *****
			'バイパス熱量
			Qc = PVT_fsk1 * (RoomBuf(0).ACV.Qr - .Ventirate.OAtot) * dtcr_dcu
			' The bypass heat uses only the non-outdoor share of the airflow, that is, the total
			' Qr minus OAtot.
			.Capacity.Ccr = Qc
			'HC
			dxc = Round.AROUND(AirCond(2, 1).h, 10) - Round.AROUND(AirCond(4, 1).h, 10)
			dxc = Round.AROUND(dxc, 10)
			'   	空調排熱量CcO
			Qc = PVT_fsk1 * (.Ventirate.OAtot) * dxc
			' The outdoor-air heat is OAtot times the cooling enthalpy difference between AirCond
			' rows 2 and 4.
			.Capacity.Cco = Qc
			'   	室内負荷Chh。
			dtxc = Round.DROUND(AirCond(3, 2).t - AirCond(1, 2).t, 10)  'DagerかAceのバグ防止
			' The room heat uses the same non-outdoor airflow as Ccr, but takes the temperature
			' difference between heating rows 3 and 1.
			Qc = PVT_fsk1 * (RoomBuf(0).ACV.Qr - .Ventirate.OAtot) * dtxc
			.Capacity.Chr = Qc
			
			'***** '***** '***** '***** '***** '***** '***** *****
			'HH
			dxh = Round.AROUND(AirCond(4, 2).h, 10) - Round.AROUND(AirCond(2, 2).h, 10)
			dxh = Round.AROUND(dxh, 10)
			'CHO
			Qc = PVT_fsk1 * (.Ventirate.OAtot) * dxh
			.Capacity.Cho = Qc
			
			'***** '***** '***** '***** '***** '***** '***** *****
			'湿方である
			dx = Round.AROUND(AirCond(1, 2).X - AirCond(2, 2).X, 10000)
			' Because dc is an Integer, 1.2 × OAtot is rounded to a whole number before it is
			' multiplied by the humidity difference; for example, OAtot 1001 gives 1201.
			dc = 1.2 * .Ventirate.OAtot
			Qc = dc * dx
			Qc = Round.AROUND(Qc, 10)
			.Capacity.Gs = Qc
			
			' This is Single division, so a zero Kashikou gives infinity or NaN rather than
			' raising an error.
			Qct2 = Qc / .Ventirate.Kashikou
			.Capacity.GT = Round.AROUND(Qct2, 10)
			
			'***** '***** '***** '***** '***** '***** '***** *****
			'熱量補正率を掛ける
			.Capacity.Hcr = RoundAce.RoundExtention(CInt(Round.DROUND(.Capacity.Ccr, 1) * Round.DROUND(.Capacity.cK4r, 100)), 1)
			.Capacity.Hco = RoundAce.RoundExtention(CInt(Round.DROUND(.Capacity.Cco, 1) * Round.DROUND(.Capacity.cK4o, 100)), 1)
			.Capacity.Hhr = RoundAce.RoundExtention(CInt(Round.DROUND(.Capacity.Chr, 1) * Round.DROUND(.Capacity.hK4r, 100)), 1)
			.Capacity.Hho = RoundAce.RoundExtention(CInt(Round.DROUND(.Capacity.Cho, 1) * Round.DROUND(.Capacity.hK4o, 100)), 1)
			
			'部屋条件も入れておく（とりあえず）
			
			'   	　　　   HC　
			
			'還気
			tx1 = .AirPicture.Airc(0).t
			tx2 = (.AirPicture.Airc(0).X)
			Call Aircd.CalxWB(tx1, tx2, HOSEIryu)
			.Capacity.tcDBr = tx1
			.Capacity.tcWBr = Round.AROUND(HOSEIryu, 10)
			'給気
			tx1 = .AirPicture.Airh(0).t
			tx2 = (.AirPicture.Airh(0).X)
			Call Aircd.CalxWB(tx1, tx2, HOSEIryu)
			.Capacity.thDBr = tx1
			.Capacity.thWBr = Round.AROUND(HOSEIryu, 10)
			'空還
			tx1 = .AirPicture.Airc(1).t
			tx2 = (.AirPicture.Airc(1).X)
			Call Aircd.CalxWB(tx1, tx2, HOSEIryu)
			.Capacity.tcDBo = tx1
			.Capacity.tcWBo = Round.AROUND(HOSEIryu, 10)
			'空給
			tx1 = .AirPicture.Airh(1).t
			tx2 = (.AirPicture.Airh(1).X)
			Call Aircd.CalxWB(tx1, tx2, HOSEIryu)
			.Capacity.thDBo = tx1
			.Capacity.thWBo = Round.AROUND(HOSEIryu, 10)
			
		End With
		
	End Sub
	
	'''''************************************************************************************
	''    Description:適用室の入れ替え - ROOMDATA
	'''''************************************************************************************
	Private Sub RoomSORT()
		
		'/*********************************/
		'/****  外気適用室のソートを行う **/
		'/*********************************/
		
		Dim RecNo As Short
		' The array holds keys for RoomBuf(1..RoomNum), so RoomNum must not exceed 1000.
		Dim rKey(1000) As String
		Dim rKey2 As String
		Dim wKey As String
		Dim WRoomRec As ROOMVENT
		Dim Step0 As Short
		Dim Count0 As Short
		Dim Max As Short
		'/****  ソート用ポインタの設定  ****/
		For RecNo = 1 To RoomNum
			'/****  キーとなる文字列を生成 ****/
			rKey2 = SelRoomSub.GetRoomSORTKey(RoomBuf(RecNo).Kai)
			' The key is the floor key followed by Kigou, and the rooms are ordered by plain
			' string comparison of these keys.
			rKey(RecNo) = rKey2 & RoomBuf(RecNo).Kigou
		Next RecNo
		'/****  ソート用ポインタを元にバブルソートを行う  ****/
		Max = RoomNum
' This is a comb sort with a gap that shrinks by 1.3, where gaps of 9 or 10 are raised to 11. For
' RoomNum = 20 the gaps run 15, 11, 8, 6, 4, 3, 2, 1, and the gap then stays at 1.
TOP:
		If Max > 1 Then
			Max = Int(Max / 1.3)
			If Max = 9 Or Max = 10 Then Max = 11
		Else
			Max = 1
		End If
		Count0 = 0
		For Step0 = 1 To (RoomNum - Max)
			' Equal keys are never swapped, but the gapped passes can still reorder rooms whose
			' keys are equal.
			If rKey(Step0) > rKey(Step0 + Max) Then
				WRoomRec = RoomBuf(Step0)
				RoomBuf(Step0) = RoomBuf(Step0 + Max)
				RoomBuf(Step0 + Max) = WRoomRec
				' The keys are swapped along with the records so that rKey stays aligned with
				' RoomBuf.
				wKey = rKey(Step0)
				rKey(Step0) = rKey(Step0 + Max)
				rKey(Step0 + Max) = wKey
				Count0 = 1
			End If
		Next Step0
		' The loop ends only after a pass at gap 1 makes no swap. When RoomNum is 0 or 1, the
		' first pass does nothing and the sort exits at once.
		If Count0 = 1 Or Max > 1 Then GoTo TOP
		
	End Sub
	
	'''''************************************************************************************
	''    Description:換気量求め直し
	'''''************************************************************************************
	Private Function getACUBasicCond() As Boolean
		Dim Vent As TypAcdcu.DCUInformRec1
		Dim dummy(1) As Single
		Dim ret As Boolean '返値
		
		'^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^
		Call AppMain.GBLDebugTrace.ZZEnt("getACUBasicCond")
		'^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^
		
		ret = False
		' Changes are made on Vent and assigned back to DCUDATA.Ventirate at the end. Kashikou and
		' KaisuSeigen are updated but never set the return flag.
		Vent = DCUDATA.Ventirate
		With Vent
			'内外気処理の場合は制御室が内気なので強制的に空調室に戻す
			If .Kashitsu <> (cboBasicKashitsu.SelectedIndex + 1) Then
				'風量変更フラグON
				ret = True
			End If
			'空調室
			.Kashitsu = CShort(cboBasicKashitsu.SelectedIndex + 1)
			'空調室の仮の冷房時顕熱比
			.Kashikou = CSng(Strf_.ChgVal((txtKashiKou.Text)))
			
			'冷房時の温湿度のトータルの差
			If Math.Abs(.t4c - CSng(txtt4c.Text)) > 0.05 Then ret = True
			' The tolerance test uses the raw text value, while the stored value is rounded; for
			' example, a stored 26.0 against the text "26.04" is not flagged as a change.
			' Non-numeric text makes CSng throw.
			If Math.Abs(.rh4c - CSng(txtRH4c.Text)) > 0.05 Then ret = True
			.t4c = Round.AROUND(CSng(txtt4c.Text), 10)
			.rh4c = Round.AROUND(CSng(txtRH4c.Text), 10)
			'台数制御の有・無・主・従
			.KaisuSeigen = CShort(chkKaisuSeigen.CheckState)
			
			'外気量制御の場合
			If .GaikiSeigyoCO2 <> chkGaikiSeigyoCO2.CheckState Then ret = True
			' CheckState is stored as 0 for unchecked, 1 for checked and 2 for indeterminate.
			.GaikiSeigyoCO2 = CShort(chkGaikiSeigyoCO2.CheckState)
			'需要家要求必要換気量
			If Math.Abs(.QoMINQo - CSng(txtQoMINQo.Text)) > 0.05 Then ret = True
			.QoMINQo = Round.AROUND(CSng(txtQoMINQo.Text), 10)
		End With
		' The return value is True when Kashitsu, t4c, rh4c, GaikiSeigyoCO2 or QoMINQo has
		' changed.
		DCUDATA.Ventirate = Vent
		
		Call AppMain.GBLDebugTrace.ZZExit("getACUBasicCond")
		Return ret
		
	End Function
	
End Class
