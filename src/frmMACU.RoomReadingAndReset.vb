' Reads the matching rooms and their zone loads from the .ROM and .ZON working files into RoomBuf,
' sizes each room's ventilation, and derives air-handling capacities and basic conditions for
' ACUDATA. ReadHEYA fills RoomBuf(1..NF), using RoomBuf(0) as the running totals row along with
' the shared qm and qmg arrays. It sets RoomNum and then calls RoomSORT, which orders RoomBuf by
' floor and room code. ResetACU copies the air states into ACUDATA and turns enthalpy and humidity
' differences into capacities, scaled by RoomBuf(0).ACV.Qr. getACUBasicCond writes form input into
' ACUDATA.Ventirate and reports whether a setting that affects the calculation changed.
Option Strict Off
Option Explicit On
Partial Friend Class frmMACU
    Inherits System.Windows.Forms.Form
#Region "フォーム変数"

#End Region

#Region "リソースから"

#End Region

#Region "空調空間属性ファイルの読込"

    ''' <summary>
    ''' Returns 0 on success and -1 if either working file cannot be opened. On a runtime error it
    ''' sets -2 and re-raises to the caller. EXV is rebuilt as the sum of VRM.Balance over the kept
    ''' rooms, and CalSw is reset to 0.
    ''' </summary>
    Private Function ReadHEYA(ByRef EXV As Integer, ByRef CalSw As Short, ByRef LastCond As Short) As Short
        Dim D() As Integer
        ' D(1..4) take the qcSH9/12/14/16 values, D(5..8) the qcLH values for the same hours, D(9)
        ' qhSH and D(10) qhLH. Index 0 is not used.
        ReDim D(10)
        Dim FP As Short
        Dim FP_ZON As Short
        Dim VRF As Boolean
        Dim fXF As Boolean ' 前処理負荷計算をしたフラグ
        Dim F_DGLH As Boolean
        Dim N As Short
        Dim I As Integer
        Dim J As Integer
        Dim V As Integer
        Dim KN As Short
        Dim RN As Short
        Dim KH As Short
        Dim RNMX As Short
        Dim NF As Short


        On Error GoTo Err

        Call GBLDebugTrace.ZZEnt("ReadHEYA")

        ReadHEYA = 0

        ' qm and qmg are cleared first so that a repeated read does not add the loads in twice.
        For KN = 0 To UBound(qm)
            qm(KN) = 0
        Next KN
        For KN = 0 To UBound(qmg)
            qmg(KN) = 0
        Next KN
        RoomBuf(0).ACV.qv = 0
        RoomBuf(0).ACV.V1 = 0
        RoomBuf(0).ACN.OA = 0
        RoomBuf(0).ACV.Qrc = 0
        RoomBuf(0).ACV.dth = 0
        RoomBuf(0).ACV.Qrh = 0
        RoomBuf(0).ACV.Qr = 0
        CalSw = 0
        FP = FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
        If FP < 0 Then
            ReadHEYA = -1
        Else
            ' The record count is the file length divided by the fixed record length. For example,
            ' a file holding ten records' worth of bytes gives RNMX = 10.
            RNMX = CShort(LOF(FP) / typAcr.RoomConditionRecLength)
            FP_ZON = FileOpenMan(GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
            If FP_ZON < 0 Then
                ReadHEYA = -1
            Else
                F_DGLH = False
                I = 0
                EXV = 0
                NF = 0
                For RN = 1 To RNMX
                    With ROOMDATA
                        .ROOM.Kai = ""
                        .ROOM.Kigou = ""
                        .ROOM.Meisyou = ""
                    End With
                    FileGet(FP, ROOMDATA, RN)
                    ' A room is kept only when Cond is 1 or 3 and either its DiscrimNo or its
                    ' DiscrimNoM equals the current system's DiscrimNo.
                    If ((ROOMDATA.Cond = 1) Or (ROOMDATA.Cond = 3)) And ((ROOMDATA.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo) Or (ROOMDATA.ACN.DiscrimNoM = GBL_KEITOU.DiscrimNo)) Then
                        With ROOMZONE
                            FileGet(FP_ZON, ROOMZONE, ROOMDATA.ZoneRecNo)
                        End With
                        NF = NF + 1
                        RoomBuf(NF).RoomRecNo = RN
                        RoomBuf(NF).ZoneRecNo = ROOMDATA.ZoneRecNo
                        RoomBuf(NF).Kai = ROOMDATA.ROOM.Kai
                        RoomBuf(NF).Kigou = ROOMDATA.ROOM.Kigou
                        RoomBuf(NF).MENSEKI = ROOMDATA.ROOM.MENSEKI
                        RoomBuf(NF).Youseki = ROOMDATA.ROOM.Youseki
                        RoomBuf(NF).ACN = ROOMDATA.ACN
                        RoomBuf(NF).ACV = ROOMDATA.ACV(0)
                        RoomBuf(NF).RoomIn = ROOMDATA.RoomIn
                        ' Folds Calc 1..6 onto 1..3. For example, Calc 5 gives ((5-1) Mod 3)+1 =
                        ' 2, and Calc 4 gives 1.
                        RoomBuf(NF).KeisanKubun = ((ROOMDATA.ACN.Calc - 1) Mod 3) + 1
                        ' When the thousands digit is 4 for both the system and the room's
                        ' DiscrimNoM, loads come from Zone(1). They are zero if Zone(1).DirectNo
                        ' is -1 or less.
                        If GBL_KEITOU.DiscrimNo \ 1000 = 4 And ROOMDATA.ACN.DiscrimNoM \ 1000 = 4 Then
                            'FACへ変更
                            If ROOMZONE.Zone(1).DirectNo > -1 Then
                                D(1) = ROOMZONE.Zone(1).Qr.qcSH9
                                D(2) = ROOMZONE.Zone(1).Qr.qcSH12
                                D(3) = ROOMZONE.Zone(1).Qr.qcSH14
                                D(4) = ROOMZONE.Zone(1).Qr.qcSH16
                                D(5) = ROOMZONE.Zone(1).Qr.qcLH9
                                D(6) = ROOMZONE.Zone(1).Qr.qcLH12
                                D(7) = ROOMZONE.Zone(1).Qr.qcLH14
                                D(8) = ROOMZONE.Zone(1).Qr.qcLH16
                                D(9) = ROOMZONE.Zone(1).Qr.qhSH
                                D(10) = ROOMZONE.Zone(1).Qr.qhLH
                            Else
                                For KN = 1 To UBound(D)
                                    D(KN) = 0
                                Next KN
                            End If
                        ElseIf GBL_KEITOU.Syukei = 20103 Or gblIsPacGaichoKi(GBL_KEITOU) Then
                            ' パッケージ型は全負荷合算(FAC.Zone(0)に入っている)
                            For KN = 1 To UBound(D)
                                D(KN) = 0
                            Next KN
                        ElseIf ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 5 Then
                            With ROOMZONE
                                D(1) = .Zone(0).Qr.qcSH9
                                D(2) = .Zone(0).Qr.qcSH12
                                D(3) = .Zone(0).Qr.qcSH14
                                D(4) = .Zone(0).Qr.qcSH16
                                D(5) = .Zone(0).Qr.qcLH9
                                D(6) = .Zone(0).Qr.qcLH12
                                D(7) = .Zone(0).Qr.qcLH14
                                D(8) = .Zone(0).Qr.qcLH16
                                D(9) = 0
                                D(10) = 0
                            End With
                        ElseIf ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
                            With ROOMZONE
                                D(1) = 0
                                D(2) = 0
                                D(3) = 0
                                D(4) = 0
                                D(5) = 0
                                D(6) = 0
                                D(7) = 0
                                D(8) = 0
                                D(9) = .Zone(0).Qr.qhSH
                                D(10) = .Zone(0).Qr.qhLH
                            End With
                        Else
                            With ROOMZONE
                                D(1) = .Zone(0).Qr.qcSH9
                                D(2) = .Zone(0).Qr.qcSH12
                                D(3) = .Zone(0).Qr.qcSH14
                                D(4) = .Zone(0).Qr.qcSH16
                                D(5) = .Zone(0).Qr.qcLH9
                                D(6) = .Zone(0).Qr.qcLH12
                                D(7) = .Zone(0).Qr.qcLH14
                                D(8) = .Zone(0).Qr.qcLH16
                                D(9) = .Zone(0).Qr.qhSH
                                D(10) = .Zone(0).Qr.qhLH
                            End With
                        End If
                        'ＩＵＦまたは必修フラグ=１\３はパッケージ型全ゾーンと算出時間帯の最大負荷をもつゾーンのみ加算対象
                        If Not (GBL_KEITOU.Syukei = 20103) And Not gblIsPacGaichoKi(GBL_KEITOU) Then
                            For KN = 1 To 4
                                AddHuka(ROOMZONE.Zone(KN), D)
                            Next KN
                        End If
                        ' Picks the hour with the largest cooling total D(k)+D(k+4); on a tie the
                        ' earlier hour wins because the test is strict. Example:
                        ' D(1..4)=100,200,150,0 and D(5..8)=50,10,100,0 give totals 150,210,250,0,
                        ' so J=150 and V=100.
                        J = D(1)
                        V = D(5)
                        For KN = 2 To 4
                            If J + V < D(KN) + D(KN + 4) Then
                                J = D(KN)
                                V = D(KN + 4)
                            End If
                        Next KN
                        ' qm adds all slots for every hour, not only the peak hour. UBound(qm)
                        ' must not exceed 10, the top index of D.
                        For KN = 1 To UBound(qm)
                            qm(KN) = qm(KN) + D(KN)
                        Next KN
                        ' The peak-hour part and the peak total go into SHc/THc, and the heating
                        ' parts into ShH/THh.
                        RoomBuf(NF).SHc = J
                        RoomBuf(NF).THc = J + V
                        RoomBuf(NF).ShH = D(9)
                        RoomBuf(NF).THh = D(9) + D(10)
                        ' Outdoor air is scaled by the share of room area that the zone covers.
                        ' Example: OA 300, zone area 40, MENSEKI 100 gives 120. A zero MENSEKI
                        ' cannot be divided by here.
                        If GBL_KEITOU.DiscrimNo \ 1000 = 4 And ROOMDATA.ACN.DiscrimNo \ 1000 = 4 Then
                            'FACへ変更
                            RoomBuf(NF).ACN.OA = RoomBuf(NF).ACN.OA * (ROOMZONE.Zone(0).Area / RoomBuf(NF).MENSEKI)
                        ElseIf GBL_KEITOU.DiscrimNo \ 1000 = 4 And ROOMDATA.ACN.DiscrimNoM \ 1000 = 4 And ROOMZONE.Zone(1).DirectNo > 0 Then
                            RoomBuf(NF).ACN.OA = RoomBuf(NF).ACN.OA * (ROOMZONE.Zone(1).Area / RoomBuf(NF).MENSEKI)
                        ElseIf ROOMDATA.ACN.DiscrimNoM \ 1000 = 4 Then
                            RoomBuf(NF).ACN.OA = RoomBuf(NF).ACN.OA * (ROOMZONE.Zone(0).Area / RoomBuf(NF).MENSEKI)
                        End If
                        ' Assigning to Integer V rounds the scaled OA before it is stored and
                        ' totalled in RoomBuf(0).
                        V = RoomBuf(NF).ACN.OA
                        RoomBuf(NF).OAV = V
                        RoomBuf(0).ACN.OA = RoomBuf(0).ACN.OA + V
                        ' mCalcGaikiFuka accumulates into qmg, and it is not run in SDU mode.
                        If Not gblIsSDU Then Call mCalcGaikiFuka(ROOMDATA, qmg)
                        EXV = EXV + ROOMDATA.VRM.Balance
                        ' The air-change count KH is 0 when Syukei Mod 100 is 3 or the system is
                        ' the package type; otherwise it is 5.
                        If GBL_KEITOU.Syukei Mod 100 = 3 Or gblIsPacGaichoKi(GBL_KEITOU) Then
                            KH = 0
                        Else
                            KH = 5
                            For N = 1 To 4
                                If ROOMZONE.Zone(N).DirectNo > 0 Then
                                    I = ROOMZONE.Zone(N).Qr.qcSH9 + ROOMZONE.Zone(N).Qr.qcSH12 + ROOMZONE.Zone(N).Qr.qcSH14 + ROOMZONE.Zone(N).Qr.qcSH16
                                    I = I + ROOMZONE.Zone(N).Qr.qcLH9 + ROOMZONE.Zone(N).Qr.qcLH12 + ROOMZONE.Zone(N).Qr.qcLH14 + ROOMZONE.Zone(N).Qr.qcLH16 + ROOMZONE.Zone(N).Qr.qhSH + ROOMZONE.Zone(N).Qr.qhLH
                                    If I > 0 Then
                                        KH = 5
                                        Exit For
                                    End If
                                End If
                            Next
                        End If
                        ' Before the form is activated the stored KaisuSeigen setting decides;
                        ' afterwards the checkbox does. Either way, a set flag forces KH to 0.
                        If FrmActivateFlag = 0 Then
                            If ACUDATA.Ventirate.KaisuSeigen = 1 Then
                                KH = 0
                            End If
                        Else
                            If Me.chkKaisuSeigen.CheckState = System.Windows.Forms.CheckState.Checked Then
                                KH = 0
                            End If
                        End If
                        RoomBuf(NF).ACV.VNum = KH
                        ' Ventilation volume is VNum times room volume, rounded by Round.AROUND
                        ' with unit 1. For example, 5 × 120.4 = 602.
                        RoomBuf(NF).ACV.V1 = Round.AROUND(RoomBuf(NF).ACV.VNum * ROOMDATA.ROOM.Youseki, 1.0#)
                        RoomBuf(0).ACV.V1 = RoomBuf(0).ACV.V1 + RoomBuf(NF).ACV.V1

                        ' VRF and F_DGLH latch True over all rooms, and Calc 1 or 4 sets both.
                        ' They decide the system's KeisanKubun after the loop.
                        If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 5 Then VRF = True
                        If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 6 Then F_DGLH = True
                        ' fXF makes only the first qualifying room's efficiencies reach
                        ' ACUDATA.Ventirate.
                        If Not fXF Then
                            If GBL_KEITOU.SenteiFlag = 0 And (GBL_KEITOU.Syukei Mod 100 <> 3 And Not gblIsPacGaichoKi(GBL_KEITOU)) Then
                                'パッケージ型でなければ
                                If ROOMDATA.ACN.ZenkoritsuS > 0 Or ROOMDATA.ACN.ZenkoritsuW > 0 Then
                                    ACUDATA.Ventirate.KouritsuC = ROOMDATA.ACN.ZenkoritsuS
                                    ACUDATA.Ventirate.KouritsuH = ROOMDATA.ACN.ZenkoritsuW
                                    If gblIsSDU Then
                                        'SDUである場合、SDU計算結果の室外機効率を参照する
                                        ACUDATA.Ventirate.KouritsuC = 0
                                        ACUDATA.Ventirate.KouritsuH = 0
                                    End If
                                    fXF = True
                                End If
                            End If
                        End If
                    End If
                Next RN
                ' FileClose with no arguments closes every open file. FP and FP_ZON are then
                ' zeroed so the exit path does not close them again.
                FileClose()
                FP = 0
                FP_ZON = 0
                ' Only VRF gives 2 and only F_DGLH gives 3. Both or neither, including no matching
                ' room at all, gives 1.
                If VRF And Not F_DGLH Then
                    GBL_KEITOU.KeisanKubun = 2
                ElseIf Not VRF And F_DGLH Then
                    GBL_KEITOU.KeisanKubun = 3
                Else
                    GBL_KEITOU.KeisanKubun = 1
                End If
                ACUDATA.Capacity.KeisanKubun = GBL_KEITOU.KeisanKubun
                ' Calculation type 3 fixes the coil count at 4.
                If ACUDATA.Capacity.KeisanKubun = 3 Then
                    ACUDATA.Capacity.CoilNum = 4
                End If
                ' RoomSORT reads RoomNum, so it must be set before the call.
                RoomNum = NF
                RoomSORT()
            End If
        End If
        GoTo Exit_ReadHEYA
' After Err.Raise control leaves the function, so the ZZExit trace below is not logged on the
' error path.
Err:
        ReadHEYA = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")  'ファイルのERR：57とメモリのERR：7を判別するため
        If FP > 0 Then FileClose(FP)
        If FP_ZON > 0 Then FileClose(FP_ZON)
        Err.Raise(Err.Number, Err.Source, Err.Description)
Exit_ReadHEYA:
        If FP > 0 Then FileClose(FP)
        If FP_ZON > 0 Then FileClose(FP_ZON)
        Call GBLDebugTrace.ZZExit("ReadHEYA " & ReadHEYA)
    End Function
#End Region

#Region "ACUデータのリセット"
    ''' <summary>
    ''' AirCond is indexed (point 1..10, 1 for cooling or 2 for heating) and is copied into the
    ''' zero-based AirC/AirH arrays, so point i lands at index i-1.
    ''' </summary>
    Private Sub ResetACU(ByRef AirCond(,) As typAcu.AirState)
        Dim w As Single
        Dim w1 As Single
        Dim w2 As Single
        Dim KSW As Short
        Dim i As Short
        Dim P As Double
        Dim ST As Single
        Dim XX As Single
        Dim VV As Integer
        Dim satV As Single
        Dim AXACU As Single
        Dim FG As Boolean
        Dim tc As Single
        Dim th As Single
        Dim CHc As Integer
        Dim Ch As Integer
        ACUDATA.Syurui = GBL_KEITOU.Syukei Mod 100
        ACUDATA.Ventirate.dtc = dtcr
        ACUDATA.Ventirate.dth = dthr
        ACUDATA.Ventirate.Qs = RoomBuf(0).ACV.Qr
        ACUDATA.Ventirate.hour = Maxqn
        For i = 1 To 10
            ACUDATA.AirPicture.AirC(i - 1) = AirCond(i, 1)
        Next i
        For i = 1 To 10
            ACUDATA.AirPicture.AirH(i - 1) = AirCond(i, 2)
        Next i
        '決定機器容量
        '     最大負荷出力
        tc = ACUDATA.AirPicture.AirC(2).t
        XX = ACUDATA.AirPicture.AirC(2).X
        FG = Aircd.CalxWB(tc, XX, ST)
        ACUDATA.Capacity.tcDB = tc
        ACUDATA.Capacity.tcWB = Round.AROUND(ST, TEN)
        th = ACUDATA.AirPicture.AirH(2).t
        XX = ACUDATA.AirPicture.AirH(2).X
        FG = Aircd.CalxWB(th, XX, ST)
        ACUDATA.Capacity.thDB = th
        ACUDATA.Capacity.thWB = Round.AROUND(ST, TEN)
        '     冷房１段時総顕熱処理量
        w1 = Round.AROUND(AirCond(3, 1).h, TEN)
        w2 = Round.AROUND(AirCond(4, 1).h, TEN)
        w = w1 - w2
        w = Round.AROUND(w, TEN)
        P = PVT_fsk1 * RoomBuf(0).ACV.Qr
        P = P * w
        ACUDATA.Capacity.cc = Round.DROUND(P, 1.0#)
        '     冷房２段時総顕熱処理量
        If ACUDATA.AirPicture.FormC Mod 10000 = 2 Or ACUDATA.AirPicture.FormC Mod 10000 = 1002 Then
            w1 = Round.AROUND(AirCond(5, 1).h, TEN)
            w2 = Round.AROUND(AirCond(4, 1).h, TEN)
            w = w1 - w2
            w = Round.AROUND(w, TEN)
            P = PVT_fsk1 * RoomBuf(0).ACV.Qr
            P = P * w
            ACUDATA.Capacity.CHc = Round.DROUND(P, 1.0#)
        Else
            ACUDATA.Capacity.CHc = 0
        End If
        ' For heating the difference runs the other way, point 4 minus point 3.
        w1 = Round.AROUND(AirCond(4, 2).h, TEN)
        w2 = Round.AROUND(AirCond(3, 2).h, TEN)
        w = w1 - w2
        w = Round.AROUND(w, TEN)
        P = PVT_fsk1 * RoomBuf(0).ACV.Qr
        P = P * w
        ACUDATA.Capacity.ch = Round.DROUND(P, 1.0#)
        '     標準風量
        w = AirCond(5, 2).X - AirCond(4, 2).X
        w = Round.AROUND(w, 10000)
        VV = 1.2 * ACUDATA.Ventirate.Qs
        satV = VV * w
        satV = Round.AROUND(satV, TEN)
        ACUDATA.Capacity.Gs = satV
        AXACU = satV / ACUDATA.Ventirate.KashiKou
        ACUDATA.Capacity.GT = Round.AROUND(AXACU, TEN)
        '     加湿水量
        If ACUDATA.AirPicture.FormH Mod 10000 = 1 Or ACUDATA.AirPicture.FormH Mod 10000 = 1001 Then
            ' Water amount is rounded up by adding 0.999 before Int. For example, satV 1.2 gives
            ' 1.2 × 2680 / 3.6 = 893.33, and then 894.
            ACUDATA.Capacity.CGh = Int(satV * 2680 / 3.6 + 0.999)
        Else
            ACUDATA.Capacity.CGh = 0
        End If

        '室内
        CHc = Round.DROUND(ACUDATA.Capacity.cc, 1.0#) * Round.DROUND(ACUDATA.Capacity.cK4, 100.0#)
        ACUDATA.Capacity.Hc = RoundExtention(CHc, 1)

        Ch = Round.DROUND(ACUDATA.Capacity.ch, 1.0#) * Round.DROUND(ACUDATA.Capacity.hK4, 100.0#)
        ACUDATA.Capacity.hh = RoundExtention(Ch, 1)

        tc = ACUDATA.AirPicture.AirC(2).t
        XX = ACUDATA.AirPicture.AirC(2).X

        FG = Aircd.CalxWB(tc, XX, ST)
        ACUDATA.Capacity.tcDB = tc
        ACUDATA.Capacity.tcWB = Round.AROUND(ST, TEN)
        th = ACUDATA.AirPicture.AirH(2).t
        XX = ACUDATA.AirPicture.AirH(2).X
        FG = Aircd.CalxWB(th, XX, ST)
        ACUDATA.Capacity.thDB = th
        ACUDATA.Capacity.thWB = Round.AROUND(ST, TEN)
        ' CoilNum 4 gives KSW = 1.
        KSW = ACUDATA.Capacity.CoilNum / 2 - 1
    End Sub

#End Region

#Region "ソートの前準備と実行"
    ''' <summary>
    ''' Comb-sorts RoomBuf(1..RoomNum) by the key GetRoomSORTKey(Kai) &amp; Kigou. SortKey holds at
    ''' most 1000 rooms. Keys are swapped alongside records so they stay aligned.
    ''' </summary>
    Private Sub RoomSORT()
        Dim RoomTemp As ROOMVENT
        Dim SortKey() As String
        Dim T As String
        Dim C As String
        ReDim SortKey(1000)
        Dim N As Short
        Dim F As Short
        Dim gapN As Short
        Dim gapG As Short
        For N = 1 To RoomNum
            T = SelRoomSub.GetRoomSORTKey(RoomBuf(N).Kai)
            SortKey(N) = T & RoomBuf(N).Kigou
        Next N
        ' The gap shrinks by 1.3 each pass, and 9 or 10 are bumped to 11. For 20 rooms the gaps
        ' run 15, 11, 8, 6, 4, 3, 2, 1. The loop ends only after a gap-1 pass makes no swap. With
        ' 0 or 1 room the first pass does nothing and the loop exits.
        gapN = RoomNum
        Do
            If gapN <= 1 Then
                gapN = 1
            Else
                gapN = Int(gapN / 1.3)
                If gapN = 9 Or gapN = 10 Then gapN = 11
            End If
            F = 0
            For N = 1 To RoomNum - gapN
                gapG = N + gapN
                If SortKey(N) > SortKey(gapG) Then
                    RoomTemp = RoomBuf(N)
                    RoomBuf(N) = RoomBuf(gapG)
                    RoomBuf(gapG) = RoomTemp
                    C = SortKey(N)
                    SortKey(N) = SortKey(gapG)
                    SortKey(gapG) = C
                    F = 1
                End If
            Next N
        Loop While F = 1 Or gapN > 1
    End Sub
#End Region

#Region "基本（条件）データの取得"
    ''' <summary>
    ''' Copies the form's basic conditions into ACUDATA.Ventirate. Returns True when OArev, an
    ''' efficiency or the Kashitsu choice differs from the stored value. KashiKou and KaisuSeigen
    ''' are stored without affecting the result.
    ''' </summary>
    Private Function getACUBasicCond() As Boolean
        Dim lRet As Boolean
        Dim lData As typAcu.ACUInformRec1
        Dim tmpFlg As Boolean
        Dim tmpInt As Integer
        Dim lLoop As Short
        Dim aryFloat(1) As Single
        Call GBLDebugTrace.ZZEnt("getACUBasicCond")

        tmpFlg = False
        lData = ACUDATA.Ventirate
        tmpInt = Round.DROUND(CDbl(Strf_.ChgVal(txtOAhosei.Text)), 1.0#)
        ' Systems whose DiscrimNo thousands digit is 4 keep their stored OArev, and the OA text is
        ' not compared for them.
        If GBL_KEITOU.DiscrimNo \ 1000 <> 4 Then
            If lData.OArev <> tmpInt Then tmpFlg = True
            lData.OArev = tmpInt
        End If
        For lLoop = 0 To 1
            aryFloat(lLoop) = CSng(Strf_.ChgVal(txtKouritsu(lLoop).Text))
            aryFloat(lLoop) = Round.AROUND(aryFloat(lLoop), TEN)
        Next


        ' A 0.05 tolerance means a small rounding gap does not count as a change, though the new
        ' value is still stored. For example, stored 3.02 against entered 3.0 differs by 0.02, so
        ' no change is flagged.
        If Math.Abs(lData.KouritsuC - aryFloat(0)) > 0.05 Then tmpFlg = True
        lData.KouritsuC = aryFloat(0)

        ' A blank heating box or a negative stored heating efficiency leaves KouritsuH as it is.
        If txtKouritsu(1).Text <> "" And lData.KouritsuH >= 0 Then
            If Math.Abs(lData.KouritsuH - aryFloat(1)) > 0.05 Then tmpFlg = True
            lData.KouritsuH = aryFloat(1)
        End If


        ' The combo index is zero-based while Kashitsu is one-based, hence the +1.
        If lData.Kashitsu <> cboBasicKashitsu.SelectedIndex + 1 Then tmpFlg = True
        lData.Kashitsu = cboBasicKashitsu.SelectedIndex + 1

        lData.KashiKou = CSng(Strf_.ChgVal(txtKashiKou.Text))
        ' The CheckState number is stored as is: 0 unchecked, 1 checked, 2 indeterminate.
        lData.KaisuSeigen = CShort(chkKaisuSeigen.CheckState)

        ' ACUDATA.Ventirate takes the edited values only at this point, after all the comparisons
        ' have used the old ones.
        ACUDATA.Ventirate = lData

        lRet = tmpFlg
        Call GBLDebugTrace.ZZExit("getACUBasicCond")
        Return lRet
    End Function
#End Region

End Class
