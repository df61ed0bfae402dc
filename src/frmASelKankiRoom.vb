' Lets the user pick one room from the ventilation room work file to attach to the current
' air-conditioning system, and hands the choice back to the caller. FormLoad must run first: it
' wires the two unit picture boxes, draws their label bitmaps and creates the sort helper that
' Sorting_Go uses. Activate_Renamed then builds the system index, fills the grid through ReadHEYA,
' applies the default sort and sizes the grid. OK, double-click and Enter all go through
' cmdOK_Click, which stores the chosen record number and sets LastCond before closing. The caller
' reads these back with GetEndStatus and GetArg.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic


Friend Class frmASelKankiRoom
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled from the two designer picture boxes by mInitCtrlArray; each box shows a pre-drawn
    ''' flow unit label.
    ''' </summary>
    Public picUNIT(1) As System.Windows.Forms.PictureBox    '画面添字付きコントロール

    ''' <summary>
    ''' Set to 0 in FormLoad and to 1 once Activate_Renamed has finished.
    ''' </summary>
    Dim FrmActivateFlag As Short    'フォームアクティブフラグ 0:初めての時 1:ACTIVATE中

    ''' <summary>
    ''' Set True only when cmdOK_Click accepts a row; cmdCANCEL_Click sets it False.
    ''' </summary>
    Dim LastCond As Boolean         '最終的な条件（OKをクリックしたとかキャンセルをクリックしたを示すもの）
    ''' <summary>
    ''' cmdOK_Click writes only index 1, with the chosen room's 1-based record number in the work
    ''' file.
    ''' </summary>
    Dim RecNo(200) As Short         '選択された室のレコード№
    Dim RecNum As Short             '選択された室の件数

    '一覧表のソート（キーご　）フラグ同時に使う asc / desc
    Dim sortflag(13) As Boolean
    ''' <summary>
    ''' Column of the last sort, or -1 before any sort; clicking that same column again flips its
    ''' entry in sortflag, which holds one direction per grid column.
    ''' </summary>
    Dim bakcol As Integer

    ''' <summary>
    ''' One bitmap per unit picture box, drawn once in FormLoad and copied to the screen by
    ''' picUNIT_Paint.
    ''' </summary>
    Dim PVT_bmp(1) As Bitmap
    Dim PVT_SpreadSort As SpreadSortClass                   'スプレッドのソートクラス

    ''' <summary>
    ''' Limits DPI scaling to the first FormLoad, so a reload does not scale the controls twice.
    ''' </summary>
    Dim PVTDPIResize As Boolean = False

    ''' <summary>
    ''' Returns the record number stored by cmdOK_Click; it is only meaningful after GetEndStatus
    ''' has returned True.
    ''' </summary>
    Public Sub GetArg(ByRef aRecNo As Short)
        aRecNo = RecNo(1)
    End Sub

    Public Function GetEndStatus() As Boolean
        GBLDebugTrace.ZZEnt("GetEndStatus")

        GetEndStatus = LastCond
        GBLDebugTrace.ZZExit("GetEndStatus")
    End Function

    ''' <summary>
    ''' The system index must be built before ReadHEYA, because ReadHEYA looks up system symbols
    ''' through GBL_VKTINDEX; the returned errsts values are not checked.
    ''' </summary>
    Public Sub Activate_Renamed()
        Dim i As Short, errsts As Short
        Dim H As Integer    'フォームの縦サイズ
        Dim L, T, W As Integer

        errsts = AceVSub3.MakeIndex_VentKeitou(gblACVind.GBL_VKT, gblACVind.GBL_NUMVKT, gblACVind.GBL_VKTINDEX)
        errsts = ReadHEYA()


        ' With rows present, all rows are set to height 15, the default multi-key sort runs
        ' through column 10, and the first cell is selected.
        If spdKSelRoom_Sheet1.RowCount > 0 Then
            spdKSelRoom_Sheet1.SetMultipleRowHeights(0, spdKSelRoom_Sheet1.RowCount - 0, 15)
            bakcol = -1
            Call Sorting_Go(0, 10)
            spdKSelRoom_Sheet1.SetActiveCell(0, 0)
            spdKSelRoom_Sheet1.AddSelection(0, 0, 1, 1)
            cmdOK.Enabled = True
            lblWarnung.Visible = False
            spdKSelRoom.Visible = True
            ' The grid shows at most 12 rows; e.g. a 20-pixel header with 5 rows gives 20 + 5*15 =
            ' 95, plus 2 = 97, while 30 rows stop at 20 + 180 + 2.
            If spdKSelRoom_Sheet1.RowCount >= 12 Then
                H = spdKSelRoom_Sheet1.ColumnHeader.Rows(0).Height + (spdKSelRoom_Sheet1.Rows(0).Height * 12)
            Else
                H = spdKSelRoom_Sheet1.ColumnHeader.Rows(0).Height + (spdKSelRoom_Sheet1.Rows(0).Height * spdKSelRoom_Sheet1.RowCount)
            End If
            W = spdKSelRoom.Width
            L = spdKSelRoom.Left
            T = spdKSelRoom.Top
            spdKSelRoom.SetBounds(L, T, W, (H + 2))

        Else
            ' With no candidate room, OK is disabled so nothing can be returned, and a warning
            ' replaces the grid and unit labels.
            cmdOK.Enabled = False
            lblWarnung.Visible = True
            spdKSelRoom.Visible = False
            _picUNIT_0.Visible = False
            _picUNIT_1.Visible = False
        End If
        ' Resetting bakcol means the next header click does not flip the direction of the column
        ' used by the default sort.
        bakcol = -1

        FrmActivateFlag = 1

    End Sub

    ''' <summary>
    ''' LastCond stays False, so the caller sees a cancel.
    ''' </summary>
    Private Sub cmdCANCEL_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdCANCEL.Click
        LastCond = False
        Me.Close()
    End Sub

    '室データの読み込み
    Private Function ReadHEYA() As Short

        Dim rm As typAcr.RoomConditionRec       '/*****   変電室ファイルは空調機系統ファイルと構造が同じだから   ********/
        Dim fno As Short                   '/* 最初の｢ｷｬﾝｾﾙｷｬﾝｾﾙｷｬﾝｾﾙ ｷｬﾝｾﾙ」を除いたレコード数 */
        Dim WRKtoHC6 As typAcv1.kankiDspRoom        '/*   作成された空気調和系統ファイルの各レコード   */
        Dim RecCount As Integer
        Dim rsts As Short
        Dim i As Short
        Dim EditBuf As String
        Dim FileNo As Short

        ' Returns 0 on success, or -1 if the file cannot be opened, leaving the grid unchanged; on
        ' an I/O error the handler re-raises instead of returning.
        rsts = 0
        On Error GoTo J_Open_Err

        GBLDebugTrace.ZZEnt("ReadHEYA")

        ' Layout stays suspended while rows are written; every exit path, including the error
        ' handler, resumes it.
        spdKSelRoom.SuspendLayout()

        rm.Initialize()

        ' The file is opened for random access with a fixed record length, so FileGet below can
        ' fetch records by number.
        FileNo = FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)

        If FileNo < 0 Then
            rsts = -1
            spdKSelRoom.ResumeLayout()
        Else
            ' The record count is the file length divided by the record length; the grid is first
            ' sized to this upper bound and trimmed after the loop.
            fno = CShort(VB.LOF(FileNo) / typAcr.RoomConditionRecLength)    '/* 最初の｢ｷｬﾝｾﾙｷｬﾝｾﾙｷｬﾝｾﾙ ｷｬﾝｾﾙ」を除いたレコード数 */

            spdKSelRoom_Sheet1.RowCount = fno

            RecCount = 0

            For i = 1 To fno
                ' The string fields are cleared before each read so text from the previous record
                ' cannot carry over.
                rm.ROOM.Kai = ""
                rm.ROOM.Kigou = ""
                rm.ROOM.Meisyou = ""
                'VRMから1レコードづつを読み込み
                FileGet(FileNo, rm, i)
                ' Only rooms whose Cond is 2 become candidates.
                If rm.Cond <> 2 Then
                    'ROOMのエアバランス処理条件が，換気量計算でない時はスキップ
                    GoTo NextRecSkip
                End If
                ' Rooms whose DiscrimNo equals the current system's are already in it and are left
                ' out; the Cond test repeats the check above.
                If (rm.VRM.DiscrimNo <> gblAce.GBL_KEITOU.DiscrimNo) And rm.Cond = 2 Then
                    '室の条件が”換気計算を行う”で，ある系統に所属しており，
                    'エアバランスの対象（という条件）で，本系統のエアバランス計算室で無いもの
                    WRKtoHC6.Cond = rm.Cond
                    WRKtoHC6.KIGO = rm.ROOM.Kigou
                    WRKtoHC6.MEI = rm.ROOM.Meisyou
                    WRKtoHC6.Kai = rm.ROOM.Kai
                    WRKtoHC6.a = rm.ROOM.MENSEKI
                    WRKtoHC6.h = rm.ROOM.TAKASA
                    WRKtoHC6.v = rm.ROOM.Youseki
                    WRKtoHC6.syu = rm.VRM.Syubetu
                    WRKtoHC6.KEISAN = rm.VRM.KeisanNo

                    ' An ID above zero is mapped through GBL_VKTINDEX into GBL_VKT to get the
                    ' system symbol; otherwise the symbol is 10 blanks and the flow is -1.
                    If rm.VRM.EXKeitouID > 0 Then
                        WRKtoHC6.EXKIGO = gblACVind.GBL_VKT(gblACVind.GBL_VKTINDEX(rm.VRM.EXKeitouID)).Kigou
                        WRKtoHC6.ex = rm.VRM.EXKettei
                    Else
                        WRKtoHC6.EXKIGO = Space(10)
                        WRKtoHC6.ex = -1
                    End If
                    If rm.VRM.SAKeitouID > 0 Then
                        WRKtoHC6.SAKIGO = gblACVind.GBL_VKT(gblACVind.GBL_VKTINDEX(rm.VRM.SAKeitouID)).Kigou
                        WRKtoHC6.SA = rm.VRM.SAKettei
                    Else
                        WRKtoHC6.SAKIGO = Space(10)
                        WRKtoHC6.SA = -1
                    End If

                    ' Builds one tab-separated row of 13 cells: exhaust system, supply system,
                    ' floor, room symbol, room name, exhaust flow, supply flow, record number (7),
                    ' owning DiscrimNo (8), exhaust and supply index (9, 10), floor sort key (11),
                    ' calculation number. Sorting_Go and cmdOK_Click depend on these positions.
                    EditBuf = WRKtoHC6.EXKIGO & vbTab & WRKtoHC6.SAKIGO & vbTab & WRKtoHC6.Kai & vbTab & _
                              WRKtoHC6.KIGO & vbTab & WRKtoHC6.MEI

                    ' A flow of -1, meaning no system, is shown as a blank cell instead of a
                    ' number.
                    If WRKtoHC6.ex >= 0 Then
                        EditBuf = EditBuf & vbTab & Strf_.Strf(WRKtoHC6.ex, 8, 0)
                    Else
                        EditBuf = EditBuf & vbTab & " " '/*  非エアバの初期値  */
                    End If
                    If WRKtoHC6.SA >= 0 Then
                        EditBuf = EditBuf & vbTab & Strf_.Strf(WRKtoHC6.SA, 8, 0)
                    Else
                        EditBuf = EditBuf & vbTab & " " ' /*  非エアバの初期値  */
                    End If
                    EditBuf = EditBuf & vbTab & CStr(i) & vbTab & CStr(rm.VRM.DiscrimNo) & vbTab & _
                                        CStr(gblACVind.GBL_VKTINDEX(rm.VRM.EXKeitouID)) & vbTab & _
                                        CStr(gblACVind.GBL_VKTINDEX(rm.VRM.SAKeitouID)) & vbTab & _
                                        GetRoomSORTKey(rm.ROOM.Kai) & vbTab & _
                                        CStr(WRKtoHC6.KEISAN)
                    ' Rows are filled densely from 0 whatever records are skipped; the record
                    ' number in column 7 keeps the link back to the file.
                    RecCount = RecCount + 1
                    setSPDClip(spdKSelRoom_Sheet1, RecCount - 1, 0, 1, 13, EditBuf)
                End If
NextRecSkip:
            Next i
            ' Drops presized rows left unused by skipped records; e.g. 40 records with 6
            ' candidates leaves 6 rows.
            spdKSelRoom_Sheet1.RowCount = RecCount
            spdKSelRoom.ResumeLayout()
        End If

        ' FileNo is negative when the open failed, so only an opened file is closed.
        If FileNo > 0 Then
            FileClose(FileNo)
        End If

        ReadHEYA = rsts
        GBLDebugTrace.ZZExit("ReadHEYA " & CStr(rsts))
        Exit Function

J_Open_Err:
        rsts = -2
        spdKSelRoom.ResumeLayout()
        If FileNo > 0 Then
            FileClose(FileNo)
        End If

        ' The error text is replaced by a file-error message for the ROM work file and raised
        ' again, so the failure reaches the caller of Activate_Renamed.
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ROM")
        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Function

    Private Sub cmdOK_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdOK.Click
        Dim rkeitoID, keitouID, newEXID, newSAID As String
        Dim keitouMEI, ROOMKIGO, ROOMMEIsyou, TEIKOD, EDITBUF As String
        Dim suryou As String
        Dim rsts As Short
        Dim TempLast As Boolean

        On Error GoTo CmdOK_Err

        GBLDebugTrace.ZZStart("frmASelKankiRoom:cmdOK_Click")

        Me.Enabled = False

        Dim CellR As FarPoint.Win.Spread.Model.CellRange
        Dim SPDclickROW As Integer

        ' The top row of the first selection range is taken as the chosen room.
        CellR = spdKSelRoom_Sheet1.GetSelection(0)

        SPDclickROW = CellR.Row + 1

        RecNum = 0

        'レコード№
        keitouID = spdKSelRoom_Sheet1.Cells(SPDclickROW - 1, 7).Text
        ' RecNum is reset and then raised to 1, so exactly one record number, taken from column 7,
        ' lands in RecNo(1).
        RecNum = CShort(RecNum + 1)
        RecNo(RecNum) = CShort(keitouID)

        'もし所属系統あり（空気調和系統に所属している）ならば警吿

        rkeitoID = spdKSelRoom_Sheet1.Cells(SPDclickROW - 1, 8).Text    '/*  keitou ID 現在所属している系統 (chk2)*/

        ' Column 8 holds the owning system's DiscrimNo. Because ReadHEYA already left out rooms of
        ' the current system, this in effect asks whether the room belongs to another system; if
        ' it does, moving it needs confirmation. The message names the room by its symbol from
        ' column 3.
        If CDbl(rkeitoID) > 0 And CDbl(rkeitoID) <> gblAce.GBL_KEITOU.DiscrimNo Then
            keitouMEI = spdKSelRoom_Sheet1.Cells(SPDclickROW - 1, 3).Text
            EDITBUF = "『" & keitouMEI & _
            "』 は別の空調機器系統に所属しています。" & Chr(13) & "本系統に所属させていいですか。"

            rsts = MsgBox(EDITBUF, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "換気室追加")

            ' Answering No leaves LastCond unchanged and keeps the form open so another row can be
            ' chosen.
            If rsts = MsgBoxResult.Yes Then
                LastCond = True
                Me.Enabled = True
                Me.Close()
            End If
        Else
            LastCond = True     'キャンセル以外の場合は，変換ＯＫとする
            Me.Enabled = True
            Me.Close()
        End If

        ' Re-enables the form on every path that ends without an error, including after a No
        ' answer.
        Me.Enabled = True

        Exit Sub

' An error is traced and the form re-enabled, without closing it or setting LastCond.
CmdOK_Err:

        GBLDebugTrace.TraceBack()
        Me.Enabled = True

    End Sub
    ''' <summary>
    ''' Must run before Activate_Renamed: Sorting_Go needs PVT_SpreadSort, and the label loop needs
    ''' picUNIT filled by mInitCtrlArray.
    ''' </summary>
    Public Sub FormLoad()

        On Error GoTo Form_Load_Err

        GBLDebugTrace.ZZStart("frmASelKankiRoom:Form_Load")

        mInitCtrlArray()

        'Resize for DPI
        If Me.PVTDPIResize = False Then
            Call DPIUtil.AllResizeByDPI(Me, False)
            Me.PVTDPIResize = True
        End If

        FrmActivateFlag = 0

        Dim i As Short
        Dim g(1) As System.Drawing.Graphics

        ' Each bitmap matches its picture box size and is drawn once with SmartPrint; the Graphics
        ' is disposed here, but the bitmap is kept for painting.
        For i = 0 To 1
            Me.PVT_bmp(i) = New Bitmap(picUNIT(i).Width, picUNIT(i).Height)
            g(i) = System.Drawing.Graphics.FromImage(Me.PVT_bmp(i))
            '***** 単位表記 *****
            Using fnt As New Font("ＭＳ Ｐゴシック", 9)
                SmartPrint_.SmartPrint("[m^3@/h]", picUNIT(i), g(i), fnt, 5)
            End Using
            Me.picUNIT(i).BringToFront()
            Me.picUNIT(i).BorderStyle = BorderStyle.None
            g(i).Dispose()
            Me.picUNIT(i).Invalidate()
        Next i


        ' All 14 column directions, indexes 0 to 13, start as True.
        For i = 0 To 13
            sortflag(i) = True
        Next
        bakcol = -1
        ' The sort helper is bound to the sheet; Sorting_Go registers keys on it before each sort.
        Me.PVT_SpreadSort = New SpreadSortClass(Me.spdKSelRoom_Sheet1, True)        ' ソートクラスの定義（Rev 3 系の　True 指定）

        AppUtilForDotNet.setSPDDefaultCursor(Me.spdKSelRoom)    '初期カーソルセット。
        Call spdInitFor5_0J(Me, Me.Name)

        Exit Sub

Form_Load_Err:
        GBLDebugTrace.TraceBack()
        Exit Sub

    End Sub
    ''' <summary>
    ''' Resets the grid to 12 rows and clears their cell data, so the next Activate_Renamed starts
    ''' from a blank sheet.
    ''' </summary>
    Private Sub frmASelKankiRoom_FormClosed(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        spdKSelRoom_Sheet1.RowCount = CInt(12)

        Me.spdKSelRoom.SuspendLayout()
        Me.spdKSelRoom_Sheet1.ClearRange(0, 0, Me.spdKSelRoom_Sheet1.RowCount, Me.spdKSelRoom_Sheet1.ColumnCount, True)
        Me.spdKSelRoom.ResumeLayout()

    End Sub


    ''' <summary>
    ''' Only column-header clicks sort; the corner cell, where both header flags are set, maps to
    ''' column 10, the default multi-key sort.
    ''' </summary>
    Private Sub spdKSelRoom_CellClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdKSelRoom.CellClick
        Dim col As Long = EventArgs.Column
        Dim row As Long = EventArgs.Row


        On Error GoTo spdSelRoom_Click_Err

        GBLDebugTrace.ZZStart("frmASelKankiRoom:spdKSelRoom_Click")


        If EventArgs.ColumnHeader = True Then
            If EventArgs.RowHeader = True Then
                col = 10
            End If
            Call Sorting_Go(CInt(row), CInt(col))
        End If
        spdKSelRoom.Focus()

        Exit Sub

spdSelRoom_Click_Err:

        GBLDebugTrace.TraceBack()
        Exit Sub
    End Sub
    ''' <summary>
    ''' A double-click on a data row acts like OK; header double-clicks do nothing.
    ''' </summary>
    Private Sub spdKSelRoom_CellDoubleClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdKSelRoom.CellDoubleClick
        If EventArgs.ColumnHeader = True Then
        Else
            Call cmdOK_Click(cmdOK, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Enter acts like OK, but only while the grid has an active row.
    ''' </summary>
    Private Sub spdKSelRoom_KeyPress(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.KeyPressEventArgs) Handles spdKSelRoom.KeyPress
        If Asc(EventArgs.KeyChar) = System.Windows.Forms.Keys.Return Then '13キ－の時
            If spdKSelRoom_Sheet1.ActiveRowIndex >= 0 Then
                Call cmdOK_Click(cmdOK, New System.EventArgs())
            End If
        End If
    End Sub
    ''' <summary>
    ''' The index of the sending control picks its cached bitmap; nothing is drawn until FormLoad
    ''' has created it.
    ''' </summary>
    Private Sub picUNIT_Paint(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(EventSender)
        If PVT_bmp(Index) IsNot Nothing Then
            EventArgs.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If
    End Sub

    ''' <summary>
    ''' Centers the dialog over frmACE and puts the focus on the grid for keyboard selection.
    ''' </summary>
    Private Sub frmASelKankiRoom_Shown(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Shown
        Call CenterPositionView(Me, frmACE)
        Me.spdKSelRoom.Focus()
    End Sub

    Private Sub Sorting_Go(ByVal ROW As Integer, ByVal COL As Integer)
        Dim W_KEITOU_EXID_Last As Short         ' 実行前の排気系統ＩＤ
        Dim R As Short
        Dim LeftPos As Integer

        On Error GoTo Sorting_Go_Err
        GBLDebugTrace.ZZStart("frmASelKankiRoom:Sorting_Go")

        ' Ｆａｒｐｏｉｎｔ のグリッドｶｽﾀﾑで実現
        If COL = bakcol Then
            If sortflag(COL) Then
                sortflag(COL) = False
            Else
                sortflag(COL) = True
            End If
        End If
        ' Keeps the active row's record number so the same room can be selected again after the
        ' rows move.
        W_KEITOU_EXID_Last = CShort(spdKSelRoom_Sheet1.Cells(spdKSelRoom_Sheet1.ActiveRowIndex, 7).Text)

        ' Column 10 registers exhaust index, supply index, floor key and room symbol, all
        ' ascending. The exhaust and supply columns sort by hidden index column 9 or 10, then
        ' floor and room symbol with the directions of columns 2 and 3. Floor uses the floor sort
        ' key, room symbol adds the floor, and column 7 sorts by record number.
        Select Case COL + 1
            Case 11
                '初期状態(All)
                Me.PVT_SpreadSort.SpreadSortkeySet(9, True)
                Me.PVT_SpreadSort.SpreadSortkeySet(10, True)
                Me.PVT_SpreadSort.SpreadSortkeySet(11, True)
                Me.PVT_SpreadSort.SpreadSortkeySet(3, True)
            Case 1 ' 排気系統
                Me.PVT_SpreadSort.SpreadSortkeySet(9, sortflag(COL))
                Me.PVT_SpreadSort.SpreadSortkeySet(11, sortflag(2))
                Me.PVT_SpreadSort.SpreadSortkeySet(3, sortflag(3))

            Case 2 ' 給気系統
                Me.PVT_SpreadSort.SpreadSortkeySet(10, sortflag(COL))
                Me.PVT_SpreadSort.SpreadSortkeySet(11, sortflag(2))
                Me.PVT_SpreadSort.SpreadSortkeySet(3, sortflag(3))
            Case 3 ' 階
                Me.PVT_SpreadSort.SpreadSortkeySet(11, sortflag(COL))
            Case 4 ' 室記号
                Me.PVT_SpreadSort.SpreadSortkeySet(3, sortflag(COL))
                Me.PVT_SpreadSort.SpreadSortkeySet(11, sortflag(2))
            Case 8
                Me.PVT_SpreadSort.SpreadSortkeySet(7, sortflag(COL))
            ' Any other column, such as names or flows, does not sort and leaves bakcol unchanged.
            Case Else
                Exit Sub
        End Select
        Me.spdKSelRoom.SuspendLayout()
        Me.PVT_SpreadSort.SpreadSort()
        ' Saves the horizontal scroll position so it can be restored once the room is found again.
        LeftPos = Me.spdKSelRoom.GetViewportLeftColumn(0)

        ' 縦方向のトップ(r=0)位置を保持・元の選択位置を保持(KEITOU_EX_ID)
        For R = 1 To (Me.spdKSelRoom_Sheet1.RowCount)
            ' Record numbers are unique per row, so the first match is the previously active room;
            ' it is selected again, the scroll position restored and the row brought into view.
            If W_KEITOU_EXID_Last = CShort(spdKSelRoom_Sheet1.Cells(R - 1, 7).Text) Then
                spdKSelRoom_Sheet1.SetActiveCell(R - 1, 7)
                spdKSelRoom_Sheet1.AddSelection(R - 1, 7, 1, 1)
                spdKSelRoom.SetViewportLeftColumn(0, LeftPos)
                spdKSelRoom.ShowRow(0, R - 1, FarPoint.Win.Spread.VerticalPosition.Nearest)
                Exit For
            End If
        Next R
        spdKSelRoom.ResumeLayout()
        bakcol = COL

        Exit Sub
Sorting_Go_Err:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' RemoveHandler before AddHandler keeps exactly one Paint handler on each box even if FormLoad
    ''' runs again.
    ''' </summary>
    Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")
        Me.picUNIT(0) = Me._picUNIT_0
        Me.picUNIT(1) = Me._picUNIT_1

        RemoveHandler Me._picUNIT_0.Paint, AddressOf picUNIT_Paint
        RemoveHandler Me._picUNIT_1.Paint, AddressOf picUNIT_Paint
        AddHandler Me._picUNIT_0.Paint, AddressOf picUNIT_Paint
        AddHandler Me._picUNIT_1.Paint, AddressOf picUNIT_Paint

        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
End Class
