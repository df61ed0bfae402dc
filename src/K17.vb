' Fills one report page for a room with up to four boxes of formula text, each showing how a Q1
' and a Q2 figure are made up from values that are already computed, plus the Q1 and Q2 totals.
' VNTPRN17 drives everything: it passes the calculation records to SETPRKH and then reads VEWK17
' entries 1 to 4, KYOTEN and the count KS. It calls PrintFieldNamesSet to fill the module-level
' field-name tables, then writes named fields and ruled lines through GBLCoRep. Which system
' fields appear depends on RoomRec.VRM.Syubetu. The name tables must be filled before the box loop
' indexes them.
Option Explicit On

Imports System.Drawing.Printing
Imports Hos.CnDraw
Imports Hos.CnView
Imports System.Windows.Forms.LinkLabel
Imports System.Windows.Forms
Imports Hos.KETA
Imports Hos.SAVE_LOAD
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports Microsoft.VisualBasic.Compatibility
Imports System.Math

Module K17
    ''' <summary>
    ''' Holds 4 boxes × 21 report field names, built in PrintFieldNamesSet as
    ''' "KEISAN&lt;box&gt;_&lt;slot&gt;" with both numbers 1-based, so entry (1, 4) is "KEISAN2_5".
    ''' </summary>
    Dim PVTFieldKeisan(3, 20) As String     '//サブフォーム出力フィールド名
    ''' <summary>
    ''' Holds 4 boxes × 10 notes field names, numbered straight through from BIKOU1 to BIKOU40, so
    ''' row u and column i name BIKOU(10u+i+1).
    ''' </summary>
    Dim PVTFieldBikou(3, 9) As String     '//サブフォーム出力フィールド名


    '########################################################################
    '
    '   関数名　：　別紙計算書出力
    '
    '########################################################################

    Private Sub PrintFieldNamesSet()
        Dim u As Short
        Dim i As Short

        GBLDebugTrace.ZZEnt("PrintFieldNamesSet")

        '//フィールド名

        'ボックス内の計算数字
        For u = 0 To 3
            ' Adds 1 to both indexes to make the name, so u=2 and i=4 give "KEISAN3_5", the fifth
            ' slot of the third box.
            For i = 0 To 20
                PVTFieldKeisan(u, i) = "KEISAN" + CStr(u + 1) + "_" + CStr(i + 1)
            Next i
        Next u

        'ボックス内の説明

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

        ' Each row continues the numbering where the previous row stopped, so box 2, column 3 is
        ' "BIKOU14".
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

        GBLDebugTrace.ZZExit("PrintFieldNamesSet ")

    End Sub


    ''' <summary>
    ''' All arguments are ByRef but none is assigned here. The return value is only the status of
    ''' the last field write; ret is overwritten by every call, so an earlier failed write is not
    ''' reported.
    ''' </summary>
    Public Function VNTPRN17(ByRef EXKigou As String, ByRef EXMeisyou As String,
                            ByRef SAKigou As String, ByRef SAMeisyou As String,
                             ByRef RoomRec As typAcr.RoomConditionRec,
                             ByRef KEISANREC2() As typAcv.VclRec,
                             ByRef rs As Short,
                            ByRef LPNUM As Short,
                            ByRef SELCNT As Short) As Object

        Dim i As Short
        Dim ret As Short
        Dim X1 As Integer, Y1 As Integer, X2 As Integer, Y2 As Integer
        Dim A5 As Double, B5 As Double, C5 As Double

        Dim sansuu1 As String
        Dim sansuu2 As String
        Dim sansuu3 As String
        Dim sansuu4 As String
        Dim sansuu5 As String
        Dim Q1 As Integer, Q2 As Integer
        Dim KS As Short, ip As Short
        Dim VEWK17(5) As typAcv.VclRec
        Dim KYOTEN As typAcv.VclRec
        GBLDebugTrace.ZZEnt("VNTPRN17")

        ret = 0
        Q1 = 0
        Q2 = 0
        ' VEWK17, KYOTEN and KS are handed to SETPRKH before any of them is read below. Only
        ' indexes 1 to 4 of VEWK17 are printed, and KS controls how many of those boxes appear.
        Call SETPRKH(KEISANREC2, rs, VEWK17, KYOTEN, KS)
        ' Runs on every call, before the loop, because the loop looks up field names by box and
        ' slot in the module-level tables.
        Call PrintFieldNamesSet()       'フィールド名をセットする２００７・１・１５

        Dim DATNO As Short
        ' DATNO is a countdown copy of KS, so KS stays unchanged for the sum lines later. Each
        ' printed box decrements DATNO, so the first KS boxes print: with KS=2, boxes 1 and 2 are
        ' filled and boxes 3 and 4 are skipped. With KS=0 or less, no box prints.
        DATNO = KS

        ' Syubetu 1 writes both the EX and SA key/name pairs, 2 writes only the SA pair, and 3
        ' writes only the EX pair. Any other value writes neither pair.
        If (RoomRec.VRM.Syubetu = 1) Then
            sansuu5 = RTrim(EXKigou)
            ret = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", sansuu5, 0)
            sansuu5 = RTrim(EXMeisyou)
            ret = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", sansuu5, 0)
        End If

        If (RoomRec.VRM.Syubetu = 1) Then
            sansuu5 = RTrim(SAKigou)
            ret = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", sansuu5, 0)
            sansuu5 = RTrim(SAMeisyou)
            ret = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", sansuu5, 0)
        ElseIf (RoomRec.VRM.Syubetu = 2) Then
            sansuu5 = RTrim(SAKigou)
            ret = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", sansuu5, 0)
            sansuu5 = RTrim(SAMeisyou)
            ret = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", sansuu5, 0)
        ElseIf (RoomRec.VRM.Syubetu = 3) Then
            sansuu5 = RTrim(EXKigou)
            ret = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", sansuu5, 0)
            sansuu5 = RTrim(EXMeisyou)
            ret = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", sansuu5, 0)
        End If

        ' The room name, type, symbol and floor are written for every Syubetu value.
        ret = GBLCoRep.ISEC_CoPrintDataField("RoomN", RTrim(RoomRec.ROOM.Meisyou), 0)
        ret = GBLCoRep.ISEC_CoPrintDataField("Syubetu", RoomRec.VRM.Syubetu, 0)
        sansuu5 = RTrim(RoomRec.ROOM.Kigou)
        ret = GBLCoRep.ISEC_CoPrintDataField("RoomM", sansuu5, 0)
        sansuu5 = RTrim(RoomRec.ROOM.Kai)
        ret = GBLCoRep.ISEC_CoPrintDataField("KAI", sansuu5, 0)

        For i = 1 To 4

            If DATNO > 0 Then
                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 0), "Ｖ1  ＝", 0)

                B5 = VEWK17(i).DAT5
                sansuu5 = strform(B5, 6, 1)

                C5 = VEWK17(i).DAT2
                sansuu4 = strform(C5, 5, 0)

                sansuu3 = strform(VEWK17(i).DAT6, 5, 2)

                sansuu2 = strform(VEWK17(i).DAT3, 5, 0)

                ' The V1 numerator is spread over several fields: "DAT5×DAT2×DAT6＋DAT3×" here,
                ' then "1" and DAT7 in the next two slots, then the "－1 ×3600" tail.
                sansuu1 = sansuu5 + "×" + sansuu4 + "×" + sansuu3 + "＋" + sansuu2 + "×"

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 1), sansuu1, 0)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 2), "1", 0)
                sansuu1 = strform(VEWK17(i).DAT7, 5, 3)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 3), sansuu1, 0)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 4), "－1 ×3600", 0)

                ret = GBLCoRep.ISEC_CoPrintDataField("LK" + CStr(i) + "_1", "(", 0)
                ret = GBLCoRep.ISEC_CoPrintDataField("RK" + CStr(i) + "_1", ")", 0)

                ' Each box sits 4600 units below the previous one, so the same rule is drawn at
                ' Y=4550 for box 1 and at 4550+2×4600=13750 for box 3.
                X1 = 12800
                Y1 = 4550 + 4600 * (i - 1)
                X2 = 13800
                Y2 = 4550 + 4600 * (i - 1)

                ret = GBLCoRep.ISEC_CoPrintLine(X1, Y1, X2, Y2, 0)

                X1 = 9300
                Y1 = 4950 + 4600 * (i - 1)
                X2 = 15300
                Y2 = 4950 + 4600 * (i - 1)

                ret = GBLCoRep.ISEC_CoPrintLine(X1, Y1, X2, Y2, 0)

                B5 = KYOTEN.DAT5
                sansuu5 = strform(B5, 5, 1)

                C5 = KYOTEN.DAT6
                sansuu4 = strform(C5, 5, 1)

                ' The temperature term comes from KYOTEN, not from the box record, so every
                ' printed box shows the same t1 and t2.
                sansuu1 = "1.2×(" + sansuu5 + "－" + sansuu4 + ")"

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 5), sansuu1, 0)

                ' The V1 result is DAT4 as supplied. Nothing in this method recomputes it from the
                ' figures printed above.
                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 6), "     ＝" + strform(VEWK17(i).DAT4, 8, 0), 0)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 7), "Ｖ2  ＝", 0)

                B5 = VEWK17(i).DAT8
                sansuu5 = strform(B5, 5, 1)

                sansuu4 = strform(VEWK17(i).DAT5, 5, 1)

                sansuu3 = strform(VEWK17(i).DAT9, 6, 3)

                sansuu1 = sansuu5 + "×" + sansuu4 + "×" + sansuu3 + "×"

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 8), sansuu1, 0)

                C5 = KYOTEN.DAT6
                sansuu4 = strform(C5, 5, 1)

                ' The V2 ratio is shown as "273＋t2" over "273", with t2 again taken from
                ' KYOTEN.DAT6.
                sansuu1 = "273＋" + sansuu4

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 9), sansuu1, 0)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 10), "273", 0)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 11), "     ＝" + strform(VEWK17(i).DAT10, 8, 0), 0)

                ret = GBLCoRep.ISEC_CoPrintDataField("LK" + CStr(i) + "_2", "(", 0)
                ret = GBLCoRep.ISEC_CoPrintDataField("RK" + CStr(i) + "_2", ")", 0)

                ' The second rule follows the same 4600-unit step per box, starting at Y=6450.
                X1 = 12900
                Y1 = 6450 + 4600 * (i - 1)
                X2 = 14500
                Y2 = 6450 + 4600 * (i - 1)

                ret = GBLCoRep.ISEC_CoPrintLine(X1, Y1, X2, Y2, 0)

                ' The sum line shows DAT4 and DAT10, but the total printed next is DAT11 as
                ' supplied. No addition is done here.
                sansuu4 = "Ｑ1." + CStr(i) + "＝" + strform(VEWK17(i).DAT4, 8, 0) + "＋" + strform(VEWK17(i).DAT10, 8, 0)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 12), sansuu4, 0)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 13), "     ＝" + CStr(VEWK17(i).DAT11), 0)
                ' The running totals are Integer variables, so each box's DAT11 and DAT12 are
                ' accumulated as Integer. The boxes skipped by the DATNO check add nothing.
                Q1 = Q1 + VEWK17(i).DAT11

                A5 = VEWK17(i).DAT12
                sansuu3 = strform(A5, 8, 0)

                sansuu2 = "Ｑ2." + CStr(i) + "＝" + sansuu3

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 14), sansuu2, 0)
                Q2 = Q2 + VEWK17(i).DAT12

                B5 = VEWK17(i).DAT5
                sansuu5 = strform(B5, 5, 1)

                ' Fills the notes column for the same box with its symbols: G, H, f, P, η, and a
                ' from the box record, and t1 and t2 from KYOTEN.
                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 0), "Ｇ ＝" + sansuu5, 0)

                B5 = VEWK17(i).DAT2
                sansuu5 = strform(B5, 5, 0)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 1), "Ｈ ＝" + sansuu5, 0)

                B5 = VEWK17(i).DAT6
                sansuu5 = strform(B5, 5, 2)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 2), "ｆ ＝" + sansuu5, 0)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 3), "Ｐ ＝" + strform(VEWK17(i).DAT3, 9, 0), 0)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 4), "η ＝" + strform(VEWK17(i).DAT7, 9, 3), 0)

                B5 = KYOTEN.DAT5
                sansuu5 = strform(B5, 5, 1)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 5), "ｔ1＝" + sansuu5, 0)

                B5 = KYOTEN.DAT6
                sansuu5 = strform(B5, 5, 1)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 6), "ｔ2＝" + sansuu5, 0)

                B5 = VEWK17(i).DAT8
                sansuu5 = strform(B5, 4, 0)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 7), "ａ ＝" + sansuu5, 0)

                B5 = VEWK17(i).DAT9
                sansuu5 = strform(B5, 6, 3)

                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 8), "ε ＝" + sansuu5, 0)

                ' Counts down one box. Once DATNO reaches 0, the remaining loop passes write
                ' nothing.
                DATNO = DATNO - 1
            End If
        Next

        'Q1を入れる Q1=sum(Q1.i)
        ret = GBLCoRep.ISEC_CoPrintDataField("BIKOU41", "Ｑ1＝" + CStr(Q1), 0)

        ' Lists the terms being summed: with KS=3 the text is "Ｑ1＝Ｑ1.1＋Ｑ1.2＋Ｑ1.3". With KS=1 the
        ' loop does not run and only "Ｑ1.1" appears. A negative KS leaves KEISAN33 unwritten.
        If (KS > 0) Then
            sansuu5 = "Ｑ1＝"
            sansuu4 = "Ｑ1.1"
            sansuu5 = sansuu5 + sansuu4
            For ip = 2 To KS
                sansuu4 = "＋Ｑ1." + CStr(ip)
                sansuu5 = sansuu5 + sansuu4
            Next ip

            ret = GBLCoRep.ISEC_CoPrintDataField("KEISAN33", sansuu5, 0)

        ElseIf (KS = 0) Then

            sansuu5 = "Ｑ1＝" + CStr(Q1)
            ret = GBLCoRep.ISEC_CoPrintDataField("KEISAN33", sansuu5, 0)

        End If

        If (KS > 0) Then
            ' The second line carrying the total appears only when a list of terms was printed.
            ' With KS=0 the total already sits on the first line.
            ret = GBLCoRep.ISEC_CoPrintDataField("KEISAN34", "   ＝" + CStr(Q1), 0)
        End If

        'Q2を入れる Q2=sum(Q2.i)
        ret = GBLCoRep.ISEC_CoPrintDataField("BIKOU42", "Ｑ2＝" + CStr(Q2), 0)

        ' Q2 uses the same layout as Q1, writing to KEISAN35 and KEISAN36.
        If (KS > 0) Then
            sansuu5 = "Ｑ2＝"
            sansuu4 = "Ｑ2.1"
            sansuu5 = sansuu5 + sansuu4
            For ip = 2 To KS
                sansuu4 = "＋Ｑ2." + CStr(ip)
                sansuu5 = sansuu5 + sansuu4
            Next ip

            ret = GBLCoRep.ISEC_CoPrintDataField("KEISAN35", sansuu5, 0)

        ElseIf (KS = 0) Then

            sansuu5 = "Ｑ2＝" + CStr(Q2)
            ret = GBLCoRep.ISEC_CoPrintDataField("KEISAN35", sansuu5, 0)

        End If

        If (KS > 0) Then
            ret = GBLCoRep.ISEC_CoPrintDataField("KEISAN36", "   ＝" + CStr(Q2), 0)
        End If


        ' The calculation and decision texts follow the same Syubetu rule as the header: EX fields
        ' for types 1 and 3, SA fields for types 1 and 2.
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            '空気管
            sansuu5 = RoomRec.VRM.EXKeisan
            ret = GBLCoRep.ISEC_CoPrintDataField("EXKeisan", sansuu5, 0)

        End If

        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            '処理管
            sansuu5 = RoomRec.VRM.SAKeisan
            ret = GBLCoRep.ISEC_CoPrintDataField("SAKeisan", sansuu5, 0)

        End If

        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            '空気管
            sansuu5 = RoomRec.VRM.EXKettei
            ret = GBLCoRep.ISEC_CoPrintDataField("EXKettei", sansuu5, 0)

        End If

        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            '処理管
            sansuu5 = RoomRec.VRM.SAKettei
            ret = GBLCoRep.ISEC_CoPrintDataField("SAKettei", sansuu5, 0)

        End If

        ' The last write depends on Syubetu. It is SAKettei for types 1 and 2 and EXKettei for
        ' type 3. For other types it is one of the Q2 sum fields, chosen by KS.
        VNTPRN17 = ret

        GBLDebugTrace.ZZExit("VNTPRN17" + CStr(ret))
    End Function

End Module
