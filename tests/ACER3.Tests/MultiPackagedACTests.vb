Imports FarPoint.Win.Spread

''' <summary>
''' Multi-unit packaged air conditioners (マルチパッケージ形, EHP, kind 30305, with 外調機併用 →
''' 外気処理ユニット(室別)). The room is put into the system through 室の選択 (frmMInpRoom); its
''' 詳細設定 opens the indoor unit (frmMACPMIn, row 内部) and the fresh-air unit (frmMACPMGU, row 外気),
''' chosen from MASTER\ACPSELMT.ACE; 屋外機の算定 on frmMSelRoom then sizes the outdoor unit (frmMACPMOut)
''' from the indoor units and writes it. Catalogue: MI-01..13 indoor (MI-05 9.0 kW), MC-01..03
''' fresh-air, MO-01..10 outdoor (MO-01 14 kW .. MO-10 100 kW).
''' </summary>
<Collection("Program")>
Public Class MultiPackagedACTests

    Private Shared Sub Click(target As Object)
        ProgramFixture.Click(target)
    End Sub

    ''' <summary>Runs the action once the form is shown, from the program's own wait loop (frmMInpRoom
    ''' pumps messages while it is open); an exception is kept for the test.</summary>
    Private Shared Sub WhenVisible(form As Form, action As Action, failures As List(Of Exception))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If Not form.Visible Then Return
                               t.Stop()
                               t.Dispose()
                               Try
                                   action()
                               Catch ex As Exception
                                   failures.Add(ex)
                                   For Each frm As Form In {ProgramFixture.Forms.frmMACPMIn, ProgramFixture.Forms.frmMACPMGU}
                                       If frm.Visible Then Click(frm.Controls.Find("cmdCANCEL", True).First())
                                   Next
                                   If ProgramFixture.Forms.frmMInpRoom.Visible Then Click(ProgramFixture.Forms.frmMInpRoom.cmdCANCEL)
                               End Try
                           End Sub
        t.Start()
    End Sub

    Private Shared Function RowText(sheet As SheetView, r As Integer) As String
        Return String.Join("|", Enumerable.Range(0, sheet.ColumnCount).Select(Function(c) sheet.Cells(r, c).Text.Trim()))
    End Function

    ''' <summary>A new document with one room (1F 101, 100 m2, 26 °C / 22 °C, 10 people at 25 m3/h of
    ''' outdoor air), its loads typed in 各室負荷入力 (cooling SH 9..16時 = 5000..7000 W, LH 1000 W, heating
    ''' 4000 W); then 空調機器算定 > 新規作成 of an EHP multi system with a fresh-air unit per room, and
    ''' 所属室設定: frmMSelRoom is open with the room selected.</summary>
    Private Shared Sub OpenRoomsOfMultiSystem(sensible14 As Integer)
        Dim f = ProgramFixture.Forms
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        Click(f.frmACE.cmdFuka)
        Dim spd = f.frmEditRoom.spdEditRoom
        For Each cv In {(RoomFukaInp.cl_FInp_Col_Kai, "1"), (RoomFukaInp.cl_FInp_Col_Kigou, "101"),
                        (RoomFukaInp.cl_FInp_Col_Meisyou, "ROOM1"), (RoomFukaInp.cl_FInp_Col_Menseki, "100"),
                        (RoomFukaInp.cl_FInp_Col_Takasa, "3"), (RoomFukaInp.cl_FInp_Col_RSDB, "26"),
                        (RoomFukaInp.cl_FInp_Col_RSx, "0.0105"), (RoomFukaInp.cl_FInp_Col_RWDB, "22"),
                        (RoomFukaInp.cl_FInp_Col_RWx, "0.0065"), (RoomFukaInp.cl_FInp_Col_NHito, "10"),
                        (RoomFukaInp.cl_FInp_Col_Gaiki, "25")}
            EquipTests.TypeCell(spd, 0, cv.Item1, cv.Item2)
        Next
        Dim loads = {5000, 6000, sensible14, 6500, 1000, 1000, 1000, 1000, 4000, 500}
        For i = 0 To loads.Length - 1
            EquipTests.TypeCell(spd, 0, RoomFukaInp.cl_FInp_Col_qcSH9_0 + i, CStr(loads(i)))
        Next
        Click(f.frmEditRoom.cmdOK)

        f.frmACE._mnuEditAC_0.PerformClick()
        Click(f.frmMSelKeito.cmdNEW)
        f.frmMInpKeito.txtKeitouKigou.Text = "M1"
        f.frmMInpKeito.txtKeitouMeisyou.Text = "MULTI"
        f.frmMInpKeito.optKind(11).Checked = True          ' ＥＨＰ（マルチパッケージ形）
        f.frmMInpKeito._chkHeiyo_1.Checked = True           ' 外調機併用
        f.frmMInpKeito.optGHPGUnit_2.Checked = True         ' 外気処理ユニット(室別)
        Click(f.frmMInpKeito.cmdOK)
        Assert.Equal(30305, gblAce.GBL_KEITOU.Syukei)
        f.frmMSelKeito.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
        Click(f.frmMSelKeito.cmdSYOZOKU)
        Assert.True(f.frmMSelRoom.Visible)
        f.frmMSelRoom.spdMRoom_Sheet1.SetActiveCell(0, 0)
        f.frmMSelRoom.spdMRoom_Sheet1.AddSelection(0, 0, 1, 1)
    End Sub

    ''' <summary>室の選択: inRoom acts on the open frmMInpRoom (it must end it with OK or キャンセル).</summary>
    Private Shared Sub InputRoom(inRoom As Action)
        Dim failures As New List(Of Exception)
        WhenVisible(ProgramFixture.Forms.frmMInpRoom, inRoom, failures)
        Click(ProgramFixture.Forms.frmMSelRoom.cmdInpRoom)
        If failures.Count > 0 Then Throw New Exception(failures(0).Message, failures(0))
    End Sub

    ''' <summary>詳細設定 of a row of the unit grid (空調機器詳細表示); onScreen acts on the unit screen that
    ''' opens and must close it (OK or ｷｬﾝｾﾙ), which shows frmMInpRoom again.</summary>
    Private Shared Sub Detail(row As Integer, screen As Form, onScreen As Action)
        Dim f = ProgramFixture.Forms
        Dim failures As New List(Of Exception)
        f.frmMInpRoom.spdACPMDetails_Sheet1.SetActiveCell(row, 0)
        WhenVisible(screen, onScreen, failures)
        Click(f.frmMInpRoom.cmdSyousai)
        ' The unit screen runs from here on in the wait loop; wait until it has gone.
        Dim deadline = Now.AddSeconds(20)
        Do While (screen.Visible OrElse Not (f.frmMInpRoom.Visible OrElse failures.Count > 0)) AndAlso Now < deadline
            System.Windows.Forms.Application.DoEvents()
        Loop
        If screen.Visible Then failures.Add(New Exception(screen.Name & " was left open"))
        If failures.Count > 0 Then Throw New Exception(failures(0).Message, failures(0))
    End Sub

    ''' <summary>The system's unit records in W.ACP, read as the program writes them (typAcp.ACPMInformRec:
    ''' DiscrimNo first, MachineM with Kataban and CapaC before MakerRecNo, which is last).</summary>
    Private Shared Function StoredUnits() As List(Of (Kataban As String, CapaC As Integer, MakerRecNo As Short))
        Dim rec As typAcp.ACPMInformRec
        rec.Initialize()
        Dim size = Len(rec), machine = size - 2 - Len(rec.MachineM)
        Dim data = IO.File.ReadAllBytes(gblAce.GBL_WorkingDirectory & ".ACP")
        Dim units As New List(Of (Kataban As String, CapaC As Integer, MakerRecNo As Short))
        For r = 0 To data.Length \ size - 1
            Dim o = r * size
            If BitConverter.ToInt16(data, o) <> gblAce.GBL_KEITOU.DiscrimNo Then Continue For
            units.Add((Text.Encoding.ASCII.GetString(data, o + machine, 8).Trim(), BitConverter.ToInt32(data, o + machine + 8), BitConverter.ToInt16(data, o + size - 2)))
        Next
        Return units
    End Function

    ''' <summary>Leaves the equipment screens and gives the main menu back.</summary>
    Private Shared Sub CloseScreens()
        Dim f = ProgramFixture.Forms
        ProgramFixture.ClearAnswers()
        If f.frmMACPMOut.Visible Then Click(f.frmMACPMOut.cmdCANCEL)
        If f.frmMSelRoom.Visible Then Click(f.frmMSelRoom.cmdCLOSE)
        If f.frmMSelKeito.Visible Then Click(f.frmMSelKeito.cmdCLOSE)
        gblAce.GBL_CHAINFLAG = 0
        f.frmACE.EndChildForm()
    End Sub

    Private Shared Sub RunThenCloseScreens(action As Action)
        ProgramFixture.Run(Sub()
                               Try
                                   action()
                               Finally
                                   CloseScreens()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub IndoorAndFreshAirUnits_ThenOutdoorUnitSizedFromThem_Written()
        RunThenCloseScreens(Sub()
                Dim f = ProgramFixture.Forms
                OpenRoomsOfMultiSystem(7000)
                Assert.False(f.frmMSelRoom.cmdGoAC.Enabled)
                Assert.Equal("屋外機の算定", f.frmMSelRoom.cmdGoAC.Text)
                Dim before = ProgramFixture.Messages.Count
                Dim indoor As String = Nothing, freshAir As String = Nothing
                Dim inKataban As String = Nothing, inEntering As String = Nothing
                InputRoom(Sub()
                              Dim d = f.frmMInpRoom.spdACPMDetails_Sheet1
                              ' 内部: Hc = 1.05 × 1.05 × 8.0 kW (SH + LH at 14時) = 8.8 kW, entering air
                              ' 26 °C / 18.7 °C WB → the first indoor unit of at least 8.8 kW, MI-05.
                              Detail(4, f.frmMACPMIn, Sub()
                                                          Dim mi = f.frmMACPMIn
                                                          inEntering = mi._lblPlanDBi_0.Text.Trim() & "/" & mi._lblPlanWBi_0.Text.Trim()
                                                          mi.tabMACPM.SelectedIndex = 1      ' 設計仕様
                                                          inKataban = mi.lblKataban(0).Text.Trim()
                                                          Click(mi.cmdOK)
                                                      End Sub)
                              ' 外気: 250 m3/h of outdoor air; no airflow entered, so OK asks first.
                              Detail(9, f.frmMACPMGU, Sub()
                                                          ProgramFixture.AnswerMessage(DialogResult.OK)
                                                          Click(f.frmMACPMGU.cmdOK)
                                                      End Sub)
                              indoor = RowText(d, 4)
                              freshAir = RowText(d, 9)
                              Click(f.frmMInpRoom.cmdOK)
                          End Sub)
                Assert.Equal("26.0/18.7", inEntering)
                Assert.Equal("MI-05", inKataban)
                Assert.Equal("内部|MI-05|CK-2|0|0.05|1|8.8|9.0|5.0|9.9", indoor)
                Assert.StartsWith("外気|MC-02|", freshAir)
                Assert.Equal("空調機外気量が送風量を上回っていますが終了してよろしいですか。", EquipTests.NewMessages(before))

                ' 屋外機の算定: the outdoor unit carries the indoor units, 8.8 + 2.9 kW → MO-01 (14 kW).
                Assert.True(f.frmMSelRoom.cmdGoAC.Enabled)
                Click(f.frmMSelRoom.cmdGoAC)
                Dim mo = f.frmMACPMOut
                Assert.True(mo.Visible)
                Assert.Equal("MO-01", mo.lblKataban(0).Text.Trim())
                Assert.EndsWith("≒11.8", mo.lblPlanHc(1).Text)
                Click(mo.cmdOK)
                Assert.False(mo.Visible)

                Dim units = StoredUnits()
                Assert.Equal({"MC-02", "MI-05", "MO-01"}, units.Select(Function(u) u.Kataban).OrderBy(Function(k) k).ToArray())
                Assert.Equal(14000, units.Single(Function(u) u.Kataban = "MO-01").CapaC)
                Dim sys = PackagedACTests.StoredSystem()
                Assert.Equal(1S, sys.MultiFlag)
                Assert.Equal(1S, sys.SenteiFlag)
                ' Maker information (W.MKI, read by the print jobs) is the print's own: the sizing
                ' links none to the units and writes no record of its own.
                Assert.All(units, Sub(u) Assert.Equal(0S, u.MakerRecNo))
                Assert.False(IO.File.Exists(gblAce.GBL_WorkingDirectory & ".MKI"))
            End Sub)
    End Sub

    <Fact>
    Public Sub IndoorUnitBelowTheOutdoorUnit_OutdoorUnitTakesItsHeightDifference()
        RunThenCloseScreens(Sub()
                Dim f = ProgramFixture.Forms
                OpenRoomsOfMultiSystem(7000)
                InputRoom(Sub()
                              ' 内部: the indoor unit stands 10 m below the outdoor unit (高低差 -10), OK
                              Detail(4, f.frmMACPMIn, Sub()
                                                          Dim mi = f.frmMACPMIn
                                                          mi.txtKouteisa.Text = "-10"
                                                          GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(mi.txtKouteisa, {New KeyEventArgs(Keys.Return)})
                                                          Click(mi.cmdOK)
                                                      End Sub)
                              Detail(9, f.frmMACPMGU, Sub()
                                                          ProgramFixture.AnswerMessage(DialogResult.OK)
                                                          Click(f.frmMACPMGU.cmdOK)
                                                      End Sub)
                              Click(f.frmMInpRoom.cmdOK)
                          End Sub)
                ' 屋外機の算定: the outdoor unit takes the indoor units' height difference farthest from 0 (-10, not the 0 of 外気)
                Click(f.frmMSelRoom.cmdGoAC)
                Dim mo = f.frmMACPMOut
                Assert.True(mo.Visible)
                mo.tabMACPM.SelectedIndex = 1      ' 設計仕様
                Assert.Equal("-10.0", mo.txtKouteisa.Text.Trim())
                Click(mo.cmdCANCEL)
            End Sub)
    End Sub

    <Fact>
    Public Sub OutdoorUnit_WaitsUntilEveryUnitOfTheRoomIsConfirmed()
        RunThenCloseScreens(Sub()
                Dim f = ProgramFixture.Forms
                OpenRoomsOfMultiSystem(7000)
                ' Only the indoor unit is confirmed; the fresh-air unit of the room is not.
                InputRoom(Sub()
                              Detail(4, f.frmMACPMIn, Sub() Click(f.frmMACPMIn.cmdOK))
                              Click(f.frmMInpRoom.cmdOK)
                          End Sub)
                Dim before = ProgramFixture.Messages.Count
                ProgramFixture.AnswerMessage(DialogResult.OK)
                Click(f.frmMSelRoom.cmdGoAC)
                Assert.Contains("屋内機の設計仕様が確定していません。", EquipTests.NewMessages(before))
                Assert.False(f.frmMACPMOut.Visible)
                Assert.True(f.frmMSelRoom.Visible)

            End Sub)
    End Sub

    <Fact>
    Public Sub NoUnitLargeEnough_IndoorAsksBeforeLeaving_OutdoorShowsNoModel()
        RunThenCloseScreens(Sub()
                Dim f = ProgramFixture.Forms
                ' 95 kW sensible at 14時: indoor Hc ≈ 1.1 × 1.05 × 96 kW, above MI-13 (45 kW); outdoor
                ' above MO-10 (100 kW).
                OpenRoomsOfMultiSystem(95000)
                Dim shown As String = Nothing, kataban As String = Nothing, asked As String = Nothing, stillOpen As Boolean
                InputRoom(Sub()
                              shown = f.frmMInpRoom.spdACPMDetails_Sheet1.Cells(4, 1).Text.Trim()
                              Detail(4, f.frmMACPMIn, Sub()
                                                          Dim mi = f.frmMACPMIn
                                                          ' 経年係数 K4 1.05 → 1.10: selection runs again and finds no unit.
                                                          mi.txtPlanK(0).Text = "1.10"
                                                          mi.GetType().GetMethod("txtPlanK_Leave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(mi, {mi.txtPlanK(0), EventArgs.Empty})
                                                          mi.tabMACPM.SelectedIndex = 1
                                                          kataban = mi.lblKataban(0).Text.Trim()
                                                          Dim before = ProgramFixture.Messages.Count
                                                          ProgramFixture.AnswerMessage(DialogResult.Cancel)
                                                          Click(mi.cmdOK)
                                                          asked = EquipTests.NewMessages(before)
                                                          stillOpen = mi.Visible
                                                          ProgramFixture.AnswerMessage(DialogResult.OK)
                                                          Click(mi.cmdOK)
                                                      End Sub)
                              Detail(9, f.frmMACPMGU, Sub()
                                                          ProgramFixture.AnswerMessage(DialogResult.OK)
                                                          Click(f.frmMACPMGU.cmdOK)
                                                      End Sub)
                              Click(f.frmMInpRoom.cmdOK)
                          End Sub)
                Assert.Equal("********", shown)
                Assert.Equal("********", kataban)
                Assert.Equal("形番が選定されていませんが終了してよろしいですか。", asked)
                Assert.True(stillOpen)
                Click(f.frmMSelRoom.cmdGoAC)
                Assert.True(f.frmMACPMOut.Visible)
                Assert.Equal("********", f.frmMACPMOut.lblKataban(0).Text.Trim())
            End Sub)
    End Sub

End Class
