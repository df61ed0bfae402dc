''' <summary>
''' Dialog that edits one room's ventilation inputs in a one-row grid and recomputes two sets of
''' values, the KEISANREC set and the KEISANREC2 set, into the room's EX and SA volumes.
''' Activate_Renamed loads the room and both records from globals, and KEISAN16 defaults the MITSUDO
''' column and runs Calc and Disp. Each grid edit goes through spdTable_Change, then EditTable,
''' which clamps the value and then calls Calc, Disp1Line and DispV. The txtV boxes let the user
''' override the EX and SA Kettei values directly. Edits stay in the wk records, and only
''' cmdOK_Click copies them back to the globals.
''' </summary>
Friend Class frmKankiNo16
	Inherits System.Windows.Forms.Form
	Public lblV(2) As System.Windows.Forms.Label
	Public picUNIT(10) As System.Windows.Forms.PictureBox
	Public txtV(1) As System.Windows.Forms.TextBox
	Public fraV(1) As System.Windows.Forms.GroupBox
	''' <summary>
	''' Stays 0 until Activate_Renamed finishes, which makes spdTable_Change ignore the grid writes
	''' made during loading.
	''' </summary>
	Private FrmActivateFlag As Short
	Private RoomRec_Renamed As typAcr.RoomConditionRec
	Private wkRoomRec As typAcr.RoomConditionRec
	Private KEISANREC As typAcv.VclRec
	Private wkKEISANREC As typAcv.VclRec
	Private KEISANREC2 As typAcv.VclRec
	Private wkKEISANREC2 As typAcv.VclRec
	Private KIKIMAX As Short
	Private KIKISU As Short
	''' <summary>
	''' 0 when RoomRec_Renamed.Cond is 0 or 2, 1 when it is 1 or 3; cmdOK_Click writes back all of
	''' wkRoomRec only when it is 0.
	''' </summary>
	Private MECH As Short
	''' <summary>
	''' Unit captions drawn once in FormLoad and blitted by picUNIT_Paint, one per picUNIT index 0
	''' to 10.
	''' </summary>
	Private PVT_bmp(10) As System.Drawing.Bitmap
	Private IsInitializing As Boolean
	''' <summary>
	''' Ensures DPIUtil.AllResizeByDPI runs only once, even if FormLoad is called again.
	''' </summary>
	Private PVTDPIResize As Boolean = False
	
	Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
	Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
	
	
	''' <summary>
	''' On WM_CREATE, clears the WS_CAPTION bits (&amp;HC00000) in the GWL_STYLE (-16) window style
	''' before base processing, so the form is created without a title bar.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		Select Case m.Msg
			Case &H1 'WM_CREATE
				Dim dwStyle As UInt32
				
				dwStyle = GetWindowLongW(Handle, -16)
				dwStyle = dwStyle And Not &HC00000
				SetWindowLongW(Handle, -16, dwStyle)
			Case Else
		End Select
		MyBase.WndProc(m)
	End Sub
	
	Private Sub frmKankiNo16_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZStart("frmKankiNo16:Form_Resize")
		If IsInitializing Then Exit Sub
		Resize_Renamed()
		
		Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Calc derives the results from the wk records. KEISANREC.DAT7 comes from
	''' MITSUDO*MENSEKI*DAT9*DAT10, capped at 999999.9. DAT11 is DAT7/DAT8, and KEISANREC2.DAT11 is
	''' then computed from it. DAT11 also seeds the EX and SA Keisan values for the active Syubetu.
	''' </summary>
	Private Sub Calc()
		Dim DAT11A As Integer
		
		Dim Dat7 As Double
		
		Dat7 = DROUND(wkRoomRec.ACN.MITSUDO * wkRoomRec.ROOM.MENSEKI * wkKEISANREC.DAT9 * wkKEISANREC.DAT10, 10000.0#)
		Dat7 = DROUND(Dat7, 10.0#)
		If Dat7 > 999999.9# Then Dat7 = 999999.9#
		wkKEISANREC.DAT7 = CSng(DROUND(Dat7, 10.0#))
		
		' CInt rounds the quotient, e.g. DAT7 1000 / DAT8 35.5 = 28.17 gives DAT11 28.
		wkKEISANREC.DAT11 = CInt(wkKEISANREC.DAT7 / wkKEISANREC.DAT8)
		If wkKEISANREC.DAT11 > 999999 Then wkKEISANREC.DAT11 = 999999
		DAT11A = wkKEISANREC.DAT11
		If DAT11A > 999999 Then DAT11A = 999999
		
		Dat7 = DROUND(wkRoomRec.ACN.MITSUDO * wkRoomRec.ROOM.MENSEKI * wkKEISANREC2.DAT10 * wkKEISANREC.DAT10, 1.0#)
		If Dat7 > 99999 Then Dat7 = 99999
		wkKEISANREC2.DAT6 = CSng(Dat7)
		
		' Both divisors must be positive or the result is forced to 0. This is the path taken when
		' column 10 is edited to 0.
		If wkKEISANREC2.DAT7 > 0 And wkKEISANREC2.DAT9 > 0 Then
			Dat7 = DROUND((wkKEISANREC2.DAT6 - (((wkKEISANREC2.DAT7 - (wkKEISANREC2.DAT8)) * wkKEISANREC.DAT11))) / wkKEISANREC2.DAT7 / wkKEISANREC2.DAT9, 1.0#)
			If Dat7 > 9999999 Then Dat7 = 9999999
			wkKEISANREC2.DAT11 = CInt(Dat7)
		Else
			wkKEISANREC2.DAT11 = 0
		End If
		
		' Syubetu 1 uses both EX and SA, 2 uses only SA, and 3 uses only EX. Kettei is re-derived
		' only when it is 0 or the computed value changed, so a value typed into txtV survives
		' recalculations that leave DAT11A unchanged.
		If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
			If wkRoomRec.VRM.EXKettei = 0 Or wkRoomRec.VRM.EXKeisan <> DAT11A Then
				wkRoomRec.VRM.EXKeisan = DAT11A
				wkRoomRec.VRM.EXKettei = RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
			End If
			If wkRoomRec.VRM.EXKettei > 999999 Then wkRoomRec.VRM.EXKettei = 999999
		End If
		
		If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
			If wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.SAKeisan <> DAT11A Then
				wkRoomRec.VRM.SAKeisan = DAT11A
				wkRoomRec.VRM.SAKettei = RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
			End If
			If wkRoomRec.VRM.SAKettei > 999999 Then wkRoomRec.VRM.SAKettei = 999999
		End If
	End Sub
	
	Private Sub Disp()
		lblA.Text = CStr(Strf_.strform(wkRoomRec.ROOM.MENSEKI, 6, 1))
		Disp1Line()
		
		DispV()
	End Sub
	
	''' <summary>
	''' Refreshes only the EX and SA boxes that are active for the current Syubetu; inactive ones
	''' keep whatever text they had.
	''' </summary>
	Private Sub DispV()
		If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
			lblV(0).Text = CStr(Strf_.strform(wkRoomRec.VRM.EXKeisan, 6, 0))
			txtV(0).Text = CStr(Strf_.strform(wkRoomRec.VRM.EXKettei, 6, 0))
		End If
		If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
			lblV(1).Text = CStr(Strf_.strform(wkRoomRec.VRM.SAKeisan, 6, 0))
			txtV(1).Text = CStr(Strf_.strform(wkRoomRec.VRM.SAKettei, 6, 0))
		End If
		lblV(2).Text = CStr(Strf_.strform(wkKEISANREC2.DAT11, 7, 0))
	End Sub
	
	''' <summary>
	''' Builds one tab-separated line of ten fields and pastes it into row 0, columns 0 to 9. Field
	''' order fixes the 1-based column numbers used in EditTable, with DAT7 at column 5 and
	''' KEISANREC2.DAT6 at column 7 being computed values.
	''' </summary>
	Private Sub Disp1Line()
		Dim strWork As String
		Dim workT(18) As String
		
		workT(0) = Strf_.strform(wkRoomRec.ACN.MITSUDO, 4, 2)
		workT(1) = Chr(9)
		workT(2) = Strf_.strform(wkKEISANREC.DAT9, 5, 1)
		workT(3) = Chr(9)
		workT(4) = Strf_.strform(wkKEISANREC.DAT10, 4, 1)
		workT(5) = Chr(9)
		workT(6) = Strf_.strform(wkKEISANREC.DAT8, 4, 1)
		workT(7) = Chr(9)
		workT(8) = Strf_.strform(wkKEISANREC.DAT7, 8, 1)
		workT(9) = Chr(9)
		workT(10) = Strf_.strform(wkKEISANREC2.DAT10, 4, 1)
		workT(11) = Chr(9)
		workT(12) = Strf_.strform(wkKEISANREC2.DAT6, 5, 0)
		workT(13) = Chr(9)
		workT(14) = Strf_.strform(wkKEISANREC2.DAT7, 5, 3)
		workT(15) = Chr(9)
		workT(16) = Strf_.strform(wkKEISANREC2.DAT8, 5, 3)
		workT(17) = Chr(9)
		workT(18) = Strf_.strform(wkKEISANREC2.DAT9, 5, 2)
		strWork = String.Concat(workT)
		
		spdTable.SuspendLayout()
		Call setSPDClip(spdTable_Sheet1, 0, 0, 1, 10, strWork)
		spdTable.ResumeLayout()
		
	End Sub
	
	''' <summary>
	''' Col and Row are 1-based, as converted by spdTable_Change. Non-numeric or non-positive text
	''' becomes 0, and most columns then replace 0 with a default: 700, 12, 35.5, 19.5, 0.15 or 0.1.
	''' Column 1 instead lifts it to 0.2, and column 10 keeps 0.
	''' </summary>
	Public Sub EditTable(ByRef Col As Integer, ByRef Row As Integer)
		
		Dim Kst As Double
		Dim strWork As String
		
		strWork = spdTable_Sheet1.Cells(Row - 1, Col - 1).Text
		Kst = CDbl(Strf_.ChgVal(strWork))
		
		If Kst <= 0 Then Kst = 0
		
		' The first edit of an unused record marks it as in use (RecATR 1, DAT4 1) and counts it
		' in KIKISU before any value is stored.
		If wkKEISANREC.RecATR <= 0 Then
			KIKISU = KIKISU + 1
			wkKEISANREC.RecATR = 1
			wkKEISANREC.DAT4 = 1
			Call Disp1Line()
		End If
		
		' Columns 5 and 7 have no case because they show computed values; an edit there only
		' triggers a recalculation, and that recalculation overwrites the edit.
		Select Case Col
			Case 1
				Kst = DROUND(Kst, 100.0#)
				If Kst < 0.2 Then Kst = 0.2
				If Kst > 1# Then Kst = 1#
				wkRoomRec.ACN.MITSUDO = CSng(Kst)
			Case 2
				Kst = DROUND(Kst, 10.0#)
				If Kst > 999.9# Then Kst = 999.9#
				If Kst <= 0 Then Kst = 700.0#
				wkKEISANREC.DAT9 = CSng(Kst)
			Case 3
				Kst = DROUND(Kst, 10.0#)
				If Kst <= 0 Then Kst = 12.0#
				If Kst > 99.9# Then Kst = 99.9#
				wkKEISANREC.DAT10 = CSng(Kst)
			Case 4
				Kst = DROUND(Kst, 10.0#)
				If Kst <= 0 Then Kst = 35.5
				If Kst > 99.9# Then Kst = 99.9#
				wkKEISANREC.DAT8 = CSng(Kst)
			Case 6
				Kst = DROUND(Kst, 10.0#)
				If Kst > 99.9# Then Kst = 99.9#
				If Kst <= 0 Then Kst = 19.5
				wkKEISANREC2.DAT10 = CSng(Kst)
			Case 8
				Kst = DROUND(Kst, 1000.0#)
				If Kst > 1.0# Then Kst = 1.0#
				If Kst <= 0 Then Kst = 0.15
				wkKEISANREC2.DAT7 = CSng(Kst)
			Case 9
				Kst = DROUND(Kst, 1000.0#)
				If Kst > 1.0# Then Kst = 1.0#
				If Kst <= 0 Then Kst = 0.1
				wkKEISANREC2.DAT8 = CSng(Kst)
			Case 10
				' Unlike the other columns, the upper clamp comes before DROUND, and 0 is allowed
				' through.
				If Kst > 1.0# Then Kst = 1.0#
				Kst = DROUND(Kst, 100.0#)
				wkKEISANREC2.DAT9 = CSng(Kst)
		End Select
		
		Call Calc()
		Call Disp1Line()
		Call DispV()
		
	End Sub
	
	''' <summary>
	''' Skipped while IsInitializing is set, so layout is not adjusted before the controls are
	''' ready.
	''' </summary>
	Public Sub Resize_Renamed()
		If IsInitializing Then Exit Sub
		Call AceVSub.ACV_Resize(Me)
	End Sub
	
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		GBLDebugTrace.ZZStart("frmKankiNo9:cmdCANCEL_Click")
		' Reports cancellation to the parent form and closes without touching GBL_EditVentRoom or
		' GBL_CLREC.
		frmKInpRoom.EndChildForm((False))
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		
		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZStart("frmKankiNo16:cmdOK_Click")
		Application.DoEvents()
		
		' VB evaluates And before Or, so this reads as three cases: Syubetu 1 with either Kettei
		' at 0, Syubetu 2 with SAKettei 0, or Syubetu 3 with EXKettei 0.
		If (wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = 2 Or wkRoomRec.VRM.EXKettei = 0 And wkRoomRec.VRM.Syubetu = 3 Then
			MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.Exclamation, "換気量計算")
			Exit Sub
		End If
		
		
		' With MECH 0 the whole working room record is written back. Otherwise only the Keisan and
		' Kettei pairs for the active Syubetu are copied, the inactive pair is zeroed, and ROOM is
		' copied; the other fields, including ACN, are not copied from wkRoomRec.
		If MECH = 0 Then
			Call TURNR(wkRoomRec, RoomRec_Renamed)
			Call TURNK(wkKEISANREC, KEISANREC)
			Call TURNK(wkKEISANREC2, KEISANREC2)
		Else
			
			If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
				RoomRec_Renamed.VRM.EXKeisan = wkRoomRec.VRM.EXKeisan
				RoomRec_Renamed.VRM.EXKettei = wkRoomRec.VRM.EXKettei
			Else
				RoomRec_Renamed.VRM.EXKeisan = 0
				RoomRec_Renamed.VRM.EXKettei = 0
			End If
			If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
				RoomRec_Renamed.VRM.SAKeisan = wkRoomRec.VRM.SAKeisan
				RoomRec_Renamed.VRM.SAKettei = wkRoomRec.VRM.SAKettei
			Else
				RoomRec_Renamed.VRM.SAKeisan = 0
				RoomRec_Renamed.VRM.SAKettei = 0
			End If
			RoomRec_Renamed.ROOM = wkRoomRec.ROOM
			Call TURNK(wkKEISANREC, KEISANREC)
			Call TURNK(wkKEISANREC2, KEISANREC2)
		End If
		
		GBL_EditVentRoom = RoomRec_Renamed.Clone()
		
		' KEISANREC always goes to slot 1, so the next Activate_Renamed finds it there when its
		' RecATR is 2.
		GBL_CLREC(1) = KEISANREC
		GBL_CLREC(2) = KEISANREC2
		
		Call frmKInpRoom.EndChildForm((True))
		
		Me.Close()
		
		Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Runs its body only once per load, guarded by FrmActivateFlag. The error handler re-enables
	''' the MDI frame so a failure does not leave the main window disabled.
	''' </summary>
	Public Sub Activate_Renamed()
		If FrmActivateFlag = 0 Then
			
			On Error GoTo ErrorHandler
			GBLDebugTrace.ZZStart("frmKankiNo9:Activate")
			KIKIMAX = 1
			
			RoomRec_Renamed = GBL_EditVentRoom.Clone()
			
			' Only slot 1 is tested: if its RecATR is 2 it is taken as KEISANREC, and otherwise
			' the two slots are swapped.
			If GBL_CLREC(1).RecATR = 2 Then
				KEISANREC = GBL_CLREC(1)
				KEISANREC2 = GBL_CLREC(2)
			Else
				KEISANREC = GBL_CLREC(2)
				KEISANREC2 = GBL_CLREC(1)
			End If
			
			Call SetRoomInf(Me, RoomRec_Renamed)
			
			Call EnabledV2(Me, RoomRec_Renamed.VRM.Syubetu)
			
			' KEISAN16 fills the grid before FrmActivateFlag becomes 1, so those writes do not
			' re-enter EditTable.
			Call KEISAN16()
			
			Call Resize_Renamed()
			System.Windows.Forms.Application.DoEvents()
			Frame1.Visible = True
			frmACE.MDIEnabled = True
			
			spdTable.Focus()
			FrmActivateFlag = 1
			
		End If
		Exit Sub
		
ErrorHandler: 
		GBLDebugTrace.TraceBack()
		frmACE.MDIEnabled = True
	End Sub
	
	Private Sub frmKankiNo16_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		GBLDebugTrace.ZZStart("frmKankiNo9:Form_Unload")
		
		spdTable.SuspendLayout()
		
		' Empties every cell of the sheet on close.
		spdTable_Sheet1.ClearRange(0, 0, spdTable_Sheet1.RowCount, spdTable_Sheet1.ColumnCount, True)
		
	End Sub
	
	Private Sub spdTable_GotFocus(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdTable.GotFocus
		
		spdTable_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.Normal
		spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Columns
		spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
		
		Call gSetSpdFocusLine(sender, 2, True)
	End Sub
	
	Private Sub spdTable_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOff
		Call spd_CRPress(spdTable)
		spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
	End Sub
	
	Private Sub spdTable_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOn
		spdTable.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
	End Sub
	
	Private Sub spdTable_LeaveCell(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdTable.LeaveCell
		Call spd_LeaveCell(spdTable, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)
		spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
	End Sub
	
	Private Sub spdTable_LostFocus(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdTable.LostFocus
		
		spdTable_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.Normal
		spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Columns
		
		Call gSetSpdFocusLine(sender, 1, False)
	End Sub
	
	''' <summary>
	''' Enter commits the box immediately by running the same handler as leaving it.
	''' </summary>
	Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = GetCtrlIndex(eventSender)
		
		If KeyCode = System.Windows.Forms.Keys.Enter Then
			txtV_Leave(txtV(Index), New System.EventArgs())
		End If
	End Sub
	
	''' <summary>
	''' Index 0 is the EX box and index 1 the SA box. An entry of 0 or less reverts to
	''' RoundExtention of the matching Keisan, and larger entries are capped at 999999. The text is
	''' then reformatted with width 8.
	''' </summary>
	Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Short = GetCtrlIndex(eventSender)
		Dim Kst As Integer
		
		GBLDebugTrace.ZZStart("frmKankiNo9:txtV_LostFocus")
		
		With txtV(Index)
			Kst = CInt(Strf_.ChgVal(.Text))
			
			If Kst <= 0 Then
				If Index = 0 Then
					Kst = RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
				Else
					Kst = RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
				End If
			End If
			If Kst > 999999 Then Kst = 999999
			
			Select Case Index
				Case 0
					wkRoomRec.VRM.EXKettei = Kst
				Case 1
					wkRoomRec.VRM.SAKettei = Kst
			End Select
			
			.Text = CStr(Strf_.strform(Kst, 8, 0))
		End With
	End Sub
	
	
	''' <summary>
	''' Order matters here: mInitCtrlArray must fill the control arrays before the picUNIT bitmaps
	''' are built from their sizes.
	''' </summary>
	Public Sub FormLoad() 'FormLoad()からのコール
		
		On Error GoTo ErrorHandler
		
		Dim Cnt As Short
		Dim g(10) As System.Drawing.Graphics
		
		GBLDebugTrace.ZZStart("frmKankiNo9:Form_Load")
		Call mInitCtrlArray()
		If PVTDPIResize = False Then
			DPIUtil.AllResizeByDPI(Me, False)
			PVTDPIResize = True
		End If
		
		Call RoomRec_Renamed.Initialize()
		Call wkRoomRec.Initialize()
		
		FrmActivateFlag = 0
		
		PVT_bmp(0) = New System.Drawing.Bitmap(picUNIT(0).Width, picUNIT(0).Height)
		g(0) = System.Drawing.Graphics.FromImage(PVT_bmp(0))
		' Only the first caption shrinks from size 10 to 9 when DPIUtil reports a DPI change; the
		' other captions keep fixed sizes.
		If DPIUtil.IsDPIChanged = True Then
			SmartPrint_.SmartPrint("[本/(h･人)]", picUNIT(0), g(0), New System.Drawing.Font("ＭＳ Ｐ明朝", 9), 5)
		Else
			SmartPrint_.SmartPrint("[本/(h･人)]", picUNIT(0), g(0), New System.Drawing.Font("ＭＳ Ｐ明朝", 10), 5)
		End If
		For Cnt = 1 To 4
			PVT_bmp(Cnt) = New System.Drawing.Bitmap(picUNIT(Cnt).Width, picUNIT(Cnt).Height)
			g(Cnt) = System.Drawing.Graphics.FromImage(PVT_bmp(Cnt))
			SmartPrint_.SmartPrint("m^3@/h", picUNIT(Cnt), g(Cnt), New System.Drawing.Font("ＭＳ Ｐ明朝", 11), 5)
		Next Cnt
		
		For Cnt = 5 To 6
			PVT_bmp(Cnt) = New System.Drawing.Bitmap(picUNIT(Cnt).Width, picUNIT(Cnt).Height)
			g(Cnt) = System.Drawing.Graphics.FromImage(PVT_bmp(Cnt))
			SmartPrint_.SmartPrint("[mg/m^3@]", picUNIT(Cnt), g(Cnt), New System.Drawing.Font("ＭＳ Ｐ明朝", 11), 5)
		Next Cnt
		PVT_bmp(7) = New System.Drawing.Bitmap(picUNIT(7).Width, picUNIT(7).Height)
		g(7) = System.Drawing.Graphics.FromImage(PVT_bmp(7))
		SmartPrint_.SmartPrint("[mg/m^3@]", picUNIT(7), g(7), New System.Drawing.Font("ＭＳ Ｐ明朝", 11), 5)
		For Cnt = 8 To 9
			PVT_bmp(Cnt) = New System.Drawing.Bitmap(picUNIT(Cnt).Width, picUNIT(Cnt).Height)
			g(Cnt) = System.Drawing.Graphics.FromImage(PVT_bmp(Cnt))
			SmartPrint_.SmartPrint("[mg/m^3@]", picUNIT(Cnt), g(Cnt), New System.Drawing.Font("ＭＳ Ｐ明朝", 10), 5)
		Next Cnt
		PVT_bmp(10) = New System.Drawing.Bitmap(picUNIT(10).Width, picUNIT(10).Height)
		g(10) = System.Drawing.Graphics.FromImage(PVT_bmp(10))
		SmartPrint_.SmartPrint("m^3@/h", picUNIT(10), g(10), New System.Drawing.Font("ＭＳ Ｐ明朝", 11), 5)
		
		
		' The Graphics objects are disposed once drawing ends, but the bitmaps are kept for
		' picUNIT_Paint. Invalidate forces a repaint with the new image.
		For Cnt = 0 To 10
			picUNIT(Cnt).BringToFront()
			picUNIT(Cnt).BorderStyle = System.Windows.Forms.BorderStyle.None
			g(Cnt).Dispose()
			picUNIT(Cnt).Invalidate()
		Next Cnt
		
		Call setSPDDefaultCursor(spdTable)
		' Sheet columns 4 and 6 (zero-based) are the computed DAT7 and KEISANREC2.DAT6 columns.
		Call setSPDInpStructLock(spdTable_Sheet1, 4)
		Call setSPDInpStructLock(spdTable_Sheet1, 6)
		Call setSPDInputMap(spdTable)
		
		Call setSPDInputMapLRKey(spdTable)
		
		Call spdInitFor5_0J(Me, Me.Name)
		
		Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	Private Sub spdTable_Change(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdTable.Change
		
		Dim ColIndex As Integer
		Dim rowIndex As Integer
		
		' Ignores changes until activation completes, then keeps only rows 0 to 3 and converts the
		' zero-based cell to the 1-based arguments EditTable expects.
		If FrmActivateFlag <> 1 Then Exit Sub
		
		GBLDebugTrace.ZZStart("frmKankiNo9:spdTable_Change")
		
		rowIndex = eventArgs.Row
		If rowIndex < 0 Or rowIndex > 3 Then Exit Sub
		ColIndex = eventArgs.Column
		
		EditTable(ColIndex + 1, rowIndex + 1)
	End Sub
	
	''' <summary>
	''' Builds the wk records from the originals and defaults MITSUDO. Cond 0 or 2 unlocks the
	''' MITSUDO cell (0,0), and Cond 1 or 3 locks it.
	''' </summary>
	Private Sub KEISAN16()
		Dim c As Double
		
		Call SETDATR(RoomRec_Renamed, wkRoomRec)
		Call SETDATK(KEISANREC, wkKEISANREC)
		Call SETDATK(KEISANREC2, wkKEISANREC2)
		
		If wkRoomRec.ROOM.MENSEKI = 0.0# Then
			c = 0
		Else
			c = 9999.0! / wkRoomRec.ROOM.MENSEKI
			If c > 9.99 Then
				c = 9.99
			End If
		End If
		
		If RoomRec_Renamed.Cond = 0 Or RoomRec_Renamed.Cond = 2 Then
			MECH = 0
			spdTable_Sheet1.Cells(0, 0).Locked = False
		ElseIf RoomRec_Renamed.Cond = 1 Or RoomRec_Renamed.Cond = 3 Then 
			MECH = 1
			spdTable_Sheet1.Cells(0, 0).Locked = True
		End If
		
		' For Cond other than 0, a missing MITSUDO is derived as NHITO/MENSEKI, e.g. 10/40 gives
		' 0.25 before AROUND. If MENSEKI is not positive it becomes 0.2, and a result of 0 or less
		' becomes 0.1. Cond 0 simply defaults to 0.2.
		If RoomRec_Renamed.Cond <> 0 Then
			
			
			If wkRoomRec.ACN.MITSUDO <= 0.0# Then
				If wkRoomRec.ROOM.MENSEKI <= 0.0# Then
					wkRoomRec.ACN.MITSUDO = 0.2
				Else
					wkRoomRec.ACN.MITSUDO = wkRoomRec.ACN.NHITO / wkRoomRec.ROOM.MENSEKI
					wkRoomRec.ACN.MITSUDO = AROUND(wkRoomRec.ACN.MITSUDO, 100.0!)
					
					If wkRoomRec.ACN.MITSUDO <= 0.0# Then wkRoomRec.ACN.MITSUDO = 0.1
				End If
			End If
			
		Else 
			If wkRoomRec.ACN.MITSUDO <= 0.0# Then wkRoomRec.ACN.MITSUDO = 0.2
		End If
		' NHITO is cleared after use, so later passes rely on MITSUDO alone.
		wkRoomRec.ACN.NHITO = 0
		
		
		
		Call Calc()
		Call Disp()
		
	End Sub
	
	
	Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
		
		Dim Index As Short = GetCtrlIndex(sender)
		
		' Paint can fire before FormLoad has created the bitmap for a control, so a missing one is
		' skipped.
		If PVT_bmp(Index) Is Nothing = False Then
			e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
		End If
	End Sub
	
	Private Sub spdTable_PreviewKeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spdTable.PreviewKeyDown
		
		On Error GoTo ErrorHandler
		
		GBLDebugTrace.ZZEnt("spdKRoom_PreviewKeyDown")
		
		Call spd_PreviewKeyDown(sender, eventArgs)
		spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
		Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	
	''' <summary>
	''' Maps the numbered designer controls into indexable arrays. Each handler is removed before it
	''' is added, so a repeated call leaves exactly one subscription instead of stacking duplicates.
	''' </summary>
	Private Sub mInitCtrlArray()
		
		GBLDebugTrace.ZZEnt("mInitCtrlArray")
		
		lblV(0) = _lblV_0
		lblV(1) = _lblV_1
		lblV(2) = _lblV_2
		
		picUNIT(0) = _picUNIT_0
		picUNIT(1) = _picUNIT_1
		picUNIT(2) = _picUNIT_2
		picUNIT(3) = _picUNIT_3
		picUNIT(4) = _picUNIT_4
		picUNIT(5) = _picUNIT_5
		picUNIT(6) = _picUNIT_6
		picUNIT(7) = _picUNIT_7
		picUNIT(8) = _picUNIT_8
		picUNIT(9) = _picUNIT_9
		picUNIT(10) = _picUNIT_10
		
		txtV(0) = _txtV_0
		txtV(1) = _txtV_1
		
		fraV(0) = _fraV_0
		fraV(1) = _fraV_1
		
		RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_5.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_6.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_7.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_8.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_9.Paint, AddressOf picUNIT_Paint
		RemoveHandler _picUNIT_10.Paint, AddressOf picUNIT_Paint
		RemoveHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
		RemoveHandler _txtV_0.Leave, AddressOf txtV_Leave
		RemoveHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
		RemoveHandler _txtV_1.Leave, AddressOf txtV_Leave
		
		AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
		AddHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
		AddHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
		AddHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
		AddHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
		AddHandler _picUNIT_5.Paint, AddressOf picUNIT_Paint
		AddHandler _picUNIT_6.Paint, AddressOf picUNIT_Paint
		AddHandler _picUNIT_7.Paint, AddressOf picUNIT_Paint
		AddHandler _picUNIT_8.Paint, AddressOf picUNIT_Paint
		AddHandler _picUNIT_9.Paint, AddressOf picUNIT_Paint
		AddHandler _picUNIT_10.Paint, AddressOf picUNIT_Paint
		AddHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
		AddHandler _txtV_0.Leave, AddressOf txtV_Leave
		AddHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
		AddHandler _txtV_1.Leave, AddressOf txtV_Leave
		
		GBLDebugTrace.ZZExit("mInitCtrlArray")
	End Sub
	
End Class
