' Lets the user choose which rooms from a room-data file are converted. SELTRNROOM reads each
' record whose ExistFlag is 1 from the file named by the MECH argument plus ".RM3" into the shared
' ROOMTEMP array, and TEMPREC holds the count. It writes one grid row per room, puts the ROOMTEMP
' index in column 8, and sorts the rows. The select, cancel, Enter and double-click handlers go
' from a grid row back to ROOMTEMP through column 8, then set or clear RMF and the mark in column
' 6. OK passes the array to SetUMA and sets LastCond, which GetArg reports to the caller. FormLoad
' creates the sort helper and loads the rows, so it has to run before the grid handlers are used.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Partial Friend Class frmUMASelRoom
	Inherits System.Windows.Forms.Form

    'フォームサイズ変更用                               2006.08.31

    Public Sub GetArg(ByRef aRnum As Short, ByRef aLastCond As Boolean)

        aLastCond = LastCond

        Dim i As Short
        Dim iCount As Short

        iCount = 0
        ' Only indices 1 to TEMPREC are counted, so entries left over from a longer earlier load
        ' are ignored.
        For i = 1 To TEMPREC
            If ROOMTEMP(i).RMF = 1 Then iCount = iCount + 1
        Next i

        aRnum = iCount

    End Sub

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        ' Clearing LastCond makes GetArg report no conversion, whatever rooms are still marked.
        LastCond = False
        Me.Close()
    End Sub
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmUMASelRoom:cmdOK_Click")

        Dim rCount As Short
        Dim I As Short

        rCount = 0

        ' Same count as GetArg, over the entries loaded by SELTRNROOM.
        For I = 1 To TEMPREC

            If ROOMTEMP(I).RMF = 1 Then
                rCount = rCount + 1
            End If

        Next I

        Dim ans As Short

        ' With nothing marked, the user must confirm leaving without conversion; choosing Cancel
        ' keeps the dialog open and leaves LastCond as it was.
        If rCount = 0 Then
            ans = MsgBox("変換する室が選択されていません。" & vbCr & "変換しないで終了していいですか。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "MECH→ACE 変換")
            If ans = MsgBoxResult.Cancel Then Exit Sub
            LastCond = False
        Else
            '選択された室を物件にセットする
            SetUMA(ROOMTEMP, TEMPREC)
            ' LastCond becomes True only after SetUMA has received the array and its count; an
            ' error there jumps to the handler, so the form stays open.
            LastCond = True
        End If

        Me.Close()
        Exit Sub

' Errors are only traced, and the dialog is not closed.
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Returns 0 on success and -1 when the file cannot be opened. aLastCond ends True when at
    ''' least one room was loaded and False when the file holds none. It also stays True on an open
    ''' failure, because it is set before the open.
    ''' </summary>
    Public Function SELTRNROOM(ByRef MECH As String, ByRef aLastCond As Boolean) As Short

        Dim FALL As String

        Dim RMDSW As TYP_RoomDataRec.RMDTYPE

        Dim RD2SW As String
        Dim SORTKEY As String
        Dim I As Short
        Dim FNO, RDMAX, CNT As Short
        SELTRNROOM = 0

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt("SELTRNROOM")

        ' RMDSW is initialized before its length is used as the record length for FileOpenMan, for
        ' the LOF division and for FileGet.
        RMDSW.Initialize()

        aLastCond = True

        CNT = 0
        FALL = MECH & ".RM3"
        FNO = FILOPEN.FileOpenMan(FALL, "RAND_RW", VB.Len(RMDSW))

        ' A negative handle means the open failed; ROOMTEMP and the grid are left untouched.
        If FNO < 0 Then
            SELTRNROOM = -1
        Else

            RDMAX = LOF(FNO) / VB.Len(RMDSW)

            For I = 1 To RDMAX

                RMDSW.RMD1.ROOMS = ""
                RMDSW.RMD1.ROOMM = ""
                RMDSW.RMD1.ROOM = ""

                ' Reads record number I, counted from 1, into RMDSW.
                FileGet(FNO, RMDSW, I)

                If I > LOF(FNO) / Len(RMDSW) Then Exit For

                ' Only existing records are kept, packed into ROOMTEMP from index 1. MechNo keeps
                ' the file record number, so if records 1 and 3 exist, ROOMTEMP(2).MechNo is 3.
                ' Every loaded room starts unmarked, with RMF set to 0.
                If RMDSW.ExistFlag = 1 Then
                    CNT = CNT + 1
                    ROOMTEMP(CNT).RMF = 0 : ROOMTEMP(CNT).RMM = RMDSW.RMD1.ROOMM : ROOMTEMP(CNT).RMS = RMDSW.RMD1.ROOMS : ROOMTEMP(CNT).rm = RMDSW.RMD1.ROOM : ROOMTEMP(CNT).RMA = RMDSW.RMD1.ROOMA : ROOMTEMP(CNT).RMCH = RMDSW.RMD1.ROOMCH : ROOMTEMP(CNT).MechNo = I : ROOMTEMP(CNT).recalc = RMDSW.CALFLAG
                End If
            Next I

            FileClose(FNO)
            ' TEMPREC now sets the valid ROOMTEMP range for every other method in the form.
            TEMPREC = CNT
            If TEMPREC > 0 Then
                Me.spdUMASelRoom_Sheet1.RowCount = TEMPREC
                spdUMASelRoom.SuspendLayout()
                For I = 1 To TEMPREC
                    ' Builds one tab-separated row. Columns 0–2 hold the names, column 3 the area
                    ' formatted by strform with 8 and 2, and column 4 the ceiling height with 7
                    ' and 2. Column 5 holds the recalculation mark, column 6 the selection mark,
                    ' column 7 the sort key and column 8 the ROOMTEMP index. The handlers use
                    ' column 8 to find the room once sorting has reordered the rows.
                    RD2SW = ROOMTEMP(I).RMS & vbTab & ROOMTEMP(I).RMM & vbTab & ROOMTEMP(I).rm & vbTab & Strf_.strform(ROOMTEMP(I).RMA, 8, 2) & vbTab & Strf_.strform(ROOMTEMP(I).RMCH, 7, 2) & vbTab
                    ' A recalc value of 0 shows 再, and cmdSel and Enter will not mark such rooms.
                    If ROOMTEMP(I).recalc = 0 Then					'0st:再計算，1st:なし
                        RD2SW = RD2SW & "再"
                    Else
                        RD2SW = RD2SW & "  "
                    End If
                    ' Every RMF was just set to 0, so on this path only the blank branch runs.
                    If ROOMTEMP(I).RMF = 1 Then
                        RD2SW = RD2SW & vbTab & "◎"
                    ElseIf ROOMTEMP(I).RMF = 0 Then
                        RD2SW = RD2SW & vbTab & "  "
                    End If
                    SORTKEY = SelRoomSub.GetRoomSORTKey(ROOMTEMP(I).RMS)
                    RD2SW = RD2SW & vbTab & SORTKEY & vbTab & I
                    ' Pastes the row at zero-based grid row I-1 across all columns.
                    AppUtilForDotNet.setSPDClip(spdUMASelRoom_Sheet1, I - 1, 0, 1, Me.spdUMASelRoom_Sheet1.ColumnCount, RD2SW)

                Next I

                ' Sorts on sort-key column 7 and column 1 (RMM), both with True, the same
                ' direction that FormLoad gives every sortflag. After this, grid order no longer
                ' follows ROOMTEMP order.
                PVT_SpreadSort.SpreadSortkeySet(7, True)
                PVT_SpreadSort.SpreadSortkeySet(1, True)
                PVT_SpreadSort.SpreadSort()

                Me.spdUMASelRoom_Sheet1.SetActiveCell(0, 0)

                spdUMASelRoom.ResumeLayout()
            Else
                ' No existing rooms, so the caller is told there is nothing to convert.
                aLastCond = False
            End If
        End If

        GBLDebugTrace.ZZExit("SELTRNROOM " & SELTRNROOM)
        Exit Function

' Closes the file if it was opened, then re-raises the error to the caller.
ErrorHandler:
        'エラーが発生しました
        If FNO > 0 Then FileClose(FNO)
        Err.Raise(Err.Number, Err.Source, Err.Description)

        Exit Function
    End Function
    ''' <summary>
    ''' For each row in every selected range, marks the room (RMF 1 and ◎ in column 6). This happens
    ''' only when its recalc value is 1 and it is still unmarked, so rooms needing recalculation are
    ''' skipped without a message.
    ''' </summary>
    Private Sub cmdSel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSel.Click

        Dim roomNO As String
        Dim c As String
        Dim j As Integer
        Dim cnt As Short

        ' Ranges are read before the loop. A range starting at row 4 with RowCount 3 visits rows
        ' 4, 5 and 6.
        Dim range() As CellRange = spdUMASelRoom_Sheet1.GetSelections()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmUMASelRoom:cmdSel_Click")

        frmACE.MDIEnabled = False

        spdUMASelRoom.SuspendLayout()

        For cnt = 1 To spdUMASelRoom_Sheet1.SelectionCount

            For j = range(cnt - 1).Row To range(cnt - 1).Row + range(cnt - 1).RowCount - 1

                ' Column 8 holds the ROOMTEMP index as text, and CInt turns it back into the array
                ' subscript.
                roomNO = spdUMASelRoom_Sheet1.Cells(j, 8).Text

                If ROOMTEMP(CInt(roomNO)).recalc = 1 Then					'0st:再計算，1st:なし

                    If ROOMTEMP(CInt(roomNO)).RMF = 0 Then
                        ROOMTEMP(CInt(roomNO)).RMF = 1
                        c = "◎"
                        spdUMASelRoom_Sheet1.Cells(j, 6).Text = c
                    End If
                End If
            Next j
        Next cnt
        spdUMASelRoom.ResumeLayout()
        ' MDIEnabled is restored here and in the error handler, so the main window is re-enabled
        ' on both paths.
        frmACE.MDIEnabled = True
        spdUMASelRoom.Focus()
        ' Re-selects the whole active row after focusing, so a full-row highlight is shown again.
        spdUMASelRoom_Sheet1.AddSelection(spdUMASelRoom_Sheet1.ActiveRowIndex, 0, 1, spdUMASelRoom_Sheet1.ColumnCount)

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
    End Sub


    ''' <summary>
    ''' Unmarks every marked row in the selection. Unlike cmdSel there is no recalc check, so any
    ''' marked room can be cleared.
    ''' </summary>
    Private Sub cmdSelCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelCANCEL.Click
        Dim roomNO As String
        Dim c As String
        Dim j As Integer
        Dim cnt As Short

        Dim range() As CellRange = spdUMASelRoom_Sheet1.GetSelections()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmUMASelRoom:cmdSelCANCEL_Click")

        frmACE.MDIEnabled = False

        spdUMASelRoom.SuspendLayout()
        For cnt = 1 To spdUMASelRoom_Sheet1.SelectionCount

            For j = range(cnt - 1).Row To range(cnt - 1).Row + range(cnt - 1).RowCount - 1

                roomNO = spdUMASelRoom_Sheet1.Cells(j, 8).Text

                If ROOMTEMP(CInt(roomNO)).RMF = 1 Then
                    ROOMTEMP(CInt(roomNO)).RMF = 0
                    c = "  "
                    spdUMASelRoom_Sheet1.Cells(j, 6).Text = c
                End If

            Next j

        Next cnt

        spdUMASelRoom.ResumeLayout()
        frmACE.MDIEnabled = True
        spdUMASelRoom.Focus()

        spdUMASelRoom_Sheet1.AddSelection(spdUMASelRoom_Sheet1.ActiveRowIndex, 0, 1, spdUMASelRoom_Sheet1.ColumnCount)

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
    End Sub


    ''' <summary>
    ''' Order matters. The stbHeading array is filled first, the DPI resize runs once per form
    ''' instance through PVTDPIResize, and LastCond is cleared before SELTRNROOM sets it. FormLoad
    ''' has no error handler, so an error re-raised by SELTRNROOM passes to its caller.
    ''' </summary>
    Sub FormLoad()

        Dim J As Short

        GBLDebugTrace.ZZStart("frmUMASelRoom:Form_Load")

        mInitCtrlArray()
        '----- DXF DPI 2006.08.31 -----
        If PVTDPIResize = False Then
            Call DPIUtil.AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        frmACE.MDIEnabled = False


        LastCond = False


        ' Must come before SELTRNROOM, which sorts through PVT_SpreadSort.
        PVT_SpreadSort = New SpreadSortClass(spdUMASelRoom_Sheet1, True)

        SELTRNROOM(GBL_TMPD & "Unknown", LastCond)


        ' Every column starts with sortflag True, the direction used for the initial sort.
        For J = 0 To 13
            sortflag(J) = True
        Next J

        ' -1 matches no column, so the first header click never toggles a direction.
        bakcol = -1

        If Me.spdUMASelRoom_Sheet1.RowCount > 0 Then
            Me.spdUMASelRoom_Sheet1.SetActiveCell(0, 0)
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default

        frmACE.MDIEnabled = True

        '表示設定
        setSPDDefaultCursor(Me.spdUMASelRoom)

        Me.spdUMASelRoom_Sheet1.ColumnHeader.Cells(0, 3).Text = "面積" & vbCrLf & "[㎡]"
        Me.spdUMASelRoom_Sheet1.ColumnHeader.Cells(0, 4).Text = "天井高" & vbCrLf & "[ｍ]"

        ' Sizes the grid and status panels to the current client area.
        ResizeControl()
        '表示設定
        spdInitFor5_0J(Me, Me.Name)
    End Sub


    ''' <summary>
    ''' Acts only on header clicks. col is the grid column plus 1, or 0 for the corner header.
    ''' Clicking the same header twice in a row flips its sortflag: two clicks on grid column 0 (col
    ''' 1) sort with True, then with False. Grid columns 2, 7 and 8 are ignored and leave bakcol
    ''' unchanged.
    ''' </summary>
    Private Sub spdUMASelRoom_CellClick(ByVal sender As Object, ByVal eventArgs As CellClickEventArgs) Handles spdUMASelRoom.CellClick
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmUMASelRoom:spdUMASelRoom_Click")

        Dim col As Long

        If eventArgs.ColumnHeader = True Then
            If eventArgs.RowHeader = True Then
                col = 0
            Else
                col = eventArgs.Column + 1
            End If

            ' The direction toggles only on a repeat click of the same header; a click on a
            ' different column sorts with that column's stored flag.
            If col = bakcol Then
                If sortflag(col) Then
                    sortflag(col) = False
                Else
                    sortflag(col) = True
                End If
            End If

            '列ヘッダーの場合
            If eventArgs.RowHeader = True Then

                PVT_SpreadSort.SpreadSortkeySet(7, sortflag(col))    'ROOM_SORTKey
                PVT_SpreadSort.SpreadSortkeySet(1, sortflag(col))    'RMM
                spdUMASelRoom.SuspendLayout()
                PVT_SpreadSort.SpreadSort()  '2006/09/01
                spdUMASelRoom.ResumeLayout()
            Else
                Select Case col
                    Case Is = 1
                        PVT_SpreadSort.SpreadSortkeySet(7, sortflag(col))    'ROOM_SORTKey
                    Case Is = 2
                        PVT_SpreadSort.SpreadSortkeySet(1, sortflag(col))    'RMM
                        ' The secondary key uses sortflag(1), so its direction follows the last
                        ' setting of the first column.
                        PVT_SpreadSort.SpreadSortkeySet(7, sortflag(1))
                    Case Is = 4, 5, 6, 7
                        '2006/09/01 Mod
                        PVT_SpreadSort.SpreadSortkeySet(col - 1, sortflag(col))
                    Case Else
                        Exit Sub
                End Select

                spdUMASelRoom.SuspendLayout()
                PVT_SpreadSort.SpreadSort()
                spdUMASelRoom.ResumeLayout()
            End If

            bakcol = col

        End If

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' A cell double-click toggles by the clicked row's RMF, calling the select or cancel handler.
    ''' Both act on the whole current selection, not only the clicked row. A room needing
    ''' recalculation is never marked this way.
    ''' </summary>
    Private Sub spdUMASelRoom_CellDoubleClick(ByVal sender As Object, ByVal eventArgs As CellClickEventArgs) Handles spdUMASelRoom.CellDoubleClick
        Dim roomNO As String
        GBLDebugTrace.ZZStart("frmUMASelRoom:spdUMASelRoom_CellDoubleClick")

        If eventArgs.ColumnHeader = True Then
            Exit Sub
        End If

        roomNO = Me.spdUMASelRoom_Sheet1.Cells(eventArgs.Row, 8).Text

        If ROOMTEMP(CInt(roomNO)).RMF = 0 Then
            Call cmdSel_Click(cmdSel, New System.EventArgs())
        Else
            Call cmdSelCANCEL_Click(cmdSelCANCEL, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Shows the two given names and the stored data file name in the status panels. It needs the
    ''' stbHeading entries set by mInitCtrlArray in FormLoad. Both file names are compared after
    ''' Trim and UcaseHankaku: a mismatch shows a warning, otherwise a note that rooms marked 再
    ''' cannot be converted.
    ''' </summary>
    Public Sub SetBukkenData(ByRef Flnm As String, ByRef Bknm As String)
        Dim u_Flnm As String

        stbHeading(0).Items(1).Text = Flnm
        stbHeading(1).Items(1).Text = Bknm
        stbHeading(2).Items(1).Text = Gbl_SOLDEVO_Bukken.DataFileName

        u_Flnm = UcaseH.UcaseHankaku(Trim(Flnm))
        If u_Flnm <> UcaseH.UcaseHankaku(Trim(Gbl_SOLDEVO_Bukken.DataFileName)) Then
            Me.Label1.Text = "「最初に変換した物件ファイル名」と「今回変換する物件ファイル名」が違っています。" & vbCr & _
                        "このまま変換すると問題が生じることがあります。"
        Else
            Me.Label1.Text = "再計算に「再」が付いている室は変換できません。先にＭＥＣＨで熱負荷計算をしてください。"
        End If
    End Sub

    ''' <summary>
    ''' Enter toggles each eligible selected row: unmarked becomes marked and marked becomes
    ''' unmarked. Only rooms with recalc 1 are touched, so Enter cannot unmark a room needing
    ''' recalculation. Other keys do nothing, although the selections are still read.
    ''' </summary>
    Private Sub spdUMASelRoom_KeyDown(ByVal sender As Object, ByVal eventArgs As KeyEventArgs) Handles spdUMASelRoom.KeyDown
        Dim roomNO As String
        Dim c As String
        Dim j As Integer
        Dim cnt As Short

        Dim range() As CellRange = spdUMASelRoom_Sheet1.GetSelections()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmUMASelRoom:spdUMASelRoom_KeyDown")

        If eventArgs.KeyCode = Keys.Enter Then
            frmACE.MDIEnabled = False

            spdUMASelRoom.SuspendLayout()
            For cnt = 1 To spdUMASelRoom_Sheet1.SelectionCount

                For j = range(cnt - 1).Row To range(cnt - 1).Row + range(cnt - 1).RowCount - 1

                    roomNO = spdUMASelRoom_Sheet1.Cells(j, 8).Text

                    If ROOMTEMP(CInt(roomNO)).recalc = 1 Then					'0st:再計算，1st:なし

                        If ROOMTEMP(CInt(roomNO)).RMF = 0 Then
                            ROOMTEMP(CInt(roomNO)).RMF = 1
                            c = "◎"
                            spdUMASelRoom_Sheet1.Cells(j, 6).Text = c

                        ElseIf ROOMTEMP(CInt(roomNO)).RMF = 1 Then
                            ROOMTEMP(CInt(roomNO)).RMF = 0
                            c = "  "
                            spdUMASelRoom_Sheet1.Cells(j, 6).Text = c
                        End If
                    End If
                Next j
            Next cnt
            spdUMASelRoom.ResumeLayout()
            frmACE.MDIEnabled = True
            spdUMASelRoom.Focus()
            spdUMASelRoom_Sheet1.AddSelection(spdUMASelRoom_Sheet1.ActiveRowIndex, 0, 1, spdUMASelRoom_Sheet1.ColumnCount)
        End If
        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
    End Sub

    Private Sub frmUMASelRoom_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        spdUMASelRoom.Focus()
        ' Skipped when no rows were loaded, since there is no active row to highlight.
        If Me.spdUMASelRoom_Sheet1.RowCount > 0 Then
            spdUMASelRoom_Sheet1.AddSelection(spdUMASelRoom_Sheet1.ActiveRowIndex, 0, 1, spdUMASelRoom_Sheet1.ColumnCount)
        End If
    End Sub

    Private Sub frmUMASelRoom_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmUMASelRoom_Resize")
        ResizeControl()
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Skipped when minimized, because the client area then can't be used for layout. Grid height
    ''' is the client height minus 153 times the DPI factor: 600 at factor 1 gives 447.
    ''' </summary>
    Private Sub ResizeControl()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("ResizeControl")

        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If
        '----- DXF 2006.08.31 -----
        Call gResizeSpreadV(spdUMASelRoom, Me.ClientSize.Height - 153 * GBL_DPIFactorY)
        '----- DXF 2006.08.31 ----- 

#Disable Warning BC42016 ' 数値型から 'Integer' への暗黙的な変換が行われました。Option Strict On ではこれは許可されていません。
        ' Panel width is the client width minus 197 times the DPI factor. At 800 and 1.25 this is
        ' 553.75, which CInt rounds to 554.
        __stbHeading_2_Panel2.Width = CInt(Me.ClientSize.Width - 197 * GBL_DPIFactorX)
#Enable Warning BC42016 ' 数値型から 'Integer' への暗黙的な変換が行われました。Option Strict On ではこれは許可されていません。
#Disable Warning BC42016 ' 数値型から 'Integer' への暗黙的な変換が行われました。Option Strict On ではこれは許可されていません。
        __stbHeading_0_Panel2.Width = CInt(Me.ClientSize.Width - 197 * GBL_DPIFactorX)
#Enable Warning BC42016 ' 数値型から 'Integer' への暗黙的な変換が行われました。Option Strict On ではこれは許可されていません。
#Disable Warning BC42016 ' 数値型から 'Integer' への暗黙的な変換が行われました。Option Strict On ではこれは許可されていません。
        __stbHeading_1_Panel2.Width = CInt(Me.ClientSize.Width - 197 * GBL_DPIFactorX)
#Enable Warning BC42016 ' 数値型から 'Integer' への暗黙的な変換が行われました。Option Strict On ではこれは許可されていません。
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Collects the three designer status strips into the indexable stbHeading array, which
    ''' SetBukkenData uses.
    ''' </summary>
    Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")
        Me.stbHeading(0) = _stbHeading_0
        Me.stbHeading(1) = _stbHeading_1
        Me.stbHeading(2) = _stbHeading_2
        GBLDebugTrace.ZZExit("mInitCtrlArray")

    End Sub
End Class
