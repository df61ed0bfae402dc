' Validates and normalises values typed into the room-input form's spreadsheets, clamping each
' edited cell to a fixed range and rewriting it with strform at a set width and decimal count.
' Some edits also fill dependent cells: the product of two inputs in spdInpKihon, and the values
' derived through Aircd and Cal_h in spdInpSitsnai. Option, combo and tab events re-apply cell
' locking through RoomFukaInp or switch which panel is enabled. Each edit handler ends by calling
' enabledControlKOUSIN(False); on an error, control jumps to ErrorHandler, so that call is skipped
' and only TraceBack runs.
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmInpRoom
    Inherits System.Windows.Forms.Form
    '現在タブコントロール値
    '前の場所タブコントロール値
    'モジュールの設定クラス
    '画面初期化中フラグ

    Private Sub spdInpKihon_Change(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdInpKihon.Change
        ' Handles edits to spdInpKihon. Column 3 is cut with MidB(text, 1, 20). Columns 4 and 5
        ' are clamped and rewritten, then multiplied into column 6, which can also be typed
        ' directly. All numeric work reads and writes row 0 only, whatever row raised the event.
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmInpRoom.spdInpKihon_Change")

        Dim Wtxt As String
        Dim WV As Single
        Dim WX, WXT, WY As Double

        If eventArgs.Column = 3 Then
            Wtxt = spdInpKihon_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text
            Wtxt = MidB(Wtxt, 1, 20)
            spdInpKihon_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text = Wtxt
        End If

        ' The lower bounds here replace zero or negative input with the smallest step (0.1 or
        ' 0.01), not with zero; for example, column 4 entered as 12000 becomes 9999.9, and -3
        ' becomes 0.1.
        If eventArgs.Column = 4 Or eventArgs.Column = 5 Then
            Wtxt = spdInpKihon_Sheet1.Cells(0, eventArgs.Column).Text
            WV = Strf_.ChgVal(Wtxt)
            If eventArgs.Column = 4 Then
                WV = Round.AROUND(WV, 10)
                If WV > 9999.9 Then
                    WV = 9999.9
                End If
                If WV <= 0 Then
                    WV = 0.1
                End If
                Wtxt = strform(WV, 6, 1)
            Else
                WV = Round.AROUND(WV, 100)
                If WV > 99.99 Then
                    WV = 99.99
                End If
                If WV <= 0 Then
                    WV = 0.01
                End If
                Wtxt = strform(WV, 5, 2)
            End If
            spdInpKihon_Sheet1.Cells(0, eventArgs.Column).Text = Wtxt

            ' Both factors are read back from the cells just written, so the product uses the
            ' clamped values; e.g. 12.3 in column 4 and 2.5 in column 5 give 30.75 before DROUND
            ' with factor 10 and strform(..., 8, 1).
            Wtxt = spdInpKihon_Sheet1.Cells(0, 4).Text
            WX = Strf_.ChgVal(Wtxt)
            WX = Round.DROUND(WX, 10)
            Wtxt = spdInpKihon_Sheet1.Cells(0, 5).Text
            WY = Strf_.ChgVal(Wtxt)
            WY = Round.DROUND(WY, 100)
            WXT = WX * WY
            WXT = Round.DROUND(WXT, 10)
            Wtxt = strform(WXT, 8, 1)
            spdInpKihon_Sheet1.Cells(0, 6).Text = Wtxt
        End If
        ' A direct edit of column 6 is only clamped to 0..999999.9 and is not checked against
        ' columns 4 and 5; it stays until one of those is edited again, which recomputes it.
        If eventArgs.Column = 6 Then
            Wtxt = spdInpKihon_Sheet1.Cells(0, eventArgs.Column).Text
            WXT = Strf_.ChgVal(Wtxt)
            If WXT > 999999.9 Then
                WXT = 999999.9
            End If
            If WXT <= 0 Then
                WXT = 0
            End If
            WXT = Round.DROUND(WXT, 10)
            Wtxt = strform(WXT, 8, 1)
            spdInpKihon_Sheet1.Cells(0, 6).Text = Wtxt
        End If

        '更新用
        enabledControlKOUSIN(False)

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub optKeisanKubun_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optKeisanKubun_1.CheckedChanged, _optKeisanKubun_2.CheckedChanged, _optKeisanKubun_3.CheckedChanged
        ' Runs when any of the three calculation-type options changes; nothing happens while
        ' IsInitializing is set, so loading the form does not re-lock cells or flag an update.
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmInpRoom.spdInpKihon_Change")

        Dim Index As Object
        Dim R As Object

        If IsInitializing Then Exit Sub

        ' Index is 1, 2 or 3 by the first checked option, tested in order 1 then 2; if neither is
        ' checked it falls to 3.
        Index = IIf(_optKeisanKubun_1.Checked, 1, IIf(_optKeisanKubun_2.Checked, 2, 3))

        ' Rows 0 to 4 of spdInpGaihi are re-locked: rows 1 to 4 first get gLockFCUCell, then every
        ' row gets gLockCellByCalcKbn, whose second argument is True only for row 0. The same pair
        ' is applied to a single row in spdInpGaihi_ComboSelChange.
        For R = 0 To 4
            If R > 0 Then RoomFukaInp.gLockFCUCell(spdInpGaihi, R, 0)
            RoomFukaInp.gLockCellByCalcKbn(spdInpGaihi, (R = 0), Index, R, 1)

        Next

        '更新用
        enabledControlKOUSIN(False)

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub chkOAZero_CheckedChanged(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOAZero.CheckedChanged
        ' A checkbox change carries no value to check; outside initialisation it only calls
        ' enabledControlKOUSIN(False).
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmInpRoom.chkOAZero_CheckedChanged")

        If IsInitializing Then Exit Sub

        '更新用
        enabledControlKOUSIN(False)

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub chkGaikiHenko_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGaikiHenko.CheckedChanged
        ' Follows the same pattern as chkOAZero_CheckedChanged: ignored during initialisation,
        ' otherwise it only flags the update state.
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmInpRoom.chkGaikiHenko_CheckedChanged")

        If IsInitializing Then Exit Sub
        '更新用
        enabledControlKOUSIN(False)
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdInpSitsnai_Change(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdInpSitsnai.Change
        ' Handles edits to spdInpSitsnai on the edited row only. Column 0 is clamped to -30..50.
        ' An edit to column 3 treats that column as the input and derives column 1 from it; an
        ' edit to column 0 or 1 treats column 1 as the input and derives column 3. Either way,
        ' column 4 comes from Aircd.CalxWB and column 2 from Cal_h.Calh, using WB from column 0
        ' and WX from column 3.
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmInpRoom.spdInpSitsnai_Change")

        Dim Wtxt As String
        Dim WV, WB, WX, WH As Single
        Dim WRD As Double

        Select Case eventArgs.Column
            Case 3
                Wtxt = spdInpSitsnai_Sheet1.Cells(eventArgs.Row, 0).Text
                WV = Strf_.ChgVal(Wtxt)
                WV = Round.AROUND(WV, 10)
                If WV < -30 Then WV = -30
                If WV > 50 Then WV = 50
                Wtxt = strform(WV, 5, 1)
                spdInpSitsnai_Sheet1.Cells(eventArgs.Row, 0).Text = Wtxt
                WB = WV
                ' Column 3 is clamped to 0..0.7 and written with four decimals, so 0.95 becomes
                ' 0.7000, before CalxRH computes WRD from WB and WX.
                Wtxt = spdInpSitsnai_Sheet1.Cells(eventArgs.Row, 3).Text
                WV = Strf_.ChgVal(Wtxt)
                WV = Round.AROUND(WV, 10000)
                If WV < 0.0# Then WV = 0.0#
                If WV > 0.7 Then WV = 0.7
                Wtxt = strform(WV, 6, 4)
                spdInpSitsnai_Sheet1.Cells(eventArgs.Row, 3).Text = Wtxt
                WX = WV
                Call Aircd.CalxRH(WB, WX, WRD)
                ' When the pair gives WRD above 100, WRD is capped at 100 and WX is recomputed
                ' from WB and that cap, so column 3 is overwritten with the highest value accepted
                ' for this column-0 value.
                If WRD > 100.0# Then
                    WRD = 100.0#
                    'RHから絶対温度へ
                    Call Aircd.CalRHx(WB, WRD, WX)

                    Wtxt = Round.AROUND(WX, 10000.0)
                    spdInpSitsnai_Sheet1.Cells(eventArgs.Row, 3).Text = strform(Wtxt, 6, 4)
                    ' WX is rounded the same way as the displayed text, so the later CalxWB and
                    ' Calh calls use the value shown in column 3.
                    WX = Round.AROUND(WX, 10000.0)
                End If
                Wtxt = Round.AROUND(WRD, 1.0)
                spdInpSitsnai_Sheet1.Cells(eventArgs.Row, 1).Text = Wtxt
                'WHの計算
                Call Aircd.CalxWB(WB, WX, WH)
                Wtxt = Round.AROUND(WH, 10.0)
                spdInpSitsnai_Sheet1.Cells(eventArgs.Row, 4).Text = Wtxt
            Case 0, 1
                '乾球は再計算
                Wtxt = spdInpSitsnai_Sheet1.Cells(eventArgs.Row, 0).Text
                WV = Strf_.ChgVal(Wtxt)
                WV = Round.AROUND(WV, 10)
                If WV < -30 Then WV = -30
                If WV > 50 Then WV = 50
                Wtxt = strform(WV, 5, 1)
                spdInpSitsnai_Sheet1.Cells(eventArgs.Row, 0).Text = Wtxt
                WB = WV
                ' Column 1 is clamped to 0..100 and written unformatted; CalRHx then derives WX
                ' for column 3 from WB and this value.
                Wtxt = spdInpSitsnai_Sheet1.Cells(eventArgs.Row, 1).Text
                WV = Strf_.ChgVal(Wtxt)
                WV = Round.AROUND(WV, 1)
                If WV < 0 Then WV = 0
                If WV > 100 Then WV = 100
                Wtxt = WV
                spdInpSitsnai_Sheet1.Cells(eventArgs.Row, 1).Text = Wtxt
                WRD = WV
                Call Aircd.CalRHx(WB, WRD, WX)
                Wtxt = Round.AROUND(WX, 10000.0)
                spdInpSitsnai_Sheet1.Cells(eventArgs.Row, 3).Text = strform(Wtxt, 6, 4)
                WX = Round.AROUND(WX, 10000.0)

                'WHの計算
                Call Aircd.CalxWB(WB, WX, WH)
                Wtxt = Round.AROUND(WH, 10.0)
                spdInpSitsnai_Sheet1.Cells(eventArgs.Row, 4).Text = Wtxt
        End Select

        ' Runs after either case, so column 2 is refreshed from the final WB and WX of whichever
        ' branch ran.
        Wtxt = strform(Cal_h.Calh(WB, WX), 7, 1)
        spdInpSitsnai_Sheet1.Cells(eventArgs.Row, 2).Text = Wtxt

        '更新用
        enabledControlKOUSIN(False)

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdInpJintai_Change(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdInpJintai.Change
        ' Handles edits to spdInpJintai with one range and format per column: 0 to 0..9.99 with
        ' two decimals, 1 to 0..9999, 2 to 0..999.9, 3 to 0..99999, and 4 and 5 to 0..100 with one
        ' decimal. Zero or negative input becomes 0; e.g. -2 in column 2 is written through
        ' strform(0, 5, 1). Other columns are left as typed.
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmInpRoom.spdInpJintai_Change")

        Dim Wtxt As String
        Dim WV As Single

        Dim WVD As Double
        Select Case eventArgs.Column

            Case 0
                Wtxt = spdInpJintai_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text
                ' ChgVal's result is stored in the string, and CSng then converts it to Single for
                ' the rounding and clamps.
                Wtxt = Strf_.ChgVal(Wtxt)
                WV = CSng(Wtxt)
                WV = Round.AROUND(WV, 100.0)
                If WV <= 0 Then WV = 0
                If WV > 9.99 Then WV = 9.99
                Wtxt = strform(WV, 4, 2)
                spdInpJintai_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text = Wtxt
            Case 1
                Wtxt = spdInpJintai_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text
                Wtxt = Strf_.ChgVal(Wtxt)
                WV = CSng(Wtxt)
                WV = Round.AROUND(WV, 10.0)
                If WV <= 0 Then WV = 0
                If WV > 9999.0# Then WV = 9999.0#
                Wtxt = strform(WV, 4, 0)
                spdInpJintai_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text = Wtxt
            Case 2
                Wtxt = spdInpJintai_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text
                Wtxt = Strf_.ChgVal(Wtxt)
                WV = CSng(Wtxt)
                WV = Round.AROUND(WV, 10.0)
                If WV <= 0 Then WV = 0
                If WV > 999.9 Then WV = 999.9
                Wtxt = strform(WV, 5, 1)
                spdInpJintai_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text = Wtxt

            Case 3
                Wtxt = spdInpJintai_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text
                Wtxt = Strf_.ChgVal(Wtxt)
                WV = CSng(Wtxt)
                ' Column 3 goes through Double so that DROUND can be used, then back to Single for
                ' the clamp.
                WVD = WV
                WVD = Round.DROUND(WVD, 1.0#)
                WV = CSng(WVD)
                If WV <= 0 Then WV = 0
                If WV > 99999.0# Then WV = 99999.0#
                Wtxt = strform(WV, 5, 0)
                spdInpJintai_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text = Wtxt
            Case 4, 5
                Wtxt = spdInpJintai_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text
                Wtxt = Strf_.ChgVal(Wtxt)
                WV = CSng(Wtxt)
                WV = Round.AROUND(WV, 10.0)
                If WV <= 0 Then WV = 0
                If WV > 100.0# Then WV = 100.0#
                Wtxt = strform(WV, 5, 1)
                spdInpJintai_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text = Wtxt
        End Select

        '更新用
        enabledControlKOUSIN(False)

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdSukimaWinter_Change(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdSukimaWinter.Change
        ' Handles edits to spdSukimaWinter: column 0 is clamped to 0..999999 and column 1 to
        ' 0..99999, both with no decimals; column 2 to 0..100 with one decimal; column 3 to 0..0.1
        ' with four, so 0.25 becomes 0.1000.
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmInpRoom.spdSukimaWinter_Change")

        Dim Wtxt As String
        Dim WV As Single

        Dim WVD As Double

        Select Case eventArgs.Column
            Case 0
                Wtxt = spdSukimaWinter_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text
                Wtxt = Strf_.ChgVal(Wtxt)
                WV = CSng(Wtxt)
                WVD = WV
                ' Column 0 uses DROUND with factor 100 while column 1 uses factor 1, even though
                ' both are written with zero decimals.
                WVD = Round.DROUND(WVD, 100.0#)
                WV = CSng(WVD)
                If WV <= 0 Then WV = 0
                If WV > 999999.0# Then WV = 999999.0#
                Wtxt = strform(WV, 6, 0)
                spdSukimaWinter_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text = Wtxt
            Case 1
                Wtxt = spdSukimaWinter_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text
                Wtxt = Strf_.ChgVal(Wtxt)
                WV = CSng(Wtxt)
                WVD = WV
                WVD = Round.DROUND(WVD, 1.0#)
                WV = CSng(WVD)
                If WV <= 0 Then WV = 0
                If WV > 99999.0# Then WV = 99999.0#
                Wtxt = strform(WV, 5, 0)
                spdSukimaWinter_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text = Wtxt
            Case 2
                Wtxt = spdSukimaWinter_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text
                Wtxt = Strf_.ChgVal(Wtxt)
                WV = CSng(Wtxt)
                WV = Round.AROUND(WV, 10.0)
                If WV <= 0 Then WV = 0
                If WV > 100.0# Then WV = 100.0#
                Wtxt = strform(WV, 5, 1)
                spdSukimaWinter_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text = Wtxt
            Case 3
                Wtxt = spdSukimaWinter_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text
                Wtxt = Strf_.ChgVal(Wtxt)
                WV = CSng(Wtxt)
                WV = Round.AROUND(WV, 10000.0)
                If WV < 0 Then WV = 0
                If WV > 0.1 Then WV = 0.1
                Wtxt = strform(WV, 6, 4)
                spdSukimaWinter_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text = Wtxt
        End Select

        '更新用
        enabledControlKOUSIN(False)

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdInpGaihi_Change(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdInpGaihi.Change
        ' Handles edits to spdInpGaihi. Every column from 1 to the last is treated alike: it goes
        ' through Double for DROUND, is clamped to 0..9999999 and is written with no decimals.
        ' Column 0 holds a combo and is handled by spdInpGaihi_ComboSelChange.
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmInpRoom.spdInpGaihi_Change")

        Dim Wtxt As String
        Dim WV As Single
        Dim WVD As Double

        Select Case eventArgs.Column
            Case 1 To spdInpGaihi_Sheet1.ColumnCount - 1
                Wtxt = spdInpGaihi_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text
                Wtxt = Strf_.ChgVal(Wtxt)
                WV = CSng(Wtxt)
                WVD = WV
                WVD = Round.DROUND(WVD, 1.0#)
                WV = CSng(WVD)
                If WV <= 0 Then WV = 0
                If WV > 9999999.0# Then WV = 9999999.0#
                Wtxt = strform(WV, 7, 0)
                spdInpGaihi_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text = Wtxt
        End Select

        '更新用
        enabledControlKOUSIN(False)

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdInpGaihi_ComboSelChange(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdInpGaihi.ComboSelChange
        ' After a new combo choice in column 0, the row's cell locks are reset and then re-applied
        ' for the current calculation type, in the same order as in optKeisanKubun_CheckedChanged.
        ' Unlike that loop, row 0 also gets gLockFCUCell here. Changes in other columns only flag
        ' the update.
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmInpRoom.spdInpGaihi_ComboSelChange")

        Dim Index As Object

        If (eventArgs.Column = 0) Then

            'コンボ変更後にセル属性リセット
            RoomFukaInp.gLockFCUCell(spdInpGaihi, eventArgs.Row, 0)

            Index = IIf(_optKeisanKubun_1.Checked, 1, IIf(_optKeisanKubun_2.Checked, 2, 3))

            '計算区分によって使用可否
            RoomFukaInp.gLockCellByCalcKbn(spdInpGaihi, (eventArgs.Row = 0), Index, eventArgs.Row, 1)

        End If
        '更新用
        enabledControlKOUSIN(False)
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub tabRoomData_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tabRoomData.SelectedIndexChanged
        ' Static, so the value survives between calls; it is set only once, on the first event,
        ' from the tab recorded before this change.
        Static PrevIndex As Int16 = PVTCurrentTab
        ' Disables the panel of the tab being left, then enables the panel of the new tab; any
        ' nonzero index maps to Panel1 and index 0 to Panel0. Because enabling comes second,
        ' moving between two nonzero tabs leaves Panel1 enabled. PVTCurrentTab and PVTPreviousTab
        ' are stored as a pair in the form's fields.
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmInpRoom.tabRoomData_Click")

        PVTCurrentTab = tabRoomData.SelectedIndex
        PVTPreviousTab = PrevIndex
        If PVTPreviousTab <> 0 Then
            Panel1.Enabled = False
        Else
            Panel0.Enabled = False
        End If

        If PVTCurrentTab <> 0 Then
            Panel1.Enabled = True
        Else
            Panel0.Enabled = True
        End If
        PrevIndex = tabRoomData.SelectedIndex
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        ' PrevIndex is updated on the error path too, so the next change still disables the right
        ' panel.
        PrevIndex = tabRoomData.SelectedIndex
    End Sub

    Private Sub cmdOND_INIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOND_INIT.Click
        ' Asks for confirmation first, and choosing No leaves the sheet untouched. Otherwise, row
        ' 0 is filled from the sr arrays and row 1 from the wr arrays of PVT_Mech_PlanCondMan, all
        ' at index rcdSel.
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmInpRoom.cmdOND_INIT_Click")

        If MsgBox("室内温湿度条件を初期値に戻します。よろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Me.Text) = MsgBoxResult.No Then Exit Sub

        With spdInpSitsnai_Sheet1
            Dim WKey As Int16 = PVT_Mech_PlanCondMan.rcdSel
            ' Widths and decimals match those written by spdInpSitsnai_Change for columns 0, 2 and
            ' 3, and column 1 is written unformatted as it is there; column 4 is formatted with
            ' one decimal here.
            .Cells(0, 0).Text = strform(PVT_Mech_PlanCondMan.srDB(WKey), 5, 1)
            .Cells(0, 1).Text = PVT_Mech_PlanCondMan.srRH(WKey)
            .Cells(0, 3).Text = strform(PVT_Mech_PlanCondMan.srX(WKey), 6, 4)
            .Cells(0, 2).Text = strform(PVT_Mech_PlanCondMan.srH(WKey), 7, 1)
            .Cells(0, 4).Text = strform(PVT_Mech_PlanCondMan.srWB(WKey), 5, 1)
            .Cells(1, 0).Text = strform(PVT_Mech_PlanCondMan.wrDB(WKey), 5, 1)
            .Cells(1, 1).Text = PVT_Mech_PlanCondMan.wrRH(WKey)
            .Cells(1, 3).Text = strform(PVT_Mech_PlanCondMan.wrX(WKey), 6, 4)
            .Cells(1, 2).Text = strform(PVT_Mech_PlanCondMan.wrH(WKey), 7, 1)
            .Cells(1, 4).Text = strform(PVT_Mech_PlanCondMan.wrWB(WKey), 5, 1)
        End With

        '更新用
        enabledControlKOUSIN(False)
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

End Class
