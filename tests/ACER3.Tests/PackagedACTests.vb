''' <summary>
''' Packaged air conditioners (パッケージ形). A system of kind 3 is made through frmMSelKeito /
''' frmMInpKeito, a room is given to it on frmMSelRoom (室の選択), and 空調機の算定 opens frmMACPHp
''' (air-source heat pump) or frmMACPSui (water-cooled) through ACPInpRoom.AceMPac and AceMPDsp.
''' Catalogue: MASTER\ACPSELDT.ACE (P1-xx water-cooled, P3-xx heat pump with compressor indoors).
''' </summary>
<Collection("Program")>
Public Class PackagedACTests

    ''' <summary>
    ''' Indices into the frmMInpKeito.optKind option array, passed to OpenPackagedScreen as the kind
    ''' of system to create; each option gives the system kind noted beside it.
    ''' </summary>
    Private Const HeatPump As Integer = 5      ' frmMInpKeito.optKind(5): 空気熱源ﾋｰﾄﾎﾟﾝﾌﾟ（圧縮機屋内）, 30103
    Private Const WaterCooled As Integer = 3   ' optKind(3): 水冷式, 30101

    ''' <summary>Clicks a button as the user does. PerformClick does nothing while the main window is
    ''' hidden (the fixture keeps it hidden), so the button's own click (OnClick) is raised.</summary>
    Private Shared Sub Click(b As Button)
        ' Raises the protected OnClick by reflection, so the button's Click handlers run even
        ' though PerformClick would do nothing while the main window stays hidden.
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>The next message box is answered OK (the button found by its result or its text) and its text kept.</summary>
    Private Shared Sub AnswerOK()
        ' The predicate returns False for any window that is not a message box, which leaves the
        ' handler waiting for the next window; returning True tells the fixture the window was
        ' dealt with.
        ProgramFixture.WhenShown(Function(m)
                                     If Not m.GetType().Name.Contains("MessageBox") Then Return False
                                     Dim text = m.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                     ProgramFixture.Messages.Add(If(text Is Nothing, m.Text, CStr(text.GetValue(m))))
                                     ' Picks the button whose DialogResult is OK or whose caption
                                     ' reads OK, so both standard and custom message boxes are
                                     ' answered; First throws if neither exists, which fails the
                                     ' test.
                                     ProgramFixture.AllControls(m).OfType(Of Button)().First(Function(b) b.DialogResult = DialogResult.OK OrElse b.Text = "OK").PerformClick()
                                     Return True
                                 End Function)
    End Sub

    ''' <summary>A new document and the records of its one room (1F 101, 100 m2), as frmEditRoom.miAppendRoomRec
    ''' starts them.</summary>
    Private Shared Sub NewRoomRecords(ByRef room As typAcr.RoomConditionRec, ByRef zone As typAcz.RoomZoneRec)
        ' Every helper starts from a fresh document, so records left by an earlier test in the
        ' shared Program collection cannot leak into this one.
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        ' The data row only has to be sized for the display columns that gInitRoomData and
        ' gInitZoneData fill; its values are not used afterwards.
        Dim data(RoomFukaInp.cl_FInp_Col_Max_Disp) As String
        room.Initialize()
        zone.Initialize()
        ' Room number 1 is passed here and again to RdWtRoom, so the records land as the
        ' document's first room.
        RoomFukaInp.gInitRoomData(room, data, 1)
        RoomFukaInp.gInitZoneData(zone, data, 1)
        room.ROOM.Kai = "1"
        room.ROOM.Kigou = "101"
        room.ROOM.Meisyou = "ROOM1"
        room.ROOM.MENSEKI = 100
        ' The single zone is given the same 100 m2 as the room, so the zone and room areas agree.
        zone.Zone(0).Area = 100
    End Sub

    ''' <summary>A new document with one room (1F 101, 100 m2): records as frmEditRoom.miAppendRoomRec makes
    ''' them, written to W.ROM / W.ZON by SelRoomSub.RdWtRoom. Cooling load qc at 14時 (less at the other
    ''' hours, plus 10 % latent), heating load qh.</summary>
    Private Shared Sub NewDocWithRoom(qc As Integer, qh As Integer)
        Dim room As typAcr.RoomConditionRec
        Dim zone As typAcz.RoomZoneRec
        NewRoomRecords(room, zone)
        With zone.qT
            .qcSH9 = qc * 0.8 : .qcSH12 = qc * 0.9 : .qcSH14 = qc : .qcSH16 = qc * 0.85
            .qcLH9 = qc * 0.1 : .qcLH12 = qc * 0.1 : .qcLH14 = qc * 0.1 : .qcLH16 = qc * 0.1
            .qhSH = qh
        End With
        ' The one zone carries the whole room load, so its qro and Qr are set to the room total
        ' qT.
        zone.Zone(0).qro = zone.qT
        zone.Zone(0).Qr = zone.qT
        ' Writes both records at once; a nonzero result fails the test before any screen is
        ' opened.
        Assert.Equal(0S, SelRoomSub.RdWtRoom(1, 12, 0, 1, room, zone))
    End Sub

    ''' <summary>空調機器算定 > 新規作成 (system PAC-1 of the given kind) > OK, 所属室設定, 室の選択 of the room,
    ''' 空調機の算定: the packaged A/C screen opens.</summary>
    Private Shared Sub OpenPackagedScreen(kind As Integer, qc As Integer, qh As Integer)
        NewDocWithRoom(qc, qh)
        Dim f = ProgramFixture.Forms
        Click(f.frmACE.cmdAC)
        Click(f.frmMSelKeito.cmdNEW)
        f.frmMInpKeito.txtKeitouKigou.Text = "PAC-1"
        f.frmMInpKeito.txtKeitouMeisyou.Text = "PAC"
        f.frmMInpKeito.optKind(kind).Checked = True
        Click(f.frmMInpKeito.cmdOK)
        f.frmMSelKeito.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
        Click(f.frmMSelKeito.cmdSYOZOKU)
        f.frmMSelRoom.spdMRoom_Sheet1.AddSelection(0, 0, 1, 1)
        Click(f.frmMSelRoom.cmdInpRoom)
        ' Confirms that 室の選択 put room 1 into the system. If it did not, the test stops here
        ' instead of at a packaged screen that did not open.
        Assert.Equal(typAcselrom.SELECTED_YES, gblAce.GBL_SELROOM(1).SelFlag)
        Click(f.frmMSelRoom.cmdGoAC)
    End Sub

    ''' <summary>The system's unit (of room record roomRecNo for a per-room system) as stored in W.ACP, read
    ''' back through AceMPDsp.ACPRead.</summary>
    Private Shared Function StoredUnit(Optional roomRecNo As Short = 0) As typAcp.ACPInformRec
        ' Slots 1 to 5 are used and index 0 is left alone. Slots 2 to 5 get DiscrimNo and houi of
        ' -1, and only slot 1 is filled with the current system, the room record and houi 0. That
        ' slot is the one returned after ACPRead.
        Dim acp(5) As typAcp.ACPInformRec, recNo(5) As Short, houi(5) As Short
        For i = 1 To 5
            acp(i).Initialize()
            acp(i).DiscrimNo = -1
            acp(i).houi = -1
        Next
        acp(1).DiscrimNo = gblAce.GBL_KEITOU.DiscrimNo
        acp(1).RoomRecNo = roomRecNo
        acp(1).houi = 0
        ' ACPRead must return 0; the recNo and houi arrays are not looked at again.
        Assert.Equal(0S, AceMPDsp.ACPRead(acp, recNo, houi))
        Return acp(1)
    End Function

    ''' <summary>The system record as stored in W.KEI.</summary>
    Friend Shared Function StoredSystem() As typAck.KeitouInformRec
        ' Exactly one system must be stored, because each test makes one. kei(1) is the first
        ' entry, counted from 1.
        Dim kei(10) As typAck.KeitouInformRec, n As Short
        Assert.Equal(1S, KeitouSub.mtGetKeitouList(kei, n))
        Return kei(1)
    End Function

    ''' <summary>Leaves the screens as the user does: ｷｬﾝｾﾙ on the packaged A/C screen, 閉じる on the room
    ''' list and on the system list.</summary>
    Private Shared Sub CloseAll()
        ' Cleared first so that an answer the test queued but never used is not spent on a box
        ' raised while the screens close.
        ProgramFixture.ClearAnswers()
        Dim f = ProgramFixture.Forms
        ' Each screen is closed only when visible, children before parents, so this works whether
        ' the test ended on the unit screen, the room list or earlier.
        If f.frmMACPHp.Visible Then Click(f.frmMACPHp.cmdCANCEL)
        If f.frmMACPSui.Visible Then Click(f.frmMACPSui.cmdCANCEL)
        If f.frmMSelRoom.Visible Then Click(f.frmMSelRoom.cmdCLOSE)
        If f.frmMSelKeito.Visible Then Click(f.frmMSelKeito.cmdCLOSE)
    End Sub

    <Fact>
    Public Sub HeatPump_Santei_And_OK_WriteTheChosenUnitToTheSystem()
        ' Closing runs in its own ProgramFixture.Run inside Finally, so the screens are left even
        ' when an assertion fails and the next test in the collection starts from the main menu.
        Try
            ProgramFixture.Run(Sub()
                                   OpenPackagedScreen(HeatPump, 3000, 2500)
                                   Dim hp = ProgramFixture.Forms.frmMACPHp
                                   Assert.True(hp.Visible)
                                   ' 基本条件: Hc = K4·K5·qm with qm the 14時 peak, 3.3 kW
                                   Assert.Contains("1.05×1.05×3.300", hp.lblPlanHc(0).Text)
                                   Click(hp.cmdSantei)
                                   Assert.Equal("P3-02", Trim(hp.lblkataban.Text))
                                   ' 送風量 and 機外静圧 are left empty, so OK asks first (選定図表の範囲外).
                                   AnswerOK()
                                   Click(hp.cmdOK)
                                   Assert.Contains(ProgramFixture.Messages, Function(m) m.Contains("選定図表の諸元値と異なる値"))
                                   ' The screen closes only once the question has been answered
                                   ' OK; only then are the unit and the system's SenteiFlag
                                   ' written.
                                   Assert.False(hp.Visible)
                                   Dim unit = StoredUnit()
                                   Assert.Equal("P3-02", Trim(unit.Machine.Kataban))
                                   Assert.Equal(4500, unit.Machine.CapaC)
                                   Assert.Equal(1S, StoredSystem().SenteiFlag)
                               End Sub)
        Finally
            ProgramFixture.Run(AddressOf CloseAll)
        End Try
    End Sub

    <Fact>
    Public Sub WaterCooled_Santei_And_OK_WriteTheChosenUnitToTheSystem()
        Try
            ProgramFixture.Run(Sub()
                                   OpenPackagedScreen(WaterCooled, 3000, 2500)
                                   Dim sui = ProgramFixture.Forms.frmMACPSui
                                   Assert.True(sui.Visible)
                                   Click(sui.cmdSantei)
                                   Assert.Equal("P1-02", Trim(sui.lblkataban.Text))
                                   ' Same confirmation as the heat pump test: no airflow or static
                                   ' pressure is entered, so OK asks first.
                                   AnswerOK()
                                   Click(sui.cmdOK)
                                   Assert.False(sui.Visible)
                                   Assert.Equal("P1-02", Trim(StoredUnit().Machine.Kataban))
                                   Assert.Equal(1S, StoredSystem().SenteiFlag)
                               End Sub)
        Finally
            ProgramFixture.Run(AddressOf CloseAll)
        End Try
    End Sub

    <Fact>
    Public Sub Kataban_UpDown_StepThroughTheCatalogue_And_Cancel_WritesNothing()
        Try
            ProgramFixture.Run(Sub()
                                   OpenPackagedScreen(HeatPump, 3000, 2500)
                                   Dim hp = ProgramFixture.Forms.frmMACPHp
                                   Click(hp.cmdSantei)
                                   ' Up and Down step one catalogue entry from the selected model,
                                   ' P3-02 → P3-03 → P3-02.
                                   Click(hp.cmdKatabanUp)
                                   Assert.Equal("P3-03", Trim(hp.lblkataban.Text))
                                   Click(hp.cmdKatabanDown)
                                   Assert.Equal("P3-02", Trim(hp.lblkataban.Text))
                                   ' The user may step below the capacity needed (P3-01, 2.8 kW for 3.6 kW).
                                   Click(hp.cmdKatabanDown)
                                   Assert.Equal("P3-01", Trim(hp.lblkataban.Text))
                                   Click(hp.cmdCANCEL)
                                   Assert.False(hp.Visible)
                                   Assert.NotEqual("P3-01", Trim(StoredUnit().Machine.Kataban))
                                   Assert.Equal(0S, StoredSystem().SenteiFlag)
                               End Sub)
        Finally
            ProgramFixture.Run(AddressOf CloseAll)
        End Try
    End Sub

    <Fact>
    Public Sub NoUnitLargeEnough_ShowsNoModel_And_OK_AsksBeforeLeaving()
        Try
            ProgramFixture.Run(Sub()
                                   ' A 20 kW cooling load peaks at 22 kW with latent, so Hc is
                                   ' about 1.1025 × 22 ≈ 24.3 kW, beyond the heat pumps the
                                   ' selection can offer.
                                   OpenPackagedScreen(HeatPump, 20000, 15000)
                                   Dim hp = ProgramFixture.Forms.frmMACPHp
                                   Click(hp.cmdSantei)
                                   ' When no unit is large enough, the model label shows ********
                                   ' instead of a model.
                                   Assert.Equal("********", Trim(hp.lblkataban.Text))
                                   ProgramFixture.AnswerMessage(DialogResult.Cancel)
                                   Click(hp.cmdOK)
                                   Assert.Contains(ProgramFixture.Messages, Function(m) m.Contains("形番が選定されていません"))
                                   Assert.True(hp.Visible)
                                   Click(hp.cmdCANCEL)
                                   Assert.False(hp.Visible)
                               End Sub)
        Finally
            ProgramFixture.Run(AddressOf CloseAll)
        End Try
    End Sub

    <Fact>
    Public Sub OutdoorAirHour_RecomputesTheCoolingCapacityAtThatHour()
        Try
            ProgramFixture.Run(Sub()
                                   OpenPackagedScreen(HeatPump, 3000, 2500)
                                   Dim hp = ProgramFixture.Forms.frmMACPHp
                                   ' lblHc2 is read from the 計算値・選定 tab.
                                   hp.tabMACP.SelectedIndex = 1     ' 計算値・選定
                                   Assert.Equal("3.6", Trim(hp.lblHc2.Text))
                                   ' 9時: qm = 2.4 + 0.3 kW, Hc = 1.05 × 1.05 × 2.7 ≈ 3.0
                                   hp.cboOAHour.SelectedIndex = 0
                                   Assert.Equal("3.0", Trim(hp.lblHc2.Text))
                                   Click(hp.cmdCANCEL)
                               End Sub)
        Finally
            ProgramFixture.Run(AddressOf CloseAll)
        End Try
    End Sub

    <Fact>
    Public Sub HeatPumpPerRoom_CoolingOnlyRoom_InstallDialogOK_TakesTheHeaterOff()
        Try
            ProgramFixture.Run(Sub()
                                   Dim f = ProgramFixture.Forms
                                   NewDocWithRoom(3000, 2500)
                                   Click(f.frmACE.cmdAC)
                                   Click(f.frmMSelKeito.cmdNEW)
                                   f.frmMInpKeito.txtKeitouKigou.Text = "PAC-1"
                                   f.frmMInpKeito.txtKeitouMeisyou.Text = "PAC"
                                   ' Option 9 makes a per-room heat pump system, so the unit is
                                   ' stored per room and read back with StoredUnit(1).
                                   f.frmMInpKeito.optKind(9).Checked = True       ' 30203
                                   Click(f.frmMInpKeito.cmdOK)
                                   f.frmMSelKeito.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
                                   Click(f.frmMSelKeito.cmdSYOZOKU)
                                   ' 各室負荷の修正 of the room: 設置形 with the auxiliary heater, OK
                                   Dim heater As String = Nothing
                                   f.frmMSelRoom.spdMRoom_Sheet1.AddSelection(0, 0, 1, 1)
                                   EquipTests.WhenVisible(f.frmMInpRoom,
                                       Sub()
                                           ProgramFixture.WhenShown(Function(d)
                                                                        If d IsNot f.frmACPHpInsetDialog Then Return False
                                                                        f.frmACPHpInsetDialog._optHeater_1.Checked = True
                                                                        f.frmACPHpInsetDialog._cmdOK_2.PerformClick()
                                                                        Return True
                                                                    End Function)
                                           ' Puts the active cell on the first zone row before 設置形
                                           ' is opened.
                                           f.frmMInpRoom.spdMZone_Sheet1.SetActiveCell(0, 10)
                                           Click(f.frmMInpRoom.cmdSetti)
                                           ' Reads the heater cell of the unit grid after the
                                           ' dialog's OK, before frmMInpRoom is confirmed.
                                           heater = f.frmMInpRoom.spdACPDetails_Sheet1.Cells(4, 3).Text.Trim()
                                           Click(f.frmMInpRoom.cmdOK)
                                       End Sub)
                                   Click(f.frmMSelRoom.cmdInpRoom)
                                   Assert.Equal("付", heater)
                                   ' A nonzero Hojo shows that the heater chosen in the dialog was
                                   ' stored with the room's unit.
                                   Assert.NotEqual(0S, StoredUnit(1).Plan.Hojo)
                                   ' the room is made cooling only (計算区分 2)
                                   Dim room As typAcr.RoomConditionRec
                                   Dim zone As typAcz.RoomZoneRec
                                   room.Initialize()
                                   zone.Initialize()
                                   ' Loads the stored room and zone, sets 計算区分 to 2 and writes
                                   ' them back with the same call that created them. The next 設置形
                                   ' therefore sees a cooling-only room.
                                   Assert.Equal(0S, SelRoomSub.RdWtRoom(1, 11, 0, 1, room, zone))
                                   room.ACN.Calc = 2
                                   Assert.Equal(0S, SelRoomSub.RdWtRoom(1, 12, 0, 1, room, zone))
                                   ' 設置形 again: the heater is shown off and locked; OK
                                   Dim shownOff As Boolean
                                   f.frmMSelRoom.spdMRoom_Sheet1.AddSelection(0, 0, 1, 1)
                                   EquipTests.WhenVisible(f.frmMInpRoom,
                                       Sub()
                                           ProgramFixture.WhenShown(Function(d)
                                                                        If d IsNot f.frmACPHpInsetDialog Then Return False
                                                                        ' Passes only if the heater shows "off" and the "on"
                                                                        ' option can no longer be picked.
                                                                        shownOff = f.frmACPHpInsetDialog._optHeater_0.Checked And Not f.frmACPHpInsetDialog._optHeater_1.Enabled
                                                                        f.frmACPHpInsetDialog._cmdOK_2.PerformClick()
                                                                        Return True
                                                                    End Function)
                                           f.frmMInpRoom.spdMZone_Sheet1.SetActiveCell(0, 10)
                                           Click(f.frmMInpRoom.cmdSetti)
                                           Click(f.frmMInpRoom.cmdOK)
                                       End Sub)
                                   Click(f.frmMSelRoom.cmdInpRoom)
                                   Assert.True(shownOff)
                                   ' OK stores the unit of the room without the heater
                                   Assert.Equal(0S, StoredUnit(1).Plan.Hojo)
                               End Sub)
        Finally
            ProgramFixture.Run(AddressOf CloseAll)
        End Try
    End Sub

    ''' <summary>A new document with one room (1F 101, 100 m2) whose loads (SH 9, 12, 14, 16時, heating) are
    ''' split into 内部 and the envelope zones E and N, as frmEditRoom.mSetZoneData makes them.</summary>
    Private Shared Sub NewDocWithEnvelopes(inner As Integer(), east As Integer(), north As Integer())
        Dim room As typAcr.RoomConditionRec
        Dim zone As typAcz.RoomZoneRec
        NewRoomRecords(room, zone)
        ' Row i of loads goes with houi(i): inner → 内部, east → E, north → N. Each array holds SH
        ' 9, 12, 14, 16時 and heating, in that order.
        Dim loads = {inner, east, north}
        Dim houi = {0S, 5S, 1S}       ' 内部, E, N (GBL_HouiKigou)
        ' The total is reset before the loop adds each zone into it. With the test data, SH 9時
        ' sums to 2000 + 1600 + 500 = 4100, the 合計 the grid shows.
        zone.qT = Nothing
        For i = 0 To 2
            Dim q As typAcz.HUKAInfRec
            ' Only sensible loads are set, so latent is zero and the grid's TH max equals the 14時
            ' sensible (2400 for 内部).
            q.qcSH9 = loads(i)(0) : q.qcSH12 = loads(i)(1) : q.qcSH14 = loads(i)(2) : q.qcSH16 = loads(i)(3)
            q.qhSH = loads(i)(4)
            zone.Zone(i).DirectNo = houi(i)
            zone.Zone(i).UseNo = 90
            ' 内部 gets a share of 0 and the two envelope zones 100.
            zone.Zone(i).PRShare = If(i = 0, 0, 100)
            zone.Zone(i).qro = q
            zone.Zone(i).Qr = q
            zone.qT.qcSH9 += q.qcSH9 : zone.qT.qcSH12 += q.qcSH12 : zone.qT.qcSH14 += q.qcSH14
            zone.qT.qcSH16 += q.qcSH16 : zone.qT.qhSH += q.qhSH
        Next
        Assert.Equal(0S, SelRoomSub.RdWtRoom(1, 12, 0, 1, room, zone))
    End Sub

    ''' <summary>A grid row's name and load cells (SH 9, 12, 14, 16時, TH max, heating TH).</summary>
    Private Shared Function LoadRow(sheet As FarPoint.Win.Spread.SheetView, r As Integer) As String
        ' Columns 1 and 2 are skipped; 3 to 6 are SH 9 to 16時, 7 is TH max and 8 is heating TH.
        Return String.Join("|", {0, 3, 4, 5, 6, 7, 8}.Select(Function(c) sheet.Cells(r, c).Text.Trim()))
    End Function

    <Fact>
    Public Sub EnvelopeDelete_MovesTheLoadToTheChosenDirection_And_UndeleteBringsItBack()
        ' The results are declared outside Run so they can be asserted after the screens have run,
        ' where a failure does not leave frmMInpRoom open.
        Dim deleted As String = Nothing, listed As String = Nothing, undelEnabled As Boolean, restored As String = Nothing
        VentTests.WatchErrorBoxes()
        Try
            ProgramFixture.Run(Sub()
                                   Dim f = ProgramFixture.Forms
                                   NewDocWithEnvelopes({2000, 2200, 2400, 2300, 1500}, {1600, 1800, 2000, 1850, 800}, {500, 600, 700, 650, 900})
                                   ' 空調機器算定 > 新規作成 (ユニット形), 所属室設定, 室の選択 → 各室負荷の修正
                                   Click(f.frmACE.cmdAC)
                                   Click(f.frmMSelKeito.cmdNEW)
                                   f.frmMInpKeito.txtKeitouKigou.Text = "ACU-1"
                                   f.frmMInpKeito.txtKeitouMeisyou.Text = "ACU"
                                   f.frmMInpKeito.optKind(1).Checked = True
                                   Click(f.frmMInpKeito.cmdOK)
                                   f.frmMSelKeito.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
                                   Click(f.frmMSelKeito.cmdSYOZOKU)
                                   f.frmMSelRoom.spdMRoom_Sheet1.AddSelection(0, 0, 1, 1)
                                   Dim failure As Exception = Nothing
                                   EquipTests.WhenVisible(f.frmMInpRoom,
                                       Sub()
                                           Try
                                               Dim grid = f.frmMInpRoom.spdMZone_Sheet1
                                               ' Rows 3 and 4 are skipped and row 5 is 合計. After
                                               ' the deletion, row 1 becomes N and row 2 holds the
                                               ' emptied E.
                                               Dim rows = Function() String.Join(" / ", {0, 1, 2, 5}.Select(Function(r) LoadRow(grid, r)))
                                               Assert.Equal("ACU|2000|2200|2400|2300|2400|1500 / E|1600|1800|2000|1850|2000|800 / " &
                                                            "N|500|600|700|650|700|900 / 合計|4100|4600|5100|4800|5100|3200", rows())
                                               ' 外皮削除: E is deleted and its load moved to N
                                               ProgramFixture.WhenShown(Function(d)
                                                                            If d IsNot f.frmMDelGaihi Then Return False
                                                                            ' Deletes E (the first listed direction) and moves
                                                                            ' its load to N, so N becomes 500 + 1600 = 2100 at
                                                                            ' 9時 and 900 + 800 = 1700 heating, while 合計 stays
                                                                            ' 4100 and 3200.
                                                                            f.frmMDelGaihi.optHoui(0).Checked = True
                                                                            f.frmMDelGaihi.optHouiMove(1).Checked = True
                                                                            f.frmMDelGaihi.cmdOK.PerformClick()
                                                                            Return True
                                                                        End Function)
                                               Click(f.frmMInpRoom.cmdDELHOUI)
                                               deleted = rows()
                                               undelEnabled = f.frmMInpRoom.cmdUNDELHOUI.Enabled
                                               ' 外皮復活 of E
                                               ProgramFixture.WhenShown(Function(d)
                                                                            If d IsNot f.frmMUndelGaihi Then Return False
                                                                            listed = f.frmMUndelGaihi.optHoui(0).Text
                                                                            f.frmMUndelGaihi.cmdOK.PerformClick()
                                                                            Return True
                                                                        End Function)
                                               If undelEnabled Then Click(f.frmMInpRoom.cmdUNDELHOUI)
                                               restored = rows()
                                           Catch ex As Exception
                                               failure = ex
                                           End Try
                                           Click(f.frmMInpRoom.cmdCANCEL)
                                       End Sub)
                                   Click(f.frmMSelRoom.cmdInpRoom)
                                   If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
                               End Sub)
            Assert.Empty(VentTests.errors)
            ' E's row is listed below the units, empty; N carries both loads and 合計 stays their sum
            Assert.Equal("ACU|2000|2200|2400|2300|2400|1500 / N|2100|2400|2700|2500|2700|1700 / " &
                         "E|||||| / 合計|4100|4600|5100|4800|5100|3200", deleted)
            Assert.True(undelEnabled)
            Assert.StartsWith("E", listed)
            ' Restoring E gives N back its own 500 W and E its 1600 W, but E stays below N in the
            ' grid.
            Assert.Equal("ACU|2000|2200|2400|2300|2400|1500 / N|500|600|700|650|700|900 / " &
                         "E|1600|1800|2000|1850|2000|800 / 合計|4100|4600|5100|4800|5100|3200", restored)
        Finally
            ProgramFixture.Run(AddressOf CloseAll)
        End Try
    End Sub

End Class
