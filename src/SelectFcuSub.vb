''' <summary>
''' Chooses a fan coil unit model from a random-access master file by reading the catalog records
''' for one unit kind and taking the first, in file order, whose capacities cover the required
''' cooling total, cooling sensible and heating loads. SelectionFCU picks one of three selectors
''' from FCUC.WaterCal: the standard-capacity check, the chart check that also recalculates water
''' flow, or the chart check whose flow comes from a bisection. Each selector first gets table
''' indices from SetTakePos, then capacity ratios from SetFanSpdR, then a record range from
''' GetAccessRec, and only then opens the file. The chosen values are written back into FCUC and
''' FCUS, and LastCond reports 1 when a unit was accepted and -1 when none was.
''' </summary>
Module SelectFcuSub
    '*******************************************************************
    '*　モジュール名　：SelectFcuSub                                   *
    '*　機能          ：FCUの機種選定のサブルーチン                    *
    '*------------------------------------------------------------------*
    '*　                                                               *
    '*                                                                 *
    '*　                                                               *
    '*　修正　日付　　Ver　        名前　　　                         *
    '*                                                                 *
    '*******************************************************************

    '***************************************************
    '　水量能力計算（カタログ）
    '***************************************************
    Private Sub Cal水量能力(ByRef CTH As Integer, ByRef cSH As Integer, ByRef HTH As Integer, ByRef hCTH As Integer, ByRef hCSH As Integer, ByRef hHTH As Integer, ByRef StdW As Single, ByRef Wc As Single, ByRef wH As Single, ByVal piCalc As Short)
        '           CTH, CSH,HTH    :入力
        '           hCTH hCSH hHTH  :出力    hCTH,hCSH,hHTHをCTH,CSH,HTH に一致するように流量比による補正を行う
        '           StdW            :入力
        '           Wc              :冷温水水量(冷温水共通)
        '           wH              :暖房水量
        Dim Yc, X, Yh As Single
        Dim Tmp As Double
        Dim Tw As Single
        Dim W2 As Single
        ' Divisor for the flow formula: 7 when OndosaFlag is nonzero, otherwise 5.
        Dim Ondosa As Short = CShort(IIf(gblAce.GBL_KEITOU.OndosaFlag <> 0, 7, 5))


        Const Const14 = 14.3     '定数(比)

        ' piCalc 1 or 2 sizes the flow from the cooling loads, and any other value sizes it from
        ' heating. Example: CTH = 3000 with divisor 5 gives Tw = 14.3 * 3 / 5 = 8.58, and Int(85.8
        ' + 0.999) / 10 = 8.6, so the flow is rounded up to the next tenth.
        If piCalc = 1 Or piCalc = 2 Then
            Tw = Const14 * (CTH / 1000) / Ondosa
            '===> V1.5
            Wc = Int(Tw * 10 + 0.999) / 10
            '<=== V1.5
            Tw = Const14 * (cSH / 1000) / Ondosa
            '===> V1.5
            W2 = Int(Tw * 10 + 0.999) / 10
            '<=== V1.5
        Else
            ' In heating-only mode W2 is 0, so the heating flow alone decides Wc.
            Tw = Const14 * (HTH / 1000) / Ondosa
            '===> V1.5
            Wc = Int(Tw * 10 + 0.999) / 10
            '<=== V1.5
            W2 = 0
        End If
        ' The larger of the total-based and sensible-based flows is kept, so both cooling loads
        ' are covered.
        If Wc < W2 Then Wc = W2

        '能力比 X　算出
        X = Wc / StdW

        '能力比の算出
        Cal水量比to能力比(X, Yc, Yh)

        ' The catalog standard capacities are scaled by the curve ratio at X = Wc / StdW and
        ' rounded through Round.DROUND, which overwrites the ByRef inputs hCTH, hCSH and hHTH with
        ' the corrected values.
        Tmp = Round.DROUND(Yc * hCTH, 1) / 10
        hCTH = CInt(Round.DROUND(Tmp, 1) * 10)
        Tmp = Round.DROUND(Yc * hCSH, 1) / 10
        hCSH = CInt(Round.DROUND(Tmp, 1) * 10)
        Tmp = Round.DROUND(Yh * hHTH, 1) / 10
        hHTH = CInt(Round.DROUND(Tmp, 1) * 10)
        ' The heating flow output is the same value as the shared flow Wc.
        wH = Wc
    End Sub

    '入力された流量比より、能力比を計算
    Private Sub Cal水量比to能力比(ByRef X As Single, ByRef Yc As Single, ByRef Yh As Single)
        '2001/01/21
        Yc = CSng(X ^ (0.54 - 0.11 * X))
        ' Both curves give 1 at X = 1, so the standard flow returns the standard capacity. At X =
        ' 0.5, Yc is about 0.71 and Yh about 0.80. At X = 2.5, Yc is about 1.27 and Yh about 1.17.
        ' Both rise over 0 to 2.5, which is what the bisection in Cal水量能力_bak relies on.
        Yh = CSng(X ^ (0.35 - 0.07 * X))
    End Sub

    '
    '***************************************************
    '　機種選定：FCUチャート kW法　（カタログ）
    '***************************************************
    '
    Function SelectFCUChart(ByRef RSDB As Single, ByRef RWDB As Single, ByRef FCUC As typAcf.FCUConditionRec, ByRef FCUS As typAcfs.FCUSelectDataRec, ByRef LastCond As Short) As Short
        '
        '           RSDB,RWDB       :入力(可変)
        '           FCUC            :入力/出力
        '           FCUS            :一致するFCUS
        '           LastCond        :
        '           関数値          :0=見つかった
        '                           :1=FCUSELDT.ACE内にない
        '                           :-1=ファイルオープンエラー
        Dim FCUSc, FCUSs As Integer
        ' SetTakePos fills these by position. KWj comes from RSDB (2 below 28, else 1), KWi is
        ' always 2, Ksj comes from the cold-water temperature (1 to 3), Fj comes from RWDB (1 or
        ' 2), and FSi comes from the hot-water temperature (1 to 5).
        Dim Fj, FSi, KWj, KWi, Ksj As Short     '取り出し位置

        Dim RecLen, FCUSFl, MaxRec, FKata As Short
        Dim Start, Last, LopCnt, i, ii As Short
        Dim Ch, cSH, HTH, hCTH, hCSH, hHTH As Integer
        Dim Cθ, Rfs, Ss1 As Single
        Dim StdW, Wc, wH, Yc, X, Yh, q, Tmp As Single

        On Error GoTo SelectFCUChart_ERR

        Dim SXLD As New typAcfs.FCUSelectDataRec

        GBLDebugTrace.ZZEnt("SelectFCUChart")
        SXLD.Initialize()
        '---  標準による能力と条件を比較 2000/09/01
        '---  計算に用いるインデックスの取り出し
        '     SetTakePoS　→　変数等ByRefで渡しも、値が変わらないため結果は同一
        Call SetTakePos(RSDB, RWDB, FCUC.tcw, FCUC.tww, KWj, KWi, Ksj, Fj, FSi)
        '---  計算に用いる風量比,温水比,冷水比のセット
        '     SetFanSpdR　→　変数等ByRefで渡しも、値が変わらないため結果は同一
        Call SetFanSpdR(FCUC.fanspeed, Rfs, Cθ, Ss1)
        ' Stays -1 unless a record passes both the maximum-capacity check and the
        ' corrected-capacity check.
        FCUSFl = -1

        '---  形式による区分け
        Call GetAccessRec(FCUC.Kata, FKata, Start, Last)

        '---  FCUSELDT.ACEファイルのオープン
        FCUSs = FileOpenMan(gblAce.GBL_SYSD & "FCUSELDT.ACE", "RAND_R", Len(SXLD))

        ' A negative handle from FileOpenMan means the file could not be opened; the function
        ' returns -1 and leaves LastCond unchanged.
        If FCUSs < 0 Then
            SelectFCUChart = -1
            GoTo SelectFCUChart_EXIT
        End If
        MaxRec = CShort(LOF(FCUSs) / Len(SXLD))

        ' Record numbers come from GetAccessRec (1-4, 5-8 or 9-12), and the Kata test below skips
        ' records of another kind inside that range.
        For LopCnt = Start To Last
            FileGet(FCUSs, SXLD, LopCnt)

            If SXLD.Kata = FKata Then

                ' Row Ksj*2-2 holds the cooling total and row Ksj*2-1 holds the cooling sensible
                ' for the same cold-water index. Example: Ksj = 2 reads rows 2 and 3.
                Ch = CInt(Round.AROUND(SXLD.SCh_max(Ksj * 2 - 1 - 1, KWi - 1) * Cθ, "1"))
                cSH = CInt(Round.AROUND(SXLD.SCh_max(Ksj * 2 - 1, KWi - 1) * Cθ, "1"))
                HTH = CInt(Round.AROUND(SXLD.ShH_max(FSi - 1, Fj - 1) * Ss1, "1"))

                ' The capacities are cleared for each record of the right kind, so a record that
                ' fails reports zero capacity.
                FCUC.CapaCSH = 0 : FCUC.CapaCTH = 0 : FCUC.CapaHTH = 0

                ' VB evaluates And before Or, so this passes when all three loads fit, or when
                ' KeisanKubun 2 and both cooling loads fit, or when KeisanKubun 3 and the heating
                ' load fits.
                If FCUC.qfcTHN <= Ch And FCUC.qfcSHN <= cSH And FCUC.qfhTHN <= HTH _
                    Or FCUC.KeisanKubun = 2 And FCUC.qfcTHN <= Ch And FCUC.qfcSHN <= cSH _
                    Or FCUC.KeisanKubun = 3 And FCUC.qfhTHN <= HTH Then
                    ' FCUS, Kataban, Suiryou and Sonshitsu are set before the second check. If
                    ' that check fails and no later record passes, they keep this record's data
                    ' while LastCond is -1.
                    FCUS = SXLD.Clone            'FCUチャートを返す　2000/09/01

                    FCUC.Kataban = SXLD.Katashiki

                    '--- 流量,損失水頭選択 2000/09/01
                    If FCUC.KeisanKubun = 3 Then
                        FCUC.Suiryou = SXLD.StdWh(Fj - 1)
                    Else
                        FCUC.Suiryou = SXLD.StdWc(KWj - 1)
                    End If
                    ' The pressure-loss column is always chosen by KWj, even in heating-only mode.
                    FCUC.Sonshitsu = SXLD.Loss(KWj - 1)

                    ' Cal水量能力 12/21
                    '能力見直し

                    FCUC.CapaCSH = cSH
                    FCUC.CapaCTH = Ch
                    FCUC.CapaHTH = HTH

                    ' These standard capacities, not the maximums, are the base that Cal水量能力
                    ' corrects by flow ratio.
                    hCTH = CInt(Round.AROUND(SXLD.ch(Ksj * 2 - 1 - 1, KWj - 1) * Cθ, "1"))
                    hCSH = CInt(Round.AROUND(SXLD.ch(Ksj * 2 - 1, KWj - 1) * Cθ, "1"))
                    hHTH = CInt(Round.AROUND(SXLD.hh(FSi - 1, Fj - 1) * Ss1, "1"))


                    Dim r1, r2, r3, rMin As Integer

                    r1 = FCUC.qfcTHN
                    rMin = CInt(SXLD.SCh_min(Ksj * 2 - 1 - 1, KWi - 1) * Cθ)

                    r2 = FCUC.qfcSHN
                    rMin = CInt(SXLD.SCh_min(Ksj * 2 - 1, KWi - 1) * Cθ)

                    r3 = FCUC.qfhTHN
                    rMin = CInt(SXLD.ShH_min(FSi - 1, Fj - 1) * Ss1)

                    If FCUC.KeisanKubun = 3 Then
                        ' Heating-only sizing uses the heating standard flow as the ratio base;
                        ' the other modes use the cooling standard flow.
                        Cal水量能力(r1, r2, r3, hCTH, hCSH, hHTH, SXLD.StdWh(Fj - 1), Wc, wH, FCUC.KeisanKubun)
                    Else
                        Cal水量能力(r1, r2, r3, hCTH, hCSH, hHTH, SXLD.StdWc(KWj - 1), Wc, wH, FCUC.KeisanKubun)
                    End If

                    ' Uses the same precedence as the first check, now against the flow-corrected
                    ' capacities. When this fails, the loop moves on to the next record.
                    If r1 <= hCTH And r2 <= hCSH And r3 <= hHTH _
                        Or FCUC.KeisanKubun = 2 And r1 <= hCTH And r2 <= hCSH _
                        Or FCUC.KeisanKubun = 3 And r3 <= hHTH Then

                        FCUC.Suiryou = Wc
                        FCUC.CapaCTH = hCTH
                        FCUC.CapaCSH = hCSH
                        FCUC.CapaHTH = hHTH

                        FCUSFl = 1
                        Exit For
                    End If
                End If
            End If
        Next

        ' Reached both when a unit was found and when none was; the return value is 0 either way.
        LastCond = FCUSFl
        SelectFCUChart = 0

SelectFCUChart_EXIT:
        ' Handles are positive only after a successful open, so the file is closed only when it
        ' was opened.
        If FCUSs > 0 Then FileClose(FCUSs)
        GBLDebugTrace.ZZExit("SelectFCUChart")
        Exit Function

SelectFCUChart_ERR:
        ' Runtime errors return -2 after showing a message; LastCond is not set on this path.
        SelectFCUChart = -2
        If FCUSs > 0 Then FileClose(FCUSs)

        MsgBox(FileErrorMessage(Err.Number, "マスターファイル FCUSELDT.ACE"))

    End Function

    ''' <summary>
    ''' Differs from SelectFCUChart in two ways: required loads are raised to the chart minimum
    ''' before sizing the flow, and the first record that passes the maximum-capacity check is
    ''' accepted without a second check.
    ''' </summary>
    Function SelectFCUChart_bak(ByRef RSDB As Single, ByRef RWDB As Single, ByRef FCUC As typAcf.FCUConditionRec, ByRef FCUS As typAcfs.FCUSelectDataRec, ByRef LastCond As Short) As Short
        '
        '           RSDB,RWDB       :入力(可変)
        '           FCUC            :入力/出力
        '           FCUS            :一致するFCUS
        '           LastCond        :
        '           関数値          :0=見つかった
        '                           :1=FCUSELDT.ACE内にない
        '                           :-1=ファイルオープンエラー
        Dim FCUSc, FCUSs As Integer
        Dim Fj, FSi, KWj, KWi, Ksj As Short     '取り出し位置

        Dim RecLen, FCUSFl, MaxRec, FKata As Short
        Dim Start, Last, LopCnt, i, ii As Short
        Dim Ch, cSH, HTH, hCTH, hCSH, hHTH As Integer
        Dim Cθ, Rfs, Ss1 As Single
        Dim StdW, Wc, wH, Yc, X, Yh, q, Tmp As Single

        On Error GoTo SelectFCUChart_ERR

        Dim SXLD As New typAcfs.FCUSelectDataRec

        GBLDebugTrace.ZZEnt("SelectFCUChart_bak")
        SXLD.Initialize()
        '---  標準による能力と条件を比較 2000/09/01
        '---  計算に用いるインデックスの取り出し
        '     SetTakePoS　→　変数等ByRefで渡しも、値が変わらないため結果は同一
        Call SetTakePos(RSDB, RWDB, FCUC.tcw, FCUC.tww, KWj, KWi, Ksj, Fj, FSi)
        '---  計算に用いる風量比,温水比,冷水比のセット
        '     SetFanSpdR　→　変数等ByRefで渡しも、値が変わらないため結果は同一
        Call SetFanSpdR(FCUC.fanspeed, Rfs, Cθ, Ss1)
        FCUSFl = -1

        '---  形式による区分け
        Call GetAccessRec(FCUC.Kata, FKata, Start, Last)

        '---  FCUSELDT.ACEファイルのオープン
        FCUSs = FileOpenMan(gblAce.GBL_SYSD & "FCUSELDT.ACE", "RAND_R", Len(SXLD))
        If FCUSs < 0 Then
            SelectFCUChart_bak = -1
            GoTo SelectFCUChart_EXIT
        End If
        MaxRec = CShort(LOF(FCUSs) / Len(SXLD))

        For LopCnt = Start To Last
            FileGet(FCUSs, SXLD, LopCnt)

            If SXLD.Kata = FKata Then

                Ch = CInt(Round.AROUND(SXLD.SCh_max(Ksj * 2 - 1 - 1, KWi - 1) * Cθ, "1"))
                cSH = CInt(Round.AROUND(SXLD.SCh_max(Ksj * 2 - 1, KWi - 1) * Cθ, "1"))
                HTH = CInt(Round.AROUND(SXLD.ShH_max(FSi - 1, Fj - 1) * Ss1, "1"))

                FCUC.CapaCSH = 0 : FCUC.CapaCTH = 0 : FCUC.CapaHTH = 0

                If FCUC.qfcTHN <= Ch And FCUC.qfcSHN <= cSH And FCUC.qfhTHN <= HTH _
                    Or FCUC.KeisanKubun = 2 And FCUC.qfcTHN <= Ch And FCUC.qfcSHN <= cSH _
                    Or FCUC.KeisanKubun = 3 And FCUC.qfhTHN <= HTH Then
                    FCUS = SXLD.Clone            'FCUチャートを返す　2000/09/01

                    FCUC.Kataban = SXLD.Katashiki

                    '--- 流量,損失水頭選択 2000/09/01
                    If FCUC.KeisanKubun = 3 Then
                        FCUC.Suiryou = SXLD.StdWh(Fj - 1)
                    Else
                        FCUC.Suiryou = SXLD.StdWc(KWj - 1)
                    End If
                    FCUC.Sonshitsu = SXLD.Loss(KWj - 1)

                    ' Cal水量能力 12/21
                    '能力見直し

                    FCUC.CapaCSH = cSH
                    FCUC.CapaCTH = Ch
                    FCUC.CapaHTH = HTH

                    hCTH = CInt(Round.AROUND(SXLD.ch(Ksj * 2 - 1 - 1, KWj - 1) * Cθ, "1"))
                    hCSH = CInt(Round.AROUND(SXLD.ch(Ksj * 2 - 1, KWj - 1) * Cθ, "1"))
                    hHTH = CInt(Round.AROUND(SXLD.hh(FSi - 1, Fj - 1) * Ss1, "1"))


                    Dim r1, r2, r3, rMin As Integer

                    r1 = FCUC.qfcTHN
                    rMin = CInt(SXLD.SCh_min(Ksj * 2 - 1 - 1, KWi - 1) * Cθ)
                    ' Raising a load to the chart minimum means the bisection never sizes the flow
                    ' for less than that minimum capacity.
                    If r1 < rMin Then r1 = rMin

                    r2 = FCUC.qfcSHN
                    rMin = CInt(SXLD.SCh_min(Ksj * 2 - 1, KWi - 1) * Cθ)
                    If r2 < rMin Then r2 = rMin

                    r3 = FCUC.qfhTHN
                    rMin = CInt(SXLD.ShH_min(FSi - 1, Fj - 1) * Ss1)
                    If r3 < rMin Then r3 = rMin


                    If FCUC.KeisanKubun = 3 Then
                        ' Finds the flow by bisection on the capacity curve instead of from the
                        ' fixed 14.3 formula.
                        Call Cal水量能力_bak(r1, r2, r3, hCTH, hCSH, hHTH, SXLD.StdWh(Fj - 1), Wc, wH, FCUC.KeisanKubun)
                    Else
                        Call Cal水量能力_bak(r1, r2, r3, hCTH, hCSH, hHTH, SXLD.StdWc(KWj - 1), Wc, wH, FCUC.KeisanKubun)
                    End If

                    ' Accepted without comparing the corrected capacities against the loads.
                    FCUC.Suiryou = Wc

                    FCUC.CapaCTH = hCTH '2015/12/12 Change CapaCSH->CapaCTH
                    FCUC.CapaCSH = hCSH '2015/12/12 Change CapaCTH->CapaCSH
                    FCUC.CapaHTH = hHTH

                    FCUSFl = 1
                    Exit For
                End If
            End If
        Next

        ' Set to 1 when any record passed the first check, otherwise -1.
        LastCond = FCUSFl
        SelectFCUChart_bak = 0

SelectFCUChart_EXIT:
        If FCUSs > 0 Then FileClose(FCUSs)
        GBLDebugTrace.ZZExit("SelectFCUChart_bak")
        Exit Function

SelectFCUChart_ERR:
        SelectFCUChart_bak = -2
        If FCUSs > 0 Then FileClose(FCUSs)

        MsgBox(FileErrorMessage(Err.Number, "マスターファイル FCUSELDT.ACE"))

    End Function

    '***************************************************
    '***************************************************
    '　水量能力計算（カタログ）
    '***************************************************
    Private Sub Cal水量能力_bak(ByRef CTH As Integer, ByRef cSH As Integer,
           ByRef HTH As Integer, ByRef hCTH As Integer, ByRef hCSH As Integer,
           ByRef hHTH As Integer, ByRef StdW As Single, ByRef Wc As Single,
           ByRef wH As Single, ByVal piCalc As Short)
        '           CTH, CSH,HTH    :入力
        '           hCTH hCSH hHTH  :出力    hCTH,hCSH,hHTHをCTH,CSH,HTH に一致するように流量比による補正を行う
        '           StdW            :入力
        '           Wc              :冷温水水量(冷温水共通)
        '           wH              :暖房水量
        Dim Yc, Xmax, Xmin, X, Yh As Single
        Dim Ch1, cSH1, HTH1 As Integer
        Dim XL As Single      'ある型式の能力曲線の最大能力
        Dim W As Single
        Dim Tmp As Double

        ' piCalc 1 or 2 sizes the flow from cooling, piCalc 1 or 3 sizes it from heating, and mode
        ' 1 keeps the larger of the two.
        If piCalc = 1 Or piCalc = 2 Then
            Xmin = 0
            Xmax = 2.5
            ' Bisects the flow ratio X over 0 to 2.5 and ends when the rounded corrected
            ' capacity equals the target exactly, or when the interval can no longer be halved.
            ' The curve tops out near 1.27 times hCTH at X = 2.5, so a higher target ends at the cap.
            Do
                X = (Xmin + Xmax) / 2
                If X = Xmin Or X = Xmax Then Exit Do
                Call Cal水量比to能力比(X, Yc, Yh)
                Ch1 = CInt(Round.AROUND(Yc * hCTH, "1"))
                If Ch1 < CTH Then Xmin = X
                If Ch1 > CTH Then Xmax = X
                If Ch1 = CTH Then Exit Do
            Loop
            ' Converts the ratio into flow and rounds up to a tenth. Example: StdW = 10 and X =
            ' 0.834 give XL = 8.34, and Int(83.4 + 0.999) / 10 = 8.4.
            XL = StdW * X
            Wc = Int(XL * 10 + 0.999) / 10
            Xmin = 0
            Xmax = 2.5
            ' The same bisection, run against the sensible capacity, so both cooling loads are
            ' covered.
            Do
                X = (Xmin + Xmax) / 2
                If X = Xmin Or X = Xmax Then Exit Do
                Call Cal水量比to能力比(X, Yc, Yh)
                cSH1 = CInt(Round.AROUND(Yc * hCSH, "1"))
                If cSH1 < cSH Then Xmin = X
                If cSH1 > cSH Then Xmax = X
                If cSH1 = cSH Then Exit Do
            Loop
            XL = StdW * X
            W = Int(XL * 10 + 0.999) / 10
            If Wc < W Then Wc = W
        Else
            ' No cooling sizing in heating-only mode.
            Wc = 0
        End If

        ' The heating bisection works on Yh and hHTH; its result W then competes with the cooling
        ' flow.
        If piCalc = 1 Or piCalc = 3 Then
            Xmin = 0
            Xmax = 2.5
            Do
                X = (Xmin + Xmax) / 2
                If X = Xmin Or X = Xmax Then Exit Do
                Call Cal水量比to能力比(X, Yc, Yh)
                HTH1 = CInt(Round.AROUND(Yh * hHTH, "1"))
                If HTH1 < HTH Then Xmin = X
                If HTH1 > HTH Then Xmax = X
                If HTH1 = HTH Then Exit Do
            Loop
            XL = StdW * X
            W = Int(XL * 10 + 0.999) / 10
        Else
            W = 0
        End If
        ' Wc becomes the larger of the cooling and heating flows.
        If Wc < W Then Wc = W

        ' The capacities are recomputed at the final rounded flow, so they match Wc and not the
        ' raw bisection point.
        X = Wc / StdW
        Call Cal水量比to能力比(X, Yc, Yh)

        ' Rounds to the nearest ten. Example: 2579.5 becomes 2580, then 258.0, then 2580; and 2574
        ' becomes 257.4, then 257, then 2570.
        Tmp = Int(Yc * hCTH + 0.5) / 10
        hCTH = CInt(Int(Tmp + 0.5) * 10)
        Tmp = Int(Yc * hCSH + 0.5) / 10
        hCSH = CInt(Int(Tmp + 0.5) * 10)
        Tmp = Int(Yh * hHTH + 0.5) / 10
        hHTH = CInt(Int(Tmp + 0.5) * 10)
        wH = Wc
    End Sub

    '
    '***************************************************
    '　機種選定サブ：アクセス条件作成
    '***************************************************
    '
    Private Sub GetAccessRec(ByRef Kata As Short, ByRef FKata As Short, ByRef i1 As Short, ByRef i2 As Short)
        '
        '               Kata            :入力(不変)
        '               FKata           :データにつかえるカタログの種類
        '               I1,I2           :取り出し開始、終了
        FKata = Kata
        If FKata = 2 Then FKata = 1            'FKata=2→1.5台相当機を1台相当機として取り扱う
        ' Kind 1 (and 2, mapped to 1 above) reads records 1-4, kind 3 reads 5-8, and kind 4 reads
        ' 9-12. Any other value leaves i1 and i2 as they were passed in.
        Select Case FKata
            Case 1
                i1 = 1
                i2 = 4
            Case 3
                i1 = 5
                i2 = 8
            Case 4
                i1 = 9
                i2 = 12
        End Select

    End Sub

    '
    '***************************************************
    '　機種選定：FCUチャート標準法　（カタログ）
    '***************************************************
    '
    Function SelectFCUStd(ByRef RSDB As Single, ByRef RWDB As Single, ByRef FCUC As typAcf.FCUConditionRec, ByRef FCUS As typAcfs.FCUSelectDataRec, ByRef LastCond As Short) As Short
        '
        '           RSDB,RWDB       :入力(可変)
        '           FCUC            :入力/出力
        '           FCUS            :一致するFCUS
        '           LastCond        :
        '           関数値          :0=見つかった
        '                           :1=FCUSELDT.ACE内にない
        '                           :2=条件より能力大（条件をオーバー）
        '                           :-1=ファイルオープンエラー
        Dim FCUSc, FCUSs As Integer
        Dim Fj, FSi, KWj, KWi, Ksj As Short     '取り出し位置

        '--- Upd 2015/03/28 -----------------------------------
        Dim RecLen As Integer
        Dim FCUSFl, MaxRec, FKata As Short
        '------------------------------------------------------
        Dim Start, Last, LopCnt, i, ii As Short
        Dim ch1, cSH, hTH, hCTH, hCSH, hHTH As Integer
        Dim Rfc, Rfh, Ss1 As Single
        Dim StdW, Wc, wH, Yc, Yh, q, Tmp As Single

        On Error GoTo SelectFCUStd_ERR

        Dim SXLD As New typAcfs.FCUSelectDataRec

        GBLDebugTrace.ZZEnt("SelectFCUStd")
        SXLD.Initialize()
        '---  標準による能力と条件を比較 2000/09/01
        '---  計算に用いるインデックスの取り出し
        '     SetTakePoS　→　変数等ByRefで渡しても、値が変わらないため結果は同一
        Call SetTakePos(RSDB, RWDB, FCUC.tcw, FCUC.tww, KWj, KWi, Ksj, Fj, FSi)
        '---  計算に用いる風量比,温水比,冷水比のセット
        '     SetFanSpdR　→　変数等ByRefで渡しても、値が変わらないため結果は同一
        Call SetFanSpdR(FCUC.fanspeed, Ss1, Rfc, Rfh)
        ' Stays -1 unless a record's standard capacities cover the loads.
        FCUSFl = -1
        '--- FCUSELDT.ACEからのデータ読みこみ
        '---  形式による区分け
        Call GetAccessRec(FCUC.Kata, FKata, Start, Last)

        '---  FCUSELDT.ACEファイルのオープン
        FCUSs = FileOpenMan(gblAce.GBL_SYSD & mcGetMasterName(gblAce.GBL_KEITOU.OndosaFlag), "RAND_R", Len(SXLD))
        ' Open failure returns -1; the file name depends on OndosaFlag through mcGetMasterName.
        If FCUSs < 0 Then
            SelectFCUStd = -1
            GoTo SelectFCUStd_EXIT
        End If
        MaxRec = CShort(LOF(FCUSs) / Len(SXLD))
        For LopCnt = Start To Last
            FileGet(FCUSs, SXLD, LopCnt)

            If SXLD.Kata = FKata Then

                ' Standard catalog capacities, each times a SetFanSpdR ratio, with no flow
                ' correction in this method.
                ch1 = CInt(Round.AROUND(SXLD.ch(Ksj * 2 - 1 - 1, KWj - 1) * Rfc, "1"))
                cSH = CInt(Round.AROUND(SXLD.ch(Ksj * 2 - 1, KWj - 1) * Rfc, "1"))
                hTH = CInt(Round.AROUND(SXLD.hh(FSi - 1, Fj - 1) * Rfh, "1"))

                FCUC.CapaCSH = 0 : FCUC.CapaCTH = 0 : FCUC.CapaHTH = 0

                ' The same precedence as in the chart method: all three loads fit, or mode 2 with
                ' cooling only, or mode 3 with heating only.
                If FCUC.qfcTHN <= ch1 And FCUC.qfcSHN <= cSH And FCUC.qfhTHN <= hTH _
                    Or FCUC.KeisanKubun = 2 And FCUC.qfcTHN <= ch1 And FCUC.qfcSHN <= cSH _
                    Or FCUC.KeisanKubun = 3 And FCUC.qfhTHN <= hTH Then

                    FCUS = SXLD.Clone            'FCUチャートを返す　2000/09/01
                    FCUC.Kataban = SXLD.Katashiki
                    '--- 流量,損失水頭選択 2000/09/01
                    If FCUC.KeisanKubun = 3 Then
                        FCUC.Suiryou = SXLD.StdWh(Fj - 1)
                    Else
                        FCUC.Suiryou = SXLD.StdWc(KWj - 1)
                    End If
                    FCUC.Sonshitsu = SXLD.Loss(KWj - 1)

                    FCUC.CapaCSH = cSH
                    FCUC.CapaCTH = ch1
                    FCUC.CapaHTH = hTH


                    ' The first fitting record ends the scan, and its standard flow stays in
                    ' Suiryou.
                    FCUSFl = 1
                    Exit For
                End If
            End If
        Next

        LastCond = FCUSFl
        SelectFCUStd = 0

SelectFCUStd_EXIT:
        If FCUSs > 0 Then FileClose(FCUSs)
        GBLDebugTrace.ZZExit("SelectFCUStd")
        Exit Function

SelectFCUStd_ERR:
        SelectFCUStd = -2
        If FCUSs > 0 Then FileClose(FCUSs)

        MsgBox(FileErrorMessage(Err.Number, "マスターファイル FCUSELDT.ACE"))
    End Function

    ''' <summary>
    ''' Flag 1 selects FCUSELD2.ACE; flag 0 and any other value select FCUSELDT.ACE.
    ''' </summary>
    Private Function mcGetMasterName(ByVal flg As Short) As String
        Dim strMasterName As String = "FCUSELDT.ACE"

        Select Case flg
            Case 0
                strMasterName = "FCUSELDT.ACE"
            Case 1
                strMasterName = "FCUSELD2.ACE"
            Case Else
        End Select

        Return strMasterName

    End Function

    '
    '***************************************************
    '　各機種別に具体的に機種選定を行う
    '***************************************************
    '
    Function SelectionFCU(ByRef RSDB As Single, ByRef RWDB As Single, ByRef FCUC As typAcf.FCUConditionRec, ByRef FCUS As typAcfs.FCUSelectDataRec, ByRef LastCond As Short) As Short
        '
        ' 戻り値　0:OK
        '         -2:ファイルオープンエラー

        Dim Er As Short

        ' Stays 0 unless a selector returns a negative code.
        SelectionFCU = 0
        GBLDebugTrace.ZZEnt("SelectionFCU")

        Dim FCUSFl As Short

        ' 1 selects the standard method, 2 the chart method with a second check, and 3 the
        ' bisection method. Any other value calls no selector and returns LastCond = 0.
        Select Case FCUC.WaterCal
            Case 1
                Er = SelectFCUStd(RSDB, RWDB, FCUC, FCUS, FCUSFl)
                If Er < 0 Then
                    SelectionFCU = Er
                    GoTo SelectionFCU_EXIT
                End If
            Case 2
                Er = SelectFCUChart(RSDB, RWDB, FCUC, FCUS, FCUSFl)
                '           能力判定
                If Er < 0 Then
                    SelectionFCU = Er
                    GoTo SelectionFCU_EXIT
                End If

            Case 3
                Er = SelectFCUChart_bak(RSDB, RWDB, FCUC, FCUS, FCUSFl)
                '           能力判定
                If Er < 0 Then
                    SelectionFCU = Er
                    GoTo SelectionFCU_EXIT
                End If
        End Select
        ' Skipped on the error path, so LastCond keeps its incoming value when a selector fails.
        LastCond = FCUSFl

SelectionFCU_EXIT:
        GBLDebugTrace.ZZExit("SelectionFCU " & CStr(SelectionFCU))
    End Function

    ''' <summary>
    ''' Every ratio is set to 1 whatever FSP holds, so the capacity scaling in the callers leaves
    ''' the catalog values unchanged. The chart methods receive CR and HR as Cθ and Ss1;
    ''' SelectFCUStd receives them as Rfc and Rfh.
    ''' </summary>
    Private Sub SetFanSpdR(ByRef FSP As Short, ByRef WR As Single, ByRef CR As Single, ByRef HR As Single)
        '@ byは参照渡し fspを直接変える必要が無ければbyvalが一般的

        '**********************************************************************************
        '　　　　内容　：　風量比に対する冷却水量比、加熱水量比算出                       *
        '　　　　引数　：　FSP     :符号付き整数型  (    )  [Input]                      *
        '          WR      :単精度実数型  (    )  [output]                               *
        '          CR      :単精度実数型  (    )  [output]                               *
        '          HR      :単精度実数型  (    )  [output]                               *
        '　　　　備考　：　採用計算機種は 本体入力時の採用機種                           *
        '**********************************************************************************

        WR = 1
        CR = 1
        HR = 1

    End Sub

    Private Sub SetTakePos(ByRef RSDB As Single, ByRef RWDB As Single, ByRef Ftcw As Single, ByRef Ftww As Single, ByRef Ksj As Short, ByRef Ksj2 As Short, ByRef Ksi As Short, ByRef kWj As Short, ByRef kWi As Short)
        Dim FTcwi As Short
        Dim FTwwi As Short

        ' The second output is 2 in both branches; only the first output depends on RSDB, with a
        ' value below 28 giving 2.
        If RSDB < 28 Then
            Ksj = 2
            Ksj2 = 2
        Else
            Ksj = 1
            Ksj2 = 2
        End If

        ' RWDB below 19.1 gives column 1, and anything else gives column 2.
        Select Case RWDB
            Case Is < 19.1F
                kWj = 1
            Case Else
                kWj = 2
        End Select

        ' A cold-water temperature of 5 or below gives 3, 6 gives 2, and anything else gives 1.
        FTcwi = CShort(Round.AROUND(Ftcw, 1))
        Select Case FTcwi
            Case Is <= 5
                Ksi = 3
            Case 6
                Ksi = 2
            Case Else
                Ksi = 1
        End Select


        ' Rounds to the nearest multiple of 5 before classifying. Example: 47 gives Int(9.9) * 5 =
        ' 45 and index 1; 48 gives Int(10.1) * 5 = 50 and index 2; 65 and above give index 5.
        FTwwi = CShort(Int(Ftww / 5 + 0.5) * 5)
        Select Case FTwwi
            Case Is <= 45
                kWi = 1
            Case 50
                kWi = 2
            Case 55
                kWi = 3
            Case 60
                kWi = 4
            Case Else
                kWi = 5
        End Select

    End Sub

End Module
