' Turns one room row of the load-input grid into file records, clears those records again, and
' opens the sub-forms reached from this form. On append, a grid row is read through RoomFukaInp
' into a 77-entry main array and a 6-entry sub array. mSetRoomData maps these arrays into a
' room-condition record and mSetZoneData into a zone record, and both records are written to
' random-access files at record positions. On delete, the stored room record is read back, its
' results are cleared, and fields are reset according to a mode code; mode 5 first calls
' DeleteVRoom to detach the room from its ventilation systems in the VKT array and file. The
' remaining handlers hand the four PVT_ parameter sets to RoomFukaInp before showing frmMIppan or
' frmInpRoom, or close the form after a confirmation.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmEditRoom
    Inherits System.Windows.Forms.Form

	'削除&追加処理　piRecNo(画面行)
    Private Function miAppendRoomRec(ByRef piRecNo As Short, ByRef plRow As Integer, ByRef piRomFileNo As Short, ByRef piZonFileNo As Short) As Short
		'******************************************************************************
		'機能：室名追加処理
		'
		'引数：piRecNo     (I)    ：ROMファイルの行数
        '      plRow       (I)    : 画面上の行数
		'      piRomFileNo (I)    : ROMファイルNo
		'      piZonFileNo (I)    : ZONファイルNo
		'
		'戻値：0:追加　-1:追加せず
		'
		'備考：
		'
		'******************************************************************************
        Dim tRoomRec As typAcr.RoomConditionRec     '室データ
        ' Holds whatever is already stored at piRecNo; it is read only to learn which zone record
        ' the room is linked to.
        Dim tRoomRecACV As typAcr.RoomConditionRec  ' ''090918
        Dim tZoneRec As typAcz.RoomZoneRec          'ゾーンデータ
        ' Index layout as used below: 0 to 32 hold room-wide values, then four 11-entry direction
        ' blocks start at 33, 44, 55 and 66, each with a direction entry followed by ten load
        ' values, so 66 + 10 = 76 is the last index.
        Dim hcRowData(76) As String                 '行データ
        ' Entries 0 to 5 become RSRH, rsh, RSWB, RWRH, rwh and RWWB in mSetRoomData.
        Dim hcRowDataSub(5) As String               '室外気量・自動面積チェックｸﾞﾘｯﾄﾞデータ
        Dim iRecNo As Short
        Dim i As Short
        Dim iHouiNo As Short

        On Error GoTo ErrorHandler

        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.miAppendRoomRec"
            .ZZEnt(ProcName)
        End With

        '******************************************************************************
        '取り込み初期設定
        '******************************************************************************
        tRoomRec.Initialize()
        tRoomRecACV.Initialize()    '' 090918
        tZoneRec.Initialize()

        ' Preset to -1 so that any jump to ErrorHandler returns -1; only the end of the normal
        ' path sets 0.
        miAppendRoomRec = -1

        '******************************************************************************
        '火気入力データをセット
        '******************************************************************************
        If piRecNo <= LOF(piRomFileNo) / typAcr.RoomConditionRecLength Then

            ' Read only when piRecNo lies within the file; for example a file of 3 records gives
            ' LOF / length = 3, so record numbers 1 to 3 are read and 4 is treated as a new
            ' record.
            FileGet(piRomFileNo, tRoomRecACV, piRecNo)

            ' A positive ZoneRecNo reuses the room's existing zone record; otherwise, or for a
            ' record past the end of the file, the zone record shares the room's record number.
            If tRoomRecACV.ZoneRecNo > 0 Then
                iRecNo = tRoomRecACV.ZoneRecNo
            Else
                iRecNo = piRecNo
            End If
        Else
            iRecNo = piRecNo
        End If

        'グリッドから行データ取得
        RoomFukaInp.gStoreRowData(spdEditRoom, hcRowData, plRow)

        '方位チェック番号に変換
        RoomFukaInp.gStoreFCUHoui(hcRowData)

        '空調機方位ﾁｪｯｸボックス名をﾁｪｯｸボックス番号に変換
        For i = 1 To 4
            ' Reset on each pass so that the value stored falls back to -1, not the previous
            ' block's number, whenever the call leaves it untouched.
            iHouiNo = -1
            ' Columns 33, 44, 55 and 66 hold direction names and are overwritten in place with
            ' their checkbox numbers; mSetZoneData later reads these entries as DirectNo.
            Call RoomFukaInp.gCheckHouiName(hcRowData(33 + (11 * (i - 1))), iHouiNo)
            hcRowData(33 + (11 * (i - 1))) = CStr(iHouiNo)
        Next i

        '室外気量・自動面積チェックｸﾞﾘｯﾄﾞデータ取得
        RoomFukaInp.gStoreRowDataSub(spdEditRoom, hcRowDataSub, Val(CStr(plRow)))

        'データ初期化
        RoomFukaInp.gInitRoomData(tRoomRec, hcRowData, iRecNo)
        ' The room record is initialised with the zone number iRecNo and the zone record with
        ' piRecNo; this crossing of the two numbers is intentional in the calls as written.
        RoomFukaInp.gInitZoneData(tZoneRec, hcRowData, piRecNo)

        ' Runs after the gInit calls, so grid values overwrite the initialised fields.
        mSetRoomData(tRoomRec, hcRowData, hcRowDataSub)
        mSetZoneData(tZoneRec, hcRowData, hcRowDataSub)

        'データ更新
        Call tRoomRec.setDataForFilePut()
        ' The room record is written at piRecNo and the zone record at iRecNo, so an existing zone
        ' link is overwritten rather than a new zone record being added.
        FilePut(piRomFileNo, tRoomRec, piRecNo)
        FilePut(piZonFileNo, tZoneRec, iRecNo)

        miAppendRoomRec = 0

        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.miAppendRoomRec"
            .ZZExit(ProcName)
        End With
        Exit Function

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Exit Function

    End Function

	''' <summary>
	''' piRecNoS selects the kind of clearing: 3 and 4 reset the condition and unit numbers, 5 also
	''' detaches ventilation systems, and any other value only clears results before rewriting.
	''' Returns 0 on success and -1 on an error or a failed DeleteVRoom.
	''' </summary>
	Private Function miDeleteRoomRec(ByRef piRecNo As Short, ByRef piRomFileNo As Short, ByRef piZonFileNo As Short, ByRef LOC_VKT() As typAcv.VktRec, ByRef LOC_VKTINDEX() As Short, ByRef LOC_NUMVKT As Short, ByRef piRecNoS As Short) As Short
		
		Dim tRoomRec As typAcr.RoomConditionRec
		Dim tZoneRec As typAcz.RoomZoneRec
		Dim hcRowData(76) As String
        Dim hcRowDataSub(5) As String
        Dim rtn As Short

        On Error GoTo ErrorHandler

        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.miDeleteRoomRec"
            .ZZEnt(ProcName)
        End With

		'******************************************************************************
		'取り込み初期設定
		'******************************************************************************
        tRoomRec.Initialize()
        tZoneRec.Initialize()

        miDeleteRoomRec = -1

        FileGet(piRomFileNo, tRoomRec, piRecNo)

        ' The thousands digit of DiscrimNo picks the result set to clear; for example 2150 gives
        ' Int(2.15) = 2, which clears FCU results, and 3020 clears ACP results, while 0 clears
        ' neither.
        Select Case Int(tRoomRec.ACN.DiscrimNo / 1000)
            Case 1, 2
                Call DeleteFCUResultAll(piRecNo)
            Case 3
                Call DeleteACPResultAll(piRecNo)
        End Select


        'ICC -------------------

        Call ResetMResultFlag(tRoomRec, True)  ' 20170316

        'ICC -------------------

        Select Case piRecNoS
            Case 3
                ' Mode 3 marks the room with Cond -1 and clears both unit numbers.
                tRoomRec.Cond = -1
                tRoomRec.ACN.DiscrimNo = 0
                '' 090925 start
                tRoomRec.ACN.DiscrimNoM = 0
                '' 090925 end
            Case 4
                ' Mode 4 sets Cond to 2 and also drops the MECHRecNo link.
                tRoomRec.Cond = 2
                tRoomRec.MECHRecNo = 0
                tRoomRec.ACN.DiscrimNo = 0
                '' 090925 start
                tRoomRec.ACN.DiscrimNoM = 0

                '' 090925 end
            Case 5
                ' A nonzero result leaves the function still returning -1, and the room record is
                ' not rewritten.
                rtn = DeleteVRoom(tRoomRec, LOC_VKT, LOC_VKTINDEX)
                If rtn <> 0 Then Exit Function
                tRoomRec.Cond = -1

        End Select

        'データ更新
        Call tRoomRec.setDataForFilePut()

        ' Overwrites the same record position that was read at the start.
        FilePut(piRomFileNo, tRoomRec, piRecNo)

        miDeleteRoomRec = 0

        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.miDeleteRoomRec"
            .ZZExit(ProcName)
        End With
        Exit Function

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Exit Function


    End Function

    ''' <summary>
    ''' Returns 0 on success, -3 when DELVCL reports a negative result, and -1 when the VKT file
    ''' cannot be opened. A runtime error sets -2 but is re-raised, so the caller's handler receives
    ''' it. a_VKT and a_VKTINDEX are updated in place, so the caller's arrays stay in step with the
    ''' file.
    ''' </summary>
    Private Function DeleteVRoom(ByRef ptRoomRec As typAcr.RoomConditionRec, ByRef a_VKT() As typAcv.VktRec, ByRef a_VKTINDEX() As Short) As Short
        Dim errno As Short
        Dim iFileNo As Short
        Dim rtn As Short
        Dim iRecNo As Short
        Const ProcName As String = "DeleteVRoom"


        On Error GoTo ErrorHandler


        With AppMain.GBLDebugTrace

            .ZZEnt(ProcName)
        End With

        errno = 0

        rtn = DELVCL(ptRoomRec.VRM.KeisanID)

        If rtn < 0 Then
            errno = -3
        Else

            ' The record length is that of one VktRec, so record numbers passed to FilePut count
            ' whole system entries.
            iFileNo = FileOpenMan(GBL_WorkingDirectory & ".VKT", "RAND_W", Len(a_VKT(0)))

            If iFileNo < 0 Then
                errno = -1
            Else

                '外気負荷
                If ptRoomRec.VRM.EXKeitouID > 0 Then

                    ' a_VKTINDEX maps a system ID to its array slot, and that slot's RecNo gives
                    ' the file position.
                    iRecNo = a_VKTINDEX(ptRoomRec.VRM.EXKeitouID)

                    ' Removes this room's decided airflow and one room from the system; for
                    ' example Fuuryou 500, EXKettei 200 and RoomNum 3 become 300 and 2. When the
                    ' count reaches 0, the entry is blanked with ID -1 and placeholder strings.
                    a_VKT(iRecNo).Fuuryou = a_VKT(iRecNo).Fuuryou - ptRoomRec.VRM.EXKettei
                    a_VKT(iRecNo).RoomNum = a_VKT(iRecNo).RoomNum - 1

                    If a_VKT(iRecNo).RoomNum = 0 Then
                        a_VKT(iRecNo).ID = -1
                        a_VKT(iRecNo).Syubetu = 0
                        a_VKT(iRecNo).Kigou = "**********"
                        a_VKT(iRecNo).Meisyou = "********************"
                        a_VKT(iRecNo).Fuuryou = 0
                    End If

                    Call a_VKT(iRecNo).setDataForFilePut()
                    FilePut(iFileNo, a_VKT(iRecNo), a_VKT(iRecNo).RecNo)

                End If

                '室内負荷
                If ptRoomRec.VRM.SAKeitouID > 0 Then
                    ' The supply-air system is handled exactly like the outdoor-air one, using
                    ' SAKettei; if both IDs name the same system, the entry is decremented twice.
                    iRecNo = a_VKTINDEX(ptRoomRec.VRM.SAKeitouID)

                    a_VKT(iRecNo).Fuuryou = a_VKT(iRecNo).Fuuryou - ptRoomRec.VRM.SAKettei
                    a_VKT(iRecNo).RoomNum = a_VKT(iRecNo).RoomNum - 1

                    If a_VKT(iRecNo).RoomNum = 0 Then
                        a_VKT(iRecNo).ID = -1
                        a_VKT(iRecNo).Syubetu = 0
                        a_VKT(iRecNo).Kigou = "**********"
                        a_VKT(iRecNo).Meisyou = "********************"
                        a_VKT(iRecNo).Fuuryou = 0
                    End If

                    Call a_VKT(iRecNo).setDataForFilePut()
                    FilePut(iFileNo, a_VKT(iRecNo), a_VKT(iRecNo).RecNo)


                End If

                ' Setting iFileNo to 0 keeps the guard below and the error handler from closing
                ' the file a second time.
                FileClose(iFileNo)
                iFileNo = 0

                'Add start 090727
                '室情報の初期化
                ptRoomRec.VRM.Syubetu = 0
                ptRoomRec.VRM.KeisanNo = 0
                ptRoomRec.VRM.KeisanID = 0

                'Add start 090709 : 室内外負荷の内訳情報を初期化
                ptRoomRec.VRM.EXKeitouID = 0
                ptRoomRec.VRM.EXKeisan = 0
                ptRoomRec.VRM.EXKettei = 0

                '室内負荷値
                ptRoomRec.VRM.SAKeitouID = 0
                ptRoomRec.VRM.SAKeisan = 0
                ptRoomRec.VRM.SAKettei = 0

                '内外比
                ptRoomRec.VRM.Kaisu = 0
                'Add end   090727

            End If
        End If


        ' Reached with iFileNo at 0 after the close above, or negative after a failed open, so no
        ' file handle is closed twice.
        If iFileNo > 0 Then
            FileClose(iFileNo)
        End If

        DeleteVRoom = errno
        With AppMain.GBLDebugTrace
            .ZZExit(ProcName & " " & CStr(errno))
        End With


        Exit Function

ErrorHandler:
        errno = -2
        ' The error text is replaced with a file-error message before re-raising, so the caller
        ' traces this message.
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ROM または VKT")
        If iFileNo > 0 Then
            FileClose(iFileNo)
        End If
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function

    End Function
	
	''' <summary>
	''' Numeric columns pass through Strf_.ChgVal before conversion. ACN.Calc and ACV(.).VNum are
	''' read from the record before being overwritten, so the record's earlier contents affect the
	''' result.
	''' </summary>
	Private Sub mSetRoomData(ByRef ptRoomRec As typAcr.RoomConditionRec, ByRef phcData() As String, ByRef phcDataSub() As String)
		
		'******************************************************************************
		'機能：室データ設定
		'
        '引数：ptRoomRec   (O)    : 室条件データ
		'      phcData()   (I)    : データ
		'      phcDataSub() (I)    : データ
		'
		'戻値：
		'
		'備考：
		'
		'******************************************************************************
		
        On Error GoTo ErrorHandler
		
		With AppMain.GBLDebugTrace
			Dim ProcName As String = "frmEditRoom.mSetRoomData"
			.ZZEnt(ProcName)
		End With
		
		ptRoomRec.ROOM.Kai = phcData(0)
		ptRoomRec.ROOM.Kigou = phcData(1)
		ptRoomRec.ROOM.Meisyou = phcData(2)
		ptRoomRec.ROOM.MENSEKI = CSng(Strf_.ChgVal(phcData(3)))
		ptRoomRec.ROOM.TAKASA = CSng(Strf_.ChgVal(phcData(4)))
		ptRoomRec.ROOM.Youseki = CDbl(Strf_.ChgVal(phcData(5)))
		
		ptRoomRec.RoomIn.RSDB = CSng(Strf_.ChgVal(phcData(6)))
		ptRoomRec.RoomIn.RSX = CSng(Strf_.ChgVal(phcData(7)))
		ptRoomRec.RoomIn.RWDB = CSng(Strf_.ChgVal(phcData(8)))
		ptRoomRec.RoomIn.RWX = CSng(Strf_.ChgVal(phcData(9)))
		ptRoomRec.RoomIn.RSRH = CSng(Strf_.ChgVal(phcDataSub(0)))
        ptRoomRec.RoomIn.rsh = CSng(Strf_.ChgVal(phcDataSub(1)))
		ptRoomRec.RoomIn.RSWB = CSng(Strf_.ChgVal(phcDataSub(2)))
		ptRoomRec.RoomIn.RWRH = CSng(Strf_.ChgVal(phcDataSub(3)))
        ptRoomRec.RoomIn.rwh = CSng(Strf_.ChgVal(phcDataSub(4)))
		ptRoomRec.RoomIn.RWWB = CSng(Strf_.ChgVal(phcDataSub(5)))
		
		Dim ksyubetu As Short
		
		With ptRoomRec.ACN
			ksyubetu = .Calc
			' Keeps the group of three that the old Calc belonged to and replaces the position
			' within it with column 10; for example, an old Calc of 5 gives 3 * Int(4/3) = 3, and
			' column 10 = 2 then gives 5.
			.Calc = CShort(Val(phcData(10))) + 3 * Int((ksyubetu - 1) / 3)
			.FCU1 = CShort(Strf_.ChgVal(phcData(33)))
			.FCU2 = CShort(Strf_.ChgVal(phcData(44)))
			.FCU3 = CShort(Strf_.ChgVal(phcData(55)))
			.FCU4 = CShort(Strf_.ChgVal(phcData(66)))
			.MITSUDO = CSng(Strf_.ChgVal(phcData(11)))
			.NHITO = CShort(Strf_.ChgVal(phcData(12)))
			.GAIKI = CSng(Strf_.ChgVal(phcData(13)))
			
			' A positive explicit outdoor-air amount in column 14 is used as is; otherwise the
			' amount is derived from the number of people times column 13.
			.OAman = CInt(Strf_.ChgVal(phcData(14)))
			If .OAman > 0 Then
				.OAn = .OAman
			Else
				
                ' With no person count, density times floor area is used, and any fraction below 1
                ' is raised to 1; for example 0.2 times 3 m² gives 0.6, so 1 person, and with a
                ' column 13 value of 30 the result is 30 before DROUND.
                Dim sngOA As Single = .NHITO
                If sngOA <= 0 Then
                    sngOA = .MITSUDO * ptRoomRec.ROOM.MENSEKI
                    If sngOA > 0 And sngOA < 1 Then
                        sngOA = 1
                    Else
                        sngOA = AROUND(sngOA, 1)
                    End If
                End If

                .OAn = DROUND(sngOA * CSng(Strf_.ChgVal(phcData(13))), 1)
            End If
            .OAZero = CShort(Strf_.ChgVal(phcData(20)))
            ' The zero flag in column 20 overrides both ways of setting outdoor air, and OA always
            ' ends equal to OAn.
            If .OAZero = 1 Then .OAn = 0
            .OA = .OAn

            .ZenkoritsuS = CSng(Strf_.ChgVal(phcData(15)))
            .ZenkoritsuW = CSng(Strf_.ChgVal(phcData(16)))
            .SUKIFUUW = CSng(Strf_.ChgVal(phcData(17)))
            .FUUW = CSng(Strf_.ChgVal(phcData(18)))
            .KOUW = CSng(Strf_.ChgVal(phcData(19)))
            .GaikiHenko = CShort(Strf_.ChgVal(phcData(21)))
            .woX = CSng(Strf_.ChgVal(phcData(22)))
        End With

        Dim j As Short
        For j = 1 To 2
            With ptRoomRec.ACV(j - 1)
                ' Uses the VNum stored before it is reset to 8 on the next line; for example
                ' Youseki 100 and an old VNum of 6 give a V1 of 600.
                .V1 = DROUND(ptRoomRec.ROOM.Youseki * .VNum, 1)
                .qv = 0
                .VNum = 8
                .Qrc = 0
                .dth = 0
                .Qrh = 0
                .Qr = 0
            End With
        Next

        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.mSetRoomData"
            .ZZExit(ProcName)
        End With
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Exit Sub
	End Sub
	
	''' <summary>
	''' Zone 0 stands for the whole room, taking its area from column 3 and having no direction;
	''' zones 1 to 4 come from the four direction blocks, with an area of 0.
	''' </summary>
	Private Sub mSetZoneData(ByRef ptZoneRec As typAcz.RoomZoneRec, ByRef phcData() As String, ByRef phcDataSub() As String)
		Dim i As Short
		
		'******************************************************************************
		'機能：ゾーンデータ設定
		'
        '引数：ptZoneRec    (O)   : ゾーンデータ
		'      phcData()    (I)    : データ
		'      phcDataSub() (I)    : データ
		'
		'戻値：なし
		'
		'備考：
		'
		'******************************************************************************
		
        On Error GoTo ErrorHandler
		
		With AppMain.GBLDebugTrace
			Dim ProcName As String = "frmEditRoom.mSetZoneData"
			.ZZEnt(ProcName)
		End With
		
		For i = 0 To 4
            With ptZoneRec.Zone(i)
                If i = 0 Then
                    .DirectNo = 0
                    .Area = CSng(Strf_.ChgVal(phcData(3)))
                    .UseNo = 90
                    .PRShare = 0
                    .OAShare = 0
                Else
                    ' Reads the checkbox number that miAppendRoomRec stored earlier; a positive
                    ' number enables the zone with a PRShare of 100, and anything else marks it
                    ' unused with UseNo -1.
                    .DirectNo = CShort(Strf_.ChgVal(phcData(33 + (11 * (i - 1)))))
                    .Area = 0
                    .OAShare = 0
                    If .DirectNo > 0 Then
                        .UseNo = 90
                        .PRShare = 100
                    Else
                        .UseNo = -1
                        .PRShare = 0
                    End If
                End If
                If i = 0 Then
                    ' Zone 0 loads come from columns 23 to 32, and they also seed the room total
                    ' qT.
                    .qro.qcSH9 = CInt(Strf_.ChgVal(phcData(23)))
                    .qro.qcSH12 = CInt(Strf_.ChgVal(phcData(24)))
                    .qro.qcSH14 = CInt(Strf_.ChgVal(phcData(25)))
                    .qro.qcSH16 = CInt(Strf_.ChgVal(phcData(26)))
                    .qro.qcLH9 = CInt(Strf_.ChgVal(phcData(27)))
                    .qro.qcLH12 = CInt(Strf_.ChgVal(phcData(28)))
                    .qro.qcLH14 = CInt(Strf_.ChgVal(phcData(29)))
                    .qro.qcLH16 = CInt(Strf_.ChgVal(phcData(30)))
                    .qro.qhSH = CInt(Strf_.ChgVal(phcData(31)))
                    .qro.qhLH = CInt(Strf_.ChgVal(phcData(32)))
                    .Qr = .qro

                    ' qT starts from zone 0, so the loop must visit index 0 first; each direction
                    ' zone then adds its loads to the total.
                    ptZoneRec.qT = .qro
                Else
                    ' Block i uses columns 34 + 11(i - 1) to 43 + 11(i - 1); for example i = 2
                    ' reads 45 to 54.
                    .qro.qcSH9 = CInt(Strf_.ChgVal(phcData(34 + (11 * (i - 1)))))
                    .qro.qcSH12 = CInt(Strf_.ChgVal(phcData(35 + (11 * (i - 1)))))
                    .qro.qcSH14 = CInt(Strf_.ChgVal(phcData(36 + (11 * (i - 1)))))
                    .qro.qcSH16 = CInt(Strf_.ChgVal(phcData(37 + (11 * (i - 1)))))
                    .qro.qcLH9 = CInt(Strf_.ChgVal(phcData(38 + (11 * (i - 1)))))
                    .qro.qcLH12 = CInt(Strf_.ChgVal(phcData(39 + (11 * (i - 1)))))
                    .qro.qcLH14 = CInt(Strf_.ChgVal(phcData(40 + (11 * (i - 1)))))
                    .qro.qcLH16 = CInt(Strf_.ChgVal(phcData(41 + (11 * (i - 1)))))
                    .qro.qhSH = CInt(Strf_.ChgVal(phcData(42 + (11 * (i - 1)))))
                    .qro.qhLH = CInt(Strf_.ChgVal(phcData(43 + (11 * (i - 1)))))
                    .Qr = .qro

                    ' Loads are added to the total even for zones marked unused, so whatever
                    ' values stand in their columns still count.
                    ptZoneRec.qT.qcSH9 = ptZoneRec.qT.qcSH9 + .qro.qcSH9
                    ptZoneRec.qT.qcSH12 = ptZoneRec.qT.qcSH12 + .qro.qcSH12
                    ptZoneRec.qT.qcSH14 = ptZoneRec.qT.qcSH14 + .qro.qcSH14
                    ptZoneRec.qT.qcSH16 = ptZoneRec.qT.qcSH16 + .qro.qcSH16
                    ptZoneRec.qT.qcLH9 = ptZoneRec.qT.qcLH9 + .qro.qcLH9
                    ptZoneRec.qT.qcLH12 = ptZoneRec.qT.qcLH12 + .qro.qcLH12
                    ptZoneRec.qT.qcLH14 = ptZoneRec.qT.qcLH14 + .qro.qcLH14
                    ptZoneRec.qT.qcLH16 = ptZoneRec.qT.qcLH16 + .qro.qcLH16
                    ptZoneRec.qT.qhSH = ptZoneRec.qT.qhSH + .qro.qhSH
                    ptZoneRec.qT.qhLH = ptZoneRec.qT.qhLH + .qro.qhLH
                End If
            End With
        Next

        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.mSetZoneData"
            .ZZExit(ProcName)
        End With
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Exit Sub
    End Sub

    '追加・変更・キャンセルボタン　クリック
	
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Dim ret As MsgBoxResult
		
		'******************************************************************************
		'機能：キャンセルボタンのクリック
		'
		'引数：なし
		'
		'備考：
		'
		'******************************************************************************
		
        On Error GoTo ErrorHandler
		
		With AppMain.GBLDebugTrace
			Dim ProcName As String = "frmEditRoom.cmdCANCEL_Click"
			.ZZStart(ProcName)
		End With
		
		' No is the default button, and answering No returns without closing.
		ret = MsgBox("キャンセルすると変更したデータは保存されませんがよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information Or MsgBoxStyle.DefaultButton2, "各室負荷入力")
		If ret = MsgBoxResult.No Then
			Exit Sub
		End If
		' The MDI parent is disabled around Close, which runs frmEditRoom_FormClosing below before
		' MDIEnabled is turned back on.
		frmACE.MDIEnabled = False
		Me.Close()
		frmACE.MDIEnabled = True
        frmACE.cmdFuka.Focus()

        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.cmdCANCEL_Click"
            .ZZExit(ProcName)
        End With
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Exit Sub
	End Sub

	'フォームが閉じられるとき
	Private Sub frmEditRoom_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' Captured on entry and written back only in the error handler, so an error here leaves
		' Cancel at its incoming value.
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        On Error GoTo ErrorHandler

        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.Form_QueryUnload"
            .ZZStart(ProcName)
        End With

        ' Runs on every close of this form, whether from the Cancel button or any other close
        ' reason.
        frmACE.Enabled_OK_OVERWRITE()
        frmACE.EndChildForm()

        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.Form_QueryUnload"
            .ZZExit(ProcName)
        End With
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub cmdOnd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOnd.Click
		
		On Error GoTo ErrorHandler
		
		With AppMain.GBLDebugTrace
			Dim ProcName As String = "frmEditRoom.cmdOnd_Click"
			.ZZStart(ProcName)
		End With
		
        ' The button handler starts a new trace with ZZStart, while EditIppan logs as a nested
        ' call with ZZEnt.
        Call EditIppan()

		With AppMain.GBLDebugTrace
			Dim ProcName As String = "frmEditRoom.cmdOnd_Click"
			.ZZExit(ProcName)
		End With
        Exit Sub

ErrorHandler:
		AppMain.GBLDebugTrace.TraceBack()
		Exit Sub
	End Sub
	
	Private Sub EditIppan()
		
		On Error GoTo ErrorHandler
		
		With AppMain.GBLDebugTrace
			Dim ProcName As String = "frmEditRoom.EditIppan"
			.ZZEnt(ProcName)
		End With
		
		' The four PVT_ parameter sets are handed to RoomFukaInp before frmMIppan loads;
		' gGetBukkenParamData below passes the same four to the matching Get routine.
		Call RoomFukaInp.gSetBukkenParamData(PVT_SOLDEVO_Bukken, PVT_Mech_Bukken, PVT_Mech_PlanCondMan, PVT_Bukken)
		
        ' The order is load first, then show, then activate.
        frmMIppan.FormLoad()
        frmMIppan.Show()
		Call frmMIppan.FormActivate()

        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.EditIppan"
            .ZZExit(ProcName)
        End With
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Exit Sub
	End Sub
	
	''' <summary>
	''' Public, so it can be called from outside this form; it passes the same four PVT_ fields that
	''' EditIppan and EditRoomCond pass to gSetBukkenParamData.
	''' </summary>
	Public Sub gGetBukkenParamData()
		
		On Error GoTo ErrorHandler
		
		With AppMain.GBLDebugTrace
			Dim ProcName As String = "frmEditRoom.gGetBukkenParamData"
			.ZZEnt(ProcName)
		End With
		
		Call RoomFukaInp.gGetBukkenParamData(PVT_SOLDEVO_Bukken, PVT_Mech_Bukken, PVT_Mech_PlanCondMan, PVT_Bukken)
		
        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.gGetBukkenParamData"
            .ZZExit(ProcName)
        End With
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Exit Sub
	End Sub
	
	Private Sub cmdInpRoom_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInpRoom.Click
		'********************************************************************************
		'   機能：室条件の詳細入力へ
		'
		'   返送：なし
		'   備考：
		'
		'********************************************************************************

        On Error GoTo ErrorHandler

        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.cmdInpRoom_Click"
            .ZZStart(ProcName)
        End With

        ' The handler itself does nothing but trace and delegate.
        Call EditRoomCond()

        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.cmdInpRoom_Click"
            .ZZExit(ProcName)
        End With
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Exit Sub
    End Sub

	Private Sub EditRoomCond()

        On Error GoTo ErrorHandler

        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.EditRoomCond"
            .ZZEnt(ProcName)
        End With

        ' A negative index means there is no active row, and then no form is opened.
        If spdEditRoom_Sheet1.ActiveRowIndex >= 0 Then

            Call RoomFukaInp.gSetBukkenParamData(PVT_SOLDEVO_Bukken, PVT_Mech_Bukken, PVT_Mech_PlanCondMan, PVT_Bukken)

            'グリッドから行データ取得
            RoomFukaInp.gStoreRowData(spdEditRoom, RoomFukaInp.ghcRowData, Me.spdEditRoom_Sheet1.ActiveRowIndex + 1)
            ' The grid helpers take a 1-based row, hence ActiveRowIndex + 1, and the rows go into
            ' RoomFukaInp's shared arrays rather than local ones.
            RoomFukaInp.gStoreRowDataSub(spdEditRoom, RoomFukaInp.ghcRowDataSub, Me.spdEditRoom_Sheet1.ActiveRowIndex + 1)

            ' frmInpRoom receives the 0-based ActiveRowIndex as its edit row, unlike the 1-based
            ' row passed to the helpers above.
            frmInpRoom.FormLoad()
            'グリッドから行データ取得
            frmInpRoom.Set_EditRowNo = spdEditRoom_Sheet1.ActiveRowIndex
            frmInpRoom.Show()
            frmInpRoom.FormActivate()

        End If

        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.EditRoomCond"
            .ZZExit(ProcName)
        End With
        Exit Sub

ErrorHandler:
        ' Unlike the other handlers, this error path logs only an exit and does not call
        ' TraceBack.
        With AppMain.GBLDebugTrace
            Dim ProcName As String = "frmEditRoom.EditRoomCond"
            .ZZExit(ProcName)
        End With
        Exit Sub

    End Sub

End Class
