' Computes per-room supply air volumes and the coil air-state points for one DCU unit, and runs
' the form's start-up sequence. Init_AceMUnt reads the correction tables, outdoor data, unit
' record and room conditions, then picks the peak-load index Maxqn from qm. It then calls
' recalcACU, CalAirCond, Santei and DispRefresh in that order. RoomBuf holds totals in slot 0 and
' rooms in slots 1 to RoomNum, and CaLRoomQ reads Maxqn and fills RoomBuf(0).ACV.Qr, which
' CalAirCond uses for its mixing volumes. FrmActivateFlag is set to 0 while controls are filled so
' that the change handlers exit early, then set back to 1.
Option Strict Off
Option Explicit On

Imports ACE_R3.Hcalen

Partial Friend Class frmMDCU
    Inherits System.Windows.Forms.Form

#Region "時別ルーピング"
	''****************************************************************
	''* レベル        : ★５
	''* 処理名         : 室吹き出し量と顕熱取り出し量･潜熱取り出し量
	''* 機能           : 室吹き出し量と顕熱取り出し量･潜熱取り出し量
	''*                   得られる
	'** 作成           : 83.08.01, 93.1.29
	'** 変更履歴       : 84.07.06
	'** 変更履歴       : 87.07.01 冷凍機対応
	'****************************************************************/
	Private Sub CaLRoomQ(ByRef DT As Single, ByRef CalSw As Short, ByRef DCUIDATA As TypAcdcu.DCUInformRec, Optional ByVal pblQdashS As Boolean = True)

		Dim N As Short                 '           ループカウンター
		Dim CHAR1 As Short
		Dim OTCHEK As Integer = 0
		Dim A As Single
		Dim Qnum As Integer
		Dim IQrc As Integer
		Dim IQr As Integer
		Dim iqrr As Integer
		Dim IQrhx As Integer

		GBLDebugTrace.ZZEnt("CaLRoomQ")

		' Slot 0 collects the sums over rooms 1 to RoomNum, so it must be cleared before the loop
		' adds into it.
		RoomBuf(0).ACV.qv = 0
		RoomBuf(0).ACV.Qrc = 0
		RoomBuf(0).ACV.Qrh = 0
		RoomBuf(0).ACV.Qr = 0
		RoomBuf(0).SHc = 0

		' CalSw is cleared here and set to 1 only by the reassignment block inside the loop.
		CalSw = 0   '送風量が変わった時にセットする
		For N = 1 To RoomNum   ' 室負荷処理のメインルーチン

			' For total code 20101 or KeisanKubun 3, no room gets a return-air volume. The test
			' reads the form-level DCUDATA, not the DCUIDATA parameter.
			If gblAce.GBL_KEITOU.Syukei = 20101 Or DCUDATA.Capacity.KeisanKubun = 3 Then    ''集計コードが 20101 (空調主機からの単位)
				RoomBuf(N).ACV.qv = 0
			Else
                ' A DT below 0.001 in magnitude would make the division by PVT_fsk2 × DT explode,
                ' so the volume is set to zero instead.
                If System.Math.Abs(DT) < 0.001 Then
                    RoomBuf(N).ACV.qv = 0
                Else
                    ' The ventilation share of the room's sensible load is OAV × (room dry bulb −
                    ' t4c) × PVT_fsk2, rounded to an integer. For example, OAV 100 and a 4-degree
                    ' difference give 400 × PVT_fsk2. OTCHEK sums these shares over all rooms for
                    ' the Qdash step below.
                    A = RoomBuf(N).OAV * (RoomBuf(N).RoomIn.RSDB - DCUIDATA.Ventirate.t4c) * PVT_fsk2
                    Qnum = CInt(Round.AROUND(A, 1))
                    OTCHEK = OTCHEK + Qnum

                    ' Only the sensible load left after the ventilation share is turned into a
                    ' volume; a zero or negative remainder gives qv = 0.
                    IQrc = RoomBuf(N).SHc - Qnum

                    If IQrc > 0 Then
                        A = IQrc / (PVT_fsk2 * DT)
                        iqrr = CInt(Round.AROUND(A, 1))
                    Else
                        iqrr = 0
                    End If

                    RoomBuf(N).ACV.qv = iqrr

                End If
			End If

            ' Every room is added to the total, including rooms whose qv was forced to zero.
            RoomBuf(0).ACV.qv = RoomBuf(0).ACV.qv + RoomBuf(N).ACV.qv

            ''    室負荷送風量
            If System.Math.Abs(DT) < 0.001 Then
                IQr = 0
            Else
                ' Unlike qv, IQr uses the full sensible load SHc, without subtracting ventilation.
                A = RoomBuf(N).SHc / (PVT_fsk2 * DT)
                IQr = CInt(Round.AROUND(A, 1))
            End If

            IQrhx = IQr
            CHAR1 = 1
            ' V1 acts as a floor for the room volume; when it wins, CHAR1 = 2 is stored in mq,
            ' otherwise mq is 1.
            If IQrhx < RoomBuf(N).ACV.V1 Then
                IQrhx = RoomBuf(N).ACV.V1
                CHAR1 = 2   ''V1が採用された事を記録する
            End If

            ' The trailing "Or 1" makes this test true, so the block runs for every room and CalSw
            ' always ends at 1 when RoomNum is at least 1.
            If RoomBuf(N).ACV.Qrc <> IQrhx Or RoomBuf(N).ACV.Qr <= 0 _
             Or typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU) = True Or 1 Then

                RoomBuf(N).ACV.Qrc = IQrhx

                ' A user input QrhInp replaces the computed volume only when InpFlag is nonzero
                ' and the input is not smaller. For example, IQrhx 500 with QrhInp 600 and InpFlag
                ' 1 gives Qrh 600; with InpFlag 0 it gives 500.
                If IQrhx > RoomBuf(N).QrhInp Or _
                     RoomBuf(N).InpFlag = 0 Then
                    RoomBuf(N).ACV.Qrh = IQrhx
                Else
                    RoomBuf(N).ACV.Qrh = RoomBuf(N).QrhInp
                End If
                ' Qr is Qrh passed through RoundAce.RoundExtention with argument 2, so Qr and Qrh
                ' can differ.
                RoomBuf(N).ACV.Qr = RoundAce.RoundExtention(RoomBuf(N).ACV.Qrh, 2)

                CalSw = 1    '送風量が変わった時にセットする

            End If

            RoomBuf(N).mq = CHAR1

            RoomBuf(0).ACV.Qrc = RoomBuf(0).ACV.Qrc + RoomBuf(N).ACV.Qrc
            RoomBuf(0).ACV.Qrh = RoomBuf(0).ACV.Qrh + RoomBuf(N).ACV.Qrh
            RoomBuf(0).ACV.Qr = RoomBuf(0).ACV.Qr + RoomBuf(N).ACV.Qr
            RoomBuf(0).SHc = RoomBuf(0).SHc + RoomBuf(N).SHc   'RoomBuf(N).SHcは各室の顕熱量

		Next N

        ' QRAtot receives the summed qv of all rooms.
        DCUIDATA.Ventirate.QRAtot = RoomBuf(0).ACV.qv

		' When pblQdashS is True, the summed room Qr in slot 0 is overwritten, so the total then
		' no longer equals the sum of the rooms.
		If pblQdashS = True Then

            ' Qdash is the peak-hour sensible load qm(Maxqn) minus the ventilation total, scaled
            ' by QoMINQo when CO2 control is on. For example, 5000 − 1000 × 0.5 = 4500.
            Dim Qdash As Integer = qm(Maxqn) - OTCHEK * IIf(DCUIDATA.Ventirate.GaikiSeigyoCO2 = 0, 1.0, DCUIDATA.Ventirate.QoMINQo)   ' CO2で制限している場合

            Dim TMP As Integer

            If Qdash > 0 Then
                ' DT is not tested here, unlike in the loop above.
                A = Qdash / (PVT_fsk2 * DT)
                TMP = CInt(Round.AROUND(A, 1))
            Else
                TMP = 0
            End If

            ' The total supply is the volume for Qdash plus the whole outdoor-air volume OAtot.
            Dim xxx As Integer = TMP + DCUIDATA.Ventirate.OAtot

            RoomBuf(0).ACV.Qr = xxx

        End If

		GBLDebugTrace.ZZExit("CaLRoomQ")

	End Sub
	''****************************************************************
	''* レベル        : ★５
	''* 処理名         : 外気混合・調湿処理
	''* パラメータ     : 外気率(%) (0-100)
	'** 作成           : 83.08.01, 93.01.29
	'** 変更履歴       : 89.06.22
	'****************************************************************/
	Private Sub CalGaikiKou(ByRef GAIKI As Integer, ByRef Kouritsu As Single, ByRef AirCond(,) As typAcu.AirState,
						ByRef kind As Short)
		Dim GAISU As Single    '* 外気の率 / 100  *'

		' Kouritsu is a percentage. Point 10 lies on the line from outdoor point 2 toward room
		' point 1; for example, Kouritsu 60, h2 80 and h1 50 give 80 − 0.6 × 30 = 62. With 0,
		' point 10 equals point 2.
		GAISU = Kouritsu / 100
		AirCond(10, kind).h = AirCond(2, kind).h - GAISU * (AirCond(2, kind).h - AirCond(1, kind).h)
		AirCond(10, kind).t = AirCond(2, kind).t - GAISU * (AirCond(2, kind).t - AirCond(1, kind).t)
		AirCond(10, kind).X = AirCond(2, kind).X - GAISU * (AirCond(2, kind).X - AirCond(1, kind).X)

	End Sub
	''****************************************************************
	''* レベル        : ★５
	'** 作成           : 93.01.29
	'** 変更履歴       : 89.06.26
	'****************************************************************/
	Private Function EDTACU1(ByRef DCUIDATA As TypAcdcu.DCUInformRec) As Short

		Dim Ret As Short
        Dim lXsa As Single
        Dim lErrMsg As String

		GBLDebugTrace.ZZEnt("EDTACU1")
		Ret = 0
		' The flag stays 0 while the tabs are redrawn, so control events raised during DispTab4
		' and DispTab5 are ignored until it returns to 1.
		FrmActivateFlag = 0
		lblErrMessage.Text = ""

		If gblAce.GBL_KEITOU.Syukei = 20101 Or DCUDATA.Capacity.KeisanKubun = 3 Then    ''集計コードが 20101 (空調主機からの単位)
			'冷凍機対応
		Else   ''全機種対象
			' lXsa comes from Aircd.CalDBXs at the coil outlet dry bulb SRDBc − dtcr. When the
			' outlet humidity SRXc − dxc exceeds it, a warning is shown, but Ret stays 0 and the
			' recalculation continues.
			Call Aircd.CalDBXs(SRDBc - dtcr, lXsa)
            If SRXc - dxc > lXsa Then
                Beep()
                lErrMsg = "送風量が少なすぎるためコイル出口状態点がＲＨ１００％を超えています。"
                lblErrMessage.Text = lErrMsg
            End If
        End If

        Call mCalcWaterO()
        Call mCalcWaterR()
        Call DispTab4(DCUIDATA)
        Call DispTab5(DCUIDATA)

        FrmActivateFlag = 1
        EDTACU1 = Ret
        GBLDebugTrace.ZZExit("EDTACU1 " & Ret)

    End Function
    ''****************************************************************
    ''* レベル         : ★５
    ''* 処理名         : 室条件を読み込み、空気状態点を計算する
    '** 作成           : 83.08.01, 93.01.27
    '** 変更履歴       : 89.09.04
    '****************************************************************/
    Private Sub CalAirCond(ByRef DCUIDATA As TypAcdcu.DCUInformRec,
                            ByRef AirCond(,) As typAcu.AirState,
                            ByRef AcuForm() As Short,
                            ByRef EXV As Integer)
        Dim tq0 As Integer           '* 外気量 *'
        Dim XGS2 As Double
        Dim XGS As Single
        Dim HGS As Single
        Dim GAIH As Single
        Dim I As Short
        Dim HOMMA As Single
        Dim GMASU As Single
        Dim DeltaX As Single
        Dim DXX As Single
        Dim XXX As Single

        Dim TEMP As Single
        Dim X(2), H(2), Q(2) As Single

        Dim TNASI As Single

        GBLDebugTrace.ZZEnt("CalAirCond")

        ' tq0, the unit's outdoor-air total, decides below whether mixing is computed at all.
        tq0 = DCUIDATA.Ventirate.OAtot
        ' AcuForm(1) is set to 1 at the end of the first block whether or not that block's
        ' calculations ran.
        AcuForm(1) = 0

        If gblAce.GBL_KEITOU.Syukei = 20101 Or DCUDATA.Capacity.KeisanKubun = 3 Then  ''集計コードが 20101 (空調主機からの単位)
            '冷凍機対応
        Else
            SRDBc = RoomBuf(1).RoomIn.RSDB
            SRXc = RoomBuf(1).RoomIn.RSX
            HOMMA = RoomBuf(1).RoomIn.rsh

            AirCond(1, 1).t = SRDBc
            AirCond(1, 1).X = SRXc
            AirCond(1, 1).h = HOMMA

            '設計用外気条件
            MaxEntalHour = 1
            ' Picks the hour with the highest outdoor enthalpy among the four design hours,
            ' breaking ties by the higher dry bulb. MaxEntalHour is 1-based while the soH and soDB
            ' arrays are 0-based. For example, soH 60, 65, 65, 62 with soDB 30, 31, 33, 32 selects
            ' hour 3.
            GAIH = Gbl_OND.Gbl_Mech_PlanCondMan.soH(MaxEntalHour - 1)

            For I = 2 To 4
                HGS = Gbl_OND.Gbl_Mech_PlanCondMan.soH(I - 1)
                If GAIH < HGS Or (GAIH = HGS And Gbl_OND.Gbl_Mech_PlanCondMan.soDB(MaxEntalHour - 1) < Gbl_OND.Gbl_Mech_PlanCondMan.soDB(I - 1)) Then
                    GAIH = HGS
                    MaxEntalHour = I
                End If
            Next I

            AirCond(2, 1).t = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(MaxEntalHour - 1)
            AirCond(2, 1).X = Gbl_OND.Gbl_Mech_PlanCondMan.soX(MaxEntalHour - 1)
            AirCond(2, 1).h = Gbl_OND.Gbl_Mech_PlanCondMan.soH(MaxEntalHour - 1)

            ' Point 3 takes the room humidity ratio, gets its dry bulb from CalxRHDB at 90 and
            ' that humidity, and has its enthalpy recomputed from both.
            Call Aircd.CalxRHDB(AirCond(1, 1).X, 90, XGS2)
            AirCond(3, 1).t = Round.DROUND(XGS2, 10)
            AirCond(3, 1).X = AirCond(1, 1).X
            Aircd.CalENTAL(AirCond(3, 1).t, AirCond(3, 1).X, TNASI)
            AirCond(3, 1).h = TNASI

            AirCond(4, 1).t = DCUIDATA.Ventirate.t4c
            Aircd.CalRHx(AirCond(4, 1).t, DCUIDATA.Ventirate.rh4c, AirCond(4, 1).X)
            Aircd.CalENTAL(AirCond(4, 1).t, AirCond(4, 1).X, AirCond(4, 1).h)
            ' With a percentage of 0, point 10 becomes a copy of outdoor point 2.
            Call CalGaikiKou(tq0, 0!, AirCond, 1)

            ' Without outdoor air the mixed point is the coil-outlet point 3, and dtcr is left
            ' unchanged.
            If (tq0 = 0) Then

                AirCond(5, 1).X = AirCond(3, 1).X
                AirCond(5, 1).h = AirCond(3, 1).h
                AirCond(5, 1).t = AirCond(3, 1).t

            Else
                ''混合空気
                TEMP = AirCond(3, 1).t   ''顕熱コイル出口空気温度
                X(1) = AirCond(3, 1).X
                H(1) = AirCond(3, 1).h
                ' The return part is the total supply Qr minus outdoor air. Streams go in indices
                ' 1 and 2, and the mixed state is read back from index 0.
                Q(1) = RoomBuf(0).ACV.Qr - tq0
                ' The enthalpy just copied into H(1) is recomputed from TEMP and X(1).
                Aircd.CalENTAL(TEMP, X(1), H(1))

                TEMP = AirCond(4, 1).t
                X(2) = AirCond(4, 1).X
                H(2) = AirCond(4, 1).h
                Q(2) = tq0
                Aircd.CalENTAL(TEMP, X(2), H(2))

                Aircd.AIRMIX(H, X, Q)

                AirCond(5, 1).X = X(0)
                AirCond(5, 1).h = H(0)
                Aircd.CalDB(AirCond(5, 1).X, AirCond(5, 1).h, TNASI)

                AirCond(5, 1).t = TNASI
                ' dtcr, the room dry bulb minus the mixed dry bulb, is what EDTACU1 later uses for
                ' its humidity check.
                dtcr = SRDBc - TNASI
            End If

            Dim FU As Single

            ' Point 6 sits FU = 2 degrees above the room dry bulb. Its humidity ratio is the mixed
            ' one plus XGS, which CalSHF returns from SHFc over that temperature span.
            FU = 2.0F
            Call Aircd.CalSHF(AirCond(5, 1).t, AirCond(5, 1).X, SHFc, AirCond(1, 1).t - AirCond(5, 1).t + FU, XGS)
            AirCond(6, 1).X = AirCond(5, 1).X + XGS
            AirCond(6, 1).t = AirCond(1, 1).t + FU
            Aircd.CalENTAL(AirCond(6, 1).t, AirCond(6, 1).X, AirCond(6, 1).h)
        End If

        AcuForm(1) = 1

        ' The second column is always computed, even when the first block was skipped.
        SRDBh = RoomBuf(1).RoomIn.RWDB
        SRXh = RoomBuf(1).RoomIn.RWX
        GMASU = RoomBuf(1).RoomIn.rwh

        AirCond(1, 2).t = SRDBh
        AirCond(1, 2).X = SRXh
        AirCond(1, 2).h = GMASU

        AirCond(9, 2).t = AirCond(1, 2).t
        AirCond(9, 2).X = AirCond(1, 2).X
        AirCond(9, 2).h = AirCond(1, 2).h

        AirCond(2, 2).t = Gbl_OND.Gbl_Mech_PlanCondMan.woDB
        AirCond(2, 2).X = Gbl_OND.Gbl_Mech_PlanCondMan.woX
        AirCond(2, 2).h = Gbl_OND.Gbl_Mech_PlanCondMan.woH

        ' Point 3 keeps the room humidity ratio and is dthr_dcu degrees warmer than the room.
        AirCond(3, 2).t = SRDBh + dthr_dcu
        AirCond(3, 2).X = AirCond(1, 2).X

        Aircd.CalENTAL(AirCond(3, 2).t, AirCond(3, 2).X, TNASI)
        AirCond(3, 2).h = TNASI

        Call CalGaikiKou(tq0, 0!, AirCond, 2)

        AirCond(4, 2).X = AirCond(2, 2).X

        ' With U = 0, DXX is zero and XXX equals the outdoor humidity ratio, so point 4 keeps the
        ' room enthalpy at the outdoor humidity ratio, and its dry bulb comes from CalDB.
        DeltaX = AirCond(1, 2).X - AirCond(4, 2).X
        U = 0
        DXX = U * DeltaX
        XXX = AirCond(1, 2).X - DeltaX
        HOMMA = AirCond(1, 2).h - DXX
        Aircd.CalDB(XXX, HOMMA, TEMP)

        AirCond(4, 2).h = HOMMA
        AirCond(4, 2).t = TEMP
        If (tq0 = 0) Then

            AirCond(5, 2).X = AirCond(3, 2).X
            AirCond(5, 2).h = AirCond(3, 2).h
            AirCond(5, 2).t = AirCond(3, 2).t

        Else   ''混合空気処理

            TEMP = AirCond(4, 2).t
            X(1) = AirCond(4, 2).X
            H(1) = AirCond(4, 2).h

            ' In this column outdoor air is stream 1 and return air stream 2, the reverse of the
            ' first column.
            Q(1) = tq0

            Aircd.CalENTAL(TEMP, X(1), H(1))

            TEMP = AirCond(3, 2).t
            X(2) = AirCond(3, 2).X
            H(2) = AirCond(3, 2).h
            Q(2) = RoomBuf(0).ACV.Qr - tq0

            Aircd.CalENTAL(TEMP, X(2), H(2))

            Aircd.AIRMIX(H, X, Q)

            AirCond(5, 2).X = X(0)
            AirCond(5, 2).h = H(0)

            Aircd.CalDB(AirCond(5, 2).X, AirCond(5, 2).h, TNASI)

            AirCond(5, 2).t = TNASI

        End If

        ' AcuForm(2) is the humidifier type plus one.
        AcuForm(2) = DCUIDATA.Ventirate.Kashitsu + 1

        GBLDebugTrace.ZZExit("CalAirCond")

    End Sub
    ''****************************************************************
    ''* レベル        : ★３
    ''* 機能           : Ｇ／Ｒが各々1台の時
    ''* 作成           : 060510
    ''****************************************************************/
    Public Sub AIRMIX_DCU(ByRef h() As Single, ByRef X() As Single, ByRef v() As Single)
        Dim h2, X2, V2 As Single

        ' Reverses a mix: from the mixed state 0 with volume v(0) and stream 2, it solves stream
        ' 1, since V2 + v(2) equals v(0). For example, v0 1000, v2 300, h0 50 and h2 40 give
        ' (50000 − 12000) / 700 ≈ 54.3.
        V2 = v(0) - v(2)
        ' Equal volumes leave nothing for stream 1, so h and X are returned as zero rather than
        ' dividing by zero.
        If V2 = 0 Then
            h2 = 0
            X2 = 0
        Else
            h2 = (h(0) * (V2 + v(2)) - h(2) * v(2)) / V2
            X2 = (X(0) * (V2 + v(2)) - X(2) * v(2)) / V2
        End If
        h(1) = h2
        X(1) = X2
        '
        v(1) = V2

    End Sub
    ''****************************************************************
    ''* レベル        : ★１
    ''* 処理名         : ゾーンの吹出量に加算
    ''* 機能           : ゾーンの吹出量に加算
    ''* 関連ファイル   : Edtzone
    ''* 入力変数       : Zone
    ''* 出力変数       : qmbuf
    ''****************************************************************/
    Private Sub AddHuka(ByRef Zone As typAcz.ZoneInfRec, ByRef qmbuf() As Integer)

        GBLDebugTrace.ZZEnt("AddHuka")

        ' Only zones with DirectNo above 0 and UseNo 0 are added. The caller must clear qmbuf
        ' first, because the values are accumulated into it.
        If Zone.DirectNo > 0 And Zone.UseNo = 0 Then
            ' Slots 1 to 4 take the four qcSH fields, slots 5 to 8 the matching qcLH fields, and
            ' slots 9 and 10 qhSH and qhLH.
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

        GBLDebugTrace.ZZExit("AddHuka")
    End Sub
    ''****************************************************************
    ''* レベル        : ★４
    ''* 処理名         : 基本条件の表示
    ''* 入力変数       : DCUIDATA
    ''****************************************************************/

    Private Sub DispBasicCond(ByRef DCUIDATA As TypAcdcu.DCUInformRec)
        Dim Ventirate As TypAcdcu.DCUInformRec1
        Dim qoa As Integer
        GBLDebugTrace.ZZEnt("DispBasicCond")
        ' The flag stays 0 while the controls are filled, so their change handlers return at once.
        FrmActivateFlag = 0

        Ventirate = DCUIDATA.Ventirate

        qoa = RoomBuf(0).ACV.Qr - Ventirate.OAtot

        lblOAR(0).Text = Ventirate.OAtot

        With cboBasicKashitsu
            .Items.Clear()
            .Items.Add("水気化式加湿")
            .Items.Add("水加圧噴霧加湿")
        End With
        ' Kashitsu is 1-based against the two list entries. The label keeps the value for the
        ' change handler to read.
        cboBasicKashitsu.SelectedIndex = Ventirate.Kashitsu - 1
        lblBasicKashitsuBak.Text = Ventirate.Kashitsu

        ' The strform arguments give the field width and decimal places of each text box.
        txtt4c.Text = Strf_.strform(Ventirate.t4c, 5, 1)
        txtRH4c.Text = Strf_.strform(Ventirate.rh4c, 4, 1)
        txtKashiKou.Text = Strf_.strform(Ventirate.Kashikou, 4, 2)

        lblMess(5).Text = "水気化式加湿=0.4, 水加圧噴霧加湿=0.4"

        FrmActivateFlag = 0
        chkKaisuSeigen.CheckState = Ventirate.KaisuSeigen
        chkGaikiSeigyoCO2.CheckState = Ventirate.GaikiSeigyoCO2
        txtQoMINQo.Text = Strf_.strform(Ventirate.QoMINQo, 3, 1)

        FrmActivateFlag = 1
        GBLDebugTrace.ZZExit("DispBasicCond")
    End Sub
#End Region

    ''****************************************************************
    ''* レベル        : ★２
    ''* 処理名         :　前処理
    ''* 作成           : 93.3.20
    ''* 変更履歴       : 89.03.28
    ''****************************************************************/
    Private Function Init_AceMUnt() As Short

        Init_AceMUnt = 0

        ' Any runtime error jumps to ErrorHandle, which sets −2 and raises the error again to the
        ' caller.
        On Error GoTo ErrorHandle

        Dim RetCode As Short
        Dim strPath As String
        Dim Ret As Short
        Dim I As Short
        Dim lh As Integer
        Dim msg As String
        Dim ERRCOD As Short

        GBLDebugTrace.ZZEnt("Init_AceMUnt")

        ''機器表に用いる日本語
        Kessen(1, 0) = "SENZUC1"
        Kessen(1, 1) = "6, 5, 1, 3, 1, 5, 3, 4, 2, 4, 5, 6"

        Kessen(9, 0) = "SENZUH1"
        Kessen(9, 1) = "6, 3, 1, 3, 1, 4, 2, 4"

        ' Row numbers match the AirCond point numbers used in CalAirCond; column 1 and column 2
        ' are the two state columns.
        TI(1, 1) = "室内空気"
        TI(2, 1) = "設計用外気"
        TI(3, 1) = "顕熱コイル出口空気"
        TI(4, 1) = "潜熱コイル出口空気"
        TI(5, 1) = "混合空気"
        TI(6, 1) = ""
        TI(7, 1) = ""
        TI(8, 1) = ""
        TI(9, 1) = ""
        TI(10, 1) = "全熱交換器出口空気"

        TI(1, 2) = "室内空気"
        TI(2, 2) = "設計用外気"
        TI(3, 2) = "顕熱コイル出口空気"
        TI(4, 2) = "潜熱コイル出口空気"
        TI(5, 2) = "混合空気"
        TI(6, 2) = ""
        TI(7, 2) = ""
        TI(8, 2) = ""
        TI(9, 2) = "潜熱コイル加湿出口"
        TI(10, 2) = "全熱交換器出口空気"

        Ret = SelectACUSub.Read_ACU_AirRevise()
        ' Each read step reports failure as a negative value, which becomes the result before
        ' jumping to L_EXIT.
        If Ret < 0 Then Init_AceMUnt = Ret : GoTo L_EXIT

        Ret = SelectACCSub.Read_ACC_AirRev()
        If Ret < 0 Then Init_AceMUnt = Ret : GoTo L_EXIT


        FILOND.ONDGET()

        ' The spreads are initialized before any data is read into them.
        Call Init_spdSoufuu()           ' スプレッドの初期化
        Call Init_spdAirCond()          ' 外気データの初期化
        Ret = ReadDCUrec(DCUDATA, DCUREC, RetCode)     ''　空調機データ読み込み
        ' −−−−−−−−−−−−−−−−−−
        If Ret < 0 Then Init_AceMUnt = Ret : GoTo L_EXIT
        ' −−−−−−−−−−−−−−−−−−

        If GBL_KEITOU.RoomNum = 0 Then
            ' With no rooms, the unit record DCUREC in the work file is reset and written back.
            ' The function returns −1 if the file cannot be opened and 0 otherwise.
            msg = "系統に所属する室がありませんので" & vbCr _
             & "空調機の算定ができません。"
            MsgBox(msg, MsgBoxStyle.Exclamation, My.Application.Info.ProductName)

            strPath = GBL_WorkingDirectory & ".DCU"
            ERRCOD = FILOPEN.FileOpenMan(strPath, "RAND_W", TypAcdcu.DCUInformRecLength)
            If ERRCOD < 0 Then
                Init_AceMUnt = -1
            Else
                SelectDCUSub.IinitDCUDATA(DCUDATA)
                FilePut(ERRCOD, DCUDATA, DCUREC)
                FileClose(ERRCOD)
                ' Zeroing ERRCOD stops L_EXIT from closing the file a second time.
                ERRCOD = 0
            End If

            GoTo L_EXIT

        End If

        Ret = ReadHEYA(EXV, CalSw, RetCode)      ''室条件読み込み
        ' −−−−−−−−−−−−−−−−−−
        If Ret < 0 Then Init_AceMUnt = Ret : GoTo L_EXIT
        ' −−−−−−−−−−−−−−−−−−

        DCUDATA.Ventirate.OAtot = RoomBuf(0).ACN.OA

        ''最大負荷の時間帯を求める
        sh = qm(1)
        DB = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(0)
        Maxqn = 1
        lh = qm(5)

        For I = 1 To 4
            If sh + lh < qm(I) + qm(I + 4) Or _
            (sh + lh = qm(I) + qm(I + 4) And DB < Gbl_OND.Gbl_Mech_PlanCondMan.soDB(I - 1)) Then
                sh = qm(I)
                lh = qm(I + 4)
                DB = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(I - 1)
                Maxqn = I
            End If
        Next
        ''maxqn は 最大負荷時間帯の Index (１～４)

        SHc = sh
        THc = sh + lh

        ' Cdt is cleared before recalcACU, and CalAirCond runs after it because it reads the
        ' totals in RoomBuf(0).
        DCUDATA.AirPicture.Cdt = 0
        Call recalcACU()
        Call CalAirCond(DCUDATA, AirCond, AcuForm, EXV)

        Ret = Santei()                                ' 能力算定
        ' −−−−−−−−−−−−−−−−−−
        If Ret < 0 Then Init_AceMUnt = Ret : GoTo L_EXIT
        ' −−−−−−−−−−−−−−−−−−
        PVT_OutKind = 1

        ' DispRefresh runs only when the flag is not already 1.
        If FrmActivateFlag <> 1 Then
            Ret = DispRefresh(1)
            If Ret < 0 Then Init_AceMUnt = Ret : GoTo L_EXIT
        End If

L_EXIT:
        ' The file handle is closed on every path that reaches L_EXIT while still holding one.
        If ERRCOD > 0 Then FileClose(ERRCOD)
        GBLDebugTrace.ZZExit("Init_AceMUnt " & Init_AceMUnt)
        Exit Function

ErrorHandle: '上層でエラー表示するのでここでは不要
        Init_AceMUnt = -2

        ' The message is rewritten for the work file before the error is raised again, so the
        ' caller shows it.
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACU")
        If ERRCOD > 0 Then FileClose(ERRCOD)
        Err.Raise(Err.Number, Err.Source, Err.Description)

        frmACE.MDIEnabled = True
        Exit Function

    End Function

    ''****************************************************************
    ''* レベル        : ★３
    ''* 処理名         : 「空調熱量計算書」の　スプレッドの　初期化
    ''* 作成           : 97.04.05
    ''****************************************************************/
    Private Sub Init_spdSoufuu()

        GBLDebugTrace.ZZEnt("Init_spdSoufuu")

        '入力スプレッドのセルのプロテクト指定を行う
        spdSoufuu_Sheet1.Cells(0, 0, spdSoufuu_Sheet1.RowCount - 1, 10).Locked = True
        spdTitle_Sheet1.Cells(0, 0, 0, 10).BackColor = System.Drawing.SystemColors.Control

        spdTitle_Sheet1.Cells(0, 2).Text = "必要還気量"

        '入力できるセルを指定
        spdSoufuu_Sheet1.Cells(0, 7, spdSoufuu_Sheet1.RowCount - 1, 8).Locked = False      '天井高
        spdSoufuu.TabStop = True
        spdSoufuu_Sheet1.Cells(0, 10, spdSoufuu_Sheet1.RowCount - 1, 10).Locked = False     '許容温度差=Dt
        spdSoufuu.TabStop = True

        ' The TabStop settings above are overridden; the spread ends with TabStop False.
        spdSoufuu.TabStop = False
        spdSoufuu_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
        spdSoufuuKei_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
        ' The totals sheet's row header spans the first two columns of the main sheet so that
        ' their columns line up.
        spdSoufuuKei_Sheet1.RowHeader.Columns(0).Width = spdSoufuu_Sheet1.ColumnHeader.Columns(0).Width + spdSoufuu_Sheet1.ColumnHeader.Columns(1).Width


        GBLDebugTrace.ZZExit("Init_spdSoufuu")

    End Sub

    Private Sub cboBasicKashitsu_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboBasicKashitsu.SelectedIndexChanged

        Dim OldKind, Kind As Short

        ' Returns while the form fills the combo box itself, so the rebuild in DispBasicCond
        ' triggers nothing.
        If FrmActivateFlag <> 1 Then Exit Sub

        On Error GoTo ErrorHandle

        GBLDebugTrace.ZZStart("frmMACU:cboBasicKashitsu_Click")

        OldKind = CShort(lblBasicKashitsuBak.Text)
        Kind = cboBasicKashitsu.SelectedIndex + 1

        lblBasicKashitsuBak.Text = Kind
        ' Both humidifier types get the same coefficient, 0.40, which is then parsed into
        ' Kashikou.
        If Kind = 1 Then  '水気化式加湿
            txtKashiKou.Text = "0.40"
        Else    '水加圧噴霧加湿
            txtKashiKou.Text = "0.40"
        End If
        DCUDATA.Ventirate.Kashikou = Strf_.ChgVal(txtKashiKou.Text)

        SenzSDrawFlag = False

        Exit Sub

ErrorHandle:
        GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled = True
    End Sub


    Private Sub chkKaisuSeigen_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkKaisuSeigen.CheckStateChanged
        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZStart("frmMACU:chkKaisuSeigen_Click")
        ' The flag test runs after ZZStart, so a trace entry is written even when the event is
        ' ignored.
        If FrmActivateFlag <> 1 Then Exit Sub
        DCUDATA.Ventirate.KaisuSeigen = chkKaisuSeigen.CheckState

        ' The new setting is applied by rerunning the whole start-up sequence; its return code is
        ' not checked.
        Init_AceMUnt()

        Exit Sub

ErrorHandle:
        GBLDebugTrace.TraceBack()

    End Sub


End Class
