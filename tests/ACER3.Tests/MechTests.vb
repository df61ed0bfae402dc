Imports System.IO
Imports System.Reflection

''' <summary>
''' MECH documents: a MECH R3 file opened and converted, MECH rooms imported into an open
''' document, the converted rooms in the ventilation list and the MECH systems in frmMInpKeito.
''' The MECH document is made with the program's own writers: the member files of a MECH project (the
''' MECH record types TYP_RoomDataRec.RMDTYPE, typMech1.EF4/EF6/EF5, the building and outdoor records as
''' JNLPUT/ONDPUT write them) packed by Compress.CompressDataFile under a header of kind "MECH".
''' </summary>
<Collection("Program")>
Public Class MechTests
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets its own temporary folder named with a fresh GUID, so MECH files made by
    ''' one test never meet those of another; Dispose removes it.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "acer3-mech-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' The version stamp is redone before every test on the program's thread, because the
        ' startup that fills these fields does not run under the test host.
        ProgramFixture.Run(AddressOf StampProgramVersion)
    End Sub

    ''' <summary>The program's version as Class_Initialize sets it when ACER3.exe is started (see ProgramFixture).</summary>
    Private Shared Sub StampProgramVersion()
        ' PVTtheapp holds a value type, so GetValue returns a boxed copy. The three SetValue calls
        ' change that box, and only the final field.SetValue writes it back into GBL_Appli;
        ' without that last step the stamped version would be lost.
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim field = GetType(Global.ACE_R3.Application).GetField("PVTtheapp", flags)
        Dim app As ValueType = CType(field.GetValue(GBL_Appli), ValueType)
        Dim v = GetType(AppMain).Assembly.GetName().Version
        ' Each part is padded and cut to two characters, as Right keeps the last two: major 3
        ' gives " 3", minor 5 gives "05", revision 12 gives "12".
        app.GetType().GetField("Ver_major").SetValue(app, Right(" " & v.Major, 2))
        app.GetType().GetField("Ver_minor").SetValue(app, Right("00" & v.Minor, 2))
        app.GetType().GetField("Ver_revision").SetValue(app, Right("00" & v.Revision, 2))
        field.SetValue(GBL_Appli, app)
    End Sub

    ''' <summary>
    ''' Answers and handlers still queued by a test that stopped early are dropped here so they
    ''' cannot answer a dialog in the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ProgramFixture.ClearAnswers()
        ' A failed delete is swallowed so that cleanup never fails a test that has already passed
        ' or failed on its own.
        Try
            Directory.Delete(folder, True)
        Catch
        End Try
    End Sub

    ''' <summary>The next file dialog gets this full path and OK (as in FileTests).</summary>
    Private Shared Sub ChooseFile(name As String)
        ' The predicate is offered each form as it is shown. Returning False leaves the handler
        ' waiting for a later form, and returning True marks it as used.
        ProgramFixture.WhenShown(Function(f)
                                     ' The shown form's private owner field holds the FileDialog;
                                     ' forms without that field, or with another owner, are passed
                                     ' over.
                                     Dim owner = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
                                     Dim dlg = TryCast(owner?.GetValue(f), FileDialog)
                                     If dlg Is Nothing Then Return False
                                     Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                                     Dim view = GetType(FileDialog).GetField("mwfFileView", flags).GetValue(dlg)
                                     ' The view is moved to the file's folder before the full path
                                     ' is typed and the open/save button clicked, all through the
                                     ' dialog's private fields.
                                     view.GetType().GetMethod("ChangeDirectory", flags Or BindingFlags.Public, Nothing, {GetType(Object), GetType(String)}, Nothing).Invoke(view, {Nothing, Path.GetDirectoryName(name)})
                                     CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dlg), ComboBox).Text = name
                                     CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dlg), Button).PerformClick()
                                     Return True
                                 End Function)
    End Sub

    ''' <summary>The conversion's error list (frmErrorLog): its lines are kept, then 閉じる.</summary>
    Private Shared Sub CloseErrorLog(lines As List(Of String))
        ' The items are copied before cmdEND is clicked, so the caller's list holds the log after
        ' the menu action that showed the form has returned.
        FileTests.Later(Of frmErrorLog)(Sub(f)
                                  For Each item In f.lstErrorLog.Items
                                      lines.Add(CStr(item))
                                  Next
                                  ProgramFixture.Click(f.cmdEND)
                              End Sub)
    End Sub

    ''' <summary>File > New with this building name, OK in frmIppan.</summary>
    Private Shared Sub NewDocument(building As String)
        ' The handler is registered before the menu click because frmIppan is shown during that
        ' click, and only forms other than frmIppan are passed over.
        ProgramFixture.WhenShown(Function(f)
                                     If Not TypeOf f Is frmIppan Then Return False
                                     CType(f, frmIppan)._txtIppan_0.Text = building
                                     CType(f, frmIppan).cmdOK.PerformClick()
                                     Return True
                                 End Function)
        ProgramFixture.Forms.frmACE.mnuFileNew.PerformClick()
    End Sub

    ''' <summary>
    ''' A MECH R3 document: building and outdoor records as the program writes them (those of a new document),
    ''' one MECH room per name (calculated, cooling load 1000×n, facing south), the room loads (.EF4/.E40,
    ''' .EF6 with one south zone in .E41), one MECH system per name in .EF5; packed by CompressDataFile under
    ''' a SOLDEVO header of kind MECH, version 11.0 (or version). calculated(i) False leaves room i uncalculated (CALFLAG 0).
    ''' </summary>
    Private Function MakeMechDocument(name As String, building As String, rooms() As String, systems() As String, Optional calculated() As Boolean = Nothing, Optional version As String = "11.0") As String
        ' A fresh source folder is made per call, so two documents built in one test, such as an
        ' older and a current version, share no member files.
        Dim src = Path.Combine(folder, "src-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(src)
        ' Members are named Unknown.*. The import test later checks that Unknown.RM3 is gone from
        ' the work folder.
        Dim member = Path.Combine(src, "Unknown")
        ' The global header is overwritten below for the packing and is assigned back in Finally,
        ' so the open document keeps its own building name. The last test checks this after
        ' building two MECH files.
        Dim saved = Gbl_DRATELIN.Gbl_SOLDEVO_Bukken
        Try
            ' The building and outdoor records are copied from the open document's working files,
            ' so they are those of a new document in the layout the program writes.
            File.Copy(gblAce.GBL_WorkingDirectory & ".DRAT", member & ".DRAT")
            File.Copy(gblAce.GBL_WorkingDirectory & ".OND", member & ".OND")
            Dim n = FreeFile()
            Dim rm As TYP_RoomDataRec.RMDTYPE = Nothing
            rm.Initialize()
            ' This is a Random-mode file of Len(rm) bytes per record, where record i is room i,
            ' counting from 1.
            FileOpen(n, member & ".RM3", OpenMode.Random, , , Len(rm))
            For i = 1 To rooms.Length
                rm.ExistFlag = 1
                ' When no flags are passed, every room is marked calculated. Otherwise entry i-1
                ' decides: with {True, True, False}, room 3 gets CALFLAG 0.
                rm.CALFLAG = If(calculated Is Nothing OrElse calculated(i - 1), 1S, 0S)
                rm.RMD1.ROOMS = "1F"
                rm.RMD1.ROOMM = "R" & i
                rm.RMD1.ROOM = rooms(i - 1)
                ' Area and volume grow with the room number, so room 2 has 40 m² and 108 m³ (40 ×
                ' 2.7). The open test checks the 40 as MENSEKI.
                rm.RMD1.ROOMA = 20 * i
                rm.RMD1.ROOMCH = 2.7
                rm.RMD1.vol = 54 * i
                rm.RMD2.RSDB = 26 : rm.RMD2.RSRH = 50 : rm.RMD2.RSX = 0.0105
                rm.RMD2.RWDB = 22 : rm.RMD2.RWRH = 40 : rm.RMD2.RWX = 0.0066
                rm.RMD3.calc = "1"
                rm.RMDA.fcu(0) = "S  "
                ' setDataForFilePut is called after every field is set and before the write, so it
                ' works on the final values of the record.
                rm.setDataForFilePut()
                FilePut(n, rm, i)
            Next
            FileClose(n)
            ' One record layout is written to all three load files with the same numbers. Room i
            ' gets a sensible cooling load of 1000·i, a latent load of 100·i and a heating load of
            ' 800·i.
            Dim f4 As typMech1.EF4 = Nothing
            For Each ext In {".EF4", ".E40", ".E41"}
                FileOpen(n, member & ext, OpenMode.Random, , , Len(f4))
                For i = 1 To rooms.Length
                    f4.PLQCOOLS1 = 1000 * i : f4.PLQCOOLL1 = 100 * i : f4.PLQHEATS = 800 * i
                    FilePut(n, f4, i)
                Next
                FileClose(n)
            Next
            Dim f6 As typMech1.EF6 = Nothing
            f6.Initialize()
            f6.dat(0) = 1 : f6.dat(1) = 9 : f6.dat(2) = 1        ' one zone, direction S (9), loads in .E41
            ' .EF6 records are opened with a fixed length of 18, with the same zone record written
            ' once per room.
            FileOpen(n, member & ".EF6", OpenMode.Random, , , 18)
            For i = 1 To rooms.Length
                FilePut(n, f6, i)
            Next
            FileClose(n)
            Dim f5 As typMech1.EF5 = Nothing
            f5.Initialize()
            FileOpen(n, member & ".EF5", OpenMode.Random, , , Len(f5))
            ' System i lists one room, room i. With {"AHU-1", "PAC-2"}, PAC-2 points to room 2, so
            ' each name in the systems list appears once in .EF5.
            For i = 1 To systems.Length
                f5.names = systems(i - 1)
                f5.Num = 1
                f5.RoomRec_Renamed(0) = CShort(i)
                FilePut(n, f5, i)
            Next
            FileClose(n)

            Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD = building
            ' The kind "MECH" and the version set here are what the open path reads to choose
            ' between conversion and refusal. Flag 0 is the value the open test later expects to
            ' become 1.
            Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.KindOfSOLDEVO = "MECH"
            Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.DataVersion = version
            Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.flag = 0
            ' CompressDataFile packs the member files of src into COMP.TMP inside that folder,
            ' which is then copied under the requested name.
            Compress.CompressDataFile(src)
            Dim target = Path.Combine(folder, name)
            File.Copy(Path.Combine(src, "COMP.TMP"), target, True)
            Return target
        Finally
            Gbl_DRATELIN.Gbl_SOLDEVO_Bukken = saved
            ' The source folder is removed even when packing fails, so only the packed files stay
            ' in the test folder.
            Directory.Delete(src, True)
        End Try
    End Function

    ''' <summary>The room records of the open document (W.ROM).</summary>
    Private Shared Function Rooms() As List(Of typAcr.RoomConditionRec)
        Dim list As New List(Of typAcr.RoomConditionRec)
        ' The open document's rooms are in its working file with the .ROM extension. A new
        ' document has no such file yet, and an empty list is returned for it.
        Dim name = gblAce.GBL_WorkingDirectory & ".ROM"
        If Not File.Exists(name) Then Return list
        Dim n = FreeFile()
        Dim r As typAcr.RoomConditionRec = Nothing
        r.Initialize()
        FileOpen(n, name, OpenMode.Random, OpenAccess.Read, , typAcr.RoomConditionRecLength)
        ' The record count is the file length divided by the fixed record length, so a file of
        ' three records gives i = 1 to 3.
        For i = 1 To CInt(LOF(n) / typAcr.RoomConditionRecLength)
            r.ROOM.Meisyou = ""
            FileGet(n, r, i)
            list.Add(r)
        Next
        FileClose(n)
        Return list
    End Function

    ''' <summary>File > Open of a MECH file, Yes to 変換しますか, the error list closed, OK in 一般.</summary>
    Private Shared Function OpenMech(mech As String, log As List(Of String)) As Boolean
        ' Set only inside the frmIppan handler, this tells the caller whether the conversion
        ' reached the 一般 step.
        Dim ippanShown = False
        ' The four responses are queued in the order the program shows them: file dialog, the
        ' convert question, error list, frmIppan. All are queued before File > Open is clicked.
        ChooseFile(mech)
        ProgramFixture.AnswerMessage(DialogResult.Yes)
        CloseErrorLog(log)
        FileTests.Later(Of frmIppan)(Sub(f)
                               ippanShown = True
                               f.cmdOK.PerformClick()
                           End Sub)
        ProgramFixture.Forms.frmACE.mnuFileOpen.PerformClick()
        Return ippanShown
    End Function

    <Fact>
    Public Sub OpenMechFile_ConvertsItIntoAnAceDocument_WithItsRooms()
        ProgramFixture.Run(Sub()
                               ' A document is open first, so the MECH file replaces an existing
                               ' document instead of opening into an empty program.
                               NewDocument("開いている建物")
                               Dim mech = MakeMechDocument("ＭＥＣＨ物件.apacm", "ＭＥＣＨの建物", {"事務室", "会議室"}, {"AHU-1"})
                               Dim log As New List(Of String)
                               Assert.True(OpenMech(mech, log))                                    ' GO_一般 after the conversion
                               Assert.Contains("は MECH 令和３年版のデータです", ProgramFixture.Messages.Last())
                               Assert.Contains("変換時にエラーはありませんでした。", log)
                               Assert.Contains("データ変換が終了しました。（変換室数＝2）", log)
                               Dim doc = GBL_Appli.GetActiveDocument()
                               ' The converted document keeps the MECH file's folder and name with
                               ' the .apaca extension. It is marked modified because it has not
                               ' yet been saved.
                               Assert.Equal(Path.Combine(folder, "ＭＥＣＨ物件.apaca"), doc.GetDataPath())
                               Assert.True(doc.ModifiedFlag)
                               Assert.Equal("ＭＥＣＨ物件.apaca", ProgramFixture.Forms.frmACE.stbHeading.Items(1).Text)
                               Assert.Equal("ＭＥＣＨの建物", RTrim(Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD))
                               Assert.Equal("ＭＥＣＨの建物", ProgramFixture.Forms.frmACE.stbHeading.Items(3).Text.TrimEnd())
                               Assert.Equal(1S, Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.flag)                ' made from MECH
                               Dim r = Rooms()
                               Assert.Equal({"事務室", "会議室"}, r.Select(Function(x) RTrim(x.ROOM.Meisyou)).ToArray())
                               ' r(1) is the second room, with area 20 × 2 and a link to MECH
                               ' record 2.
                               Assert.Equal(40.0!, r(1).ROOM.MENSEKI)
                               Assert.Equal(2S, r(1).MECHRecNo)
                               ' the zone of room 2: the whole-room load from .E40 and the south zone from .E41
                               Dim z As typAcz.RoomZoneRec = Nothing
                               z.Initialize()
                               Dim n = FreeFile()
                               FileOpen(n, gblAce.GBL_WorkingDirectory & ".ZON", OpenMode.Random, OpenAccess.Read, , typAcz.RoomZoneRecLength)
                               FileGet(n, z, 2)
                               FileClose(n)
                               ' For room 2, the whole-room zone holds the .E40 load of 2000 and
                               ' the south zone holds the .E41 load of 2000. Their total, 4000, is
                               ' checked in qT.
                               Assert.Equal(2000, z.Zone(0).qro.qcSH9)
                               Assert.Equal(9S, z.Zone(1).DirectNo)
                               Assert.Equal(4000, z.qT.qcSH9)
                           End Sub)
    End Sub
    <Fact>
    Public Sub ImportMechRooms_UpdatesTheRoomsOfTheSameMechRecord_AndAddsTheOthers()
        ProgramFixture.Run(Sub()
                               NewDocument("開いている建物")
                               ' Opening a MECH file first gives a document flagged as made from
                               ' MECH; importing is refused for any other document.
                               OpenMech(MakeMechDocument("元.apacm", "ＭＥＣＨの建物", {"旧事務室"}, {"AHU-1"}), New List(Of String))
                               ' the same MECH project later: room 1 renamed, two rooms more, one of them not calculated
                               Dim other = MakeMechDocument("追加.apacm", "ＭＥＣＨの建物", {"事務室", "応接室", "未計算室"}, {"AHU-1", "PAC-2"}, {True, True, False})
                               Dim listed As New List(Of String)
                               ChooseFile(other)
                               FileTests.Later(Of frmUMASelRoom)(Sub(f)
                                                           Dim sheet = f.spdUMASelRoom_Sheet1
                                                           For i = 0 To sheet.RowCount - 1
                                                               ' Each listed row joins the name in column 2 with
                                                               ' the text in column 5, which is how the
                                                               ' uncalculated room shows as 未計算室再.
                                                               listed.Add(sheet.Cells(i, 2).Text.TrimEnd() & sheet.Cells(i, 5).Text.Trim())
                                                           Next
                                                           sheet.ClearSelection()
                                                           ' All rows are selected, the uncalculated room
                                                           ' included, to check that only calculated rooms are
                                                           ' imported.
                                                           sheet.AddSelection(0, 0, sheet.RowCount, sheet.ColumnCount)   ' every room, 未計算室 too
                                                           ProgramFixture.Click(f.cmdSel)
                                                           ProgramFixture.Click(f.cmdOK)
                                                       End Sub)
                               Dim log As New List(Of String)
                               CloseErrorLog(log)
                               ProgramFixture.Forms.frmACE.mnuFileFromMech_Click(Nothing, Nothing)    ' off in the trial: its handler
                               Assert.Equal({"事務室", "応接室", "未計算室再"}, listed.ToArray())
                               ' The renamed room replaces 旧事務室 because both come from MECH record
                               ' 1. 応接室 is added, and 未計算室 is left out although it was selected.
                               Assert.Equal({"事務室", "応接室"}, Rooms().Select(Function(x) RTrim(x.ROOM.Meisyou)).ToArray())
                               Assert.Equal(Path.Combine(folder, "元.apaca"), GBL_Appli.GetActiveDocument().GetDataPath())
                               Assert.True(GBL_Appli.GetActiveDocument().ModifiedFlag)
                               ' The system buffer has 151 entries, indexes 0 to 150, each
                               ' initialised before EF5GET fills it and returns the count in nt.
                               Dim krm(150) As typAck.EF5_ACE, nt As Short
                               For i = 0 To 150 : krm(i).Initialize() : Next
                               FILEF5.EF5GET(nt, krm)
                               ' Two systems are read, the same as the .EF5 of the second file,
                               ' not the single system of the first.
                               Assert.Equal(2S, nt)                                                   ' the systems of the file imported
                               Assert.False(File.Exists(gblAce.GBL_TMPD & "Unknown.RM3"))             ' the MECH files removed from Work
                           End Sub)
    End Sub

    <Fact>
    Public Sub ImportMechRooms_PastFiftyRooms_TheNewRoomsOfTheSecondBatchBelongToNoSystem()
        ProgramFixture.Run(Sub()
                               NewDocument("開いている建物")
                               OpenMech(MakeMechDocument("元.apacm", "ＭＥＣＨの建物", {"事務室"}, {"AHU-1"}), New List(Of String))
                               ' room 1 as the room of a system (DiscrimNo 2001)
                               Dim r As typAcr.RoomConditionRec = Nothing
                               r.Initialize()
                               Dim n = FreeFile()
                               ' Room 1 is rewritten in place in the working .ROM file, so the
                               ' import that follows meets a room that already carries a
                               ' DiscrimNo.
                               FileOpen(n, gblAce.GBL_WorkingDirectory & ".ROM", OpenMode.Random, , , typAcr.RoomConditionRecLength)
                               FileGet(n, r, 1)
                               r.ACN.DiscrimNo = 2001
                               r.setDataForFilePut()
                               FilePut(n, r, 1)
                               FileClose(n)
                               ' the same MECH project with 52 rooms: room 1 is updated, 2 to 52 are added (51 and 52 in the second batch of 50)
                               Dim names = Enumerable.Range(1, 52).Select(Function(i) "室" & i).ToArray()
                               ChooseFile(MakeMechDocument("追加.apacm", "ＭＥＣＨの建物", names, {"AHU-1"}))
                               FileTests.Later(Of frmUMASelRoom)(Sub(f)
                                                           Dim sheet = f.spdUMASelRoom_Sheet1
                                                           sheet.ClearSelection()
                                                           sheet.AddSelection(0, 0, sheet.RowCount, sheet.ColumnCount)
                                                           ProgramFixture.Click(f.cmdSel)
                                                           ProgramFixture.Click(f.cmdOK)
                                                       End Sub)
                               CloseErrorLog(New List(Of String))
                               ProgramFixture.Forms.frmACE.mnuFileFromMech_Click(Nothing, Nothing)
                               Dim list = Rooms()
                               Assert.Equal(names, list.Select(Function(x) RTrim(x.ROOM.Meisyou)).ToArray())
                               ' The updated room keeps its 2001, while each of the 51 added
                               ' rooms, those past fifty included, has DiscrimNo 0.
                               Assert.Equal(2001S, list(0).ACN.DiscrimNo)
                               Assert.Equal(Enumerable.Repeat(0S, 51).ToArray(), list.Skip(1).Select(Function(x) x.ACN.DiscrimNo).ToArray())
                           End Sub)
    End Sub

    <Fact>
    Public Sub ImportMechRooms_IsRefusedForADocumentMadeInAce()
        ProgramFixture.Run(Sub()
                               NewDocument("ＡＣＥの建物")
                               ' OK is queued for the refusal message, which is shown before any
                               ' file dialog. The document's rooms stay empty.
                               ProgramFixture.AnswerMessage(DialogResult.OK)
                               ProgramFixture.Forms.frmACE.mnuFileFromMech_Click(Nothing, Nothing)
                               Assert.Contains("新規作成したデータには、MECHの室データは読み込めません", ProgramFixture.Messages.Last())
                               Assert.Empty(Rooms())
                           End Sub)
    End Sub
    <Fact>
    Public Sub VentilationMechRoom_ListsTheConvertedRooms_AndOpensThePickedOne()
        ProgramFixture.Run(Sub()
                               Dim f = ProgramFixture.Forms
                               NewDocument("開いている建物")
                               OpenMech(MakeMechDocument("換気.apacm", "ＭＥＣＨの建物", {"事務室", "会議室"}, {"AHU-1"}), New List(Of String))
                               Try
                                   ' cmdKanki opens the ventilation room list, and its cmdInMech
                                   ' button opens the list of converted MECH rooms.
                                   ProgramFixture.Click(f.frmACE.cmdKanki)
                                   Dim listed As New List(Of String)
                                   FileTests.Later(Of frmKSelMechRoom)(Sub(m)
                                                                 Dim sheet = m.spdKSelMechRoom_Sheet1
                                                                 For i = 0 To sheet.RowCount - 1
                                                                     listed.Add(sheet.Cells(i, 2).Text.TrimEnd())
                                                                 Next
                                                                 sheet.ClearSelection()
                                                                 ' Only row 1, the second room (会議室), is selected
                                                                 ' before OK.
                                                                 sheet.AddSelection(1, 0, 1, sheet.ColumnCount)
                                                                 ProgramFixture.Click(m.cmdOK)
                                                             End Sub)
                                   ProgramFixture.Click(f.frmKSelRoom.cmdInMech)                 ' MECHの室
                                   Assert.Equal({"事務室", "会議室"}, listed.ToArray())
                                   Assert.True(f.frmKInpRoom.Visible)
                                   Assert.Equal("会議室", f.frmKInpRoom.spdKRoom.ActiveSheet.Cells(0, 2).Text.Trim())
                                   ' The area cell may show decimals, so trailing zeros and then
                                   ' the dot are trimmed: "40.00" becomes "40." and then "40".
                                   Assert.Equal("40", f.frmKInpRoom.spdKRoom.ActiveSheet.Cells(0, 3).Text.Trim().TrimEnd("0"c).TrimEnd("."c))
                               Finally
                                   ' Every form whose name starts with frmK is closed even when an
                                   ' assertion fails, so later tests start without ventilation
                                   ' windows open.
                                   For Each k In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
                                       If k.Name.StartsWith("frmK") Then k.Close()
                                   Next
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub SystemInput_MechReference_ListsTheMechSystems_AndTakesTheName()
        ProgramFixture.Run(Sub()
                               Dim f = ProgramFixture.Forms
                               NewDocument("ＡＣＥの建物")
                               Try
                                   ' The first round runs on a document made in ACE, where the
                                   ' MECH reference finds no systems. The queued OK answers that
                                   ' message.
                                   f.frmACE._mnuEditAC_0.PerformClick()
                                   ProgramFixture.Click(f.frmMSelKeito.cmdNEW)
                                   ProgramFixture.AnswerMessage(DialogResult.OK)
                                   ProgramFixture.Click(f.frmMInpKeito.cmdRefMech)           ' no MECH systems in an ACE document
                                   Assert.Equal("MECHの系統情報はありません", ProgramFixture.Messages.Last())
                                   ProgramFixture.Click(f.frmMInpKeito.cmdCANCEL)
                                   ProgramFixture.Click(f.frmMSelKeito.cmdCLOSE)

                                   ' The same dialogs are then opened again on a converted
                                   ' document with two MECH systems.
                                   OpenMech(MakeMechDocument("系統.apacm", "ＭＥＣＨの建物", {"事務室"}, {"AHU-1", "PAC-2"}), New List(Of String))
                                   f.frmACE._mnuEditAC_0.PerformClick()
                                   ProgramFixture.Click(f.frmMSelKeito.cmdNEW)
                                   Dim listed As New List(Of String)
                                   FileTests.Later(Of frmSelMechKeitou)(Sub(m)
                                                                  For Each item In m.lstKeitou.Items
                                                                      listed.Add(CStr(item))
                                                                  Next
                                                                  ' Index 1 picks the second system, PAC-2, whose name
                                                                  ' must end up in the system name box.
                                                                  m.lstKeitou.SelectedIndex = 1
                                                                  ProgramFixture.Click(m.cmdOK)
                                                              End Sub)
                                   ProgramFixture.Click(f.frmMInpKeito.cmdRefMech)           ' MECHの系統参照
                                   Assert.Equal({"AHU-1", "PAC-2"}, listed.ToArray())
                                   Assert.Equal("PAC-2", f.frmMInpKeito.txtKeitouMeisyou.Text)
                               Finally
                                   For Each k In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
                                       If k.Name.StartsWith("frmM") Then k.Close()
                                   Next
                               End Try
                           End Sub)
    End Sub
    <Fact>
    Public Sub OpenMechFile_OlderVersionRefused_DeclinedConversion_KeepTheDocument()
        ProgramFixture.Run(Sub()
                               NewDocument("開いている建物")
                               Dim doc = GBL_Appli.GetActiveDocument()
                               ' Both files are built before either is opened. Version 10.0 stands
                               ' for the older edition and is refused with a message answered by
                               ' OK.
                               Dim older = MakeMechDocument("旧ＭＥＣＨ.apacm", "旧", {"事務室"}, {"AHU-1"}, version:="10.0")
                               Dim current = MakeMechDocument("ＭＥＣＨ.apacm", "新", {"事務室"}, {"AHU-1"})
                               ChooseFile(older)
                               ProgramFixture.AnswerMessage(DialogResult.OK)
                               ProgramFixture.Forms.frmACE.mnuFileOpen.PerformClick()
                               Assert.Contains("は MECH 平成３０年版の物件データです", ProgramFixture.Messages.Last())
                               ChooseFile(current)
                               ' Declining the conversion must leave the new document untouched:
                               ' it is still new, keeps its building name and has no rooms.
                               ProgramFixture.AnswerMessage(DialogResult.No)                          ' 変換しますか → No
                               ProgramFixture.Forms.frmACE.mnuFileOpen.PerformClick()
                               Assert.Contains("変換しますか", ProgramFixture.Messages.Last())
                               Assert.True(doc.IsNewData())
                               Assert.Equal("開いている建物", RTrim(Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD))
                               Assert.Empty(Rooms())
                           End Sub)
    End Sub
End Class
