' Handles the grid, tab and text-box events of the room input form, turning user entries into
' stored values and recalculating equipment capacity. Edits to the zone grid are clamped, rounded
' and passed to InpCtrl_負荷修正; edits to the ventilation grid go into grp1dt; edits to the text
' boxes go into grp2dt. Each path then calls ComputeFCU, ComputeACP or ComputeACPM, chosen by
' PVT_Itype and by gblAce.GBL_KEITOU.Syukei Mod 100. The handlers that do this work return early
' unless FrmActivateFlag is 1, and set a_Rkey before the compute call. The text-box and picture
' handlers are attached only in mInitCtrlArray, so that method must run before those controls can
' respond.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMInpRoom
    Inherits System.Windows.Forms.Form
    '                       負荷計算結果DBの室情報の計算方法から室負荷・機器容量を計算する
    '
    '

    '---　セルエラー --------------------------------------------------------------------
    '   説 明 ： スプレッドに文字列が入力されている場合はTrue
    '-----------------------------------------------------------------------------------

    '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
    ' UNITの計算方法変更
    '   2つのビットマップを重ね合わせて表示する。
    '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊

#Region "Windows フォーム デザイナで生成されたコード "

    ' メモ: 以下のプロシージャは「Windows フォーム デザイナ」で必要です。
    ' 「フォーム デザイナ」を使用して変更できます。  
    ' コード エディタを使って変更しないでください。
#End Region

    '----------------------------------------------------------------------------------
    Private Sub spdMRoom_LeaveCell(ByVal EventSender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdMRoom.LeaveCell
        ' Any runtime error jumps to TraceBack and the event ends there, without being raised
        ' again to the grid.
        On Error GoTo ErrorHandler
        Dim Ret As Short

        Call AppMain.GBLDebugTrace.ZZStart("frmMInpRoom:spdMRoom_LeaveCell")

        ' ZZStart is logged before this check, so a trace entry is written even while the form is
        ' not active.
        If FrmActivateFlag = 1 Then

            ' A result of zero or less cancels the move, so focus stays in the cell being left.
            Ret = spdSub.spd_LeaveCell(spdMRoom, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)
            If Ret <= 0 Then
                eventArgs.Cancel = True
            End If

            ' Only column 2 of the room grid takes the IME; every other column is set to direct
            ' input.
            If eventArgs.NewColumn = 2 Then
                spdMRoom.ImeMode = System.Windows.Forms.ImeMode.On
            Else
                spdMRoom.ImeMode = System.Windows.Forms.ImeMode.Off
            End If


            ' When focus has gone to cmdOK, the handler returns before PVT_SpdError is cleared, so
            ' the flag keeps its value for the OK handling.
            If Me.ActiveControl.Name = "cmdOK" Then Exit Sub
            PVT_SpdError = False
        End If

        Exit Sub
ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdMZone_Change(ByVal EventSender As Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdMZone.Change
        ' The work sits in a separate public method, so the same processing can run without a grid
        ' Change event.
        spdMZone_ChangeEvent(eventArgs.Row, eventArgs.Column)
    End Sub

    ''' <summary>
    ''' Reads the edited cell, clamps and rounds it, feeds it to the load correction, recalculates
    ''' capacity, writes the normalized value back to the cell and clears the selection flags.
    ''' </summary>
    Public Sub spdMZone_ChangeEvent(ByVal Row As Long, ByVal Col As Long)
        If FrmActivateFlag <> 1 Then Exit Sub

        On Error GoTo ErrorHandler

        Dim G As Short
        Dim Z As Short
        Dim Buf As String
        Dim Dat As Double
        Dim K1 As Short

        Call AppMain.GBLDebugTrace.ZZStart("frmMInpRoom:spdMZone_Change")

        '処置区分よりグループ、ゾーンを求める

        Buf = spdMZone_Sheet1.Cells.Item(Row, Col).Text
        ' Negative values become 0. The cap then depends on the column: for example, 12000 typed
        ' in column 1 is stored as 9999.9, and 12000000 in column 2 as 9999999.
        Dat = Strf_.ChgVal(Buf)
        If Dat < 0 Then Dat = 0
        If Col = 1 Then
            Dat = Round.DROUND(Dat, 10.0#)         '1桁
            If Dat > 9999.9 Then Dat = 9999.9
        Else
            Dat = Round.DROUND(Dat, 1.0#)         '0桁
            If Dat > 9999999.0# Then Dat = 9999999.0#
        End If

        ' The column number is passed on as the group; the zone number is 1-based, so grid row 0
        ' is zone 1.
        G = Col                    '1:取り入れ外気からの 2:最大出力
        Z = Row + 1

        Call InpCtrl_負荷修正(PVT_Itype, MaxG, Area, Dat, Zone, qm, grp1dt, grp3dt, grp4dt, SKATA, G, Z, qmo, qmg, a_Rkey)

        ' Capacity is recalculated only for equipment types 1 to 3. For type 3 it also depends on
        ' Syukei Mod 100: 1 to 4 use ComputeACP, 5 and above use ComputeACPM, and any other value
        ' recalculates nothing.
        If a_Rkey > 10 And a_Rkey < 100 Then
            ' The a_Rkey tested just above is its value after InpCtrl_負荷修正 returns, not a value
            ' set in this handler.
            Select Case PVT_Itype
                Case 1, 2                                        '機器:フアンコンベクタ,ファンコイルユニット
                    K1 = ComputeFCU(G, Z)
                Case 3                                        '機器:空調機

                    Select Case gblAce.GBL_KEITOU.Syukei Mod 100
                        Case 1, 2, 3, 4
                            K1 = ComputeACP(G, Z)
                        Case Is >= 5
                            K1 = ComputeACPM(G, Z)
                    End Select

            End Select
        End If

        ' The cell text is rebuilt from the clamped value, so a clamped or rounded entry shows its
        ' final value. Column 1 keeps one decimal through Strf; other columns hold whole numbers
        ' after DROUND, so CInt only drops the zero fraction, for example 1234.0 is shown as
        ' "1234".
        If Col = 1 Then                    '外気からの取込み熱量 '1/3補正があるため少数第1位まで
            Buf = Trim(Strf_.Strf(Dat, 6, 1))  '小数を付けておく

        Else                            '最大出力（熱量合計）

            Buf = CStr(CInt(Dat))

        End If

        spdMZone_Sheet1.Cells.Item(Row, Col).Text = Buf

        '算定フラグの初期化
        Call SanteiFlagClearAll()

        Exit Sub
ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()

    End Sub

    Private Sub spdMZone_EditModeOff(ByVal EventSender As Object, ByVal EventArgs As System.EventArgs) Handles spdMZone.EditModeOff
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZStart("frmMInpRoom:spdMZone_EditModeOff")

        ' spd_CRPress is called a second time when the active cell is in column 2 while that
        ' column is hidden.
        Call spdSub.spd_CRPress(spdMZone)

        With spdMZone_Sheet1
            If .ActiveColumnIndex = 2 And spdMZone_Sheet1.Columns(2).Visible = False Then
                Call spdSub.spd_CRPress(spdMZone)
            End If
        End With

        spdMZone.ImeMode = System.Windows.Forms.ImeMode.Off

        Exit Sub
ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdMZone_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdMZone.EditModeOn
        ' The editor created for a cell also has its IME turned off, because the grid setting
        ' alone does not cover the editing control.
        spdMZone.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdMZone_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdMZone.GotFocus
        spdMZone.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdMZone_LeaveCell(ByVal EventSender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdMZone.LeaveCell
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZStart("frmMInpRoom:spdMZone_LeaveCell")

        If FrmActivateFlag <> 1 Then Exit Sub

        ' The return value is not checked here, so leaving a zone cell is never cancelled, unlike
        ' in the room grid.
        Call spdSub.spd_LeaveCell(spdMZone, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)

        spdMZone.ImeMode = System.Windows.Forms.ImeMode.Off

        Exit Sub
ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdMZone_PreviewKeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spdMZone.PreviewKeyDown
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZStart("frmMInpRoom:spdMZone_PreviewKeyDown")

        spdSub.spd_PreviewKeyDown(sender, eventArgs)

        With spdMZone_Sheet1
            ' When the active cell is in the hidden column 2, arrow keys are reported to
            ' spd_LeaveCell as a move out of it: Right as a move from 2 to 3, Left as a move from
            ' 2 to 1, keeping the same row.
            If .ActiveColumnIndex = 2 And spdMZone_Sheet1.Columns(2).Visible = False Then
                Dim row As Integer = .ActiveRowIndex
                If eventArgs.KeyCode = System.Windows.Forms.Keys.Right Then
                    spdSub.spd_LeaveCell(sender, 2, row, 3, row)
                ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Left Then
                    spdSub.spd_LeaveCell(sender, 2, row, 1, row)
                End If
            End If
        End With

        spdMZone.ImeMode = System.Windows.Forms.ImeMode.Off

        Exit Sub
ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub TabMinp_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabMinp.SelectedIndexChanged

        If FrmActivateFlag <> 1 Then Exit Sub

        ' DoEvents runs pending window messages before the sheets are switched; it runs only after
        ' the activation check.
        System.Windows.Forms.Application.DoEvents()
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZStart("frmMInpRoom:tabMInp_Click")
        PVT_SpdError = False
        ' Exactly one ControlSheet is enabled, matching the selected tab; an index outside 0 to 2
        ' leaves every sheet as it was.
        Select Case TabMinp.SelectedIndex
            Case 0
                ControlSheet(0).Enabled = True
                ControlSheet(1).Enabled = False
                ControlSheet(2).Enabled = False
            Case 1
                ControlSheet(0).Enabled = False
                ControlSheet(1).Enabled = True
                ControlSheet(2).Enabled = False
            Case 2
                ControlSheet(0).Enabled = False
                ControlSheet(1).Enabled = False
                ControlSheet(2).Enabled = True
                lblACPKind.Refresh()
                ' Places lblACPKind at the right edge of sheet 2 with an 8-pixel margin scaled by
                ' the DPI factor, and aligns its top with fraFCU. Only X and Y are applied, so the
                ' zero width and height are ignored.
                lblACPKind.SetBounds(ControlSheet(2).Width - lblACPKind.Width - (8 * DPIUtil.GBL_DPIFactorX), fraFCU.Top, 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)

        End Select

        Exit Sub
ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub txtInp_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = GetCtrlIndex(eventSender)

        ' Enter runs the Leave logic directly, so the value is committed without moving focus.
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            Call txtInp_Leave(txtInp(Index), New System.EventArgs())
        End If

    End Sub

    Private Sub txtInp_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)

        ' The key character is passed back through Asc and Chr unchanged; a code of 0 marks the
        ' key as handled.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = GetCtrlIndex(eventSender)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtInp_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = GetCtrlIndex(eventSender)

        If FrmActivateFlag <> 1 Then Exit Sub

        On Error GoTo ErrorHandler

        Dim Cancel As Short
        Dim Dat As Single
        Call AppMain.GBLDebugTrace.ZZStart("frmMInpRoom:txtInp_LostFocus " & CStr(Index))

        Cancel = TextBoxNumInvalidRange(txtInp(Index))

        ' Text that CSng cannot convert raises an error, which jumps to the handler, so grp2dt is
        ' left unchanged.
        Dat = CSng(txtInp(Index).Text)
        Dat = Round.AROUND(Dat, 100.0#)

        ' Text box 0 maps to grp2dt(3) and text box 1 to grp2dt(4). Only a changed value sets
        ' a_Rkey to 21 and recalculates through ComputeFCU, whatever PVT_Itype is.
        If grp2dt(Index + 3) <> Dat Then
            grp2dt(Index + 3) = Dat

            a_Rkey = 21
            Cancel = ComputeFCU()
        End If

        Exit Sub
ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub vaSpread1_Change(ByVal EventSender As Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles vaSpread1.Change
        On Error GoTo ErrorHandler
        Dim Buf As String
        Dim Dat As Single
        Dim Cancel As Short

        Call AppMain.GBLDebugTrace.ZZStart("frmMInpRoom:vaSpread1_Change")

        'グループセルの内容から換気回数に変換

        Buf = vaSpread1_Sheet1.Cells.Item(eventArgs.Row, eventArgs.Column).Text
        ' The value is clamped to the range 0 to 100 after rounding: for example 150 becomes 100
        ' and -3 becomes 0. Grid row r is stored in grp1dt(r + 3), so row 0 goes to grp1dt(3).
        Dat = Strf_.ChgVal(Buf)


        If Dat < 0 Then Dat = 0
        Dat = Round.AROUND(Dat, 10.0#)
        If Dat > 100 Then Dat = 100

        grp1dt(eventArgs.Row + 3) = Dat

        ' The cell is rewritten with one decimal, so the grid shows the value as stored.
        vaSpread1_Sheet1.Cells.Item(eventArgs.Row, eventArgs.Column).Text = Strf_.strform(Dat, 5, 1)

        '換気回数より風量変換
        a_Rkey = 11
        ' The ventilation values are passed to Editzone_Disp2 with a_Rkey already set to 11, and
        ' the capacity is recalculated afterwards. Unlike the zone grid, no a_Rkey range check
        ' gates this recalculation.
        Call Editzone_Disp2(grp1dt)

        Select Case PVT_Itype
            Case 1, 2                                        '機器:フアンコンベクタ,ファンコイルユニット
                Cancel = ComputeFCU()
            Case 3                                        '機器:空調機
                ' The same choice as in the zone grid: Syukei Mod 100 from 1 to 4 uses ComputeACP,
                ' 5 and above uses ComputeACPM, and any other value recalculates nothing.
                Select Case gblAce.GBL_KEITOU.Syukei Mod 100
                    Case 1, 2, 3, 4
                        Cancel = ComputeACP()
                    Case Is >= 5
                        Cancel = ComputeACPM()
                End Select

        End Select

        Exit Sub
ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub vaSpread1_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles vaSpread1.EditModeOff
        Call spdSub.spd_CRPress(vaSpread1)
        vaSpread1.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub vaSpread1_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles vaSpread1.EditModeOn
        vaSpread1.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub vaSpread1_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles vaSpread1.LeaveCell
        vaSpread1.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub vaSpread1_GotFocus(ByVal EventSender As Object, ByVal eventArgs As System.EventArgs) Handles vaSpread1.GotFocus
        ' Entering the ventilation grid clears the spreadsheet error flag.
        PVT_SpdError = False
    End Sub

    ''' <summary>
    ''' Resets the selection flags of every zone from 0 to 4 whose DirectNo is not -1, then the
    ''' system-level and room-level flags. Zones with DirectNo -1 keep their flag.
    ''' </summary>
    Private Sub SanteiFlagClearAll()
        On Error GoTo ErrorHandler

        Dim Z As Short
        Call AppMain.GBLDebugTrace.ZZEnt("SanteiFlagClearAll")

        For Z = 0 To 4
            If ROOMZONE.Zone(Z).DirectNo > -1 Then
                ROOMZONE.SenteiFlag(Z) = 0
            End If
        Next Z
        gblAce.GBL_KEITOU.SenteiFlag = 0
        gblAce.GBL_KEITOU.GaichokiFlag = 0
        gblAce.GBL_KEITOU.SenteiFlagGU = 0
        ROOMZONE.SenteiFlagGU = 0

        Call AppMain.GBLDebugTrace.ZZExit("SanteiFlagClearAll")
        Exit Sub
' On error only the exit trace is written; flags cleared before the failure stay cleared.
ErrorHandler:
        Call AppMain.GBLDebugTrace.ZZExit("SanteiFlagClearAll")
    End Sub

    Private Sub picUNIT_Paint(ByVal EventSender As Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs)
        ' The bitmap for this picture box is drawn at its own size from the top-left corner; when
        ' none is set, nothing is painted beyond the default background.
        Dim Index As Short = GetCtrlIndex(EventSender)
        If PVT_bmp(Index) IsNot Nothing Then _
        EventArgs.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
    End Sub

    '----------------------------------------------
    ' 機能      :コントロールの配列化
    ' 返り値    :なし
    ' 機能説明  :各コントロールをコントロール配列へ格納する
    '----------------------------------------------
    Private Sub mInitCtrlArray()
        Call AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")

        ' Only the listed indices are filled, for example lblInpRoom gets 0, 5 to 8, 19, 21, 22
        ' and 29, so the other slots stay empty.
        ControlSheet(0) = _ControlSheet_0
        ControlSheet(1) = _ControlSheet_1
        ControlSheet(2) = _ControlSheet_2
        cboSuion(0) = _cboSuion_0
        cboSuion(1) = _cboSuion_1
        lblFcu(0) = _lblFcu_0
        lblFcu(1) = _lblFcu_1
        lblFcu(2) = _lblFcu_2
        lblFcu(3) = _lblFcu_3
        lblFcu(4) = _lblFcu_4
        lblFcu(5) = _lblFcu_5
        lblFuyu(7) = _lblFuyu_7
        lblFuyu(8) = _lblFuyu_8
        lblHituGaiki(0) = _lblHituGaiki_0
        lblHituGaiki(1) = _lblHituGaiki_1
        lblInpFuyu(7) = _lblInpFuyu_7
        lblInpFuyu(8) = _lblInpFuyu_8
        lblInpRoom(0) = _lblInpRoom_0
        lblInpRoom(5) = _lblInpRoom_5
        lblInpRoom(6) = _lblInpRoom_6
        lblInpRoom(7) = _lblInpRoom_7
        lblInpRoom(8) = _lblInpRoom_8
        lblInpRoom(19) = _lblInpRoom_19
        lblInpRoom(21) = _lblInpRoom_21
        lblInpRoom(22) = _lblInpRoom_22
        lblInpRoom(29) = _lblInpRoom_29
        lblKyuki(0) = _lblKyuki_0
        lblKyuki(1) = _lblKyuki_1
        lblNIN(0) = _lblNIN_0
        lblNIN(1) = _lblNIN_1
        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1
        picUNIT(2) = _picUNIT_2
        picUNIT(3) = _picUNIT_3
        picUNIT(4) = _picUNIT_4
        picUNIT(5) = _picUNIT_5
        picUNIT(6) = _picUNIT_6
        picUNIT(7) = _picUNIT_7
        picUNIT(8) = _picUNIT_8
        stbHeading(0) = _stbHeading_0
        stbHeading(1) = _stbHeading_1
        txtInp(0) = _txtInp_0
        txtInp(1) = _txtInp_1

        ' Each handler is removed before it is added, so calling this method more than once never
        ' attaches a handler twice; removing a handler that is not attached does nothing.
        RemoveHandler _cboSuion_0.SelectedIndexChanged, AddressOf cbosuion_SelectedIndexChanged
        RemoveHandler _cboSuion_1.SelectedIndexChanged, AddressOf cbosuion_SelectedIndexChanged
        RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_5.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_6.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_7.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_8.Paint, AddressOf picUNIT_Paint
        RemoveHandler _txtInp_0.KeyDown, AddressOf txtInp_KeyDown
        RemoveHandler _txtInp_0.KeyPress, AddressOf txtInp_KeyPress
        RemoveHandler _txtInp_0.Leave, AddressOf txtInp_Leave
        RemoveHandler _txtInp_1.KeyDown, AddressOf txtInp_KeyDown
        RemoveHandler _txtInp_1.KeyPress, AddressOf txtInp_KeyPress
        RemoveHandler _txtInp_1.Leave, AddressOf txtInp_Leave
        AddHandler _cboSuion_0.SelectedIndexChanged, AddressOf cbosuion_SelectedIndexChanged
        AddHandler _cboSuion_1.SelectedIndexChanged, AddressOf cbosuion_SelectedIndexChanged
        AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_5.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_6.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_7.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_8.Paint, AddressOf picUNIT_Paint
        AddHandler _txtInp_0.KeyDown, AddressOf txtInp_KeyDown
        AddHandler _txtInp_0.KeyPress, AddressOf txtInp_KeyPress
        AddHandler _txtInp_0.Leave, AddressOf txtInp_Leave
        AddHandler _txtInp_1.KeyDown, AddressOf txtInp_KeyDown
        AddHandler _txtInp_1.KeyPress, AddressOf txtInp_KeyPress
        AddHandler _txtInp_1.Leave, AddressOf txtInp_Leave
        Call AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
End Class
