Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' エアバランス印刷: from the main menu through frmMSelKeito in print mode (印刷選択, 次へ) and
''' frmPrnSelect to frmAPrn, COReportClass and the preview or the PDF file. The trial offers only
''' プレビュー, so the PDF kind is started as frmPrnSelect starts it (gExecPrint of the selection form).
''' </summary>
<Collection("Program")>
Public Class AirBalancePrintTests

    ' ---- document set-up (as AirBalanceOptionsHelpTests: a new document, systems and rooms through the program's writers) ----

    Private Shared Sub NewDocument()
        ' This is the same set-up as AirBalanceOptionsHelpTests.NewDocument: NewDocEvent must
        ' return 0, then Enabled_OPEN and MainMenu_Show are invoked through reflection in that
        ' order.
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        Dim main = ProgramFixture.Forms.frmACE
        For Each name In {"Enabled_OPEN", "MainMenu_Show"}
            main.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(main, Nothing)
        Next
    End Sub

    ''' <summary>
    ''' Unlike the other file's PutRoom, cond is left as Initialize sets it, VNum 2 gives the unit
    ''' count printed as VN, and ea goes to VRM.EXKettei, printed as EA. Room 102 in the PDF test
    ''' shows RA 500 - 50 = 450.
    ''' </summary>
    Private Shared Sub PutRoom(ByVal recNo As Short, ByVal kigou As String, ByVal discrimNo As Short, ByVal sa As Integer, ByVal oa As Integer, Optional ByVal ea As Integer = 0)
        Dim rec As typAcr.RoomConditionRec = Nothing
        rec.Initialize()
        rec.ROOM.Kai = "1"
        rec.ROOM.Kigou = kigou
        rec.ROOM.Meisyou = "Room " & kigou
        rec.ROOM.MENSEKI = 50
        rec.ROOM.Youseki = 150
        rec.ACV(0).Qr = sa
        rec.ACV(0).VNum = 2
        rec.ACN.OA = oa
        rec.ACN.OAn = oa
        rec.ACN.DiscrimNo = discrimNo
        rec.VRM.DiscrimNo = discrimNo
        rec.VRM.EXKettei = ea
        Assert.Equal(0S, FILROM.PutROM(recNo, rec))
    End Sub

    ' ---- the print chain ----

    ''' <summary>Menu エアバランス印刷; the first system marked for print (印刷選択); 次へ to frmPrnSelect.</summary>
    Private Shared Function SelectFirstSystem() As frmMSelKeito
        ' The print menu puts the system list in print mode, marked by GBL_CHAINFLAG 350 rather
        ' than the 300 of the setting.
        ProgramFixture.Forms.frmACE._mnuEditAB_1.PerformClick()
        Assert.Equal(350S, gblAce.GBL_CHAINFLAG)
        Dim keito = ProgramFixture.Forms.frmMSelKeito
        keito.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
        ' cmdPrnSel marks the selected first row for print, shown as ◎ in column 6, which the
        ' preview test checks.
        ProgramFixture.Click(keito.cmdPrnSel)
        Return keito
    End Function

    ' The next save dialog (Mono's FileDialog form) gets this file name and Save.
    Private Shared Sub WhenSaveDialogShown(path As String)
        ' Mono's dialog starts in the Desktop folder and stops on a message when there is none.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        ' The save dialog is recognised by a ComboBox whose text ends with .pdf. Its text is
        ' replaced with path, and the button labelled Save, as Mono labels it, is pressed; First
        ' throws if there is none.
        ProgramFixture.WhenShown(Function(f)
                                     Dim name = ProgramFixture.AllControls(f).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.Text.EndsWith(".pdf"))
                                     If name Is Nothing Then Return False
                                     name.Text = path
                                     ProgramFixture.AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                     Return True
                                 End Function)
    End Sub

    Private Shared Sub CloseScreens()
        ProgramFixture.ClearAnswers()
        ' ClearAnswers runs first, so no leftover handler answers a form shown while closing. The
        ' CType makes the array's element type Form so both forms fit, and only visible ones are
        ' closed.
        For Each f As Form In {CType(ProgramFixture.Forms.frmPrnSelect, Form), ProgramFixture.Forms.frmMSelKeito}
            If f.Visible Then f.Close()
        Next
    End Sub

    ' Prints the first system as PDF出力 into path.
    Private Shared Sub PrintPdf(path As String)
        ' The old file is removed first, so the PDF read afterwards comes from this run;
        ' File.Delete does nothing when the file is missing.
        IO.File.Delete(path)
        Dim keito = SelectFirstSystem()
        ' cmdGoPrint shows frmPrnSelect, and its visibility is checked before the handlers for
        ' frmAPrn, the save dialog and the display question are registered.
        ProgramFixture.Click(keito.cmdGoPrint)
        Assert.True(ProgramFixture.Forms.frmPrnSelect.Visible)
        VentPrintTests.WhenShownActivate(Of frmAPrn)()
        WhenSaveDialogShown(path)
        VentPrintTests.AnswerMessageButton("No")       ' 出力したPDFファイルを表示しますか？
        ' gExecPrint(2) starts PDF output directly, since the trial disables cmdPDF. The handlers
        ' above must already be in place because the forms appear during this call.
        keito.gExecPrint(2)
    End Sub

    <Fact>
    Public Sub AirBalancePrint_Preview_ShowsThePageInThePreview()
        ProgramFixture.Run(Sub()
                               Try
                                   NewDocument()
                                   Dim no = AirBalanceOptionsHelpTests.PutSystem(1, 20001, "AC-1", 1)
                                   PutRoom(1, "101", no, 1000, 200)
                                   Dim keito = SelectFirstSystem()
                                   Assert.Equal("◎", keito.spdMSelKeitou_Sheet1.Cells(0, 6).Text)
                                   ProgramFixture.Click(keito.cmdGoPrint)
                                   Dim prnSelect = ProgramFixture.Forms.frmPrnSelect
                                   Assert.StartsWith("エアバランスの印刷", prnSelect.Text)
                                   ' the trial offers only プレビュー
                                   Assert.False(prnSelect.cmdStart.Enabled)
                                   Assert.False(prnSelect.cmdPDF.Enabled)
                                   VentPrintTests.WhenShownActivate(Of frmAPrn)()
                                   prnSelect.cmdPreview.PerformClick()
                                   Dim pv = System.Windows.Forms.Application.OpenForms.OfType(Of frmPreview)().Single()
                                   Try
                                       Assert.True(pv.Visible)
                                       Assert.Equal("APAC-ACE 令和３年版 エアバランス", pv.Text)
                                       ' The preview holds a document file that exists on disk and
                                       ' opens at page 0.
                                       Assert.True(IO.File.Exists(pv.CrView1.DocumentFileName))
                                       Assert.Equal(0, pv.CrView1.Page)
                                       Assert.False(ProgramFixture.Forms.frmAPrn.Visible)
                                       ' the system list is back, its print mark cleared
                                       Assert.True(keito.Visible)
                                       ' After printing, the system list is shown again and column
                                       ' 6 is blank.
                                       Assert.Equal("", Trim(keito.spdMSelKeitou_Sheet1.Cells(0, 6).Text))
                                   Finally
                                       pv.Close()
                                   End Try
                               Finally
                                   CloseScreens()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub AirBalancePrint_Pdf_HoldsTheValuesTheAirBalanceSettingStored()
        ' The PDF path is fixed under the temp folder and is read only after ProgramFixture.Run
        ' has returned.
        Dim pdf As String = IO.Path.Combine(IO.Path.GetTempPath(), "acer3-airbalance.pdf")
        ProgramFixture.Run(Sub()
                               Try
                                   NewDocument()
                                   ' System AC-1 has two rooms and AC-2 has one; only AC-1 is
                                   ' printed, as PrintPdf marks only the first row.
                                   Dim no = AirBalanceOptionsHelpTests.PutSystem(1, 20001, "AC-1", 2)
                                   PutRoom(1, "101", no, 1000, 200)
                                   PutRoom(2, "102", no, 500, 100, 50)
                                   ' a second system, not marked for print
                                   Dim other = AirBalanceOptionsHelpTests.PutSystem(2, 20002, "AC-2", 1)
                                   PutRoom(3, "201", other, 800, 80)
                                   ' エアバランス設定: outdoor air 300 and a balance of 100 for room 101, OK
                                   ProgramFixture.Forms.frmACE._mnuEditAB_0.PerformClick()
                                   Dim keito = ProgramFixture.Forms.frmMSelKeito
                                   keito.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
                                   ProgramFixture.Click(keito.cmdSYOZOKU)
                                   Dim a = ProgramFixture.Forms.frmASelRoom
                                   ' These are the same edits as the setting test: OA 300 and
                                   ' balance 100 typed for row 0, then OK and close, so the print
                                   ' reads the stored values.
                                   AirBalanceOptionsHelpTests.TypeInto(a.spdARoom, 0, 4, "300")
                                   AirBalanceOptionsHelpTests.TypeInto(a.spdARoom, 0, 9, "100")
                                   ProgramFixture.Click(a.cmdOK)
                                   ProgramFixture.Click(keito.cmdCLOSE)

                                   PrintPdf(pdf)
                               Finally
                                   CloseScreens()
                               End Try
                           End Sub)
        ' Single requires exactly one page for the two rooms.
        Dim page = VentPrintTests.PdfPages(pdf).Single()
        Assert.Equal("AC-1", VentPrintTests.Field(page, "KeitouKigou"))
        Assert.Equal("System AC-1", VentPrintTests.Field(page, "KeitouMei"))
        Assert.Equal("( 1/ 1)", VentPrintTests.Field(page, "Page"))
        ' room 101 as set: OA 300, SA 1000, RA = SA - balance = 900, balance 100
        Assert.Equal("101", VentPrintTests.Field(page, "RoomM1"))
        Assert.Equal("Room 101", VentPrintTests.Field(page, "RoomN1"))
        Assert.Equal("50.0", VentPrintTests.Field(page, "RoomA1"))
        Assert.Equal("150.0", VentPrintTests.Field(page, "RoomY1"))
        Assert.Equal("2", VentPrintTests.Field(page, "VN1"))
        Assert.Equal("300", VentPrintTests.Field(page, "OA1"))
        Assert.Equal("1000", VentPrintTests.Field(page, "SAA1"))
        Assert.Equal("900", VentPrintTests.Field(page, "RA1"))
        Assert.Equal("100", VentPrintTests.Field(page, "Bala1"))
        ' room 102: RA = SA - EA
        Assert.Equal("102", VentPrintTests.Field(page, "RoomM2"))
        Assert.Equal("50", VentPrintTests.Field(page, "EA2"))
        Assert.Equal("450", VentPrintTests.Field(page, "RA2"))
        Assert.Equal("", VentPrintTests.Field(page, "Bala2"))
        Assert.Equal("", VentPrintTests.Field(page, "RoomM3"))
        ' one page: no subtotal, the system's totals and the surplus OA total - balance total
        Assert.Equal("", VentPrintTests.Field(page, "SYOUKEI"))
        ' The totals trace as follows: area 50 + 50 = 100.0, OA 300 + 100 = 400, SA 1000 + 500 =
        ' 1500, RA 900 + 450 = 1350, EA 50, balance 100, and surplus 400 - 100 = 300.
        Assert.Equal("100.0", VentPrintTests.Field(page, "TALMEN"))
        Assert.Equal("400", VentPrintTests.Field(page, "TALOA"))
        Assert.Equal("1500", VentPrintTests.Field(page, "TALSA"))
        Assert.Equal("1350", VentPrintTests.Field(page, "TALRA"))
        Assert.Equal("50", VentPrintTests.Field(page, "TALEA"))
        Assert.Equal("100", VentPrintTests.Field(page, "TALBA"))
        Assert.Equal("300", VentPrintTests.Field(page, "YOJYOU"))
        Assert.Equal("（令和３年版）", VentPrintTests.Field(page, "TAIOHNEN"))
        Assert.DoesNotContain("201", page)
    End Sub

    <Fact>
    Public Sub AirBalancePrint_FifteenRooms_TwoSortedPagesWithSubtotalsAndTheTotalOnTheLast()
        Dim pdf As String = IO.Path.Combine(IO.Path.GetTempPath(), "acer3-airbalance2.pdf")
        ProgramFixture.Run(Sub()
                               Try
                                   NewDocument()
                                   ' a package system; rooms written in reverse order of their symbols
                                   Dim no = AirBalanceOptionsHelpTests.PutSystem(1, 30001, "PAC-1", 15)
                                   ' Record i gets symbol R(16 - i) with SA 100 × (16 - i) and OA
                                   ' 10. So record 1 is R15 with SA 1500, and record 15 is R01
                                   ' with SA 100.
                                   For i As Short = 1 To 15
                                       PutRoom(i, "R" & Format(16 - i, "00"), no, 100 * (16 - i), 10)
                                   Next
                                   PrintPdf(pdf)
                               Finally
                                   CloseScreens()
                               End Try
                           End Sub)
        Dim pages = VentPrintTests.PdfPages(pdf)
        ' There are two pages: 14 rooms fit on the first, and R15 goes to the second.
        Assert.Equal(2, pages.Count)
        ' page 1: rooms R01..R14 in order, the package's rooms with no unit count, subtotals in parentheses, no total
        Assert.Equal("( 1/ 2)", VentPrintTests.Field(pages(0), "Page"))
        Assert.Equal("R01", VentPrintTests.Field(pages(0), "RoomM1"))
        Assert.Equal("R14", VentPrintTests.Field(pages(0), "RoomM14"))
        Assert.Equal("", VentPrintTests.Field(pages(0), "VN1"))
        Assert.Equal("（小               計）", VentPrintTests.Field(pages(0), "SYOUKEI"))
        ' The page 1 subtotals are OA 14 × 10 = 140 and SA 100 + 200 + … + 1400 = 10500.
        Assert.Equal("(140)", VentPrintTests.Field(pages(0), "TALOA-2"))
        Assert.Equal("(10500)", VentPrintTests.Field(pages(0), "TALSA-2"))
        Assert.Equal("", VentPrintTests.Field(pages(0), "TALSA"))
        Assert.Equal("", VentPrintTests.Field(pages(0), "YOJYOU"))
        ' page 2: R15 alone, its subtotal, then the system's totals
        Assert.Equal("( 2/ 2)", VentPrintTests.Field(pages(1), "Page"))
        Assert.Equal("PAC-1", VentPrintTests.Field(pages(1), "KeitouKigou"))
        Assert.Equal("R15", VentPrintTests.Field(pages(1), "RoomM1"))
        Assert.Equal("", VentPrintTests.Field(pages(1), "RoomM2"))
        Assert.Equal("(1500)", VentPrintTests.Field(pages(1), "TALSA-2"))
        ' The totals over all 15 rooms are OA 150 and SA 10500 + 1500 = 12000. With no balance,
        ' the surplus equals the OA total of 150.
        Assert.Equal("150", VentPrintTests.Field(pages(1), "TALOA"))
        Assert.Equal("12000", VentPrintTests.Field(pages(1), "TALSA"))
        Assert.Equal("150", VentPrintTests.Field(pages(1), "YOJYOU"))
    End Sub

End Class
