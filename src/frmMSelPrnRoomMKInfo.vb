''' <summary>
''' Lists the air-conditioning units of the current system (GBL_KEITOU) in a grid so the user can
''' pick one and enter its maker information. FormLoad sets the title, header and sort state.
''' ReadSelRoomData fills the grid through miGetRoomACPData, which picks GetDispData_ACP for single
''' units or GetDispData_MULTI for multi packages. Those builders read .ACP records through
''' ReadACPDT or ReadACPMTDT, which load room and zone records through ReadZone into the shared
''' PVTRoom, PVTZone and PVTACPI fields. Each row keeps a state code and record numbers in hidden
''' columns, and a row button hands them to frmMPrn8MakerInfo through mDispMPrn8MakerInfo. Closing
''' the form shows frmMSelKeito again.
''' </summary>
Friend Class frmMSelPrnRoomMKInfo
    Inherits System.Windows.Forms.Form
	'
	'集計番号　１〜４(一般)：
	'   ACPデータの入った室情報を表示する。
	'集計番号　５（マルチ）：
	'   ACPデータの入った室情報を表示し、どれが屋外機か分かるように
	'する。
	'制御情報は空調機の形番の制御情報

	'フォームアクティベート用フラグ
    Dim FrmActivateFlag As Short
	
	Private PVT_Itype As Short
	Private NoRm As Short
	Private NoRow As Short
	''' <summary>
	''' Sort direction per grid column, indexed 0 to PVT_SEL_ROOM_SORT. FormLoad sets every entry to
	''' True, and mSpdSort flips an entry when the same column is clicked twice in a row.
	''' </summary>
	Private sortflag(13) As Boolean
	''' <summary>
	''' Last column sorted by mSpdSort. FormLoad sets it to -1, so the first header click after
	''' loading never flips a direction.
	''' </summary>
	Private bakcol As Integer
	
	Private SelFlag_PrnRoom(1200) As Byte
	
	'定数
	Private Const PVT_SEL_ROOM_KAI As Short = 0
	''' <summary>
	''' Column indexes into spdMRoom_Sheet1. The tab-separated row strings built by GetDispData_ACP
	''' and GetDispData_MULTI put their fields in exactly this order, so changing a constant means
	''' changing both builders. Activate_Renamed hides every column from 7 on, so COND through SORT
	''' are hidden data columns.
	''' </summary>
	Private Const PVT_SEL_ROOM_KIGO As Short = 1
	Private Const PVT_SEL_ROOM_NAME As Short = 2
	Private Const PVT_SEL_ROOM_HOUI As Short = 3
	Private Const PVT_SEL_ROOM_KATABAN As Short = 4
	Private Const PVT_SEL_ROOM_SELT As Short = 5
	Private Const PVT_SEL_ROOM_MKINP As Short = 6
	''' <summary>
	''' Holds the state code returned by ReadACPDT or ReadACPMTDT: 1 selected with load, 0 not
	''' selected, -1 selected but no load.
	''' </summary>
	Private Const PVT_SEL_ROOM_COND As Short = 7
	Private Const PVT_SEL_ROOM_ACPRECNO As Short = 8
	Private Const PVT_SEL_ROOM_ROMRECNO As Short = 9
	Private Const PVT_SEL_ROOM_MKIRECNO As Short = 10
	Private Const PVT_SEL_ROOM_HOUINO As Short = 11
	Private Const PVT_SEL_ROOM_SYURUI As Short = 12
	''' <summary>
	''' Composite key from floor, room code and direction, as built in the GetDispData functions.
	''' mSpdSort uses it as the second sort key.
	''' </summary>
	Private Const PVT_SEL_ROOM_SORT As Short = 13
	
	Private IsInitializing As Boolean
	
	Dim PVT_SpreadSort As SpreadSortClass
	
	''' <summary>
	''' Shared record buffers. PVTACPI and PVTACPMI are two layouts read from the same .ACP work
	''' file. PVTRoom and PVTZone hold the last room and zone read by ReadZone. The GetDispData
	''' functions read these fields right after each ReadACPDT or ReadACPMTDT call.
	''' </summary>
	Private PVTACPI As typAcp.ACPInformRec
	Private PVTACPMI As typAcp.ACPMInformRec
	Private PVTRoom As typAcr.RoomConditionRec
	Private PVTZone As typAcz.RoomZoneRec
	''' <summary>
	''' One-based copy of the five zones of PVTZone, filled by ReadZone; index 0 is never written.
	''' </summary>
	Private PVTZoneH(5) As typAcz.ZoneInfRec
	
	Private PVTKEITO(150) As typAck.KeitouInformRec
	
    ''' <summary>
    ''' Copy of GBL_KEITOU taken in miGetRoomACPData. Its DiscrimNo filters .ACP records, and its
    ''' numbers are passed to frmMPrn8MakerInfo.
    ''' </summary>
    Dim PVT_KEITOU As typAck.KeitouInformRec
	
    Private PVTDPIResize As Boolean = False
	
	
	Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Int32) As Int32
	Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Int32, ByVal dwNewLong As Int32) As Int32
	
	Public Property SEL_KEITOU() As typAck.KeitouInformRec
		Get
			SEL_KEITOU = PVT_KEITOU
		End Get
		Set(ByVal Value As typAck.KeitouInformRec)
			PVT_KEITOU = Value
		End Set
	End Property
	
    ''' <summary>
    ''' On WM_CREATE it clears WS_CAPTION from the window style, so the form is drawn without a
    ''' title bar. Every message, including WM_CREATE, is then passed on to the base WndProc.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_CREATE As Int32 = &H1
        Const GWL_STYLE As Int32 = -16
        Const WS_CAPTION As Int32 = &HC00000
        Select Case m.Msg
            Case WM_CREATE
                Dim spv As UInt32 = GetWindowLongW(Me.Handle, GWL_STYLE)
                SetWindowLongW(Me.Handle, GWL_STYLE, spv And (Not WS_CAPTION))
        End Select
        MyBase.WndProc(m)
    End Sub
	
    ''' <summary>
    ''' Resize events do nothing while IsInitializing is True. Otherwise they hand all layout to
    ''' Resize_Renamed, and any error only writes a trace.
    ''' </summary>
    Private Sub frmMSelPrnRoomMKInfo_Resize(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMSelPrnRoomMKInfo:Form_Resize")
		
		If (IsInitializing) Then
			Exit Sub
		End If
		
		Resize_Renamed()
		
		Exit Sub
		
ErrorHandler: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	
	Public Property itype() As Short
		Get
			itype = PVT_Itype
		End Get
		Set(ByVal Value As Short)
			PVT_Itype = Value
		End Set
	End Property
	
	''' <summary>
	''' Opens the maker-information dialog for one grid row, using that row's hidden columns. The
	''' grid is disabled for the whole call and enabled again at the end. Before any file work, the
	''' state code turns away units that are not selected (0) or have no load (-1).
	''' </summary>
	Private Sub mDispMPrn8MakerInfo(ByVal piRow As Short)
		Dim DispMode As Integer
		Dim lResult As Short
        Dim wkJyotai As String
        Dim wkACPRecNo As Short
		Dim wk As Short
		Dim wkRoomRecNo As Short
		Dim wkMKIRecNo As Short
		Dim wkHouiNo As Short
		Dim wkSyurui As Short
		
		GBLDebugTrace.ZZEnt("mDispMPrn8MakerInfo")
		
		spdMRoom.Enabled = False
		' The state column holds the code written by the GetDispData functions. For example, a row
		' holding "1" passes both checks and goes on to the dialog.
		wkJyotai = Val(spdMRoom_Sheet1.Cells(piRow, PVT_SEL_ROOM_COND).Text)
		If wkJyotai = 0 Then
            MsgBox("この空気調和機は選定済みでないため、製造者情報の入力はできません。", MsgBoxStyle.Exclamation, Me.Text)
		ElseIf wkJyotai = -1 Then 
            MsgBox("この空気調和機は負荷が無いため、製造者情報の入力はできません。", MsgBoxStyle.Exclamation, Me.Text)
		Else
			With spdMRoom_Sheet1
				wkACPRecNo = CShort(.Cells(piRow, PVT_SEL_ROOM_ACPRECNO).Text)
				wkRoomRecNo = CShort(.Cells(piRow, PVT_SEL_ROOM_ROMRECNO).Text)
				wkMKIRecNo = CShort(.Cells(piRow, PVT_SEL_ROOM_MKIRECNO).Text)
				wkHouiNo = CShort(.Cells(piRow, PVT_SEL_ROOM_HOUINO).Text)
				wkSyurui = CShort(.Cells(piRow, PVT_SEL_ROOM_SYURUI).Text)
			End With
			' gSetMKInfo must run before FormLoad and FormActivate so that the dialog starts from
			' this row's system, room, unit, maker record, direction and kind.
			frmMPrn8MakerInfo.gSetMKInfo(PVT_KEITOU.DiscrimNo, wkRoomRecNo, wkACPRecNo, wkMKIRecNo, wkHouiNo, wkSyurui, PVT_KEITOU.Syukei)

			frmMPrn8MakerInfo.FormLoad()
			frmMPrn8MakerInfo.FormActivate()
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			' A result of 0 shows the dialog. A result of 9 ends without a message, and any other
			' value reports that the preview file could not be made.
			lResult = MakerInfo.giCreateRSI(wkACPRecNo)
			Me.Cursor = System.Windows.Forms.Cursors.Default
			If lResult = 0 Then 
				frmMPrn8MakerInfo.ShowDialog()
				' Only a dialog that ended with GetEndStatus True changes anything. The new maker
				' record number is written to the hidden column and to the .ACP record, so a later
				' click on the same row passes the new number.
				If frmMPrn8MakerInfo.GetEndStatus = True Then
					wkMKIRecNo = frmMPrn8MakerInfo.MKIRecNo
					spdMRoom_Sheet1.Cells(piRow, PVT_SEL_ROOM_MKIRECNO).Text = CStr(wkMKIRecNo)
					wk = SETMKIRECTOACP(wkACPRecNo, wkMKIRecNo)
				End If
				' The dialog is disposed after each use, so the next click loads it again through
				' FormLoad.
				frmMPrn8MakerInfo.Dispose()

			ElseIf lResult <> 9 Then
				MsgBox("選択された空調機のプレビューファイルが作成できませんでした。", MsgBoxStyle.Critical, Me.Text)
			End If
		End If
		
		spdMRoom.Enabled = True
		GBLDebugTrace.ZZExit("mDispMPrn8MakerInfo")
	End Sub
	''' <summary>
	''' Only paints every cell of the title grid in the system control colour. The data grid is
	''' filled later by ReadSelRoomData.
	''' </summary>
	Private Sub Init_spdMRoom()
		GBLDebugTrace.ZZEnt("Init_spdMRoom")
		
		spdTitle.SuspendLayout()
        spdTitle_Sheet1.Cells(0, 0, spdTitle_Sheet1.RowCount - 1, spdTitle_Sheet1.ColumnCount - 1).BackColor = System.Drawing.SystemColors.Control
		spdTitle.ResumeLayout()
		
		GBLDebugTrace.ZZExit("Init_spdMRoom")
	End Sub
	
	''' <summary>
	''' Fills spdMRoom with one row per listed unit and makes the first cell active when there are
	''' rows. It returns 0 when it finishes. On error it rebuilds the error description to name the
	''' ZON and ROM work files and raises it again, so callers get an exception rather than -2.
	''' </summary>
	Public Function ReadSelRoomData() As Short
		' Holds 6151 row strings, more than the 5151 entries GetDispData_ACP can gather.
		Dim ChData(6150) As String
		Dim ReadSelRoomData_build As Short 'パートアクセス用変数
		Dim ILP As Short
		Dim i As Short
		
		ReadSelRoomData_build = 0
		
		On Error GoTo ErrorHandler
		
		GBLDebugTrace.ZZEnt("ReadSelRoomData")
		
		spdMRoom.SuspendLayout()
		
		For ILP = 0 To UBound(ChData)
			ChData(ILP) = "" 
		Next ILP
		
		i = 0
		' i starts at 0 and comes back as the number of row strings written. It then sets the
		' grid's row count.
		Call miGetRoomACPData(ChData, i)
		spdMRoom_Sheet1.RowCount = i
		
		For ILP = 0 To i - 1
			' Each tab-separated string goes into row ILP, starting at the first column
			' (PVT_SEL_ROOM_KAI) and spanning all of the sheet's columns.
			setSPDClip(spdMRoom_Sheet1, ILP, PVT_SEL_ROOM_KAI, 1, spdMRoom_Sheet1.ColumnCount, ChData(ILP))
		Next ILP
		
		If spdMRoom_Sheet1.RowCount > 0 Then
			spdMRoom_Sheet1.SetActiveCell(0, 0)
		End If

        spdMRoom.ResumeLayout()

        ReadSelRoomData = ReadSelRoomData_build

        GBLDebugTrace.ZZExit("ReadSelRoomData " & CStr(ReadSelRoomData_build))
        Exit Function

ErrorHandler:
        ReadSelRoomData_build = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
        Call Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

	
	'指定室に対するパッケージ空調機の一覧を得る
	Private Sub miGetRoomACPData(ByRef phcData() As String, ByRef piDataCnt As Short)
		Dim TraceFlag As Boolean
		Dim ptZone As Short
		Dim ptRoom As Short
		Dim lResult As Short
		
		GBLDebugTrace.ZZEnt("miGetRoomACPData")
		
		PVT_KEITOU = GBL_KEITOU ' 機変対応
		ACPNum = 0
		
		Select Case GBL_KEITOU.Syukei Mod 100
			Case 1, 2, 3, 4 'マルチパッケージでない（単一ユニット）
				lResult = GetDispData_ACP(ptZone, phcData, piDataCnt)
				If lResult Then
					Exit Select
				End If
			Case 5 'マルチパッケージの場合
				lResult = GetDispData_MULTI(ptZone, phcData, piDataCnt)
				If lResult Then
					Exit Select
				End If
		End Select
		
		GBLDebugTrace.ZZExit("miGetRoomACPData")
	End Sub
	
	''' <summary>
	''' Scans the .ACP file from record iRec and stops at the first record whose DiscrimNo matches
	''' PVT_KEITOU. iRec then comes back as the next record and piACPRecNo as the matched one, so
	''' repeated calls walk through the units in file order. It returns 1, 0 or -1 as the unit's
	''' state, and -1 also when the file cannot be opened. If no further record matches, it returns
	''' -9.
	''' </summary>
	Private Function ReadACPDT(ByRef iRec As Short, ByRef piACPRecNo As Short) As Short
		On Error GoTo ErrorHandler
		
		Dim iCnt As Short
		Dim RecCount As Short
		Dim i As Short
		Dim lResult As Short
		Dim iFileNo As Short
		Dim iFlag As Short
		Dim lSaveRecNo As Short
		
		GBLDebugTrace.ZZEnt("ReadACPDT")
		
		ReadACPDT = -9
		
		iFileNo = FileOpenMan(GBL_WorkingDirectory & ".ACP", "RAND_R", Len(PVTACPI))
		
		If iFileNo < 0 Then
			ReadACPDT = -1
			GoTo ProcExit
		End If
		
		' The record count is the file length divided by the record length. For example, 4000
		' bytes of 200-byte records gives 20, and FileGet numbers them 1 to 20.
		RecCount = CInt(LOF(iFileNo) / Len(PVTACPI))
		lSaveRecNo = 0
		For i = iRec To RecCount
			iFlag = 0
			FileGet(iFileNo, PVTACPI, i)
			If PVT_KEITOU.DiscrimNo = PVTACPI.DiscrimNo Then
				' A nonzero RoomRecNo ties the unit to a room. The room and its zone are loaded,
				' and then the unit's direction decides the state.
				If PVTACPI.RoomRecNo Then
					ReadACPDT = ReadZone(PVTACPI.RoomRecNo, lSaveRecNo, iFlag)
					If ReadACPDT < 0 Then
						GoTo ProcExit
					End If
					' If a zone with this direction is still unselected, the state is 0. Otherwise
					' the state is 1 when either planned load Qm or Qh is nonzero, and -1 when
					' both are zero.
					If Not SenteiFlagChk(PVTACPI.Houi) Then
						iFlag = 0
					Else
						If PVTACPI.Plan.Qm <> 0 Or PVTACPI.Plan.Qh <> 0 Then
							iFlag = 1
						Else
							iFlag = -1
						End If
					End If
					lSaveRecNo = PVTACPI.RoomRecNo
				Else
					' A unit with no room gets blank floor and name fields. Its state is 1 only
					' when the system's SenteiFlag is 1, and 0 otherwise.
					PVTRoom.Room.Kai = ""
					PVTRoom.Room.Meisyou = ""
					iFlag = IIf(PVT_KEITOU.SenteiFlag = 1, 1, 0)
				End If
				
				iRec = i + 1
				piACPRecNo = i
				If iFlag = 1 Then
					ReadACPDT = 1
					Exit For
				Else
					ReadACPDT = iFlag
					Exit For
				End If
			End If
		Next i
		
		FileClose(iFileNo)
		
ProcExit: 
		If iFileNo > 0 Then
            FileClose(iFileNo)
		End If

        GBLDebugTrace.ZZExit("ReadACPDT " & CStr(ReadACPDT))
        Exit Function
		
ErrorHandler: 
		ReadACPDT = -2
		If iFileNo > 0 Then FileClose(iFileNo)
        Call Err.Raise(Err.Number, Err.Source, Err.Description)
	End Function
	
	''' <summary>
	''' Does the same scan as ReadACPDT over the multi-package layout of the .ACP file and returns
	''' the same codes. Its selection check is SenteiFlagChkMT. For units with no room, direction 50
	''' on a system that gblIsMPacGUnitK accepts takes its state from SenteiFlagGU, and all others
	''' take it from MultiFlag.
	''' </summary>
	Private Function ReadACPMTDT(ByRef iRec As Short, ByRef piACPRecNo As Short) As Short
		On Error GoTo ErrorHandler
		
		Dim i As Short
		Dim iCnt As Short
		Dim RecCount As Short
		Dim LenAcp As Integer
		Dim iFileNo As Short
		Dim iFlag As Short
		Dim lSaveRecNo As Short
		
		GBLDebugTrace.ZZEnt("ReadACPMTDT")
		
		ReadACPMTDT = -9
		
		iFileNo = FileOpenMan(GBL_WorkingDirectory & ".ACP", "RAND_R", Len(PVTACPMI))
		
		If iFileNo < 0 Then
			ReadACPMTDT = -1
			GoTo ProcExit
		End If
		
		RecCount = CInt(LOF(iFileNo) / Len(PVTACPMI))
		lSaveRecNo = 0
        For iCnt = iRec To RecCount
            i = 0
            FileGet(iFileNo, PVTACPMI, iCnt)
            If PVT_KEITOU.DiscrimNo = PVTACPMI.DiscrimNo Then
                If PVTACPMI.RoomRecNo Then
                    ReadACPMTDT = ReadZone(PVTACPMI.RoomRecNo, lSaveRecNo, i)
                    If ReadACPMTDT < 0 Then
                        GoTo ProcExit
                    End If
                    If Not SenteiFlagChkMT(PVT_KEITOU, PVTACPMI.houi) Then
                        i = 0
                    Else
                        If PVTACPMI.Plan.qm <> 0 Or PVTACPMI.Plan.Qh <> 0 Then
                            i = 1
                        Else
                            i = -1
                        End If

                    End If

                    lSaveRecNo = PVTACPMI.RoomRecNo
                Else
                    ' Both branches blank the room fields to their widths of 2, 6 and 20. Only the
                    ' flag that sets the state differs.
                    If (typAck.gblIsMPacGUnitK(PVT_KEITOU)) And (PVTACPMI.houi = 50) Then
                        PVTRoom.Room.Kai = Space(2)
                        PVTRoom.Room.Kigou = Space(6)
                        PVTRoom.Room.Meisyou = Space(20)

                        i = IIf(PVT_KEITOU.SenteiFlagGU = 1, 1, 0)
                    Else
                        PVTRoom.Room.Kai = Space(2)
                        PVTRoom.Room.Kigou = Space(6)
                        PVTRoom.Room.Meisyou = Space(20)

                        i = IIf(PVT_KEITOU.MultiFlag = 1, 1, 0)
                    End If
                End If
                iRec = iCnt + 1
                piACPRecNo = iCnt
                If i = 1 Then
                    ReadACPMTDT = 1
                    Exit For
                Else
                    ReadACPMTDT = i
                    Exit For
                End If

            End If
        Next iCnt

		FileClose(iFileNo)
ProcExit: 
		If iFileNo > 0 Then
			FileClose(iFileNo)
		End If
		GBLDebugTrace.ZZExit("ReadACPMTDT " & CStr(ReadACPMTDT))
		Exit Function
		
ErrorHandler: 
		ReadACPMTDT = -2
		If iFileNo > 0 Then FileClose(iFileNo)
		' The error is raised again with a description naming the ACP work file, so
		' GetDispData_MULTI and its callers see an exception, not -2.
		Err.Description = FileErrorMessage(Err.Number, "作業ファイル ACP")
        Call Err.Raise(Err.Number, Err.Source, Err.Description)
	End Function
	
    ''' <summary>
    ''' Loads room record RoomRecNo from .ROM and then that room's zone record (PVTRoom.ZoneRecNo)
    ''' from .ZON. Both reads are skipped when RoomRecNo equals SaveRecNo, and the current PVTRoom
    ''' and PVTZone are kept. It returns 0, or -1 when a file cannot be opened. pFlag comes back 1
    ''' only when the zone whose DirectNo equals PVTACPI.houi has UseNo 93.
    ''' </summary>
    Private Function ReadZone(ByRef RoomRecNo As Short, ByRef SaveRecNo As Short, ByRef pFlag As Short) As Short
        On Error GoTo ErrorHandler

        Dim RetValue As Short
        Dim lResult As Short
        Dim iFileNo As Short
        Dim i As Short

        GBLDebugTrace.ZZEnt("ReadZone")

        pFlag = 0

        If RoomRecNo <> SaveRecNo Then
            'ROOM READ
            iFileNo = FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_R", typAcr.RoomConditionRecLength)

            If iFileNo < 0 Then
                RetValue = -1
                GoTo ProcExit
            End If

            ' The name fields are reset to blanks of their field widths before the room is read.
            PVTRoom.Room.Kai = Space(2)
            PVTRoom.Room.Kigou = Space(6)
            PVTRoom.Room.Meisyou = Space(20)

            FileGet(iFileNo, PVTRoom, RoomRecNo)
            FileClose(iFileNo)

            'ZONE READ
            iFileNo = FileOpenMan(GBL_WorkingDirectory & ".ZON", "RAND_R", typAcz.RoomZoneRecLength)

            If iFileNo < 0 Then
                RetValue = -1
                GoTo ProcExit
            End If

            FileGet(iFileNo, PVTZone, PVTRoom.ZoneRecNo)
            FileClose(iFileNo)
        End If

        ' Shifts zones 0 to 4 into slots 1 to 5 of PVTZoneH. The search below uses one-based
        ' indexes.
        PVTZoneH(1) = PVTZone.Zone(0)
        PVTZoneH(2) = PVTZone.Zone(1)
        PVTZoneH(3) = PVTZone.Zone(2)
        PVTZoneH(4) = PVTZone.Zone(3)
        PVTZoneH(5) = PVTZone.Zone(4)

        ' Only the first zone with a matching direction counts. For example, direction 3 found in
        ' slot 2 with UseNo 93 sets pFlag to 1, and a direction found in no slot leaves it 0.
        For i = 1 To 5
            If PVTZoneH(i).DirectNo = PVTACPI.houi Then
                If PVTZoneH(i).UseNo = 93 Then
                    pFlag = 1
                End If
                Exit For
            End If
        Next i

ProcExit:
        If (iFileNo > 0) Then
            FileClose(iFileNo)
        End If

        ReadZone = RetValue

        GBLDebugTrace.ZZExit("ReadZone " & CStr(RetValue))
        Exit Function

ErrorHandler:
        RetValue = -2
        If iFileNo > 0 Then FileClose(iFileNo)
        Call Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
	
	''' <summary>
	''' Returns False when some zone with DirectNo not -1, SenteiFlag 0 and accepted by
	''' ChkSanteiTaishou has DirectNo equal to pihoui. It returns True in every other case,
	''' including when no zone has that direction. For example, pihoui 2 with zone 3 at DirectNo 2
	''' and SenteiFlag 0 gives False.
	''' </summary>
	Function SenteiFlagChk(ByVal pihoui As Short) As Boolean
		Dim ILP As Short
		Dim iFlag As Short
		
		GBLDebugTrace.ZZEnt("SenteiFlagChk")
		
		SenteiFlagChk = True
		iFlag = 0
		
		For ILP = 0 To 4
			If (Not PVTZone.Zone(ILP).DirectNo = -1) And (PVTZone.SenteiFlag(ILP) = 0) And (ChkSanteiTaishou(PVTZone.Zone(ILP))) Then
				If (PVTZone.Zone(ILP).DirectNo = pihoui) Then
					iFlag = 1
					Exit For
				End If
			End If
		Next ILP
		
		If iFlag = 1 Then
			SenteiFlagChk = False
		End If
		
		GBLDebugTrace.ZZExit("SenteiFlagChk")
	End Function
	''' <summary>
	''' Does the same zone check as SenteiFlagChk. It also returns False for direction 50 when the
	''' system passes gblIsMPacGUnitR with 2, the zone's SenteiFlagGU is 0 and ChkSanteiTaishouGUR
	''' accepts the current room.
	''' </summary>
	Function SenteiFlagChkMT(ByRef ptKeitou As typAck.KeitouInformRec, ByVal pihoui As Short) As Boolean
		Dim ILP As Short
		Dim iFlag As Short
		
		GBLDebugTrace.ZZEnt("SenteiFlagChk")
		
		SenteiFlagChkMT = True
		iFlag = 0
		
		For ILP = 0 To 4
			If (Not PVTZone.Zone(ILP).DirectNo = -1) And (PVTZone.SenteiFlag(ILP) = 0) And (ChkSanteiTaishou(PVTZone.Zone(ILP))) Then
				If (PVTZone.Zone(ILP).DirectNo = pihoui) Then
					iFlag = 1
					Exit For
				End If
			End If
		Next ILP
		
		If (pihoui = 50) And (typAck.gblIsMPacGUnitR(ptKeitou, 2)) And (PVTZone.SenteiFlagGU = 0) And (ChkSanteiTaishouGUR(PVTRoom)) Then
			iFlag = 1
		End If
		
		If iFlag = 1 Then
			SenteiFlagChkMT = False
		End If
		
		GBLDebugTrace.ZZExit("SenteiFlagChk")
	End Function
	
	''' <summary>
	''' Works in two passes. The first calls ReadACPDT repeatedly, storing for each unit found a
	''' sort key and the record number the scan began from. After SortACPDATA, the second pass scans
	''' again from each stored start. That start is one past the previous match, so the first match
	''' from it is the same unit, and the row string is built for it.
	''' </summary>
	Private Function GetDispData_ACP(ByRef ILP As Short, ByRef phcData() As String, ByRef piDataCnt As Short) As Short
		Dim SortT(5150) As String
		Dim recT(5150) As Short
		Dim kk As Short
		Dim iRow As Short
		Dim reccnt As Short
		Dim lResult As Short
		Dim lReadACPrec As Short
		Dim drawflag As Boolean
		Dim lACPRecNo As Short
		
        reccnt = 1
        kk = 0
        ' Stops once recT has no free slot, so at most 5150 units are gathered.
        Do Until kk + 1 > UBound(recT)
            ' The start record is stored before the read. If the unit comes back as -1, kk is not
            ' advanced, so the next start overwrites this slot and the unit never appears in the
            ' list.
            recT(kk + 1) = reccnt
            lResult = ReadACPDT(reccnt, lACPRecNo)
            If (lResult > -1) Then
                'レコードが読めた場合
                kk = kk + 1
                If Trim(PVTRoom.Room.Kai) = "" Then
                    ' The key is floor sort key, six-character room code, then 1000 plus
                    ' direction, which keeps the direction part fixed width: direction 3 gives
                    ' "1003". Units without a floor use floor "99" and code "ZZZZZZ" instead.
                    SortT(kk) = SelRoomSub.GetRoomSORTKey("99") & Reform("ZZZZZZ", 6) & (1000 + PVTACPI.Houi)
                Else
                    SortT(kk) = SelRoomSub.GetRoomSORTKey(PVTRoom.Room.Kai) & Reform(PVTRoom.Room.Kigou, 6) & (1000 + PVTACPI.Houi)
                End If
            ElseIf (lResult = -1) Then
            Else
                Exit Do
            End If

        Loop

        ' SortACPDATA is given both arrays and the count kk. The second pass reads recT(1) to
        ' recT(kk) in the order it leaves them.
        Call SortACPDATA(SortT, recT, kk)

        For iRow = 1 To kk
            reccnt = recT(iRow)
            lResult = ReadACPDT(reccnt, lACPRecNo)
            ' Any negative result while reading again ends the function with -1. Rows already
            ' added stay in phcData and are counted in piDataCnt.
            If (lResult < 0) Then
                GetDispData_ACP = -1
                Exit Function
            End If

            Dim DispDataBuf As String
            DispDataBuf = PVTRoom.Room.Kai & vbTab & PVTRoom.Room.Kigou & vbTab & PVTRoom.Room.Meisyou
            ' A unit with no room gets an empty direction. Otherwise the direction label is field
            ' houi+1 of GBL_HouiKigou.
            If PVTACPI.RoomRecNo = 0 Then
                DispDataBuf = DispDataBuf & vbTab & ""
            Else
                DispDataBuf = DispDataBuf & vbTab & Trim(MidDelim(GBL_HouiKigou, PVTACPI.Houi + 1))
            End If
            DispDataBuf = DispDataBuf & vbTab & Trim(PVTACPI.Machine.Kataban)
            ' The selection column shows "済" only for state 1. The maker-input column is left
            ' empty, and the raw state code follows for the hidden COND column.
            DispDataBuf = DispDataBuf & vbTab & IIf(lResult = 1, "済", "") & vbTab & "" & vbTab & lResult
            DispDataBuf = DispDataBuf & vbTab & CStr(lACPRecNo) & vbTab & PVTACPI.RoomRecNo & vbTab & PVTACPI.MakerRecNo & vbTab & PVTACPI.houi & vbTab & PVTACPI.syurui & vbTab & SortT(iRow)
            phcData(piDataCnt) = DispDataBuf
            piDataCnt = piDataCnt + 1
        Next iRow

        If (lResult = 9) Then
            GetDispData_ACP = lResult
        End If

	End Function

	''' <summary>
	''' Builds multi-package rows in the same two passes as GetDispData_ACP, with SortT and recT
	''' holding up to 302 entries. Units with no room are labelled in the direction column: "外気" for
	''' direction 50 and "屋外機" for all others.
	''' </summary>
	Private Function GetDispData_MULTI(ByRef ILP As Short, ByRef phcData() As String, ByRef piDataCnt As Short) As Short
        Dim SortT(302) As String
        Dim recT(302) As Short
        Dim kk As Short
        Dim iRow As Short
        Dim reccnt As Short
        Dim lResult As Short
        Dim lReadACPrec As Short
        Dim drawflag As Boolean
        Dim lACPRecNo As Short

        reccnt = 1
        kk = 0
        Do
            recT(kk + 1) = reccnt
            lResult = ReadACPMTDT(reccnt, lACPRecNo)
            If (lResult > -1) Then
                kk = kk + 1
                If Trim(PVTRoom.Room.Kai) = "" Then
                    If PVTACPMI.houi = 50 Then
                        ' "ZZZZZY" compares below "ZZZZZZ", so under the same floor "99" prefix
                        ' the outdoor-air entry's key differs from other roomless units.
                        SortT(kk) = SelRoomSub.GetRoomSORTKey("99") & Reform("ZZZZZY", 6) & (1000 + PVTACPMI.Houi)
                    Else
                        SortT(kk) = SelRoomSub.GetRoomSORTKey("99") & Reform("ZZZZZZ", 6) & (1000 + PVTACPMI.Houi)
                    End If
                Else
                    SortT(kk) = SelRoomSub.GetRoomSORTKey(PVTRoom.Room.Kai) & Reform(PVTRoom.Room.Kigou, 6) & (1000 + PVTACPMI.Houi)
                End If
            ElseIf (lResult = -1) Then
            Else
                Exit Do
            End If

        Loop

        Call SortACPDATA(SortT, recT, kk)

        For iRow = 1 To kk
            reccnt = recT(iRow)
            lResult = ReadACPMTDT(reccnt, lACPRecNo)
            If (lResult < 0) Then
                GetDispData_MULTI = -1
                Exit Function
            End If

            Dim DispDataBuf As String
            If Trim(PVTRoom.Room.Kai) = "" Then
                If PVTACPMI.houi = 50 Then
                    DispDataBuf = vbTab & vbTab & vbTab & "外気"
                Else
                    DispDataBuf = vbTab & vbTab & vbTab & "屋外機"
                End If
            Else
                ' For a unit in a room, direction 50 is also shown as "外気" instead of a label from
                ' GBL_HouiKigou.
                DispDataBuf = PVTRoom.Room.Kai & vbTab & PVTRoom.Room.Kigou & vbTab & PVTRoom.Room.Meisyou & vbTab
                If PVTACPMI.houi = 50 Then
                    DispDataBuf = DispDataBuf & Trim("外気")
                Else
                    DispDataBuf = DispDataBuf & Trim(MidDelim(GBL_HouiKigou, PVTACPMI.houi + 1))
                End If
            End If
            DispDataBuf = DispDataBuf & vbTab & Trim(PVTACPMI.MachineM.Kataban)
            DispDataBuf = DispDataBuf & vbTab & IIf(lResult = 1, "済", "") & vbTab & " " & vbTab & lResult
            DispDataBuf = DispDataBuf & vbTab & CStr(lACPRecNo) & vbTab & PVTACPMI.RoomRecNo & vbTab & PVTACPMI.MakerRecNo & vbTab & PVTACPMI.houi & vbTab & PVTACPMI.Syurui & vbTab & SortT(iRow)
            phcData(piDataCnt) = DispDataBuf
            piDataCnt = piDataCnt + 1
        Next iRow

        If (lResult = 9) Then
            GetDispData_MULTI = lResult
        End If

    End Function
	
	''' <summary>
	''' When the form is not minimized, it fills the MDI client area. Layout uses a minimum of 594
	''' by 357 scaled by the DPI factors. Picture1 is centred across the width: with width 800 and
	''' picture width 600, left is 100. If the picture is wider than the form, left is held at 0.
	''' </summary>
	Public Sub Resize_Renamed()
        Dim wTopH As Integer
        Dim wLeft As Integer
        Dim wWidth As Integer
		Dim wHeight As Integer
		Dim wPicWidth As Integer
		
		If (IsInitializing) Then
			Exit Sub
		End If
		
		If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
			Call Me.SetBounds(0, 0, frmACE.GetMdiClient().ClientRectangle.Width, frmACE.GetMdiClient().ClientRectangle.Height)
			
			wWidth = Me.ClientRectangle.Width
			If wWidth < 594 * DPIUtil.GBL_DPIFactorX Then
				wWidth = 594 * DPIUtil.GBL_DPIFactorX
			End If
			
			wHeight = Me.ClientRectangle.Height
			If wHeight < 357 * DPIUtil.GBL_DPIFactorY Then
				wHeight = 357 * DPIUtil.GBL_DPIFactorY
			End If
			
			wTopH = Picture1.Top
			wPicWidth = Picture1.Width
			wHeight = wHeight - wTopH - 8 * DPIUtil.GBL_DPIFactorX
			wLeft = (wWidth - wPicWidth) / 2
			If wLeft < 0 Then
				wLeft = 0
			End If
			Picture1.SetBounds(wLeft, wTopH, wPicWidth, wHeight + 8 * DPIUtil.GBL_DPIFactorY)
			
			' The grid gets the height left below its own top inside the picture. Rows are set to
			' height 17 when the DPI factor is not 1, and then gResizeSpreadV sizes the grid.
			wHeight = wHeight - spdMRoom.Top - 1 * DPIUtil.GBL_DPIFactorY
			If DPIUtil.GBL_DPIFactorY <> 1 Then
				spdMRoom_Sheet1.Rows.Default.Height = 17
			End If
			gResizeSpreadV(spdMRoom, wHeight)
		End If
		cmdCLOSE.Visible = True
		
	End Sub
	
	''' <summary>
	''' Does its setup only while FrmActivateFlag is 0 and sets the flag to 1 at the end, so later
	''' activations change nothing until FormLoad resets it. If an error happens before the end, the
	''' flag stays 0 and the next activation tries again.
	''' </summary>
	Public Sub Activate_Renamed()
		
		If FrmActivateFlag = 0 Then
			On Error GoTo ErrorHandler
			GBLDebugTrace.ZZStart("frmMSelPrnRoomMKInfo:Init")
			
			If spdMRoom_Sheet1.RowCount > 0 Then
				spdMRoom_Sheet1.SetActiveCell(0, 0)
			End If
			
			Resize_Renamed()
			' Lets pending layout and paint messages run before the grids are made visible.
			System.Windows.Forms.Application.DoEvents()
			spdTitle.Visible = True
			spdMRoom.Visible = True
			
			Dim i As Short
			' Hides every column from COND (7) on, leaving only the seven display columns.
			For i = 7 To spdMRoom_Sheet1.ColumnCount - 1
				spdMRoom_Sheet1.Columns(i).Visible = False
			Next i

            ' Locks every column except the maker-input column, so that is the only column left
            ' open for input.
            For i = 0 To spdMRoom_Sheet1.ColumnCount - 1
                If i <> PVT_SEL_ROOM_MKINP Then
                    setSPDInpStructLock(spdMRoom_Sheet1, i)
                End If
            Next i
			
			frmACE.MDIEnabled = True
			
			spdMRoom.Focus()
			FrmActivateFlag = 1
		End If
		Exit Sub
		
ErrorHandler: 
		
		GBLDebugTrace.TraceBack()
	End Sub
	
	Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' Resizes the controls for DPI only once per form instance. PVTDPIResize keeps a second
	''' FormLoad from scaling them again. It also resets FrmActivateFlag, so the next
	''' Activate_Renamed does its one-time setup.
	''' </summary>
	Sub FormLoad()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMSelPrnRoomMKInfo:Form_Load")

        If (PVTDPIResize = False) Then
            AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If

        FrmActivateFlag = 0

        Me.MdiParent = GBL_Appli.GetMainForm
        'タイトル表示
        If GBL_KEITOU.Syukei Mod 100 = 5 Then
            Me.Text = "マルチパッケージ形　製造者情報を入力する空調機の選択"
        Else
            Me.Text = "パッケージ形　製造者情報を入力する空調機の選択"
        End If

        'スプレットシートの初期化
        Call Init_spdMRoom()

        'ヘッダーに系統名を表示
        stbHeading.Items(1).Text = GBL_KEITOU.kigou
        stbHeading.Items(3).Text = GBL_KEITOU.meisyou

        bakcol = -1

        Dim i As Short
        For i = 0 To PVT_SEL_ROOM_SORT
            sortflag(i) = True
        Next i

        spdMRoom.BringToFront()
        setSPDDefaultCursor(spdMRoom)
        setSPDDefaultCursor(spdTitle)
        setSPDInputMap(spdMRoom)
        setSPDInputMap(spdTitle)

        ' The sort helper is bound to the data sheet here. mSpdSort needs it and sets its keys
        ' before sorting.
        PVT_SpreadSort = New SpreadSortClass(spdMRoom_Sheet1, True)
        spdInitFor5_0J(Me, Me.Name)

		Exit Sub
		
ErrorHandler: 
		
		GBLDebugTrace.TraceBack()
	End Sub
	
    ''' <summary>
    ''' Closing this form returns to frmMSelKeito, which is shown, resized and given focus on its
    ''' grid.
    ''' </summary>
    Private Sub frmMSelPrnRoomMKInfo_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		
		frmMSelKeito.Show()
		
		frmMSelKeito.Resize_Renamed() 
		frmMSelKeito.spdMSelKeitou.Visible = True
		frmMSelKeito.spdMSelKeitou.Focus()
	End Sub
	
	''' <summary>
	''' Title column c sorts data column c-1, so title column 0 does nothing. For example, clicking
	''' title column 1 sorts by floor (PVT_SEL_ROOM_KAI). The click is always cancelled so the title
	''' grid keeps no selection.
	''' </summary>
	Private Sub spdTitle_CellClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTitle.CellClick
		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZStart("frmMSelPrnRoomMKInfo:spdTitle_Click")
		
		If EventArgs.Column = 0 Then
			GoTo EventExit
		End If
		If spdMRoom_Sheet1.RowCount = 0 Then
			GoTo EventExit
		End If
		
		Call mSpdSort(EventArgs.Column - 1)
		
EventExit: 
		EventArgs.Cancel = True
		Exit Sub
		
ErrorHandler: 
		
		GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Only floor and room-code columns sort. Each is paired with the hidden composite key as
	''' second key in the same direction. Clicking the same column again flips its direction: floor
	''' with flag True, then floor again with flag False. Switching columns keeps the new column's
	''' stored flag.
	''' </summary>
	Private Sub mSpdSort(ByVal Col As Short)
		On Error GoTo ErrorHandler
		
		GBLDebugTrace.ZZStart("frmMSelPrnRoomMKInfo:spdTitle_Click")
		
		If spdMRoom_Sheet1.RowCount = 0 Then
			Exit Sub
		End If
		
		'第二キーはソート状況に応じて動的に設定する
		If Col = bakcol Then
			If sortflag(Col) Then
				sortflag(Col) = False
			Else
				sortflag(Col) = True
			End If
		End If
		
		'第一キー
		Select Case Col
			Case PVT_SEL_ROOM_KAI
				PVT_SpreadSort.SpreadSortkeySet(PVT_SEL_ROOM_KAI, sortflag(Col))
				PVT_SpreadSort.SpreadSortkeySet(PVT_SEL_ROOM_SORT, sortflag(Col))
			Case PVT_SEL_ROOM_KIGO
				PVT_SpreadSort.SpreadSortkeySet(PVT_SEL_ROOM_KIGO, sortflag(Col))
				PVT_SpreadSort.SpreadSortkeySet(PVT_SEL_ROOM_SORT, sortflag(Col))
			Case Else
				GoTo EventExit
		End Select
		
		spdMRoom.SuspendLayout()
		PVT_SpreadSort.SpreadSort()
		spdMRoom.ResumeLayout()
		
		' bakcol is updated only after a sort runs, so clicks on columns that cannot be sorted do
		' not affect the next toggle.
		bakcol = Col
EventExit: 
		Exit Sub
		
ErrorHandler: 
		
		GBLDebugTrace.TraceBack()
	End Sub
	
	
	''' <summary>
	''' Double-clicks on the title grid are cancelled, so they have no effect there.
	''' </summary>
	Private Sub spdTitle_CellDoubleClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTitle.CellDoubleClick
		
		EventArgs.Cancel = True
	End Sub
	
	''' <summary>
	''' If an error happens, the handler restores the cursor and re-enables the grid.
	''' mDispMPrn8MakerInfo disables the grid, and an error inside it skips its own re-enable.
	''' </summary>
	Private Sub spdMRoom_ButtonClicked(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdMRoom.ButtonClicked
		On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMSelPrnRoomMKInfo.spdMRoom_ButtonClicked")

        Call mDispMPrn8MakerInfo(CShort(eventArgs.Row))

		Exit Sub
		
ErrorHandler: 
		Me.Cursor = System.Windows.Forms.Cursors.Default
		spdMRoom.Enabled = True
		GBLDebugTrace.TraceBack()
	End Sub
	
	Private Sub spdMRoom_EditModeOff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdMRoom.EditModeOff
		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZStart("frmMSelPrnRoomMKInfo.spdMRoom_EditModeOff")
		
		Exit Sub
		
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Reads every record of the .ROM, .ACP and .MKI work files in turn into local variables and
    ''' closes each file. Nothing read is kept or shown.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ACPI As typAcp.ACPInformRec
        Dim ACPMI As typAcp.ACPMakerInfo
        Dim ROM As typAcr.RoomConditionRec
        ACPI.Initialize()
        ACPMI.Initialize()
        ROM.Initialize()
        Dim cnt As Integer
        Dim ReCount As Integer
        Dim ifileno As Integer
        ifileno = FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_R", typAcr.RoomConditionRecLength)
        ReCount = CInt(LOF(ifileno) / typAcr.RoomConditionRecLength)
        For cnt = 1 To ReCount
            FileGet(ifileno, ROM, cnt)
        Next cnt
        FileClose(ifileno)


        ifileno = FileOpenMan(GBL_WorkingDirectory & ".ACP", "RAND_R", Len(ACPI))
        ReCount = LOF(ifileno) / Len(ACPI)
        For cnt = 1 To ReCount
            FileGet(ifileno, ACPI, cnt)
        Next cnt
        FileClose(ifileno)

        ifileno = FileOpenMan(GBL_WorkingDirectory & ".MKI", "RAND_R", Len(ACPMI))
        ReCount = LOF(ifileno) / Len(ACPMI)
        For cnt = 1 To ReCount
            FileGet(ifileno, ACPMI, cnt)
        Next cnt
        FileClose(ifileno)
    End Sub
End Class
