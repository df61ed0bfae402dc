''' <summary>
''' Holds the application-wide state in one private structure. That state covers the main form and
''' its saved bounds, a four-entry recent-file list, print margins, serial and version strings, and
''' a one-slot table whose slot 0 is the active Document. It also runs the file-menu events against
''' that state. The constructor creates the per-user folders, loads or seeds SYSTBL.DAT, reads
''' OLDFILE.DAT into the history and creates the Document. SetMainForm must come before anything
''' that touches the stored form, because the menu, window and delete code dereference it. The new,
''' open, overwrite, save-as and exit events first offer to save changes through AliasWriteDocEvent.
''' Each successful open or save, except in OpenMechDocEvent, then moves the path to the front of
''' the history, rewrites OLDFILE.DAT and refreshes the mnuFileOld items.
''' </summary>
Friend Class Application

    ''' <summary>
    ''' Number of recent-file entries kept on disk and shown in the menu; every history loop runs
    ''' from 0 to MEMORY_DATA_COUNT - 1.
    ''' </summary>
    Private Const MEMORY_DATA_COUNT As Short = 4

    '-mainapp
    Private PVTtheapp As Application0
    ''' <summary>
    ''' All mutable state lives in this one structure field; because it is a value type, members
    ''' must be set through PVTtheapp itself, since a copy held in a local would not write back.
    ''' </summary>
    Private Structure Application0
        ''' <summary>
        ''' Typed as Object so menu items, MDIEnabled and WindowState are reached by late binding;
        ''' it stays empty until SetMainForm is called.
        ''' </summary>
        Dim mainForm As Object
        ''' <summary>
        ''' Window geometry that SaveThis writes to SYSTBL.DAT after the two margins and that
        ''' LoadThis reads back in the order WindowState, Left, Top, Width, Height.
        ''' </summary>
        Dim mainForm_WindowState As Integer
        Dim mainForm_Left As Integer
        Dim mainForm_Top As Integer
        Dim mainForm_Width As Integer
        Dim mainForm_Height As Integer

        ''' <summary>
        ''' Recent-file paths with the most recent at index 0, stored in OLDFILE.DAT one line per
        ''' entry.
        ''' </summary>
        <VBFixedArray(MEMORY_DATA_COUNT)> Dim MemorysData() As String
        ''' <summary>
        ''' Set in the constructor with a trailing backslash, and copied to a global only when
        ''' GetHomePath is read.
        ''' </summary>
        Dim ProgramHomeDirectory As String
        ''' <summary>
        ''' Print margins, the first line of SYSTBL.DAT; they default to 8 and 17 when no settings
        ''' file exists.
        ''' </summary>
        Dim topMargin As Short  'V1.1
        Dim leftMargin As Short 'V1.1
        'V1.1 Add S
        <VBFixedArray(0)> Dim DocumentTable() As Document '-公式：Add S
        'V1.1 Add E

        'V3.2 Add 01.05.30 for SPS
        Dim SerialNo As String
        ''' <summary>
        ''' Both serial and use-date start empty on construction and change only through their
        ''' public setters.
        ''' </summary>
        Dim UsedDate As String
        ''' <summary>
        ''' Version parts are fixed once in Class_Initialize as two-character strings.
        ''' </summary>
        Dim Ver_major As String
        Dim Ver_minor As String
        Dim Ver_revision As String

        '-mainform
        Sub Initialize()
            ' ReDim with upper bound MEMORY_DATA_COUNT gives indices 0 to 4, and DocumentTable
            ' gets exactly one slot; this runs first so LoadThis and InitDocHistory have arrays to
            ' write into.
            ReDim MemorysData(MEMORY_DATA_COUNT)
            ReDim DocumentTable(0)
        End Sub

    End Structure

    ''' <summary>
    ''' Lets the user pick a .apaca file and deletes it only after three checks: the version read
    ''' from the file is non-blank and at least 11.0, the file is not the active document, and it
    ''' lacks the read-only attribute. The delete itself is confirmed with No as the default button.
    ''' </summary>
    Public Sub DeleteDocFileEvent()
        Dim DialogCode As Short
        Dim Message As String
        Dim DeletePath As String
        Dim FilePath As String
        Dim RetCode As Short
        Dim IconStyle As Integer
        Dim ReadOnlyFlag As Short
        Dim OpenDialog1 As New OpenFileDialog()
        Dim VersionText As String
        Dim SystemName As String

        AppMain.GBLDebugTrace.ZZEnt("DeleteDocFileEvent")

        With OpenDialog1
            ' Starts in the folder of the latest history entry, keeping text up to and including
            ' its last backslash; an empty entry gives InStrRev 0 and so an empty folder.
            .InitialDirectory = Left(GetMemorysPath(0), InStrRev(GetMemorysPath(0), "\"))
            .CheckFileExists = True
            .Title = " 物件データの削除"
            .FileName = System.IO.Path.GetFileName(GetMemorysPath(0))
            .Filter = "ACE R03年版データ(*.apaca)|*.apaca"
            .FilterIndex = 1
            .RestoreDirectory = True

            If .ShowDialog() = DialogResult.OK Then
                FilePath = .FileName
                ' Fills SystemName and VersionText by reference from the chosen file.
                SelFile.GetSOLDEVOVer(2, FilePath, SystemName, VersionText)
                ' OrElse keeps CDec from running on a blank version; for example "10.5" is
                ' refused, while "11.0" passes.
                If Trim(VersionText) = "" OrElse CDec(VersionText) < CDec("11.0 ") Then
                    MsgBox("正しいファイルを選択してください。", MsgBoxStyle.Exclamation, "物件データの削除")
                ElseIf UcaseH.UcaseHankaku(GetActiveDocument.GetDataPath) = UcaseH.UcaseHankaku(FilePath) Then
                    MsgBox("現在読み込み中の物件データを削除はできません。", MsgBoxStyle.Exclamation, "物件データの削除")
                Else
                    ' FileAttribute.ReadOnly is 1, so the And leaves exactly 1 when the bit is set
                    ' and 0 otherwise.
                    ReadOnlyFlag = GetAttr(FilePath) And FileAttribute.ReadOnly
                    If ReadOnlyFlag = 1 Then
                        MsgBox("読込み専用の物件データは削除はできません。", MsgBoxStyle.Exclamation, "物件データの削除")
                    Else
                        Message = "次の物件データを、削除していいですか？" & vbCr & "「" & .FileName & "」"
                        DialogCode = MsgBox(Message, MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, My.Application.Info.ProductName & " 物件データの削除")
                        If DialogCode = vbYes Then
                            ' The MDI form is disabled during the delete so it takes no input,
                            ' then re-enabled whatever DeletePath returns.
                            PVTtheapp.mainForm.MDIEnabled = False
                            DeletePath = .FileName
                            RetCode = OperateFile.DeletePath(DeletePath)
                            PVTtheapp.mainForm.MDIEnabled = True
                            ' A zero return from OperateFile.DeletePath counts as success; any
                            ' other value shows the failure message with a critical icon.
                            If RetCode = 0 Then
                                Message = My.Application.Info.ProductName & " 物件データの削除は正常に終了しました。"
                                IconStyle = MsgBoxStyle.Information
                            Else
                                Message = My.Application.Info.ProductName & " 物件データの削除ができませんでした。"
                                IconStyle = MsgBoxStyle.Critical
                            End If
                            MsgBox(Message, IconStyle, My.Application.Info.ProductName & " 物件データの削除")
                        End If
                    End If
                End If
            End If
        End With
        ' The dialog is disposed on every path out of the With block, whether or not a file was
        ' chosen.
        OpenDialog1.Dispose()
        OpenDialog1 = Nothing

        AppMain.GBLDebugTrace.ZZExit("DeleteDocFileEvent")
    End Sub

    ''' <summary>
    ''' Order matters here: the two path globals must be set before any SYSTBL.DAT or OLDFILE.DAT
    ''' access, and the Document is created last.
    ''' </summary>
    Private Sub Class_Initialize()

        PVTtheapp.Initialize()
        ' The trailing backslash lets file names be appended directly.
        PVTtheapp.ProgramHomeDirectory = My.Application.Info.DirectoryPath & "\"

        Dim Path, UserTempPath, userMydocumentPath As String
        Dim tmpMyDocFile As Short

        'V1.1 直下ディレクトリを書き換えにより、書き込み可能化対応
        '-----start----------------------------------
        If Environ("APPDATA") <> "" Then
            'パス取得
            UserTempPath = Environ("TEMP")
            ' APPDATA holds the settings and history files, and TEMP holds the work folder
            ' returned by GetHomePath.
            userMydocumentPath = Environ("APPDATA")

            'グローバル変数
            gblAce.GBL_UserTempPath = UserTempPath & "\APACR03\ACE\"
            ' Both globals end in a backslash, so callers append bare file names such as
            ' SYSTBL.DAT.
            gblAce.GBL_UserMyDocumentPath = userMydocumentPath & "\APACR03\ACE\"

            'フォルダー存在チェック
            Path = UserTempPath & "\APACR03\"
            ' Each folder level is checked on its own and created only when missing, parent before
            ' child.
            If Not ExistFile_.ExistFile(Path, FileAttribute.Directory) Then
                '該当フォルダなし
                MkDir(Path)
            End If
            Path = UserTempPath & "\APACR03\ACE\"
            If Not ExistFile_.ExistFile(Path, FileAttribute.Directory) Then
                '該当フォルダなし
                MkDir(Path)
            End If

            Path = userMydocumentPath & "\APACR03\"
            If Not ExistFile_.ExistFile(Path, FileAttribute.Directory) Then
                '該当フォルダなし
                MkDir(Path)
            End If
            Path = userMydocumentPath & "\APACR03\ACE\"
            If Not ExistFile_.ExistFile(Path, FileAttribute.Directory) Then
                '該当フォルダなし
                MkDir(Path)
            End If
        Else
            'グローバル変数
            gblAce.GBL_UserTempPath = My.Application.Info.DirectoryPath & "\"
            ' Without APPDATA, the temp and settings locations both fall back to the program
            ' directory.
            gblAce.GBL_UserMyDocumentPath = My.Application.Info.DirectoryPath & "\"
        End If

        ' The result is kept in a Short and compared with False below, so a zero result takes the
        ' first-run branch.
        tmpMyDocFile = ExistFile_.ExistFile(gblAce.GBL_UserMyDocumentPath & "SYSTBL.DAT", FileAttribute.Archive)

        '-レジストリ移植処理
        If tmpMyDocFile = False Then
            '   文書作成とプログラム展開を同時に行う
            If ExistFile_.ExistFile(My.Application.Info.DirectoryPath & "\SYSTBL.DAT", FileAttribute.Archive) = True Then
                '   My.Application.Info.DirectoryPath & "\SYSTBL.DAT" があった場合
                '   userMydocumentPathにコピー
                FileIO.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\SYSTBL.DAT", gblAce.GBL_UserMyDocumentPath & "SYSTBL.DAT")
                '   ロード
                LoadThis()
            Else
                '   初期値
                PVTtheapp.topMargin = 8
                ' First run with no SYSTBL.DAT anywhere: defaults are seeded to match
                ' mtGetDatDefaultValue and written out, so the next start takes the LoadThis path.
                PVTtheapp.leftMargin = 17
                '   初期値
                PVTtheapp.mainForm_WindowState = FormWindowState.Maximized
                PVTtheapp.mainForm_Left = 0
                PVTtheapp.mainForm_Top = 0
                ' The default normal-state size is frmACE's current size.
                PVTtheapp.mainForm_Width = frmACE.Width
                PVTtheapp.mainForm_Height = frmACE.Height
                SaveThis()
            End If
        Else
            ' A settings file already exists in the user folder, so it is read; read errors fall
            ' back to defaults inside LoadThis.
            LoadThis()
        End If

        'V3.2 Add 01.05.30 for SPS
        PVTtheapp.SerialNo = ""
        PVTtheapp.UsedDate = ""
        ' The major part is space-padded to two characters, so 3 gives " 3", while minor and
        ' revision are zero-padded, so 2 gives "02". Any part with three or more digits is cut to
        ' its last two.
        PVTtheapp.Ver_major = Right(" " & My.Application.Info.Version.Major, 2)
        PVTtheapp.Ver_minor = Right("00" & My.Application.Info.Version.Minor, 2)
        PVTtheapp.Ver_revision = Right("00" & My.Application.Info.Version.Revision, 2)

        ' History is read after the paths are set, but the menu is filled later by SetMainForm,
        ' because no form exists yet.
        InitDocHistory()


        '-mainform
        CreateNewDocument()     '-ドキュメントが無いためメインに追加

    End Sub

    Public Sub New()
        Class_Initialize()
    End Sub


    ''' <summary>
    ''' Stores the form and fills the recent-file menu at once, which relies on the Document created
    ''' by the constructor for its EditingMode check.
    ''' </summary>
    Public Sub SetMainForm(ByRef mainForm As Object)
        AppMain.GBLDebugTrace.ZZEnt("SetMainForm")

        '-ハンドル
        PVTtheapp.mainForm = mainForm

        '-旧ファイル
        SyncDocHistoryMenu()

        Call AppMain.GBLDebugTrace.ZZExit("SetMainForm")
    End Sub
    Public ReadOnly Property GetMainForm() As Object
        Get
            AppMain.GBLDebugTrace.ZZEnt("GetMainForm")


            GetMainForm = PVTtheapp.mainForm

            Call AppMain.GBLDebugTrace.ZZExit("GetMainForm")
        End Get
    End Property

    ''' <summary>
    ''' Returns the user temp path, not the program directory; reading it also copies the program
    ''' directory into gblAce.GBL_ProgramHomeDirectory.
    ''' </summary>
    Public ReadOnly Property GetHomePath() As String
        Get
            AppMain.GBLDebugTrace.ZZEnt("GetHomePath")

            gblAce.GBL_ProgramHomeDirectory = PVTtheapp.ProgramHomeDirectory
            GetHomePath = gblAce.GBL_UserTempPath

            Call AppMain.GBLDebugTrace.ZZExit("GetHomePath")
        End Get
    End Property


    ''' <summary>
    ''' Default property, so app(i) returns history entry i; an index outside 0 to MEMORY_DATA_COUNT
    ''' - 1 yields "" instead of throwing.
    ''' </summary>
    Default Public ReadOnly Property GetMemorysPath(ByVal Index As Short) As String
        Get
            AppMain.GBLDebugTrace.ZZEnt("GetMemorysPath")

            GetMemorysPath = ""
            If Index >= 0 And Index < MEMORY_DATA_COUNT Then
                GetMemorysPath = PVTtheapp.MemorysData(Index)
            End If

            Call AppMain.GBLDebugTrace.ZZExit("GetMemorysPath")
        End Get
    End Property

    ''' <summary>
    ''' Always returns slot 0 of the one-slot table, which is the single document all the events
    ''' below act on.
    ''' </summary>
    Public ReadOnly Property GetActiveDocument() As Document '公式：Add S

        Get
            AppMain.GBLDebugTrace.ZZEnt("GetActiveDocument")


            GetActiveDocument = PVTtheapp.DocumentTable(0)

            Call AppMain.GBLDebugTrace.ZZExit("GetActiveDocument")
        End Get
    End Property

    'V3.2 Add 01.05.30 for SPS
    Public Property SerialNo() As String
        Get
            AppMain.GBLDebugTrace.ZZEnt("GetSerialNo")
            SerialNo = PVTtheapp.SerialNo
            Call AppMain.GBLDebugTrace.ZZExit("GetSerialNo")
        End Get
        Set(ByVal Value As String)
            AppMain.GBLDebugTrace.ZZEnt("SetSerialNo")
            PVTtheapp.SerialNo = Value
            Call AppMain.GBLDebugTrace.ZZExit("SetSerialNo")
        End Set
    End Property

    Public Property UsedDate() As String
        Get
            AppMain.GBLDebugTrace.ZZEnt("GetUsedDate")
            UsedDate = PVTtheapp.UsedDate
            Call AppMain.GBLDebugTrace.ZZExit("GetUsedDate")
        End Get
        Set(ByVal Value As String)
            AppMain.GBLDebugTrace.ZZEnt("SetUsedDate")
            PVTtheapp.UsedDate = Value
            Call AppMain.GBLDebugTrace.ZZExit("SetUsedDate")
        End Set
    End Property

    ''' <summary>
    ''' Reads the eighth character of SerialNo: "X" gives False, and "R" or "T" gives True. Any
    ''' other character, or a serial shorter than eight characters, matches no Case, and the
    ''' property keeps its default of False.
    ''' </summary>
    Public ReadOnly Property GetUsedLimit() As Boolean
        Get
            Dim SerialKind As String
            AppMain.GBLDebugTrace.ZZEnt("GetUsedLimit")

            SerialKind = Mid(PVTtheapp.SerialNo, 8, 1)
            Select Case SerialKind
                Case "X"
                    GetUsedLimit = False
                Case "R"
                    GetUsedLimit = True
                Case "T"
                    GetUsedLimit = True
            End Select

            Call AppMain.GBLDebugTrace.ZZExit("GetUsedLimit")
        End Get
    End Property

    ''' <summary>
    ''' Joins the stored parts with dots, so major 3, minor 2 and revision 5 give " 3.02.05".
    ''' </summary>
    Public ReadOnly Property GetVersion() As String
        Get
            Dim Version As String
            AppMain.GBLDebugTrace.ZZEnt("GetVersion")

            Version = PVTtheapp.Ver_major & "." & PVTtheapp.Ver_minor & "." & PVTtheapp.Ver_revision
            GetVersion = Version

            Call AppMain.GBLDebugTrace.ZZExit("GetVersion")
        End Get
    End Property

    Public Sub GetPrintMargin(ByRef Top As Short, ByRef Left As Short)
        AppMain.GBLDebugTrace.ZZEnt("GetPrintMargin")

        Top = PVTtheapp.topMargin
        Left = PVTtheapp.leftMargin

        Call AppMain.GBLDebugTrace.ZZExit("GetPrintMargin")
    End Sub

    ''' <summary>
    ''' Changes only the in-memory margins; they reach SYSTBL.DAT only when SaveThis runs.
    ''' </summary>
    Public Sub SetPrintMargin(ByRef Top As Short, ByRef Left As Short)
        AppMain.GBLDebugTrace.ZZEnt("SetPrintMargin")

        PVTtheapp.topMargin = Top
        PVTtheapp.leftMargin = Left

        Call AppMain.GBLDebugTrace.ZZExit("SetPrintMargin")
    End Sub

    ''' <summary>
    ''' Puts a fresh Document into slot 0; the constructor is its only caller.
    ''' </summary>
    Private Sub CreateNewDocument()
        AppMain.GBLDebugTrace.ZZEnt("CreateNewDocument")

        PVTtheapp.DocumentTable(0) = New Document()

        Call AppMain.GBLDebugTrace.ZZExit("CreateNewDocument")
    End Sub

    '-旧オブジェクト
    Public Sub restore_MainFormState()

        ' A saved minimized state is reopened as Normal, so the window never starts minimized.
        If PVTtheapp.mainForm_WindowState = FormWindowState.Minimized Then
            PVTtheapp.mainForm_WindowState = FormWindowState.Normal
        End If
        Dim toppos As Short
        ' The state is kept aside and applied only after SetBounds, so the bounds are set first.
        toppos = PVTtheapp.mainForm_WindowState

        ' Clamps the window to the primary screen in three steps: width first, then Left is
        ' shifted so the right edge fits, then Left is floored at 0. For example, screen 1920 with
        ' Left 1500 and Width 800 gives Left 1120.
        If PVTtheapp.mainForm_Width > Screen.PrimaryScreen.Bounds.Width Then
            PVTtheapp.mainForm_Width = Screen.PrimaryScreen.Bounds.Width
        End If
        If PVTtheapp.mainForm_Left + PVTtheapp.mainForm_Width > Screen.PrimaryScreen.Bounds.Width Then
            PVTtheapp.mainForm_Left = Screen.PrimaryScreen.Bounds.Width - PVTtheapp.mainForm_Width
        End If
        If PVTtheapp.mainForm_Left < 0 Then
            PVTtheapp.mainForm_Left = 0
        End If


        ' Same clamping vertically; screen 1080 with Top 900 and Height 600 gives Top 480.
        If PVTtheapp.mainForm_Height > Screen.PrimaryScreen.Bounds.Height Then
            PVTtheapp.mainForm_Height = Screen.PrimaryScreen.Bounds.Height
        End If
        If PVTtheapp.mainForm_Top + PVTtheapp.mainForm_Height > Screen.PrimaryScreen.Bounds.Height Then
            PVTtheapp.mainForm_Top = Screen.PrimaryScreen.Bounds.Height - PVTtheapp.mainForm_Height
        End If
        If PVTtheapp.mainForm_Top < 0 Then
            PVTtheapp.mainForm_Top = 0
        End If

        CType(PVTtheapp.mainForm, Form).SetBounds(PVTtheapp.mainForm_Left, PVTtheapp.mainForm_Top, PVTtheapp.mainForm_Width, PVTtheapp.mainForm_Height)
        PVTtheapp.mainForm.WindowState = toppos
    End Sub

    ''' <summary>
    ''' Captures the state into memory only, and SaveThis writes it out. Bounds are copied only in
    ''' the Normal state, so a maximized or minimized window keeps the last normal bounds.
    ''' </summary>
    Public Sub regist_MainFormState()
        PVTtheapp.mainForm_WindowState = PVTtheapp.mainForm.WindowState
        If PVTtheapp.mainForm.WindowState = FormWindowState.Normal Then
            PVTtheapp.mainForm_Left = PVTtheapp.mainForm.Left
            PVTtheapp.mainForm_Top = PVTtheapp.mainForm.Top
            PVTtheapp.mainForm_Width = PVTtheapp.mainForm.width
            PVTtheapp.mainForm_Height = PVTtheapp.mainForm.height
        End If
    End Sub


    ''' <summary>
    ''' Returns the DialogResult as a number: 1 for OK and 2 for Cancel, which callers compare with
    ''' vbCancel. PATHNAME changes only on OK. An soldevo of 2 preselects the MECH filter.
    ''' </summary>
    Private Function SelectFilePath_forLoad(ByRef PATHNAME As String, ByRef soldevo As Short) As Short

        Dim OpenDialog1 As New OpenFileDialog()
        Dim DlgAns As Short
        AppMain.GBLDebugTrace.ZZEnt("SelectFilePath_forLoad")

        With OpenDialog1
            ' The dialog opens in the folder of the passed path, otherwise in the folder of the
            ' latest history entry, otherwise wherever the dialog defaults.
            If PATHNAME = "" Then
                'V3.3
                If Trim(PVTtheapp.MemorysData(0)) <> "" Then
                    'V3.2
                    .InitialDirectory = System.IO.Path.GetDirectoryName(PVTtheapp.MemorysData(0))
                End If
            Else
                'V3.2
                .InitialDirectory = System.IO.Path.GetDirectoryName(PATHNAME)
            End If

            'V1.1 Modify 
            .FileName = ""
            ' Only existing files can be chosen, and the two filters split .apaca from .apacm.
            .CheckFileExists = True
            .Filter = "APAC-ACEデータ(*.apaca)|*.apaca|APAC-MECHデータ(*.apacm)|*.apacm"
            If soldevo = 2 Then
                .FilterIndex = 2
                .Title = "APAC-MECH 物件データの読み込み"
            Else
                .FilterIndex = 1
                .Title = "APAC-MECH ,ACE 物件データの読み込み"       'V3.4 Modify 01.08.16
            End If
            .RestoreDirectory = True

            DlgAns = .ShowDialog()
            If DlgAns = 1 Then
                PATHNAME = .FileName
            End If
            SelectFilePath_forLoad = DlgAns
        End With
        OpenDialog1.Dispose()
        OpenDialog1 = Nothing
        AppMain.GBLDebugTrace.ZZExit("SelectFilePath_forLoad")
    End Function


    ''' <summary>
    ''' Saves the active document over its own path after an OK/Cancel prompt. It returns &amp;H4 on
    ''' cancel, 0 on success and &amp;H8 when SaveContents returns nonzero. Only success clears
    ''' ModifiedFlag and updates the history.
    ''' </summary>
    Public Function OverWriteDocEvent() As Short
        Dim RetCode As Short
        Dim DialogCode As Short
        Dim WorkFileName As String
        Dim OrgActiveDocument As Document '公式：Add S


        AppMain.GBLDebugTrace.ZZEnt("OverWriteDocEvent")

        OrgActiveDocument = GetActiveDocument

        DialogCode = MsgBox("物件データを上書きします。　　　" & vbCr & "よろしいですか？", vbQuestion + vbOKCancel, My.Application.Info.ProductName & " 物件データ書き込み")

        If DialogCode = vbCancel Then
            OverWriteDocEvent = &H4
        Else
            WorkFileName = OrgActiveDocument.GetDataPath()
            'V3.2 Add 01.05.29 for SPS ---------------------------------------------start           
            If UCase(Right(WorkFileName, 6)) = ".APACM" Then
                WorkFileName = Left(WorkFileName, Len(WorkFileName) - 6) & ".apaca"
            End If

            'apaca以外の書き込みはしない、パスに依存しない
            'V3.2 Add 01.05.29 for SPS ---------------------------------------------end           

            RetCode = OrgActiveDocument.SaveContents(WorkFileName)
            If RetCode = 0 Then
                OverWriteDocEvent = 0
                ' The history entry is taken from GetDataPath again after the save, not from
                ' WorkFileName.
                OrgActiveDocument.ModifiedFlag = False
                '-旧オブジェクトの履歴更新
                UpdateDocHistory(OrgActiveDocument.GetDataPath()) 'V3.2
            Else
                OverWriteDocEvent = &H8
            End If
        End If
        OrgActiveDocument = Nothing

        AppMain.GBLDebugTrace.ZZExit("OverWriteDocEvent")
    End Function

    ''' <summary>
    ''' Shows a save dialog for a single .apaca file. On OK it returns 0, sets PATHNAME to the full
    ''' path and sets filename to the part after the last backslash. Otherwise it returns 1;
    ''' PATHNAME is left as is, but filename may already have had .apacm changed to .apaca.
    ''' </summary>
    Private Function SelectFilePath_forAliasWrite(ByRef filename As String, ByRef PATHNAME As String) As Short
        Dim SaveDialog1 As New SaveFileDialog()
        Dim DlgAns As Short
        AppMain.GBLDebugTrace.ZZEnt("SelectFilePath_forAliasWrite")

        With SaveDialog1
            If filename = "" Then
                ' With no name given, the dialog starts in the folder of the latest history entry.
                .InitialDirectory = Left(PVTtheapp.MemorysData(0), InStrRev(PVTtheapp.MemorysData(0), "\"))
                .FileName = ""
            Else
                If UCase(Right(filename, 6)) = ".APACM" Then
                    filename = Left(filename, Len(filename) - 6) & ".apaca"
                End If
                .InitialDirectory = System.IO.Path.GetDirectoryName(filename)
                .FileName = System.IO.Path.GetFileName(filename)
            End If
            ' The dialog's own overwrite prompt is off because AliasWriteDocEvent checks existing
            ' targets itself.
            .OverwritePrompt = False

            .Title = "APAC-ACE 物件データの別名書き込み"
            .Filter = "ACE R03年版ﾃﾞｰﾀ(*.apaca)|*.apaca"
            .FilterIndex = 1
            .RestoreDirectory = True

            DlgAns = .ShowDialog()
            If DlgAns = 1 Then
                ' For C:\d\x.apaca, the length is 12 and the last backslash is at position 5, so
                ' the right 7 characters give x.apaca.
                filename = Right(.FileName, Len(.FileName) - (InStrRev(.FileName, "\")))
                PATHNAME = .FileName
                SelectFilePath_forAliasWrite = 0
            Else
                SelectFilePath_forAliasWrite = 1
            End If
        End With
        SaveDialog1.Dispose()
        SaveDialog1 = Nothing
        AppMain.GBLDebugTrace.ZZExit("SelectFilePath_forAliasWrite")
    End Function

    ''' <summary>
    ''' Returns 0 when the application may close and 1 to stay open, choosing the path by CanClose's
    ''' result. On 0 the user is asked about unsaved changes, on 1 the document closes directly, and
    ''' any other value refuses. An error during the save-as goes to ExitEndError, which shows the
    ''' message and returns 1.
    ''' </summary>
    Public Function ExitEvent() As Short

        Dim RetCode As Short
        Dim ModifiedFlag As Short
        Dim OrgActiveDocument As Document '公式：Add S


        ExitEvent = 0
        OrgActiveDocument = GetActiveDocument

        ModifiedFlag = OrgActiveDocument.CanClose

        If ModifiedFlag = 0 Then
            ' Yes runs a save-as, and a failed or cancelled save becomes vbCancel so the
            ' application stays open; No falls through and closes without saving.
            RetCode = OrgActiveDocument.Choice_Modified_beforeSave()
            If RetCode = vbYes Then
                ' The error handler covers only the save-as call and is switched off right after
                ' it.
                On Error GoTo ExitEndError
                RetCode = AliasWriteDocEvent()
                On Error GoTo 0
                If RetCode <> 0 Then RetCode = vbCancel
            End If
            If RetCode <> vbCancel Then
                OrgActiveDocument.CloseContents()
                ExitEvent = 0
            Else
                ExitEvent = 1
            End If
        Else
            If ModifiedFlag = 1 Then
                ExitEvent = 0
                OrgActiveDocument.CloseContents()
            Else
                ExitEvent = 1
            End If
        End If
ExitEvent1:
        OrgActiveDocument = Nothing
        Exit Function
ExitEndError:
        ' Math.Abs keeps the shown error number positive.
        MsgBox("物件データの書き込み中にエラーが発生しました。" & vbCr & Err.Description & "（" & Math.Abs(Err.Number).ToString & "）", MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データ上書き")
        ExitEvent = 1
        ' Resuming at the cleanup label clears the error state and releases the document reference
        ' before leaving.
        Resume ExitEvent1
    End Function


    ''' <summary>
    ''' Offers to save changes, then resets the active document through NewContents. It returns
    ''' &amp;H4 when the user cancels or the save-as fails, otherwise 0; NewContents' result is
    ''' dropped and the history is left alone.
    ''' </summary>
    Public Function NewDocEvent() As Short

        Dim dwRtn As Short
        Dim OrgActiveDocument As Document '公式：Add S


        AppMain.GBLDebugTrace.ZZEnt("NewDocEvent")

        OrgActiveDocument = GetActiveDocument

        dwRtn = OrgActiveDocument.Choice_Modified_beforeSave()

        'キャンセルを追加 
        If dwRtn = vbYes Then

            dwRtn = AliasWriteDocEvent()

            If dwRtn <> 0 Then
                dwRtn = vbCancel
            End If

        End If
        If dwRtn = vbCancel Then
            NewDocEvent = &H4
        Else
            dwRtn = OrgActiveDocument.NewContents()
            NewDocEvent = 0
        End If
        OrgActiveDocument = Nothing

    End Function

    ''' <summary>
    ''' Index chooses where the path comes from: -1 shows the dialog in the latest entry's folder,
    ''' and -2 takes the first command-line argument ending in .apaca. Any other value reads that
    ''' history entry. Cancelling either prompt returns &amp;H8; otherwise OpenContents' result is
    ''' returned.
    ''' </summary>
    Public Function OpenExistDocEvent(ByRef Index As Short, ByRef soldevo As Short) As Short
        Dim dwRtn As Short
        Dim NewPathName As String
        Dim dwRtn2 As Short
        Dim Fullpath As String

        Dim OrgActiveDocument As Document '公式：Add S

        Dim WorkArry() As String

        Dim buff As String

        AppMain.GBLDebugTrace.ZZEnt("OpenExistDocEvent")

        OpenExistDocEvent = 0
        If Index = -1 Then
            NewPathName = PVTtheapp.MemorysData(0)
            ' Only the folder of entry 0 is kept, so C:\d\a.apaca gives C:\d\; for -1 the dialog
            ' is always shown by the test further down.
            NewPathName = Left(NewPathName, InStrRev(NewPathName, "\"))
        ElseIf Index = -2 Then      'V1.1
            NewPathName = ""
            WorkArry = System.Environment.GetCommandLineArgs()
            For Each buff In WorkArry
                ' Arguments are trimmed and matched case-insensitively and the first match wins;
                ' with no match NewPathName stays "", so the dialog is shown.
                If UCase(Right(Trim(buff), 6)) = ".APACA" Then
                    NewPathName = Trim(buff)
                    Exit For
                End If
            Next
        Else
            NewPathName = PVTtheapp.MemorysData(Index)
        End If
        OrgActiveDocument = GetActiveDocument
        ' The unsaved-changes prompt comes before the file dialog, so a save-as can happen even if
        ' the user then cancels the open.
        dwRtn = OrgActiveDocument.Choice_Modified_beforeSave()

        'キャンセルを追加 
        If dwRtn = vbYes Then
            ' An exception in AliasWriteDocEvent jumps to OpenExistDocEventError, which sets
            ' vbCancel and resumes at the next line, so the open is abandoned with &H8.
            On Error GoTo OpenExistDocEventError
            dwRtn = AliasWriteDocEvent()
            On Error GoTo 0

            If dwRtn <> 0 Then
                dwRtn = vbCancel
            End If
        End If

        If dwRtn = vbCancel Then
            OpenExistDocEvent = &H8
            Exit Function
        End If
        If NewPathName = "" Or Index = -1 Then      'V1.1 or 追加
            ' Passing NewPathName lets the dialog start in that folder; it is replaced only when
            ' the user picks a file.
            dwRtn = SelectFilePath_forLoad(NewPathName, soldevo)
            If dwRtn = vbCancel Then
                OpenExistDocEvent = &H8
                Exit Function
            End If
        End If
        ' A nonzero result from OpenContents is returned as is and skips the history update.
        dwRtn2 = OrgActiveDocument.OpenContents(NewPathName)
        OpenExistDocEvent = dwRtn2

        If dwRtn2 <> 0 Then
            'ファイルオープン失敗時は過去ファイル追加処理を行わない
            Exit Function
        End If
        '-旧オブジェクトの履歴更新
        Fullpath = OrgActiveDocument.GetDataPath()
        ' The path the document reports after opening moves to the top of the history.
        UpdateDocHistory(Fullpath)

        OrgActiveDocument = Nothing

        AppMain.GBLDebugTrace.ZZExit("OpenExistDocEvent")
        Exit Function

OpenExistDocEventError:
        dwRtn = vbCancel
        Resume Next

    End Function

    ''' <summary>
    ''' Picks a file with the .apacm filter preselected and loads it through OpenContentsMech.
    ''' Unlike OpenExistDocEvent, it has no unsaved-changes prompt and no history update; cancel
    ''' returns &amp;H8.
    ''' </summary>
    Public Function OpenMechDocEvent() As Short
        Dim dwRtn As Short
        Dim NewPathName As String
        Dim OrgActiveDocument As Document '公式：Add S

        AppMain.GBLDebugTrace.ZZEnt("OpenMechDocEvent")

        OpenMechDocEvent = 0
        ' NewPathName starts as Nothing, which equals "" in a VB string comparison, so the dialog
        ' opens in the latest history folder.
        dwRtn = SelectFilePath_forLoad(NewPathName, 2)
        If dwRtn = vbCancel Then
            OpenMechDocEvent = &H8
        Else
            OrgActiveDocument = GetActiveDocument
            dwRtn = OrgActiveDocument.OpenContentsMech(NewPathName)
            OpenMechDocEvent = dwRtn
        End If

        OrgActiveDocument = Nothing

        AppMain.GBLDebugTrace.ZZExit("OpenMechDocEvent")

    End Function

    ''' <summary>
    ''' Save-as for the active document: it shows the dialog, vets the chosen target, saves, and
    ''' moves the new path into the history. It returns 0 on success and &amp;H8 on cancel, on a
    ''' refused target or on a SaveContents result above 4.
    ''' </summary>
    Public Function AliasWriteDocEvent() As Short

        Dim WorkDirectory1 As String
        Dim WorkFileName As String
        Dim RetCode As Short
        Dim DialogCode As Short
        Dim OrgActiveDocument As Document   '公式：Add S
        Dim AliasFileName As String
        Dim filestatus As Short
        Dim pos As Short

        Dim Fullpath As String

        AppMain.GBLDebugTrace.ZZEnt("AliasWriteDocEvent")

        AliasWriteDocEvent = 0
        OrgActiveDocument = GetActiveDocument

        WorkDirectory1 = OrgActiveDocument.GetWorkingDirectory
        AliasFileName = ""
        WorkFileName = OrgActiveDocument.GetDataPath
        ' With no current path, the latest history entry is cut back to its last backslash, so
        ' C:\d\a.apaca gives C:\d\ and the dialog opens there with an empty name.
        If Trim(WorkFileName) = "" Then
            WorkFileName = PVTtheapp.MemorysData(0)
            For pos = Len(WorkFileName) To 1 Step -1
                If Mid(WorkFileName, pos, 1) = "\" Then
                    WorkFileName = Left(WorkFileName, pos)
                    Exit For
                End If
            Next pos
        End If

        'V1.1 Modify 
        RetCode = SelectFilePath_forAliasWrite(WorkFileName, AliasFileName)

        If RetCode = 0 Then
            ' Dir with the Directory attribute returns "" only when nothing exists at the path; a
            ' new file must end in .apaca, tested case-insensitively.
            If Dir(AliasFileName, FileAttribute.Directory) = "" Then
                'システムによらず、ファイルが存在しない場合は拡張子を確認
                If UCase(Right(AliasFileName, 6)) <> ".APACA" Then
                    RetCode = MsgBox("正しいファイル名を指定してください", MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 別名書き込み")
                    AliasWriteDocEvent = &H8
                    Exit Function
                End If
            Else

                ' CheckSOLDEVOData returns -1 for a folder and 2 for an ACE data file. Any other
                ' value is another kind of APAC data and is refused.
                filestatus = SelFile.CheckSOLDEVOData(AliasFileName)
                If filestatus = -1 Then
                    '***他のフォルダ名が指定された
                    RetCode = MsgBox("既存のディレクトリが指定されました。" & vbCr & "物件データを書き込むことはできません。", MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 別名書き込み")
                    AliasWriteDocEvent = &H8
                    Exit Function
                End If
                If filestatus <> 2 Then
                    '*** 他のＡＰＡＣデータが指定された
                    RetCode = MsgBox("他のＡＰＡＣ物件データが指定されました。" & vbCr & "物件データを書き込むことはできません。", MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 別名書き込み")
                    AliasWriteDocEvent = &H8
                    Exit Function
                End If
                'ACE APACmode aliaswrite
                If filestatus = 2 Then
                    ' This is the only overwrite confirmation, since the dialog's prompt is off;
                    ' Cancel returns &H8 before anything is written.
                    RetCode = MsgBox("既存のＡＣＥ物件データが指定されました。" & vbCr & "上書きしていいですか。", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel, My.Application.Info.ProductName & " 別名書き込み")
                    If RetCode = vbCancel Then
                        AliasWriteDocEvent = &H8
                        Exit Function
                    End If
                End If
            End If
            RetCode = OrgActiveDocument.SaveContents(AliasFileName)
            ' SaveContents results up to 4 count as success and update the history; only values
            ' above 4 fail.
            If RetCode > 4 Then
                AliasWriteDocEvent = &H8    'V1.1
            Else
                '-旧オブジェクトの履歴更新
                Fullpath = OrgActiveDocument.GetDataPath()
                UpdateDocHistory(Fullpath)
            End If
        Else
            'V1.1
            AliasWriteDocEvent = &H8    'V1.1
        End If
        OrgActiveDocument = Nothing
        AppMain.GBLDebugTrace.ZZExit("AliasWriteDocEvent")

    End Function

    ''' <summary>
    ''' Fills the history from OLDFILE.DAT one line per entry, or blanks every entry when the file
    ''' is missing. Any read error, such as a file with fewer than four lines, passes the array and
    ''' the index reached to gInitDocHistroyOnErrorCase.
    ''' </summary>
    Private Sub InitDocHistory()
        Dim index As Short
        Dim buffer As String
        Dim FileHandle As Integer

        AppMain.GBLDebugTrace.ZZEnt("InitDocHistory")

        On Error GoTo InitDocHistoryError
        If Not ExistFile_.ExistFile(gblAce.GBL_UserMyDocumentPath & "OLDFILE.DAT", FileAttribute.Archive) = True Then
            For index = 0 To MEMORY_DATA_COUNT - 1
                PVTtheapp.MemorysData(index) = ""
            Next index
        Else
            FileHandle = FreeFile()
            FileOpen(FileHandle, gblAce.GBL_UserMyDocumentPath & "OLDFILE.DAT", OpenMode.Input)
            For index = 0 To MEMORY_DATA_COUNT - 1
                buffer = LineInput(FileHandle)
                PVTtheapp.MemorysData(index) = buffer
            Next index
            FileClose(FileHandle)
        End If

        AppMain.GBLDebugTrace.ZZExit("InitDocHistory")
        Exit Sub

InitDocHistoryError:

        Call gInitDocHistroyOnErrorCase(PVTtheapp.MemorysData, index, MEMORY_DATA_COUNT)
        ' FileHandle stays 0 until FreeFile runs, so the close is skipped when the error came
        ' before that point.
        If FileHandle > 0 Then
            FileClose(FileHandle)
        End If
    End Sub

    ''' <summary>
    ''' Moves DataPath to the front of the history. If it already sits at index i, entries 0 to i-1
    ''' shift down and the old copy is overwritten; if absent, all shift and the last drops off. So
    ''' [A,B,C,D] with C gives [C,A,B,D], and with E gives [E,A,B,C].
    ''' </summary>
    Private Sub UpdateDocHistory(ByRef DataPath As String)
        Dim index As Short
        Dim oldindex As Short
        Dim FileHandle As Integer

        AppMain.GBLDebugTrace.ZZEnt("UpdateDocHistory")

        oldindex = MEMORY_DATA_COUNT
        For index = 0 To MEMORY_DATA_COUNT - 1
            ' Both sides pass through UcaseH.UcaseHankaku, so a path that differs only in what
            ' that call normalises counts as the same entry and is replaced by DataPath's
            ' spelling.
            If UcaseH.UcaseHankaku(PVTtheapp.MemorysData(index)) = UcaseH.UcaseHankaku(DataPath) Then
                oldindex = index + 1
                Exit For
            End If
        Next index

        ' Shifting runs from the bottom up so each entry is copied before it is overwritten.
        For index = oldindex - 1 To 1 Step -1
            PVTtheapp.MemorysData(index) = PVTtheapp.MemorysData(index - 1)
        Next index
        PVTtheapp.MemorysData(0) = DataPath

        FileHandle = FreeFile()
        ' Output mode truncates the file, and all entries are rewritten in order so InitDocHistory
        ' reads them back one per line.
        FileOpen(FileHandle, gblAce.GBL_UserMyDocumentPath & "OLDFILE.DAT", OpenMode.Output)
        For index = 0 To MEMORY_DATA_COUNT - 1
            PrintLine(FileHandle, PVTtheapp.MemorysData(index))
        Next index
        FileClose(FileHandle)

        SyncDocHistoryMenu()

        AppMain.GBLDebugTrace.ZZExit("UpdateDocHistory")
    End Sub

    ''' <summary>
    ''' Blanks every entry, writes four empty lines to OLDFILE.DAT so a later InitDocHistory reads
    ''' them back as empty, and refreshes the menu so those items are disabled.
    ''' </summary>
    Public Sub gDeleteDocHistory()
        Dim index As Short
        Dim FileHandle As Integer

        AppMain.GBLDebugTrace.ZZEnt("gDeleteDocHistory")

        For index = 0 To MEMORY_DATA_COUNT - 1
            PVTtheapp.MemorysData(index) = ""
        Next index

        FileHandle = FreeFile()
        FileOpen(FileHandle, gblAce.GBL_UserMyDocumentPath & "OLDFILE.DAT", OpenMode.Output)
        For index = 0 To MEMORY_DATA_COUNT - 1
            PrintLine(FileHandle, PVTtheapp.MemorysData(index))
        Next index
        FileClose(FileHandle)

        SyncDocHistoryMenu()

        AppMain.GBLDebugTrace.ZZExit("gDeleteDocHistory")
    End Sub

    ''' <summary>
    ''' Sets item i's caption to "&amp;", then i + 1, then the path, for example "&amp;1
    ''' C:\d\a.apaca", so the digit becomes the access key. Empty entries are disabled. Filled
    ''' entries are enabled only when the document's EditingMode is 0 and otherwise keep their
    ''' previous Enabled state.
    ''' </summary>
    Private Sub SyncDocHistoryMenu()
        Dim index As Short
        Dim MemoryData As String

        AppMain.GBLDebugTrace.ZZEnt("SyncDocHistoryMenu")

        For index = 0 To MEMORY_DATA_COUNT - 1
            MemoryData = PVTtheapp.MemorysData(index)
            PVTtheapp.mainForm.mnuFileOld(index).Text = "&" & index + 1 & " " & MemoryData
            If MemoryData = vbNullString Then
                PVTtheapp.mainForm.mnuFileOld(index).Enabled = False
            Else
                If GetActiveDocument.EditingMode = 0 Then
                    PVTtheapp.mainForm.mnuFileOld(index).Enabled = True
                End If
            End If
        Next index

        AppMain.GBLDebugTrace.ZZExit("SyncDocHistoryMenu")
    End Sub

    ''' <summary>
    ''' Writes two lines: the margins, then the window state and bounds. LoadThis reads these seven
    ''' values back with Input in the same order, so the two methods must change together.
    ''' </summary>
    Public Sub SaveThis()

        Dim filenum As Short

        AppMain.GBLDebugTrace.ZZEnt("SaveThis")

        filenum = FreeFile()
        FileOpen(filenum, gblAce.GBL_UserMyDocumentPath & "SYSTBL.DAT", OpenMode.Output)
        WriteLine(filenum, PVTtheapp.topMargin, PVTtheapp.leftMargin)
        WriteLine(filenum, PVTtheapp.mainForm_WindowState, PVTtheapp.mainForm_Left, PVTtheapp.mainForm_Top, PVTtheapp.mainForm_Width, PVTtheapp.mainForm_Height)
        FileClose(filenum)

        AppMain.GBLDebugTrace.ZZExit("SaveThis")
    End Sub

    ''' <summary>
    ''' On any error, gLoadThisOnErrorCase receives every field by reference along with the defaults
    ''' from mtGetDatDefaultValue, and the file is closed if a handle was taken.
    ''' </summary>
    Public Sub LoadThis()

        Dim FileHandle As Short

        AppMain.GBLDebugTrace.ZZEnt("LoadThis")

        On Error GoTo LoadThisError

        FileHandle = FreeFile()
        FileOpen(FileHandle, gblAce.GBL_UserMyDocumentPath & "SYSTBL.DAT", OpenMode.Input)
        Input(FileHandle, PVTtheapp.topMargin)
        Input(FileHandle, PVTtheapp.leftMargin)
        Input(FileHandle, PVTtheapp.mainForm_WindowState)
        Input(FileHandle, PVTtheapp.mainForm_Left)
        Input(FileHandle, PVTtheapp.mainForm_Top)
        Input(FileHandle, PVTtheapp.mainForm_Width)
        Input(FileHandle, PVTtheapp.mainForm_Height)
        FileClose(FileHandle)

        AppMain.GBLDebugTrace.ZZExit("LoadThis")
        Exit Sub

LoadThisError:

        gLoadThisOnErrorCase(PVTtheapp.topMargin, _
             PVTtheapp.leftMargin, PVTtheapp.mainForm_WindowState, _
             PVTtheapp.mainForm_Left, PVTtheapp.mainForm_Top, _
             PVTtheapp.mainForm_Width, PVTtheapp.mainForm_Height, mtGetDatDefaultValue())
        If FileHandle > 0 Then
            FileClose(FileHandle)
        End If
    End Sub

    ''' <summary>
    ''' These are the same defaults as the first-run branch of Class_Initialize, so the two must be
    ''' kept in step.
    ''' </summary>
    Private Function mtGetDatDefaultValue() As DatDefaultValue
        Return New DatDefaultValue With {.topMargin = 8, _
            .leftMargin = 17, .mainForm_WindowState = FormWindowState.Maximized, _
            .mainForm_Left = 0, .mainForm_Top = 0, _
            .mainForm_Width = frmACE.Width, .mainForm_Height = frmACE.Height}
    End Function

    ''' <summary>
    ''' Shared, so one mutex reference is held per process across all instances, even though the
    ''' property is an instance member.
    ''' </summary>
    Private Shared hMutex As System.Threading.Mutex

    Public Property mutex() As System.Threading.Mutex

        Get
            AppMain.GBLDebugTrace.ZZEnt("Getmutex")
            mutex = hMutex
            Call AppMain.GBLDebugTrace.ZZExit("Getmutex")
        End Get

        'ハンドル
        Set(ByVal Value As System.Threading.Mutex)

            AppMain.GBLDebugTrace.ZZEnt("Setmutex")
            hMutex = Value
            Call AppMain.GBLDebugTrace.ZZExit("Setmutex")
        End Set

    End Property

    ''' <summary>
    ''' Hands back the same padded strings that GetVersion joins with dots.
    ''' </summary>
    Public Sub GetVersionSeparate(ByRef major As String, ByRef minor As String, ByRef Revision As String)

        AppMain.GBLDebugTrace.ZZEnt("GetVersionSeparate")

        major = PVTtheapp.Ver_major
        minor = PVTtheapp.Ver_minor
        Revision = PVTtheapp.Ver_revision

        AppMain.GBLDebugTrace.ZZExit("GetVersionSeparate")
    End Sub

    'このクラスが System.Windows.Forms.Application を隠すので、Application.DoEvents() をそちらへ渡す
    Public Shared Sub DoEvents()
        System.Windows.Forms.Application.DoEvents()
    End Sub


End Class
