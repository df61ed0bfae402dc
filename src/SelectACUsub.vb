''' <summary>
''' Loads the air-handler correction, static-pressure and motor tables from the ACUREV.ACE master
''' into module arrays, then uses them to pick an air-handling unit model from a fixed-length master
''' file and to read and write the per-system ACU work file. Read_ACU_AirRevise must run first,
''' because Calc_ACU_AirRevise, GetACUPSdat and both selection functions read those arrays.
''' SelectACU walks the master records in file order and accepts the first model whose corrected
''' capacity meets the load. It corrects capacities through Calc_ACU_Huryouhi (airflow ratio),
''' Calc_ACU_AirRevise (coil rows and water temperature) and SetTakePos (table position), then fills
''' in coil loss and the fan motor. SelectACU_UPDOWN instead steps to the neighbouring record of the
''' current model. ACURead and ACUWrite store the resulting ACUInformRec by record number.
''' </summary>
Module SelectACUSub
    ''' <summary>
    ''' Cooling correction table filled by Read_ACU_AirRevise. The first index 1..4 holds two (a, b)
    ''' pairs, the second is the chilled-water column 1..3, and the third is the coil column 1..3.
    ''' Index 0 of each dimension is never loaded, so it stays zero.
    ''' </summary>
    Dim AIRREVc(4, 3, 3) As Single            '空調機補正データ
    ''' <summary>
    ''' Heating correction table with the same layout as AIRREVc. Only columns 1..3 of the second
    ''' index are loaded, and Calc_ACU_AirRevise reads only column 1.
    ''' </summary>
    Dim AIRREVh(4, 5, 3) As Single            '空調機補正データ
    ''' <summary>
    ''' Holds 34 ascending static-pressure steps for each coil column 1..3. Step ks is paired with
    ''' motor code ACUD.motor(ks - 1) of the selected record.
    ''' </summary>
    Dim PSDAT(34, 3) As Single                '静圧データ
    ''' <summary>
    ''' Row 1 goes to Machine.Douatsu and row 2 to Machine.motor. The column is the motor code 1..7
    ''' taken from ACUD.motor.
    ''' </summary>
    Dim PMTDAT(2, 7) As Single                '電圧・モーターデータ


    ''' <summary>
    ''' 選定結果より機種に該当する静圧データを求める
    ''' </summary>
    ''' <param name="ACUD"></param>
    ''' <param name="nk"></param>
    ''' <param name="motor"></param>
    ''' <param name="Psmin"></param>
    ''' <param name="Psmax"></param>
    ''' <remarks></remarks>
    Sub GetACUPSdat(ByRef ACUD As typAcus.ACUSelectDataRec, ByRef nk As Short,
                     ByRef motor As Short, ByRef Psmin As Short, ByRef Psmax As Short)

        Dim ii As Short
        Dim j As Short

        ' Stays 34 when no entry of ACUD.motor is zero.
        j = 34
        ' ACUD.motor is zero-based and the loop stops at the first zero. For example, codes 5, 5,
        ' 6, 0 give j = 3, the count of leading nonzero entries.
        For ii = 1 To 34
            If ACUD.motor(ii - 1) = 0 Then
                j = ii - 1
                Exit For
            End If
        Next
        ' The last nonzero code is reported. When the first entry is already zero, motor is 0.
        If j > 0 Then motor = ACUD.motor(j - 1) Else motor = 0
        ' PSDAT is one-based, so step j lines up with motor(j - 1). Psmin is the first step of
        ' column nk and Psmax the last step that still has a motor. The Single values are rounded
        ' into Short.
        Psmin = PSDAT(1, nk)
        Psmax = PSDAT(j, nk)

    End Sub

    ''' <summary>
    ''' ACU選定ワークファイル "ACU" にレコードを追加又は置き換え
    ''' </summary>
    ''' <param name="ACUDATA"></param>
    ''' <param name="RecNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ACURead(ByRef ACUDATA As typAcu.ACUInformRec, ByRef RecNo As Short) As Short
        ' The handler below closes the file and re-raises, so callers get an exception rather than
        ' the -2 it assigns.
        On Error GoTo ErrorHandle

        Dim fn As Short
        Dim ACUReadValue As Short
        Dim MaxRec As Short
        ACURead = 0

        '***** Debug Trace *****
        GBLDebugTrace.ZZEnt("ACURead")
        '***********************

        '修正2011/04/15④-------------
        ACUReadValue = SelRoomSub.ACURecGet(ACUDATA.DiscrimNo, RecNo)
        '----------------------------
        If ACUReadValue < 0 Then
            ' A negative result from SelRoomSub.ACURecGet is passed back unchanged and the work
            ' file is never opened.
            ACURead = ACUReadValue
            GoTo Exit_ACURead
        End If

        ' Opens the working-directory name with ".ACU" appended as a random read/write file of
        ' ACUInformRecLength-byte records.
        fn = FileOpenMan(GBL_WorkingDirectory & ".ACU", "RAND_RW", typAcu.ACUInformRecLength)
        If fn < 0 Then
            ACURead = -1
            GoTo Exit_ACURead

        Else
            ' Gives the record count. With 3 records, RecNo 1..3 is read back and RecNo 4 becomes
            ' a new record.
            MaxRec = LOF(fn) / typAcu.ACUInformRecLength
            If (RecNo <= MaxRec) Then
                ' Overwrites the whole caller structure with the stored record.
                FileGet(fn, ACUDATA, RecNo)
            Else
                'レコードがファイル内に無い
                'ﾌｧｲﾙを追加更新（RecNo ﾚｺｰﾄﾞへAdd）
                ACUDATA.AirPicture.CRH = 90
                'ﾒﾊﾟﾈﾙデータへのセット
                ACUDATA.setDataForFilePut()
                ' Syukei Mod 100 is the same two-digit kind that IinitACUDATA stores in Syurui.
                ' Kind 3, an SDU system or a PAC outdoor unit turns KaisuSeigen on for the new
                ' record.
                If (gblIsSDU Or GBL_KEITOU.Syukei Mod 100 = 3 Or typAck.gblIsPacGaichoKi(GBL_KEITOU) = True) Then
                    ACUDATA.Ventirate.KaisuSeigen = 1
                Else
                    ACUDATA.Ventirate.KaisuSeigen = 0
                End If

                ' Writes the caller's structure, with the defaults just set, at RecNo. Writing
                ' past the end extends the file, so a later read of RecNo finds it.
                FilePut(fn, ACUDATA, RecNo)
            End If
        End If

Exit_ACURead:
        ' fn is still 0 on the early ACURecGet exit, so the close happens only after a successful
        ' open.
        If fn > 0 Then FileClose(fn)

        '***** Debug Trace *****
        GBLDebugTrace.ZZExit("ACURead " & CStr(ACURead))
        '***********************
        Exit Function

' Closes the file and re-raises the same error number with the message from FileErrorMessage
' naming the ACU work file.
ErrorHandle:
        If fn > 0 Then FileClose(fn)
        ACURead = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ACU")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function
    End Function
    ''' <summary>
    ''' ACU選定ワークファイル "ACU" にレコードを追加又は置き換え
    ''' </summary>
    ''' <param name="ACUDATA"></param>
    ''' <param name="RecNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ACUWrite(ByRef ACUDATA As typAcu.ACUInformRec, ByRef RecNo As Short) As Short
        ' As in ACURead, the error handler re-raises, so -2 is never returned normally.
        On Error GoTo ErrorHandle

        Dim fn As Short
        ACUWrite = 0

        '***** Debug Trace *****
        GBLDebugTrace.ZZEnt("ACUWrite")
        '***********************

        fn = FileOpenMan(GBL_WorkingDirectory & ".ACU", "RAND_W", typAcu.ACUInformRecLength)
        If (fn < 0) Then
            ACUWrite = -1
            GoTo Exit_ACUWrite

        Else
            'ﾒﾊﾟﾈﾙデータへのセット
            ACUDATA.setDataForFilePut()
            ' setDataForFilePut prepares the structure before every write, matching ACURead.
            ' FilePut replaces record RecNo or extends the file when RecNo is past the end.
            FilePut(fn, ACUDATA, RecNo)

        End If


Exit_ACUWrite:
        If (fn > 0) Then FileClose(fn)

        '***** Debug Trace *****
        GBLDebugTrace.ZZExit("ACUWrite " & CStr(ACUWrite))
        '***********************
        Exit Function


' Closes the file if it was opened and re-raises the error with a file-specific message.
ErrorHandle:
        If fn > 0 Then FileClose(fn)
        ACUWrite = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ACU")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function

    End Function
    ''' <summary>
    ''' ACU資料の初期化
    ''' </summary>
    ''' <param name="ACUDATA"></param>
    ''' <remarks></remarks>
    Public Sub IinitACUDATA(ByRef ACUDATA As typAcu.ACUInformRec)

        ' Initialize runs first so that the defaults below override whatever it sets.
        ACUDATA.Initialize()
        ACUDATA.DiscrimNo = GBL_KEITOU.DiscrimNo
        ' Keeps the last two digits of Syukei; for example, 203 gives 3. SelectACU sizes the water
        ' flow from the heating load when Syurui is 1.
        ACUDATA.Syurui = GBL_KEITOU.Syukei Mod 100
        ACUDATA.Ventirate.OArev = 0
        ACUDATA.Ventirate.KouritsuC = 0
        ACUDATA.Ventirate.KouritsuH = 0
        ACUDATA.Ventirate.Kashitsu = 1
        ACUDATA.Ventirate.KashiKou = 0
        ACUDATA.Ventirate.dtc2 = 14

        ' The 7 and 55 water temperatures map to table columns later. Calc_ACU_AirRevise turns tcw
        ' 7 into column 2, and SetTakePos turns tww 55 into kW 3.
        ACUDATA.Capacity.cK4 = 1.05
        ACUDATA.Capacity.hK4 = 1.05
        ACUDATA.Capacity.tcw = 7
        ACUDATA.Capacity.tww = 55
        ' OndosaFlag also chooses the master file in mcGetMasterName, so the default chilled-water
        ' difference follows the same setting.
        ACUDATA.Capacity.dtwc = IIf(GBL_KEITOU.OndosaFlag <> 0, 7, 5)
        ACUDATA.Capacity.dtwh = 5
        ACUDATA.Ventirate.GaikiYusen = 0
        ACUDATA.Ventirate.RHKotei = 0


    End Sub
    ''' <summary>
    ''' 配管内径による風量比を求める暫定サブルーチン
    ''' </summary>
    ''' <param name="CoilNum"></param>
    ''' <param name="DB"></param>
    ''' <param name="WB"></param>
    ''' <param name="twc"></param>
    ''' <param name="tww"></param>
    ''' <param name="Rc"></param>
    ''' <param name="RH"></param>
    ''' <remarks></remarks>
    Private Sub Calc_ACU_AirRevise(ByRef CoilNum As Short, ByRef DB As Single, ByRef WB As Single,
                                   ByRef twc As Single, ByRef tww As Single, ByRef Rc As Single,
                                   ByRef RH As Single)
        Dim a(2) As Single
        Dim b(2) As Single
        Dim ak As Single
        Dim j As Short
        Dim k As Short
        Dim KC As Short
        Dim slope As Single
        Dim intercept As Single

        ' Coil rows 4, 6 and 8 select columns 1..3. Any other value leaves kC at 0, which points
        ' at the unloaded, all-zero index.
        Select Case CoilNum
            Case 4
                kC = 1
            Case 6
                kC = 2
            Case 8
                kC = 3
        End Select
        ' twc is rounded to the nearest whole degree first, so 7.2 gives 7 and column 2. Only 5, 7
        ' and 9 select a column; otherwise j stays 0.
        Select Case Int(twc + 0.5)
            Case 5 : j = 1
            Case 7 : j = 2
            Case 9 : j = 3
        End Select
        k = Int(tww + 0.5)
        Dim n As Short
        'コイル熱量
        '       補正データ（IBMVのSub:AIRR04 -----> Sub:CAL_AB)によりslope,intercept を求める必要あり。
        '                                   補正データの形式が変コーディングになってしまっているので要注意！！！
        n = 1

        ' Elements 1-2 and 3-4 of the table entry form the two (a, b) pairs given to CalAB. The
        ' cooling line it yields is evaluated at the wet-bulb temperature.
        a(1) = AIRREVc(1, j, kC)
        b(1) = AIRREVc(2, j, kC)
        a(2) = AIRREVc(3, j, kC)
        b(2) = AIRREVc(4, j, kC)

        Call CalAB(a, b, slope, intercept)

        ak = slope * WB + intercept

        Rc = Round.AROUND(ak, 100)     '      RevWC

        a(1) = AIRREVh(1, n, kC)
        b(1) = AIRREVh(2, n, kC)
        a(2) = AIRREVh(3, n, kC)
        b(2) = AIRREVh(4, n, kC)

        Call CalAB(a, b, slope, intercept)
        ' The heating line is evaluated at the dry-bulb temperature instead of the wet bulb.
        ak = slope * DB + intercept
        RH = Round.AROUND(ak, 100)      '       RevWH


    End Sub
    ''' <summary>
    ''' コイルロスを求める暫定プログラム
    ''' </summary>
    ''' <param name="CoilNum"></param>
    ''' <param name="w"></param>
    ''' <param name="LossW"></param>
    ''' <remarks></remarks>
    Private Sub CalCoilLoss(ByRef CoilNum As Short, ByRef w As Double, ByRef LossW As Single)
        Dim a(2) As Single
        Dim b(2) As Single

        ' Each coil row count has fixed pairs at a = 50 and a = 450. Any other CoilNum leaves
        ' every pair zero before CalAB.
        Select Case CoilNum
            Case 4
                a(1) = 50 : b(1) = 3.63
                a(2) = 450 : b(2) = 5.95
            Case 6
                a(1) = 50 : b(1) = 3.85
                a(2) = 450 : b(2) = 6.62
            Case 8
                a(1) = 50 : b(1) = 5.3
                a(2) = 450 : b(2) = 8.45
        End Select

        Dim slope As Single
        Dim intercept As Single
        Dim Ph As Single

        Call CalAB(a, b, slope, intercept)

        ' The line value at flow w is multiplied by standard gravity, 9.80665, before rounding.
        Ph = ((slope * w) + intercept) * 9.80665
        LossW = Round.AROUND(Ph, 10)

    End Sub

    ''' <summary>
    ''' 風量比を求める暫定プログラム
    ''' </summary>
    ''' <param name="Whi"></param>
    ''' <param name="Rc"></param>
    ''' <param name="RH"></param>
    ''' <remarks></remarks>
    Public Sub Calc_ACU_Huryouhi(ByRef Whi As Double, ByRef Rc As Double, ByRef RH As Double)
        Dim a(2) As Single
        Dim b(2) As Single
        Dim ak As Single
        Dim bk As Single
        Dim ak2 As Single
        Dim bk2 As Single

        ' Both corrections share the pair (1, 1) and differ only at a = 0.8: 0.875 for cooling and
        ' 0.84 for heating. Whi is the caller's airflow ratio Qs / StdQ.
        a(2) = 1
        b(2) = 1
        a(1) = 0.8
        b(1) = 0.875
        Call CalAB(a, b, ak, bk)

        Rc = Round.DROUND(ak * Whi + bk, 100)

        ' a(2) and b(2) still hold 1 from above, so only the first pair is replaced.
        a(1) = 0.8
        b(1) = 0.84
        Call CalAB(a, b, ak2, bk2)

        RH = Round.DROUND(ak2 * Whi + bk2, 100)

    End Sub

    ''' <summary>
    ''' 空調機修正データの読込み
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Read_ACU_AirRevise() As Short

        On Error GoTo ErrorHandle

        Dim InputLine As String
        Dim fn As Short                       'FileNumber
        Dim reply As Short                    '
        Dim j As Short
        Dim k As Short
        Dim i As Short


        '***** Debug Trace *****
        GBLDebugTrace.ZZEnt("Read_ACU_AirRevise")
        '***********************

        reply = 0

        ' Master text file in the system directory. It must be read before any selection, since
        ' the module tables start as zeros.
        fn = FileOpenMan(GBL_SYSD & "ACUREV.ACE", "input", 0)

        If fn < 0 Then
            reply = -1
            GoTo Exit_Read_ACU_AirRevise
        Else
            '---------------------------------------------------
            '　　　　　　ファイル作成時CHARの為１行読み込み
            '        データはファイル作成時REAL"F6.2"で作成
            '        風量比基準変更の為Ｈ１０パワーアップ時に
            '        D-GO.ACE→ACUREV.ACEへ変更       21/09/29
            '---------------------------------------------------
            InputLine = LineInput(fn)

            ' The read order defines the file layout. For each coil k there is a line that is
            ' skipped, then 12 cooling values (i varies fastest, then j), then 12 heating values.
            For k = 1 To 3
                InputLine = LineInput(fn)
                For j = 1 To 3
                    For i = 1 To 4
                        Input(fn, AIRREVc(i, j, k))

                    Next
                Next

                For j = 1 To 3
                    For i = 1 To 4
                        Input(fn, AIRREVh(i, j, k))

                    Next
                Next
            Next

            ' A heading line is skipped, then for each coil column another line is skipped before
            ' its 34 static-pressure values.
            InputLine = LineInput(fn)
            For k = 1 To 3
                InputLine = LineInput(fn)
                For j = 1 To 34
                    Input(fn, PSDAT(j, k))
                Next
            Next

            ' After one more skipped line come 7 pairs: the Douatsu value and the motor value for
            ' each motor code.
            InputLine = LineInput(fn)
            For j = 1 To 7
                Input(fn, PMTDAT(1, j))
                Input(fn, PMTDAT(2, j))
            Next
        End If

' Returns 0 when loaded or -1 when the file could not be opened. Read errors go to ErrorHandle and
' are re-raised.
Exit_Read_ACU_AirRevise:
        If fn > 0 Then FileClose(fn)

        '***** Debug Trace *****
        GBLDebugTrace.ZZExit("Read_ACU_AirRevise " & CStr(reply))
        '***********************

        Read_ACU_AirRevise = reply
        Exit Function

ErrorHandle:
        If fn > 0 Then FileClose(fn)
        reply = -2
        Err.Description = FileErrorMessage(Err.Number, "マスターファイル ACUREV.ACE")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function

    End Function

    ''' <summary>
    ''' 空調機選定
    ''' </summary>
    ''' <param name="ACUI"></param>
    ''' <param name="ACUD"></param>
    ''' <param name="LastCond"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectACU(ByRef ACUI As typAcu.ACUInformRec, ByRef ACUD As typAcus.ACUSelectDataRec, ByRef LastCond As Short) As Short

        On Error GoTo ErrorHandle

        Dim fn As Short
        Dim Nk As Short
        Dim MR As Short
        Dim LM As Short
        Dim kk As Short
        Dim ks As Short
        Dim kW As Short
        Dim LC As Short
        Dim Rc As Double
        Dim Water As Double
        Dim Whi As Double
        Dim kp As Short
        Dim kh As Short
        Dim CoilRow As Short
        Dim CoilRead As Short
        Dim SelRow As Short
        Dim PsCol As Short
        Dim WB As Single
        Dim DB As Single
        Dim twc As Single
        Dim tww As Single
        Dim RevWC As Double
        Dim RevWH As Double
        Dim revAC As Double
        Dim revAH As Single
        Dim CaC As Integer
        Dim CaH As Integer
        Dim CaCR As Integer
        Dim CaHR As Integer
        Dim Loss As Single

        '***** Debug Trace *****
        GBLDebugTrace.ZZEnt("SelectACU")
        '***********************


        SelectACU = 0
        ' -1 means no record was accepted; it is handed back through LastCond.
        LC = -1
        ' Water flow comes from the cooling load. For example, Hc 10000 with dtwc 5 gives 14.3 *
        ' 10000 / 1000 / 5 = 28.6.
        Rc = 14.3 * ACUI.Capacity.Hc / 1000 / ACUI.Capacity.dtwc
        Water = Round.DROUND(Rc, 1)
        ' With a cooling-based flow, the heating difference is derived from it: hh 8000 with Water
        ' 28.6 gives dtwh = 114.4 / 28.6 = 4. Syurui 1 or KeisanKubun 3 sizes the flow from hh and
        ' dtwh instead.
        If Water > 0 And (ACUI.Syurui <> 1) And (ACUI.Capacity.KeisanKubun <> 3) Then
            ACUI.Machine.Water = Water
            Rc = 14.3 * ACUI.Capacity.hh / 1000 / Water
            ACUI.Capacity.dtwh = Round.DROUND(Rc, 10)
        Else
            Rc = 14.3 * ACUI.Capacity.hh / 1000 / ACUI.Capacity.dtwh
            Water = Round.DROUND(Rc, 1)
            ACUI.Machine.Water = Water
        End If

        kk = 0
        ' The master is chosen by OndosaFlag, and its 136-byte records are read straight into
        ' ACUD.
        fn = FileOpenMan(GBL_SYSD & mcGetMasterName(GBL_KEITOU.OndosaFlag), "RAND_R", 136)
        If fn < 0 Then
            SelectACU = -1
        Else
            MR = LOF(fn) / 136
            For Nk = 1 To MR
                FileGet(fn, ACUD, Nk)
                ' Skips models whose standard airflow is below the requirement. Records are
                ' scanned in file order, and the first one accepted ends the search.
                If ACUI.Ventirate.Qs <= ACUD.StdQ Then          '----- 風量が標準風量内のもの
                    ' kk counts the records that pass the airflow test; the second of them can be
                    ' accepted without meeting capacity (see the test below).
                    kk = kk + 1                               '----- カウント　２台で標準風量以下のものは１台にまとめるため
                    ' For example, Qs 9000 against StdQ 10000 gives a ratio of 0.9.
                    Rc = ACUI.Ventirate.Qs / ACUD.StdQ            '----- 比較用風量比
                    Whi = Round.DROUND(Rc, 100)
                    Call Calc_ACU_Huryouhi(Whi, RevWC, RevWH)              '----- コイル補正用風量比の計算
                    CoilRead = 0
                    ' While no row is fixed, rows from CoilNum up to 8 are tried in steps of 2
                    ' (for example 4, 6, 8). Once a row is stored, only that row is tried.
                    If ACUI.Machine.CoilRow = 0 Then 'NOT CHANGED AFTER COIL CALC
                        CoilRow = ACUI.Capacity.CoilNum
                        kh = 8
                    Else
                        CoilRow = ACUI.Machine.CoilRow
                        kh = CoilRow
                    End If

                    WB = ACUI.Capacity.tcWB
                    DB = ACUI.Capacity.thDB
                    twc = ACUI.Capacity.tcw
                    tww = ACUI.Capacity.tww
                    For kp = CoilRow To kh Step 2
                        '------------------------------------------------
                        '　　　コイル熱量と能力が一致するまでコイルを選定
                        '------------------------------------------------
                        Call Calc_ACU_AirRevise(kp, DB, WB, twc, tww, revAC, revAH) ' 風量比により補正コイルのWとHuを求める
                        revAC = Round.DROUND(revAC, 100)
                        revAH = Round.DROUND(revAH, 100)
                        ' The record's capacity arrays are zero-based, hence ks - 1 and kW - 1.
                        ' Cooling always uses the first row of CapacityC.
                        Call SetTakePos(kp, ACUI.Capacity.tww, ks, kW)
                        CaC = ACUD.CapacityC(1, ks - 1)
                        CaH = ACUD.CapacityH(kW - 1, ks - 1)
                        ' Corrected capacity is the table value times the airflow factor times the
                        ' coil factor, clamped at zero before rounding.
                        Rc = CaC * RevWC * revAC                   '     補正後能力
                        If Rc < 0 Then Rc = 0
                        CaCR = RoundAce.RoundExtention(CInt(Round.DROUND(Rc, 1)), 1)
                        Rc = CaH * RevWH * revAH
                        If Rc < 0 Then Rc = 0

                        CaHR = RoundAce.RoundExtention(CInt(Round.DROUND(Rc, 1)), 1)
                        ' And binds tighter than Or. A row is accepted when both loads are met,
                        ' when only cooling is met under KeisanKubun 2, when only heating is met
                        ' under KeisanKubun 3, or on the last row tried of the second
                        ' airflow-passing model.
                        If (CaCR >= ACUI.Capacity.Hc) And (CaHR >= ACUI.Capacity.hh) Or
                           ACUI.Capacity.KeisanKubun = 2 And (CaCR >= ACUI.Capacity.Hc) Or
                           ACUI.Capacity.KeisanKubun = 3 And (CaHR >= ACUI.Capacity.hh) Or
                           kp = kh And kk = 2 Then
                            SelRow = kp
                            ' Maps coil rows 4, 6 and 8 to static-pressure columns 1, 2 and 3.
                            PsCol = kp / 2 - 1
                            CoilRead = 1
                            GoTo FIND_COIL_1
                        End If
                    Next
FIND_COIL_1:
                    ' A Kataban0 starting with "A" fixes the model. When it differs from Kataban,
                    ' only the record whose name equals Kataban is taken, at the stored row,
                    ' without a capacity check.
                    If Left(ACUI.Machine.Kataban0, 1) = "A" Then
                        If Trim(ACUI.Machine.Kataban0) = Trim(ACUI.Machine.Kataban) Then
                        ElseIf Trim(ACUI.Machine.Kataban) = Trim(ACUD.Kataban) Then
                            SelRow = CoilRow
                            PsCol = CoilRow / 2 - 1
                            CoilRead = 1
                        Else
                            ' Any other record is skipped when a model is fixed, and kk is reset
                            ' to 1.
                            kk = 1
                            GoTo Exit_SELECTACU_FOR_LOOP_SECTION
                        End If
                    End If
                    If CoilRead = 1 Then
                        ' When the record is already the Kataban0 model, the stored capacities are
                        ' kept and only the row, loss and motor below are refreshed.
                        If Trim(ACUI.Machine.Kataban0) <> Trim(ACUD.Kataban) Then
                            ACUI.Machine.Kataban = ACUD.Kataban
                            If Left(ACUI.Machine.Kataban0, 1) <> "A" Then ACUI.Machine.Kataban0 = ACUD.Kataban
                            ACUI.Machine.Q = ACUD.StdQ
                            ACUI.Machine.CapaC = CaC
                            ACUI.Machine.CapaH = CaH
                            ACUI.Machine.raitW = Whi
                            ACUI.Machine.revWC = RevWC
                            ACUI.Machine.revWH = RevWH
                            ACUI.Machine.revAC = revAC
                            ACUI.Machine.revAH = revAH
                            ACUI.Machine.CapaCR = CaCR
                            ACUI.Machine.CapaHR = CaHR
                        End If
                        ACUI.Machine.CoilRow = SelRow

                        ' Coil loss uses the water flow computed at the top for the chosen row
                        ' count.
                        Call CalCoilLoss(SelRow, Water, Loss)
                        ACUI.Machine.Loss = Loss

                        LM = 0
                        ' Finds the first pressure step at or above the required static pressure;
                        ' ks is reused here as the step index.
                        For ks = 1 To 34
                            If ACUI.Capacity.Seiatsu <= PSDAT(ks, PsCol) Then
                                LM = ACUD.motor(ks - 1)
                                ACUI.Machine.Douatsu = PMTDAT(1, LM)
                                ACUI.Machine.motor = PMTDAT(2, LM)
                                GoTo FIND_MOTAR
                            End If
                        Next
FIND_MOTAR:
                        ' LM stays 0 when no step is high enough, which reports -2 even though a
                        ' model was chosen.
                        If LM > 0 Then LC = 1 Else LC = -2

                        ' Stops scanning records, so the first accepted model wins.
                        Exit For
                    End If
                End If


Exit_SELECTACU_FOR_LOOP_SECTION:
            Next '**************************************************
            ' LastCond is only set when the master opened. The function result itself is just 0,
            ' or -1 for an open failure.
            LastCond = LC
            If LastCond = -1 Then
                ' Marks the machine as unselected in both model fields.
                ACUI.Machine.Kataban = "********"
                ACUI.Machine.Kataban0 = "********"
                GoTo Exit_SELECTACU
            End If

        End If

Exit_SELECTACU:
        If fn > 0 Then FileClose(fn)

        '***** Debug Trace *****
        GBLDebugTrace.ZZExit("SelectACU " & CStr(SelectACU))
        '***********************
        Exit Function

' Closes the master if it was opened and re-raises the error with a master-file message.
ErrorHandle:
        If fn > 0 Then FileClose(fn)
        SelectACU = -2
        Err.Description = FileErrorMessage(Err.Number, "マスターファイル ACUSELDT.ACE")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function

    End Function
    ''' <summary>
    ''' 空調機選定（上下選定）
    ''' </summary>
    ''' <param name="ACUI"></param>
    ''' <param name="ACUD"></param>
    ''' <param name="kind"></param>
    ''' <param name="LastCond"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectACU_UPDOWN(ByRef ACUI As typAcu.ACUInformRec, ByRef ACUD As typAcus.ACUSelectDataRec, ByRef kind As Short, ByRef LastCond As Short) As Short

        'ACUI:空調機の条件
        'ACUD:空調機データ（仮設定）

        'Kind:0:下、1:上(未使用)

        Dim fn As Short
        Dim MR As Short
        Dim LM As Short
        Dim kk As Short
        Dim ks As Short
        Dim kW As Short
        Dim LC As Short
        Dim Rc As Double
        Dim Water As Double
        Dim Whi As Double
        Dim kp As Short
        Dim kh As Short
        Dim CoilRow As Short
        Dim CoilRead As Short
        Dim WB As Single
        Dim DB As Single
        Dim twc As Single
        Dim tww As Single
        Dim RevWC As Double
        Dim RevWH As Double
        Dim revAC As Double
        Dim revAH As Double
        Dim CaC As Integer
        Dim CaH As Integer
        Dim CaCR As Integer
        Dim CaHR As Integer
        Dim Loss As Single
        Dim seqNo As Short       'add 2016/10/06

        Dim arrSeqNO(40) As Short
        Dim currentSeq As Short
        Dim maxSeq As Short

        On Error GoTo ErrorHandle

        '***** Debug Trace *****
        GBLDebugTrace.ZZEnt("SelectACU_UPDOWN")
        '***********************

        SelectACU_UPDOWN = 0
        LC = -1
        ' Same water sizing as SelectACU, but rounded with Round.AROUND instead of DROUND.
        Water = 14.3 * ACUI.Capacity.Hc / 1000 / ACUI.Capacity.dtwc
        Water = Round.AROUND(Water, 1)
        If Water > 0 And (ACUI.Syurui <> 1) And (ACUI.Capacity.KeisanKubun <> 3) Then
            ACUI.Machine.Water = Water
            Rc = 14.3 * ACUI.Capacity.hh / 1000 / Water
            ACUI.Capacity.dtwh = Round.DROUND(Rc, 10)
        Else
            Water = 14.3 * ACUI.Capacity.hh / 1000 / ACUI.Capacity.dtwh
            Water = Round.AROUND(Water, 1)
            ACUI.Machine.Water = Water
        End If

        kk = 0
        fn = FileOpenMan(GBL_SYSD & mcGetMasterName(GBL_KEITOU.OndosaFlag), "RAND_R", 136)
        If fn < 0 Then
            SelectACU_UPDOWN = -1
        Else
            ' kh is reused first as the position of the current model and later as the upper coil
            ' row.
            kh = 0
            ks = 0
            MR = LOF(fn) / 136
            ' The first pass stores record numbers 1..MR at positions 1..MR of arrSeqNO. Unused
            ' positions, including 0, stay 0.
            For currentSeq = 1 To MR
                FileGet(fn, ACUD, currentSeq)

                'レコードの番号を記録
                ks = ks + 1
                arrSeqNO(ks) = currentSeq

                ' Keeps the last position whose model name matches the current Kataban.
                If Trim(ACUI.Machine.Kataban) = Trim(ACUD.Kataban) Then kh = ks
            Next

            '機種名のシーケンス番号を取得
            If kh = 0 Then
                ' With no match, kind 0 starts from the last record and any other kind from the
                ' first.
                If kind = 0 Then
                    'Kindが0の場合は最終レコードへ
                    currentSeq = arrSeqNO(ks)
                Else
                    '最初のレコード
                    currentSeq = arrSeqNO(1)
                End If

                ' Zero here means the master has no records, so LastCond reports -1.
                If currentSeq = 0 Then GoTo SET_LASTCOND
            Else
                '機種名より上のレコードを検索
                If kind = 0 Then
                    '下
                    currentSeq = arrSeqNO(kh - 1)
                Else
                    '上(未使用)
                    currentSeq = arrSeqNO(kh + 1)
                End If

                ' Zero here means there is no neighbour, for example stepping down from the first
                ' record. LastCond then stays -1.
                If currentSeq = 0 Then GoTo SET_LASTCOND

            End If

            '取得したシーケンス番号のレコードを読込み
            FileGet(fn, ACUD, currentSeq)

            ' When the neighbour's standard airflow is too small, nothing is changed and LastCond
            ' is -1.
            If ACUI.Ventirate.Qs <= ACUD.StdQ Then          '----- 風量が標準風量内のもの
                kk = kk + 1                               '----- カウント　２台で標準風量以下のものは１台にまとめるため
                Rc = ACUI.Ventirate.Qs / ACUD.StdQ            '----- 比較用風量比
                Whi = Round.DROUND(Rc, 100)
                Call Calc_ACU_Huryouhi(Whi, RevWC, RevWH)              '----- コイル補正用風量比の計算
                CoilRead = 0
                ' kh equals CoilRow in both branches, so exactly one row is evaluated.
                If ACUI.Machine.CoilRow = 0 Then
                    CoilRow = ACUI.Capacity.CoilNum
                    kh = CoilRow
                Else
                    CoilRow = ACUI.Machine.CoilRow
                    kh = CoilRow
                End If

                WB = ACUI.Capacity.tcWB
                DB = ACUI.Capacity.thDB
                twc = ACUI.Capacity.tcw
                tww = ACUI.Capacity.tww
                For kp = CoilRow To kh
                    '--------------------------------------------------------------------
                    '　　　コイル熱量と能力が一致するまでコイルを選定
                    '--------------------------------------------------------------------
                    Call Calc_ACU_AirRevise(kp, DB, WB, twc, tww, revAC, revAH) ' 風量比により補正コイルのWとHuを求める
                    revAC = Round.DROUND(revAC, 100)
                    revAH = Round.DROUND(revAH, 100)

                    Call SetTakePos(kp, ACUI.Capacity.tww, ks, kW)
                    CaC = ACUD.CapacityC(1, ks - 1)
                    CaH = ACUD.CapacityH(kW - 1, ks - 1)
                    Rc = CaC * RevWC * revAC                   '     補正後能力
                    If Rc < 0 Then Rc = 0
                    CaCR = RoundAce.RoundExtention(CInt(Round.DROUND(Rc, 1)), 1)
                    Rc = CaH * RevWH * revAH
                    If Rc < 0 Then Rc = 0
                    CaHR = RoundAce.RoundExtention(CInt(Round.DROUND(Rc, 1)), 1)
                    ' No capacity test is made: the neighbouring model is taken with whatever
                    ' corrected capacity it has.
                    maxSeq = kp
                    seqNo = CInt(kp / 2 - 1)
                    CoilRead = 1
                    GoTo FIND_COIL_UPDOWN_0
                Next
FIND_COIL_UPDOWN_0:
                ' Unlike SelectACU, Kataban0 is left unchanged and every capacity field is
                ' overwritten.
                ACUI.Machine.Kataban = ACUD.Kataban
                ACUI.Machine.CoilRow = maxSeq
                ACUI.Machine.Q = ACUD.StdQ
                ACUI.Machine.CapaC = CaC
                ACUI.Machine.CapaH = CaH
                ACUI.Machine.raitW = Whi
                ACUI.Machine.revWC = RevWC
                ACUI.Machine.revWH = RevWH
                ACUI.Machine.revAC = revAC
                ACUI.Machine.revAH = revAH
                ACUI.Machine.CapaCR = CaCR
                ACUI.Machine.CapaHR = CaHR

                Call CalCoilLoss(maxSeq, Water, Loss)
                ACUI.Machine.Loss = Loss

                LM = 0
                ' Same motor lookup as SelectACU. An unmet static pressure leaves LM at 0 and
                ' reports -2.
                For ks = 1 To 34
                    If ACUI.Capacity.Seiatsu <= PSDAT(ks, seqNo) Then
                        LM = ACUD.motor(ks - 1)
                        ACUI.Machine.Douatsu = PMTDAT(1, LM)
                        ACUI.Machine.motor = PMTDAT(2, LM)
                        GoTo FIND_MOTAR_UPDOWN
                    End If
                Next
FIND_MOTAR_UPDOWN:
                If LM > 0 Then LC = 1 Else LC = -2
            End If
' On -1 the machine fields keep their previous model, with no asterisk marking.
SET_LASTCOND:
            LastCond = LC
        End If

Exit_SELECTACU:
        If fn > 0 Then FileClose(fn)

        '***** Debug Trace *****
        GBLDebugTrace.ZZExit("SelectACU_UPDOWN " & CStr(SelectACU_UPDOWN))
        '***********************
        Exit Function

' Closes the file if it was opened and re-raises the error with a master-file message.
ErrorHandle:
        If fn > 0 Then FileClose(fn)
        SelectACU_UPDOWN = -2
        Err.Description = FileErrorMessage(Err.Number, "マスターファイル ACUSELDT.ACE")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function

    End Function
    ''' <summary>
    ''' Flag 1 selects ACUSELD2.ACE; 0 and any other value fall back to ACUSELDT.ACE.
    ''' </summary>
    Private Function mcGetMasterName(ByVal flg As Short) As String
        Dim tmpName As String = "ACUSELDT.ACE"
        Select Case flg
            Case 0
                tmpName = "ACUSELDT.ACE"
            Case 1
                tmpName = "ACUSELD2.ACE"
        End Select
        Return tmpName
    End Function

    ''' <summary>
    ''' 選定された機種の能力テーブル上の位置
    ''' </summary>
    ''' <param name="CoilRow"></param>
    ''' <param name="tww"></param>
    ''' <param name="ks"></param>
    ''' <param name="kW"></param>
    ''' <remarks></remarks>
    Private Sub SetTakePos(ByRef CoilRow As Short, ByRef tww As Single, ByRef ks As Short, ByRef kW As Short)

        ' Coil rows 4, 6 and 8 give positions 1..3. Other values leave ks as the caller passed it.
        Select Case CoilRow
            Case 4 : ks = 1
            Case 6 : ks = 2
            Case 8 : ks = 3
        End Select

        ' Each 5-degree step is a column. For example, 55 gives Int(15 / 5 + 0.5) = 3, and 50 and
        ' 60 give 2 and 4. Values strictly between 45 and 50 or 60 and 65 match no case and leave
        ' kW as passed.
        Select Case tww
            Case Is <= 45 : kW = 1
            Case 50 To 60 : kW = Int((tww - 40) / 5 + 0.5)
            Case Is >= 65 : kW = 5
        End Select

    End Sub

    ''' <summary>
    ''' ACU機種（PAC-DEKT-3)を(系統登録)ACU-DEKT-3)に直す関数
    ''' ゾーン系統生成（作成)のデータ変換で使用  add : 2002/04/17
    ''' </summary>
    ''' <param name="Kataban"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function ConvACUKataban(ByVal Kataban As String) As String
        Dim i As Short

        ConvACUKataban = Kataban
        ' InStr is 1-based and returns 0 when "AC-" is absent. Names such as "ACU-5" therefore
        ' come back unchanged, and an empty string stays empty.
        i = InStr(Kataban, "AC-")
        ' Drops everything up to and including the first "AC-". For example, "XAC-12" gives i = 2
        ' and "ACU-" & "12".
        If i > 0 Then ConvACUKataban = "ACU-" & Mid(Kataban, i + 3)

    End Function
End Module
