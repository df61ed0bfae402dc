''' <summary>
''' Fills one report page for a room through GBLCoRep.ISEC_CoPrintDataField, including a figure
''' derived from the floor area. Every field name is prefixed with kn, so the same routine writes
''' either of two field sets, chosen by PAGEFLG. Syubetu decides which system symbol, name,
''' calculation and decision fields are printed. The value returned is the status of the last print
''' call made.
''' </summary>
Module K14
    Public Function VNTPRN14(ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String, ByRef RoomRec As typAcr.RoomConditionRec, ByRef LPNUM As Short, ByRef SELCNT As Short, ByRef PAGEFLG As Short)
        Dim Text As String
        Dim Buf As String
        Dim rNum As Short
        Dim LITEM As Integer
        Dim lFLOAT As Double

        GBLDebugTrace.ZZEnt("VNTPRN14")


        '各種設定
        rNum = 0

        Dim kn As String

        ' PAGEFLG 1 selects the K14. fields; any other value, including 0, selects K14-1.
        If PAGEFLG = 1 Then
            kn = "K14."
        Else
            kn = "K14-1."
        End If

        '機種名の印字
        If RoomRec.VRM.Syubetu = 1 Then
            Buf = RTrim(EXKigou)
            rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "KEITOUKIGOU1", Buf)
            Buf = RTrim(EXMeisyou)
            rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "KEITOUMEI1", Buf)
        End If

        If RoomRec.VRM.Syubetu = 1 Then
            Buf = RTrim(SAKigou)
            rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "KEITOUKIGOU2", Buf)
            Buf = RTrim(SAMeisyou)
            rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "KEITOUMEI2", Buf)
        End If
        If RoomRec.VRM.Syubetu = 2 Then
            Buf = RTrim(SAKigou)
            rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "KEITOUKIGOU2", Buf)
            Buf = RTrim(SAMeisyou)
            rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "KEITOUMEI2", Buf)
        ElseIf RoomRec.VRM.Syubetu = 3 Then
            Buf = RTrim(EXKigou)
            rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "KEITOUKIGOU1", Buf)
            Buf = RTrim(EXMeisyou)
            rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "KEITOUMEI1", Buf)
        End If
        Buf = RTrim(RoomRec.ROOM.Kai)
        rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "KAI", Buf)
        Buf = RTrim(RoomRec.ROOM.Kigou)
        rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "RoomM", Buf)
        rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "RoomN", RTrim(RoomRec.ROOM.Meisyou))
        rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "Syubetu", RoomRec.VRM.Syubetu)

        '屋内レイアウト
        lFLOAT = RoomRec.ROOM.MENSEKI
        Text = strform(lFLOAT, 6, 1)
        Buf = Text
        rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "BIKOU1", "Ａ＝" & Buf)

        lFLOAT = RoomRec.ROOM.MENSEKI
        Text = strform(lFLOAT, 6, 1)
        Buf = Text
        rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "KEISAN1", "Ｑ＝14×" & Buf)

        Dim iKAN As Integer
        iKAN = 14 '室内人員=14人
        ' LITEM is 14 times the floor area, stored as Integer; for example, MENSEKI 12.5 gives
        ' 175, printed both as the KEISAN2 result and in KEISAN5. The 14 also appears literally in
        ' the KEISAN1 text, so the two must change together.
        LITEM = iKAN * RoomRec.ROOM.MENSEKI
        rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "KEISAN2", "   ＝" & CStr(LITEM))

        Buf = CStr(LITEM)
        rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "KEISAN5", Buf)
        ' EX fields print for Syubetu 1 or 3 and SA fields for 1 or 2. For any other value none of
        ' them print, and the KEISAN5 status is returned.
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            Text = RoomRec.VRM.EXKeisan
            rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "EXKeisan", Text)
        End If
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            Text = RoomRec.VRM.SAKeisan
            rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "SAKeisan", Text)
        End If
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            Text = RoomRec.VRM.EXKettei
            rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "EXKettei", Text)
        End If

        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            Text = RoomRec.VRM.SAKettei
            rNum = GBLCoRep.ISEC_CoPrintDataField(kn & "SAKettei", Text)
        End If

        VNTPRN14 = rNum
        GBLDebugTrace.ZZExit("VNTPRN14 " & rNum)
    End Function

End Module
