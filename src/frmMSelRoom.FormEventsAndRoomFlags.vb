' Lists the rooms that belong to the current system (GBL_KEITOU) and lets the user sort them, pick
' one for input, cancel one, or move on to the next form. It also clears stored selection flags
' when the option check boxes change. FormLoad must run before FormActivate. FrmLoadedFlag stops
' the load from repeating, and FrmActivateFlag stops the activation from repeating. The check-box
' handlers do nothing until FrmActivateFlag reaches 1. Room data goes through the .ROM and .ZON
' working files, opened by record length. Each room record points to its zone record through
' ZoneRecNo, so the room record is always read first.
Option Strict Off
Option Explicit On


Partial Friend Class frmMSelRoom
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナによって生成されたコード "
#End Region

    ''' <summary>
    ''' Takes the room at GBL_SELROOM(NoRm) out of its system. It restores the room's saved fields,
    ''' unlinks the room in .ROM, resets its zone in .ZON, then calls SelRoomSub.SetRoomNum and
    ''' SelRoomSub.FCUDelete. It returns 0 on success or when the lookup sends it straight to the
    ''' exit. It returns -1 if a working file fails to open, or the negative status from either
    ''' SelRoomSub call. LastCond becomes 1 only when both calls succeed.
    ''' </summary>
    Private Function KeitouCancel20103RoomForPK1Dai(ByRef itype As Short, ByRef NoRm As Short, ByRef LastCond As Short) As Short
        Dim WalkRoom As typAcr.RoomConditionRec
        Dim WalkZone As typAcz.RoomZoneRec
        Dim WalkKeitou As typAck.KeitouInformRec
        ' Holds the handle of whichever file is open. It is set back to 0 after each close so the
        ' exit and error paths never close a file twice.
        Dim walkfile As Short
        '       エラーの処理
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZEnt("KeitouCancelRoom")
        '    'add 02/04/09
        WalkRoom.Initialize()
        WalkZone.Initialize()

        ' Set to 0 first so every early exit reports that nothing finished.
        LastCond = 0
        Dim returnVal As Short = 0
        '       中間点をキャンセルする。
        If ACUInpRoom.mtGetKeitouInfByDiscrimNo(WalkKeitou, GBL_SELROOM(NoRm).DiscrimNo) Then GoTo Keitou_Cancel_Room_Exit

        ' Reached only when the system lookup by DiscrimNo returned False. The M-suffixed fields
        ' are copied into the live ones before they are zeroed, because reversing the order would
        ' restore zeros.
        GBL_SELROOM(NoRm).SelFlag = 0
        GBL_SELROOM(NoRm).ACFlag = GBL_SELROOM(NoRm).ACFlagM
        GBL_SELROOM(NoRm).DiscrimNo = GBL_SELROOM(NoRm).DiscrimNoM
        GBL_SELROOM(NoRm).SelFlagM = 0
        GBL_SELROOM(NoRm).ACFlagM = 0
        GBL_SELROOM(NoRm).DiscrimNoM = 0

        '        \ROM
        Dim status As Short
        ' FileOpenMan returns a negative handle on failure, so the function stops before any room
        ' record is touched.
        walkfile = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
        If walkfile < 0 Then
            returnVal = -1 : GoTo Keitou_Cancel_Room_Exit
        End If
        ' The text fields are emptied before each read, and ResetAllRoomFlag does the same before
        ' its reads.
        WalkRoom.ROOM.Kai = ""
        WalkRoom.ROOM.Kigou = ""
        WalkRoom.ROOM.Meisyou = ""
        ' Both the ACN and VRM system numbers are zeroed, which unlinks the room from the system
        ' in the working file.
        FileGet(walkfile, WalkRoom, GBL_SELROOM(NoRm).RecNo)
        WalkRoom.ACN.DiscrimNo = 0
        WalkRoom.VRM.DiscrimNo = 0
        GBL_SELROOM(NoRm).setDataForFilePut()
        FilePut(walkfile, WalkRoom, GBL_SELROOM(NoRm).RecNo)
        FileClose(walkfile)
        walkfile = 0
        '\ZON
        walkfile = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
        If walkfile < 0 Then
            returnVal = -1 : GoTo Keitou_Cancel_Room_Exit
        End If
        ' The zone record number comes from the room record read above, so the .ROM step must come
        ' first.
        FileGet(walkfile, WalkZone, WalkRoom.ZoneRecNo)
        Dim i As Short
        ' Each of the five zone slots whose UseNo is not -1 gets UseNo 90. Unused slots keep -1.
        For i = 0 To 4
            If WalkZone.Zone(i).UseNo <> -1 Then WalkZone.Zone(i).UseNo = 90
        Next i
        ' Zone 0 takes back the whole room area with both shares at 0, and Qr goes back to qro.
        ' For a room with MENSEKI 50, zone 0 ends with Area 50, and every other slot with DirectNo
        ' of at least 0 ends with Area 0 and PRShare 100.
        WalkZone.Zone(0).Area = WalkRoom.ROOM.MENSEKI
        WalkZone.Zone(0).PRShare = 0
        WalkZone.Zone(0).OAShare = 0
        WalkZone.Zone(0).Qr = WalkZone.Zone(0).qro
        WalkZone.SenteiFlag(0) = SenteiFlagOFF
        Dim j As Short
        For j = 1 To 4
            If WalkZone.Zone(j).DirectNo > -1 Then
                WalkZone.Zone(j).Area = 0 'PAC/GU以外の系統から削除された時の処理（zoneエリア=0）
                WalkZone.Zone(j).PRShare = 100
                WalkZone.Zone(j).OAShare = 0
                WalkZone.Zone(j).Qr = WalkZone.Zone(j).qro
                WalkZone.SenteiFlag(j) = SenteiFlagOFF
            End If
        Next j
        WalkZone.SenteiFlagGU = SenteiFlagOFF
        FilePut(walkfile, WalkZone, WalkRoom.ZoneRecNo)
        FileClose(walkfile)
        walkfile = 0
        ' These flags are cleared only on the local copy, which then supplies the DiscrimNo for
        ' both SelRoomSub calls.
        WalkKeitou.SenteiFlag = SenteiFlagOFF
        WalkKeitou.MultiFlag = SenteiFlagOFF
        WalkKeitou.SenteiFlagGU = SenteiFlagOFF
        ' SetRoomNum must succeed before FCUDelete runs. Any negative status is returned as is and
        ' leaves LastCond at 0.
        status = SelRoomSub.SetRoomNum(itype, WalkKeitou.DiscrimNo, RENEW_SENTEI_OFF, True)
        If status < 0 Then
            returnVal = status
            GoTo Keitou_Cancel_Room_Exit
        End If
        status = SelRoomSub.FCUDelete(WalkKeitou.DiscrimNo, GBL_SELROOM(NoRm).RecNo)
        If status < 0 Then
            returnVal = status
        Else
            LastCond = 1
        End If
' Success and failure paths share this exit, and it closes a file that is still open after an
' early jump.
Keitou_Cancel_Room_Exit:
        If walkfile > 0 Then FileClose(walkfile)
        KeitouCancel20103RoomForPK1Dai = returnVal
        GBLDebugTrace.ZZExit("KeitouCancelRoom " & CStr(returnVal))
        Exit Function
' The handler closes the open file, replaces the description with FILOPEN's message naming the ZON
' or ROM work file, and raises the error again. Because of that, the -2 never reaches the caller
' as a return value.
ErrorHandler:
        returnVal = -2
        If walkfile > 0 Then FileClose(walkfile)
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
    ''' <summary>
    ''' Runs its body once per load and sets FrmActivateFlag last. An error therefore leaves the
    ''' flag at 0, and the next activation tries again.
    ''' </summary>
    Public Sub FormActivate()
        If FrmActivateFlag = 0 Then
            On Error GoTo ERROR_GET_ZAI
            GBLDebugTrace.ZZStart("frmMSelRoom:Init")
            '負荷表を読む
            Dim status As Short = ReadSelRoomData(GBL_SELROOM, GBL_SelRoomNum)
            ' The Gaichoki button and its popup item appear for either kind of system. Panel1 also
            ' appears for a system whose Syukei is 20103.
            Dim isGaichokiK_General As Boolean = typAck.gblIsPacGaichoKi(GBL_KEITOU)
            Dim isMultiGaichokiK As Boolean = typAck.gblIsMPacGUnitK(GBL_KEITOU)
            Me.cmdGaichoki.Visible = isGaichokiK_General Or isMultiGaichokiK
            Me.PopupMSelRoom_Edit3.Visible = isGaichokiK_General Or isMultiGaichokiK
            If GBL_KEITOU.Syukei = 20103 Then
                Me.Panel1.Visible = True
            Else
                Me.Panel1.Visible = isGaichokiK_General
            End If
            SetGoAC_Button()
            ' Room input and cancel are disabled when the grid has no rows.
            If spdMRoom_Sheet1.RowCount = 0 Then
                cmdInpRoom.Enabled = False
                cmdTorikesi.Enabled = False
            Else
                cmdInpRoom.Enabled = True
                cmdTorikesi.Enabled = True
            End If
            ' These assignments fire the CheckedChanged handlers, but FrmActivateFlag is still 0
            ' here, so the handlers change nothing.
            If Me.Panel1.Visible Then
                Me.ChkGaikiYusen.Checked = GBL_KEITOU.GaikiYusen
                Me.ChkNaibufukaKoryo.Checked = GBL_KEITOU.NaibufukaKoryo
            End If
            ' Column 13 of each grid row holds that room's index into GBL_SELROOM. NoRm becomes
            ' the 1-based grid row of the first selected room, or stays 1 if no room is selected.
            ' For example, if grid row index 2 maps to a room with SelFlag 1, NoRm is 3, and row 2
            ' becomes active and is scrolled to the top.
            Dim walksort As Integer
            NoRm = 1
            For walksort = 1 To GBL_SelRoomNum
                Dim searchSort As Short = CShort(Me.spdMRoom_Sheet1.Cells(walksort - 1, 13).Text)
                If GBL_SELROOM(searchSort).SelFlag = 1 Then
                    NoRm = walksort
                    Exit For
                End If
            Next walksort
            Me.spdMRoom_Sheet1.SetActiveCell(NoRm - 1, 0)
            Me.spdMRoom_Sheet1.AddSelection(NoRm - 1, 0, 1, 1)
            Me.spdMRoom.SetViewportTopRow(0, NoRm - 1)
            Resize_Renamed()
            System.Windows.Forms.Application.DoEvents()
            Me.spdTitle.Visible = True
            Me.spdMRoom.Visible = True
            Me.spdMRoom.Focus()
            FrmActivateFlag = 1
        End If
        Exit Sub
ERROR_GET_ZAI:
        '   エラー処理（全体）
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' The DPI resize runs before the FrmLoadedFlag check, so PVTDPIResize alone keeps it to a
    ''' single run. The rest of the setup is skipped while the form counts as loaded. The grids and
    ''' Panel1 stay hidden until FormActivate shows them.
    ''' </summary>
    Public Sub FormLoad()
        On Error GoTo ERROR_FND
        Dim i As Short
        GBLDebugTrace.ZZStart("frmMSelRoom:Form_Load")
        If Not PVTDPIResize Then
            Call DPIUtil.AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If
        If FrmLoadedFlag Then Exit Sub
        Dim strKeitouKubunBuf As String 'ADD
        ROOMDATA.Initialize()
        ROOMZONE.Initialize()
        FrmActivateFlag = 0
        Me.cmdGoAC.Visible = False
        Me.cmdCLOSE.Visible = True
        Me.spdTitle.Visible = False
        Me.spdMRoom.Visible = False
        Me.Panel1.Visible = False
        PVT_ThisRenewFlag = RENEW_SENTEI_OFF
        ' PVT_Itype values 1 to 6 pick the title text. Any other value leaves the buffer Nothing,
        ' so the brackets in the title come out empty.
        Select Case PVT_Itype
            Case 1
                strKeitouKubunBuf = "ファンコイルユニットの算定"
            Case 2
                strKeitouKubunBuf = "ユニット形空気調和機の算定"
                If gblIsDCU Then
                    strKeitouKubunBuf = "ダブルコイル空調システムの算定"
                End If
            Case 3
                strKeitouKubunBuf = "パッケージ形空気調和機の算定（系統で１台）" 'modify 05/09/14
            Case 4
                strKeitouKubunBuf = "パッケージ形空気調和機の算定（各室に設置）" 'modify 05/09/14
            Case 5
                strKeitouKubunBuf = "マルチパッケージ形空気調和機の算定"
            Case 6
                strKeitouKubunBuf = "ターミナル形空気調和機の算定"
        End Select
        Me.Text = "系統に所属する室の設定 [" & strKeitouKubunBuf & "]"

        Init_spdMRoom()
        Me.stbHeading.Items(1).Text = GBL_KEITOU.Kigou
        Me.stbHeading.Items(3).Text = GBL_KEITOU.Meisyou
        ''----- ###810 -----
        Dim ubound_sortflag As Short = UBound(sortflag)
        For i = 0 To ubound_sortflag
            sortflag(i) = True
        Next i
        ''----- ###810 -----

        KeitouSub.mtGetKeitouList(SelKeitou, liKeitouNum)
        ' A bakcol of -1 means no column has been sorted yet, so the first title click never flips
        ' a direction.
        bakcol = -1
        setSPDDefaultCursor(Me.spdMRoom)
        setSPDDefaultCursor(Me.spdTitle)

        Resize_Renamed()

        spdInitFor5_0J(Me, Me.Name)

        frmACE.Enabled_NO_OVERWRITE()

        ' Set only after the whole setup succeeds. The Disposed handler clears it again.
        FrmLoadedFlag = True

        Exit Sub
ERROR_FND:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' A double-click goes straight to room input, and the returned status is not checked.
    ''' </summary>
    Private Sub spdMRoom_CellDoubleClick(ByVal eventSender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdMRoom.CellDoubleClick
        Dim status As Short
        On Error GoTo ERROR_DOUBLE_CLICK
        GBLDebugTrace.ZZStart("frmMSelRoom:spdMRoom_DblClick")
        status = InputRoom()
        Exit Sub
ERROR_DOUBLE_CLICK:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Enter acts like the room-input button, but only while a selection with a row index of at
    ''' least 0 exists.
    ''' </summary>
    Private Sub spdMRoom_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles spdMRoom.KeyPress
        Dim active As FarPoint.Win.Spread.Model.CellRange = Me.spdMRoom_Sheet1.GetSelection(0)
        If eventArgs.KeyChar = Chr(13) AndAlso active IsNot Nothing AndAlso active.Row >= 0 Then Call Me.cmdInpRoom_Click(Me.cmdInpRoom, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' A right-click on a row that is not selected replaces the selection with that whole row. The
    ''' cancel popup item is then enabled only if that room's SelFlag is 1. A left click only moves
    ''' the active row.
    ''' </summary>
    Private Sub spdMRoom_CellClick(ByVal eventSender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdMRoom.CellClick
        Dim Row As Long = eventArgs.Row
        On Error GoTo ERROR_RET
        GBLDebugTrace.ZZStart("frmMSelRoom: spdMRoom_CellClick ")
        Dim nosen As String
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            If Me.spdMRoom_Sheet1.IsSelected(CInt(Row), Me.spdMRoom_Sheet1.ActiveColumnIndex) = False Then
                Me.spdMRoom_Sheet1.ClearSelection()
                Me.spdMRoom_Sheet1.SetActiveCell(CInt(Row), 0)
                Me.spdMRoom_Sheet1.AddSelection(CInt(Row), 0, 1, Me.spdMRoom_Sheet1.ColumnCount)
            End If
            ' Column 13 holds the GBL_SELROOM index as text. Option Strict Off lets it convert
            ' implicitly when used as the index.
            nosen = Me.spdMRoom_Sheet1.Cells(CInt(Row), 13).Text
            If GBL_SELROOM(nosen).SelFlag = 1 Then
                Me.PopupMSelRoom_Edit2.Enabled = True
            Else
                Me.PopupMSelRoom_Edit2.Enabled = False
            End If
        Else
            Me.spdMRoom_Sheet1.ActiveRowIndex = CInt(Row) '<---- Add 1999/02/23
        End If
        Exit Sub
ERROR_RET:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Clicking the same title column twice in a row flips that column's stored direction. Any
    ''' other column sorts with the direction it had last time.
    ''' </summary>
    Private Sub spdTitle_CellClick(ByVal eventSender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTitle.CellClick
        On Error GoTo ERROR_TITLE_CLICK
        GBLDebugTrace.ZZStart("frmMSelRoom:spdTitle_Click")
        If Me.spdMRoom_Sheet1.RowCount = 0 Then
            Exit Sub
        End If
        Dim sortClass As New SpreadSortClass(Me.spdMRoom_Sheet1, True)
        If eventArgs.Column = bakcol Then
            If sortflag(eventArgs.Column) Then
                sortflag(eventArgs.Column) = False
            Else
                sortflag(eventArgs.Column) = True
            End If
        End If
        ' Title columns map to grid sort keys. Column 0 sorts by keys 12 then 1, and column 2
        ' sorts by keys 1 then 12 using column 0's direction. Columns 5 to 10 use the key one
        ' lower, so a click on title column 7 sorts key 6. Column 11 sorts key 14.
        Select Case eventArgs.Column
            Case 0 '軸符号 
                sortClass.SpreadSortkeySet(12, sortflag(eventArgs.Column))
                sortClass.SpreadSortkeySet(1, sortflag(eventArgs.Column))
            Case 1 '階
                sortClass.SpreadSortkeySet(12, sortflag(eventArgs.Column))
            Case 2 '略称
                sortClass.SpreadSortkeySet(1, sortflag(eventArgs.Column))
                sortClass.SpreadSortkeySet(12, sortflag(0))
            Case 4 'モード
                sortClass.SpreadSortkeySet(3, sortflag(eventArgs.Column))
            Case 5 To 10 '面積
                ' Clicks on row 0 of columns 6 to 11 are ignored, as are clicks on column 3 or
                ' above 11. These ignored clicks leave bakcol unchanged.
                If eventArgs.Column >= 6 And eventArgs.Row = 0 Then
                    GoTo retu
                End If
                sortClass.SpreadSortkeySet(CShort(eventArgs.Column - 1), sortflag(eventArgs.Column))
            Case 11 'AC
                If eventArgs.Row = 0 Then
                    GoTo retu
                End If
                sortClass.SpreadSortkeySet(14, sortflag(eventArgs.Column))
            Case Else
retu:           GoTo ERROR_TITLE_CLICK_END
        End Select
        ' Layout is suspended around the sort so the grid redraws once.
        Me.spdMRoom.SuspendLayout()
        sortClass.SpreadSort()
        Me.spdMRoom.ResumeLayout()
        bakcol = eventArgs.Column
ERROR_TITLE_CLICK_END:
        sortClass = Nothing
        Exit Sub
        'タイトルクリックの場合でCellがクリックされた場合はRETURN
ERROR_TITLE_CLICK:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Each popup item just invokes the button with the same role, so the menu and the buttons
    ''' share one code path.
    ''' </summary>
    Private Sub PopupMSelRoom_Edit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PopupMSelRoom_Edit0.Click, PopupMSelRoom_Edit1.Click, PopupMSelRoom_Edit2.Click, PopupMSelRoom_Edit3.Click
        If eventSender Is Me.PopupMSelRoom_Edit0 Then
            Me.cmdGoAC_Click(Me.cmdGoAC, New System.EventArgs())
        ElseIf eventSender Is Me.PopupMSelRoom_Edit1 Then
            Me.cmdInpRoom_Click(Me.cmdInpRoom, New System.EventArgs())
        ElseIf eventSender Is Me.PopupMSelRoom_Edit2 Then
            Me.cmdTorikesi_Click(Me.cmdTorikesi, New System.EventArgs())
        ElseIf eventSender Is Me.PopupMSelRoom_Edit3 Then
            Me.cmdGaichoki_Click(Me.cmdGaichoki, New System.EventArgs())
        End If
    End Sub
    ''' <summary>
    ''' Clearing FrmLoadedFlag lets the next FormLoad run its full setup again.
    ''' </summary>
    Private Sub frmMSelRoom_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        FrmLoadedFlag = False
        frmACE.Enabled_NO_OVERWRITE()
    End Sub
    ''' <summary>
    ''' Returns True once the scan finishes, and False if either working file fails to open.
    ''' pblExist becomes True when some room linked to the current system, with Cond 1 or 3, has a
    ''' zone 0 Area or OAShare above 0. If .ROM fails to open, pblExist is left as the caller passed
    ''' it.
    ''' </summary>
    Private Function mblIfExistsAreaForACU(ByRef pblExist As Boolean) As Boolean
        Dim mblFill As Boolean
        Dim mbliRomBaseFile As Short 'ROMベースファイル番号
        Dim mbliZonBaseFile As Short 'ZONベースファイル番号
        '
        '   機能      : 中間点の計算を行う為に 選択されている系統で設定されている
        '               室に面積・換気量があるか調べる
        '
        '   返り値    : 正常終了  True
        '               異常終了  False
        mblFill = False
        '       エラーの処理
        Dim intRomRecordCount, intZonCount As Short
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZEnt("mblIfExistsAreaForACU")
        mbliRomBaseFile = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
        If mbliRomBaseFile < 0 Then GoTo mblCopyEnt_Exit
        ' The record count is the file length divided by the record length. A file holding 10 full
        ' records gives 10.
        intRomRecordCount = LOF(mbliRomBaseFile) / typAcr.RoomConditionRecLength
        mbliZonBaseFile = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
        If mbliZonBaseFile < 0 Then GoTo mblCopyEnt_Exit
        pblExist = False
        ' Stops at the first qualifying room, because one is enough to answer.
        For intZonCount = 1 To intRomRecordCount
            FileGet(mbliRomBaseFile, ROOMDATA, intZonCount)
            If (ROOMDATA.Cond = 1 Or ROOMDATA.Cond = 3) And ROOMDATA.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo Then
                FileGet(mbliZonBaseFile, ROOMZONE, ROOMDATA.ZoneRecNo)
                If ROOMZONE.Zone(0).Area > 0 Or ROOMZONE.Zone(0).OAShare > 0 Then
                    pblExist = True
                    Exit For
                End If
            End If
        Next intZonCount
        mblFill = True
mblCopyEnt_Exit:
        ' A handle that was never opened stays at 0 and is skipped here.
        If mbliRomBaseFile > 0 Then
            FileClose(mbliRomBaseFile)
        End If
        If mbliZonBaseFile > 0 Then
            FileClose(mbliZonBaseFile)
        End If
        mblIfExistsAreaForACU = mblFill
        GBLDebugTrace.ZZExit("mblIfExistsAreaForACU")
        Exit Function
' The handler closes both files and then raises the error again with FILOPEN's message.
ErrorHandler:
        '   エラー処理（全体）
        If mbliRomBaseFile > 0 Then
            FileClose(mbliRomBaseFile)
        End If
        If mbliZonBaseFile > 0 Then
            FileClose(mbliZonBaseFile)
        End If
        mblIfExistsAreaForACU = mblFill
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
    ''' <summary>
    ''' Goes on only when mblCheckZoneSentei returns True. It hides this form, then loads, shows and
    ''' activates frmMACPMGU for a multi system, or frmMACU for any other.
    ''' </summary>
    Private Sub cmdGaichoki_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGaichoki.Click
        On Error GoTo InpCac_Error
        GBLDebugTrace.ZZStart("frmMSelRoom:cmdGaichoki_Click")
        If Not mblCheckZoneSentei() Then Exit Sub
        Me.Hide()
        If typAck.gblIsMPacGUnitK(GBL_KEITOU) Then
            With frmMACPMGU
                .FormLoad()
                .Show()
                .Activate_Renamed()
            End With
        Else
            frmMACU.FormLoad() 'add 09/05/13 (戻り値はVoidなので関数を弄っても仕方ない)
            frmMACU.Show()
            frmMACU.FormActivate()
        End If

        Exit Sub
InpCac_Error:
        '   エラー処理（全体）
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Ignored until activation is complete. The system's selection flags are cleared, and the room
    ''' zone flags are cleared only while NaibufukaKoryo is on. PVT_ThisRenewFlag records that a
    ''' recalculation is needed.
    ''' </summary>
    Private Sub ChkGaikiYusen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkGaikiYusen.CheckedChanged
        On Error GoTo ERROR_

        GBLDebugTrace.ZZStart("frmMSelRoom:ChkGaikiYusen_CheckedChanged")

        If Me.FrmActivateFlag = 0 Then Exit Sub
        GBL_KEITOU.GaikiYusen = ChkGaikiYusen.CheckState
        With GBL_KEITOU
            .SenteiFlag = SenteiFlagOFF
            .GaichokiFlag = SenteiFlagOFF
            If .NaibufukaKoryo = SenteiFlagON Then
                .MultiFlag = SenteiFlagOFF
                ResetAllRoomFlag()
            End If
            .SenteiFlagGU = SenteiFlagOFF
        End With

        PVT_ThisRenewFlag = RENEW_SENTEI_ON
        Exit Sub
ERROR_:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Unlike the GaikiYusen handler, this one always clears the zone flags of every room and also
    ''' clears MultiFlag.
    ''' </summary>
    Private Sub ChkNaibufukaKoryo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNaibufukaKoryo.CheckedChanged
        On Error GoTo ERROR_
        GBLDebugTrace.ZZStart("frmMSelRoom:ChkNaibufukaKoryo_CheckedChanged")

        If Me.FrmActivateFlag = 0 Then Exit Sub
        GBL_KEITOU.NaibufukaKoryo = ChkNaibufukaKoryo.CheckState
        With GBL_KEITOU
            .SenteiFlag = SenteiFlagOFF
            .MultiFlag = SenteiFlagOFF
            .GaichokiFlag = SenteiFlagOFF
            .SenteiFlagGU = SenteiFlagOFF
        End With
        ResetAllRoomFlag()
        PVT_ThisRenewFlag = RENEW_SENTEI_ON
        Exit Sub
ERROR_:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Walks every .ROM record. For each room linked to the current system's DiscrimNo with a
    ''' ZoneRecNo above 0, it turns off the five zone SenteiFlag entries and SenteiFlagGU, then
    ''' writes the zone record back. .ROM is opened read-only, and only .ZON is written.
    ''' </summary>
    Private Sub ResetAllRoomFlag()
        Dim i, j, kaisu, ret As Short
        Dim RoomDa As typAcr.RoomConditionRec
        RoomDa.Initialize()
        Dim ZoneData As typAcz.RoomZoneRec
        ZoneData.Initialize()
        Dim fileNmb(3) As Short
        ret = 0
        fileNmb(0) = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_R", typAcr.RoomConditionRecLength)
        If fileNmb(0) < 0 Then
            ret = -1
            Exit Sub
        End If
        kaisu = LOF(fileNmb(0)) / typAcr.RoomConditionRecLength
        fileNmb(1) = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
        ' If .ZON fails to open, the already open .ROM is closed before the routine leaves.
        If fileNmb(1) < 0 Then
            FileClose(fileNmb(0))
            ret = -1
            Exit Sub
        End If
        For i = 1 To kaisu
            RoomDa.ROOM.Kai = ""
            RoomDa.ROOM.Kigou = ""
            RoomDa.ROOM.Meisyou = ""
            FileGet(fileNmb(0), RoomDa, i)
            If RoomDa.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo And RoomDa.ZoneRecNo > 0 Then
                FileGet(fileNmb(1), ZoneData, RoomDa.ZoneRecNo)
                For j = 0 To 4
                    ZoneData.SenteiFlag(j) = SenteiFlagOFF
                Next j
                ZoneData.SenteiFlagGU = SenteiFlagOFF
                FilePut(fileNmb(1), ZoneData, RoomDa.ZoneRecNo)
            End If
        Next i
        FileClose(fileNmb(0))
        FileClose(fileNmb(1))
        ret = 0
    End Sub
End Class
