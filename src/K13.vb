' Fills one report page for a room by sending formatted text to named form fields through
' GBLCoRep.ISEC_CoPrintDataField. VNTPRN13 passes the raw records to SETPRKH. It then reads back
' per-unit rows VCL(1..4), a summary row VCL5 and a unit count rt, and builds formula strings and
' totals from them. PrintFieldNamesSet must run before the unit loop, because it fills the module
' arrays that map each unit row to its field names. The room's Syubetu decides which system
' symbol, name, calculation and decision fields are printed.
Imports System.Math
Imports Microsoft.VisualBasic.Compatibility


Module K13
    ''' <summary>
    ''' Calculation field names. Row r holds the two formula lines for unit r+1: column 0 is the
    ''' expression and column 1 is its result.
    ''' </summary>
    Private PVTFieldKeisan(3, 1) As String
    ''' <summary>
    ''' Note field names. Row r holds six labels for unit r+1, in the order t1, t2, P, T, R, N.
    ''' </summary>
    Private PVTFieldBikou(3, 5) As String

    ''' <summary>
    ''' Returns the status of the last ISEC_CoPrintDataField call made, so the source depends on
    ''' Syubetu: SAKettei for 1 or 2, EXKettei for 3, and KEISAN14 for any other value.
    ''' </summary>
    Public Function VNTPRN13(ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String, ByRef RoomRec As typAcr.RoomConditionRec, ByRef KEISANREC2() As typAcv.VclRec, ByRef rs As Short, ByRef LPNUM As Short, ByRef SELCNT As Short)
        Dim Buf As String
        Dim rNum As Short
        Dim Text As String
        Dim lFLOAT As Double
        Dim text1 As String
        Dim text2 As String
        Dim FSURYO As Integer
        Dim rt As Short
        Dim rn As Short
        Dim cnt As Short
        Dim VCL(5) As typAcv.VclRec
        Dim VCL5 As typAcv.VclRec
        GBLDebugTrace.ZZEnt("VNTPRN13")

        '各種設定
        rNum = 0
        FSURYO = 0

        ' VCL, VCL5 and rt are read afterwards as this call's results; index 0 of VCL is never
        ' read here.
        Call SETPRKH(KEISANREC2, rs, VCL, VCL5, rt)
        Call PrintFieldNamesSet()
        ' cnt counts down the units still to print, so only the first rt rows, at most four, are
        ' printed and added to FSURYO. With rt of 0 or less the loop prints nothing and FSURYO
        ' stays 0.
        cnt = rt

        '機種名の印字
        If RoomRec.VRM.Syubetu = 1 Then
            Buf = RTrim(EXKigou)
            rNum = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", Buf)
            Buf = RTrim(EXMeisyou)
            rNum = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", Buf)
        End If

        If RoomRec.VRM.Syubetu = 1 Then
            Buf = RTrim(SAKigou)
            rNum = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", Buf)
            Buf = RTrim(SAMeisyou)
            rNum = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", Buf)
        End If
        If RoomRec.VRM.Syubetu = 2 Then
            Buf = RTrim(SAKigou)
            rNum = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", Buf)
            Buf = RTrim(SAMeisyou)
            rNum = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", Buf)
        ElseIf RoomRec.VRM.Syubetu = 3 Then
            Buf = RTrim(EXKigou)
            rNum = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", Buf)
            Buf = RTrim(EXMeisyou)
            rNum = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", Buf)
        End If
        rNum = GBLCoRep.ISEC_CoPrintDataField("RoomN", RTrim(RoomRec.ROOM.Meisyou))
        rNum = GBLCoRep.ISEC_CoPrintDataField("Syubetu", RoomRec.VRM.Syubetu)
        Buf = RTrim(RoomRec.ROOM.Kigou)
        rNum = GBLCoRep.ISEC_CoPrintDataField("RoomM", Buf)
        Buf = RTrim(RoomRec.ROOM.Kai)
        rNum = GBLCoRep.ISEC_CoPrintDataField("KAI", Buf)

        '各エアプロ機器の能力と条件の印字
        For rn = 1 To 4
            If cnt > 0 Then
                ' t1 and t2 come from the summary row VCL5 and are repeated on every unit's note
                ' lines.
                lFLOAT = VCL5.DAT5
                Text = strform(lFLOAT, 5, 1)
                text1 = Text
                rNum = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(rn - 1, 0), "t1＝" & text1)

                lFLOAT = VCL(rn).DAT5
                Text = strform(lFLOAT, 4, 1)
                text1 = Text
                ' Example: unit 2 with DAT2 3, DAT3 1200 and DAT4 2 gives ＨE.2＝ followed by the
                ' strform text of DAT5 and then ×3×1200/3600×2. The same DAT5 text is printed
                ' again below as P.
                text2 = "ＨE." & rn & "＝" & text1 & "×" & VCL(rn).DAT2 & "×"
                Text = VCL(rn).DAT3 & "/3600×" & VCL(rn).DAT4
                Buf = text2 & Text
                rNum = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(rn - 1, 0), Buf)

                lFLOAT = VCL5.DAT6
                Text = strform(lFLOAT, 5, 1)
                text1 = Text
                rNum = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(rn - 1, 1), "t2＝" & text1)

                ' The result line shows DAT11 after W_to_kW, while FSURYO adds the unconverted
                ' DAT11.
                rNum = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(rn - 1, 1), "     ＝" & strform(W_to_kW(VCL(rn).DAT11), 9, 3))

                lFLOAT = VCL(rn).DAT5
                Text = strform(lFLOAT, 4, 1)
                text1 = Text
                rNum = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(rn - 1, 2), "Ｐ＝" & text1)
                rNum = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(rn - 1, 3), "Ｔ＝" & VCL(rn).DAT2)
                rNum = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(rn - 1, 4), "Ｒ＝" & VCL(rn).DAT3)
                rNum = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(rn - 1, 5), "Ｎ＝" & VCL(rn).DAT4)

                FSURYO = FSURYO + VCL(rn).DAT11
                cnt = cnt - 1
            End If
        Next rn
        ' With units present, KEISAN9 spells out the sum and KEISAN10 carries the number; for
        ' example, rt = 3 gives ＨE＝ＨE.1＋ＨE.2＋ＨE.3. Otherwise KEISAN9 gets the numeric total itself
        ' and KEISAN10 is left unset.
        If rt > 0 Then
            Text = "ＨE＝"
            text2 = ("ＨE.1")
            Text = Text & text2
            For rn = 2 To rt Step 1
                text2 = "＋ＨE." & rn
                Text = Text & text2
            Next
            rNum = GBLCoRep.ISEC_CoPrintDataField("KEISAN9", Text)
        Else
            Text = "ＨE＝" & strform(W_to_kW(FSURYO), 9, 3)
            rNum = GBLCoRep.ISEC_CoPrintDataField("KEISAN9", Text)
        End If
        rNum = GBLCoRep.ISEC_CoPrintDataField("BIKOU25", "ＨE＝" & strform(W_to_kW(FSURYO), 9, 3))

        If rt > 0 Then
            rNum = GBLCoRep.ISEC_CoPrintDataField("KEISAN10", "   ＝" & strform(W_to_kW(FSURYO), 9, 3))
        End If
        ' Builds 1000×(total+VCL5.DAT2), with both terms passed through W_to_kW.
        Text = "1000×(" & strform(W_to_kW(FSURYO), 9, 3)
        text1 = strform(W_to_kW(VCL5.DAT2), 9, 3) & ")"
        Buf = Text & "+" & text1
        rNum = GBLCoRep.ISEC_CoPrintDataField("KEISAN12", Buf)

        ' The EX calculation text is used for Syubetu 1 or 3 and the SA text for every other
        ' value; KEISAN14 repeats the same choice.
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            Text = RoomRec.VRM.EXKeisan
        Else
            Text = RoomRec.VRM.SAKeisan
        End If
        rNum = GBLCoRep.ISEC_CoPrintDataField("BIKOU26", "Ｑ ＝" & Text)

        lFLOAT = VCL5.DAT5
        Text = strform(lFLOAT, 4, 1)
        text1 = Text
        lFLOAT = VCL5.DAT6
        Text = strform(lFLOAT, 4, 1)
        text2 = Text
        Buf = "0.33(" & text1 & "－" & text2 & ")"
        rNum = GBLCoRep.ISEC_CoPrintDataField("KEISAN13", Buf)
        rNum = GBLCoRep.ISEC_CoPrintDataField("BIKOU27", "ｑm＝" & strform(W_to_kW(VCL5.DAT2), 9, 3))
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            Text = RoomRec.VRM.EXKeisan
        Else
            Text = RoomRec.VRM.SAKeisan
        End If
        rNum = GBLCoRep.ISEC_CoPrintDataField("KEISAN14", "  ＝" & Text)


        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            Text = RoomRec.VRM.EXKeisan
            rNum = GBLCoRep.ISEC_CoPrintDataField("EXKeisan", Text)
        End If
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            Text = RoomRec.VRM.SAKeisan
            rNum = GBLCoRep.ISEC_CoPrintDataField("SAKeisan", Text)
        End If
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            Text = RoomRec.VRM.EXKettei
            rNum = GBLCoRep.ISEC_CoPrintDataField("EXKettei", Text)
        End If

        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            Text = RoomRec.VRM.SAKettei
            rNum = GBLCoRep.ISEC_CoPrintDataField("SAKettei", Text)
        End If

        VNTPRN13 = rNum
        GBLDebugTrace.ZZExit("VNTPRN13 " & rNum)
    End Function

    ''' <summary>
    ''' Sets the field-name arrays on every VNTPRN13 call, so the names are in place before the unit
    ''' loop reads them.
    ''' </summary>
    Private Sub PrintFieldNamesSet()
        GBLDebugTrace.ZZEnt("PrintFieldNamesSet")

        '項目 計算 印字項目名称を設定
        PVTFieldKeisan(0, 0) = "KEISAN1"
        PVTFieldKeisan(0, 1) = "KEISAN2"
        PVTFieldKeisan(1, 0) = "KEISAN3"
        PVTFieldKeisan(1, 1) = "KEISAN4"
        PVTFieldKeisan(2, 0) = "KEISAN5"
        PVTFieldKeisan(2, 1) = "KEISAN6"
        PVTFieldKeisan(3, 0) = "KEISAN7"
        PVTFieldKeisan(3, 1) = "KEISAN8"

        '項目　備考　印字項目名を設定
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

End Module
