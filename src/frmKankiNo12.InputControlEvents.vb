' Handles input events for this form's control arrays. Two temperature boxes (txtt) write into
' Ond.DAT5 and Ond.DAT6 and keep t1 strictly above t2. Two volume boxes (txtV) write into
' wkRoomRec.VRM. Picture boxes are painted from PVT_bmp, and key handling on the spread sheet is
' delegated to a shared routine. mInitCtrlArray must run first, because every handler uses
' GetCtrlIndex to find its array slot. Pressing Enter in a text box runs the same code as leaving
' it, and an accepted temperature change triggers Calc and then Disp.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmKankiNo12
    Inherits System.Windows.Forms.Form
	
#Region "Windows フォーム デザイナで生成されたコード "
#End Region
	
	'**********************************************************************************
	'   機能          : 標準偏差・変動係数からの気温設定
	'
	'   返り値        : なし
	'
	'   機能説明      : なし
	'
	'   引数          : なし
	'
	'   備考          : なし
	'**********************************************************************************
	Private Sub txtt_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = GetCtrlIndex(eventSender)
		
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Return
				' Calls the Leave handler directly so Enter commits the value without moving
				' focus; passing the array element lets GetCtrlIndex resolve the same index.
				txtt_Leave(txtt(Index), New System.EventArgs())
				
		End Select
	End Sub
	
	Private Sub txtt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Short = GetCtrlIndex(eventSender)
		On Error GoTo ErrorHandler
		Dim Value As Single
		Dim MSG As String
		Dim ChgFlg As Short
		Dim ErrCode As Short
		GBLDebugTrace.ZZStart("frmKankiNo12:txtt_LostFocus")
		
		' Disables the form while the value is checked and recalculated, so no other input arrives
		' mid-update; both exit paths re-enable it.
		Me.Enabled = False
		
		ErrCode = TextBoxNumInvalidRange(txtt(Index))
		
		Value = CSng(ChgVal(txtt(Index).Text))
		
		' The value is passed through AROUND before the comparison, so the value compared is the
		' value stored.
		Value = AROUND(Value, 10)
		MSG = ""
		ChgFlg = 0
		Select Case Index
			Case 0
				' t1 must be strictly greater than t2: with DAT6 = 20, entering 20 is rejected and
				' 21 is accepted. A rejected entry leaves DAT5 unchanged.
				If Ond.DAT6 >= Value Then
					MSG = "t1＞t2にしてください。"
				Else 
					' ChgFlg is set only on a real change, so leaving an untouched box does not
					' trigger a recalculation.
					If Ond.DAT5 <> Value Then ChgFlg = 1
					Ond.DAT5 = Value
				End If
				
			Case 1
				' This is the mirror rule: t2 must stay strictly below DAT5, and equal values are
				' rejected.
				If Value >= Ond.DAT5 Then
					MSG = "t2＜t1にしてください。"
				Else 
					If Ond.DAT6 <> Value Then ChgFlg = 1
					Ond.DAT6 = Value
				End If
				
		End Select
		
		If MSG <> "" Then Beep()
		
		' An accepted entry assigns the empty MSG here, which clears any earlier warning.
		lblMessage.Text = MSG
		
		If ChgFlg = 1 Then
			Call Calc()
			Call Disp()
		End If
		
		Application.DoEvents()
		
		Me.Enabled = True
		Exit Sub
		
' On any error the trace is recorded and the form is re-enabled; without this, the form would stay
' disabled.
ErrorHandler: 
		Call GBLDebugTrace.TraceBack()
		Me.Enabled = True
	End Sub
	
	Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = GetCtrlIndex(eventSender)
		
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Return
				txtV_Leave(txtV(Index), New System.EventArgs())
				
		End Select
	End Sub
	
	Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Short = GetCtrlIndex(eventSender)
		Dim Value As Integer
		GBLDebugTrace.ZZStart("frmKankiNo12:txtV_LostFocus")
		
		Value = CInt(ChgVal(txtV(Index).Text))
		
		' A zero or negative entry falls back to the computed value, EXKeisan for box 0 or
		' SAKeisan for box 1, after RoundExtention with 3.
		If Value <= 0 Then
			If Index = 0 Then
				Value = RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
			Else
				Value = RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
			End If
		End If
		
		' Large entries are clamped, so 1234567 is stored as 999999.
		If Value > 999999 Then Value = 999999
		
		Select Case Index
			Case 0
				wkRoomRec.VRM.EXKettei = Value
			Case 1
				wkRoomRec.VRM.SAKettei = Value
		End Select
		
		' Rewrites the box with the stored value, so the display shows any fallback or clamping
		' that was applied.
		txtV(Index).Text = CStr(strform(Value, 8, 0))
	End Sub
	
	Private Sub picUNIT_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
		Dim Index As Short = GetCtrlIndex(sender)
		' Slots without a bitmap draw nothing; otherwise the image is drawn at its own size from
		' the top-left corner.
		If PVT_bmp(Index) IsNot Nothing Then
			e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
		End If
	End Sub
	
    Private Sub spdTable_PreviewKeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spdTable.PreviewKeyDown
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt("spdKRoom_PreviewKeyDown")

        Call spdSub.spd_PreviewKeyDown(CType(sender, FarPoint.Win.Spread.FpSpread), eventArgs)

        ' Forces IME off after the shared key handling has run.
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()

    End Sub

    Private Sub spdTable_SubEditorOpening(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.SubEditorOpeningEventArgs) Handles spdTable.SubEditorOpening
        ' Cancelling here stops every sub-editor from opening on the sheet.
        e.Cancel = True

    End Sub

    Private Sub mInitCtrlArray()
		GBLDebugTrace.ZZEnt("mInitCtrlArray")
		
		' The arrays must be filled before any handler fires, because each handler reaches its
		' control through these slots.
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
		
		' Removing each handler before adding it keeps exactly one subscription per event, even if
		' this routine runs again.
		RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_5.Paint, AddressOf picUNIT_Paint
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
