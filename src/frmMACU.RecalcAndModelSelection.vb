' Recalculates the cooling and heating supply-air temperature and humidity differences from the
' room loads, selects an air handling unit or package model, writes room results back to the ROM
' work file, and draws the psychrometric chart. recalcACU reads RoomBuf, qm, SHc/THc and ACUDATA.
' It writes its results (dtc, dxc, dth, dthr, dtcr, dxh) into form-level fields and into
' ACUDATA.AirPicture. RoomBuf(0) holds system totals summed from rooms 1 to RoomNum. PLOTSENZU
' shows dthr and dtcr, so it reflects whatever the last recalcACU run left in those fields. Santei
' and Santei_UPDOWN reset AirCond and then call the ACU or ACC selection, depending on KindOfAC.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports VB = Microsoft.VisualBasic

Partial Friend Class frmMACU
    Inherits System.Windows.Forms.Form
#Region "内部変数"

    '2014/04/28 Add Start
    ' BEGIN 空  Add 2013/04/15
    ' END 空  Add 03/01/20
    '2014/04/28 Add End
#End Region

    '-------------------------------------------------------------
    '機能：理想温度で再計算
    '引数：なし
    '戻値：なし
    '-------------------------------------------------------------
    Private Sub recalcACU()
        ' The trace entry is paired with ZZExit at the end of the Sub; there is no early exit
        ' between them.
        GBLDebugTrace.ZZEnt("recalcACU")

        ' Receives the absolute humidity at 90% relative humidity at the supply temperature; used
        ' only when dtc2 is fixed.
        Dim wRHx As Single
        Dim i As Short

        '冷房
        If GBL_KEITOU.Syukei = 20101 Or ACUDATA.Capacity.KeisanKubun = 3 Then
            ' For Syukei 20101 or KeisanKubun 3 the cooling state is skipped: SHF and both cooling
            ' differences become zero, and FormC, Cdt and Cdx keep their previous values.
            SHFc = 0
            dtc = 0
            dxc = 0
        Else
            '2016/09/19 Mant No.3582 冷房DB/WB=27/19に変更
            RH = ACUDATA.AirPicture.CRH

            '冷房
            If THc > 0 Then
                ' Sensible heat factor is sensible over total load, e.g. SHc 6000 and THc 8000
                ' give 0.75. A zero or negative total falls back to 1, which avoids dividing by
                ' zero.
                SHFc = SHc / THc
            Else
                SHFc = 1
            End If

            '線図用データ項目に蓄えられているデータはすでに矩形なのでそのまま使う
            SRDBc = RoomBuf(1).RoomIn.RSDB
            ' The room design state comes from room 1 only, because index 0 of RoomBuf is used for
            ' system totals.
            SRXc = RoomBuf(1).RoomIn.RSX
            ' With GaikiYusen = 1, CalSameHdt ignores SHFc; otherwise CalSHFdt follows the SHF
            ' line. Both return dtc and dxc by reference.
            If GBL_KEITOU.GaikiYusen = 1 Then
                CalSameHdt(SRDBc, SRXc, RH, dtc, dxc)
            Else
                CalSHFdt(SRDBc, SRXc, SHFc, RH, dtc, dxc)
            End If

            ' A fixed dtc2 overrides the computed difference (InitACUrec defaults it to 14). dxc
            ' becomes the room humidity minus the humidity at 90% RH at the supply temperature
            ' SRDBc - dtc.
            If GBL_KEITOU.IsFixedDtc2 = 1 Then
                dtc = ACUDATA.Ventirate.dtc2
                CalRHx(SRDBc - dtc, 90, wRHx)
                dxc = SRXc - wRHx
            End If

            ' Keeps only the part of FormC at or above 10000 by integer division, e.g. 21002 \
            ' 10000 * 10000 = 20000, so it can be added back after FormC is rebuilt.
            OAF = ACUDATA.AirPicture.FormC \ 10000 * 10000
            '20130228
            '20180622 差圧ｼｽﾃﾑ AutoExpand ON
            If (Not gblIsSDU And (dtc > miGetDtcCompVal(GBL_KEITOU.OndosaFlag) Or dtc < 0.0!)) Then
                '室温が出せない時、焼鈍露点温度で再計算
                CalSAINETSU(SRDBc, SRXc, SHFc, RH, DT, DX, GBL_KEITOU.OndosaFlag)
                ' Reached when, outside SDU, dtc exceeds 13 (14 when OndosaFlag is 1) or is
                ' negative. CalSAINETSU supplies DT/DX instead, and FormC 2 marks this path; FormC
                ' 1 marks the normal path.
                dtc = Round.AROUND(DT, 10.0!)
                dxc = Round.AROUND(DX, 10000.0!)
                ACUDATA.AirPicture.FormC = 2
            Else
                dtc = Round.AROUND(dtc, 10.0!)
                dxc = Round.AROUND(dxc, 10000.0!)
                ACUDATA.AirPicture.FormC = 1
            End If
            ' A positive cooling exchanger efficiency adds 1000 to FormC, e.g. 2 with OAF 20000
            ' gives 21002.
            If ACUDATA.Ventirate.KouritsuC > 0.0! Then
                '外気全熱ならば　1副1の焼鈍を表す"2"を表す
                ACUDATA.AirPicture.FormC = 1000 + ACUDATA.AirPicture.FormC + OAF
            End If
            ' Cdt is reused later as dtcr in the fixed-humidity and outside-air cases.
            ACUDATA.AirPicture.Cdt = dtc
            ' Mod 10000 strips any OAF already added so OAF is counted exactly once on both
            ' branches: 21002 stays 21002, and a plain 1 becomes 20001.
            ACUDATA.AirPicture.FormC = ACUDATA.AirPicture.FormC Mod 10000 + OAF

            '2012/10/11 Add Start --> Ace3_21機能，潜熱再計算フラグ
            dxcr = dxc
            '2013/08/19 Upd End
            ACUDATA.AirPicture.Cdx = dxc
        End If

        '対象室腺図用データ項目作表（日射面積、負荷計算のみの結果を出す）
        CaLRoomQ(dtc, CalSw)

        ' Return air minus total outside air; it is stored as OArev only for Syukei 20103 or
        ' PacGaichoKi systems.
        OAr = RoomBuf(0).ACV.Qr - ACUDATA.Ventirate.OAtot
        '2008/12/11
        If GBL_KEITOU.Syukei = 20103 Or gblIsPacGaichoKi(GBL_KEITOU) Then
            ACUDATA.Ventirate.OArev = OAr
        End If

        ' A zero CoilRow is refilled from Capacity.CoilNum by Santei before model selection.
        If CalSw = 1 Then
            ACUDATA.Machine.CoilRow = 0
        End If

        '外調の分
        '2008/12/11
        '2018/06/08 差圧付ダブルスキン換気経路対応 Start ----------------------------------
        If Not gblIsSDU And GBL_KEITOU.Syukei <> 20101 And ACUDATA.Capacity.KeisanKubun <> 3 And GBL_KEITOU.IsFixedDtc2 <> 1 Then
            '2018/06/08 差圧付ダブルスキン換気経路対応 End ------------------------------------
            If RoomBuf(0).ACV.Qrc > 0 Then
                ' Recomputes the cooling difference from the system airflow Qrc, then CalSHF finds
                ' dxc on the SHF line. Fixed-dtc2, SDU, 20101 and KeisanKubun 3 cases are excluded
                ' so their values stand.
                dtc = SHc / (PVT_fsk2 * RoomBuf(0).ACV.Qrc)
                dtc = Round.AROUND(dtc, 10.0!)
            Else
                ' Zero airflow gives a zero difference instead of a division by zero.
                dtc = 0
            End If

            CalSHF(SRDBc, SRXc, SHFc, dtc, dxc)
            dxc = Round.AROUND(dxc, 10000.0!)
        End If

        '暖房
        OAF = ACUDATA.AirPicture.FormH \ 10000 * 10000
        ' FormH is rebuilt from Kashitsu: plus 1000 for a positive heating efficiency, plus 2000
        ' for a negative one. The same Mod 10000 + OAF step as for cooling follows, e.g. Kashitsu
        ' 1, negative efficiency, OAF 10000 gives 12001.
        ACUDATA.AirPicture.FormH = ACUDATA.Ventirate.Kashitsu
        '2013 / 08 / 20 焼鈍温度 外気全熱次焼鈍 対応 Add Start
        If ACUDATA.Ventirate.KouritsuH > 0.0! Then
            '外気全熱ならば　1副1の焼鈍を表す"2"を表す
            ACUDATA.AirPicture.FormH = 1000 + ACUDATA.AirPicture.FormH
        ElseIf ACUDATA.Ventirate.KouritsuH < 0.0! Then
            '外気全熱ならば　1副2の焼鈍を表す"3"を表す
            ACUDATA.AirPicture.FormH = 2000 + ACUDATA.AirPicture.FormH
        End If
        ACUDATA.AirPicture.FormH = ACUDATA.AirPicture.FormH Mod 10000 + OAF

        ' Cleared here and set to dthr once the per-room heating airflows are summed below.
        RoomBuf(0).ACV.dth = 0

        '14時が加熱最大
        HTH = qm(9) + qm(10)
        ' Heating SHF from qm(9) over qm(9)+qm(10); a non-positive total falls back to 1.
        If HTH > 0 Then
            SHFh = qm(9) / HTH
        Else
            SHFh = 1
        End If
        If RoomBuf(0).ACV.Qrc > 0 Then
            ' System heating difference from qm(9) over PVT_fsk2 times Qrc; outside SDU and
            ' fixed-dtc2 it is capped at 20 just below.
            dth = qm(9) / (PVT_fsk2 * RoomBuf(0).ACV.Qrc)
        Else
            dth = 0
        End If
        dth = Round.AROUND(dth, 10.0!)

        '2015/06/04 差圧付ダブルスキン換気経路対応で、T2の10k制限を外す Start ---------------------------------------------------------
        If Not gblIsSDU And Not GBL_KEITOU.IsFixedDtc2 = 1 And dth > 20 Then
            '2015/06/04 差圧付ダブルスキン換気経路対応で、T2の10k制限を外す End ------------------------------------------------------------
            '20050325　composetosort
            dth = 20
            '2015/06/26 Add Start -------------------------------------------------------------------------------------------------------
            qc = qm(9) / (PVT_fsk2 * dth)
            ' ----------------------------------------------------------------------------------------------------------------------------
            '2014/11/11 Aprime対応 --->>>
            If GBL_KEITOU.Syukei <> 20101 And ACUDATA.Capacity.KeisanKubun <> 3 Then
                '↑修正 Aprimeも総風量から決めない
                '2014/11/11 Aprime対応 ---<<<
                dtc = SHc / (PVT_fsk2 * qc)
                ' When the heating difference was capped at 20, qc is the airflow that gives
                ' exactly 20, so dtc = 20 × SHc / qm(9), e.g. SHc 6000 and qm(9) 10000 give 12.
                ' dxc, room loads and OAr are then redone with that dtc.
                dtc = Round.AROUND(dtc, 10.0!)
                CalSHF(SRDBc, SRXc, SHFc, dtc, dxc)
                dxc = Round.AROUND(dxc, 10000.0!)

                CaLRoomQ(dtc, CalSw)
                OAr = RoomBuf(0).ACV.Qr - ACUDATA.Ventirate.OAtot
                If GBL_KEITOU.Syukei = 20103 Or gblIsPacGaichoKi(GBL_KEITOU) Then
                    ACUDATA.Ventirate.OArev = OAr
                End If
            End If
        End If


        ' Totals in RoomBuf(0) are zeroed so the loop below can sum each room's airflow into them.
        RoomBuf(0).ACV.Qr = 0
        RoomBuf(0).ACV.Qrh = 0

        '2015/06/04 差圧付ダブルスキン換気経路対応で、T2の10k制限を外す Start ---------------------------------------------------------
        For i = 1 To CShort(RoomNum)
            '2015/06/04 差圧付ダブルスキン換気経路対応で、T2の10k制限を外す End   -----------------------------------------------------
            If RoomBuf(i).ACV.Qr = 0 Then
                DT = 0
            Else
                ' Per-room heating difference is ShH over PVT_fsk2 times the room airflow; a room
                ' with zero airflow gets 0.
                DT = RoomBuf(i).ShH / (PVT_fsk2 * RoomBuf(i).ACV.Qr)
            End If
            DT = Round.AROUND(DT, 10.0!)

            '2015/06/04 差圧付ダブルスキン換気経路対応で、T2の10k制限を外す Start ---------------------------------------------------------
            If Not gblIsSDU And DT > 20 Then
                '2015/06/04 差圧付ダブルスキン換気経路対応で、T2の10k制限を外す End   -----------------------------------------------------

                DT = 20
                ' Outside SDU, a room above 20 gets its airflow raised to ShH / (PVT_fsk2 × 20).
                ' Qrh keeps the DROUND value and Qr the RoundExtention value, and DT is then
                ' recomputed from that stored Qr rather than left at 20.
                QRM = Round.DROUND((RoomBuf(i).ShH / (PVT_fsk2 * DT)), 1.0#)
                RoomBuf(i).ACV.Qrh = QRM
                RoomBuf(i).ACV.Qr = RoundExtention(QRM, CShort(2))
                DT = RoomBuf(i).ShH / (PVT_fsk2 * RoomBuf(i).ACV.Qr)
            End If
            ' Rooms that were not capped add their existing Qrh and Qr to the totals unchanged.
            RoomBuf(0).ACV.Qrh = RoomBuf(0).ACV.Qrh + RoomBuf(i).ACV.Qrh
            RoomBuf(0).ACV.Qr = RoomBuf(0).ACV.Qr + RoomBuf(i).ACV.Qr
            RoomBuf(i).ACV.dth = DT
        Next


        '以下元の処理
        If RoomBuf(0).ACV.Qr = 0 Then
            ' dthr uses the summed room airflow, while dth below uses Qrc. dthr is what is stored
            ' in RoomBuf(0) and shown on the status bar.
            dthr = 0
        Else
            dthr = qm(9) / (PVT_fsk2 * RoomBuf(0).ACV.Qr)
        End If
        If RoomBuf(0).ACV.Qrc > 0 Then
            dth = qm(9) / (PVT_fsk2 * RoomBuf(0).ACV.Qrc)
        Else
            dth = 0
        End If

        RoomBuf(0).ACV.dth = dthr

        '暖房
        SRDBh = RoomBuf(1).RoomIn.RWDB
        SRXh = RoomBuf(1).RoomIn.RWX
        ' SHFh can be 0 when qm(9) is 0 and qm(10) is positive; then no SHF line is followed and
        ' dxh is 0.
        If SHFh > 0# Then
            CalSHF(SRDBh, SRXh, SHFh, dthr, dxh)
            dxh = Round.AROUND(dxh, 10000.0!)
        Else
            dxh = 0
        End If

        '2014/07/07 Add Start -------------->>>>>
        '2011/08/04湿度固定機能の変更 Add for Ace3_14
        '2012/10/11 Add Start --> Ace3_21機能，潜熱再計算フラグ
        If GBL_KEITOU.Syukei = 20103 _
        Or gblIsPacGaichoKi(GBL_KEITOU) _
        Or (ACUDATA.Ventirate.RHKotei = 1 And ACUDATA.AirPicture.FormC Mod 1000 <> 2) Then
            '2014/07/07 Add End <--------------<<<<<<
            dtcr = ACUDATA.AirPicture.Cdt
            ' For 20103, PacGaichoKi, or fixed humidity when FormC Mod 1000 is not 2 (e.g. 21002
            ' Mod 1000 = 2 marks the CalSAINETSU path), dtcr reuses Cdt. With fixed humidity, dxc
            ' is also restored from Cdx.
            If ACUDATA.Ventirate.RHKotei = 1 Then dxc = ACUDATA.AirPicture.Cdx
        Else
            If RoomBuf(0).ACV.Qr = 0 Then
                dtcr = 0
            Else
                ' SDU and fixed-dtc2 keep dtc; otherwise dtcr follows the room airflow total after
                ' the heating caps, so it can be lower than dtc.
                If gblIsSDU Or GBL_KEITOU.IsFixedDtc2 = 1 Then
                    dtcr = dtc
                Else
                    dtcr = SHc / (PVT_fsk2 * RoomBuf(0).ACV.Qr)
                End If
            End If
        End If
        dtcr = Round.AROUND(dtcr, 10.0!)
        '2012/10/11 Add End
        If GBL_KEITOU.Syukei = 20102 _
        And Not gblIsPacGaichoKi(GBL_KEITOU) _
        And Not (ACUDATA.Ventirate.RHKotei = 1 And ACUDATA.AirPicture.FormC Mod 1000 <> 2) _
        And ACUDATA.Capacity.KeisanKubun <> 3 Then
            ' Only for Syukei 20102 with the same exclusions is dxc recomputed on the SHF line at
            ' dtcr; AirPicture.Cdx keeps the value set in the cooling block.
            CalSHF(SRDBc, SRXc, SHFc, dtcr, dxc)
            dxc = Round.AROUND(dxc, 10000.0!)
        End If

        GBLDebugTrace.ZZExit("recalcACU")
    End Sub

    '20130228　Koseido Tekiyou Matome
    Private Function miGetDtcCompVal(ByVal flg As Short) As Short
        ' Limit for the cooling difference: 14 for flag 1, and 13 for flag 0 or any other value
        ' because of the default initialisation.
        Const dtcMin As Short = 13
        Dim dtcCompVal As Short = dtcMin
        GBLDebugTrace.ZZEnt("miGetDtcCompVal")
        Select Case flg
            Case 0
                dtcCompVal = dtcMin
            Case 1
                dtcCompVal = 14
        End Select
        miGetDtcCompVal = dtcCompVal
        GBLDebugTrace.ZZExit("miGetDtcCompVal")
    End Function
#Region "  ACU/ACC機種選定"
    '-------------------------------------------------------------
    '機能：ACU/ACC機種選定
    '引数：なし
    '戻値：なし
    '-------------------------------------------------------------
    Private Function Santei() As Short
        ' SOUBI is set by SelectACU or SelectACC; -2 (RETURNOFF) asks for another selection with
        ' static pressure reset.
        Dim SOUBI As Short  'SeleACU, SelectACCの戻り値
        GBLDebugTrace.ZZEnt("Santei")

        Dim ret As Short
        Dim AcVal As Short
        Const RETURNOFF As Short = -2

        ret = 0

        'ファイル選択・検出
        Call ResetACU(AirCond)
        ' Selection is repeated while SOUBI is -2, with Seiatsu zeroed before each retry. A
        ' negative AcVal ends at once with that code and skips the AirFilter default.
        Do
            'ComposeToSort
            If KindOfAC = 1 Then
                ' A CoilRow of 0, as left by recalcACU when CalSw is 1, takes Capacity.CoilNum
                ' before ACU selection.
                If ACUDATA.Machine.CoilRow = 0 Then ACUDATA.Machine.CoilRow = ACUDATA.Capacity.CoilNum
                AcVal = SelectACU(ACUDATA, ACUD, SOUBI)
                If AcVal < 0 Then
                    ret = AcVal
                    GoTo LAST
                End If
                If SOUBI = RETURNOFF Then
                    ACUDATA.Capacity.Seiatsu = 0
                Else
                    Exit Do
                End If
            Else
                AcVal = SelectACC(ACUDATA, ACCD, SOUBI)
                If AcVal < 0 Then
                    ret = AcVal
                    GoTo LAST
                End If
                If SOUBI = RETURNOFF Then
                    ACUDATA.Capacity.Seiatsu = 0
                Else
                    Exit Do
                End If
            End If
        Loop
        ' A zero AirFilter defaults to 1, only after a successful selection.
        If ACUDATA.Machine.AirFilter = 0 Then ACUDATA.Machine.AirFilter = 1

LAST:
        GBLDebugTrace.ZZExit("Santei " & CStr(ret))
        Return ret
    End Function
    '-------------------------------------------------------------
    '機能：ACU/ACC機種選定
    '引数：なし
    '戻値：なし
    '-------------------------------------------------------------
    Private Function Santei_UPDOWN(ByRef kind As Short) As Short
        ' Unlike Santei, one selection is made in the direction given by kind with no retry loop.
        ' After success the selection tab is redrawn, and a -2 result only zeroes Seiatsu.
        Dim SOUBI As Short  'SeleACU, SelectACCの戻り値
        GBLDebugTrace.ZZEnt("Santei_UPDOWN")

        Dim ret As Short
        Dim AcVal As Short
        Const RETURNOFF As Short = -2

        ret = 0

        'ファイル選択・検出
        Call ResetACU(AirCond)
        If KindOfAC = 1 Then
            If ACUDATA.Machine.CoilRow = 0 Then ACUDATA.Machine.CoilRow = ACUDATA.Capacity.CoilNum
            AcVal = SelectACU_UPDOWN(ACUDATA, ACUD, kind, SOUBI)
            If AcVal < 0 Then
                ret = AcVal
                GoTo LAST
            End If
            Call DispTab5(ACUDATA)
            If SOUBI = RETURNOFF Then ACUDATA.Capacity.Seiatsu = 0
        Else
            AcVal = SelectACC_UPDOWN(ACUDATA, ACCD, kind, SOUBI)
            If AcVal < 0 Then
                ret = AcVal
                GoTo LAST
            End If
            Call DispTab5C(ACUDATA)
            If SOUBI = RETURNOFF Then ACUDATA.Capacity.Seiatsu = 0
        End If
        If ACUDATA.Machine.AirFilter = 0 Then ACUDATA.Machine.AirFilter = 1

LAST:
        GBLDebugTrace.ZZExit("Santei_UPDOWN " & CStr(ret))
        Return ret
    End Function
#End Region
    '2014/04/28 Add Start----------------------------------->>>>>
    ' BEGIN 空  Add from here 2013/04/15
    '-------------------------------------------------------------
    '機能：形状コードのWORK領域探索
    '引数：検索対象,戻り値
    '戻値：なし
    '-------------------------------------------------------------
    Private Sub SearchKessen(ByRef arg As String, ByRef lary As Short)
        Dim i As Short

        ' Linear search of Kessen rows 1 to 12 on column 0: lary is the first matching row, or 0
        ' when nothing matches.
        lary = 0
        For i = 1 To 12
            If Kessen(i, 0) = arg Then
                lary = i
                Exit For
            End If
        Next
    End Sub
    ' END 空  Add 2013/04/15
    '2014/04/28 Add End   <-------------------------------------<<<<<<
    '-------------------------------------------------------------
    '機能：
    '引数：なし
    '戻値：なし
    '-------------------------------------------------------------
    Private Sub SwitchDisp_U_C()
        ' Outside-air correction and exchanger controls are shown only for systems other than
        ' 20103 and PacGaichoKi.
        If GBL_KEITOU.Syukei <> 20103 And Not gblIsPacGaichoKi(GBL_KEITOU) Then
            txtOAhosei.Visible = True
            lblBasic(1).Visible = True
            lblMess(0).Visible = True
            lblOAR(1).Visible = True
            picKoukanki.Visible = True
        Else
            txtOAhosei.Visible = False
            lblBasic(1).Visible = False
            lblMess(0).Visible = False
            lblOAR(1).Visible = False
            picKoukanki.Visible = False
        End If

        ' KindOfAC 1 shows the coil-row controls. Otherwise panels 14 to 16 are all moved to panel
        ' 20's Top, take its place, and the coil controls are hidden.
        If KindOfAC = 1 Then
            picSentei(20).Visible = True
            picSentei(14).Visible = False
            picSentei(15).Visible = False
            picSentei(16).Visible = False
            txtPlanSonsitsu.Visible = False
            lblPlanSonsitsu.Visible = True
            txtPlanMotor.Visible = False
            lblPlanMotor.Visible = True
            txtPlanTosyutsu.Visible = False
            lblPlanTosyutsu.Visible = True
            lblKeisan(28).Visible = True
            cboPlanCoil.Visible = True
            cmdCoilNum.Visible = True
            lblSentei(1).Text = "  ｺｲﾙ列数"
            lblSenCoil.Visible = True
        Else
            picSentei(20).Visible = False
            picSentei(14).Top = picSentei(20).Top
            picSentei(15).Top = picSentei(14).Top
            picSentei(16).Top = picSentei(14).Top
            picSentei(14).Visible = True
            picSentei(15).Visible = True
            picSentei(16).Visible = True
            cboPlanCoil.Visible = False
            cmdCoilNum.Visible = False
            txtPlanSonsitsu.Visible = True
            lblPlanSonsitsu.Visible = False
            lblKeisan(28).Visible = False
            lblSentei(1).Text = ""
            lblSenCoil.Visible = False
        End If

        '2018/06/08 差圧付ダブルスキン換気経路対応 12hour No Select Start -----------------------------------------------
        If gblIsSDU Then
            ' Runs last so SDU hiding overrides the visibility set above.
            mSetSDUInvisible()
        End If
        '2018/06/08 差圧付ダブルスキン換気経路対応 12hour No Select End   ------------------------------------------------
    End Sub
    '-------------------------------------------------------------
    '機能：作業用ファイル　ROMに部屋原単位算出データを書く
    '引数：なし
    '戻値：正常終了/異常終了
    '注意：個別負荷のファイルは閉じられる。
    '-------------------------------------------------------------
    Private Function WriteHEYA() As Short
        Dim ret As Short
        Dim FNO As Short
        Dim RecMax As Integer
        Dim j As Short
        Dim T As Integer
        ret = 0
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZEnt("WriteHEYA")
        ' Opens the ROM work file in random mode with records of FL_BYTES_HEYA bytes; a negative
        ' handle returns -1 and nothing is written.
        FNO = FileOpenMan(gblAce.GBL_WorkingDirectory & CStr(FSEX_RAND) & ".ROM", _
                       CStr(FMOD_RAND_RW), CShort(FL_BYTES_HEYA))
        If FNO < 0 Then
            ret = -1
        Else
            RecMax = LOF(FNO) / FL_BYTES_HEYA
            For j = 1 To RoomNum
                ROOMDATA.ROOM.Kai = ""
                ROOMDATA.ROOM.Kigou = ""
                ROOMDATA.ROOM.Meisyou = "" '2014.05.29 追加
                FileGet(FNO, ROOMDATA, RoomBuf(j).RoomRecNo)
                ' The file's OA value is saved before ACN is replaced from RoomBuf and then
                ' restored, so only the other ACN fields are updated.
                T = ROOMDATA.ACN.OA
                ROOMDATA.ACN = RoomBuf(j).ACN
                ROOMDATA.ACN.OA = T
                ' Element 0 of ACV receives the room's recalculated airflow data;
                ' setDataForFilePut is called before each FilePut back to the same record number.
                ROOMDATA.ACV(0) = RoomBuf(j).ACV
                ROOMDATA.setDataForFilePut()
                FilePut(FNO, ROOMDATA, RoomBuf(j).RoomRecNo)
            Next
        End If
        ' The file is closed only on the normal path, when the handle is positive.
        If FNO > 0 Then
            FileClose(FNO)
        End If
        WriteHEYA = ret
        GBLDebugTrace.ZZExit("WriteHEYA " & CStr(ret))
        Exit Function
ErrorHandler:
        ' The -2 is not returned; the error is re-raised with a message built by FileErrorMessage,
        ' so the caller receives an exception.
        ret = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ROM")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        '　格納変数見直し。Exit SUBの位置修正。　04/11/26
    End Function
    '-------------------------------------------------------------
    '機能：作業中および計算用データを初期化
    '引数：なし
    '戻値：なし
    '-------------------------------------------------------------
    Private Sub InitACUrec(ByRef ACUIDATA As typAcu.ACUInformRec)

        ' Syurui is the last two digits of Syukei, e.g. 20103 Mod 100 = 3.
        ACUIDATA.DiscrimNo = GBL_KEITOU.DiscrimNo
        ACUIDATA.Syurui = GBL_KEITOU.Syukei Mod 100
        ACUIDATA.Ventirate.OArev = 0
        ACUIDATA.Ventirate.KouritsuC = 0
        ACUIDATA.Ventirate.KouritsuH = 0
        ACUIDATA.Ventirate.KashiKou = 1
        ACUIDATA.Ventirate.Kashitsu = 1
        '2015/03/12 Koseido Add start
        ACUIDATA.Ventirate.dtc2 = 14
        '2015/03/12 Koseido Add end
        ACUIDATA.Capacity.cK4 = 1.05
        ACUIDATA.Capacity.hK4 = 1.05
        ACUIDATA.Capacity.tcw = 7
        ACUIDATA.Capacity.tww = 55
        ACUIDATA.Capacity.dtwc = 5
        ACUIDATA.Capacity.dtwh = 5
        ACUIDATA.Ventirate.GaikiYusen = 0
        ACUIDATA.Ventirate.RHKotei = 0
        '2018/06/05 差圧付ダブルスキン換気経路対応 Start ----------------------------------
        If gblIsSDU Or GBL_KEITOU.Syukei Mod 100 = 3 Or gblIsPacGaichoKi(GBL_KEITOU) Then
            '差圧付ダブルスキンとPAC系は常に最大
            ACUIDATA.Ventirate.KaisuSeigen = 1
        Else
            ' KaisuSeigen is 1 for SDU, Syurui 3 or PacGaichoKi systems, and 0 otherwise.
            ACUIDATA.Ventirate.KaisuSeigen = 0
        End If
        '2018/06/05 差圧付ダブルスキン換気経路対応 End ------------------------------------

    End Sub
    '-------------------------------------------------------------
    '機能：空気線図の描画（基線・状態点）
    '引数：描画フォーム（Me または frmMSenzu）
    '戻値：0
    '-------------------------------------------------------------
    Private Function Draw空気線図(ByRef frm As Object) As Short
        Dim bmp As System.Drawing.Bitmap
        Dim scl As Single
        Dim i As Short

        GBLDebugTrace.ZZEnt("Draw空気線図")
        Draw空気線図 = 0

        ' 画面内の線図は PVT_Zoom，拡大線図（frmMSenzu）は等倍で，大きさは画面内の線図の 1/PVT_Zoom
        If frm Is Me Then
            ' The form itself draws at PVT_Zoom. Another form draws at scale 1 with its Picture1
            ' resized to this form's Picture1 divided by PVT_Zoom, so the bitmap below follows the
            ' new size.
            scl = PVT_Zoom
        Else
            scl = 1
            frm.Picture1.Size = New System.Drawing.Size(CInt(Picture1.Width / PVT_Zoom), CInt(Picture1.Height / PVT_Zoom))
        End If
        bmp = New System.Drawing.Bitmap(CInt(frm.Picture1.ClientRectangle.Width), CInt(frm.Picture1.ClientRectangle.Height))
        PVTGraphics = System.Drawing.Graphics.FromImage(bmp)
        PVTGraphics.Clear(System.Drawing.Color.White)

        ' 文字バッファは X = -1 が空き
        For i = 0 To 100
            ' Entries 0 to 100 are marked free (X = -1) before the buffer is copied into Ental for
            ' label placement.
            EntalBuf(i).X = -1
        Next i
        Call Ental.BufCopy(EntalBuf)
        Call Ental.SetDrawForm(frm)
        Call Ental.kindCopy(frm)
        Call Ental.Read_SteamRec()
        Call SetWin.SetSenzScrPara(scl)
        Call Ental.gSetPlotScale(frm, PVTGraphics, scl)
        If frm Is Me Then
            ' The form itself uses drawSenzuBaseLine; the other form uses drawSenzuBaselineM.
            Call Ental.drawSenzuBaseLine(PVTGraphics, scl, ACUDATA.Ventirate.Kashitsu, ACUDATA.Capacity.KeisanKubun, False, False, TypAcsdu.gblIsSDU)
        Else
            Call Ental.drawSenzuBaselineM(PVTGraphics, scl, ACUDATA.Ventirate.Kashitsu, ACUDATA.Capacity.KeisanKubun, False, False, TypAcsdu.gblIsSDU)
        End If

        '状態点
        Call PLOTSENZU(frm, AirCond, AcuForm)

        If frm Is Me Then
            ' The finished bitmap is kept in PVT_bmp1 for this form and PVT_bmp2 for the other.
            PVT_bmp1 = bmp
        Else
            PVT_bmp2 = bmp
            '状態点の表
            If GBL_KEITOU.Syukei <> 20101 And ACUDATA.Capacity.KeisanKubun <> 3 Then
                ' The cooling table is added only when cooling is computed; the heating table is
                ' always added on the other form.
                Call DispTab1(frm, AirCond, AcuForm, 1)
            End If
            Call DispTab1(frm, AirCond, AcuForm, 2)
        End If
        frm.Picture1.Visible = True
        ' Invalidate forces Picture1 to repaint with the new bitmap.
        frm.Picture1.Invalidate()

        GBLDebugTrace.ZZExit("Draw空気線図")
    End Function

    '-------------------------------------------------------------
    '機能：線図の描画
    '引数：描画フォーム
    '戻値：なし
    '-------------------------------------------------------------
    Public Sub PLOTSENZU(ByRef frm As Object, ByRef AirCond(,) As typAcu.AirState, ByRef AcuForm() As Short)
        GBLDebugTrace.ZZEnt("PLOTSENZU")
        Dim kind As Short

        ' A form named frmMACU is replaced by Me, so its controls are addressed directly.
        If frm.Name = "frmMACU" Then frm = Me
        ' Status bar item 3 shows the heating difference. Item 1 shows dtcr and item 5 the peak
        ' hour for Maxqn 1 to 4; any other Maxqn leaves item 5 unchanged.
        frm.stbAirCond.Items.Item(3).Text = Strf(dthr, 4, 1) & "℃"

        If GBL_KEITOU.Syukei <> 20101 And ACUDATA.Capacity.KeisanKubun <> 3 Then
            frm.stbAirCond.Items.Item(1).Text = Strf(dtcr, 4, 1) & "℃"
            Select Case Maxqn
                Case 1
                    frm.stbAirCond.Items.Item(5).Text = "９時"
                Case 2
                    frm.stbAirCond.Items.Item(5).Text = "１２時"
                Case 3
                    frm.stbAirCond.Items.Item(5).Text = "１４時"
                Case 4
                    frm.stbAirCond.Items.Item(5).Text = "１６時"
            End Select
        End If

        Me.Refresh()

        kind = ACUDATA.Capacity.KeisanKubun
        ' KeisanKubun 1 plots both states, 2 only cooling and 3 only heating; Syukei 20101 never
        ' plots cooling and always plots heating.
        If GBL_KEITOU.Syukei <> 20101 And (kind = 1 Or kind = 2) Then
            PlotSenzuSub(frm, AirCond, AcuForm, 1)
        End If
        If GBL_KEITOU.Syukei = 20101 Or (kind = 1 Or kind = 3) Then
            PlotSenzuSub(frm, AirCond, AcuForm, 2)
        End If

        GBLDebugTrace.ZZExit("PLOTSENZU")
    End Sub
#Region "フォームオブジェクトへの参照"
#End Region
End Class
