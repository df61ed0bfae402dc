Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' The equipment reports (空調機器印刷). The document is set up through the program's own
''' record writers (rooms, systems, sized units), then the report is run from the main window's button
''' through frmMSelPrint, frmMSelKeito (print mode) and frmPrnSelect to the report form, as PDF.
''' </summary>
<Collection("Program")>
Public Class EquipPrintTests

    ' ---- document set-up through the program's writers ----

    Private Shared Sub WriteRoom(recNo As Short, kai As String, kigou As String, name As String, discrimNo As Short)
        Dim room As typAcr.RoomConditionRec = Nothing
        room.Initialize()
        room.ROOM.Kai = kai
        room.ROOM.Kigou = kigou
        room.ROOM.Meisyou = name
        room.ROOM.MENSEKI = 50
        room.ACN.DiscrimNo = discrimNo
        room.ZoneRecNo = recNo
        Dim zone As typAcz.RoomZoneRec = Nothing
        Assert.Equal(0S, SelRoomSub.RdWtRoom(1, 12, 0, recNo, room, zone))
    End Sub

    ''' <summary>Writes a system record as the sizing leaves it (rooms assigned, sized) and returns its DiscrimNo.</summary>
    Private Shared Function WriteSystem(recNo As Short, kigou As String, name As String, syukei As Integer, rooms As Short, sentei As Short) As Short
        Dim k As typAck.KeitouInformRec = Nothing
        k.Kigou = kigou
        k.Meisyou = name
        k.Syukei = syukei
        k.RecNo = recNo
        k.DiscrimNo = -1
        k.RoomNum = rooms
        k.SenteiFlag = sentei
        Assert.Equal(0S, KeitouSub.WriteKeitouInf(k))
        Return k.DiscrimNo
    End Function

    ''' <summary>A new document with one FCU system (sized or not) and one room with one FCU. Record text is ASCII.</summary>
    Private Shared Sub SetUpFcuDocument(Optional sized As Boolean = True)
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        Dim disc As Short = WriteSystem(1, "FCU-1", "FCU SYSTEM", 10101, 1, If(sized, 1S, 0S))
        WriteRoom(1, "1", "R101", "OFFICE", disc)
        Dim fcu(1) As typAcf.FCUConditionRec
        fcu(1).Initialize()
        With fcu(1)
            .DiscrimNo = disc
            .RoomRecNo = 1
            .houi = 0
            .maxcSH = 3 : .maxcTH = 3 : .cSH(2) = 3000 : .CTH(2) = 4000 : .HTH = 3500
            .qfcSH = 3200 : .qfcTH = 4200 : .qfhTH = 3800
            .n = 2 : .Kata = 1 : .ChyouseiNo = 1
            .Kataban = "FCU-400"
            .Suiryou = 10.5 : .Sonshitsu = 20 : .fanspeed = 1
        End With
        Dim recs(1) As Short
        recs(1) = 1
        Assert.Equal(0S, FILFCU.FCUWrite(fcu, recs))
    End Sub

    ' ---- the print chain ----

    ''' <summary>Without a printer the report stops at its printer check; a printer entry is given for the PDF job.</summary>
    Private Shared Function GivePrinter() As Object
        Dim f = GetType(COReportClass).GetField("PVTPrinterInfo", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim old = f.GetValue(AppMain.GBLCoRep)
        If old Is Nothing Then
            Dim p = Activator.CreateInstance(f.FieldType, True)
            f.FieldType.GetProperty("PrinterName").SetValue(p, "PDF")
            f.SetValue(AppMain.GBLCoRep, p)
        End If
        Return old
    End Function

    Private Shared Sub TakePrinter(old As Object)
        GetType(COReportClass).GetField("PVTPrinterInfo", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(AppMain.GBLCoRep, old)
    End Sub

    ''' <summary>
    ''' The report form works in its Activated event, which Mono does not raise for a dialog that
    ''' takes the focus with no window manager; it is raised as the user's focus would raise it.
    ''' </summary>
    Friend Shared Sub ActivateReport()
        ProgramFixture.WhenShown(Function(f)
                                     If Not f.Name.StartsWith("frmMPrn") Then Return False
                                     f.BeginInvoke(Sub() GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty}))
                                     Return True
                                 End Function)
    End Sub

    ''' <summary>Answers the PDF save dialog with the given file.</summary>
    Private Shared Sub AnswerSaveDialog(file As String)
        ' Mono's dialog starts in the Desktop folder and stops on a message when there is none.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        ProgramFixture.WhenShown(Function(f)
                                     If Not f.GetType().FullName.Contains("DialogForm") OrElse Not f.Text.Contains("PDF出力") Then Return False
                                     Dim all = ProgramFixture.AllControls(f).ToList()
                                     all.OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith(".pdf")).Text = file
                                     all.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                     Return True
                                 End Function)
    End Sub

    ''' <summary>Opens report kind (0..13) from the main menu and marks the first system for print (印刷選択).</summary>
    Private Shared Function SelectFirstSystem(kind As Integer) As frmMSelKeito
        Dim forms = ProgramFixture.Forms
        forms.frmACE.mnuEditAC_Click(forms.frmACE._mnuEditAC_1, EventArgs.Empty)
        forms.frmMSelPrint.cmdPrintKind(kind).PerformClick()
        Dim keito = forms.frmMSelKeito
        ' the screen opens with the first row selected
        keito.cmdPrnSel.PerformClick()
        Return keito
    End Function

    ''' <summary>次へ, then the PDF kind of frmPrnSelect (trial copies offer only プレビュー there) into file.</summary>
    Private Shared Sub PrintToPdf(keito As frmMSelKeito, file As String)
        keito.cmdGoPrint.PerformClick()
        Assert.True(ProgramFixture.Forms.frmPrnSelect.Visible)
        ActivateReport()
        AnswerSaveDialog(file)
        ProgramFixture.AnswerMessage(DialogResult.No)    ' 出力したPDFファイルを表示しますか？
        keito.gExecPrint(2)
    End Sub

    ''' <summary>Answers OK to every message box from now on (until ClearAnswers) and keeps their texts.</summary>
    Private Shared Sub AnswerOk()
        ProgramFixture.WhenShown(Function(f)
                                     If Not f.GetType().Name.Contains("MessageBox") Then Return False
                                     Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                     ProgramFixture.Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                                     ProgramFixture.AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                     Return False
                                 End Function)
    End Sub

    Private Shared Sub CloseScreens()
        ProgramFixture.ClearAnswers()
        For Each f As Form In {CType(ProgramFixture.Forms.frmPrnSelect, Form), ProgramFixture.Forms.frmMSelKeito, ProgramFixture.Forms.frmMSelPrint}
            If f.Visible Then f.Close()
        Next
    End Sub

    ' The pages of a PDF the report stand-in wrote, each as the texts laid on it (its invisible
    ' text layer: UCS-2 hex strings), in the order laid.
    Friend Shared Function PdfPages(file As String) As List(Of List(Of String))
        Dim pdf As String = System.Text.Encoding.GetEncoding(28591).GetString(IO.File.ReadAllBytes(file))
        Return Regex.Matches(pdf, "BT 3 Tr(.*?) ET").Cast(Of Match)().Select(
            Function(p) Regex.Matches(p.Groups(1).Value, "<([0-9A-F]*)> Tj").Cast(Of Match)().Select(
                Function(m) System.Text.Encoding.BigEndianUnicode.GetString(Enumerable.Range(0, m.Groups(1).Length \ 2).Select(Function(i) Convert.ToByte(m.Groups(1).Value.Substring(i * 2, 2), 16)).ToArray())).ToList()).ToList()
    End Function

    ' The value laid after a field's name on a page ("" when the field holds none).
    Friend Shared Function Field(page As List(Of String), name As String) As String
        Dim i As Integer = page.IndexOf(name)
        Return If(i < 0, "", Trim(page(i + 1)))
    End Function

    <Fact>
    Public Sub FcuList_PrintsTheSizedUnitsOfTheSelectedSystemToPdf()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "ACER3-fcu-list.pdf")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        ProgramFixture.Run(Sub()
                               Dim old = GivePrinter()
                               Try
                                   SetUpFcuDocument()
                                   Dim keito = SelectFirstSystem(0)
                                   Assert.Equal(151S, gblAce.GBL_CHAINFLAG)
                                   Assert.Equal("◎", keito.spdMSelKeitou_Sheet1.Cells(0, 6).Text)
                                   PrintToPdf(keito, file)
                                   ' the report form showed the room it printed (PrnFCU)
                                   Dim prn = ProgramFixture.Forms.frmMPrn1
                                   Assert.Equal("R101", Trim(prn.lblKeitou(1).Text))
                                   Assert.Equal("OFFICE", Trim(prn.lblKeitou(2).Text))
                               Finally
                                   TakePrinter(old)
                                   CloseScreens()
                               End Try
                           End Sub)
        ' one page: the room, then the unit's loads and capacities in kW, count, type and control valve
        Dim page = PdfPages(file).Single()
        Assert.Equal("R101", Field(page, "RoomM1"))
        Assert.Equal("OFFICE", Field(page, "Room1"))
        Assert.Equal("4.00", Field(page, "cTH1"))
        Assert.Equal("0.75", Field(page, "cSHF1"))
        Assert.Equal("2", Field(page, "N1"))
        Assert.Equal("4.20", Field(page, "qfcTH1"))
        Assert.Equal("3.80", Field(page, "qfhTH1"))
        Assert.Equal("床置", Field(page, "Kata1"))
        Assert.Equal("二方弁(二)", Field(page, "ChyouseiNo1"))
        Assert.Equal("", Field(page, "RoomM2"))
        Assert.Equal("（令和３年版）", Field(page, "TAIOHNEN"))
        Assert.Contains(ProgramFixture.Messages, Function(m) m = "出力したPDFファイルを表示しますか？")
    End Sub

    <Fact>
    Public Sub UnsizedSystem_IsRefusedForPrint_AndNextAsksForASystem()
        ProgramFixture.Run(Sub()
                               Try
                                   SetUpFcuDocument(sized:=False)
                                   AnswerOk()
                                   Dim keito = SelectFirstSystem(0)
                                   Assert.Contains("に空調機選定済でない室が", ProgramFixture.Messages.Last())
                                   Assert.NotEqual("◎", keito.spdMSelKeitou_Sheet1.Cells(0, 6).Text)
                                   keito.cmdGoPrint.PerformClick()
                                   Assert.Equal("印刷する系統を選択してください。", ProgramFixture.Messages.Last())
                                   Assert.False(ProgramFixture.Forms.frmPrnSelect.Visible)
                               Finally
                                   CloseScreens()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub FcuList_UnitSizedOnTheRoomScreen_PrintsItsCoolingLoadsAndSHF()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "ACER3-fcu-loads.pdf")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        ProgramFixture.Run(Sub()
                               Dim old = GivePrinter()
                               Try
                                   Dim f = ProgramFixture.Forms
                                   EquipTests.NewDocWithRoom()
                                   EquipTests.NewSystem("F1", Function(k) k.optKind(13))
                                   ' 所属室設定, 室の選択, OK on 各室負荷の修正: the room's FCU is sized and written
                                   ProgramFixture.Click(f.frmMSelKeito.cmdSYOZOKU)
                                   f.frmMSelRoom.spdMRoom_Sheet1.AddSelection(0, 0, 1, 1)
                                   EquipTests.WhenVisible(f.frmMInpRoom, Sub() ProgramFixture.Click(f.frmMInpRoom.cmdOK))
                                   ProgramFixture.Click(f.frmMSelRoom.cmdInpRoom)
                                   ProgramFixture.Click(f.frmMSelRoom.cmdCLOSE)
                                   ProgramFixture.Click(f.frmMSelKeito.cmdCLOSE)
                                   PrintToPdf(SelectFirstSystem(0), file)
                               Finally
                                   TakePrinter(old)
                                   CloseScreens()
                               End Try
                           End Sub)
        ' as the room screen shows the zone: cooling SH at most 7000 W (14時), TH at most 8000 W
        Dim page = PdfPages(file).Single()
        Assert.Equal({"7.00", "8.00", "0.88"}, {Field(page, "cSH1"), Field(page, "cTH1"), Field(page, "cSHF1")})
    End Sub

    ' ---- a drawing call of the report class ----

    <Fact>
    Public Sub Report_Polygon_DrawsTheCountOfPointsGiven()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "ACER3-polygon.pdf")
        ProgramFixture.Run(Sub()
                               Dim rep As New COReportClass
                               Dim wrk As Integer
                               Assert.Equal(0, rep.ISEC_COINIT(0, 0, 2000, 0, 0, 0, 0, 0, 0, 0, "polygon", file, wrk))
                               Try
                                   ' a triangle: three points, six coordinates
                                   Assert.Equal(0, rep.ISEC_CoPrintPolygon(3, {0, 0, 100, 0, 100, 100}, wrk))
                               Finally
                                   rep.ISEC_CoAbort(wrk)
                               End Try
                           End Sub)
    End Sub

End Class
