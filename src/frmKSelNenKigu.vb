' Lets the user view, edit, delete and save the entries of the NENKIGU.ACE master file, and
' optionally pick one of them. The entries are kept one per line in column 0 of the spdNenKigu
' sheet. LoadMaster fills the sheet from the file, and SaveMaster writes every sheet row back,
' blank rows included. SetArg chooses between a browse mode with only a close button and a pick
' mode that preselects the caller's current value. OK stores the 1-based active row in selrow and
' sets LastCond, and GetArg reads the chosen text from the sheet, so GetArg must run before
' frmKSelNenKigu_FormClosed clears the sheet.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread.CellType
Friend Class frmKSelNenKigu
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' True only when the dialog was closed with OK; FormLoad and the cancel button reset it to
	''' False.
	''' </summary>
	Private LastCond As Boolean
	
	Private FrmActivateFlag As Short
	
	''' <summary>
	''' 1-based row confirmed with OK; a value below 1 means no row was confirmed, which GetArg
	''' turns into an empty string.
	''' </summary>
	Private selrow As Short
	
	''' <summary>
	''' Guards the DPI scaling in FormLoad so that repeated FormLoad calls on the same instance do
	''' not scale the controls a second time.
	''' </summary>
	Private PVTDPIResize As Boolean = False
	
	''' <summary>
	''' Converts selrow back to a 0-based index, so confirming the third row (selrow 3) returns the
	''' text of Cells(2, 0).
	''' </summary>
	Public Sub GetArg(ByRef aSel As String, ByRef aLastCond As Boolean)
		If selrow >= 1 Then
			aSel = spdNenKigu_Sheet1.Cells(selrow - 1, 0).Text
		Else
			aSel = ""
		End If
		aLastCond = LastCond
	End Sub
	
	''' <summary>
	''' Returns 0 on success, because RetCode is never assigned on that path, and -1 when
	''' FILOPEN.FileOpenMan gives a negative handle. On a runtime error it rewrites the error
	''' description with the file name and raises it again, so -2 never reaches the caller.
	''' </summary>
	Public Function LoadMaster() As Short
		
		FrmActivateFlag = 0
		
		On Error GoTo FileOpenErr
		
		AppMain.GBLDebugTrace.ZZEnt("LoadMaster")
		
		Dim RetCode, FileSysNo As Short
		
		Dim tmpRec As String
		
		FileSysNo = FILOPEN.FileOpenMan(gblAce.GBL_SYSB & "NENKIGU.ACE", "input", 0)
		
		If FileSysNo < 0 Then
			RetCode = -1
		Else
			Dim sarcnt As Short = 0
			spdNenKigu.SuspendLayout()

			' Line n of the file goes to row n-1, trimmed on the right; rows past the end of the
			' file keep whatever text they already had.
			Do Until EOF(FileSysNo)
				sarcnt = sarcnt + 1

				tmpRec = LineInput(FileSysNo)
				spdNenKigu_Sheet1.Cells(sarcnt - 1, 0).Text = RTrim(tmpRec)
			Loop 
			
			FileClose(FileSysNo)
			' Zeroing the handle stops the shared close check below from closing the file a second
			' time.
			FileSysNo = 0
			spdNenKigu.ResumeLayout()
			
			FrmActivateFlag = 1
		End If
		
		If FileSysNo > 0 Then
			FileClose(FileSysNo)
		End If
		
		LoadMaster = RetCode
		
		AppMain.GBLDebugTrace.ZZExit("LoadMaster " & CStr(RetCode))
		
		Exit Function
FileOpenErr: 
		RetCode = -2
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル NENKIGU.ACE")
		If FileSysNo > 0 Then FileClose(FileSysNo)
		Err.Raise(Err.Number, Err.Source, Err.Description)
	End Function
	
	''' <summary>
	''' Same return convention as LoadMaster: 0 on success, -1 for a negative handle, and runtime
	''' errors are raised again with the file name in the description.
	''' </summary>
	Private Function SaveMaster() As Short
		On Error GoTo FileOpenErr
		
		AppMain.GBLDebugTrace.ZZEnt("SaveMaster")
		
		Dim RetCode, TblRecCount, FileSysNo As Short
		
		Dim tmpRec As String
		
		FileSysNo = FILOPEN.FileOpenMan(gblAce.GBL_SYSB & "NENKIGU.ACE", "OUTPUT", 0)
		
		If FileSysNo < 0 Then
			RetCode = -1
		Else
			' Writes exactly RowCount lines, so empty rows become empty lines, which LoadMaster
			' later reads back as empty cells.
			TblRecCount = CShort(spdNenKigu_Sheet1.RowCount)
			Dim r As Short
			For r = 1 To TblRecCount
				tmpRec = spdNenKigu_Sheet1.Cells(r - 1, 0).Text
				PrintLine(FileSysNo, tmpRec)
			Next r
		End If
		
		If FileSysNo > 0 Then
			FileClose(FileSysNo)
		End If
		
		SaveMaster = RetCode
		
		AppMain.GBLDebugTrace.ZZExit("SaveMaster " & CStr(RetCode))
		
		Exit Function
FileOpenErr: 
		RetCode = -2
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル NENKIGU.ACE")
		If FileSysNo > 0 Then FileClose(FileSysNo)
		Err.Raise(Err.Number, Err.Source, Err.Description)
	End Function
	
	''' <summary>
	''' kind 1 is browse-only: OK is hidden and cancel becomes a close button. kind 2 preselects
	''' aSel. Any other kind changes nothing.
	''' </summary>
	Public Sub SetArg(ByRef kind As Short, ByRef aSel As String)
		
		Dim SelectRow As Integer
		Dim r As Short
		
		Select Case kind
			Case 1
				spdNenKigu_Sheet1.SetActiveCell(0, 0)
				
				cmdOK.Visible = False
				cmdCANCEL.Text = "閉じる"
				
			Case 2
				
				SelectRow = 0
				' The first row whose text equals aSel becomes active; if no row matches, row 0 is
				' used.
				For r = 0 To CShort(spdNenKigu_Sheet1.RowCount - 1) Step 1
					If aSel = spdNenKigu_Sheet1.Cells(r, 0).Text Then
						SelectRow = r
						Exit For
					End If
				Next r
				
				spdNenKigu_Sheet1.SetActiveCell(SelectRow, 0)
				spdNenKigu.ShowActiveCell(FarPoint.Win.Spread.VerticalPosition.Nearest, FarPoint.Win.Spread.HorizontalPosition.Nearest)
				
				cmdOK.Visible = True
				cmdCANCEL.Text = "ｷｬﾝｾﾙ"
		End Select
	End Sub
	
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		LastCond = False
		Me.Close()
	End Sub
	
	Private Sub cmdDELETE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
		
		Dim i, ans As Short
		
		Dim roopstr As String
		Dim selTop As Short
		Dim r As Short
		
		'''削除確認メッセージを表示
		ans = MsgBox("燃焼器具を削除します。いいですか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "燃焼器具削除") 'メッセージを表示
		If ans = MsgBoxResult.Ok Then
			spdNenKigu.SuspendLayout()
			
			' Both helper results are turned into 1-based row numbers; selBottom - selTop is the
			' number of selected rows beyond the first.
			selTop = CShort(AppUtilForDotNet.getSPDSelBlockRow(spdNenKigu_Sheet1) + 1)
			Dim selBottom As Short = CShort(AppUtilForDotNet.getSPDSelBlockRow2(spdNenKigu_Sheet1) + 1)
			
			'''選択行以降のレコードを上にシフト
			For i = selTop To spdNenKigu_Sheet1.RowCount
				
				' Row i (1-based) takes the text of the row selBottom - selTop + 1 positions below
				' it, and any source index of 20 or more gives an empty string. Example: deleting
				' rows 3 to 4 copies row 5 into row 3, row 6 into row 4, and so on.
				If i + (selBottom - selTop) + 1 <= 20 Then
					roopstr = spdNenKigu_Sheet1.Cells(CShort(i + (selBottom - selTop)), 0).Text
				Else
					roopstr = ""
				End If
				spdNenKigu_Sheet1.Cells(i - 1, 0).Text = roopstr
			Next i
			'''残存する場合の最終行データを消去
			For r = CShort(spdNenKigu_Sheet1.RowCount - (selBottom - selTop)) To CShort(spdNenKigu_Sheet1.RowCount)
				' Blanks the last selBottom - selTop + 1 rows, whose old text has moved up; with
				' 20 rows and rows 3 to 4 deleted, this clears rows 19 and 20.
				spdNenKigu_Sheet1.Cells(r - 1, 0).Text = ""
			Next r
			
			spdNenKigu.ResumeLayout()
			
			spdNenKigu_Sheet1.ClearSelection()
			spdNenKigu_Sheet1.SetActiveCell(0, 0)
			spdNenKigu.ShowRow(0, 0, FarPoint.Win.Spread.VerticalPosition.Nearest)
			
			StatusBar1.Items.Item(0).Text = ""
		End If
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		
		System.Windows.Forms.Application.DoEvents()
		
		' ActiveRowIndex is 0-based, so adding 1 gives the 1-based value that GetArg expects.
		selrow = CShort(spdNenKigu_Sheet1.ActiveRowIndex + 1)
		LastCond = True
		Me.Close()
	End Sub
	
	Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSAVE.Click
		On Error GoTo Cmd_Click_err
		
		AppMain.GBLDebugTrace.ZZStart("frmKSelNenKigu:cmdSave_Click")
		
		Dim RetCode As Short
		RetCode = SaveMaster()
		' A -1 from SaveMaster leaves quietly, and a raised error jumps to the trace handler, so
		' the saved message appears only after a successful write.
		If RetCode < 0 Then Exit Sub
		
		Beep()
		
		StatusBar1.Items.Item(0).Text = "保存しました"
		
		Exit Sub
		
Cmd_Click_err: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	Public Sub FormLoad()
		If PVTDPIResize = False Then
			Call DPIUtil.AllResizeByDPI(Me, False)
			PVTDPIResize = True
		End If
		
		FrmActivateFlag = 0
		
		LastCond = False
		
		StatusBar1.Items.Item(0).Text = ""
		
		AppUtilForDotNet.setSPDDefaultCursor(spdNenKigu)
		AppUtilForDotNet.setSPDInputMap(spdNenKigu)
		AppUtilForDotNet.setSPDInputMapReturn(spdNenKigu)
		'まず、コントロールをリサイズ
		Call ResizeControl()
		'コントロールのアンカーを解除＆フォントサイズ調整モード解除
		Call AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)

		Me.Refresh()
		
		FrmActivateFlag = 1
		
	End Sub
	
	Public Sub frmKSelNenKigu_FormClosed()
		AppMain.GBLDebugTrace.ZZStart("frmKSelNenkigu:Form_Unload")

        spdNenKigu.SuspendLayout()
        ' Empties every cell of the sheet, so the chosen text has to be fetched with GetArg before
        ' this runs.
        spdNenKigu_Sheet1.ClearRange(0, 0, spdNenKigu_Sheet1.RowCount, spdNenKigu_Sheet1.ColumnCount, True)
        spdNenKigu.ResumeLayout()

    End Sub
	
	'UPGRADE_WARNING: イベント spdNenKigu.Change は、Microsoft.VisualBasic.Compatibility.VB6.SpreadClass に逆引数を指定します。
    Private Sub spdNenKigu_Change(ByVal EventSender As Object, ByVal EventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdNenKigu.Change

		'変更イベントからSTATUSBARのテキストをクリア
        StatusBar1.Items.Item(0).Text = ""

		' Each edit is written back in place after passing the cell text through Strf_.KLeft with
		' 14.
		spdNenKigu_Sheet1.Cells(EventArgs.Row, EventArgs.Column).Text = Strf_.KLeft(spdNenKigu_Sheet1.Cells(EventArgs.Row, EventArgs.Column).Text, 14)

    End Sub
	
	'UPGRADE_WARNING: イベント spdNenKigu.EditModeOff は、Microsoft.VisualBasic.Compatibility.VB6.SpreadClass に逆引数を指定します。
	Private Sub spdNenKigu_EditModeOff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdNenKigu.EditModeOff
		
		SpdNenKigu.ImeMode = System.Windows.Forms.ImeMode.[On]
		
	End Sub
	
	'UPGRADE_WARNING: イベント spdNenKigu.EditModeOn は、Microsoft.VisualBasic.Compatibility.VB6.SpreadClass に逆引数を指定します。
	Private Sub spdNenKigu_EditModeOn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdNenKigu.EditModeOn
		
		' The editing control is a separate control from the spread, so it gets its own ImeMode
		' while a cell is being edited.
		SpdNenKigu.EditingControl.ImeMode = System.Windows.Forms.ImeMode.[On]
		
	End Sub
	
	Private Sub spdNenKigu_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdNenKigu.GotFocus
		SpdNenKigu.ImeMode = System.Windows.Forms.ImeMode.[On]
		Call AppUtilForDotNet.gSetSpdFocusLine(sender, 2, True)
	End Sub
	
	Private Sub spdNenKigu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdNenKigu.LostFocus
		Call AppUtilForDotNet.gSetSpdFocusLine(sender, 1, False)
	End Sub
	
	Private Sub spdNenKigu_PreviewKeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdNenKigu.PreviewKeyDown
		
		On Error GoTo Cmd_Click_err
		
		AppMain.GBLDebugTrace.ZZStart("spdNenKigu_PreviewKeyDown")
		
		' The plain EventArgs is cast to PreviewKeyDownEventArgs for the helper; any error goes to
		' the trace handler instead of reaching the form.
		Call AppUtilForDotNet.gSpdPreviewKeyDownForIME(sender, CType(e, System.Windows.Forms.PreviewKeyDownEventArgs))
		
		Exit Sub
		
Cmd_Click_err: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	'UPGRADE_WARNING: イベント spdNenKigu.LeaveCell は、Microsoft.VisualBasic.Compatibility.VB6.SpreadClass に逆引数を指定します。
	Private Sub spdNenKigu_LeaveCell(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdNenKigu.LeaveCell
		SpdNenKigu.ImeMode = System.Windows.Forms.ImeMode.[On]
	End Sub
	
	'UPGRADE_WARNING: イベント spdNenKigu.TopChange は、Microsoft.VisualBasic.Compatibility.VB6.SpreadClass に逆引数を指定します。
	Private Sub spdNenKigu_TopChange(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.TopChangeEventArgs) Handles spdNenKigu.TopChange
		
		StatusBar1.Items.Item(0).Text = ""
		
	End Sub
	
	Private Sub frmKSelNenKigu_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
		
		On Error GoTo Cmd_Click_err
		
		AppMain.GBLDebugTrace.ZZStart("frmKSelNenKigu_Resize")
		
		Call ResizeControl()
		
		Exit Sub
		
Cmd_Click_err: 
		AppMain.GBLDebugTrace.TraceBack()
		
	End Sub
	
	'''2012/02/02 ウィンドウサイズ可変に対応
    Private Sub ResizeControl()

		On Error GoTo Cmd_Click_err
		
		AppMain.GBLDebugTrace.ZZStart("ResizeControl")
		
		' Resizing is skipped while the form is minimized, so the spread keeps its last height.
		If Me.WindowState = FormWindowState.Minimized Then
			Exit Sub
		End If
		
		' The spread gets the client height minus 120 scaled by DPIUtil.GBL_DPIFactorX; for
		' example, a client height of 600 at a factor of 1.25 gives 600 - 150 = 450.
		Call TabResize.gResizeSpreadV(spdNenKigu, CInt(ClientSize.Height - ((120) * DPIUtil.GBL_DPIFactorX)))
		
		Exit Sub
		
Cmd_Click_err: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
End Class
