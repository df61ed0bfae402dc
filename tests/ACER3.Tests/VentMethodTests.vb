Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>
''' The ventilation calculation methods of 計算方式 (frmKankiNo1..18) and their reference dialogs.
''' </summary>
<Collection("Program")>
Public Class VentMethodTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so error boxes are watched afresh before every
    ''' test in this class drives a form.
    ''' </summary>
    Public Sub New()
        VentTests.WatchErrorBoxes()
    End Sub

    ''' <summary>A new room 1F 101 of 50 m2 x 3 m (150 m3) of 換気種別 syubetu (1 supply and exhaust, 3 exhaust), and the method of the 計算方式 list at index i chosen (answered Yes): its form.</summary>
    Private Shared Function Method(i As Integer, Optional syubetu As Integer = 3) As Form
        ' The 50 m2 area and 150 m3 volume of this room feed the worked numbers below, e.g.
        ' density times area and ten air changes giving 1500.
        Dim f = VentTests.NewRoom("1", "101", "室", "50", "3")
        ' The list is zero-based, so 換気種別 1 selects index 0 and 3 selects index 2.
        f.cboKankiSyubetsu.SelectedIndex = syubetu - 1
        ' The Yes answer is queued before the method is changed, so it is waiting when changing
        ' the selection asks its question.
        ProgramFixture.AnswerMessage(DialogResult.Yes)
        f.cboKeisanHoushiki.SelectedIndex = i
        ' The number MidDelim reads from the chosen entry's text names the method's form. It need
        ' not equal the list index: index 3 opens frmKankiNo4 in the room list test.
        Dim no = CInt(MidDelim(f.cboKeisanHoushiki.Text, 2))
        ' Single throws when no such form or more than one is open, which is why the tests call
        ' CloseAll before opening another method.
        Return System.Windows.Forms.Application.OpenForms.Cast(Of Form)().Single(Function(x) x.Name = "frmKankiNo" & no)
    End Function

    <Fact>
    Public Sub PerPerson_FlowIsRateTimesPeopleOrDensityTimesArea()
        VentDialogTests.Check(Sub()
                  Dim f = Method(1)
                  ' K 30 and N 5 persons give 30 x 5 = 150, checked on lblV.
                  VentTests.Enter(VentDialogTests.Ctl(f, "txtK"), "30")
                  VentTests.Enter(VentDialogTests.Ctl(f, "_txtN_0"), "5")
                  Assert.Equal("150", Trim(VentDialogTests.Ctl(f, "lblV").Text))
                  ' The second option switches N from a head count to density times area: 0.2 x 50
                  ' m2 = 10 persons, 30 x 10 = 300.
                  CType(VentDialogTests.Ctl(f, "_optCalcKind_1"), RadioButton).Checked = True
                  VentTests.Enter(VentDialogTests.Ctl(f, "_txtN_1"), "0.2")
                  Assert.Equal("300", Trim(VentDialogTests.Ctl(f, "lblV").Text))
                  ' The flow is also carried into the method's first volume box.
                  Assert.Equal("300", Trim(VentDialogTests.Ctl(f, "_txtV_0").Text))
              End Sub)
    End Sub

    <Fact>
    Public Sub CO2_FlowIsGenerationOverAllowedRiseTimesPeople()
        VentDialogTests.Check(Sub()
                  Dim f = Method(2)
                  VentTests.Enter(VentDialogTests.Ctl(f, "txtMitsudo"), "0.2")
                  ' The density alone sets the people: 0.2 x 50 m2 = 10.
                  Assert.Equal("10", Trim(VentDialogTests.Ctl(f, "lblN").Text))
                  VentTests.Enter(VentDialogTests.Ctl(f, "_txtCO2_0"), "0.02")
                  VentTests.Enter(VentDialogTests.Ctl(f, "_txtCO2_1"), "0.001")
                  VentTests.Enter(VentDialogTests.Ctl(f, "_txtCO2_2"), "0.0004")
                  ' 0.02 x 10 / (0.001 - 0.0004)
                  Assert.Equal("333", Trim(VentDialogTests.Ctl(f, "lblV").Text))
              End Sub)
    End Sub

    <Fact>
    Public Sub TemperatureAndHumidity_FlowRemovesTheHeatOrTheMoisture()
        VentDialogTests.Check(Sub()
                  Dim f = Method(3)
                  VentTests.Enter(VentDialogTests.Ctl(f, "txtHs"), "1")
                  VentTests.Enter(VentDialogTests.Ctl(f, "_txtt_0"), "40")
                  VentTests.Enter(VentDialogTests.Ctl(f, "_txtt_1"), "30")
                  ' 3600 x 1 / (1.0 x 1.2 x (40 - 30))
                  Assert.Equal("300", Trim(VentDialogTests.Ctl(f, "lblQ").Text))
                  ' Closes the first method's forms so Method can open a new room and find a
                  ' single form for the humidity method.
                  VentTests.CloseAll()
                  f = Method(4)
                  VentTests.Enter(VentDialogTests.Ctl(f, "txtW"), "1.2")
                  VentTests.Enter(VentDialogTests.Ctl(f, "_txtx_0"), "0.012")
                  VentTests.Enter(VentDialogTests.Ctl(f, "_txtx_1"), "0.01")
                  ' 1.2 / (1.2 x (0.012 - 0.010))
                  Assert.Equal("500", Trim(VentDialogTests.Ctl(f, "lblQ").Text))
              End Sub)
    End Sub

    <Fact>
    Public Sub Humidity_AMoistureBelowTheSmallestStepCountsAsTheSmallestStep()
        VentDialogTests.Check(Sub()
                  Dim f = Method(4)
                  ' The two humidities are entered first so that the W entered last triggers the
                  ' minimum rule and the recalculation together.
                  VentTests.Enter(VentDialogTests.Ctl(f, "_txtx_0"), "0.012")
                  VentTests.Enter(VentDialogTests.Ctl(f, "_txtx_1"), "0.011")
                  ' W 0.004 rounds to 0.00, below the 0.01 minimum, so 0.01 is taken
                  VentTests.Enter(VentDialogTests.Ctl(f, "txtW"), "0.004")
                  ' The entered value is replaced in the box itself, not only in the calculation.
                  Assert.Equal("0.01", Trim(VentDialogTests.Ctl(f, "txtW").Text))
                  ' 0.01 / (1.2 x (0.012 - 0.011))
                  Assert.Equal("8", Trim(VentDialogTests.Ctl(f, "lblQ").Text))
              End Sub)
    End Sub

    <Fact>
    Public Sub FormaldehydeAndParking_FlowFollowsTheArea()
        VentDialogTests.Check(Sub()
                  Dim f = Method(5)
                  VentTests.Enter(VentDialogTests.Ctl(f, "_txtAldehyde_0"), "20")
                  VentTests.Enter(VentDialogTests.Ctl(f, "_txtAldehyde_1"), "100")
                  VentTests.Enter(VentDialogTests.Ctl(f, "_txtAldehyde_2"), "50")
                  ' 20 / 100 x 50
                  Assert.Equal("10", Trim(VentDialogTests.Ctl(f, "lblV").Text))
                  VentTests.CloseAll()
                  ' The parking method needs no input: its flow comes from the room's area alone
                  ' and shows both in lblQ2 and the first volume.
                  f = Method(12)
                  ' 14 x 50 m2
                  Assert.Equal("700", Trim(VentDialogTests.Ctl(f, "lblQ2").Text))
                  Assert.Equal("700", Trim(VentDialogTests.Ctl(f, "_lblV_0").Text))
              End Sub)
    End Sub

    ''' <summary>
    ''' The active sheet of the method's spdTable grid, where most methods take one appliance or
    ''' machine per row.
    ''' </summary>
    Private Shared Function Sheet(f As Form) As SheetView
        Return CType(VentDialogTests.Ctl(f, "spdTable"), FpSpread).ActiveSheet
    End Function

    <Fact>
    Public Sub ElectricalAndElevatorRooms_FlowRemovesTheMachinesHeat()
        VentDialogTests.Check(Sub()
                  ' 電気室: t1 40, t2 34 (the document's outdoor temperature) by default
                  Dim f = Method(10)
                  Assert.Equal("40.0", Trim(VentDialogTests.Ctl(f, "_txtt_0").Text))
                  Assert.Equal("34.0", Trim(VentDialogTests.Ctl(f, "_txtt_1").Text))
                  ' Row 0, column 2 takes the kW and column 3 the count of units.
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 2, "10")
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 3, "2")
                  ' 3600 x 10 kW / (1.0 x 1.2 x (40 - 34)) x 2 units
                  Assert.Equal("10000", Trim(Sheet(f).Cells(0, 4).Text))
                  Assert.Equal("10000", Trim(VentDialogTests.Ctl(f, "_lblV_0").Text))
                  VentTests.CloseAll()
                  ' エレベーター機械室: HE = 0.00116 L V F N with F = 1/40
                  f = Method(11)
                  ' Column 1 takes L 1000 and column 2 V 60: 0.00116 x 1000 x 60 / 40 = 1.74,
                  ' shown with three decimals in column 6.
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 1, "1000")
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 2, "60")
                  Assert.Equal("1.740", Trim(Sheet(f).Cells(0, 6).Text))
                  ' 3600 x 1.74 kW / (1.2 x 6)
                  Assert.Equal("870", Trim(VentDialogTests.Ctl(f, "lblQ").Text))
              End Sub)
    End Sub

    <Fact>
    Public Sub BoilerAndCogenerationRooms_ExhaustIsTheHeatFlowAndSupplyAddsTheCombustionAir()
        VentDialogTests.Check(Sub()
                  ' 換気種別 1 gives the form both an exhaust (_lblV_0) and a supply (_lblV_1) volume.
                  Dim f = Method(7, 1)
                  ' H1 1 kW; flue A 2 m2, K 0.5 W/(m2 K), t3 200: H2 = 2 x 0.5 x (200 - 40) = 160 W
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 1, "1")
                  ' Column 2 takes A, column 3 K and column 4 t3; column 5 shows H2 in kW.
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 2, "2")
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 3, "0.5")
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 4, "200")
                  Assert.Equal("0.160", Trim(Sheet(f).Cells(0, 5).Text))
                  ' 3600 x 1.16 kW / (1.0 x 1.2 x (40 - 34))
                  Assert.Equal("580", Trim(Sheet(f).Cells(0, 10).Text))
                  Assert.Equal("580", Trim(VentDialogTests.Ctl(f, "_lblV_0").Text))
                  ' city gas C 1 m3/h: V = 1 x 40640 / 3600 = 11.289 kW, V q = 11.289 x 1.204 = 13.6 m3/h more supply
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 6, "1")
                  ' Column 7 shows the fuel's output in kW from the volume typed in column 6.
                  Assert.Equal("11.289", Trim(Sheet(f).Cells(0, 7).Text))
                  ' Column 10 now holds 580 + 13.6 = 593.6, shown as 594, while the exhaust stays
                  ' at 580 and only the supply takes the combustion air.
                  Assert.Equal("594", Trim(Sheet(f).Cells(0, 10).Text))
                  Assert.Equal("580", Trim(VentDialogTests.Ctl(f, "_lblV_0").Text))
                  Assert.Equal("594", Trim(VentDialogTests.Ctl(f, "_lblV_1").Text))
                  ' Column 9 set to 2 raises the exhaust total, which the test pins at 1161.
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 9, "2")
                  Assert.Equal("1161", Trim(VentDialogTests.Ctl(f, "_lblV_0").Text))
                  VentTests.CloseAll()
                  f = Method(9)
                  ' G 10, H 1000, f 0.03 (default), P 1 kW, eta 0.5: V1 = (300 + 3600) / (1.2 x 6) = 542
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 1, "10")
                  ' Column 3 is left alone so its default f 0.03 is used; G x H x f = 10 x 1000 x
                  ' 0.03 = 300.
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 2, "1000")
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 4, "1")
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 5, "0.5")
                  ' 3900 / 7.2 = 541.7, shown as 542.
                  Assert.Equal("542", Trim(Sheet(f).Cells(0, 6).Text))
                  ' a 10, eps 1: V2 = 10 x 10 x 1 x (273 + 34) / 273 = 112
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 7, "10")
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 8, "1")
                  ' 100 x 307 / 273 = 112.45, shown as 112.
                  Assert.Equal("112", Trim(Sheet(f).Cells(0, 9).Text))
                  ' Row 4, column 10 holds the sum 542 + 112 = 654, while the exhaust volume takes
                  ' V1 alone.
                  Assert.Equal("654", Trim(Sheet(f).Cells(4, 10).Text))
                  Assert.Equal("542", Trim(VentDialogTests.Ctl(f, "_lblV_0").Text))
              End Sub)
    End Sub

    <Fact>
    Public Sub ChillerRoom_FlowByTonnageBand_NotBelowTheAirChanges()
        VentDialogTests.Check(Sub()
                  Dim f = Method(8)
                  ' Q2 = 150 m3 x 10 air changes
                  Assert.Equal("1500", Trim(VentDialogTests.Ctl(f, "lblQ2").Text))
                  ' under 100 t: 0.4 x 60 T x N
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 1, "50")
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 2, "2")
                  ' 0.4 x 60 x 50 x 2 = 2400, above Q2, so the volume follows the tonnage.
                  Assert.Equal("2400", Trim(Sheet(f).Cells(0, 3).Text))
                  Assert.Equal("2400", Trim(VentDialogTests.Ctl(f, "_lblV_0").Text))
                  ' 100 t and over: 2 x 60 T^0.65 x N
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 1, "200")
                  ' 200^0.65 is about 31.31, and 2 x 60 x 31.31 x 2 = 7514.
                  Assert.Equal("7514", Trim(Sheet(f).Cells(0, 3).Text))
                  ' below 20 t counts as 20 t: 480 x 2 < Q2
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 1, "5")
                  ' 5 t is raised to 20 t: 0.4 x 60 x 20 x 2 = 960.
                  Assert.Equal("960", Trim(Sheet(f).Cells(0, 3).Text))
                  ' 960 is below Q2 1500, so the volume takes the air changes instead.
                  Assert.Equal("1500", Trim(VentDialogTests.Ctl(f, "_lblV_0").Text))
              End Sub)
    End Sub

    <Fact>
    Public Sub FireRoom_FlowIsConstantTimesGasTimesConsumption_NotBelowTheAirChanges()
        VentDialogTests.Check(Sub()
                  Dim f = Method(6, 1)
                  ' vaSpread2 is the second grid, which sets V1 from the appliance rows beside V2
                  ' from the air changes.
                  Dim v = CType(VentDialogTests.Ctl(f, "vaSpread2"), FpSpread).ActiveSheet
                  ' a new appliance: city gas 13A (0.93 m3/kWh), K 40 (no hood)
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 0, "コンロ")
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 4, "10")
                  Assert.Equal("13A", Trim(Sheet(f).Cells(0, 2).Text))
                  ' Only the name and the kW are typed; the fuel and K are filled in by the form.
                  Assert.Equal("40", Trim(Sheet(f).Cells(0, 5).Text))
                  ' V1 = 40 x 0.93 x 10 kW; V2 = 150 m3 x 10
                  Assert.Equal("372", Trim(Sheet(f).Cells(0, 7).Text))
                  Assert.Equal("372", Trim(v.Cells(0, 7).Text))
                  Assert.Equal("1500", Trim(v.Cells(1, 5).Text))
                  ' V1 372 is below V2 1500, so the larger V2 is taken as the exhaust.
                  Assert.Equal("1500", Trim(VentDialogTests.Ctl(f, "_lblV_0").Text))
                  ' supply is the exhaust less 15 %
                  Assert.Equal("1304", Trim(VentDialogTests.Ctl(f, "_lblV_1").Text))
                  VentTests.TypeCell(VentDialogTests.Ctl(f, "spdTable"), 0, 4, "50")
                  ' 40 x 0.93 x 50 = 1860 now passes V2 and becomes the exhaust.
                  Assert.Equal("1860", Trim(VentDialogTests.Ctl(f, "_lblV_0").Text))
              End Sub)
    End Sub

    <Fact>
    Public Sub FireRoom_LPGasFromTheFuelPicker_GivesItsFuelAndAnAirflow()
        VentDialogTests.Check(Sub()
                  Dim f = Method(6, 1)
                  Dim spd = CType(VentDialogTests.Ctl(f, "spdTable"), FpSpread)
                  VentTests.TypeCell(spd, 0, 0, "コンロ")
                  VentTests.TypeCell(spd, 0, 4, "10")
                  ' the fuel button: ＬＰガス (fuel id 14) in frmKSelNenryou
                  ProgramFixture.WhenShown(Function(d)
                                               If d.Name <> "frmKSelNenryou" Then Return False
                                               CType(VentDialogTests.Ctl(d, "_optNenryou_14"), RadioButton).Checked = True
                                               ProgramFixture.Click(VentDialogTests.Ctl(d, "cmdOK"))
                                               Return True
                                           End Function)
                  ' The picker opens from column 3 of the row, so that cell is made active before
                  ' Space is pressed.
                  spd.ActiveSheet.SetActiveCell(0, 3)
                  VentTests.Raise(spd, "OnKeyDown", New KeyEventArgs(Keys.Space))
                  Assert.Equal("LPG", Trim(Sheet(f).Cells(0, 2).Text))
                  ' V1 = 40 x 0.93 x 10 kW
                  Assert.Equal("372", Trim(Sheet(f).Cells(0, 7).Text))
              End Sub)
    End Sub

    ''' <summary>When the dialog formName shows: its first row whose column col reads as a number is made active,
    ''' its text kept in picked, and OK clicked.</summary>
    Private Shared Sub PickRow(formName As String, col As Integer, picked As List(Of String), Optional activeCol As Integer = -1)
        ' Any other form is passed over with False.
        ProgramFixture.WhenShown(Function(d)
                                     If d.Name <> formName Then Return False
                                     Dim sh = CType(VentDialogTests.Ctl(d, "vaSpread1"), FpSpread).ActiveSheet
                                     ' Rows are searched in order, so the first matching row wins.
                                     For r = 0 To sh.RowCount - 1
                                         Dim t = sh.Cells(r, col).Text
                                         ' AndAlso binds tighter than OrElse, so a row matches on
                                         ' a non-zero number or on any text holding a bracket. A
                                         ' "0" cell is skipped, "5" or "0.1(0.2)" matches.
                                         If IsNumeric(t) AndAlso Val(t) <> 0 OrElse t.Contains("(") Then
                                             picked.Add(t)
                                             ' The active cell sits in col unless activeCol names
                                             ' another column.
                                             sh.SetActiveCell(r, If(activeCol < 0, col, activeCol))
                                             ProgramFixture.Click(VentDialogTests.Ctl(d, "cmdOK"))
                                             Return True
                                         End If
                                     Next
                                     ' With no matching row OK is not clicked and nothing is added
                                     ' to picked.
                                     Return False
                                 End Function)
    End Sub

    <Fact>
    Public Sub ReferenceDialogs_TheChosenValueComesBackIntoTheMethod()
        VentDialogTests.Check(Sub()
                  Dim picked As New List(Of String)
                  ' 換気回数: 室用途別換気回数 (MASTER\kanki.ace)
                  Dim f = ProgramFixture.Forms.frmKInpRoom
                  VentTests.NewRoom("1", "101", "室", "50", "3")
                  ' The room input opens the method form first chosen for a new room, here
                  ' frmKankiNo1.
                  ProgramFixture.Click(f.cmdGoKanki)
                  Dim k1 = ProgramFixture.Forms.frmKankiNo1
                  ' Registered before Command1 opens frmK, so the handler is waiting when the
                  ' modal dialog shows.
                  PickRow("frmK", 5, picked)
                  ProgramFixture.Click(k1.Command1)
                  Assert.Single(picked)
                  ' Compared as Short so a "5" picked and "5.0" shown agree.
                  Assert.Equal(CShort(picked(0)), CShort(Val(k1.txtKaisuu.Text)))
                  Assert.Equal(CStr(150 * CShort(picked(0))), Trim(k1.lblKaiFuu.Text))
                  VentTests.CloseAll()
                  ' 人員: 人員密度 of the room's use, the typical value in brackets
                  picked.Clear()
                  Dim k2 = Method(1)
                  CType(VentDialogTests.Ctl(k2, "_optCalcKind_1"), RadioButton).Checked = True
                  PickRow("frmKRhito", 1, picked)
                  ProgramFixture.Click(VentDialogTests.Ctl(k2, "cmdREF"))
                  ' The number between the brackets is taken: "x(0.2)" gives 0.2.
                  Dim n = CDbl(Split(Split(picked(0), "(")(1), ")")(0))
                  Assert.Equal(n, CDbl(VentDialogTests.Ctl(k2, "_txtN_1").Text))
                  ' K is not typed here, so the 30 is the value the form starts with; 30 x n x 50
                  ' m2.
                  Assert.Equal(CStr(CInt(30 * n * 50)), Trim(VentDialogTests.Ctl(k2, "lblV").Text))
                  VentTests.CloseAll()
                  ' CO2: 人員密度 and CO2 発生量 (first column 0.023)
                  picked.Clear()
                  Dim k3 = Method(2)
                  PickRow("frmKRhito", 1, picked)
                  ' _cmdREF_1 opens the density list and fills txtMitsudo.
                  ProgramFixture.Click(VentDialogTests.Ctl(k3, "_cmdREF_1"))
                  n = CDbl(Split(Split(picked(0), "(")(1), ")")(0))
                  Assert.Equal(n, CDbl(VentDialogTests.Ctl(k3, "txtMitsudo").Text))
                  ProgramFixture.WhenShown(Function(d)
                                               If d.Name <> "frmKRCO2Hassei" Then Return False
                                               ' Cell (0, 0) is the first row's first column.
                                               CType(VentDialogTests.Ctl(d, "vaSpread1"), FpSpread).ActiveSheet.SetActiveCell(0, 0)
                                               ProgramFixture.Click(VentDialogTests.Ctl(d, "cmdOK"))
                                               Return True
                                           End Function)
                  ProgramFixture.Click(VentDialogTests.Ctl(k3, "_cmdREF_0"))
                  ' The CO2 box shows the generation with four decimals.
                  Assert.Equal("0.0230", Trim(VentDialogTests.Ctl(k3, "_txtCO2_0").Text))
                  VentTests.CloseAll()
                  ' ホルムアルデヒド: 発散速度 Em
                  picked.Clear()
                  Dim k18 = Method(5)
                  PickRow("frmKREm", 2, picked)
                  ProgramFixture.Click(VentDialogTests.Ctl(k18, "_cmdREF_0"))
                  ' Compared as whole numbers, since the grid and the box may show different
                  ' decimals.
                  Assert.Equal(CInt(Val(picked(0))), CInt(VentDialogTests.Ctl(k18, "_txtAldehyde_0").Text))
              End Sub)
    End Sub

    ''' <summary>
    ''' Reads one room record back from the working document's .ROM file to check what the room list
    ''' saved.
    ''' </summary>
    Private Shared Function ReadRoom(recNo As Short) As typAcr.RoomConditionRec
        Dim rom As New typAcr.RoomConditionRec
        ' Initialize prepares the record's fixed-length fields before FileGet fills them.
        rom.Initialize()
        Dim f As Integer = FreeFile()
        ' Random access with RoomConditionRecLength makes recNo 1 the first room, 2 the second.
        FileOpen(f, gblAce.GBL_WorkingDirectory & ".ROM", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, typAcr.RoomConditionRecLength)
        FileGet(f, rom, recNo)
        ' Closed at once so the file number is free again and the program can reopen the file.
        FileClose(f)
        Return rom
    End Function

    ''' <summary>Selects row r of the ventilation room list.</summary>
    Private Shared Sub SelectListRow(r As Integer)
        ' Both the active cell and the selection are set, covering the whole row width.
        Dim sh = ProgramFixture.Forms.frmKSelRoom.spdKSelRoom_Sheet1
        sh.ClearSelection()
        sh.SetActiveCell(r, 0)
        sh.AddSelection(r, 0, 1, sh.ColumnCount)
    End Sub

    <Fact>
    Public Sub RoomList_EditCopyDelete_TheSavedRoomComesBack()
        VentDialogTests.Check(Sub()
                  ' 新規: 温度制御, Hs 1 kW, tr 40, to 30 -> 300, on exhaust system EF-1
                  Dim k4 = Method(3)
                  VentTests.Enter(VentDialogTests.Ctl(k4, "txtHs"), "1")
                  VentTests.Enter(VentDialogTests.Ctl(k4, "_txtt_0"), "40")
                  VentTests.Enter(VentDialogTests.Ctl(k4, "_txtt_1"), "30")
                  ProgramFixture.Click(VentDialogTests.Ctl(k4, "cmdOK"))
                  Dim inp = ProgramFixture.Forms.frmKInpRoom
                  ' Leave is used so the values are taken as when focus leaves the box.
                  VentTests.Leave(inp.cboKeitouKigou(0), "EF-1")
                  VentTests.Leave(inp.TXTKeitouMeisyou(0), "機械室排気")
                  ProgramFixture.Click(inp.cmdOK)
                  Dim sel = ProgramFixture.Forms.frmKSelRoom
                  Assert.Equal(1, sel.spdKSelRoom_Sheet1.RowCount)
                  ' The saved room holds the 300 from the method as its decided exhaust.
                  Assert.Equal(300, ReadRoom(1).VRM.EXKettei)
                  ' 修正: the room, its method, its system and the method's inputs come back
                  SelectListRow(0)
                  ProgramFixture.Click(sel.cmdOK)
                  inp = ProgramFixture.Forms.frmKInpRoom
                  ' Column 1 of the room grid holds the room symbol.
                  Assert.Equal("101", Trim(inp.spdKRoom_Sheet1.Cells(0, 1).Text))
                  Assert.StartsWith("温度制御", inp.cboKeisanHoushiki.Text)
                  Assert.Equal("EF-1", Trim(inp.cboKeitouKigou(0).Text))
                  ProgramFixture.Click(inp.cmdGoKanki)
                  k4 = ProgramFixture.Forms.frmKankiNo4
                  ' The inputs come back formatted: Hs with three decimals, temperatures with one.
                  Assert.Equal("1.000", Trim(VentDialogTests.Ctl(k4, "txtHs").Text))
                  Assert.Equal("40.0", Trim(VentDialogTests.Ctl(k4, "_txtt_0").Text))
                  Assert.Equal("30.0", Trim(VentDialogTests.Ctl(k4, "_txtt_1").Text))
                  Assert.Equal("300", Trim(VentDialogTests.Ctl(k4, "lblQ").Text))
                  ' Cancelling both forms returns to the list without saving the edit.
                  ProgramFixture.Click(VentDialogTests.Ctl(k4, "cmdCANCEL"))
                  ProgramFixture.Click(inp.cmdCANCEL)
                  ' コピー: a second room with the same calculation
                  SelectListRow(0)
                  ProgramFixture.Click(sel.cmdCOPY)
                  inp = ProgramFixture.Forms.frmKInpRoom
                  ' the copy leaves floor, symbol and name to be given
                  VentTests.TypeCell(inp.spdKRoom, 0, 0, "1")
                  VentTests.TypeCell(inp.spdKRoom, 0, 1, "102")
                  VentTests.TypeCell(inp.spdKRoom, 0, 2, "機械室2")
                  ProgramFixture.Click(inp.cmdOK)
                  Assert.Equal(2, sel.spdKSelRoom_Sheet1.RowCount)
                  Dim copy = ReadRoom(2)
                  Assert.Equal("102", Trim(copy.ROOM.Kigou))
                  ' The copy keeps the original's method number and its 300.
                  Assert.Equal(4S, copy.VRM.KeisanNo)
                  Assert.Equal(300, copy.VRM.EXKettei)
                  ' 系統一覧表示: EF-1 carries both rooms
                  Dim shown = ""
                  ProgramFixture.WhenShown(Function(d)
                                               If d.Name <> "frmKDispKeitou" Then Return False
                                               Dim sh = CType(VentDialogTests.Ctl(d, "spdKSelKeitou"), FpSpread).ActiveSheet
                                               ' The first row's five columns are joined with "|"
                                               ' for a single comparison.
                                               For c = 0 To 4 : shown &= Trim(sh.Cells(0, c).Text) & "|" : Next
                                               ProgramFixture.Click(VentDialogTests.Ctl(d, "cmdItiranCLOSE"))
                                               Return True
                                           End Function)
                  ProgramFixture.Click(sel.cmdItiran)
                  ' EF-1 carries both rooms: 300 + 300 = 600 and a count of 2.
                  Assert.Equal("排気|EF-1|機械室排気|600|2|", shown)
                  ' 削除
                  SelectListRow(1)
                  ' The OK answer is queued before each delete, which asks for confirmation.
                  ProgramFixture.AnswerMessage(DialogResult.OK)
                  ProgramFixture.Click(sel.cmdDELETE)
                  Assert.Equal(1, sel.spdKSelRoom_Sheet1.RowCount)
                  ' After deleting row 1, the row left is room 101, shown in column 3.
                  Assert.Equal("101", Trim(sel.spdKSelRoom_Sheet1.Cells(0, 3).Text))
                  SelectListRow(0)
                  ProgramFixture.AnswerMessage(DialogResult.OK)
                  ProgramFixture.Click(sel.cmdDELETE)
                  ' The deleted room's record stays in the file with Cond -1.
                  Assert.Equal(-1S, ReadRoom(1).Cond)
                  ' 閉じる: the system file is rebuilt from the rooms, EF-1 now has none and is emptied
                  ProgramFixture.Click(sel.cmdCLOSE)
                  Dim vkt As New typAcv.VktRec
                  Dim fn As Integer = FreeFile()
                  ' Read with Len(vkt) as the record length, so record 1 is the first system.
                  FileOpen(fn, gblAce.GBL_WorkingDirectory & ".VKT", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(vkt))
                  FileGet(fn, vkt, 1)
                  FileClose(fn)
                  ' With no rooms left, EF-1's record is marked with ID -1.
                  Assert.Equal(-1S, vkt.ID)
              End Sub)
    End Sub

End Class
