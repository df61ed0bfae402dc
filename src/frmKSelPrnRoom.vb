' Lists rooms read from the working room file in a Spread grid, lets the user mark rooms for
' printing, and gives each marked room a print-order number. FormLoad resets state and hides the
' grid; the first Activate_Renamed runs PrnSubMain, which builds the system and room indexes and
' has ReadHEYA fill one row per room, with the room's index number in column 7 as its id. The
' select, cancel, select-all, double-click and popup commands share RoomSel (the rooms in the
' current highlight, kept up to date by SelectionChanged) and RoomSelOrder (print order per room
' id, shown in column 6). Printing first passes miPrnCheck, then opens frmPrnSelect; GetPrnSel
' returns the ids ordered by print order.
Imports FarPoint.Win.Spread

Friend Class frmKSelPrnRoom
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Zero until the first activation has loaded the grid; Activate_Renamed sets it to 1 so later
    ''' activations do nothing.
    ''' </summary>
    Private FrmActivateFlag As Short
	
	''' <summary>
	''' Number of room ids, set in PrnSubMain; cmdSelCANCEL renumbers orders for ids 1 to this
	''' value.
	''' </summary>
	Private TABLEMAX As Short

    ''' <summary>
    ''' One sort-direction flag per header column number (Col in _ClickEvent), -1 or 0, toggled by
    ''' clicking the same header twice.
    ''' </summary>
    Dim sortflag(13) As Short
    ''' <summary>
    ''' Header column sorted last, -1 when none; a toggle happens only when the same column is
    ''' clicked again.
    ''' </summary>
    Dim bakcol As Integer
    ''' <summary>
    ''' Print order of each room id (column 7 value), 0 meaning not selected; the assigned values
    ''' stay contiguous from 1 to MaxSelOrder.
    ''' </summary>
    Dim RoomSelOrder(1200) As Short
    ''' <summary>
    ''' Room ids currently highlighted, in the sequence kept by UpDateSelOrderArray; slots set to 0
    ''' mark ids dropped from the highlight.
    ''' </summary>
    Dim RoomSel(1200) As Short
    Dim MaxSel As Short
    ''' <summary>
    ''' Highest print order assigned so far; the next selected room gets MaxSelOrder + 1.
    ''' </summary>
    Dim MaxSelOrder As Short
    ''' <summary>
    ''' Base row height in pixels at 100 percent, multiplied by the DPI factor wherever rows or grid
    ''' height are set.
    ''' </summary>
    Const ROW_HEIGHT As Integer = 16
	
	Private intFlag_Form As Short
    Private IsInitializing As Boolean
	
    Private PVT_SpreadSort As SpreadSortClass
    Private PVTDPIResize As Boolean = False

    Public Declare Auto Function GetWindowLongW Lib "user32.dll" Alias "GetWindowLongW" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Public Declare Auto Function SetWindowLongW Lib "user32.dll" Alias "SetWindowLongW" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case &H1
                ' On WM_CREATE the WS_CAPTION bits are cleared from the window style (GWL_STYLE),
                ' so the form is shown without a title bar.
                SetWindowLongW(Me.Handle, -16, CInt(CUInt(GetWindowLongW(Me.Handle, -16)) And Not &HC00000))
            Case Else
        End Select
        MyBase.WndProc(m)
    End Sub

    Private Sub frmKSelPrnRoom_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo L0

        GBLDebugTrace.ZZStart("frmKSelPrnRoom:Form_Resize")

        If (IsInitializing = True) Then
            'Do Nothing
        Else
            ' Resize events during initialization are ignored so layout is not computed against
            ' controls that are not yet set up.
            Resize_Renamed()
        End If

        Exit Sub
L0:

        GBLDebugTrace.TraceBack()
    End Sub


	''' <summary>
	''' Fills PrnFlag so that PrnFlag(order) holds the room id; for example rooms 7 and 3 with
	''' orders 1 and 2 give PrnFlag(1) = 7, PrnFlag(2) = 3 and SelCount = 2. The caller must size
	''' PrnFlag to at least the highest order.
	''' </summary>
	Public Sub GetPrnSel(ByRef PrnFlag() As Short, ByRef SelCount As Short)
        Dim roomid As String
        Dim srec, cnt As Short
        Dim i As Integer

        GBLDebugTrace.ZZEnt("GetPrnSel")
        srec = 0
        For i = 1 To spdKSelRoom_Sheet1.RowCount
            roomid = spdKSelRoom_Sheet1.Cells(i - 1, 7).Text
            ' The id text from column 7 is converted implicitly to an index into RoomSelOrder.
            If (RoomSelOrder(roomid) > 0) Then
                PrnFlag(RoomSelOrder(roomid)) = CShort(roomid)
                srec = srec + 1
            End If
        Next
        SelCount = srec
        GBLDebugTrace.ZZExit("GetPrnSel")
    End Sub


	''' <summary>
	''' Fits the form to the MDI client area, sizes the grid to show as many whole rows as fit above
	''' pnlUnderR (or all rows if fewer), stretches column 5 to the remaining width, and puts
	''' pnlUnderR under the grid's right edge.
	''' </summary>
	Public Sub Resize_Renamed()
        Dim max_height As Integer
        Dim frm_h, frm_w As Integer
        Dim spr_h, spr_w As Integer
        Dim vw_h, vw_w As Integer, vw_t As Integer, vw_l As Integer

        If IsInitializing = True Then Exit Sub

        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            Me.SetBounds(0, 0, frmACE.GetMdiClient().ClientRectangle.Width, frmACE.GetMdiClient().ClientRectangle.Height)

            frm_w = Me.ClientRectangle.Width
            ' Width never goes below 594 pixels scaled by DPI, so narrow windows keep the fixed
            ' columns usable.
            If (frm_w < 594 * DPIUtil.GBL_DPIFactorX) Then frm_w = 594 * DPIUtil.GBL_DPIFactorX

            frm_h = Me.ClientRectangle.Height
            If (max_height < 357 * DPIUtil.GBL_DPIFactorY) Then max_height = 357 * DPIUtil.GBL_DPIFactorY

            frm_h = frm_h - pnlUnderR.Height
            max_height = frm_h - spdKSelRoom.Top - 8 * DPIUtil.GBL_DPIFactorY

            vw_t = Picture1.Top

            vw_l = (frm_w - Picture1.Width) / 2

            vw_t = spdKSelRoom.Top
            spr_h = max_height - spdKSelRoom_Sheet1.ColumnHeader.Rows(0).Height

            Dim view As Integer
            ' Number of whole rows that fit; for example with the DPI factor at 1, a 400 pixel
            ' area and a 20 pixel header give Int(380 / 16) = 23 rows.
            view = Int(spr_h / (ROW_HEIGHT * DPIUtil.GBL_DPIFactorY))
            If spdKSelRoom_Sheet1.RowCount < view Then
                view = spdKSelRoom_Sheet1.RowCount
            End If
            For i As Short = 0 To spdKSelRoom_Sheet1.RowCount - 1
                spdKSelRoom_Sheet1.Rows(i).Height = ROW_HEIGHT * DPIUtil.GBL_DPIFactorY
            Next
            ' If the current top row would leave empty space below the last row, scroll back so
            ' the last page is full.
            If (view + spdKSelRoom.GetViewportTopRow(0)) > spdKSelRoom_Sheet1.RowCount Then
                spdKSelRoom.SetViewportTopRow(0, spdKSelRoom_Sheet1.RowCount - view)
            End If

            spdKSelRoom.Left = 8 * DPIUtil.GBL_DPIFactorX

            vw_l = 8 * DPIUtil.GBL_DPIFactorX

            spr_w = frm_w - vw_l * 2
            ' Resize_spdKSelRoom sets the grid width from this target width, so location is
            ' applied afterwards with only BoundsSpecified.Location.
            Resize_spdKSelRoom(spr_w)
            spdKSelRoom.SetBounds(vw_l, vw_t, 0, 0, BoundsSpecified.Location)

            spr_h = 0
            ' Index 0 adds the header height and 1 to view add one row each; for example header
            ' 20, 10 rows at factor 1 gives 20 + 160, then 2 more for the border, 182 in total.
            For i As Integer = 0 To view
                If i > 0 Then
                    spr_h = spr_h + ROW_HEIGHT * DPIUtil.GBL_DPIFactorY
                Else
                    spr_h = spr_h + spdKSelRoom_Sheet1.ColumnHeader.Rows(0).Height
                End If
            Next

            spdKSelRoom.Height = spr_h + 2 * DPIUtil.GBL_DPIFactorY

            ' Only X and Y are set, so the panel keeps its size and is aligned right under the
            ' grid's bottom edge.
            pnlUnderR.SetBounds(spdKSelRoom.Left + spdKSelRoom.Width - pnlUnderR.Width, spdKSelRoom.Top + spdKSelRoom.Height, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)
        End If
    End Sub
	
	
    ''' <summary>
    ''' Column 5 takes whatever width is left after the row header, columns 0 to 6 except 5 and a
    ''' vertical scroll bar; for example w = 800, row header 40, other columns 500 and scroll bar 17
    ''' give column 5 a width of 243 and a grid width of 802.
    ''' </summary>
    Private Sub Resize_spdKSelRoom(ByRef w As Integer)
        Dim scr_w As Integer
        Dim cw As Integer, target_width As Integer
        Dim i As Short

        GBLDebugTrace.ZZEnt("Resize_spdKSelRoom")

        scr_w = System.Windows.Forms.SystemInformation.VerticalScrollBarWidth

        cw = spdKSelRoom_Sheet1.RowHeader.Columns(0).Width
        For i = 0 To 6
            If i <> 5 Then
                cw = cw + spdKSelRoom_Sheet1.Columns(i).Width
            End If
        Next
        target_width = w - cw - scr_w
        spdKSelRoom_Sheet1.ColumnHeader.Columns(5).Width = target_width

        cw = spdKSelRoom_Sheet1.RowHeader.Columns(0).Width
        For i = 0 To 6
            cw = cw + spdKSelRoom_Sheet1.Columns(i).Width
        Next
        ' The grid width is recomputed from the real column widths so it matches the columns plus
        ' scroll bar and a 2 pixel border.
        spdKSelRoom.Width = cw + scr_w + 2 * DPIUtil.GBL_DPIFactorX

        GBLDebugTrace.ZZExit("Resize_spdKSelRoom")
    End Sub

    Private Sub cmdPreview_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPreview.Click
        On Error GoTo L0

        GBLDebugTrace.ZZStart("frmKSelPrnRoom:cmdPrint_Click")

        Exit Sub
L0:
        GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
    End Sub

    ''' <summary>
    ''' Loads frmKPrnSyousai hidden, passes the print status to it and to K06, hands it to
    ''' frmPrnSelect and shows it modally; the status is set only after FormLoad so loading cannot
    ''' overwrite it.
    ''' </summary>
    Public Sub gExecPrint(ByVal piPrintStatus As Short)

        On Error GoTo L0

        GBLDebugTrace.ZZEnt("gExecPrint")

        frmKPrnSyousai.gblsExecActivated = False
        frmKPrnSyousai.FormLoad()
        frmKPrnSyousai.Hide()
        frmACE.MDIEnabled = True

        frmKPrnSyousai.SetPrintStatus(piPrintStatus)
        K06.SetPrintStatus(piPrintStatus)
        frmPrnSelect.SetPrintDialog(frmKPrnSyousai)

        frmKPrnSyousai.ShowDialog()

        Exit Sub
L0:

        GBLDebugTrace.ZZExit("gExecPrint")
    End Sub

    ''' <summary>
    ''' Returns True when at least one listed room has a print order; otherwise shows a warning and
    ''' returns False. The MDI frame is disabled during the check and re-enabled on every normal
    ''' exit.
    ''' </summary>
    Public Function miPrnCheck() As Boolean

        Dim ret As Boolean
        ret = False

        On Error GoTo L0

        Dim i As Integer
        Dim SelFlag As Short
        Dim ItemValue As String

        GBLDebugTrace.ZZEnt("miPrnCheck")

        frmACE.MDIEnabled = False

        SelFlag = 0

        For i = 1 To spdKSelRoom_Sheet1.RowCount
            ItemValue = spdKSelRoom_Sheet1.Cells(i - 1, 7).Text
            ' A single order above zero is enough, so the scan stops at the first selected room.
            If (RoomSelOrder(ItemValue) > 0) Then
                SelFlag = 1
                Exit For
            End If
        Next

        If (SelFlag = 0) Then
            MsgBox("印刷する室を選択してください。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
            frmACE.MDIEnabled = True
        Else
            ret = True
        End If

        miPrnCheck = ret
        frmACE.MDIEnabled = True

        Exit Function

L0:
        GBLDebugTrace.ZZExit("miPrnCheck")

    End Function

    ''' <summary>
    ''' Nothing opens unless miPrnCheck finds a selected room; frmPrnSelect then gets this form as
    ''' parent, close flag 2 and its title before FormLoad and a modeless Show.
    ''' </summary>
    Private Sub cmdGoPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoPrint.Click
        On Error GoTo L0

        GBLDebugTrace.ZZStart("frmPrnKeitou:cmdGoPrint_Click")

        'プレビュー画面を指定して印刷の呼び出しに必要な情報を渡す

        If miPrnCheck() = False Then
            Exit Sub
        End If

        frmPrnSelect.SetParentForm(Me)
        frmPrnSelect.SetCloseFlag(2) ' 2 = 印刷
        frmPrnSelect.SetTitle("換気量計算　［室ごとの詳細計算書の印刷 （プリンタ印刷／プレビュー／PDF出力の選択）］")

        frmPrnSelect.FormLoad()
        frmPrnSelect.Show()

        Exit Sub
L0:

        GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' Runs the closing handler, which re-shows frmKSelPrint, before closing this form.
    ''' </summary>
    Public Sub EndChildProc(ByRef childFrm As Object)

        GBLDebugTrace.ZZEnt("EndChildProc")

        Call frmKSelPrnRoom_FormClosing(Me, New System.Windows.Forms.FormClosingEventArgs(CloseReason.None, False))

        Me.Close()

        GBLDebugTrace.ZZExit("EndChildProc")

    End Sub

    ''' <summary>
    ''' Gives every room without an order the next numbers in current grid order and keeps existing
    ''' orders; for example with rows 2 and 4 holding orders 1 and 2, rows 1, 3 and 5 get 3, 4 and
    ''' 5.
    ''' </summary>
    Private Sub cmdSelALL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelALL.Click
        On Error GoTo L0

        GBLDebugTrace.ZZStart("frmKSelPrnRoom:cmdSelALL_Click")

        Dim roomid As String
        Dim selflag As Short
        Dim i As Integer

        frmACE.MDIEnabled = False

        spdKSelRoom.SuspendLayout()
        For i = 1 To spdKSelRoom_Sheet1.RowCount
            roomid = spdKSelRoom_Sheet1.Cells(i - 1, 7).Text
            If (RoomSelOrder(roomid) = 0) Then
                MaxSelOrder = MaxSelOrder + 1
                selflag = MaxSelOrder
                spdKSelRoom_Sheet1.Cells(i - 1, 6).Text = CStr(selflag)
                RoomSelOrder(roomid) = MaxSelOrder
            End If
        Next
        spdKSelRoom.ResumeLayout()

        frmACE.MDIEnabled = True
        spdKSelRoom.Focus()
        ' Re-highlights the active row, and MaxSel is reset so the next highlight starts a fresh
        ' RoomSel list.
        spdKSelRoom_Sheet1.AddSelection(spdKSelRoom_Sheet1.ActiveRowIndex, 0, 1, spdKSelRoom_Sheet1.ColumnCount)
        MaxSel = 0

        Exit Sub
L0:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Assigns print orders to the highlighted rooms. Ids missing from the highlight are removed
    ''' from RoomSel and new ones appended, then each RoomSel id without an order gets the next
    ''' number in RoomSel's sequence.
    ''' </summary>
    Private Sub cmdSel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSEL.Click
        Dim rec As Integer
        Dim roomid As String
        Dim selflag As Short
        Dim i As Integer

        Dim SCount, j, k, sflag As Short

        Dim cellarr(1200) As Integer
        Dim cellarr2(1200) As Integer

        On Error GoTo L0

        GBLDebugTrace.ZZStart("frmKSelPrnRoom:cmdSel_Click")


        frmACE.MDIEnabled = False

        Dim sinfo As New AppUtilForDotNet.getSelModeInfo(spdKSelRoom_Sheet1)
        SCount = sinfo.SelModeSelCount()
        ' Row numbers from getMultiSelItem are used as 1-based (rec - 1 indexes the sheet), and
        ' each call takes the previous row number to return the next selected row.
        rec = sinfo.getMultiSelItem(0)

        ' When the first returned row is the active row, ids are stored in reverse order in
        ' cellarr; cellarr2 always keeps the row numbers in the order returned.
        If (rec = spdKSelRoom_Sheet1.ActiveRowIndex + 1) Then
            For i = 1 To SCount
                cellarr2(i) = rec
                roomid = spdKSelRoom_Sheet1.Cells(rec - 1, 7).Text
                cellarr(SCount - i + 1) = CInt(roomid)
                rec = sinfo.getMultiSelItem(rec)
            Next
        Else
            For i = 1 To SCount
                cellarr2(i) = rec
                roomid = spdKSelRoom_Sheet1.Cells(rec - 1, 7).Text
                cellarr(i) = CInt(roomid)
                rec = sinfo.getMultiSelItem(rec)
            Next
        End If

        For i = 1 To MaxSel
            sflag = 0
            For j = 1 To SCount
                If RoomSel(i) = cellarr(j) Then
                    sflag = 1
                    Exit For
                End If
            Next
            ' Zero marks the slot as removed; no row has id 0 because ids start at 1, so a zeroed
            ' slot never matches later.
            If (sflag = 0) Then RoomSel(i) = 0
        Next

        For j = 1 To SCount
            sflag = 0
            For i = 1 To MaxSel
                If RoomSel(i) = cellarr(j) Then
                    sflag = 1
                    Exit For
                End If
            Next
            If (sflag = 0) Then
                MaxSel = MaxSel + 1
                RoomSel(MaxSel) = cellarr(j)
            End If
            ' Each processed row is unhighlighted, so the highlight returns to just the active row
            ' at the end.
            spdKSelRoom_Sheet1.RemoveSelection(cellarr2(j) - 1, 0, 1, spdKSelRoom_Sheet1.ColumnCount)
        Next

        spdKSelRoom.SuspendLayout()
        For i = 1 To MaxSel
            roomid = CStr(RoomSel(i))
            For j = 1 To spdKSelRoom_Sheet1.RowCount
                selflag = spdKSelRoom_Sheet1.Cells(j - 1, 7).Text
                ' Rooms that already have an order keep it, so selecting again never renumbers
                ' them.
                If (RoomSelOrder(roomid) = 0) Then
                    If (selflag = CDbl(roomid)) Then
                        MaxSelOrder = MaxSelOrder + 1
                        selflag = MaxSelOrder
                        spdKSelRoom_Sheet1.Cells(j - 1, 6).Text = CStr(selflag)
                        RoomSelOrder(roomid) = MaxSelOrder
                        Exit For
                    End If
                End If
            Next
        Next

        spdKSelRoom.ResumeLayout()

        frmACE.MDIEnabled = True
        spdKSelRoom.Focus()
        spdKSelRoom_Sheet1.AddSelection(spdKSelRoom_Sheet1.ActiveRowIndex, 0, 1, spdKSelRoom_Sheet1.ColumnCount)
        MaxSel = 0

        Exit Sub
L0:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Removes print orders from the highlighted rooms, then closes the gaps so the remaining
    ''' orders stay contiguous from 1.
    ''' </summary>
    Private Sub cmdSelCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelCANCEL.Click
        Dim rec As Integer
        Dim roomid As String
        Dim selflag As Short
        Dim i As Integer

        Dim SCount, j, k, sflag, m, l, cnt As Short

        Dim cellarr(1200) As Integer
        Dim cellarr2(1200) As Integer
        Dim cellarr3(1200) As Integer

        On Error GoTo L0

        GBLDebugTrace.ZZStart("frmKSelPrnRoom:cmdSelCANCEL_Click")

        frmACE.MDIEnabled = False

        'キャンセル対象を記録

        Dim sinfo As New AppUtilForDotNet.getSelModeInfo(spdKSelRoom_Sheet1)
        SCount = sinfo.SelModeSelCount()
        rec = sinfo.getMultiSelItem(0)

        For i = 1 To SCount
            cellarr2(i) = rec
            roomid = spdKSelRoom_Sheet1.Cells(rec - 1, 7).Text
            cellarr(i) = CInt(roomid)
            rec = sinfo.getMultiSelItem(rec)
        Next
        '前回の選択の中からキャンセル対象を除く（前回数-キャンセル数=残数）
        For i = 1 To MaxSel
            sflag = 0
            For j = 1 To SCount
                If RoomSel(i) = cellarr(j) Then
                    sflag = 1
                    Exit For
                End If
            Next
            If (sflag = 0) Then RoomSel(i) = 0
        Next

        For j = 1 To SCount
            sflag = 0
            For i = 1 To MaxSel
                If RoomSel(i) = cellarr(j) Then
                    sflag = 1
                    Exit For
                End If
            Next
            If (sflag = 0) Then
                MaxSel = MaxSel + 1
                RoomSel(MaxSel) = cellarr(j)
            End If
            spdKSelRoom_Sheet1.RemoveSelection(cellarr2(j) - 1, 0, 1, spdKSelRoom_Sheet1.ColumnCount)
        Next

        cnt = 0

        spdKSelRoom.SuspendLayout()
        For j = 1 To spdKSelRoom_Sheet1.RowCount
            selflag = spdKSelRoom_Sheet1.Cells(j - 1, 7).Text
            For k = 1 To MaxSel
                roomid = CStr(RoomSel(k))
                ' Zeroed RoomSel slots and rooms without an order are skipped; each cleared order
                ' is recorded in cellarr3 for renumbering.
                If (CDbl(roomid) > 0 And RoomSelOrder(roomid) > 0) Then
                    If (selflag = CDbl(roomid)) Then
                        MaxSelOrder = MaxSelOrder - 1
                        spdKSelRoom_Sheet1.Cells(j - 1, 6).Text = ""
                        cnt = cnt + 1
                        cellarr3(cnt) = RoomSelOrder(roomid)
                        RoomSelOrder(roomid) = 0
                        Exit For
                    End If
                End If
            Next
        Next

        ' Each remaining order drops by the number of cleared orders below it; for example orders
        ' 1 to 5 with 2 and 4 cleared turn 3 into 2 and 5 into 3, matching MaxSelOrder going from
        ' 5 to 3. Rooms at 0 stay at 0.
        For i = 1 To TABLEMAX
            selflag = 0
            For k = 1 To cnt
                If (RoomSelOrder(i) > cellarr3(k)) Then
                    selflag = selflag + 1
                End If
            Next
            RoomSelOrder(i) = RoomSelOrder(i) - selflag
        Next

        ' Column 6 is rewritten from the renumbered table so the grid shows the new orders.
        For j = 1 To spdKSelRoom_Sheet1.RowCount
            roomid = spdKSelRoom_Sheet1.Cells(j - 1, 7).Text
            If (RoomSelOrder(roomid) > 0) Then
                selflag = CStr(RoomSelOrder(roomid))
                spdKSelRoom_Sheet1.Cells(j - 1, 6).Text = CStr(selflag)
            End If
        Next

        spdKSelRoom.ResumeLayout()

        frmACE.MDIEnabled = True
        spdKSelRoom.Focus()
        spdKSelRoom_Sheet1.AddSelection(spdKSelRoom_Sheet1.ActiveRowIndex, 0, 1, spdKSelRoom_Sheet1.ColumnCount)
        MaxSel = 0

        Exit Sub
L0:
        GBLDebugTrace.TraceBack()
    End Sub

	''' <summary>
	''' Loads the grid on the first activation only; with no rooms it warns and closes the form,
	''' otherwise it shows the grid, selects the first row and sets FrmActivateFlag.
	''' </summary>
	Public Sub Activate_Renamed()

        If (FrmActivateFlag = 0) Then

            On Error GoTo L1

            GBLDebugTrace.ZZStart("frmKSelPrnRoom:Init")

            Dim iRet As Short
            iRet = PrnSubMain()

            If spdKSelRoom_Sheet1.RowCount = 0 Then
                Call Resize_Renamed()
                MsgBox("換気量計算室がありません。" + vbCr + "中断します。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
                frmACE.MDIEnabled = True
                Me.Close()
            Else
                Call Resize_Renamed()

                ' Pending messages are processed so the resized layout is applied before the grid
                ' is made visible.
                System.Windows.Forms.Application.DoEvents()

                spdKSelRoom.Visible = True

                frmACE.MDIEnabled = True

                spdKSelRoom_Sheet1.AddSelection(0, 0, 1, spdKSelRoom_Sheet1.ColumnCount)
                spdKSelRoom.Focus()

                FrmActivateFlag = 1
            End If
        End If

        Exit Sub
L1:

        GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
    End Sub

    ''' <summary>
    ''' Reads the room file record by record, writing one tab-delimited row per room whose index
    ''' Cond is 1. Returns 0, -1 if the file cannot be opened, and re-raises other errors after
    ''' setting Err.Description to a file error message.
    ''' </summary>
    Private Function ReadHEYA(ByRef MaxRec As Short, ByRef a_RMDINDEX() As typAcv.RoomIndexRec, ByRef a_VKTINDEX() As Short, ByRef a_VKT() As typAcv.VktRec) As Short
        Dim strData As String
        Dim Keep As typAcr.RoomConditionRec
        Dim rec As typAcv1.kankiDspRoom
        Dim retnum As Short

        Dim dirsym As String
        Dim i, lastcnt As Integer
        Dim j As Short
        Dim jj As Short
        Dim filenumb As Short
        retnum = 0
        On Error GoTo L1

        GBLDebugTrace.ZZEnt("ReadHEYA")


        spdKSelRoom.SuspendLayout()

        Keep.Initialize()

        dirsym = GBL_WorkingDirectory & ".ROM"
        filenumb = FILOPEN.FileOpenMan(dirsym, "RAND_RW", typAcr.RoomConditionRecLength)
        If filenumb < 0 Then
            retnum = -1
            spdKSelRoom.ResumeLayout()
            GoTo L9
        End If

        ' The sheet is first sized for every index entry and then cut down to the rows actually
        ' written (lastcnt), because skipped entries leave no row.
        spdKSelRoom_Sheet1.RowCount = MaxRec
        lastcnt = 0

        For i = 1 To MaxRec
            Select Case a_RMDINDEX(i).Cond
                Case 1
                Case Else
                    GoTo LcasElse_Next
            End Select

            With Keep
                .ROOM.Kai = ""
                .ROOM.Kigou = ""
                .ROOM.Meisyou = ""
            End With

            ' The index entry's RecNo gives the record position in the random-access file.
            FileGet(filenumb, Keep, a_RMDINDEX(i).RecNo)

            With rec
                .Cond = Keep.Cond
                .KIGO = Keep.ROOM.Kigou
                .MEI = Keep.ROOM.Meisyou
                .Kai = Keep.ROOM.Kai
                .a = Keep.ROOM.MENSEKI
                .h = Keep.ROOM.TAKASA
                .v = Keep.ROOM.Youseki
                .syu = Keep.VRM.Syubetu
                .KEISAN = Keep.VRM.KeisanNo
                ' A system id of 0 means none; the symbol is then 10 spaces and the value -1.
                If Keep.VRM.EXKeitouID > 0 Then
                    .EXKIGO = a_VKT(a_VKTINDEX(Keep.VRM.EXKeitouID)).Kigou
                    .ex = Keep.VRM.EXKettei
                Else
                    .EXKIGO = Space(10)
                    .ex = -1
                End If

                If Keep.VRM.SAKeitouID > 0 Then
                    .SAKIGO = a_VKT(a_VKTINDEX(Keep.VRM.SAKeitouID)).Kigou
                    .SA = Keep.VRM.SAKettei
                Else
                    .SAKIGO = Space(10)
                    .SA = -1
                End If
            End With

            If (rec.Cond > 0) Then
                strData = rec.EXKIGO & vbTab & rec.SAKIGO & vbTab & rec.Kai & vbTab & rec.KIGO & vbTab & rec.MEI & vbTab & Trim(Strf_.MidDelim(gblACVind.GBL_KankiKeisanMei(AceVSub.fncGetKanki(rec.KEISAN)), 1))
            Else
                strData = ""
                For j = 1 To 6
                    strData = strData & vbTab
                Next
            End If

            ' Columns 6 and 7 follow: 6 is left empty for the print order and 7 holds the index
            ' number i, which serves as the room id in every lookup.
            strData = strData & vbTab & vbTab & CStr(i)
            ' Columns 8 to 11 are hidden sort keys: exhaust and supply system index, floor sort
            ' key and calculation type number, which _ClickEvent passes to SpreadSortkeySet.
            strData = strData & vbTab & a_VKTINDEX(a_RMDINDEX(i).EXID) & vbTab & a_VKTINDEX(a_RMDINDEX(i).SAID) & vbTab & SelRoomSub.GetRoomSORTKey(a_RMDINDEX(i).Kai) & vbTab & CStr(AceVSub.fncGetKanki(rec.KEISAN))
            strData = strData & vbTab
            lastcnt = lastcnt + 1
            AppUtilForDotNet.setSPDClip(spdKSelRoom_Sheet1, lastcnt - 1, 0, 1, spdKSelRoom_Sheet1.ColumnCount, strData)
LcasElse_Next:
        Next i

        FileClose(filenumb)
        filenumb = 0
        spdKSelRoom_Sheet1.RowCount = lastcnt

        spdKSelRoom.ResumeLayout()

        ' Selection tables are cleared for the ids just loaded so no order from an earlier load
        ' survives.
        For j = 1 To MaxRec
            RoomSelOrder(j) = 0
            RoomSel(j) = 0
        Next

L9:
        If filenumb > 0 Then FileClose(filenumb)
        ReadHEYA = retnum
        GBLDebugTrace.ZZExit("ReadHEYA " & CStr(retnum))

        Exit Function
L1:

        retnum = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ROM")
        ' Error values are saved into locals before cleanup so the re-raise passes on the number,
        ' source and file error message.
        Dim errNum As Integer = Err.Number
        Dim errSrc As String = Err.Source
        Dim errDesc As String = Err.Description
        If filenumb > 0 Then FileClose(filenumb)
        spdKSelRoom.ResumeLayout()
        Err.Raise(errNum, errSrc, errDesc)
    End Function

    ''' <summary>
    ''' Builds the ventilation-system index, then the room index, stores the room count in TABLEMAX
    ''' and fills the grid; any negative result stops the sequence and is returned unchanged.
    ''' </summary>
    Private Function PrnSubMain() As Short

        Dim hflag, retnum As Short

        retnum = 0
        GBLDebugTrace.ZZEnt("PrnSubMain")

        'vktindex変数の中身を初期化 go to cntについてList化
        hflag = AceVSub3.MakeIndex_VentKeitou(gblACVind.GBL_VKT, gblACVind.GBL_NUMVKT, gblACVind.GBL_VKTINDEX)

        If hflag < 0 Then
            retnum = hflag '-1 事象4-1非対象印刷（室で共通）でエラー発生
            GoTo L1
        End If

        hflag = AceVSub3.MakeIndex_VentRoom(1, 0, gblACVind.GBL_NUMRMD, gblACVind.GBL_RMDINDEX, gblACVind.GBL_VKTINDEX)
        If hflag < 0 Then
            retnum = hflag
            GoTo L1
        End If

        TABLEMAX = gblACVind.GBL_NUMRMD

        hflag = ReadHEYA(gblACVind.GBL_NUMRMD, gblACVind.GBL_RMDINDEX, gblACVind.GBL_VKTINDEX, gblACVind.GBL_VKT)
        If hflag < 0 Then
            retnum = hflag
            GoTo L1
        End If

        spdKSelRoom_Sheet1.SetActiveCell(0, 0)

L1:
        PrnSubMain = retnum

        GBLDebugTrace.ZZExit("PrnSubMain " & CStr(retnum))

    End Function


    ''' <summary>
    ''' Resets the form before each use: DPI scaling is applied only once per instance, the grid
    ''' stays hidden until Activate_Renamed has filled it, and sort flags and selection tables
    ''' return to their empty state.
    ''' </summary>
    Public Sub FormLoad()

        Dim i As Short

        On Error GoTo L0

        GBLDebugTrace.ZZStart("frmKSelPrnRoom:Form_Load")

        If Not PVTDPIResize Then
            DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If

        FrmActivateFlag = 0

        intFlag_Form = 0

        spdKSelRoom.Visible = False

        ' In trial mode the print button is disabled.
        If (GBLProtectWrapper.trial = True) Then cmdPrint.Enabled = False

        For i = 0 To 13
            sortflag(i) = -1
        Next
        bakcol = -1

        MaxSel = 0
        MaxSelOrder = 0
        For i = 1 To 1200
            RoomSelOrder(i) = 0
            RoomSel(i) = 0
        Next i

        '＜無効＞シートのアクティブセル変更
        AppUtilForDotNet.setSPDDefaultCursor(spdKSelRoom)

        ' The sort helper is bound to the sheet here, so _ClickEvent works only after FormLoad.
        PVT_SpreadSort = New SpreadSortClass(spdKSelRoom_Sheet1, True)


        AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)

        Exit Sub
L0:

        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub frmKSelPrnRoom_Paint(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If intFlag_Form = 999 Then Exit Sub
        ' Marks that the form has painted once; FormLoad resets the flag to 0.
        intFlag_Form = 999
    End Sub

    ''' <summary>
    ''' Closing always re-shows and re-lays out frmKSelPrint; the Cancel value is written back
    ''' unchanged.
    ''' </summary>
    Private Sub frmKSelPrnRoom_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        frmKSelPrint.Show()
        frmKSelPrint.Resize_Renamed()
        eventArgs.Cancel = Cancel
        frmACE.Enabled_NO_OVERWRITE()

    End Sub

    ''' <summary>
    ''' Sorts on header clicks only. Col is the grid column plus 1 and the corner cell gives 0; each
    ''' case registers hidden key columns (8 and 9 systems, 10 floor, 3 symbol, 11 type, 12 order)
    ''' with the current direction flag before SpreadSort runs.
    ''' </summary>
    Private Sub _ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs)
        Dim Col As Long = eventArgs.Column + 1
        Dim Row As Long = eventArgs.Row
        Dim keysort(2) As FarPoint.Win.Spread.SortInfo
        On Error GoTo L1

        GBLDebugTrace.ZZStart("frmKSelPrnRoom:spdKSelRoom_Click")

L5:
        If eventArgs.ColumnHeader = True Then
            If ((eventArgs.RowHeader = True) And (eventArgs.ColumnHeader = True)) Then
                Col = 0
            End If
            ' Clicking the same header again flips its direction; a new header keeps its previous
            ' flag.
            If Col = bakcol Then
                If sortflag(Col) = -1 Then
                    sortflag(Col) = 0
                Else
                    sortflag(Col) = -1
                End If

            End If

            Select Case Col
                Case 0
                    ' The corner click sorts by floor and symbol straight away, then registers the
                    ' system and floor keys for the final sort below.
                    spdKSelRoom.SuspendLayout()
                    ' ある程度のソートの単純化
                    PVT_SpreadSort.SpreadSortkeySet(10, (sortflag(Col) <> 0))
                    PVT_SpreadSort.SpreadSortkeySet(3, (sortflag(Col) <> 0))
                    PVT_SpreadSort.SpreadSort()
                    spdKSelRoom.ResumeLayout()
                    PVT_SpreadSort.SpreadSortkeySet(8, (sortflag(Col) <> 0))
                    PVT_SpreadSort.SpreadSortkeySet(9, (sortflag(Col) <> 0))
                    PVT_SpreadSort.SpreadSortkeySet(10, (sortflag(Col) <> 0))
                Case 1
                    PVT_SpreadSort.SpreadSortkeySet(8, (sortflag(Col) <> 0))
                    ' Floor is registered as the second key, using the floor header's own
                    ' direction flag.
                    PVT_SpreadSort.SpreadSortkeySet(10, (sortflag(3) <> 0))
                Case 2
                    PVT_SpreadSort.SpreadSortkeySet(9, (sortflag(Col) <> 0))
                    PVT_SpreadSort.SpreadSortkeySet(10, (sortflag(3) <> 0))
                Case 3
                    PVT_SpreadSort.SpreadSortkeySet(10, (sortflag(Col) <> 0))

                Case 4
                    PVT_SpreadSort.SpreadSortkeySet(3, (sortflag(Col) <> 0))
                    PVT_SpreadSort.SpreadSortkeySet(10, (sortflag(3) <> 0))

                Case 6
                    PVT_SpreadSort.SpreadSortkeySet(11, (sortflag(Col) <> 0))

                Case 7
                    Dim i As Integer
                    With spdKSelRoom_Sheet1
                        For i = 0 To .RowCount - 1
                            ' Column 12 gets a copy of the print order with 999999 for empty
                            ' cells, so unselected rooms sort as one block after the numbered
                            ' ones.
                            .Cells(i, 12).Text = CStr(IIf(.Cells(i, Col - 1).Text = "", 999999, .Cells(i, Col - 1).Text))
                        Next
                    End With
                    PVT_SpreadSort.SpreadSortkeySet(12, (sortflag(Col) <> 0))
                ' Headers without a sort key end the handler without sorting or updating bakcol.
                Case Else
                    Exit Sub
            End Select

            spdKSelRoom.SuspendLayout()
L10:
            PVT_SpreadSort.SpreadSort()
L15:
            spdKSelRoom.ResumeLayout()

            bakcol = Col

        End If
        Exit Sub
L1:

        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Double-clicking a data row calls the select command for a room without an order and the
    ''' cancel command otherwise; either command then acts on the whole current highlight.
    ''' </summary>
    Private Sub spdKSelRoom_CellDoubleClick(ByVal sender As Object, ByVal eventArgs As CellClickEventArgs) Handles spdKSelRoom.CellDoubleClick
        Dim roomid As Integer
        Dim selflag As String

        On Error GoTo L0

        GBLDebugTrace.ZZStart("frmKSelPrnRoom:spdKSelRoom_DblClick")

        If (eventArgs.ColumnHeader = False) Then
            roomid = spdKSelRoom_Sheet1.Cells(eventArgs.Row, 7).Text
            If (RoomSelOrder(roomid) = 0) Then
                cmdSel_Click(cmdSEL, New System.EventArgs())
            Else
                cmdSelCANCEL_Click(cmdSelCANCEL, New System.EventArgs())
            End If
        End If

        Exit Sub
L0:

        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Prepares the popup menu: with several rows highlighted both select and cancel are enabled,
    ''' otherwise only the one that applies to the clicked room.
    ''' </summary>
    Private Sub _RightClick(ByVal EventSender As Object, ByVal EventArgs As CellClickEventArgs)

        Dim roomid As Integer
        Dim selflag, i As Integer
        Dim DEvent As CellClickEventArgs = EventArgs


        Dim Row As Long = DEvent.Row

        On Error GoTo L0

        GBLDebugTrace.ZZStart("frmKSelPrnRoom: spdKSelRoom_RightClick ")

        If (DEvent.Button = System.Windows.Forms.MouseButtons.Right) Then
            If DEvent.ColumnHeader = True Then Exit Sub
            Dim sinfo As New AppUtilForDotNet.getSelModeInfo(spdKSelRoom_Sheet1)
            If (sinfo.SelModeSelCount() > 1) Then
                PopupKPrnRoom_Select0.Enabled = True
                PopupKPrnRoom_Select1.Enabled = True
            Else
                ' A right click on a row outside the highlight makes that row the only highlighted
                ' and active row, so the popup acts on it.
                If spdKSelRoom_Sheet1.IsSelected(DEvent.Row, 0) Then 'add ver3.9.4.3.0
                Else 'add ver3.9.4.3.0
                    '項目選択対象以外使用不可にする
                    '他の項目が選択されていた場合単一項目のみにする
                    '単一選択の場合は停止する
                    '操作なし
                    spdKSelRoom_Sheet1.ClearSelection()
                    spdKSelRoom_Sheet1.SetActiveCell(DEvent.Row, 0)
                    spdKSelRoom_Sheet1.AddSelection(DEvent.Row, 0, 1, spdKSelRoom_Sheet1.ColumnCount)
                End If 'add ver3.9.4.3.0
                roomid = spdKSelRoom_Sheet1.Cells(Row, 7).Text
                If RoomSelOrder(roomid) = 0 Then
                    PopupKPrnRoom_Select0.Enabled = True
                    PopupKPrnRoom_Select1.Enabled = False
                Else
                    PopupKPrnRoom_Select0.Enabled = False
                    PopupKPrnRoom_Select1.Enabled = True
                End If
            End If

        End If

        Exit Sub
L0:

        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub spdKSelRoom_CellClick(ByVal sender As Object, ByVal eventArgs As CellClickEventArgs) Handles spdKSelRoom.CellClick
        GBLDebugTrace.ZZEnt("spdKSelRoom_CellClick")
        ' Clicks are ignored while a cell is being edited; the right button goes to the popup
        ' setup and any other button to header sorting.
        If spdKSelRoom.EditMode Then

        Else
            If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Call _RightClick(sender, eventArgs)
            Else
                Call _ClickEvent(sender, eventArgs)
            End If
        End If
        GBLDebugTrace.ZZExit("spdKSelRoom_CellClick")
    End Sub

    Private Sub PopupKPrnRoom_Select_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PopupKPrnRoom_Select0.Click, PopupKPrnRoom_Select1.Click, PopupKPrnRoom_Select2.Click
        If sender Is PopupKPrnRoom_Select0 Then
            cmdSel_Click(cmdSEL, New System.EventArgs())
        ElseIf sender Is PopupKPrnRoom_Select1 Then
            cmdSelCANCEL_Click(cmdSelCANCEL, New System.EventArgs())
        ElseIf sender Is PopupKPrnRoom_Select2 Then
            cmdSelALL_Click(cmdSelALL, New System.EventArgs())
        End If
    End Sub

    Private Sub spdKSelRoom_SelectionChanged(ByVal sender As Object, ByVal eventArgs As SelectionChangedEventArgs) Handles spdKSelRoom.SelectionChanged
        GBLDebugTrace.ZZEnt("spdKSelRoom_SelectionChanged")
        ' Keeps RoomSel and MaxSel in step with the highlighted rows, using the ids in column 7;
        ' the select and cancel commands depend on this list.
        AppUtilForDotNet.UpDateSelOrderArray(spdKSelRoom, RoomSel, MaxSel, 7)
        GBLDebugTrace.ZZExit("spdKSelRoom_SelectionChanged")
    End Sub
End Class
