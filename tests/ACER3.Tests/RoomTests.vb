Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>
''' 物件データの入力 (frmIppan), 各室負荷入力 (frmEditRoom) with 各室条件入力 (frmInpRoom,
''' frmCalcH), 屋外温湿度条件 (frmMIppan, frmCalcODB) and ファイルから読み込み (frmInpRoomFile,
''' frmErrorLog), through to the work files W.BKN, W.IPC/W.DRATELIN, W.OND, W.ROM and W.ZON.
''' </summary>
<Collection("Program")>
Public Class RoomTests

    ' ---- helpers: act as the user does, through the controls' own events ----

    Private Shared Sub Raise(c As Object, method As String, args As EventArgs)
        ' Looks up a non-public instance method by name on the object's runtime type, picking the
        ' overload by the runtime type of the event arguments, and invokes it with those
        ' arguments.
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(c, {args})
    End Sub

    ''' <summary>A click on a button (PerformClick does nothing while the main window is hidden).</summary>
    Private Shared Sub Click(b As Control)
        ' OnClick is looked up on Control, but MethodInfo.Invoke on a virtual method dispatches to
        ' the override, so a Button's own OnClick runs and raises Click even though the form is
        ' not visible.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Sends a key the way the keyboard reaches a control: PreviewKeyDown first, then KeyDown.
    ''' KeyPress and KeyUp are not raised, so only handlers on these two events see the key.
    ''' </summary>
    Private Shared Sub Press(c As Control, key As Keys)
        GetType(Control).GetMethod("OnPreviewKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New PreviewKeyDownEventArgs(key)})
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>
    ''' Types into a grid cell as the user does: the cell's editor opens, takes the text, and the key
    ''' pressed in the editor ends the edit (Change, EditModeOff) and moves on (LeaveCell).
    ''' </summary>
    Private Shared Sub TypeCell(spd As FpSpread, row As Integer, col As Integer, text As String, Optional key As Keys = Keys.Return)
        ' The active cell must be set first, because turning EditMode on opens the editor on the
        ' active cell.
        spd.ActiveSheet.SetActiveCell(row, col)
        spd.EditMode = True
        ' The editor's text is set in one step, with no per-character key events, so only the
        ' closing key below reaches the editor's handlers.
        spd.EditingControl.Text = text
        ' The key goes to the editor rather than the grid; with the default Return the edit ends
        ' and the grid moves on to the next cell.
        Press(spd.EditingControl, key)
    End Sub

    ' The next message box is answered with the button of this text (Mono gives Yes no DialogResult).
    Private Shared Sub AnswerButton(text As String)
        ' The caption must match exactly, with no ampersand stripping; if the message box has no
        ' button of that text, First throws InvalidOperationException from the fixture's timer
        ' tick.
        ProgramFixture.WhenShown(Function(f)
                                     If Not f.GetType().Name.Contains("MessageBox") Then Return False
                                     ProgramFixture.AllControls(f).OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
                                     Return True
                                 End Function)
    End Sub

    ''' <summary>A new document, then 各室負荷入力 from the main window.</summary>
    Private Shared Function OpenEditRoom() As frmEditRoom
        ' A new document is started and its zero result asserted before the room screen opens, so
        ' the screen works on the document just created.
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        ' The main window is hidden, so the button is clicked through OnClick; the room form is
        ' then read from the default instances, which belong to this UI thread.
        Click(ProgramFixture.Forms.frmACE.cmdFuka)
        Return ProgramFixture.Forms.frmEditRoom
    End Function

    ''' <summary>One room in a row of the grid: floor, symbol, name, area, height, summer and winter DB/x.</summary>
    Private Shared Sub TypeRoom(f As frmEditRoom, row As Integer, kai As String, kigou As String, name As String)
        ' Nine cells in the order the user fills them. An area of 50 and a height of 2.7 give the
        ' volume 135.0 that the tests check; each cell ends with Return.
        Dim spd = f.spdEditRoom
        TypeCell(spd, row, RoomFukaInp.cl_FInp_Col_Kai, kai)
        TypeCell(spd, row, RoomFukaInp.cl_FInp_Col_Kigou, kigou)
        TypeCell(spd, row, RoomFukaInp.cl_FInp_Col_Meisyou, name)
        TypeCell(spd, row, RoomFukaInp.cl_FInp_Col_Menseki, "50")
        TypeCell(spd, row, RoomFukaInp.cl_FInp_Col_Takasa, "2.7")
        TypeCell(spd, row, RoomFukaInp.cl_FInp_Col_RSDB, "26")
        TypeCell(spd, row, RoomFukaInp.cl_FInp_Col_RSx, "0.0105")
        TypeCell(spd, row, RoomFukaInp.cl_FInp_Col_RWDB, "22")
        TypeCell(spd, row, RoomFukaInp.cl_FInp_Col_RWx, "0.0066")
    End Sub

    ''' <summary>A work file opened as the program opens it (a VB file number belongs to the assembly that opens it).</summary>
    Private Shared Function OpenWork(ext As String, recLen As Integer) As Integer
        ' The file number comes from this assembly's own FreeFile, and Shared access lets the file
        ' be opened alongside any handle the program still holds on it.
        Dim fp As Integer = FreeFile()
        FileOpen(fp, gblAce.GBL_WorkingDirectory & ext, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, recLen)
        Return fp
    End Function

    Private Shared Function ReadRooms() As List(Of typAcr.RoomConditionRec)
        Dim list As New List(Of typAcr.RoomConditionRec)
        ' The record length passed here must equal the structure's length, or FileGet would read
        ' records from the wrong offsets.
        Dim fp As Integer = OpenWork(".ROM", typAcr.RoomConditionRecLength)
        Try
            ' The record count is the file length over the record length: a 0-byte file gives 0
            ' and an empty list. CInt rounds to the nearest even integer, so 2.5 records would
            ' count as 2.
            For i As Integer = 1 To CInt(LOF(fp) / typAcr.RoomConditionRecLength)
                Dim r As New typAcr.RoomConditionRec
                ' Initialize is called on each new record before FileGet, so the record's own
                ' setup runs before FileGet fills it from the file.
                r.Initialize()
                ' Random-mode record numbers start at 1, which is why the loop starts at 1.
                FileGet(fp, r, i)
                list.Add(r)
            Next
        Finally
            ' Closing in Finally frees the file number even when a read throws, so the next
            ' OpenWork still opens the file.
            FileClose(fp)
        End Try
        Return list
    End Function

    ''' <summary>
    ''' Reads one zone record by its 1-based number.
    ''' </summary>
    Private Shared Function ReadZone(recNo As Short) As typAcz.RoomZoneRec
        Dim z As New typAcz.RoomZoneRec
        z.Initialize()
        ' The file is opened and closed on each call, so the test never holds W.ZON open while the
        ' program reads or writes it.
        Dim fp As Integer = OpenWork(".ZON", typAcz.RoomZoneRecLength)
        Try
            ' Initialize runs before this read, as for the room records above.
            FileGet(fp, z, recNo)
        Finally
            FileClose(fp)
        End Try
        Return z
    End Function

    ''' <summary>
    ''' Overwrites one zone record in place; the other records and the file length stay as they
    ''' were.
    ''' </summary>
    Private Shared Sub WriteZone(recNo As Short, z As typAcz.RoomZoneRec)
        Dim fp As Integer = OpenWork(".ZON", typAcz.RoomZoneRecLength)
        Try
            ' The test changes a zone this way behind the program's back, then checks how the
            ' program's next save treats it.
            FilePut(fp, z, recNo)
        Finally
            FileClose(fp)
        End Try
    End Sub

    ''' <summary>Types one room and closes 各室負荷入力 with OK (the room is in W.ROM / W.ZON).</summary>
    Private Shared Sub SaveOneRoom()
        ' After OK the room is row 1 of W.ROM, linked to zone record 1, as the tests below read it
        ' back.
        Dim f = OpenEditRoom()
        TypeRoom(f, 0, "1", "101", "Office")
        Click(f.cmdOK)
    End Sub

    ''' <summary>物件データの入力 from the main window; the action fills the dialog and closes it.</summary>
    Private Shared Sub EditIppan(fill As Action(Of frmIppan))
        ' The handler is queued before the click because the dialog is modal: the click does not
        ' return until the dialog closes. The fixture's timer keeps ticking in the dialog's
        ' message loop, finds the form and hands it to fill, which must close it.
        ProgramFixture.WhenShown(Function(f)
                                     Dim ip = TryCast(f, frmIppan)
                                     ' Returning False for any other visible form leaves the
                                     ' handler at the head of the queue, so it is tried again on
                                     ' the next tick.
                                     If ip Is Nothing Then Return False
                                     fill(ip)
                                     Return True
                                 End Function)
        ' cmdIppan is on the hidden main window, so it is clicked through OnClick as well.
        Click(ProgramFixture.Forms.frmACE.cmdIppan)
    End Sub

    ''' <summary>The next modal form of type T is handed to the action (which closes it).</summary>
    Private Shared Sub WhenShown(Of T As Form)(act As Action(Of T))
        ' Same pattern as EditIppan, for any form type: the handler stays queued until a visible
        ' form of type T appears, and the action must close it.
        ProgramFixture.WhenShown(Function(f)
                                     Dim x = TryCast(f, T)
                                     If x Is Nothing Then Return False
                                     act(x)
                                     Return True
                                 End Function)
    End Sub

    ' ---- 物件データの入力 ----

    <Fact>
    Public Sub Ippan_Ok_WritesTheProjectFiles_AndTheNewLocationResetsTheOutdoorTemperature()
        ' Checks the saved project against the journal and the .BKN file, and that the place
        ' picked in the dialog replaces the temperature typed before it.
        ProgramFixture.Run(Sub()
                               Assert.Equal(0S, GBL_Appli.NewDocEvent())
                               Dim shownTo As String = Nothing
                               EditIppan(Sub(ip)
                                             ip.txtIppan(0).Text = "TestBldg"
                                             ip.txtIppan(1).Text = "Tokyo 1-1"
                                             ip.txtTo.Text = "20.0"
                                             ' The place is picked after the temperature was
                                             ' typed; the list index 30 is saved as CHIMEInum 31,
                                             ' one above the index.
                                             ip.cboChimei(0).SelectedIndex = 30
                                             ' Read before OK: picking the place has already
                                             ' replaced the typed 20.0 with the new place's 34.0.
                                             shownTo = ip.txtTo.Text
                                             ip.cmdOK.PerformClick()
                                         End Sub)
                               ' the record of the new place gives the design temperature again
                               Assert.Equal("34.0", Trim(shownTo))
                               ' The in-memory name is cleared first so the check below only
                               ' passes if JNLGET reads the name back from the file.
                               Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD = ""
                               FILJNL.JNLGET()
                               Assert.Equal("TestBldg", Trim(Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD))
                               Assert.Equal("Tokyo 1-1", Trim(Gbl_DRATELIN.Gbl_Mech_Bukken.ADDRESS))
                               Assert.Equal(31S, Gbl_DRATELIN.Gbl_Mech_Bukken.CHIMEInum)
                               Dim bkn As typAce.Ace_BukkenInformRec = Nothing
                               ' GetBukkenData returns 0 on success and fills the record it is
                               ' handed.
                               Assert.Equal(0S, FIL_Bukken.GetBukkenData(gblAce.GBL_WorkingDirectory & ".BKN", bkn))
                               Assert.Equal(34.0F, bkn.sngTo)
                               ' Saving the dialog marks the document as modified.
                               Assert.True(GBL_Appli.GetActiveDocument.ModifiedFlag)
                           End Sub)
    End Sub

    <Fact>
    Public Sub Ippan_OnlyAChangedLocation_ClearsTheRoomsSizingFlags()
        ' Checks that saving the dialog unchanged keeps a room's sizing flag, and that a new place
        ' clears it.
        ProgramFixture.Run(Sub()
                               SaveOneRoom()
                               Dim z = ReadZone(1)
                               ' Marks zone 1 as sized, so that the next save of 物件データの入力 can be
                               ' seen to keep or clear the flag.
                               z.SenteiFlag(0) = 1
                               WriteZone(1, z)
                               ' OK with nothing changed: the flag set above must survive.
                               EditIppan(Sub(ip) ip.cmdOK.PerformClick())
                               Assert.Equal(1S, ReadZone(1).SenteiFlag(0))
                               EditIppan(Sub(ip)
                                             ' Index 10 differs from the place already saved, so
                                             ' this save counts as a changed location.
                                             ip.cboChimei(0).SelectedIndex = 10
                                             ip.cmdOK.PerformClick()
                                         End Sub)
                               Assert.Equal(0S, ReadZone(1).SenteiFlag(0))
                           End Sub)
    End Sub

    <Fact>
    Public Sub Ippan_ChangedLocation_KeepsTheZoneOfARoomWithoutAZoneLink()
        ' Checks that a changed location still finds the zone of a room that has no zone link.
        ProgramFixture.Run(Sub()
                               SaveOneRoom()
                               ' a room of an older file: no zone link, so its zone is the record of its own number
                               Dim r = ReadRooms()(0)
                               ' ZoneRecNo 0 is the unlinked case: the zone is then found as the
                               ' record with the room's own number, 1.
                               r.ZoneRecNo = 0
                               ' PutROM returns 0 on success; room record 1 is rewritten with the
                               ' link removed.
                               Assert.Equal(0S, FILROM.PutROM(1, r))
                               Dim z = ReadZone(1)
                               ' The zone record still points back to room 1, which the changed
                               ' location must not alter.
                               Assert.Equal(1S, z.RoomRecNo)
                               z.SenteiFlag(0) = 1
                               WriteZone(1, z)
                               EditIppan(Sub(ip)
                                             ip.cboChimei(0).SelectedIndex = 10
                                             ip.cmdOK.PerformClick()
                                         End Sub)
                               z = ReadZone(1)
                               Assert.Equal(0S, z.SenteiFlag(0))
                               Assert.Equal(1S, z.RoomRecNo)
                           End Sub)
    End Sub

    <Fact>
    Public Sub Ippan_Cancel_WritesNothing()
        ' Cancel must leave the journal as the new document had it.
        ProgramFixture.Run(Sub()
                               Assert.Equal(0S, GBL_Appli.NewDocEvent())
                               EditIppan(Sub(ip)
                                             ip.txtIppan(0).Text = "NotSaved"
                                                           ' The typed name is dropped by Cancel, so JNLGET
                                                           ' below reads back an empty name.
                                                           ip.cmdCANCEL.PerformClick()
                                         End Sub)
                               FILJNL.JNLGET()
                               Assert.Equal("", Trim(Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD))
                           End Sub)
    End Sub

    ' ---- 各室負荷入力 ----

    <Fact>
    Public Sub EditRoom_TypedRoom_OkWritesRomAndZon_AndTheScreenReadsThemBack()
        ' Types one room, saves it with OK, checks W.ROM and W.ZON, then reopens the screen to
        ' check it shows the saved values.
        ProgramFixture.Run(Sub()
                               Dim f = OpenEditRoom()
                               Dim sh = f.spdEditRoom_Sheet1
                               ' The headers are checked first, so the column constants are known
                               ' to point at the right columns.
                               Assert.Equal("階", sh.ColumnHeader.Cells(0, RoomFukaInp.cl_FInp_Col_Kai).Text)
                               Assert.Equal("室名", sh.ColumnHeader.Cells(0, RoomFukaInp.cl_FInp_Col_Meisyou).Text)
                               TypeRoom(f, 0, "1", "101", "Office")
                               ' Change: the volume follows area x height; Enter moved on (LeaveCell)
                               Assert.Equal("135.0", sh.Cells(0, RoomFukaInp.cl_FInp_Col_Yoseki).Text)
                               ' Return on the last typed cell of row 0 moved the active cell down
                               ' to row 1.
                               Assert.Equal(1, sh.ActiveRowIndex)
                               Click(f.cmdOK)
                               ' OK hides the form rather than leaving it shown.
                               Assert.False(f.Visible)
                               Dim rooms = ReadRooms()
                               Assert.Equal(1, rooms.Count)
                               ' Cond 1 marks a stored room; the insert/delete test below filters
                               ' on it.
                               Assert.Equal(1S, rooms(0).Cond)
                               Assert.Equal("101", Trim(rooms(0).ROOM.Kigou))
                               Assert.Equal("Office", Trim(rooms(0).ROOM.Meisyou))
                               Assert.Equal(50.0F, rooms(0).ROOM.MENSEKI)
                               Assert.Equal(26.0F, rooms(0).RoomIn.RSDB)
                               Assert.Equal(0.0066F, rooms(0).RoomIn.RWX)
                               Assert.Equal(1S, rooms(0).ZoneRecNo)
                               ' One room gives a W.ZON exactly one zone record long.
                               Assert.Equal(CLng(typAcz.RoomZoneRecLength), FileLen(gblAce.GBL_WorkingDirectory & ".ZON"))
                               ' Opening the screen again reads the rooms back from the files; the
                               ' height comes back with two decimals, 2.7 as 2.70.
                               Click(ProgramFixture.Forms.frmACE.cmdFuka)
                               f = ProgramFixture.Forms.frmEditRoom
                               sh = f.spdEditRoom_Sheet1
                               Assert.Equal("101", sh.Cells(0, RoomFukaInp.cl_FInp_Col_Kigou).Text)
                               Assert.Equal("2.70", sh.Cells(0, RoomFukaInp.cl_FInp_Col_Takasa).Text)
                               ' A typed room gets this calculation setting by default.
                               Assert.Equal("冷暖とも", sh.Cells(0, RoomFukaInp.cl_FInp_Col_Calc1).Text)
                               ' Cancel asks to confirm, so the answer is queued before the click.
                               AnswerButton("Yes")
                               Click(f.cmdCancel)
                           End Sub)
    End Sub

    ''' <summary>
    ''' Checks that the Right key skips the locked cells of a zone without a direction.
    ''' </summary>
    <Fact>
    Public Sub EditRoom_RightIntoLockedCells_MovesOnToTheNextFreeCell()
        ProgramFixture.Run(Sub()
                               Dim f = OpenEditRoom()
                               Dim sh = f.spdEditRoom_Sheet1
                               TypeRoom(f, 0, "1", "101", "Office")
                               ' group 1 has no direction, so its load cells (34..43) are locked
                               Assert.True(sh.Cells(0, RoomFukaInp.cl_FInp_Col_qcSH9_1).Locked)
                               ' From the first zone's direction column, Right must jump over that
                               ' zone's locked load cells.
                               sh.SetActiveCell(0, RoomFukaInp.cl_FInp_Col_FCU1)
                               ' The key goes to the grid itself, not an editor, because no cell
                               ' is being edited.
                               Press(f.spdEditRoom, Keys.Right)
                               Assert.Equal(RoomFukaInp.cl_FInp_Col_FCU2, sh.ActiveColumnIndex)
                               AnswerButton("Yes")
                               Click(f.cmdCancel)
                           End Sub)
    End Sub

    ''' <summary>
    ''' Copies, pastes, inserts and deletes rows, then checks that OK writes only the rows left.
    ''' </summary>
    <Fact>
    Public Sub EditRoom_InsertCopyPasteDelete_EditTheRowsThatOkWrites()
        ProgramFixture.Run(Sub()
                               Dim f = OpenEditRoom()
                               Dim sh = f.spdEditRoom_Sheet1
                               TypeRoom(f, 0, "1", "101", "Office")
                               TypeRoom(f, 1, "2", "201", "Store")
                               ' 複写 row 2, 貼付 on row 3, then another symbol for the copy
                               sh.SetActiveCell(1, 0)
                               ' Copy enables Paste, which is asserted before pasting.
                               Click(f.cmdCopy)
                               Assert.True(f.cmdPaste.Enabled)
                               sh.SetActiveCell(2, 0)
                               Click(f.cmdPaste)
                               Assert.Equal("2", sh.Cells(2, RoomFukaInp.cl_FInp_Col_Kai).Text)
                               Assert.Equal("Store", sh.Cells(2, RoomFukaInp.cl_FInp_Col_Meisyou).Text)
                               ' The pasted row carries the computed volume too: 50 × 2.7 = 135.0.
                               Assert.Equal("135.0", sh.Cells(2, RoomFukaInp.cl_FInp_Col_Yoseki).Text)
                               ' The copy gets its own symbol, 202, so the two rooms can be told
                               ' apart.
                               TypeCell(f.spdEditRoom, 2, RoomFukaInp.cl_FInp_Col_Kigou, "202")
                               ' 挿入 above row 1: the rooms move down one row
                               sh.SetActiveCell(0, 0)
                               ' Inserting at row 0 moves 101, 201 and 202 down to rows 1, 2 and 3
                               ' and leaves row 0 blank.
                               Click(f.cmdInsert)
                               Assert.Equal("", sh.Cells(0, RoomFukaInp.cl_FInp_Col_Kigou).Text)
                               Assert.Equal("101", sh.Cells(1, RoomFukaInp.cl_FInp_Col_Kigou).Text)
                               ' 削除 of room 201 (asks first)
                               sh.SetActiveCell(2, 0)
                               AnswerButton("Yes")
                               ' Delete asks first; with the Yes queued, 201 goes and 202 moves up
                               ' into row 2.
                               Click(f.cmdDelete)
                               Assert.Equal("202", sh.Cells(2, RoomFukaInp.cl_FInp_Col_Kigou).Text)
                               Click(f.cmdOK)
                               ' Only stored rooms (Cond 1) are read, so the blank row at the top
                               ' does not appear; the result is 101 then 202.
                               Dim names = ReadRooms().Where(Function(r) r.Cond = 1).Select(Function(r) Trim(r.ROOM.Kigou)).ToList()
                               Assert.Equal({"101", "202"}, names)
                           End Sub)
    End Sub

    ''' <summary>
    ''' An invalid floor must block OK, list the error, and leave W.ROM empty.
    ''' </summary>
    <Fact>
    Public Sub EditRoom_WrongFloor_ShowsTheErrorLog_AndWritesNothing()
        ' The log is collected outside Run so its lines can be checked after the UI work and
        ' cleanup are done.
        Dim log As New List(Of String)
        Try
            ProgramFixture.Run(Sub()
                                   Dim f = OpenEditRoom()
                                   ' The floor 1F is not accepted, so OK must refuse this row.
                                   TypeRoom(f, 0, "1F", "101", "Office")
                                   ' The error log opens during OK, so its handler is queued
                                   ' first; it copies the lines and closes the log.
                                   WhenShown(Of frmErrorLog)(Sub(el)
                                                                 log.AddRange(el.lstErrorLog.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                                                                 el.cmdEND.PerformClick()
                                                             End Sub)
                                   Click(f.cmdOK)
                                   ' The screen stays open and W.ROM stays empty: nothing of the
                                   ' row is written.
                                   Assert.True(f.Visible)
                                   Assert.Equal(0L, FileLen(gblAce.GBL_WorkingDirectory & ".ROM"))
                                   AnswerButton("Yes")
                                   Click(f.cmdCancel)
                               End Sub)
        Finally
            ' Handlers left unused (if a form never appeared) are dropped so they cannot answer
            ' forms in later tests.
            ProgramFixture.ClearAnswers()
        End Try
        ' The log names the grid row (行：1) with the room's symbol, and the field (階) with the
        ' rejected value.
        Assert.Contains(log, Function(m) m.Contains("行：1") AndAlso m.Contains("101"))
        Assert.Contains(log, Function(m) m.Contains("階") AndAlso m.Contains("1F"))
    End Sub

    ' ---- 各室条件入力 with 参照 (設計用屋内条件選択) ----

    <Fact>
    Public Sub InpRoom_Reference_PicksTheIndoorConditions_AndOkBringsThemToTheRoomRow()
        ' Opens the room conditions for row 0, replaces them through 参照, and checks that OK brings
        ' them back to the row and then to W.ROM.
        ProgramFixture.Run(Sub()
                               Dim f = OpenEditRoom()
                               TypeRoom(f, 0, "1", "101", "Office")
                               f.spdEditRoom_Sheet1.SetActiveCell(0, 0)
                               ' The conditions screen opens for the active row, so row 0 is
                               ' selected first; it shows the typed 26.0.
                               Click(f.cmdInpRoom)
                               Dim ir = ProgramFixture.Forms.frmInpRoom
                               Assert.True(ir.Visible)
                               Assert.Equal("26.0", Trim(ir.spdInpSitsnai_Sheet1.Cells(0, 0).Text))
                               ' 参照: the first general condition, 28 ℃ / 0.0107 in summer, 19 ℃ in winter
                               WhenShown(Of frmCalcH)(Sub(c)
                                                          c.Option1(0).Checked = True
                                                          c.cmdOK.PerformClick()
                                                      End Sub)
                               ' After the dialog closes, the summer DB in the conditions grid has
                               ' become 28.0.
                               Click(ir.cmdHelpSitunai)
                               Assert.Equal("28.0", Trim(ir.spdInpSitsnai_Sheet1.Cells(0, 0).Text))
                               Click(ir.cmdOK)
                               Assert.False(ir.Visible)
                               Dim sh = f.spdEditRoom_Sheet1
                               ' OK on frmInpRoom writes the picked summer DB and x and the winter
                               ' DB back into row 0 of the room grid.
                               Assert.Equal("28.0", sh.Cells(0, RoomFukaInp.cl_FInp_Col_RSDB).Text)
                               Assert.Equal("0.0107", sh.Cells(0, RoomFukaInp.cl_FInp_Col_RSx).Text)
                               Assert.Equal("19.0", sh.Cells(0, RoomFukaInp.cl_FInp_Col_RWDB).Text)
                               Click(f.cmdOK)
                               ' The new summer DB reaches W.ROM only once the room screen's OK is
                               ' clicked.
                               Assert.Equal(28.0F, ReadRooms()(0).RoomIn.RSDB)
                           End Sub)
    End Sub

    <Fact>
    Public Sub InpRoom_ZoneDirection_KeepsItsLoadsEditable_AndOkWritesThem()
        ' Loads typed in the room grid must appear in the zone grid of frmInpRoom, and edits there
        ' must come back to the row and the zone file.
        ProgramFixture.Run(Sub()
                               Dim f = OpenEditRoom()
                               Dim sh = f.spdEditRoom_Sheet1
                               TypeRoom(f, 0, "1", "101", "Office")
                               ' zone 1: direction E, loads 1200/1300/1400
                               TypeCell(f.spdEditRoom, 0, RoomFukaInp.cl_FInp_Col_FCU1, "E")
                               TypeCell(f.spdEditRoom, 0, RoomFukaInp.cl_FInp_Col_qcSH9_1, "1200")
                               TypeCell(f.spdEditRoom, 0, RoomFukaInp.cl_FInp_Col_qcSH12_1, "1300")
                               TypeCell(f.spdEditRoom, 0, RoomFukaInp.cl_FInp_Col_qcSH14_1, "1400")
                               sh.SetActiveCell(0, 0)
                               Click(f.cmdInpRoom)
                               Dim ir = ProgramFixture.Forms.frmInpRoom
                               Dim g = ir.spdInpGaihi_Sheet1
                               ' Zone 1 is row 1 of the zone grid, with its direction in column 0
                               ' and its first load in column 1.
                               Assert.Equal("E", g.Cells(1, 0).Text)
                               Assert.False(g.Cells(1, 1).Locked)
                               Assert.Equal("1200", Trim(g.Cells(1, 1).Text))
                               ' another direction picked for zone 2 opens its cells
                               ir.spdInpGaihi.ActiveSheet.SetActiveCell(2, 0)
                               ir.spdInpGaihi.EditMode = True
                               Dim cb = CType(ir.spdInpGaihi.EditingControl, ComboBox)
                               cb.SelectedItem = "N"
                               Press(cb, Keys.Return)
                               Assert.False(g.Cells(2, 1).Locked)
                               ' Column 4 is zone 1's fourth load; with the three typed earlier
                               ' this gives the four values checked below.
                               TypeCell(ir.spdInpGaihi, 1, 4, "1500")
                               Click(ir.cmdOK)
                               Assert.False(ir.Visible)
                               ' OK copies zone 1's four loads back to the room row in column
                               ' order.
                               Assert.Equal({"1200", "1300", "1400", "1500"}, {RoomFukaInp.cl_FInp_Col_qcSH9_1, RoomFukaInp.cl_FInp_Col_qcSH12_1, RoomFukaInp.cl_FInp_Col_qcSH14_1, RoomFukaInp.cl_FInp_Col_qcSH16_1}.Select(Function(c) Trim(sh.Cells(0, c).Text)))
                               Click(f.cmdOK)
                               ' The room grid's OK writes them to zone 1 of the first zone
                               ' record, with the direction stored as a number.
                               Dim z = ReadZone(1).Zone(1)
                               Assert.Equal(5S, z.DirectNo)
                               Assert.Equal({1200, 1300, 1400, 1500}, {z.qro.qcSH9, z.qro.qcSH12, z.qro.qcSH14, z.qro.qcSH16})
                           End Sub)
    End Sub

    ' ---- 屋外温湿度条件 ----

    <Fact>
    Public Sub OutdoorConditions_TypedDB_RecomputesHumidity_AndEditRoomOkWritesOnd()
        ' A new outdoor DB must change the humidity shown, and reach W.OND through the room
        ' screen's OK.
        ProgramFixture.Run(Sub()
                               Dim f = OpenEditRoom()
                               Click(f.cmdOnd)
                               Dim mi = ProgramFixture.Forms.frmMIppan
                               Dim sh = mi.spdOnshitudo_Sheet1
                               ' The x shown for this row before the DB is changed, kept to
                               ' compare with the value after.
                               Dim x0 = sh.Cells(0, 3).Text
                               TypeCell(mi.spdOnshitudo, 0, 0, "32")
                               ' the same relative humidity at a higher temperature holds more water
                               Assert.True(Val(sh.Cells(0, 3).Text) > Val(x0))
                               Click(mi.cmdOK)
                               Assert.False(mi.Visible)
                               TypeRoom(f, 0, "1", "101", "Office")
                               ' W.OND is written by the room screen's OK, after the outdoor
                               ' dialog has been closed with OK.
                               Click(f.cmdOK)
                               ' The in-memory value is cleared so that only a read from the file
                               ' can give 32.0 again.
                               Gbl_OND.Gbl_Mech_PlanCondMan.soDB(0) = 0
                               FILOND.ONDGET()
                               Assert.Equal(32.0F, Gbl_OND.Gbl_Mech_PlanCondMan.soDB(0))
                           End Sub)
    End Sub

    <Fact>
    Public Sub OutdoorConditions_WithNoPlaceChosen_OkClosesAndKeepsTheTypedDB()
        ' The error list is checked after OK.
        VentTests.WatchErrorBoxes()
        ProgramFixture.Run(Sub()
                               Assert.Equal(0S, GBL_Appli.NewDocEvent())
                               ' no place (地名) chosen, as AceUMA leaves a project read from an older file
                               Gbl_DRATELIN.Gbl_Mech_Bukken.CHIMEInum = 0
                               FILJNL.JNLPUT()
                               Click(ProgramFixture.Forms.frmACE.cmdFuka)
                               Dim f = ProgramFixture.Forms.frmEditRoom
                               Click(f.cmdOnd)
                               Dim mi = ProgramFixture.Forms.frmMIppan
                               ' With no place, the place list shows no selection.
                               Assert.Equal(-1, mi.cboChimei(0).SelectedIndex)
                               TypeCell(mi.spdOnshitudo, 0, 0, "32")
                               Click(mi.cmdOK)
                               ' OK with no place must close the dialog without adding any error.
                               Assert.Empty(VentTests.errors)
                               Assert.False(mi.Visible)
                               TypeRoom(f, 0, "1", "101", "Office")
                               Click(f.cmdOK)
                               Gbl_OND.Gbl_Mech_PlanCondMan.soDB(0) = 0
                               FILOND.ONDGET()
                               ' The DB typed without a place is kept and saved like any other.
                               Assert.Equal(32.0F, Gbl_OND.Gbl_Mech_PlanCondMan.soDB(0))
                           End Sub)
    End Sub

    ' ---- ファイルから読み込み ----

    <Fact>
    Public Sub ReadFromFile_AddsTheGoodRows_AndListsTheBadOnesInTheErrorLog()
        ' Writes a CSV of one good row, one with a bad floor and one too short, reads it through
        ' ファイルから読み込み and checks the grid and the log.
        Dim csv = IO.Path.Combine(IO.Path.GetTempPath(), "acer3-rooms.csv")
        ' Each row has 33 fields, then four groups of an empty field and ten zeros, so 77 in all;
        ' the area 30 and height 2.5 give the volume 75.
        Dim room = Function(kai As String, kigou As String, name As String)
                       Dim f As New List(Of String) From {kai, kigou, name, "30", "2.5", "75", "26", "0.0105", "22", "0.0066", "1", "0.2", "6", "25", "150", "0", "0", "0", "0", "0", "0", "0", "0.0014",
                                                          "1000", "1100", "1200", "1100", "200", "200", "200", "200", "900", "100"}
                       For g = 1 To 4
                           f.Add("")
                           f.AddRange(Enumerable.Repeat("0", 10))
                       Next
                       Return String.Join(",", f)
                   End Function
        ' A title line comes first; after it, room 201 is valid, 2F fails the floor check, and the
        ' 4-field row fails the field count.
        IO.File.WriteAllText(csv, String.Join(vbCrLf, {"title", room("2", "201", "Room201"), room("2F", "203", "Bad"), "2,204,Short,30"}) & vbCrLf)
        Dim log As New List(Of String)
        Try
            ProgramFixture.Run(Sub()
                                   Dim f = OpenEditRoom()
                                   ' the open dialog (Mono's FileDialog form), then 読み込み, then the log
                                   ProgramFixture.WhenShown(Function(d)
                                                                ' The open dialog is found by its drop-down combo
                                                                ' box (the file name box); frmEditRoom is excluded
                                                                ' even if it also has one.
                                                                Dim name = ProgramFixture.AllControls(d).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                                                If name Is Nothing OrElse TypeOf d Is frmEditRoom Then Return False
                                                                ' The path goes into the file name box and the
                                                                ' dialog's Open button is clicked.
                                                                name.Text = csv
                                                                ProgramFixture.AllControls(d).OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                                                Return True
                                                            End Function)
                                   ' The three handlers are queued in the order the forms appear;
                                   ' the queue only offers its head, so each waits until the one
                                   ' before it is done.
                                   WhenShown(Of frmInpRoomFile)(Sub(r) r.cmdOK.PerformClick())
                                   WhenShown(Of frmErrorLog)(Sub(el)
                                                                 log.AddRange(el.lstErrorLog.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                                                                 el.cmdEND.PerformClick()
                                                             End Sub)
                                   ' This one click starts the whole chain: open dialog,
                                   ' frmInpRoomFile, then the error log.
                                   Click(f.cmdInpFile)
                                   Dim sh = f.spdEditRoom_Sheet1
                                   Assert.Equal("201", Trim(sh.Cells(0, RoomFukaInp.cl_FInp_Col_Kigou).Text))
                                   Assert.Equal("Room201", Trim(sh.Cells(0, RoomFukaInp.cl_FInp_Col_Meisyou).Text))
                                   ' Only one room is added; row 1 stays empty.
                                   Assert.Equal("", sh.Cells(1, RoomFukaInp.cl_FInp_Col_Kigou).Text)
                                   AnswerButton("Yes")
                                   Click(f.cmdCancel)
                               End Sub)
        Finally
            ProgramFixture.ClearAnswers()
            ' The temporary CSV is removed even when a check fails.
            IO.File.Delete(csv)
        End Try
        ' The log lists the added room, the bad floor and the field-count error, and reports one
        ' room read.
        Assert.Contains(log, Function(m) m.Contains("201") AndAlso m.Contains("追加されました"))
        Assert.Contains(log, Function(m) m.Contains("階") AndAlso m.Contains("2F"))
        Assert.Contains(log, Function(m) m.Contains("データ項目数"))
        Assert.Contains(log, Function(m) m.Contains("読み込み室数＝1"))
    End Sub

    <Fact>
    Public Sub InpRoom_DirectionPickedWithTheKeyboard_OpensItsLoads_KeptByNextAndPrevRoom_AndOkWritesThem()
        ' A direction picked with the keyboard must unlock its loads and survive moving to the
        ' next room and back.
        ProgramFixture.Run(Sub()
                               Dim f = OpenEditRoom()
                               TypeRoom(f, 0, "1", "101", "Office")
                               TypeRoom(f, 1, "1", "102", "Meeting")
                               f.spdEditRoom_Sheet1.SetActiveCell(0, 0)
                               Click(f.cmdInpRoom)
                               Dim ir = ProgramFixture.Forms.frmInpRoom
                               Dim g = ir.spdInpGaihi_Sheet1
                               ' zone 1 has no direction: Down, Down moves the list past (なし) to N and Enter picks it, as the keyboard does
                               g.SetActiveCell(1, 0)
                               ir.spdInpGaihi.EditMode = True
                               Dim cb = CType(ir.spdInpGaihi.EditingControl, ComboBox)
                               Press(cb, Keys.Down)
                               Press(cb, Keys.Down)
                               Press(cb, Keys.Return)
                               Assert.Equal("N", g.Cells(1, 0).Text)
                               ' Picking N unlocks zone 1's first load cell, which then takes
                               ' 1600.
                               Assert.False(g.Cells(1, 1).Locked)
                               TypeCell(ir.spdInpGaihi, 1, 1, "1600")
                               ' 次室 stores the room, 前室 reads it back
                               Click(ir.cmdNextRoom)
                               Click(ir.cmdPrevRoom)
                               Assert.Equal("N", g.Cells(1, 0).Text)
                               Assert.Equal("1600", Trim(g.Cells(1, 1).Text))
                               ' frmInpRoom's OK, then the room screen's OK, write the zone to
                               ' W.ZON.
                               Click(ir.cmdOK)
                               Click(f.cmdOK)
                               Dim z = ReadZone(1).Zone(1)
                               Assert.Equal(1S, z.DirectNo)
                               ' The stored load is the 1600 typed in the zone grid.
                               Assert.Equal(1600, z.qro.qcSH9)
                           End Sub)
    End Sub

    <Fact>
    Public Sub InpRoom_ZoneDirectionSetToNone_OkStoresTheZoneWithoutDirection()
        ' Setting a zone's direction back to (なし) must be accepted on OK, kept in the row, and
        ' written as a zone without a direction.
        Dim log As New List(Of String)
        Try
            ProgramFixture.Run(Sub()
                                   Dim f = OpenEditRoom()
                                   TypeRoom(f, 0, "1", "101", "Office")
                                   TypeCell(f.spdEditRoom, 0, RoomFukaInp.cl_FInp_Col_FCU1, "E")
                                   TypeCell(f.spdEditRoom, 0, RoomFukaInp.cl_FInp_Col_qcSH9_1, "1200")
                                   f.spdEditRoom_Sheet1.SetActiveCell(0, 0)
                                   Click(f.cmdInpRoom)
                                   Dim ir = ProgramFixture.Forms.frmInpRoom
                                   ' zone 1's direction picked back to the list's first entry
                                   ir.spdInpGaihi.ActiveSheet.SetActiveCell(1, 0)
                                   ir.spdInpGaihi.EditMode = True
                                   Dim cb = CType(ir.spdInpGaihi.EditingControl, ComboBox)
                                   ' (なし) is the list's first entry.
                                   cb.SelectedItem = "(なし)"
                                   Press(cb, Keys.Return)
                                   ' Any error log shown would be copied here; the empty check
                                   ' below shows OK raised none.
                                   WhenShown(Of frmErrorLog)(Sub(el)
                                                                 log.AddRange(el.lstErrorLog.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                                                                 el.cmdEND.PerformClick()
                                                             End Sub)
                                   Click(ir.cmdOK)
                                   Assert.Empty(log)
                                   Assert.False(ir.Visible)
                                   ' the list keeps "no direction" as "0", shown as its first entry
                                   Assert.Equal("0", CStr(f.spdEditRoom_Sheet1.Cells(0, RoomFukaInp.cl_FInp_Col_FCU1).Value))
                                   Click(f.cmdOK)
                                   ' W.ZON stores the zone with DirectNo -1.
                                   Assert.Equal(-1S, ReadZone(1).Zone(1).DirectNo)
                               End Sub)
        Finally
            ' The error-log handler stays queued when no log appears, so it is cleared here before
            ' later tests run.
            ProgramFixture.ClearAnswers()
        End Try
    End Sub

End Class
