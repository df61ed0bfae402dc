' Calculates and displays the exhaust and supply airflow for one room from a working array of
' fixture and hood records (Keh) and a working room record (wkRoomRec). SETDAT6 must run first: it
' fills Keh from KEISANREC2, putting a total row (RecATR 3) before each hood row (RecATR 2), and
' copies the room values into wkRoomRec. Calc_ALL or Calc_Limted then sums per-hood airflow into
' V1, compares it with air changes times volume, and sets the calculated and decided values.
' Disp_ALL or Disp_Limited renders the rows by RecATR, and TURN6 writes everything back.
Option Strict Off
Option Explicit On
Partial Friend Class frmKankiNo6
    Inherits System.Windows.Forms.Form

    '復号化された部屋データ

    '事実上は、燃焼器具以外のフード所属数と排気アタッチメントの数。

    '-- 給排気の計算 --------------------------------------------------------------------------
    '済 :吸入部屋が設定されているとき
    Private Sub Calc_ALL()

        ' Every record from 1 to MaxKiguRec is recomputed here. GQ, V1 and QFlag are form-level
        ' results shared with the display, so they are reset before the loop.
        GQ = 0
        Dim totalsumQ As Double
        Dim TotalSumINSA As Integer = 0

        V1 = 0
        QFlag = 0

        For nowrec As Short = 1 To MaxKiguRec

            ' Fixture row: DAT3 is used as is when DAT2 is 99, otherwise as a percentage. It is
            ' multiplied by DAT5*DAT6, rounded to one decimal and capped at 99999 into DAT8. QFlag
            ' becomes 1 if any fixture takes the percentage path.
            If Keh(nowrec).RecATR = 1 Then
                '燃焼器具用のフード
                If Keh(nowrec).DAT2 = 99 Then
                    totalsumQ = Keh(nowrec).DAT3 * Keh(nowrec).DAT5 * Keh(nowrec).DAT6
                    GQ = GQ + Keh(nowrec).DAT3
                Else
                    totalsumQ = Keh(nowrec).DAT3 / 100 * Keh(nowrec).DAT5 * Keh(nowrec).DAT6
                    GQ = GQ + Keh(nowrec).DAT3 / 100
                    QFlag = 1
                End If
                totalsumQ = Round.DROUND(totalsumQ, 1)
                Keh(nowrec).DAT8 = totalsumQ
                If Keh(nowrec).DAT8 > 99999 Then Keh(nowrec).DAT8 = 99999

                If GQ > 9999999 Then GQ = 9999999 '（7桁）
                '<<給排気風量計算>>
                '※風量:排気量
                '局所の場合はHoodR.DAT6が風量になっており
                '全体の場合は方向無しダクトセグメント長の中で一番大きい処で判定している

                Keh(nowrec).DAT10 = Keh(nowrec).DAT9 '排気補正風量
                ' Running sum of fixture DAT9 values since the last hood row. The next hood stores
                ' it and resets it.
                TotalSumINSA = TotalSumINSA + Keh(nowrec).DAT9 '吸入補正風量の累積

            ElseIf Keh(nowrec).RecATR = 2 Then
                'フードがOFF
                If TotalSumINSA > 99999 Then TotalSumINSA = 99999
                ' Each hood's DAT11 therefore holds the DAT9 total of the fixture rows between it
                ' and the previous hood.
                Keh(nowrec).DAT11 = TotalSumINSA '吸入補正風量の累積

                TotalSumINSA = 0 'フード累計風量クリア。
                '算出した風量から計算パラメータの計算をしてみる。。
                '排気量
                Keh(nowrec).DAT8 = Round.DROUND(Keh(nowrec).DAT5 * Keh(nowrec).DAT6 * Keh(nowrec).DAT7 * 3600, 1)
                If Keh(nowrec).DAT8 > 99999 Then Keh(nowrec).DAT8 = 99999
                Keh(nowrec).DAT10 = Keh(nowrec).DAT9

                If Keh(nowrec).DAT10 > 99999 Then Keh(nowrec).DAT10 = 99999
                ' V1 totals the hood DAT10 values. Fixtures are not added directly; their sum only
                ' reaches a hood's DAT11.
                V1 = V1 + Keh(nowrec).DAT10

            End If

        Next nowrec
        ' Fixture rows after the last hood were never flushed into a hood, so their remaining sum
        ' is added to V1 here.
        V1 = V1 + TotalSumINSA
        '京都版(6桁以上表示可能)なのでこの様な表示でも対応出来る様に
        If V1 > 999999 Then V1 = 999999 '6桁でも不足した為、追加。2012/06/25追加
        '7.消費電力かみ合わせ判定

        Kaifu = wkRoomRec.VRM.Kaisu * wkRoomRec.ROOM.Youseki
        If Kaifu > 999999 Then Kaifu = 999999 '6桁でも不足した為、追加。2012/06/25追加

        '風量採用判定
        Dim NewV As Integer
        ' The larger of the computed flow and the air-change flow is used. For example, Kaisu 5
        ' and volume 40.0 give Kaifu 200; with V1 = 150, NewV becomes 200.
        If V1 >= Kaifu Then  '計算風量が開放状態における風量より大きい？
            NewV = V1
        ElseIf V1 < Kaifu Then
            NewV = Kaifu
        End If
        If NewV > 999999 Then NewV = 999999 '6桁でも不足した為、追加。2012/06/25追加
        '電力
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            ' A decided exhaust value is kept while the calculated value stays the same. It is
            ' recomputed through RoundExtention only when it is 0 or the calculated value has
            ' changed.
            If wkRoomRec.VRM.EXKettei = 0 Or wkRoomRec.VRM.EXKeisan <> NewV Then
                wkRoomRec.VRM.EXKeisan = NewV
                wkRoomRec.VRM.EXKettei = RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            End If
            If wkRoomRec.VRM.EXKettei > 999999 Then wkRoomRec.VRM.EXKettei = 999999 '6桁でも不足した為、追加。2012/06/25追加
        End If
        ' For Syubetu 1 the supply basis becomes the exhaust divided by 1.15, for example 230 /
        ' 1.15 = 200.0. For Syubetu 2, NewV stays the max of V1 and Kaifu.
        If wkRoomRec.VRM.Syubetu = 1 Then
            NewV = Round.DROUND(wkRoomRec.VRM.EXKeisan / 1.15, 1)
            If NewV > 999999 Then NewV = 999999 '6桁でも不足した為、追加。2012/06/25追加
        End If

        '排気
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            ' Same keep-unless-changed rule as the exhaust, applied to the supply pair. Syubetu 3
            ' leaves the supply values untouched.
            If wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.SAKeisan <> NewV Then
                wkRoomRec.VRM.SAKeisan = NewV
                wkRoomRec.VRM.SAKettei = RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
            If wkRoomRec.VRM.SAKettei > 999999 Then wkRoomRec.VRM.SAKettei = 999999 '6桁でも不足した為、追加。2012/06/25追加
        End If

        vaSpread2_Sheet1.Cells(0, 7).Text = Strf_.strform(V1, 6, 0) '全体排風量合計
        vaSpread2_Sheet1.Cells(1, 5).Text = Strf_.strform(Kaifu, 6, 0) '開放風量の記録

        Dim strVV As String
        If V1 > Kaifu Then
            strVV = "＞"
        ElseIf V1 < Kaifu Then
            strVV = "＜"
        Else
            strVV = "＝"
        End If
        ' Shows how the computed total compares with the air-change flow as ＞, ＜ or ＝.
        lblVV.Text = strVV
    End Sub

    ''' <summary>
    ''' Same flow as Calc_ALL, but DAT8 is recalculated only for the fixture at index kikiban. Every
    ''' other fixture keeps its stored DAT8 and DAT9, while GQ and the hood sums are still rebuilt
    ''' over all rows.
    ''' </summary>
    Private Sub Calc_Limted(ByRef Col As Integer, ByRef kikiban As Integer)
        GQ = 0
        Dim TotalSumINSA As Integer = 0
        Dim totalsumQ As Double

        Dim JC As Short
        V1 = 0
        QFlag = 0

        ' JC counts down so the loop stops after MaxKiguRec records even though it is written up
        ' to KIKIMAX. With MaxKiguRec at 0, record 1 is still processed before the exit.
        JC = MaxKiguRec

        Dim nowrec As Short = 0
        Dim newV As Integer
        Dim work As Integer

        '<<給排気風量計算>>
        '※風量:吸入量
        '日付:91/07/23
        '局所の場合はHoodR.DAT6が風量になっており
        '全体の場合は方向無しダクトセグメント長の中で一番大きい処で判定している
        '燃焼器具用のフードと吸入のフードが有る時
        '有
        '1.吸気風量計算
        '2.吸入風量のセル内容の印字
        '3.中間フードの有り/無し判定

        For nowrec = 1 To KIKIMAX
            If Keh(nowrec).RecATR = 1 Then
                '4.燃焼器具用のフードと吸入のフードが有る時
                '4-1.消費電力計算
                If kikiban = nowrec Then
                    '燃焼器具用のフード
                    If Keh(nowrec).DAT2 = 99 Then
                        totalsumQ = Keh(nowrec).DAT3 * Keh(nowrec).DAT5 * Keh(nowrec).DAT6
                    Else
                        totalsumQ = Keh(nowrec).DAT3 / 100 * Keh(nowrec).DAT5 * Keh(nowrec).DAT6
                        QFlag = 1
                    End If
                    totalsumQ = Round.DROUND(totalsumQ, 1)
                    Keh(nowrec).DAT8 = totalsumQ

                    If Keh(nowrec).DAT8 > 99999 Then Keh(nowrec).DAT8 = 99999


                    ' Only for Col values above 2, other than 9, is DAT9 rebuilt from the new
                    ' DAT8. For any other column the existing DAT9 is kept.
                    If Col > 2 And Col <> 9 Then
                        If Keh(nowrec).DAT8 = 99999 Then
                            Keh(nowrec).DAT9 = 99999
                        Else
                            ' Int(x + 0.5) rounds half up, for example 123.5 to 124, before the
                            ' value goes to RoundExtention with 3. A capped 99999 is passed
                            ' through unchanged.
                            work = CInt(Int(Keh(nowrec).DAT8 + 0.5))
                            newV = RoundExtention(work, 3)
                            Keh(nowrec).DAT9 = newV
                        End If
                    End If
                    Keh(nowrec).DAT10 = Keh(nowrec).DAT9
                End If
                ' GQ is accumulated for every fixture, not only kikiban, so the total stays
                ' consistent with Calc_ALL.
                If Keh(nowrec).DAT2 = 99 Then
                    GQ = GQ + Keh(nowrec).DAT3
                Else
                    GQ = GQ + Keh(nowrec).DAT3 / 100
                    QFlag = 1
                End If
                If GQ > 9999999 Then GQ = 9999999

                TotalSumINSA = TotalSumINSA + Keh(nowrec).DAT9 '吸入補正風量の累積

            ElseIf Keh(nowrec).RecATR = 2 Then
                'フードがOFF
                If TotalSumINSA > 99999 Then TotalSumINSA = 99999
                Keh(nowrec).DAT11 = TotalSumINSA '吸入補正風量の累積
                TotalSumINSA = 0 'フード累計風量クリア。

                '算出した風量から計算パラメータの計算をしてみる。。
                '排気量
                totalsumQ = Round.DROUND(Keh(nowrec).DAT5 * Keh(nowrec).DAT6 * Keh(nowrec).DAT7 * 3600, 1)
                Keh(nowrec).DAT8 = totalsumQ
                If Keh(nowrec).DAT8 > 99999 Then Keh(nowrec).DAT8 = 99999

                Keh(nowrec).DAT10 = Keh(nowrec).DAT9

                If Keh(nowrec).DAT10 > 99999 Then Keh(nowrec).DAT10 = 99999
                V1 = V1 + Keh(nowrec).DAT10

            End If
            JC = JC - 1
            If JC <= 0 Then Exit For
        Next nowrec

        ' Adds the sum of fixtures left after the last hood, as in Calc_ALL.
        V1 = V1 + TotalSumINSA

        '野外リビルドACEの合計表示が６桁まで対応なので、バグ対策

        If V1 > 999999 Then V1 = 999999

        '7.消費電力かみ合わせ判定
        Kaifu = wkRoomRec.VRM.Kaisu * wkRoomRec.ROOM.Youseki

        If Kaifu > 999999 Then Kaifu = 999999 '6桁でも不足した為、追加。2012/06/25追加

        ' From here to the end the decision logic matches Calc_ALL.
        If V1 >= Kaifu Then  '計算風量が開放状態における風量より大きい？
            newV = V1
        ElseIf V1 < Kaifu Then
            newV = Kaifu
        End If
        If newV > 999999 Then newV = 999999 '6桁でも不足した為、追加。2012/06/25追加
        '電力
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            If wkRoomRec.VRM.EXKettei = 0 Or wkRoomRec.VRM.EXKeisan <> newV Then
                wkRoomRec.VRM.EXKeisan = newV
                wkRoomRec.VRM.EXKettei = RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            End If
            If wkRoomRec.VRM.EXKettei > 999999 Then wkRoomRec.VRM.EXKettei = 999999 '6桁でも不足した為、追加。2012/06/25追加
        End If
        '排気

        If wkRoomRec.VRM.Syubetu = 1 Then
            newV = Round.DROUND(wkRoomRec.VRM.EXKeisan / 1.15, 1)
            If newV > 999999 Then newV = 999999 '6桁でも不足した為、追加。2012/06/25追加
        End If

        '上の２つに?合わせて修正
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            If wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.SAKeisan <> newV Then
                wkRoomRec.VRM.SAKeisan = newV
                wkRoomRec.VRM.SAKettei = RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
            If wkRoomRec.VRM.SAKettei > 999999 Then wkRoomRec.VRM.SAKettei = 999999 '6桁でも不足した為、追加。2012/06/25追加
        End If
        vaSpread2_Sheet1.Cells(0, 7).Text = Strf_.strform(V1, 6, 0) '全体排風量合計
        vaSpread2_Sheet1.Cells(1, 5).Text = Strf_.strform(Kaifu, 6, 0) '開放風量の記録

        Dim strVV As String
        If V1 > Kaifu Then
            strVV = "＞"
        ElseIf V1 < Kaifu Then
            strVV = "＜"
        Else
            strVV = "＝"
        End If
        lblVV.Text = strVV
    End Sub

    ''' <summary>
    ''' Edits one hood through the frmKHood dialog. A local copy is modified, and Keh changes only
    ''' when the dialog reports LastCond True.
    ''' </summary>
    Private Sub InpHood(ByRef nowrec As Integer, ByRef FUE As Short, ByRef SFSU As Short, ByRef KIGU As Short, ByRef LastCond As Boolean)

        Dim HoodR As typAcv.VclRec
        Dim q As Integer
        Dim roomb As Short
        Dim PNM As Short
        Dim Q1 As Single
        Dim V2 As Single
        Dim HL As Single
        Dim HUD As Integer
        Dim d As Integer

        LastCond = False

        HoodR = Keh(nowrec)

        ' Here the hood exhaust is recomputed with AROUND rather than DROUND and capped at 99999.
        ' It is passed to the dialog as q.
        HoodR.DAT8 = Round.AROUND(HoodR.DAT5 * HoodR.DAT6 * HoodR.DAT7 * 3600, 1)
        If HoodR.DAT8 > 99999 Then
            HoodR.DAT8 = 99999
        End If
        PNM = CShort(HoodR.DAT3)
        roomb = CShort(HoodR.DAT2)

        V2 = HoodR.DAT5
        Q1 = HoodR.DAT6
        HL = HoodR.DAT7
        HUD = CInt((HoodR.DAT9)) '吸入の補正風量
        q = CInt((HoodR.DAT8))
        ' The fixture airflow sum that Calc_ALL or Calc_Limted stored on this hood.
        d = Keh(nowrec).DAT11

        With frmKHood
            ' The dialog is loaded and hidden before SetArg so its fields are filled before
            ' ShowDialog. GetEndStatus and GetArg are read before it is closed.
            .FormLoad()
            .Hide()
            .SetArg(PNM, roomb, V2, Q1, HL, d, q, HUD)
            .ShowDialog()

            '強制OFF以外はシステムから消えてしまう為、再描画時に強制で消えてしまうのを防ぐため。98/10/05
            LastCond = .GetEndStatus
            .GetArg(roomb, V2, Q1, HL, HUD)
            .frmKHood_FormClosed()
            .Close()
        End With
        ' On cancel the recomputed DAT8 is discarded with the rest of HoodR. On accept, DAT8 gets
        ' q, computed from the values before the dialog.
        If LastCond = True Then
            HoodR.DAT2 = roomb
            HoodR.DAT5 = V2
            HoodR.DAT6 = Q1
            HoodR.DAT7 = HL
            HoodR.DAT9 = HUD
            HoodR.DAT8 = q
            HoodR.DAT9 = HUD
            Keh(nowrec) = HoodR
        End If
    End Sub

    ''' <summary>
    ''' Inserts a total row and a hood row at nowrec and renumbers the later hoods. ins reports 1 on
    ''' success, -2 at the hood limit and -3 when the group would be too large.
    ''' </summary>
    Private Sub MakeHoodRecData(ByRef nowrec As Integer, ByRef ins As Short, ByRef SFSU As Short, ByRef LastCond As Boolean)
        Dim PNM As Short

        Dim iii, jjj, nN As Short
        Dim i, j As Short
        LastCond = True
        Dim fSpc As Boolean
        Dim nFound As Short = 0
        Dim nName As String
        fSpc = True
        j = CShort(nowrec)
        i = CShort(nowrec - 24)
        ' Looks back up to 25 rows, from nowrec to nowrec-24, for the array start or an existing
        ' hood. If neither is found, the new hood would hold too many fixtures.
        For iii = j To i Step -1
            '空の所を求める
            If (iii < 1) Then
                nFound = 1
                Exit For
            End If
            If (Keh(iii).RecATR = 2) Then
                nFound = 1
                Exit For
            End If
        Next iii
        If nFound = 1 Then
            '13.フードを作った数をSFSUに１を加える
            If (MaxKiguRec + 2 <= KIKIMAX And SFSU < 15) Then '< 9 and 16ヶ
                ' 燃アタッチメントの何個目かを算出、括弧内の１は自分が入る分
                PNM = 0
                ' PNM counts the hoods at or above nowrec, so the new hood gets the next number.
                For iii = 1 To nowrec
                    If Keh(iii).RecATR = 2 Then
                        PNM = PNM + 1
                    End If
                Next iii
                ' Each pass moves rows nowrec..KIKIMAX-1 down by one, walking from the bottom so
                ' no row is overwritten before it is copied. Two passes make room for two rows.
                For iii = 1 To 2
                    For jjj = KIKIMAX To nowrec Step -1
                        Keh(jjj) = Keh(jjj - 1) '２レコード分下にずらす
                    Next jjj
                Next iii
                For jjj = 0 To 1
                    AceVSub.ClearRec(nowrec + jjj, Keh)
                Next jjj
                Keh(nowrec).RecATR = 3
                Keh(nowrec + 1).RecATR = 2
                Keh(nowrec + 1).DAT1 = "フード     " 'フード機器名
                Keh(nowrec + 1).DAT2 = 1 '種類(1:有 2:無)
                PNM = PNM + 1
                Keh(nowrec + 1).DAT3 = PNM
                ' For example, with hoods at rows 5 and 12 and nowrec 9, PNM is 1 and the new hood
                ' is number 2. The old hood moves to row 14 and is renumbered 3 by the loop below.
                Keh(nowrec + 1).DAT7 = 0.3 '計算用

                ' When inserting past the last used row, the new hood row itself becomes the last
                ' row. Otherwise the used range just grows by two.
                If nowrec > MaxKiguRec Then
                    MaxKiguRec = nowrec + 1
                Else
                    MaxKiguRec = MaxKiguRec + 2
                End If
                For iii = nowrec + 2 To MaxKiguRec

                    If Keh(iii).RecATR = 2 Then
                        PNM = PNM + 1 '語句（追加により変更）
                        Keh(iii).DAT3 = PNM '同一換気扇の中での何番目(+1)
                    End If
                Next iii
                ins = 1
                SFSU = SFSU + 1
            Else
                MsgBox("フードは16個以上作れません。", MsgBoxStyle.Exclamation, "排気フード作成")
                LastCond = False
                ins = -2
            End If
        ElseIf nN = 0 Then
            MsgBox("ここでフードを作ると１つのフード内に24個以上の" & vbCr & "燃焼器具が所属するためフードが作れません。", MsgBoxStyle.Exclamation, "排気フード作成")
            LastCond = False
            ins = -3
        End If
    End Sub


    ''' <summary>
    ''' Redraws every row of the table. The row count is 99 plus two per hood, for its total row and
    ''' its hood row.
    ''' </summary>
    Private Sub Disp_ALL()
        '**** 機器一覧表の表示(KEH) ****
        Dim i, kiki As Integer
        Dim r As Short
        If KIGU < 99 Then
            kiki = MaxKiguRec + 1
        Else
            kiki = MaxKiguRec
        End If
        spdTable.SuspendLayout()
        kiki = 99 + SFSU * 2

        spdTable_Sheet1.RowCount = kiki

        For i = 1 To kiki
            spdTable_Sheet1.SetRowVisible(i - 1, True) 'js#180
        Next i

        ' r numbers only empty and fixture rows. Total and hood rows are drawn without consuming a
        ' number.
        r = 0
        For i = 1 To kiki
            If Keh(i).RecATR = 0 Then
                r = r + 1
                DispEmpty(r, i)

            ElseIf Keh(i).RecATR = 1 Then
                r = r + 1
                DispNormal(r, i)

                '機器の表示
            ElseIf Keh(i).RecATR = 3 Then
                DispTotal(i) '合計行の表示
            ElseIf Keh(i).RecATR = 2 Then
                DispHood(i)
            End If
        Next i
        spdTable.ResumeLayout()

        ' Room conditions are shown after the grid so they reflect the current wkRoomRec.
        DispV() '部屋条件(R)の表示
    End Sub

    ''' <summary>
    ''' Redraws rows from startj onward, for example after an insertion, instead of the whole table.
    ''' </summary>
    Private Sub Disp_Limited(ByRef startj As Integer)

        Dim j As Integer
        Dim i As Integer
        Dim kiki As Integer
        Dim cnt As Short
        spdTable.SuspendLayout()
        kiki = 99 + SFSU * 2


        ' cnt is the number of rows being added. Only those new rows at the end get their height
        ' scaled by the DPI factor; existing rows were already scaled. When cnt is 0 or negative
        ' the loop runs zero times.
        cnt = kiki - spdTable_Sheet1.RowCount
        spdTable_Sheet1.RowCount = kiki

        For j = startj To kiki
            spdTable_Sheet1.SetRowVisible(j - 1, True) 'js#180
        Next j

        With spdTable_Sheet1
            For j = .RowCount To .RowCount - cnt + 1 Step -1
                .Rows(j - 1).Height = .Rows(j - 1).Height * GBL_DPIFactorY
            Next
        End With

        '全体の表示時
        Dim r As Short
        ' Pre-counts empty and fixture rows above startj so numbering continues. For example, if 7
        ' of rows 1 to 9 are type 0 or 1 and startj is 10, the next numbered row is 8.
        r = 0
        For j = 1 To startj - 1
            If Keh(j).RecATR <= 1 Then
                r = r + 1
            End If
        Next j

        '開始行が現在のものより小さいとき
        For i = startj To kiki

            If Keh(i).RecATR = 0 Then
                r = r + 1
                DispEmpty(r, i)
            ElseIf Keh(i).RecATR = 1 Then
                r = r + 1
                DispNormal(r, i)
            ElseIf Keh(i).RecATR = 3 Then
                DispTotal(i) '合計行の表示
            ElseIf Keh(i).RecATR = 2 Then
                DispHood(i)
            End If
        Next i
        spdTable.ResumeLayout()
        ' The row count may have changed, so the visible height is refitted.
        SpdResize()

        DispV() '部屋条件(R)の表示
    End Sub

    ''' <summary>
    ''' Exhaust fields are filled only for Syubetu 1 or 3 and supply fields only for 1 or 2. Label1
    ''' and Label2 appear only when both are shown.
    ''' </summary>
    Private Sub DispV()
        '** 部屋条件の表示(R)
        '** 用差
        vaSpread2_Sheet1.Cells(1, 1).Text = Strf_.strform(wkRoomRec.ROOM.Youseki, 8, 1) '用差表示

        txtKaisuu.Text = Strf_.strform(wkRoomRec.VRM.Kaisu, 2, 0)
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            lblV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKeisan, 6, 0)
            txtV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKettei, 6, 0)
        End If
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            lblV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKeisan, 6, 0)
            txtV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKettei, 6, 0)
        End If
        If wkRoomRec.VRM.Syubetu = 1 Then
            Label1.Visible = True
            Label2.Visible = True
        Else
            Label1.Visible = False
            Label2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Fits the form to the MDI client area, with a minimum of 586 by 325 scaled by the DPI
    ''' factors. Frame1 is centred, and the grid is sized to show whole rows only.
    ''' </summary>
    Public Sub Resize_Renamed()
        Dim sprHeight As Integer
        Dim Frame1MaxTop As Integer
        Dim Frame1Width, sprMaxHeight As Integer
        Dim spr_Left As Integer
        Dim restRowCount As Integer
        Dim frmWidth, frmHeight As Integer
        Dim CHK_Top As Integer
        If IsInitializing Then Return

        If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then Exit Sub
        Me.SetBounds(0, 0, frmACE.GetMdiClient().ClientRectangle.Width, frmACE.GetMdiClient().ClientRectangle.Height)


        '画面の最小切替えは５８６ｘ３２５(ta_100-)
        frmWidth = Me.ClientRectangle.Width
        If frmWidth < 586 * GBL_DPIFactorX Then frmWidth = 586 * GBL_DPIFactorX
        frmHeight = Me.ClientRectangle.Height
        If frmHeight < 325 * GBL_DPIFactorY Then frmHeight = 325 * GBL_DPIFactorY

        'Frame1 の Top および Height要素を取得。枠の下端が表示中のレコード表示部の下端になります。
        Frame1MaxTop = Frame1.Height

        '
        sprMaxHeight = frmHeight - Frame1.Top - 4 * GBL_DPIFactorY - cmdCANCEL.Height - 8 * GBL_DPIFactorY

        spr_Left = Picture1.Left
        CHK_Top = Picture1.Top
        ' Picture1 is moved so its offset from the frame bottom is kept, and the grid height is
        ' taken up to it.
        Picture1.SetBounds(spr_Left, sprMaxHeight - (Frame1MaxTop - CHK_Top), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)

        'レコード表示部の最大高さ取得
        sprHeight = sprMaxHeight - (Frame1MaxTop - CHK_Top) - spdTable.Top

        CHK_Top = Frame1.Top
        Frame1Width = Frame1.Width
        spr_Left = (frmWidth - Frame1Width) / 2
        If spr_Left < 0 Then spr_Left = 0
        Frame1.SetBounds(spr_Left, CHK_Top, Frame1Width, sprMaxHeight)


        '表示可能なレコード数を計算
        restRowCount = CInt(Int(sprHeight / spdTable_Sheet1.Rows(0).Height))
        '表示レコード数がテーブル内の全レコード数を超えた場合の処理
        If (restRowCount > spdTable_Sheet1.RowCount) Then
            restRowCount = spdTable_Sheet1.RowCount
        End If

        '表示行数が現在行数からの表示可能行を超えたとき
        If (restRowCount + spdTable.GetViewportTopRow(0) > spdTable_Sheet1.RowCount) Then
            spdTable.SetViewportTopRow(0, spdTable_Sheet1.RowCount - restRowCount)
        End If

        ' Header height plus whole rows plus 2 pixels of border, so no row is drawn partly cut
        ' off.
        spdTable.Height = (spdTable_Sheet1.ColumnHeader.Rows(0).Height + (spdTable_Sheet1.Rows(0).Height * CInt(restRowCount)) + 2)

        'キャンセルボタンの位置調整
        cmdCANCEL.SetBounds(spr_Left + Frame1.Width - cmdCANCEL.Width, CHK_Top + sprMaxHeight + 8 * GBL_DPIFactorY, 0, 0, Windows.Forms.BoundsSpecified.Y Or Windows.Forms.BoundsSpecified.X)
        cmdOK.SetBounds(cmdCANCEL.Left - (8 * GBL_DPIFactorX) - cmdOK.Width, CHK_Top + sprMaxHeight + 8 * GBL_DPIFactorY, 0, 0, Windows.Forms.BoundsSpecified.Y Or Windows.Forms.BoundsSpecified.X)
        lblMessage.SetBounds(spr_Left + 8 * GBL_DPIFactorX, CHK_Top + sprMaxHeight + 8 * GBL_DPIFactorY, 0, 0, Windows.Forms.BoundsSpecified.Y Or Windows.Forms.BoundsSpecified.X)

    End Sub

    ''' <summary>
    ''' Same whole-row fit as Resize_Renamed, but uses Picture1's current top as the bottom limit
    ''' and the row header height for the count. DoEvents lets the new size paint at once.
    ''' </summary>
    Public Sub SpdResize()
        Dim sprHeight As Integer
        Dim frmHeight, restRowCount As Integer
        'spread（レコード表示部）の高さを計算
        frmHeight = Picture1.Top

        sprHeight = frmHeight - spdTable.Top

        '表示可能なレコード数計算
        restRowCount = CInt(Int(sprHeight / spdTable_Sheet1.RowHeader.Rows(0).Height))

        '表示レコード数がテーブル内の全レコード数を超えた場合の処理
        If (restRowCount > spdTable_Sheet1.RowCount) Then
            restRowCount = spdTable_Sheet1.RowCount
        End If

        '表示行数が現在行数からの表示可能行を超えたとき
        If (restRowCount + spdTable.GetViewportTopRow(0) > spdTable_Sheet1.RowCount) Then
            spdTable.SetViewportTopRow(0, spdTable_Sheet1.RowCount - restRowCount)
        End If

        spdTable.Height = spdTable_Sheet1.ColumnHeader.Rows(0).Height + (spdTable_Sheet1.Rows(0).Height * (restRowCount)) + 2

        System.Windows.Forms.Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Builds Keh from the KEISANREC2 records counted by rs. For example, fixture, fixture, hood
    ''' becomes fixture, fixture, total, hood, with KIGU 2 and SFSU 1. MaxKiguRec is not set here.
    ''' </summary>
    Private Sub SETDAT6(ByRef SFSU As Short, ByRef KIGU As Short)
        '**********************************************************************************
        '       関数名  :       Sub     SETDAT6()
        '
        '       機能    :       配列群の設定
        '
        '       返り値  :       なし
        '
        '       機能説明        SET KEISANDAT6
        '       備考    :       97/09/05 フード等のとき，ID 等を入れるよう修正 1602-
        '**********************************************************************************

        Dim i, j As Short
        Dim hoodR As typAcv.VclRec

        hoodR.DAT1 = ""
        hoodR.RecATR = 3 '
        ' Resets all 130 records so rows left over from a previous room read as empty.
        AceVSub3.Init_VCL_DATA(Keh, 130)

        j = 0
        KIGU = 0 '燃焼器具数を初期化
        SFSU = 0 '(OFF中)を初期化
        For i = 1 To rs

            If KEISANREC2(i).RecATR = 1 Then
                ' データがある
                j = j + 1
                Keh(j) = KEISANREC2(i)
                KIGU = KIGU + 1

            ElseIf (KEISANREC2(i).RecATR = 2) Then
                j = j + 1
                Keh(j) = hoodR
                j = j + 1
                Keh(j) = KEISANREC2(i)
                SFSU = SFSU + 1
            End If
        Next i

        ' Room values are copied into wkRoomRec, so edits on this form reach RoomRec_Renamed only
        ' through TURN6.
        wkRoomRec.VRM.Syubetu = RoomRec_Renamed.VRM.Syubetu
        wkRoomRec.VRM.EXKeisan = RoomRec_Renamed.VRM.EXKeisan
        wkRoomRec.VRM.EXKettei = RoomRec_Renamed.VRM.EXKettei
        wkRoomRec.VRM.SAKeisan = RoomRec_Renamed.VRM.SAKeisan
        wkRoomRec.VRM.SAKettei = RoomRec_Renamed.VRM.SAKettei
        wkRoomRec.VRM.Kaisu = RoomRec_Renamed.VRM.Kaisu
        wkRoomRec.ROOM = RoomRec_Renamed.ROOM
        wkRoomRec.ACN = RoomRec_Renamed.ACN
        wkRoomRec.ACV(0) = RoomRec_Renamed.ACV(0)
        wkRoomRec.ACV(1) = RoomRec_Renamed.ACV(1)
    End Sub


    ''' <summary>
    ''' Reverses SETDAT6. Fixture rows with a non-blank name and hood rows are packed back into
    ''' KEISANREC2, while total and empty rows are dropped. rs is set to the kept count.
    ''' </summary>
    Private Sub TURN6(ByRef R As typAcr.RoomConditionRec, ByRef Keh() As typAcv.VclRec, ByRef MaxKiguRec As Short, ByRef RoomRec As typAcr.RoomConditionRec)
        '**********************************************************************************
        '       関数名  :       Sub     TURN()

        Dim i, j As Short
        j = 0
        i = 1

        Do
            '燃焼器具、機器のフードを計算用配列へ戻す
            If (Keh(i).RecATR = 1 And Trim(Keh(i).DAT1) <> "") Or Keh(i).RecATR = 2 Then
                j = j + 1

                KEISANREC2(j) = Keh(i)
            End If
            i = i + 1
        Loop Until i > 130
        rs = j
        '<<排気風量>>******************************
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            RoomRec.VRM.EXKeisan = wkRoomRec.VRM.EXKeisan
            RoomRec.VRM.EXKettei = wkRoomRec.VRM.EXKettei
        Else
            RoomRec.VRM.EXKeisan = 0
            RoomRec.VRM.EXKettei = 0
        End If
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            RoomRec.VRM.SAKeisan = wkRoomRec.VRM.SAKeisan
            RoomRec.VRM.SAKettei = wkRoomRec.VRM.SAKettei
        Else
            RoomRec.VRM.SAKeisan = 0
            RoomRec.VRM.SAKettei = 0
        End If
        RoomRec.VRM.Kaisu = wkRoomRec.VRM.Kaisu
        RoomRec.ROOM = wkRoomRec.ROOM
        RoomRec.ACN = wkRoomRec.ACN
        RoomRec.ACV(0) = wkRoomRec.ACV(0)
        RoomRec.ACV(1) = wkRoomRec.ACV(1)

    End Sub
End Class
