''' <summary>
''' Fills one report page with a room's calculation labels, formula strings and values by writing
''' named fields through AppMain.GBLCoRep.ISEC_CoPrintDataField. The function first picks the main
''' and companion calculation records from the passed array. It then writes the header fields, two
''' formula blocks with their legend entries, and per-system values that appear or not depending on
''' RoomRec.VRM.Syubetu. No arithmetic is done here: each formula is built as text from stored
''' fields, and its printed result is another stored field. Debug-trace entry and exit calls bracket
''' the work.
''' </summary>
Module K16
    ''' <summary>
    ''' Returns the status of the last field write, boxed in Object, because every write overwrites
    ''' Result. Only indices 1 and 2 of KEISANRECAray are read, so the array must have at least
    ''' those two elements.
    ''' </summary>
    Function VNTPRN16(ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String, ByRef RoomRec As typAcr.RoomConditionRec, ByRef KEISANRECAray() As typAcv.VclRec,
                      ByRef LPNUM As Short, ByRef SELCNT As Short, ByRef PAGEFLG As Short) As Object
        Dim Ret As Object
        Dim Result As Short

        Dim strWork As String
        Dim menseki As Double
        Dim iRte As Integer
        Dim TYOUBoxKEY As String
        Dim KeisanRec, EXKeisanRec As typAcv.VclRec

        Call AppMain.GBLDebugTrace.ZZEnt("VNTPRN16")

        Result = 0
        ' TYOUBoxKEY is prefixed to every field name. While it is empty the literal names are
        ' used, and setting it would rename every field at once.
        TYOUBoxKEY = ""

        '計算書を集約する
        If KEISANRECAray(1).RecATR = 2 Then
            KeisanRec = KEISANRECAray(1)
            EXKeisanRec = KEISANRECAray(2)
        Else
            KeisanRec = KEISANRECAray(2)
            EXKeisanRec = KEISANRECAray(1)
        End If

        Dim kigou As String
        Dim meisyou As String

        '計算条件のトータル出力情報からの計算項目
        If RoomRec.VRM.Syubetu = 1 Then
            kigou = RTrim(EXKigou)
            Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEITOUKIGOU1", kigou)

            meisyou = RTrim(EXMeisyou)
            Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEITOUMEI1", meisyou)
        End If
        If RoomRec.VRM.Syubetu = 1 Then
            kigou = RTrim(SAKigou)
            Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEITOUKIGOU2", kigou)

            meisyou = RTrim(SAMeisyou)
            Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEITOUMEI2", meisyou)
        End If
        '２系統の時
        If RoomRec.VRM.Syubetu = 2 Then
            kigou = RTrim(SAKigou)
            Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEITOUKIGOU2", kigou)

            meisyou = RTrim(SAMeisyou)
            Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEITOUMEI2", meisyou)
            '３系統中段の時
        ElseIf RoomRec.VRM.Syubetu = 3 Then

            kigou = RTrim(EXKigou)
            Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEITOUKIGOU1", kigou)

            meisyou = RTrim(EXMeisyou)
            Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEITOUMEI1", meisyou)
        End If

        kigou = RTrim(RoomRec.ROOM.Kai)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KAI", kigou)

        kigou = RTrim(RoomRec.ROOM.Kigou)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "RoomM", kigou)

        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "RoomN", RTrim(RoomRec.ROOM.Meisyou))
        ' Syubetu is passed as its numeric value rather than as a trimmed string like the fields
        ' above.
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "Syubetu", RoomRec.VRM.Syubetu)

        ' MITSUDO, the room area and KeisanRec DAT9 and DAT10 are joined with "×" into the W
        ' formula line on KEISAN6. The result shown on KEISAN7 is KeisanRec.DAT7 exactly as
        ' stored.
        Dim iW As Double
        iW = RoomRec.ACN.MITSUDO
        strWork = Strf_.strform(iW, 8, 2)

        Dim buf1, buf2 As String

        menseki = RoomRec.ROOM.MENSEKI
        buf1 = Strf_.strform(menseki, 6, 1)

        '風量の時
        buf2 = "Ｗ＝" & strWork & "×" & buf1 & "×" & Strf_.strform(KeisanRec.DAT9, 8, 1) & "×" & Strf_.strform(KeisanRec.DAT10, 8, 1)

        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEISAN6", buf2)

        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEISAN7", "　＝" & Strf_.strform(KeisanRec.DAT7, 9, 1))

        iW = KeisanRec.DAT7
        strWork = Strf_.strform(iW, 8, 1)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEISAN1", strWork)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEISAN2", "Ｑ＝")

        menseki = KeisanRec.DAT8
        buf1 = Strf_.strform(menseki, 6, 1)

        buf2 = buf1
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEISAN3", buf2)

        ' iRte is an Integer that starts at 0, so a Syubetu outside 1 to 3 prints "  ＝0" in
        ' KEISAN4.
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            iRte = RoomRec.VRM.EXKeisan
        ElseIf RoomRec.VRM.Syubetu = 2 Then
            iRte = RoomRec.VRM.SAKeisan
        End If

        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEISAN4", "  ＝" & iRte)

        ' BIKOU1 to BIKOU5 form the legend for the first block. They repeat the formula inputs,
        ' each behind its own symbol prefix, and some use different strform arguments from the
        ' formula line.
        iW = RoomRec.ACN.MITSUDO
        strWork = Strf_.strform(iW, 4, 2)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "BIKOU1", "ｎ ＝" & strWork)

        iW = RoomRec.ROOM.MENSEKI
        strWork = Strf_.strform(iW, 6, 1)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "BIKOU2", "Ａ ＝" & strWork)

        iW = KeisanRec.DAT9
        strWork = Strf_.strform(iW, 6, 1)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "BIKOU3", "Ｌ ＝" & strWork)

        iW = KeisanRec.DAT10
        strWork = Strf_.strform(iW, 6, 1)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "BIKOU4", "Ｎ ＝" & strWork)

        iW = KeisanRec.DAT8
        strWork = Strf_.strform(iW, 6, 1)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "BIKOU5", "Ｓ ＝" & strWork)

        ' Density and area are formatted again with the same arguments as for the W line, this
        ' time for the M1 line. That line mixes EXKeisanRec.DAT10 with KeisanRec.DAT10.
        iW = RoomRec.ACN.MITSUDO
        strWork = Strf_.strform(iW, 8, 2)

        menseki = RoomRec.ROOM.MENSEKI
        buf1 = Strf_.strform(menseki, 6, 1)

        buf2 = "Ｍ1＝" & strWork & "×" & buf1 & "×" & Strf_.strform(EXKeisanRec.DAT10, 8, 1) & "×" & Strf_.strform(KeisanRec.DAT10, 8, 1)

        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEISAN12", buf2)

        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEISAN13", "　 ＝" & Strf_.strform(EXKeisanRec.DAT6, 9, 0))

        ' This expression text combines EXKeisanRec DAT6, DAT7 and DAT8 with KeisanRec.DAT11. The
        ' Qr' result printed on KEISAN11 is EXKeisanRec.DAT11 as stored, not a value derived from
        ' these terms.
        strWork = Strf_.strform(EXKeisanRec.DAT6, 5, 0) & "－(" & Strf_.strform(EXKeisanRec.DAT7, 5, 3) & "－" & Strf_.strform(EXKeisanRec.DAT8, 5, 3) & ")×" & Strf_.strform(KeisanRec.DAT11, 6, 0)

        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEISAN8", strWork)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEISAN9", "Ｑr'＝")

        buf2 = Strf_.strform(EXKeisanRec.DAT7, 5, 3) & "×" & Strf_.strform(EXKeisanRec.DAT9, 4, 2)

        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEISAN10", buf2)

        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "KEISAN11", "　  ＝" & Strf_.strform(EXKeisanRec.DAT11, 7, 0))

        ' BIKOU6 to BIKOU13 form the legend for the second block. DAT7 and DAT8 are formatted with
        ' the same strform arguments (5, 3) used for them in the KEISAN8 expression, so the legend
        ' matches the formula.
        iW = EXKeisanRec.DAT7
        strWork = Strf_.strform(iW, 5, 3)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "BIKOU6", "Ｃ ＝" & strWork)

        iW = EXKeisanRec.DAT8
        strWork = Strf_.strform(iW, 5, 3)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "BIKOU7", "Ｃ0＝" & strWork)

        iW = KeisanRec.DAT11
        strWork = Strf_.strform(iW, 6, 0)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "BIKOU8", "Ｑ ＝" & strWork)

        iW = EXKeisanRec.DAT9
        strWork = Strf_.strform(iW, 4, 2)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "BIKOU9", "η'＝" & strWork)

        iW = RoomRec.ACN.MITSUDO
        strWork = Strf_.strform(iW, 4, 2)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "BIKOU10", "ｎ ＝" & strWork)

        iW = RoomRec.ROOM.MENSEKI
        strWork = Strf_.strform(iW, 6, 1)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "BIKOU11", "Ａ ＝" & strWork)

        iW = EXKeisanRec.DAT10
        strWork = Strf_.strform(iW, 6, 1)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "BIKOU12", "Ｌ2＝" & strWork)

        iW = KeisanRec.DAT10
        strWork = Strf_.strform(iW, 6, 1)
        Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "BIKOU13", "Ｎ ＝" & strWork)

        '個別データの出力
        '選択一系統目の時
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            ' The numeric field is converted to String implicitly by the assignment to strWork.
            strWork = RoomRec.VRM.EXKeisan
            Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "EXKeisan", strWork)
        End If

        '選択二系統目の時
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            strWork = RoomRec.VRM.SAKeisan
            Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "SAKeisan", strWork)
        End If

        '選択一系統目の時
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            strWork = RoomRec.VRM.EXKettei
            Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "EXKettei", strWork)
        End If

        '選択二系統目の時
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            strWork = RoomRec.VRM.SAKettei
            Result = AppMain.GBLCoRep.ISEC_CoPrintDataField(TYOUBoxKEY & "SAKettei", strWork)
        End If

        Ret = Result

        ' The exit trace appends the final status directly to the function name, with no
        ' separator.
        Call AppMain.GBLDebugTrace.ZZExit("VNTPRN16" & Result)

        Return Ret

    End Function

End Module
