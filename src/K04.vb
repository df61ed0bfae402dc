''' <summary>
''' Fills the print fields of the ventilation calculation sheet for one room, where the airflow
''' comes from heat generation. Each value goes to AppMain.GBLCoRep.ISEC_CoPrintDataField under a
''' field name that starts with a page prefix. PAGEFLG picks that prefix, and RoomRec.VRM.Syubetu
''' picks whether the exhaust labels, the supply labels or both are printed, along with their
''' correction values. KEISANREC supplies the heat value and the two temperatures that make up the
''' printed airflow formula. Entry and exit are traced through AppMain.GBLDebugTrace.
''' </summary>
Module K04
    ''' <summary>
    ''' 換気計算書（発熱量による計算）の帳票データを設定する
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
    Public Function VNTPRN4(ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String, ByRef RoomRec As RoomConditionRec, ByRef KEISANREC As VclRec, ByRef LPNUM As Short, ByRef SELCNT As Short, ByRef PAGEFLG As Short) As Object

        Dim RTN As Short
        Dim WORK1 As String
        Dim condNum As Integer
        Dim KEISANstr4 As String
        Dim wW As Double
        Dim wq As Double
        Dim LPF As String
        Dim wstr1 As String
        Const fncNAME As String = "VNTPRN4"

        'ログ出力
        AppMain.GBLDebugTrace.ZZEnt(fncNAME)

        '初期処理
        RTN = 0

        '------------------------------------------------------------------------------
        '       グローバル変数の初期化のタイミングで、なぜか機器の計算書の始まりの
        '       ページではない場合にも、「～（続）」と行わしてしまう為にした処理
        '------------------------------------------------------------------------------
        If PAGEFLG = 1 Then
            ' Every field name below starts with LPF, so the first page of a room's sheet writes
            ' to the K04.* fields. Any PAGEFLG other than 1, including 0, sends the same values to
            ' the K04-1.* fields.
            LPF = "K04."
        Else
            LPF = "K04-1."
        End If

        ' Syubetu 1 fills both the exhaust fields (suffix 1) here and the supply fields (suffix 2)
        ' in the next block. The If/ElseIf below handles 2 as supply only and 3 as exhaust only.
        ' Any other value leaves all four system fields unset.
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


        ' DAT2 is passed through W_to_kW and formatted with strform arguments 9 and 3. The same
        ' text appears twice: in the note as HS＝… and in KEISAN1 after the 3600× factor.
        WORK1 = "ＨS＝" & Strf_.strform(W_to_kW(KEISANREC.DAT2), 9, 3)
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "BIKOU1", WORK1, 0)

        'kWに変換
        WORK1 = "3600×" & Strf_.strform(W_to_kW(KEISANREC.DAT2), 9, 3)
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEISAN1", WORK1, 0)

        'Ｑ＝Ｗ　Ｑが風量
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEISAN2", "Ｑ＝", 0)


        'to(tr)  
        wq = KEISANREC.DAT5
        WORK1 = Strf_.strform(wq, 4, 1)
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "BIKOU2", " tr＝" & WORK1, 0)

        ' KEISAN3 holds the term 1.0×1.2(tr－to), with tr from DAT5 and to from DAT6, each
        ' formatted with strform arguments 5 and 1 rather than the 4 and 1 used for the notes. For
        ' example, texts A and B give 1.0×1.2(A－B). Together with KEISAN1 and the Q＝ in KEISAN2,
        ' this spells out the airflow formula.
        wq = KEISANREC.DAT5
        WORK1 = Strf_.strform(wq, 5, 1)
        wW = KEISANREC.DAT6
        wstr1 = Strf_.strform(wW, 5, 1)
        KEISANstr4 = "1.0×1.2(" & WORK1 & "－" & wstr1 & ")"
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEISAN3", KEISANstr4, 0)

        'to(to)  
        wq = KEISANREC.DAT6
        WORK1 = Strf_.strform(wq, 4, 1)
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "BIKOU3", " to＝" & WORK1, 0)

        ' condNum is an Integer local that starts at 0, so a Syubetu outside 1 to 3 prints ＝0.
        ' Syubetu 1 shows the exhaust value. For example, Syubetu 2 with SAKeisan 150 makes
        ' KEISAN4 read two spaces followed by ＝150.
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
            '排気側 補正量
            condNum = RoomRec.VRM.EXKeisan          '補正量計算
        ElseIf RoomRec.VRM.Syubetu = 2 Then
            '給気側　補正量 
            condNum = RoomRec.VRM.SAKeisan          '補正量計算
        End If
        RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "KEISAN4", "  ＝" & condNum, 0)

        ' Unlike KEISAN4, which shows one side, these fields print per side: exhaust values for
        ' Syubetu 1 and 3, supply values for 1 and 2. Each value is converted to text implicitly
        ' when assigned to WORK1.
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
        If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
            '給気側　補正後圧力      
            WORK1 = RoomRec.VRM.SAKettei
            RTN = AppMain.GBLCoRep.ISEC_CoPrintDataField(LPF & "SAKettei", WORK1, 0)
        End If


        'エラーのときにはエラーで戻る
        VNTPRN4 = RTN

        ' The trace text is the function name with the status appended, for example VNTPRN40 when
        ' RTN is 0.
        AppMain.GBLDebugTrace.ZZExit(fncNAME & CStr(RTN))

        ' Each field call overwrites RTN, so the caller gets only the last status. That comes from
        ' SAKettei for Syubetu 1 or 2, from EXKettei for 3, and from KEISAN4 for any other value.
        Return VNTPRN4

    End Function
End Module
