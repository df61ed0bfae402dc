Option Strict Off
Option Explicit On
Partial Friend Class frmMSelKeito
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
	''' <summary>
	''' Runs for every message: on message 1 it reads the window style at index &amp;HFFFFFFF0,
	''' clears the &amp;HC00000 bits and writes the style back, then passes the message to the base
	''' handler.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		Select Case m.Msg
			Case 1 'WM_CREATE
				Dim dwStyle As UInteger = CUInt(GetWindowLongW(Me.Handle, &HFFFFFFF0))
				SetWindowLongW(Me.Handle, &HFFFFFFF0, CInt(dwStyle And Not &HC00000))
		End Select
		' The base handler runs after the style change and for all other messages, so the default
		' processing of each message is kept.
		MyBase.WndProc(m)
	End Sub
	Public WithEvents cmdGoPrint As System.Windows.Forms.Button
	Public WithEvents cmdMakerInfo As System.Windows.Forms.Button
	Public WithEvents cmdACPMKigou As System.Windows.Forms.Button
#End Region
	
	'UPGRADE_WARNING: 配列の下限が 1,1,... から 0,0,... に更新されました クリックしてください。
	'NoPrnOutRoom_DiscrimNo = 外気処理用 非出力箇所のレコード配列
	'NoPrnGUnitRoom_DiscrimNo = ガラリ・ユニット類 非出力箇所のレコード配列
	
	Function PrnOutRoomGet(ByRef NoPrn_DiscrimNo() As Short) As Short
		' Copies the non-zero entries of NoPrnOutRoom_DiscrimNo (indices 1 to 150) into the
		' caller's array from index 1 with no gaps, and returns how many were copied. For example,
		' if only slots 3 and 7 are set, NoPrn_DiscrimNo(1) and (2) get those values and the
		' result is 2. The caller's array must reach index 150, and entries above the returned
		' count are left untouched.
		Dim slRecCount As Short
		Dim sNoPrnRoomNum As Short
		
		sNoPrnRoomNum = 0
		For slRecCount = 1 To 150
			'UPGRADE_WARNING: 下限 の変更に対して Get メソッドの添え字 slRecCount が変更されました。 UPGRADE_WARNING: 下限 の変化が既存のコンパイル エラーを生じさせる場合があります。 クリックして詳細を参照してください。
			If NoPrnOutRoom_DiscrimNo(slRecCount) <> 0 Then
				sNoPrnRoomNum = sNoPrnRoomNum + 1
				'UPGRADE_WARNING: 下限 の変更に対して Set メソッドの添え字 slRecCount が変更されました。 UPGRADE_WARNING: 下限 の変化が既存のコンパイル エラーを生じさせる場合があります。 クリックして詳細を参照してください。
				NoPrn_DiscrimNo(sNoPrnRoomNum) = NoPrnOutRoom_DiscrimNo(slRecCount)
			End If
		Next 
		PrnOutRoomGet = sNoPrnRoomNum
	End Function
	
	Function PrnGUnitRoomGet(ByRef NoPrn_DiscrimNo() As Short) As Short
		' Works the same way as PrnOutRoomGet, but reads the ガラリ・ユニット list. It compacts the sparse
		' slots, which Set_SelFlag_PrnRoom indexes by record number, into a dense list from index
		' 1.
		Dim slRecCount As Short
		Dim sNoPrnRoomNum As Short
		
		sNoPrnRoomNum = 0
		For slRecCount = 1 To 150
			'UPGRADE_WARNING: 下限 の変更に対して Get メソッドの添え字 slRecCount が変更されました。 UPGRADE_WARNING: 下限 の変化が既存のコンパイル エラーを生じさせる場合があります。 クリックして詳細を参照してください。
			If NoPrnGUnitRoom_DiscrimNo(slRecCount) <> 0 Then
				sNoPrnRoomNum = sNoPrnRoomNum + 1
				'UPGRADE_WARNING: 下限 の変更に対して Set メソッドの添え字 slRecCount が変更されました。 UPGRADE_WARNING: 下限 の変化が既存のコンパイル エラーを生じさせる場合があります。 クリックして詳細を参照してください。
				NoPrn_DiscrimNo(sNoPrnRoomNum) = NoPrnGUnitRoom_DiscrimNo(slRecCount)
			End If
		Next 
		PrnGUnitRoomGet = sNoPrnRoomNum
	End Function
	
	Private Sub ClearPrnFlag()
		' Clears the print mark in three places: the records in the .KEI work file, the SelKeitou
		' rows and their spread cells, and both no-print lists. It also empties the PVT_SELROOM
		' selection.
		AppMain.GBLDebugTrace.ZZEnt("ClearPrnFlahg")
		
		Dim slFileNo As Short
		Dim slRecCount As Integer
		Dim slRecCountMax As Integer
		Dim iRecNbr As Integer
		Dim iRecCount As Integer
		Dim KeitouRec As typAck.KeitouInformRec
		
		Dim wAppDirectory As String = gblAce.GBL_WorkingDirectory & ".KEI"
		Dim wOpenMode As String = "RAND_RW"
		Dim wRecordLen As Integer = Len(KeitouRec)
		slFileNo = FILOPEN.FileOpenMan(wAppDirectory, wOpenMode, wRecordLen)
		' If the work file cannot be opened, control jumps to the exit, and nothing in memory or
		' on screen is cleared either.
		If slFileNo < 0 Then GoTo ProcExit
		
		' The record count is the file length divided by the record size. The Double result of /
		' is rounded when it is stored in the Integer.
		slRecCountMax = LOF(slFileNo) / Len(KeitouRec)
		For slRecCount = 1 To slRecCountMax
			KeitouRec.Kigou = ""
			KeitouRec.Meisyou = ""
			
			'UPGRADE_WARNING: Get の変更に対して Get メソッドの添え字 slRecCount が変更されました。 UPGRADE_WARNING: 下限 の変化が既存のコンパイル エラーを生じさせる場合があります。 クリックして詳細を参照してください。
			FileGet(slFileNo, KeitouRec, slRecCount)
			' Only marked records are written back, and setDataForFilePut is called first to
			' prepare the record before FilePut.
			If KeitouRec.PrintFG = 1 Then
				KeitouRec.PrintFG = 0
				KeitouRec.setDataForFilePut()
				FilePut(slFileNo, KeitouRec, slRecCount)
			End If
		Next 
		FileClose(slFileNo)
		
		'***********************************スプレッドのクリアー
		spdMSelKeitou.SuspendLayout()
		' Spread rows are 0-based while iRecN is 1-based, so display position n maps to row n-1.
		' iRecN(n) gives the SelKeitou record shown there, and column 6 holds its print mark.
		For iRecCount = 1 To KeitouNum
			'■レコード番号を取得
			'UPGRADE_WARNING: 下限 の変更に対して Get メソッドの添え字 iRecCount が変更されました。 UPGRADE_WARNING: 下限 の変化が既存のコンパイル エラーを生じさせる場合があります。 クリックして詳細を参照してください。
			iRecNbr = iRecN(iRecCount)
			If SelKeitou(iRecNbr).PrintFG = 1 Then
				SelKeitou(iRecNbr).PrintFG = 0
				Dim wStr As String = "　"
				spdMSelKeitou_Sheet1.Cells(iRecCount - 1, 6).Text = wStr
			End If
		Next iRecCount
		spdMSelKeitou.ResumeLayout()
		' Both no-print lists are indexed by record number over 1 to 150, so every slot is zeroed
		' rather than just the used ones.
		For slRecCount = 1 To 150
			'UPGRADE_WARNING: 下限 の変更に対して Set メソッドの添え字 slRecCount が変更されました。 UPGRADE_WARNING: 下限 の変化が既存のコンパイル エラーを生じさせる場合があります。 クリックして詳細を参照してください。
			NoPrnOutRoom_DiscrimNo(slRecCount) = 0
		Next 
		For slRecCount = 1 To 150
			'UPGRADE_WARNING: 下限 の変更に対して Set メソッドの添え字 slRecCount が変更されました。 UPGRADE_WARNING: 下限 の変化が既存のコンパイル エラーを生じさせる場合があります。 クリックして詳細を参照してください。
			NoPrnGUnitRoom_DiscrimNo(slRecCount) = 0
		Next 
		
		'----プロジェクト「系統選択」の選択状態の初期化
		For slRecCount = 1 To PVT_SelRoomNum
			'UPGRADE_WARNING: 下限 の変更に対して Set メソッドの添え字 slRecCount が変更されました。 UPGRADE_WARNING: 下限 の変化が既存のコンパイル エラーを生じさせる場合があります。 クリックして詳細を参照してください。
			PVT_SELROOM(slRecCount) = PVT_SELROOM(0)
		Next 
		' Each used PVT_SELROOM slot is first reset to the value held in slot 0. The count is then
		' set to zero.
		PVT_SelRoomNum = 0
		
ProcExit: 
		AppMain.GBLDebugTrace.ZZExit("ClearPrnFlag ")
	End Sub
	
	'=========================================================================
	'機能      : 指定された空調機器系統の削除
	'
	'返り値    : 正常=0 / 異常時=削除前のエラー番号
	'
	'機能説明  : 
	'
	'備考      : なし
	'=========================================================================
	Private Function CtrlDeleteKeitou() As Short
		' Deletes the system on the first selected row after a Yes/No prompt, where No is the
		' default button, and then restores a selection and refreshes the buttons. It returns -3
		' only when DeleteKEITOU fails. If there is no selection, the sheet is empty or the user
		' answers No, it returns 0.
		AppMain.GBLDebugTrace.ZZEnt("CtrlDeleteKeitou")
		Dim slRet As Short
		Dim slDelRet As Short
		Dim Ans As Short
		Dim i As Short
		Dim CellPos As Short
		Dim CellRange As FarPoint.Win.Spread.Model.CellRange
		
		If spdMSelKeitou_Sheet1.RowCount > 0 Then
			CellRange = spdMSelKeitou_Sheet1.GetSelection(0)
			If IsNothing(CellRange) Then GoTo スキップ
			' nowrec is a field shared with SetKeitou. Here it is set to the record number behind
			' the selected row.
			nowrec = iRecN(CellRange.Row + 1)
			If nowrec > 0 Then
				Ans = MsgBox("系統「" & SelKeitou(nowrec).Kigou & "」" & "「" & SelKeitou(nowrec).Meisyou & "」" & Chr(13) & "を削除していいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "空調機器系統の削除")
				i = 0
				If Ans = MsgBoxResult.Yes Then
					GBL_KEITOU = SelKeitou(nowrec)
					CellRange = spdMSelKeitou_Sheet1.GetSelection(0)
					CellPos = CellRange.Row + 1
					' GBL_KEITOU holds a copy of the record being deleted when DeleteKEITOU is
					' called.
					slDelRet = DeleteKEITOU(GBL_KEITOU, nowrec)
					If slDelRet = 0 Then
						
						If spdMSelKeitou_Sheet1.RowCount > 0 Then
							' The same row position is reselected if it still exists. Otherwise,
							' for example CellPos 5 with RowCount 4, the current selection is
							' kept, or the last row is selected when there is none.
							If CellPos <= spdMSelKeitou_Sheet1.RowCount Then
								spdMSelKeitou_Sheet1.SetActiveCell(CellPos - 1, 0)
								spdMSelKeitou_Sheet1.AddSelection(CellPos - 1, 0, 1, 1)
							Else
								Dim cellTemp As FarPoint.Win.Spread.Model.CellRange
								cellTemp = spdMSelKeitou_Sheet1.GetSelection(0)
								If IsNothing(cellTemp) Then
									spdMSelKeitou_Sheet1.SetActiveCell(spdMSelKeitou_Sheet1.RowCount - 1, 0)
									spdMSelKeitou_Sheet1.AddSelection(spdMSelKeitou_Sheet1.RowCount - 1, 0, 1, 1)
								Else
									spdMSelKeitou_Sheet1.SetActiveCell(cellTemp.Row, 0)
									spdMSelKeitou_Sheet1.AddSelection(cellTemp.Row, 0, 1, 1)
								End If
							End If
						End If
						
						'----- 20050509
						GBL_Appli.GetActiveDocument.ModifiedFlag = True
						'-----
						
						Resize_Renamed()
					Else
						MsgBox("空調機器系統の削除ができませんでした。実行を中止します。", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "空調機器系統の削除")
						' The failure path jumps straight to the exit, so the later selection
						' fix-up and button updates are skipped.
						slRet = -3
						GoTo スキップ
					End If
				End If
				
				CellRange = spdMSelKeitou_Sheet1.GetSelection(0)
				If IsNothing(CellRange) = False Then
					' A selection whose row is negative is replaced by the first cell.
					If CellRange.Row < 0 Then
						'最後の行がない場合
						spdMSelKeitou_Sheet1.SetActiveCell(0, 0)
						spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
					End If
				End If
				
				
				' New is enabled only while giKeitouEmptyRecNo reports a record number above 0.
				' Modify, Delete and 所属 are disabled once no systems remain.
				If giKeitouEmptyRecNo() > 0 Then
					cmdNEW.Enabled = True
				End If
				If KeitouNum = 0 Then
					cmdModify.Enabled = False
					cmdDELETE.Enabled = False
					cmdSYOZOKU.Enabled = False
				End If
			End If
		Else
			' When the sheet has no rows, only this message is shown and the function returns 0.
			MsgBox("系統がありませんので、削除はできません。", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, "空調機器系統の削除")
		End If
		
スキップ: 
		CtrlDeleteKeitou = slRet
		spdMSelKeitou.Focus()
		AppMain.GBLDebugTrace.ZZExit("CtrlDeleteKeitou " & CtrlDeleteKeitou)
	End Function
	
	'=========================================================================
	'機能      : 子フォームからのデータ返しを理解する
	'
	'返り値    : なし
	'
	'機能説明  : 
	'
	'備考      : なし
	'=========================================================================
	Sub EndChildForm(ByRef Cond As Boolean)
		' Runs when a child form returns. It reloads the systems, refills the spread, re-enables
		' the buttons and restores the selection, then shows and resizes the form.
		AppMain.GBLDebugTrace.ZZEnt("EndChildForm")
		If Cond = True Then
			' When Cond is True, the last digit of GBL_CHAINFLAG is dropped, so 153 becomes
			' Int(15.3)*10 = 150. Init_spdMSelKeitou reads this value to choose its columns.
			GBL_CHAINFLAG = Int(GBL_CHAINFLAG / 10) * 10
		End If
		
		'-----------------------------------------------------------------------
		
		'**************************待機機器系統の読み込み
		ReadKEITOU()
		
		'**************************
		PutSpdKeitou()
		
		'---空調設備
		'UPGRADE_WARNING: オブジェクト SetButtonEnabled の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
		SetButtonEnabled(True)
		
		GetSelKEITOU()
		
		Me.Show()
		Resize_Renamed()
		' DoEvents lets pending window messages be handled before the active cell is scrolled into
		' view and given focus.
		System.Windows.Forms.Application.DoEvents()
		
		spdMSelKeitou.ShowActiveCell(FarPoint.Win.Spread.VerticalPosition.Nearest, FarPoint.Win.Spread.HorizontalPosition.Nearest)
		spdMSelKeitou.Focus()
		AppMain.GBLDebugTrace.ZZExit("EndChildForm")
	End Sub
	
	'=========================================================================
	'機能      : フォーム初期化呼び出し時のリサイズ抑止
	'
	'返り値    : なし
	'
	'機能説明  : 
	'
	'備考      : なし
	'=========================================================================
	Private Sub frmMSelKeito_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		' Any error goes to the Err label, which records a traceback instead of raising.
		On Error GoTo Err
		AppMain.GBLDebugTrace.ZZStart("frmMSelKeito:Form_Resize")
		'----- 20050509
		If IsInitializing = True Then Exit Sub
		
		' While IsInitializing is True the method returns before this call, so resizing is skipped
		' during form setup.
		Resize_Renamed()
		Exit Sub
Err: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' a_OutRoom and a_GUnit come back False only when GBL_KEITOU.DiscrimNo appears among slots 1
	''' to 150 of the matching no-print list. A DiscrimNo of 0 matches any cleared slot. The 1200
	''' selection flags from index 1 are copied into the caller's array, which must reach index
	''' 1200.
	''' </summary>
	Public Sub Get_SelFlag_PrnRoom(ByRef a_SelFlag_PrnRoom() As Byte, ByRef a_OutRoom As Boolean, ByRef a_GUnit As Boolean)
		Dim iCount As Short
		
		a_OutRoom = True
		For iCount = 1 To 150
			If GBL_KEITOU.DiscrimNo = NoPrnOutRoom_DiscrimNo(iCount) Then
				a_OutRoom = False
				Exit For
			End If
		Next iCount
		
		a_GUnit = True
		For iCount = 1 To 150
			If GBL_KEITOU.DiscrimNo = NoPrnGUnitRoom_DiscrimNo(iCount) Then
				a_GUnit = False
				Exit For
			End If
		Next iCount
		
		For iCount = 1 To 1200
			a_SelFlag_PrnRoom(iCount) = SelFlag_PrnRoom(iCount)
		Next iCount
	End Sub
	
	Public Sub Set_SelFlag_PrnRoom(ByRef a_SelFlag_PrnRoom() As Byte, ByRef a_flag As Boolean, ByRef a_OutRoom As Boolean, ByRef a_Sentei As Short, ByRef a_GUnit As Boolean)
		Dim iCount As Short
		' Every update below applies to the first selected range only, so at least one selection
		' must exist.
		Dim CellRanges() As FarPoint.Win.Spread.Model.CellRange = spdMSelKeitou_Sheet1.GetSelections()
		
		' This copy is the reverse of the one in Get_SelFlag_PrnRoom.
		For iCount = 1 To 1200
			SelFlag_PrnRoom(iCount) = a_SelFlag_PrnRoom(iCount)
		Next iCount
		
		' The print flag and the column 6 mark are set together: ◎ when printing, and two
		' half-width spaces when not.
		If a_flag = True Then
			SelKeitou(iRecN(CellRanges(0).Row + 1)).PrintFG = 1
			spdMSelKeitou_Sheet1.Cells(CellRanges(0).Row, 6).Text = "◎"
		Else
			SelKeitou(iRecN(CellRanges(0).Row + 1)).PrintFG = 0
			spdMSelKeitou_Sheet1.Cells(CellRanges(0).Row, 6).Text = "  "
		End If
		
		' Each no-print slot is indexed by the row's record number. It holds 0 when the part is
		' printed, and the record's DiscrimNo when it is not.
		If a_OutRoom = True Then
			NoPrnOutRoom_DiscrimNo(iRecN(CellRanges(0).Row + 1)) = 0
		Else
			NoPrnOutRoom_DiscrimNo(iRecN(CellRanges(0).Row + 1)) = SelKeitou(iRecN(CellRanges(0).Row + 1)).DiscrimNo
		End If
		
		If a_GUnit = True Then
			NoPrnGUnitRoom_DiscrimNo(iRecN(CellRanges(0).Row + 1)) = 0
		Else
			NoPrnGUnitRoom_DiscrimNo(iRecN(CellRanges(0).Row + 1)) = SelKeitou(iRecN(CellRanges(0).Row + 1)).DiscrimNo
		End If
		
		SetPrnRoom()
		PVT_Sentei = a_Sentei
	End Sub
	
	''' <summary>
	''' Stores GBL_KEITOU at record nowrec and replaces its entry in the sort list. It then rebuilds
	''' iRecN in sorted order and points nowrec at that record's new position. The trace names here
	''' read EndChildForm.
	''' </summary>
	Sub SetKeitou()
		AppMain.GBLDebugTrace.ZZEnt("EndChildForm")
		
		' KeitouNum is raised when nowrec lies beyond it, so a newly added record is counted.
		If nowrec > KeitouNum Then KeitouNum = nowrec
		'■レコード番号を記録
		iRecN(nowrec) = GBL_KEITOU.RecNo
		gListRemoveAt(lstMKeitouSort, iRecN(nowrec))
		'■配列に系統データを入れる
		SelKeitou(iRecN(nowrec)) = GBL_KEITOU
		'■リストにレコード番号+"　"+機器記号+"　"+機器記号を入れる
		Dim oko As String = MkSortKeitouData(SelKeitou(iRecN(nowrec)), iRecN(nowrec))
		lstMKeitouSort.Items.Add(oko)
		
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		'   小系統対応
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		'■親の機器を配置
		Dim iNum As Short
		Dim iCnt As Short
		Dim iCount As Short
		'UPGRADE_WARNING: Microsoft.VisualBasic.Compatibility.VB6.CountOfListBoxItems は、既定のプロパティ Count の呼び出しに解決されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"' をクリックしてください。
		iCnt = lstMKeitouSort.Items.Count
		iNum = 0
		' Each sort-list item holds its record number as 3 characters after the first Chr(10); an
		' item whose number is 12 yields CShort of its digits, 12. Only records with DiscrimNo > 0
		' and ParentNo = 0 are kept. They fill iRecN from 1 to iNum, and any higher entries are
		' left as they were.
		For iCount = 1 To iCnt
			Dim wTmpKigou As String
			wTmpKigou = lstMKeitouSort.Items(iCount - 1).ToString
			Dim wStr As String = Mid(wTmpKigou, InStr(wTmpKigou, Chr(10)) + 1, 3)
			Dim iRecNbr As Short = CShort(wStr)
			If (SelKeitou(iRecNbr).DiscrimNo > 0) And (SelKeitou(iRecNbr).ParentNo = 0) Then '基本系統データの事 システム系統データは除いてやる　99.9.22
				iNum = iNum + 1
				'■レコード番号のみの配列にしておく
				iRecN(iNum) = iRecNbr
			End If
		Next iCount
		
		Call PutSpdKeitou()
		'■カレントレコードを GBL_KEITOU のレコード番号に合わせる
		'UPGRADE_WARNING: Microsoft.VisualBasic.Compatibility.VB6.CountOfListBoxItems は、既定のプロパティ Count の呼び出しに解決されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"' をクリックしてください。
		iCnt = lstMKeitouSort.Items.Count
		' If GBL_KEITOU.RecNo is not among the rebuilt entries, nowrec keeps its previous value.
		For iCount = 1 To iCnt
			If iRecN(iCount) = GBL_KEITOU.RecNo Then
				nowrec = iCount
				Exit For
			End If
		Next iCount
		
		'---空調設備
		'UPGRADE_WARNING: オブジェクト SetButtonEnabled の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
		SetButtonEnabled(True)
		
		'UPGRADE_WARNING: オブジェクト GetSelKEITOU の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
		GetSelKEITOU()
		
		AppMain.GBLDebugTrace.ZZExit("EndChildForm")
	End Sub
	
	
	'=========================================================================
	'機能      : スプレッドの表示項目の設定
	'
	'返り値    : なし
	'
	'機能説明  : 選定および採用印刷するとき、欄外の機器名称を印刷欄を表示する
	'
	'備考      : なし
	'=========================================================================
	Private Sub Init_spdMSelKeitou()
		' Sets the spread's visible columns and selection mode from Cg and GBL_CHAINFLAG. For
		' example, Cg 150 with GBL_CHAINFLAG 153 shows columns 6 and 4 and allows multi-row
		' selection.
		AppMain.GBLDebugTrace.ZZEnt("Init_spdMSelKeitou")
		spdMSelKeitou.SuspendLayout()
		' Column 6 holds the print mark set by Set_SelFlag_PrnRoom and cleared by ClearPrnFlag. It
		' is shown only in these print modes.
		If Cg = 150 Or GBL_CHAINFLAG = 350 Then
			'UPGRADE_ISSUE: オブジェクト Init_spdMSelKeitou.Col.Visible の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			spdMSelKeitou_Sheet1.SetColumnVisible(6, True)
			'UPGRADE_ISSUE: オブジェクト Init_spdMSelKeitou.OperationMode の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			spdMSelKeitou_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
			If GBL_CHAINFLAG = 350 Then
				spdMSelKeitou_Sheet1.SetColumnVisible(5, False)
			End If
			If 151 <= GBL_CHAINFLAG And GBL_CHAINFLAG <= 155 Then
				spdMSelKeitou_Sheet1.SetColumnVisible(4, True)
			ElseIf 156 <= GBL_CHAINFLAG And GBL_CHAINFLAG <= 159 Then
				spdMSelKeitou_Sheet1.SetColumnVisible(3, True)
			End If
		ElseIf Cg = 100 Then
			spdMSelKeitou_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
			spdMSelKeitou_Sheet1.SetColumnVisible(4, True)
			spdMSelKeitou_Sheet1.SetColumnVisible(3, True)
		Else
			' In every other mode, columns 5 and 6 are hidden and only one row can be selected.
			spdMSelKeitou_Sheet1.SetColumnVisible(5, False)
			spdMSelKeitou_Sheet1.SetColumnVisible(6, False)
			spdMSelKeitou_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
		End If
		'UPGRADE_ISSUE: 定数 frmMSelKeito.COL_DELCODE_V はアップグレードされていません。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
		spdMSelKeitou_Sheet1.SetColumnVisible(10, False)
		spdMSelKeitou.ResumeLayout()
		AppMain.GBLDebugTrace.ZZExit("Init_spdMSelKeitou")
	End Sub


End Class
