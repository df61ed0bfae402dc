Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' The equipment reports (空調機器印刷) other than the FCU list: the unit air handler,
''' packaged, double coil and desiccant reports. Each document is sized by the program's own
''' sizing screens (空調機器算定, as the user does it), then the report is run from the main menu
''' through frmMSelPrint, frmMSelKeito (print mode) and frmPrnSelect to the report form, as PDF.
''' </summary>
<Collection("Program")>
Public Class EquipPrintMoreTests

    ' ---- document set-up: the sizing as the user runs it ----

    ''' <summary>所属室設定 of the first system, 室の選択 of the room, OK on frmMInpRoom.</summary>
    Private Shared Sub AssignRoom(selKeito As Button)
        Dim f = ProgramFixture.Forms
        ProgramFixture.Click(selKeito)
        f.frmMSelRoom.spdMRoom_Sheet1.SetActiveCell(0, 0)
        f.frmMSelRoom.spdMRoom_Sheet1.AddSelection(0, 0, 1, 1)
        EquipTests.WhenVisible(f.frmMInpRoom, Sub() ProgramFixture.Click(f.frmMInpRoom.cmdOK))
        ProgramFixture.Click(f.frmMSelRoom.cmdInpRoom)
    End Sub

    Private Shared Sub LeaveSizing()
        Dim f = ProgramFixture.Forms
        If f.frmMSelRoom.Visible Then ProgramFixture.Click(f.frmMSelRoom.cmdCLOSE)
        If f.frmMSelKeitoSDU.Visible Then ProgramFixture.Click(f.frmMSelKeitoSDU.cmdCLOSE)
        If f.frmMSelKeito.Visible Then ProgramFixture.Click(f.frmMSelKeito.cmdCLOSE)
        TypAcdcu.gblIsDCU = False
        TypAcsdu.gblIsSDU = False
    End Sub

    ''' <summary>One room (1F 101 事務室) in a unit air handler system A1, sized (frmMACU OK).</summary>
    Private Shared Sub SizedUnitDocument()
        Dim f = ProgramFixture.Forms
        EquipTests.NewDocWithRoom()
        ' the room and system named in Japanese (各室負荷入力 and 修正 of the system), so that the
        ' record text is seen to come back through W.ROM and W.KEI
        ProgramFixture.Click(f.frmACE.cmdFuka)
        EquipTests.TypeCell(f.frmEditRoom.spdEditRoom, 0, RoomFukaInp.cl_FInp_Col_Meisyou, "事務室")
        ProgramFixture.Click(f.frmEditRoom.cmdOK)
        EquipTests.NewSystem("A1", Function(k) k.optKind(1))
        f.frmMSelKeito.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
        ProgramFixture.Click(f.frmMSelKeito.cmdModify)
        f.frmMInpKeito.txtKeitouMeisyou.Text = "空調系統"
        ProgramFixture.Click(f.frmMInpKeito.cmdOK)
        AssignRoom(f.frmMSelKeito.cmdSYOZOKU)
        ProgramFixture.Click(f.frmMSelRoom.cmdGoAC)
        ProgramFixture.Click(f.frmMACU.cmdOK)
        LeaveSizing()
    End Sub

    ''' <summary>One room in an air-source heat pump system P1, sized (frmMACPHp 算定, OK).</summary>
    Private Shared Sub SizedPackageDocument()
        Dim f = ProgramFixture.Forms
        EquipTests.NewDocWithRoom()
        EquipTests.NewSystem("P1", Function(k) k.optKind(5))
        AssignRoom(f.frmMSelKeito.cmdSYOZOKU)
        ProgramFixture.Click(f.frmMSelRoom.cmdGoAC)
        ProgramFixture.Click(f.frmMACPHp.cmdSantei)
        ProgramFixture.AnswerMessage(DialogResult.OK)
        ProgramFixture.Click(f.frmMACPHp.cmdOK)
        LeaveSizing()
    End Sub

    ''' <summary>One room in a double coil system D1, sized (frmMDCU OK).</summary>
    Private Shared Sub SizedDoubleCoilDocument()
        Dim f = ProgramFixture.Forms
        EquipTests.NewDocWithRoom()
        EquipTests.NewSystem("D1", Function(k) k.optDCU)
        AssignRoom(f.frmMSelKeito.cmdSYOZOKU)
        ProgramFixture.Click(f.frmMSelRoom.cmdGoAC)
        ProgramFixture.Click(f.frmMDCU.cmdOK)
        LeaveSizing()
    End Sub

    ''' <summary>A desiccant system S1 with a child system SC1 holding the room, sized (frmMACU, frmMSDU OK).</summary>
    Private Shared Sub SizedDesiccantDocument()
        Dim f = ProgramFixture.Forms
        EquipTests.NewDocWithRoom()
        EquipTests.NewSystem("S1", Function(k) k.optSDU)
        ProgramFixture.Click(f.frmMSelKeito.cmdSYOZOKU)
        ProgramFixture.Click(f.frmMSelKeitoSDU.cmdNEW)
        f.frmMInpKeitoSDUChild.txtKeitouKigou.Text = "SC1"
        f.frmMInpKeitoSDUChild.txtKeitouMeisyou.Text = "CHILD"
        f.frmMInpKeitoSDUChild._optKind_1.Checked = True
        ProgramFixture.Click(f.frmMInpKeitoSDUChild.cmdOK)
        f.frmMSelKeitoSDU.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
        AssignRoom(f.frmMSelKeitoSDU.cmdSYOZOKU)
        ProgramFixture.Click(f.frmMSelRoom.cmdGoAC)
        ProgramFixture.Click(f.frmMACU.cmdOK)
        ProgramFixture.Click(f.frmMSelKeitoSDU.cmdGoAC)
        ProgramFixture.AnswerMessage(DialogResult.OK)
        ProgramFixture.Click(f.frmMSDU.cmdOK)
        LeaveSizing()
    End Sub

    ' ---- the print chain ----

    ''' <summary>Opens report kind (0..13) from the main menu and marks the first system for print (印刷選択).</summary>
    Private Shared Function SelectFirstSystem(kind As Integer) As frmMSelKeito
        Dim f = ProgramFixture.Forms
        f.frmACE.mnuEditAC_Click(f.frmACE._mnuEditAC_1, EventArgs.Empty)
        ProgramFixture.Click(f.frmMSelPrint.cmdPrintKind(kind))
        Dim keito = f.frmMSelKeito
        keito.spdMSelKeitou_Sheet1.SetActiveCell(0, 0)
        keito.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
        ProgramFixture.Click(keito.cmdPrnSel)
        Return keito
    End Function

    ''' <summary>Answers the PDF save dialog with the given file.</summary>
    Private Shared Sub AnswerSaveDialog(file As String)
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        ProgramFixture.WhenShown(Function(f)
                                     If Not f.GetType().FullName.Contains("DialogForm") OrElse Not f.Text.Contains("PDF出力") Then Return False
                                     Dim all = ProgramFixture.AllControls(f).ToList()
                                     all.OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith(".pdf")).Text = file
                                     all.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                     Return True
                                 End Function)
    End Sub

    ''' <summary>次へ, then the PDF kind of frmPrnSelect (as its PDF出力 button starts it) into file.</summary>
    Private Shared Sub PrintToPdf(keito As frmMSelKeito, file As String)
        If IO.File.Exists(file) Then IO.File.Delete(file)
        ProgramFixture.Click(keito.cmdGoPrint)
        Assert.True(ProgramFixture.Forms.frmPrnSelect.Visible)
        EquipPrintTests.ActivateReport()
        AnswerSaveDialog(file)
        ProgramFixture.AnswerMessage(DialogResult.No)    ' 出力したPDFファイルを表示しますか？
        keito.gExecPrint(2)
    End Sub

    ''' <summary>Runs the action on the UI thread; an error box (印刷中にエラー / エラー番号) is closed and
    ''' its text kept, so that a fault fails the test instead of blocking it.</summary>
    Private Shared Sub RunFailingOnErrorBoxes(action As Action)
        Dim errors As New List(Of String)
        ProgramFixture.Run(Sub()
                               Dim watch As New Timer With {.Interval = 100}
                               AddHandler watch.Tick, Sub()
                                                          For Each d In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
                                                              Dim text = d.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                              If text Is Nothing Then Continue For
                                                              Dim msg = CStr(text.GetValue(d))
                                                              If Not (msg.StartsWith("エラー番号") OrElse msg.Contains("エラーが生じました")) Then Continue For
                                                              errors.Add(msg)
                                                              ProgramFixture.AllControls(d).OfType(Of Button)().First().PerformClick()
                                                          Next
                                                      End Sub
                               watch.Start()
                               Try
                                   action()
                               Finally
                                   watch.Dispose()
                                   CloseScreens()
                               End Try
                           End Sub)
        Assert.Empty(errors)
    End Sub

    Private Shared Sub CloseScreens()
        ProgramFixture.ClearAnswers()
        Dim f = ProgramFixture.Forms
        For Each frm As Form In {CType(f.frmPrnSelect, Form), f.frmMSelKeito, f.frmMSelPrint}
            If frm.Visible Then frm.Close()
        Next
        gblAce.GBL_CHAINFLAG = 0
        f.frmACE.EndChildForm()
    End Sub

    Private Shared Function Pdf(name As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "ACER3-" & name & ".pdf")
    End Function

    ''' <summary>Prints report kind (0..13) of the first system to a PDF and gives its only page.</summary>
    Private Shared Function PrintKind(kind As Integer) As List(Of String)
        Dim file = Pdf("kind" & (151 + kind))
        Dim keito = SelectFirstSystem(kind)
        Assert.Equal(CShort(151 + kind), gblAce.GBL_CHAINFLAG)
        Assert.Equal("◎", keito.spdMSelKeitou_Sheet1.Cells(0, 6).Text)
        PrintToPdf(keito, file)
        CloseScreens()
        Return EquipPrintTests.PdfPages(file).Single()
    End Function

    ' ---- the reports of each family ----

    <Fact>
    Public Sub UnitAirHandler_AirVolumes_List_Chart_AndUnitSheet()
        Dim pages As New List(Of List(Of String))
        RunFailingOnErrorBoxes(Sub()
                SizedUnitDocument()
                For kind = 1 To 4
                    pages.Add(PrintKind(kind))
                Next
            End Sub)
        ' 152 各室風量表 (MPrnRoomAirVol): the room with its loads and the air volume of the sized unit
        Dim p = pages(0)
        Assert.Equal("空調系統", EquipPrintTests.Field(p, "KeitouMei"))
        Assert.Equal("事務室", EquipPrintTests.Field(p, "C1"))
        Assert.Equal("AHU-02", EquipPrintTests.Field(p, "Kataban"))
        Assert.Equal("8000", EquipPrintTests.Field(p, "F1-3"))
        Assert.Equal("1615", EquipPrintTests.Field(p, "K1"))
        Assert.Equal("1615", EquipPrintTests.Field(p, "TOTAL7"))
        ' 153 一覧表 (ACUPrnSub): capacities, air volume and water flow of the unit
        p = pages(1)
        Assert.Equal("空調系統", EquipPrintTests.Field(p, "AB1"))
        Assert.Equal("15.2", EquipPrintTests.Field(p, "AI1"))
        Assert.Equal("1615", EquipPrintTests.Field(p, "BB1"))
        Assert.Equal("43", EquipPrintTests.Field(p, "BF1"))
        Assert.Equal("形番  AHU-02", EquipPrintTests.Field(p, "CH1"))
        ' 154 空気線図表 (MPrn4 and the print-side PlotSenzuSub): the 14時 state and the chart's scales
        p = pages(2)
        Assert.Equal("１４時", EquipPrintTests.Field(p, "HOUR"))
        Assert.Equal("1615", EquipPrintTests.Field(p, "C1"))
        Assert.Equal("14481", EquipPrintTests.Field(p, "F2"))
        Assert.Contains("0.028", p)
        ' 155 機器ごと (frmMPrn5 with the catalogue ACUSELDT): the coil rating read from the catalogue
        p = pages(3)
        Assert.Equal("AHU-02", EquipPrintTests.Field(p, "KATABAN"))
        Assert.Equal("15.2", EquipPrintTests.Field(p, "HCANS"))
        Assert.Equal("20.0", EquipPrintTests.Field(p, "NOURYOOKU-1"))
        Assert.Equal("20.0×0.88×1.00＝17.600", EquipPrintTests.Field(p, "CALREIKYAKU"))
        Assert.Equal("6", EquipPrintTests.Field(p, "RETUSUU"))
    End Sub

    <Fact>
    Public Sub Package_AirVolumes_List_AndLoadTotals()
        Dim pages As New List(Of List(Of String))
        RunFailingOnErrorBoxes(Sub()
                SizedPackageDocument()
                For Each kind In {5, 6, 8}
                    pages.Add(PrintKind(kind))
                Next
            End Sub)
        ' 156 各室風量表 (frmMPrn6)
        Dim p = pages(0)
        Assert.Equal("P3-03", EquipPrintTests.Field(p, "Kataban"))
        Assert.Equal("ROOM1", EquipPrintTests.Field(p, "C1"))
        Assert.Equal("8000", EquipPrintTests.Field(p, "I1"))
        ' 157 一覧表 (frmMPrn7)
        p = pages(1)
        Assert.Equal("空気熱源ﾋｰﾄﾎﾟﾝﾌﾟ", EquipPrintTests.Field(p, "CU1"))
        Assert.Equal("1.87", EquipPrintTests.Field(p, "ID1"))
        Assert.Equal("形番  P3-03", EquipPrintTests.Field(p, "RR1"))
        ' 159 熱負荷集計表 (frmMPrn9): one system total row (系統熱負荷集計) of the room's loads
        p = pages(2)
        Assert.Equal("系統熱負荷集計", EquipPrintTests.Field(p, "TK"))
        Assert.Equal("", EquipPrintTests.Field(p, "RMMEI01"))
        Assert.Equal("8000", EquipPrintTests.Field(p, "TZSFUKA3"))
        Assert.Equal("4500", EquipPrintTests.Field(p, "TZWFUKA"))
    End Sub

    <Fact>
    Public Sub Package_List_PrintsTheSystemCodeAlone()
        Dim p As List(Of String) = Nothing
        RunFailingOnErrorBoxes(Sub()
                SizedPackageDocument()
                p = PrintKind(6)
            End Sub)
        ' 157 一覧表 (frmMPrn7): the system code ends before the "^,^" that joins it to the name
        Assert.Equal("P1", EquipPrintTests.Field(p, "A1"))
    End Sub

    <Fact>
    Public Sub DoubleCoil_AirVolumes_Chart_AndUnitSheet()
        Dim pages As New List(Of List(Of String))
        RunFailingOnErrorBoxes(Sub()
                SizedDoubleCoilDocument()
                For kind = 9 To 11
                    pages.Add(PrintKind(kind))
                Next
            End Sub)
        ' 160 各室風量表 (frmMPrn10)
        Dim p = pages(0)
        Assert.Equal("ROOM1", EquipPrintTests.Field(p, "C1"))
        Assert.Equal("840", EquipPrintTests.Field(p, "K1"))
        Assert.Equal("7000", EquipPrintTests.Field(p, "TOTAL12"))
        ' 161 空気線図 (MPrn11)
        p = pages(1)
        Assert.Equal("840", EquipPrintTests.Field(p, "C1"))
        Assert.Equal("50%以下→OK", EquipPrintTests.Field(p, "RH28"))
        Assert.Contains("0.028", p)
        ' 162 機器ごと (frmMPrn12): sensible and latent coils
        p = pages(2)
        Assert.Equal("7.4", EquipPrintTests.Field(p, "HCANS"))
        Assert.Equal("21", EquipPrintTests.Field(p, "REISUIRYOU"))
        Assert.Equal("：潜熱コイル冷水　　　出入口温度差", EquipPrintTests.Field(p, "ONDOSAMEI1"))
    End Sub

    <Fact>
    Public Sub DoubleCoil_Chart_HeatingHeatExchangerOutlet_IsState5()
        Dim p As List(Of String) = Nothing
        RunFailingOnErrorBoxes(Sub()
                SizedDoubleCoilDocument()
                p = PrintKind(10)
            End Sub)
        ' 161 空気線図 (MPrn11), heating: the total heat exchanger outlet (state ⑤) gets the dry
        ' bulb of that state, the outlet temperature T5H, and the wet bulb of that same state
        Assert.Equal("14.3", EquipPrintTests.Field(p, "T5H"))
        Assert.Equal("14.3", EquipPrintTests.Field(p, "DBH5"))
        Assert.Equal("2.8", EquipPrintTests.Field(p, "WBH5"))
    End Sub

    <Fact>
    Public Sub Desiccant_Chart_AndUnitSheet()
        Dim pages As New List(Of List(Of String))
        RunFailingOnErrorBoxes(Sub()
                SizedDesiccantDocument()
                ' heating states ① (20 ℃, 0.0050) and ⑤ (30 ℃, 0.0100) in the sized records
                Dim fn = FreeFile()
                FileOpen(fn, gblAce.GBL_WorkingDirectory & ".SDU", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, TypAcsdu.SDUInformRecLength)
                For recNo = 1 To CInt(LOF(fn) \ TypAcsdu.SDUInformRecLength)
                    Dim rec As New TypAcsdu.SDUInformRec
                    rec.Initialize()
                    FileGet(fn, rec, recNo)
                    rec.AirPicture.Airh(0).t = 20 : rec.AirPicture.Airh(0).X = 0.005
                    rec.AirPicture.Airh(4).t = 30 : rec.AirPicture.Airh(4).X = 0.01
                    FilePut(fn, rec, recNo)
                Next
                FileClose(fn)
                For kind = 12 To 13
                    pages.Add(PrintKind(kind))
                Next
            End Sub)
        ' 163 空気線図 (MPrn13): the rotor states, the hot water regeneration
        Dim p = pages(0)
        Assert.Equal("S1", EquipPrintTests.Field(p, "A1"))
        Assert.Equal("60.0", EquipPrintTests.Field(p, "T6C"))
        Assert.Equal("温水", EquipPrintTests.Field(p, "XX1"))
        ' heating state ⑤: its humidity is that of 30 ℃ and 0.0100, not state ①'s
        Assert.Equal("0.0100", EquipPrintTests.Field(p, "X5H"))
        Assert.Equal("38.0", EquipPrintTests.Field(p, "RH5H"))
        Assert.Contains("80", p)
        ' 164 機器ごと (frmMPrn14 / SDUPrnSub)
        p = pages(1)
        Assert.Equal("S1", EquipPrintTests.Field(p, "KeitouKigou"))
        Assert.Equal("：予冷コイル冷水出入口　温度差", EquipPrintTests.Field(p, "ONDOSAMEI"))
        Assert.Equal("39.0", EquipPrintTests.Field(p, "DBS"))
    End Sub

    ' ---- 製造者情報 of a packaged unit, printed on its sheet (158) ----

    <Fact>
    Public Sub MakerInfo_EnteredForTheUnit_IsPrintedOnItsSheet()
        Dim file = Pdf("kind158")
        RunFailingOnErrorBoxes(Sub()
                SizedPackageDocument()
                Dim keito = SelectFirstSystem(7)
                ProgramFixture.Click(keito.cmdMakerInfo)
                Dim mk = ProgramFixture.Forms.frmMSelPrnRoomMKInfo
                Assert.True(mk.Visible)
                Assert.Equal("P3-03", mk.spdMRoom_Sheet1.Cells(0, 4).Text.Trim())
                Assert.Equal("0", mk.spdMRoom_Sheet1.Cells(0, 10).Text.Trim())
                ' 入力 (the row's button, pressed with the space key): the maker form shows the design
                ' values and the preview of the sheet; the maker's name is typed and OK writes W.MKI
                Dim preview As String = Nothing
                ProgramFixture.WhenShown(Function(d)
                                             Dim mi = TryCast(d, frmMPrn8MakerInfo)
                                             If mi Is Nothing Then Return False
                                             preview = mi.CrView1.DocumentFileName
                                             EquipTests.TypeCell(mi.spdMakerInfo, 0, 1, "製造者Ａ")
                                             ProgramFixture.Click(mi.cmdOK)
                                             Return True
                                         End Function)
                mk.spdMRoom_Sheet1.SetActiveCell(0, 6)
                GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(mk.spdMRoom, {New KeyEventArgs(Keys.Space)})
                Assert.True(IO.File.Exists(preview))
                Assert.Equal("1", mk.spdMRoom_Sheet1.Cells(0, 10).Text.Trim())
                Dim mki As typAcp.ACPMakerInfo = Nothing
                mki.Initialize()
                Assert.Equal(0S, FILMKI.MKIGET(mki, 1))
                Assert.Equal("製造者Ａ", Trim(mki.MakerInfo(0, 0)))
                ' 閉じる gives the system list back, still marked for print
                ProgramFixture.Click(mk.cmdCLOSE)
                Assert.True(keito.Visible)
                PrintToPdf(keito, file)
            End Sub)
        Dim p = EquipPrintTests.PdfPages(file).Single()
        Assert.Equal("P3-03", EquipPrintTests.Field(p, "kataban"))
        Assert.Equal("8.8", EquipPrintTests.Field(p, "REIBOU"))
        Assert.Contains("製造者Ａ", p)
    End Sub

    ' ---- rooms to print, only for multi-type and per-room packages ----

    <Fact>
    Public Sub RoomsToPrint_AreRefusedForAUnitPerSystem()
        RunFailingOnErrorBoxes(Sub()
                SizedPackageDocument()
                Dim keito = SelectFirstSystem(7)
                keito.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
                ProgramFixture.Click(keito.cmdMultiSelRoom)
                Assert.Equal("印刷する室の選択はマルチ形及び、各室設置以外では設置できません。", keito.StatusBar1.Items(0).Text)
                Assert.False(ProgramFixture.Forms.frmMSelPrnRoom.Visible)
                Assert.True(keito.Visible)
            End Sub)
    End Sub

    ' ---- 空調機記号 of multi-type packages, kept in W.BKN ----

    <Fact>
    Public Sub AirConditionerSymbols_OK_WritesTheDocument_CancelKeepsIt()
        RunFailingOnErrorBoxes(Sub()
                SizedPackageDocument()
                Dim keito = SelectFirstSystem(7)
                ProgramFixture.Click(keito.cmdACPMKigou)
                Dim sy = ProgramFixture.Forms.frmMSelPrnACPMKigou
                Assert.True(sy.Visible)
                Assert.False(keito.Visible)
                Assert.True(sy.optMultiINum1.Checked)
                sy.optMultiINum2.Checked = True
                sy.optMultiONum2.Checked = True
                sy.txtMultiNum.Text = "ＡＢ"
                ProgramFixture.Click(sy.cmdOK)
                Assert.True(keito.Visible)
                Dim bkn As typAce.Ace_BukkenInformRec = Nothing
                Assert.Equal(0S, FIL_Bukken.GetBukkenData(gblAce.GBL_WorkingDirectory & ".BKN", bkn))
                Assert.Equal(1S, bkn.MultiINum)
                Assert.Equal(1S, bkn.MultiONum)
                Assert.Equal("ＡＢ", Trim(bkn.CMultiNum))
                ' キャンセル leaves both the screen's choice and the file as they were
                ProgramFixture.Click(keito.cmdACPMKigou)
                Assert.True(sy.optMultiINum2.Checked)
                sy.optMultiINum3.Checked = True
                ProgramFixture.Click(sy.cmdCANCEL)
                FIL_Bukken.GetBukkenData(gblAce.GBL_WorkingDirectory & ".BKN", bkn)
                Assert.Equal(1S, bkn.MultiINum)
                Assert.Equal(1S, gblAce.GBL_Bukken.MultiINum)
            End Sub)
    End Sub

End Class
