Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>
''' 換気量計算: the room list (frmKSelRoom), the room conditions (frmKInpRoom) and the
''' method forms frmKankiNo1..18 with their reference dialogs, through to W.ROM, W.VKT and W.VCL.
''' </summary>
<Collection("Program")>
Public Class VentTests

    ''' <summary>Error boxes of GBLDebugTrace.TraceBack seen (and closed) while a test ran; one list and one
    ''' watcher serve all the ventilation test classes, so no other watcher takes a box from it.</summary>
    Friend Shared ReadOnly errors As New List(Of String)
    ''' <summary>
    ''' The one polling timer for every instance and for the other classes that call
    ''' WatchErrorBoxes; once set it is never replaced, so the Tick handler is attached only once.
    ''' </summary>
    Private Shared watch As System.Windows.Forms.Timer
    ''' <summary>
    ''' The time each still-open message box was first noticed, keyed by the form; the 3-second
    ''' limit for unanswered boxes is measured from this entry.
    ''' </summary>
    Private Shared ReadOnly seen As New Dictionary(Of Form, DateTime)

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts the watcher if needed and
    ''' begins with an empty error list.
    ''' </summary>
    Public Sub New()
        WatchErrorBoxes()
    End Sub

    ''' <summary>
    ''' Creates the timer on the first call only, because later calls return early inside the Run
    ''' delegate, and then empties errors so a test sees only the boxes raised after it started.
    ''' </summary>
    Friend Shared Sub WatchErrorBoxes()
        ProgramFixture.Run(Sub()
                               If watch IsNot Nothing Then Return
                               ' A Windows Forms timer raises Tick on the thread that created it,
                               ' here inside ProgramFixture.Run, so boxes are polled every 100 ms
                               ' while that thread pumps messages.
                               watch = New System.Windows.Forms.Timer With {.Interval = 100}
                               AddHandler watch.Tick, AddressOf CloseErrorBoxes
                               watch.Start()
                           End Sub)
        ' Cleared outside the Run delegate on every call, including the calls that find the timer
        ' already running.
        errors.Clear()
    End Sub

    Private Shared Sub CloseErrorBoxes(sender As Object, e As EventArgs)
        ' ToList takes a snapshot because Close removes forms from OpenForms; looping over the
        ' live collection while closing would throw.
        For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
            ' Only visible forms whose type name contains MessageBox are examined; hidden forms
            ' and every other window are left alone.
            If Not f.Visible OrElse Not f.GetType().Name.Contains("MessageBox") Then Continue For
            ' When the box type has the private msgbox_text field its message is used, otherwise
            ' the caption, so text may hold either one.
            Dim fld = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim text = If(fld Is Nothing, f.Text, CStr(fld.GetValue(f)))
            ' error boxes at once; any other box that no answer took within 3 s, so a test fails, not hangs
            If text.Contains("エラー番号") OrElse f.Text.Contains("異常終了") Then
                errors.Add(text)
                f.Close()
            ElseIf Not seen.ContainsKey(f) Then
                seen(f) = DateTime.Now
            ElseIf (DateTime.Now - seen(f)).TotalSeconds > 3 Then
                ' The prefix tells an unanswered box apart from an error box in the failing
                ' assertion's message.
                errors.Add("unanswered: " & text)
                f.Close()
            End If
        Next
    End Sub

    ' ---- helpers: act as the user does, through the controls' own events ----

    ''' <summary>The next message box is answered with the button of this caption.</summary>
    Private Shared Sub Answer(caption As String)
        ' The predicate returns True only after it has clicked a button. It returns False for
        ' forms that are not message boxes and for boxes without a matching button. Captions are
        ' matched with & markers removed, so "&Yes" becomes "Yes" and matches "Yes".
        ProgramFixture.WhenShown(Function(f)
                                     If Not f.GetType().Name.Contains("MessageBox") Then Return False
                                     For Each b As Button In ProgramFixture.AllControls(f).OfType(Of Button)()
                                         If b.Text.Replace("&", "").StartsWith(caption) Then
                                             ' OnClick is raised directly, as Click does, so the
                                             ' answer works while the main window is hidden.
                                             Raise(b, "OnClick", EventArgs.Empty)
                                             Return True
                                         End If
                                     Next
                                     Return False
                                 End Function)
    End Sub

    ''' <summary>Types text into a grid cell: the editor opens, takes the text and closes (Change).</summary>
    Friend Shared Sub TypeCell(spd As FpSpread, row As Integer, col As Integer, text As String)
        ' The target cell is made active first, because edit mode opens the editor on the active
        ' cell.
        spd.ActiveSheet.SetActiveCell(row, col)
        spd.EditMode = True
        spd.EditingControl.Text = text
        ' Editing stops at once, so no editor is left open when the next call makes another cell
        ' active.
        spd.StopCellEditing()
    End Sub

    ''' <summary>
    ''' Looks up a non-public instance method declared on Control itself, such as OnClick, OnKeyDown
    ''' or OnLeave, and invokes it on c; overrides in the actual control class still run because the
    ''' call dispatches virtually. A name that Control does not declare makes GetMethod return
    ''' Nothing and the Invoke call throw.
    ''' </summary>
    Friend Shared Sub Raise(c As Control, method As String, args As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {args})
    End Sub

    ''' <summary>A click on a button (PerformClick does nothing while the main window is hidden).</summary>
    Private Shared Sub Click(b As Control)
        Raise(b, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Types text into a box and presses Enter.</summary>
    Friend Shared Sub Enter(c As Control, text As String)
        ' The text is set before the key event, so a handler that reacts to Enter reads the new
        ' value.
        c.Text = text
        Raise(c, "OnKeyDown", New KeyEventArgs(Keys.Return))
    End Sub

    ''' <summary>Types text into a box and leaves it.</summary>
    Friend Shared Sub Leave(c As Control, text As String)
        ' As in Enter, the text is in place before the Leave handler runs.
        c.Text = text
        Raise(c, "OnLeave", EventArgs.Empty)
    End Sub

    ''' <summary>Presses the space bar on a grid's cell (button cells click).</summary>
    Private Shared Sub PressCell(spd As FpSpread, row As Integer, col As Integer)
        ' The cell must be active because the key event goes to the grid, which acts on its active
        ' cell.
        spd.ActiveSheet.SetActiveCell(row, col)
        Raise(spd, "OnKeyDown", New KeyEventArgs(Keys.Space))
    End Sub

    ''' <summary>
    ''' Reads one fixed-length room record from the working document's .ROM file; FileGet record
    ''' numbers start at 1, so ReadRoom(1) is the first record.
    ''' </summary>
    Private Shared Function ReadRoom(recNo As Short) As typAcr.RoomConditionRec
        Dim rom As New typAcr.RoomConditionRec
        rom.Initialize()
        ' VB file numbers belong to the assembly that opens them, so the test opens its own.
        Dim f As Integer = FreeFile()
        ' The file is opened read-only and shared with RoomConditionRecLength as the record
        ' length, so record n starts at byte (n - 1) times that length.
        FileOpen(f, gblAce.GBL_WorkingDirectory & ".ROM", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, typAcr.RoomConditionRecLength)
        FileGet(f, rom, recNo)
        ' Closing at once frees the file number, so a later ReadRoom call can open it again.
        FileClose(f)
        Return rom
    End Function

    ''' <summary>A new document, the room list open, and 新規 pressed: the room input form.</summary>
    Friend Shared Function NewRoom(kai As String, kigou As String, name As String, area As String, height As String) As frmKInpRoom
        ' The new-document call must return 0 before any form is touched.
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        ' The main window's 換気 button opens the room list, and its 新規 button opens the room input
        ' form that the fixture then hands back.
        Click(ProgramFixture.Forms.frmACE.cmdKanki)
        Click(ProgramFixture.Forms.frmKSelRoom.cmdNEW)
        Dim f = ProgramFixture.Forms.frmKInpRoom
        ' Columns 0 to 4 of the first row take floor, symbol, name, area and height; with area 50
        ' and height 3, column 5 then reads 150.0, as NewRoom_AirChanges checks.
        TypeCell(f.spdKRoom, 0, 0, kai)
        TypeCell(f.spdKRoom, 0, 1, kigou)
        TypeCell(f.spdKRoom, 0, 2, name)
        TypeCell(f.spdKRoom, 0, 3, area)
        TypeCell(f.spdKRoom, 0, 4, height)
        Return f
    End Function

    ''' <summary>
    ''' Forms named frmK… are closed: the room list, the room input form, the method forms and their
    ''' dialogs. frmACE and frmEditRoom stay open. The loop runs over a snapshot because Close
    ''' changes OpenForms.
    ''' </summary>
    Friend Shared Sub CloseAll()
        For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
            If f.Name.StartsWith("frmK") Then f.Close()
        Next
    End Sub

    ''' <summary>The room form with a room typed in, switched to method keisanNo: by the 計算方式 list when
    ''' it offers the method (answering the question Yes), else as a room stored with that number.</summary>
    Private Shared Function OpenMethod(keisanNo As Short) As Form
        ' Every method test starts from the same room: 50 m2 by 3 m.
        Dim f = NewRoom("1", "101", "室", "50", "3")
        Dim index = -1
        ' Each list item carries a method number in the field that MidDelim returns at position 2.
        ' The loop keeps the last matching index, which stays -1 when no item offers keisanNo.
        For i = 0 To f.cboKeisanHoushiki.Items.Count - 1
            If CShort(MidDelim(CStr(f.cboKeisanHoushiki.Items(i)), 2)) = keisanNo Then index = i
        Next
        If index >= 0 Then
            ' The answer is registered before the selection changes, since the question box
            ' appears in reaction to that change.
            Answer("Yes")
            f.cboKeisanHoushiki.SelectedIndex = index
        Else
            ' Otherwise the private EDT record is fetched, its method number is changed, and the
            ' record is written back with SetValue, because the edit is made on the fetched value.
            Dim fld = GetType(frmKInpRoom).GetField("EDT", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim edt As typAcr.RoomConditionRec = fld.GetValue(f)
            edt.VRM.KeisanNo = keisanNo
            fld.SetValue(f, edt)
            Click(f.cmdGoKanki)
        End If
        ' The form is found by name; keisanNo 9, for example, gives frmKankiNo9. Last takes the
        ' most recently opened match and throws if none is open.
        Return System.Windows.Forms.Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Name = "frmKankiNo" & keisanNo)
    End Function

    ''' <summary>
    ''' Reads a member by name, trying a property before a field, public or not. If neither exists,
    ''' GetField returns Nothing and the call throws.
    ''' </summary>
    Private Shared Function Field(o As Object, name As String) As Object
        Const all = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
        Dim p = o.GetType().GetProperty(name, all)
        If p IsNot Nothing Then Return p.GetValue(o)
        Return o.GetType().GetField(name, all).GetValue(o)
    End Function

    ''' <summary>
    ''' Two rows are typed, row 0 is made active and deleted, and the OK answer confirms. The count
    ''' KIKISU must drop from 2 to 1, and the 20 typed in row 1 must now stand in row 0.
    ''' </summary>
    <Theory>
    <InlineData(7S)>
    <InlineData(8S)>
    <InlineData(10S)>
    <InlineData(11S)>
    <InlineData(12S)>
    <InlineData(13S)>
    <InlineData(17S)>
    Public Sub DeleteButton_RemovesTheSelectedEquipmentRow(keisanNo As Short)
        Try
            ProgramFixture.Run(Sub()
                                   Dim k = OpenMethod(keisanNo)
                                   Dim spd As FpSpread = Field(k, "spdTable")
                                   ' Typing column 1 of rows 0 and 1 creates two equipment rows,
                                   ' which the KIKISU check confirms.
                                   TypeCell(spd, 0, 1, "10")
                                   TypeCell(spd, 1, 1, "20")
                                   Assert.Equal(2S, CShort(Field(k, "KIKISU")))
                                   spd.ActiveSheet.SetActiveCell(0, 1)
                                   ' The answer is registered before the click, because the
                                   ' confirmation appears during it.
                                   Answer("OK")
                                   Click(Field(k, "cmdDelete"))
                                   Assert.Equal(1S, CShort(Field(k, "KIKISU")))
                                   ' the second row moved up
                                   Assert.Equal(20.0, CDbl(Strf_.ChgVal(spd.ActiveSheet.Cells(0, 1).Text)))
                                   CloseAll()
                               End Sub)
            ' Errors are checked after Run returns, so any box the watcher closed during the test
            ' fails it, with the box texts in the message.
            Assert.True(errors.Count = 0, String.Join(vbLf, errors))
        Finally
            ' Runs in Finally, so answers registered but never used are cleared even when an
            ' assertion inside Run failed.
            ProgramFixture.ClearAnswers()
        End Try
    End Sub

    ''' <summary>参考値 of frmKankiNo9 (frmKRkVA: transformer size and its heat) and of frmKankiNo10
    ''' (frmKRHG: generator data): the pick in the dialog lands in the active equipment row.</summary>
    <Theory>
    <InlineData(9S, "frmKRkVA", "vaSpread2_0", 3, 7)>
    <InlineData(10S, "frmKRHG", "vaSpread1", 0, 2)>
    Public Sub ReferenceButton_PickLandsInTheActiveRow(keisanNo As Short, dialog As String, grid As String, row As Integer, col As Integer)
        Try
            ProgramFixture.Run(Sub()
                                   Dim k = OpenMethod(keisanNo)
                                   Dim spd As FpSpread = Field(k, "spdTable")
                                   spd.ActiveSheet.SetActiveCell(0, 1)
                                   Dim picked As String = Nothing
                                   ' The handler is registered before the 参考値 button is pressed.
                                   ' It selects row and col in the dialog's grid and records the
                                   ' expected value: the column header for method 9, and the row-0
                                   ' cell of that column otherwise (method 10 uses row 0, so that
                                   ' is the selected cell).
                                   ProgramFixture.WhenShown(Function(d)
                                                                If d.Name <> dialog Then Return False
                                                                Dim g As FpSpread = Field(d, grid)
                                                                g.ActiveSheet.SetActiveCell(row, col)
                                                                picked = If(keisanNo = 9, g.ActiveSheet.ColumnHeader.Cells(0, col).Text, g.ActiveSheet.Cells(0, col).Text)
                                                                Click(Field(d, "cmdOK"))
                                                                Return True
                                                            End Function)
                                   ' _cmdREF_0 is reached by its member name through Field, like
                                   ' the other controls of the method forms.
                                   Click(Field(k, "_cmdREF_0"))
                                   Assert.False(String.IsNullOrEmpty(picked))
                                   ' Both the pick and the row's cell pass through ChgVal and
                                   ' CDbl, so they are compared as numbers rather than as text.
                                   Assert.Equal(CDbl(Strf_.ChgVal(picked)), CDbl(Strf_.ChgVal(spd.ActiveSheet.Cells(0, 1).Text)))
                                   ' The pick fills only the active row 0, so exactly one
                                   ' equipment row exists.
                                   Assert.Equal(1S, CShort(Field(k, "KIKISU")))
                                   CloseAll()
                               End Sub)
            Assert.True(errors.Count = 0, String.Join(vbLf, errors))
        Finally
            ProgramFixture.ClearAnswers()
        End Try
    End Sub

    ''' <summary>frmKankiNo6 (火を使用する室): the grid's button cells open the appliance master
    ''' (frmKSelNenKigu), the fuel (frmKSelNenryou) and the exhaust constant (frmKSelEXTeisu) and take
    ''' back the choice.</summary>
    <Fact>
    Public Sub FireRoom_ButtonCells_OpenThePickersAndTakeTheChoice()
        Try
            ProgramFixture.Run(Sub()
                                   Dim k = OpenMethod(6)
                                   Dim spd As FpSpread = Field(k, "spdTable")
                                   Dim name As String = Nothing
                                   ProgramFixture.WhenShown(Function(d)
                                                                If d.Name <> "frmKSelNenKigu" Then Return False
                                                                Dim g As FpSpread = Field(d, "spdNenKigu")
                                                                ' Row 1 of the appliance grid is chosen and its
                                                                ' column-0 text is remembered; pressing the button
                                                                ' cell in column 1 must bring that name into column
                                                                ' 0 of the room's first row.
                                                                g.ActiveSheet.SetActiveCell(1, 0)
                                                                name = g.ActiveSheet.Cells(1, 0).Text
                                                                Click(Field(d, "cmdOK"))
                                                                Return True
                                                            End Function)
                                   PressCell(spd, 0, 1)
                                   Assert.False(String.IsNullOrEmpty(Trim(name)))
                                   Assert.Equal(Trim(name), Trim(spd.ActiveSheet.Cells(0, 0).Text))
                                   ' The assertions read element 1 of Keh for grid row 0, and a
                                   ' picked appliance must leave RecATR at 1.
                                   Dim keh As Array = Field(k, "Keh")
                                   Assert.Equal(1, CInt(Field(keh.GetValue(1), "RecATR")))

                                   Dim kind As Short = 0
                                   ProgramFixture.WhenShown(Function(d)
                                                                If d.Name <> "frmKSelNenryou" Then Return False
                                                                ' The first option not already checked is selected,
                                                                ' skipping Nothing entries, and its Tag becomes
                                                                ' kind. If no option changes, kind stays 0 and the
                                                                ' NotEqual check fails.
                                                                Dim opts As Array = Field(d, "optNenryou")
                                                                For Each o As RadioButton In opts
                                                                    If o IsNot Nothing AndAlso Not o.Checked Then o.Checked = True : kind = CShort(o.Tag) : Exit For
                                                                Next
                                                                Click(Field(d, "cmdOK"))
                                                                Return True
                                                            End Function)
                                   PressCell(spd, 0, 3)
                                   Assert.NotEqual(0S, kind)
                                   ' Keh is read again after each pick, so an array the form
                                   ' assigns anew is seen.
                                   keh = Field(k, "Keh")
                                   Assert.Equal(kind, CShort(Field(keh.GetValue(1), "DAT2")))

                                   Dim tei As String = Nothing
                                   ProgramFixture.WhenShown(Function(d)
                                                                If d.Name <> "frmKSelEXTeisu" Then Return False
                                                                Dim opts As Array = Field(d, "optTeisu")
                                                                For Each o As RadioButton In opts
                                                                    ' The expected constant is the last two characters
                                                                    ' of the chosen option's caption, trimmed, and it is
                                                                    ' compared with DAT6 as an integer.
                                                                    If Not o.Checked Then o.Checked = True : tei = Trim(Microsoft.VisualBasic.Right(o.Text, 2)) : Exit For
                                                                Next
                                                                Click(Field(d, "cmdOK"))
                                                                Return True
                                                            End Function)
                                   PressCell(spd, 0, 6)
                                   keh = Field(k, "Keh")
                                   Assert.Equal(CInt(tei), CInt(Field(keh.GetValue(1), "DAT6")))
                                   CloseAll()
                               End Sub)
            Assert.True(errors.Count = 0, String.Join(vbLf, errors))
        Finally
            ProgramFixture.ClearAnswers()
        End Try
    End Sub

    ''' <summary>
    ''' Worked numbers: 50 m2 × 3 m gives 150.0 m3. The default of 10 air changes gives 1500, and
    ''' typing 6 gives 900, which also fills txtV(0). After the form's OK and the room's OK, record
    ''' 1 of .ROM holds method 1 with EXKettei 900.
    ''' </summary>
    <Fact>
    Public Sub NewRoom_AirChanges_OK_WritesTheRoomAndItsSystem()
        Try
            ProgramFixture.Run(Sub()
                                   Dim f = NewRoom("1", "101", "事務室", "50", "3")
                                   Assert.Equal("150.0", Trim(f.spdKRoom_Sheet1.Cells(0, 5).Text))
                                   ' The system symbol and name go into the first system row,
                                   ' committed by Leave; the room list later shows EF-1 in column
                                   ' 0.
                                   Leave(f.cboKeitouKigou(0), "EF-1")
                                   Leave(f.TXTKeitouMeisyou(0), "事務室排気")
                                   Click(f.cmdGoKanki)
                                   Dim k1 = ProgramFixture.Forms.frmKankiNo1
                                   ' 10 air changes by default: 150 m3 x 10
                                   Assert.Equal("1500", Trim(k1.lblKaiFuu.Text))
                                   Enter(k1.txtKaisuu, "6")
                                   Assert.Equal("900", Trim(k1.lblKaiFuu.Text))
                                   Assert.Equal("900", Trim(k1.txtV(0).Text))
                                   Click(k1.cmdOK)
                                   Click(f.cmdOK)
                                   Dim rom = ReadRoom(1)
                                   Assert.Equal("101", Trim(rom.ROOM.Kigou))
                                   Assert.Equal(1S, rom.VRM.KeisanNo)
                                   Assert.Equal(900, rom.VRM.EXKettei)
                                   Dim sel = ProgramFixture.Forms.frmKSelRoom
                                   Assert.Equal(1, sel.spdKSelRoom_Sheet1.RowCount)
                                   Assert.Equal("EF-1", Trim(sel.spdKSelRoom_Sheet1.Cells(0, 0).Text))
                                   CloseAll()
                               End Sub)
            Assert.True(errors.Count = 0, String.Join(vbLf, errors))
        Finally
            ProgramFixture.ClearAnswers()
        End Try
    End Sub

    ''' <summary>コピー while a room of 各室負荷入力 (Store) has no ventilation yet: the copy takes an
    ''' empty record, and Store keeps its record as a room without results (listed under MECHの室).</summary>
    <Fact>
    Public Sub CopyRoom_KeepsTheRoomNotYetVentilated()
        ' Room 101 is saved with method 1; Store is then entered through 各室負荷入力 and becomes record
        ' 2 with Cond 1. Copying the first listed room as 103 must leave record 2 unchanged and
        ' write the copy as record 3.
        Try
            ProgramFixture.Run(Sub()
                                   Dim f = NewRoom("1", "101", "事務室", "50", "3")
                                   Leave(f.cboKeitouKigou(0), "EF-1")
                                   Click(f.cmdGoKanki)
                                   Click(ProgramFixture.Forms.frmKankiNo1.cmdOK)
                                   Click(f.cmdOK)
                                   CloseAll()
                                   Click(ProgramFixture.Forms.frmACE.cmdFuka)
                                   Dim spd = ProgramFixture.Forms.frmEditRoom.spdEditRoom
                                   TypeCell(spd, 0, RoomFukaInp.cl_FInp_Col_Kai, "1")
                                   TypeCell(spd, 0, RoomFukaInp.cl_FInp_Col_Kigou, "102")
                                   TypeCell(spd, 0, RoomFukaInp.cl_FInp_Col_Meisyou, "Store")
                                   TypeCell(spd, 0, RoomFukaInp.cl_FInp_Col_Menseki, "20")
                                   TypeCell(spd, 0, RoomFukaInp.cl_FInp_Col_Takasa, "3")
                                   Click(ProgramFixture.Forms.frmEditRoom.cmdOK)
                                   Assert.Equal(1S, ReadRoom(2).Cond)
                                   Click(ProgramFixture.Forms.frmACE.cmdKanki)
                                   Dim sel = ProgramFixture.Forms.frmKSelRoom
                                   ' Only cell (0, 0), the first listed room, is selected as the
                                   ' source of the copy.
                                   sel.spdKSelRoom_Sheet1.AddSelection(0, 0, 1, 1)
                                   Click(sel.cmdCOPY)
                                   f = ProgramFixture.Forms.frmKInpRoom
                                   ' Only floor, symbol and name are retyped; the other values of
                                   ' the copy come from the selected room.
                                   TypeCell(f.spdKRoom, 0, 0, "1")
                                   TypeCell(f.spdKRoom, 0, 1, "103")
                                   TypeCell(f.spdKRoom, 0, 2, "会議室")
                                   Click(f.cmdOK)
                                   Assert.Equal("Store", Trim(ReadRoom(2).ROOM.Meisyou))
                                   Assert.Equal(1S, ReadRoom(2).Cond)
                                   Assert.Equal("103", Trim(ReadRoom(3).ROOM.Kigou))
                                   Assert.Equal(2, sel.spdKSelRoom_Sheet1.RowCount)
                                   CloseAll()
                               End Sub)
            Assert.True(errors.Count = 0, String.Join(vbLf, errors))
        Finally
            ProgramFixture.ClearAnswers()
        End Try
    End Sub

End Class
