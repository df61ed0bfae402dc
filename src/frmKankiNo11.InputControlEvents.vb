' Event handlers for a form built around a four-row calculation grid, two threshold text boxes,
' two volume text boxes and eight picture boxes. Grid edits, reference-button results and text-box
' entries all feed back into EditTable or into the fields of Ond and wkRoomRec, and threshold
' changes are followed by Calc and Disp. PVTCellMove is shared between the click and edit-mode
' handlers and decides whether finishing an edit moves the cursor as Return would. mInitCtrlArray
' must fill the control arrays before the indexed handlers run, because those handlers look their
' control up by index.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread.CellType
Imports ACE_R3.AppMain
Imports ACE_R3.AppUtilForDotNet
Imports ACE_R3.SpdSub
Imports ACE_R3.RoundAce

Partial Friend Class frmKankiNo11
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------
    'Keisan Roomコントローラー操作
    '-----------------------------------------------------------------

    '構造体の使用はVclモジュールのみとす
    'スプレッドデザインの乱れ対策

    Private Sub frmKankiNo11_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Call frmKRq1.Close() '開いていれば閉じる
        Call frmKRq2.Close() '開いていれば閉じる
        Call frmKRQE.Close() '開いていれば閉じる
        Call frmKRQG.Close() '開いていれば閉じる
        Call frmKRQc.Close() '開いていれば閉じる

        ' Layout is suspended before the whole sheet is emptied. The final True clears data only,
        ' so cell types and formatting stay in place.
        Call spdTable.SuspendLayout()
        Call spdTable_Sheet1.ClearRange(0, 0, spdTable_Sheet1.RowCount, spdTable_Sheet1.ColumnCount, True)

    End Sub

    Private Sub spdTable_CellClick(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTable.CellClick
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("spdTable_CellClick")
        ' Clicks that arrive while a cell is being edited, or on the column header, are ignored
        ' before the right-button test.
        If spdTable.EditMode = True Or eventArgs.ColumnHeader = True Then Exit Sub

        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then Exit Sub
        ' The clicked cell is passed together with PVTCellMove, the same flag that
        ' spdTable_EditModeOff tests and then resets to True.
        Call gCellMoveDisableFlag(spdTable_Sheet1, eventArgs.Row, eventArgs.Column, PVTCellMove)
        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdTable_GotFocus(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdTable.GotFocus
        ' Focusing the grid sets column-block selection, IME off and focus-line style 2. Losing
        ' focus switches to style 1.
        spdTable_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.Normal
        spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Columns
        spdTable.ImeMode = Windows.Forms.ImeMode.Off

        Call gSetSpdFocusLine(sender, 2, True)
    End Sub

    Private Sub spdTable_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdTable.LostFocus
        Call gSetSpdFocusLine(sender, 1, False)
    End Sub

    Private Sub spdTable_LeaveCell(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdTable.LeaveCell
        ' Both the cell being left and the cell being entered are passed, column before row in
        ' each pair.
        Call spd_LeaveCell(spdTable, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)
        spdTable.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    Private Sub txtt_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = GetCtrlIndex(eventSender)
        ' Return runs exactly the same validation as leaving the box, by calling txtt_Leave
        ' directly with the same control.
        If KeyCode = System.Windows.Forms.Keys.Return Then Call txtt_Leave(txtt(Index), New System.EventArgs())
    End Sub

    Private Sub txtt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = GetCtrlIndex(eventSender)
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo11:txtt_LostFocus")
        Dim s1 As String
        Dim TextBoxInvalid As Short
        Dim pt As Single
        s1 = ""
        ' CSng raises an error on text that is not a number, which jumps to the handler and skips
        ' Calc and Disp, so nothing is stored.
        TextBoxInvalid = InputManSub.TextBoxNumInvalidRange(txtt(Index))
        pt = CSng(txtt(Index).Text)
        pt = AROUND(pt, 10)
        ' Box 0 must stay above Ond.DAT6 and box 1 below Ond.DAT5. For example, with DAT5 = 30 and
        ' DAT6 = 20, entering 15 in box 1 stores DAT6 = 15, entering 35 there is rejected, and
        ' entering 20 in box 0 is rejected because equality also fails.
        Select Case Index
            Case 0
                If Ond.DAT6 >= pt Then
                    s1 = "th＞txにしてください。"
                Else
                    Ond.DAT5 = pt
                End If
            Case 1
                If pt >= Ond.DAT5 Then
                    s1 = "tx＜thにしてください。"
                Else
                    Ond.DAT6 = pt
                End If
        End Select
        ' A valid entry leaves s1 empty, which clears any earlier warning. Calc and Disp run
        ' whether or not the value was accepted.
        If s1 <> "" Then Beep()
        'lblMessageキャプション更新
        lblMessage.Text = s1
        Call Calc()
        Call Disp()
        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
        Exit Sub

    End Sub
    Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = GetCtrlIndex(eventSender)
        If KeyCode = System.Windows.Forms.Keys.Return Then Call txtV_Leave(txtV(Index), New System.EventArgs())
    End Sub
    Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = GetCtrlIndex(eventSender)
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo11:txtV_LostFocus")
        Dim pt As Integer
        Dim pstr As String
        '入力された文字をへんかんする
        pstr = Strf_.ChgVal(txtV(Index).Text)

        ' CInt fails on text it cannot convert, and the handler then exits without touching the
        ' stored value or the box text.
        pt = CInt(pstr)
        ' Zero or a negative entry falls back to the computed value for that box, rounded by
        ' RoundExtention with 3. The Out box takes EXKeisan, and any other index takes SAKeisan.
        If pt <= 0 Then
            If Index = enmPoint.Out Then
                pt = CInt(RoundExtention(wkRoomRec.VRM.EXKeisan, 3))
            Else
                pt = CInt(RoundExtention(wkRoomRec.VRM.SAKeisan, 3))
            End If
        End If
        ' Entries are capped to six digits, so 1234567 is stored as 999999.
        If pt > 999999 Then
            pt = 999999
        End If
        Select Case Index
            Case enmPoint.Out  '101.102
                wkRoomRec.VRM.EXKettei = pt
            Case enmPoint.Room   '104.000   養生
                wkRoomRec.VRM.SAKettei = pt
        End Select
        ' The box is rewritten with the value actually stored, which shows any fallback or cap to
        ' the user.
        txtV(Index).Text = Strf_.strform(pt, 8, 0)
        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
        Exit Sub

    End Sub
    Private Sub spdTable_Change(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdTable.Change
        Dim r, c As Integer

        ' Changes are handled only once FrmActivateFlag is 1, which keeps programmatic filling
        ' from triggering EditTable.
        If FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo11:spdTable_Change")

        If eventArgs.Row < 0 Or eventArgs.Row > 3 Then Exit Sub

        ' EditTable takes 1-based coordinates, so a change at row 2, column 5 becomes EditTable(6,
        ' 3). The parentheses pass copies, so EditTable cannot alter r or c.
        c = eventArgs.Column + 1
        r = eventArgs.Row + 1
        Call EditTable((c), (r))

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
        Exit Sub

    End Sub


    Private Sub spdTable_EditModeOff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOff
        'PVCellMoveがtrueのとき：リターンキーでのセル移動
        If PVTCellMove = True Then
            Call spd_CRPress(spdTable)
        End If
        PVTCellMove = True
        spdTable.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdTable_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOn
        ' The editing control is separate from the grid, so its IME has to be switched off on its
        ' own when editing starts.
        spdTable.EditingControl.ImeMode = Windows.Forms.ImeMode.Off
    End Sub
    Private Sub picUNIT_Paint(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = GetCtrlIndex(eventSender)
        ' An index with no bitmap is left unpainted. Otherwise the bitmap is drawn at its own size
        ' from the top-left corner.
        If PVT_bmp(Index) Is Nothing Then Exit Sub

        eventArgs.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)

    End Sub

    Private Sub spdTable_PreviewKeyDown(sender As Object, eventArgs As PreviewKeyDownEventArgs) Handles spdTable.PreviewKeyDown
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZEnt("spdKRoom_PreviewKeyDown")

        ' Key handling is shared through spd_PreviewKeyDown, and the IME is forced off again
        ' afterwards.
        spd_PreviewKeyDown(CType(sender, FarPoint.Win.Spread.FpSpread), eventArgs)

        spdTable.ImeMode = Windows.Forms.ImeMode.Off
        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdTable_SubEditorOpening(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.SubEditorOpeningEventArgs) Handles spdTable.SubEditorOpening
        ' Cancelling this stops any sub-editor popup from opening, so the grid's buttons act only
        ' through spdTable_ButtonClicked.
        e.Cancel = True
    End Sub

    '----------------------------------------------------------------------
    '　機能：スプレッド内の参考ボタン（...）押下時の処理
    '　　　　各欄の参考値フォームを開き、選ばれた値を押された行に設定する
    '----------------------------------------------------------------------
    Private Sub spdTable_ButtonClicked(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdTable.ButtonClicked
        Dim qe As Integer
        Dim qc As Integer
        Dim LastCond As Boolean
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo11:spdTable_ButtonClicked")

        ' Only the four equipment rows take reference values, as in spdTable_Change.
        If eventArgs.Row < 0 Or eventArgs.Row > 3 Then Exit Sub
        ' The reference forms write into the active row.
        spdTable_Sheet1.SetActiveCell(eventArgs.Row, eventArgs.Column)

        ' Each button sits right of its value column. frmKRq1, frmKRq2 and frmKRQG set the value
        ' themselves through EditTable; frmKRQE and frmKRQc hand it back through GetArg.
        Select Case eventArgs.Column
            Case 4      'ｑ1
                frmKRq1.gblsExecActivated = False
                frmKRq1.ShowDialog()
            Case 6      'ｑ2
                frmKRq2.gblsExecActivated = False
                frmKRq2.ShowDialog()
            Case 9      'ＱE
                frmKRQE.ShowDialog()
                ' GetArg returns the chosen value and whether the dialog was confirmed. The value
                ' goes into 0-based column 8, left of the button, and EditTable(9, row+1) is the
                ' 1-based form of the same cell.
                frmKRQE.GetArg(qe, LastCond)
                If LastCond = True Then
                    spdTable_Sheet1.Cells(eventArgs.Row, 8).Text = CStr(qe)
                    Call EditTable(9, eventArgs.Row + 1)
                End If
            Case 11     'ＱG
                frmKRQG.gblsExecActivated = False
                frmKRQG.ShowDialog()
            Case 13     'ＱC
                ' The dialog is seeded with DAT5 and DAT10 of the row's record. wkKEISANREC is
                ' indexed from 1, hence Row + 1.
                frmKRQc.SetArg(wkKEISANREC(eventArgs.Row + 1).DAT5, wkKEISANREC(eventArgs.Row + 1).DAT10)
                frmKRQc.ShowDialog()
                frmKRQc.GetArg(qc, LastCond)
                If LastCond = True Then
                    spdTable_Sheet1.Cells(eventArgs.Row, 12).Text = CStr(qc)
                    Call EditTable(13, eventArgs.Row + 1)
                End If
        End Select

        ' Focus is returned to the grid after any dialog closes.
        spdTable.Focus()
        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        ' Control arrays are filled from the individual controls so that shared handlers can find
        ' their control by index through GetCtrlIndex.
        lblV(0) = _lblV_0
        lblV(1) = _lblV_1
        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1
        picUNIT(2) = _picUNIT_2
        picUNIT(3) = _picUNIT_3
        picUNIT(4) = _picUNIT_4
        picUNIT(5) = _picUNIT_5
        picUNIT(6) = _picUNIT_6
        picUNIT(7) = _picUNIT_7
        txtV(0) = _txtV_0
        txtV(1) = _txtV_1
        txtt(0) = _txtt_0
        txtt(1) = _txtt_1
        fraV(0) = _fraV_0
        fraV(1) = _fraV_1

        ' Each handler is removed before it is added, so calling this method again leaves exactly
        ' one subscription per event rather than firing handlers twice.
        RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_5.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_6.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_7.Paint, AddressOf picUNIT_Paint

        RemoveHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
        RemoveHandler _txtV_0.Leave, AddressOf txtV_Leave
        RemoveHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
        RemoveHandler _txtV_1.Leave, AddressOf txtV_Leave

        RemoveHandler _txtt_0.KeyDown, AddressOf txtt_KeyDown
        RemoveHandler _txtt_0.Leave, AddressOf txtt_Leave
        RemoveHandler _txtt_1.KeyDown, AddressOf txtt_KeyDown
        RemoveHandler _txtt_1.Leave, AddressOf txtt_Leave

        AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_5.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_6.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_7.Paint, AddressOf picUNIT_Paint

        AddHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
        AddHandler _txtV_0.Leave, AddressOf txtV_Leave
        AddHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
        AddHandler _txtV_1.Leave, AddressOf txtV_Leave

        AddHandler _txtt_0.KeyDown, AddressOf txtt_KeyDown
        AddHandler _txtt_0.Leave, AddressOf txtt_Leave
        AddHandler _txtt_1.KeyDown, AddressOf txtt_KeyDown
        AddHandler _txtt_1.Leave, AddressOf txtt_Leave

        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub

End Class
