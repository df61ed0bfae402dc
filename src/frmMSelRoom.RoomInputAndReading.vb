' Lists the rooms from the working .ROM file in a grid, keeps each room's selection state in
' gblAce.GBL_SELROOM, and checks whether a room the user picks may join the current system, whose
' type is held in PVT_Itype. ReadSelRoomData fills GBL_SELROOM and the grid, calling
' PutDispRoomData for each row and then sorting. InputRoom relies on that data because it finds
' the room through the selected row. A room that passes its checks goes to the ACU or ACP routine
' that matches its type. PVT_ThisRenewFlag is raised when a selection changes, and GetSelRoomCond
' reports whether any room is selected.
Option Strict Off
Option Explicit On

Partial Friend Class frmMSelRoom
	Inherits System.Windows.Forms.Form
	
	'室データ設定処理
	
	Public WithEvents cmdGaichoki As System.Windows.Forms.Button
	
	''' <summary>
	''' Win32 window-long accessors, used only by WndProc to read and rewrite the window style.
	''' </summary>
	<System.Runtime.InteropServices.DllImport("user32.dll", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> Public Overloads Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
	End Function
	<System.Runtime.InteropServices.DllImport("user32.dll", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> Public Overloads Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
	End Function
	''' <summary>
	''' On WM_CREATE, clears style bits from the current style before the base handler runs; every
	''' message, including that one, still reaches MyBase.WndProc.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		Select Case m.Msg
			Case &H1 'WM_CREATE
				'===============================================================================
				' removing the caption bar
				'-------------------------------------------------------------------------------
				Dim dwStyle As UInt32 = GetWindowLongW(Me.Handle, -16) '-16(GWL_STYLE)
				SetWindowLongW(Me.Handle, -16, dwStyle And Not &HC00000)
		End Select
		
		' Must stay for all messages, or the form gets no default window processing.
		MyBase.WndProc(m)
	End Sub
	'==========================================================================
	'   Form_Resize      : Form Resize時処理
	'==========================================================================
	Private Sub frmMSelRoom_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		On Error GoTo ErrorHandler
		
		Const ThisMethodName As String = "frmMSelRoom:Form_Resize"
		AppMain.GBLDebugTrace.ZZStart(ThisMethodName)
		
		' Resize events while the form is still initializing are ignored, so Resize_Renamed never
		' runs on a half-built form.
		If IsInitializing = True Then
			Exit Sub
		End If
		
		Resize_Renamed() 'リサイズメソッドを実行
		
		Exit Sub
		
' Errors here are only traced and not raised again, so a failed resize does not stop the form.
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Exposes PVT_ThisRenewFlag, which InputRoom sets to 1 when a room's selection changes, so a
	''' caller can tell whether room data was altered.
	''' </summary>
	Public Property ThisRenewFlag() As Short
		Get
			ThisRenewFlag = PVT_ThisRenewFlag
		End Get
		Set(ByVal Value As Short)
			PVT_ThisRenewFlag = Value
		End Set
	End Property
	
	''' <summary>
	''' Exposes PVT_Itype, which picks the checks InputRoom applies and the routine it hands a room
	''' to.
	''' </summary>
	Public Property itype() As Short
		Get
			itype = PVT_Itype
		End Get
		Set(ByVal Value As Short)
			PVT_Itype = Value
		End Set
	End Property
	
	''' <summary>
	''' SFLG becomes SELECTED_YES if any of GBL_SELROOM(1) to GBL_SELROOM(RowCount) is selected,
	''' otherwise 0; the scan stops at the first hit.
	''' </summary>
	Private Sub GetSelRoomCond(ByRef SFLG As Short)
		AppMain.GBLDebugTrace.ZZEnt("GetSelRoomCond")
		SFLG = 0 ''未選択
		For Ictr As Short = 1 To spdMRoom_Sheet1.RowCount
			If gblAce.GBL_SELROOM(Ictr).SelFlag = typAcselrom.SELECTED_YES Then
				SFLG = typAcselrom.SELECTED_YES
				Exit For
			End If
		Next Ictr
		AppMain.GBLDebugTrace.ZZExit("GetSelRoomCond")
	End Sub
	Private Sub Init_spdMRoom()
		AppMain.GBLDebugTrace.ZZEnt("Init_spdMRoom")
		spdTitle.SuspendLayout()
		spdTitle_Sheet1.Cells(0, 0, 3, 11).BackColor = System.Drawing.SystemColors.Control
		spdTitle.ResumeLayout()
		AppMain.GBLDebugTrace.ZZExit("Init_spdMRoom")
	End Sub
	
	''' <summary>
	''' Returns 0 on success or when a rule rejects the room, and a negative RC when the room read
	''' or the type routine fails. A rejection clears the room's SelFlag and skips the handoff.
	''' </summary>
	Private Function InputRoom() As Short
		Dim RC As Short
		Dim ErrF As Short
		Dim Ictr3 As Short
		Dim Ictr4 As Short
		Dim MsgStri As String
		Dim ORGSELFLG As Short
		Dim sRoom As String
		Dim itCtrl As Short
		InputRoom = 0
		AppMain.GBLDebugTrace.ZZEnt("InputRoom")
		ErrF = 1
		' The text in column 13 of the first selected row is used, through CInt(sRoom), as the
		' room's GBL_SELROOM index throughout.
		With spdMRoom_Sheet1.GetSelection(0)
			sRoom = spdMRoom_Sheet1.Cells(.Row, 13).Text
		End With
		''除外の室を外してからでないと選択不可
		If PVT_Itype = 3 Then
			If ACUInpRoom.gblCheckIfKeitouIs20103(gblAce.GBL_SELROOM(CInt(sRoom)).DiscrimNo) = True Then
				itCtrl = 2
				Call KeitouCancel20103RoomForPK1Dai(itCtrl, sRoom, 0)
			End If
		End If
		
		' The original flag is kept so the end of the method can set the renew flag only on a real
		' change. Example: 0 becoming SELECTED_YES sets it. Rejections jump to RTN and skip that
		' comparison.
		ORGSELFLG = gblAce.GBL_SELROOM(CInt(sRoom)).SelFlag
		' The room is marked selected before the checks; every rejection puts it back to 0.
		gblAce.GBL_SELROOM(CInt(sRoom)).SelFlag = typAcselrom.SELECTED_YES
		Select Case PVT_Itype
			Case typAcaerr.TYPE_FCU 'ファンコイルユニット系統
				''FCUの室選択限定処理
				If TypAcsdu.gblIsSDU = True Then ''デシカント空調システムならば
					RC = SelRoomSub.RdWtRoom(typAcrwt.RW_READ, typAcrwt.ROOM_DATA_AND_ROOMZONE_DATA, (0), gblAce.GBL_SELROOM(CInt(sRoom)).RecNo, ROOMDATA, ROOMZONE)
					If RC < 0 Then
						InputRoom = RC
						GoTo RTN
					End If
					If ROOMDATA.ACN.Calc = typAcr.ACN_CALC_WARMING Or ROOMDATA.ACN.Calc = typAcr.ACN_CALC_HEATSHORT Then ''暖房時間帯のみ or 中間期暖房のみ
						MsgStri = "暖房のみの部屋はデシカント空調システムの" & vbCr & _
								"系統には所属できません。"
						MsgBox(MsgStri, MsgBoxStyle.Exclamation,  "各室負荷修正")
						gblAce.GBL_SELROOM(CInt(sRoom)).SelFlag = 0
						ErrF = -1
						GoTo RTN
					End If
				End If
				ErrF = 0
			' Counts selected rooms, this one included, over GBL_SelRoomNum entries. Example: 50
			' already selected plus this one gives Ictr3 = 51, which is over 50, so the room is
			' rejected.
			Case 5
				Ictr3 = 0
				Ictr4 = 0
				For Ictr As Short = 1 To gblAce.GBL_SelRoomNum
					If gblAce.GBL_SELROOM(Ictr).SelFlag = typAcselrom.SELECTED_YES Then
						Ictr3 = Ictr3 + 1
						If Ictr3 > 50 Then
							Ictr4 = 1
							Exit For
						End If
					End If
				Next Ictr
				If Ictr4 = 0 Then
					ErrF = 0
				Else
					MsgStri = "マルチパッケージ形では、一つの系統に所属できる室数は" & vbCr & _
							"５０室までです。"
					MsgBox(MsgStri, MsgBoxStyle.Exclamation,  "各室負荷修正")
					gblAce.GBL_SELROOM(CInt(sRoom)).SelFlag = 0
					ErrF = -1
					GoTo RTN
				End If
			Case typAcaerr.TYPE_ACU_FuseiryoOff, typAcaerr.TYPE_ACU_SAF_OAF
				If PVT_Itype = typAcaerr.TYPE_ACU_FuseiryoOff Then
					RC = SelRoomSub.RdWtRoom(typAcrwt.RW_READ, typAcrwt.ROOM_DATA_AND_ROOMZONE_DATA, (0), gblAce.GBL_SELROOM(CInt(sRoom)).RecNo, ROOMDATA, ROOMZONE)
					If RC < 0 Then
						InputRoom = RC
						GoTo RTN
					End If
					''ユニットの室選択限定処理
					If gblAce.GBL_KEITOU.Syukei = 20101 Then ''ユニット(暖房のみ)
						If ROOMDATA.ACN.Calc = typAcr.ACN_CALC_COOLSHORT Or ROOMDATA.ACN.Calc = typAcr.ACN_CALC_COOLING Then ''冷房時間帯のみor中間期冷房のみ
							MsgStri = "冷房のみの部屋はユニット形空気調和機（暖房のみ）の" & vbCr & _
									"系統には所属できません。"
							MsgBox(MsgStri, MsgBoxStyle.Exclamation,  "各室負荷修正")
							gblAce.GBL_SELROOM(CInt(sRoom)).SelFlag = 0
							ErrF = -1
							GoTo RTN
						End If
					End If
					''ダブルコイル空調システムの室選択限定処理
					If TypAcdcu.gblIsDCU = True Then ''ユニット空調デシカントダブルコイルなら
						If ROOMDATA.ACN.Calc = typAcr.ACN_CALC_WARMING Or ROOMDATA.ACN.Calc = typAcr.ACN_CALC_HEATSHORT Then ''暖房時間帯のみ or 中間期暖房のみ
							MsgStri = "暖房のみの部屋はダブルコイル空調システムの" & vbCr & _
									"系統には所属できません。"
							MsgBox(MsgStri, MsgBoxStyle.Exclamation,  "各室負荷修正")
							gblAce.GBL_SELROOM(CInt(sRoom)).SelFlag = 0
							ErrF = -1
							GoTo RTN
						End If
					End If
					''デシカント空調システムの室選択限定処理
					If TypAcsdu.gblIsSDU = True Then ''デシカント空調システムならば
						If ROOMDATA.ACN.Calc = typAcr.ACN_CALC_WARMING Or ROOMDATA.ACN.Calc = typAcr.ACN_CALC_HEATSHORT Then ''暖房時間帯のみ or 中間期暖房のみ
							MsgStri = "暖房のみの部屋はデシカント空調システムの" & vbCr & _
									"系統には所属できません。"
							MsgBox(MsgStri, MsgBoxStyle.Exclamation,  "各室負荷修正")
							gblAce.GBL_SELROOM(CInt(sRoom)).SelFlag = 0
							ErrF = -1
							GoTo RTN
						End If
					End If
					With ROOMDATA
						' Integer division takes the leading digit of the number. Example: 4123 \
						' 1000 = 4.
						If .ACN.DiscrimNo \ 1000 = 4 Then
							If ROOMZONE.Zone(1).DirectNo = -1 Then
								MsgStri = "他の空調機（ターミナル形）が内部負荷の処理を受け持って" & vbCr & _
										"いるため、選択できません。" & vbCr & _
										"先にターミナル形空調機の系統からはずしてください。"
								MsgBox(MsgStri, MsgBoxStyle.Exclamation,  "各室負荷修正")
								' This branch only clears SelFlag. ErrF stays 1, so the check
								' below skips the success path and no handoff runs, but execution
								' still reaches the change comparison near the end.
								gblAce.GBL_SELROOM(CInt(sRoom)).SelFlag = 0
							End If
						End If
					End With
				End If
				If PVT_Itype = typAcaerr.TYPE_ACU_SAF_OAF Then
					RC = SelRoomSub.RdWtRoom(typAcrwt.RW_READ, typAcrwt.ROOM_DATA_AND_ROOMZONE_DATA, (0), gblAce.GBL_SELROOM(CInt(sRoom)).RecNo, ROOMDATA, ROOMZONE)
					If RC < 0 Then
						InputRoom = RC
						GoTo RTN
					End If
					With ROOMDATA
						' Compares the room's number prefix with TYPE_ACU_FuseiryoOff, the other
						' ACU type.
						If .ACN.DiscrimNo \ 1000 = typAcaerr.TYPE_ACU_FuseiryoOff Then
							If ROOMZONE.Zone(1).DirectNo = -1 Then
								MsgStri = "既に空調機（ユニット形）の系統に所属する室に、" & vbCr & _
										"外皮負荷がないので選択できません。"
								MsgBox(MsgStri, MsgBoxStyle.Exclamation,  "各室負荷修正")
								gblAce.GBL_SELROOM(CInt(sRoom)).SelFlag = 0
								ErrF = -1
								GoTo RTN
							End If
						End If
					End With
				End If
				' Reached only when no check above cleared SelFlag.
				If gblAce.GBL_SELROOM(CInt(sRoom)).SelFlag = typAcselrom.SELECTED_YES Then
					' And binds tighter than Or, so this reads as (FuseiryoOff with a matching
					' ACFlag) or (SAF_OAF with a matching ACFlag).
					If PVT_Itype = typAcaerr.TYPE_ACU_FuseiryoOff And gblAce.GBL_SELROOM(CInt(sRoom)).ACFlag = typAcselrom.SELECT_TYPE_ACU_FuseiromOff Or PVT_Itype = typAcaerr.TYPE_ACU_SAF_OAF And gblAce.GBL_SELROOM(CInt(sRoom)).ACFlag = typAcselrom.SELECT_TYPE_ACU_M_M_SAF_OAF Then
						''選択済みの室に対しては、処理をする必要時、フラグのみを立てる
						If gblAce.GBL_SELROOM(CInt(sRoom)).SelFlagM = typAcselrom.SELECTED_YES And gblAce.GBL_SELROOM(CInt(sRoom)).ACFlagM = gblAce.GBL_SELROOM(CInt(sRoom)).ACFlag Then
						Else
							PVT_ThisRenewFlag = 1
						End If
						' The secondary flags now mirror the primary ones. The renew flag was
						' raised only if they did not already match.
						gblAce.GBL_SELROOM(CInt(sRoom)).SelFlagM = typAcselrom.SELECTED_YES
						gblAce.GBL_SELROOM(CInt(sRoom)).ACFlagM = gblAce.GBL_SELROOM(CInt(sRoom)).ACFlag
					End If
					ErrF = 0
				End If
			Case 3, 4
				''ACPのときは屋外機系統のもの以外は、新規登録時、すべてが選択可能
				If gblAce.GBL_KEITOU.Syukei = 30102 Or gblAce.GBL_KEITOU.Syukei = 30202 Then
					RC = SelRoomSub.RdWtRoom(2, typAcrwt.ROOM_DATA_AND_ROOMZONE_DATA, (0), gblAce.GBL_SELROOM(CInt(sRoom)).RecNo, ROOMDATA, ROOMZONE)
					If RC < 0 Then
						InputRoom = RC
						GoTo RTN
					End If
					If ROOMDATA.ACN.Calc = typAcr.ACN_CALC_WARMING Or ROOMDATA.ACN.Calc = typAcr.ACN_CALC_HEATSHORT Then ''暖房時間帯のみ or 中間期暖房のみ
						MsgStri = "暖房のみの部屋は空冷式パッケージ形空気調和機の" & vbCr & _
								"系統には所属できません。"
						MsgBox(MsgStri, MsgBoxStyle.Exclamation,  "各室負荷修正")
						gblAce.GBL_SELROOM(CInt(sRoom)).SelFlag = 0
						ErrF = -1
						GoTo RTN
					End If
				End If
				ErrF = 0
				
			Case Else '何もしない
				ErrF = 0
		End Select
		
		' NoRm is the GBL_SELROOM index. NoRow is the 1-based grid row, which the type routine
		' receives along with it.
		If ErrF = 0 Then
			NoRm = CShort(sRoom)
			With spdMRoom_Sheet1.GetSelection(0)
				NoRow = .Row + 1
			End With
			If PVT_Itype <> 3 Then ''パッケージの時は表示したままにするため
				Me.Hide()
			End If
			
			Select Case PVT_Itype
				Case typAcaerr.TYPE_FCU
					RC = ACUInpRoom.SelectedRoomFCU(NoRm, NoRow)
				Case typAcaerr.TYPE_ACU_FuseiryoOff, typAcaerr.TYPE_ACU_SAF_OAF
					RC = ACUInpRoom.SelectedRoomACU(NoRm, NoRow)
				Case 3, 4
					RC = ACPInpRoom.SelectedRoomACP(NoRm, NoRow)
				Case 5
					RC = ACPInpRoom.SelectedRoomACPM(NoRm, NoRow)
			End Select
			If RC < 0 Then
				InputRoom = RC
				GoTo RTN
			End If
		End If
		' A room already selected that is picked again leaves SelFlag unchanged, so the renew flag
		' is not raised here.
		If gblAce.GBL_SELROOM(CInt(sRoom)).SelFlag <> ORGSELFLG Then
			PVT_ThisRenewFlag = 1
		End If
		' Refreshes the AC button and brings the form back, since it may have been hidden above.
		Call SetGoAC_Button() 'ACボタンの状態書き換え
		Me.Activate()
RTN: 
		AppMain.GBLDebugTrace.ZZExit("InputRoom " & CStr(InputRoom))
	End Function

	''' <summary>
	''' Opens the working .ROM file as random access with record length RLEN. It keeps only records
	''' whose Cond is 1 or 3, packing them into GBL_SELROOM from index 1, and Num receives the
	''' count. Returns 0, -1 if the open fails, or -2 before raising the error again with a file
	''' message.
	''' </summary>
	Private Function ReadSelRoomData(ByRef selr() As typAcselrom.SelRoomRec, ByRef Num As Short) As Short
		On Error GoTo DbErr
		Dim Ictr1 As Short
		Dim RC As Short
		Dim RoomData As typAcr.RoomConditionRec
		Dim SelRoomData As typAcselrom.SelRoomRec
		Dim RecMax As Short
		Dim Ctr As Short
		Dim Idx As Short
		
		ReadSelRoomData = 0
		AppMain.GBLDebugTrace.ZZEnt("ReadSelRoomData")
		RoomData.Initialize()
		RC = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RLEN)
		If RC < 0 Then
			ReadSelRoomData = -1
			GoTo RTN
		End If
		' The record count is the file length divided by the record length. Example: a file of 3 *
		' RLEN bytes gives 3 records.
		RecMax = CShort(LOF(RC) / typAcr.RLEN)
		Ctr = 0
		For Ictr1 = 1 To RecMax
			RoomData.ROOM.Kai = ""
			RoomData.ROOM.Kigou = ""
			RoomData.ROOM.Meisyou = ""
			FileGet(RC, RoomData, Ictr1)
			SelRoomData.DiscrimNo = 0
			SelRoomData.DiscrimNoM = 0
			SelRoomData.SelFlag = 0
			SelRoomData.ACFlag = 0
			SelRoomData.SelFlagM = 0
			SelRoomData.ACFlagM = 0
			If RoomData.Cond = 1 Or RoomData.Cond = 3 Then
				SelRoomData.ROOMS = RoomData.ROOM.Kai
				SelRoomData.ROOMM = RoomData.ROOM.Kigou
				SelRoomData.ROOM = RoomData.ROOM.Meisyou
				SelRoomData.ROOMA = RoomData.ROOM.MENSEKI
				SelRoomData.RecNo = Ictr1
				
				' If the room belongs to the current system through its secondary number, the two
				' numbers are swapped. That way DiscrimNo in GBL_SELROOM holds the current
				' system's number whenever the room belongs to it by either field.
				If RoomData.ACN.DiscrimNoM = gblAce.GBL_KEITOU.DiscrimNo Then
					SelRoomData.DiscrimNo = RoomData.ACN.DiscrimNoM
					SelRoomData.DiscrimNoM = RoomData.ACN.DiscrimNo
				Else
					SelRoomData.DiscrimNo = RoomData.ACN.DiscrimNo
					SelRoomData.DiscrimNoM = RoomData.ACN.DiscrimNoM
				End If
				SelRoomData.OA = RoomData.ACN.OA
				' Primary match: selected, with the secondary flags set only if a secondary system
				' exists, whose type is its number \ 1000. Secondary match: both flags selected,
				' with ACFlagM taken from the primary number. No match: unselected, with ACFlag
				' taken from the primary number's leading digit.
				If RoomData.ACN.DiscrimNo = gblAce.GBL_KEITOU.DiscrimNo Then
					SelRoomData.SelFlag = typAcselrom.SELECTED_YES
					SelRoomData.ACFlag = typAcselrom.SELECT_TYPE_ACU_UNIT
					If RoomData.ACN.DiscrimNoM > 0 Then
						SelRoomData.SelFlagM = typAcselrom.SELECTED_YES
						SelRoomData.ACFlagM = RoomData.ACN.DiscrimNoM \ 1000
					End If
				Else
					If RoomData.ACN.DiscrimNoM = gblAce.GBL_KEITOU.DiscrimNo Then
						SelRoomData.SelFlag = typAcselrom.SELECTED_YES
						SelRoomData.ACFlag = typAcselrom.SELECT_TYPE_ACU_UNIT
						SelRoomData.SelFlagM = typAcselrom.SELECTED_YES
						SelRoomData.ACFlagM = RoomData.ACN.DiscrimNo \ 1000
					Else
						SelRoomData.SelFlag = typAcselrom.SELECTED_NO
						SelRoomData.ACFlag = RoomData.ACN.DiscrimNo \ 1000
						SelRoomData.SelFlagM = typAcselrom.SELECTED_NO
						SelRoomData.ACFlagM = typAcselrom.SELECT_TYPE_ACU_NOT_NEED
					End If
				End If
				Ctr = Ctr + 1
				' Ctr, not Ictr1, indexes GBL_SELROOM, so skipped records leave no gaps; RecNo
				' keeps the file position.
				gblAce.GBL_SELROOM(Ctr) = SelRoomData
			End If
		Next Ictr1
		FileClose(RC)
		' RC is reset so the error handler never closes the already closed file a second time.
		RC = 0
		Num = Ctr
		With spdMRoom
			.SuspendLayout()
			' Rows are filled in GBL_SELROOM order and then sorted ascending by column 12 and then
			' column 1, so a row's position is not its GBL_SELROOM index.
			spdMRoom_Sheet1.RowCount = Num
			For Idx = 1 To Num
				PutDispRoomData(Idx, Idx)
			Next Idx
			Dim SpdSrt As New SpreadSortClass(spdMRoom_Sheet1, True)
			SpdSrt.SpreadSortkeySet(12, True)
			SpdSrt.SpreadSortkeySet(1, True)
			SpdSrt.SpreadSort()
			SpdSrt = Nothing
			' The first cell is made active and selected so that GetSelection(0) in InputRoom has
			' a selection to read.
			spdMRoom_Sheet1.SetActiveCell(0, 0)
			spdMRoom_Sheet1.AddSelection(0, 0, 1, 1)
			Call spdMRoom.ResumeLayout()
		End With
RTN: 
		AppMain.GBLDebugTrace.ZZExit("ReadSelRoomData " & CStr(ReadSelRoomData))
		Exit Function
DbErr: 
		ReadSelRoomData = -2
		If RC > 0 Then
			FileClose(RC)
		End If
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
		Err.Raise(Err.Number, Err.Source, Err.Description)
	End Function
	''' <summary>
	''' Builds the display text for GBL_SELROOM(nowrec) and pastes it across every column of grid
	''' row nowrow - 1; nowrow is 1-based.
	''' </summary>
	Public Sub PutDispRoomData(ByRef nowrec As Short, ByRef nowrow As Short)
		Dim strd As String
		Dim bIsSDURoom As Boolean
		bIsSDURoom = False
		AppMain.GBLDebugTrace.ZZEnt("PutDispRoomData")
		bIsSDURoom = mblIsSDURoom(SelKeitou, liKeitouNum, gblAce.GBL_SELROOM(nowrec).DiscrimNo)
		strd = SelRoomSub.GetMDispRoomData2((0), nowrec, bIsSDURoom) '共通部分
		AppUtilForDotNet.setSPDClip(spdMRoom_Sheet1, nowrow - 1, 0, 1, spdMRoom_Sheet1.ColumnCount, strd)
		AppMain.GBLDebugTrace.ZZExit("PutDispRoomData")
	End Sub
    '======================================================
    '選択した系統がデシカント空調システムの場合は、True
    '======================================================
    Private Function mblIsSDURoom(ByRef ptKeitouInf() As typAck.KeitouInformRec, ByVal piNum As Short, ByVal plDiscrimNo As Integer) As Boolean
        ' Returns True only when plDiscrimNo is positive and one of the first piNum system entries
        ' has that number with a positive ParentNo. A zero or negative number always gives False.
        Dim Ictr As Short
        Dim blIsSDURoom As Boolean
        blIsSDURoom = False
        AppMain.GBLDebugTrace.ZZEnt("mblIsSDURoom")
        If plDiscrimNo > 0 Then
            For Ictr = 1 To piNum
                If (ptKeitouInf(Ictr).DiscrimNo = plDiscrimNo And ptKeitouInf(Ictr).ParentNo > 0) Then
                    blIsSDURoom = True
                    Exit For
                End If
            Next Ictr
        End If
        mblIsSDURoom = blIsSDURoom
        AppMain.GBLDebugTrace.ZZExit("mblIsSDURoom")
    End Function
End Class
