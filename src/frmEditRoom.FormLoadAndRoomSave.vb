' Lets the user edit room records in a spreadsheet grid and, on OK, writes the edited rows back to
' the .ROM and .ZON random-access files beside the working path. FormLoad sets up the grid once.
' FormActivate reads the shared data and the .BKN file, then clones the global mechanical objects
' into private fields with ToPVTData. It then reads, indexes and sorts the room rows and sets
' which buttons are enabled. cmdOK_Click validates and writes through miWriteRoomData; when
' RoomFukaInp.KakushitsuFukaModifiedFlag is set, it also copies the private objects back with
' ToGBLData and saves them. Hidden grid columns carry per-row bookkeeping: 83 holds the record
' number, 87 the row status and 88 the action flag.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports VB = Microsoft.VisualBasic
Imports ACE_R3.AceDefinition

Partial Friend Class frmEditRoom
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' On WM_CREATE the WS_CAPTION bits (border plus dialog frame) are cleared from the window
    ''' style, so the form is drawn without a title bar. The style is changed before MyBase.WndProc
    ''' handles the create message, and every other message passes straight to the base class.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)

        Const WM_CREATE As Integer = &H1
        Const WS_CAPTION As Long = &HC00000

        Select Case m.Msg
            Case WM_CREATE
                Dim style As UInteger = GetWindowLongW(Me.Handle, GWL_STYLE)
                SetWindowLongW(Me.Handle, GWL_STYLE, style And Not WS_CAPTION)

        End Select

        MyBase.WndProc(m)
    End Sub
    ''' <summary>
    ''' Layout is skipped while IsInitializing is True. Any error is traced and swallowed, so a
    ''' failed resize never reaches the caller.
    ''' </summary>
    Private Sub frmEditRoom_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmEditRoom:Form_Resize")

        If IsInitializing = True Then
            Exit Sub
        End If

        Resize_Renamed()

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Called explicitly rather than as a Load handler. PVTDPIResize guards the DPI scaling, so
    ''' loading the form again does not scale the controls twice.
    ''' </summary>
    Public Sub FormLoad()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmEditRoom.Form_Load")

        If PVTDPIResize = False Then
            AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If
        ' These objects are replaced by clones in ToPVTData when the form activates.
        PVT_Mech_Bukken.Initialize()

        PVT_Mech_PlanCondMan.Initialize()

        Call setSPDInputMap(spdEditRoom)
        Call setSPDInputMapLRKey(spdEditRoom)
        ' FrmActivateFlag goes back to 0 here and is set to 1 only at the end of a successful
        ' FormActivate.
        FrmActivateFlag = 0

        PVTPasteFLAG = False
        PVTKOUSINFlag = False
        PVTCopyBuf = ""
        ' cmdOK_Click and miWriteRoomData read this flag to decide whether private data is pushed
        ' to the globals and whether unchanged rows get their zone flags reset.
        RoomFukaInp.KakushitsuFukaModifiedFlag = False

        With spdEditRoom_Sheet1
            ' The grid has a fixed 1000 rows, and miWriteRoomData scans every one of them in both
            ' of its passes.
            .RowCount = 1000

            '非表示列を設定
            Dim i As Integer
            ' Columns 77 through 88 (12 columns) are locked and hidden. miWriteRoomData reads its
            ' bookkeeping values from columns 83, 87 and 88.
            For i = 77 To 88
                .Cells(0, i, .RowCount - 1, i).Locked = True
                .SetColumnVisible(i, False)
                .LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
            Next i

            'Sheetに設定した列数もあわせる
            .ColumnCount = 89

        End With

        Call setSPDDefaultCursor(spdEditRoom)

        Call spdInitFor5_0J(Me, Me.Name)

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' ToPVTData runs after JNLGET and ONDGET, so it clones whatever global data those calls leave
    ''' in place. gInitEmptyRecNo and the sort run only after the room data has been read into the
    ''' grid.
    ''' </summary>
    Public Sub FormActivate()

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmEditRoom.Activate")

        Call frmACE.Enabled_NO_OVERWRITE()

        Call gGetColHeaderName(spdEditRoom)

        Call JNLGET()
        Call ONDGET()

        ''物件情報
        Dim bkn_file As String
        ' The .BKN path is the working path plus an extension. cmdOK_Click rebuilds the same path
        ' to write PVT_Bukken back.
        bkn_file = GBL_WorkingDirectory & ".BKN"
        Call GetBukkenData(bkn_file, PVT_Bukken)

        Call ToPVTData()

        Call miReadRoomData()
        Call gInitEmptyRecNo()
        Call miSortRoomData()

        Call enabledControl()
        Call Resize_Renamed()
        ' Pending messages are pumped after layout and before the grid is shown and focused.
        System.Windows.Forms.Application.DoEvents()

        spdEditRoom.Visible = True
        frmACE.MDIEnabled =  True
		spdEditRoom.Focus()

		FrmActivateFlag = 1
        GBLDebugTrace.ZZExit("frmEditRoom.Activate")

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub
    ''' <summary>
    ''' The two mechanical objects are cloned, so grid edits stay off the globals until ToGBLData
    ''' runs. PVT_SOLDEVO_Bukken is assigned without Clone.
    ''' </summary>
    Private Sub ToPVTData()
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZEnt("frmEditRoom.ToPVTData")
        PVT_SOLDEVO_Bukken = Gbl_DRATELIN.Gbl_SOLDEVO_Bukken

        PVT_Mech_Bukken = Gbl_DRATELIN.Gbl_Mech_Bukken.Clone()
        PVT_Mech_PlanCondMan = Gbl_OND.Gbl_Mech_PlanCondMan.Clone()

        GBLDebugTrace.ZZExit("frmEditRoom.ToPVTData")
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Mirrors ToPVTData in the other direction, cloning again so the globals and the form's fields
    ''' hold separate objects after a save. It is called only from cmdOK_Click when
    ''' KakushitsuFukaModifiedFlag is set.
    ''' </summary>
    Private Sub ToGBLData()
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZEnt("frmEditRoom.ToGBLData")

        Gbl_DRATELIN.Gbl_SOLDEVO_Bukken = PVT_SOLDEVO_Bukken
        Gbl_DRATELIN.Gbl_Mech_Bukken = PVT_Mech_Bukken.Clone()
        Gbl_OND.Gbl_Mech_PlanCondMan = PVT_Mech_PlanCondMan.Clone()

        GBLDebugTrace.ZZExit("frmEditRoom.ToGBLData")
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Only Paste depends on state (PVTPasteFLAG); Insert, Delete, Copy and Input always evaluate
    ''' to True. Each button and its popup menu item share one Boolean, so the two stay in step.
    ''' </summary>
    Private Sub enabledControl()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt("frmEditRoom.EnabledControl")

        Dim bIns As Boolean
        Dim bDel As Boolean
        Dim bCopy As Boolean
        Dim bPaste As Boolean
        Dim bInput As Boolean
        'Insボタン
        bIns = IIf(True = True, True, False)
        'Delボタン
        bDel = IIf(True = True, True, False)
        'Copyボタン
        bCopy = IIf(True = True, True, False)
        'Pasteボタン
        bPaste = IIf(PVTPasteFLAG = True, True, False)
        'Input外表面積ボタン
        bInput = IIf(True = True, True, False)

        With spdEditRoom
            '' Insボタン
            cmdInsert.Enabled = bIns
            '' Delボタン
            cmdDelete.Enabled = bDel
            '' Copyボタン
            cmdCopy.Enabled = bCopy
            '' Pasteボタン
            cmdPaste.Enabled = bPaste
            'Input外表面積ボタン
            cmdInpRoom.Enabled = bInput

            Me.PopupEditRoom_edit0.Enabled = bIns
            Me.PopupEditRoom_edit1.Enabled = bDel
            Me.PopupEditRoom_edit2.Enabled = bCopy
            Me.PopupEditRoom_edit3.Enabled = bPaste
            Me.PopupEditRoom_edit4.Enabled = bInput
        End With 'spdEditRoom
        GBLDebugTrace.ZZExit("frmEditRoom.EnabledControl")

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' MDI input is disabled during the save and re-enabled on both the normal path and the error
    ''' path. When miWriteRoomData returns a negative value (validation errors or a write failure),
    ''' the form stays open for correction.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        On Error GoTo ErrorHandler

        Dim iRtn As Short
        Dim bDataModified As Boolean

        GBLDebugTrace.ZZStart("frmEditRoom.cmdOK_Click")

        frmACE.MDIEnabled = False

        bDataModified = False
        iRtn = miWriteRoomData(bDataModified)
        If iRtn >= 0 Then

            ''2018/02
            If RoomFukaInp.KakushitsuFukaModifiedFlag = True Then
                ToGBLData()
                Call JNLPUT()
                Call ONDPUT()
                ''物件情報
                Dim bkn_file As String
                bkn_file = GBL_WorkingDirectory & ".BKN"
                Call PutBukkenData(bkn_file, PVT_Bukken)

                bDataModified = True
            End If
            If bDataModified = True Then
                ' This only ever sets the document's modified flag; nothing here clears it.
                GBL_Appli.GetActiveDocument.ModifiedFlag = True
            End If
            Me.Close()

        End If

        frmACE.MDIEnabled = True
        frmACE.cmdFuka.Focus()

        Exit Sub
ErrorHandler:
        frmACE.MDIEnabled = True
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Works in two passes. First it validates every row whose action flag is "0" and collects the
    ''' messages into the error log. Any error shows the log and returns -1 before a file is opened.
    ''' Otherwise it opens the ROM and ZON files, builds the vent index, deletes records marked in
    ''' ghiRomRecNoArr, then updates or appends rows according to column 87. It returns 0 only after
    ''' every row is processed; pblUpdate reports whether any record was touched.
    ''' </summary>
    Private Function miWriteRoomData(ByRef pblUpdate As Boolean) As Short

        On Error GoTo ErrorHandler2

        Dim il As Short
        Dim ilResult As Short
        Dim wsTmpFilePath, wsTmpDirPathfN As String
        Dim ili As Integer
        Dim ilWrkResult As Short
        Dim typVktbuf(750) As typAcv.VktRec
        Dim wiVKeiIndexArr(750) As Short
        Dim wiVKeiCount As Short
        Dim ilVKeisnRowIndex As Integer
        Dim ilRomFileNo As Short
        Dim ilZonFileNo As Short
        Dim ili1 As Integer
        Dim iERR As Short
        Dim wsColData1 As String
        Dim wslPfKeishiki As String
        Dim ilRet As Short
        Dim iActErr As Short
        Dim wa_Errmsg() As String
        Dim wiErrCount As Short
        Dim wsErrName1, wsErrName2 As String
        Dim wsErrMsg As String
        Dim wiRecNo As Short
        Dim i As Integer
        Dim flg_action As String
        Dim wa As String
        Dim wzr As typAcr.RoomConditionRec
        Dim wmr As typAcz.RoomZoneRec
        Dim iRomRecNo As Short
        Dim iZonRecNo As Short
        Dim ilrow As Integer
        Dim j As Integer

        Dim wa_rowdata(76) As String

        GBLDebugTrace.ZZEnt("frmEditRoom.miWriteRoomData")

		' ローカル
		miWriteRoomData = -1
		' The result and pblUpdate are preset, so every early jump to ErrorHandler reports failure
		' and no update.
		pblUpdate = False

        iActErr = 0

        '''' チェック '''
        ACE_R3.frmErrorLog.FormLoad()
        ACE_R3.frmErrorLog.ElgClearLog()

        With spdEditRoom_Sheet1

            For ilrow = 1 To .RowCount

                ' The row buffer and error state are reset for each row, so values from the
                ' previous row cannot carry over.
                System.Array.Clear(wa_rowdata, 0, wa_rowdata.Length)
                wiErrCount = 0
                wa_Errmsg = Nothing

                ' Column 88 is the action flag. Rows whose trimmed flag is not "0" are neither
                ' validated nor written.
                flg_action = .Cells(ilrow - 1, 88).Text

                If Trim(flg_action) = "0" Then

                    Call gStoreRowData(spdEditRoom, wa_rowdata, ilrow)
                    Call gCheckRowData(wa_rowdata, wa_Errmsg, wiErrCount)
                    If wiErrCount > 0 Then
                        wsErrName1 = .Cells(ilrow - 1, 1).Text
                        wsErrName2 = .Cells(ilrow - 1, 2).Text
                        ' Placeholders are filled in order. For example, row 5 with names X and Y
                        ' yields "行：5 『X Y』のデータにエラーがあります。", followed by each detail message.
                        wsErrMsg = "行：%01 『%02 %03』のデータにエラーがあります。"
                        wsErrMsg = Replace(wsErrMsg, "%01", ilrow)
                        wsErrMsg = Replace(wsErrMsg, "%02", wsErrName1)
                        wsErrMsg = Replace(wsErrMsg, "%03", wsErrName2)

                        Call ACE_R3.frmErrorLog.ElgAddMessage(wsErrMsg)
                        For ili = LBound(wa_Errmsg) To UBound(wa_Errmsg)
                            Call ACE_R3.frmErrorLog.ElgAddMessage(wa_Errmsg(ili))
                        Next
                        iActErr = iActErr + wiErrCount
                    End If

                End If

            Next ilrow
        End With  'With spdEditRoom_Sheet1

        ' Files are not open yet at this point, so their numbers are 0 and ErrorHandler skips
        ' closing them before returning -1.
        If iActErr > 0 Then
            Call ACE_R3.frmErrorLog.ShowDialog()
            GoTo ErrorHandler
        End If

        wsColData1 = ""

        '''' 初期化 ''''
        wzr.Initialize()
        wmr.Initialize()

        wsTmpFilePath = GBL_WorkingDirectory
        wsTmpDirPathfN = wsTmpFilePath & ".ROM"
        ' Both files are opened for random read/write with their fixed record lengths. Each
        ' handler closes a file only when its number is positive.
        ilRomFileNo = FileOpenMan(wsTmpDirPathfN, "RAND_RW", typAcr.RoomConditionRecLength)
        wsTmpDirPathfN = wsTmpFilePath & ".ZON"
        ilZonFileNo = FileOpenMan(wsTmpDirPathfN, "RAND_RW", typAcz.RoomZoneRecLength)

        '2009/11/26
        iERR = AceVSub3.MakeIndex_VentKeitou(typVktbuf, wiVKeiCount, wiVKeiIndexArr)

        ' A negative result from building the vent index aborts the save with -1.
        If iERR < 0 Then GoTo ErrorHandler
        iERR = 0

        ' ''' 計算
        For iRomRecNo = 1 To UBound(ghiRomRecNoArr)

            ' Codes 3, 4 and 5 delete the record. Afterwards the entry is restored to 0 unless the
            ' code was 4. iERR is checked for every entry, so a failing delete stops the loop at
            ' once.
            Select Case ghiRomRecNoArr(iRomRecNo)

                Case 3, 4, 5
                    SelectSDUSub.gResetSDUSanteiFlgByRomRec(iRomRecNo, ilRomFileNo, ilZonFileNo)
                    iERR = miDeleteRoomRec(iRomRecNo, ilRomFileNo, ilZonFileNo, typVktbuf, wiVKeiIndexArr, wiVKeiCount, ghiRomRecNoArr(iRomRecNo))
                    If ghiRomRecNoArr(iRomRecNo) <> 4 Then
                        Call gRestoreRomRecNo(iRomRecNo, 0)
                    End If

                    pblUpdate = True
            End Select
            If iERR < 0 Then
                GoTo ErrorHandler
            End If

        Next

        '-----------------------------------
        iERR = 0

        With spdEditRoom_Sheet1

            For ilrow = 1 To .RowCount

                flg_action = .Cells(ilrow - 1, 88).Text

                If Trim(flg_action) = "0" Then

                    ' Column 87 is the row status. "0" is an unchanged row and is touched only
                    ' when the load flag is set. "1" rewrites an existing record from the grid.
                    ' "2" appends the row into a free record number.
                    wa = .Cells(ilrow - 1, 87).Text
                    Select Case Trim(wa)
                        Case "0"
                            If RoomFukaInp.KakushitsuFukaModifiedFlag = True Then
                                wslPfKeishiki = .Cells(ilrow - 1, 83).Text
                                ' Val turns column 83 into the record number, for example "12"
                                ' becomes 12 and non-numeric text becomes 0.
                                iERR = miUpdateRoomRec2(Val(wslPfKeishiki), ilRomFileNo, ilZonFileNo)
                                Call gResetSDUSanteiFlgByRomRec(Val(wslPfKeishiki), ilRomFileNo, ilZonFileNo)
                                pblUpdate = True
                            End If

                            ' すでに登録データ ----------------
                        Case "1"
                            wslPfKeishiki = .Cells(ilrow - 1, 83).Text
                            iERR = miUpdateRoomRec(Val(wslPfKeishiki), ilrow, ilRomFileNo, ilZonFileNo)
                            Call gResetSDUSanteiFlgByRomRec(Val(wslPfKeishiki), ilRomFileNo, ilZonFileNo)
                            pblUpdate = True

                            ' 空き部屋を利用 -------------------
                        Case "2"
                            iZonRecNo = giGetEmptyRomRecNo()
                            ' When no free record number is available (0 or below), the new row is
                            ' skipped without an error.
                            If iZonRecNo > 0 Then
                                iERR = miAppendRoomRec(iZonRecNo, ilrow, ilRomFileNo, ilZonFileNo)
                                pblUpdate = True
                            End If
                    End Select

                    If iERR < 0 Then
                        GoTo ErrorHandler
                    End If

                End If
            Next

            ' The success value is set only after the full loop. Execution then falls into
            ' ErrorHandler, which also serves as the normal exit that closes the files.
            miWriteRoomData = 0

        End With 'spdEditRoom_Sheet1

ErrorHandler:
        If ilRomFileNo > 0 Then FileClose(ilRomFileNo)
        If ilZonFileNo > 0 Then FileClose(ilZonFileNo)

        GBLDebugTrace.ZZExit("frmEditRoom.miWriteRoomData")
        Exit Function

' Runtime errors end here: both files are closed and the error is traced, and the result stays at
' -1.
ErrorHandler2:

        If ilRomFileNo > 0 Then FileClose(ilRomFileNo)
        If ilZonFileNo > 0 Then FileClose(ilZonFileNo)

        GBLDebugTrace.TraceBack()

    End Function
    ''' <summary>
    ''' Reads the room record and finds its zone through ZoneRecNo. A value below 1 means no zone
    ''' exists yet, so the room's own record number is used and the zone is initialized from the
    ''' row. The result is -1 unless both records are written.
    ''' </summary>
    Private Function miUpdateRoomRec(ByRef piRecNo As Short, ByRef plRow As Integer, ByRef piRomFileNo As Short, ByRef piZonFileNo As Short) As Short
        Dim r As typAcr.RoomConditionRec     ' 居室条件ワーク
        Dim rs As typAcz.RoomZoneRec         ' 室系統ワーク
        Dim wirt As Short         ' R/W フラグ

        Dim widat(76) As String ' ワーク用 BLANKデータ
        Dim widat_2(5) As String ' ワーク用 BLANKデータ
        Dim ists As Short
        Dim bInsert As Boolean
        Dim iCount As Short
        Dim iZonMode As Short

        On Error GoTo ErrorHandler

		GBLDebugTrace.ZZEnt("frmEditRoom.miUpdateRoomRec")

		r.Initialize()        : rs.Initialize()        ' 居室条件ワーク

		miUpdateRoomRec = -1        ' ローカル

		FileGet(piRomFileNo, r, piRecNo)        ' Read room character for monthly

        bInsert = False
        iZonMode = r.ZoneRecNo   'piRecNo
        If iZonMode < 1 Then
            iZonMode = piRecNo
            bInsert = True
        Else
            FileGet(piZonFileNo, rs, iZonMode)        ' Read room zone
        End If

        Call gStoreRowData(spdEditRoom, widat, plRow)
        Call gStoreFCUHoui(widat)
        ' Direction names sit at indices 33, 44, 55 and 66 (33 + 11*(k-1)) and are replaced with
        ' the code returned in ists, which is preset to -1. For example, k = 3 gives index 55.
        For iCount = 1 To 4
            ists = -1
            Call gCheckHouiName(widat(33 + 11 * (iCount - 1)), ists)
            widat(33 + 11 * (iCount - 1)) = CStr(ists)

        Next iCount

        Call gStoreRowDataSub(spdEditRoom, widat_2, plRow)

        If bInsert = True Then
            Call gInitZoneData(rs, widat, piRecNo)
        End If
        Call mSetRoomData(r, widat, widat_2)    ' データセット
        Call mSetZoneData(rs, widat, widat_2)

        ''ファン情報を削除
        Select Case Int(r.ACN.DiscrimNo / 1000)
            '' FCU
            Case 1, 2
                Call AceUMA.DeleteFCUResult(piRecNo, rs.Zone)
                '' ACP
            Case 3
                Call AceUMA.DeleteACPResult(piRecNo, rs.Zone)
        End Select

        ' Result flags and all five zone selection flags, plus the GU flag, are cleared before
        ' writing.
        Call AceUMA.ResetMResultFlag(r, False)

        For iCount = 0 To 4
            rs.SenteiFlag(iCount) = 0
        Next

        rs.SenteiFlagGU = 0

        With r
            ' setDataForFilePut is called on the room record before FilePut.
            Call .setDataForFilePut()
        End With

        FilePut(piRomFileNo, r, piRecNo)        ' Write room character for monthly

        ' The zone record goes to iZonMode, which equals piRecNo when the zone was just created.
        FilePut(piZonFileNo, rs, iZonMode)

        miUpdateRoomRec = 0

		GBLDebugTrace.ZZExit("frmEditRoom.miUpdateRoomRec")


        Exit Function
ErrorHandler:
        GBLDebugTrace.TraceBack()
        Exit Function


    End Function
    ''' <summary>
    ''' Works without the grid. It reads the room and zone records and clears the result and
    ''' selection flags, but writes only the zone record back. When ZoneRecNo is below 1, the record
    ''' written at piRecNo is a freshly initialized zone.
    ''' </summary>
    Private Function miUpdateRoomRec2(ByRef piRecNo As Short, ByRef piRomFileNo As Short, ByRef piZonFileNo As Short) As Short
        Dim r As typAcr.RoomConditionRec     ' 居室条件ワーク
        Dim rs As typAcz.RoomZoneRec         ' 室系統ワーク
        Dim wirt As Short         ' R/W フラグ
        Dim ists As Short
        Dim iCount As Short

        Dim iZonMode As Short

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt("frmEditRoom.miUpdateRoomRec2")

        r.Initialize()        : rs.Initialize()        ' 居室条件ワーク

        miUpdateRoomRec2 = -1        ' ローカル

        FileGet(piRomFileNo, r, piRecNo)        ' Read room character for monthly

        iZonMode = r.ZoneRecNo   'piRecNo
        If iZonMode < 1 Then
            iZonMode = piRecNo
        Else
            FileGet(piZonFileNo, rs, iZonMode)        ' Read room zone
        End If


        Call AceUMA.ResetMResultFlag(r, False)
        For iCount = 0 To 4
            rs.SenteiFlag(iCount) = 0
        Next

        rs.SenteiFlagGU = 0

        FilePut(piZonFileNo, rs, iZonMode)

        miUpdateRoomRec2 = 0

        GBLDebugTrace.ZZExit("frmEditRoom.miUpdateRoomRec2")


        Exit Function
ErrorHandler:
        GBLDebugTrace.TraceBack()
        Exit Function
    End Function
End Class
