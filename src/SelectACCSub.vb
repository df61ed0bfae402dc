' Selects an air-conditioner model from a fixed-length record master file and sizes it for the
' required airflow, water temperatures and static pressure. Read_ACC_AirRev must run first,
' because it fills the module-level correction, pressure and motor tables that Calc_ACC_AirRevise
' and both selectors read. Each candidate's catalogue cooling and heating capacities are
' multiplied by an airflow-ratio factor and a temperature factor, then rounded with RoundExtention
' kind 1. SelectACC takes the first record in file order whose standard airflow covers the demand,
' while SelectACC_UPDOWN steps to the record before or after the current model. Both write their
' results into the ACUInformRec passed by reference.
Option Strict Off
Option Explicit On
Module SelectACCSub

    'エアコリブリレート、オプション
    Private AIRREVc(4, 3, 3) As Single 'air revise 冷却
    ''' <summary>
    ''' Both tables hold two calibration points per row as x1, y1, x2, y2 in first-index slots 1 to
    ''' 4; AIRREVc rows 1 to 3 follow chilled-water temperature, AIRREVh rows 1 to 5 follow
    ''' hot-water temperature, and only third index 1 is filled or read.
    ''' </summary>
    Private AIRREVh(4, 5, 3) As Single 'air revise 加熱

    ''' <summary>
    ''' Static-pressure thresholds 1 to 14; only column 1 is loaded, and the selectors take the
    ''' first threshold at or above the requested static pressure.
    ''' </summary>
    Private PSDAT(14, 3) As Single 'motor pressure
    ''' <summary>
    ''' Row 1 holds pressure and row 2 power for motor points 1 to 4; column 0 is never loaded, so
    ''' motor point 0 yields zero for both.
    ''' </summary>
    Private PMTDAT(2, 7) As Single	'motor power

    ''' <summary>
    ''' Callers pass the heating dry bulb as DB, the cooling wet bulb as WB, the chilled-water
    ''' temperature as twc and the hot-water temperature as tww; the cooling factor is linear in WB
    ''' and the heating factor linear in DB, each built from the row matched by water temperature.
    ''' </summary>
    Private Sub Calc_ACC_AirRevise(ByRef DB As Single, ByRef WB As Single, ByRef twc As Single, ByRef tww As Single, ByRef aRc As Single, ByRef aRH As Single)


        '接点数値演算

        Dim X(2) As Single
        Dim Y(2) As Single
        Dim AE, AF, WORK As Single

        Dim ptw1, pcl1 As Short
        Dim h As Short = 1

        ptw1 = 0 : pcl1 = 0

        ' twc is rounded to the nearest whole degree, so 6.5 maps to 7 and row 2, while 6.4 maps
        ' to 6 and stays at row 0, which the reader never fills.
        Select Case CShort(Int(twc + 0.5))
            Case 5
                ptw1 = 1
            Case 7
                ptw1 = 2
            Case 9
                ptw1 = 3
        End Select


        ' Same mapping for hot water: 45, 50, 55, 60 and 65 give rows 1 to 5, and any other
        ' rounded value leaves row 0.
        Select Case CShort(Int(tww + 0.5))
            Case 45
                pcl1 = 1
            Case 50
                pcl1 = 2
            Case 55
                pcl1 = 3
            Case 60
                pcl1 = 4
            Case 65
                pcl1 = 5
        End Select

        '冷却コリブリレート 
        X(1) = AIRREVc(1, ptw1, h) : Y(1) = AIRREVc(2, ptw1, h)
        X(2) = AIRREVc(3, ptw1, h) : Y(2) = AIRREVc(4, ptw1, h)
        ' CalAB turns the two points into AE and AF, which are applied here as AE * WB + AF.
        Call CalAB(X, Y, AE, AF)
        WORK = AE * WB + AF
        aRc = AROUND(WORK, 100)

        '加熱コリブリレート
        X(1) = AIRREVh(1, pcl1, h) : Y(1) = AIRREVh(2, pcl1, h)
        X(2) = AIRREVh(3, pcl1, h) : Y(2) = AIRREVh(4, pcl1, h)

        Call CalAB(X, Y, AE, AF)
        WORK = AE * DB + AF
        aRH = AROUND(WORK, 100)



    End Sub



    ''' <summary>
    ''' Returns 0 on success and -1 when ACCREV.ACE cannot be opened; on a read error it closes the
    ''' file and re-raises with a file-specific message. The Input calls must follow the exact value
    ''' order of the file.
    ''' </summary>
    Public Function Read_ACC_AirRev() As Short
        Dim wstr As String
        Dim h As Short
        Dim i As Short
        Dim j As Short

        Dim skbn As Short

        Const ThisMethodName As String = "Read_ACC_AirRev"

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt(ThisMethodName)
        Read_ACC_AirRev = 0


        h = FileOpenMan(GBL_SYSD & "ACCREV.ACE", "input", 0)
        If h < 0 Then
            Read_ACC_AirRev = -1
            GoTo Proc_exit
        End If


        ' Skips a heading line, as is done again before each later block.
        wstr = LineInput(h)


        '空調機エアコン冷却、加熱コリブリレート
        skbn = 1
        ' j runs innermost, so each group of four values fills the two points of one temperature
        ' row; the three cooling rows come before the five heating rows.
        For i = 1 To 3
            For j = 1 To 4
                Input(h, AIRREVc(j, i, skbn))
            Next
        Next

        For i = 1 To 5
            For j = 1 To 4
                Input(h, AIRREVh(j, i, skbn))
            Next
        Next

        wstr = LineInput(h)

        '＜＜モーター対応データ＞＞
        j = 1
        ' Only PSDAT column 1 is read, which is the column both selectors use.
        For i = 1 To 14
            Input(h, PSDAT(i, j))
        Next


        wstr = LineInput(h)

        '圧力 / 動力
        For i = 1 To 4
            ' Four pairs fill motor points 1 to 4, reading pressure and then power within each
            ' pair.
            Input(h, PMTDAT(1, i))
            Input(h, PMTDAT(2, i))
        Next


Proc_exit:
        If h > 0 Then
            FileClose(h)
        End If

        Read_ACC_AirRev = Read_ACC_AirRev
        GBLDebugTrace.ZZExit("Read_ACC_AirRev " & CStr(Read_ACC_AirRev))
        Exit Function

ErrorHandler:
        Read_ACC_AirRev = -2
        Err.Description = FileErrorMessage(Err.Number, "マスターファイル ACCREV.ACE")
        If h > 0 Then
            FileClose(h)
        End If
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Returns 0 when the file opens, -1 when it cannot (LastCond is then left untouched), and -2
    ''' before re-raising on error. LastCond is 1 for a model with a motor point, -2 when no
    ''' pressure threshold fit, and -1 when no record qualified.
    ''' </summary>
    Public Function SelectACC(ByRef ACCI As ACUInformRec, ByRef ACCD As ACCSelectDataRec, ByRef LastCond As Short) As Short

        Dim balCnt As Short
        Dim WB, wtc, wth, tww As Single
        Dim aRc, aRH As Single
        Dim Capac, CapaH As Double
        Dim reWC, reWH As Double

        Dim werw, werh As Single
        Dim cpc, cph, cprc, cprh As Integer
        Dim GoodDat, Maxcnt, Syascnt, strcnt, h, i As Short

        Dim raitW As Double
        Dim MotorPoint As Short
        Dim DoneFlg As Short
        Dim wCond As Short
        Dim kword As String

        SelectACC = 0

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt("SelectACC")

        wCond = -1

        ' Water flow comes from the cooling load: Hc 10000 and dtwc 5 give 14.3 * 10 / 5 = 28.6
        ' before rounding; when that flow is used, dtwh is recomputed from the heating load so
        ' that both sides share it.
        werw = (14.3 * ACCI.Capacity.Hc / 1000 / ACCI.Capacity.dtwc)
        werw = AROUND(werw, 1)
        If (werw > 0) And (ACCI.Syurui <> 1) And (ACCI.Capacity.KeisanKubun <> 3) Then
            ACCI.Machine.Water = werw
            ACCI.Capacity.dtwh = AROUND((14.3 * ACCI.Capacity.hh / 1000) / werw, 10)
        Else
            ' Otherwise the flow is taken from the heating load and heating temperature difference
            ' instead.
            werw = (14.3 * ACCI.Capacity.hh / 1000 / ACCI.Capacity.dtwh)
            werw = AROUND(werw, 1)
            ACCI.Machine.Water = werw
        End If

        '機種の決定
        Maxcnt = 4
        strcnt = 0
        Syascnt = FileOpenMan(GBL_SYSD & "ACCSELDT.ACE", "RAND_R", Len(ACCD))
        If Syascnt < 0 Then
            SelectACC = -1
            GoTo Proc_exit
        End If

        ' The record count is the file length divided by the fixed record size; records are read
        ' by 1-based position.
        balCnt = LOF(Syascnt) / Len(ACCD)

        For i = 1 To balCnt


            FileGet(Syascnt, ACCD, i)
            ' Records whose standard airflow is below the required airflow are skipped, so only
            ' records that fit reach the sizing below.
            If ACCI.Ventirate.Qs > ACCD.StdQ Then GoTo NextData


            strcnt = strcnt + 1

            ' Airflow ratio, for example 4000 required on a 5000 model gives 0.8; it feeds
            ' Calc_ACU_Huryouhi, which fills reWC and reWH.
            Capac = ACCI.Ventirate.Qs / ACCD.StdQ
            raitW = DROUND(Capac, 100)
            Calc_ACU_Huryouhi(raitW, reWC, reWH)
            reWC = AROUND(reWC, 100)
            reWH = AROUND(reWH, 100)
            '空調機エアコンの空気補正係数
            '１．　冷却、加熱能力演算

            GoodDat = 0

            wtc = ACCI.Capacity.tcWB
            wth = ACCI.Capacity.thDB
            WB = ACCI.Capacity.tcw
            tww = ACCI.Capacity.tww
            ' The temperature factors depend only on ACCI, so they come out the same for every
            ' record.
            Calc_ACC_AirRevise(wth, wtc, WB, tww, aRc, aRH)
            aRc = AROUND(aRc, 100)
            aRH = AROUND(aRH, 100)


            '〈冷却能力＞

            cpc = ACCD.CapacityC
            cph = ACCD.CapacityH
            ' Final capacity is catalogue capacity times airflow factor times temperature factor,
            ' clamped at 0 and rounded with RoundExtention kind 1.
            Capac = cpc * reWC * aRc
            If Capac < 0 Then
                Capac = 0
            End If
            cprc = RoundExtention(CInt(AROUND(Capac, 1)), 1)
            CapaH = cph * reWH * aRH
            If CapaH < 0 Then
                CapaH = 0
            End If
            cprh = RoundExtention(CInt(AROUND(CapaH, 1)), 1)

            ' And binds before Or, and strcnt is already at least 1 here, so this test passes for
            ' the first record that fits the airflow, whatever its capacities.
            If cprc >= ACCI.Capacity.Hc And cprh >= ACCI.Capacity.hh Or strcnt >= 1 Then
                DoneFlg = 1
                GoodDat = 1
            End If

            ' When Kataban0 starts with "A" and differs from Kataban, the selection is pinned:
            ' only the record whose Kataban equals the current one is accepted, and the others are
            ' skipped.
            If Left(ACCI.Machine.Kataban0, 1) = "A" Then
                If Trim(ACCI.Machine.Kataban0) = Trim(ACCI.Machine.Kataban) Then
                Else
                    If Trim(ACCI.Machine.Kataban) <> Trim(ACCD.Kataban) Then
                        strcnt = 1
                        GoTo NextData
                    Else
                        DoneFlg = 1
                        GoodDat = 1
                    End If
                End If
            End If

            If GoodDat = 1 Then


                ' Machine data is copied only when the record differs from Kataban0; Kataban0
                ' itself is replaced only when it does not start with "A", which keeps that
                ' marker.
                If Trim(ACCI.Machine.Kataban0) <> Trim(ACCD.Kataban) Then

                    ACCI.Machine.Kataban = ACCD.Kataban
                    If Left(ACCI.Machine.Kataban0, 1) <> "A" Then
                        ACCI.Machine.Kataban0 = ACCD.Kataban
                    End If

                    ACCI.Machine.Q = ACCD.StdQ

                    ACCI.Machine.CapaC = cpc
                    ACCI.Machine.CapaH = cph
                    ACCI.Machine.raitW = raitW
                    '補正係数
                    ACCI.Machine.revWC = reWC
                    ACCI.Machine.revWH = reWH
                    '空調機の空気補正係数
                    ACCI.Machine.revAC = aRc
                    ACCI.Machine.revAH = aRH
                    '最終能力
                    ACCI.Machine.CapaCR = cprc
                    ACCI.Machine.CapaHR = cprh
                    ACCI.Machine.Loss = ACCD.WaterLoss

                End If
                MotorPoint = 0

                '使用動力計算
                For h = 1 To 14
                    If ACCI.Capacity.Seiatsu <= PSDAT(h, DoneFlg) Then
                        MotorPoint = ACCD.motor(h - 1, ACCI.Machine.AirFilter - 1)
                        Exit For
                    End If
                Next
                ACCI.Machine.motor = PMTDAT(2, MotorPoint)    '使用電力,連続電力ではない
                ACCI.Machine.Douatsu = PMTDAT(1, MotorPoint)  '圧力　ｋＰａ
                ' Steam is indexed zero-based by the humidification kind.
                ACCI.Capacity.Stearm = ACCD.Steam(ACCI.Ventirate.Kashitsu - 1)    '必要加湿量Kg/h

                If MotorPoint > 0 Then
                    wCond = 1
                Else
                    wCond = -2
                End If

                ' Stops at the first accepted record.
                Exit For
            End If
NextData:
        Next

        LastCond = wCond
        ' When no record was accepted, both model numbers are set to asterisks.
        If LastCond = -1 Then
            ACCI.Machine.Kataban = "********"
            ACCI.Machine.Kataban0 = "********"
        End If
Proc_exit:
        If Syascnt > 0 Then
            FileClose(Syascnt)
        End If
        SelectACC = SelectACC
        GBLDebugTrace.ZZExit("SelectACC " & CStr(SelectACC))

        Exit Function
ErrorHandler:
        SelectACC = -2
        Err.Description = FileErrorMessage(Err.Number, "マスターファイル ACCSELDT.ACE")
        If Syascnt > 0 Then
            FileClose(Syascnt)
        End If
        Err.Raise(Err.Number, Err.Source, Err.Description)


    End Function
    ''' <summary>
    ''' Moves the selection one record down (kind 0) or up (any other kind) from the current Kataban
    ''' in file order, then sizes that record as SelectACC does but without its capacity test.
    ''' Returns 0, or -1 when the file cannot be opened; LastCond is -1 when no record is taken.
    ''' </summary>
    Public Function SelectACC_UPDOWN(ByRef ACCI As ACUInformRec, ByRef ACCD As ACCSelectDataRec, ByRef kind As Short, ByRef LastCond As Short) As Short

        Dim balCnt As Short
        Dim WB, wtc, wth, tww As Single
        Dim aRc, aRH As Single
        Dim Capac, CapaH As Double
        Dim reWC, reWH As Single

        Dim lastpos As Short

        Dim werw, werh As Single
        Dim cpc, cph, cprc, cprh As Integer
        Dim GoodDat, Maxcnt, Syascnt, strcnt, h, i As Short

        Dim raitW As Single
        Dim MotorPoint As Short
        Dim wCond As Short
        Dim kword As String
        Dim selpos As Object
        Dim findpos As Object
        Dim rec(40) As Short

        lastpos = 0

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt("SelectACC_UPDOWN")

        SelectACC_UPDOWN = 0
        wCond = -1

        werw = (14.3 * ACCI.Capacity.Hc / 1000 / ACCI.Capacity.dtwc)
        werw = AROUND(werw, 1)

        If (werw > 0) And (ACCI.Syurui <> 1) And (ACCI.Capacity.KeisanKubun <> 3) Then
            ACCI.Machine.Water = werw
            ACCI.Capacity.dtwh = AROUND((14.3 * ACCI.Capacity.hh / 1000) / werw, 10)
        Else
            werw = (14.3 * ACCI.Capacity.hh / 1000 / ACCI.Capacity.dtwh)
            werw = AROUND(werw, 1)
            ACCI.Machine.Water = werw

        End If
        Maxcnt = 4
        strcnt = 0
        Syascnt = FileOpenMan(GBL_SYSD & "ACCSELDT.ACE", "RAND_R", Len(ACCD))
        If Syascnt < 0 Then
            lastpos = -1
            GoTo Proc_exit
        End If

        findpos = 0

        i = 0
        balCnt = LOF(Syascnt) / Len(ACCD)

        ' rec(i) stores each record position for i from 1 to 40, and findpos keeps the last index
        ' whose Kataban matches the current model.
        For selpos = 1 To balCnt

            FileGet(Syascnt, ACCD, selpos)

            i = i + 1

            rec(i) = selpos

            If Trim(ACCI.Machine.Kataban) = Trim(ACCD.Kataban) Then
                findpos = i
            End If


        Next selpos

        '同じ機種の場合は一個上の能力で探す
        If findpos = 0 Then
            ' Without a match, kind 0 takes the last record and any other kind the first.
            If kind = 0 Then
                selpos = rec(i)
            Else
                selpos = rec(1)
            End If
            If selpos = 0 Then
                GoTo NextData
            End If
        Else
            ' rec(0) and the slots past the last record stay 0, so stepping below the first or
            ' above the last record goes to NextData with LastCond -1.
            If kind = 0 Then
                selpos = rec(findpos - 1)
            Else
                selpos = rec(findpos + 1)
            End If
            If selpos = 0 Then
                GoTo NextData
            End If

        End If
        FileGet(Syascnt, ACCD, selpos)

        ' A record too small for the required airflow is not taken; ACCI is left unchanged and
        ' LastCond ends at -1.
        If ACCI.Ventirate.Qs <= ACCD.StdQ Then
            Capac = ACCI.Ventirate.Qs / ACCD.StdQ
            raitW = DROUND(Capac, 100)
            Calc_ACU_Huryouhi(raitW, reWC, reWH)
            reWC = AROUND(reWC, 100)
            reWH = AROUND(reWH, 100)


            '空調機エアコンの空気補正係数
            '１．　冷却、加熱能力演算

            GoodDat = 0

            wtc = ACCI.Capacity.tcWB
            wth = ACCI.Capacity.thDB
            WB = ACCI.Capacity.tcw
            tww = ACCI.Capacity.tww
            Calc_ACC_AirRevise(wth, wtc, WB, tww, aRc, aRH)
            aRc = AROUND(aRc, 100)
            aRH = AROUND(aRH, 100)


            '〈冷却能力＞

            cpc = ACCD.CapacityC
            cph = ACCD.CapacityH
            Capac = cpc * reWC * aRc
            If Capac < 0 Then
                Capac = 0
            End If
            cprc = RoundExtention(CInt(DROUND(Capac, 1)), 1)
            CapaH = cph * reWH * aRH
            If CapaH < 0 Then
                CapaH = 0
            End If
            cprh = RoundExtention(CInt(DROUND(CapaH, 1)), 1)

            ' i, used until now as the record counter, is reset to 1 so that it serves as the
            ' PSDAT column, the only column the reader loads.
            i = 1
            GoodDat = 1

            ' Only Kataban is replaced here, and Kataban0 keeps its value.
            ACCI.Machine.Kataban = ACCD.Kataban

            ACCI.Machine.Q = ACCD.StdQ

            ACCI.Machine.CapaC = cpc
            ACCI.Machine.CapaH = cph
            ACCI.Machine.raitW = raitW
            '補正係数
            ACCI.Machine.revWC = reWC
            ACCI.Machine.revWH = reWH
            '空調機の空気補正係数
            ACCI.Machine.revAC = aRc
            ACCI.Machine.revAH = aRH
            '最終能力
            ACCI.Machine.CapaCR = cprc
            ACCI.Machine.CapaHR = cprh
            ACCI.Machine.Loss = ACCD.WaterLoss

            MotorPoint = 0

            '使用動力計算
            For h = 1 To 14
                If ACCI.Capacity.Seiatsu <= PSDAT(h, i) Then
                    MotorPoint = ACCD.motor(h - 1, ACCI.Machine.AirFilter - 1)
                    Exit For
                End If
            Next
            ' An existing motor power is kept and only a zero value is filled from the table,
            ' while the pressure is always overwritten.
            If ACCI.Machine.motor = 0 Then
                ACCI.Machine.motor = PMTDAT(2, MotorPoint)    '使用電力,連続電力ではない
            End If
            ACCI.Machine.Douatsu = PMTDAT(1, MotorPoint)  '圧力　ｋＰａ
            ACCI.Capacity.Stearm = ACCD.Steam(ACCI.Ventirate.Kashitsu - 1)    '必要加湿量Kg/h

            If MotorPoint > 0 Then
                wCond = 1
            Else
                wCond = -2
            End If
        End If
NextData:
        LastCond = wCond
Proc_exit:
        If Syascnt > 0 Then
            FileClose(Syascnt)
        End If
        SelectACC_UPDOWN = lastpos
        GBLDebugTrace.ZZExit("SelectACC_UPDOWN " & CStr(lastpos))

        Exit Function
ErrorHandler:
        lastpos = -2
        Err.Description = FileErrorMessage(Err.Number, "マスターファイル ACCSELDT.ACE")
        If Syascnt > 0 Then
            FileClose(Syascnt)
        End If
        Err.Raise(Err.Number, Err.Source, Err.Description)


    End Function

End Module
