' Validates and applies a user's edit to a group's area, ventilation, load or unit count, and
' moves a group's load, area and ventilation to or from the remainder held in column 1 of grp3dt,
' qm and qmg. InpCtrl_負荷修正 checks the edited value against the column-1 remainder and the original
' loads in qmo. On rejection it passes an error code to ErrMsgBox_toInput and restores the old
' value. MoveFuka shifts data between group columns and column 1, calls FukaBuntan to re-total,
' then reorders the group columns. Both report their outcome through a_Rkey: 31–36 or 13 on
' success, or the error code.
Option Strict Off
Option Explicit On

Partial Friend Class frmMInpRoom
    Inherits System.Windows.Forms.Form

#Region "部分データの抽出方法"

#Region "事前入力による各室入力部分(1)"
    '****************************************************************
    '   事前入力による負荷(内部発熱＋外皮負荷)の再計算
    '****************************************************************
    Private Sub InpCtrl_負荷修正(ByRef a_itype As Short, ByRef MaxG As Short, ByRef Area As Single, _
                                 ByRef value As Double, ByRef Zone() As typAcz.ZoneInfRec, ByRef qm(,) As Integer, _
                                 ByRef grp1dt() As Single, ByRef grp3dt(,) As Single, ByRef grp4dt(,) As Short, _
                                 ByRef SKATA() As String, _
                                 ByRef ig1 As Short, ByRef ig2 As Short, _
                                 ByRef qmo(,) As Integer, ByRef qmg(,) As Integer, ByRef a_Rkey As Short)
        ' Only one of fOld, iOld or sOld is filled, chosen by ig1: Single for area, Integer for
        ' ventilation and loads, Short for unit counts.
        Dim fOld As Single
        Dim sOld, iDec, iLen As Short
        Dim iOld As Integer
        Dim DLG As DebugTrace = GBLDebugTrace
        Dim fNew As Single
        Dim ERFG As Short
        Dim sValue As String
        Dim sumArea As Single
        Dim k As Integer
        Dim sCount, i As Short
        '---------------------------------------------------------------------------------------------------------
        '   処理区分 ig1＝(1:空調機ｸﾞﾙｰﾌﾟ処理面積, 2:空調機ｸﾞﾙｰﾌﾟ換気量, 3～8:負荷, 10～11:設置台数)
        '   ig2＝空調機ｸﾞﾙｰﾌﾟ番号
        '   修正出来ない時はメッセージを表示し value を元の値に戻す
        '---------------------------------------------------------------------------------------------------------
        DLG.ZZEnt("InpCtrl_負荷修正")
        ' A zero result tells the caller that nothing changed, for example when the value was
        ' equal to the stored one or a column-1 ventilation edit was ignored.
        a_Rkey = 0
        ' Maps ig1 to its storage: 1 to grp3dt(1,ig2), 2 to grp3dt(2,ig2), 3–8 to qm rows 1–6, and
        ' 10–11 to grp4dt rows 3–4. It also picks the display width and decimals used for
        ' rounding.
        Select Case ig1
            Case 1              '空調機グループ処理面積
                fOld = grp3dt(ig1, ig2)
                iDec = 2
                iLen = 7
            Case 2              '空調機グループ換気量
                iOld = CInt(grp3dt(ig1, ig2))
                iDec = 0
                iLen = 6

            Case 3 To 8         '各室負荷
                iOld = qm(ig1 - 2, ig2)
                iDec = 0
                iLen = 7

            Case 9              'ナシ

            Case 10 To 11       '設置台数
                sOld = grp4dt(ig1 - 7, ig2)
                iDec = 0
                iLen = 2

        End Select
        ' The value is formatted to iLen width and iDec decimals and parsed back, so later checks
        ' use the displayed precision (two decimals for area, whole numbers elsewhere).
        sValue = Strf_.Strf(value, iLen, iDec)
        value = CDbl(sValue)
        ' ERFG stays 0 when the edit is accepted; otherwise it holds the message code given to
        ' ErrMsgBox_toInput.
        ERFG = 0
        Select Case ig1
            '--------------------------
            '   処理面積
            '--------------------------
            Case 1
                fNew = CSng(value)
                ' Only a changed area is checked, so re-entering the same value leaves a_Rkey at
                ' 0.
                If fOld <> fNew Then
                    If fNew < 0 Then
                        ERFG = 310
                    Else
                        ' grp3dt(1,1) is the unassigned area, and any increase at or above it (0.1
                        ' tolerance) takes all of it. Example: fOld 20, remainder 5, input 30
                        ' gives 30-20+0.1=10.1 ≥ 5, so value becomes 25. With a remainder of 0 the
                        ' edit is refused with 304.
                        If fNew - fOld + 0.1 >= Round.AROUND(grp3dt(1, 1), 10) Then
                            If grp3dt(1, 1) = 0 Then
                                ERFG = 304
                            Else
                                value = fOld + grp3dt(1, 1)
                            End If
                        ElseIf a_itype = 2 Then
                            ' For a_itype 2, the areas of groups 2..MaxG other than ig2, plus the
                            ' new value and a 0.1 tolerance, are truncated to four decimals. A
                            ' total above Area gives 307.
                            sumArea = 0
                            For i = 2 To MaxG
                                If i <> ig2 Then
                                    sumArea += grp3dt(1, i)
                                End If
                            Next i
                            sumArea = CSng(sumArea + value + 0.1)
                            If Int(sumArea * 10000.0F) / 10000.0F > Area Then
                                ERFG = 307
                            End If
                        Else
                            ' When the increase equals the remainder at 10 decimals, value is set
                            ' to exactly fOld plus the remainder, so no rounding residue is left.
                            If Round.AROUND(fNew - fOld, 10) = Round.AROUND(grp3dt(1, 1), 10) Then
                                value = fOld + grp3dt(1, 1)
                            End If
                        End If
                    End If

                    If ERFG = 0 Then
                        ' Only this group's cell is written; grp3dt(1,1) is not changed here.
                        grp3dt(ig1, ig2) = CSng(value)
                        a_Rkey = 31
                    End If
                End If
                '----------------------------------------
                '   換気量
                '----------------------------------------
            Case 2
                ' Column 1 ventilation is derived from the total, so an edit to it is ignored
                ' without a message.
                If ig2 <> 1 Then
                    k = CInt(Round.DROUND(value, 1))
                    If iOld <> k Then
                        If k < 0 Then
                            ERFG = 311
                        ElseIf k - iOld > grp3dt(2, 1) Then
                            ERFG = 303
                        End If

                        If ERFG = 0 Then
                            grp3dt(ig1, ig2) = k
                            ' The remainder is rebuilt as the total grp1dt(7) minus groups
                            ' 2..MaxG. Example: total 1000 with groups of 300 and 200 gives 500.
                            grp3dt(2, 1) = grp1dt(7)
                            For i = 2 To MaxG
                                grp3dt(2, 1) = grp3dt(2, 1) - grp3dt(2, i)
                            Next i
                            a_Rkey = 32
                        End If
                    End If
                End If
                '--------------------------
                '   負荷
                '--------------------------
            Case 3 To 8
                k = CInt(Round.DROUND(value, 1))
                If iOld <> k Then
                    If k < 0 Then
                        ERFG = 312
                    ElseIf k < qmg(ig1 - 2, ig2) Then
                        ERFG = 305
                    Else
                        '------------------------------------------------------------
                        '   分担負荷制限処理---Start
                        '       当該負荷を含まない負荷分担総合計を求める
                        '------------------------------------------------------------
                        Dim kh3, KBNTN, SETNO As Integer
                        ' kh3 begins as column 1's load for this row minus its qmg part.
                        kh3 = qm(ig1 - 2, 1) - qmg(ig1 - 2, 1)                                  '上記負荷分担総合計
                        KBNTN = 0
                        For i = 2 To 5
                            ' KBNTN adds, for each other used group (grp4dt(1,i) not -1) whose
                            ' UseNo differs from this group's use number, the part of qmo not
                            ' covered by PRShare percent. Example: qmo 400 with PRShare 75 adds
                            ' 100.
                            If (grp4dt(1, i) <> -1) And (i <> ig2) And (grp4dt(1, ig2) <> Zone(i).UseNo) Then
                                KBNTN += (qmo(ig1 - 2, i) - (qmo(ig1 - 2, i) * Zone(i).PRShare) / 100)
                            End If
                        Next i
                        kh3 = kh3 - KBNTN
                        '------------------------------------------------------------
                        '   分担負荷制限処理---End
                        '           ・発生負荷範囲( 0 ～ (kh3+当該負荷))
                        '------------------------------------------------------------
                        If (a_itype <> 2) And (k > kh3 + iOld) Then
                            If KBNTN <> 0 Then
                                ' Code 313 applies only when other groups contributed to KBNTN and
                                ' this group's PRShare is not 100.
                                If Zone(ig2).PRShare <> 100 Then
                                    ERFG = 313
                                ElseIf k < kh3 + iOld + qmg(ig1 - 2, 1) Then
                                    ERFG = 305                      '内部負荷，外皮負荷以上の負荷の分担は出来ません。
                                Else
                                    ERFG = 306                      '内周部処理の空調機の内部負荷，外皮負荷以上の負荷の分担は出来ません。
                                End If
                            Else
                                ' Same 305/306 split as above, used when no other group
                                ' contributed to KBNTN.
                                If k < kh3 + iOld + qmg(ig1 - 2, 1) Then
                                    ERFG = 305                          '内部負荷，外皮負荷以上の負荷の分担は出来ません。
                                Else
                                    ERFG = 306                          '内周部処理の空調機の内部負荷，外皮負荷以上の負荷の分担は出来ません。
                                End If
                            End If
                        Else
                            SETNO = 0
                            ' For a_itype 2 an excess is clamped to kh3+iOld instead of refused.
                            ' SETNO is 0, so no margin is added. Example from above: 600 becomes
                            ' 550.
                            If (a_itype = 2) And (k + SETNO > kh3 + iOld) Then
                                k = kh3 + iOld
                                value = k
                            End If
                        End If
                    End If
                    '------------------------------------------------------------------
                    If ERFG = 0 Then
                        ' Stores the possibly clamped value rounded to an integer; the column-1
                        ' load is not adjusted here.
                        qm(ig1 - 2, ig2) = CInt(Round.DROUND(value, 1))
                        a_Rkey = 33
                    End If
                End If
                '--------------------------
                '   設置台数
                '--------------------------
            Case 10 To 11
                ' Unit counts must be positive; zero or negative input gives 309.
                sCount = CShort(Round.DROUND(value, 1))
                If sCount > 0 Then
                    If sOld <> sCount Then
                        grp4dt(ig1 - 7, ig2) = sCount
                        a_Rkey = 34
                    End If
                Else
                    ERFG = 309
                End If
        End Select

        ' On rejection, a_Rkey carries the error code and the message is shown. Then value is
        ' reloaded from the array, which was not written, so the caller sees the old value again.
        If ERFG <> 0 Then
            a_Rkey = ERFG
            '------------------------------------------------------------
            '   入力部へのメッセージ処理---Start
            '------------------------------------------------------------
            Call ErrMsgBox_toInput(a_itype, a_Rkey)
            '------------------------------------------------------------
            '   入力部へのメッセージ処理---End
            '------------------------------------------------------------
            Select Case ig1
                Case 1
                    fOld = grp3dt(ig1, ig2)
                    value = fOld
                Case 2
                    iOld = CInt(grp3dt(ig1, ig2))
                    value = iOld
                Case 3 To 8
                    iOld = qm(ig1 - 2, ig2)
                    value = iOld
                Case 9
                Case 10 To 11
                    sOld = grp4dt(ig1 - 7, ig2)
                    value = sOld
            End Select

        End If

        GBLDebugTrace.ZZExit("InpCtrl_負荷修正")
    End Sub
#End Region

#Region "エラーメッセージ処理"
    '****************************************************************
    '   エラーメッセージ処理
    '****************************************************************
    Private Sub ErrMsgBox_toInput(ByRef a_itype As Short, ByRef ERFG As Short)
        ' Each code maps to a fixed message shown in an exclamation box. The 100s cover CO2 and
        ' heat-exchanger inputs, the 200s water temperatures and coefficients, the 300s area,
        ' ventilation, load sharing and counts, the 400s selections, and the 500s direction
        ' delete/restore.
        Dim ERMSG As String
        Select Case ERFG
            Case 101
                ERMSG = "室内CO2許容濃度は外気CO2濃度より大きく 0.0100 以下の範囲で値を入力してください。"
            Case 102
                ERMSG = "１人当りのCO2発生量は 0.0000より大きく 0.1000 以下の範囲で値を入力してください。"
            Case 103
                ERMSG = "全熱交換器交換効率は 0.0 ～ 100.0 の範囲で値を入力してください。"

            Case 201
                ERMSG = "冷水入口温度に 5, 6, 7 以外の値が入力されました。"
            Case 202
                ERMSG = "温水入口温度に 45, 50, 55, 60, 65 以外の値が入力されました。"
            Case 203
                ERMSG = "温水入口温度に 50, 55, 60 以外の値が入力されました。"
            Case 204
                ERMSG = "経年係数K4に 1.00 ～ 1.10 の範囲以外の値が入力されました。"
            Case 205
                ERMSG = "能力補償係数K5に 1.00 ～ 1.10 の範囲以外の値が入力されました。"

            Case 301
                ERMSG = "内周部処理の空調機の処理面積は直接修正出来ません。"
            Case 302
                ERMSG = "内周部処理の空調機の負荷は直接修正出来ません。"
            Case 303
                ERMSG = "換気給気量分担の合計が換気給気量を越える入力は出来ません。"
            Case 304
                ERMSG = "処理面積の合計が合計処理面積を越える入力は出来ません。"
            Case 305
                ERMSG = "内部負荷，外皮負荷以上の負荷の分担は出来ません。"
            Case 306
                ERMSG = "内周部処理の空調機の内部負荷，外皮負荷以上の負荷の分担は出来ません。"
            Case 307
                ERMSG = "ユニット形空気調和機の処理面積を 0.0には出来ません。"
            Case 308
                ERMSG = "ユニット形空気調和機の処理面積が 0.0になる負荷の分担は出来ません。"
            Case 309
                ERMSG = "設置台数に 0以下の値は入力出来ません。"
            Case 310
                ERMSG = "処理面積に 0.0未満の値は入力出来ません。"
            Case 311
                ERMSG = "換気給気量分担に 0未満の値は入力出来ません。"
            Case 312
                ERMSG = "負荷に 0未満の値は入力出来ません。"
            Case 313
                ERMSG = "内周部処理の空調機には複数方位の外皮負荷が存在します。当該方位の外皮負荷以上の分担は出来ません。"

            Case 401
                ERMSG = "選択された番号が正しくありません。"

            Case 402
                ERMSG = "温水入口温度が 45, 65 の時, 水量調整方法 4, 5 は選択出来ません。"

            Case 501
                ERMSG = "削除すべき方位が存在しません。"
            Case 502
                ERMSG = "復活すべき方位が存在しません。"

        End Select
        '****************************************************************
        MsgBox(ERMSG, MsgBoxStyle.Exclamation, "各室負荷修正")
        '****************************************************************
    End Sub
#End Region

    '----------------------------------------------------------------------------
    '   kind  :1=破棄, それ以外=復活
    '   Fuka* :室使用別負荷分担
    '----------------------------------------------------------------------------
#Region "内数・外皮負荷の移動コマンド処理"
    ''' <summary>
    ''' kind 1 folds groups LC and inum2 into column 1; any other kind splits group inum back out of
    ''' a matching group. Both branches call FukaBuntan and then reorder groups 2..5.
    ''' </summary>
    Private Sub MoveFuka(ByRef a_itype As Short, _
                         ByRef kind As Short, ByRef inum As Short, ByRef LC As Short, _
                         ByRef MaxG As Short, ByRef Area As Single, ByRef Zone() As typAcz.ZoneInfRec, _
                         ByRef qm(,) As Integer, ByRef grp1dt() As Single, _
                         ByRef grp3dt(,) As Single, ByRef grp4dt(,) As Short, ByRef SKATA() As String, _
                         ByRef qmo(,) As Integer, ByRef qmg(,) As Integer, ByRef a_Rkey As Short)
        GBLDebugTrace.ZZEnt("MoveFuka")
        Dim tZone As typAcz.ZoneInfRec
        Dim PagePos As Short
        Dim inum2 As Short      '内周部処理計移動処理用(負荷分担移動処理)のzoneグループ番号一時保管
        Dim i As Short
        Dim j As Short
        Dim rZone As Short
        Dim rb As Short
        '************************************************************
        '   各室負荷グループの確認
        '************************************************************
        PagePos = inum
        ' inum2 becomes the first group from 2 to 5 that shares grp4dt(1,inum)'s use number. If
        ' none matches it keeps its initial 0.
        For i = 2 To 5
            If ((grp4dt(1, inum) = grp4dt(1, i))) Then
                inum2 = i
                Exit For
            End If
        Next

        '************************************************************
        '   各室破棄・復活移動データセット
        '************************************************************
        a_Rkey = 13         '完了表示

        ' rb is 3, so FukaBuntan always receives 1 for that argument.
        rb = 3
        If kind = 1 Then    '破棄
            ' When LC is 1 (the remainder column itself), the discard moves no data.
            If LC <> 1 Then
                ' Zones pointing at inum2's use number are repointed to LC's use number.
                For i = 1 To 5
                    If grp4dt(1, inum2) = Zone(i).UseNo Then
                        Zone(i).UseNo = grp4dt(1, LC)
                    End If
                Next
                Zone(inum2).UseNo = grp4dt(1, LC)
                ' LC is marked 90+a_itype, and it and every zone using LC's use number get a
                ' PRShare of 100.
                Zone(LC).UseNo = 90 + a_itype                      '処理区分設定
                Zone(LC).PRShare = 100
                For i = 2 To 5
                    If grp4dt(1, LC) = Zone(i).UseNo Then
                        Zone(i).PRShare = 100
                    End If
                Next i

                'qm SETデータセット
                For j = 1 To 12
                    ' Row 5 is skipped. Other rows of qm and qmg move from LC and inum2 into
                    ' column 1, and qmg's second block (columns 6 and up, offset by 5) moves into
                    ' column 6.
                    If j <> 5 Then
                        qm(j, 1) = qm(j, 1) + qm(j, LC) + qm(j, inum2)
                        qm(j, LC) = 0
                        qm(j, inum2) = 0

                        'qmg SETデータセット
                        qmg(j, 1) = qmg(j, 1) + qmg(j, LC) + qmg(j, inum2)
                        qmg(j, LC) = 0
                        qmg(j, inum2) = 0

                        qmg(j, 6) = qmg(j, 6) + qmg(j, LC + 5) + qmg(j, inum2 + 5)
                        qmg(j, LC + 5) = 0
                        qmg(j, inum2 + 5) = 0

                    End If
                Next

                ' Area and ventilation of both groups are added to the column-1 remainders before
                ' being zeroed.
                grp3dt(1, 1) = grp3dt(1, 1) + grp3dt(1, LC) + grp3dt(1, inum2)
                grp3dt(2, 1) = grp3dt(2, 1) + grp3dt(2, LC) + grp3dt(2, inum2)
                '外皮破棄削除データ（内周部）
                grp3dt(1, LC) = 0
                grp3dt(2, LC) = 0

                grp3dt(1, inum2) = 0
                grp3dt(2, inum2) = 0
                a_Rkey = 35

                '++++++++++
                '   分担負荷集計データを再度集計
                '++++++++++
                Call FukaBuntan(35, MaxG, rb - 2, LC, grp3dt, grp4dt, qm, Zone, Area, qmo, qmg)

                inum2 = LC
            End If

        Else                '復活

            ' Restore looks in 1..MaxG for the group whose use number matches Zone(inum). That
            ' group's area and ventilation go to column 1 and its PRShare becomes 100. Without a
            ' match the loop leaves rZone at MaxG+1.
            inum2 = inum
            For rZone = 1 To MaxG
                If Zone(inum2).UseNo = grp4dt(1, rZone) Then '外皮分担に一致した時
                    Zone(rZone).PRShare = 100             '100%を設定
                    grp3dt(1, 1) = grp3dt(1, 1) + grp3dt(1, rZone)
                    grp3dt(1, rZone) = 0
                    grp3dt(2, 1) = grp3dt(2, 1) + grp3dt(2, rZone)
                    grp3dt(2, rZone) = 0
                    Exit For
                End If
            Next rZone

            ' Every zone 2..5 sharing rZone's use number is handled the same way.
            For j = 2 To 5
                If Zone(j).UseNo = grp4dt(1, rZone) Then
                    Zone(j).PRShare = 100             '100%を設定
                    grp3dt(1, 1) = grp3dt(1, 1) + grp3dt(1, j)
                    grp3dt(1, j) = 0
                    grp3dt(2, 1) = grp3dt(2, 1) + grp3dt(2, j)
                    grp3dt(2, j) = 0
                End If
            Next j

            ' The restored group is marked 90+a_itype, the same marker the discard branch sets on
            ' LC.
            Zone(inum2).UseNo = 90 + a_itype
            For j = 1 To 12
                If j <> 5 Then
                    ' Only the envelope part moved from inum2 and rZone is added to column 1.
                    qm(j, 1) = qm(j, 1) + qmg(j, inum2) + qmg(j, rZone)
                    qmg(j, 1) = qmg(j, 1) + qmg(j, inum2) + qmg(j, rZone)
                    qmg(j, inum2) = 0
                    qmg(j, rZone) = 0
                    ' inum2's load is rebuilt from the original qmo scaled by its PRShare and
                    ' taken from rZone. Example: qmo 400 at 100 percent sets 400 and lowers
                    ' rZone's load by 400.
                    qm(j, inum2) = CInt(Round.DROUND(qmo(j, inum2) * Zone(inum2).PRShare / 100.0, 1))
                    qm(j, rZone) = qm(j, rZone) - qm(j, inum2)
                End If
            Next
            a_Rkey = 36
            ' MaxG+1 is passed because the restore adds a group; MaxG itself is incremented only
            ' at the end.
            Call FukaBuntan(36, MaxG + 1, rb - 2, inum2, grp3dt, grp4dt, qm, Zone, Area, qmo, qmg)

            inum2 = rZone
        End If

        ' A group whose UseNo is between 1 and 16 is swapped with each later group not marked -1.
        ' Every per-group column (Zone, grp3dt, qm, qmg at i and i+5, qmo, grp4dt rows 1–7, SKATA)
        ' is exchanged together, so a group's data stays aligned.
        For i = 2 To 4
            For rZone = i + 1 To 5
                If Zone(i).UseNo >= 1 And Zone(i).UseNo <= 16 And Zone(rZone).UseNo <> -1 Then
                    tZone = Zone(i)
                    Zone(i) = Zone(rZone)
                    Zone(rZone) = tZone
                    Swap.SSwap(grp3dt(1, i), grp3dt(1, rZone))
                    Swap.SSwap(grp3dt(2, i), grp3dt(2, rZone))
                    For j = 1 To 12
                        Swap.LSwap(qm(j, i), qm(j, rZone))
                        Swap.LSwap(qmg(j, i), qmg(j, rZone))
                        Swap.LSwap(qmg(j, i + 5), qmg(j, rZone + 5))
                        Swap.LSwap(qmo(j, i), qmo(j, rZone))
                    Next j
                    For j = 1 To 7
                        Swap.ISwap(grp4dt(j, i), grp4dt(j, rZone))
                    Next j
                    Swap.CSwap(SKATA(i), SKATA(rZone))
                End If
            Next rZone
        Next i
        ' MaxG changes by one for either kind, including a discard with LC equal to 1.
        If kind = 1 Then
            MaxG -= 1
        Else
            MaxG += 1
        End If
        ' The exit trace records the final a_Rkey.
        GBLDebugTrace.ZZExit("MoveFuka " & a_Rkey)
    End Sub
#End Region

#End Region

End Class
