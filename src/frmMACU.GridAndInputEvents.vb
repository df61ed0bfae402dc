' Handles edits in the per-room airflow grid (spdSoufuu), tab switches between the unit's panels,
' and several numeric text boxes, writing accepted values into RoomBuf, ACUDATA and module-level
' results. A grid edit changes one room's record. Every room is then summed into RoomBuf(0), and
' the unit's cooling and heating supply temperature differences, coil outlet state and airflow
' ratio are recomputed and checked against limits. Leaving a panel first commits that panel's
' inputs and recalculates. Only then is the new panel refreshed with a bit flag, and the field al
' remembers which panel was shown. All text-box handlers act only while FrmActivateFlag is 1, and
' the Enter key runs the same code as leaving the box.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmMACU
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
#End Region


    ''' <summary>
    ''' Column 0 keeps whatever IME mode it has. Entering any other column switches the IME off.
    ''' </summary>
    Private Sub spdAirCond_0_GotFocus(sender As Object, e As EventArgs) Handles spdAirCond_0.GotFocus, spdAirCond_1.GotFocus
        Dim sp As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        If sp.ActiveSheet.ActiveColumnIndex = 0 Then Exit Sub
        sp.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdAirCond_LeaveCell(EventSender As Object, EventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdAirCond_0.LeaveCell, spdAirCond_1.LeaveCell
        ' Runs the shared cell-leave handling first, so the IME is set only after that handling.
        spdSub.spd_LeaveCell(EventSender, EventArgs.Column, EventArgs.Row, EventArgs.NewColumn, EventArgs.NewRow)
        Dim sp As FarPoint.Win.Spread.FpSpread = DirectCast(EventSender, FarPoint.Win.Spread.FpSpread)
        ' Checks the destination column (NewColumn), not the one being left, because the IME mode
        ' must suit the cell the caret moves into.
        If EventArgs.NewColumn = 0 Then Exit Sub
        sp.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdAirCond_PreviewKeyDown(sender As Object, eventArgs As PreviewKeyDownEventArgs) Handles spdAirCond_0.PreviewKeyDown, spdAirCond_1.PreviewKeyDown
        Dim sp As FarPoint.Win.Spread.FpSpread = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        ' Left and Right go through spd_LeaveCell, as a move by the mouse does.
        spdSub.spd_PreviewKeyDown(sp, eventArgs)
        If sp.ActiveSheet.ActiveColumnIndex = 0 Then Exit Sub
        sp.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    ''' <summary>
    ''' Applies an edited cell in the room airflow grid to RoomBuf(Row). Rst = 2 means the value is
    ''' rejected and not stored. Rst = 1 means it is stored with a warning. Only the last message
    ''' set survives, because each later check overwrites Msg.
    ''' </summary>
    Private Sub spdSoufuu_Change(EventSender As Object, eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdSoufuu.Change
        Dim Col As Long
        Dim Row As Long
        Dim QrOrg As Double
        Dim Qr As Double
        Dim QrDisp As Integer
        Dim i As Short
        Dim rm As Integer
        Dim Rst As Short
        Dim Msg As String
        Dim j As Short
        Dim dthRoom As Single
        Dim kari As Single
        Dim buf As String
        Dim Chg As Boolean
        Dim ondosa As Short
        Dim FuuRyouHi As Single
        Dim XsOut As Single

        ' The event gives 0-based indexes. Col and Row are 1-based, so Row is also the RoomBuf
        ' index, with room 0 holding the totals.
        Col = eventArgs.Column + 1
        Row = eventArgs.Row + 1

        On Error GoTo ErrorHandler
        Const THIS_PROC_NAME = "frmMACU:spdSoufuu_EditMode"
        GBLDebugTrace.ZZStart(THIS_PROC_NAME)

        ' Edits made while the form is still loading are ignored.
        If FrmActivateFlag = 0 Then Exit Sub

        ' Limit used by every cooling supply temperature difference check below, for single rooms
        ' and for the whole unit.
        ondosa = miGetDtcCompVal(gblAce.GBL_KEITOU.OndosaFlag)

        Msg = ""
        Rst = 0

        i = CShort(Row)
        Chg = False

                Select Case Col
                    ' Column 5 edits a per-room count. V1 is that count times the room volume
                    ' Youseki.
                    Case 5
                        QrOrg = RoomBuf(i).ACV.VNum
                        Qr = CDbl(Strf_.ChgVal(spdSoufuu_Sheet1.Cells(Row - 1, Col - 1).Text))
                        Qr = Round.DROUND(Qr, 10)
                        If System.Math.Abs(QrOrg - Qr) > 0.01 Then
                            Chg = True
                            ' A blank or zero entry falls back to 5. With Youseki 40, V1 then
                            ' becomes 200.
                            If Qr <= 0.01 Then
                                Qr = 5
                            End If
                            RoomBuf(i).ACV.VNum = CShort(Qr)
                            RoomBuf(i).ACV.V1 = Round.DROUND(Qr * RoomBuf(i).Youseki, 1)
                        End If
                    ' Columns 6 and 7 have no processing. Column 8 is the room's heating supply
                    ' temperature difference.
                    Case 6
                    Case 7
                    Case 8
                        QrOrg = RoomBuf(i).ACV.dth
                        Qr = CDbl(Strf_.ChgVal(spdSoufuu_Sheet1.Cells(Row - 1, Col - 1).Text))
                        Qr = Round.DROUND(Qr, 10)
                        ' Rooms with Calc 2 or 5 cannot have this value changed. Chg is set so the
                        ' row is redrawn from the stored record, which puts the old value back in
                        ' the grid.
                        If RoomBuf(i).ACN.Calc = 2 Or RoomBuf(i).ACN.Calc = 5 Then
                            Rst = 1
                            Beep()
                            Msg = "冷房のみの室では暖房吹き出し温度差は修正できません。"
                            Chg = True
                            GoTo L0
                        End If
                        Chg = True
                        ' An unchanged or empty entry resets the room to its cooling airflow Qrc.
                        ' The heating difference is then derived from the heating load ShH.
                        If System.Math.Abs(QrOrg - Qr) <= 0.01 Or Qr <= 0.01 Then
                            Qr = RoomBuf(i).ShH / (PVT_fsk2 * RoomBuf(i).ACV.Qrc)
                            Qr = Round.DROUND(Qr, 10)
                            RoomBuf(i).ACV.dth = Qr
                            RoomBuf(i).ACV.Qrh = RoomBuf(i).ACV.Qrc
                            rm = RoomBuf(i).ACV.Qrh
                            RoomBuf(i).ACV.Qr = RoundAce.RoundExtention(rm, 2)
                        Else
                            ' Outside SDU mode the limit is 20; for example, 25 is rejected with
                            ' Rst 2 and nothing is stored.
                            If Qr > 20 And (Not TypAcsdu.gblIsSDU) Then
                                Rst = 2
                                Beep()
                                Msg = "各室暖房吹出温度差は20℃以下です。"
                                GoTo L0
                            End If
                            ' 各室暖房吹出温度差が1000℃を超えた場合の対応
                            If TypAcsdu.gblIsSDU And (Qr > 999.9) Then
                                Rst = 2
                                Beep()
                                GoTo L0
                            End If
                            ' Airflow is derived back from the entered difference, ShH / (PVT_fsk2
                            ' * dth). Doubling the difference halves the airflow. QrDisp is an
                            ' Integer, so the result is a whole number.
                            QrDisp = Round.DROUND(RoomBuf(i).ShH / (PVT_fsk2 * Qr), 1)
                            ' An airflow below the cooling airflow only raises a warning, so the
                            ' value is still stored.
                            If RoomBuf(i).ACV.Qrc > QrDisp Then
                                Beep()
                                Rst = 1
                                Msg = "各室送風量が冷房決定風量より小さくなっています。"
                            End If
                            ' The cooling difference check is skipped for Syukei 20101,
                            ' KeisanKubun 3, SDU mode and a fixed dtc2. A zero airflow gives a
                            ' difference of 0, so the check passes.
                            If gblAce.GBL_KEITOU.Syukei <> 20101 And ACUDATA.Capacity.KeisanKubun <> 3 And (Not TypAcsdu.gblIsSDU) And gblAce.GBL_KEITOU.IsFixedDtc2 <> 1 Then
                                If (QrDisp > 0) Then
                                    kari = RoomBuf(i).SHc / (PVT_fsk2 * QrDisp)
                                    kari = Round.AROUND(kari, 10)
                                Else 'ゼロ割で異常終了回避
                                    kari = 0.0
                                End If
                                If kari > ondosa Then
                                    Rst = 2
                                    Beep()
                                    Msg = "各室冷房吹出温度差が" & ondosa & "℃を超えました。"
                                End If
                            End If
                            If Rst <> 2 Then
                                RoomBuf(i).ACV.dth = Qr
                                RoomBuf(i).ACV.Qrh = QrDisp
                                RoomBuf(i).ACV.Qr = RoundAce.RoundExtention(QrDisp, 2)
                            End If
                        End If
                    ' Column 9 is the room airflow itself. Column 11 is a rate that is multiplied
                    ' by the room volume and written into column 9, so both end up in the shared
                    ' code below.
                    Case 9, 11

                If Col = 11 Then
                    Dim vent As Integer
                    Qr = CDbl(Strf_.ChgVal(spdSoufuu_Sheet1.Cells(Row - 1, Col - 1).Text))
                    If Qr <= 0.01 Then Qr = 0
                    ' For example, a rate of 5 in a 40 m3 room writes 200 into column 9 (index 8).
                    vent = CInt(Qr * RoomBuf(i).Youseki)
                    spdSoufuu_Sheet1.Cells(Row - 1, 8).Text = Strf_.strform(vent, 8, 0)
                End If

                QrOrg = RoomBuf(i).ACV.Qrh
                Qr = CDbl(Strf_.ChgVal(spdSoufuu_Sheet1.Cells(Row - 1, 8).Text))
                Qr = Round.DROUND(Qr, 1)
                Chg = True

                ' Any airflow edit sets the machine model code to "++".
                ACUDATA.Machine.Kataban0 = "++"

            ' An airflow within 0.1 of the stored heating airflow, or a blank entry, reverts the
            ' room to its cooling airflow Qrc and to the difference derived from it.
            If System.Math.Abs(QrOrg - Qr) <= 0.1 Or Qr <= 0.01 Then
                dthRoom = RoomBuf(i).ShH / (PVT_fsk2 * RoomBuf(i).ACV.Qrc)
                dthRoom = Round.AROUND(dthRoom, 10)
                RoomBuf(i).ACV.dth = dthRoom
                Qr = RoomBuf(i).ACV.Qrc
            End If

            ' rm is an Integer, so from here on the airflow is a whole number.
            rm = Round.DROUND(Qr, 1)
            dthRoom = RoomBuf(i).ShH / (PVT_fsk2 * rm)

            If RoomBuf(i).ACV.Qrc > Qr Then
                Beep()
                Rst = 1
                Msg = "各室送風量が冷房決定風量より小さくなっています。"
            End If
            If gblAce.GBL_KEITOU.Syukei <> 20101 And ACUDATA.Capacity.KeisanKubun <> 3 And (Not TypAcsdu.gblIsSDU) And gblAce.GBL_KEITOU.IsFixedDtc2 <> 1 Then
                    kari = RoomBuf(i).SHc / (PVT_fsk2 * rm)
                    kari = Round.AROUND(kari, 10)
                    If kari > ondosa Then
                        Rst = 2
                        Beep()
                        Msg = "各室冷房吹出温度差が" & ondosa & "℃を超えました。"
                    End If
            End If
            ' Here the heating difference is derived from the airflow. An airflow so small that it
            ' pushes the difference above 20 is rejected.
            If dthRoom > 20 And (Not TypAcsdu.gblIsSDU) Then
                Rst = 2
                Beep()
                Msg = "各室暖房吹出温度差が20℃を超えました。"
            End If
            ' Qrh, Qr and dth are written together only when no check rejected the edit.
            If Rst <> 2 Then
                RoomBuf(i).ACV.Qrh = rm
                RoomBuf(i).ACV.Qr = RoundAce.RoundExtention(rm, 2)
                RoomBuf(i).ACV.dth = Round.AROUND(dthRoom, 10)
            End If
                    Case 10

                End Select

' Rejections jump here too. When Chg is set, the row is redrawn from RoomBuf, so a rejected entry
' reverts to the stored values.
L0:
        If Chg Then
            ' Tab-separated text filling four adjacent cells starting at column index 7:
            ' difference, heating airflow, airflow, and the value from mcGetKankiKaisu.
            buf = CStr(Strf_.strform(RoomBuf(i).ACV.dth, 5, 1)) & vbTab & CStr(Strf_.strform(RoomBuf(i).ACV.Qrh, 8, 0)) & vbTab & CStr(Strf_.strform(RoomBuf(i).ACV.Qr, 9, 0)) & vbTab & mcGetKankiKaisu(RoomBuf(i).ACV.Qr, RoomBuf(i).Youseki)
            AppUtilForDotNet.setSPDClip(spdSoufuu_Sheet1, Row - 1, 7, 1, 4, buf)
            ' The airflow cell turns red while it is below the cooling airflow.
            If RoomBuf(i).ACV.Qr < RoomBuf(i).ACV.Qrc Then
                spdSoufuu_Sheet1.Cells(Row - 1, 9).ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Else
                spdSoufuu_Sheet1.Cells(Row - 1, 9).ForeColor = Me.ForeColor
            End If

            Dim Gamen_AcqQ6 As Single
                Dim Co As Short
                Dim Qr_Co As Integer
                Dim QrH_Co As Integer
                Co = 0
                QrH_Co = 0
                Qr_Co = 0
                Gamen_AcqQ6 = 0

                ' Totals over rooms 1 to RoomNum go into RoomBuf(0), so every edit recomputes the
                ' whole unit, not just the edited room.
                For j = 1 To RoomNum
                    QrH_Co = QrH_Co + RoomBuf(j).ACV.Qrh
                    Qr_Co = Qr_Co + RoomBuf(j).ACV.Qr
                    If RoomBuf(j).ACN.Calc = 1 Or RoomBuf(j).ACN.Calc = 3 Or RoomBuf(j).ACN.Calc = 4 Or RoomBuf(j).ACN.Calc = 6 Then
                        Co = Co + 1
                    End If
                Next j

                If QrH_Co = 0 Then
                    Gamen_AcqQ6 = 0
                Else
                    ' Heating supply difference of the whole unit: qm(9) spread over the summed
                    ' heating airflow. A total of 0 gives 0 instead of dividing by zero.
                    Gamen_AcqQ6 = qm(9) / (PVT_fsk2 * QrH_Co)
                End If
                RoomBuf(0).ACV.dth = Round.AROUND(Gamen_AcqQ6, 10)
                RoomBuf(0).ACV.Qrh = QrH_Co
                RoomBuf(0).ACV.Qr = Qr_Co
                DispVentTotal()

                ' The unit cooling difference dtcr is recomputed only outside Syukei 20101 and SDU
                ' mode, and only when RHKotei is 0.
                If gblAce.GBL_KEITOU.Syukei <> 20101 And (Not TypAcsdu.gblIsSDU) And ACUDATA.Ventirate.RHKotei = 0 Then
                    ' For Syukei 20103 and the PacGaichoKi case, the value is taken from
                    ' AirPicture.Cdt, not from airflow.
                    If gblAce.GBL_KEITOU.Syukei = 20103 Or typAck.gblIsPacGaichoKi((gblAce.GBL_KEITOU)) Then
                        dtcr = ACUDATA.AirPicture.Cdt
                    Else
                        If Qr_Co = 0 Then
                            dtcr = 0
                        Else
                            dtcr = SHc / (PVT_fsk2 * Qr_Co)
                        End If
                    End If
                    ' A fixed dtc2 overrides both ways of computing dtcr.
                    If gblAce.GBL_KEITOU.IsFixedDtc2 = 1 Then
                        dtcr = ACUDATA.Ventirate.dtc2
                    End If
                    dtcr = Round.AROUND(dtcr, 10)
                    lblSHF(0).Text = Strf_.Strf(SHFc, 5, 3)
                    lblSAdt(0).Text = Strf_.Strf(ACUDATA.AirPicture.Cdt, 4, 1)
                    lblSAdt(2).Text = Strf_.Strf(dtcr, 4, 1)
                    ' Unit-level limits only warn (Rst 1), because the room values are already
                    ' stored at this point.
                    If dtcr > ondosa Then
                        Rst = 1
                        Beep()
                        Msg = "空調機冷房吹出温度差が" & ondosa & "℃を超えました。"
                    End If
                End If
                ' dthr uses the summed airflow Qr_Co, while RoomBuf(0).ACV.dth above used the
                ' summed heating airflow.
                If Qr_Co = 0 Then
                    dthr = 0
                Else
                    dthr = qm(9) / (PVT_fsk2 * Qr_Co)
                End If
                dthr = Round.AROUND(dthr, 10)
                lblSHF(1).Text = Strf_.Strf(SHFh, 5, 3)
                lblSAdt(1).Text = Strf_.Strf(dth, 4, 1)
                lblSAdt(3).Text = Strf_.Strf(dthr, 4, 1)
                If dthr > 20 And (Not TypAcsdu.gblIsSDU) Then
                    Rst = 1
                    Beep()
                    Msg = "空調機暖房吹出温度差が20℃を超えました。"
                End If
                If gblAce.GBL_KEITOU.Syukei <> 20101 And ACUDATA.Capacity.KeisanKubun <> 3 Then '近似計算は含まない(Ver7.1)
                    '空調機の状態点計算
                    Call Aircd.CalSHF(SRDBc, SRXc, SHFc, dtcr, dxc)
                    dxc = Round.AROUND(dxc, 10000)
                    ' XsOut is found at the coil outlet dry-bulb, SRDBc - dtcr. Outlet humidity
                    ' SRXc - dxc above it triggers the RH 100% warning.
                    Call Aircd.CalDBXs(SRDBc - dtcr, XsOut)
                    If SRXc - dxc > XsOut Then
                        Rst = 1
                        Beep()
                        Msg = "送風量が少なすぎるためコイル出口状態点がＲＨ１００％を超えています。"
                    End If
                End If
                ' The heating state point is always recalculated, with no Syukei or KeisanKubun
                ' condition.
                Call Aircd.CalSHF(SRDBh, SRXh, SHFh, dthr, dxh)
                dxh = Round.AROUND(dxh, 10000)
            ' Percentage of total airflow to total cooling airflow. For example, 1210 / 1000 gives
            ' 121.0.
            FuuRyouHi = (CDbl(RoomBuf(0).ACV.Qr) / CDbl(RoomBuf(0).ACV.Qrc)) * 100.0#
            buf = Strf_.Strf(FuuRyouHi, 5, 1)
            ' Exactly 120 does not warn; 121 does.
            If FuuRyouHi > 120 Then
                Rst = 1
                Beep()
                Msg = "決定風量の合計が冷房決定風量の合計の120%を超えました。"
            End If

            ' The label is highlighted yellow when the ratio is outside 100 to 120, for example 95
            ' or 121.
            If FuuRyouHi > 120 Or FuuRyouHi < 100 Then
                cptFuuRyouHi.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
            Else
                cptFuuRyouHi.BackColor = Me.BackColor
            End If

            buf = Strf_.Strf(FuuRyouHi, 5, 1)
            Me.cptFuuRyouHi.Text = "（決定風量と冷房決定風量の比＝" & buf & "％）"
            ' For unit kind 2 the summed heating airflow is limited to 6000.
            If KindOfAC = 2 Then
                If RoomBuf(0).ACV.Qrh > 6000 Then
                    Rst = 1
                    Beep()
                    Msg = "系統風量が 6000 m3/hを超えました。"
                End If
            End If
            ' Shows only the last message set; an empty string clears the label.
            lblErrMessage.Text = (Msg)
            ' In SDU mode the air conditioning results are recalculated straight after every
            ' accepted edit.
            If TypAcsdu.gblIsSDU Then
                Call CalAirCond(ACUDATA, AirCond, AcuForm, EXV)
            End If
        End If

        Exit Sub
' Re-enables the form and the main window, so an error does not leave the UI locked.
ErrorHandler:
        GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled = True
    End Sub


    ''' <summary>
    ''' Runs the shared Enter-key handling when editing ends, then switches the IME off again.
    ''' </summary>
    Private Sub spdSoufuu_EditModeOff(sender As Object, e As EventArgs) Handles spdSoufuu.EditModeOff
        spdSub.spd_CRPress(spdSoufuu)
        spdSoufuu.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdSoufuu_EditModeOn(sender As Object, e As EventArgs) Handles spdSoufuu.EditModeOn
        spdSoufuu.EditingControl.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdSoufuu_GotFocus(sender As Object, e As EventArgs) Handles spdSoufuu.GotFocus
        spdSoufuu.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdSoufuu_LeaveCell(EventSender As Object, eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdSoufuu.LeaveCell
        Call spdSub.spd_LeaveCell(spdSoufuu, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)
        spdSoufuu.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdSoufuu_PreviewKeyDown(sender As Object, eventArgs As PreviewKeyDownEventArgs) Handles spdSoufuu.PreviewKeyDown
        Call spdSub.spd_PreviewKeyDown(spdSoufuu, eventArgs)
        spdSoufuu.ImeMode = Windows.Forms.ImeMode.Off
    End Sub


    ''' <summary>
    ''' Index of the panel shown before the current tab switch. It starts at 0 and is updated after
    ''' each switch.
    ''' </summary>
    Dim al As Short

    ''' <summary>
    ''' Commits the panel being left (al), then refreshes the newly selected panel (pnlNo).
    ''' </summary>
    Private Sub tabMACU_SelectedIndexChanged(EventSender As Object, EventArgs As System.EventArgs) Handles tabMACU.SelectedIndexChanged
        Dim pnlNo As Short
        Dim Rst As Short

        ' While the form is not active, the switch is ignored and al is left unchanged.
        If FrmActivateFlag <> 1 Then GoTo L0


        ' Lets pending messages finish before the recalculation begins.
        System.Windows.Forms.Application.DoEvents()

        On Error GoTo ErrorHandler
        Const THIS_PROC_NAME = "frmMACU:tabMACU_Click"
        GBLDebugTrace.ZZStart(THIS_PROC_NAME)


        pnlNo = _tabPageManager.getTabIndex(CShort(tabMACU.SelectedIndex))
        ' Mono raises this event with no page selected (-1) while the tab manager rebuilds the pages.
        If pnlNo = -1 Then GoTo L0

        Dim SantSw As Boolean
        SantSw = False


        If al = 0 Then
            ' getACUBasicCond reports whether the basic conditions need a full recalculation.
            ' CalAirCond runs in either case.
            SantSw = getACUBasicCond()
            If SantSw Then
                Call recalcACU()
            End If
            Call CalAirCond(ACUDATA, AirCond, AcuForm, EXV)
        End If
        If al = 3 Then
            ' OAr is the total airflow minus the outdoor air total. For example, 3000 - 800 =
            ' 2200.
            OAr = RoomBuf(0).ACV.Qr - ACUDATA.Ventirate.OAtot
            If gblAce.GBL_KEITOU.Syukei = 20103 Or typAck.gblIsPacGaichoKi((gblAce.GBL_KEITOU)) Then
                ACUDATA.Ventirate.OArev = OAr
            Else
                ' In other cases the outdoor air correction is capped at OAr. With OAr 2200, a
                ' correction of 2500 becomes 2200 and one of 1000 is kept.
                If ACUDATA.Ventirate.OArev > OAr Then
                    ACUDATA.Ventirate.OArev = OAr
                End If
            End If

            Call CalAirCond(ACUDATA, AirCond, AcuForm, EXV)
        End If
        If al = 6 Then
            Me.Picture1.Visible = False
        End If

        lblErrMessage.Text = ""
        Dim Calc As Short

        ' The refresh flag is one bit per panel, 2 to the power pnlNo: 1, 2, 4 and so on up to 64.
        Select Case pnlNo
            Case 0
                Calc = 1
                Rst = DispRefresh(Calc)
            Case 1
                Calc = 2
                Rst = DispRefresh(Calc)
            Case 2
                Calc = 4
                Rst = DispRefresh(Calc)
            Case 3
                Calc = 8
                Rst = DispRefresh(Calc)
            ' Panels 4 and 5 run Santei before refreshing, so they show freshly calculated
            ' results.
            Case 4


                Rst = Santei()
                Calc = 16
                Rst = DispRefresh(Calc)
            Case 5


                Rst = Santei()
                Calc = 32
                Rst = DispRefresh(Calc)
            Case 6
                Calc = 64
                Rst = DispRefresh(Calc)
        End Select


        ' Only the current panel stays enabled.
        pnlMACU(al).Enabled = False
        pnlMACU(pnlNo).Enabled = True
        al = pnlNo


Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
		Me.Enabled = True
        frmACE.MDIEnabled = True
        ' On error, al is still moved to the new panel, so the next switch commits that panel.
        al = pnlNo
        Exit Sub

L0: 
	End Sub

    Private Sub txtKashiKou_KeyDown(eventSender As Object, eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKashiKou.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' Enter applies the value at once by calling the Leave handler directly.
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            txtKashiKou_Leave(txtKashiKou, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Validates the entry, rounds it with factor 100, stores it in Ventirate.KashiKou, and
    ''' rewrites the box with two decimals.
    ''' </summary>
    Private Sub txtKashiKou_Leave(eventSender As Object, eventArgs As System.EventArgs) Handles txtKashiKou.Leave

        If FrmActivateFlag <> 1 Then Exit Sub

        Dim KY As Single
        Dim Rst As Short

        ' 指定したコントロールが入力可能な文字 / 値 / 範囲であるかを調べます
        Rst = InputManSub.TextBoxNumInvalidRange(txtKashiKou)

        ' 入力データを取り出す
        KY = CSng(Me.txtKashiKou.Text)
        KY = Round.AROUND(KY, 100)


        ACUDATA.Ventirate.KashiKou = KY
        Me.txtKashiKou.Text = Strf_.strform(KY, 4, 2)

    End Sub

    ''' <summary>
    ''' Handles a control array. GetCtrlIndex finds which box raised the event, so Enter is
    ''' forwarded to the Leave handler for that same box.
    ''' </summary>
    Private Sub txtKouritsu_KeyDown(eventSender As Object, eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            txtKouritsu_Leave(txtKouritsu(Index), New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Reformats the entry with one decimal after rounding with factor 10. The value is written
    ''' back to the box only.
    ''' </summary>
    Private Sub txtKouritsu_Leave(eventSender As Object, eventArgs As System.EventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        Dim KY As Single
        Dim Rst As Short
        If FrmActivateFlag = 1 Then

            ' 指定したコントロールが入力可能な文字 / 値 / 範囲であるかを調べます
            Rst = InputManSub.TextBoxNumInvalidRange(txtKouritsu(Index))

            ' 入力データを取り出す
            KY = CSng(txtKouritsu(Index).Text)
            KY = Round.AROUND(KY, 10)

            txtKouritsu(Index).Text = Strf_.strform(KY, 5, 1)

        End If
    End Sub

    ''' <summary>
    ''' The part of KeyData above &amp;H10000 holds the modifier bits; only the key code is tested.
    ''' </summary>
    Private Sub txtOAhosei_KeyDown(eventSender As Object, eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtOAhosei.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            txtOAhosei_Leave(txtOAhosei, New System.EventArgs())
        End If
    End Sub

    Private Sub txtOAhosei_Leave(eventSender As Object, eventArgs As System.EventArgs) Handles txtOAhosei.Leave

        Dim OAro As Integer
        Dim Rst As Short
        If FrmActivateFlag <> 1 Then Exit Sub

        ' 指定したコントロールが入力可能な文字 / 値 / 範囲であるかを調べます
        Rst = InputManSub.TextBoxNumInvalidRange(txtOAhosei)

        ' 入力データを取り出す
        OAro = CInt(Me.txtOAhosei.Text)  ' データは整数値であることが宿命づけられている
        ' The correction may not make the total outdoor air negative. With OAtot 800, an entry of
        ' -1000 becomes -800.
        If OAro + ACUDATA.Ventirate.OAtot < 0 Then
            OAro = -ACUDATA.Ventirate.OAtot
        End If
        ' ＯＡ風量補正値を変数にセットする
        ACUDATA.Ventirate.OArev = OAro

        ' 入力データを書き直す
        Me.txtOAhosei.Text = CStr(OAro)

    End Sub

    ''' <summary>
    ''' Entering any box of this array shows the allowed range of 1.00 to 1.20 in the message label.
    ''' </summary>
    Private Sub txtPlanK4_Enter(eventSender As Object, eventArgs As System.EventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        lblErrMessage.Text = "経年係数の入力範囲は 1.00 以上 1.20 以下です。"
    End Sub

    Private Sub txtPlanK4_KeyDown(eventSender As Object, eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        ' Enter applies the entry through the Leave handler for the box at this index.
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            txtPlanK4_Leave(txtPlanK4(Index), New System.EventArgs())
        End If
    End Sub

End Class
