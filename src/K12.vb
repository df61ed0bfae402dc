''' <summary>
''' Fills the named text fields of a calculation-sheet report for one room, covering up to four
''' units plus their totals. VNTPRN12 first has AceVPSub.SETPRKH split the caller's record array
''' into a common parameter record and per-unit records numbered from 1. It then calls
''' PrintFieldNamesSet, which loads the two module arrays with the field names that the per-unit
''' loop writes into. Every value goes out through AppMain.GBLCoRep.ISEC_CoPrintDataField by field
''' name. The arrays are shared module state, so they must be filled before the loop reads them.
''' </summary>
Module K12
    ''' <summary>
    ''' Field names for each unit's two formula lines: row r serves unit r+1, column 0 holds the
    ''' formula text and column 1 its evaluated result.
    ''' </summary>
    Private PVTFieldKeisan(3, 1) As String '計算書出力フィールド名
    ''' <summary>
    ''' Field names for each unit's six remark lines: row r serves unit r+1, with columns 0 to 5
    ''' holding t1, t2, L, V, F and N in that order.
    ''' </summary>
    Private PVTFieldBikou(3, 5) As String '備考出力フィールド名

    '=========================================================================================
    '   関数名  : VNTPRN12
    '   機能    : 計算書出力 排煙機
    '   返り値  : 0=正常終了、0以外=異常終了
    '   機能説明: 計算書の内の排煙機を出力する
    '   備考    : VNTAWJとほぼ同じ
    '=========================================================================================
    Public Function VNTPRN12(ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String, ByRef RoomRec As RoomConditionRec, ByRef KEISANREC2() As VclRec, ByRef rs As Short, ByRef LPNUM As Short, ByRef SELCNT As Short) As Object
        ' Returns the code of the last ISEC_CoPrintDataField call made; each earlier call's code
        ' is replaced by the next one.
        Const ThisFunctionName As String = "VNTPRN12"

        'ローカル変数
        Dim RtnCode As Short
        Dim T As String
        Dim str As String
        Dim str1 As String
        Dim str2 As String
        Dim str3 As String
        Dim i As Short
        Dim VentiNumMax As Short
        Dim KeisanREC(5) As VclRec 'パラメータREC Ver 1.5
        Dim PRKHREC As VclRec
        Dim t1 As Double
        Dim t2 As Double
        Dim LSitei As Integer
        Dim VentiNum As Short 'ベンチが使用している配列数 1.5
        Dim VENTFLAG As Short '立上がり数 1.5

        Call AppMain.GBLDebugTrace.ZZEnt(ThisFunctionName) 'For Debug
        RtnCode = 0
        LSitei = 0
        '機器の配列(VclRec)をパラメータごとに振り分ける
        AceVPSub.SETPRKH(KEISANREC2, rs, KeisanREC, PRKHREC, VentiNumMax)
        '計算書テキスト枠名称を代入
        PrintFieldNamesSet()
        ' Counts down the units still to print, so only the first VentiNumMax slots of KeisanREC
        ' are written.
        VentiNum = VentiNumMax
        '種別に応じて、計算書テキストに諸元を代入
        If RoomRec.VRM.Syubetu = aceConst.SYUBETU_SA_AND_EX Then
            str = RTrim(EXKigou)
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", str, 0)
            str = RTrim(EXMeisyou)
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", str, 0)
        End If
        If RoomRec.VRM.Syubetu = aceConst.SYUBETU_SA_AND_EX Then
            str = RTrim(SAKigou)
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", str, 0)
            str = RTrim(SAMeisyou)
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", str, 0)
        End If
        If RoomRec.VRM.Syubetu = aceConst.SYUBETU_SA Then
            str = RTrim(SAKigou)
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", str, 0)
            str = RTrim(SAMeisyou)
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", str, 0)
        ElseIf RoomRec.VRM.Syubetu = aceConst.SYUBETU_EX Then
            str = RTrim(EXKigou)
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", str, 0)
            str = RTrim(EXMeisyou)
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", str, 0)
        End If

        ' The room name, type code, symbol and floor are written whatever the type.
        RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("RoomN", RTrim(RoomRec.ROOM.Meisyou), 0)
        RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("Syubetu", CStr(RoomRec.VRM.Syubetu), 0)
        str = RTrim(RoomRec.ROOM.Kigou)
        RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("RoomM", str, 0)
        str = RTrim(RoomRec.ROOM.Kai)
        RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KAI", str, 0)

        ' Slots 1 to 4 of KeisanREC map to array rows 0 to 3. For example, with VentiNumMax = 2
        ' only slots 1 and 2 are printed, and the fields for rows 2 and 3 are left unwritten.
        VENTFLAG = 1
        Do
            If VentiNum > 0 Then
                ' Every unit's t1 and t2 remarks repeat the same common values, DAT5 and DAT6 from
                ' PRKHREC.
                t1 = PRKHREC.DAT5
                str = Strf_.strform(t1, 5, 1)
                RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(VENTFLAG - 1, 0), "t1＝" & str, 0)
                t1 = KeisanREC(VENTFLAG).DAT5
                str = Strf_.strform(t1, 2, 0)
                ' Builds text of the form ＨE.n＝0.00116×L×V×1/F×N. L, V and N are DAT2, DAT3 and
                ' DAT4, joined by default string conversion; F is the unit's DAT5 formatted
                ' through strform.
                str1 = "ＨE." & VENTFLAG & "＝0.00116×" & KeisanREC(VENTFLAG).DAT2 & "×" & KeisanREC(VENTFLAG).DAT3 & "×"
                str2 = "1/" & str & "×" & KeisanREC(VENTFLAG).DAT4
                str3 = str1 & str2
                RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(VENTFLAG - 1, 0), str3, 0)
                t1 = PRKHREC.DAT6
                str = Strf_.strform(t1, 5, 1)
                RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(VENTFLAG - 1, 1), "t2＝" & str, 0)
                ' The second formula line shows the unit's DAT11 result, passed through W_to_kW
                ' for display only.
                RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(VENTFLAG - 1, 1), "     ＝" & Strf_.strform(W_to_kW(KeisanREC(VENTFLAG).DAT11), 9, 3), 0)
                RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(VENTFLAG - 1, 2), "Ｌ＝" & KeisanREC(VENTFLAG).DAT2, 0)
                RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(VENTFLAG - 1, 3), "Ｖ＝" & KeisanREC(VENTFLAG).DAT3, 0)
                t1 = KeisanREC(VENTFLAG).DAT5
                str = Strf_.strform(t1, 2, 0)
                RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(VENTFLAG - 1, 4), "Ｆ＝1/" & str, 0)
                RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(VENTFLAG - 1, 5), "Ｎ＝" & KeisanREC(VENTFLAG).DAT4, 0)
                ' Adds up the raw DAT11 values; W_to_kW is applied only when the total is printed.
                LSitei = LSitei + KeisanREC(VENTFLAG).DAT11
                VentiNum = VentiNum - 1
            End If
            VENTFLAG = VENTFLAG + 1
        Loop While VENTFLAG <= 4

        ' When units exist, KEISAN9 shows the symbolic sum and KEISAN10 below shows its value. For
        ' example, VentiNumMax = 3 gives ＨE＝ＨE.1＋ＨE.2＋ＨE.3.
        If VentiNumMax > 0 Then
            str = "ＨE＝"
            str1 = "ＨE.1"
            str = str & str1
            For i = 2 To VentiNumMax
                str1 = "＋ＨE." & i
                str = str & str1
            Next i
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN9", str, 0)
        Else
            ' With no units, nothing was added, so LSitei is still 0 and the total is printed
            ' directly on this line.
            str = "ＨE＝" & Strf_.strform(W_to_kW(LSitei), 9, 3)
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN9", str, 0)
        End If
        ' BIKOU25 always gets the numeric total, whatever the unit count.
        RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("BIKOU25", ("ＨE＝" & Strf_.strform(W_to_kW(LSitei), 9, 3)), 0)
        If VentiNumMax > 0 Then
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN10", "   ＝" & Strf_.strform(W_to_kW(LSitei), 9, 3), 0)
        End If
        ' KEISAN12 shows the total multiplied by 3600, as text only.
        str2 = "3600×" & Strf_.strform(W_to_kW(LSitei), 9, 3)
        RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN12", str2, 0)
        ' Q uses the exhaust calculation value for the exhaust and combined types, and the supply
        ' value otherwise. The same choice is made again for KEISAN14.
        If RoomRec.VRM.Syubetu = aceConst.SYUBETU_SA_AND_EX Or _
             RoomRec.VRM.Syubetu = aceConst.SYUBETU_EX Then
            str = RoomRec.VRM.EXKeisan
        Else
            str = RoomRec.VRM.SAKeisan
        End If
        RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("BIKOU26", "Ｑ ＝" & str, 0)
        ' KEISAN13 shows 1.0×1.2(t1－t2) built from the common DAT5 and DAT6.
        t1 = PRKHREC.DAT5
        str = Strf_.strform(t1, 4, 1)
        t2 = PRKHREC.DAT6
        str1 = Strf_.strform(t2, 4, 1)
        str2 = "1.0×1.2(" & str & "－" & str1 & ")"
        RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN13", str2, 0)
        If RoomRec.VRM.Syubetu = aceConst.SYUBETU_SA_AND_EX Or _
            RoomRec.VRM.Syubetu = aceConst.SYUBETU_EX Then
            str = RoomRec.VRM.EXKeisan
        Else
            str = RoomRec.VRM.SAKeisan
        End If
        RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN14", ("  ＝" & str), 0)

        ' The exhaust and supply result fields are written only for the types that include that
        ' side, so the combined type fills all four.
        If RoomRec.VRM.Syubetu = aceConst.SYUBETU_SA_AND_EX Or _
             RoomRec.VRM.Syubetu = aceConst.SYUBETU_EX Then
            str = RoomRec.VRM.EXKeisan
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("EXKeisan", str, 0)
        End If
        If RoomRec.VRM.Syubetu = aceConst.SYUBETU_SA_AND_EX Or _
             RoomRec.VRM.Syubetu = aceConst.SYUBETU_SA Then
            str = RoomRec.VRM.SAKeisan
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("SAKeisan", str, 0)
        End If
        If RoomRec.VRM.Syubetu = aceConst.SYUBETU_SA_AND_EX Or _
             RoomRec.VRM.Syubetu = aceConst.SYUBETU_EX Then
            str = RoomRec.VRM.EXKettei
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("EXKettei", str, 0)
        End If
        If RoomRec.VRM.Syubetu = aceConst.SYUBETU_SA_AND_EX Or _
             RoomRec.VRM.Syubetu = aceConst.SYUBETU_SA Then
            str = RoomRec.VRM.SAKettei
            RtnCode = AppMain.GBLCoRep.ISEC_CoPrintDataField("SAKettei", str, 0)
        End If

        VNTPRN12 = RtnCode
        T = ThisFunctionName & " " & RtnCode
        Call AppMain.GBLDebugTrace.ZZExit(T) 'For Debug

    End Function

    '=========================================================================================
    '   関数名  : PrintFieldNamesSet
    '   機能    : 計算書テキスト枠名展開
    '   返り値  : 
    '   機能説明: 計算書出力使用項目の計算書テキスト枠名を配列に格納する
    '   備考    : 排煙機
    '=========================================================================================
    Private Sub PrintFieldNamesSet()
        ' Row r gets KEISAN(2r+1) and KEISAN(2r+2) plus BIKOU(6r+1) to BIKOU(6r+6). For example,
        ' unit 3 (row 2) uses KEISAN5/6 and BIKOU13 to BIKOU18; the totals fields KEISAN9 and
        ' above and BIKOU25 and above are named directly in VNTPRN12.
        Const ThisFunctionName As String = "PrintFieldNamesSet"

        '計算書出力項目
        Call AppMain.GBLDebugTrace.ZZEnt(ThisFunctionName) 'For Debug
        PVTFieldKeisan(0, 0) = "KEISAN1"
        PVTFieldKeisan(0, 1) = "KEISAN2"
        PVTFieldKeisan(1, 0) = "KEISAN3"
        PVTFieldKeisan(1, 1) = "KEISAN4"
        PVTFieldKeisan(2, 0) = "KEISAN5"
        PVTFieldKeisan(2, 1) = "KEISAN6"
        PVTFieldKeisan(3, 0) = "KEISAN7"
        PVTFieldKeisan(3, 1) = "KEISAN8"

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

        Call AppMain.GBLDebugTrace.ZZExit("PrintFieldNamesSet ") 'For Debug
    End Sub

End Module
