Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>
''' The dialogs the ventilation method forms open from their grids and buttons
''' (frmKankiNo11's reference cells, frmKankiNo6's hood, frmKankiNo3's CO2 pick) and what they hand back.
''' </summary>
<Collection("Program")>
Public Class VentDialogTests

    Public Sub New()
        VentTests.WatchErrorBoxes()
    End Sub

    ''' <summary>Presses the space bar on a grid's cell (button cells click).</summary>
    Private Shared Sub PressCell(spd As Control, row As Integer, col As Integer)
        CType(spd, FpSpread).ActiveSheet.SetActiveCell(row, col)
        VentTests.Raise(spd, "OnKeyDown", New KeyEventArgs(Keys.Space))
    End Sub

    Friend Shared Function Ctl(f As Form, name As String) As Control
        Return ProgramFixture.AllControls(f).Single(Function(c) c.Name = name)
    End Function

    Private Shared Function Sheet(f As Form, Optional grid As String = "spdTable") As SheetView
        Return CType(Ctl(f, grid), FpSpread).ActiveSheet
    End Function

    ''' <summary>Runs a test body on the UI thread; no error box may show, and nothing is left open.</summary>
    Friend Shared Sub Check(body As Action)
        Try
            ProgramFixture.Run(Sub()
                                   Try
                                       body()
                                   Finally
                                       VentTests.CloseAll()
                                   End Try
                               End Sub)
            Assert.Empty(VentTests.errors)
        Finally
            ProgramFixture.ClearAnswers()
        End Try
    End Sub

    ''' <summary>A new room 1F 101 of 50 m2 x 3 m, 換気種別 syubetu, on method keisanNo: chosen from the 計算方式
    ''' list (answered Yes) where it is offered, else given as the stored room's number. Its method form.</summary>
    Private Shared Function Method(keisanNo As Short, Optional syubetu As Integer = 3) As Form
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        ProgramFixture.Click(ProgramFixture.Forms.frmACE.cmdKanki)
        ProgramFixture.Click(ProgramFixture.Forms.frmKSelRoom.cmdNEW)
        Dim f = ProgramFixture.Forms.frmKInpRoom
        For Each t In {"1", "101", "室", "50", "3"}.Select(Function(s, i) New With {s, i})
            VentTests.TypeCell(f.spdKRoom, 0, t.i, t.s)
        Next
        f.cboKankiSyubetsu.SelectedIndex = syubetu - 1
        Dim index = -1
        For i = 0 To f.cboKeisanHoushiki.Items.Count - 1
            If CShort(MidDelim(CStr(f.cboKeisanHoushiki.Items(i)), 2)) = keisanNo Then index = i
        Next
        If index >= 0 Then
            ProgramFixture.AnswerMessage(DialogResult.Yes)
            f.cboKeisanHoushiki.SelectedIndex = index
        Else
            Dim fld = GetType(frmKInpRoom).GetField("EDT", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim edt As typAcr.RoomConditionRec = fld.GetValue(f)
            edt.VRM.KeisanNo = keisanNo
            fld.SetValue(f, edt)
            ProgramFixture.Click(f.cmdGoKanki)
        End If
        Return System.Windows.Forms.Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Name = "frmKankiNo" & keisanNo)
    End Function

    ''' <summary>When the dialog formName shows: act on it, then click its OK button.</summary>
    Private Shared Sub OnDialog(formName As String, act As Action(Of Form))
        ProgramFixture.WhenShown(Function(d)
                                     If d.Name <> formName Then Return False
                                     act(d)
                                     ProgramFixture.Click(Ctl(d, "cmdOK"))
                                     Return True
                                 End Function)
    End Sub

    ''' <summary>frmKankiNo11 (ガスタービン): each reference button cell opens its chart or table, and the
    ''' value taken there lands in the row's value column and in the row's flows.</summary>
    <Fact>
    Public Sub GasTurbine_ReferenceCells_TheDialogsValueLandsInTheRow()
        Check(Sub()
                  Dim k = Method(11, 1)
                  Dim sh = Sheet(k)
                  VentTests.TypeCell(Ctl(k, "spdTable"), 1, 1, "20")
                  VentTests.TypeCell(Ctl(k, "spdTable"), 1, 2, "10")
                  ' q1 (frmKRq1), q2 (frmKRq2) and QG (frmKRQG): a cell of the table
                  Dim picked As String = Nothing
                  For Each c In {New With {.dlg = "frmKRq1", .btn = 4}, New With {.dlg = "frmKRq2", .btn = 6}, New With {.dlg = "frmKRQG", .btn = 11}}
                      OnDialog(c.dlg, Sub(d)
                                          Dim g = Sheet(d, "vaSpread2")
                                          g.SetActiveCell(g.RowCount - 1, 1)
                                          picked = g.Cells(g.RowCount - 1, 1).Text
                                      End Sub)
                      picked = Nothing
                      PressCell(Ctl(k, "spdTable"), 1, c.btn)
                      Assert.False(String.IsNullOrEmpty(picked), c.dlg)
                      Assert.Equal(CDbl(Strf_.ChgVal(picked)), CDbl(Strf_.ChgVal(sh.Cells(1, c.btn - 1).Text)))
                  Next
                  ' QE (frmKRQE): from the turbine's output
                  OnDialog("frmKRQE", Sub(d)
                                          Dim t = Ctl(d, "txtPS")
                                          t.Text = "1000"
                                          VentTests.Raise(t, "OnLeave", EventArgs.Empty)
                                      End Sub)
                  PressCell(Ctl(k, "spdTable"), 1, 9)
                  Assert.Equal("150", Trim(sh.Cells(1, 8).Text))
                  ' QC (frmKRQc): from the chart at the noise level chosen
                  Dim qc As String = Nothing
                  OnDialog("frmKRQc", Sub(d)
                                          CType(Ctl(d, "_optdBA_0"), RadioButton).Checked = True
                                          qc = Trim(Ctl(d, "lblQC").Text)
                                      End Sub)
                  PressCell(Ctl(k, "spdTable"), 1, 13)
                  Assert.Equal(qc, Trim(sh.Cells(1, 12).Text))
                  Assert.Equal(1S, CShort(GetType(frmKankiNo11).GetField("KIKISU", BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).GetValue(k)))
              End Sub)
    End Sub

    Private Shared Function Rec(k As Form, i As Integer) As typAcv.VclRec
        Dim keh As Array = GetType(frmKankiNo6).GetField("Keh", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(k)
        Return CType(keh.GetValue(i), typAcv.VclRec)
    End Function

    Private Shared Sub SelectRow(k As Form, r As Integer)
        Dim sh = Sheet(k)
        sh.ClearSelection()
        sh.SetActiveCell(r, 0)
        sh.AddSelection(r, 0, 1, sh.ColumnCount)
    End Sub

    ''' <summary>frmKankiNo6 (火を使用する室): ﾌｰﾄﾞ作成 puts a hood (a 小計 row, then the フード row) above the
    ''' active appliance and opens frmKHood, whose size and face velocity give the hood's flow; the フード
    ''' cell opens it again; copy, paste and delete take the hood's two rows together.</summary>
    <Fact>
    Public Sub FireRoom_Hood_MadeInTheDialog_CopiedPastedAndDeletedAsAPair()
        Check(Sub()
                  Dim k = Method(6, 1)
                  VentTests.TypeCell(Ctl(k, "spdTable"), 0, 0, "コンロ")
                  VentTests.TypeCell(Ctl(k, "spdTable"), 0, 4, "10")
                  Sheet(k).SetActiveCell(0, 0)
                  Dim shown As String = Nothing
                  OnDialog("frmKHood", Sub(d)
                                           For Each t In {New With {.c = Ctl(d, "_txtA_0"), .v = "1.0"}, New With {.c = Ctl(d, "_txtA_1"), .v = "0.6"}, New With {.c = Ctl(d, "txtS"), .v = "0.3"}}
                                               t.c.Text = t.v
                                               VentTests.Raise(t.c, "OnKeyDown", New KeyEventArgs(Keys.Return))
                                           Next
                                           shown = Trim(Sheet(d).Cells(0, 1).Text) & "|" & Trim(Sheet(d).Cells(0, 2).Text)
                                       End Sub)
                  ProgramFixture.Click(Ctl(k, "cmdHood"))
                  ' 有効換気量 1.00 m x 0.60 m x 0.30 m/s x 3600 = 648; 修正換気量 the same (no appliance under it yet)
                  Assert.Equal("648|648", shown)
                  Assert.Equal(CShort(typAcv.APPATR.HOOD_STR), Rec(k, 1).RecATR)
                  Dim hood = Rec(k, 2)
                  Assert.Equal(CShort(typAcv.APPATR.HOOD_END), hood.RecATR)
                  Assert.Equal(648.0, CDbl(hood.DAT8))
                  Assert.Equal(648.0, CDbl(hood.DAT9))
                  Assert.Equal(1.0, CDbl(hood.DAT5), 3)
                  Assert.Equal(0.6, CDbl(hood.DAT6), 3)
                  Assert.Equal(1S, Rec(k, 3).RecATR)
                  Assert.Contains("フード", Sheet(k).Cells(1, 0).Text)
                  Assert.Equal("648", Trim(Sheet(k).Cells(1, 7).Text))
                  ' the フード cell opens the dialog on the hood's values: a new face velocity (1080), and a
                  ' 修正換気量 typed in
                  OnDialog("frmKHood", Sub(d)
                                           shown = Trim(Ctl(d, "_txtA_0").Text) & "|" & Trim(Ctl(d, "_txtA_1").Text)
                                           Ctl(d, "txtS").Text = "0.5"
                                           VentTests.Raise(Ctl(d, "txtS"), "OnKeyDown", New KeyEventArgs(Keys.Return))
                                           VentTests.TypeCell(Ctl(d, "spdTable"), 0, 2, "1200")
                                           shown &= "|" & Trim(Sheet(d).Cells(0, 2).Text)
                                       End Sub)
                  PressCell(Ctl(k, "spdTable"), 1, 1)
                  Assert.Equal("1.00|0.60|1200", shown)
                  Assert.Equal(1080.0, CDbl(Rec(k, 2).DAT8))
                  Assert.Equal(1200.0, CDbl(Rec(k, 2).DAT9))
                  Assert.Equal("1080", Trim(Sheet(k).Cells(1, 7).Text))
                  ' copy the hood (its フード row selected), paste it on the appliance: a second pair above it
                  SelectRow(k, 1)
                  ProgramFixture.Click(Ctl(k, "cmdCOPY"))
                  SelectRow(k, 2)
                  ProgramFixture.Click(Ctl(k, "cmdPASTE"))
                  Assert.Equal(CShort(typAcv.APPATR.HOOD_STR), Rec(k, 3).RecATR)
                  Assert.Equal(CShort(typAcv.APPATR.HOOD_END), Rec(k, 4).RecATR)
                  Assert.Equal(1080.0, CDbl(Rec(k, 4).DAT8))
                  Assert.Equal(2.0, CDbl(Rec(k, 4).DAT3))
                  Assert.Equal(1S, Rec(k, 5).RecATR)
                  ' delete the second hood by its フード row: both rows go, the appliance moves up
                  SelectRow(k, 3)
                  ProgramFixture.AnswerMessage(DialogResult.Yes)
                  ProgramFixture.Click(Ctl(k, "cmdDelete"))
                  Assert.Equal(CShort(typAcv.APPATR.HOOD_END), Rec(k, 2).RecATR)
                  Assert.Equal(1S, Rec(k, 3).RecATR)
                  Assert.Equal("コンロ", Trim(Rec(k, 3).DAT1))
                  Assert.Equal(0S, Rec(k, 4).RecATR)
              End Sub)
    End Sub

    ''' <summary>frmKankiNo3 (CO2): the 発生量 picked in frmKRCO2Hassei (the upper end of the chosen column's
    ''' range) goes into the CO2 box and the flow is recalculated with it.</summary>
    <Fact>
    Public Sub CO2_GenerationPicked_TheFlowIsRecalculated()
        Check(Sub()
                  Dim k = Method(3)
                  VentTests.Enter(Ctl(k, "txtMitsudo"), "0.2")
                  VentTests.Enter(Ctl(k, "_txtCO2_1"), "0.001")
                  VentTests.Enter(Ctl(k, "_txtCO2_2"), "0.0004")
                  For Each c In {New With {.col = 1, .co2 = "0.0184", .v = "307"}, New With {.col = 0, .co2 = "0.0230", .v = "383"}}
                      OnDialog("frmKRCO2Hassei", Sub(d) Sheet(d, "vaSpread1").SetActiveCell(0, c.col))
                      ProgramFixture.Click(Ctl(k, "_cmdREF_0"))
                      Assert.Equal(c.co2, Trim(Ctl(k, "_txtCO2_0").Text))
                      ' 10 people x co2 / (0.001 - 0.0004)
                      Assert.Equal(c.v, Trim(Ctl(k, "lblV").Text))
                  Next
              End Sub)
    End Sub

    ''' <summary>frmKankiNo13: a t1 above t2 is taken and no warning is shown under the table.</summary>
    <Fact>
    Public Sub Method13_AValidT1_ShowsNoWarning()
        Check(Sub()
                  Dim k = Method(13)
                  VentTests.Enter(Ctl(k, "_txtt_0"), CStr(Val(Ctl(k, "_txtt_1").Text) + 5))
                  Assert.Equal("", Trim(Ctl(k, "lblMessage").Text))
              End Sub)
    End Sub

    ''' <summary>frmKankiNo16: the density entered in the table is kept when the room's method form opens
    ''' again.</summary>
    <Fact>
    Public Sub Method16_TheDensityEntered_IsKeptWhenTheFormOpensAgain()
        Check(Sub()
                  Dim k = Method(16)
                  VentTests.TypeCell(Ctl(k, "spdTable"), 0, 0, "0.5")
                  Assert.Equal("0.50", Trim(Sheet(k).Cells(0, 0).Text))
                  ProgramFixture.Click(Ctl(k, "cmdOK"))
                  ProgramFixture.Click(ProgramFixture.Forms.frmKInpRoom.cmdGoKanki)
                  k = System.Windows.Forms.Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Name = "frmKankiNo16")
                  Assert.Equal("0.50", Trim(Sheet(k).Cells(0, 0).Text))
              End Sub)
    End Sub

End Class
