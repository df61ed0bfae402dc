' Presents the rooms attached to the current air-conditioning system as a grid with a totals grid
' beneath it, and attaches extra rooms chosen in a modal dialog. LoadAirBalance checks the system
' type, fills SELAIR, RoomNum and the TAL* totals, then calls DispRoom and DispTotal.
' AttachKankiRoom reads a room record from the working ".ROM" random-access file, replaces a
' SELAIR slot and adjusts the totals by removing the old slot's values and adding the new ones. It
' also rewrites the records' DiscrimNo so the file records which system owns each room.
' Resize_Renamed and ResizeSpd recompute the layout, and ResizeSpd must run again whenever the row
' count changes.
Partial Friend Class frmASelRoom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On WM_CREATE the window value at index -16 is read, the &amp;HC00000 bits are cleared and
    ''' the value is written back. Only then is the message passed to the base class, so normal
    ''' creation still runs with the changed value.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_CREATE As Integer = &H1

        Select Case m.Msg
            Case WM_CREATE
                Dim Style As UInteger = CUInt(GetWindowLongW(Me.Handle, -16))
                SetWindowLongW(Me.Handle, -16, CInt(Style And Not &HC00000))
        End Select

        MyBase.WndProc(m)
    End Sub

    Private Sub frmASelRoom_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmASelRoom:Form_Resize")
        ' Resize events that arrive while the form is still initializing are ignored, because the
        ' controls that Resize_Renamed moves may not be ready yet.
        If (IsInitializing) Then
            Exit Sub
        End If
        Resize_Renamed()

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Sheet row i is filled from SELAIR(i) for i = 1 to RoomNum, so entry 0 is never shown. Sort
    ''' keys are then registered on column 10 (room sort key), column 1, column 5 and column 12
    ''' (added flag), in that order, and the sheet is sorted. Afterwards row order need not match
    ''' SELAIR order, and column 11, which holds the array index, links each row back to its slot.
    ''' </summary>
    Private Sub DispRoom()

        Dim i As Integer
        Dim SortKey(1) As FarPoint.Win.Spread.SortInfo

        spdARoom_Sheet1.RowCount = RoomNum

        For i = 1 To RoomNum
            DispRoom1(i, i)
        Next i
        Call PVT_SpreadSort.SpreadSortkeySet(10)
        Call PVT_SpreadSort.SpreadSortkeySet(1)
        Call PVT_SpreadSort.SpreadSortkeySet(5)
        Call PVT_SpreadSort.SpreadSortkeySet(12)
        spdARoom.SuspendLayout()
        Call PVT_SpreadSort.SpreadSort()
        spdARoom.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Row is 1-based and becomes sheet row Row - 1. The method builds one tab-separated line of 13
    ''' fields for columns 0 to 12 and pastes it across the whole row.
    ''' </summary>
    Private Sub DispRoom1(ByRef Row As Integer, ByRef arrayno As Short)

        Dim WORK As String
        Dim WORK2 As String

        WORK = SELAIR(arrayno).RoomS & vbTab & SELAIR(arrayno).RoomM & vbTab
        WORK = WORK & strform(SELAIR(arrayno).ROOMA, 6, 1) & vbTab
        WORK = WORK & strform(SELAIR(arrayno).RoomY, 7, 1) & vbTab
        WORK = WORK & strform(SELAIR(arrayno).OA, 6, 0) & vbTab
        WORK = WORK & strform(SELAIR(arrayno).SA, 6, 0) & vbTab

        ' The sort key is derived from RoomS here but is appended after Bala, so it lands in
        ' column 10.
        WORK2 = GetRoomSORTKey(SELAIR(arrayno).RoomS)

        WORK = WORK & strform(SELAIR(arrayno).RA, 6, 0) & vbTab

        WORK = WORK & strform(SELAIR(arrayno).SA2, 6, 0) & vbTab

        WORK = WORK & strform(SELAIR(arrayno).EA, 6, 0) & vbTab

        WORK = WORK & strform(SELAIR(arrayno).Bala, 6, 0) & vbTab

        WORK = WORK & WORK2 & vbTab & arrayno
        '// 追加区分も追加!!
        If SELAIR(arrayno).Condition = 2 Then
            WORK = WORK & vbTab & "0"
        Else
            WORK = WORK & vbTab & "1"
        End If
        '
        Call setSPDClip(spdARoom_Sheet1, Row - 1, 0, 1, spdARoom_Sheet1.ColumnCount, WORK)

        '計算結果クリア
        spdARoom_Sheet1.Cells(Row - 1, 0, Row - 1, spdARoom_Sheet1.ColumnCount - 1).Locked = True
        '2017/05 外気量及び還気量の入力を可能にする
        spdARoom_Sheet1.Cells(Row - 1, 0, Row - 1, spdARoom_Sheet1.ColumnCount - 1).BackColor = System.Drawing.Color.FromArgb(&HFF, &HFF, &H80)

        ' Every cell starts locked with a yellow background. Rows whose Condition is not 2 unlock
        ' columns 4 (OA) and 9 (Bala). Column 7 (SA2) is unlocked only when SAID > 0, and column 8
        ' (EA) only when EXID > 0.
        If SELAIR(arrayno).Condition <> 2 Then
            spdARoom_Sheet1.Cells(Row - 1, 4).Locked = False
            spdARoom_Sheet1.Cells(Row - 1, 4).BackColor = System.Drawing.SystemColors.Window
            spdARoom_Sheet1.Cells(Row - 1, 9).Locked = False
            spdARoom_Sheet1.Cells(Row - 1, 9).BackColor = System.Drawing.SystemColors.Window
        End If
        If SELAIR(arrayno).SAID > 0 Then
            spdARoom_Sheet1.Cells(Row - 1, 7).Locked = False
            spdARoom_Sheet1.Cells(Row - 1, 7).BackColor = System.Drawing.SystemColors.Window
        End If
        If SELAIR(arrayno).EXID > 0 Then
            spdARoom_Sheet1.Cells(Row - 1, 8).Locked = False
            spdARoom_Sheet1.Cells(Row - 1, 8).BackColor = System.Drawing.SystemColors.Window
        End If
        '
    End Sub

    ''' <summary>
    ''' The eight totals are pasted into row 0, columns 1 to 8. The difference yojo is shown in row
    ''' 1, column 8, under TALBA. For example, TALOA 500 and TALBA 620 give yojo -120, which is
    ''' drawn in red.
    ''' </summary>
    Private Sub DispTotal()
        yojo = TALOA - TALBA
        Dim WORK As String

        WORK = strform(TALMEN, 7, 1) & vbTab
        WORK = WORK & strform(TALYOU, 8, 1) & vbTab
        WORK = WORK & strform(TALOA, 7, 0) & vbTab
        WORK = WORK & strform(TALSA, 7, 0) & vbTab
        WORK = WORK & strform(TALRA, 7, 0) & vbTab
        WORK = WORK & strform(TALSA2, 7, 0) & vbTab
        WORK = WORK & strform(TALEA, 7, 0) & vbTab
        WORK = WORK & strform(TALBA, 7, 0)

        Call setSPDClip(spdTotal_Sheet1, 0, 1, 1, 8, WORK)
        spdTotal_Sheet1.Cells(0, 1, 0, 8).BackColor = System.Drawing.Color.FromArgb(&HFF, &HFF, &H80) 'RGB(255, 255, 128)

        If yojo < 0 Then
            '2008/05/27 yojo値が負の場合は赤表示
            spdTotal_Sheet1.Cells(1, 8).ForeColor = System.Drawing.Color.FromArgb(&HFF, 0, 0) 'RGB(255, 0, 0)
        Else
            spdTotal_Sheet1.Cells(1, 8).ForeColor = System.Drawing.SystemColors.ControlText
        End If
        spdTotal_Sheet1.Cells(1, 8).Text = strform(yojo, 7, 0)
        spdTotal_Sheet1.Cells(1, 8).BackColor = System.Drawing.Color.FromArgb(&HFF, &HFF, &H80) 'RGB(255, 255, 128)

    End Sub

    ''' <summary>
    ''' The form is stretched to fill the MDI client area. The width is clamped to at least 586 and
    ''' the height to at least 357, both scaled by the DPI factors. Picture1 is centred horizontally
    ''' and sized to the remaining height, and the buttons are placed below it.
    ''' </summary>
    Public Sub Resize_Renamed()
        If (IsInitializing) Then
            Exit Sub
        End If

        spdARoom_Sheet1.SetMultipleRowHeights(0, spdARoom_Sheet1.RowCount, 16)

        If Not WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Me.SetBounds(0, 0, frmACE.GetMdiClient().ClientRectangle.Width, frmACE.GetMdiClient().ClientRectangle.Height)

            Dim FH, fl, FW As Integer
            Dim FT As Integer
            Dim FHH As Integer
            FW = Me.ClientRectangle.Width
            If FW < 586 * GBL_DPIFactorX Then FW = 586 * GBL_DPIFactorX
            FH = Me.ClientRectangle.Height
            If FH < 357 * GBL_DPIFactorY Then FH = 357 * GBL_DPIFactorY
            FT = Me.Picture1.Top
            FL = Me.Picture1.Width
            ' FHH is the height left for Picture1 after its top offset, one button height and two
            ' 8-unit gaps. For example, FH 600, FT 40 and a button 30 high at factor 1 give 600 -
            ' 40 - 30 - 16 = 514.
            FHH = FH - FT - Me.cmdCANCEL.Height - 8 * GBL_DPIFactorY * 2
            ' FW is reused as Picture1's left offset. For example, a width of 1000 with Picture1
            ' 586 wide gives (1000 - 586) / 2 = 207. A negative result is clamped to 0.
            FW = (FW - Me.Picture1.Width) / 2
            If FW < 0 Then FW = 0
            Me.Picture1.SetBounds(FW, FT, FL, FHH)
            ' Only X and Y are set for the buttons. Cancel is right-aligned with Picture1, OK sits
            ' 8 units to its left, and lblMessage sits at Picture1's left edge.
            Me.cmdCANCEL.SetBounds(FW + Me.Picture1.Width - Me.cmdCANCEL.Width, FT + FHH + 8 * GBL_DPIFactorY, 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            Me.cmdOK.SetBounds(Me.cmdCANCEL.Left - 8 * GBL_DPIFactorX - Me.cmdOK.Width, FT + FHH + 8 * GBL_DPIFactorY, 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            Me.lblMessage.SetBounds(FW + 8 * GBL_DPIFactorX, FT + FHH + 7 * GBL_DPIFactorY, 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)

            Call ResizeSpd(FHH)

        End If

    End Sub

    ''' <summary>
    ''' Returns 0 on success, 1 when the system type is rejected, or the negative code from
    ''' GETAirBalance. Nothing is displayed unless the load succeeds.
    ''' </summary>
    Private Function LoadAirBalance() As Short
        Dim SA(5) As Short
        Dim CO(5) As Short

        Dim iRtn As Short
        Dim ChkKEI As Short

        LoadAirBalance = 0

        GBLDebugTrace.ZZEnt("LoadAirBalance")

        '吹出風量表自動設定では,ユニット形空気調和機、パッケージ空調のみ
        ChkKEI = GBL_KEITOU.DiscrimNo \ 1000
        ' The thousands of DiscrimNo must be 2 or 3. Any other system shows a message
        ' and returns 1 without loading rooms.
        If ChkKEI <> 2 And ChkKEI <> 3 Then
            MsgBox("ユニット形空気調和機 又は " + "パッケージ形空気調和機以外の" + vbCr + "系統が選択されました。", vbExclamation, My.Application.Info.ProductName)
            LoadAirBalance = 1
        Else
            ' GETAirBalance fills SELAIR, RoomNum and every total by reference. DispRoom runs
            ' before DispTotal, and the grids are refreshed only when the result is not negative.
            iRtn = GETAirBalance(SELAIR, RoomNum, TALMEN, TALYOU, TALOA, TALSA, TALRA, TALSA2, TALEA, TALBA)
            If iRtn < 0 Then
                LoadAirBalance = iRtn
            Else
                '
                Call DispRoom()
                Call DispTotal()
            End If
        End If

        GBLDebugTrace.ZZExit("LoadAirBalance " + CStr(LoadAirBalance))

    End Function

    ''' <summary>
    ''' Replaces slot arrayno with room record RecNo from the ".ROM" file and keeps the totals and
    ''' the file in step. Returns -1 if the file cannot be opened, otherwise 0.
    ''' </summary>
    Private Function AttachKankiRoom(ByRef arrayno As Integer, ByRef RecNo As Short) As Short
        '
        Dim CRec As typAcr.RoomConditionRec
        Dim ROOMFILE As Short
        Dim S As String
        Dim SELAIRrec As typAcselair.SelAirRoomRec
        Dim ROOMSU As Short

        GBLDebugTrace.ZZEnt("AttachKankiRoom")

        '== Initialize ==
        AttachKankiRoom = 0
        CRec.Initialize()
        '== 検索された空調室をオプション条件に追加 ==
        S = GBL_WorkingDirectory & ".ROM"
        ROOMFILE = FILOPEN.FileOpenMan(S, "RAND_RW", typAcr.RoomConditionRecLength) 'フォームヘッダファイルオープン
        If ROOMFILE < 0 Then
            AttachKankiRoom = -1
            GoTo ProcExit
        End If

        CRec.ROOM.Kai = "" '6/3追加
        CRec.ROOM.Kigou = ""

        ' The record is read and the file closed at once. The file is reopened further down for
        ' the write-back.
        FileGet(ROOMFILE, CRec, RecNo)

        FileClose(ROOMFILE)
        ' Zeroing the handle after closing keeps ProcExit from closing it a second time.
        ROOMFILE = 0

        SELAIRrec.Condition = CRec.Cond
        SELAIRrec.DiscrimNo = GBL_KEITOU.DiscrimNo
        SELAIRrec.RoomS = CRec.ROOM.Kai
        SELAIRrec.RoomM = CRec.ROOM.Kigou
        SELAIRrec.ROOMA = CRec.ROOM.MENSEKI
        SELAIRrec.RoomY = CRec.ROOM.Youseki
        SELAIRrec.OA = CRec.ACN.OA
        SELAIRrec.SA = CRec.ACV(0).Qr
        SELAIRrec.SAID = CRec.VRM.SAKeitouID
        SELAIRrec.SA2 = CRec.VRM.SAKettei
        SELAIRrec.EXID = CRec.VRM.EXKeitouID
        SELAIRrec.EA = CRec.VRM.EXKettei
        SELAIRrec.Bala = CRec.VRM.Balance
        ' The return amount is derived only when SA is positive and is floored at 0. For example,
        ' SA 300, SA2 50, EA 100 and Bala 20 give RA 230. With EA 400 the result would be -70, so
        ' RA becomes 0.
        If SELAIRrec.SA > 0 Then
            SELAIRrec.RA = SELAIRrec.SA + SELAIRrec.SA2 - SELAIRrec.EA - SELAIRrec.Bala
            If SELAIRrec.RA < 0 Then SELAIRrec.RA = 0
        Else
            SELAIRrec.RA = 0
        End If
        SELAIRrec.RecNo = RecNo

        ' A positive RecNo means the slot already held a room. Its values are taken out of every
        ' total before the new room's values are added, so replacing a room never counts it twice.
        If SELAIR(arrayno).RecNo > 0 Then
            TALYOU = TALYOU - SELAIR(arrayno).RoomY
            TALMEN = TALMEN - SELAIR(arrayno).ROOMA
            TALOA = TALOA - SELAIR(arrayno).OA
            TALSA = TALSA - SELAIR(arrayno).SA
            TALRA = TALRA - SELAIR(arrayno).RA
            TALSA2 = TALSA2 - SELAIR(arrayno).SA2
            TALEA = TALEA - SELAIR(arrayno).EA
            TALBA = TALBA - SELAIR(arrayno).Bala
        End If

        TALYOU = TALYOU + SELAIRrec.RoomY
        TALMEN = TALMEN + SELAIRrec.ROOMA
        TALOA = TALOA + SELAIRrec.OA
        TALSA = TALSA + SELAIRrec.SA
        TALRA = TALRA + SELAIRrec.RA
        TALSA2 = TALSA2 + SELAIRrec.SA2
        TALEA = TALEA + SELAIRrec.EA
        TALBA = TALBA + SELAIRrec.Bala

        S = GBL_WorkingDirectory & ".ROM"
        ROOMFILE = FILOPEN.FileOpenMan(S, "RAND_RW", typAcr.RoomConditionRecLength) 'フォームヘッダファイルオープン
        If ROOMFILE < 0 Then
            AttachKankiRoom = -1
            GoTo ProcExit
        End If
        ROOMSU = LOF(ROOMFILE) / typAcr.RoomConditionRecLength
        '
        If SELAIR(arrayno).RecNo > 0 Then
            CRec.ROOM.Kai = "" '6/3追加
            CRec.ROOM.Kigou = ""
            FileGet(ROOMFILE, CRec, SELAIR(arrayno).RecNo)

            CRec.VRM.DiscrimNo = Nothing
            CRec.setDataForFilePut()
            FilePut(ROOMFILE, CRec, SELAIR(arrayno).RecNo)
        End If
        ' The slot is overwritten here, so the reads below use the new RecNo.
        SELAIR(arrayno) = SELAIRrec
        '
        CRec.ROOM.Kai = "" '6/3追加
        CRec.ROOM.Kigou = ""

        ' The new room's record is reread from the file because CRec may now hold the old room.
        ' Setting DiscrimNo to the current system marks the new room as attached.
        FileGet(ROOMFILE, CRec, SELAIR(arrayno).RecNo)
        CRec.VRM.DiscrimNo = GBL_KEITOU.DiscrimNo
        CRec.setDataForFilePut()
        FilePut(ROOMFILE, CRec, SELAIR(arrayno).RecNo)
ProcExit:
        If ROOMFILE > 0 Then FileClose(ROOMFILE)
        '
        GBLDebugTrace.ZZExit("AttachKankiRoom " + CStr(AttachKankiRoom))
    End Function

    ''' <summary>
    ''' Shrinks the room grid to a whole number of rows and puts the totals grid directly below it.
    ''' For example, h 514, spdTotal height 40, top 8, factor 1 and rows 16 high give 465 / 16,
    ''' which is 29 rows, capped at RowCount.
    ''' </summary>
    Private Sub ResizeSpd(ByRef h As Integer)
        Dim sT As Integer
        Dim sL, sW, sH As Integer
        Dim s2H As Integer
        Dim iRows As Integer

        sT = spdARoom.Top
        sL = spdARoom.Left
        sH = h - spdTotal.Height - sT
        sW = spdARoom.Width
        s2H = sH - GBL_DPIFactorY
        iRows = CInt(Int(s2H / Me.spdARoom_Sheet1.RowHeader.Rows(0).Height))

        If Me.spdARoom_Sheet1.RowCount < iRows Then
            iRows = Me.spdARoom_Sheet1.RowCount
        End If

        ' If the visible rows would run past the last row, the view is scrolled up so the last
        ' page stays full.
        If iRows + Me.spdARoom.GetViewportTopRow(0) > Me.spdARoom_Sheet1.RowCount Then
            Me.spdARoom.SetViewportTopRow(0, Me.spdARoom_Sheet1.RowCount - iRows)
        End If

        Me.spdARoom.SuspendLayout()
        sH = iRows * Me.spdARoom_Sheet1.RowHeader.Rows(0).Height + 2 * GBL_DPIFactorY
        spdARoom.SetBounds(sL, sT, sW, sH)
        spdARoom.ResumeLayout()

        sL = spdARoom.Left
        sT = sT + iRows * Me.spdARoom_Sheet1.RowHeader.Rows(0).Height
        spdTotal.SetBounds(sL, sT, 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
    End Sub

    ''' <summary>
    ''' Shows the room-selection dialog modally while the MDI parent is disabled. When it ends with
    ''' success, a new slot is appended by copying template entry SELAIR(0) and setting Condition 2,
    ''' and the chosen room is then attached.
    ''' </summary>
    Private Sub cmdAddKanki_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdAddKanki.Click
        Dim RecNo As Short

        On Error GoTo ErrorHandler

        Dim bFlag As Boolean
        Dim iRtn As Short
        Dim s As Integer
        Dim u As Short

        GBLDebugTrace.ZZStart("frmASelRoom:cmdAddKanki_Click")

        frmACE.MDIEnabled = False

        frmASelKankiRoom.FormLoad()
        frmASelKankiRoom.Hide()
        frmASelKankiRoom.Activate_Renamed()
        frmASelKankiRoom.ShowDialog()
        bFlag = frmASelKankiRoom.GetEndStatus()
        Call frmASelKankiRoom.GetArg(RecNo)
        Call frmASelKankiRoom.Close()

        If bFlag = True Then
            RoomNum = RoomNum + 1

            u = 1
            SELAIR(RoomNum) = SELAIR(0)
            SELAIR(RoomNum).Condition = 2

            iRtn = AttachKankiRoom(RoomNum, RecNo)
            If iRtn < 0 Then
                ' A failed attach rolls RoomNum back, so the appended slot is not counted.
                RoomNum = RoomNum - 1
            Else
                ' If the grid was empty before this add, the grid and the delete button are
                ' enabled.
                If spdARoom_Sheet1.RowCount = 0 Then
                    spdARoom.Enabled = True
                    cmdDELETE.Enabled = True
                End If

                spdARoom.SuspendLayout()
                spdARoom_Sheet1.RowCount = RoomNum
                ' Only the new row is given height 16, matching the height Resize_Renamed sets for
                ' all rows, so the row count that ResizeSpd computes stays correct.
                spdARoom_Sheet1.SetMultipleRowHeights(RoomNum - 1, 1, 16)
                Call DispRoom1(RoomNum, RoomNum)
                spdARoom.ResumeLayout()
                Call DispTotal()

                ' Picture1's height is the same FHH that Resize_Renamed passes to ResizeSpd, so
                ' the grid is refitted for the extra row.
                s = Picture1.Height
                Call ResizeSpd(s)
                System.Windows.Forms.Application.DoEvents()
            End If
        End If

        frmACE.MDIEnabled = True
        Activate()
        Focus()

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub cmdCANCEL_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdCANCEL.Click

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmASelRoom:cmdCANCEL_Click")

        ' The owning selection form is told that this child ended with False before this form
        ' closes.
        Call frmMSelKeito.EndChildForm(False)

        Me.Close()

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

End Class
