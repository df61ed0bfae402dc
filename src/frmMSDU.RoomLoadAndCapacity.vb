' Collects design loads for the rooms served by this system and turns air states and form inputs
' into equipment capacities. ReadHEYA reads the room (.ROM) and zone (.ZON) work files. For each
' qualifying room it fills RoomBuf(1..RoomNum) with peak loads, and it keeps system totals in
' RoomBuf(0) and qm. It then sets the system calculation type and calls RoomSORT to order the
' rooms by floor and symbol. getACUBasicCond copies the form's text and combo values into
' SDUDATA.Ventirate and SDUDATA.Capacity. ResetACU reads some of those values, such as Kashikou,
' QRA and cK4DRotor, together with the AirCond states to compute cooling, heating and
' humidification capacities.
Option Strict Off
Option Explicit On

Partial Friend Class frmMSDU
	Inherits System.Windows.Forms.Form

    Public WithEvents txtRH3c As System.Windows.Forms.TextBox
    Public WithEvents txtt3c As System.Windows.Forms.TextBox

    '----- 2019/12/27 外調機特例 修正
    Private Function ReadHEYA(ByRef EXV As Integer, ByRef CalSw As Short, ByRef LastCond As Short) As Short


        '----- DEBUG 2009/01/26 Arg: LastCondは No Use

        Dim ZON_FileNum, ROMint, zj As Short
        Dim zWork(10), K, KAI, i1, j As Integer
        Dim I, i2 As Short
        Dim n As Short
        Dim RoomCount As Short
        Dim bFoundCoolingLoad As Boolean
        Dim bFoundHeatingLoad As Boolean
        Dim bFoundOutdoorAir As Boolean

        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZEnt("ReadHEYA")
        ReadHEYA = 0                 'RBSP_Flag(0:OK)

        ' qm is cleared from index 0 and RoomBuf(0) is zeroed so that the running totals start
        ' fresh on every call. RoomBuf(0) is the totals row, not a room.
        For n = 0 To UBound(qm)
            qm(n) = 0
        Next n
        RoomBuf(0).ACV.qv = 0                    '換気風量[m2/h]
        RoomBuf(0).ACV.V1 = 0                    '換気風量[m3/h]
        RoomBuf(0).ACN.OA = 0                    'OA設備容量[W]
        RoomBuf(0).ACV.Qrc = 0                   '冷房室負荷kW]
        RoomBuf(0).ACV.dth = 0                   '暖冷房時間差[h]
        RoomBuf(0).ACV.Qrh = 0                   '暖房室負荷[kW]
        RoomBuf(0).ACV.Qr = 0                    '暖冷房室負荷[kW]
        CalSw = 0

        ' FileOpenMan returns a negative handle on failure, and the branches below test for that.
        ROMint = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)

        If ROMint < 0 Then
            ReadHEYA = -1        'DataFile Error
        Else

            ' The number of records is the file length divided by the fixed record length.
            RoomCount = LOF(ROMint) / typAcr.RoomConditionRecLength         '処理室数

            ZON_FileNum = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
            If ZON_FileNum < 0 Then             '544byte/Rec
                ReadHEYA = -1
            Else

                KAI = 0
                EXV = 0
                i2 = 0
                ' FileGet record numbers start at 1, so n runs over every room record.
                For n = 1 To RoomCount                   ' ファイルアクセス時間短縮

                    ROOMDATA.ROOM.Kai = ""
                    ROOMDATA.ROOM.Kigou = ""
                    ROOMDATA.ROOM.Meisyou = ""
                    FileGet(ROMint, ROOMDATA, n)

                    '---  SDU空調方式
                    If (ROOMDATA.Cond = 1 Or ROOMDATA.Cond = 3) And (mblIsSDUChildRoom(ROOMDATA.ACN.DiscrimNo)) Then
                        '-- 設計用室負荷
                        FileGet(ZON_FileNum, ROOMZONE, ROOMDATA.ZoneRecNo)
                        ' i2 counts only rooms that pass the filter (Cond 1 or 3 and an SDU child
                        ' room), so RoomBuf slots stay contiguous from 1 and slot 0 stays the
                        ' totals row.
                        i2 = i2 + 1

                        '-- CalcMAX用バッファへの登録
                        RoomBuf(i2).RoomRecNo = n
                        RoomBuf(i2).ZoneRecNo = ROOMDATA.ZoneRecNo
                        RoomBuf(i2).Kai = ROOMDATA.ROOM.Kai
                        RoomBuf(i2).Kigou = ROOMDATA.ROOM.Kigou
                        RoomBuf(i2).MENSEKI = ROOMDATA.ROOM.MENSEKI
                        RoomBuf(i2).Youseki = ROOMDATA.ROOM.Youseki
                        RoomBuf(i2).ACN = ROOMDATA.ACN
                        RoomBuf(i2).ACV = ROOMDATA.ACV(0)
                        RoomBuf(i2).RoomIn = ROOMDATA.RoomIn
                        ' Maps Calc 1..6 onto 1..3. For example, Calc 4 gives (3 Mod 3)+1 = 1,
                        ' Calc 5 gives 2 and Calc 6 gives 3.
                        RoomBuf(i2).KeisanKubun = (ROOMDATA.ACN.Calc - 1) Mod 3 + 1
                        If ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 5 Then     '----- 2015/01/08
                            ' zWork layout: slots 1-4 are cooling sensible loads for the 9, 12, 14
                            ' and 16 fields, slots 5-8 are the matching latent loads, and slots
                            ' 9-10 are heating sensible and latent. Calc 2 and 5 keep cooling
                            ' only.
                            zWork(1) = ROOMZONE.Zone(0).Qr.qcSH9
                            zWork(2) = ROOMZONE.Zone(0).Qr.qcSH12
                            zWork(3) = ROOMZONE.Zone(0).Qr.qcSH14
                            zWork(4) = ROOMZONE.Zone(0).Qr.qcSH16
                            zWork(5) = ROOMZONE.Zone(0).Qr.qcLH9
                            zWork(6) = ROOMZONE.Zone(0).Qr.qcLH12
                            zWork(7) = ROOMZONE.Zone(0).Qr.qcLH14
                            zWork(8) = ROOMZONE.Zone(0).Qr.qcLH16
                            zWork(9) = 0
                            zWork(10) = 0
                        ElseIf ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
                            ' Calc 3 and 6 keep heating only, so the cooling slots are zeroed.
                            zWork(1) = 0
                            zWork(2) = 0
                            zWork(3) = 0
                            zWork(4) = 0
                            zWork(5) = 0
                            zWork(6) = 0
                            zWork(7) = 0
                            zWork(8) = 0
                            zWork(9) = ROOMZONE.Zone(0).Qr.qhSH
                            zWork(10) = ROOMZONE.Zone(0).Qr.qhLH
                        Else
                            zWork(1) = ROOMZONE.Zone(0).Qr.qcSH9
                            zWork(2) = ROOMZONE.Zone(0).Qr.qcSH12
                            zWork(3) = ROOMZONE.Zone(0).Qr.qcSH14
                            zWork(4) = ROOMZONE.Zone(0).Qr.qcSH16
                            zWork(5) = ROOMZONE.Zone(0).Qr.qcLH9
                            zWork(6) = ROOMZONE.Zone(0).Qr.qcLH12
                            zWork(7) = ROOMZONE.Zone(0).Qr.qcLH14
                            zWork(8) = ROOMZONE.Zone(0).Qr.qcLH16
                            zWork(9) = ROOMZONE.Zone(0).Qr.qhSH
                            zWork(10) = ROOMZONE.Zone(0).Qr.qhLH
                        End If
                        ' ----- 2020/07/19
                        If (gblAce.GBL_KEITOU.Syukei <> 20103) And (Not typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU)) Then
                            '       ・建屋からの貫流熱、隙間風、日射熱は考慮しない。
                            '       ・建屋内を通過する外調機の負荷は考慮しない。
                            ' ----- 2020/07/19
                            ' ----- 2015/11/20
                            For I = 1 To 4
                                ' zWork, already holding zone 0, is passed to AddHuka for each of
                                ' zones 1 to 4.
                                AddHuka(ROOMZONE.Zone(I), zWork)
                            Next I
                            ' ----- 2015/11/20
                        End If  ' ----- 2015/01/08

                        ' Picks the time slot with the largest sensible plus latent cooling total,
                        ' and a tie keeps the earlier slot. For example, sensible 10,12,11,9 and
                        ' latent 3,2,5,4 give totals 13,14,16,13, so K=11, i1=5 and THc=16.
                        K = zWork(1)
                        i1 = zWork(5)
                        For I = 2 To 4
                            If K + i1 < zWork(I) + zWork(I + 4) Then
                                K = zWork(I)
                                i1 = zWork(I + 4)
                            End If
                        Next I

                        ' Adds every zWork slot into the system totals. UBound(qm) must not exceed
                        ' 10, the top index of zWork.
                        For I = 1 To UBound(qm)
                            qm(I) = qm(I) + zWork(I)
                        Next I

                        RoomBuf(i2).SHc = K
                        RoomBuf(i2).THc = K + i1
                        RoomBuf(i2).ShH = zWork(9)
                        RoomBuf(i2).THh = zWork(9) + zWork(10)
                        ' The room's OA capacity is kept per room in OAV and also summed into the
                        ' totals row.
                        j = RoomBuf(i2).ACN.OA        'ACN1 saisyo
                        '--------------------------------------------
                        RoomBuf(i2).OAV = j
                        RoomBuf(0).ACN.OA = RoomBuf(0).ACN.OA + j
                        EXV = EXV + ROOMDATA.VRM.Balance
                        zj = 0

                        RoomBuf(i2).ACV.VNum = zj
                        ' V1 is VNum times the room volume, passed through AROUND with factor 1,
                        ' and is then added to the system total.
                        RoomBuf(i2).ACV.V1 = Round.AROUND(RoomBuf(i2).ACV.VNum * ROOMDATA.ROOM.Youseki, 1)
                        RoomBuf(0).ACV.V1 = RoomBuf(0).ACV.V1 + RoomBuf(i2).ACV.V1

                        ' Calc 1, 2, 4 and 5 mark cooling as present, and Calc 1, 3, 4 and 6 mark
                        ' heating, so 1 and 4 count for both.
                        If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 5 Then
                            '--- 冷房積算
                            bFoundCoolingLoad = True

                        End If
                        If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 6 Then
                            bFoundHeatingLoad = True
                        End If

                        If Not bFoundOutdoorAir And gblAce.GBL_KEITOU.SenteiFlag = 0 And gblAce.GBL_KEITOU.Syukei Mod 100 <> 3 And Not typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU) And (ROOMDATA.ACN.ZenkoritsuS > 0 Or ROOMDATA.ACN.ZenkoritsuW > 0) Then
                            bFoundOutdoorAir = True
                        End If
                    End If
                Next n


                ' FileClose with no arguments closes every file opened with FileOpen. The handles
                ' are zeroed so that the closes after the If block are skipped.
                FileClose()
                ROMint = 0
                ZON_FileNum = 0
                ' Cooling only gives 2 and heating only gives 3. Both, or no qualifying room at
                ' all, gives 1.
                If bFoundCoolingLoad = True And bFoundHeatingLoad = False Then
                    gblAce.GBL_KEITOU.KeisanKubun = 2
                ElseIf bFoundCoolingLoad = False And bFoundHeatingLoad = True Then
                    gblAce.GBL_KEITOU.KeisanKubun = 3
                Else
                    gblAce.GBL_KEITOU.KeisanKubun = 1
                End If
                SDUDATA.Capacity.KeisanKubun = gblAce.GBL_KEITOU.KeisanKubun
                ' RoomNum must be set before RoomSORT, which sorts RoomBuf(1..RoomNum).
                RoomNum = i2
                Call RoomSORT()
            End If
        End If

        If ROMint > 0 Then FileClose(ROMint)
        If ZON_FileNum > 0 Then FileClose(ZON_FileNum)

        AppMain.GBLDebugTrace.ZZExit("ReadHEYA " & ReadHEYA)
        Exit Function

' The handler replaces the error text and closes any open handle. It then re-raises, so the caller
' receives the error and not the -2.
ErrorHandler:
        ReadHEYA = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
        If ROMint > 0 Then FileClose(ROMint)
        If ZON_FileNum > 0 Then FileClose(ZON_FileNum)
        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Function

    ''' <summary>
    ''' AirCond is indexed as (state point 1..10, season), with 1 for cooling and 2 for heating. It
    ''' is copied into the zero-based Airc and Airh arrays, so Airc(k) holds AirCond(k+1, 1).
    ''' </summary>
    Private Sub ResetACU(ByRef AirCond(,) As typAcu.AirState)
        Dim I As Short
        With SDUDATA
            .Ventirate.Hour = Maxqn
            For I = 1 To 10                 '顕熱負荷補正後環境条件設定
                .AirPicture.Airc(I - 1) = AirCond(I, 1)
            Next I

            For I = 1 To 10
                .AirPicture.Airh(I - 1) = AirCond(I, 2)
            Next I

            Dim t As Single, X As Single, h As Single
            Dim rc As Boolean
            ' CalxWB takes dry-bulb t and humidity ratio X and returns h. h is stored as the
            ' wet-bulb value after AROUND with factor 10, while the dry-bulb value is stored
            ' unrounded.
            t = .AirPicture.Airc(1).t : X = .AirPicture.Airc(1).X : rc = Aircd.CalxWB(t, X, h)
            .Capacity.tcDB = t : .Capacity.tcWB = Round.AROUND(h, 10)
            t = .AirPicture.Airh(1).t : X = .AirPicture.Airh(1).X : rc = Aircd.CalxWB(t, X, h)
            .Capacity.thDB = t : .Capacity.thWB = Round.AROUND(h, 10)
            t = .AirPicture.Airh(0).t : X = .AirPicture.Airh(0).X : rc = Aircd.CalxWB(t, X, h)
            .Capacity.thDBr = t : .Capacity.thWBr = Round.AROUND(h, 10)

            '------------------------------------------------------------------------------------------ ' ----- 2016/01/18
            .Capacity.tcDBDRotor = .AirPicture.Airc(3).t
            t = .AirPicture.Airc(3).t : X = .AirPicture.Airc(3).X : rc = Aircd.CalxWB(t, X, h)
            .Capacity.tcWBDRotor = Round.AROUND(h, 10)

            .Capacity.thDBDRotor = .AirPicture.Airh(3).t
            t = .AirPicture.Airh(3).t : X = .AirPicture.Airh(3).X : rc = Aircd.CalxWB(t, X, h)
            .Capacity.thWBDRotor = Round.AROUND(h, 10)
            ' ------------------------------- 2016/03/14
            .Capacity.thDBKashitu = .AirPicture.Airh(5).t
            t = .AirPicture.Airh(5).t : X = .AirPicture.Airh(5).X : rc = Aircd.CalxWB(t, X, h)
            .Capacity.thWBKashitu = Round.AROUND(h, 10)
            ' ------------------------------- 2016/03/14
            '--Calc熱量--
            Dim Q As Integer, dh1 As Single, dh2 As Single, KW As Single, KW2 As Double, dt As Single
            Dim Q2 As Integer
            ' qc = PVT_fsk1 × OAtot × (h at cooling point 2 − h at point 3). Each enthalpy and the
            ' difference are first rounded with AROUND factor 10.
            Q = SDUDATA.Ventirate.OAtot
            dh1 = Round.AROUND(AirCond(2, 1).h, 10.0#)
            dh2 = Round.AROUND(AirCond(3, 1).h, 10.0#)
            KW = Round.AROUND(dh1 - dh2, 10.0#)               'ACE.des(J16)  Rev.3.00    5行下と同じ計算
            KW2 = PVT_fsk1 * Q
            KW2 = KW2 * KW
            .Capacity.qc = Round.DROUND(KW2, 1)

            dh1 = Round.AROUND(AirCond(6, 1).h, 10.0#)
            dh2 = Round.AROUND(AirCond(1, 1).h, 10.0#)
            KW = Round.AROUND(dh1 - dh2, 10.0#)               'ACE.des(J17)  Rev.3.00   6行上と同じ計算
            Q2 = Round.DROUND((1 + .Ventirate.raitW) * Q, 1)
            '--- 外調機EXVによるOAV増減
            KW2 = PVT_fsk1 * .Ventirate.QRA
            KW2 = KW2 * KW
            .Capacity.qcr = Round.DROUND(KW2, 1)

            ' mCalcHr receives SDUDATA after qc and qcr have been set and before qh is computed.
            Call mCalcHr(SDUDATA)

            ' qh uses OAtot and the heating enthalpy rise from point 2 to point 3.
            dh1 = Round.AROUND(AirCond(3, 2).h, 10.0#)
            dh2 = Round.AROUND(AirCond(2, 2).h, 10.0#)
            KW = Round.AROUND(dh1 - dh2, 10.0#)               'ACE.des(J16) 10行上と同じ計算

            KW2 = PVT_fsk1 * Q
            KW2 = KW2 * KW
            .Capacity.qh = Round.DROUND(KW2, 1)

            '----------------------------------------------------------------
            '
            '----05/06/01    
            dt = AirCond(1, 2).X - AirCond(4, 2).X
            dt = Round.AROUND(dt, 10000)
            Dim ndt As Integer
            ndt = 1.2 * Q
            Dim Gs As Single
            Gs = ndt * dt
            Gs = Round.AROUND(Gs, 10)
            .Capacity.Gs = Gs
            Gs = Gs / .Ventirate.Kashikou
            .Capacity.GT = Round.AROUND(Gs, 10)

            '----- 2013/05/29 (Start) -------------
            Dim HumWork As Integer
            With .Capacity
                ' Each product is stored in an Integer and so is rounded to a whole number before
                ' RoundExtention. Hc comes from qc × cK4, Hcr from qcr × cK4r and Hh from qh ×
                ' hK4.
                HumWork = Round.DROUND(.qc, 1) * Round.DROUND(.cK4, 100)
                .Hc = RoundAce.RoundExtention(HumWork, 1)        '冷房加湿量[kg/h]
                HumWork = Round.DROUND(.qcr, 1) * Round.DROUND(.cK4r, 100)
                .Hcr = RoundAce.RoundExtention(HumWork, 1)       '冷房加湿量Rotor[kg h]
                HumWork = Round.DROUND(.qh, 1) * Round.DROUND(.hK4, 100)
                .Hh = RoundAce.RoundExtention(HumWork, 1)        '暖房加湿量[kg/h]
            End With
            '----- 2013/05/29 (End) -------------

            '----- 2011/06/10 S -----------------------------------------------------------
            Dim wx1, wx0, wx2, avj As Single
            ' avj is the fraction (X3−X4)/(X3−X5) of cooling humidity-ratio change. For example,
            ' 0.012, 0.010 and 0.008 give 0.5, so hatsugenC=50. With K41=0.8 and K51=0.6,
            ' KoritsuSLN is then about 66.7. This overwrites the KoritsuSLN that getACUBasicCond
            ' read from the label.
            wx0 = AirCond(3, 1).X                          '入口
            wx1 = AirCond(4, 1).X                          '出口
            wx2 = AirCond(5, 1).X                          '再熱器後   2011/11/29
            avj = (wx0 - wx1) / (wx0 - wx2)               '外調機EXV開度  Rev.3.00    

            .Ventirate.hatsugenC = Round.AROUND(avj * 100, 1)          'MCU制限時のファンース風機出力GEXV開度
            avj = .Ventirate.hatsugenC / 100
            Dim K41, K51 As Single
            K41 = .Capacity.cK4DRotor
            K51 = .Capacity.cK5DRotor
            .Capacity.KoritsuSLN = Round.AROUND(avj * K41 / K51 * 100, 1)                 ' ----- 2016/01/18
            '----- 2011/06/10 E  Rev.3.00    

        End With
    End Sub

    ''' <summary>
    ''' Comb sort of RoomBuf(1..RoomNum) on the sort key from GetRoomSORTKey(Kai) followed by Kigou.
    ''' WKKAI1 is sized 1000, so RoomNum must not exceed 1000.
    ''' </summary>
    Private Sub RoomSORT()

        Dim rb As ROOMVENT
        Dim I As Short
        Dim FF As Short
        Dim wk1 As String
        Dim KAIROY As String
        Dim WKKAI1(1000) As String

        For I = 1 To RoomNum

            KAIROY = SelRoomSub.GetRoomSORTKey(RoomBuf(I).Kai)

            WKKAI1(I) = KAIROY & RoomBuf(I).Kigou


        Next I

        Dim s As Short, j As Short, jmax As Short

        s = RoomNum
        Do
            ' The gap shrinks by a factor of 1.3, rounded down, and gaps of 9 or 10 become 11. For
            ' RoomNum 20 the gaps run 15, 11, 8, 6, 4, 3, 2, 1.
            If s <= 1 Then s = 1 Else s = Int(s / 1.3)
            If s = 9 Or s = 10 Then s = 11
            FF = 0
            jmax = RoomNum - s

            For I = 1 To jmax Step 1
                j = I + s
                ' Keys and records are swapped together so that WKKAI1(i) always describes
                ' RoomBuf(i).
                If WKKAI1(I) > WKKAI1(j) Then
                    rb = RoomBuf(I)
                    RoomBuf(I) = RoomBuf(j)
                    RoomBuf(j) = rb
                    wk1 = WKKAI1(I)
                    WKKAI1(I) = WKKAI1(j)
                    WKKAI1(j) = wk1
                    FF = 1
                End If

            Next I
        Loop While FF = 1 Or s > 1


    End Sub

    ''' <summary>
    ''' Fields are edited on local copies of Ventirate and Capacity, which are stored back into
    ''' SDUDATA after each group. Returns True only when the humidifier selection differs from the
    ''' stored Kashitsu. A CSng of non-numeric text raises, and that error is passed to the caller.
    ''' </summary>
    Private Function getACUBasicCond() As Boolean

        Dim IsChanged As Boolean
        Dim WPD As TypAcsdu.SDUInformRec1
        Dim PD As TypAcsdu.SDUInformRec2

        AppMain.GBLDebugTrace.ZZEnt("getACUBasicCond")

        Dim avj(1) As Single

        IsChanged = False
        WPD = SDUDATA.Ventirate
        PD = SDUDATA.Capacity

        ' SelectedIndex is zero-based, so the first item maps to 1 and no selection maps to 0.
        If Not (WPD.Kashitsu = cboBasicKashitsu.SelectedIndex + 1) Then
            IsChanged = True
        End If
        WPD.Kashitsu = cboBasicKashitsu.SelectedIndex + 1
        WPD.Kashikou = ChgVal(txtKashiKou.Text)
        WPD.t3c = Round.AROUND(CSng(txtt3c.Text), 10)
        WPD.rh3c = Round.AROUND(CSng(txtRH3c.Text), 10)
        ' Under Option Strict Off, these text-to-field assignments convert the text implicitly,
        ' without the rounding used on the neighbouring fields.
        WPD.qhlp = txtQhlp.Text
        WPD.Qp = txtQp.Text
        WPD.hatsugenC = txtHatsugenC.Text
        WPD.t3h = Round.AROUND(CSng(txtt3h.Text), 10)
        WPD.raitW = Round.AROUND(CSng(txtRaitW.Text), 10)
        WPD.hatsugenH = txtHatsugenH.Text
        WPD.QRA = txtQra.Text

        WPD.t6cDB = Round.AROUND(CSng(TxtOutOndo.Text), 10)           '冷却コイル入口乾球温度

        SDUDATA.Ventirate = WPD

        PD.KoritsuSL = Round.AROUND(CSng(TxtSennetsuC.Text), 100)            '顕熱回収効率
        PD.cK4DRotor = Round.AROUND(CSng(TxtK4C.Text), 100)           ' 2016/04/01
        PD.cK5DRotor = Round.AROUND(CSng(TxtK5C.Text), 100)
        PD.KoritsuWL = Round.AROUND(CSng(TxtSennetsuH.Text), 100)            '顕熱回収効率暖房
        PD.hK4DRotor = Round.AROUND(CSng(TxtK4H.Text), 100)           ' 2016/04/01
        PD.hK5DRotor = Round.AROUND(CSng(TxtK5H.Text), 100)
        ' KoritsuSLN is read from a label here, and ResetACU recomputes it from the air states.
        PD.KoritsuSLN = Round.AROUND(CSng(LblSennetsuC1.Text), 100)            '顕熱回収効率冷房（非外気）  '09/12/15
        PD.RegHkind = CmbReNetsu.SelectedIndex + 1                      '加熱の種類
        PD.RegHDB = Round.AROUND(CSng(TxtInOndo.Text), 10)               '乾球温度
        PD.RegHQ = (CSng(TxtRyuryo.Text))                       '流量           2015/08/20
        PD.RegHSteam = CSng(TxtJouki.Text) '循環蒸気量
        PD.RegHR = Round.AROUND(CSng(TxtNetsuryo.Text), 10)              '加熱量


        SDUDATA.Capacity = PD

        getACUBasicCond = IsChanged

        AppMain.GBLDebugTrace.ZZExit("getACUBasicCond")

    End Function

End Class
