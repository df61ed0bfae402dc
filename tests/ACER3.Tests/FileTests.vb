Imports System.IO
Imports System.Reflection

''' <summary>
''' The File menu of frmACE: new, open, save, save as, copy, delete, MECH import,
''' history, exit, margins, printer.
''' </summary>
<Collection("Program")>
Public Class FileTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own folder under the temp path, named with a fresh GUID whose
    ''' "N" format is 32 hex digits without dashes, so tests that save the same file names never
    ''' meet one another's files.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "acer3-files-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        ' The folder exists before any test body runs, because SavedDocument and the copy and
        ' delete tests write straight into it.
        Directory.CreateDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The queued answers are cleared outside the Try, so a failure while deleting files can
        ' never skip it.
        ProgramFixture.ClearAnswers()
        Try
            ' Every file in the folder is set to Normal first, because a read-only file makes
            ' Directory.Delete throw. Only top-level files are reset, which covers the folder's
            ' flat layout.
            For Each f In Directory.GetFiles(folder)
                File.SetAttributes(f, FileAttributes.Normal)
            Next
            ' Any failure in this clean-up is swallowed by the empty Catch, so disposal never
            ' turns a passing test into a failing one.
            Directory.Delete(folder, True)
        Catch
        End Try
    End Sub

    ''' <summary>The next file dialog (open or save) gets this full path typed in and its OK button clicked.</summary>
    Private Shared Sub ChooseFile(name As String)
        ' Only a handler is registered here, so ChooseFile must be called before the action that
        ' opens the dialog. The lambda claims a form only when its private owner field holds a
        ' FileDialog, and it returns True once it has filled the dialog in and confirmed it.
        ProgramFixture.WhenShown(Function(f)
                                     ' The owner field is read by reflection. If a form lacks that
                                     ' field, owner?.GetValue gives Nothing, TryCast fails, and
                                     ' the form is declined.
                                     Dim owner = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
                                     Dim dlg = TryCast(owner?.GetValue(f), FileDialog)
                                     If dlg Is Nothing Then Return False
                                     Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                                     ' Mono's dialog starts in the folder it used last, which may be gone: go to
                                     ' the file's folder first, as a user does
                                     Dim view = GetType(FileDialog).GetField("mwfFileView", flags).GetValue(dlg)
                                     ' ChangeDirectory is looked up by its exact (Object, String)
                                     ' signature and called with Nothing as the first argument.
                                     ' The directory comes from the full path: a name in this
                                     ' test's folder changes the view to that folder.
                                     view.GetType().GetMethod("ChangeDirectory", flags Or BindingFlags.Public, Nothing, {GetType(Object), GetType(String)}, Nothing).Invoke(view, {Nothing, Path.GetDirectoryName(name)})
                                     ' The full path, not just the file name, is typed into the
                                     ' name box, so the choice does not depend on which folder the
                                     ' view ended up showing.
                                     CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dlg), ComboBox).Text = name
                                     ' Clicking the dialog's own open/save button, rather than
                                     ' closing the form, makes the dialog handle the choice as it
                                     ' would a user's click.
                                     CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dlg), Button).PerformClick()
                                     Return True
                                 End Function)
    End Sub

    ''' <summary>File > New, with the building name typed into frmIppan and OK.</summary>
    Private Shared Sub NewDocument(building As String)
        ' The handler is queued before the menu click, because frmIppan is shown during that click
        ' and a registration made afterwards would come too late.
        ProgramFixture.WhenShown(Function(f)
                                     If Not TypeOf f Is frmIppan Then Return False
                                     Dim ippan = CType(f, frmIppan)
                                     ' _txtIppan_0 carries the building name, as the later checks
                                     ' on BLD and on the status bar show.
                                     ippan._txtIppan_0.Text = building
                                     ippan.cmdOK.PerformClick()
                                     Return True
                                 End Function)
        ProgramFixture.Forms.frmACE.mnuFileNew.PerformClick()
    End Sub

    ''' <summary>File > Save as (the menu item is off in the trial, so its handler is called).</summary>
    Private Sub SaveAs(name As String)
        ChooseFile(name)
        ' The handler is called directly with Nothing for both sender and event args. ChooseFile
        ' above has already queued the answer for the save dialog the handler opens.
        ProgramFixture.Forms.frmACE.mnuFileChangeSave_Click(Nothing, Nothing)
    End Sub

    ''' <summary>The next open form of type T gets the action, run after the tick (so a modal dialog it opens is answered too).</summary>
    Friend Shared Sub Later(Of T As Form)(action As Action(Of T))
        ' Forms that are not of type T are declined by returning False.
        ProgramFixture.WhenShown(Function(f)
                                     If Not TypeOf f Is T Then Return False
                                     ' BeginInvoke posts the action to the form's message queue,
                                     ' so the lambda returns True at once, before the action runs.
                                     ' A handler registered for a dialog that the action opens,
                                     ' such as ChooseFile's, can then answer that dialog.
                                     f.BeginInvoke(Sub() action(CType(f, T)))
                                     Return True
                                 End Function)
    End Sub

    ''' <summary>A saved document with this building name, the current one.</summary>
    Private Function SavedDocument(building As String, name As String) As String
        ' The target is built inside this test's folder, so Dispose removes it.
        Dim target = Path.Combine(folder, name)
        NewDocument(building)
        ' After the save, the new document stays current, with target as its data path and in
        ' history slot 1, as SaveAs_ThenOpen_GivesBackTheBuilding checks.
        SaveAs(target)
        Return target
    End Function

    ''' <summary>
    ''' Edit menu item mnuEdit1 shows frmIppan again. Changing the name there leaves the document
    ''' modified, which the overwrite tests rely on.
    ''' </summary>
    Private Shared Sub Rename(building As String)
        ProgramFixture.WhenShown(Function(f)
                                     If Not TypeOf f Is frmIppan Then Return False
                                     CType(f, frmIppan)._txtIppan_0.Text = building
                                     CType(f, frmIppan).cmdOK.PerformClick()
                                     Return True
                                 End Function)
        ProgramFixture.Forms.frmACE.mnuEdit1.PerformClick()
    End Sub

    <Fact>
    Public Sub New_WritesTheWorkFiles_WithTheBuildingEntered()
        ProgramFixture.Run(Sub()
                               NewDocument("新築テスト")
                               Dim doc = GBL_Appli.GetActiveDocument()
                               Assert.True(doc.HaveAData)
                               Assert.True(doc.IsNewData())
                               Dim rec As typAce.Ace_BukkenInformRec = Nothing
                               ' The work files are named by appending an extension to
                               ' GBL_WorkingDirectory. A zero result from reading the .BKN file is
                               ' the expected outcome.
                               Assert.Equal(0S, FIL_Bukken.GetBukkenData(gblAce.GBL_WorkingDirectory & ".BKN", rec))
                               Assert.True(File.Exists(gblAce.GBL_WorkingDirectory & ".OND"))
                               FILJNL.JNLGET()
                               ' BLD is a fixed-width field, so RTrim strips its padding before
                               ' the comparison.
                               Assert.Equal("新築テスト", RTrim(Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD))
                               ' Status bar item 3 shows the building name, padded, hence TrimEnd.
                               Assert.Equal("新築テスト", ProgramFixture.Forms.frmACE.stbHeading.Items(3).Text.TrimEnd())
                           End Sub)
    End Sub

    <Fact>
    Public Sub SaveAs_ThenOpen_GivesBackTheBuilding()
        ProgramFixture.Run(Sub()
                               Dim frm = ProgramFixture.Forms.frmACE
                               Dim target = SavedDocument("往復テスト建物", "往復.apaca")
                               Dim doc = GBL_Appli.GetActiveDocument()
                               Assert.True(File.Exists(target))
                               Assert.Equal(target, doc.GetDataPath())
                               Assert.False(doc.ModifiedFlag)
                               ' Indexing GBL_Appli with 0 reads history slot 1, and its menu item
                               ' shows the same path behind the "&1 " accelerator prefix.
                               Assert.Equal(target, GBL_Appli(0))           ' history slot 1
                               Assert.Equal("&1 " & target, frm.mnuFileOld(0).Text)
                               Assert.Equal(100, frm.ProgressBar1.Value)     ' the progress display ran to its end
                               Dim sysName As String = "", version As String = ""
                               ' The version comes back with a trailing space and is compared
                               ' exactly as "11.0 ".
                               SelFile.GetSOLDEVOVer(2S, target, sysName, version)
                               Assert.Equal("11.0 ", version)

                               ' A different new document is made current first, so the Open below
                               ' really has to replace the building name.
                               NewDocument("別の建物")
                               ChooseFile(target)
                               frm.mnuFileOpen.PerformClick()
                               ' doc was taken before New and Open, yet it now reports the opened
                               ' path. The same active document object is therefore reloaded
                               ' rather than replaced.
                               Assert.Equal(target, doc.GetDataPath())
                               Assert.False(doc.IsNewData())
                               Assert.False(doc.ModifiedFlag)
                               Assert.Equal("往復テスト建物", RTrim(Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD))
                               ' Status bar item 1 shows only the file name, without its folder.
                               Assert.Equal("往復.apaca", frm.stbHeading.Items(1).Text)
                               Assert.Equal("往復テスト建物", frm.stbHeading.Items(3).Text.TrimEnd())
                               Assert.Equal(0S, FIL_Bukken.GetBukkenData(gblAce.GBL_WorkingDirectory & ".BKN", GBL_Bukken))
                           End Sub)
    End Sub

    <Fact>
    Public Sub OverWrite_ThenHistoryOpen_GivesTheNewBuilding()
        ProgramFixture.Run(Sub()
                               Dim frm = ProgramFixture.Forms.frmACE
                               Dim target = SavedDocument("上書き前", "上書き.apaca")
                               Rename("上書き後")
                               Assert.True(GBL_Appli.GetActiveDocument().ModifiedFlag)
                               ' The answer is queued before the handler runs, because the
                               ' confirmation box appears inside that call.
                               ProgramFixture.AnswerMessage(DialogResult.OK)           ' 物件データを上書きします
                               frm.mnuFileOverWrite_Click(Nothing, Nothing)            ' off in the trial: its handler
                               Assert.Contains("物件データを上書きします", ProgramFixture.Messages.Last())
                               Assert.False(GBL_Appli.GetActiveDocument().ModifiedFlag)

                               NewDocument("別の建物")
                               ' Item 0 of mnuFileOld is history slot 1, which the overwrite just
                               ' refreshed with target.
                               frm.mnuFileOld(0).PerformClick()                        ' &1, the file just saved
                               Assert.Equal(target, GBL_Appli.GetActiveDocument().GetDataPath())
                               Assert.Equal("上書き後", RTrim(Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD))
                           End Sub)
    End Sub

    <Fact>
    Public Sub Open_RefusesAnOlderVersionAndOtherData_AndKeepsTheDocument()
        ProgramFixture.Run(Sub()
                               Dim older = SavedDocument("旧版", "旧版.apaca")
                               Dim bytes = File.ReadAllBytes(older)
                               ' The building name takes 60 bytes and the kind 4, so the version
                               ' field starts at 60 + 4 = 64. Ten ASCII bytes there replace it
                               ' with a different version string.
                               Text.Encoding.ASCII.GetBytes(" 9.00.00  ").CopyTo(bytes, 64)   ' DataVersion after BLD*60, Kind*4
                               File.WriteAllBytes(older, bytes)
                               Dim other = Path.Combine(folder, "他.apaca")
                               ' A file of 400 'x' characters stands in the place of a header, so
                               ' none of its fields hold APAC data.
                               File.WriteAllText(other, New String("x"c, 400))

                               NewDocument("開いている建物")
                               Dim doc = GBL_Appli.GetActiveDocument()
                               ' For each file, the refusal leaves the document that was open
                               ' untouched: it is still new and still has its building name.
                               For Each name In {older, other}
                                   ChooseFile(name)
                                   ' One OK is queued per file, for the single refusal message
                                   ' each file produces.
                                   ProgramFixture.AnswerMessage(DialogResult.OK)
                                   ProgramFixture.Forms.frmACE.mnuFileOpen.PerformClick()
                                   Assert.True(doc.IsNewData())
                                   Assert.Equal("開いている建物", RTrim(Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD))
                               Next
                               ' Messages(Count - 2) is the refusal for the older-version file,
                               ' because the loop's last message belongs to the non-APAC file.
                               Assert.Contains("平成３０年版", ProgramFixture.Messages(ProgramFixture.Messages.Count - 2))
                               Assert.Contains("ACEデータではありません", ProgramFixture.Messages.Last())
                           End Sub)
    End Sub

    <Fact>
    Public Sub SaveAs_OntoAnExistingFile_AsksFirst()
        ProgramFixture.Run(Sub()
                               Dim target = SavedDocument("最初", "既存.apaca")
                               Dim before = File.ReadAllBytes(target)
                               Rename("二番目")
                               ChooseFile(target)
                               ' Cancel must leave the file byte for byte as it was, and the
                               ' unsaved rename still pending.
                               ProgramFixture.AnswerMessage(DialogResult.Cancel)                             ' 上書きしていいですか → Cancel
                               ProgramFixture.Forms.frmACE.mnuFileChangeSave_Click(Nothing, Nothing)
                               Assert.Contains("既存のＡＣＥ物件データ", ProgramFixture.Messages.Last())
                               Assert.Equal(before, File.ReadAllBytes(target))
                               Assert.True(GBL_Appli.GetActiveDocument().ModifiedFlag)

                               Dim mech = File.ReadAllBytes(target)
                               ' Offset 60 is where the 4-byte kind begins, right after the
                               ' 60-byte building name.
                               Text.Encoding.ASCII.GetBytes("MECH").CopyTo(mech, 60)   ' other APAC data: Kind after BLD*60
                               File.WriteAllBytes(target, mech)
                               ChooseFile(target)
                               ProgramFixture.AnswerMessage(DialogResult.OK)
                               ProgramFixture.Forms.frmACE.mnuFileChangeSave_Click(Nothing, Nothing)
                               Assert.Contains("他のＡＰＡＣ物件データ", ProgramFixture.Messages.Last())
                               ' Even after OK, the file still holds the MECH bytes, so a file of
                               ' another kind is never overwritten.
                               Assert.Equal(mech, File.ReadAllBytes(target))
                           End Sub)
    End Sub

    <Fact>
    Public Sub Copy_CopiesTheFile_WithProgress()
        ProgramFixture.Run(Sub()
                               Dim source = SavedDocument("複写元", "複写元.apaca")
                               Dim target = Path.Combine(folder, "複写先.apaca")
                               ' The registrations follow the order of the steps: pick the source,
                               ' answer its dialog, pick the target, answer its dialog, copy,
                               ' confirm the message, and close. Closing with cmdEND lets the menu
                               ' click return.
                               Later(Of frmCopyData)(Sub(f) f._cmdFileSet_0.PerformClick())
                               ChooseFile(source)
                               Later(Of frmCopyData)(Sub(f) f._cmdFileSet_1.PerformClick())
                               ChooseFile(target)
                               Later(Of frmCopyData)(Sub(f) f.cmdCopyGO.PerformClick())
                               ' The answer is queued before the copy runs, for the message shown
                               ' when the copy ends.
                               ProgramFixture.AnswerMessage(DialogResult.OK)           ' コピーができました
                               Later(Of frmCopyData)(Sub(f) f.cmdEND.PerformClick())
                               ProgramFixture.Forms.frmACE.mnuFileCopy.PerformClick()
                               Assert.Equal("コピーができました", ProgramFixture.Messages.Last())
                               Assert.Equal(File.ReadAllBytes(source), File.ReadAllBytes(target))
                           End Sub)
    End Sub

    <Fact>
    Public Sub Delete_RemovesAFile_ButNotTheOpenOne()
        ProgramFixture.Run(Sub()
                               Dim first = SavedDocument("削除", "削除.apaca")
                               ' The second save makes this document current, so the first file is
                               ' no longer the open one and may be deleted.
                               Dim open = SavedDocument("開いている", "開いている.apaca")
                               ChooseFile(first)
                               ' Two answers are queued in order: Yes for the confirmation, then
                               ' OK for the completion message.
                               ProgramFixture.AnswerMessage(DialogResult.Yes)          ' 削除していいですか？
                               ProgramFixture.AnswerMessage(DialogResult.OK)           ' 正常に終了しました
                               ProgramFixture.Forms.frmACE.mnuFileDel.PerformClick()
                               Assert.False(File.Exists(first))
                               Assert.Contains("削除は正常に終了しました", ProgramFixture.Messages.Last())

                               ChooseFile(open)
                               ' Only one answer is queued, since deleting the open file ends with
                               ' a single refusal message.
                               ProgramFixture.AnswerMessage(DialogResult.OK)
                               ProgramFixture.Forms.frmACE.mnuFileDel.PerformClick()
                               Assert.Contains("現在読み込み中の物件データを削除はできません", ProgramFixture.Messages.Last())
                               Assert.True(File.Exists(open))
                           End Sub)
    End Sub

    <Fact>
    Public Sub MechImport_IsRefusedForADocumentMadeInACE()
        ProgramFixture.Run(Sub()
                               NewDocument("ACEで作成")
                               ' The menu item is disabled, so its Click handler is called
                               ' directly below.
                               Assert.False(ProgramFixture.Forms.frmACE.mnuFileFromMech.Enabled)   ' trial
                               ProgramFixture.AnswerMessage(DialogResult.OK)
                               ProgramFixture.Forms.frmACE.mnuFileFromMech_Click(Nothing, Nothing)
                               Assert.Contains("MECHの室データは読み込めません", ProgramFixture.Messages.Last())
                           End Sub)
    End Sub

    <Fact>
    Public Sub HistoryDelete_EmptiesTheListAndItsMenu()
        ProgramFixture.Run(Sub()
                               SavedDocument("履歴", "履歴.apaca")
                               Dim frm = ProgramFixture.Forms.frmACE
                               Assert.True(frm.mnuFileOld(0).Enabled)
                               frm.mnuFileOldDelete.PerformClick()
                               ' OLDFILE.DAT in the user documents path holds four lines, one per
                               ' history slot, and each is emptied.
                               Assert.Equal({"", "", "", ""}, File.ReadAllLines(gblAce.GBL_UserMyDocumentPath & "OLDFILE.DAT"))
                               Assert.Equal("", GBL_Appli(0))
                               ' Every history menu item ends up disabled, not just the first.
                               Assert.All(frm.mnuFileOld, Sub(m) Assert.False(m.Enabled))
                           End Sub)
    End Sub

    <Fact>
    Public Sub Exit_WhileAScreenIsOpen_AsksAndStaysOnNo()
        ProgramFixture.Run(Sub()
                               NewDocument("終了テスト")
                               Dim doc = GBL_Appli.GetActiveDocument()
                               ' EditingMode = 1 makes it look as if an editing screen is open.
                               ' The Finally block resets it to 0 so later tests in the shared
                               ' collection do not start in editing mode.
                               doc.EditingMode = 1
                               Try
                                   ProgramFixture.AnswerMessage(DialogResult.No)
                                   ' Answering No keeps the program running, and ExitEvent returns
                                   ' 1S.
                                   Assert.Equal(1S, GBL_Appli.ExitEvent())
                                   Assert.Contains("物件データは編集中です", ProgramFixture.Messages.Last())
                                   ' The Unknown folder under the home path must still exist after
                                   ' the refused exit.
                                   Assert.True(Directory.Exists(GBL_Appli.GetHomePath & "Unknown"))
                               Finally
                                   doc.EditingMode = 0
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub Margins_AreSetAndWritten()
        ProgramFixture.Run(Sub()
                               Dim top, left As Short
                               ' The current margins are kept so that the Finally block can
                               ' restore them.
                               GBL_Appli.GetPrintMargin(top, left)
                               Try
                                   ProgramFixture.WhenShown(Function(f)
                                                                If Not TypeOf f Is frmPrnYohaku Then Return False
                                                                Dim y = CType(f, frmPrnYohaku)
                                                                ' Spinner 0 is the top margin and spinner 1 the
                                                                ' left, as the paired assertion (t = 12, l = 15)
                                                                ' shows.
                                                                y._spnYohaku_0.Value = 12
                                                                y._spnYohaku_1.Value = 15
                                                                y.cmdOK.PerformClick()
                                                                Return True
                                                            End Function)
                                   ProgramFixture.Forms.frmACE.mnuFilePrintMargin.PerformClick()
                                   Dim t, l As Short
                                   GBL_Appli.GetPrintMargin(t, l)
                                   Assert.Equal({12S, 15S}, {t, l})
                                   ' The first line of SYSTBL.DAT holds the margins as "top,left",
                                   ' here "12,15".
                                   Assert.Equal("12,15", File.ReadAllLines(gblAce.GBL_UserMyDocumentPath & "SYSTBL.DAT")(0))
                               Finally
                                   GBL_Appli.SetPrintMargin(top, left)
                                   ' SaveThis writes the restored margins back, so SYSTBL.DAT
                                   ' returns to what it held before for the other tests.
                                   GBL_Appli.SaveThis()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub PrinterSetting_KeepsThePrinterChosen()
        ProgramFixture.Run(Sub()
                               Assert.False(ProgramFixture.Forms.frmACE.mnuFilePrinter.Enabled)   ' trial
                               ' With no printer installed, the handler shows a message instead of
                               ' the print dialog, so only that branch can be tested.
                               If Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                                   ProgramFixture.AnswerMessage(DialogResult.OK)
                                   ProgramFixture.Forms.frmACE.mnuFilePrinter_Click(Nothing, Nothing)
                                   Assert.Contains("通常使うﾌﾟﾘﾝﾀが設定されていません", ProgramFixture.Messages.Last())
                                   Return
                               End If
                               ' The private PVTPrinterInfo field is read by reflection, so its
                               ' value can be put back however the dialog changes it.
                               Dim info = GBLCoRep.GetType().GetField("PVTPrinterInfo", BindingFlags.NonPublic Or BindingFlags.Instance)
                               Dim before = info.GetValue(GBLCoRep)
                               Dim chosen As String = Nothing
                               ProgramFixture.WhenShown(Function(f)
                                                            Dim owner = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                            ' The print dialog's window is recognised by its
                                                            ' private owner field holding a PrintDialog.
                                                            If Not TypeOf owner?.GetValue(f) Is PrintDialog Then Return False
                                                            ' The first ComboBox's text is taken as the chosen
                                                            ' printer, before OK is clicked.
                                                            chosen = ProgramFixture.AllControls(f).OfType(Of ComboBox)().First().Text
                                                            ' Of all the buttons, only the one whose text is
                                                            ' exactly "OK" is clicked.
                                                            ProgramFixture.AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                                            Return True
                                                        End Function)
                               Try
                                   ProgramFixture.Forms.frmACE.mnuFilePrinter_Click(Nothing, Nothing)
                                   Dim stored As String = ""
                                   GBLCoRep.ISEC_CoGetPrinter(stored)
                                   ' The printer stored after the handler returns must be the one
                                   ' showing in the dialog.
                                   Assert.Equal(chosen, stored)
                               Finally
                                   info.SetValue(GBLCoRep, before)     ' the other tests print as before
                               End Try
                           End Sub)
    End Sub

End Class
