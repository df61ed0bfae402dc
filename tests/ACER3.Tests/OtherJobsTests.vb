''' <summary>
''' エアバランス設定と印刷, the options (有効桁, 燃焼器具, 湿り空気線図), the help menu and the trial limits.
''' </summary>
<Collection("Program")>
Public Class OtherJobsTests

    ''' <summary>A new document with the main menu shown, as ﾌｧｲﾙ＋新規作成 leaves it (without its 物件データ dialog).</summary>
    Private Shared Sub NewDocument()
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        Dim main = ProgramFixture.Forms.frmACE
        For Each name In {"Enabled_OPEN", "MainMenu_Show"}
            main.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(main, Nothing)
        Next
    End Sub

    ''' <summary>Clicks a button as the user does. The fixture keeps frmACE hidden, so the screens that are
    ''' its MDI children count as hidden too and PerformClick would not click their buttons.</summary>
    Private Shared Sub Click(ByVal b As ButtonBase)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>Answers the next message box that has only an OK button (Mono gives that button no DialogResult,
    ''' so ProgramFixture.AnswerMessage does not find it).</summary>
    Private Shared Sub AnswerOK()
        ProgramFixture.WhenShown(Function(f)
                                     If Not f.GetType().Name.Contains("MessageBox") Then Return False
                                     Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                     ProgramFixture.Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                                     ProgramFixture.AllControls(f).OfType(Of Button)().First().PerformClick()
                                     Return True
                                 End Function)
    End Sub

    ''' <summary>Types a value into a grid cell as the user does (the cell's Change event follows).</summary>
    Private Shared Sub TypeInto(ByVal spd As FarPoint.Win.Spread.FpSpread, ByVal row As Integer, ByVal col As Integer, ByVal text As String)
        spd.ActiveSheet.SetActiveCell(row, col)
        spd.EditMode = True
        spd.EditingControl.Text = text
        spd.StopCellEditing()
    End Sub

    ''' <summary>An air-conditioning system of the work file .KEI, written as frmMInpKeito writes it.</summary>
    Private Shared Function PutSystem(ByVal recNo As Short, ByVal syukei As Integer, ByVal kigou As String, ByVal rooms As Short) As Short
        Dim k As typAck.KeitouInformRec = Nothing
        k.DiscrimNo = -1
        k.RecNo = recNo
        k.Syukei = syukei
        k.Kigou = kigou
        k.Meisyou = "System " & kigou
        k.RoomNum = rooms
        Assert.Equal(0S, KeitouSub.WriteKeitouInf(k))
        Return k.DiscrimNo
    End Function

    Private Shared Sub PutRoom(ByVal recNo As Short, ByVal kigou As String, ByVal cond As Short, ByVal discrimNo As Short, ByVal sa As Integer, ByVal oa As Integer)
        Dim rec As typAcr.RoomConditionRec = Nothing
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
        rec.ACN.DiscrimNo = discrimNo
        rec.VRM.DiscrimNo = discrimNo
        Assert.Equal(0S, FILROM.PutROM(recNo, rec))
    End Sub

    ''' <summary>Reads a room record of the document's work file .ROM.</summary>
    Private Shared Function GetRoom(ByVal recNo As Short, Optional ByVal workFile As String = Nothing) As typAcr.RoomConditionRec
        Dim rec As typAcr.RoomConditionRec = Nothing
        rec.Initialize()
        Dim fn = FreeFile()
        FileOpen(fn, If(workFile, gblAce.GBL_WorkingDirectory) & ".ROM", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, 251)
        Try
            FileGet(fn, rec, recNo)
        Finally
            FileClose(fn)
        End Try
        Return rec
    End Function

    ''' <summary>A unit system AC-1 (room 101: SA 1000, OA 200) and a ventilation-only room 102 of no system.</summary>
    Private Shared Function UnitSystemWithTwoRooms() As Short
        NewDocument()
        Dim no = PutSystem(1, 20001, "AC-1", 1)
        PutRoom(1, "101", 0, no, 1000, 200)
        PutRoom(2, "102", 2, 0, 0, 0)
        Return no
    End Function

    ''' <summary>エアバランス設定 as far as its room screen: menu, system list, 所属室設定.</summary>
    Private Shared Function OpenAirBalance() As frmASelRoom
        ProgramFixture.Forms.frmACE._mnuEditAB_0.PerformClick()
        Dim keito = ProgramFixture.Forms.frmMSelKeito
        Assert.Equal(300S, gblAce.GBL_CHAINFLAG)
        keito.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
        Click(keito.cmdSYOZOKU)
        Return ProgramFixture.Forms.frmASelRoom
    End Function

    Private Shared Sub CloseSystemList()
        Click(ProgramFixture.Forms.frmMSelKeito.cmdCLOSE)
    End Sub

    <Fact>
    Public Sub AirBalance_ListsTheSystemsRooms_AndOKWritesTheEditedOutdoorAir()
        ProgramFixture.Run(Sub()
                               UnitSystemWithTwoRooms()
                               Dim workFile = gblAce.GBL_WorkingDirectory
                               Dim a = OpenAirBalance()
                               Try
                                   ' the edits go to copies in WORK until OK
                                   Assert.Equal(gblAce.GBL_TMPD & "tmp", gblAce.GBL_WorkingDirectory)
                                   Assert.Equal(1, a.spdARoom_Sheet1.RowCount)
                                   Assert.Equal("101", Trim(a.spdARoom_Sheet1.Cells(0, 1).Text))
                                   Assert.Equal(200, CInt(a.spdARoom_Sheet1.Cells(0, 4).Text))
                                   Assert.Equal(1000, CInt(a.spdARoom_Sheet1.Cells(0, 5).Text))
                                   Assert.Equal(1000, CInt(a.spdARoom_Sheet1.Cells(0, 6).Text))    ' RA = SA + SA2 - EA - balance

                                   TypeInto(a.spdARoom, 0, 4, "300")
                                   TypeInto(a.spdARoom, 0, 9, "100")
                                   Assert.Equal(300, CInt(a.spdTotal_Sheet1.Cells(0, 3).Text))     ' OA total
                                   Assert.Equal(900, CInt(a.spdARoom_Sheet1.Cells(0, 6).Text))     ' RA less the balance
                                   Assert.Equal(200, CInt(a.spdTotal_Sheet1.Cells(1, 8).Text))     ' OA total - balance total
                                   Assert.Equal(200, GetRoom(1, workFile).ACN.OA)                  ' not yet in the document

                                   Click(a.cmdOK)
                               Finally
                                   CloseSystemList()
                               End Try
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
                                   Dim offered = 0
                                   ProgramFixture.WhenShown(Function(f)
                                                                If Not TypeOf f Is frmASelKankiRoom Then Return False
                                                                Dim k = DirectCast(f, frmASelKankiRoom)
                                                                offered = k.spdKSelRoom_Sheet1.RowCount
                                                                k.cmdOK.PerformClick()
                                                                Return True
                                                            End Function)
                                   Click(a.cmdAddKanki)
                                   Assert.Equal(1, offered)    ' only the ventilation-only room of no system
                                   Assert.Equal(2, a.spdARoom_Sheet1.RowCount)
                                   Assert.Equal("102", Trim(a.spdARoom_Sheet1.Cells(1, 1).Text))
                                   ' the added room is given to the system, in the copy only
                                   Assert.Equal(no, GetRoom(2).VRM.DiscrimNo)
                                   Assert.Equal(0S, GetRoom(2, workFile).VRM.DiscrimNo)
                                   Click(a.cmdCANCEL)
                               Finally
                                   ProgramFixture.ClearAnswers()
                                   CloseSystemList()
                               End Try
                               Assert.Equal(0S, GetRoom(2).VRM.DiscrimNo)
                           End Sub)
    End Sub

    <Fact>
    Public Sub AirBalance_OffersOnlyUnitAndPackageSystems()
        ProgramFixture.Run(Sub()
                               NewDocument()
                               Dim no = PutSystem(1, 10001, "FCU-1", 1)
                               PutRoom(1, "101", 0, no, 1000, 200)
                               ProgramFixture.Messages.Clear()
                               AnswerOK()
                               Try
                                   ProgramFixture.Forms.frmACE._mnuEditAB_0.PerformClick()
                               Finally
                                   ProgramFixture.ClearAnswers()
                               End Try
                               Assert.Contains(ProgramFixture.Messages, Function(m) m.Contains("空調機器系統が無いのでエアバランスの設定ができません"))
                               Assert.False(ProgramFixture.Forms.frmMSelKeito.Visible)
                               Assert.False(ProgramFixture.Forms.frmASelRoom.Visible)
                           End Sub)
    End Sub

End Class
