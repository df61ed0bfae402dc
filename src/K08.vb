' Fills the named data fields of one report page for a room record, passing each value to
' AppMain.GBLCoRep.ISEC_CoPrintDataField. VNTPRN8 first lets AceVPSub.SETPRKH build the entry list
' and its count NISSUU, then calls PrintFieldNamesSet to fill the two module-level name tables
' that map each entry row to its report fields. It then prints the header fields chosen by the
' room's Syubetu, the per-entry formulas and their sum Q1, the volume-times-count figure Q2, and
' the larger of the two as Q. It ends with the calculation and decision fields for the Syubetu.
' The name tables are shared module state and must be filled before the entry loop reads them.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Module K08

    ''' <summary>
    ''' Rows 0 to 3 match entries 1 to 4; column 0 gets the formula line, column 1 the 0.65
    ''' coefficient and column 2 the result line.
    ''' </summary>
    Private PVTFieldKeisan(3, 2) As String '集計項目編集済みフィールド名
    ''' <summary>
    ''' Same rows as PVTFieldKeisan; column 0 gets the T line and column 1 the N line.
    ''' </summary>
    Private PVTFieldBikou(3, 1) As String '備考項目編集済みフィールド名

    ''' <summary>
    ''' Returns the status of the last field call only, since rtn is overwritten after each call and
    ''' earlier statuses are not checked.
    ''' </summary>
    Public Function VNTPRN8(ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String, ByRef RoomRec As typAcr.RoomConditionRec, ByRef KEISANREC2() As typAcv.VclRec, ByRef rs As Short, ByRef LPNUM As Short, ByRef SELCNT As Short) As Object
        Const PROCID As String = "VNTPRN8"
        Dim ENVKeisanQ, ENVKeisanQ1, ENVKeisanQ2 As Double
        Dim VCLKEISOU, wkFUGOU As String
        Dim rtn, YOUSEKITOTAL, KEISKHEN As Short
        Dim VNTPLISTKEISAN(5) As typAcv.VclRec
        Dim VNTCLEARREC As typAcv.VclRec
        Dim RP, RPC, NISSUU As Short
        Dim PRSTCLKAISUU As Integer
        Dim PRSTCLTOTAL As Integer
        Dim PRSTCLTOTALWK As Integer
        Dim TIKENWK As Integer
        Dim idx As Short
        AppMain.GBLDebugTrace.ZZEnt(PROCID)

        '初期化
        rtn = 0
        PRSTCLTOTAL = 0
        '集計項目編集
        AceVPSub.SETPRKH(KEISANREC2, rs, VNTPLISTKEISAN, VNTCLEARREC, NISSUU)
        '予項目フィールド名設定
        PrintFieldNamesSet()
        '必要な情報を挿入
        RPC = NISSUU
        ' Sekisetu shows only the SA-side symbol and name, and Kyousei only the EX side; Haitui
        ' gets both sides in the two later blocks, and any other Syubetu gets neither.
        If RoomRec.VRM.Syubetu = typAcr.Syubetu.Sekisetu Then
            VCLKEISOU = RTrim(SAKigou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", VCLKEISOU)
            VCLKEISOU = RTrim(SAMeisyou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", VCLKEISOU)
        ElseIf RoomRec.VRM.Syubetu = typAcr.Syubetu.Kyousei Then
            VCLKEISOU = RTrim(EXKigou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", VCLKEISOU)
            VCLKEISOU = RTrim(EXMeisyou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", VCLKEISOU)
        End If
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("RoomN", RTrim(RoomRec.ROOM.Meisyou))
        'ヘデーの種別
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("Syubetu",
                                          CStr(RoomRec.VRM.Syubetu))
        If RoomRec.VRM.Syubetu = typAcr.Syubetu.Haitui Then
            'get keishou
            VCLKEISOU = RTrim(SAKigou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", VCLKEISOU)
            VCLKEISOU = RTrim(SAMeisyou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", VCLKEISOU)
        End If
        wkFUGOU = RTrim(RoomRec.ROOM.Kai)
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KAI", wkFUGOU)
        '
        If RoomRec.VRM.Syubetu = typAcr.Syubetu.Haitui Then
            VCLKEISOU = RTrim(EXKigou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", VCLKEISOU)
            VCLKEISOU = RTrim(EXMeisyou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", VCLKEISOU)
        End If
        wkFUGOU = RTrim(RoomRec.ROOM.Kigou)
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("RoomM", wkFUGOU)
        '候補項目の印字
        For RP = 1 To 4
            ' RPC counts down the entries still to print, so entries 1 to NISSUU (at most 4) are
            ' printed and the remaining rows stay blank; with NISSUU = 2, RP 1 and 2 print and RP
            ' 3 and 4 are skipped.
            If RPC > 0 Then

                rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(RP - 1, 0), "Ｔ ＝" & CStr(VNTPLISTKEISAN(RP).DAT2))
                wkFUGOU = "Ｑ1." & CStr(RP) & "＝"
                ' Below 100 the formula uses 0.4 and leaves the coefficient field empty. From 100
                ' up it uses 2, pads T to four characters and fills the coefficient field with
                ' 0.65; for example, T = 150 gets one leading space.
                If VNTPLISTKEISAN(RP).DAT2 < 100 Then
                    VCLKEISOU = "(0.4×60×" & VNTPLISTKEISAN(RP).DAT2 & ")×" & VNTPLISTKEISAN(RP).DAT3
                Else
                    VCLKEISOU = "(2×60×" & Space(4 - Len(CStr(VNTPLISTKEISAN(RP).DAT2))) & CStr(VNTPLISTKEISAN(RP).DAT2) & "    )×" & VNTPLISTKEISAN(RP).DAT3
                    rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(RP - 1, 1), "0.65")
                End If
                wkFUGOU = wkFUGOU & VCLKEISOU
                rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(RP - 1, 0), wkFUGOU)
                rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(RP - 1, 1), "Ｎ ＝" & CStr(VNTPLISTKEISAN(RP).DAT3))
                rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(RP - 1, 2), "     ＝" & CStr(VNTPLISTKEISAN(RP).DAT11))
                ' Q1 sums only the DAT11 results of the entries printed above.
                PRSTCLTOTAL = PRSTCLTOTAL + VNTPLISTKEISAN(RP).DAT11
                RPC = RPC - 1
            End If
        Next RP
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("BIKOU9", "Ｑ1＝" & CStr(PRSTCLTOTAL))
        ' With NISSUU = 3 this builds Ｑ1＝Ｑ1.1＋Ｑ1.2＋Ｑ1.3, and KEISAN14 then carries the total. With
        ' no entries, KEISAN13 shows the total directly, which is 0 because nothing was added.
        If NISSUU > 0 Then
            VCLKEISOU = "Ｑ1＝" '集計の項目
            wkFUGOU = "Ｑ1.1" '集計の項目
            VCLKEISOU = VCLKEISOU & wkFUGOU
            For idx = 2 To NISSUU
                wkFUGOU = "＋Ｑ1." & CStr(idx)
                VCLKEISOU = VCLKEISOU & wkFUGOU
            Next
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN13", VCLKEISOU)
        Else
            VCLKEISOU = "Ｑ1＝" & CStr(PRSTCLTOTAL) '集計の項目
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN13", VCLKEISOU)
        End If
        If NISSUU > 0 Then
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN14", "   ＝" & CStr(PRSTCLTOTAL))
        End If
        '
        PRSTCLKAISUU = CInt(RoomRec.VRM.Kaisu)
        '端数丸め and 小数点以下第1位四捨五入
        PRSTCLTOTALWK = CInt(RoomRec.ROOM.Youseki * PRSTCLKAISUU)
        ' CInt rounded the volume times count to the nearest integer, with halves going to the
        ' even integer; for example, 20.5 × 3 = 61.5 gives 62. The result is then capped at
        ' 999999.
        If PRSTCLTOTALWK > 999999 Then
            PRSTCLTOTALWK = 999999
        End If
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("BIKOU10", "Ｑ2＝" & CStr(PRSTCLTOTALWK))
        ' KEISAN15 and BIKOU11 both show this same formatted volume.
        ENVKeisanQ2 = RoomRec.ROOM.Youseki
        VCLKEISOU = Strf_.strform(ENVKeisanQ2, 8, 1)
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN15", "Ｑ2＝" & VCLKEISOU & "×" & CStr(RoomRec.VRM.Kaisu))
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("BIKOU11", "Ａv＝" & VCLKEISOU)
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN16", "   ＝" & CStr(PRSTCLTOTALWK))
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("BIKOU12", "ｎ ＝" & CStr(RoomRec.VRM.Kaisu))

        ' Q is the larger of Q1 and Q2, and the sign shows which one was chosen. A tie goes to Q1
        ' with ＞; for example, Q1 = 300 and Q2 = 250 give Q = 300 and ＞.
        If PRSTCLTOTAL >= PRSTCLTOTALWK Then
            TIKENWK = PRSTCLTOTAL
            wkFUGOU = "＞"
        Else
            TIKENWK = PRSTCLTOTALWK
            wkFUGOU = "＜"
        End If
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("FUGOU", wkFUGOU)
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN17", "Ｑ＝" & CStr(TIKENWK))

        '計算式
        If RoomRec.VRM.Syubetu = typAcr.Syubetu.Kyousei Or RoomRec.VRM.Syubetu = typAcr.Syubetu.Haitui Then
            ' Kyousei and Haitui print the EX calculation and decision values, and Sekisetu and
            ' Haitui print the SA ones.
            VCLKEISOU = CStr(RoomRec.VRM.EXKeisan)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("EXKeisan", VCLKEISOU)
        End If
        If RoomRec.VRM.Syubetu = typAcr.Syubetu.Sekisetu Or RoomRec.VRM.Syubetu = typAcr.Syubetu.Haitui Then
            VCLKEISOU = CStr(RoomRec.VRM.SAKeisan)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("SAKeisan", VCLKEISOU)
        End If
        '決定方法
        If RoomRec.VRM.Syubetu = typAcr.Syubetu.Kyousei Or RoomRec.VRM.Syubetu = typAcr.Syubetu.Haitui Then
            VCLKEISOU = CStr(RoomRec.VRM.EXKettei)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("EXKettei", VCLKEISOU)
        End If
        If RoomRec.VRM.Syubetu = typAcr.Syubetu.Sekisetu Or RoomRec.VRM.Syubetu = typAcr.Syubetu.Haitui Then
            VCLKEISOU = CStr(RoomRec.VRM.SAKettei)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("SAKettei", VCLKEISOU)
        End If
        '
        VNTPRN8 = rtn
        ' The exit trace appends the returned status to the procedure name.
        AppMain.GBLDebugTrace.ZZExit(PROCID + CStr(rtn))
    End Function

    ''' <summary>
    ''' Writes the same fixed names on every call, so the tables do not depend on earlier state. Row
    ''' r gets KEISAN 3r+1 to 3r+3 and BIKOU 2r+1 to 2r+2; for example, row 3 gets KEISAN10 to
    ''' KEISAN12 and BIKOU7 to BIKOU8.
    ''' </summary>
    Private Sub PrintFieldNamesSet()
        Const PROCID As String = "PrintFieldNamesSet"
        AppMain.GBLDebugTrace.ZZEnt(PROCID)

        '内部、熱負荷集計項目欄のフィールド名の編集
        PVTFieldKeisan(0, 0) = "KEISAN1"
        PVTFieldKeisan(0, 1) = "KEISAN2"
        PVTFieldKeisan(0, 2) = "KEISAN3"

        PVTFieldKeisan(1, 0) = "KEISAN4"
        PVTFieldKeisan(1, 1) = "KEISAN5"
        PVTFieldKeisan(1, 2) = "KEISAN6"

        PVTFieldKeisan(2, 0) = "KEISAN7"
        PVTFieldKeisan(2, 1) = "KEISAN8"
        PVTFieldKeisan(2, 2) = "KEISAN9"

        PVTFieldKeisan(3, 0) = "KEISAN10"
        PVTFieldKeisan(3, 1) = "KEISAN11"
        PVTFieldKeisan(3, 2) = "KEISAN12"

        PVTFieldBikou(0, 0) = "BIKOU1"
        PVTFieldBikou(0, 1) = "BIKOU2"

        PVTFieldBikou(1, 0) = "BIKOU3"
        PVTFieldBikou(1, 1) = "BIKOU4"

        PVTFieldBikou(2, 0) = "BIKOU5"
        PVTFieldBikou(2, 1) = "BIKOU6"

        PVTFieldBikou(3, 0) = "BIKOU7"
        PVTFieldBikou(3, 1) = "BIKOU8"

        AppMain.GBLDebugTrace.ZZExit(PROCID + " ")
    End Sub
End Module
