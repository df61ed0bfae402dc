''' <summary>
''' Fills the named fields of a report page from one ACPMI unit record through GBLCoRep, marks
''' options with DrawCIRCLE, then prints the page or, if the user cancelled on frmMPrn8, prints and
''' ends the job with a cancel code of 9. PrnACPMT26, PrnACPMT25 and PrnACPMT27N share the
''' GBL_SETCHI_MULTI_INSIDE lookup, the W_to_kW formatting and the same cancel-or-print tail. The
''' caller owns the Page, TotalPG, MeterCNT and MeterMax counters, which are passed ByRef and
''' updated here, so successive calls number pages and advance the progress bar. gcGetTsuibanI and
''' gcConvertToLetter build the number or letter suffix that PrnACPMT27N appends to the system
''' symbol.
''' </summary>
Module MPrn_Multi_InSide

    ''' <summary>
    ''' Comma-separated list of 13 type codes; each print routine passes it with ACPMI.Plan.Kata to
    ''' MidDelim to pick the code for the unit, so the order of entries must match the Kata
    ''' numbering.
    ''' </summary>
    Public Const GBL_SETCHI_MULTI_INSIDE As String =
    "CK-1,CK-2,CK-4,CR,CRK,CIS,CID,WR,FRV,FRH,FIH,FIO,CIO"

    '**************************************************
    'Ｐ　処　理　名：（ACPNメッター）プリントルーチン
    '**************************************************
    Function PrnACPMT26(ByRef ACPMI As typAcp.ACPMInformRec, ByRef ROOM As typAcr.RoomConditionRec, ByRef KEITO As typAck.KeitouInformRec, ByRef MeterCNT As Object, ByRef MeterMax As Object) As Object
        ' Prints one page for a single unit and returns the last print status, or 9 on cancel; rtn
        ' is overwritten by every field call, so only the final ISEC_CoPrintOut result, or the 9,
        ' reaches the caller.
        Dim rtn As Short = 0
        Dim rtn1 As Integer
        Dim W, keisiki1, Kata, STR As String
        Dim AC As Double

        GBLDebugTrace.ZZEnt("PrnACPMT26")
        Dim mlkata As String = GBL_SETCHI_MULTI_INSIDE

        ' System symbol and name come from KEITO; room floor, symbol and name come from the nested
        ' ROOM.ROOM record.
        rtn = GBLCoRep.ISEC_CoPrintDataField("KIGOU", KEITO.Kigou)
        rtn = GBLCoRep.ISEC_CoPrintDataField("KEITOU", KEITO.Meisyou)

        rtn = GBLCoRep.ISEC_CoPrintDataField("KAI", ROOM.ROOM.Kai)
        rtn = GBLCoRep.ISEC_CoPrintDataField("SITUKIGOU", ROOM.ROOM.Kigou)
        rtn = GBLCoRep.ISEC_CoPrintDataField("SITUMEI", ROOM.ROOM.Meisyou)

        ' Kata and KATA below are the same variable because VB names ignore case; KATA and STR are
        ' read after the MLTKATA call that receives them.
        Dim Ret As String = RTrim(MidDelim(mlkata, ACPMI.Plan.Kata))
        MLTKATA(Ret, KATA, STR)
        ' The type text, the suffix and the code in brackets are cut to 36 characters before
        ' trimming, so a long name can lose the bracketed code.
        keisiki1 = Left((KATA & STR & " (" & Ret & ")"), 36)
        W = Trim(keisiki1)
        rtn = GBLCoRep.ISEC_CoPrintDataField("KEISIKI", W)

        ' Plan.Hc and Plan.hh are formatted here for REIBOU and DANBOU and again later for C1 and
        ' E1, with the same width and decimals.
        AC = ACPMI.Plan.Hc
        W = strform(W_to_kW(AC), 5, 1)
        rtn = GBLCoRep.ISEC_CoPrintDataField("REIBOU", W)
        AC = ACPMI.Plan.hh
        W = strform(W_to_kW(AC), 5, 1)
        rtn = GBLCoRep.ISEC_CoPrintDataField("DANBOU", W)

        AC = ACPMI.Plan.Kouteisa
        W = strform(AC, 5, 1)
        rtn = GBLCoRep.ISEC_CoPrintDataField("KOUTEISAa", W)

        ' RD5 to RD8 carry the four Plan temperatures AcCEDB, AcCEWB, AcHEDB and AcHEWB, each at
        ' width 4 with one decimal.
        AC = ACPMI.Plan.AcCEDB
        rtn = GBLCoRep.ISEC_CoPrintDataField("RD5", Strf(AC, 4, 1))
        AC = ACPMI.Plan.AcCEWB
        rtn = GBLCoRep.ISEC_CoPrintDataField("RD6", Strf(AC, 4, 1))
        AC = ACPMI.Plan.AcHEDB
        rtn = GBLCoRep.ISEC_CoPrintDataField("RD7", Strf(AC, 4, 1))
        AC = ACPMI.Plan.AcHEWB
        rtn = GBLCoRep.ISEC_CoPrintDataField("RD8", Strf(AC, 4, 1))

        ' Exactly one circle is drawn: the first position when Plan.EG is False, the second when
        ' it is True.
        If ACPMI.Plan.EG = False Then
            Call DrawCIRCLE(6800, 9840, 120)
        Else
            Call DrawCIRCLE(8400, 9840, 120)
        End If

        ' IAcr and IAhr are stored as percentages; dividing by 100 gives the factor, so 95 prints
        ' as 0.950.
        AC = ACPMI.MachineM.IAcr / 100
        rtn = GBLCoRep.ISEC_CoPrintDataField("A1", Strf(AC, 5, 3))
        AC = ACPMI.MachineM.IAhr / 100
        rtn = GBLCoRep.ISEC_CoPrintDataField("B1", Strf(AC, 5, 3))

        AC = ACPMI.Plan.Hc
        W = strform(W_to_kW(AC), 5, 1)
        rtn = GBLCoRep.ISEC_CoPrintDataField("C1", W)
        AC = ACPMI.MachineM.IAcr / 100
        W = Strf(AC, 5, 3)
        rtn = GBLCoRep.ISEC_CoPrintDataField("C2", W)

        ' Corrected cooling load is Hc divided by the factor, e.g. Hc 5600 with IAcr 95 gives 5600
        ' / 0.95 ≈ 5894.74; IAcr must be non-zero for this to be a finite value.
        AC = ACPMI.Plan.Hc / (ACPMI.MachineM.IAcr / 100)
        ' Storing the DROUND result in an Integer drops any fraction, so C5 and D1 below both
        ' start from the same whole number.
        Dim iAC As Integer = DROUND(AC, 1)
        AC = W_to_kW(iAC)
        W = strform(AC, 7, 3)
        rtn = GBLCoRep.ISEC_CoPrintDataField("C5", W)

        ' D1 shows the same corrected value as C5, but passed through RoundExtention and printed
        ' with one decimal instead of three.
        AC = RoundExtention(iAC, 1)
        AC = W_to_kW(AC)
        W = strform(AC, 5, 1)
        rtn = GBLCoRep.ISEC_CoPrintDataField("D1", Trim(W))

        AC = ACPMI.Plan.hh
        W = strform(W_to_kW(AC), 5, 1)
        rtn = GBLCoRep.ISEC_CoPrintDataField("E1", W)
        AC = ACPMI.MachineM.IAhr / 100
        W = strform(AC, 5, 3)
        rtn = GBLCoRep.ISEC_CoPrintDataField("E2", W)

        ' Heating side repeats the cooling steps with hh and IAhr, filling E5 and then F1 from the
        ' same integer.
        AC = ACPMI.Plan.hh / (ACPMI.MachineM.IAhr / 100)
        iAC = DROUND(AC, 1)
        AC = W_to_kW(iAC)
        W = strform(AC, 7, 3)
        rtn = GBLCoRep.ISEC_CoPrintDataField("E5", W)

        AC = RoundExtention(iAC, 1)
        AC = W_to_kW(AC)
        W = strform(AC, 5, 1)
        rtn = GBLCoRep.ISEC_CoPrintDataField("F1", W)

        rtn = GBLCoRep.ISEC_CoPrintDataField("KATABAN", Trim(ACPMI.MachineM.Kataban))

        AC = ACPMI.MachineM.CapaC
        rtn = GBLCoRep.ISEC_CoPrintDataField("TREIBOU", strform(W_to_kW(AC), 5, 1))

        AC = ACPMI.MachineM.CapaH
        rtn = GBLCoRep.ISEC_CoPrintDataField("TDANBOU", strform(W_to_kW(AC), 5, 1))

        ' On cancel the edition label is still set and the page printed before ISEC_ExceptionTerm
        ' ends the job; MeterCNT is not advanced on this path.
        If frmMPrn8.ChkCancel() Then
            rtn = 9
            rtn1 = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            rtn1 = GBLCoRep.ISEC_CoPrintOut(0)
            rtn1 = GBLCoRep.ISEC_ExceptionTerm(0)
        Else
            ' Calculation-dependent suppression and header/footer page numbering are applied only
            ' on the normal path, before the edition label and the print call.
            Call gDisablePrnByCalc(ACPMI.Plan.KeisanKubun, -1)
            Call gPrintHeadFootPageNo(0, 0)
            rtn1 = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            rtn = GBLCoRep.ISEC_CoPrintOut(0)
            ' MeterCNT is ByRef, so the caller sees the increment; e.g. 3 of MeterMax 12 sets the
            ' bar to Int(0.25 * 100) = 25.
            MeterCNT = MeterCNT + 1
            frmMPrn8.ProgressBar1.Value = Int((MeterCNT / MeterMax) * 100)
            frmMPrn8.Refresh()
        End If
        ' Return value is the Short rtn boxed as Object.
        PrnACPMT26 = rtn
        GBLDebugTrace.ZZExit("PrnACPMT26" & rtn)
    End Function


    '**************************************************
    'Ｐ　処　理　名：プリント(ACP-N TYPE[メーカー品票])
    '**************************************************
    Public Function PrnACPMT25(ByRef ACPMI As typAcp.ACPMInformRec, ByRef KEITO As typAck.KeitouInformRec, ByRef RoomJH As typAcr.RoomConditionRec, ByRef Page As Object, ByRef TotalPG As Object, ByRef MeterCNT As Object, ByRef MeterMax As Object) As Object
        ' Fills the maker sheet fields for one unit, numbers the page and prints it; Page is
        ' advanced here and reset to 0 after the last page, so the caller keeps it between calls.
        Dim rtn, rtn1 As Short
        Dim str1 As New AppUtilForDotNet.tFixedLengthString(14)
        Dim S, S1, W, Kata, KataMei, keisiki, mlkata, w2, W3 As String
        Dim AC As Double
        Dim pg1, pg2 As String

        GBLDebugTrace.ZZEnt("PrnACPMT25")
        rtn = 0
        mlkata = GBL_SETCHI_MULTI_INSIDE

        rtn = GBLCoRep.ISEC_CoPrintDataField("Kigou", KEITO.Kigou)
        rtn = GBLCoRep.ISEC_CoPrintDataField("Meisyou", KEITO.Meisyou)

        ' Page is incremented before formatting, so a caller starting at 0 gets page 1 on the
        ' first call.
        Page = Page + 1
        ' When TotalPG exceeds 99 the counter uses three-digit widths and goes into Page2 with
        ' Page left blank; otherwise two-digit widths go into Page and Page2 is blank, e.g. page 5
        ' of 12 fills Page.
        If Val(TotalPG) > 99 Then
            W3 = "(" & Strf(Page, 3, 0) & "/" & Strf(TotalPG, 3, 0) & ")"
            pg1 = ""
            pg2 = W3
        Else
            W3 = "(" & Strf(Page, 2, 0) & "/" & Strf(TotalPG, 2, 0) & ")"
            pg1 = W3
            pg2 = ""
        End If
        ' Page fields are left unset when frmMPrn8.gGetIsPrnMKInfo is True.
        If Not frmMPrn8.gGetIsPrnMKInfo Then
            rtn = GBLCoRep.ISEC_CoPrintDataField("Page", pg1)
            rtn = GBLCoRep.ISEC_CoPrintDataField("Page2", pg2)
        End If

        ' Each K4 and K5 value is written to two fields, the -1 and -2 copies, with identical
        ' formatting.
        AC = ACPMI.Plan.cK4
        rtn = GBLCoRep.ISEC_CoPrintDataField("cK4-1", Strf(AC, 4, 2))
        rtn = GBLCoRep.ISEC_CoPrintDataField("cK4-2", Strf(AC, 4, 2))
        AC = ACPMI.Plan.hK4
        rtn = GBLCoRep.ISEC_CoPrintDataField("hK4-1", Strf(AC, 4, 2))
        rtn = GBLCoRep.ISEC_CoPrintDataField("hK4-2", Strf(AC, 4, 2))

        AC = ACPMI.Plan.cK5
        rtn = GBLCoRep.ISEC_CoPrintDataField("cK5-1", Strf(AC, 4, 2))
        rtn = GBLCoRep.ISEC_CoPrintDataField("cK5-2", Strf(AC, 4, 2))
        AC = ACPMI.Plan.hK5
        rtn = GBLCoRep.ISEC_CoPrintDataField("hK5-1", Strf(AC, 4, 2))
        rtn = GBLCoRep.ISEC_CoPrintDataField("hK5-2", Strf(AC, 4, 2))

        AC = ACPMI.Plan.qm
        rtn = GBLCoRep.ISEC_CoPrintDataField("qm", strform(W_to_kW(AC), 7, 3))

        AC = ACPMI.Plan.Qh
        rtn = GBLCoRep.ISEC_CoPrintDataField("qh", strform(W_to_kW(AC), 7, 3))

        ' With kashituFlag 0 the printed OA is OA(1) plus OAforGS plus OaforGs2; any other flag
        ' prints OA(1) alone.
        If ACPMI.Plan.kashituFlag = 0 Then
            AC = ACPMI.Plan.OA(1) + ACPMI.Plan.OAforGS + ACPMI.Plan.OaforGs2
        Else
            AC = ACPMI.Plan.OA(1)
        End If
        rtn = GBLCoRep.ISEC_CoPrintDataField("OA", strform(AC, 6, 0))

        AC = ACPMI.Plan.xi
        rtn = GBLCoRep.ISEC_CoPrintDataField("xi", strform(AC, 6, 4))

        ' woX is used only when all four conditions hold (GaikiHenko 1, kashituFlag 0, OA(1) 0,
        ' OAforGS 0); every other combination takes the value from gsGetKasitsuX.
        If ACPMI.Plan.GaikiHenko = 1 And ACPMI.Plan.kashituFlag = 0 _
          And ACPMI.Plan.OA(1) = 0 And ACPMI.Plan.OAforGS = 0 Then
            AC = ACPMI.Plan.woX
        Else
            AC = gsGetKasitsuX(ACPMI.Plan)
        End If
        rtn = GBLCoRep.ISEC_CoPrintDataField("xo", strform(AC, 6, 4))

        AC = ACPMI.Plan.Hc
        rtn = GBLCoRep.ISEC_CoPrintDataField("Hc-1", strform(W_to_kW(AC), 5, 1))
        AC = ACPMI.Plan.hh
        rtn = GBLCoRep.ISEC_CoPrintDataField("Hh-1", strform(W_to_kW(AC), 5, 1))

        AC = ACPMI.Plan.Gs
        rtn = GBLCoRep.ISEC_CoPrintDataField("Gs", strform(AC, 4, 1))

        ' Same type-code lookup as in PrnACPMT26, but kata1 gets the name from MLTKATA and kata3
        ' gets the suffix followed by the code in brackets, with no 36-character cut.
        Kata = RTrim(MidDelim(mlkata, ACPMI.Plan.Kata))
        MLTKATA(Kata, KataMei, W)
        rtn = GBLCoRep.ISEC_CoPrintDataField("kata1", Trim(KataMei))
        keisiki = W & "(" & Kata & ")"
        rtn = GBLCoRep.ISEC_CoPrintDataField("kata3", Trim(keisiki))

        AC = ACPMI.MachineM.rHc
        S = strform(W_to_kW(AC), 5, 1) & Space(4)
        rtn = GBLCoRep.ISEC_CoPrintDataField("Hc", S)
        AC = ACPMI.Plan.VekW
        S1 = strform(AC, 5, 2)
        w2 = S1
        ' A VeMotor of 2 appends ×2 to the fan power; otherwise four spaces are appended instead.
        If ACPMI.MachineM.VeMotor = 2 Then
            S = w2 & "×2"
        Else
            S = w2 & Space(4)
        End If
        rtn = GBLCoRep.ISEC_CoPrintDataField("VekW", S)

        AC = ACPMI.Plan.VeQ
        S1 = Strf(AC, 5, 0)
        S = S1 & Space(4)
        rtn = GBLCoRep.ISEC_CoPrintDataField("VeQ", S)

        ' VeP is printed only for Kata 6 or 7; every other type gets a dash placeholder.
        If ACPMI.Plan.Kata = 6 Or ACPMI.Plan.Kata = 7 Then
            AC = ACPMI.Plan.VeP
            S1 = Strf(AC, 5, 1)
            S = S1 & Space(4)
            rtn = GBLCoRep.ISEC_CoPrintDataField("VeP", S)
        Else
            str1.Value = "      －"
            rtn = GBLCoRep.ISEC_CoPrintDataField("VeP", str1.Value)
        End If

        AC = ACPMI.MachineM.rHh
        S = strform(W_to_kW(AC), 6, 1) & Space(4)
        rtn = GBLCoRep.ISEC_CoPrintDataField("Hh", S)

        rtn = GBLCoRep.ISEC_CoPrintDataField("STKATA", STKATA(1, ACPMI.Plan.hh, ACPMI.Plan.StSyurui))
        ' Steam is printed for StSyurui 1 to 4 while StkW below is printed only for 2 to 4, so
        ' type 1 shows steam with a dash for StkW and other values show dashes in both.
        Select Case ACPMI.Plan.StSyurui
            Case 1, 2, 3, 4
                AC = ACPMI.MachineM.Steam
                S1 = strform(AC, 4, 1)
                W = S1
                S = W & Space(4)
                rtn = GBLCoRep.ISEC_CoPrintDataField("Steam", S)
            Case Else
                str1.Value = "      －"
                rtn = GBLCoRep.ISEC_CoPrintDataField("Steam", str1.Value)
        End Select

        Select Case ACPMI.Plan.StSyurui
            Case 2, 3, 4
                AC = ACPMI.MachineM.StkW
                S1 = strform(AC, 5, 2)
                W = S1
                S = W & Space(4)
                rtn = GBLCoRep.ISEC_CoPrintDataField("StkW", S)
            Case Else
                str1.Value = "      －"
                rtn = GBLCoRep.ISEC_CoPrintDataField("StkW", str1.Value)
        End Select
        AC = ACPMI.Plan.AcCEDB
        rtn = GBLCoRep.ISEC_CoPrintDataField("AcCEDB", Strf(AC, 4, 1))
        AC = ACPMI.Plan.AcHEDB
        rtn = GBLCoRep.ISEC_CoPrintDataField("AcHEDB", Strf(AC, 4, 1))
        AC = ACPMI.Plan.AcCEWB
        rtn = GBLCoRep.ISEC_CoPrintDataField("AcCEWB", Strf(AC, 4, 1))
        AC = ACPMI.Plan.AcHEWB
        rtn = GBLCoRep.ISEC_CoPrintDataField("AcHEWB", Strf(AC, 4, 1))

        S = "形  番  " & ACPMI.MachineM.Kataban
        rtn = GBLCoRep.ISEC_CoPrintDataField("kataban", S)

        ' Direction and room fields are filled only when the unit is linked to a room record; houi
        ' is passed to MidDelim as houi + 1.
        If ACPMI.RoomRecNo <> 0 Then
            S = "方  位  " & MidDelim(gblAce.GBL_HouiKigou, ACPMI.houi + 1)
            rtn = GBLCoRep.ISEC_CoPrintDataField("Houi", S)
            S = "室記号  " & RoomJH.ROOM.Kigou
            rtn = GBLCoRep.ISEC_CoPrintDataField("RoomM", S)
            S = "室　名  " & RoomJH.ROOM.Meisyou
            rtn = GBLCoRep.ISEC_CoPrintDataField("Room", S)
        End If

        S = "台　数  " & CStr(ACPMI.Plan.n)
        rtn = GBLCoRep.ISEC_CoPrintDataField("N", S)
        ' After the last page Page is set back to 0, which the caller sees through ByRef, so the
        ' next series starts again at page 1.
        If Page = TotalPG Then Page = 0
        ' Maker info is written with a 3 here; PrnACPMT27N passes 5 for houi 50 instead.
        Call gPrintMakerInfo(ACPMI.MakerRecNo, 3, frmMPrn8.gGetIsPrnMKInfo)
        ' Cancel and print tail is the same as in PrnACPMT26.
        If frmMPrn8.ChkCancel() Then
            rtn = 9
            rtn1 = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            rtn1 = GBLCoRep.ISEC_CoPrintOut(0)
            rtn1 = GBLCoRep.ISEC_ExceptionTerm(0)
        Else
            Call gDisablePrnByCalc(ACPMI.Plan.KeisanKubun, -1)
            Call gPrintHeadFootPageNo(0, 0)
            rtn1 = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            rtn = GBLCoRep.ISEC_CoPrintOut(0)
            MeterCNT = MeterCNT + 1
            frmMPrn8.ProgressBar1.Value = Int((MeterCNT / MeterMax) * 100)
            frmMPrn8.Refresh()
        End If
        PrnACPMT25 = rtn
        GBLDebugTrace.ZZExit("PrnACPMT25" & rtn)
    End Function

    '**************************************************
    'Ｐ　処　理　名：プリント(ACP-N TYPE[外気処理])
    '**************************************************
    Public Function PrnACPMT27N(ByRef ACPMI As typAcp.ACPMInformRec, ByRef KEITO As typAck.KeitouInformRec, ByRef RoomJH As typAcr.RoomConditionRec, ByRef Page As Object, ByRef TotalPG As Object, ByRef MeterCNT As Object, ByRef MeterMax As Object) As Object
        ' Prints the outside-air variant; a houi of 50 switches the symbol suffix, circle row,
        ' correction formula, comparison fields, maker info code and field placement.
        Dim rtn, rtn1 As Short
        Dim str1 As New AppUtilForDotNet.tFixedLengthString(14)
        Dim S, S1, W, Kata, KataMei, keisiki, mlkata, w2, W3 As String
        Dim AC As Double
        Dim iAC As Integer
        Dim iRMO As Integer
        Dim baseX As Integer
        Dim pg1, pg2 As String

        GBLDebugTrace.ZZEnt("PrnACPMT27N")
        rtn = 0
        mlkata = GBL_SETCHI_MULTI_INSIDE

        ' For a unit where gblIsMPacGUnitK(KEITO) holds and houi is 50, the suffix is built from
        ' TotalPG + 1 rather than Page + 1; both are read before Page is incremented, e.g. Page 2
        ' with MultiINum 2 gives suffix -C.
        If gblIsMPacGUnitK(KEITO) And ACPMI.houi = 50 Then
            W = Trim(KEITO.Kigou) & gcGetTsuibanI(TotalPG + 1, gblAce.GBL_Bukken.MultiINum)
        Else
            W = Trim(KEITO.Kigou) & gcGetTsuibanI(Page + 1, gblAce.GBL_Bukken.MultiINum)
        End If
        rtn = GBLCoRep.ISEC_CoPrintDataField("Kigou", W)
        rtn = GBLCoRep.ISEC_CoPrintDataField("Meisyou", KEITO.Meisyou)

        Page = Page + 1
        If Val(TotalPG) > 99 Then
            W3 = "(" & Strf(Page, 3, 0) & "/" & Strf(TotalPG, 3, 0) & ")"
            pg1 = ""
            pg2 = W3
        Else
            W3 = "(" & Strf(Page, 2, 0) & "/" & Strf(TotalPG, 2, 0) & ")"
            pg1 = W3
            pg2 = ""
        End If
        ' Page fields are also suppressed for the gblIsMPacGUnitK unit with houi 50.
        If Not frmMPrn8.gGetIsPrnMKInfo And Not (gblIsMPacGUnitK(KEITO) And ACPMI.houi = 50) Then
            rtn = GBLCoRep.ISEC_CoPrintDataField("Page", pg1)
            rtn = GBLCoRep.ISEC_CoPrintDataField("Page2", pg2)
        End If

        ' Only the -1 copies of K4 and K5 exist on this layout.
        AC = ACPMI.Plan.cK4
        rtn = GBLCoRep.ISEC_CoPrintDataField("cK4-1", Strf(AC, 4, 2))
        AC = ACPMI.Plan.hK4
        rtn = GBLCoRep.ISEC_CoPrintDataField("hK4-1", Strf(AC, 4, 2))

        AC = ACPMI.Plan.cK5
        rtn = GBLCoRep.ISEC_CoPrintDataField("cK5-1", Strf(AC, 4, 2))
        AC = ACPMI.Plan.hK5
        rtn = GBLCoRep.ISEC_CoPrintDataField("hK5-1", Strf(AC, 4, 2))

        ' qm and qh are each written twice, once through Strf and once through strform, at width 7
        ' with no decimals; Hc and hh below also get two fields at different widths.
        AC = ACPMI.Plan.qm
        rtn = GBLCoRep.ISEC_CoPrintDataField("qm", Strf(AC, 7, 0))
        rtn = GBLCoRep.ISEC_CoPrintDataField("qm1", strform(AC, 7, 0))

        AC = ACPMI.Plan.Qh
        rtn = GBLCoRep.ISEC_CoPrintDataField("qh", Strf(AC, 7, 0))
        rtn = GBLCoRep.ISEC_CoPrintDataField("qh1", strform(AC, 7, 0))

        AC = ACPMI.Plan.Hc
        rtn = GBLCoRep.ISEC_CoPrintDataField("Hc-1", Strf(W_to_kW(AC), 7, 1))
        rtn = GBLCoRep.ISEC_CoPrintDataField("Hc-2", strform(W_to_kW(AC), 5, 1))
        AC = ACPMI.Plan.hh
        rtn = GBLCoRep.ISEC_CoPrintDataField("Hh-1", Strf(W_to_kW(AC), 7, 1))
        rtn = GBLCoRep.ISEC_CoPrintDataField("Hh-2", strform(W_to_kW(AC), 5, 1))

        '[外気熱源表記]
        MPrnACP.gPrnGsExpress(ACPMI.Plan)

        Kata = RTrim(MidDelim(mlkata, ACPMI.Plan.Kata))
        MLTKATA(Kata, KataMei, W)
        rtn = GBLCoRep.ISEC_CoPrintDataField("kata1", Trim(KataMei))
        keisiki = W & "(" & Kata & ")"
        rtn = GBLCoRep.ISEC_CoPrintDataField("kata3", Trim(keisiki))

        AC = ACPMI.MachineM.rHc
        S = strform(W_to_kW(AC), 5, 1) & Space(4)
        rtn = GBLCoRep.ISEC_CoPrintDataField("Hc", S)
        AC = ACPMI.Plan.VekW
        S1 = strform(AC, 5, 2)
        w2 = S1
        If ACPMI.MachineM.VeMotor = 2 Then
            S = w2 & "×2"
        Else
            S = w2 & Space(4)
        End If
        rtn = GBLCoRep.ISEC_CoPrintDataField("VekW", S)

        AC = ACPMI.Plan.VeQ
        S1 = Strf(AC, 5, 0)
        S = S1 & Space(4)
        rtn = GBLCoRep.ISEC_CoPrintDataField("VeQ", S)

        If ACPMI.Plan.Kata = 6 Or ACPMI.Plan.Kata = 7 _
          Or ACPMI.Plan.Kata = 12 Or ACPMI.Plan.Kata = 13 Then
            AC = ACPMI.Plan.VeP
            S1 = Strf(AC, 5, 1)
            S = S1 & Space(4)
            rtn = GBLCoRep.ISEC_CoPrintDataField("VeP", S)
        Else
            str1.Value = "      －"
            rtn = GBLCoRep.ISEC_CoPrintDataField("VeP", str1.Value)
        End If

        AC = ACPMI.MachineM.rHh
        S = strform(W_to_kW(AC), 6, 1) & Space(4)
        rtn = GBLCoRep.ISEC_CoPrintDataField("Hh", S)

        rtn = GBLCoRep.ISEC_CoPrintDataField("STKATA", STKATA(1, ACPMI.Plan.hh, ACPMI.Plan.StSyurui))
        Select Case ACPMI.Plan.StSyurui
            Case 1, 2, 3, 4
                AC = ACPMI.MachineM.Steam
                S1 = strform(AC, 4, 1)
                W = S1
                S = W & Space(4)
                rtn = GBLCoRep.ISEC_CoPrintDataField("Steam", S)
            Case Else
                str1.Value = "      －"
                rtn = GBLCoRep.ISEC_CoPrintDataField("Steam", str1.Value)
        End Select

        Select Case ACPMI.Plan.StSyurui
            Case 2, 3, 4
                AC = ACPMI.MachineM.StkW
                S1 = strform(AC, 5, 2)
                W = S1
                S = W & Space(4)
                rtn = GBLCoRep.ISEC_CoPrintDataField("StkW", S)
            Case Else
                str1.Value = "      －"
                rtn = GBLCoRep.ISEC_CoPrintDataField("StkW", str1.Value)
        End Select

        ' The type lookup is repeated to fill KEISIKI1 and KEISIKI3 with the same values as kata1
        ' and kata3.
        Kata = RTrim(MidDelim(mlkata, ACPMI.Plan.Kata))
        MLTKATA(Kata, KataMei, W)
        rtn = GBLCoRep.ISEC_CoPrintDataField("KEISIKI1", Trim(KataMei))
        keisiki = W & "(" & Kata & ")"
        rtn = GBLCoRep.ISEC_CoPrintDataField("KEISIKI3", Trim(keisiki))

        AC = ACPMI.Plan.Hc
        W = strform(W_to_kW(AC), 5, 1)
        rtn = GBLCoRep.ISEC_CoPrintDataField("REIBOU", W)
        AC = ACPMI.Plan.hh
        W = strform(W_to_kW(AC), 5, 1)
        rtn = GBLCoRep.ISEC_CoPrintDataField("DANBOU", W)

        AC = ACPMI.Plan.AcCEDB
        rtn = GBLCoRep.ISEC_CoPrintDataField("RD5", Strf(AC, 4, 1))
        AC = ACPMI.Plan.AcCEWB
        rtn = GBLCoRep.ISEC_CoPrintDataField("RD6", Strf(AC, 4, 1))
        AC = ACPMI.Plan.AcHEDB
        rtn = GBLCoRep.ISEC_CoPrintDataField("RD7", Strf(AC, 4, 1))
        AC = ACPMI.Plan.AcHEWB
        rtn = GBLCoRep.ISEC_CoPrintDataField("RD8", Strf(AC, 4, 1))

        ' houi 50 moves all circle marks to 13800 in the second DrawCIRCLE argument, otherwise
        ' 12400; the EG mark is always drawn and the Hz mark only for 50 or 60.
        baseX = IIf(ACPMI.houi = 50, 13800, 12400)
        If ACPMI.Plan.EG = False Then
            Call DrawCIRCLE(15800, baseX, 120)
        Else
            Call DrawCIRCLE(16900, baseX, 120)
        End If
        ' Hz values other than 50 and 60 leave both frequency positions unmarked.
        If ACPMI.Plan.Hz = 50 Then
            Call DrawCIRCLE(6900, baseX, 120)
        End If
        If ACPMI.Plan.Hz = 60 Then
            Call DrawCIRCLE(8500, baseX, 120)
        End If

        AC = ACPMI.MachineM.IAcr / 100
        rtn = GBLCoRep.ISEC_CoPrintDataField("A1", Strf(AC, 5, 3))
        AC = ACPMI.MachineM.IAhr / 100
        rtn = GBLCoRep.ISEC_CoPrintDataField("B1", Strf(AC, 5, 3))

        AC = ACPMI.Plan.Hc
        W = strform(W_to_kW(AC), 5, 1)
        rtn = GBLCoRep.ISEC_CoPrintDataField("C1", W)
        AC = ACPMI.MachineM.IAcr / 100
        W = Strf(AC, 5, 3)
        rtn = GBLCoRep.ISEC_CoPrintDataField("C2", W)

        ' For houi 50 the load is multiplied by the factor instead of divided, e.g. Hc 5600 with
        ' IAcr 95 gives 5320 rather than about 5894.74.
        If ACPMI.houi = 50 Then
            AC = ACPMI.Plan.Hc * (ACPMI.MachineM.IAcr / 100)
        Else
            AC = ACPMI.Plan.Hc / (ACPMI.MachineM.IAcr / 100)
        End If

        iAC = DROUND(AC, 1)
        AC = W_to_kW(iAC)
        W = strform(AC, 7, 3)
        rtn = GBLCoRep.ISEC_CoPrintDataField("C5", W)
        AC = RoundExtention(iAC, 1)
        AC = W_to_kW(AC)
        W = strform(AC, 5, 1)
        rtn = GBLCoRep.ISEC_CoPrintDataField("D1", Trim(W))

        AC = ACPMI.Plan.hh
        W = strform(W_to_kW(AC), 5, 1)
        rtn = GBLCoRep.ISEC_CoPrintDataField("E1", W)
        AC = ACPMI.MachineM.IAhr / 100
        W = strform(AC, 5, 3)
        rtn = GBLCoRep.ISEC_CoPrintDataField("E2", W)

        If ACPMI.houi = 50 Then
            AC = ACPMI.Plan.hh * (ACPMI.MachineM.IAhr / 100)
        Else
            AC = ACPMI.Plan.hh / (ACPMI.MachineM.IAhr / 100)
        End If

        iAC = DROUND(AC, 1)
        AC = W_to_kW(iAC)
        W = strform(AC, 7, 3)
        rtn = GBLCoRep.ISEC_CoPrintDataField("E5", W)

        AC = RoundExtention(iAC, 1)
        AC = W_to_kW(AC)
        W = strform(AC, 5, 1)
        rtn = GBLCoRep.ISEC_CoPrintDataField("F1", W)

        rtn = GBLCoRep.ISEC_CoPrintDataField("KATABAN", Trim(ACPMI.MachineM.Kataban))

        AC = ACPMI.MachineM.CapaC
        rtn = GBLCoRep.ISEC_CoPrintDataField("TREIBOU", strform(W_to_kW(AC), 5, 1))
        AC = ACPMI.MachineM.CapaH
        rtn = GBLCoRep.ISEC_CoPrintDataField("TDANBOU", strform(W_to_kW(AC), 5, 1))

        ' Required outside air is OA(1) when KeisanKubun is 3 and OA(0) otherwise; it is compared
        ' only for houi 50.
        iRMO = IIf(ACPMI.Plan.KeisanKubun = 3, ACPMI.Plan.OA(1), ACPMI.Plan.OA(0))
        If ACPMI.houi = 50 Then
            AC = iRMO
            rtn = GBLCoRep.ISEC_CoPrintDataField("GAIKIOA", Strf(AC, 6, 0))
            AC = ACPMI.Plan.VeQ
            rtn = GBLCoRep.ISEC_CoPrintDataField("GAIKISOFU", Strf(AC, 6, 0))

            ' OK when the required air does not exceed the fan volume VeQ, e.g. 800 against 900;
            ' 950 against 900 gives NG.
            If iRMO <= ACPMI.Plan.VeQ Then
                rtn = GBLCoRep.ISEC_CoPrintDataField("GAIKISOFUCOMP", "OK")
            Else
                rtn = GBLCoRep.ISEC_CoPrintDataField("GAIKISOFUCOMP", "NG")
            End If
        End If

        ' A cancel here skips the kataban, room, count and maker info fields; the check is
        ' repeated after maker info.
        If frmMPrn8.ChkCancel() Then
            rtn = 9
            rtn1 = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            rtn1 = GBLCoRep.ISEC_CoPrintOut(0)
            rtn1 = GBLCoRep.ISEC_ExceptionTerm(0)
        Else
            S = "形  番  " & ACPMI.MachineM.Kataban
            rtn = GBLCoRep.ISEC_CoPrintDataField("kataban", S)

            ' Room fields are skipped for the gblIsMPacGUnitK unit with houi 50.
            If ACPMI.RoomRecNo <> 0 And Not (gblIsMPacGUnitK(KEITO) And ACPMI.houi = 50) Then
                ' IIf evaluates both branches, so MidDelim is called with houi + 1 even when houi
                ' is 50 and the fixed text is used.
                S = "方  位  " & IIf(ACPMI.houi = 50, "外気", MidDelim(gblAce.GBL_HouiKigou, ACPMI.houi + 1))
                rtn = GBLCoRep.ISEC_CoPrintDataField("Houi", S)
                S = "室記号  " & RoomJH.ROOM.Kigou
                rtn = GBLCoRep.ISEC_CoPrintDataField("RoomM", S)
                S = "室　名  " & RoomJH.ROOM.Meisyou
                rtn = GBLCoRep.ISEC_CoPrintDataField("Room", S)
            End If

            S = "台　数  " & CStr(ACPMI.Plan.n)
            ' For the gblIsMPacGUnitK unit with houi 50, the unit count goes into the Houi field,
            ' which the room block left unset.
            If gblIsMPacGUnitK(KEITO) And ACPMI.houi = 50 Then
                rtn = GBLCoRep.ISEC_CoPrintDataField("Houi", S)
            Else
                rtn = GBLCoRep.ISEC_CoPrintDataField("N", S)
            End If
            If Page = TotalPG Then Page = 0

            ' Maker info layout code is 3 for ordinary directions and 5 for houi 50.
            Call gPrintMakerInfo(ACPMI.MakerRecNo, IIf(ACPMI.houi <> 50, 3, 5), frmMPrn8.gGetIsPrnMKInfo)

            ' Second cancel check; only this normal path advances MeterCNT and the progress bar.
            If frmMPrn8.ChkCancel() Then
                rtn = 9
                rtn1 = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
                rtn1 = GBLCoRep.ISEC_CoPrintOut(0)
                rtn1 = GBLCoRep.ISEC_ExceptionTerm(0)
            Else
                Call gDisablePrnByCalc(ACPMI.Plan.KeisanKubun, -1)
                Call gPrintHeadFootPageNo(0, 0)
                rtn1 = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
                rtn = GBLCoRep.ISEC_CoPrintOut(0)

                MeterCNT = MeterCNT + 1
                frmMPrn8.ProgressBar1.Value = Int((MeterCNT / MeterMax) * 100)
                frmMPrn8.Refresh()
            End If
        End If

        PrnACPMT27N = rtn
        GBLDebugTrace.ZZExit("PrnACPMT27N" & rtn)
    End Function

    ''' <summary>
    ''' Returns the suffix for a unit number: piMultiINum 1 gives a dash and the number, e.g. -3; 2
    ''' gives a dash and letters, e.g. -C; any other value gives an empty string.
    ''' </summary>
    Public Function gcGetTsuibanI(plNumber As Long,
                                  piMultiINum As Short) As String
        If piMultiINum = 1 Then
            gcGetTsuibanI = "-" & plNumber
        ElseIf piMultiINum = 2 Then
            gcGetTsuibanI = "-" & gcConvertToLetter("", plNumber)
        Else
            gcGetTsuibanI = ""
        End If
    End Function
    ''' <summary>
    ''' Turns a positive number into column-style letters and puts prefix before them: 1 is A, 26 is
    ''' Z, 27 is AA, 52 is AZ.
    ''' </summary>
    Public Function gcConvertToLetter(prefix As String, plNumber As Long) As String
        ' A zero stands for Z; recursive calls reach it when a number is a multiple of 26, e.g. 52
        ' gives leading A and remainder 0, so AZ.
        If plNumber = 0 Then
            gcConvertToLetter = "Z"
        Else
            ' plDiv counts the full groups of 26 above the last letter; subtracting 1 first keeps
            ' 26 itself as one letter, since (26 - 1) \ 26 is 0.
            Dim plDiv As Long = (plNumber - 1) \ 26
            Dim plTmp As Long
            ' For larger numbers the leading letters come from plDiv and the last letter from the
            ' remainder, e.g. 27 gives plDiv 1 (A) and remainder 1 (A), so AA; 702 gives plDiv 26
            ' (Z) and remainder 0 (Z), so ZZ.
            If plDiv > 0 Then
                plTmp = plNumber Mod 26
                gcConvertToLetter = gcConvertToLetter(prefix:=gcConvertToLetter(prefix:="", plNumber:=plDiv),
                                                      plNumber:=plTmp)
            Else
                plTmp = 0
                ' For 1 to 26 the letter is Chr(plNumber + 64), i.e. ASCII A to Z.
                gcConvertToLetter = Chr(plNumber + 64)
            End If
        End If
        ' Prefix is prepended on every return, which is how the recursive call places the leading
        ' letters before the last one.
        gcConvertToLetter = prefix & gcConvertToLetter
    End Function


End Module
