''' <summary>
''' These tests sit in the xUnit Program collection, so they run one at a time against one started
''' program: a missing USB key leads to the trial, the gas masters load, and a new document writes
''' its work files.
''' </summary>
<Collection("Program")>
Public Class StartTests

    <Fact>
    Public Sub Start_AsksForTheKey_AndCancelGivesTheTrial()
        Assert.Contains(ProgramFixture.Messages, Function(m) m.Contains("USBキーが見つかりません"))
        Assert.True(GBLProtectWrapper.trial)
        Assert.Equal("体験版", GBL_Appli.UsedDate)
    End Sub

    <Fact>
    Public Sub Initialize_ReadsTheMasters()
        ' RIRON.ACE (gas types) and the master folder the program reads them from
        Assert.EndsWith("MASTER\", gblAce.GBL_SYSD)
        Assert.Equal("13A", Trim(typAcv2.gRIGAS(1).na2))
    End Sub

    <Fact>
    Public Sub NewDocument_WritesTheWorkFiles()
        ProgramFixture.Run(Sub()
                               Assert.Equal(0S, GBL_Appli.NewDocEvent())
                               Dim rec As typAce.Ace_BukkenInformRec = Nothing
                               ' The work files are named by the working directory path plus an
                               ' extension, and 0S means success.
                               Assert.Equal(0S, FIL_Bukken.GetBukkenData(gblAce.GBL_WorkingDirectory & ".BKN", rec))
                               Assert.True(IO.File.Exists(gblAce.GBL_WorkingDirectory & ".OND"))
                           End Sub)
    End Sub

End Class
