' Fills the named fields of a print preview or reprint with one room's route labels, room details
' and duct-calculation figures, and returns a status. VNTPRN18 builds every field name from a
' prefix chosen by PAGEFLG and passes each value to AppMain.GBLCoRep.ISEC_CoPrintDataField.
' RoomRec.VRM.Syubetu decides which side prints: 1 prints both the EX and SA values, 2 only SA,
' and 3 only EX. Entry and exit are logged through AppMain.GBLDebugTrace.
Imports ACE_R3.typAcr
Imports ACE_R3.typAcv

Module K18

    ''' <summary>
    ''' VNTPRN18 :プレビュー画面 ダクト計算仕様決定印刷
    ''' </summary>
    ''' <param name="EXKigou"></param>
    ''' <param name="EXMeisyou"></param>
    ''' <param name="SAKigou"></param>
    ''' <param name="SAMeisyou"></param>
    ''' <param name="RoomRec"></param>
    ''' <param name="KEISANREC"></param>
    ''' <param name="LPNUM"></param>
    ''' <param name="SELCNT"></param>
    ''' <param name="PAGEFLG"></param>
    ''' <returns> 0 : 終了
    '''           1 : エラー</returns>
    Public Function VNTPRN18(ByRef EXKigou As String, ByRef EXMeisyou As String,
                             ByRef SAKigou As String, ByRef SAMeisyou As String,
                             ByRef RoomRec As RoomConditionRec,
                             ByRef KEISANREC As VclRec, ByRef LPNUM As Short,
                             ByRef SELCNT As Short, ByRef PAGEFLG As Short) As Object
        ' Each field call overwrites rtn, so only the status of the last call is returned.
        Dim rtn As Short
        Dim str As String
        Dim dou As Double
        Dim EXKei As Integer
        Dim mode As String

        'エントリーログ出力
        AppMain.GBLDebugTrace.ZZEnt("VNTPRN18")

        rtn = 0

        '項目名の頭に設定するモードを判定
        If (PAGEFLG = 1) Then
            ' PAGEFLG 1 gives names such as "K18.KAI"; any other value, zero included, gives
            ' "K18-1.KAI".
            mode = "K18." 'プレビュー
        Else
            mode = "K18-1." '再印刷
        End If

        '経路記号１／経路名１
        If RoomRec.VRM.Syubetu = 1 Then
            str = RTrim(EXKigou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "KEITOUKIGOU1", str)
            str = RTrim(EXMeisyou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "KEITOUMEI1", str)
        End If

        '経路記号２／経路名２
        If RoomRec.VRM.Syubetu = 1 Then
            ' Route 2 is set here for Syubetu 1 only; the block below covers Syubetu 2, so those
            ' fields are never written twice.
            str = RTrim(SAKigou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "KEITOUKIGOU2", str)
            str = RTrim(SAMeisyou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "KEITOUMEI2", str)
        End If

        ' Syubetu 3 gets route 1 here because the first block ran only for 1; any other value
        ' writes no route fields.
        If RoomRec.VRM.Syubetu = 2 Then
            str = RTrim(SAKigou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "KEITOUKIGOU2", str)
            str = RTrim(SAMeisyou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "KEITOUMEI2", str)
        ElseIf RoomRec.VRM.Syubetu = 3 Then
            '経路記号１／経路名１
            str = RTrim(EXKigou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "KEITOUKIGOU1", str)
            str = RTrim(EXMeisyou)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "KEITOUMEI1", str)

        End If
        '階／室名／室番号／系統番号
        str = RTrim(RoomRec.ROOM.Kai)
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "KAI", str)

        str = RTrim(RoomRec.ROOM.Kigou)
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "RoomM", str)

        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "RoomN", RTrim(RoomRec.ROOM.Meisyou))

        ' The raw Syubetu number is also sent as its own field.
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "Syubetu", CType(RoomRec.VRM.Syubetu, String))

        '2010/06/15 追加++++++++++++++++++++++++++++
        '路線損失Em項目
        '項目１：計算式１［ΔＰ＝（路線損失Ｅｍ）＋Ｃｉ」］
        dou = KEISANREC.DAT5
        ' DAT5 is formatted twice: here untrimmed with the "Ｅm＝" label for BIKOU1, and again
        ' trimmed without a label for KEISAN1.
        str = Strf_.strform(dou, 3, 0)
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "BIKOU1", "Ｅm＝" & str)

        '項目２：計算式２［ΔＰ＝Ｅｍ＋（Ｃｉ）］
        dou = KEISANREC.DAT6
        str = Strf_.strform(dou, 3, 0)
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "BIKOU2", "Ｃi＝" & str)

        '項目１ Sm項目
        dou = KEISANREC.DAT7
        ' DAT7 uses the (5, 1) format here and again for KEISAN5, while DAT5 and DAT6 use (3, 0).
        str = Strf_.strform(dou, 5, 1)
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "BIKOU3", "Ｓm＝" & str)


        '2010/06/15 追加--------------------------------


        '項目１：計算式１［Ｑ＝（Ｓｍ可）×？］
        dou = KEISANREC.DAT5
        str = Trim(Strf_.strform(dou, 3, 0))
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "KEISAN1", str)
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "KEISAN2", "Ｑ＝")

        '２行目
        dou = KEISANREC.DAT7
        str = Strf_.strform(dou, 5, 1)
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "KEISAN5", "×" & str)

        '項目２：計算式２［Ｑ＝？×Ｖ］
        dou = KEISANREC.DAT6
        str = Trim(Strf_.strform(dou, 3, 0))
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "KEISAN3", str)

        ' EXKei takes the EX value for Syubetu 1 or 3 and the SA value for 2. For any other
        ' Syubetu it keeps the Integer default 0, so KEISAN4 prints "  ＝0".
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            EXKei = RoomRec.VRM.EXKeisan
        ElseIf RoomRec.VRM.Syubetu = 2 Then
            EXKei = RoomRec.VRM.SAKeisan
        End If
        rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "KEISAN4", "  ＝" & EXKei)
        '項目３：約１分ごとの交換回数n（Ｉ）
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            ' Syubetu 1 falls into both this block and the SA block below, so it prints both
            ' EXKeisan and SAKeisan.
            str = CStr(RoomRec.VRM.EXKeisan)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "EXKeisan", str)
        End If
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            str = CStr(RoomRec.VRM.SAKeisan)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "SAKeisan", str)
        End If

        '決定值
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            ' As with the Keisan values, Syubetu 1 prints both decided values, 2 prints only
            ' SAKettei and 3 prints only EXKettei.
            str = CStr(RoomRec.VRM.EXKettei)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "EXKettei", str)
        End If
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            str = CStr(RoomRec.VRM.SAKettei)
            rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField(mode & "SAKettei", str)
        End If

        ' For Syubetu 3, this is the EXKettei call's status. For Syubetu 1 or 2, it is the
        ' SAKettei call's status. For any other value, it is the KEISAN4 call's status.
        VNTPRN18 = rtn
        '終了ログ出力
        AppMain.GBLDebugTrace.ZZExit("VNTPRN18" & CInt(rtn))

    End Function

End Module
