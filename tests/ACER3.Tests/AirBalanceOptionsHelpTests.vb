''' <summary>
''' エアバランス設定, the options (有効桁, 燃焼器具, 湿り空気線図), the help menu and the trial limits.
''' </summary>
<Collection("Program")>
Public Class AirBalanceOptionsHelpTests

    ''' <summary>A new document with the main menu shown, as ﾌｧｲﾙ＋新規作成 leaves it (without its 物件データ dialog).</summary>
    Private Shared Sub NewDocument()
        ' NewDocEvent must report 0 before the menus are set up. Enabled_OPEN and MainMenu_Show
        ' are then found by reflection with both Public and NonPublic flags, so their access level
        ' does not matter, and they are invoked in the order the array lists them.
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        Dim main = ProgramFixture.Forms.frmACE
        For Each name In {"Enabled_OPEN", "MainMenu_Show"}
            main.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(main, Nothing)
        Next
    End Sub

    ''' <summary>Clicks a button as the user does. The fixture keeps frmACE hidden, so the screens that are
    ''' its MDI children count as hidden too and PerformClick would not click their buttons.</summary>
    Private Shared Sub Click(ByVal b As ButtonBase)
        ' OnClick is protected on Control, so it is reached through reflection. Invoking it raises
        ' the button's Click handlers at once, without the checks PerformClick makes first.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>Answers the next message box with its first button, OK, and keeps its text.</summary>
    Private Shared Sub AnswerOK()
        ' The handler is registered before the action that shows the box, because a modal box
        ' would otherwise wait for an answer. Returning False leaves forms whose type name lacks
        ' MessageBox to the other handlers.
        ProgramFixture.WhenShown(Function(f)
                                     If Not f.GetType().Name.Contains("MessageBox") Then Return False
                                     ' GetField gives Nothing when the box type has no msgbox_text
                                     ' field, and then the form's own Text is kept instead.
                                     ' Messages collects every answered text for the tests to
                                     ' search later.
                                     Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                     ProgramFixture.Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                                     ' The first Button in AllControls order is taken as OK. A box
                                     ' with no Button would make First throw inside the handler.
                                     ProgramFixture.AllControls(f).OfType(Of Button)().First().PerformClick()
                                     Return True
                                 End Function)
    End Sub

    ''' <summary>Types a value into a grid cell as the user does (the cell's Change event follows).</summary>
    Friend Shared Sub TypeInto(ByVal spd As FarPoint.Win.Spread.FpSpread, ByVal row As Integer, ByVal col As Integer, ByVal text As String)
        ' The cell is made active and put in edit mode before EditingControl is used, and
        ' StopCellEditing then ends the edit. The tests read recomputed cells right after this
        ' returns, for example RA 900 once a balance of 100 is typed.
        spd.ActiveSheet.SetActiveCell(row, col)
        spd.EditMode = True
        spd.EditingControl.Text = text
        spd.StopCellEditing()
    End Sub

    ''' <summary>An air-conditioning system of the work file .KEI, written as frmMInpKeito writes it.</summary>
    Friend Shared Function PutSystem(ByVal recNo As Short, ByVal syukei As Integer, ByVal kigou As String, ByVal rooms As Short) As Short
        ' k starts as Nothing with DiscrimNo -1. Whatever WriteKeitouInf leaves in k.DiscrimNo is
        ' returned and becomes the number PutRoom links rooms by; 0 stands for no system.
        Dim k As typAck.KeitouInformRec = Nothing
        k.DiscrimNo = -1
        k.RecNo = recNo
        ' Syukei decides which screens take the system: 20001 and 30001 are listed for air balance
        ' in these tests, while 10001 is refused in AirBalance_OffersOnlyUnitAndPackageSystems.
        k.Syukei = syukei
        k.Kigou = kigou
        k.Meisyou = "System " & kigou
        k.RoomNum = rooms
        Assert.Equal(0S, KeitouSub.WriteKeitouInf(k))
        Return k.DiscrimNo
    End Function

    ''' <summary>
    ''' Writes through FILROM.PutROM, the program's own writer. Cond 0 with a system number gives a
    ''' room of that system, while cond 2 with discrimNo 0 gives the ventilation-only room of no
    ''' system that cmdAddKanki offers.
    ''' </summary>
    Private Shared Sub PutRoom(ByVal recNo As Short, ByVal kigou As String, ByVal cond As Short, ByVal discrimNo As Short, ByVal sa As Integer, ByVal oa As Integer)
        Dim rec As typAcr.RoomConditionRec = Nothing
        ' Initialize runs before any field is set, and so before ACV(0) is indexed.
        rec.Initialize()
        rec.Cond = cond
        rec.ROOM.Kai = "1"
        rec.ROOM.Kigou = kigou
        rec.ROOM.Meisyou = "Room " & kigou
        rec.ROOM.MENSEKI = 50
        rec.ROOM.Youseki = 150
        rec.ACV(0).Qr = sa
        rec.ACN.OA = oa
        rec.ACN.OAn = oa
        ' The system number is written into both ACN and VRM; the add-room test later reads
        ' VRM.DiscrimNo to see whether a room was given to the system.
        rec.ACN.DiscrimNo = discrimNo
        rec.VRM.DiscrimNo = discrimNo
        Assert.Equal(0S, FILROM.PutROM(recNo, rec))
    End Sub

    ''' <summary>Reads a room record of the document's work file .ROM.</summary>
    Private Shared Function GetRoom(ByVal recNo As Short, Optional ByVal workFile As String = Nothing) As typAcr.RoomConditionRec
        ' The record is read with the program's record length RoomConditionRecLength and shared
        ' read access, so it can be read while the program is using the same file. Finally closes
        ' the file number even when FileGet fails.
        Dim rec As typAcr.RoomConditionRec = Nothing
        rec.Initialize()
        Dim fn = FreeFile()
        ' With workFile omitted, the path follows GBL_WorkingDirectory, which during エアバランス設定 is
        ' GBL_TMPD & "tmp", so the copy tmp.ROM is read. Passing the path saved before the screen
        ' opened reads the document's own file.
        FileOpen(fn, If(workFile, gblAce.GBL_WorkingDirectory) & ".ROM", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, typAcr.RoomConditionRecLength)
        Try
            FileGet(fn, rec, recNo)
        Finally
            FileClose(fn)
        End Try
        Return rec
    End Function

    ''' <summary>A unit system AC-1 (room 101: SA 1000, OA 200) and a ventilation-only room 102 of no system.</summary>
    Private Shared Function UnitSystemWithTwoRooms() As Short
        ' Room 101 (cond 0) belongs to the new system, while room 102 (cond 2, system 0) does not.
        ' So only 101 is listed at first, and 102 is the one candidate to add.
        NewDocument()
        Dim no = PutSystem(1, 20001, "AC-1", 1)
        PutRoom(1, "101", 0, no, 1000, 200)
        PutRoom(2, "102", 2, 0, 0, 0)
        Return no
    End Function

    ''' <summary>エアバランス設定 as far as its room screen: menu, system list, 所属室設定.</summary>
    Private Shared Function OpenAirBalance() As frmASelRoom
        ' _mnuEditAB_0 opens the system list in air-balance setting mode, which GBL_CHAINFLAG 300
        ' marks; the print menu in AirBalancePrintTests gives 350 instead.
        ProgramFixture.Forms.frmACE._mnuEditAB_0.PerformClick()
        Dim keito = ProgramFixture.Forms.frmMSelKeito
        Assert.Equal(300S, gblAce.GBL_CHAINFLAG)
        ' The first row, the only system here, is selected before 所属室設定 so the room screen opens
        ' for it.
        keito.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
        Click(keito.cmdSYOZOKU)
        Return ProgramFixture.Forms.frmASelRoom
    End Function

    ''' <summary>
    ''' The tests call this in Finally, so a failed assertion still leaves the system list closed
    ''' for the next test.
    ''' </summary>
    Private Shared Sub CloseSystemList()
        Click(ProgramFixture.Forms.frmMSelKeito.cmdCLOSE)
    End Sub

    <Fact>
    Public Sub AirBalance_ListsTheSystemsRooms_AndOKWritesTheEditedOutdoorAir()
        ProgramFixture.Run(Sub()
                               UnitSystemWithTwoRooms()
                               ' This is saved before the room screen opens, because opening it
                               ' switches GBL_WorkingDirectory to the copy, as the next assertion
                               ' shows.
                               Dim workFile = gblAce.GBL_WorkingDirectory
                               Dim a = OpenAirBalance()
                               Try
                                   ' the edits go to copies in WORK until OK
                                   Assert.Equal(gblAce.GBL_TMPD & "tmp", gblAce.GBL_WorkingDirectory)
                                   ' There is one row only, since room 102 has no system and is
                                   ' not listed.
                                   Assert.Equal(1, a.spdARoom_Sheet1.RowCount)
                                   Assert.Equal("101", Trim(a.spdARoom_Sheet1.Cells(0, 1).Text))
                                   Assert.Equal(200, CInt(a.spdARoom_Sheet1.Cells(0, 4).Text))
                                   Assert.Equal(1000, CInt(a.spdARoom_Sheet1.Cells(0, 5).Text))
                                   ' 1000 is SA 1000 with no SA2, EA or balance yet.
                                   Assert.Equal(1000, CInt(a.spdARoom_Sheet1.Cells(0, 6).Text))    ' RA = SA + SA2 - EA - balance

                                   TypeInto(a.spdARoom, 0, 4, "300")
                                   TypeInto(a.spdARoom, 0, 9, "100")
                                   ' After OA 300 and balance 100 are typed: OA total 300, RA 1000
                                   ' - 100 = 900, and surplus 300 - 100 = 200.
                                   Assert.Equal(300, CInt(a.spdTotal_Sheet1.Cells(0, 3).Text))     ' OA total
                                   Assert.Equal(900, CInt(a.spdARoom_Sheet1.Cells(0, 6).Text))     ' RA less the balance
                                   Assert.Equal(200, CInt(a.spdTotal_Sheet1.Cells(1, 8).Text))     ' OA total - balance total
                                   ' This reads the document's own file, which still has 200 while
                                   ' the copy holds the edit.
                                   Assert.Equal(200, GetRoom(1, workFile).ACN.OA)                  ' not yet in the document

                                   Click(a.cmdOK)
                               Finally
                                   CloseSystemList()
                               End Try
                               ' After OK and closing, the working directory points at the
                               ' document again, the edited values are in its .ROM, and the copy
                               ' tmp.ROM is gone.
                               Assert.Equal(workFile, gblAce.GBL_WorkingDirectory)
                               Dim room = GetRoom(1)
                               Assert.Equal(300, room.ACN.OA)
                               Assert.Equal(100, room.VRM.Balance)
                               Assert.False(IO.File.Exists(gblAce.GBL_TMPD & "tmp.ROM"))
                           End Sub)
    End Sub

    <Fact>
    Public Sub AirBalance_AddsAVentilationRoom_ButCancelLeavesTheDocumentAsItWas()
        ProgramFixture.Run(Sub()
                               Dim no = UnitSystemWithTwoRooms()
                               Dim workFile = gblAce.GBL_WorkingDirectory
                               Dim a = OpenAirBalance()
                               Try
                                   ' offered is filled inside the handler, which reads the
                                   ' candidate count from frmASelKankiRoom and accepts with OK
                                   ' before the form closes.
                                   Dim offered = 0
                                   ProgramFixture.WhenShown(Function(f)
                                                                If Not TypeOf f Is frmASelKankiRoom Then Return False
                                                                Dim k = DirectCast(f, frmASelKankiRoom)
                                                                offered = k.spdKSelRoom_Sheet1.RowCount
                                                                k.cmdOK.PerformClick()
                                                                Return True
                                                            End Function)
                                   ' Click is used rather than PerformClick because frmASelRoom is
                                   ' an MDI child of the hidden frmACE.
                                   Click(a.cmdAddKanki)
                                   Assert.Equal(1, offered)    ' only the ventilation-only room of no system
                                   Assert.Equal(2, a.spdARoom_Sheet1.RowCount)
                                   Assert.Equal("102", Trim(a.spdARoom_Sheet1.Cells(1, 1).Text))
                                   ' the added room is given to the system, in the copy only
                                   Assert.Equal(no, GetRoom(2).VRM.DiscrimNo)
                                   Assert.Equal(0S, GetRoom(2, workFile).VRM.DiscrimNo)
                                   Click(a.cmdCANCEL)
                               Finally
                                   ' ClearAnswers drops any handler still waiting, so it cannot
                                   ' answer a form in a later test.
                                   ProgramFixture.ClearAnswers()
                                   CloseSystemList()
                               End Try
                               ' After Cancel, the document's file keeps room 102 with no system.
                               Assert.Equal(0S, GetRoom(2).VRM.DiscrimNo)
                           End Sub)
    End Sub

    <Fact>
    Public Sub AirBalance_AddedVentilationRoom_ItsOutdoorAirGoesIntoTheSurplus()
        ProgramFixture.Run(Sub()
                               NewDocument()
                               Dim no = PutSystem(1, 20001, "AC-1", 1)
                               PutRoom(1, "101", 0, no, 1000, 200)
                               ' Room 102 now has OA 100 but no system, so before it is added the
                               ' surplus is 200 (OA 200 - balance 0).
                               PutRoom(2, "102", 2, 0, 0, 100)
                               Dim a = OpenAirBalance()
                               Try
                                   Assert.Equal(200, CInt(a.spdTotal_Sheet1.Cells(1, 8).Text))     ' OA total - balance total
                                   ProgramFixture.WhenShown(Function(f)
                                                                If Not TypeOf f Is frmASelKankiRoom Then Return False
                                                                DirectCast(f, frmASelKankiRoom).cmdOK.PerformClick()
                                                                Return True
                                                            End Function)
                                   Click(a.cmdAddKanki)
                                   Assert.Equal(2, a.spdARoom_Sheet1.RowCount)
                                   ' After adding, the OA total is 200 + 100 = 300, and with no
                                   ' balance the surplus is 300 too.
                                   Assert.Equal(300, CInt(a.spdTotal_Sheet1.Cells(0, 3).Text))     ' OA total
                                   Assert.Equal(300, CInt(a.spdTotal_Sheet1.Cells(1, 8).Text))     ' the added room's 100 counts too
                                   Click(a.cmdCANCEL)
                               Finally
                                   ProgramFixture.ClearAnswers()
                                   CloseSystemList()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub AirBalance_OffersOnlyUnitAndPackageSystems()
        ProgramFixture.Run(Sub()
                               NewDocument()
                               ' Syukei 10001 gives a system the air-balance menu does not accept,
                               ' so the menu shows a message instead of the system list.
                               Dim no = PutSystem(1, 10001, "FCU-1", 1)
                               PutRoom(1, "101", 0, no, 1000, 200)
                               ' Messages seen before the click are skipped, so only the text
                               ' shown by this click is searched.
                               Dim seen = ProgramFixture.Messages.Count
                               ' The answer is registered before the click, because the message
                               ' box appears during PerformClick and would otherwise hold it.
                               AnswerOK()
                               Try
                                   ProgramFixture.Forms.frmACE._mnuEditAB_0.PerformClick()
                               Finally
                                   ProgramFixture.ClearAnswers()
                               End Try
                               Assert.Contains(ProgramFixture.Messages.Skip(seen), Function(m) m.Contains("空調機器系統が無いのでエアバランスの設定ができません"))
                               Assert.False(ProgramFixture.Forms.frmMSelKeito.Visible)
                               Assert.False(ProgramFixture.Forms.frmASelRoom.Visible)
                           End Sub)
    End Sub

    <Fact>
    Public Sub SignificantDigits_OKStoresTheChosenDigitsInROUNDDAT()
        ProgramFixture.Run(Sub()
                               ' ROUND.DAT under GBL_SYSB, with backslashes turned to slashes for
                               ' the Mono file system, is saved as bytes and written back in
                               ' Finally. GBL_RoundMan(1) to (3) are kept as clones and restored
                               ' the same way; index 0 of before is not used.
                               Dim saved = IO.File.ReadAllBytes(gblAce.GBL_SYSB.Replace("\", "/") & "ROUND.DAT")
                               Dim before(3) As typRound.RoundManage
                               For i = 1 To 3 : before(i) = typRound.GBL_RoundMan(i).Clone : Next
                               Try
                                   ' RCond(1) of GBL_RoundMan(3) set to 100 shows as 百の位 in row 2,
                                   ' column 1 of frmPlace. So row r of the grid holds
                                   ' GBL_RoundMan(r + 1), and column c holds its RCond(c).
                                   typRound.GBL_RoundMan(3).RCond(1) = 100
                                   Dim shown = ""
                                   ProgramFixture.WhenShown(Function(f)
                                                                If Not TypeOf f Is frmPlace Then Return False
                                                                Dim p = DirectCast(f, frmPlace)
                                                                shown = p.spdRoundCond_Sheet1.Cells(2, 1).Text
                                                                ' ユニット形空調機の各室決定風量: 有効数字 ３桁
                                                                setSPDCellComboIndex(p.spdRoundCond_Sheet1.Cells(1, 0), 1)
                                                                p.cmdOK.PerformClick()
                                                                Return True
                                                            End Function)
                                   ProgramFixture.Forms.frmACE._mnuOption1_0.PerformClick()
                                   Assert.Equal("百の位", shown)
                                   ' Combo index 1 in row 1, column 0 became RCond(0) = 3 of
                                   ' GBL_RoundMan(2), while RCond(1) of GBL_RoundMan(3) kept 100
                                   ' through OK.
                                   Assert.Equal(3S, typRound.GBL_RoundMan(2).RCond(0))
                                   Assert.Equal(100S, typRound.GBL_RoundMan(3).RCond(1))
                                   ' Reloading from ROUND.DAT and still finding 3 shows that OK
                                   ' wrote the file, not only the array.
                                   FILROUNDDAT.GetRoundDAT()
                                   Assert.Equal(3S, typRound.GBL_RoundMan(2).RCond(0))
                               Finally
                                   ProgramFixture.ClearAnswers()
                                   IO.File.WriteAllBytes(gblAce.GBL_SYSB.Replace("\", "/") & "ROUND.DAT", saved)
                                   For i = 1 To 3 : typRound.GBL_RoundMan(i) = before(i) : Next
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub CombustionAppliances_SaveWritesTheList_AndDeleteMovesTheRestUp()
        ProgramFixture.Run(Sub()
                               ' The master list NENKIGU.ACE is saved as bytes and written back in
                               ' Finally, since the test changes it.
                               Dim master = gblAce.GBL_SYSB.Replace("\", "/") & "NENKIGU.ACE"
                               Dim saved = IO.File.ReadAllBytes(master)
                               Try
                                   Dim first = ""
                                   ' Three handlers are registered before the menu click: this one
                                   ' edits the list, AnswerOK takes the next message box, and the
                                   ' last saves and cancels.
                                   ProgramFixture.WhenShown(Function(f)
                                                                If Not TypeOf f Is frmKSelNenKigu Then Return False
                                                                Dim k = DirectCast(f, frmKSelNenKigu)
                                                                first = k.spdNenKigu_Sheet1.Cells(0, 0).Text
                                                                TypeInto(k.spdNenKigu, 5, 0, "Stove")
                                                                k.spdNenKigu_Sheet1.SetActiveCell(0, 0)
                                                                k.spdNenKigu_Sheet1.ClearSelection()
                                                                k.spdNenKigu_Sheet1.AddSelection(0, 0, 1, 1)
                                                                ' The delete click is posted with BeginInvoke, so it
                                                                ' runs after this handler has returned, not inside
                                                                ' it.
                                                                k.BeginInvoke(Sub() k.cmdDelete.PerformClick())
                                                                Return True
                                                            End Function)
                                   AnswerOK()
                                   ProgramFixture.WhenShown(Function(f)
                                                                If Not TypeOf f Is frmKSelNenKigu Then Return False
                                                                Dim k = DirectCast(f, frmKSelNenKigu)
                                                                k.cmdSAVE.PerformClick()
                                                                k.cmdCANCEL.PerformClick()
                                                                Return True
                                                            End Function)
                                   ProgramFixture.Forms.frmACE._mnuOption1_1.PerformClick()
                                   Assert.Equal("Gas range", first)
                                   Dim lines = IO.File.ReadAllLines(master)
                                   ' There are 20 lines. Deleting row 0 moved every row up one, so
                                   ' the first line is the former second entry "Gas oven", the
                                   ' Stove typed into row 5 is at index 4, and index 5 is empty.
                                   Assert.Equal(20, lines.Length)
                                   Assert.Equal("Gas oven", lines(0))
                                   Assert.Equal("Stove", lines(4))
                                   Assert.Equal("", lines(5))
                               Finally
                                   ProgramFixture.ClearAnswers()
                                   IO.File.WriteAllBytes(master, saved)
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub Psychrometrics_ComputesFromDryBulbAndHumidity_AndClampsTheInput()
        ProgramFixture.Run(Sub()
                               Dim r As New Dictionary(Of String, String)
                               ProgramFixture.WhenShown(Function(f)
                                                            If Not TypeOf f Is frmCalcSenzu Then Return False
                                                            Dim c = DirectCast(f, frmCalcSenzu)
                                                            ' Dry bulb 26 goes into column 0 and relative
                                                            ' humidity 50 into column 1. The results are read
                                                            ' inside the handler because the form is closed
                                                            ' before it returns.
                                                            TypeInto(c.vaSpread1, 0, 0, "26")
                                                            TypeInto(c.vaSpread1, 0, 1, "50")
                                                            r("x") = c.vaSpread1_Sheet1.Cells(0, 2).Text
                                                            r("wb") = c.vaSpread2_Sheet1.Cells(0, 0).Text
                                                            r("h") = c.vaSpread2_Sheet1.Cells(0, 1).Text
                                                            r("dew") = c.vaSpread2_Sheet1.Cells(0, 2).Text
                                                            r("v") = c.vaSpread2_Sheet1.Cells(0, 3).Text
                                                            ' 60 typed as dry bulb reads back as 50, so the
                                                            ' screen clamps the input to 50.
                                                            TypeInto(c.vaSpread1, 0, 0, "60")
                                                            r("db") = c.vaSpread1_Sheet1.Cells(0, 0).Text
                                                            c.cmdCLOSE.PerformClick()
                                                            Return True
                                                        End Function)
                               ProgramFixture.Forms.frmACE._mnuOption1_2.PerformClick()
                               ' 26 ℃, 50 %: x 0.0105 kg/kg(DA), wet bulb 18.7 ℃, h 52.9 kJ/kg(DA), dew point 14.8 ℃, v 0.861 m3/kg
                               Assert.InRange(CDbl(r("x")), 0.0103, 0.0107)
                               ' The ranges allow about ±0.2 ℃ for the temperatures, ±0.4 kJ/kg
                               ' for h, ±0.0002 for x and ±0.003 for v around the values above.
                               Assert.InRange(CDbl(r("wb")), 18.5, 18.9)
                               Assert.InRange(CDbl(r("h")), 52.5, 53.3)
                               Assert.InRange(CDbl(r("dew")), 14.6, 15.0)
                               Assert.InRange(CDbl(r("v")), 0.858, 0.864)
                               Assert.Equal(50.0, CDbl(r("db")))
                           End Sub)
    End Sub

    <Fact>
    Public Sub Help_VersionShowsTheTrial_SupportShowsTheHomePage()
        ProgramFixture.Run(Sub()
                               Dim r As New Dictionary(Of String, String)
                               ' Both handlers are registered before their menu clicks, since the
                               ' version and support forms appear during PerformClick.
                               ProgramFixture.WhenShown(Function(f)
                                                            If Not TypeOf f Is frmAceVer Then Return False
                                                            Dim v = DirectCast(f, frmAceVer)
                                                            r("product") = v.lblProduct.Text
                                                            r("serial") = v.lblSerialNo.Text
                                                            r("limit") = v.lblUsedDate.Text
                                                            v.cmdOK.PerformClick()
                                                            Return True
                                                        End Function)
                               ProgramFixture.Forms.frmACE.mnuHelpVersion.PerformClick()
                               ProgramFixture.WhenShown(Function(f)
                                                            If Not TypeOf f Is frmSUPPORT Then Return False
                                                            Dim s = DirectCast(f, frmSUPPORT)
                                                            r("support") = s.txtSupport.Text
                                                            s.cmdEND.PerformClick()
                                                            Return True
                                                        End Function)
                               ProgramFixture.Forms.frmACE.mnuHelpSupport.PerformClick()
                               ' The trial shows 体験版 in lblUsedDate and no serial number, and the
                               ' product name matches the test assembly's ProductName.
                               Assert.Equal(My.Application.Info.ProductName, r("product"))
                               Assert.Equal("体験版", r("limit"))
                               Assert.Equal("", r("serial"))
                               Assert.Contains("https://www.vendor.example/apac/", r("support"))
                           End Sub)
    End Sub

    <Fact>
    Public Sub Help_HomePageWithNoDesktopOpener_ShowsTheErrorAndTheProgramGoesOn()
        ' With an opener (xdg-open...) a browser would start: this test is for a machine with none.
        Dim paths = Environment.GetEnvironmentVariable("PATH").Split(":"c)
        ' The test returns at once, and so passes, when xdg-open, gnome-open or kfmclient is in
        ' any PATH directory; PATH is split on ':' as on Unix.
        If paths.Any(Function(d) {"xdg-open", "gnome-open", "kfmclient"}.Any(Function(n) IO.File.Exists(IO.Path.Combine(d, n)))) Then Return
        ProgramFixture.Run(Sub()
                               Dim seen = ProgramFixture.Messages.Count
                               AnswerOK()
                               Try
                                   ProgramFixture.Forms.frmACE.mnuHelpPage.PerformClick()
                               Finally
                                   ProgramFixture.ClearAnswers()
                               End Try
                               ' Only the messages after seen are searched, for the error text
                               ' that begins エラー番号は, and the main form must still be undisposed
                               ' afterwards.
                               Assert.Contains(ProgramFixture.Messages.Skip(seen), Function(m) m.StartsWith("エラー番号は"))
                               Assert.False(ProgramFixture.Forms.frmACE.IsDisposed)
                           End Sub)
    End Sub

    <Fact>
    Public Sub Trial_NewDocumentCannotBeSavedNorPrinted()
        ProgramFixture.Run(Sub()
                               NewDocument()
                               Dim main = ProgramFixture.Forms.frmACE
                               ' With the trial flag set, a new document can still be edited.
                               ' Overwrite, save-as, the toolbar _SAVE, mnuFileFromMech and
                               ' printing are disabled, and the title carries the trial mark.
                               Assert.True(GBLProtectWrapper.trial)
                               Assert.True(main.mnuEdit1.Enabled)
                               Assert.False(main.mnuFileOverWrite.Enabled)
                               Assert.False(main.mnuFileChangeSave.Enabled)
                               Assert.False(main.Toolbar1.Items("_SAVE").Enabled)
                               Assert.False(main.mnuFileFromMech.Enabled)
                               Assert.False(main.mnuFilePrinter.Enabled)
                               Assert.Contains(" 【体験版】", main.Text)
                           End Sub)
    End Sub

End Class
