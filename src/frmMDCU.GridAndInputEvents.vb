' Handles edits on the per-room airflow grid and on the capacity, coefficient and chilled-water
' inputs of the double-coil air-handler form. Each accepted value is written into RoomBuf or
' DCUDATA, and the values that depend on it are recomputed. A grid edit updates one room entry and
' redraws that row. It then re-runs the room and air-mix calculations and rebuilds the totals held
' in RoomBuf(0). Tab switches finish the work of the tab being left, then refresh the new tab. The
' handlers that change data first check FrmActivateFlag, so events raised while the form is still
' loading are ignored.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Partial Friend Class frmMDCU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after a cell on spdSoufuu is edited. Grid row N maps to RoomBuf(N), while RoomBuf(0)
    ''' holds the system totals rebuilt at the end. Columns 5, 8, 9 and 11 change the room entry and
    ''' set mff. Columns 6, 7 and 10 fall through with mff still False, so nothing is recalculated
    ''' and lblErrMessage keeps its old text.
    ''' </summary>
    Private Sub spdSoufuu_Change(ByVal EventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdSoufuu.Change
        ' Spread reports 0-based indexes. They are shifted to 1-based here, so the Case numbers
        ' below are 1-based and every Cells call subtracts 1 again.
        Dim Col As Long = eventArgs.Column + 1
        Dim Row As Long = eventArgs.Row + 1

        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMDCU:spdSoufuu_EditMode")

        Dim dth_r As Double, dth_r2 As Double
        Dim Qr_r As Integer, Qr_r2 As Integer, Qr2_r As Integer
        Dim SHcWork As Short

        Dim RowRoom As Short
        Dim ErrCode As Short
        Dim Msg As String
        Dim KikiKaisu As String
        Dim dth_rt As Single

        Dim i As Short

        Dim buf As String
        Dim mff As Boolean
        Dim OdanHoseiS As Short

        Dim cc As FarPoint.Win.Spread.Cell
        Dim intQr As Single

        If FrmActivateFlag = 0 Then Exit Sub

        ' Limit for the cooling outlet temperature-difference check in column 8, read once per
        ' edit.
        OdanHoseiS = miGetDtcCompVal(gblAce.GBL_KEITOU.OndosaFlag)

        'エラーメッセージの初期化
        Msg = ""
        ErrCode = 0
        RowRoom = Row
        mff = False
        Select Case Col
            ' Column 5 holds VNum. A change only counts when it moves by more than 0.01.
            Case 5
                dth_r = RoomBuf(RowRoom).ACV.VNum
                cc = spdSoufuu_Sheet1.Cells(Row - 1, Col - 1)
                buf = ChgVal(cc.Text)
                dth_r2 = buf
                dth_r2 = Round.DROUND(dth_r2, 10)

                If System.Math.Abs(dth_r - dth_r2) > 0.01 Then
                    mff = True
                    ' An entry of 0.01 or less is replaced with 8. V1 is then VNum times Youseki,
                    ' e.g. 6 with Youseki 120 gives 720 before DROUND.
                    If dth_r2 <= 0.01 Then
                        dth_r2 = 8
                    End If

                    RoomBuf(RowRoom).ACV.VNum = dth_r2
                    RoomBuf(RowRoom).ACV.V1 = Round.DROUND(dth_r2 * RoomBuf(RowRoom).Youseki, 1)
                End If
            Case 6

            Case 7

            ' Column 8 is the heating outlet temperature difference. Three outcomes follow: reset
            ' to the default, reject above 20, or derive the heating airflow from the entered
            ' value.
            Case 8     '各室暖房吹出温度差
                dth_r = RoomBuf(RowRoom).ACV.dth
                cc = spdSoufuu_Sheet1.Cells(Row - 1, Col - 1)
                buf = ChgVal(cc.Text)
                dth_r2 = buf
                dth_r2 = Round.DROUND(dth_r2, 10)
                ' Rooms with Calc 2 or 5 refuse the edit. mff is still set so the row is redrawn
                ' from the unchanged buffer, which wipes the typed value.
                If RoomBuf(RowRoom).ACN.Calc = 2 Or RoomBuf(RowRoom).ACN.Calc = 5 Then
                    ErrCode = 1
                    Beep()
                    Msg = "冷房のみの室では暖房吹き出し温度差は修正できません。"
                    mff = True
                Else
                    mff = True
                    '冷房風量かそれより大きい風量を暖房決定風量とする（旧製品と同じロジック）

                    If System.Math.Abs(dth_r - dth_r2) <= 0.01 Or dth_r2 <= 0.01 Then

                        ' Default path, taken when the entry is unchanged within 0.01 or is 0.01
                        ' or less. dth is recomputed from the current Qr minus outdoor air OAV
                        ' before Qrh is reset to the cooling flow Qrc, so the order of these lines
                        ' matters.
                        dth_r2 = RoomBuf(RowRoom).ShH / (PVT_fsk2 * (RoomBuf(RowRoom).ACV.Qr - RoomBuf(RowRoom).OAV))
                        dth_r2 = Round.DROUND(dth_r2, 10)
                        RoomBuf(RowRoom).ACV.dth = dth_r2

                        '修正点 20030120
                        RoomBuf(RowRoom).ACV.Qrh = RoomBuf(RowRoom).ACV.Qrc
                        Qr_r = RoomBuf(RowRoom).ACV.Qrh
                        RoomBuf(RowRoom).ACV.Qr = RoundAce.RoundExtention(Qr_r, 2)

                    ElseIf dth_r2 > 20 Then
                        ErrCode = 2
                        Beep()
                        Msg = "各室暖房吹出温度差は20℃以下です。"
                    Else
                        ' Airflow needed to carry ShH at the entered temperature difference. For
                        ' example, if ShH/PVT_fsk2 is 6000, an entry of 10 gives 600. The result
                        ' lands in an Integer.
                        Qr_r2 = Round.DROUND(RoomBuf(RowRoom).ShH / (PVT_fsk2 * dth_r2), 1)

                        ' Too little heating flow only warns with ErrCode 1. The value is still
                        ' stored below; only ErrCode 2 blocks the store.
                        If RoomBuf(RowRoom).ACV.Qrc > Qr_r2 Then
                            Beep()
                            ErrCode = 1
                            Msg = "各室送風量が冷房決定風量より小さくなっています。"
                        End If

                        '2011/02/25 全熱交換以外
                        If gblAce.GBL_KEITOU.Syukei <> 20101 And DCUDATA.Capacity.KeisanKubun <> 3 Then
                            '暖房吹出温度差が、冷房と5度以上差がないか？

                            If Qr_r2 > 0 Then
                                ' Cooling temperature difference the new airflow would give,
                                ' computed from SHc. Exceeding OdanHoseiS sets ErrCode 2 and
                                ' rejects the entry. A zero airflow skips the division and passes
                                ' with 0.
                                intQr = RoomBuf(RowRoom).SHc / (PVT_fsk2 * Qr_r2)
                                intQr = Round.AROUND(intQr, 10)
                            Else
                                intQr = 0
                            End If

                            If intQr > OdanHoseiS Then
                                ErrCode = 2
                                Beep()
                                Msg = "各室冷房吹出温度差が" & OdanHoseiS & "℃を超えました。"
                            End If
                        End If
                        ' Stores the accepted difference and airflow. InpFlag 1 with QrhInp marks
                        ' the room as having a user-entered heating flow.
                        If ErrCode <> 2 Then
                            RoomBuf(RowRoom).ACV.dth = dth_r2
                            RoomBuf(RowRoom).ACV.Qrh = Qr_r2
                            RoomBuf(RowRoom).ACV.Qr = RoundAce.RoundExtention(Qr_r2, 2)
                            RoomBuf(RowRoom).InpFlag = 1
                            RoomBuf(RowRoom).QrhInp = Qr_r2
                        End If
                    End If
                End If
            ' Column 11 takes an air-change rate. It is converted to an airflow (rate times
            ' Youseki, e.g. 5 × 120 = 600) and written into 0-based column 8, so both columns
            ' continue through the same column 9 airflow logic.
            Case 9, 11     '暖房風量
                If Col = 11 Then
                    cc = spdSoufuu_Sheet1.Cells(Row - 1, Col - 1)
                    buf = ChgVal(cc.Text)
                    dth_r2 = buf
                    If dth_r2 <= 0.01 Then dth_r2 = 0
                    Qr2_r = dth_r2 * RoomBuf(RowRoom).Youseki
                    spdSoufuu_Sheet1.Cells(Row - 1, 8).Text = strform(Qr2_r, 8, 0)
                End If
                dth_r = RoomBuf(RowRoom).ACV.Qrh
                cc = spdSoufuu_Sheet1.Cells(Row - 1, 8)
                buf = ChgVal(cc.Text)
                dth_r2 = buf
                dth_r2 = Round.DROUND(dth_r2, 1)
                mff = True

                ' Treats an entry within 0.1 of the stored Qrh, or of 0.01 or less, as a request
                ' for the default. The default is the cooling flow Qrc, and the user-input marker
                ' is cleared further down.
                Dim QrhDefault As Boolean = System.Math.Abs(dth_r - dth_r2) <= 0.1 Or dth_r2 <= 0.01
                If QrhDefault Then

                    dth_rt = RoomBuf(RowRoom).ShH / (PVT_fsk2 * (RoomBuf(RowRoom).ACV.Qr - RoomBuf(RowRoom).OAV))
                    dth_rt = Round.AROUND(dth_rt, 10)
                    RoomBuf(RowRoom).ACV.dth = dth_rt

                    dth_r2 = RoomBuf(RowRoom).ACV.Qrc
                End If

                Qr_r = Round.DROUND(dth_r2, 1)

                ' Temperature difference recomputed from the final airflow. It replaces the value
                ' set on the default path just above.
                dth_rt = RoomBuf(RowRoom).ShH / (PVT_fsk2 * Qr_r)    '通常運転

                If RoomBuf(RowRoom).ACV.Qrc > dth_r2 Then
                    Beep()
                    ErrCode = 1
                    Msg = "各室送風量が冷房決定風量より小さくなっています。"
                End If
                ' Nothing in this column sets ErrCode 2, so the store always happens here. A
                ' warning about flow below Qrc still shows.
                If ErrCode <> 2 Then
                    RoomBuf(RowRoom).ACV.Qrh = Qr_r
                    RoomBuf(RowRoom).ACV.Qr = RoundAce.RoundExtention(Qr_r, 2)
                    RoomBuf(RowRoom).ACV.dth = Round.AROUND(dth_rt, 10)

                    If QrhDefault Then
                        RoomBuf(RowRoom).InpFlag = 0
                        RoomBuf(RowRoom).QrhInp = 0
                    Else
                        RoomBuf(RowRoom).InpFlag = 1
                        RoomBuf(RowRoom).QrhInp = Qr_r
                    End If
                End If
            Case 10

        End Select

        '冷房風量をアスキートランスファー
        If mff = True Then

            ' Row output, tab-separated: dth, Qrh, Qr and the air-change figure from
            ' mcGetKankiKaisu. It is pasted as four cells starting at 0-based column 7, one row
            ' high.
            KikiKaisu = strform(RoomBuf(RowRoom).ACV.dth, 5, 1) & vbTab
            KikiKaisu = KikiKaisu & strform(RoomBuf(RowRoom).ACV.Qrh, 8, 0) & vbTab
            KikiKaisu = KikiKaisu & strform(RoomBuf(RowRoom).ACV.Qr, 9, 0) & vbTab
            KikiKaisu = KikiKaisu & mcGetKankiKaisu(RoomBuf(RowRoom).ACV.Qr, RoomBuf(RowRoom).Youseki)

            AppUtilForDotNet.setSPDClip(spdSoufuu_Sheet1, Row - 1, 7, 1, 4, KikiKaisu)

            ' Paints the final airflow red when it is below the cooling decided flow Qrc.
            If RoomBuf(RowRoom).ACV.Qr < RoomBuf(RowRoom).ACV.Qrc Then
                spdSoufuu_Sheet1.Cells(Row - 1, 9).ForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(0, Byte))
            Else
                spdSoufuu_Sheet1.Cells(Row - 1, 9).ForeColor = Me.ForeColor
            End If

            ' The per-room change is pushed through the room load and air-mix calculations before
            ' the totals below are rebuilt from RoomBuf.
            Call CaLRoomQ(dtcr_dcu, SHcWork, DCUDATA, True)

            '空調機内混合点の再計算
            mblAirMixPoint(DCUDATA, dtcr_dcu)

            Dim c As Short, RSUM As Integer, QSUM As Integer, V1 As Single

            c = 0
            RSUM = 0
            QSUM = 0
            V1 = 0
            For i = 1 To RoomNum

                ' Recomputes every room's dth, not just the edited one. Rooms with no airflow, or
                ' with airflow equal to their outdoor air, get 0 to avoid dividing by zero.
                If RoomBuf(i).ACV.Qr = 0 Or RoomBuf(i).ACV.Qr = RoomBuf(i).OAV Then
                    dth_rt = 0

                Else
                    dth_rt = RoomBuf(i).ShH / (PVT_fsk2 * (RoomBuf(i).ACV.Qr - RoomBuf(i).OAV))
                End If
                RoomBuf(i).ACV.dth = Round.AROUND(dth_rt, 10)

                RSUM = RSUM + RoomBuf(i).ACV.Qrh
                QSUM = QSUM + RoomBuf(i).ACV.Qr

                If RoomBuf(i).ACN.Calc = 1 Or RoomBuf(i).ACN.Calc = 3 Or RoomBuf(i).ACN.Calc = 4 Or RoomBuf(i).ACN.Calc = 6 Then
                    c = c + 1
                End If
            Next

            ' System temperature difference from qm(9), reduced by the outdoor-air share of the
            ' total flow. For example, dthr_dcu 10, OAtot 200 and QSUM 1000 give 10 − 0.2 × 10 =
            ' 8. A zero qv or QSUM yields 0.
            If RoomBuf(0).ACV.qv = 0 Then
                dthr_dcu = 0
            Else
                dthr_dcu = (qm(9)) / (PVT_fsk2 * RoomBuf(0).ACV.qv)
            End If
            If QSUM = 0 Then
                dthr = 0
            Else
                dthr = CSng(dthr_dcu - DCUDATA.Ventirate.OAtot / QSUM * dthr_dcu)
            End If

            ' RoomBuf(0) keeps the system totals that the ratio check and later screens read.
            RoomBuf(0).ACV.dth = dthr
            RoomBuf(0).ACV.Qrh = RSUM
            RoomBuf(0).ACV.Qr = QSUM

            ' Air conditions and ventilation display are refreshed from the new totals before
            ' CalSHF uses dthr.
            CalAirCond(DCUDATA, AirCond, AcuForm, EXV) 'フラットコイルの時には一次側コイル出口条件を置き換える必要有り

            DispVENT(DCUDATA) 'ダブルコイルの時は二次側コイル出入口条件を一次側コイルの式に置き換える必要有り

            Call CalSHF(SRDBh, SRXh, SHFh, dthr, dxh)
            dxh = Round.AROUND(dxh, 10000)
            Dim QrRatio As Single
            ' Total decided flow as a percentage of total cooling flow. For example, 1250 against
            ' 1000 gives 125: a warning plus a yellow caption. 950 gives 95: yellow with no
            ' message. Values from 100 to 120 look normal.
            QrRatio = (RoomBuf(0).ACV.Qr / RoomBuf(0).ACV.Qrc) * 100  '2018/04/18

            KikiKaisu = Strf(QrRatio, 5, 1)
            If QrRatio > 120 Then
                ErrCode = 1
                Call Beep()
                ' This message replaces any message set by the column handling above, because only
                ' the last Msg reaches lblErrMessage.
                Msg = "決定風量の合計が冷房決定風量の合計の120%を超えました。"
            End If

            If QrRatio > 120 Or QrRatio < 100 Then
                cptFuuRyouHi.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(0, Byte))
            Else
                cptFuuRyouHi.BackColor = Me.BackColor
            End If

            cptFuuRyouHi.Text = "（決定風量と冷房決定風量の比＝" & Strf(QrRatio, 5, 1) & "％）"
            lblErrMessage.Text = Msg

        End If

        Exit Sub

' On any runtime error, the call stack is traced and the form and MDI parent are re-enabled so the
' screen is not left locked.
ErrorHandler:
        GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled() = True
    End Sub

    ''' <summary>
    ''' When a cell edit ends, spd_CRPress runs first, then the IME is forced off so the grid keeps
    ''' taking plain numeric input.
    ''' </summary>
    Private Sub spdSoufuu_EditModeOff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdSoufuu.EditModeOff
        spd_CRPress(spdSoufuu)
        spdSoufuu.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdSoufuu_EditModeOn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdSoufuu.EditModeOn
        spdSoufuu.EditingControl.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdSoufuu_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdSoufuu.GotFocus
        spdSoufuu.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    ''' <summary>
    ''' Leaving a cell is delegated to spd_LeaveCell with both old and new positions; the IME is
    ''' then forced off again.
    ''' </summary>
    Private Sub spdSoufuu_LeaveCell(ByVal EventSender As System.Object, eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdSoufuu.LeaveCell
        spd_LeaveCell(spdSoufuu, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)
        spdSoufuu.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    ''' <summary>
    ''' Switching tabs first finishes work for the tab being left, then redraws the new one.
    ''' OLD_TAB_INDEX is Static, so it keeps its value between calls and starts at 0. The first
    ''' switch is therefore handled as leaving tab 0.
    ''' </summary>
    Private Sub tabMACU_SelectedIndexChanged(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles tabMACU.SelectedIndexChanged
        Static OLD_TAB_INDEX As Short
        Dim ErrorChk As Short
        Dim Flag As Boolean

        ' 完全に読み込まれる前にイベントで呼ばれる場合がある
        If FrmActivateFlag <> 1 Then
            Exit Sub
        End If
        ' Lets pending UI messages run before the tab work starts.
        System.Windows.Forms.Application.DoEvents()
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMACU:tabMACU_Click")

        ' Converts the visible tab position into the logical tab number used by the cases and by
        ' pnlMACU.
        Dim NewIndex As Short = _tabPageManager.getTabIndex(tabMACU.SelectedIndex)

        Flag = False

        ' Leaving tab 0 reads the basic conditions and recalculates the unit only when
        ' getACUBasicCond returns True. The air conditions are recomputed either way.
        If OLD_TAB_INDEX = 0 Then
            Flag = getACUBasicCond()
            If Flag = True Then
                recalcACU()
            End If
            CalAirCond(DCUDATA, AirCond, AcuForm, EXV)
        End If

        If OLD_TAB_INDEX = 3 Then
            ' Leaving tab 3 stores OAr as the total decided airflow minus total outdoor air before
            ' the air conditions are recomputed.
            OAr = RoomBuf(0).ACV.Qr - DCUDATA.Ventirate.OAtot
            CalAirCond(DCUDATA, AirCond, AcuForm, EXV)
        End If

        If OLD_TAB_INDEX = 6 Then
            Picture1.Visible = False
        End If

        lblErrMessage.Text = ""
        ' DispRefresh takes one bit per tab: 1 shifted left by the tab number, so tab 4 passes 16.
        ' Tabs 4 and 5 run Santei first; its result is overwritten by the refresh result.
        Select Case NewIndex
            Case 0
                ErrorChk = DispRefresh(1)
            Case 1
                ErrorChk = DispRefresh(2)
            Case 2
                ErrorChk = DispRefresh(4)
            Case 3
                ErrorChk = DispRefresh(8)
            Case 4
                ErrorChk = Santei()
                ErrorChk = DispRefresh(16)
            Case 5
                ErrorChk = Santei()
                ErrorChk = DispRefresh(32)
            Case 6
                ErrorChk = DispRefresh(64)

        End Select

        ' Only the new tab's panel stays enabled. OLD_TAB_INDEX is also advanced in the error
        ' handler, so the next switch disables the right panel.
        pnlMACU(OLD_TAB_INDEX).Enabled = False
        pnlMACU(NewIndex).Enabled = True
        OLD_TAB_INDEX = NewIndex

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled() = True
        OLD_TAB_INDEX = NewIndex
    End Sub

    ''' <summary>
    ''' Pressing Enter commits the value by calling the Leave handler directly, without moving
    ''' focus.
    ''' </summary>
    Private Sub txtKashiKou_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKashiKou.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        If KeyCode = System.Windows.Forms.Keys.Return Then
            txtKashiKou_Leave(txtKashiKou, New System.EventArgs())
        End If
    End Sub
    Private Sub txtQoMINQo_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtQoMINQo.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        If KeyCode = System.Windows.Forms.Keys.Return Then
            txtQoMINQo_Leave(txtQoMINQo, New System.EventArgs())
        End If
    End Sub
    ''' <summary>
    ''' Reads the text as a number, rounds it with factor 100, stores it in Ventirate.Kashikou, and
    ''' rewrites the box in the fixed format so the display matches the stored value.
    ''' </summary>
    Private Sub txtKashiKou_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKashiKou.Leave
        Dim i As Short

        If FrmActivateFlag <> 1 Then Exit Sub

        i = TextBoxNumInvalidRange(txtKashiKou)
        Dim d As Single = txtKashiKou.Text
        d = Round.AROUND(d, 100)
        DCUDATA.Ventirate.Kashikou = d
        txtKashiKou.Text = strform(d, 4, 2)
    End Sub

    ''' <summary>
    ''' Same flow as txtKashiKou_Leave but with factor 10 and one decimal place. Init_AceMUnt then
    ''' runs so dependent unit values pick up the new minimum ratio.
    ''' </summary>
    Private Sub txtQoMINQo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtQoMINQo.Leave
        Dim i As Short

        If FrmActivateFlag <> 1 Then Exit Sub

        i = TextBoxNumInvalidRange(txtQoMINQo)
        Dim d As Single = txtQoMINQo.Text
        d = Round.AROUND(d, 10)
        DCUDATA.Ventirate.QoMINQo = d
        txtQoMINQo.Text = strform(d, 3, 1)
        Init_AceMUnt()
    End Sub

    ''' <summary>
    ''' Shows the allowed input range while either coefficient box has focus.
    ''' </summary>
    Private Sub txtPlanK4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlancK4r.Enter, txtPlanhK4r.Enter
        lblErrMessage.Text = "経年係数の入力範囲は 1.00 以上 1.20 以下です。"
    End Sub
    Private Sub txtPlanK4_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPlancK4r.KeyDown, txtPlanhK4r.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        If KeyCode = System.Windows.Forms.Keys.Return Then
            txtPlanK4_Leave(eventSender, New System.EventArgs())
        End If
    End Sub
    ''' <summary>
    ''' Applies a new coefficient and recomputes the matching capacity. The sender decides which
    ''' pair is updated.
    ''' </summary>
    Private Sub txtPlanK4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlancK4r.Leave, txtPlanhK4r.Leave
        Dim i As Short
        Dim qq As Single, q As Integer

        If FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMACU:txtPlanK4_LostFocus")
        lblErrMessage.Text = ""
        i = TextBoxNumInvalidRange(eventSender)
        qq = eventSender.Text

        ' An entry within 0.001 of the stored coefficient exits early, so refocusing without a
        ' change triggers no recalculation.
        qq = Round.AROUND(qq, 100)
        If eventSender Is _txtPlanK4_0 Then
            If System.Math.Abs(qq - DCUDATA.Capacity.cK4o) < 0.001 Then Exit Sub
        ElseIf eventSender Is _txtPlanK4_1 Then
            If System.Math.Abs(qq - DCUDATA.Capacity.hK4o) < 0.001 Then Exit Sub
        ElseIf eventSender Is txtPlancK4r Then
            If System.Math.Abs(qq - DCUDATA.Capacity.cK4r) < 0.001 Then Exit Sub
        ElseIf eventSender Is txtPlanhK4r Then
            If System.Math.Abs(qq - DCUDATA.Capacity.hK4r) < 0.001 Then Exit Sub
        End If
        With DCUDATA
            If eventSender Is _txtPlanK4_0 Then
                .Capacity.cK4o = qq
                q = Round.DROUND(.Capacity.Cco * .Capacity.cK4o, 1)
                .Capacity.Hco = RoundAce.RoundExtention(q, 1)
            ElseIf eventSender Is _txtPlanK4_1 Then
                .Capacity.hK4o = qq
                q = Round.DROUND(.Capacity.Cho * .Capacity.hK4o, 1)
                .Capacity.Hho = RoundAce.RoundExtention(q, 1)
            ElseIf eventSender Is txtPlancK4r Then
                .Capacity.cK4r = qq
                ' Capacity equals base capacity times coefficient. For example, Ccr 10000 with
                ' 1.05 gives 10500, passed through DROUND and RoundAce.RoundExtention.
                q = Round.DROUND(.Capacity.Ccr * .Capacity.cK4r, 1)
                .Capacity.Hcr = RoundAce.RoundExtention(q, 1)
            ElseIf eventSender Is txtPlanhK4r Then
                .Capacity.hK4r = qq
                q = Round.DROUND(.Capacity.Chr * .Capacity.hK4r, 1)
                .Capacity.Hhr = RoundAce.RoundExtention(q, 1)
            End If
        End With
        ' EDTACU1 redisplays the capacity section from the updated DCUDATA.
        i = EDTACU1(DCUDATA)

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled() = True
    End Sub
    Private Sub txtPlanReisuidt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanReisuidt.Enter, txtPlanReisuidtr.Enter
        lblErrMessage.Text = "冷水出入口温度差の入力範囲は 1 以上 9 以下です。"
    End Sub
    Private Sub txtPlanReisuidt_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPlanReisuidt.KeyDown, txtPlanReisuidtr.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        If KeyCode = System.Windows.Forms.Keys.Return Then
            txtPlanReisuidt_Leave(eventSender, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Recomputes water flow for the edited box, then redisplays the capacity section.
    ''' </summary>
    Private Sub txtPlanReisuidt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanReisuidt.Leave, txtPlanReisuidtr.Leave
        Dim i As Short
        If FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMACU:txtPlanReisuidt_LostFocus")

        Call mCalcWater(eventSender)

        i = EDTACU1(DCUDATA)

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled() = True
    End Sub

    '****************************************************************
    '       冷水出入口温度差計算処理
    '       Date:06'06/25
    '       Parameter     :eventSender Control オブジェクト
    '       ReturnCode    :なし
    '       Calling up    :なし
    '       Outline of program:出入口温度差が変化した時、流量を
    '                          算出する
    '****************************************************************
    Private Sub mCalcWater(ByRef eventSender As Object)
        ' Shared by both temperature-difference boxes; the sender identity picks the outlet (O) or
        ' return (R) fields.
        Dim qq As Single, i As Short

        GBLDebugTrace.ZZEnt("mCalcWater")
        '入力チェック後
        i = TextBoxNumInvalidRange(eventSender)

        ' CShort rounds to a whole number, so 5.6 becomes 6. The rounded value is written back to
        ' the box.
        qq = CShort(eventSender.Text)
        eventSender.Text = CStr(qq)

        If eventSender Is txtPlanReisuidt Then    '冷水出入口温度差
            With DCUDATA
                .Capacity.dtwco = qq
                Call mCalcWaterO()
                lblPlanWater.Text = Strf(.Capacity.Watero, 5, 0)
            End With
        Else
            With DCUDATA
                .Capacity.dtwcr = qq
                Call mCalcWaterR()
                lblPlanWaterr.Text = Strf(.Capacity.Waterr, 5, 0)
            End With
        End If
        GBLDebugTrace.ZZExit("mCalcWater")
        Exit Sub
    End Sub

    '****************************************************************
    '       冷水流量計計算処理
    '       Date:06'06/25
    '       Parameter     :なし
    '       ReturnCode    :なし
    '       Calling up    :なし
    '       Outline of program:ダブルコイルの冷水流量を出入口温度差より
    '                          算出する
    '****************************************************************
    Private Sub mCalcWaterO()
        Dim q2 As Single
        Dim q3 As Single

        GBLDebugTrace.ZZEnt("mCalcWaterO")
        With DCUDATA
            ' Cooling water flow is 14.3 × Hco / 1000 / dtwco. For example, Hco 35000 with dtwco 5
            ' gives 100.1.
            q2 = 14.3 * .Capacity.Hco / 1000 / .Capacity.dtwco
            q2 = Round.AROUND(q2, 1)

            ' With a positive flow, the heating temperature difference follows from the same flow:
            ' Hho 28000 gives 400.4 / 100.1 = 4.0. Otherwise the heating difference is fixed at 5
            ' and the flow is derived from Hho instead.
            If q2 > 0 Then      '入口出口が同じ場合  1999/01/18
                .Capacity.Watero = q2
                q3 = 14.3 * .Capacity.Hho / 1000 / q2
                .Capacity.dtwho = Round.AROUND(q3, 10)
            Else
                .Capacity.dtwho = 5
                q2 = 14.3 * .Capacity.Hho / 1000 / .Capacity.dtwho
                .Capacity.Watero = Round.AROUND(q2, 1)
            End If
        End With
        GBLDebugTrace.ZZExit("mCalcWaterO")
        Exit Sub
    End Sub

    '****************************************************************
    '       冷水流量計計算処理
    '       Date:06'06/25
    '       Parameter     :なし
    '       ReturnCode    :なし
    '       Calling up    :なし
    '       Outline of program:ダブルコイルの冷水流量を出入口温度差より
    '                          算出する
    '****************************************************************
    Private Sub mCalcWaterR()
        Dim q2 As Single
        Dim q3 As Single

        GBLDebugTrace.ZZEnt("mCalcWaterR")
        With DCUDATA
            ' Same derivation as mCalcWaterO applied to the r fields: Hcr and dtwcr give Waterr,
            ' which then gives dtwhr.
            q2 = 14.3 * .Capacity.Hcr / 1000 / .Capacity.dtwcr
            q2 = Round.AROUND(q2, 1)

            If q2 > 0 Then      '入口出口が同じ場合  1999/01/18
                .Capacity.Waterr = q2
                q3 = 14.3 * .Capacity.Hhr / 1000 / q2
                .Capacity.dtwhr = Round.AROUND(q3, 10)
            Else
                .Capacity.dtwhr = 5
                q2 = 14.3 * .Capacity.Hhr / 1000 / .Capacity.dtwhr
                .Capacity.Waterr = Round.AROUND(q2, 1)
            End If
        End With
        GBLDebugTrace.ZZExit("mCalcWaterR")
        Exit Sub
    End Sub

    '********************************************************************************
    '       タイトル      :EnabledCTL
    '       処理概要      :コンパクトフラグの初期化とキャプションの設定
    '       返　送　値    : 無し
    '********************************************************************************
    Private Sub EnabledCTL()
        ' Clears the Compact flag in the shared system settings and sets the form title.
        gblAce.GBL_KEITOU.Compact = 0
        Dim s As String
        s = ""
        Me.Text = "ダブルコイル空調システムの算定"
    End Sub

    Private Sub picUNIT_Paint(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short

        ' The sender's control index selects the cached bitmap in PVT_bmp. The bitmap is drawn at
        ' its own size from the top-left corner, and nothing is drawn while that slot is empty.
        Index = AppUtilForDotNet.GetCtrlIndex(EventSender)
        If PVT_bmp(Index) Is Nothing = False Then
            EventArgs.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If
    End Sub
End Class
