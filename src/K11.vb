' Fills the named data fields and separator lines of a report page for one room's load
' calculation, through calls on GBLCoRep. VNTPRN11 first hands the caller's array to SETPRKH, then
' uses the resulting calculation records, the shared KEKSOU record and the count PRTCNT. Next it
' fills the module-level name tables through PrintFieldNamesSet, which must run before the row
' loop that indexes them. Header fields depend on RoomRec.VRM.Syubetu, and each printed row adds
' to two running totals. The totals, their symbolic sums and the stored computed and decided
' values are printed last.
Option Strict Off
Option Explicit On

Module K11

    '計算条件のフィールド名 Save用
    Private PVTFieldKeisan(3, 7) As String
    ''' <summary>
    ''' Row r of each table holds the field names for printed row r+1: eight formula fields per row
    ''' in PVTFieldKeisan and ten note fields per row in PVTFieldBikou.
    ''' </summary>
    Private PVTFieldBikou(3, 9) As String


    ''' <summary>
    ''' Numbering is row-major, so cell (r, c) gets KEISAN(8r+c+1) and BIKOU(10r+c+1); for example
    ''' (2, 3) gives KEISAN20 and BIKOU24. The same constants are written on every call, so repeated
    ''' calls leave the tables unchanged.
    ''' </summary>
    Private Sub PrintFieldNamesSet()
        Call GBLDebugTrace.ZZEnt("PrintFieldNamesSet")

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
        PVTFieldBikou(0, 6) = "BIKOU7"
        PVTFieldBikou(0, 7) = "BIKOU8"
        PVTFieldBikou(0, 8) = "BIKOU9"
        PVTFieldBikou(0, 9) = "BIKOU10"

        PVTFieldBikou(1, 0) = "BIKOU11"
        PVTFieldBikou(1, 1) = "BIKOU12"
        PVTFieldBikou(1, 2) = "BIKOU13"
        PVTFieldBikou(1, 3) = "BIKOU14"
        PVTFieldBikou(1, 4) = "BIKOU15"
        PVTFieldBikou(1, 5) = "BIKOU16"
        PVTFieldBikou(1, 6) = "BIKOU17"
        PVTFieldBikou(1, 7) = "BIKOU18"
        PVTFieldBikou(1, 8) = "BIKOU19"
        PVTFieldBikou(1, 9) = "BIKOU20"

        PVTFieldBikou(2, 0) = "BIKOU21"
        PVTFieldBikou(2, 1) = "BIKOU22"
        PVTFieldBikou(2, 2) = "BIKOU23"
        PVTFieldBikou(2, 3) = "BIKOU24"
        PVTFieldBikou(2, 4) = "BIKOU25"
        PVTFieldBikou(2, 5) = "BIKOU26"
        PVTFieldBikou(2, 6) = "BIKOU27"
        PVTFieldBikou(2, 7) = "BIKOU28"
        PVTFieldBikou(2, 8) = "BIKOU29"
        PVTFieldBikou(2, 9) = "BIKOU30"

        PVTFieldBikou(3, 0) = "BIKOU31"
        PVTFieldBikou(3, 1) = "BIKOU32"
        PVTFieldBikou(3, 2) = "BIKOU33"
        PVTFieldBikou(3, 3) = "BIKOU34"
        PVTFieldBikou(3, 4) = "BIKOU35"
        PVTFieldBikou(3, 5) = "BIKOU36"
        PVTFieldBikou(3, 6) = "BIKOU37"
        PVTFieldBikou(3, 7) = "BIKOU38"
        PVTFieldBikou(3, 8) = "BIKOU39"
        PVTFieldBikou(3, 9) = "BIKOU40"

        Call GBLDebugTrace.ZZExit("PrintFieldNamesSet ")
    End Sub


    ''' <summary>
    ''' Every report call overwrites rtn, so only the last call's status reaches the return value.
    ''' The function declares no return type, so under Option Strict Off it hands that Short back as
    ''' Object.
    ''' </summary>
    Public Function VNTPRN11(ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String, ByRef RoomRec As RoomConditionRec, ByRef KEISANREC2() As VclRec, ByRef rs As Short, ByRef LPNUM As Short, ByRef SELCNT As Short)

        Dim rtn As Short

        Dim pnum As String
        Dim pnum2 As String
        Dim pnum3 As String

        Dim KEISANREC(5) As VclRec
        Dim KEKSOU As VclRec

        Dim X11, Y11, X22, Y22 As Integer

        Dim KEISUUTH As Double
        Dim KEISUU6, KEISUUKTHDT As Double
        Dim KEISUU5Q1 As Integer
        Dim pp As Integer
        Dim PRTCNT As Short
        Dim PRINT1 As Short
        Dim i As Short, j As Short

        Call GBLDebugTrace.ZZEnt("VNTPRN11")

        rtn = 0
        pp = 0
        KEISUU5Q1 = 0

        ' Everything below reads KEISANREC, KEKSOU and PRTCNT as they stand after this call; the
        ' row loop reads only indexes 1 to 4 of KEISANREC.
        Call SETPRKH(KEISANREC2, rs, KEISANREC, KEKSOU, PRTCNT)

        Call PrintFieldNamesSet()

        ' PRINT1 is a countdown copy, so PRTCNT stays intact for the totals section.
        PRINT1 = PRTCNT


        '試算表（種別＝１）の場合、回線の外気を表示する。
        If RoomRec.VRM.Syubetu = 1 Then
            pnum = RTrim(EXKigou)
            rtn = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", pnum, 0)
            pnum = RTrim(EXMeisyou)
            rtn = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", pnum, 0)
        End If

        '試算表（種別=１）、仮想負荷計算書（種別＝2）の場合、回線の蓄熱を表示する。
        If RoomRec.VRM.Syubetu = 1 Then '試算表（種別＝１）の場合
            ' Syubetu 1 prints both the outside-air pair (KEITOUKIGOU1, KEITOUMEI1) and this pair,
            ' 2 prints only this pair, and 3 prints only the outside-air pair. Any other value
            ' prints neither pair.
            pnum = RTrim(SAKigou)
            rtn = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", pnum, 0)
            pnum = RTrim(SAMeisyou)
            rtn = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", pnum, 0)

        ElseIf RoomRec.VRM.Syubetu = 2 Then 'ワンステップ部屋別冷暖房負荷計算書（種別＝２)
            pnum = RTrim(SAKigou)
            rtn = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", pnum, 0)
            pnum = RTrim(SAMeisyou)
            rtn = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", pnum, 0)

        ElseIf RoomRec.VRM.Syubetu = 3 Then     'APPROACH部屋別冷暖房負荷計算書(種別＝３)の場合、外気を表示する。
            pnum = RTrim(EXKigou)
            rtn = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", pnum, 0)
            pnum = RTrim(EXMeisyou)
            rtn = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", pnum, 0)
        End If

        '回線の室名、系統を表示する。
        rtn = GBLCoRep.ISEC_CoPrintDataField("RoomN", RTrim(RoomRec.ROOM.Meisyou), 0)
        ' Syubetu itself is also sent as a field, next to the room name, symbol and floor.
        rtn = GBLCoRep.ISEC_CoPrintDataField("Syubetu", RoomRec.VRM.Syubetu, 0)
        pnum = RTrim(RoomRec.ROOM.Kigou)
        rtn = GBLCoRep.ISEC_CoPrintDataField("RoomM", pnum, 0)
        pnum = RTrim(RoomRec.ROOM.Kai)
        rtn = GBLCoRep.ISEC_CoPrintDataField("KAI", pnum, 0)

        ' PRINT1 drops only inside the If, so the first PRTCNT rows print when PRTCNT is 0 to 4;
        ' with PRTCNT = 2, rows 1 and 2 are filled and the fields for rows 3 and 4 are never set.
        ' A count above 4 still stops at row 4.
        For i = 1 To 4
            If PRINT1 > 0 Then
                KEISUU6 = KEISANREC(i).DAT5

                pnum = Strf_.strform(KEISUU6, 5, 1)
                ' Row i writes through table row i-1; for i = 2 this note goes to BIKOU11.
                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 0), "Ａ1＝" & pnum, 0)

                '形状係数による冷房負荷
                KEISUU6 = KEISANREC(i).DAT5

                pnum = Strf_.strform(KEISUU6, 5, 1)
                KEISUUKTHDT = KEISANREC(i).DAT6
                pnum2 = Strf_.strform(KEISUUKTHDT, 5, 1)
                Dim Cal1 As String
                Dim Cal2 As String
                Dim Cal As String
                Cal1 = "0.06×(" & pnum & "×"
                Cal2 = Strf_.strform(InputManSub.W_to_kW(KEISANREC(i).DAT3), 9, 3) & "＋" & pnum2 & "×" & Strf_.strform(InputManSub.W_to_kW(KEISANREC(i).DAT4), 9, 3) & ")"
                Cal = Cal1 & Cal2
                ' Field 1 carries the whole expression built from DAT5, DAT6 and the DAT3 and DAT4
                ' values passed through W_to_kW. Field 0 holds only the ＱD label, and the ×860
                ' factor goes to its own field, K860i, e.g. K8602 for row 2.
                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 1), Cal, 0)
                rtn = GBLCoRep.ISEC_CoPrintDataField("K860" & i, "・860", 0)

                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 0), "ＱD  ＝", 0)

                KEISUU6 = KEISANREC(i).DAT6

                pnum = Strf_.strform(KEISUU6, 5, 1)
                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 1), "Ａ2＝" & pnum, 0)

                KEISUU6 = KEKSOU.DAT5

                pnum = Strf_.strform(KEISUU6, 5, 1)
                KEISUUKTHDT = KEKSOU.DAT6

                pnum2 = Strf_.strform(KEISUUKTHDT, 5, 1)
                ' KEKSOU is the same for every row, so this difference and the th and tx notes in
                ' fields 8 and 9 repeat identically on each printed row.
                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 2), pnum & "－" & pnum2, 0)

                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 2), "ｑ1＝" & Strf_.strform(InputManSub.W_to_kW(KEISANREC(i).DAT3), 9, 3), 0)


                KEISUU6 = KEISANREC(i).DAT7

                pnum = Strf_.strform(KEISUU6, 6, 1)

                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 3), "     ＝" & pnum, 0)

                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 3), "ｑ2＝" & Strf_.strform(InputManSub.W_to_kW(KEISANREC(i).DAT4), 9, 3), 0)

                KEISUU6 = KEISANREC(i).DAT7

                pnum = Strf_.strform(KEISUU6, 6, 1)
                KEISUUKTHDT = KEISANREC(i).DAT8

                pnum2 = Strf_.strform(KEISUUKTHDT, 4, 0)
                KEISUUTH = KEISANREC(i).DAT9

                pnum3 = Strf_.strform(KEISUUTH, 4, 0)


                Dim StrSt, StrEnd, StrResult As String
                StrSt = "Ｑ2." & i & "＝60×[" & pnum & "＋"
                StrEnd = "1.05×(" & pnum2 & "＋" & pnum3 & ")]"
                StrResult = StrSt & StrEnd

                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 4), StrResult, 0)

                KEISUU6 = KEISANREC(i).DAT7

                pnum = Strf_.strform(KEISUU6, 6, 1)

                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 4), "ＱD＝" & pnum, 0)


                ' Field 5 shows DAT12 as the result of the Ｑ2.i formula in field 4. KEISUU5Q1 is
                ' an Integer, so under Option Strict Off each added value is converted, and a
                ' fractional part would be rounded.
                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 5), "     ＝" & KEISANREC(i).DAT12, 0)

                '帳票の Ｑ2 算出のための加算
                KEISUU5Q1 = KEISUU5Q1 + KEISANREC(i).DAT12

                KEISUU6 = KEISANREC(i).DAT10

                pnum = Strf_.strform(KEISUU6, 3, 0)
                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 5), "ＱC＝" & pnum, 0)

                KEISUU6 = KEISANREC(i).DAT10

                pnum = Strf_.strform(KEISUU6, 3, 0)

                Dim StrSt1, StrEnd1, StrResult1 As String
                StrSt1 = "Ｑ1." & i & "＝3600×" & pnum & "＋"
                StrEnd1 = "0.95×" & KEISANREC(i).DAT12
                StrResult1 = StrSt1 & StrEnd1

                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 6), StrResult1, 0)


                KEISUU6 = KEISANREC(i).DAT8

                pnum = Strf_.strform(KEISUU6, 4, 0)

                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 6), "ＱE＝" & pnum, 0)

                ' Field 7 shows DAT11 as the result of the Ｑ1.i formula in field 6, and the
                ' Integer pp collects it for the Ｑ1 total in the same way.
                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 7), "     ＝" & KEISANREC(i).DAT11, 0)

                '帳票の Q1 算出のための加算の実行
                pp = pp + KEISANREC(i).DAT11

                KEISUU6 = KEISANREC(i).DAT9

                pnum = Strf_.strform(KEISUU6, 4, 0)

                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 7), "ＱG＝" & pnum, 0)

                KEISUU6 = KEKSOU.DAT5

                pnum = Strf_.strform(KEISUU6, 5, 1)
                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 8), "th ＝" & pnum, 0)

                KEISUU6 = KEKSOU.DAT6

                pnum = Strf_.strform(KEISUU6, 5, 1)
                rtn = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 9), "tx ＝" & pnum, 0)

                ' Draws one horizontal separator per printed row from x 9300 to 14500; y steps by
                ' 4600 per row, giving 4850, 9450, 14050 and 18650 for rows 1 to 4.
                X11 = 9300
                Y11 = 4850 + 4600 * (i - 1)
                X22 = 14500
                Y22 = 4850 + 4600 * (i - 1)

                rtn = GBLCoRep.ISEC_CoPrintLine(X11, Y11, X22, Y22, 0)

                PRINT1 = PRINT1 - 1
            End If

        Next

        ' BIKOU41 and BIKOU42 lie past the tables, which end at BIKOU40; they always receive the
        ' numeric totals, 0 when no row printed.
        rtn = GBLCoRep.ISEC_CoPrintDataField("BIKOU41", "Ｑ1＝" & pp, 0)

        ' When rows print, KEISAN33 gets the symbolic sum and KEISAN34 the number; e.g. PRTCNT = 3
        ' gives "Ｑ1＝Ｑ1.1＋Ｑ1.2＋Ｑ1.3". With PRTCNT = 0 the number goes straight into KEISAN33 and
        ' KEISAN34 is left unset, and a negative count sets neither. The term loop runs up to
        ' PRTCNT itself, not capped at the four printed rows.
        If PRTCNT > 0 Then

            pnum = "Ｑ1＝"
            pnum2 = "Ｑ1.1"
            pnum = pnum & pnum2

            For j = 2 To PRTCNT
                pnum2 = "＋Ｑ1." & j
                pnum = pnum & pnum2
            Next j
            rtn = GBLCoRep.ISEC_CoPrintDataField("KEISAN33", pnum, 0)

        ElseIf PRTCNT = 0 Then

            pnum = "Ｑ1＝" & pp
            rtn = GBLCoRep.ISEC_CoPrintDataField("KEISAN33", pnum, 0)

        End If

        If PRTCNT > 0 Then

            rtn = GBLCoRep.ISEC_CoPrintDataField("KEISAN34", "   ＝" & pp, 0)

        End If

        rtn = GBLCoRep.ISEC_CoPrintDataField("BIKOU42", "Ｑ2＝" & KEISUU5Q1, 0)

        ' Same pattern as the Ｑ1 block, with KEISUU5Q1 feeding KEISAN35 and KEISAN36.
        If PRTCNT > 0 Then

            pnum = "Ｑ2＝"
            pnum2 = "Ｑ2.1"
            pnum = pnum & pnum2

            For j = 2 To PRTCNT
                pnum2 = "＋Ｑ2." & j
                pnum = pnum & pnum2
            Next j
            rtn = GBLCoRep.ISEC_CoPrintDataField("KEISAN35", pnum, 0)

        ElseIf PRTCNT = 0 Then

            pnum = "Ｑ2＝" & KEISUU5Q1
            rtn = GBLCoRep.ISEC_CoPrintDataField("KEISAN35", pnum, 0)

        End If

        If PRTCNT > 0 Then

            rtn = GBLCoRep.ISEC_CoPrintDataField("KEISAN36", "   ＝" & KEISUU5Q1, 0)

        End If

        '外気・蓄熱の計算値、決定値を表示する。
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            ' Outside-air values print for Syubetu 1 and 3 and the SA values for 1 and 2, matching
            ' the header pairs above. Each value is assigned to the String pnum and printed as it
            ' stands.
            pnum = RoomRec.VRM.EXKeisan
            rtn = GBLCoRep.ISEC_CoPrintDataField("EXKeisan", pnum, 0)
        End If

        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            pnum = RoomRec.VRM.SAKeisan
            rtn = GBLCoRep.ISEC_CoPrintDataField("SAKeisan", pnum, 0)
        End If

        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            pnum = RoomRec.VRM.EXKettei
            rtn = GBLCoRep.ISEC_CoPrintDataField("EXKettei", pnum, 0)
        End If

        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            pnum = RoomRec.VRM.SAKettei
            rtn = GBLCoRep.ISEC_CoPrintDataField("SAKettei", pnum, 0)
        End If

        ' Because the Syubetu blocks may skip their calls, the returned status comes from SAKettei
        ' for 1 and 2 and from EXKettei for 3. For any other value it comes from the KEISAN36,
        ' KEISAN35 or BIKOU42 call, depending on PRTCNT.
        VNTPRN11 = rtn

        ' The name and status are joined with no separator, so a status of 0 traces as
        ' "VNTPRN110".
        Call GBLDebugTrace.ZZExit("VNTPRN11" & rtn)

    End Function


End Module
