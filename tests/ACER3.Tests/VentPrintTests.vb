Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' 換気量計算印刷: from the main window's 印刷 button through 印刷種類選択, the choice
''' of systems or rooms and frmPrnSelect to the report forms (frmKPrnVKT, frmKPrnSyousai with
''' K02..K18), COReportClass and the preview, the PDF file or the printer. Every kind needs a
''' default printer: COReportClass.ISEC_CoPrinterReadyCheck refuses all three without one.
''' 印刷 and PDF出力 are disabled in the trial, so those kinds are started as frmPrnSelect starts
''' them (gExecPrint of the selection form).
''' </summary>
<Collection("Program")>
Public Class VentPrintTests

    ''' <summary>
    ''' A new document with the exhaust systems and rooms given, written as the ventilation input
    ''' (frmKInpRoom) writes them. Each room: system number (1 = first), floor, symbol, name and
    ''' exhaust volume; each is worked out by 人員 (KeisanNo 2, sheet K02).
    ''' </summary>
    Private Shared Sub NewDocument(systems As String(), ParamArray rooms As Object()())
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        For i As Short = 1 To CShort(systems.Length)
            Dim sys As Short = i
            Dim inSystem = rooms.Where(Function(r) CShort(r(0)) = sys)
            Dim vkt As New typAcv.VktRec With {.ID = i, .Syubetu = 1, .Kigou = systems(i - 1), .Meisyou = systems(i - 1) & " EXHAUST",
                .Fuuryou = inSystem.Sum(Function(r) CInt(r(4))), .RoomNum = CShort(inSystem.Count()), .RecNo = i}
            vkt.setDataForFilePut()
            PutRecord(".VKT", vkt, Len(vkt), i)
        Next
        For i As Short = 1 To CShort(rooms.Length)
            Dim rom As New typAcr.RoomConditionRec
            rom.Initialize()
            rom.Cond = 2
            rom.ROOM.Kai = CStr(rooms(i - 1)(1)) : rom.ROOM.Kigou = CStr(rooms(i - 1)(2)) : rom.ROOM.Meisyou = CStr(rooms(i - 1)(3))
            rom.ROOM.MENSEKI = 12.5 : rom.ROOM.TAKASA = 2.4 : rom.ROOM.Youseki = 30
            rom.VRM.Syubetu = 3 : rom.VRM.KeisanNo = 2 : rom.VRM.EXKeitouID = CShort(rooms(i - 1)(0))
            rom.VRM.EXKeisan = CInt(rooms(i - 1)(4)) : rom.VRM.EXKettei = rom.VRM.EXKeisan : rom.VRM.Kaisu = 5 : rom.VRM.GAIKI = 20
            rom.ACN.NHITO = 4
            rom.setDataForFilePut()
            PutRecord(".ROM", rom, typAcr.RoomConditionRecLength, i)
        Next
        ' As after closing 物件データの入力: the main menu with the document open.
        ProgramFixture.Forms.frmACE.Visible = True
        ProgramFixture.Forms.frmACE.EndChildForm()
    End Sub

    Private Shared Sub NewDocumentWithOneRoom()
        NewDocument({"EF-1"}, New Object() {1, "1F", "101", "WC", 150})
    End Sub

    ' VB file numbers belong to the assembly that opens them, so the test opens its own.
    Private Shared Sub PutRecord(ext As String, rec As ValueType, recLen As Integer, recNo As Integer)
        Dim f As Integer = FreeFile()
        FileOpen(f, gblAce.GBL_WorkingDirectory & ext, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, recLen)
        FilePut(f, rec, recNo)
        FileClose(f)
    End Sub

    ' The report forms start their work when activated. Under Xvfb with no window manager no
    ' window is ever activated, so the next such form shown is activated here as a window manager
    ' would; posted, so that the answers queued after this one are given while the form works.
    Friend Shared Sub WhenShownActivate(Of T As Form)()
        ProgramFixture.WhenShown(Function(f)
                                     If Not TypeOf f Is T Then Return False
                                     f.BeginInvoke(Sub() GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty}))
                                     Return True
                                 End Function)
    End Sub

    ' The next save dialog (Mono's FileDialog form) gets this file name and Save, or Cancel.
    Private Shared Sub WhenSaveDialogShown(path As String, Optional button As String = "Save")
        ProgramFixture.WhenShown(Function(f)
                                     Dim name = ProgramFixture.AllControls(f).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.Text.EndsWith(".pdf"))
                                     If name Is Nothing Then Return False
                                     name.Text = path
                                     ProgramFixture.AllControls(f).OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                                     Return True
                                 End Function)
    End Sub

    ' The next message box is answered with the button of this text, and its text kept in seen.
    Friend Shared Sub AnswerMessageButton(text As String, Optional seen As List(Of String) = Nothing)
        ProgramFixture.WhenShown(Function(f)
                                     If Not f.GetType().Name.Contains("MessageBox") Then Return False
                                     Dim msg = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                     If seen IsNot Nothing Then seen.Add(If(msg Is Nothing, f.Text, CStr(msg.GetValue(f))))
                                     ProgramFixture.AllControls(f).OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
                                     Return True
                                 End Function)
    End Sub

    ' The pages of a PDF the report stand-in wrote, each as the texts laid on it (its invisible
    ' text layer: UCS-2 hex strings), in the order laid.
    Friend Shared Function PdfPages(path As String) As List(Of List(Of String))
        Dim pdf As String = Text.Encoding.GetEncoding(28591).GetString(IO.File.ReadAllBytes(path))
        Return Regex.Matches(pdf, "BT 3 Tr(.*?) ET").Cast(Of Match)().Select(
            Function(p) Regex.Matches(p.Groups(1).Value, "<([0-9A-F]*)> Tj").Cast(Of Match)().Select(
                Function(m) Text.Encoding.BigEndianUnicode.GetString(Enumerable.Range(0, m.Groups(1).Length \ 2).Select(Function(i) Convert.ToByte(m.Groups(1).Value.Substring(i * 2, 2), 16)).ToArray())).ToList()).ToList()
    End Function

    ' The value laid after a field's name on a page ("" when the field holds none).
    Friend Shared Function Field(page As List(Of String), name As String) As String
        Dim i As Integer = page.IndexOf(name)
        Return If(i < 0, "", Trim(page(i + 1)))
    End Function

    ' Where the header or footer of a previewed page (the PNG the preview shows) lies along its edge. An upright page
    ' has its header across the top strip and its footer across the bottom strip; a landscape page has its header down
    ' the right strip and its footer down the left strip, both running top to bottom. A strip is the last or first
    ' 25th of the page, past the fields and lines of the form, which sits the 余白 in from the header's edge. Its ink is
    ' before, about or past the middle of that edge, or there is none.
    Private Shared Function EdgePlace(png As String, footer As Boolean) As String
        Using page As New Drawing.Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(png)))
            Dim upright = page.Width < page.Height
            Dim edge = If(upright, page.Width, page.Height)
            Dim strip = If(upright, page.Height, page.Width) \ 25
            Dim inked = Enumerable.Range(0, edge).Where(Function(i) Enumerable.Range(0, strip).Any(Function(j) If(upright, page.GetPixel(i, If(footer, page.Height - 1 - j, j)), page.GetPixel(If(footer, j, page.Width - 1 - j), i)).R < 128)).ToList()
            If inked.Count = 0 Then Return "なし"
            Dim middle As Double = (inked.First() + inked.Last()) / 2 / edge
            Return If(middle < 0.4, "左端", If(middle > 0.6, "右端", "中央"))
        End Using
    End Function

    ' Runs the list (kind 0) or detail (kind 1) print as PDF出力 into path, answering the questions.
    Private Shared Sub PrintPdf(kind As Short, path As String)
        IO.File.Delete(path)
        ProgramFixture.Forms.frmACE.cmdKankiPrn.PerformClick()
        ProgramFixture.Forms.frmKSelPrint.cmdPrintKind(kind).PerformClick()
        If kind = 0 Then
            ProgramFixture.Forms.frmKSelPrnKeitou.cmdSelAll.PerformClick()
            WhenShownActivate(Of frmKPrnVKT)()
        Else
            ProgramFixture.Forms.frmKSelPrnRoom.cmdSelALL.PerformClick()
            WhenShownActivate(Of frmKPrnSyousai)()
        End If
        WhenSaveDialogShown(path)
        AnswerMessageButton("No")       ' 出力したPDFファイルを表示しますか？
        If kind = 0 Then
            ProgramFixture.Forms.frmKSelPrnKeitou.gExecPrint(2)
            ProgramFixture.Forms.frmKSelPrnKeitou.cmdCLOSE.PerformClick()
        Else
            ProgramFixture.Forms.frmKSelPrnRoom.gExecPrint(2)
            ProgramFixture.Forms.frmKSelPrnRoom.cmdCLOSE.PerformClick()
        End If
    End Sub

    <Fact>
    Public Sub VentList_Preview_ShowsThePageInThePreview()
        Try
            ProgramFixture.Run(Sub()
                                   NewDocumentWithOneRoom()
                                   ProgramFixture.Forms.frmACE.cmdKankiPrn.PerformClick()
                                   ProgramFixture.Forms.frmKSelPrint.cmdPrintKind(0).PerformClick()
                                   ProgramFixture.Forms.frmKSelPrnKeitou.cmdSelAll.PerformClick()
                                   ProgramFixture.Forms.frmKSelPrnKeitou.cmdGoPrint.PerformClick()
                                   WhenShownActivate(Of frmKPrnVKT)()
                                   ProgramFixture.Forms.frmPrnSelect.cmdPreview.PerformClick()
                                   Dim pv = System.Windows.Forms.Application.OpenForms.OfType(Of frmPreview)().Single()
                                   Try
                                       Assert.True(pv.Visible)
                                       Assert.True(IO.File.Exists(pv.CrView1.DocumentFileName))
                                       Assert.Equal(0, pv.CrView1.Page)
                                       ' The selection and print choice screens are closed.
                                       Assert.False(ProgramFixture.Forms.frmKSelPrnKeitou.Visible)
                                   Finally
                                       pv.Close()
                                   End Try
                               End Sub)
        Finally
            ProgramFixture.ClearAnswers()
        End Try
    End Sub

    <Fact>
    Public Sub VentList_Pdf_HoldsTheRoomsAndTheSystemTotal()
        Dim pdf As String = IO.Path.Combine(IO.Path.GetTempPath(), "acer3-ventlist.pdf")
        Try
            ProgramFixture.Run(Sub()
                                   NewDocument({"EF-2"},
                                               New Object() {1, "2F", "201", "WC2", 100},
                                               New Object() {1, "2F", "202", "WC3", 80})
                                   PrintPdf(0, pdf)
                               End Sub)
        Finally
            ProgramFixture.ClearAnswers()
        End Try
        Dim page = PdfPages(pdf).Single()
        ' EF-2, two rooms (rows 1 and 2) with the system beside the first, then its total row (計)
        ' with the system volume.
        Assert.Equal("EF-2", Field(page, "A1"))
        Assert.Equal("201", Field(page, "D1"))
        Assert.Equal("12.5", Field(page, "G1"))
        Assert.Equal("30.0", Field(page, "I1"))
        Assert.Equal("( 5)", Field(page, "J1"))
        Assert.Equal("100", Field(page, "L1"))
        Assert.Equal("", Field(page, "A2"))
        Assert.Equal("202", Field(page, "D2"))
        Assert.Equal("（計）", Field(page, "B3"))
        Assert.Equal("180", Field(page, "M3"))
        Assert.Equal("（令和３年版）", Field(page, "TAIOHNEN"))
    End Sub

    <Fact>
    Public Sub VentDetail_Pdf_HoldsTheRoomsCalculation()
        Dim pdf As String = IO.Path.Combine(IO.Path.GetTempPath(), "acer3-ventdetail.pdf")
        Try
            ProgramFixture.Run(Sub()
                                   NewDocumentWithOneRoom()
                                   PrintPdf(1, pdf)
                               End Sub)
        Finally
            ProgramFixture.ClearAnswers()
        End Try
        Dim page = PdfPages(pdf).Single()
        Assert.Equal("EF-1", Field(page, "K02.KEITOUKIGOU1"))
        Assert.Equal("101", Field(page, "K02.RoomM"))
        ' Q = K x N: 20.00 per person x 4 persons = 150 (as worked out and stored by the input)
        Assert.Equal("Ｑ＝20.00×4", Field(page, "K02.KEISAN1"))
        Assert.Equal("＝150", Field(page, "K02.KEISAN2"))
        Assert.Equal("150", Field(page, "K02.EXKettei"))
    End Sub

    <Fact>
    Public Sub VentList_Print_GoesToTheDefaultPrinter()
        Dim seen As New List(Of String)
        Try
            ProgramFixture.Run(Sub()
                                   NewDocumentWithOneRoom()
                                   ProgramFixture.Forms.frmACE.cmdKankiPrn.PerformClick()
                                   ProgramFixture.Forms.frmKSelPrint.cmdPrintKind(0).PerformClick()
                                   ProgramFixture.Forms.frmKSelPrnKeitou.cmdSelAll.PerformClick()
                                   WhenShownActivate(Of frmKPrnVKT)()
                                   ' An error of the printer would be told in a message box.
                                   AnswerMessageButton("OK", seen)
                                   ProgramFixture.Forms.frmKSelPrnKeitou.gExecPrint(0)
                                   Assert.False(ProgramFixture.Forms.frmKPrnVKT.Visible)
                                   ProgramFixture.Forms.frmKSelPrnKeitou.cmdCLOSE.PerformClick()
                               End Sub)
        Finally
            ProgramFixture.ClearAnswers()
        End Try
        Assert.Empty(seen)
    End Sub

    <Fact>
    Public Sub VentPdf_SaveCancelled_WritesNothing()
        Dim pdf As String = IO.Path.Combine(IO.Path.GetTempPath(), "acer3-ventcancel.pdf")
        IO.File.Delete(pdf)
        Dim seen As New List(Of String)
        Try
            ProgramFixture.Run(Sub()
                                   NewDocumentWithOneRoom()
                                   ProgramFixture.Forms.frmACE.cmdKankiPrn.PerformClick()
                                   ProgramFixture.Forms.frmKSelPrint.cmdPrintKind(0).PerformClick()
                                   ProgramFixture.Forms.frmKSelPrnKeitou.cmdSelAll.PerformClick()
                                   WhenShownActivate(Of frmKPrnVKT)()
                                   WhenSaveDialogShown(pdf, "Cancel")
                                   AnswerMessageButton("OK", seen)
                                   ProgramFixture.Forms.frmKSelPrnKeitou.gExecPrint(2)
                                   Assert.False(ProgramFixture.Forms.frmKPrnVKT.Visible)
                                   ProgramFixture.Forms.frmKSelPrnKeitou.cmdCLOSE.PerformClick()
                               End Sub)
        Finally
            ProgramFixture.ClearAnswers()
        End Try
        Assert.False(IO.File.Exists(pdf))
        Assert.Empty(seen)
    End Sub

    <Fact>
    Public Sub VentList_NothingSelected_AsksForASystem()
        Dim seen As New List(Of String)
        Try
            ProgramFixture.Run(Sub()
                                   NewDocumentWithOneRoom()
                                   ProgramFixture.Forms.frmACE.cmdKankiPrn.PerformClick()
                                   ProgramFixture.Forms.frmKSelPrint.cmdPrintKind(0).PerformClick()
                                   AnswerMessageButton("OK", seen)
                                   ProgramFixture.Forms.frmKSelPrnKeitou.cmdGoPrint.PerformClick()
                                   Assert.False(ProgramFixture.Forms.frmPrnSelect.Visible)
                                   ProgramFixture.Forms.frmKSelPrnKeitou.cmdCLOSE.PerformClick()
                               End Sub)
        Finally
            ProgramFixture.ClearAnswers()
        End Try
        Assert.Equal({"印刷する系統を選択してください。"}, seen)
    End Sub

    ''' <summary>The ページ番号 start and step set for one preview are shown again when the print screen opens next.</summary>
    <Fact>
    Public Sub VentList_PageNumberStartAndStep_AreKeptForTheNextPrint()
        Dim shown As String = Nothing
        Try
            ProgramFixture.Run(Sub()
                                   NewDocumentWithOneRoom()
                                   For Each pass In {1, 2}
                                       ProgramFixture.Forms.frmACE.cmdKankiPrn.PerformClick()
                                       ProgramFixture.Forms.frmKSelPrint.cmdPrintKind(0).PerformClick()
                                       ProgramFixture.Forms.frmKSelPrnKeitou.cmdSelAll.PerformClick()
                                       ProgramFixture.Forms.frmKSelPrnKeitou.cmdGoPrint.PerformClick()
                                       WhenShownActivate(Of frmKPrnVKT)()
                                       Dim prnSelect = ProgramFixture.Forms.frmPrnSelect
                                       If pass = 1 Then
                                           prnSelect.chkPrintPageNo.Checked = True
                                           prnSelect.spnStartNo.Value = 5
                                           prnSelect.spnPitch.Value = 2
                                       Else
                                           shown = prnSelect.spnStartNo.Value & "/" & prnSelect.spnPitch.Value
                                       End If
                                       prnSelect.cmdPreview.PerformClick()
                                       System.Windows.Forms.Application.OpenForms.OfType(Of frmPreview)().Single().Close()
                                   Next
                               End Sub)
        Finally
            ProgramFixture.ClearAnswers()
            ' the jobs that other tests start past frmPrnSelect print no page number
            GBL_PageSet_EXT.PAGESETData.PageFlag = 0
            GBL_PageSet_EXT.PAGESETData.PageStart = 1
            GBL_PageSet_EXT.PAGESETData.PagePitch = 1
        End Try
        Assert.Equal("5/2", shown)
    End Sub

    <Fact>
    Public Sub VentListAndDetail_Preview_PrintTheHeaderAndFooterAtThePlaceSet()
        Dim places As New List(Of String)
        Try
            ProgramFixture.Run(Sub()
                                   NewDocumentWithOneRoom()
                                   ' the list is a landscape page, the detail an upright one
                                   For Each kind In {0, 1}
                                       For Each place In {"中央", "左端", "右端"}
                                           ProgramFixture.Forms.frmACE.cmdKankiPrn.PerformClick()
                                           ProgramFixture.Forms.frmKSelPrint.cmdPrintKind(kind).PerformClick()
                                           If kind = 0 Then
                                               ProgramFixture.Forms.frmKSelPrnKeitou.cmdSelAll.PerformClick()
                                               ProgramFixture.Forms.frmKSelPrnKeitou.cmdGoPrint.PerformClick()
                                               WhenShownActivate(Of frmKPrnVKT)()
                                           Else
                                               ProgramFixture.Forms.frmKSelPrnRoom.cmdSelALL.PerformClick()
                                               ProgramFixture.Forms.frmKSelPrnRoom.cmdGoPrint.PerformClick()
                                               WhenShownActivate(Of frmKPrnSyousai)()
                                           End If
                                           ' ヘッダ and フッタ on, their text and 表示位置 as the user sets them, then プレビュー
                                           Dim prnSelect = ProgramFixture.Forms.frmPrnSelect
                                           prnSelect._chkHF_0.Checked = True
                                           prnSelect._txtHF_0.Text = "HEADER"
                                           prnSelect._chkHF_1.Checked = True
                                           prnSelect._txtHF_1.Text = "FOOTER"
                                           For Each panel In {prnSelect.pnlHeader, prnSelect.pnlFooter}
                                               ProgramFixture.AllControls(panel).OfType(Of RadioButton)().Single(Function(b) b.Text = place).Checked = True
                                           Next
                                           prnSelect.cmdPreview.PerformClick()
                                           Dim pv = System.Windows.Forms.Application.OpenForms.OfType(Of frmPreview)().Single()
                                           places.Add(EdgePlace(pv.CrView1.DocumentFileName, False) & "/" & EdgePlace(pv.CrView1.DocumentFileName, True))
                                           pv.Close()
                                       Next
                                   Next
                               End Sub)
        Finally
            ProgramFixture.ClearAnswers()
            ' the jobs that other tests start past frmPrnSelect print no header or footer
            GBL_PageSet_EXT.PAGESETData.HeadFlag = 0
            GBL_PageSet_EXT.PAGESETData.FootFlag = 0
        End Try
        Assert.Equal({"中央/中央", "左端/左端", "右端/右端", "中央/中央", "左端/左端", "右端/右端"}, places)
    End Sub

End Class
