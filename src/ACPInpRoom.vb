''' <summary>
''' Drives room-by-room editing and load aggregation for package and multi air-conditioner units
''' (ACP and ACPM records). ACP_InpRoom or ACPM_InpRoom clears the module-level records, sets itype
''' and opens the room-selection screen. SelectedRoomACP or SelectedRoomACPM then loads the chosen
''' room and its unit records, runs the AceMInpRoom dialog, recomputes loads and writes room and
''' unit records back. AceMPac sums loads over every selected room through Getqmqh and hands the
''' result to MPacSui or MPacHp; ExitAceMPac reads the dialog's end status and writes the ACP
''' records. ROOMDATA, ROOMZONE, ACPDATA, ACPMDATA, itype and the record/houi arrays are shared by
''' all of these, so the setup routine must run before the others.
''' </summary>
Module ACPInpRoom
    ''' <summary>
    ''' Room record being edited. SelectedRoomACP and SelectedRoomACPM load it with a mode 11 read,
    ''' hand it to the AceMInpRoom dialog and write it back with a mode 12 read/write call; AceMPac
    ''' also passes it to SetACP_RoomData.
    ''' </summary>
    Dim ROOMDATA As typAcr.RoomConditionRec
    Dim ROOMZONE As typAcz.RoomZoneRec
    ''' <summary>
    ''' Room record key used with ACPRecGet. The ACP path sets it to 0 when itype is 3; otherwise it
    ''' is the selected room's RecNo.
    ''' </summary>
    Dim RoomRecNo As Short
    ''' <summary>
    ''' Elements 1 to 5 are used: element 1 is always 0 and elements 2 to 5 take FCU1 to FCU4, or -1
    ''' each when itype is 3. Element 0 is never set here.
    ''' </summary>
    Dim RoomHoui(5) As Short
    ''' <summary>
    ''' Elements 1 to 4 are copied from RoomIn RSDB, RSWB, RWDB and RWWB in that order before each
    ''' IinitACPDATA or IinitACPDATAMT call.
    ''' </summary>
    Dim WBDB(4) As Single
    '
    Dim itype As Short
    ''' <summary>
    ''' ACPDATA slots 1 to 5 and ACPMDATA slots 1 to 6 are used. Slot n+1 pairs with zone n of
    ''' ROOMZONE; ACPMDATA slot 6 is handled separately as the GU unit.
    ''' </summary>
    Dim ACPDATA(5) As typAcp.ACPInformRec
    Dim ACPMDATA(6) As typAcp.ACPMInformRec
    ''' <summary>
    ''' RecNo and houi are filled by ACPRecGet and ACPRead. ACPWrite later receives RecNo, so it
    ''' targets the same records that were read unless they are replaced by the S copies.
    ''' </summary>
    Dim RecNo(5) As Short
    Dim houi(5) As Short
    ''' <summary>
    ''' Records found under another system's DiscrimNo. When they are adopted, they are copied
    ''' element by element into RecNo/houi (or RecNoM/houiM) so that the later write goes to them.
    ''' </summary>
    Dim SRecNo(5) As Short
    Dim SHoui(5) As Short
    Dim SRecNoM(6) As Short
    Dim SHouiM(6) As Short
    Dim RecNoM(6) As Short
    Dim houiM(6) As Short
    ''' <summary>
    ''' Starts single-room ACP editing. It resets every shared record, then picks itype from the
    ''' Syukei code and opens the room-selection screen in that mode.
    ''' </summary>
    Public Sub ACP_InpRoom()
        'マルチ空調機設定
        StructInitialize()
        ' The hundreds digit of Syukei Mod 10000 decides the mode. For example, 30102 Mod 10000 is
        ' 102, and 102 \ 100 is 1, which gives itype 3. For 30202, 202 \ 100 is 2, which gives
        ' itype 4.
        If (GBL_KEITOU.Syukei Mod 10000) \ 100 = 1 Then
            itype = 3
        Else
            itype = 4
        End If
        Call SelRoomSub.SelRoomShow(itype)
    End Sub
    ''' <summary>
    ''' Same as ACP_InpRoom, but always uses itype 5, which SelectedRoomACPM relies on for the multi
    ''' path.
    ''' </summary>
    Public Sub ACPM_InpRoom()
        StructInitialize()
        itype = 5
        Call SelRoomSub.SelRoomShow(itype)
    End Sub
    ''' <summary>
    ''' Returns 0 on success or the first negative status from ACPRead or Getqmqh. Only unit slot 1
    ''' is loaded and recalculated before control passes to the MPac routine that matches the unit
    ''' type.
    ''' </summary>
    Public Function AceMPac() As Short
        Dim ret As Short
        Dim wRet As Short
        '
        AceMPac = 0
        GBLDebugTrace.ZZEnt("AceMPac")
        '
        ' マルチACP空調機選択
        ACPDATA(1).DiscrimNo = GBL_KEITOU.DiscrimNo
        ACPDATA(1).RoomRecNo = 0
        ACPDATA(1).houi = 0
        For wRet = 2 To 5
            ACPDATA(wRet).DiscrimNo = -1
            ACPDATA(wRet).RoomRecNo = -1
            ACPDATA(wRet).houi = -1
        Next
        ret = AceMPDsp.ACPRead(ACPDATA, RecNo, houi)
        If ret < 0 Then
            AceMPac = ret                                   '戻り値設定
        Else
            ' ACPNum is shared with other modules and fixes the slot index used by Getqmqh and by
            ' AcpAryNo below.
            ACPNum = 1
            ' ACP新規作成
            If GBL_KEITOU.SenteiFlag = 0 Then
                ACPDATA(ACPNum).Plan.hour = -1
            End If
            ' Getqmqh updates ACPDATA(1).Plan in place (loads, peak hour, Hc, hh, Gs and possibly
            ' the machine). On error, the routine exits before any MPac routine runs.
            ret = Getqmqh(ACPDATA(ACPNum))
            If ret < 0 Then
                AceMPac = ret                               '戻り値設定
                GBLDebugTrace.ZZExit("AceMPac " & CStr(AceMPac))
                Exit Function
            End If
            '
            AcpAryNo = ACPNum
            AcType = 2                                          '空調機サブ(戻り)
            ' マルチマンション用ompac呼び出し
            Select Case ACPDATA(1).Syurui
                Case Is = 1
                    SetACP_RoomData(ROOMDATA, ROOMZONE, ACPDATA)
                    MPacSui()
                Case 2, 3, 4 'HP,空冷HP,GHP
                    SetACP_RoomData(ROOMDATA, ROOMZONE, ACPDATA)
                    MPacHp()
            End Select
        End If
        GBLDebugTrace.ZZExit("AceMPac " & CStr(AceMPac))
    End Function
    ''' <summary>
    ''' Called when the room dialog closes. An end status of 0 only redisplays the selection screen.
    ''' A status of 1 recalculates with GetQr in mode 3, writes ACP records and redisplays. Any
    ''' other status does nothing. The return value is nonzero only when GetQr or ACPWrite fails.
    ''' </summary>
    Public Function ExitAceMPac() As Short
        Dim RmDataNull As New typAcr.RoomConditionRec
        Dim RmZoneNull As New typAcz.RoomZoneRec

        Dim ret As Short
        Dim RetEnd As Short
        Dim wRet As Short
        '
        ExitAceMPac = 0
        GBLDebugTrace.ZZEnt("ExitAceMPac")
        '
        RmDataNull.Initialize()
        RmZoneNull.Initialize()
        RetEnd = AceMInpRoom.GetEndInpRoomStatus
        If RetEnd = 0 Then      ' 計算を行わない
            ret = 0
            '
            Call SelRoomSub.SelRoomShow(0)
            '
        ElseIf RetEnd = 1 Then  ' 計算を行う
            '
            AceMInpRoom.GetACP_RoomData(ROOMDATA, ROOMZONE, ACPDATA)
            ' 変更されてるか チェック
            wRet = 3
            wRet = AceMPDsp.GetQr(wRet, ACPDATA, RmDataNull, RmZoneNull)
            If wRet < 0 Then
                ExitAceMPac = wRet
            Else
                ' ACP書込み
                wRet = AceMPDsp.ACPWrite(ACPDATA, RecNo)
                If wRet < 0 Then
                    ExitAceMPac = wRet
                Else
                    ret = 1
                    '
                    Call SelRoomSub.SelRoomShow(0)
                    '
                End If
            End If
            '
        Else    ' つづける
            ret = -1                               ' 続ける
        End If
        '
        GBLDebugTrace.ZZExit("ExitAceMPac " & CStr(ExitAceMPac))
    End Function
    ''' <summary>
    ''' Aggregates the loads of every selected room (SelFlag 1) into one plan for ACPDATA. Each
    ''' room's outdoor-air loads are added per time slot, the cooling slot with the largest total is
    ''' chosen, and both totals are scaled by the plan factors. The machine master is searched only
    ''' when the resulting Hc or hh changed. Returns 0 or the first negative status from a room read
    ''' or SelectACP.
    ''' </summary>
    Private Function Getqmqh(ByRef ACPDATA As typAcp.ACPInformRec) As Short
        Dim room As typAcr.RoomConditionRec
        Dim zone As typAcz.RoomZoneRec
        Dim seldt As typAcps.ACPSelectDataRec
        Dim fs1, fs2, ret As Short
        Dim i, j As Short
        '
        Dim wQrc(5) As Integer
        Dim wQr As Integer
        Dim wQrh As Integer
        Dim wOA(2) As Integer
        Dim wQrm As Single
        Dim wQrhm As Double
        Dim wTH As Double
        Dim wQc As Double
        Dim wQh As Double
        Dim KijQc As Integer
        Dim keisankubun As Short
        '
        Dim rRet As Short
        Dim rRece As Short
        '
        Dim KijunOA As Short
        '
        Dim wShort As Short
        Dim wMaxQc As Integer
        Dim wMaxQrc, wMaxQrh As Double
        Dim ACPint As Short
        Dim bazero As Boolean
        Dim bhZero As Boolean
        Dim QA As Integer
        Dim X As Boolean
        Dim QA2 As Integer
        Dim wOAGs As Integer
        '
        Const cgcAcpCnt As Integer = 5
        Const cgcGCnt As Integer = 4
        Const cgcHit As Integer = 1
        '
        Getqmqh = 0
        GBLDebugTrace.ZZEnt("Getqmqh")
        '
        ' ｺﾐｺﾝ初期設定
        room.Initialize()
        zone.Initialize()
        seldt.Initialize()
        ' ﾊﾟｯｹｰｼﾞ機種

        keisankubun = ACPDATA.Syurui
        '基準OA算出
        rRece = SelRoomSub.RdWtRoom(2, 10, fs1, GBL_SELROOM(rRet).RecNo, room, zone)
        If rRece < 0 Then
            Getqmqh = rRece
            GoTo Getqmqh_Exit
        End If
        rRece = SelRoomSub.RdWtRoom(3, 10, fs2, GBL_SELROOM(rRet).RecNo, room, zone)
        If rRece < 0 Then
            Getqmqh = rRece
            FileClose(fs1)
            GoTo Getqmqh_Exit
        End If
        '
        For ACPint = 1 To cgcAcpCnt
            wQrc(ACPint) = 0
            For j = 1 To cgcGCnt
                gblAcps.GBL_qmOA(j, ACPint) = 0
                gblAcps.GBL_qmsyukei(j, ACPint) = 0
            Next
        Next

        wQc = 0
        wQh = 0
        KijQc = 0
        wOA(1) = 0
        wOA(2) = 0

        gblAcps.GBL_MaxQr = 0
        gblAcps.GBL_MaxQrh = 0
        wOAGs = 0

        ' For a plan not yet selected, the efficiencies are reset to outdoor conditions. Then the
        ' first selected room with a positive ZenkoritsuS or ZenkoritsuW supplies them to the
        ' whole plan; Exit For means later rooms are ignored.
        If GBL_KEITOU.SenteiFlag = 0 Then
            ACPDATA.Plan.KouritsuC = 0
            ACPDATA.Plan.KouritsuH = 0
            Call mInitZenKoritsu(ACPDATA.Plan)
            For i = 1 To GBL_SelRoomNum
                If GBL_SELROOM(i).SelFlag = cgcHit Then
                    rRece = SelRoomSub.RdWtRoom(2, 1, fs1, GBL_SELROOM(i).RecNo, room, zone)
                    If rRece >= 0 Then
                        If room.ACN.ZenkoritsuS > 0 Or room.ACN.ZenkoritsuW > 0 Then
                            Call mSetZenKoritsu(ACPDATA.Plan, room)
                            Exit For
                        End If
                    End If
                End If
            Next i
        End If

        ' Main accumulation pass. For each selected room, it reads the room from file 2 and its
        ' zone (by room.ZoneRecNo) from file 3, then adds that room's contribution to every
        ' running total.
        For i = 1 To GBL_SelRoomNum
            If GBL_SELROOM(i).SelFlag = cgcHit Then

                rRece = SelRoomSub.RdWtRoom(2, 1, fs1, GBL_SELROOM(i).RecNo, room, zone)
                If rRece < 0 Then
                    Getqmqh = rRece
                    FileClose(fs1)
                    FileClose(fs2)
                    GoTo Getqmqh_Exit
                End If
                rRece = SelRoomSub.RdWtRoom(3, 1, fs2, room.ZoneRecNo, room, zone)
                If rRece < 0 Then
                    Getqmqh = rRece
                    FileClose(fs1)
                    FileClose(fs2)
                    GoTo Getqmqh_Exit
                End If
                ' OA処理 個別空調機の外気有なし　20/04/23
                If room.VRM.FukaKouryo = 1 Then
                    If room.VRM.Syubetu = 1 Or room.VRM.Syubetu = 2 Then
                        wTH = room.VRM.SAKettei * 0.33
                        wQrm = wTH * (Gbl_OND.Gbl_Mech_PlanCondMan.soH(0) - room.RoomIn.rsh)
                        zone.qT.qcSH9 = zone.qT.qcSH9 + AROUND(wQrm)
                        wQrm = wTH * (Gbl_OND.Gbl_Mech_PlanCondMan.soH(1) - room.RoomIn.rsh)
                        zone.qT.qcSH12 = zone.qT.qcSH12 + AROUND(wQrm)
                        wQrm = wTH * (Gbl_OND.Gbl_Mech_PlanCondMan.soH(2) - room.RoomIn.rsh)
                        zone.qT.qcSH14 = zone.qT.qcSH14 + AROUND(wQrm)
                        wQrm = wTH * (Gbl_OND.Gbl_Mech_PlanCondMan.soH(3) - room.RoomIn.rsh)
                        zone.qT.qcSH16 = zone.qT.qcSH16 + AROUND(wQrm)
                        wQrm = wTH * (room.RoomIn.rwh - Gbl_OND.Gbl_Mech_PlanCondMan.woH)
                        zone.qT.qhSH = zone.qT.qhSH + AROUND(wQrm)
                    End If
                End If
                QA = room.ACN.OA
                ' OA処理
                If GBL_Bukken.GaikifukaFlag = 1 Then
                    wTH = QA * 0.33
                Else
                    wTH = QA / 3
                End If
                ' Calc 1, 2, 4 and 5 count as cooling, and Calc 1, 3, 4 and 6 count as heating, so
                ' 1 and 4 count for both. The cooling outdoor load uses hSAC for each slot, which
                ' holds the heat-exchanger supply values or the plain outdoor values depending on
                ' which efficiency routine ran.
                If room.ACN.Calc = 1 Or room.ACN.Calc = 2 Or room.ACN.Calc = 4 Or room.ACN.Calc = 5 Then
                    For j = 1 To cgcGCnt
                        ' OAの冷房外気負荷（送風量より引く＝冷房顕熱）
                        wQrm = wTH * (ACPDATA.Plan.hSAC(j - 1) - room.RoomIn.rsh)
                        wQrc(j) = wQrc(j) + AROUND(wQrm)
                    Next
                    wOA(1) = wOA(1) + QA
                End If
                '
                If room.ACN.Calc = 1 Or room.ACN.Calc = 3 Or room.ACN.Calc = 4 Or room.ACN.Calc = 6 Then
                    ' OAの暖房外気負荷（該当指標温度の定格暖房顕熱）
                    wQrm = wTH * (room.RoomIn.rwh - ACPDATA.Plan.hSAH)
                    wQrc(5) = wQrc(5) + AROUND(wQrm)
                    wOA(2) = wOA(2) + QA
                End If

                ' giGetQcTH returns this zone's maximum cooling load, and KijQc sums it across
                ' rooms into GBL_MaxQr.
                Call AceMPDsp.giGetQcTH(zone.qT, wMaxQc)
                KijQc = KijQc + wMaxQc
                wQrh = wQrh + zone.qT.qhSH + zone.qT.qhLH
                '集計系確認
                gblAcps.GBL_qmsyukei(1, 1) = gblAcps.GBL_qmsyukei(1, 1) + zone.qT.qcSH9 + zone.qT.qcLH9
                gblAcps.GBL_qmsyukei(2, 1) = gblAcps.GBL_qmsyukei(2, 1) + zone.qT.qcSH12 + zone.qT.qcLH12
                gblAcps.GBL_qmsyukei(3, 1) = gblAcps.GBL_qmsyukei(3, 1) + zone.qT.qcSH14 + zone.qT.qcLH14
                gblAcps.GBL_qmsyukei(4, 1) = gblAcps.GBL_qmsyukei(4, 1) + zone.qT.qcSH16 + zone.qT.qcLH16
                '
                If X = False Then
                    ACPDATA.Plan.GaikiHenko = room.ACN.GaikiHenko
                    ACPDATA.Plan.woX = room.ACN.woX
                    X = True
                End If
                With room.ACN
                    ' With GaikiHenko 1, infiltration goes to wOAGs and the FUUW part, reduced by
                    ' KOUW percent, goes to QA2. Otherwise both go to wOAGs and QA2 is reset to 0.
                    ' For example, SUKIFUUW 50, FUUW 200 and KOUW 30 give 200 × 0.7 = 140: the
                    ' split adds 50 and 140, and the combined branch adds 190.
                    If ACPDATA.Plan.GaikiHenko = 1 Then
                        ' スキマ風の入り込み
                        wOAGs = wOAGs + AROUND(.SUKIFUUW)
                        QA2 = QA2 + AROUND(.FUUW * (1 - (.KOUW / 100)))
                    Else
                        wOAGs = wOAGs + AROUND(.SUKIFUUW + .FUUW * (1 - (.KOUW / 100)))
                        QA2 = 0
                    End If
                End With
                ' 防音上のOA（♯インポ）
                If room.VRM.FukaKouryo = 1 Then
                    wOAGs = wOAGs + room.VRM.SAKettei
                End If
                '
                If room.ACN.Calc = 1 Or room.ACN.Calc = 2 Or room.ACN.Calc = 4 Or room.ACN.Calc = 5 Then
                    bazero = True
                End If
                If room.ACN.Calc = 1 Or room.ACN.Calc = 3 Or room.ACN.Calc = 4 Or room.ACN.Calc = 6 Then
                    bhZero = True
                End If

            End If
        Next i

        FileClose(fs1)                          '20/01/16
        FileClose(fs2)                          '20/01/16

        ' カウンターによる計算区分の設定
        If GBL_KEITOU.Syukei = 30102 Then
            ' まだ、項目を選んでいない場合は暖房優先のMPAC設定にする
            GBL_KEITOU.KeisanKubun = 2
        Else
            If (bazero = True) And (bhZero = False) Then
                GBL_KEITOU.KeisanKubun = 2 '(基本プランも変更されたのを反映する)
            ElseIf (bazero = False) And (bhZero = True) Then
                GBL_KEITOU.KeisanKubun = 3
            Else
                GBL_KEITOU.KeisanKubun = 1
            End If
        End If
        ACPDATA.Plan.KeisanKubun = GBL_KEITOU.KeisanKubun
        For j = 1 To cgcGCnt
            gblAcps.GBL_qmOA(j, 1) = wQrc(j)
        Next j
        ' wQrh becomes the room heating total plus the outdoor heating load. GBL_MaxQrh subtracts
        ' wQrc(5) again so that it holds the room part only.
        wQrh = wQrh + wQrc(5)

        ' The stored peak hour is kept only while the heating total is unchanged and a slot 1 to 4
        ' was already chosen. AceMPac sets hour to -1 when SenteiFlag is 0, which forces
        ' the search below. hour must stay within 1 to 4 because it indexes GBL_qmsyukei
        ' and wQrc.
        If ACPDATA.Plan.Qh = wQrh And ACPDATA.Plan.hour > 0 Then
            ' 暖房最大ならばその時刻で採用
            j = ACPDATA.Plan.hour

            ' 冷房集計
            wQr = gblAcps.GBL_qmsyukei(j, 1) + wQrc(j)
        Else
            ' // ｈが最大の時のｑｃ
            wQr = gblAcps.GBL_qmsyukei(1, 1) + wQrc(1)
            j = 1

            For rRet = 2 To cgcGCnt

                ' // 冷房集計
                If wQr < gblAcps.GBL_qmsyukei(rRet, 1) + wQrc(rRet) Then
                    wQr = gblAcps.GBL_qmsyukei(rRet, 1) + wQrc(rRet)
                    j = rRet
                End If
            Next rRet
            ACPDATA.Plan.hour = j
        End If
        gblAcps.GBL_MaxQr = KijQc
        gblAcps.GBL_MaxQrh = wQrh - wQrc(5)

        ' // 集計最大時の計算対象室OAと外気負荷
        ACPDATA.Plan.qm = wQr
        ACPDATA.Plan.Qh = wQrh

        ACPDATA.Plan.OA(0) = wOA(1)
        ACPDATA.Plan.OA(1) = wOA(2)

        ' // その他
        wQc = ACPDATA.Plan.qm * ACPDATA.Plan.cK4 * ACPDATA.Plan.cK5
        wMaxQrc = DROUND(wQc)
        wQh = ACPDATA.Plan.Qh * ACPDATA.Plan.hK4 * ACPDATA.Plan.hK5
        wQrhm = DROUND(wQh)
        wMaxQrc = RoundAce.RoundExtention(CInt(wMaxQrc), 1)
        wQrhm = RoundAce.RoundExtention(CInt(wQrhm), 1)
        wShort = 0

        ' Hc and hh are compared with the previous plan values. Only a change sets wShort
        ' and triggers a new master search, so unchanged loads keep the unit already selected.
        If ACPDATA.Plan.Hc <> wMaxQrc Then
            ACPDATA.Plan.Hc = CInt(wMaxQrc)
            wShort = 1
        End If
        If ACPDATA.Plan.hh <> wQrhm Then
            ACPDATA.Plan.hh = CInt(wQrhm)
            wShort = 1
        End If
        ACPDATA.Plan.OAforGS = wOAGs
        ACPDATA.Plan.OaforGs2 = QA2
        ' With kashituFlag 0, humidification uses gdGetKasitsuOA plus 1.2 × OaforGs2 × (xi - woX).
        ' Otherwise it uses 1.2 × OA(1) × (xi - gsGetKasitsuX) with no second term. Gs is the sum
        ' rounded by DROUND with 10.
        If ACPDATA.Plan.kashituFlag = 0 Then
            wTH = gdGetKasitsuOA(ACPDATA.Plan)
            wMaxQrh = 1.2 * ACPDATA.Plan.OaforGs2 * (ACPDATA.Plan.xi - ACPDATA.Plan.woX)
        Else
            wTH = 1.2 * ACPDATA.Plan.OA(1) * (ACPDATA.Plan.xi - gsGetKasitsuX(ACPDATA.Plan))
            wMaxQrh = 0
        End If
        ACPDATA.Plan.Gs = DROUND(wTH + wMaxQrh, 10)

        ' // 所要電力変更があるならばＡＣＰマスタを検索する
        If wShort = 1 Then

            ' SelectACP fills seldt and returns KijunOA. A KijunOA of -1 marks the model as
            ' "********" with 0 compressor power instead of failing the call.
            ret = SelectAcpSub.SelectACP(ACPDATA, seldt, KijunOA)
            If ret < 0 Then
                Getqmqh = ret
                GoTo Getqmqh_Exit
            End If

            'エラー処理はいる（ No Data Error 39 ) を処理する
            If KijunOA = -1 Then
                ACPDATA.Machine.Kataban = "********"
                ACPDATA.Machine.CompreskW = 0
            Else
                ' Only Syurui 4 takes steam values from the search. When StSyurui is 0, they are
                ' cleared to 0.
                If keisankubun = 4 Then
                    If ACPDATA.Plan.StSyurui = 0 Then
                        ACPDATA.Machine.Steam = 0
                        ACPDATA.Machine.StkW = 0
                    Else
                        ACPDATA.Machine.Steam = seldt.Hum2
                        ACPDATA.Machine.StkW = seldt.HukW2
                    End If
                End If
            End If
        End If

Getqmqh_Exit:
        '
        GBLDebugTrace.ZZExit("Getqmqh " & CStr(Getqmqh))
    End Function

    ''' <summary>
    ''' Edits one room for a multi (ACPM) system. NoRm indexes GBL_SELROOM and NoRow is the display
    ''' row passed to PutDispRoomData. The routine reads the room, loads or initializes six unit
    ''' slots according to which system the room belongs to, runs the dialog, then on confirmation
    ''' clears the room's old unit, writes the room and unit records and refreshes the list. Returns
    ''' 0 or the first negative status.
    ''' </summary>
    Public Function SelectedRoomACPM(ByRef NoRm As Short, ByRef NoRow As Short) As Short
        '
        Dim wOA(2) As Integer
        Dim ret As Short
        Dim retw As Short
        Dim wRet As Short
        Dim wFileNo As Short
        Dim i As Short
        Dim keisankubun As Short
        Dim ACPint As Short
        Dim bHasOAFlag As Boolean = False
        Dim GArea(4) As Single
        '
        Call ghsInitArea(GArea)                                 '20/04/21()

        SelectedRoomACPM = 0
        GBLDebugTrace.ZZEnt("SelectedRoomACPM")

        ' ROOMデータ読込み
        ret = SelRoomSub.RdWtRoom(1, 11, wFileNo, GBL_SELROOM(NoRm).RecNo, ROOMDATA, ROOMZONE)
        If ret < 0 Then
            SelectedRoomACPM = ret
            GoTo SelectedRoomACPM_Exit
        End If
        RoomRecNo = GBL_SELROOM(NoRm).RecNo ' あらかじめここで定義
        RoomHoui(1) = 0
        RoomHoui(2) = ROOMDATA.ACN.FCU1
        RoomHoui(3) = ROOMDATA.ACN.FCU2
        RoomHoui(4) = ROOMDATA.ACN.FCU3
        RoomHoui(5) = ROOMDATA.ACN.FCU4

        wOA(1) = 0 : wOA(2) = 0
        ' Uses the same Calc grouping as Getqmqh. Cooling rooms get OA in wOA(1) and heating rooms
        ' in wOA(2); Calc 1 and 4 fill both.
        If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 5 Then
            wOA(1) = ROOMDATA.ACN.OA
        End If
        If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 6 Then
            wOA(2) = ROOMDATA.ACN.OA
        End If
        WBDB(1) = ROOMDATA.RoomIn.RSDB
        WBDB(2) = ROOMDATA.RoomIn.RSWB
        WBDB(3) = ROOMDATA.RoomIn.RWDB
        WBDB(4) = ROOMDATA.RoomIn.RWWB
        ' ACP読込み(M)
        ret = SelRoomSub.ACPRecGetMT(GBL_KEITOU.DiscrimNo, RoomRecNo, RecNoM, houiM)
        If ret < 0 Then
            SelectedRoomACPM = ret                  ' 戻り値設定
            GoTo SelectedRoomACPM_Exit
        End If
        ' Three cases follow: DiscrimNo 0 is a room without a unit, a different DiscrimNo means
        ' the room belongs to another system, and an equal one means it is already in this system.
        If ROOMDATA.ACN.DiscrimNo = 0 Then
            ' 新規機器
            Call IinitACPDATAMT(ACPMDATA, ROOMZONE, RoomRecNo, RoomHoui, wOA, WBDB, ROOMDATA.RoomIn.RWX)
        ElseIf ROOMDATA.ACN.DiscrimNo <> GBL_KEITOU.DiscrimNo Then
            ' 他の室の室内機
            Call IinitACPDATAMT(ACPMDATA, ROOMZONE, RoomRecNo, RoomHoui, wOA, WBDB, ROOMDATA.RoomIn.RWX)
            ' DiscrimNo \ 1000 gives the category, so 3005 falls under 3. Categories 1 and 2 read
            ' with the current system's record arrays, and category 3 first checks whether the
            ' other system holds records for this room.
            Select Case ROOMDATA.ACN.DiscrimNo \ 1000
                Case Is = 1, 2
                    ' ACP読込み
                    AceMPSubM.ACPReadMT(ACPMDATA, ACPNum, RecNoM, houiM)
                Case Is = 3     'M ACPM
                    ret = SelRoomSub.ACPRecGetMT(ROOMDATA.ACN.DiscrimNo, RoomRecNo, SRecNoM, SHouiM)
                    If ret < 0 Then
                        SelectedRoomACPM = ret                  ' 戻り値設定
                        GoTo SelectedRoomACPM_Exit
                    End If
                    wRet = 0
                    ' wRet becomes 1 when any of the six SHouiM entries is not -1. It keeps that
                    ' value for the delete choice after confirmation.
                    For i = 1 To 6
                        If SHouiM(i) <> -1 Then
                            wRet = 1
                            Exit For
                        End If
                    Next
                    If wRet = 1 Then
                        ' ACP読込み
                        ret = SelRoomSub.ACPRecGetMT(ROOMDATA.ACN.DiscrimNo, RoomRecNo, RecNoM, houiM)
                        If ret < 0 Then
                            SelectedRoomACPM = ret                  ' 戻り値設定
                            GoTo SelectedRoomACPM_Exit
                        End If
                        AceMPSubM.ACPReadMT(ACPMDATA, ACPNum, SRecNoM, SHouiM)

                        ' Adopts the other system's record numbers so that ACPWriteMT writes to
                        ' them, and then reapplies this room's data with IinitACPDATAMT.
                        For i = 1 To 6
                            RecNoM(i) = SRecNoM(i)
                            houiM(i) = SHouiM(i)
                        Next i

                        Call IinitACPDATAMT(ACPMDATA, ROOMZONE, RoomRecNo, RoomHoui, wOA, WBDB, ROOMDATA.RoomIn.RWX)
                    End If
            End Select
            ' When a room moves from another system, every used zone gets UseNo 90 and is marked
            ' unselected. Zone 0 takes the full room area with 0 shares, and every other zone with
            ' a DirectNo above -1 gets area 0 and PRShare 100. Each zone's Qr restarts from qro.
            For i = 0 To 4
                If ROOMZONE.Zone(i).UseNo <> -1 Then
                    ROOMZONE.Zone(i).UseNo = 90
                End If
                ROOMZONE.SenteiFlag(i) = 0
            Next i
            ROOMZONE.Zone(0).Area = ROOMDATA.ROOM.MENSEKI
            ROOMZONE.Zone(0).PRShare = 0
            ROOMZONE.Zone(0).OAShare = 0
            ROOMZONE.Zone(0).Qr = ROOMZONE.Zone(0).qro
            ROOMZONE.SenteiFlag(0) = 0
            For i = 1 To 4
                If ROOMZONE.Zone(i).DirectNo > -1 Then
                    ROOMZONE.Zone(i).Area = 0
                    ROOMZONE.Zone(i).PRShare = 100
                    ROOMZONE.Zone(i).OAShare = 0
                    ROOMZONE.Zone(i).Qr = ROOMZONE.Zone(i).qro
                    ROOMZONE.SenteiFlag(i) = 0
                End If
            Next i
            ROOMZONE.SenteiFlagGU = 0
            ' ACP画面の期首期末が可能であるか
            bHasOAFlag = gblCheckIfKeitouIs20103(ROOMDATA.ACN.DiscrimNo)
        Else    ' 前回選択編集中と同じ機器の場合
            Call IinitACPDATAMT(ACPMDATA, ROOMZONE, RoomRecNo, RoomHoui, wOA, WBDB, ROOMDATA.RoomIn.RWX)
            ' ACP読込み
            Call AceMPSubM.ACPReadMT(ACPMDATA, ACPNum, RecNoM, houiM)
            For i = 1 To 6
                ACPMDATA(i).Plan.EG = GBL_KEITOU.EG
            Next i
        End If

        ' Maps Calc 1 to 6 onto 1, 2, 3, 1, 2, 3. For example, Calc 5 gives 4 Mod 3 + 1 = 2.
        keisankubun = (ROOMDATA.ACN.Calc - 1) Mod 3 + 1

        'マルチマンション 計算区分 20/09/24
        For ACPint = 0 To 4
            ROOMZONE.KeisanKubun(ACPint) = keisankubun
            ACPMDATA(ACPint + 1).Plan.KeisanKubun = ROOMZONE.KeisanKubun(ACPint)
        Next ACPint

        'マルチマンション 初期条件設定 20/09/24
        For ACPint = 0 To 4
            If ROOMZONE.SenteiFlag(ACPint) = 0 Then
                If gblIsPacGaichoKi(GBL_KEITOU) = False And gblIsMPacGUnitK(GBL_KEITOU) = False And (ROOMDATA.ACN.ZenkoritsuS > 0 Or ROOMDATA.ACN.ZenkoritsuW > 0) Then
                    Call mSetZenKoritsu(ACPMDATA(ACPint + 1).Plan, ROOMDATA)
                Else
                    ACPMDATA(ACPint + 1).Plan.KouritsuC = 0
                    ACPMDATA(ACPint + 1).Plan.KouritsuH = 0
                    Call mInitZenKoritsu(ACPMDATA(ACPint + 1).Plan)
                End If
            End If
        Next ACPint

        'マルチマンション 外気導入　処理  20/10/13
        For ACPint = 0 To 5
            ACPMDATA(ACPint + 1).Plan.GaikiHenko = ROOMDATA.ACN.GaikiHenko
            ACPMDATA(ACPint + 1).Plan.woX = ROOMDATA.ACN.woX
        Next ACPint

        'マルチマンション GU初期設定処理 20/09/24
        With ACPMDATA(6)
            If ROOMZONE.SenteiFlagGU = 0 Then
                .Plan.KeisanKubun = keisankubun
                .Plan.KouritsuC = 0
                .Plan.KouritsuH = 0
                Call mInitZenKoritsu(.Plan)
            End If
        End With

        ' ＡＣＰ設定
        AcType = 3
        Call AceMInpRoom.SetACPM_RoomData(ROOMDATA, ROOMZONE, ACPMDATA)
        Call AceMInpRoom.MInpRoom(bHasOAFlag, GArea)
        AceMInpRoom.GetACPM_RoomData(ROOMDATA, ROOMZONE, ACPMDATA)

        ' ESC処理（戻らない）

        Dim iEndInpRoomStatus As Short

        iEndInpRoomStatus = AceMInpRoom.GetEndInpRoomStatus

        ' A status of -1 leaves at once, skipping SetGoAC_Button and the redisplay of the
        ' selection screen.
        If iEndInpRoomStatus = -1 Then
            '#### 2003/03/11 ####
            GoTo SelectedRoomACPM_Exit

        ElseIf iEndInpRoomStatus = 1 Then

            ' 計算実行
            retw = 1
            ' The status returned by GetQrMT is not checked here, unlike the GetQr call in
            ' SelectedRoomACP.
            Call AceMPSubM.GetQrMT(retw, ACPMDATA, ROOMDATA, ROOMZONE)
            ' If the room came from another system, its old unit data is removed before the room
            ' is reassigned. Category 3 deletes by RoomRecNo when records were found for this
            ' room, by the room's RecNo when itype is 3, and by key 0 otherwise.
            If ROOMDATA.ACN.DiscrimNo <> GBL_KEITOU.DiscrimNo Then
                Select Case ROOMDATA.ACN.DiscrimNo \ 1000
                    Case Is = 1, 2  ' FCU読込み
                        ret = SelRoomSub.FCUDelete(ROOMDATA.ACN.DiscrimNo, GBL_SELROOM(NoRm).RecNo)
                        If ret < 0 Then
                            SelectedRoomACPM = ret                  ' 戻り値設定
                            GoTo SelectedRoomACPM_Exit
                        End If
                    Case Is = 3     'M ACPM
                        If wRet = 1 Then
                            ' 既存ACPMの室内機があった場合
                            ret = SelRoomSub.ACPDelete(ROOMDATA.ACN.DiscrimNo, RoomRecNo)
                            If ret < 0 Then
                                SelectedRoomACPM = ret                  ' 戻り値設定
                                GoTo SelectedRoomACPM_Exit
                            End If
                        Else
                            If itype = 3 Then
                                ret = SelRoomSub.ACPDelete(ROOMDATA.ACN.DiscrimNo, GBL_SELROOM(NoRm).RecNo)
                                If ret < 0 Then
                                    SelectedRoomACPM = ret                  ' 戻り値設定
                                    GoTo SelectedRoomACPM_Exit
                                End If
                            Else
                                ' ACP書込
                                ret = SelRoomSub.ACPDelete(ROOMDATA.ACN.DiscrimNo, 0)
                                If ret < 0 Then
                                    SelectedRoomACPM = ret                  ' 戻り値設定
                                    GoTo SelectedRoomACPM_Exit
                                End If
                            End If
                        End If
                    ' Category 5 has no records to delete; the room's first ACV entry is zeroed in
                    ' place instead.
                    Case Is = 5     'あらかじめ機器削除してみる
                        ROOMDATA.ACV(1).qv = 0
                        ROOMDATA.ACV(1).VNum = 0
                        ROOMDATA.ACV(1).V1 = 0
                        ROOMDATA.ACV(1).Qrc = 0
                        ROOMDATA.ACV(1).dth = 0
                        ROOMDATA.ACV(1).Qrh = 0
                        ROOMDATA.ACV(1).Qr = 0
                End Select
                ret = SelRoomSub.ResetOldKeitoFlag(ROOMDATA.ACN.DiscrimNo)
                If ret < 0 Then
                    SelectedRoomACPM = ret                  ' 戻り値設定
                    GoTo SelectedRoomACPM_Exit
                End If
            End If
            ' Runs before the mode 12 write, so the room record is written after SetDiscrimNo has
            ' seen it.
            ret = SelRoomSub.SetDiscrimNo(itype, NoRm, ROOMDATA)
            If ret < 0 Then
                SelectedRoomACPM = ret                  ' 戻り値設定
                GoTo SelectedRoomACPM_Exit
            End If
            ' ROOMデータ更新
            ret = SelRoomSub.RdWtRoom(1, 12, wFileNo, GBL_SELROOM(NoRm).RecNo, ROOMDATA, ROOMZONE)
            If ret < 0 Then
                SelectedRoomACPM = ret                  ' 戻り値設定
                GoTo SelectedRoomACPM_Exit
            End If
            ' ACP書込み
            Call AceMPSubM.ACPWriteMT(ACPMDATA, RecNoM)
            ' Copies the room's Kai, Kigou and Meisyou into the selection list so that the
            ' refreshed row matches the written data.
            GBL_SELROOM(NoRm).ROOMS = ROOMDATA.ROOM.Kai
            GBL_SELROOM(NoRm).ROOMM = ROOMDATA.ROOM.Kigou
            GBL_SELROOM(NoRm).ROOM = ROOMDATA.ROOM.Meisyou
            Call frmMSelRoom.PutDispRoomData(NoRm, NoRow)
        Else
            '#### 2004.05.11 ####
            If Not (ROOMDATA.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo) Then
                ' A cancelled edit on a room that does not already belong to this system removes
                ' that room from the selection.
                GBL_SELROOM(NoRm).SelFlag = 0
            End If
        End If

        Call frmMSelRoom.SetGoAC_Button()
        ' 室選択表示
        retw = 0
        Call SelRoomSub.SelRoomShow(retw)
SelectedRoomACPM_Exit:
        GBLDebugTrace.ZZExit("SelectedRoomACPM " & CStr(SelectedRoomACPM))
    End Function
    '### NEW  ################################################################################
    '処理   : ＡＣＰ室編集処理                                                         
    '引数   : NoRm:右クリックされた（直接該当した）室                                        
    '戻り値 : OK, <0: iRet                                                             
    '処理説明 ---------------------------------------------------------------------
    'M<==>S チェックを行い該当する室の空調機を選択する                           
    '### NEW  ################################################################################
    Public Function SelectedRoomACP(ByRef NoRm As Short, ByRef NoRow As Short) As Short

        ' ret carries each step's status to the return value. wRet is set only in the category 3
        ' branch and is read again by the delete choice after confirmation.
        Dim ret As Short
        Dim retw As Short
        Dim RetEnd As Short
        Dim wRet As Short
        Dim i As Short
        Dim wOA(2) As Integer
        Dim wFileNo As Short
        Dim bHasOAFlag As Boolean = False
        Dim GArea(4) As Single

        Call ghsInitArea(GArea)         'Zone面積の初期化 PCMC 20/04/22

        '## NEW 20030402
        SelectedRoomACP = 0
        GBLDebugTrace.ZZEnt("SelectedRoomACP")

        ' ROOMデータ読込み
        ret = SelRoomSub.RdWtRoom(1, 11, wFileNo, GBL_SELROOM(NoRm).RecNo, ROOMDATA, ROOMZONE)
        If ret < 0 Then
            SelectedRoomACP = ret                  ' 戻り値設定
            GoTo SelectedRoomACP_Exit
        End If

        wOA(1) = 0 : wOA(2) = 0
        '#### 2003/03/20 ####
        If itype = 3 Then
            RoomRecNo = 0
            RoomHoui(1) = 0
            RoomHoui(2) = -1 'FCU1
            RoomHoui(3) = -1 'FCU2 
            RoomHoui(4) = -1 'FCU3 
            RoomHoui(5) = -1 'FCU4
        Else
            RoomRecNo = GBL_SELROOM(NoRm).RecNo ' あらかじめここで定義
            RoomHoui(1) = 0
            RoomHoui(2) = ROOMDATA.ACN.FCU1
            RoomHoui(3) = ROOMDATA.ACN.FCU2
            RoomHoui(4) = ROOMDATA.ACN.FCU3
            RoomHoui(5) = ROOMDATA.ACN.FCU4

            If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 5 Then
                wOA(1) = ROOMDATA.ACN.OA
            End If
            If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 6 Then
                wOA(2) = ROOMDATA.ACN.OA
            End If
        End If
        WBDB(1) = ROOMDATA.RoomIn.RSDB
        WBDB(2) = ROOMDATA.RoomIn.RSWB
        WBDB(3) = ROOMDATA.RoomIn.RWDB
        WBDB(4) = ROOMDATA.RoomIn.RWWB

        ' ACP読込み
        ret = SelRoomSub.ACPRecGet(GBL_KEITOU.DiscrimNo, RoomRecNo, RecNo, houi)
        If ret < 0 Then
            SelectedRoomACP = ret                  ' 戻り値設定
            GoTo SelectedRoomACP_Exit
        End If

        ' A room without a unit gets freshly initialized slots. In mode 3 the system's existing
        ' ACP data is then read over them.
        If ROOMDATA.ACN.DiscrimNo = 0 Then
            ' 新規機器
            Call IinitACPDATA(ACPDATA, ROOMZONE, RoomRecNo, RoomHoui, wOA, WBDB, ROOMDATA.RoomIn.RWX)
            '#### 2003/02/17 ####
            If itype = 3 Then
                ret = AceMPDsp.ACPRead(ACPDATA, RecNo, houi)
                If ret < 0 Then
                    SelectedRoomACP = ret
                    GoTo SelectedRoomACP_Exit
                End If
            End If
        ElseIf ROOMDATA.ACN.DiscrimNo <> GBL_KEITOU.DiscrimNo Then
            ' 他の室の室内機
            Call IinitACPDATA(ACPDATA, ROOMZONE, RoomRecNo, RoomHoui, wOA, WBDB, ROOMDATA.RoomIn.RWX)
            Select Case ROOMDATA.ACN.DiscrimNo \ 1000
                Case Is = 1, 2
                    If itype = 3 Then

                        ' ACP読込み
                        ret = AceMPDsp.ACPRead(ACPDATA, RecNo, houi)
                        If ret < 0 Then
                            SelectedRoomACP = ret
                            GoTo SelectedRoomACP_Exit
                        End If
                    End If
                Case Is = 3     'M ACP/ACPM
                    ret = SelRoomSub.ACPRecGet(ROOMDATA.ACN.DiscrimNo, RoomRecNo, SRecNo, SHoui)
                    If ret < 0 Then
                        SelectedRoomACP = ret                  ' 戻り値設定
                        GoTo SelectedRoomACP_Exit
                    End If
                    wRet = 0
                    For i = 1 To 5
                        If SHoui(i) <> -1 Then
                            wRet = 1
                            Exit For
                        End If
                    Next
                    ' Mode 3 reads the current system's records. Mode 4 reads the other system's
                    ' records only when at least one SHoui is not -1, keyed by that DiscrimNo and
                    ' RoomRecNo. It then adopts SRecNo/SHoui and reapplies the room data with
                    ' IinitACPDATA.
                    Select Case itype
                        Case 3
                            ' ACP読込み
                            ret = AceMPDsp.ACPRead(ACPDATA, RecNo, houi)
                            If ret < 0 Then
                                SelectedRoomACP = ret
                                GoTo SelectedRoomACP_Exit
                            End If
                        Case 4
                            If wRet = 1 Then
                                ACPDATA(1).DiscrimNo = ROOMDATA.ACN.DiscrimNo
                                ACPDATA(1).RoomRecNo = RoomRecNo
                                ret = AceMPDsp.ACPRead(ACPDATA, SRecNo, SHoui)
                                If ret < 0 Then
                                    SelectedRoomACP = ret
                                    GoTo SelectedRoomACP_Exit
                                End If
                                For i = 1 To 5
                                    RecNo(i) = SRecNo(i)
                                    houi(i) = SHoui(i)
                                Next i
                                Call IinitACPDATA(ACPDATA, ROOMZONE, RoomRecNo, RoomHoui, wOA, WBDB, ROOMDATA.RoomIn.RWX)
                            End If
                    End Select

            End Select
            For i = 0 To 4
                If ROOMZONE.Zone(i).UseNo <> -1 Then
                    ROOMZONE.Zone(i).UseNo = 90
                End If
                ROOMZONE.SenteiFlag(i) = 0
            Next i
            ROOMZONE.Zone(0).Area = ROOMDATA.ROOM.MENSEKI
            ROOMZONE.Zone(0).PRShare = 0
            ROOMZONE.Zone(0).OAShare = 0
            ROOMZONE.Zone(0).Qr = ROOMZONE.Zone(0).qro
            ROOMZONE.SenteiFlag(0) = 0
            For i = 1 To 4
                If ROOMZONE.Zone(i).DirectNo > -1 Then
                    ROOMZONE.Zone(i).Area = 0
                    ROOMZONE.Zone(i).PRShare = 100
                    ROOMZONE.Zone(i).OAShare = 0
                    ROOMZONE.Zone(i).Qr = ROOMZONE.Zone(i).qro
                    ROOMZONE.SenteiFlag(i) = 0
                End If
            Next i

            ' ACP画面の期首期末が可能であるか
            bHasOAFlag = gblCheckIfKeitouIs20103(ROOMDATA.ACN.DiscrimNo)
        Else    ' 前回選択編集中と同じ機器の場合
            Call IinitACPDATA(ACPDATA, ROOMZONE, RoomRecNo, RoomHoui, wOA, WBDB, ROOMDATA.RoomIn.RWX)
            ' ACP読込み
            ret = AceMPDsp.ACPRead(ACPDATA, RecNo, houi)
            If ret < 0 Then
                SelectedRoomACP = ret                  ' 戻り値設定
                GoTo SelectedRoomACP_Exit
            End If
        End If

        ' Mode 3 skips the dialog and recalculation. It is treated as confirmed (RetEnd 1), and
        ' SenteiFlag is cleared so that the next AceMPac forces a fresh peak-hour search and
        ' efficiency reset in Getqmqh.
        If itype <> 3 Then
            ' 計算区分の保存です

            Dim keisankubun As Short
            keisankubun = (ROOMDATA.ACN.Calc - 1) Mod 3 + 1

            For i = 0 To 4
                ' Syukei 30202 gives every zone KeisanKubun 2. Otherwise each zone gets the value
                ' derived from Calc.
                If GBL_KEITOU.Syukei = 30202 Then
                    ROOMZONE.KeisanKubun(i) = 2
                Else
                    ROOMZONE.KeisanKubun(i) = keisankubun
                End If

                ACPDATA(i + 1).Plan.KeisanKubun = ROOMZONE.KeisanKubun(i)
            Next i

            '### ZONE  2002. 1.15###
            '全熱交換器のありは基本プランを使用します
            For i = 0 To 4
                If ROOMZONE.SenteiFlag(i) = 0 Then
                    ' Unlike the ACPM path, no gblIsMPacGUnitK test applies here; only
                    ' gblIsPacGaichoKi and a positive room efficiency decide.
                    If gblIsPacGaichoKi(GBL_KEITOU) = False And (ROOMDATA.ACN.ZenkoritsuS > 0 Or ROOMDATA.ACN.ZenkoritsuW > 0) Then
                        Call mSetZenKoritsu(ACPDATA(i + 1).Plan, ROOMDATA)
                    Else
                        ACPDATA(i + 1).Plan.KouritsuC = 0
                        ACPDATA(i + 1).Plan.KouritsuH = 0
                        Call mInitZenKoritsu(ACPDATA(i + 1).Plan)
                    End If
                End If
            Next i

            ' 外気導入  処理  
            For i = 0 To 4
                ACPDATA(i + 1).Plan.GaikiHenko = ROOMDATA.ACN.GaikiHenko
                ACPDATA(i + 1).Plan.woX = ROOMDATA.ACN.woX
            Next i

            ' ＣＯＭＰＡＣ設定
            AcType = 3
            Call AceMInpRoom.SetACP_RoomData(ROOMDATA, ROOMZONE, ACPDATA)
            Call AceMInpRoom.MInpRoom(bHasOAFlag, GArea)
            AceMInpRoom.GetACP_RoomData(ROOMDATA, ROOMZONE, ACPDATA)

            ' ESC処理
            RetEnd = AceMInpRoom.GetEndInpRoomStatus
            If RetEnd = -1 Then
                '#### 2003/03/11 ####
                GoTo SelectedRoomACP_Exit
            End If

            ' Recalculates with itype as the mode. A negative status stops the routine before
            ' anything is deleted or written.
            ret = AceMPDsp.GetQr(itype, ACPDATA, ROOMDATA, ROOMZONE)
            If ret < 0 Then
                SelectedRoomACP = ret
                GoTo SelectedRoomACP_Exit
            End If
        Else
            ' 全COMに設定（これは１台のみ‘）
            RetEnd = 1
            GBL_KEITOU.SenteiFlag = 0
        End If 'itype <>3

        ' Reached with RetEnd 1 either after a confirmed dialog or directly in mode 3. Any other
        ' status only deselects a room that belongs to another system.
        If RetEnd = 1 Then
            '  計算を行う
            ' 計算実行
            If Not (ROOMDATA.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo) Then

                Select Case ROOMDATA.ACN.DiscrimNo \ 1000
                    Case Is = 1, 2  ' FCU読込み
                        ' FCU更新
                        ret = SelRoomSub.FCUDelete(ROOMDATA.ACN.DiscrimNo, GBL_SELROOM(NoRm).RecNo)
                        If ret < 0 Then
                            SelectedRoomACP = ret             ' 戻り値設定
                            GoTo SelectedRoomACP_Exit
                        End If
                    Case Is = 3     'M ACP/ACPM
                        If wRet = 1 Then
                            ' 既存ACPの室内機があった場合
                            ' ACPデータの処理
                            ret = SelRoomSub.ACPDelete(ROOMDATA.ACN.DiscrimNo, RoomRecNo)
                            If ret < 0 Then
                                SelectedRoomACP = ret             ' 戻り値設定
                                GoTo SelectedRoomACP_Exit
                            End If
                        Else
                            If itype = 3 Then

                                ret = SelRoomSub.ACPDelete(ROOMDATA.ACN.DiscrimNo, GBL_SELROOM(NoRm).RecNo)
                                If ret < 0 Then
                                    SelectedRoomACP = ret             ' 戻り値設定
                                    GoTo SelectedRoomACP_Exit
                                End If
                            Else
                                ' ACP書込
                                ret = SelRoomSub.ACPDelete(ROOMDATA.ACN.DiscrimNo, 0)
                                If ret < 0 Then
                                    SelectedRoomACP = ret             ' 戻り値設定
                                    GoTo SelectedRoomACP_Exit
                                End If
                            End If
                        End If
                    Case Is = 5     'あらかじめ機器削除してみる
                        ROOMDATA.ACV(1).qv = 0
                        ROOMDATA.ACV(1).VNum = 0
                        ROOMDATA.ACV(1).V1 = 0
                        ROOMDATA.ACV(1).Qrc = 0
                        ROOMDATA.ACV(1).dth = 0
                        ROOMDATA.ACV(1).Qrh = 0
                        ROOMDATA.ACV(1).Qr = 0
                End Select
                ret = SelRoomSub.ResetOldKeitoFlag(ROOMDATA.ACN.DiscrimNo)
                If ret < 0 Then
                    SelectedRoomACP = ret             ' 戻り値設定
                    GoTo SelectedRoomACP_Exit
                End If
            End If

            ret = SelRoomSub.SetDiscrimNo(itype, NoRm, ROOMDATA)
            If ret < 0 Then
                SelectedRoomACP = ret             ' 戻り値設定
                GoTo SelectedRoomACP_Exit
            End If

            ' ROOMデータ更新
            ret = SelRoomSub.RdWtRoom(1, 12, wFileNo, GBL_SELROOM(NoRm).RecNo, ROOMDATA, ROOMZONE)

            If ret < 0 Then
                SelectedRoomACP = ret                  ' 戻り値設定
                GoTo SelectedRoomACP_Exit
            End If

            ' ACP書込み
            ret = AceMPDsp.ACPWrite(ACPDATA, RecNo)
            If ret < 0 Then
                SelectedRoomACP = ret                  ' 戻り値設定
                GoTo SelectedRoomACP_Exit
            End If

            GBL_SELROOM(NoRm).ROOMS = ROOMDATA.ROOM.Kai
            GBL_SELROOM(NoRm).ROOMM = ROOMDATA.ROOM.Kigou
            GBL_SELROOM(NoRm).ROOM = ROOMDATA.ROOM.Meisyou

            Call frmMSelRoom.PutDispRoomData(NoRm, NoRow)
        Else
            '#### 2004.05.11 ####
            If Not (ROOMDATA.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo) Then
                GBL_SELROOM(NoRm).SelFlag = 0
            End If
        End If


        Call frmMSelRoom.SetGoAC_Button()

        ' 室選択表示
        retw = 0
        Call SelRoomSub.SelRoomShow(retw)
SelectedRoomACP_Exit:
        '
        GBLDebugTrace.ZZExit("SelectedRoomACP " & CStr(SelectedRoomACP))
    End Function
    ''' <summary>
    ''' Clears the room and zone records and every unit slot, including slot 0 of both arrays. Both
    ''' entry routines call this before opening the selection screen.
    ''' </summary>
    Private Sub StructInitialize()
        GBLDebugTrace.ZZEnt("StructInitialize")
        Dim i As Integer
        ROOMDATA.Initialize()
        ROOMZONE.Initialize()
        For i = 0 To 5
            ACPDATA(i).Initialize()
        Next
        For i = 0 To 6
            ACPMDATA(i).Initialize()
        Next
        GBLDebugTrace.ZZExit("StructInitialize")
    End Sub

    ''' <summary>
    ''' Returns True only when no selected room still has work. A room has work if a zone with a
    ''' DirectNo other than -1, SenteiFlag 0 and ChkSanteiTaishou true exists, or, for systems where
    ''' gblIsMPacGUnitR(KEITOU, 2) holds, if its GU is unselected and ChkSanteiTaishouGUR is true. A
    ''' read error jumps past the assignment, so the result is then the default False.
    ''' </summary>
    Public Function AllMinFlagCheck(ByRef KEITOU As typAck.KeitouInformRec) As Boolean

        Dim ret As Short
        Dim DirNo As Short
        Dim fs As Short
        Dim room As typAcr.RoomConditionRec
        Dim zone As typAcz.RoomZoneRec
        '

        GBLDebugTrace.ZZEnt("AllMinFlagCheck")

        '
        DirNo = 0
        '
        room.Initialize()
        zone.Initialize()
        '
        For i As Short = 1 To GBL_SelRoomNum
            If GBL_SELROOM(i).SelFlag = 1 Then
                ' ROOMデータ読込み
                ret = SelRoomSub.RdWtRoom(1, 11, fs, GBL_SELROOM(i).RecNo, room, zone)
                If ret < 0 Then
                    GoTo AllMinFlagCheck_Exit
                End If
                ' The first zone still needing calculation is enough, so the zone loop stops there
                ' and the room loop stops right after.
                For j As Short = 0 To 4                                 'Zone計算対象かをチェック

                    If zone.Zone(j).DirectNo <> -1 And zone.SenteiFlag(j) = 0 And AceMInpRoom.ChkSanteiTaishou(zone.Zone(j)) Then
                        DirNo = 1
                        Exit For
                    End If
                Next j
                If (gblIsMPacGUnitR(KEITOU, 2)) And (zone.SenteiFlagGU = 0) And (AceMInpRoom.ChkSanteiTaishouGUR(room)) Then
                    DirNo = 1
                End If

                If DirNo = 1 Then          ' 冷暖房対象有
                    Exit For
                End If
            End If
        Next i

        If DirNo = 1 Then          ' 冷暖房対象有
            AllMinFlagCheck = False
        Else
            AllMinFlagCheck = True
        End If

AllMinFlagCheck_Exit:
        GBLDebugTrace.ZZExit("AllMinFlagCheck")

        Exit Function
    End Function
    ''' <summary>
    ''' Sets the plan's supply conditions to the outdoor value moved toward the room value by the
    ''' efficiency percentage: supply = outdoor - eff/100 × (outdoor - room). For example, soH 80,
    ''' rsh 50 and KouritsuC 60 give 80 - 0.6 × 30 = 62. Cooling uses four slots, heating uses one,
    ''' and ZenFlag becomes 1.
    ''' </summary>
    Public Sub mSetZenKoritsu(ByRef ptPlan As typAcp.ACPPlanCondRec, ByVal ptROOMDATA As typAcr.RoomConditionRec)
        GBLDebugTrace.ZZEnt("mSetZenKoritsu")

        Dim iollp1 As Short
        Dim rL As Single
        '
        ptPlan.KouritsuC = ptROOMDATA.ACN.ZenkoritsuS
        ptPlan.KouritsuH = ptROOMDATA.ACN.ZenkoritsuW
        '
        For iollp1 = 1 To 4
            rL = Gbl_OND.Gbl_Mech_PlanCondMan.soH(iollp1 - 1) - ptPlan.KouritsuC / 100.0 * (Gbl_OND.Gbl_Mech_PlanCondMan.soH(iollp1 - 1) - ptROOMDATA.RoomIn.rsh)
            ptPlan.hSAC(iollp1 - 1) = AROUND(rL, 10)
            rL = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(iollp1 - 1) - ptPlan.KouritsuC / 100.0 * (Gbl_OND.Gbl_Mech_PlanCondMan.soDB(iollp1 - 1) - ptROOMDATA.RoomIn.RSDB)
            ptPlan.tSAC(iollp1 - 1) = AROUND(rL, 10)
            ' The humidity values are only converted to Single, while the other values go through
            ' AROUND with 10.
            ptPlan.xSAC(iollp1 - 1) = CSng(Gbl_OND.Gbl_Mech_PlanCondMan.soX(iollp1 - 1) - ptPlan.KouritsuC / 100.0 * (Gbl_OND.Gbl_Mech_PlanCondMan.soX(iollp1 - 1) - ptROOMDATA.RoomIn.RSX))
        Next
        rL = Gbl_OND.Gbl_Mech_PlanCondMan.woH - ptPlan.KouritsuH / 100.0 * (Gbl_OND.Gbl_Mech_PlanCondMan.woH - ptROOMDATA.RoomIn.rwh)
        ptPlan.hSAH = AROUND(rL, 10)
        rL = Gbl_OND.Gbl_Mech_PlanCondMan.woDB - ptPlan.KouritsuH / 100.0 * (Gbl_OND.Gbl_Mech_PlanCondMan.woDB - ptROOMDATA.RoomIn.RWDB)
        ptPlan.tSAH = AROUND(rL, 10)
        ptPlan.xSAH = CSng(Gbl_OND.Gbl_Mech_PlanCondMan.woX - ptPlan.KouritsuH / 100.0 * (Gbl_OND.Gbl_Mech_PlanCondMan.woX - ptROOMDATA.RoomIn.RWX))
        ptPlan.ZenFlag = 1

        GBLDebugTrace.ZZExit("mSetZenKoritsu")
        Exit Sub

    End Sub

    ''' <summary>
    ''' Puts the outdoor conditions into the supply fields unchanged and clears ZenFlag. This is
    ''' what mSetZenKoritsu would produce with 0 efficiency, apart from its rounding.
    ''' </summary>
    Public Sub mInitZenKoritsu(ByRef ptPlan As typAcp.ACPPlanCondRec)
        GBLDebugTrace.ZZEnt("mInitKoukanKoristu")

        Dim iollp1 As Short
        Dim bKasituModeUseFlag As Boolean = False
        '
        For iollp1 = 1 To 4
            ptPlan.tSAC(iollp1 - 1) = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(iollp1 - 1)
            ptPlan.hSAC(iollp1 - 1) = Gbl_OND.Gbl_Mech_PlanCondMan.soH(iollp1 - 1)
            ptPlan.xSAC(iollp1 - 1) = Gbl_OND.Gbl_Mech_PlanCondMan.soX(iollp1 - 1)
        Next
        ptPlan.tSAH = Gbl_OND.Gbl_Mech_PlanCondMan.woDB
        ptPlan.hSAH = Gbl_OND.Gbl_Mech_PlanCondMan.woH
        ptPlan.xSAH = Gbl_OND.Gbl_Mech_PlanCondMan.woX
        ptPlan.ZenFlag = 0
        '
        GBLDebugTrace.ZZExit("mInitKoukanKoristu")
        Exit Sub

    End Sub
    ''' <summary>
    ''' Humidification term in three cases. Without heating efficiency, the OA and OAforGS volumes
    ''' share (xi - xo). With efficiency, GaikiHenko 1 and positive OAforGS, the OA is reduced by
    ''' the efficiency before the OAforGS volume is added. Otherwise the OA uses the rounded xSAH.
    ''' For example, OA(1) 200, KouritsuH 50 and OAforGS 40 give 1.2 × 140 × (xi - xo).
    ''' </summary>
    Public Function gdGetKasitsuOA(ByVal ptPlan As typAcp.ACPPlanCondRec) As Double
        Dim dRet As Double
        '
        dRet = 0
        GBLDebugTrace.ZZEnt("gdGetKasitsuOA")
        If ptPlan.KouritsuH > 0 Then
            If ptPlan.GaikiHenko = 1 And ptPlan.OAforGS > 0 Then
                dRet = 1.2 * (ptPlan.OA(1) * (1 - ptPlan.KouritsuH / 100) + ptPlan.OAforGS) * (ptPlan.xi - ptPlan.xo)
            Else
                Dim f As Single = AROUND(ptPlan.xSAH, 10000)
                dRet = 1.2 * ptPlan.OA(1) * (ptPlan.xi - f) + 1.2 * ptPlan.OAforGS * (ptPlan.xi - ptPlan.xo)
            End If
        Else
            dRet = 1.2 * (ptPlan.OA(1) + ptPlan.OAforGS) * (ptPlan.xi - ptPlan.xo)
        End If

        gdGetKasitsuOA = dRet
        GBLDebugTrace.ZZExit("gdGetKasitsuOA")
    End Function
    '
    Public Function gsGetKasitsuX(ByVal ptPlan As typAcp.ACPPlanCondRec) As Single
        Dim sRet As Single
        '
        sRet = CSng(IIf(ptPlan.KouritsuH > 0, ptPlan.xSAH, ptPlan.xo))
        gsGetKasitsuX = sRet
    End Function
    '
    Public Sub gGetExpressOAX(ByVal ptPlan As typAcp.ACPPlanCondRec, ByRef pcOA1 As String, ByRef pcOA2 As String, ByRef pcX1 As String, ByRef pcX2 As String, ByRef pblDispExp2 As Boolean)
        Dim iOA1, iOA2 As Integer
        Dim iOAGs1 As Integer
        Dim iOAGs2 As Integer
        Dim sX1, sX2 As Single
        '
        iOA1 = 0 : iOA2 = 0
        iOAGs1 = 0 : iOAGs2 = 0

        GBLDebugTrace.ZZEnt("gdGetKasitsuOA")

        ' When kashituFlag is nonzero, both OAforGS volumes stay 0, so only the plain OA(1) term
        ' contributes.
        If ptPlan.kashituFlag = 0 Then
            iOAGs1 = ptPlan.OAforGS
            iOAGs2 = ptPlan.OaforGs2
        End If
        pblDispExp2 = False
        If ptPlan.KouritsuH > 0 Then
            If ptPlan.GaikiHenko = 1 And ptPlan.kashituFlag = 0 Then
                pblDispExp2 = True
                If ptPlan.OAforGS > 0 Then
                    iOA1 = ptPlan.OA(1) * (1 - ptPlan.KouritsuH / 100) + iOAGs1
                    iOA2 = iOAGs2
                    sX1 = ptPlan.xo
                    sX2 = ptPlan.woX
                Else
                    iOA1 = ptPlan.OA(1)
                    iOA2 = iOAGs2
                    sX1 = AROUND(ptPlan.xSAH, 10000)
                    sX2 = ptPlan.woX
                End If
            Else
                If ptPlan.kashituFlag = 0 And ptPlan.OAforGS > 0 Then
                    iOA1 = ptPlan.OA(1)
                    iOA2 = iOAGs1
                    sX1 = AROUND(ptPlan.xSAH, 10000)
                    sX2 = ptPlan.xo
                    pblDispExp2 = True
                Else
                    iOA1 = ptPlan.OA(1)
                    iOA2 = 0
                    sX1 = AROUND(ptPlan.xSAH, 10000)
                    sX2 = 0.0
                End If
            End If
        Else
            If ptPlan.GaikiHenko = 1 And ptPlan.kashituFlag = 0 Then
                '
                If (ptPlan.OA(1) + ptPlan.OAforGS) > 0 Then
                    iOA1 = ptPlan.OA(1) + iOAGs1
                    iOA2 = iOAGs2
                    sX1 = ptPlan.xo
                    sX2 = ptPlan.woX
                    pblDispExp2 = True
                Else
                    iOA1 = iOAGs2
                    iOA2 = 0
                    sX1 = ptPlan.woX
                    sX2 = 0.0
                End If
            Else
                iOA1 = ptPlan.OA(1) + iOAGs1
                iOA2 = 0
                sX1 = ptPlan.xo
                sX2 = 0.0
            End If
        End If
        pcOA1 = CStr(iOA1)
        pcOA2 = CStr(iOA2)
        ' Both humidity values are formatted with strform using 6 and 4, and the volumes with
        ' CStr.
        pcX1 = strform(sX1, 6, 4)
        pcX2 = strform(sX2, 6, 4)

        GBLDebugTrace.ZZExit("gdGetKasitsuOA")
    End Sub
    '
End Module
