' Moves one room's input between fixed-layout string arrays and the form's spreadsheet sheets, and
' saves it back to the room list grid on frmEditRoom. mLoadInpRoom and mLoadInpRoomSub fill the
' sheets from an 89-slot main array and a 6-slot optional array; mStoreDataInpRoom and
' mStoreDataInpRoomSub read the sheets back into the same slots. mblStoreRoom checks the data,
' writes it into the shared ghcRowData and ghcRowDataSub arrays, and pushes them to grid row
' PVT_EditRowNo + 1. The previous, next and new-room buttons save first when PVTKOUSINFlag is set,
' then change PVT_EditRowNo and reload. Each of these buttons turns frmACE.MDIEnabled off while it
' works and back on at the end.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmInpRoom
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Slot layout: 0–5 basic conditions, 6–9 indoor conditions, 10 calculation kind, 11–16 heat
	''' sources, 17–19 and 22 gap and winter data, 20 and 21 check boxes, 23–32 the exterior
	''' condition row, and 33 onward the exterior rows. Any runtime error jumps to TraceBack, and
	''' the cells after the failing one are left unfilled.
	''' </summary>
	Private Sub mLoadInpRoom(ByRef phcData() As String) 'データセット処理
		On Error GoTo ErrorHandler
		
		Call AppMain.GBLDebugTrace.ZZEnt("frmInpRoom.mLoadInpRoom")

        Dim i As Short
        Dim j As Short
		
		'各室条件input＆各室狭あい条件
		With Me.spdInpKihon_Sheet1
            ' The room number shown is one-based, so edit row 0 displays 1.
            .Cells(0, 0).Text = PVT_EditRowNo + 1
            .Cells(0, 1).Text = phcData(0)
            .Cells(0, 2).Text = phcData(1)
            .Cells(0, 3).Text = phcData(2)
            ' Numeric slots are formatted through RoomFukaInp.strform2 with two numeric arguments
            ' per field. The store methods read the cell text back unformatted.
            .Cells(0, 4).Text = RoomFukaInp.strform2(phcData(3), 6, 1)
            .Cells(0, 5).Text = RoomFukaInp.strform2(phcData(4), 5, 2)
            .Cells(0, 6).Text = RoomFukaInp.strform2(phcData(5), 8, 1)
        End With
		'室内条件
		With Me.spdInpSitsnai_Sheet1
            ' The two rows are interleaved across slots: row 0 uses slots 6 and 7, and row 1 uses
            ' slots 8 and 9. mStoreDataInpRoom follows the same pairing.
            .Cells(0, 0).Text = RoomFukaInp.strform2(phcData(6), 5, 1)
            .Cells(1, 0).Text = RoomFukaInp.strform2(phcData(8), 5, 1)
            .Cells(0, 3).Text = RoomFukaInp.strform2(phcData(7), 6, 4)
            .Cells(1, 3).Text = RoomFukaInp.strform2(phcData(9), 6, 4)
        End With
		'人体内発熱体(ﾎﾟｰｶｽ)
		With Me.spdInpJintai_Sheet1
            .Cells(0, 0).Text = RoomFukaInp.strform2(phcData(11), 4, 2)
            .Cells(0, 1).Text = RoomFukaInp.strform2(phcData(12), 4, 0)
            .Cells(0, 2).Text = RoomFukaInp.strform2(phcData(13), 5, 1)
            .Cells(0, 3).Text = RoomFukaInp.strform2(phcData(14), 5, 0)
            .Cells(0, 4).Text = RoomFukaInp.strform2(phcData(15), 5, 1)
            .Cells(0, 5).Text = RoomFukaInp.strform2(phcData(16), 5, 1)
        End With
		'隙間・冬期ﾃﾞｰﾀ
		With Me.spdSukimaWinter_Sheet1
            .Cells(0, 0).Text = RoomFukaInp.strform2(phcData(17), 6, 0)
            .Cells(0, 1).Text = RoomFukaInp.strform2(phcData(18), 5, 0)
            .Cells(0, 2).Text = RoomFukaInp.strform2(phcData(19), 5, 1)
            ' Slot 22 lands in column 3 of this sheet, because slots 20 and 21 are taken by the
            ' check boxes.
            .Cells(0, 3).Text = RoomFukaInp.strform2(phcData(22), 6, 4)
        End With
		' The box is checked when slot 21 equals 1. The store method writes it back as "1" or "0".
		chkGaikiHenko.Checked = Val(phcData(21) = 1)
		
		'計算区分
		Dim intData As Short
		intData = Val(phcData(10))
		' A calculation kind outside 1–3 leaves the radio buttons as they already were.
		If intData >= 1 And intData <= 3 Then
			Select Case intData
				Case 1
					_optKeisanKubun_1.Checked = True
				Case 2
					_optKeisanKubun_2.Checked = True
				Case 3
					_optKeisanKubun_3.Checked = True
			End Select
		End If
		
		'区分:区分ごと計算しない区分（1:OA機器 2:内部発熱 3:人体)
		chkOAZero.Checked = VB.IIf(Val(phcData(20) = 1), True, False)
		
		'外皮のデータがさらに(１)外皮条件(２～)外皮となった
		With Me.spdInpGaihi_Sheet1
            ' The exterior sheet has 5 rows of 11 columns. Row 0 takes columns 1–10 from slots
            ' 23–32. Each later row i uses 11 slots starting at base 33 + 11*(i-2): column 0 is
            ' the base slot and column k is base + k. For example, i = 3 gives base 44, so column
            ' 10 reads slot 54, and the last row reaches slot 76.
            For i = 1 To 5
                For j = 1 To 11
                    If i = 1 And j = 1 Then
                        .Cells(i - 1, j - 1).Text = "内部"
                    ElseIf i = 1 Then
                        .Cells(i - 1, j - 1).Text = RoomFukaInp.strform2(phcData(23 + j - 2), 7, 0)
                    ElseIf j = 1 Then
                        ' An empty selection slot is shown as "0". On store, "0" is turned back
                        ' into an empty slot, so the value round-trips.
                        If phcData(33 + 11 * (i - 2)) = "" Then
                            .Cells(i - 1, j - 1).Value = "0"
                        Else
                            .Cells(i - 1, j - 1).Text = phcData(33 + 11 * (i - 2))
                        End If
                    Else
                        ' Blank slots stay blank instead of being passed to the formatter.
                        If Trim(phcData(33 + j + 11 * (i - 2) - 1)) <> "" Then
                            .Cells(i - 1, j - 1).Text = RoomFukaInp.strform2(phcData(33 + j + 11 * (i - 2) - 1), 7, 0)
                        Else
                            .Cells(i - 1, j - 1).Text = ""
                        End If
                    End If

                Next j
                ' Only rows 1–4 get the column-0 lock, passed as a zero-based row index.
                If i > 1 Then
                    RoomFukaInp.gLockFCUCell(Me.spdInpGaihi, Val(CStr(i - 1)), 0) '取り込み時テスト
                End If
                ' Locking follows the calculation kind held in slot 10 of the loaded data, not the
                ' radio button currently selected.
                RoomFukaInp.gLockCellByCalcKbn(Me.spdInpGaihi, i = 1, Val(phcData(10)), i - 1, 1)
            Next i
        End With

        Call AppMain.GBLDebugTrace.ZZExit("frmInpRoom.mLoadInpRoom")
		Exit Sub
		
ErrorHandler: 
		Call AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
    ''' <summary>
    ''' Loads six optional values: slots 0–2 go to row 0 and slots 3–5 go to row 1, in columns 1, 2
    ''' and 4.
    ''' </summary>
    Private Sub mLoadInpRoomSub(ByRef phcDataSub() As String) 'データセット処理
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZEnt("frmInpRoom.mLoadInpRoomSub")

        '任意入力項目を読み込む
        With Me.spdInpSitsnai_Sheet1
            .Cells(0, 1).Text = RoomFukaInp.strform2(phcDataSub(0), 3, 0) '作成順
            .Cells(1, 1).Text = RoomFukaInp.strform2(phcDataSub(3), 3, 0) '作成順
            .Cells(0, 2).Text = RoomFukaInp.strform2(phcDataSub(1), 5, 1)
            .Cells(1, 2).Text = RoomFukaInp.strform2(phcDataSub(4), 5, 1)
            .Cells(0, 4).Text = RoomFukaInp.strform2(phcDataSub(2), 5, 1)
            .Cells(1, 4).Text = RoomFukaInp.strform2(phcDataSub(5), 5, 1)
        End With

        Call AppMain.GBLDebugTrace.ZZExit("frmInpRoom.mLoadInpRoomSub")
        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' This is the reverse of mLoadInpRoom and uses the same slot layout. The two must be changed
    ''' together. The room number cell and the fixed "内部" cell are not stored.
    ''' </summary>
    Private Sub mStoreDataInpRoom(ByRef phcData() As String) '計算処理
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZEnt("frmInpRoom.mStoreDataInpRoom")

        Dim i As Short
        Dim j As Short
        Dim strTemp As String
        
		'各室条件input＆各室狭あい条件
		With Me.spdInpKihon_Sheet1
            strTemp = .Cells(0, 1).Text
            phcData(0) = strTemp
            strTemp = .Cells(0, 2).Text
            phcData(1) = strTemp
            strTemp = .Cells(0, 3).Text
            phcData(2) = strTemp
            strTemp = .Cells(0, 4).Text
            phcData(3) = strTemp
            strTemp = .Cells(0, 5).Text
            phcData(4) = strTemp
            strTemp = .Cells(0, 6).Text
            phcData(5) = strTemp
        End With
		'室内条件
		With Me.spdInpSitsnai_Sheet1
            strTemp = .Cells(0, 0).Text
            phcData(6) = strTemp
            strTemp = .Cells(1, 0).Text
            phcData(8) = strTemp
            strTemp = .Cells(0, 3).Text
            phcData(7) = strTemp
            strTemp = .Cells(1, 3).Text
            phcData(9) = strTemp
        End With
		'人体内発熱体
		With Me.spdInpJintai_Sheet1
            strTemp = .Cells(0, 0).Text
            phcData(11) = strTemp
            strTemp = .Cells(0, 1).Text
            phcData(12) = strTemp
            strTemp = .Cells(0, 2).Text
            phcData(13) = strTemp
            strTemp = .Cells(0, 3).Text
            phcData(14) = strTemp
            strTemp = .Cells(0, 4).Text
            phcData(15) = strTemp
            strTemp = .Cells(0, 5).Text
            phcData(16) = strTemp
        End With
		'隙間・冬期ﾃﾞｰﾀ
		With Me.spdSukimaWinter_Sheet1
            strTemp = .Cells(0, 0).Text
            phcData(17) = strTemp
            strTemp = .Cells(0, 1).Text
            phcData(18) = strTemp
            strTemp = .Cells(0, 2).Text
            phcData(19) = strTemp
            strTemp = .Cells(0, 3).Text
            phcData(22) = strTemp
        End With
		
		'計算区分
		If _optKeisanKubun_1.Checked = True Then
			phcData(10) = "1"
		ElseIf _optKeisanKubun_2.Checked = True Then 
			phcData(10) = "2"
		ElseIf _optKeisanKubun_3.Checked = True Then 
			phcData(10) = "3"
		End If
		
		'区分:区分ごと計算しない区分（1:OA機器 2:内部発熱 3:人体)
		phcData(20) = VB.IIf(chkOAZero.Checked = True, "1", "0")
		'外皮乗率手入力指示
		phcData(21) = VB.IIf(chkGaikiHenko.Checked = True, "1", "0")
		
		'外皮のデータがさらに(１)外皮条件(２～)外皮となった
		With Me.spdInpGaihi_Sheet1
            For i = 1 To 5
                For j = 1 To 11
                    If i = 1 And j = 1 Then
                    ElseIf i = 1 Then
                        strTemp = .Cells(i - 1, j - 1).Text
                        phcData(23 + j - 2) = strTemp
                    ElseIf j = 1 Then
                        ' A selection of "0" or "(なし)" is stored as an empty slot, which
                        ' mLoadInpRoom shows again as "0".
                        If .Cells(i - 1, 0).Value = "0" Or .Cells(i - 1, 0).Value = "(なし)" Then
                            phcData(33 + j + 11 * (i - 2) - 1) = ""
                        Else
                            strTemp = .Cells(i - 1, j - 1).Text
                            phcData(33 + j + 11 * (i - 2) - 1) = strTemp
                        End If
                    Else
                        strTemp = .Cells(i - 1, j - 1).Text
                        phcData(33 + j + 11 * (i - 2) - 1) = strTemp
                    End If
                Next j
            Next i
        End With

        Call AppMain.GBLDebugTrace.ZZExit("frmInpRoom.mStoreDataInpRoom")
        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Mirrors mLoadInpRoomSub slot for slot.
    ''' </summary>
    Private Sub mStoreDataInpRoomSub(ByRef phcDataSub() As String) '計算処理
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZEnt("frmInpRoom.mStoreDataInpRoomSub")

        Dim strTemp As String

        '任意項目の入力を読み込む
        With Me.spdInpSitsnai_Sheet1
            strTemp = .Cells(0, 1).Text '作成順
            phcDataSub(0) = strTemp
            strTemp = .Cells(1, 1).Text '作成順
            phcDataSub(3) = strTemp
            strTemp = .Cells(0, 2).Text '平均面積
            phcDataSub(1) = strTemp
            strTemp = .Cells(1, 2).Text '平均面積
            phcDataSub(4) = strTemp
            strTemp = .Cells(0, 4).Text '平均PMV
            phcDataSub(2) = strTemp
            strTemp = .Cells(1, 4).Text '平均PMV
            phcDataSub(5) = strTemp
        End With

        Call AppMain.GBLDebugTrace.ZZExit("frmInpRoom.mStoreDataInpRoomSub")
        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    '前室,次室ボタンの使用不可判定
    Private Sub enabledControlPrevNext()
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZEnt("frmInpRoom.enabledControlPrevNext")

        ' Edit rows run from 0 to 999, matching the 1000-room limit in cmdNewRoom_Click. The two
        ' ends each disable one button.
        If (PVT_EditRowNo >= 999) Then
            cmdPrevRoom.Enabled = True
            cmdNextRoom.Enabled = False
        ElseIf (PVT_EditRowNo = 0) Then
            cmdPrevRoom.Enabled = False
            cmdNextRoom.Enabled = True
        Else
            cmdPrevRoom.Enabled = True
            cmdNextRoom.Enabled = True
        End If

        Call AppMain.GBLDebugTrace.ZZExit("frmInpRoom.enabledControlPrevNext")
        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZStart("frmInpRoom:cmdCANCEL_Click")

        ' Closes without saving, so any edits made since the last save are not written to the
        ' grid.
        Call frmEditRoom.EndChildForm(True)
        Me.Close()

        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZStart("frmInpRoom:cmdOK_Click")

        ' When the save fails, because of a check error or a runtime error, the form stays open
        ' with the MDI parent re-enabled.
        If mblStoreRoom() = False Then
            frmACE.MDIEnabled = True
            Exit Sub
        End If

        Call frmEditRoom.EndChildForm(True)
        Me.Close()

        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdPrevRoom_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrevRoom.Click
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZStart("frmInpRoom.cmdPrevRoom_Click")

        ' Both lExit and ErrorHandler re-enable the parent, so it is never left disabled on any
        ' path.
        frmACE.MDIEnabled = False

        '次の室の更新を処理
        If PVTKOUSINFlag = True Then
            ' Edits are saved before moving. If the save fails, the room does not change.
            If mblStoreRoom() = False Then GoTo lExit
        End If

        If PVT_EditRowNo > 0 Then
            PVTSinkiFlg = 0

            ' The row index is changed first, then ghcRowData and ghcRowDataSub are refilled from
            ' grid row PVT_EditRowNo + 1. That is the same numbering mblStoreRoom uses when
            ' writing.
            PVT_EditRowNo = PVT_EditRowNo - 1
            Call RoomFukaInp.gStoreRowData(frmEditRoom.spdEditRoom, ghcRowData, PVT_EditRowNo + 1) '変更前のデータを保存
            Call RoomFukaInp.gStoreRowDataSub(frmEditRoom.spdEditRoom, ghcRowDataSub, PVT_EditRowNo + 1) '変更前のデータを保存
            Call FormLoad_Sub() '変更後のデータをロード
        Else
            ' At the first room the new-room flag is still cleared and the current room is
            ' reloaded before the message appears.
            PVTSinkiFlg = 0
            Call FormLoad_Sub()
            MsgBox("前室はありません", MsgBoxStyle.Exclamation, "各室条件入力")
        End If

lExit:
        frmACE.MDIEnabled = True
        ' If the button ended up disabled, focus moves to the basic sheet.
        If Not cmdPrevRoom.Enabled Then spdInpKihon.Focus()

        Exit Sub

ErrorHandler:
        frmACE.MDIEnabled = True
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdNextRoom_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNextRoom.Click
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZStart("frmInpRoom.cmdNextRoom_Click")

        frmACE.MDIEnabled = False

        '次の室へ進む場合の更新を処理
        If PVTKOUSINFlag = True Then
            If mblStoreRoom() = False Then GoTo lExit
        End If

        ' 999 is the last edit row, so row 999 only reloads and shows the message.
        If PVT_EditRowNo < 999 Then
            PVTSinkiFlg = 0

            PVT_EditRowNo = PVT_EditRowNo + 1 '編集中の行NO.を更新

            Call RoomFukaInp.gStoreRowData(frmEditRoom.spdEditRoom, ghcRowData, PVT_EditRowNo + 1) '変更前のデータを保存
            Call RoomFukaInp.gStoreRowDataSub(frmEditRoom.spdEditRoom, ghcRowDataSub, PVT_EditRowNo + 1) '変更前のデータを保存

            Call FormLoad_Sub() '変更後のデータをロード

        Else
            PVTSinkiFlg = 0
            Call FormLoad_Sub()
            MsgBox("次室はありません", MsgBoxStyle.Exclamation, "各室条件入力")
        End If

lExit:
        frmACE.MDIEnabled = True
        If Not cmdNextRoom.Enabled Then spdInpKihon.Focus()

        Exit Sub

ErrorHandler:
        frmACE.MDIEnabled = True
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdNewRoom_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewRoom.Click
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZStart("frmInpRoom.cmdNewRoom_Click")

        '新規作成はここへ入ることを制御する事。他の分岐で起こすとロジックが壊れる
        '２重起動, 更新ルーチンの呼び出しミス をはじくこと
        '隙間風計算フラグは非表示のまま保持しないと新規分が反映されない

        frmACE.MDIEnabled = False

        '現在の室の更新を処理
        If PVTKOUSINFlag = True Then
            ' Without edits, a new room that is still pending (PVTSinkiFlg = 1) blocks a second
            ' one, so the pending room is never silently replaced.
            If mblStoreRoom() = False Then GoTo lExit
        ElseIf PVTSinkiFlg = 1 Then
            MsgBox("新規データの作成が終了していません。" & Chr(13) & "新たな室は作成できません。", MsgBoxStyle.Exclamation, "各室条件入力")
            GoTo lExit
        End If

        With frmEditRoom.spdEditRoom_Sheet1

            Dim Index As Integer
            Dim flag As Boolean
            flag = False
            ' Scans from row 0 downward. The first row whose column 88 text is not 0 becomes the
            ' edit row. Str adds a leading space to the displayed number, so row 4 shows " 5".
            For Index = 0 To .RowCount - 1 'データ最終行より
                If .Cells(Index, 88).Text <> 0 Then
                    PVT_EditRowNo = Index
                    spdInpKihon_Sheet1.Cells(0, 0).Text = Str(PVT_EditRowNo + 1)
                    flag = True
                    Exit For
                End If
            Next Index

            ' If no row qualifies, the edit row, flags and form stay unchanged.
            If flag = False Then
                MsgBox("室データが1000件に達しましたので、新たな室は作成できません。", MsgBoxStyle.Exclamation, "各室条件入力")
            Else
                ' The flag is set before Initialize and the button updates. mblStoreRoom later
                ' relies on it to recheck the target row.
                PVTSinkiFlg = 1 '新規作成フラグON
                Initialize()
                enabledControlPrevNext() '前室・次室ボタン処理
                enabledControlKOUSIN(True) '更新ボタン処理
            End If
        End With
lExit:
        frmACE.MDIEnabled = True
        If Not cmdNewRoom.Enabled Then spdInpKihon.Focus()

        Exit Sub

ErrorHandler:
        frmACE.MDIEnabled = True
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Returns False unless it reaches the end, which happens either when nothing was edited or
    ''' when the save succeeds. The data is checked in a local 89-slot array first, so the shared
    ''' ghcRowData is only overwritten after the checks pass.
    ''' </summary>
    Private Function mblStoreRoom() As Boolean
        On Error GoTo ErrorHandler

        Const PRM_CNT As Short = 89
        Call AppMain.GBLDebugTrace.ZZEnt("frmInpRoom.mblStoreRoom")

        Dim phcData(PRM_CNT - 1) As String
        Dim hcError() As String
        Dim intError As Short
        Dim i As Short
        Dim intRow As Integer
        Dim intIdx As Integer

        If PVTKOUSINFlag = True Then '１回でもキー操作をしていれば更新

            Call mStoreDataInpRoom(phcData)
            ' gCheckRowData fills hcError with messages and intError with their count. Any error
            ' shows the trimmed messages in a modal log dialog and returns False.
            Call gCheckRowData(phcData, hcError, intError)
            If intError > 0 Then
                Call frmErrorLog.FormLoad()
                Call frmErrorLog.ElgClearLog()
                For i = 0 To UBound(hcError)
                    Call frmErrorLog.ElgAddMessage(Trim(hcError(i)))
                Next i
                Call frmErrorLog.ShowDialog()
                GoTo lExit
            End If

            ' The sheets are read a second time, now into the shared arrays that the grid writers
            ' use.
            Call mStoreDataInpRoom(ghcRowData)
            Call mStoreDataInpRoomSub(ghcRowDataSub)

            ' RoomFukaInp.gStoreFCUHoui runs on ghcRowData before the row is written, so the grid
            ' receives whatever it changes.
            Call RoomFukaInp.gStoreFCUHoui(ghcRowData)
            ' For a new room, the reserved row is checked again. If its column 88 has become 0,
            ' the first row from the top whose column 88 is not 0 is used instead. If none is
            ' found, the method returns False and nothing is written.
            If PVTSinkiFlg = 1 Then '新規して登録する行を取得
                With frmEditRoom.spdEditRoom_Sheet1
                    .SetActiveCell(PVT_EditRowNo, 0)
                    If .Cells(PVT_EditRowNo, 88).Text = 0 Then
                        intRow = -1
                        For intIdx = 0 To .RowCount - 1 'データ最終行より
                            If .Cells(intIdx, 88).Text <> 0 Then
                                PVT_EditRowNo = intIdx
                                .SetActiveCell(PVT_EditRowNo, 0)
                                intRow = 0
                                Exit For
                            End If
                        Next intIdx
                        If intRow <> 0 Then GoTo lExit
                    End If

                    Call RoomFukaInp.gShowRowData(frmEditRoom.spdEditRoom, ghcRowData, PVT_EditRowNo + 1)
                End With
            Else
                Call RoomFukaInp.gShowRowData(frmEditRoom.spdEditRoom, ghcRowData, PVT_EditRowNo + 1)
            End If

            ' Optional items are written for both new and existing rooms, to the row chosen above.
            Call RoomFukaInp.gShowRowDataSub(frmEditRoom.spdEditRoom, ghcRowDataSub, PVT_EditRowNo + 1)

        End If

        ' This line is also reached when PVTKOUSINFlag is False, so an unedited room counts as
        ' saved without touching the grid.
        mblStoreRoom = True

lExit:
        Call AppMain.GBLDebugTrace.ZZExit("frmInpRoom.mblStoreRoom")
        Exit Function

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
        Exit Function
    End Function

    Private Sub frmInpRoom_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZStart("frmInpRoom.Form_Unload")
        ' The shared error log form is closed together with this form.
        frmErrorLog.Close()
        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

End Class
