''' <summary>
''' Crash recovery: at start (frmACE.Load_Initialize) a document left in the Unknown work
''' folder by a run that did not end is offered back ("前回アプリケーションが正常終了しませんでした").
''' Each test leaves a document behind as such a run does and starts the main window again.
''' </summary>
<Collection("Program")>
Public Class CrashRecoveryTests

    Private Const Question As String = "前回アプリケーションが正常終了しませんでした。"

    ''' <summary>A new document with one room, its work files left as a run that stops here leaves them.</summary>
    Private Shared Sub LeaveDocumentWithOneRoom()
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        Dim rec As typAcr.RoomConditionRec = Nothing
        rec.Initialize()
        rec.ROOM.Kai = "1"
        rec.ROOM.Kigou = "101"
        rec.ROOM.Meisyou = "Left Room"
        rec.ROOM.MENSEKI = 50
        Assert.Equal(0S, FILROM.PutROM(1, rec))
    End Sub

    ''' <summary>Reads a room record of the document's work file .ROM.</summary>
    Private Shared Function GetRoom(ByVal recNo As Short) As typAcr.RoomConditionRec
        Dim rec As typAcr.RoomConditionRec = Nothing
        rec.Initialize()
        Dim fn = FreeFile()
        FileOpen(fn, gblAce.GBL_WorkingDirectory & ".ROM", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, typAcr.RoomConditionRecLength)
        Try
            FileGet(fn, rec, recNo)
        Finally
            FileClose(fn)
        End Try
        Return rec
    End Function

    Private Shared ReadOnly Property UnknownFolder As String
        Get
            Return (gblAce.GBL_CurrentDirectory & "Unknown").Replace("\", "/")
        End Get
    End Property

    ''' <summary>Starts the main window again as Main does after FormLoad, answering the recovery question.</summary>
    Private Shared Function Restart(answer As DialogResult) As List(Of String)
        Dim seen = ProgramFixture.Messages.Count
        ProgramFixture.AnswerMessage(answer)
        Try
            ProgramFixture.Forms.frmACE.Load_Initialize()
        Finally
            ProgramFixture.ClearAnswers()
        End Try
        Return ProgramFixture.Messages.Skip(seen).ToList()
    End Function

    <Fact>
    Public Sub LeftDocument_OK_ReopensItUnnamedAndModified()
        ProgramFixture.Run(Sub()
                               LeaveDocumentWithOneRoom()
                               Dim asked = Restart(DialogResult.OK)
                               Assert.Single(asked, Function(m) m.StartsWith(Question))
                               Dim doc = GBL_Appli.GetActiveDocument()
                               Assert.True(doc.IsNewData())
                               Assert.True(doc.ModifiedFlag)
                               Assert.Equal(gblAce.GBL_CurrentDirectory & "Unknown\Unknown", gblAce.GBL_WorkingDirectory)
                               Assert.Equal("Left Room", Trim(GetRoom(1).ROOM.Meisyou))
                               ' the main menu is offered for the document
                               Assert.True(ProgramFixture.Forms.frmACE.mnuEdit1.Enabled)
                           End Sub)
    End Sub

    <Fact>
    Public Sub LeftDocument_Cancel_DiscardsTheWorkFolder()
        ProgramFixture.Run(Sub()
                               LeaveDocumentWithOneRoom()
                               Dim asked = Restart(DialogResult.Cancel)
                               Assert.Single(asked, Function(m) m.StartsWith(Question))
                               Assert.False(IO.Directory.Exists(UnknownFolder))
                           End Sub)
    End Sub

    <Fact>
    Public Sub IncompleteWorkFolder_IsNotOfferedAndLeftAsItIs()
        ProgramFixture.Run(Sub()
                               LeaveDocumentWithOneRoom()
                               IO.File.Delete(UnknownFolder & "/Unknown.BKN")
                               Dim asked = Restart(DialogResult.OK)
                               Assert.DoesNotContain(asked, Function(m) m.StartsWith(Question))
                               Assert.True(IO.File.Exists(UnknownFolder & "/Unknown.ROM"))
                           End Sub)
    End Sub

End Class
