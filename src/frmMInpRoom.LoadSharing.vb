' Shows a room's stored data in spreadsheet grids and splits a room's loads among zones by floor
' area and by shared-use percentages. DispRoomData and Editzone_Disp2 only write formatted values
' into cells. FukaBuntan works in place on the matrices passed by reference: rows 1 to 12 are load
' items, columns 1 to MaxG are zones, column 1 takes the remainder, and column 6 is rebuilt as the
' sum of columns 1 to MaxG. Rows 5 and 6 are always derived: row 5 is the largest of the pairs 1+7
' to 4+10, and row 6 is 11+12. In the max-load keys FukaBuntan jumps back to its start while the
' dominant pair keeps changing.
Partial Friend Class frmMInpRoom
    Inherits System.Windows.Forms.Form

#Region "フィールド定義"

#End Region

#Region "フォーム表示処理"
    '****************************************************************
    '*  処理概要   :部屋データを画面に表示する                             *
    '*  戻り値     :なし                                                *
    '****************************************************************
#Region "部屋データセット処理"
    '****************************************************************
    '*  処理概要:部屋データを画面に表示する                                *
    '*  戻り値  :なし                                                   *
    '****************************************************************
    Private Sub DispRoomData()
        ' FrmActivateFlag is cleared before any grid cell is written and set back to 1 only after
        ' all three rows are filled.
        AppMain.GBLDebugTrace.ZZEnt("DispRoomData")
        Dim w_string As String '文字列型の変数
        'フォームのアクティベートを止める
        FrmActivateFlag = 0
        '部屋データの表示
        w_string = RTrim(ROOMDATA.ROOM.Kai) & vbTab
        w_string = w_string & RTrim(ROOMDATA.ROOM.Kigou) & vbTab
        w_string = w_string & RTrim(ROOMDATA.ROOM.Meisyou) & vbTab
        w_string = w_string & strform(ROOMDATA.ROOM.MENSEKI, 6, 1) & vbTab
        w_string = w_string & strform(ROOMDATA.ROOM.TAKASA, 5, 2) & vbTab
        ' Youseki is formatted with Strf and then trimmed, unlike the other numeric fields,
        ' because it is the last field of the row.
        w_string = w_string & Trim(Strf(ROOMDATA.ROOM.Youseki, 8, 1))
        ' The single tab-separated string fills six columns of row 0, in this order: Kai, Kigou,
        ' Meisyou, MENSEKI, TAKASA, Youseki.
        AppUtilForDotNet.setSPDClip(spdMRoom_Sheet1, 0, 0, 1, 6, w_string)

        ' Cells 3 to 5 of row 0 (MENSEKI, TAKASA, Youseki) get a fixed background colour, given as
        ' an OLE colour value.
        spdMRoom_Sheet1.Cells(0, 3, 0, 5).BackColor = ColorTranslator.FromOle(&H80FFFF)

        '室内空調条件の表示
        w_string = strform(ROOMDATA.RoomIn.RSDB, 5, 1) & vbTab
        w_string = w_string & strform(ROOMDATA.RoomIn.RSRH, 5, 0) & vbTab
        w_string = w_string & strform(ROOMDATA.RoomIn.rsh, 6, 1) & vbTab
        w_string = w_string & strform(ROOMDATA.RoomIn.RSX, 6, 4)
        ' Row 0 of spdInpSitsnai takes the four RS values (RSDB, RSRH, rsh, RSX); row 1 below
        ' takes the matching RW values in the same order.
        AppUtilForDotNet.setSPDClip(spdInpSitsnai_Sheet1, 0, 0, 1, 4, w_string)

        '室内空調条件の表示
        w_string = strform(ROOMDATA.RoomIn.RWDB, 5, 1) & vbTab
        w_string = w_string & strform(ROOMDATA.RoomIn.RWRH, 5, 0) & vbTab
        w_string = w_string & strform(ROOMDATA.RoomIn.rwh, 6, 1) & vbTab
        w_string = w_string & strform(ROOMDATA.RoomIn.RWX, 6, 4)
        AppUtilForDotNet.setSPDClip(spdInpSitsnai_Sheet1, 1, 0, 1, 4, w_string)

        'フォームのアクティベートを動作する
        FrmActivateFlag = 1
        AppMain.GBLDebugTrace.ZZExit("DispRoomData")
    End Sub
#End Region

#End Region

#Region "負荷分担処理関連"
    '****************************************************************
    '*  処理概要: 負荷分担処理                                     *
    '*  戻り値  : なし                             *
    '****************************************************************
    Private Sub FukaBuntan(ByRef a_Rkey As Short, ByRef MaxG As Short, ByRef ig1 As Short, ByRef ig2 As Short, ByRef grp3dt(,) As Single, ByRef grp4dt(,) As Short, ByRef qm(,) As Integer, ByRef Zone() As typAcz.ZoneInfRec, ByRef Area As Single, ByRef qmo(,) As Integer, ByRef qmg(,) As Integer)
        ' qm1 keeps zone 1's remainder for each item in Single precision, without rounding, so the
        ' final zone-1 value is rounded only once.
        Dim qm1(12) As Single
        Dim j As Short
        Dim k As Short
        Dim l As Short
        AppMain.GBLDebugTrace.ZZEnt("FukaBuntan")
' This is the restart point for the dominant-pair check at the end. pos is reset to 0 on each pass
' because its declaration has an initializer.
ST:
        If ig1 < 1 Then ig1 = 1
        Dim pos As Short = 0
        Dim neck As Short
        Dim neckno As Integer
        Dim shareno As Integer
        Dim mensek1 As Single
        Dim mensek2 As Single
        Dim mensek3 As Integer
        Dim cnt100 As Short

        Dim sumQMO As Integer
        Dim sumQM As Integer
        Dim qmosum As Integer
        Dim qmh As Integer
        ' qmh saves the incoming target of cell (ig1, ig2) so it can be restored before a restart.
        qmh = qm(ig1, ig2)

        '---------------------------------------------------------------------------------------
        '       2013/01　計算負荷のあふれ分の処理の変更　(スポット温湿度の場合はそのままとする）スポットの場合は変更無し

        '***********************
        '   最大負荷（冷房、暖房）すべての場合
        '***********************
        If (a_Rkey = 33) Or (a_Rkey = 35) Or (a_Rkey = 36) Then

            ' neckno is the zone's area share of zone 1's original load, rounded. For example,
            ' qmo(ig1,1)=2000 with 25 of Area 100 gives 500.
            neckno = CType(Round.AROUND(qmo(ig1, 1) * grp3dt(1, ig2) / Area, 1), Integer)


            mensek3 = qmg(ig1, ig2)
            sumQMO = qmo(ig1, ig2)

            neck = ig1

            '熱源負荷群見る
            If ig1 = 5 Then
                ' For the heat-source row (ig1 = 5), the pair k/k+6 (k from 1 to 4) with the
                ' largest sum in zone ig2 becomes neck, and ties keep the lower k. Row 5 of qmo
                ' and qmg is then overwritten with that pair's sums.
                sumQM = qm(1, ig2) + qm(7, ig2)
                neck = 1
                For j = 2 To 4
                    If sumQM < qm(j, ig2) + qm(j + 6, ig2) Then
                        sumQM = qm(j, ig2) + qm(j + 6, ig2)
                        neck = j
                    End If
                Next j
                qmo(5, 1) = qmo(neck, 1) + qmo(neck + 6, 1)
                neckno = CType(Round.AROUND(CType(qmo(neck, 1) + qmo(neck + 6, 1), Single) * grp3dt(1, ig2) / Area, 1), Integer)
                qmg(5, ig2) = qmg(neck, ig2) + qmg(neck + 6, ig2)
                mensek3 = qmg(neck, ig2) + qmg(neck + 6, ig2)
                qmo(5, ig2) = qmo(neck, ig2) + qmo(neck + 6, ig2)
                sumQMO = qmo(neck, ig2) + qmo(neck + 6, ig2)

            End If

            '計算対象負荷群での合計
            For j = 1 To 5
                ' Adds the original load of each zone from 1 to 5 whose UseNo equals grp4dt(1,
                ' ig2). For key 35, any such match presets pos to 2.
                If Zone(j).UseNo = grp4dt(1, ig2) Then
                    If ig1 = 5 Then                      '熱源分割の時は２つの値の合計とする
                        sumQMO = sumQMO + qmo(neck, j) + qmo(neck + 6, j)
                        If a_Rkey = 35 Then pos = 2
                    Else
                        sumQMO = sumQMO + qmo(neck, j)
                        If a_Rkey = 35 Then pos = 2
                    End If
                End If
            Next

            '面積は100%を基準にあふれ分の処理を実行
            shareno = CType(Round.AROUND(CType(sumQMO, Single) * Zone(ig2).PRShare / 100, 1), Integer)

            ' Key 36 always ends with pos 1. The "If pos = 0" branches below therefore change pos
            ' only for key 33, or for key 35 with no matching zone.
            If a_Rkey = 36 Then pos = 1

            '面積未定のとき
            If grp3dt(1, ig2) = 0 Then
                '過不足の記録
                If qm(ig1, ig2) = shareno + mensek3 Then
                    If pos = 0 Then
                        '過不足なし
                        pos = 0
                    End If
                ElseIf qm(ig1, ig2) = CType(sumQMO + mensek3, Integer) Then
                    '過剰分記録
                    If pos = 0 Then pos = 1
                    ' Equal to the full sum: the zone and every zone from 2 to 5 sharing its
                    ' target go to 100%, UseNo 90 marks full use, and no area is added.
                    Zone(ig2).PRShare = 100
                    For k = 2 To 5
                        '使用先に制御％を入れる
                        If grp4dt(1, ig2) = Zone(k).UseNo Then Zone(k).PRShare = 100
                    Next
                    Zone(ig2).UseNo = 90
                    grp3dt(1, ig2) = 0
                ElseIf qm(ig1, ig2) > CType(sumQMO + mensek3, Integer) Then
                    '過剰分
                    If pos = 0 Then pos = 2

                    Zone(ig2).PRShare = 100
                    For k = 2 To 5
                        '使用先に制御％を入れる
                        If grp4dt(1, ig2) = Zone(k).UseNo Then Zone(k).PRShare = 100
                    Next
                    '使用を最大にて処理
                    Zone(ig2).UseNo = 90
                    ' The excess is turned into area in proportion to zone 1's original load. For
                    ' example, qm 1500, sumQMO 800, mensek3 200, qmo(ig1,1) 2000 and Area 100 give
                    ' an excess of 500 and an area of 25.
                    mensek3 = qm(ig1, ig2) - (sumQMO + mensek3)
                    grp3dt(1, ig2) = Area * CType(mensek3, Single) / qmo(ig1, 1)
                ElseIf qm(ig1, ig2) < CType(sumQMO + mensek3, Integer) Then
                    '不足分
                    If pos = 0 Then pos = 3
                    grp3dt(1, ig2) = 0

                    '制御比例設定
                    mensek1 = CSng((qm(ig1, ig2) - mensek3) / sumQMO * 100)
                    mensek2 = qm(ig1, ig2)

                End If
            Else
                '面積設定済のとき
                If qm(ig1, ig2) = (sumQMO + neckno + mensek3) Then
                    '過不足なし
                    If pos = 0 Then pos = 0
                ElseIf qm(ig1, ig2) > (sumQMO + neckno + mensek3) Then
                    '過剰分
                    If pos = 0 Then pos = 2

                    '使用を最大にて処理
                    Zone(ig2).PRShare = 100
                    Zone(ig2).UseNo = 90
                    ' The excess is measured without neckno, so the earlier area is replaced by a
                    ' freshly computed one.
                    mensek3 = qm(ig1, ig2) - (sumQMO + mensek3)
                    grp3dt(1, ig2) = Area * CType(mensek3, Single) / qmo(ig1, 1)
                ElseIf qm(ig1, ig2) < (sumQMO + neckno + mensek3) Then
                    '不足分
                    If qm(ig1, ig2) = (sumQMO + mensek3) Then
                        '面積設定済みで追加面積無いケース
                        If pos = 0 Then pos = 1

                        '使用を最大にて処理
                        Zone(ig2).PRShare = 100
                        Zone(ig2).UseNo = 90
                        '面積はゼロ
                        grp3dt(1, ig2) = 0
                    ElseIf qm(ig1, ig2) < (sumQMO + mensek3) Then
                        '不足
                        If pos = 0 Then pos = 4

                        Zone(ig2).PRShare = 100
                        '使用を最大にて処理
                        Zone(ig2).UseNo = 90
                        grp3dt(1, ig2) = 0

                        ' The percentage is computed as in the no-area case, but the zone is still
                        ' marked full use; the shortage step further down then overwrites PRShare
                        ' with mensek1.
                        mensek1 = CSng((qm(ig1, ig2) - mensek3) / sumQMO * 100)
                        mensek2 = qm(ig1, ig2)
                    Else
                        '過剰分
                        If pos = 0 Then pos = 2
                        Zone(ig2).PRShare = 100
                        Zone(ig2).UseNo = 90
                        mensek3 = qm(ig1, ig2) - (sumQMO + mensek3)
                        grp3dt(1, ig2) = Area * CType(mensek3, Single) / qmo(ig1, 1)
                    End If
                End If
            End If
        End If
        '---------------------------------------------------------------------------------------


        '***********************
        '   通常処理（一定面積処理の時）
        '***********************
        If (a_Rkey = 11) Or (a_Rkey = 31) Or (a_Rkey = 32) Or (pos = 1) Or (pos = 2) Or (pos = 4) Then
            ' Runs for keys 11, 31 and 32, and after the max-load check for pos 1, 2 or 4. Column
            ' 1 is rebuilt from qmo, so its incoming values are discarded.
            For j = 1 To 12
                '元の負荷からコピー
                qm(j, 1) = qmo(j, 1)
                qm1(j) = qm(j, 1)
            Next j
            ' Zone 1 starts with the whole Area and loses the area of every zone from 2 to MaxG
            ' that has one, so it ends with the unassigned remainder.
            grp3dt(1, 1) = Area
            For j = 1 To MaxG
                '外気面積の設定
                Zone(j).OAShare = grp3dt(2, j)
            Next

            '実面積で使用があるゾーン（i=2から）
            For j = 2 To MaxG
                '面積使用がある場合

                If grp3dt(1, j) > 0 Then
                    ' A zone with its own area is forced to full use, together with zones 2 to 5
                    ' that share its use target.
                    grp3dt(1, 1) = grp3dt(1, 1) - grp3dt(1, j)
                    Zone(j).PRShare = 100
                    Zone(j).UseNo = 90
                    For k = 2 To 5
                        '使用先に制御％を入れる
                        If grp4dt(1, j) = Zone(k).UseNo Then Zone(k).PRShare = 100
                    Next
                End If
                'Zone側負荷
                For k = 1 To 12
                    ' Rows 5 and 6 are skipped here and derived after the item loop.
                    If k <> 5 And k <> 6 Then
                        '面積割
                        neckno = CType(Round.AROUND(qmo(k, 1) * grp3dt(1, j) / Area, 1), Integer)
                        qm(k, 1) = qm(k, 1) - neckno
                        qm1(k) = qm1(k) - (qmo(k, 1) * grp3dt(1, j) / Area)

                        'あまりの調整
                        If qm(k, 1) = -1 Then
                            qm(k, 1) = 0
                            neckno = neckno - 1
                        End If
                        '使用先の負荷計算
                        qmosum = 0
                        ' Shared load is added only when UseNo is below 1 or at least 90. It is
                        ' the zone's own original load plus that of matching zones 2 to 5, scaled
                        ' by PRShare. For example, 400 + 200 at 50% gives 300.
                        If (Zone(j).UseNo < 1) Or (Zone(j).UseNo >= 90) Then
                            qmosum = qmo(k, j)

                            For l = 2 To 5

                                '重複負荷
                                If Zone(l).UseNo = grp4dt(1, j) Then
                                    qmosum = qmosum + qmo(k, l)
                                End If
                            Next
                            qmosum = CType(Round.AROUND(qmosum * Zone(j).PRShare / 100, 1), Integer)
                        End If

                        mensek3 = qmg(k, j)
                        ' Zone load = rounded area share + scaled shared load + the qmg fixed
                        ' part.
                        qm(k, j) = neckno + qmosum + mensek3
                    End If
                Next k

                '熱源分割
                neckno = qm(1, j) + qm(7, j)
                For k = 2 To 4
                    If neckno < qm(k, j) + qm(k + 6, j) Then
                        neckno = qm(k, j) + qm(k + 6, j)
                    End If
                Next k

                qm(5, j) = CType(neckno, Integer)
                qm(6, j) = qm(11, j) + qm(12, j)

            Next
            For k = 1 To 12

                ' Zone 1 is reset from the unrounded remainder. For rows 5 and 6 this is just
                ' qmo's value, which is overwritten below.
                qm(k, 1) = Round.DROUND(qm1(k), 1)
                If k <> 5 And k <> 6 Then
                    qmosum = 0
                    For j = 2 To 5
                        '面積割
                        neckno = CType(Round.AROUND(qmo(k, 1) * grp3dt(1, j) / Area, 1), Integer)
                        mensek3 = qmg(k, j)
                        ' For zones 2 to 5, qmosum collects the part of each zone's original load
                        ' that its new value (minus qmg and area share) does not cover. That part
                        ' is returned to zone 1.
                        qmosum = qmosum + (qmo(k, j) - (qm(k, j) - mensek3 - neckno))
                    Next

                    mensek3 = qmg(k, 1)
                    ' A zone-1 area under 1e-6 counts as none, so zone 1 keeps only qmg and
                    ' qmosum.
                    If grp3dt(1, 1) < 0.000001 Then
                        grp3dt(1, 1) = 0
                        qm(k, 1) = 0
                    End If
                    '一定空調全てなら
                    cnt100 = 0
                    For j = 2 To MaxG
                        If Zone(j).PRShare = 100 Then
                            cnt100 = cnt100 + 1
                        End If
                    Next
                    '一定空調が全ての時,余りを外す(裏面積がでない様に）
                    If cnt100 = (MaxG - 1) Then
                        qmosum = 0
                    End If
                    qm(k, 1) = qm(k, 1) + mensek3 + qmosum
                End If
            Next k
            '熱源分割
            neckno = qm(1, 1) + qm(7, 1)
            For k = 2 To 4
                If neckno < qm(k, 1) + qm(k + 6, 1) Then
                    neckno = qm(k, 1) + qm(k + 6, 1)
                End If
            Next k

            qm(5, 1) = CType(neckno, Integer)
            qm(6, 1) = qm(11, 1) + qm(12, 1)

            ' Column 6 is rebuilt as the per-item total over columns 1 to MaxG.
            For k = 1 To 12
                qm(k, 6) = 0
                For j = 1 To MaxG
                    qm(k, 6) = qm(k, 6) + qm(k, j)
                Next
            Next

        End If
        '*****************
        'あふれ分の処理
        '
        '   不足分のとき
        If (pos = 3) Or (pos = 4) Then
            ' For a shortage, mensek1 becomes the percentage of zone ig2 and of zones 2 to 5
            ' sharing its target.
            Zone(ig2).PRShare = mensek1
            For k = 2 To 5
                If grp4dt(1, ig2) = Zone(k).UseNo Then
                    Zone(k).PRShare = mensek1
                End If
            Next

            ' The target cell gets the kept target. The other items are then rescaled to the new
            ' percentage.
            qm(ig1, ig2) = CType(Round.AROUND(mensek2, 1), Integer)
            For k = 1 To 12
                If k <> ig1 Then
                    If k <> 5 And k <> 6 Then
                        mensek3 = qmg(k, ig2)
                        qm(k, ig2) = qmo(k, ig2)
                        For j = 1 To 5
                            '重複負荷
                            If Zone(j).UseNo = grp4dt(1, ig2) Then
                                mensek3 = mensek3 + qmg(k, j)
                                qm(k, ig2) = qm(k, ig2) + qmo(k, j)
                            End If
                        Next
                        ' Each other item is the summed original loads of the zone and its
                        ' matching zones, scaled and rounded with DROUND, plus their qmg parts.
                        qm(k, ig2) = CType(Round.DROUND(qm(k, ig2) * Zone(ig2).PRShare / 100.0, 1) + mensek3, Integer)
                    End If
                End If
            Next k
            '熱源分割
            neckno = qm(1, ig2) + qm(7, ig2)
            For k = 2 To 4
                If neckno < qm(k, ig2) + qm(k + 6, ig2) Then
                    neckno = qm(k, ig2) + qm(k + 6, ig2)
                End If
            Next k

            qm(5, ig2) = CType(neckno, Integer)
            qm(6, ig2) = qm(11, ig2) + qm(12, ig2)

            For k = 1 To 12

                ' Zone 1 becomes column 6 minus zones 2 to MaxG. The earlier totals therefore stay
                ' fixed, and zone 1 absorbs the change.
                qm(k, 1) = qm(k, 6)
                If k <> 5 And k <> 6 Then
                    For j = 2 To MaxG
                        qm(k, 1) = qm(k, 1) - qm(k, j)
                    Next
                End If
            Next k
            '熱源分割
            neckno = qm(1, 1) + qm(7, 1)
            For k = 2 To 4
                If neckno < qm(k, 1) + qm(k + 6, 1) Then
                    neckno = qm(k, 1) + qm(k + 6, 1)
                End If
            Next k

            qm(5, 1) = CType(neckno, Integer)
            qm(6, 1) = qm(11, 1) + qm(12, 1)
        End If
        ' Totals are refreshed after any redistribution, so column 6 matches the final zone
        ' values.
        For k = 1 To 12
            qm(k, 6) = 0
            For j = 1 To MaxG
                qm(k, 6) = qm(k, 6) + qm(k, j)
            Next j
        Next k
        '-------------------------------------------------------
        '
        ' 負荷分割時の日陰ゾーンの最大負荷には重複が乗って計画されてしまう。
        ' このため日陰ゾーンの重複を無くする。
        '
        '------------------------------------------------------------------------------
        If ((a_Rkey = 33) Or (a_Rkey = 35) Or (a_Rkey = 36)) Then
            '引数が最大負荷（冷房、暖房)計算の時だけが対象
            Dim indx As Short = ig1
            ' For the heat-source row, the dominant pair is found again on the redistributed
            ' values, with ties keeping the lower index.
            If ig1 = 5 Then
                sumQM = qm(1, ig2) + qm(7, ig2)
                indx = 1
                For indx1 As Short = 2 To 4
                    If sumQM < qm(indx1, ig2) + qm(indx1 + 6, ig2) Then
                        sumQM = qm(indx1, ig2) + qm(indx1 + 6, ig2)
                        indx = indx1
                    End If
                Next
            End If

            ' If the pair differs from neck, qmg row 5 is set from the new pair, the target is
            ' restored to qmh, and the split is redone. For ig1 other than 5, indx equals neck, so
            ' no restart happens.
            If neck <> indx Then
                qmg(5, ig2) = qmg(indx, ig2) + qmg(indx + 6, ig2)    '熱源負荷調整
                qm(ig1, ig2) = qmh
                GoTo ST
            End If
        End If

        AppMain.GBLDebugTrace.ZZExit("FukaBuntan")
    End Sub

#End Region
    '********************************************************************************
    '*      処理概要: 部屋情報の表示
    '*      戻り値  : なし
    '********************************************************************************
    Private Sub Editzone_Disp2(ByRef grp1dt() As Single)
        AppMain.GBLDebugTrace.ZZEnt("Editzone_Disp2")

        ' Only items 3 and 4 of grp1dt are read; they go to rows 0 and 1 of the first column.
        vaSpread1_Sheet1.Cells(0, 0).Text = strform(grp1dt(3), 5, 1)
        vaSpread1_Sheet1.Cells(1, 0).Text = strform(grp1dt(4), 5, 1)
        AppMain.GBLDebugTrace.ZZExit("Editzone_Disp2")
    End Sub

#Region "部文字白"
    '************************************************
    '*  処理概要:明細の背景色を初期化                  *
    '************************************************
    Private Sub Init_spdFCUDetails()
        ' Rows 0 to 3 of every column get the system Control background colour, with the change
        ' placed between SuspendLayout and ResumeLayout.
        spdFCUDetails.SuspendLayout()
        spdFCUDetails_Sheet1.Cells(0, 0, 3, spdFCUDetails_Sheet1.ColumnCount - 1).BackColor = System.Drawing.SystemColors.Control
        spdFCUDetails.ResumeLayout()
    End Sub
#End Region
End Class
