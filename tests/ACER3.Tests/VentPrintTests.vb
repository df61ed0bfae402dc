''' <summary>
''' Jobs 20 and 21: 換気量計算印刷, from the main window's button through 印刷種類選択, the choice of
''' systems or rooms and frmPrnSelect to the report forms (frmKPrnVKT, frmKPrnSyousai and K02..K18),
''' COReportClass and the preview or the PDF file. The print path needs a default printer
''' (COReportClass.ISEC_CoPrinterReadyCheck refuses every kind without one).
''' </summary>
<Collection("Program")>
Public Class VentPrintTests

    ''' <summary>
    ''' A new document with one exhaust system EF-1 and its room 1F 101 便所 (換気量 by 法令 2: K02),
    ''' written as the ventilation input (frmKInpRoom) writes them.
    ''' </summary>
    Private Shared Sub NewDocumentWithVentilation()
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        Dim vkt As New typAcv.VktRec With {.ID = 1, .Syubetu = 1, .Kigou = "EF-1", .Meisyou = "便所排気", .Fuuryou = 150, .RoomNum = 1, .RecNo = 1}
        vkt.setDataForFilePut()
        PutRecord(".VKT", vkt, Len(vkt))
        Dim rom As New typAcr.RoomConditionRec
        rom.Initialize()
        rom.Cond = 2
        rom.ROOM.Kai = "1F" : rom.ROOM.Kigou = "101" : rom.ROOM.Meisyou = "便所"
        rom.ROOM.MENSEKI = 12.5 : rom.ROOM.TAKASA = 2.4 : rom.ROOM.Youseki = 30
        rom.VRM.Syubetu = 3 : rom.VRM.KeisanNo = 2 : rom.VRM.EXKeitouID = 1
        rom.VRM.EXKeisan = 150 : rom.VRM.EXKettei = 150 : rom.VRM.Kaisu = 5 : rom.VRM.GAIKI = 20 : rom.VRM.Calckind = 0
        rom.ACN.NHITO = 4
        rom.setDataForFilePut()
        PutRecord(".ROM", rom, 251)
    End Sub

    ' Writes record 1 of a work file (VB file numbers belong to the assembly that opens them).
    Private Shared Sub PutRecord(ext As String, rec As ValueType, recLen As Integer)
        Dim f As Integer = FreeFile()
        FileOpen(f, gblAce.GBL_WorkingDirectory & ext, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, recLen)
        FilePut(f, rec, 1)
        FileClose(f)
    End Sub

    <Fact>
    Public Sub VentList_Preview_ShowsThePage()
        Try
            ProgramFixture.Run(Sub()
                                   NewDocumentWithVentilation()
                                   ProgramFixture.Forms.frmACE.Visible = True
                                   ProgramFixture.Forms.frmACE.EndChildForm()
                                   ProgramFixture.Forms.frmACE.cmdKankiPrn.PerformClick()
                                   ProgramFixture.Forms.frmKSelPrint.cmdPrintKind(0).PerformClick()
                                   ProgramFixture.Forms.frmKSelPrnKeitou.cmdSelAll.PerformClick()
                                   ProgramFixture.Forms.frmKSelPrnKeitou.cmdGoPrint.PerformClick()
                                   ProgramFixture.Forms.frmPrnSelect.cmdPreview.PerformClick()
                                   Dim pv = System.Windows.Forms.Application.OpenForms.OfType(Of frmPreview)().Last()
                                   Assert.True(IO.File.Exists(pv.CrView1.DocumentFileName))
                                   Assert.Equal(0, pv.CrView1.Page)
                                   pv.Close()
                               End Sub)
        Finally
            ProgramFixture.ClearAnswers()
        End Try
        Console.WriteLine(String.Join(" | ", ProgramFixture.Messages))
    End Sub

End Class
