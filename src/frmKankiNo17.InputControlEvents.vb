' Handles the input controls of a partial form class: a grid, two text boxes for tx and th, two
' text boxes for V values, and six picture boxes. mInitCtrlArray fills the control arrays from the
' designer fields and attaches shared handlers, each of which finds its slot with GetCtrlIndex.
' Pressing Enter in a text box runs the same routine as leaving it. That routine checks the value
' and stores it in Ond or wkRoomRec.VRM, and for tx and th it then runs Calc and Disp. Grid
' changes in rows 0 to 3 go to EditTable only while FrmActivateFlag is 1, and the picture boxes
' paint bitmaps cached in PVT_bmp.
Option Strict Off
Option Explicit On

Imports System.Math
Partial Friend Class frmKankiNo17
    Inherits System.Windows.Forms.Form

    Private Sub spdTable_GotFocus(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdTable.GotFocus
        ' On focus the grid goes back to Normal operation mode with whole-column block selection,
        ' and the IME is turned off for input.
        spdTable_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.Normal
        spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Columns
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
        AppUtilForDotNet.gSetSpdFocusLine(sender, 2, True)
    End Sub

    Private Sub spdTable_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdTable.LostFocus

        AppUtilForDotNet.gSetSpdFocusLine(sender, 1, False)

    End Sub

    Private Sub spdTable_LeaveCell(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdTable.LeaveCell
        spdSub.spd_LeaveCell(spdTable, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

	Private Sub txtt_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

        ' KeyCode 13 is Enter; calling txtt_Leave directly commits the value without moving focus.
        If KeyCode = 13 Then Call txtt_Leave(txtt(Index), New System.EventArgs())
    End Sub

	Private Sub txtt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        ' Any error, including CSng failing on blank or non-numeric text, jumps to TraceBack,
        ' which skips the message update, Calc and Disp.
        On Error GoTo ERR_txtt
		Dim wt As Single
        Dim strMsg As String
        Dim rULIMIT As Short

        Call AppMain.GBLDebugTrace.ZZStart("frmKankiNo11:txtt_LostFocus")

        strMsg = ""

		rULIMIT = InputManSub.TextBoxNumInvalidRange(txtt(Index))
		wt = CSng(txtt(Index).Text)

		wt = Round.AROUND(wt, 10)

		Select Case Index

			Case 0 'tx

				' tx (DAT5) must stay strictly above th (DAT6). For example, with th = 2, entering
				' tx = 2 is rejected because 2 >= 2, and DAT5 keeps its old value.
				If Ond.DAT6 >= wt Then
                    strMsg = "th＞txにしてください。"
                Else
					Ond.DAT5 = wt
				End If

			Case 1 'th

				' Mirror of the tx rule: th = 5 against tx = 5 is rejected, and DAT6 is left
				' unchanged.
				If wt >= Ond.DAT5 Then
                    strMsg = "tx＜thにしてください。"
                Else
					Ond.DAT6 = wt
				End If

		End Select

        ' Assigning an empty strMsg clears an earlier warning, and Calc and Disp run whether or
        ' not the entry was accepted.
        If strMsg <> "" Then Call Beep()
        lblMessage.Text = strMsg
		Call Calc()
		Call Disp()
		
		Exit Sub
		
ERR_txtt: 
		Call AppMain.GBLDebugTrace.TraceBack()
	End Sub

	Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        If KeyCode = 13 Then Call txtV_Leave(txtV(Index), New System.EventArgs())
	End Sub

    Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        On Error GoTo ERR_txtV_LostFocus
        Dim wV As Integer
        Call AppMain.GBLDebugTrace.ZZStart("frmKankiNo11:txtV_LostFocus")
		wV = CInt(Strf_.ChgVal(txtV(Index).Text))

		' Zero or negative input falls back to the calculated value rounded with
		' RoundExtention(..., 3): index 0 uses the EX figure and index 1 uses the SA figure.
		If wV <= 0 Then
			If Index = 0 Then
				wV = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
			Else
				wV = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
			End If
		End If

		' The 999999 cap also applies to a fallback value, so the stored and displayed value never
		' exceeds six digits.
		If wV > 999999 Then wV = 999999
		
		Select Case Index
			Case 0
				wkRoomRec.VRM.EXKettei = wV
			Case 1
				wkRoomRec.VRM.SAKettei = wV
		End Select

        ' The text box is rewritten from wV, so it shows the capped or fallback value rather than
        ' what was typed; for example, 1500000 comes back as 999999.
        txtV(Index).Text = Strf_.strform(wV, 8, 0)
        Exit Sub

ERR_txtV_LostFocus:
        Call AppMain.GBLDebugTrace.TraceBack()

    End Sub

	Private Sub spdTable_Change(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdTable.Change
		Dim c, r As Integer
		' Change events that arrive while FrmActivateFlag is not 1 are dropped before any tracing
		' or editing happens.
		If FrmActivateFlag <> 1 Then Exit Sub
		
		On Error GoTo ERR_spdTable_Change
		Call AppMain.GBLDebugTrace.ZZStart("frmKankiNo11:spdTable_Change")
        ' Only grid rows 0 to 3 are passed on; edits to any other row are ignored.
        If eventArgs.Row < 0 Or eventArgs.Row > 3 Then Exit Sub
		' EditTable takes 1-based positions, so a change at Column 0, Row 2 calls EditTable(1, 3).
		c = eventArgs.Column + 1
		r = eventArgs.Row + 1
		Call EditTable(c, r)
		
		Exit Sub
		
ERR_spdTable_Change: 
		Call AppMain.GBLDebugTrace.TraceBack()
	End Sub

    Private Sub spdTable_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOff
        spdSub.spd_CRPress(spdTable)
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdTable_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOn
        ' In edit mode the keystrokes go to EditingControl, so the IME is switched off there as
        ' well as on the grid.
        spdTable.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(sender)
        ' An empty slot leaves the box unpainted; a cached bitmap is drawn at its own size from
        ' the top-left corner, without scaling.
        If PVT_bmp(Index) IsNot Nothing Then
            e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If
    End Sub

    Private Sub spdTable_PreviewKeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spdTable.PreviewKeyDown
        On Error GoTo ERR_spdKRoom_PreviewKeyDown
        Call AppMain.GBLDebugTrace.ZZEnt("spdKRoom_PreviewKeyDown")
        spdSub.spd_PreviewKeyDown(sender, eventArgs)
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
        Exit Sub

ERR_spdKRoom_PreviewKeyDown:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

	Private Sub mInitCtrlArray()

		Call AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")

		' lblV and fraV are only placed in their arrays here and get no handlers.
		lblV(0) = _lblV_0
		lblV(1) = _lblV_1

		picUNIT(0) = _picUNIT_0
		picUNIT(1) = _picUNIT_1
		picUNIT(2) = _picUNIT_2
		picUNIT(3) = _picUNIT_3
		picUNIT(4) = _picUNIT_4
		picUNIT(5) = _picUNIT_5

		txtV(0) = _txtV_0
		txtV(1) = _txtV_1

		txtt(0) = _txtt_0
		txtt(1) = _txtt_1

		fraV(0) = _fraV_0
        fraV(1) = _fraV_1

        ' Removing each handler before adding it leaves exactly one subscription per event even if
        ' mInitCtrlArray runs more than once; removing a handler that was never attached does
        ' nothing.
        RemoveHandler Me.picUNIT(0).Paint, AddressOf picUNIT_Paint
        RemoveHandler Me.picUNIT(1).Paint, AddressOf picUNIT_Paint
        RemoveHandler Me.picUNIT(2).Paint, AddressOf picUNIT_Paint
        RemoveHandler Me.picUNIT(3).Paint, AddressOf picUNIT_Paint
        RemoveHandler Me.picUNIT(4).Paint, AddressOf picUNIT_Paint
        RemoveHandler Me.picUNIT(5).Paint, AddressOf picUNIT_Paint
        RemoveHandler Me.txtV(0).KeyDown, AddressOf txtV_KeyDown
        RemoveHandler Me.txtV(0).Leave, AddressOf txtV_Leave
        RemoveHandler Me.txtV(1).KeyDown, AddressOf txtV_KeyDown
        RemoveHandler Me.txtV(1).Leave, AddressOf txtV_Leave
        RemoveHandler Me.txtt(0).KeyDown, AddressOf txtt_KeyDown
        RemoveHandler Me.txtt(0).Leave, AddressOf txtt_Leave
        RemoveHandler Me.txtt(1).KeyDown, AddressOf txtt_KeyDown
        RemoveHandler Me.txtt(1).Leave, AddressOf txtt_Leave
        AddHandler Me.picUNIT(0).Paint, AddressOf picUNIT_Paint
        AddHandler Me.picUNIT(1).Paint, AddressOf picUNIT_Paint
        AddHandler Me.picUNIT(2).Paint, AddressOf picUNIT_Paint
        AddHandler Me.picUNIT(3).Paint, AddressOf picUNIT_Paint
        AddHandler Me.picUNIT(4).Paint, AddressOf picUNIT_Paint
        AddHandler Me.picUNIT(5).Paint, AddressOf picUNIT_Paint
        AddHandler Me.txtV(0).KeyDown, AddressOf txtV_KeyDown
        AddHandler Me.txtV(0).Leave, AddressOf txtV_Leave
        AddHandler Me.txtV(1).KeyDown, AddressOf txtV_KeyDown
        AddHandler Me.txtV(1).Leave, AddressOf txtV_Leave
        AddHandler Me.txtt(0).KeyDown, AddressOf txtt_KeyDown
        AddHandler Me.txtt(0).Leave, AddressOf txtt_Leave
        AddHandler Me.txtt(1).KeyDown, AddressOf txtt_KeyDown
        AddHandler Me.txtt(1).Leave, AddressOf txtt_Leave

        Call AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")

    End Sub
End Class
