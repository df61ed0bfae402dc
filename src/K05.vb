''' <summary>
''' Fills the print fields of the ventilation calculation sheet for one room, where the airflow
''' comes from water vapour generation, using K05 field prefixes. KEISANREC supplies W from DAT5, χi
''' from DAT6 and χo from DAT7. These are printed as labelled notes and as the pieces of the airflow
''' formula: W in KEISAN1, Q＝ in KEISAN2 and 1.2(χi－χo) in KEISAN3. RoomRec.VRM.Syubetu decides
''' which system labels and correction values appear, and PAGEFLG decides the prefix.
''' </summary>
Module K05
    ''' <summary>
    ''' 換気計算書（水蒸気発生による計算）の帳票データを設定する
    ''' </summary>
    ''' <param name="EXKigou">[IN] 排煙機の記号</param>
    ''' <param name="EXMeisyou">[IN] 排煙機の名称</param>
    ''' <param name="SAKigou">[IN] 給気機の記号</param>
    ''' <param name="SAMeisyou">[IN] 給気機の名称</param>
    ''' <param name="RoomRec">[IN] 入力された計算書ファイルのレコード</param>
    ''' <param name="KEISANREC">[IN] 計算データのレコード</param>
    ''' <param name="LPNUM">[IN] 0:ページ数付きでない, 他:ページ数付き</param>
    ''' <param name="SELCNT">[IN] 合計ページ数</param>
    ''' <param name="PAGEFLG">[IN] 0:一般室ページ以降 1:一般室ページ</param>
    ''' <returns>実行結果(0:OK)</returns>
    Public Function VNTPRN5(ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String, ByRef RoomRec As RoomConditionRec, ByRef KEISANREC As VclRec, ByRef LPNUM As Short, ByRef SELCNT As Short, ByRef PAGEFLG As Short) As Object

        Dim RTN As Short
        Dim WORK1 As String
        Dim condNum As Integer
        Dim KEISANstr4 As String
        Dim wdXHk As Double
        Dim wdXk As Double
        Dim LPF As String
        Dim wstr1 As String
        Const fncNAME As String = "VNTPRN5"

        'ログ出力
        AppMain.GBLDebugTrace.ZZEnt(fncNAME)

        '初期処理
        RTN = 0

        '------------------------------------------------------------------------------
        '       グローバル変数の初期化のタイミングで、なぜか機器の計算書の始まりの
        '       ページではない場合にも、「～（続）」と行わしてしまう為にした処理
        '------------------------------------------------------------------------------
        If PAGEFLG = 1 Then
            ' PAGEFLG 1 writes to the K05.* fields, and every other value writes to K05-1.*. This
            ' way the same room data lands in either the first-page or the following-page field
            ' set.
            LPF = "K05."
        Else
            LPF = "K05-1."
        End If

        ' Syubetu 1 prints the exhaust system in the ...1 fields and the supply system in the ...2
        ' fields through the two blocks that follow. The If/ElseIf after them covers 2 as supply
        ' only and 3 as exhaust only, and Syubetu 1 never enters it.
        If RoomRec.VRM.Syubetu = 1 Then
            '系統記号
            WORK1 = RTrim(EXKigou)
            RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEITOUKIGOU1", WORK1, 0)

            '系統名称
            WORK1 = RTrim(EXMeisyou)
            RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEITOUMEI1", WORK1, 0)
        End If

        If RoomRec.VRM.Syubetu = 1 Then
            '系統記号
            WORK1 = RTrim(SAKigou)
            RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEITOUKIGOU2", WORK1, 0)

            '系統名称
            WORK1 = RTrim(SAMeisyou)
            RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEITOUMEI2", WORK1, 0)
        End If


        If RoomRec.VRM.Syubetu = 2 Then
            '系統記号
            WORK1 = RTrim(SAKigou)
            RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEITOUKIGOU2", WORK1, 0)

            '系統名称
            WORK1 = RTrim(SAMeisyou)
            RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEITOUMEI2", WORK1, 0)

        ElseIf RoomRec.VRM.Syubetu = 3 Then
            '系統記号
            WORK1 = RTrim(EXKigou)
            RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEITOUKIGOU1", WORK1, 0)

            '系統名称
            WORK1 = RTrim(EXMeisyou)
            RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEITOUMEI1", WORK1, 0)
        End If

        '階名称
        WORK1 = RTrim(RoomRec.ROOM.Kai)
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KAI", WORK1, 0)

        '室記号
        WORK1 = RTrim(RoomRec.ROOM.Kigou)
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "RoomM", WORK1, 0)
        '室名
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "RoomN", RTrim(RoomRec.ROOM.Meisyou), 0)

        '種別
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "Syubetu", CStr(RoomRec.VRM.Syubetu), 0)

        'χi
        wdXk = KEISANREC.DAT6
        ' χi uses strform arguments 6 and 4 on DAT6, the same call later used for KEISAN3. As a
        ' result, the note and the formula show identical text for χi.
        WORK1 = Strf_.strform(wdXk, 6, 4)
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "BIKOU1", "χi＝" & WORK1, 0)

        '計算書
        wdXk = KEISANREC.DAT5
        ' KEISAN1 formats DAT5 with Strf and strips leading spaces with LTrim. The BIKOU3 note
        ' formats the same DAT5 with strform, a different helper.
        WORK1 = LTrim(Strf_.Strf(wdXk, 6, 2))
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEISAN1", WORK1, 0)

        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEISAN2", "Ｑ＝", 0)


        'χo
        wdXk = KEISANREC.DAT7
        WORK1 = Strf_.strform(wdXk, 6, 4)

        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "BIKOU2", "χo＝" & WORK1, 0)

        ' KEISAN3 becomes 1.2(χi－χo), with χi from DAT6 and χo from DAT7. For example, texts X and
        ' Y give 1.2(X－Y). Unlike the heat-based sheet, there is no 1.0× factor.
        wdXk = KEISANREC.DAT6
        WORK1 = Strf_.strform(wdXk, 6, 4)
        wdXHk = KEISANREC.DAT7
        wstr1 = Strf_.strform(wdXHk, 6, 4)
        KEISANstr4 = "1.2(" & WORK1 & "－" & wstr1 & ")"
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEISAN3", KEISANstr4, 0)

        '水面積表示
        '----------------------------------------------------------------------------
        wdXk = KEISANREC.DAT5
        WORK1 = Strf_.strform(wdXk, 6, 2)
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "BIKOU3", "Ｗ＝" & WORK1, 0)
        '----------------------------------------------------------------------------
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            '排気側 補正量 
            condNum = RoomRec.VRM.EXKeisan          '補正量計算
        ElseIf RoomRec.VRM.Syubetu = 2 Then
            '給気側　補正量 
            condNum = RoomRec.VRM.SAKeisan          '補正量計算
        End If
        ' condNum keeps its initial 0 when Syubetu is outside 1 to 3, so KEISAN4 then reads ＝0.
        ' For Syubetu 1 it shows the exhaust value, even though both sides are printed below.
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEISAN4", "  ＝" & condNum, 0)

        ' The four correction fields depend on which sides exist: exhaust values for Syubetu 1 and
        ' 3, supply values for 1 and 2. Each value is converted to text when assigned to WORK1.
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            '排気側 補正量
            WORK1 = RoomRec.VRM.EXKeisan
            RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "EXKeisan", WORK1, 0)
        End If
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            '給気側　補正量 
            WORK1 = RoomRec.VRM.SAKeisan
            RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "SAKeisan", WORK1, 0)
        End If

        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            '排気側 補正後圧力 
            WORK1 = RoomRec.VRM.EXKettei
            RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "EXKettei", WORK1, 0)
        End If
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then           '給気側　補正後圧力 
            WORK1 = RoomRec.VRM.SAKettei
            RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "SAKettei", WORK1, 0)
        End If

        'エラーのときにはエラーで戻る
        VNTPRN5 = RTN

        ' The trace text appends the status to the function name, for example VNTPRN50 for status
        ' 0.
        AppMain.GBLDebugTrace.ZZExit(fncNAME & CStr(RTN))

        ' Only the last field call's status is returned: from SAKettei for Syubetu 1 or 2, from
        ' EXKettei for 3, and from KEISAN4 otherwise. Earlier results are overwritten.
        Return VNTPRN5

    End Function
End Module
