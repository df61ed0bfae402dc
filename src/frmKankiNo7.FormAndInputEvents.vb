' Runs a calculation screen in which the user edits up to four rows in a spread grid and two
' temperature boxes, while working copies (wkKEISANREC, Ond, wkRoomRec) hold the values. FormLoad
' builds the control arrays, caches the unit-label bitmaps and styles and locks grid columns.
' Activate_Renamed then copies global room data and records and calls KEISAN7. Only after that
' does it set FrmActivateFlag to 1, so the change handlers ignore the initial fill. Each edit is
' clamped, stored in a working field, recomputed by Calc and redrawn; the bitmaps are disposed
' when the form closes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmKankiNo7
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Does its work only while FrmActivateFlag is 0, so later activations skip it. If an error
	''' occurs first, the flag stays 0 and the next activation runs the whole setup again. Both the
	''' normal path and the error path re-enable the MDI parent.
	''' </summary>
	Public Sub Activate_Renamed()
		If FrmActivateFlag = 0 Then
			On Error GoTo ErrorHandler
			Call GBLDebugTrace.ZZStart("frmKankiNo7:Activate")

			KIKIMAX = 4
			RoomRec_Renamed = GBL_EditVentRoom.Clone()
			Dim i As Short
			' Copies indexes 1 through KIKIMAX+1, which is five records, one more than the four
			' grid rows.
			For i = 1 To KIKIMAX + 1
				KEISANREC(i) = GBL_CLREC(i)
			Next 
			rs = GBL_CLNUM

			Call SetRoomInf(Me, RoomRec_Renamed)
			'KIKI SELECT

			EnabledV2(Me, RoomRec_Renamed.VRM.Syubetu)
			Call KEISAN7()

			Call Resize_Renamed()

			' Lets pending messages run before Frame1, which FormLoad hid, is shown.
			System.Windows.Forms.Application.DoEvents()
			Me.Frame1.Visible = True

			frmACE.MDIEnabled = True
			Me.spdTable.Focus()

			' Set last so that spdTable_Change and optCalcKind_CheckedChanged ignore the values
			' written during the setup above.
			FrmActivateFlag = 1
		End If
		Exit Sub
ErrorHandler: 
		Call GBLDebugTrace.TraceBack()
		frmACE.MDIEnabled = True
	End Sub

	Public Sub FormLoad()
		On Error GoTo ErrorHandler
		Call GBLDebugTrace.ZZStart("frmKankiNo7:Form_Load")

		Call mInitCtrlArray()

		' PVTDPIResize keeps the DPI resize from being applied twice if FormLoad runs again on the
		' same instance.
		If PVTDPIResize = False Then
			' 画面、コントロールのサイズ等をWindows7フォント対応にする
			Call DPIUtil.AllResizeByDPI(Me, False)
			PVTDPIResize = True
		End If

		Call Me.RoomRec_Renamed.Initialize()
		Call Me.wkRoomRec.Initialize()

		' Resetting the flag makes the next Activate_Renamed do its full setup.
		FrmActivateFlag = 0

		'unit picture box のペイントイベント
		Dim GRP(6) As System.Drawing.Graphics
		Dim fnt As System.Drawing.Font
		Dim i As Short
		' Each unit label is drawn once into a kept bitmap. picUNIT_Paint copies that bitmap on
		' every repaint. The Graphics and font are disposed here, and the bitmap when the form closes.
		For i = 1 To 4
			PVT_bmp(i) = New System.Drawing.Bitmap(Me.picUNIT(i).Width, Me.picUNIT(i).Height)
			GRP(i) = System.Drawing.Graphics.FromImage(PVT_bmp(i))
			fnt = New System.Drawing.Font("ＭＳ Ｐ明朝", 11)
			SmartPrint("m^3@/h", Me.picUNIT(i), GRP(i), fnt, 5)
			fnt.Dispose()
			Me.picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
			GRP(i).Dispose()
			Me.picUNIT(i).Invalidate()
		Next 

		'unit picture box のペイントイベント
		PVT_bmp(0) = New System.Drawing.Bitmap(Me.picUNIT(0).Width, Me.picUNIT(0).Height)
		GRP(0) = System.Drawing.Graphics.FromImage(PVT_bmp(0))
		fnt = New System.Drawing.Font("ＭＳ Ｐ明朝", 9)
		SmartPrint("[m^3@/h]", Me.picUNIT(0), GRP(0), fnt, 5)
		fnt.Dispose()
		Me.picUNIT(0).BorderStyle = System.Windows.Forms.BorderStyle.None
		GRP(0).Dispose()
		Me.picUNIT(0).Invalidate()

		'unit picture box のペイントイベント
		For i = 5 To 6
			PVT_bmp(i) = New System.Drawing.Bitmap(Me.picUNIT(i).Width, Me.picUNIT(i).Height)
			GRP(i) = System.Drawing.Graphics.FromImage(PVT_bmp(i))
			fnt = New System.Drawing.Font("ＭＳ Ｐ明朝", 9)
			' Index 5 gets the density label and index 6 the combined flow label; both are drawn
			' the same way as above.
			SmartPrint(IIf(i = 5, "[kg/m^3@](=1.2)", "(m^3@/h、L/h)"), Me.picUNIT(i), GRP(i), fnt, 5)
			fnt.Dispose()
			Me.picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
			GRP(i).Dispose()
			Me.picUNIT(i).Invalidate()
		Next 

		' Covers grid rows 0 to 3, the four editable rows. Columns 0, 5, 7 and 10 are coloured
		' here and are the same columns passed to setSPDInpStructLock below.
		Me.spdTable_Sheet1.Cells(0, 0, 3, 0).BackColor = System.Drawing.SystemColors.Control
		Me.spdTable_Sheet1.Cells(0, 5, 3, 5).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
		Me.spdTable_Sheet1.Cells(0, 7, 3, 7).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
		Me.spdTable_Sheet1.Cells(0, 10, 3, 10).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)

		Me.Frame1.Visible = False

		Call setSPDDefaultCursor(spdTable)

		Call setSPDInpStructLock(spdTable_Sheet1, 0)
		Call setSPDInpStructLock(spdTable_Sheet1, 5)
		Call setSPDInpStructLock(spdTable_Sheet1, 7)
		Call setSPDInpStructLock(spdTable_Sheet1, 10)
		Call setSPDInputMap(spdTable)
		Call spdSub.setSPDInputMapLRKey(spdTable)

		Call spdInitFor5_0J(Me, Me.Name)

		Exit Sub
ErrorHandler: 
		Call GBLDebugTrace.TraceBack()
	End Sub

	''' <summary>
	''' Clears the whole sheet with the data-only flag set, then disposes each cached bitmap and
	''' sets it to Nothing so a late picUNIT_Paint draws nothing.
	''' </summary>
	Private Sub frmKankiNo7_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		spdTable.SuspendLayout()
		spdTable_Sheet1.ClearRange(0, 0, spdTable_Sheet1.RowCount, spdTable_Sheet1.ColumnCount, True)
		spdTable.ResumeLayout()
		Dim i As Short
		For i = 0 To 6
			If Not PVT_bmp(i) Is Nothing Then
				PVT_bmp(i).Dispose()
				PVT_bmp(i) = Nothing
			End If
		Next
	End Sub

	''' <summary>
	''' Focus handling is symmetric: GotFocus passes 2 and True to gSetSpdFocusLine, LostFocus
	''' passes 1 and False, and both keep whole-row selection.
	''' </summary>
	Private Sub spdTable_GotFocus(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdTable.GotFocus
		spdTable_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.Normal
		spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Rows
		spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
		Call gSetSpdFocusLine(sender, 2, True)
	End Sub

	Private Sub spdTable_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOff
		Call spdSub.spd_CRPress(spdTable)
		spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
	End Sub

	Private Sub spdTable_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOn
		spdTable.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
	End Sub

	Private Sub spdTable_LeaveCell(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdTable.LeaveCell
		Call spdSub.spd_LeaveCell(spdTable, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)
		spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
	End Sub

	Private Sub spdTable_LostFocus(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdTable.LostFocus
		spdTable_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.Normal
		spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Rows
		Call gSetSpdFocusLine(sender, 1, False)
	End Sub

	Private Sub txtt_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = GetCtrlIndex(eventSender)
		' Enter (key code 13) runs the Leave handler, so the value is validated and applied
		' without moving focus.
		If KeyCode = 13 Then Call txtt_Leave(txtt(Index), New System.EventArgs())
	End Sub

	''' <summary>
	''' Box 0 holds t1 (Ond.DAT8) and box 1 holds t2 (Ond.DAT9). The rule is t2 &lt; t1 &lt; t3 for
	''' every active row. Example: if DAT9 is 20 and 15 is typed into box 0, then 20 &gt;= 15, so a
	''' message is shown and DAT8 keeps its old value. Calc and Disp run in either case.
	''' </summary>
	Private Sub txtt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Short = GetCtrlIndex(eventSender)
		On Error GoTo ErrorHandler
		Call GBLDebugTrace.ZZStart("frmKankiNo7:txtt_LostFocus")

		Dim i As Integer
		Dim t As Single
		Dim flg As Short
		Dim msg As String
		Dim ret As Short

		msg = ""
		ret = TextBoxNumInvalidRange(txtt(Index))
		' If the text is still not numeric, CSng throws and control goes to the error handler, so
		' Calc and Disp are skipped.
		t = CSng(txtt(Index).Text)
		t = AROUND(t, 10.0!)

		Select Case Index
			Case 0
				If Ond.DAT9 >= t Then
					msg = "t1＞t2にしてください。"
				Else
					flg = 0
					For i = 1 To KIKIMAX
						' Only rows with RecATR > 0 count as in use; their t3 (DAT10) must stay
						' above the new t1.
						If wkKEISANREC(i).RecATR > 0 And wkKEISANREC(i).DAT10 <= t Then
							msg = "t1＜t3にしてください。"
							flg = 1
							Exit For
						End If
					Next
					If flg = 0 Then Ond.DAT8 = t
				End If
			Case 1
				If Ond.DAT8 <= t Then
					msg = "t2＜t1にしてください。"
				Else
					Ond.DAT9 = t
				End If
		End Select

		' msg starts empty, so a valid entry also clears any earlier message.
		If msg <> "" Then Beep()
		lblMessage.Text = msg

		Call Calc()
		Call Disp()

		Exit Sub
ErrorHandler: 
		Call GBLDebugTrace.TraceBack()
	End Sub

	Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = GetCtrlIndex(eventSender)
		If KeyCode = 13 Then Call txtV_Leave(txtV(Index), New System.EventArgs())
	End Sub

	''' <summary>
	''' Box 0 sets EXKettei and box 1 sets SAKettei. A value of zero or less is replaced by the
	''' matching computed value (EXKeisan or SAKeisan) passed through RoundExtention, and anything
	''' above 999999 is capped. Example: entering 1500000 stores 999999. Unlike txtt_Leave, this
	''' handler has no error handler and does not call Calc.
	''' </summary>
	Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Short = GetCtrlIndex(eventSender)
		Dim v As Integer
		Call GBLDebugTrace.ZZStart("frmKankiNo7:txtV_LostFocus")

		v = CInt(ChgVal(txtV(Index).Text))
		If v <= 0 Then
			If Index = 0 Then
				v = RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
			Else
				v = RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
			End If
		End If
		If v > 999999 Then v = 999999

		Select Case Index
			Case 0
				wkRoomRec.VRM.EXKettei = v
			Case 1
				wkRoomRec.VRM.SAKettei = v
		End Select

		' Writes the stored number back so the box shows the substituted or capped figure.
		txtV(Index).Text = strform(v, 8, 0)
	End Sub

	Private Sub spdTable_Change(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdTable.Change
		If FrmActivateFlag <> 1 Then Exit Sub
		Call GBLDebugTrace.ZZStart("frmKankiNo7:spdTable_Change")
		' Only sheet rows 0 to 3 map to records; they are converted to the 1-based Col and Row
		' that EditTable expects.
		If eventArgs.Row < 0 Or eventArgs.Row > 3 Then Exit Sub
		Call EditTable(eventArgs.Column + 1, eventArgs.Row + 1)
	End Sub
	''' <summary>
	''' Reads the cell, clamps negatives to 0, rounds with a factor chosen by column, activates the
	''' row if it is unused, then caps and stores the value in the field for that column. Example:
	''' 12000 entered in column 2 is capped at 9999.999 and stored through kW_to_W as an integer in
	''' DAT4.
	''' </summary>
	Public Sub EditTable(ByRef Col As Integer, ByRef Row As Integer)
		Dim Ex As Double
		Dim msg As String
		Ex = ChgVal((spdTable_Sheet1.Cells(Row - 1, Col - 1).Text))
		If Ex <= 0 Then Ex = 0
		Select Case Col
			Case 2, 8
				Ex = DROUND(Ex, 1000.0#)
			Case 4
				Ex = DROUND(Ex, 100.0#)
			Case 9
				Ex = DROUND(Ex, 1000.0#)
			Case 10
				Ex = DROUND(Ex, 1.0#)
			Case Else
				Ex = DROUND(Ex, 10.0#)
		End Select
		msg = ""

		' The first edit of an unused row increments KIKISU and fills in defaults. DAT10 is set to
		' t1+1 so the new row already meets the t3 > t1 rule that txtt_Leave checks. The row is
		' redrawn before the edited value is applied.
		If wkKEISANREC(Row).RecATR <= 0 Then
			KIKISU = KIKISU + 1
			wkKEISANREC(Row).RecATR = 1
			wkKEISANREC(Row).DAT3 = 1
			wkKEISANREC(Row).DAT5 = 1.204
			wkKEISANREC(Row).DAT10 = Ond.DAT8 + 1
			Call Disp1Line(Row)
		End If
		Select Case Col
			Case 2
				If Ex > 9999.999# Then Ex = 9999.999#
				Ex = kW_to_W(Ex)
				wkKEISANREC(Row).DAT4 = CInt(Ex)
			Case 3
				If Ex > 9999.9# Then Ex = 9999.9#
				wkKEISANREC(Row).DAT6 = CSng(Ex)
			Case 4
				If Ex > 99.99# Then Ex = 99.99#
				wkKEISANREC(Row).DAT7 = CSng(Ex)
			Case 5
				If Ex > 500 Then Ex = 500
				' A t3 at or below t1 is rejected. The old DAT10 is kept, or set to t1 if it was
				' 0.
				If Ex <= Ond.DAT8 Then
					msg = "t3＞t1にしてください。"
					If wkKEISANREC(Row).DAT10 = 0 Then wkKEISANREC(Row).DAT10 = Ond.DAT8
				Else
					wkKEISANREC(Row).DAT10 = CSng(Ex)
				End If
			Case 7
				If Ex > 9999 Then Ex = 9999
				wkKEISANREC(Row).DAT8 = CSng(Ex)
			Case 8
				If Ex > 9999.999# Then Ex = 9999.999#
				Ex = kW_to_W(Ex)
				wkKEISANREC(Row).DAT2 = CInt(Ex)
			Case 9
				If Ex > 5 Then Ex = 5
				wkKEISANREC(Row).DAT5 = CSng(Ex)
			Case 10 '2016/1/18 追加
				' Values below 1 are raised to 1, so DAT3 never drops under the default that row
				' activation gives it.
				If Ex <= 1 Then Ex = 1
				wkKEISANREC(Row).DAT3 = CInt(Ex)
		End Select

		If msg <> "" Then Beep()
		lblMessage.Text = msg

		' Only the edited row and DispV are redrawn, whereas txtt_Leave calls Disp.
		Call Calc()
		Call Disp1Line(Row)
		Call DispV()
	End Sub
	''' <summary>
	''' Copies the bitmap cached in FormLoad; after the form closes the entry is Nothing and nothing
	''' is drawn.
	''' </summary>
	Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
		Dim Index As Short = GetCtrlIndex(sender)
		If Not PVT_bmp(Index) Is Nothing Then
			e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
		End If
	End Sub

	Private Sub spdTable_PreviewKeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spdTable.PreviewKeyDown
		On Error GoTo ErrorHandler
		Call GBLDebugTrace.ZZEnt("spdKRoom_PreviewKeyDown")

		Call spdSub.spd_PreviewKeyDown(sender, eventArgs)
		spdTable.ImeMode = System.Windows.Forms.ImeMode.Off

		Exit Sub
ErrorHandler: 
		Call GBLDebugTrace.TraceBack()
	End Sub

	Private Sub spdTable_SubEditorOpening(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.SubEditorOpeningEventArgs) Handles spdTable.SubEditorOpening
		' Cancelling stops any cell sub-editor from opening, so values are entered only by typing.
		e.Cancel = True
	End Sub
	''' <summary>
	''' Fills the control arrays that the handlers index through GetCtrlIndex. It must run before
	''' FormLoad's bitmap loop uses picUNIT. Each handler is removed before it is added, so calling
	''' this again does not attach it twice.
	''' </summary>
	Private Sub mInitCtrlArray()
		Call GBLDebugTrace.ZZEnt("mInitCtrlArray")

		lblV(0) = _lblV_0
		lblV(1) = _lblV_1
		picUNIT(0) = _picUNIT_0
		picUNIT(1) = _picUNIT_1
		picUNIT(2) = _picUNIT_2
		picUNIT(3) = _picUNIT_3
		picUNIT(4) = _picUNIT_4
		picUNIT(5) = _picUNIT_5
		picUNIT(6) = _picUNIT_6
		optCalcKind(0) = _optCalcKind_0
		optCalcKind(1) = _optCalcKind_1
		optCalcKind(2) = _optCalcKind_2
		optCalcKind(3) = _optCalcKind_3
		optCalcKind(4) = _optCalcKind_4
		txtV(0) = _txtV_0
		txtV(1) = _txtV_1
		txtt(0) = _txtt_0
		txtt(1) = _txtt_1
		fraV(0) = _fraV_0
		fraV(1) = _fraV_1

		RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_5.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_6.Paint, AddressOf picUNIT_Paint
		RemoveHandler _optCalcKind_0.CheckedChanged, AddressOf optCalcKind_CheckedChanged
		RemoveHandler _optCalcKind_1.CheckedChanged, AddressOf optCalcKind_CheckedChanged
		RemoveHandler _optCalcKind_2.CheckedChanged, AddressOf optCalcKind_CheckedChanged
		RemoveHandler _optCalcKind_3.CheckedChanged, AddressOf optCalcKind_CheckedChanged
		RemoveHandler _optCalcKind_4.CheckedChanged, AddressOf optCalcKind_CheckedChanged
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
		AddHandler _optCalcKind_0.CheckedChanged, AddressOf optCalcKind_CheckedChanged
		AddHandler _optCalcKind_1.CheckedChanged, AddressOf optCalcKind_CheckedChanged
		AddHandler _optCalcKind_2.CheckedChanged, AddressOf optCalcKind_CheckedChanged
		AddHandler _optCalcKind_3.CheckedChanged, AddressOf optCalcKind_CheckedChanged
		AddHandler _optCalcKind_4.CheckedChanged, AddressOf optCalcKind_CheckedChanged
		AddHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
		AddHandler _txtV_0.Leave, AddressOf txtV_Leave
		AddHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
		AddHandler _txtV_1.Leave, AddressOf txtV_Leave
		AddHandler _txtt_0.KeyDown, AddressOf txtt_KeyDown
		AddHandler _txtt_0.Leave, AddressOf txtt_Leave
		AddHandler _txtt_1.KeyDown, AddressOf txtt_KeyDown
		AddHandler _txtt_1.Leave, AddressOf txtt_Leave

		Call GBLDebugTrace.ZZExit("mInitCtrlArray")
	End Sub

	Private Sub optCalcKind_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		' CheckedChanged fires for both the button being cleared and the button being set, so only
		' the newly checked one acts. It stores its index in Ond.DAT10 and reruns the box 0
		' handler to revalidate and recalculate.
		If eventSender.Checked Then
			Dim Index As Short = GetCtrlIndex(eventSender)
			If FrmActivateFlag = 1 Then
				If optCalcKind(Index).Checked Then Ond.DAT10 = Index
				Call txtt_Leave(_txtt_0, New System.EventArgs())
			End If
		End If
	End Sub

End Class
