Imports FarPoint.Win.Spread

''' <summary>
''' 空調機器算定: the system list, the rooms of a system, the room load
''' correction with its dialogs (負荷分担内訳, 設置形), and the unit sizing screens.
''' Each test starts a new document with one room entered through 各室負荷入力 and leaves the
''' equipment screens closed again.
''' </summary>
<Collection("Program")>
Public Class EquipTests

    ''' <summary>Types a value into a grid cell as a user does (editor opened, text, editor closed).</summary>
    Friend Shared Sub TypeCell(spd As FpSpread, r As Integer, c As Integer, text As String)
        spd.ActiveSheet.SetActiveCell(r, c)
        spd.EditMode = True
        spd.EditingControl.Text = text
        spd.StopCellEditing()
    End Sub

    ''' <summary>A left click on a data cell as the user makes it (mouse down and up inside the cell), for
    ''' a grid without column headers scrolled to its top.</summary>
    Private Shared Sub ClickCell(spd As FpSpread, r As Integer, c As Integer)
        Dim s = spd.ActiveSheet
        Dim x = CInt(s.RowHeader.Columns(0).Width) + Enumerable.Range(0, c).Sum(Function(i) CInt(s.Columns(i).Width)) + 3
        Dim y = Enumerable.Range(0, r).Sum(Function(i) CInt(s.Rows(i).Height)) + 3
        For Each name In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(spd, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
        Next
    End Sub

    ''' <summary>Runs the action once the form is shown, from the program's own wait loop (it pumps
    ''' messages while frmMInpRoom is open).</summary>
    Friend Shared Sub WhenVisible(form As Form, action As Action)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If Not form.Visible Then Return
                               t.Stop()
                               t.Dispose()
                               action()
                           End Sub
        t.Start()
    End Sub

    Private Shared Function RowText(sheet As SheetView, r As Integer, lastCol As Integer) As String
        Return String.Join("|", Enumerable.Range(0, lastCol + 1).Select(Function(c) sheet.Cells(r, c).Text.Trim()))
    End Function

    ''' <summary>New document with one room (1F 101 ROOM1, 100 m2) and its loads in zone 0, entered in
    ''' 各室負荷入力 and written with OK.</summary>
    Friend Shared Sub NewDocWithRoom()
        Dim f = ProgramFixture.Forms
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        ProgramFixture.Click(f.frmACE.cmdFuka)
        Dim spd = f.frmEditRoom.spdEditRoom
        TypeCell(spd, 0, RoomFukaInp.cl_FInp_Col_Kai, "1")
        TypeCell(spd, 0, RoomFukaInp.cl_FInp_Col_Kigou, "101")
        TypeCell(spd, 0, RoomFukaInp.cl_FInp_Col_Meisyou, "ROOM1")
        TypeCell(spd, 0, RoomFukaInp.cl_FInp_Col_Menseki, "100")
        TypeCell(spd, 0, RoomFukaInp.cl_FInp_Col_Takasa, "3")
        ' 冷房 顕熱 9,12,14,16時, 潜熱 9,12,14,16時, 暖房 顕熱, 潜熱 [W]
        Dim loads = {5000, 6000, 7000, 6500, 1000, 1000, 1000, 1000, 4000, 500}
        For i = 0 To loads.Length - 1
            TypeCell(spd, 0, RoomFukaInp.cl_FInp_Col_qcSH9_0 + i, CStr(loads(i)))
        Next
        ProgramFixture.Click(f.frmEditRoom.cmdOK)
        Assert.True(IO.File.Exists(gblAce.GBL_WorkingDirectory & ".ROM"))
    End Sub

    ''' <summary>From the main menu 空調機器算定: 新規作成, code, name and kind, OK.</summary>
    Friend Shared Sub NewSystem(kigou As String, kind As Func(Of frmMInpKeito, RadioButton))
        Dim f = ProgramFixture.Forms
        f.frmACE._mnuEditAC_0.PerformClick()
        ProgramFixture.Click(f.frmMSelKeito.cmdNEW)
        f.frmMInpKeito.txtKeitouKigou.Text = kigou
        f.frmMInpKeito.txtKeitouMeisyou.Text = "SYS " & kigou
        kind(f.frmMInpKeito).Checked = True
        ProgramFixture.Click(f.frmMInpKeito.cmdOK)
    End Sub

    ''' <summary>所属室設定 of the first system, then 室の選択 of the room; inRoom acts on the open
    ''' frmMInpRoom and must end it (OK or キャンセル).</summary>
    Private Shared Sub AssignRoom(selKeito As Button, inRoom As Action)
        Dim f = ProgramFixture.Forms
        ProgramFixture.Click(selKeito)
        Assert.Equal(1, f.frmMSelRoom.spdMRoom_Sheet1.RowCount)
        Assert.Equal("101", f.frmMSelRoom.spdMRoom_Sheet1.Cells(0, 1).Text.Trim())
        f.frmMSelRoom.spdMRoom_Sheet1.SetActiveCell(0, 0)
        f.frmMSelRoom.spdMRoom_Sheet1.AddSelection(0, 0, 1, 1)
        Dim failure As Exception = Nothing
        WhenVisible(f.frmMInpRoom, Sub()
                                       Try
                                           inRoom()
                                       Catch ex As Exception
                                           failure = ex
                                           ProgramFixture.Click(f.frmMInpRoom.cmdCANCEL)
                                       End Try
                                   End Sub)
        ProgramFixture.Click(f.frmMSelRoom.cmdInpRoom)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Leaves the equipment screens as 閉じる does and gives the main menu back.</summary>
    Private Shared Sub CloseScreens()
        Dim f = ProgramFixture.Forms
        ProgramFixture.ClearAnswers()
        ' 閉じる of the room list and of the system lists, as the user leaves them
        If f.frmMSelRoom.Visible Then ProgramFixture.Click(f.frmMSelRoom.cmdCLOSE)
        If f.frmMSelKeitoSDU.Visible Then ProgramFixture.Click(f.frmMSelKeitoSDU.cmdCLOSE)
        If f.frmMSelKeito.Visible Then ProgramFixture.Click(f.frmMSelKeito.cmdCLOSE)
        ' what a failed step left open
        For Each frm As Form In {f.frmMACU, f.frmMDCU, f.frmMSDU, f.frmMSelRoom, f.frmMSelKeitoSDU, f.frmMSelKeito}
            If frm.Visible Then frm.Hide()
        Next
        gblAce.GBL_CHAINFLAG = 0
        TypAcdcu.gblIsDCU = False
        TypAcsdu.gblIsSDU = False
        f.frmACE.EndChildForm()
    End Sub

    Private Shared Sub InNewDocumentWithRoom(action As Action)
        ProgramFixture.Run(Sub()
                               ' An error box (DebugTrace.TraceBack) is closed and its text kept, so that a
                               ' fault fails the test instead of blocking it.
                               Dim errors As New List(Of String)
                               Dim watch As New Timer With {.Interval = 100}
                               AddHandler watch.Tick, Sub()
                                                          For Each d In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
                                                              Dim text = d.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                                              If text Is Nothing OrElse Not CStr(text.GetValue(d)).StartsWith("エラー番号") Then Continue For
                                                              errors.Add(CStr(text.GetValue(d)))
                                                              ProgramFixture.AllControls(d).OfType(Of Button)().First().PerformClick()
                                                          Next
                                                      End Sub
                               watch.Start()
                               Try
                                   NewDocWithRoom()
                                   action()
                                   Assert.Empty(errors)
                               Finally
                                   watch.Dispose()
                                   CloseScreens()
                               End Try
                           End Sub)
    End Sub

    Friend Shared Function NewMessages(before As Integer) As String
        Return String.Join(" / ", ProgramFixture.Messages.Skip(before))
    End Function

    ' ---- the system list ----

    <Fact>
    Public Sub SystemList_NewModifyDelete()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                NewSystem("A1", Function(k) k.optKind(1))
                Dim list = f.frmMSelKeito.spdMSelKeitou_Sheet1
                Assert.Equal(1, list.RowCount)
                Assert.Equal("A1|SYS A1|TYPE 20102", RowText(list, 0, 2))
                Assert.True(IO.File.Exists(gblAce.GBL_WorkingDirectory & ".KEI"))

                ' 修正: the form comes back filled, the name is changed
                list.AddSelection(0, 0, 1, 1)
                ProgramFixture.Click(f.frmMSelKeito.cmdModify)
                Assert.Equal("A1", f.frmMInpKeito.txtKeitouKigou.Text.Trim())
                Assert.True(f.frmMInpKeito.optKind(1).Checked)
                f.frmMInpKeito.txtKeitouMeisyou.Text = "RENAMED"
                ProgramFixture.Click(f.frmMInpKeito.cmdOK)
                Assert.Equal("A1|RENAMED", RowText(list, 0, 1))

                ' 削除 asks first; No keeps the system, Yes removes it
                Dim before = ProgramFixture.Messages.Count
                ProgramFixture.AnswerMessage(DialogResult.No)
                ProgramFixture.Click(f.frmMSelKeito.cmdDELETE)
                Assert.Contains("を削除していいですか", NewMessages(before))
                Assert.Equal(1, list.RowCount)
                ProgramFixture.AnswerMessage(DialogResult.Yes)
                ProgramFixture.Click(f.frmMSelKeito.cmdDELETE)
                Assert.Equal(0, list.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub SystemList_RoomsWithoutASystem_AreRefused()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                f.frmACE._mnuEditAC_0.PerformClick()
                Dim before = ProgramFixture.Messages.Count
                ProgramFixture.AnswerMessage(DialogResult.OK)
                ProgramFixture.Click(f.frmMSelKeito.cmdSYOZOKU)
                Assert.Contains("系統がありませんので、所属室設定はできません。", NewMessages(before))
                Assert.False(f.frmMSelRoom.Visible)
            End Sub)
    End Sub

    ' ---- rooms of an FCU system, load correction, 負荷分担内訳, 設置形 ----

    <Fact>
    Public Sub FcuRoom_LoadSplit_InstallType_Sizing()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                NewSystem("F1", Function(k) k.optKind(13))
                Dim split As String = Nothing
                Dim houi As String = Nothing
                AssignRoom(f.frmMSelKeito.cmdSYOZOKU,
                           Sub()
                               Dim zone = f.frmMInpRoom.spdMZone_Sheet1
                               ' the room's loads: SH 9..16時, TH max, heating TH, 設置形, 台数
                               Assert.Equal("FCU|100.0|0|5000|6000|7000|6500|8000|4500|床置|1", RowText(zone, 0, 10))

                               ' 負荷分担内訳表示: the dialog shows the split of the chosen orientation
                               ProgramFixture.WhenShown(Function(d)
                                                            If d IsNot f.frmMUchiwake Then Return False
                                                            houi = f.frmMUchiwake.cboHOUI.Text
                                                            split = RowText(f.frmMUchiwake.spdUciwake_Sheet1, 3, 11)
                                                            f.frmMUchiwake.cmdCLOSE.PerformClick()
                                                            Return True
                                                        End Function)
                               ProgramFixture.Click(f.frmMInpRoom.cmdUchiwake)

                               ' 設置形: the dialog shows the zone's type; 天井吊り形 is chosen
                               Dim shownFloor As Boolean
                               ProgramFixture.WhenShown(Function(d)
                                                            If d IsNot f.frmFCUsetDialog Then Return False
                                                            shownFloor = f.frmFCUsetDialog._optKeisiki_0.Checked
                                                            f.frmFCUsetDialog._optKeisiki_1.Checked = True
                                                            f.frmFCUsetDialog.cmdOK.PerformClick()
                                                            Return True
                                                        End Function)
                               zone.SetActiveCell(0, 10)
                               ProgramFixture.Click(f.frmMInpRoom.cmdSetti)
                               Assert.True(shownFloor)
                               Assert.Equal("天井", zone.Cells(0, 9).Text.Trim())
                               ProgramFixture.Click(f.frmMInpRoom.cmdOK)
                           End Sub)
                Assert.Equal("方位［内部］の負荷の内訳", houi)
                Assert.Equal("内部|100.0 ㎡|5000|6000|7000|6500|1000|1000|1000|1000|4000|500", split)
                ' OK puts the room in the system (○) and writes the FCU of the room
                Assert.Equal("○", f.frmMSelRoom.spdMRoom_Sheet1.Cells(0, 4).Text.Trim())
                Assert.True(IO.File.Exists(gblAce.GBL_WorkingDirectory & ".FCC"))
            End Sub)
    End Sub

    <Fact>
    Public Sub FcuRoom_InstallType_WithoutAUnitRow_AsksForTheRow()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                NewSystem("F2", Function(k) k.optKind(13))
                Dim message As String = Nothing
                AssignRoom(f.frmMSelKeito.cmdSYOZOKU,
                           Sub()
                               ' the total row (below the zone rows) has no unit
                               f.frmMInpRoom.spdMZone_Sheet1.SetActiveCell(5, 0)
                               ProgramFixture.Click(f.frmMInpRoom.cmdSetti)
                               message = f.frmMInpRoom.lblMessageArea.Text
                               ProgramFixture.Click(f.frmMInpRoom.cmdCANCEL)
                           End Sub)
                Assert.StartsWith("先に設置形を設定するための方位を選択してください。", message)
                Assert.False(f.frmFCUsetDialog.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub RoomList_LeftClick_ChoosesAndCancelsThatRoom()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                ' a second room 1F 102 ROOM2 beside 101
                ProgramFixture.Click(f.frmACE.cmdFuka)
                For Each cv In {(RoomFukaInp.cl_FInp_Col_Kai, "1"), (RoomFukaInp.cl_FInp_Col_Kigou, "102"), (RoomFukaInp.cl_FInp_Col_Meisyou, "ROOM2"),
                                (RoomFukaInp.cl_FInp_Col_Menseki, "50"), (RoomFukaInp.cl_FInp_Col_Takasa, "3"), (RoomFukaInp.cl_FInp_Col_qcSH9_0, "2000")}
                    TypeCell(f.frmEditRoom.spdEditRoom, 1, cv.Item1, cv.Item2)
                Next
                ProgramFixture.Click(f.frmEditRoom.cmdOK)
                NewSystem("A3", Function(k) k.optKind(1))
                ProgramFixture.Click(f.frmMSelKeito.cmdSYOZOKU)
                Dim rooms = f.frmMSelRoom.spdMRoom_Sheet1
                Assert.Equal(2, rooms.RowCount)
                Dim row = If(rooms.Cells(0, 1).Text.Trim() = "102", 0, 1)

                ' left click on the room, then 室の選択: 各室負荷の修正 of that room
                ClickCell(f.frmMSelRoom.spdMRoom, row, 2)
                Dim shown As String = Nothing
                WhenVisible(f.frmMInpRoom, Sub()
                                               shown = RowText(f.frmMInpRoom.spdMRoom_Sheet1, 0, 2)
                                               ProgramFixture.Click(f.frmMInpRoom.cmdOK)
                                           End Sub)
                ProgramFixture.Click(f.frmMSelRoom.cmdInpRoom)
                Assert.Equal("1|102|ROOM2", shown)
                Assert.Equal("○", rooms.Cells(row, 4).Text.Trim())

                ' left click, then 選択の取消: that room is asked about and taken out of the system
                ClickCell(f.frmMSelRoom.spdMRoom, row, 1)
                Dim before = ProgramFixture.Messages.Count
                ProgramFixture.AnswerMessage(DialogResult.Yes)
                ProgramFixture.Click(f.frmMSelRoom.cmdTorikesi)
                Assert.Matches("室記号「102 *」", NewMessages(before))
                Assert.Equal("", rooms.Cells(row, 4).Text.Trim())
            End Sub)
    End Sub

    ' ---- unit air handler ----

    <Fact>
    Public Sub UnitAirHandler_SizedChartAndWritten()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                NewSystem("A2", Function(k) k.optKind(1))
                AssignRoom(f.frmMSelKeito.cmdSYOZOKU, Sub() ProgramFixture.Click(f.frmMInpRoom.cmdOK))
                Assert.Equal("○", f.frmMSelRoom.spdMRoom_Sheet1.Cells(0, 4).Text.Trim())
                Assert.True(f.frmMSelRoom.cmdGoAC.Enabled)
                ProgramFixture.Click(f.frmMSelRoom.cmdGoAC)
                Assert.True(f.frmMACU.Visible)
                Assert.StartsWith("ACu-", f.frmMACU.lblSenKataban.Text)

                ' 拡大描画: the psychrometric chart in its own window
                ProgramFixture.Click(f.frmMACU.cmdExtend)
                Assert.True(f.frmMSenzu.Visible)
                f.frmMSenzu.Close()

                ProgramFixture.Click(f.frmMACU.cmdOK)
                Assert.True(IO.File.Exists(gblAce.GBL_WorkingDirectory & ".ACU"))
            End Sub)
    End Sub

    <Fact>
    Public Sub UnitAirHandler_AirStates_ShowTheirEnthalpies()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                ' the room's air: 26 °C / 0.0105 kg/kg in summer, 22 °C / 0.0065 kg/kg in winter
                ProgramFixture.Click(f.frmACE.cmdFuka)
                For Each cv In {(RoomFukaInp.cl_FInp_Col_RSDB, "26"), (RoomFukaInp.cl_FInp_Col_RSx, "0.0105"),
                                (RoomFukaInp.cl_FInp_Col_RWDB, "22"), (RoomFukaInp.cl_FInp_Col_RWx, "0.0065")}
                    TypeCell(f.frmEditRoom.spdEditRoom, 0, cv.Item1, cv.Item2)
                Next
                ProgramFixture.Click(f.frmEditRoom.cmdOK)
                NewSystem("A4", Function(k) k.optKind(1))
                AssignRoom(f.frmMSelKeito.cmdSYOZOKU, Sub() ProgramFixture.Click(f.frmMInpRoom.cmdOK))
                ProgramFixture.Click(f.frmMSelRoom.cmdGoAC)
                ' the tabs 空気状態 冷房/暖房 after the sizing: each point's h [kJ/kg] agrees with its t and x
                Dim tab = f.frmMACU.tabMACU
                For Each page In {("空気状態 冷房", f.frmMACU.spdAirCond_0_Sheet1), ("空気状態 暖房", f.frmMACU.spdAirCond_1_Sheet1)}
                    tab.SelectedIndex = tab.TabPages.Cast(Of TabPage)().ToList().FindIndex(Function(p) p.Text = page.Item1)
                    Dim sheet = page.Item2
                    Assert.True(sheet.RowCount > 0)
                    For r = 0 To sheet.RowCount - 1
                        Dim t = Val(sheet.Cells(r, 1).Text), x = Val(sheet.Cells(r, 4).Text)
                        Dim h = 1.006 * t + x * (2501 + 1.805 * t)
                        Assert.InRange(Val(sheet.Cells(r, 3).Text), h - 1, h + 1)
                    Next
                Next
                ProgramFixture.Click(f.frmMACU.cmdOK)
            End Sub)
    End Sub

    ' ---- double coil ----

    <Fact>
    Public Sub DoubleCoil_SizedAndWritten()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                NewSystem("D1", Function(k) k.optDCU)
                Assert.Equal(TypAcdcu.SYUKEI_DCU, gblAce.GBL_KEITOU.Syukei)
                AssignRoom(f.frmMSelKeito.cmdSYOZOKU, Sub() ProgramFixture.Click(f.frmMInpRoom.cmdOK))
                ProgramFixture.Click(f.frmMSelRoom.cmdGoAC)
                Assert.True(f.frmMDCU.Visible)
                ProgramFixture.Click(f.frmMDCU.cmdOK)
                Assert.True(IO.File.Exists(gblAce.GBL_WorkingDirectory & ".DCU"))
            End Sub)
    End Sub

    <Fact>
    Public Sub DoubleCoil_HeatingMixedAir_TakesInTheOutdoorAir()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                ' the room's winter air 22 °C / 0.0065 kg/kg, and outdoor air for 10 persons at 30 m3/h
                ProgramFixture.Click(f.frmACE.cmdFuka)
                For Each cv In {(RoomFukaInp.cl_FInp_Col_RWDB, "22"), (RoomFukaInp.cl_FInp_Col_RWx, "0.0065"),
                                (RoomFukaInp.cl_FInp_Col_NHito, "10"), (RoomFukaInp.cl_FInp_Col_Gaiki, "30")}
                    TypeCell(f.frmEditRoom.spdEditRoom, 0, cv.Item1, cv.Item2)
                Next
                ProgramFixture.Click(f.frmEditRoom.cmdOK)
                NewSystem("D2", Function(k) k.optDCU)
                AssignRoom(f.frmMSelKeito.cmdSYOZOKU, Sub() ProgramFixture.Click(f.frmMInpRoom.cmdOK))
                ProgramFixture.Click(f.frmMSelRoom.cmdGoAC)
                ' 空気状態 暖房: the mixed air takes in the drier outdoor air, so its x is below the room's
                Dim tab = f.frmMDCU.tabMACU
                tab.SelectedIndex = tab.TabPages.Cast(Of TabPage)().ToList().FindIndex(Function(p) p.Text = "空気状態 暖房")
                Dim sheet = f.frmMDCU.spdAirCond_1_Sheet1
                Dim r = Enumerable.Range(0, sheet.RowCount).First(Function(i) sheet.Cells(i, 0).Text.Trim() = "混合空気")
                Assert.InRange(Val(sheet.Cells(r, 4).Text), 0.0001, 0.0063)
                ProgramFixture.Click(f.frmMDCU.cmdOK)
            End Sub)
    End Sub

    ' ---- desiccant system ----

    <Fact>
    Public Sub Desiccant_ChildSystem_RoomAndSizing()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                NewSystem("S1", Function(k) k.optSDU)
                ProgramFixture.Click(f.frmMSelKeito.cmdSYOZOKU)
                Assert.True(f.frmMSelKeitoSDU.Visible)
                ProgramFixture.Click(f.frmMSelKeitoSDU.cmdNEW)
                f.frmMInpKeitoSDUChild.txtKeitouKigou.Text = "SC1"
                f.frmMInpKeitoSDUChild.txtKeitouMeisyou.Text = "CHILD"
                f.frmMInpKeitoSDUChild._optKind_1.Checked = True
                ProgramFixture.Click(f.frmMInpKeitoSDUChild.cmdOK)
                Assert.Equal(1, f.frmMSelKeitoSDU.spdMSelKeitou_Sheet1.RowCount)
                f.frmMSelKeitoSDU.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)

                AssignRoom(f.frmMSelKeitoSDU.cmdSYOZOKU, Sub() ProgramFixture.Click(f.frmMInpRoom.cmdOK))
                ProgramFixture.Click(f.frmMSelRoom.cmdGoAC)
                ProgramFixture.Click(f.frmMACU.cmdOK)
                Assert.True(f.frmMSelKeitoSDU.Visible)

                ' デシカント外調機算定; OK asks whether to end with the rotor short of efficiency
                ProgramFixture.Click(f.frmMSelKeitoSDU.cmdGoAC)
                Assert.True(f.frmMSDU.Visible)
                ProgramFixture.AnswerMessage(DialogResult.OK)
                ProgramFixture.Click(f.frmMSDU.cmdOK)
                Assert.True(IO.File.Exists(gblAce.GBL_WorkingDirectory & ".SDU"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Desiccant_DeleteTheSecondToLastChild_KeepsItsRowSelected()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                NewSystem("S1", Function(k) k.optSDU)
                ProgramFixture.Click(f.frmMSelKeito.cmdSYOZOKU)
                For Each kigou In {"SC1", "SC2", "SC3"}
                    ProgramFixture.Click(f.frmMSelKeitoSDU.cmdNEW)
                    f.frmMInpKeitoSDUChild.txtKeitouKigou.Text = kigou
                    f.frmMInpKeitoSDUChild.txtKeitouMeisyou.Text = "CHILD"
                    f.frmMInpKeitoSDUChild._optKind_1.Checked = True
                    ProgramFixture.Click(f.frmMInpKeitoSDUChild.cmdOK)
                Next
                Dim list = f.frmMSelKeitoSDU.spdMSelKeitou_Sheet1
                Assert.Equal(3, list.RowCount)

                ' 削除 of SC2: the row it leaves is SC3's, and that row stays selected
                list.SetActiveCell(1, 0)
                list.AddSelection(1, 0, 1, 1)
                ProgramFixture.AnswerMessage(DialogResult.Yes)
                ProgramFixture.Click(f.frmMSelKeitoSDU.cmdDELETE)
                Assert.Equal("SC1|SC3", RowText(list, 0, 0) & "|" & RowText(list, 1, 0))
                Assert.Equal(1, list.GetSelection(0).Row)
            End Sub)
    End Sub

End Class
