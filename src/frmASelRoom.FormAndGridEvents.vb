' Runs the room-selection form for one air system: a grid of rooms with their air volumes, running
' totals below it, and commands to edit, delete and commit. Activate_Renamed copies four working
' files (.ROM, .VKT, .KEI, .ZON) to a temporary base under GBL_TMPD, keeps the original base in
' DATBb and points GBL_WorkingDirectory at the copies. Edits and deletions then change the SELAIR
' records and the TAL* totals. cmdOK_Click writes through PUTAirBalance and copies the temporary
' files back to DATBb. FormClosed restores the directory and deletes the copies, so closing
' without OK leaves the original files as they were. FormLoad must run before Activate_Renamed
' because it resets FrmActivateFlag to 0.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Friend Class frmASelRoom
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes the active row's room, but only when its record's Condition is 2; any other room is
    ''' refused with a message. Confirming subtracts the room from every running total, shifts
    ''' SELAIR down over it, removes the grid row and renumbers the stored indices so the rows and
    ''' records stay paired.
    ''' </summary>
    Private Sub cmdDELETE_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdDELETE.Click
        On Error GoTo ErrorHandler

        Dim ii As Integer
        Dim jj, dansa, prn As Short

        Const ThisProcedureName As String = "frmASelRoom:cmdDELETE_Click"
        GBLDebugTrace.ZZStart(ThisProcedureName)

        ' An empty grid returns before MDI is disabled, so nothing needs re-enabling.
        If spdARoom_Sheet1.RowCount = 0 Then
            Exit Sub
        End If

        frmACE.MDIEnabled = False

        ' Grid rows and SELAIR indices can differ after deletions and sorting, so the record is
        ' found through the index text kept in column 11, not through the row number.
        ii = spdARoom_Sheet1.ActiveRowIndex

        jj = CShort(spdARoom_Sheet1.Cells(ii, 11).Text)

        If SELAIR(jj).Condition = 2 Then
            '// 室を削除してるの　
            prn = MsgBox("室記号『" & Trim(SELAIR(jj).RoomM) & "』を本系統から削除します。" & vbCr & "いいですか。", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "換気室削除")
            If prn = vbYes Then
                ' Subtracts each of the room's contributions so that DispTotal later shows the
                ' sums without this room.
                TALYOU = TALYOU - SELAIR(jj).RoomY
                TALMEN = TALMEN - SELAIR(jj).ROOMA
                TALOA = TALOA - SELAIR(jj).OA
                TALSA = TALSA - SELAIR(jj).SA
                TALRA = TALRA - SELAIR(jj).RA
                TALSA2 = TALSA2 - SELAIR(jj).SA2
                TALEA = TALEA - SELAIR(jj).EA
                TALBA = TALBA - SELAIR(jj).Bala

                ' PUTAirBalance runs before the shift, while the record still sits at index jj and
                ' RoomNum still counts it.
                SELAIR(jj).DiscrimNo = 0
                dansa = PUTAirBalance(SELAIR, RoomNum)

                ' Shifts records left over the deleted one: with RoomNum 5 and jj 2, entries 3..5
                ' move to 2..4 and slot 5 then receives a copy of SELAIR(0).
                For prn = jj To RoomNum - 1
                    SELAIR(prn) = SELAIR(prn + 1)
                Next

                SELAIR(RoomNum) = SELAIR(0)
                spdARoom.SuspendLayout()
                ' The row is removed by its grid position ii, and RowCount is then set to the
                ' reduced RoomNum so rows and records match in number.
                spdARoom_Sheet1.RemoveRows(ii, 1)
                RoomNum = RoomNum - 1
                spdARoom_Sheet1.RowCount = RoomNum


                ' Each row whose stored index is above jj drops by one to follow the shift; after
                ' deleting record 2, a row holding 4 now holds 3. Rows at or below jj keep their
                ' index.
                For prn = 1 To spdARoom_Sheet1.RowCount
                    Dim No As Short = CShort(spdARoom_Sheet1.Cells(prn - 1, 11).Text)
                    If No > jj Then
                        spdARoom_Sheet1.Cells(prn - 1, 11).Text = No - 1

                    End If
                Next
                spdARoom.ResumeLayout()

                ' Totals and grid size are redrawn because the row count has changed.
                Call DispTotal()
                Call ResizeSpd(Picture1.Height)
                System.Windows.Forms.Application.DoEvents()
            End If

        Else
            MsgBox("室記号『" & Trim(SELAIR(jj).RoomM) & "』は空調機器系統に最初から所属しているため" & vbCr & "本系統から削除することは出来ません。", MsgBoxStyle.Exclamation, "換気室削除")
        End If

        ' Reached from both the confirm path and the refusal path. The error handler also
        ' re-enables MDI.
        frmACE.MDIEnabled = True

        ' When the last row is gone, the grid is disabled so it takes no further input.
        If spdARoom_Sheet1.RowCount = 0 Then
            spdARoom.Enabled = False
        End If
        Me.Activate()
        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
    End Sub

    ''' <summary>
    ''' Commits the edits: writes the current SELAIR records through PUTAirBalance, then copies the
    ''' four temporary files back to the saved base DATBb. It ends the child form with True, marks
    ''' the active document modified and closes, which triggers FormClosed.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler

        Dim KBdbName, roomName As String
        Dim dansa As Short

        Const ThisProcedureName As String = "frmASelRoom:cmdOK_Click"
        GBLDebugTrace.ZZStart(ThisProcedureName)

        frmACE.MDIEnabled = False
        dansa = PUTAirBalance(SELAIR, RoomNum)
        ' GBL_WorkingDirectory still holds the temporary base set by Activate_Renamed, so each
        ' pair copies from the temporary file to the original base.
        KBdbName = gblAce.GBL_WorkingDirectory & ".ROM"
        roomName = DATBb & ".ROM"
        Call CopyFileForOnErrorTrap(KBdbName, roomName)

        KBdbName = gblAce.GBL_WorkingDirectory & ".VKT"
        roomName = DATBb & ".VKT"
        Call CopyFileForOnErrorTrap(KBdbName, roomName)

        KBdbName = gblAce.GBL_WorkingDirectory & ".KEI"
        roomName = DATBb & ".KEI"
        Call CopyFileForOnErrorTrap(KBdbName, roomName)

        KBdbName = gblAce.GBL_WorkingDirectory & ".ZON"
        roomName = DATBb & ".ZON"
        Call CopyFileForOnErrorTrap(KBdbName, roomName)

        frmMSelKeito.EndChildForm(True)
        GBL_Appli.GetActiveDocument.ModifiedFlag = True

        Me.Close()

        frmACE.MDIEnabled = True
        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Does its file work only while FrmActivateFlag is 0, so repeated activations of the same
    ''' opening don't copy the files again or reload.
    ''' </summary>
    Public Sub Activate_Renamed()

        Dim KBdbName, roomName As String
        Dim dansa As Short

        If FrmActivateFlag = 0 Then
            On Error GoTo ErrorHandler

            Const ThisProcedureName As String = "frmASelRoom:Init"
            GBLDebugTrace.ZZStart(ThisProcedureName)

            ' WORKD is a base path without an extension. Appending ".ROM" and the others gives the
            ' same GBL_TMPD "tmp.*" names that FormClosed deletes.
            WORKD = gblAce.GBL_TMPD & "tmp"

            KBdbName = gblAce.GBL_WorkingDirectory & ".ROM"
            roomName = WORKD & ".ROM"
            Call CopyFileForOnErrorTrap(KBdbName, roomName)

            KBdbName = gblAce.GBL_WorkingDirectory & ".VKT"
            roomName = WORKD & ".VKT"
            Call CopyFileForOnErrorTrap(KBdbName, roomName)

            KBdbName = gblAce.GBL_WorkingDirectory & ".KEI"
            roomName = WORKD & ".KEI"
            Call CopyFileForOnErrorTrap(KBdbName, roomName)

            KBdbName = gblAce.GBL_WorkingDirectory & ".ZON"
            roomName = WORKD & ".ZON"
            Call CopyFileForOnErrorTrap(KBdbName, roomName)

            ' DATBb must be saved before the working directory is overwritten; cmdOK_Click and
            ' FormClosed both rely on it to find the original base.
            DATBb = gblAce.GBL_WorkingDirectory
            gblAce.GBL_WorkingDirectory = WORKD

            ' A result of 1 from LoadAirBalance ends the child form with False and closes.
            ' FormClosed then restores the directory and removes the copies.
            dansa = LoadAirBalance()
            If dansa = 1 Then
                frmMSelKeito.EndChildForm(False)
                Me.Close()
                Exit Sub
            End If

            Call Resize_Renamed()

            System.Windows.Forms.Application.DoEvents()

            Picture1.Visible = True
            frmACE.MDIEnabled = True

            ' With no rooms, the grid and the delete button are disabled and focus goes to the add
            ' button. Otherwise spd_LeaveCell is run on the grid, the grid is focused and deletion
            ' is enabled.
            If spdARoom_Sheet1.RowCount = 0 Then
                spdARoom.Enabled = False
                cmdDELETE.Enabled = False

                cmdAddKanki.Focus()
            Else
                dansa = spd_LeaveCell(spdARoom, 0, 1, 1, 1)
                spdARoom.Focus()
                cmdDELETE.Enabled = True
            End If

            ' Set only at the end of the full path; an error jumps past it and leaves the flag at
            ' 0.
            FrmActivateFlag = 1
        End If

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
    End Sub

    ''' <summary>
    ''' Does one-time setup: control arrays, DPI scaling (once, guarded by PVTDPIResize), key maps,
    ''' the sorter over the data sheet, unit-label bitmaps, headings, column alignment and sort
    ''' flags. It resets FrmActivateFlag so that Activate_Renamed will do its work.
    ''' </summary>
    Public Sub FormLoad()

        On Error GoTo ErrorHandler

        Dim I As Short
        Const ThisProcedureName As String = "frmASelRoom:Form_Load"
        GBLDebugTrace.ZZStart(ThisProcedureName)

        Call mInitCtrlArray()

        If PVTDPIResize = False Then
            Call DPIUtil.AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If

        Call setSPDInputMap(spdARoom)
        Call setSPDInputMapLRKey(spdARoom)

        PVT_SpreadSort = New SpreadSortClass(spdARoom_Sheet1, True)

        FrmActivateFlag = 0
        Call frmACE.Enabled_NO_OVERWRITE()

        '// 初期を方眼ポインタで
        Call setSPDDefaultCursor(spdARoom)

        spdARoom.RowSplitBoxPolicy = SplitBoxPolicy.Never

        ' Draws the unit labels once into the PVT_bmp bitmaps, which picUNIT_Paint copies onto the
        ' boxes at every repaint. The Graphics objects are disposed afterwards; the bitmaps are
        ' kept.
        Dim g(1) As System.Drawing.Graphics

        For I = 0 To 1
            PVT_bmp(I) = New System.Drawing.Bitmap(picUNIT(I).Width, picUNIT(I).Height)
            g(I) = System.Drawing.Graphics.FromImage(PVT_bmp(I))
        Next

        SmartPrint("[m^2@]", picUNIT(0), g(0), New System.Drawing.Font("ＭＳ Ｐ明朝", 10), 5)
        SmartPrint("[m^3@]", picUNIT(1), g(1), New System.Drawing.Font("ＭＳ Ｐ明朝", 10), 5)

        For I = 0 To 1
            picUNIT(I).BringToFront()
            picUNIT(I).BorderStyle = BorderStyle.None
        Next

        For I = 0 To 1
            g(I).Dispose()
            picUNIT(I).Invalidate()
        Next

        Picture1.Visible = False

        stbHeading.Items(1).Text = gblAce.GBL_KEITOU.Kigou
        stbHeading.Items(3).Text = gblAce.GBL_KEITOU.Meisyou

        Call Init_spdKRoom()

        ' Every column's sort flag starts True; repeated title clicks toggle them.
        For I = 0 To 13
            sortflag(I) = True
        Next

        ' -1 matches no column, so the first title click never toggles a flag.
        bakcol = -1

        Call setSPDDefaultCursor(spdARoom)
        Call setSPDDefaultCursor(spdTitle)
        Call setSPDDefaultCursor(spdTotal)

        Call spdInitFor5_0J(Me, Me.Name)
        ' Set after spdInitFor5_0J. Column 11 holds the SELAIR index that the delete and change
        ' handlers read.
        spdARoom_Sheet1.ColumnCount = 13

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Makes the title and total grids line up with the data grid so the three read as one table.
    ''' Title column 0 spans the row header plus one pixel, and title column n takes data column
    ''' n-1's width. Total column 0 spans the row header and data columns 0 and 1, and total header
    ''' columns 1..8 take data columns 2..9.
    ''' </summary>
    Private Sub Init_spdKRoom()
        Dim lNid As Short
        Dim Longs As Integer
        Dim highs As Integer

        For lNid = 0 To 10
            If lNid = 0 Then
                spdTitle_Sheet1.Columns(lNid).Width = spdARoom_Sheet1.RowHeader.Columns(0).Width + 1
            Else
                spdTitle_Sheet1.Columns(lNid).Width = spdARoom_Sheet1.Columns(lNid - 1).Width
            End If
        Next lNid

        spdTotal_Sheet1.Columns(0).Width = spdARoom_Sheet1.RowHeader.Columns(0).Width + spdARoom_Sheet1.Columns(0).Width + spdARoom_Sheet1.Columns(1).Width + 1

        For lNid = 3 To 10
            spdTotal_Sheet1.ColumnHeader.Columns(lNid - 2).Width = spdARoom_Sheet1.ColumnHeader.Columns(lNid - 1).Width
        Next lNid

        spdTitle_Sheet1.Cells(0, 0, 1, 10).BackColor = System.Drawing.SystemColors.Control
        spdARoom_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
        spdTotal_Sheet1.Cells(0, 0).BackColor = System.Drawing.SystemColors.Control
        spdTotal_Sheet1.Cells(1, 0, 1, 7).BackColor = System.Drawing.SystemColors.Control

        '// スプレッドサイズセット
        highs = Picture1.Height - spdARoom.Top - spdTotal.Height - DPIUtil.GBL_DPIFactorY
        Longs = Int(highs / (spdARoom_Sheet1.RowHeader.Rows(0).Height + DPIUtil.GBL_DPIFactorY))
        If spdARoom_Sheet1.RowCount < Longs Then Longs = spdARoom_Sheet1.RowCount


    End Sub

    ''' <summary>
    ''' Runs after OK and after cancel alike. It restores the original working base and deletes any
    ''' temporary copies; the Dir check skips Kill for a file that doesn't exist. It then clears the
    ''' grids, leaving total column 0 untouched.
    ''' </summary>
    Private Sub frmASelRoom_FormClosed(ByVal EventSender As System.Object, ByVal EventArgs As FormClosedEventArgs) Handles Me.FormClosed
        Const ThisProcedureName As String = "frmASelRoom:Form_Unload"
        GBLDebugTrace.ZZStart(ThisProcedureName)

        gblAce.GBL_WorkingDirectory = DATBb

        If Dir(gblAce.GBL_TMPD & "tmp.ROM", FileAttribute.Normal) <> "" Then Kill(gblAce.GBL_TMPD & "tmp.ROM")
        If Dir(gblAce.GBL_TMPD & "tmp.VKT", FileAttribute.Normal) <> "" Then Kill(gblAce.GBL_TMPD & "tmp.VKT")
        If Dir(gblAce.GBL_TMPD & "tmp.KEI", FileAttribute.Normal) <> "" Then Kill(gblAce.GBL_TMPD & "tmp.KEI")
        If Dir(gblAce.GBL_TMPD & "tmp.ZON", FileAttribute.Normal) <> "" Then Kill(gblAce.GBL_TMPD & "tmp.ZON")

        '// スプレッドシートをクリア
        spdARoom_Sheet1.RowCount = 11
        spdARoom.SuspendLayout()
        spdARoom_Sheet1.ClearRange(0, 0, spdARoom_Sheet1.RowCount, spdARoom_Sheet1.ColumnCount, True)

        spdTotal.SuspendLayout()
        spdTotal_Sheet1.ClearRange(0, 1, spdTotal_Sheet1.RowCount, spdTotal_Sheet1.ColumnCount - 1, True)

        Call frmACE.Enabled_NO_OVERWRITE()
    End Sub

    Private Sub spdARoom_CellClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdARoom.CellClick
        ' Prevent clicking in the row header.
        If EventArgs.RowHeader = True Then
            EventArgs.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Grid indices are made 1-based here, so a Column of 5 means sheet column 4. Non-numeric index
    ''' text maps to record 0, and non-numeric input counts as 0. Each case swaps the room's old
    ''' value out of its total and the new one in.
    ''' </summary>
    Private Sub spdARoom_Change(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdARoom.Change

        Dim Column As Long
        Dim Row As Long

        Column = EventArgs.Column + 1
        Row = EventArgs.Row + 1

        On Error GoTo ErrorHandler

        Dim roomNo As Short
        Dim nums As Double
        Dim numI As Integer

        Const ThisProcedureName = "frmASelRoom:spdARoom_Change"
        GBLDebugTrace.ZZStart(ThisProcedureName)

        If IsNumeric(spdARoom_Sheet1.Cells(Row - 1, 11).Text) Then
            roomNo = CShort(spdARoom_Sheet1.Cells(Row - 1, 11).Text)
        Else
            roomNo = 0
        End If

        If IsNumeric(spdARoom_Sheet1.Cells(Row - 1, Column - 1).Text) Then
            nums = CDbl(spdARoom_Sheet1.Cells(Row - 1, Column - 1).Text)
        Else
            nums = 0
        End If

        ' OA: with TALOA 500 and a room OA of 100, entering 150 gives 400 + 150 = 550. Zero or
        ' negative input falls back to the room's OAn.
        Select Case Column
            Case 5      '//OA
                numI = TALOA
                If nums <= 0 Then
                    nums = SELAIR(roomNo).OAn
                End If
                numI = numI - SELAIR(roomNo).OA
                SELAIR(roomNo).OA = nums
                TALOA = numI + SELAIR(roomNo).OA
            ' SA2 and EA treat zero, negative or non-numeric input as a reset to the room's SAKei
            ' or EAKei value.
            Case 8      '//SA2
                numI = TALSA2
                If nums > 0 Then
                    numI = numI - SELAIR(roomNo).SA2
                    SELAIR(roomNo).SA2 = nums
                    TALSA2 = numI + SELAIR(roomNo).SA2
                Else
                    numI = numI - SELAIR(roomNo).SA2
                    SELAIR(roomNo).SA2 = SELAIR(roomNo).SAKei
                    TALSA2 = numI + SELAIR(roomNo).SA2
                End If
            Case 9      '//EA
                numI = TALEA
                If nums > 0 Then
                    numI = numI - SELAIR(roomNo).EA
                    SELAIR(roomNo).EA = nums
                    TALEA = numI + SELAIR(roomNo).EA
                Else
                    numI = numI - SELAIR(roomNo).EA
                    SELAIR(roomNo).EA = SELAIR(roomNo).EAKei
                    TALEA = numI + SELAIR(roomNo).EA
                End If
            ' Bala is capped at the room's SA: with SA 200, entering 250 stores 200.
            Case 10      '//Bala
                numI = TALBA
                If nums > SELAIR(roomNo).SA Then nums = SELAIR(roomNo).SA
                numI = numI - SELAIR(roomNo).Bala
                SELAIR(roomNo).Bala = nums
                TALBA = numI + SELAIR(roomNo).Bala

        End Select

        ' RA is recomputed as SA + SA2 - EA - Bala and floored at 0. With SA 300, SA2 50, EA 100
        ' and Bala 20 it is 230, and TALRA swaps the old RA for it. Rooms with an SA of 0 keep
        ' their RA.
        If SELAIR(roomNo).SA > 0 Then
            TALRA = TALRA - SELAIR(roomNo).RA
            SELAIR(roomNo).RA = SELAIR(roomNo).SA + SELAIR(roomNo).SA2 - SELAIR(roomNo).EA - SELAIR(roomNo).Bala

            If SELAIR(roomNo).RA < 0 Then
                SELAIR(roomNo).RA = 0
            End If
            TALRA = TALRA + SELAIR(roomNo).RA
        End If

        ' Row is 1-based here, as DispRoom1 receives it.
        DispRoom1(Row, roomNo)
        DispTotal()

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Sheet columns 2 to 9 include the value columns handled in spdARoom_Change, so IME is
    ''' switched off when editing ends there.
    ''' </summary>
    Private Sub spdARoom_EditModeOff(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles spdARoom.EditModeOff
        Call spd_CRPress(spdARoom)

        If 2 <= spdARoom_Sheet1.ActiveColumnIndex And spdARoom_Sheet1.ActiveColumnIndex <= 9 Then
            spdARoom.ImeMode = Windows.Forms.ImeMode.Off
        End If

    End Sub

    Private Sub spdARoom_EditModeOn(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles spdARoom.EditModeOn
        If 2 <= spdARoom_Sheet1.ActiveColumnIndex And spdARoom_Sheet1.ActiveColumnIndex <= 9 Then
            spdARoom.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off  ' MS-IME 2000を使用している時に、入力未確定のまま移動するとクラッシュするための対応。
        End If
    End Sub

    Private Sub spdARoom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdARoom.GotFocus
        If 2 <= spdARoom_Sheet1.ActiveColumnIndex And spdARoom_Sheet1.ActiveColumnIndex <= 9 Then
            spdARoom.ImeMode = System.Windows.Forms.ImeMode.Off  ' MS-IME 2000を使用している時に、入力未確定のまま移動するとクラッシュするための対応。
        End If

        Call gSetSpdFocusLine(sender, 2, True)
    End Sub

    ''' <summary>
    ''' Pairs with spdARoom_GotFocus, which calls gSetSpdFocusLine with 2 and True.
    ''' </summary>
    Private Sub spdARoom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdARoom.LostFocus
        Call gSetSpdFocusLine(sender, 1, False)
    End Sub

    ''' <summary>
    ''' Decides by the destination column, so IME is already off on arriving at a value cell.
    ''' </summary>
    Private Sub spdARoom_LeaveCell(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdARoom.LeaveCell
        If 2 <= EventArgs.NewColumn And EventArgs.NewColumn <= 9 Then
            spdARoom.ImeMode = Windows.Forms.ImeMode.Off
        End If

    End Sub

    ''' <summary>
    ''' Unlike the cell events, this turns IME off on every key regardless of column.
    ''' </summary>
    Private Sub spdARoom_PreviewKeyDown(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spdARoom.PreviewKeyDown

        Call spd_PreviewKeyDown(EventSender, EventArgs)

        spdARoom.ImeMode = Windows.Forms.ImeMode.Off  ' MS-IME 2000を使用している時に、入力未確定のまま移動するとクラッシュするための対応。
    End Sub

    ''' <summary>
    ''' A second click on the same title column flips its sort flag. Title column 0 always sorts on
    ''' data columns 10 and 1 with True. Column 1 sorts on 10, column 2 on 1 and then 10 using
    ''' column 1's flag, and columns 3 and 4 sort on data columns 2 and 3. Other columns are
    ''' cancelled without sorting and without updating bakcol. Cancel stops the title grid from
    ''' acting on the click.
    ''' </summary>
    Private Sub spdTitle_CellClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTitle.CellClick
        Dim Column As Long
        Dim Row As Long

        Column = EventArgs.Column
        Row = EventArgs.Row

        On Error GoTo ErrorHandler

        Const ThisProcedureName = "frmASelRoom:spdTitle_Click"
        GBLDebugTrace.ZZStart(ThisProcedureName)

        If Column = bakcol Then
            If sortflag(Column) = True Then
                sortflag(Column) = False
            Else
                sortflag(Column) = True
            End If

        End If

        Select Case Column
            Case 0      '室番号

                PVT_SpreadSort.SpreadSortkeySet(10, True)
                PVT_SpreadSort.SpreadSortkeySet(1, True)    '階でソート

            Case 1      '室記号

                PVT_SpreadSort.SpreadSortkeySet(10, sortflag(Column))

            Case 2      '房名称

                PVT_SpreadSort.SpreadSortkeySet(1, sortflag(Column))
                PVT_SpreadSort.SpreadSortkeySet(10, sortflag(1))

            Case 3, 4
                PVT_SpreadSort.SpreadSortkeySet(Column - 1, sortflag(Column))
            Case Else
                EventArgs.Cancel = True
                Exit Sub
        End Select

        spdARoom.SuspendLayout()
        PVT_SpreadSort.SpreadSort()
        spdARoom.ResumeLayout()

        bakcol = Column
        EventArgs.Cancel = True
        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Draws nothing until FormLoad has created the bitmap for that index.
    ''' </summary>
    Private Sub picUNIT_Paint(ByVal EventSender As System.Object, ByVal EventArgs As PaintEventArgs)
        Dim Index As Short = GetCtrlIndex(EventSender)

        If PVT_bmp(Index) Is Nothing = False Then
            EventArgs.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If
    End Sub


    ''' <summary>
    ''' Double-clicks on the title grid are swallowed, as single clicks are after sorting.
    ''' </summary>
    Private Sub spdTitle_CellDoubleClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTitle.CellDoubleClick
        EventArgs.Cancel = True
    End Sub

    ''' <summary>
    ''' Prevents any sub-editor from opening on data cells.
    ''' </summary>
    Private Sub spdARoom_SubEditorOpening(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.SubEditorOpeningEventArgs) Handles spdARoom.SubEditorOpening
        eventArgs.Cancel = True
    End Sub


    ''' <summary>
    ''' FormLoad calls this at each load. Removing the Paint handlers before adding them keeps
    ''' picUNIT_Paint from being attached twice.
    ''' </summary>
    Private Sub mInitCtrlArray()
        Const ThisProcedureName As String = "mInitCtrlArray"
        GBLDebugTrace.ZZEnt(ThisProcedureName)

        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1

        RemoveHandler _picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf Me.picUNIT_Paint

        Call GBLDebugTrace.ZZExit(ThisProcedureName)

    End Sub

End Class
