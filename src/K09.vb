''' <summary>
''' Prints a room's transformer-capacity heat calculation by filling named report fields and drawing
''' separator lines through AppMain.GBLCoRep. VNTPRN9 passes KEISANREC2 and rs to SETPRKH together
''' with the local records and pQW, then reads KEISANREC3, KEISANREC4 and pQW. It then calls
''' PrintFieldNamesSet to load the two module-level name tables, which must be filled before the
''' item loop indexes them. Up to four items each get a block of calculation and note fields, their
''' DAT11 values are summed into a total, and the system and air-volume fields printed depend on
''' RoomRec.VRM.Syubetu.
''' </summary>
Module K09

    ''' <summary>
    ''' Row r (0 to 3) holds the calculation field names for item r + 1, and column c holds its cth
    ''' field, so the name is KEISAN(6r + c + 1).
    ''' </summary>
    Private PVTFieldKeisan(3, 5) As String   'Ｑ計算
    ''' <summary>
    ''' Same row layout for the note fields, named BIKOU(4r + c + 1); BIKOU17 lies outside this
    ''' table and is written directly.
    ''' </summary>
    Private PVTFieldBikou(3, 3) As String    'Ｑ備考

    ''' <summary>
    ''' (R3)変圧器容量計算 保存形式Ver.16 （現場用）
    ''' </summary>
    Public Function VNTPRN9(ByRef EXKigou As String, ByRef EXMeisyou As String, _
                            ByRef SAKigou As String, ByRef SAMeisyou As String, _
                            ByRef RoomRec As typAcr.RoomConditionRec, _
                            ByRef KEISANREC2() As typAcv.VclRec, ByRef rs As Short, ByRef LPNUM As Short, _
                            ByRef SELCNT As Short) As Object

        ' Each print call overwrites this, so the function returns the status of the last call
        ' made.
        Dim RetCode As Short
        ' Only elements 1 to 4 are read, by the loop counter cnt.
        Dim KEISANREC3(5) As typAcv.VclRec
        Dim KEISANREC4 As typAcv.VclRec
        Dim cnt As Short
        Dim flg As Short

        '線の座標
        Dim LineSX As Integer   '線始点X座標
        Dim LineSY As Integer   '線始点Y座標
        Dim LineEX As Integer   '線終端X座標
        Dim LineEY As Integer   '線終端Y座標

        Dim BK_t2 As String     '備考t2

        Dim datQ As String

        Dim datW12 As Double
        Dim datW1 As Double

        Dim KEISANSTR As String
        Dim BIKOUSTR As String

        Dim pQ3 As Short
        Dim pQW As Short

        ' Running total of DAT11 over the printed items, shown as the overall Q.
        Dim DW_Keisan_Q As Integer

        AppMain.GBLDebugTrace.ZZEnt("VNTPRN9")

        RetCode = 0

        DW_Keisan_Q = 0

        ' 変数印字用のフィールド名称を設定する。
        SETPRKH(KEISANREC2, rs, KEISANREC3, KEISANREC4, pQW)
        PrintFieldNamesSet()

        '順序に従って印字
        pQ3 = pQW

        '系統名
        BIKOUSTR = RTrim(RoomRec.ROOM.Kai)
        RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KAI", BIKOUSTR, 0)

        '系統1
        If RoomRec.VRM.Syubetu = 1 Then
            BIKOUSTR = RTrim(EXKigou)
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", BIKOUSTR, 0)
            BIKOUSTR = RTrim(EXMeisyou)
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", BIKOUSTR, 0)
        End If

        '室名称
        BIKOUSTR = RTrim(RoomRec.ROOM.Kigou)
        RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("RoomM", BIKOUSTR, 0)

        '系統2
        If RoomRec.VRM.Syubetu = 1 Then
            BIKOUSTR = RTrim(SAKigou)
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", BIKOUSTR, 0)
            BIKOUSTR = RTrim(SAMeisyou)
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", BIKOUSTR, 0)
        End If
        If RoomRec.VRM.Syubetu = 2 Then
            BIKOUSTR = RTrim(SAKigou)
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", BIKOUSTR, 0)
            BIKOUSTR = RTrim(SAMeisyou)
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", BIKOUSTR, 0)
        ElseIf RoomRec.VRM.Syubetu = 3 Then
            BIKOUSTR = RTrim(EXKigou)
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", BIKOUSTR, 0)
            BIKOUSTR = RTrim(EXMeisyou)
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", BIKOUSTR, 0)
        End If

        '室名
        RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("RoomN", RTrim(RoomRec.ROOM.Meisyou), 0)
        RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("Syubetu", CStr(RoomRec.VRM.Syubetu), 0)

        ' cnt 1 to 4 maps to table row cnt - 1 and to KEISANREC3(cnt).
        For cnt = 1 To 4
            If pQ3 > 0 Then
                'Ｑの計算

                '変圧器容量 kVA
                RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(cnt - 1, 0), "変圧器容量 " & CStr(KEISANREC3(cnt).DAT2) & " kVA", 0)
                ' The same DAT3 value, converted by W_to_kW, appears both in the note H and in the
                ' 3600× calculation line.
                RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(cnt - 1, 0), "Ｈ＝" & Strf_.strform(W_to_kW(KEISANREC3(cnt).DAT3), 9, 3), 0)
                KEISANSTR = "3600×" & Strf_.strform(W_to_kW(KEISANREC3(cnt).DAT3), 9, 3)
                RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(cnt - 1, 2), KEISANSTR, 0)

                ' t1 comes from the shared record KEISANREC4, so every item shows the same t1.
                datW12 = KEISANREC4.DAT5
                KEISANSTR = Strf_.strform(datW12, 5, 1)
                RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(cnt - 1, 1), "t1＝" & KEISANSTR, 0)

                RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(cnt - 1, 1), "Ｑ." & CStr(cnt) & "＝", 0)

                RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(cnt - 1, 3), "×" & CStr(KEISANREC3(cnt).DAT4), 0)

                datW12 = KEISANREC4.DAT5
                KEISANSTR = Strf_.strform(datW12, 5, 1)

                datW1 = KEISANREC4.DAT6
                BIKOUSTR = Strf_.strform(datW1, 5, 1)

                ' Reuses the t1 text in KEISANSTR and the t2 text in BIKOUSTR to build the
                ' temperature-difference term.
                BK_t2 = "1.0×1.2(" & KEISANSTR & "－" & BIKOUSTR & ")"
                RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(cnt - 1, 4), BK_t2, 0)

                RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(cnt - 1, 2), "t2＝" & BIKOUSTR, 0)

                RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(cnt - 1, 5), "    ＝" & CStr(KEISANREC3(cnt).DAT11), 0)
                RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(cnt - 1, 3), "Ｎ＝" & CStr(KEISANREC3(cnt).DAT4), 0)
                '枠
                LineSX = 9100
                ' Each item block sits 4600 units below the last: the Y values are 5150, 9750,
                ' 14350 and 18950 for cnt 1 to 4. SY equals EY, so the line is horizontal.
                LineSY = 5150 + 4600 * (cnt - 1)
                LineEX = 12100
                LineEY = 5150 + 4600 * (cnt - 1)

                RetCode = AppMain.GBLCoRep.ISEC_CoPrintLine(LineSX, LineSY, LineEX, LineEY, 0)

                DW_Keisan_Q = DW_Keisan_Q + KEISANREC3(cnt).DAT11

                pQ3 = pQ3 - 1
            End If
        Next cnt

        '給気計：
        RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("BIKOU17", "Ｑ=" & CStr(DW_Keisan_Q), 0)

        ' Builds the symbolic sum; pQW = 3 gives "Ｑ＝Ｑ.1＋Ｑ.2＋Ｑ.3", and with pQW = 1 the inner loop
        ' does not run. KEISAN26 then carries the numeric total.
        If pQW > 0 Then
            '給気計
            KEISANSTR = "Ｑ＝"
            BIKOUSTR = "Ｑ.1"
            KEISANSTR = KEISANSTR & BIKOUSTR
            For flg = 2 To pQW
                BIKOUSTR = "＋Ｑ." & CStr(flg)
                KEISANSTR = KEISANSTR & BIKOUSTR
            Next flg
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN25", KEISANSTR, 0)
        Else
            ' Reached when pQW is 0 or less, so no item printed and the total is 0.
            KEISANSTR = "Ｑ＝" & CStr(DW_Keisan_Q)
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN25", KEISANSTR, 0)

        End If

        If pQW > 0 Then
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN26", "  ＝" & CStr(DW_Keisan_Q), 0)
        End If

        '給・排混用
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            ' The EX calculation and decision fields print for Syubetu 1 or 3, and the SA fields
            ' print for 1 or 2, matching the system names printed above.
            datQ = RoomRec.VRM.EXKeisan
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("EXKeisan", datQ, 0)
        End If

        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            datQ = RoomRec.VRM.SAKeisan
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("SAKeisan", datQ, 0)
        End If

        '給・排混用
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            datQ = RoomRec.VRM.EXKettei
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("EXKettei", datQ, 0)
        End If

        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            datQ = RoomRec.VRM.SAKettei
            RetCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("SAKettei", datQ, 0)
        End If

        VNTPRN9 = RetCode

        AppMain.GBLDebugTrace.ZZExit("VNTPRN9 " & CStr(RetCode))

    End Function

    ''' <summary>
    ''' 変数印字用のフィールド名称を設定する。
    ''' </summary>
    Private Sub PrintFieldNamesSet()

        AppMain.GBLDebugTrace.ZZEnt("PrintFieldNamesSet")

        ' Names run on consecutively across rows, so item 2 starts at KEISAN7 and item 4 ends at
        ' KEISAN24.
        PVTFieldKeisan(0, 0) = "KEISAN1" : PVTFieldKeisan(0, 1) = "KEISAN2" : PVTFieldKeisan(0, 2) = "KEISAN3" : PVTFieldKeisan(0, 3) = "KEISAN4" : PVTFieldKeisan(0, 4) = "KEISAN5" : PVTFieldKeisan(0, 5) = "KEISAN6"
        PVTFieldKeisan(1, 0) = "KEISAN7" : PVTFieldKeisan(1, 1) = "KEISAN8" : PVTFieldKeisan(1, 2) = "KEISAN9" : PVTFieldKeisan(1, 3) = "KEISAN10" : PVTFieldKeisan(1, 4) = "KEISAN11" : PVTFieldKeisan(1, 5) = "KEISAN12"
        PVTFieldKeisan(2, 0) = "KEISAN13" : PVTFieldKeisan(2, 1) = "KEISAN14" : PVTFieldKeisan(2, 2) = "KEISAN15" : PVTFieldKeisan(2, 3) = "KEISAN16" : PVTFieldKeisan(2, 4) = "KEISAN17" : PVTFieldKeisan(2, 5) = "KEISAN18"
        PVTFieldKeisan(3, 0) = "KEISAN19" : PVTFieldKeisan(3, 1) = "KEISAN20" : PVTFieldKeisan(3, 2) = "KEISAN21" : PVTFieldKeisan(3, 3) = "KEISAN22" : PVTFieldKeisan(3, 4) = "KEISAN23" : PVTFieldKeisan(3, 5) = "KEISAN24"

        ' Item 1 uses BIKOU1 to BIKOU4 and item 4 uses BIKOU13 to BIKOU16.
        PVTFieldBikou(0, 0) = "BIKOU1" : PVTFieldBikou(0, 1) = "BIKOU2" : PVTFieldBikou(0, 2) = "BIKOU3" : PVTFieldBikou(0, 3) = "BIKOU4"
        PVTFieldBikou(1, 0) = "BIKOU5" : PVTFieldBikou(1, 1) = "BIKOU6" : PVTFieldBikou(1, 2) = "BIKOU7" : PVTFieldBikou(1, 3) = "BIKOU8"
        PVTFieldBikou(2, 0) = "BIKOU9" : PVTFieldBikou(2, 1) = "BIKOU10" : PVTFieldBikou(2, 2) = "BIKOU11" : PVTFieldBikou(2, 3) = "BIKOU12"
        PVTFieldBikou(3, 0) = "BIKOU13" : PVTFieldBikou(3, 1) = "BIKOU14" : PVTFieldBikou(3, 2) = "BIKOU15" : PVTFieldBikou(3, 3) = "BIKOU16"

        AppMain.GBLDebugTrace.ZZExit("PrintFieldNamesSet ")

    End Sub

End Module
