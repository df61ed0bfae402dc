''' <summary>
''' Module K10 fills a printed calculation sheet for one room by sending text to the report object
''' AppMain.GBLCoRep under named fields. VNTPRN10 first calls SETPRKH, which fills a row array, a
''' shared row and a row count from the caller's records. It then prints the header, up to four
''' per-row calculation blocks, the Q1 and Q2 totals, and the result values that match the room
''' type. PrintFieldNamesSet must run before the blocks are printed, because it fills the two
''' module-level tables that turn a block number and a slot into a report field name.
''' </summary>
Module K10
    ''' <summary>
    ''' Field-name table for the calculation column: four blocks of eight slots, so entry (r, c)
    ''' names KEISAN(r*8+c+1), for example (1, 2) is KEISAN11.
    ''' </summary>
    Dim PVTFieldKeisan(3, 7) As String
    ''' <summary>
    ''' Field-name table for the remarks column: four blocks of six slots, so entry (r, c) names
    ''' BIKOU(r*6+c+1), for example (2, 0) is BIKOU13.
    ''' </summary>
    Dim PVTFieldBikou(3, 5) As String
    ''' <summary>
    ''' Writes the same fixed names on every call, so calling it again before each print is
    ''' harmless.
    ''' </summary>
    Private Sub PrintFieldNamesSet()
        GBLDebugTrace.ZZEnt("PrintFieldNamesSet")

        PVTFieldKeisan(0, 0) = "KEISAN1"
        PVTFieldKeisan(0, 1) = "KEISAN2"
        PVTFieldKeisan(0, 2) = "KEISAN3"
        PVTFieldKeisan(0, 3) = "KEISAN4"
        PVTFieldKeisan(0, 4) = "KEISAN5"
        PVTFieldKeisan(0, 5) = "KEISAN6"
        PVTFieldKeisan(0, 6) = "KEISAN7"
        PVTFieldKeisan(0, 7) = "KEISAN8"
        PVTFieldKeisan(1, 0) = "KEISAN9"
        PVTFieldKeisan(1, 1) = "KEISAN10"
        PVTFieldKeisan(1, 2) = "KEISAN11"
        PVTFieldKeisan(1, 3) = "KEISAN12"
        PVTFieldKeisan(1, 4) = "KEISAN13"
        PVTFieldKeisan(1, 5) = "KEISAN14"
        PVTFieldKeisan(1, 6) = "KEISAN15"
        PVTFieldKeisan(1, 7) = "KEISAN16"
        PVTFieldKeisan(2, 0) = "KEISAN17"
        PVTFieldKeisan(2, 1) = "KEISAN18"
        PVTFieldKeisan(2, 2) = "KEISAN19"
        PVTFieldKeisan(2, 3) = "KEISAN20"
        PVTFieldKeisan(2, 4) = "KEISAN21"
        PVTFieldKeisan(2, 5) = "KEISAN22"
        PVTFieldKeisan(2, 6) = "KEISAN23"
        PVTFieldKeisan(2, 7) = "KEISAN24"
        PVTFieldKeisan(3, 0) = "KEISAN25"
        PVTFieldKeisan(3, 1) = "KEISAN26"
        PVTFieldKeisan(3, 2) = "KEISAN27"
        PVTFieldKeisan(3, 3) = "KEISAN28"
        PVTFieldKeisan(3, 4) = "KEISAN29"
        PVTFieldKeisan(3, 5) = "KEISAN30"
        PVTFieldKeisan(3, 6) = "KEISAN31"
        PVTFieldKeisan(3, 7) = "KEISAN32"

        PVTFieldBikou(0, 0) = "BIKOU1"
        PVTFieldBikou(0, 1) = "BIKOU2"
        PVTFieldBikou(0, 2) = "BIKOU3"
        PVTFieldBikou(0, 3) = "BIKOU4"
        PVTFieldBikou(0, 4) = "BIKOU5"
        PVTFieldBikou(0, 5) = "BIKOU6"
        PVTFieldBikou(1, 0) = "BIKOU7"
        PVTFieldBikou(1, 1) = "BIKOU8"
        PVTFieldBikou(1, 2) = "BIKOU9"
        PVTFieldBikou(1, 3) = "BIKOU10"
        PVTFieldBikou(1, 4) = "BIKOU11"
        PVTFieldBikou(1, 5) = "BIKOU12"
        PVTFieldBikou(2, 0) = "BIKOU13"
        PVTFieldBikou(2, 1) = "BIKOU14"
        PVTFieldBikou(2, 2) = "BIKOU15"
        PVTFieldBikou(2, 3) = "BIKOU16"
        PVTFieldBikou(2, 4) = "BIKOU17"
        PVTFieldBikou(2, 5) = "BIKOU18"
        PVTFieldBikou(3, 0) = "BIKOU19"
        PVTFieldBikou(3, 1) = "BIKOU20"
        PVTFieldBikou(3, 2) = "BIKOU21"
        PVTFieldBikou(3, 3) = "BIKOU22"
        PVTFieldBikou(3, 4) = "BIKOU23"
        PVTFieldBikou(3, 5) = "BIKOU24"

        GBLDebugTrace.ZZExit("PrintFieldNamesSet ")
    End Sub

    ''' <summary>
    ''' Returns the value from the last report call it makes, so an earlier call's result is
    ''' overwritten. LPNUM and SELCNT are not read here.
    ''' </summary>
    Public Function VNTPRN10(ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String, ByRef RoomRec As RoomConditionRec, ByRef KEISANREC2() As VclRec, ByRef rs As Short, ByRef LPNUM As Short, ByRef SELCNT As Short) As Object
        Dim wRtn, idx, Kx1, Ky1, Kx2, Ky2, cnt As Short
        Dim w, h As Double
        Dim C1, C2, C3, wstr, str As String
        Dim j, k As Integer
        Dim Vcl(5) As VclRec
        Dim Vzk As VclRec
        Dim syugo, ovk As Short
        GBLDebugTrace.ZZEnt("VNTPRN10")
        wRtn = 0
        k = 0
        j = 0

        ' SETPRKH fills Vcl, Vzk and syugo; syugo is the number of rows to print and later counts
        ' down.
        Call SETPRKH(KEISANREC2, rs, Vcl, Vzk, syugo)

        PrintFieldNamesSet()

        ' Keeps the original row count, because the loop below decrements syugo and the totals
        ' still need it.
        ovk = syugo

        ' The branches that follow put the EX symbol and name in the first header pair and the SA
        ' symbol and name in the second. Which pair is written depends on the room type: cPMPS and
        ' cAMPS write the first pair, and cSPS and cSMPS write the second.
        If RoomRec.VRM.Syubetu = ACEConstants.cPMPS Then
            C1 = RTrim(EXKigou)
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", C1)
            C1 = RTrim(EXMeisyou)
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", C1)
        End If

        If RoomRec.VRM.Syubetu = ACEConstants.cSPS Then
            C1 = RTrim(SAKigou)
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", C1)
            C1 = RTrim(SAMeisyou)
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", C1)
        End If
        If RoomRec.VRM.Syubetu = ACEConstants.cSMPS Then
            C1 = RTrim(SAKigou)
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", C1)
            C1 = RTrim(SAMeisyou)
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", C1)
        ElseIf RoomRec.VRM.Syubetu = ACEConstants.cAMPS Then
            C1 = RTrim(EXKigou)
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", C1)
            C1 = RTrim(EXMeisyou)
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", C1)
        End If

        wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("RoomN", RTrim(RoomRec.ROOM.Meisyou))
        wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("Syubetu", RoomRec.VRM.Syubetu)

        C1 = RTrim(RoomRec.ROOM.Kigou)
        wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("RoomM", C1)
        C1 = RTrim(RoomRec.ROOM.Kai)
        wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KAI", C1)

        ' Prints one block for each remaining row, at most four. Block Idx uses table row Idx-1,
        ' so row 1 fills KEISAN1..8 and BIKOU1..6.
        For Idx = 1 To 4

            ' Once syugo reaches zero, the later blocks stay blank; their bracket and line fields
            ' are left unset too.
            If syugo > 0 Then
                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("LK" & CStr(Idx), "[")
                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("RK" & CStr(Idx), "]")

                ' When the formatted rating ends in ".0", only its first four characters are kept
                ' and trimmed. A value such as "  50.0" would print as "50", while "  12.5" keeps
                ' its decimal.
                C1 = Strf(Vcl(Idx).DAT7, 6, 1)
                If Right(C1, 2) = ".0" Then
                    wstr = Trim(Left(C1, 4))
                Else
                    wstr = Trim(C1)
                End If

                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(Idx - 1, cKEISAN1), "自家発電機定格出力 " & wstr & " kVA")
                ' DAT3 is converted from W to kW and printed twice: as HG here and as the "1000×"
                ' term in KEISAN2.
                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(Idx - 1, cBIKOU1), "ＨG＝" & strform(W_to_kW(Vcl(Idx).DAT3), 9, 3))
                w = Vzk.DAT5
                C1 = strform(w, 4, 1)
                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(Idx - 1, cBIKOU2), "t1＝" & C1)

                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(Idx - 1, cKEISAN2), "1000×" & strform(W_to_kW(Vcl(Idx).DAT3), 9, 3))

                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(Idx - 1, cKEISAN3), "Ｑ1." & CStr(Idx) & "＝")

                w = Vcl(Idx).DAT5
                C1 = strform(w, 4, 0)
                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(Idx - 1, cKEISAN4), "＋" & C1)

                C1 = "×" & CStr(Vcl(Idx).DAT4)
                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(Idx - 1, cKEISAN5), C1)

                w = Vzk.DAT6
                C1 = strform(w, 4, 1)
                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(Idx - 1, cBIKOU3), "t2＝" & C1)

                w = Vzk.DAT5
                C1 = strform(w, 5, 1)
                h = Vzk.DAT6
                C2 = strform(h, 5, 1)
                ' Builds the text "0.33(t1－t2)" from the shared row's DAT5 and DAT6, the same
                ' values printed above as t1 and t2.
                C3 = "0.33(" & C1 & "－" & C2 & ")"
                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(Idx - 1, cKEISAN6), C3)

                w = Vcl(Idx).DAT5
                C1 = strform(w, 4, 0)
                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(Idx - 1, cBIKOU4), "Ｖ＝" & C1)

                ' DAT11 is printed as this row's Q1 result and is also added to k, the Q1 total.
                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(Idx - 1, cKEISAN7), "     ＝" & CStr(Vcl(Idx).DAT11))
                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(Idx - 1, cBIKOU5), "Ｎ＝" & CStr(Vcl(Idx).DAT4))

                k = k + Vcl(Idx).DAT11

                w = Vcl(Idx).DAT5
                C1 = strform(w, 4, 0)
                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(Idx - 1, cBIKOU6), "Ｖ＝" & C1)

                ' Produces, for example, "Ｑ2.1＝Ｑ1.1－(V×N)＝" followed by DAT12; that DAT12 value
                ' also goes into the Q2 total j.
                C1 = "Ｑ2." & CStr(Idx) & "＝Ｑ1." & CStr(Idx) & "－(" & C1 & "×" & CStr(Vcl(Idx).DAT4) & ")＝" & CStr(Vcl(Idx).DAT12)
                wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(Idx - 1, cKEISAN8), C1)

                j = j + Vcl(Idx).DAT12
                ' Draws a horizontal rule from x 9400 to x 12300. Each block sits 4600 units lower
                ' than the one before, so the rule falls at y 5550, 10150, 14750 and 19350 for Idx
                ' 1 to 4.
                Kx1 = 9400
                Ky1 = 5550 + (4600 * (Idx - 1))
                Kx2 = 12300
                Ky2 = 5550 + (4600 * (Idx - 1))
                wRtn = AppMain.GBLCoRep.ISEC_CoPrintLine(Kx1, Ky1, Kx2, Ky2)

                syugo = syugo - 1
            End If
        Next Idx
        ' When there were rows, KEISAN33 shows the sum as a formula, and KEISAN34 then gives its
        ' value. With ovk = 3 the formula is "Ｑ1＝Ｑ1.1＋Ｑ1.2＋Ｑ1.3". With no rows, KEISAN33 gets the
        ' numeric total instead, which is k = 0.
        If ovk > 0 Then
            str = "Ｑ1＝"
            C1 = "Ｑ1.1"
            str = str & C1
            Dim icnt As Short
            cnt = 2
            For icnt = 2 To ovk
                C1 = "＋" & "Ｑ1." & CStr(CInt(cnt))
                str = str & C1
                cnt = cnt + 1
            Next icnt
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN33", str)
        Else
            str = "Ｑ1＝" & CStr(k)
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN33", str)
        End If
        ' BIKOU25 always receives the numeric Q1 total, whether or not any rows were printed.
        wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("BIKOU25", "Ｑ1＝" & CStr(k))
        If ovk > 0 Then
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN34", "   ＝" & CStr(k))
        End If

        ' Q2 follows the same pattern as Q1, using j, KEISAN35, KEISAN36 and BIKOU26.
        If ovk > 0 Then
            str = "Ｑ2＝"
            C1 = "Ｑ2.1"
            str = str & C1
            Dim iicnt As Short
            cnt = 2
            For iicnt = 2 To ovk
                C1 = "＋" & "Ｑ2." & CStr(CInt(cnt))
                str = str & C1
                cnt = cnt + 1
            Next iicnt
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN35", str)
        Else
            str = "Ｑ2＝" & CStr(j)
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN35", str)
        End If
        wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("BIKOU26", "Ｑ2＝" & CStr(j))
        If ovk > 0 Then
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN36", "   ＝" & CStr(j))
        End If

        ' The EX results are printed only for types cPMPS and cAMPS, and the SA results only for
        ' cPMPS and cSPS. cSMPS therefore prints neither set.
        If RoomRec.VRM.Syubetu = ACEConstants.cPMPS Or RoomRec.VRM.Syubetu = ACEConstants.cAMPS Then
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("EXKeisan", CStr(RoomRec.VRM.EXKeisan))
        End If
        If RoomRec.VRM.Syubetu = ACEConstants.cPMPS Or RoomRec.VRM.Syubetu = ACEConstants.cSPS Then
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("SAKeisan", CStr(RoomRec.VRM.SAKeisan))
        End If
        If RoomRec.VRM.Syubetu = ACEConstants.cPMPS Or RoomRec.VRM.Syubetu = ACEConstants.cAMPS Then
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("EXKettei", CStr(RoomRec.VRM.EXKettei))
        End If

        If RoomRec.VRM.Syubetu = ACEConstants.cPMPS Or RoomRec.VRM.Syubetu = ACEConstants.cSPS Then
            wRtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("SAKettei", CStr(RoomRec.VRM.SAKettei))
        End If
        ' Only the last report call's status reaches the caller.
        VNTPRN10 = wRtn
        GBLDebugTrace.ZZExit("VNTPRN10" & CStr(wRtn))
    End Function

End Module
