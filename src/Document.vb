' Tracks the state of one loaded project data set and drives the new, open, save, re-open and
' close operations that keep that state in step with a scratch directory under the application
' home path. The state covers whether data is present, whether it was read from a file or is new,
' whether it changed, an editing flag, and its file and working-directory paths. Open operations
' classify the file with CheckSOLDEVOData and a version string, and reject listed older versions
' with a message. They then clear and recreate a hidden "Unknown" directory, copy or convert data
' into it, and load it with ReadOldFile_ACE; saving copies that directory's contents out to the
' chosen file. During file operations the main form is disabled and a status object is set, and
' both the normal and the error paths re-enable it.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class Document
    ''' <summary>
    ''' Holds all per-document state; the class keeps exactly one instance of it in PVTtheDoc, and
    ''' every method reads or writes that instance.
    ''' </summary>
    Private Structure Document0
        Dim HaveADataMode As Boolean
        ''' <summary>
        ''' Set to 0 by construction, NewContents and ReOpenContents, and to 1 by a successful
        ''' SaveContents or OpenContents; IsNewData reports True only while it is 0.
        ''' </summary>
        Dim DataReadMode As Short 'データの読み込み。0:UNKNOWN  1:READONLY
        ''' <summary>
        ''' Cleared by NewContents and by a successful save; set True by OpenContents for kind-1
        ''' files, by ReOpenContents and by a confirmed OpenContentsMech.
        ''' </summary>
        Dim ModifiedFlag As Boolean 'データは新規に更新されたら必ず TRUE
        ''' <summary>
        ''' Changed only through the EditingMode property; CanClose asks for confirmation whenever
        ''' it is nonzero.
        ''' </summary>
        Dim EditingMode As Short 'データの編集中。０：ＯＫ　１：編集中
        ''' <summary>
        ''' The open and new paths set it to the home path followed by "Unknown\Unknown".
        ''' CloseContents and SaveContents both derive the parent "Unknown" directory from it by
        ''' dropping the last path component.
        ''' </summary>
        Dim WorkingDirectory As String 'データが保存されているフォルダのフルパス
        Dim DataFileName As String 'データファイル名まかは空文字 WorkingDirectoryとは異なる場合がある
        ''' <summary>
        ''' Filled with the text after the last path separator of DataFileName, so it keeps any
        ''' extension; OpenContents rewrites the last six characters of it, and NewContents and
        ''' ReOpenContents set it to "Unknown".
        ''' </summary>
        Dim PrimName As String 'データファイル名（拡張子抜き、パス無し）
    End Structure

    Dim PVTtheDoc As Document0
    ''' <summary>
    ''' Shows frmDocDump and lists every field of PVTtheDoc, clearing earlier entries first so each
    ''' call shows only the current values.
    ''' </summary>
    Public Sub DebugDump()
        frmDocDump.Show()
        frmDocDump.List1.Items.Clear()
        frmDocDump.List1.Items.Add("HaveADataMode=" & PVTtheDoc.HaveADataMode)
        frmDocDump.List1.Items.Add("DataReadMode=" & PVTtheDoc.DataReadMode)
        frmDocDump.List1.Items.Add("ModifiedFlag=" & PVTtheDoc.ModifiedFlag)
        frmDocDump.List1.Items.Add("DataFileName=" & PVTtheDoc.DataFileName)
        frmDocDump.List1.Items.Add("EditingMode=" & PVTtheDoc.EditingMode)
        frmDocDump.List1.Items.Add("WorkingDirectory=" & PVTtheDoc.WorkingDirectory)
        frmDocDump.List1.Items.Add("PrimName=" & PVTtheDoc.PrimName)
    End Sub

    ''' <summary>
    ''' Puts every field into the empty state: no data, new, unmodified, not editing, and empty
    ''' paths. On an error it only records a traceback and returns, so the fields may be only partly
    ''' reset.
    ''' </summary>
    Private Sub Class_Initialize()
        On Error GoTo ErrorHandler
        Dim loc As String = "Document:Class_Initialize"
        GBLDebugTrace.ZZStart(loc)

        With PVTtheDoc
            .HaveADataMode = False
            .DataReadMode = 0
            .ModifiedFlag = False
            .DataFileName = ""
            .EditingMode = 0
            .WorkingDirectory = ""
            .PrimName = ""
        End With
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Class_Initialize has no special meaning in .NET, so the constructor has to call it
    ''' explicitly to get the empty state.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Class_Initialize()
    End Sub


    Public ReadOnly Property GetWorkingDirectory() As String
        Get
            Dim loc As String = "GetWorkingDirectory"
            GBLDebugTrace.ZZEnt(loc)
            GetWorkingDirectory = PVTtheDoc.WorkingDirectory
            GBLDebugTrace.ZZExit(loc)
        End Get
    End Property

    Public ReadOnly Property GetPrimName() As String
        Get
            GetPrimName = PVTtheDoc.PrimName
        End Get
    End Property

    Public ReadOnly Property HaveAData() As Boolean
        Get
            HaveAData = PVTtheDoc.HaveADataMode
        End Get
    End Property
    ''' <summary>
    ''' Full path of the current data file: empty for new or re-opened data, and after a conversion
    ''' in OpenContents it carries the ".apaca" suffix rather than the name of the file that was
    ''' read.
    ''' </summary>
    Public ReadOnly Property GetDataPath() As String
        '全パス
        Get
            GetDataPath = PVTtheDoc.DataFileName
        End Get
    End Property
    Public Property ModifiedFlag() As Boolean
        Get
            ModifiedFlag = PVTtheDoc.ModifiedFlag
        End Get
        Set(ByVal Value As Boolean)
            PVTtheDoc.ModifiedFlag = Value
        End Set
    End Property
    Public Property EditingMode() As Short
        Get
            EditingMode = PVTtheDoc.EditingMode
        End Get
        Set(ByVal Value As Short)
            PVTtheDoc.EditingMode = Value
        End Set
    End Property

    
    ''' <summary>
    ''' Returns the MsgBox result cast to Short when the data is modified and
    ''' GBLProtectWrapper.trial is False. Otherwise it returns MsgBoxResult.No without prompting, so
    ''' callers go on as if the user declined to save.
    ''' </summary>
    Public Function Choice_Modified_beforeSave() As Short 'vbNo or vbYes or VbCancel
        Dim loc As String = "Choice_Modified_beforeSave"
        GBLDebugTrace.ZZEnt(loc)
        Dim ret As Short
        If (PVTtheDoc.ModifiedFlag = True) And (GBLProtectWrapper.trial = False) Then
            ret = CShort(MsgBox("現在読み込まれている物件データは変更されています。" & vbCr & "先に保存しますか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, My.Application.Info.ProductName))
            Choice_Modified_beforeSave = ret
        Else
            Choice_Modified_beforeSave = MsgBoxResult.No
        End If
        GBLDebugTrace.ZZExit(loc)
    End Function

    ''' <summary>
    ''' Returns 0 when no edit is in progress, without prompting. Otherwise it asks the user and
    ''' returns 1 for Yes (close anyway) or 2 for any other answer.
    ''' </summary>
    Public Function CanClose() As Short
        Dim loc As String = "CanClose"
        GBLDebugTrace.ZZEnt(loc)

        Dim ret As Short
        If (PVTtheDoc.EditingMode <> 0) Then
            Dim msg As String
            ' The "will not be saved" warning is added only outside trial mode; in trial mode msg
            ' stays Nothing, and VB's & operator treats Nothing as an empty string.
            If GBLProtectWrapper.trial = False Then
                msg = "終了すると保存されません"
            End If
            ret = MsgBox("物件データは編集中です。" & msg & vbCr & "終了してもよろしいですか", vbQuestion Or vbYesNo, My.Application.Info.ProductName & " 終了")
            If ret = MsgBoxResult.Yes Then
                CanClose = 1
            Else
                CanClose = 2
            End If
        Else
            CanClose = 0
        End If
        GBLDebugTrace.ZZExit(loc)
    End Function

    ''' <summary>
    ''' Sets up an empty document by pointing the paths at the home path plus "Unknown\Unknown",
    ''' wiping and recreating the hidden "Unknown" directory, calling NewFile_ACE and clearing the
    ''' GBL_VKT tables. It then marks the document as present, new and unmodified, and always
    ''' returns 0.
    ''' </summary>
    Public Function NewContents() As Short
        Dim loc As String = "NewContents"
        GBLDebugTrace.ZZEnt(loc)

        PVTtheDoc.PrimName = "Unknown"
        PVTtheDoc.WorkingDirectory = GBL_Appli.GetHomePath & "Unknown" & "\" & "Unknown"
        PVTtheDoc.DataFileName = ""
        ' GBL_WorkingDirectory mirrors the document's working directory so that other modules see
        ' the same location.
        GBL_WorkingDirectory = PVTtheDoc.WorkingDirectory

        Dim workdir As String
        workdir = GBL_Appli.GetHomePath & "Unknown"

        Dim ret As Short
        ' The result of DeletePath is not checked here, whereas OpenContents aborts when the same
        ' call returns 8 or more.
        ret = DeletePath(workdir)
        MkDir(workdir)
        SetAttr(workdir, FileAttribute.Hidden)

        NewFile_ACE()

        GBL_NUMVKT = 0
        Dim i As Short
        ' The bounds are inclusive, so indices 0 to 750 (751 entries) of GBL_VKT and GBL_VKTINDEX
        ' are cleared, and GBL_NUMVKT is reset to 0.
        For i = 0 To 750
            GBL_VKT(i).Kigou = ""
            GBL_VKT(i).Syubetu = 0
        Next i
        For i = 0 To 750
            GBL_VKTINDEX(i) = 0
        Next i

        PVTtheDoc.HaveADataMode = True
        PVTtheDoc.DataReadMode = 0
        PVTtheDoc.ModifiedFlag = False

        NewContents = 0
        GBLDebugTrace.ZZExit(loc)
    End Function

    ''' <summary>
    ''' Copies the working data out to ToFile through CopyVer5Work_ToData. If the copy reports 4 or
    ''' less, it records ToFile as the current file, now read from disk and unmodified. On the
    ''' normal path the function returns 0 whatever the copy reported; errors are raised to the
    ''' caller instead.
    ''' </summary>
    Public Function SaveContents(ByRef ToFile As String) As Short
        On Error GoTo ErrorHandler
        Dim loc As String = "SaveContents"
        GBLDebugTrace.ZZEnt(loc)
        '********************************************
        '       工事データ書き込み               ＊
        '********************************************
        SaveContents = 0

        setFormObject(GBL_Appli.GetMainForm, "物件データ書き込み")
        GBL_Appli.GetMainForm.picStatus.Refresh()
        GBL_Appli.GetMainForm.MDIEnabled = False
        ' DoEvents lets the status bar and the disabled main form repaint before the copy blocks
        ' the UI thread.
        System.Windows.Forms.Application.DoEvents()
        '
        Dim fromFILE As String = PVTtheDoc.WorkingDirectory

        ' Scans backwards for the last backslash and keeps everything up to and including it. For
        ' example, "X:\App\Unknown\Unknown" gives "X:\App\Unknown\". A path with no backslash is
        ' passed on unchanged.
        For i As Short = Len(PVTtheDoc.WorkingDirectory) To 1 Step -1
            If Mid(PVTtheDoc.WorkingDirectory, i, 1) = "\" Then
                fromFILE = Left(PVTtheDoc.WorkingDirectory, i)
                Exit For
            End If
        Next i
        Dim ret As Short
        ret = CopyVer5Work_ToData(fromFILE, ToFile)

        termFormObject(GBL_Appli.GetMainForm)
        GBL_Appli.GetMainForm.MDIEnabled = True
        '
        If ret <= 4 Then
            ' Results above 4 leave the document state untouched, so the previous file name and
            ' ModifiedFlag remain.
            PVTtheDoc.DataReadMode = 1
            PVTtheDoc.ModifiedFlag = False
            PVTtheDoc.DataFileName = ToFile
            PVTtheDoc.PrimName = ""

            ' PrimName becomes the text after the last path separator (\ on Windows). A path without one leaves
            ' PrimName empty.
            For i As Short = Len(PVTtheDoc.DataFileName) To 1 Step -1
                If Mid(PVTtheDoc.DataFileName, i, 1) = System.IO.Path.DirectorySeparatorChar Then
                    PVTtheDoc.PrimName = Mid(PVTtheDoc.DataFileName, i + 1)
                    Exit For
                End If
            Next i
        End If
        GBLDebugTrace.ZZExit(loc)
        Exit Function
ErrorHandler:
        ' Re-enables the UI, then raises the error again with "SaveContents" as its source. The
        ' message is the first character of ToFile converted to full width, so "D:\x" gives "Ｄ",
        ' followed by the drive text and Err.Description.
        termFormObject(GBL_Appli.GetMainForm)
        GBL_Appli.GetMainForm.MDIEnabled = True
        If Err.Number >= 0 Then
            Dim msg As String
            Select Case Err.Number
            Case Is >= 0
                msg = StrConv(VB.Left(ToFile, 1), VbStrConv.Wide) & "ドライブは、" & Err.Description
            End Select
            Err.Raise(Err.Number, "SaveContents", msg, Err.HelpFile, Err.HelpContext)
        Else
            Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)
        End If
    End Function

    ''' <summary>
    ''' Loads a data file as the current document. CheckSOLDEVOData gives 1 or 2 for the two
    ''' accepted file kinds; any other value is rejected. Within each kind, listed older version
    ''' strings are rejected with a message. Returns 8 when rejected or cancelled, 1 after a kind-1
    ''' conversion, and 0 for other accepted loads. Returns -1 when ReadOldFile_ACE fails, in which
    ''' case the previous paths are restored.
    ''' </summary>
    Public Function OpenContents(ByRef PATHNAME As String) As Short
        On Error GoTo ErrorTrap
        Dim loc As String = "OpenContents"
        GBLDebugTrace.ZZEnt(loc)
        '
        Dim ret As Short
        Dim rc As Short
        Dim res As Short
        Dim MECHVer As String
        Dim msg As String
        ' The default of 8 means every GoTo ErrorHandler taken before the result is set returns 8.
        OpenContents = 8
        setFormObject(GBL_Appli.GetMainForm, "物件データ読み込み")
        GBL_Appli.GetMainForm.picStatus.Refresh()
        GBL_Appli.GetMainForm.MDIEnabled = False
        System.Windows.Forms.Application.DoEvents()

        '----------------------------------------------------------------
        ret = CheckSOLDEVOData(PATHNAME)
        If ret = 1 Then
            ' Version strings are compared exactly, including the trailing space ("5.0 " does not
            ' match "5.0"). For kind 1, "5.0 " through "10.0 " are rejected. Any other string,
            ' including "11.0 ", goes on to the conversion prompt.
            MECHVer = Check_MechDataVersion(PATHNAME)
            '----------------------------------------------------------------
            If (MECHVer = "5.0 ") Then
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は MECH 平成１０年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データの読み込み")
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "6.0 ") Then
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は MECH 平成１４年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データの読み込み")
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "7.0 ") Then
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は MECH 平成１８年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データの読み込み")
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "8.0 ") Then
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は MECH 平成２１年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データの読み込み")
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "9.0 ") Then
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は MECH 平成２７年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データの読み込み")
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "10.0 ") Then
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は MECH 平成３０年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データの読み込み")
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            Dim buf As SOLDEVO_BukkenKanriManage
            ' The string fields are cleared before the read, so whatever FileGet does not fill
            ' stays empty when BLD is shown in the prompt.
            buf.BLD = ""
            buf.DataFileName = ""
            '
            Dim fl As Short
            fl = FreeFile()
            ' Random access with the record length of buf reads the first record as one
            ' SOLDEVO_BukkenKanriManage, only to show the building name in the prompt. RTrim drops
            ' trailing spaces from BLD.
            FileOpen(fl, PATHNAME, OpenMode.Random, OpenAccess.Read, OpenShare.Default, Len(buf))
            FileGet(fl, buf, 1)
            FileClose(fl)
            '
            msg = "物件ﾌｧｲﾙ名 ｢" & PATHNAME & "｣ " & vbCr & "物件名 ｢" & RTrim(buf.BLD) & "｣" & vbCr _
            & "は MECH 令和３年版のデータです。" & vbCr _
            & My.Application.Info.ProductName & "用データに変換しますか。"
            res = CShort(MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question, My.Application.Info.ProductName & " 物件データの読み込み"))
            ' Answering No takes the shared exit and returns 8; Yes continues to the load below.
            If res = vbNo Then
                GoTo ErrorHandler
            End If
        ElseIf ret = 2 Then
            ' In this branch MECHVer is assigned only by GetSOLDEVOVer, called with version
            ' selector 2. The kind-2 table below rejects "4.0 " through "9.0 ", one step lower
            ' than kind 1, so the same string names different editions for the two kinds.
            Dim SOLDEVO_Ver As Short = 2
            Dim Maker As String
            Call GetSOLDEVOVer(SOLDEVO_Ver, PATHNAME, Maker, MECHVer)
            If (MECHVer = "4.0 ") Then
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は平成１０年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データの読み込み")
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "5.0 ") Then
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は平成１４年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データの読み込み")
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "6.0 ") Then
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は平成１８年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データの読み込み")
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "7.0 ") Then
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は平成２１年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データの読み込み")
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "8.0 ") Then
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は平成２７年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データの読み込み")
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "9.0 ") Then
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は平成３０年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データの読み込み")
                GoTo ErrorHandler
            End If
        ElseIf ret = -99 Then
            ' The result -99 and any other unrecognised value are handled the same way and return
            ' 8; only the dialog title differs.
            msg = My.Application.Info.ProductName & " ACEデータではありません。" & vbCr & "読み込みを中止します。" & vbCr & PATHNAME
            MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データ読み込み")
            OpenContents = 8
            GoTo ErrorHandler
        Else
            msg = My.Application.Info.ProductName & " ACEデータではありません。" & vbCr & "読み込みを中止します。" & vbCr & PATHNAME
            MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "ACE 物件データの読み込み")
            OpenContents = 8
            GoTo ErrorHandler
        End If
        '----------------------------------------------------------------
        Dim OldDATA As String = PVTtheDoc.DataFileName
        ' Snapshot of the current paths. They are restored when DeletePath or DelFileExceptCID
        ' returns 8 or more, and when ReadOldFile_ACE returns -1, so a failed open leaves the
        ' previous document's names in place.
        Dim OldPRIM As String = PVTtheDoc.PrimName
        Dim OldWORK As String = PVTtheDoc.WorkingDirectory
        PVTtheDoc.DataFileName = PATHNAME
        ' Unlike SaveContents, PrimName is not cleared first, so a path with no separator keeps
        ' the previous PrimName.
        For i As Short = Len(PVTtheDoc.DataFileName) To 1 Step -1
            If Mid(PVTtheDoc.DataFileName, i, 1) = System.IO.Path.DirectorySeparatorChar Then
                PVTtheDoc.PrimName = Mid(PVTtheDoc.DataFileName, i + 1)
                Exit For
            End If
        Next i

        '-----------------------------    2000.04.30 add
        Dim workdir As String
        workdir = GBL_Appli.GetHomePath & "Unknown"
        ' WorkingDirectory is repointed before the deletion, which is why the failure branch also
        ' restores OldWORK.
        PVTtheDoc.WorkingDirectory = workdir + "\Unknown"
        '
        rc = DeletePath(workdir)
        ' A result of 8 or more from DeletePath is treated as failure, and the old state is
        ' restored before leaving with 8.
        If rc >= 8 Then
            PVTtheDoc.DataFileName = OldDATA
            PVTtheDoc.PrimName = OldPRIM
            PVTtheDoc.WorkingDirectory = OldWORK
            GoTo ErrorHandler
        End If
        MkDir(workdir)
        SetAttr(workdir, FileAttribute.Hidden)
        GBL_WorkingDirectory = workdir + "\Unknown"

        ' Kind 1 with "11.0 ": the home "Work" directory is cleared through DelFileExceptCID, the
        ' file is copied into it in "NEW" mode, and TransferMtoA_All runs. The last six characters
        ' of both names are then replaced with ".apaca", so "X:\d\plan.abcde" becomes
        ' "X:\d\plan.apaca".
        If ((ret = 1) And (MECHVer = "11.0 ")) Then
            workdir = GBL_Appli.GetHomePath & "Work"
            '
            rc = DelFileExceptCID(workdir)
            If rc >= 8 Then
                PVTtheDoc.DataFileName = OldDATA
                PVTtheDoc.PrimName = OldPRIM
                PVTtheDoc.WorkingDirectory = OldWORK
                GoTo ErrorHandler
            End If
            SetAttr(workdir, FileAttribute.Hidden)

            '新規で試しに変換してみる  2003.06.10    !!
            Dim aaa As String
            aaa = "NEW"
            rc = CopyVer5Data_ToWork(aaa, PVTtheDoc.DataFileName, workdir)
            TransferMtoA_All() 'all
            PVTtheDoc.DataFileName = VB.Left(PVTtheDoc.DataFileName, Len(PVTtheDoc.DataFileName) - 6) + ".apaca"
            PVTtheDoc.PrimName = VB.Left(PVTtheDoc.PrimName, Len(PVTtheDoc.PrimName) - 6) + ".apaca"

            ' rc is overwritten here, so the function returns 1 for this branch whatever
            ' CopyVer5Data_ToWork reported.
            rc = 1

        ElseIf ((ret = 2) And (MECHVer = "11.0 ")) Then
            ' Kind 2 with "11.0 " copies into workdir, which at this point is still the home
            ' "Unknown" directory rather than "Work". It then sets rc to 0.
            Dim aaa As String
            aaa = "NEW"
            rc = CopyVer5Data_ToWork(aaa, PVTtheDoc.DataFileName, workdir)
            rc = 0
        End If
        '
        res = ReadOldFile_ACE() ' Also CalcAllHikiate
        ' -1 from ReadOldFile_ACE marks the document as absent and restores the old paths.
        ' DataReadMode and ModifiedFlag keep their earlier values.
        If res = -1 Then
            PVTtheDoc.HaveADataMode = False
            PVTtheDoc.DataFileName = OldDATA
            PVTtheDoc.PrimName = OldPRIM
            PVTtheDoc.WorkingDirectory = OldWORK
            rc = -1
        Else
            PVTtheDoc.HaveADataMode = True
            PVTtheDoc.DataReadMode = 1
            ' Kind-1 loads are marked modified, so Choice_Modified_beforeSave will prompt before
            ' they are discarded; kind-2 loads start unmodified.
            If ret = 1 Then
                PVTtheDoc.ModifiedFlag = True
            Else
                PVTtheDoc.ModifiedFlag = False
            End If
        End If
        OpenContents = rc
        '
ErrorHandler:
        ' This block is shared by the success path, which falls through after setting the result,
        ' and by every rejection. It releases the status object and re-enables the main form.
        termFormObject(GBL_Appli.GetMainForm)
        GBL_Appli.GetMainForm.MDIEnabled = True
        GBLDebugTrace.ZZExit(loc)
        Exit Function
ErrorTrap:
        ' FileClose with no arguments closes every file opened with FileOpen, including the record
        ' read if it failed partway. Runtime errors 52, 53, 75 and 76 get the not-found message;
        ' any other error gets the drive-prefixed message, and the error is then raised again.
        FileClose()
        termFormObject(GBL_Appli.GetMainForm)
        GBL_Appli.GetMainForm.MDIEnabled = True
        If Err.Number >= 0 Then
            Select Case Err.Number
            Case 75, 76, 53, 52
                msg = "物件データがみつかりません。" & vbCr & "（" & PATHNAME & "）"
            Case Is >= 0
                msg = StrConv(VB.Left(PATHNAME, 1), VbStrConv.Wide) & "ドライブは、" & Err.Description
            End Select
            Err.Raise(Err.Number, "OpenContents", msg, Err.HelpFile, Err.HelpContext)
        Else
            Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)
        End If
        FileClose()
    End Function
    ''' <summary>
    ''' Closes all files opened with FileOpen. When data is present, it deletes the parent of
    ''' WorkingDirectory by removing "Unknown" and one separator, so "X:\App\Unknown\Unknown" gives
    ''' "X:\App\Unknown". The document fields themselves are left unchanged.
    ''' </summary>
    Public Function CloseContents() As Short
        Dim loc As String = "CloseContents"
        GBLDebugTrace.ZZEnt(loc)

        FileClose()

        If True = PVTtheDoc.HaveADataMode Then
            Dim WorkingDirectory, fromFILE As String
            WorkingDirectory = PVTtheDoc.WorkingDirectory
            fromFILE = VB.Left(WorkingDirectory, Len(WorkingDirectory) - Len("Unknown") - 1)
            DeletePath(fromFILE)
        End If

        GBLDebugTrace.ZZExit(loc)
    End Function

    ''' <summary>
    ''' True from construction and after NewContents or ReOpenContents, until a successful save or
    ''' open sets DataReadMode to 1.
    ''' </summary>
    Public Function IsNewData() As Boolean
        Dim loc As String = "IsNewData"
        GBLDebugTrace.ZZEnt(loc)
        If PVTtheDoc.DataReadMode = 0 Then
            IsNewData = True
        Else
            IsNewData = False
        End If
        GBLDebugTrace.ZZExit(loc)
    End Function

    ''' <summary>
    ''' Points the paths at the "Unknown" scratch directory like NewContents, but does not delete it
    ''' or call NewFile_ACE, so ReadOldFile_ACE loads whatever is already there. On success the
    ''' result is treated as new but modified, which makes a later close prompt for a save. On -1
    ''' only HaveADataMode is cleared.
    ''' </summary>
    Public Function ReOpenContents() As Short
        Dim loc As String = "ReOpenContents"
        GBLDebugTrace.ZZEnt(loc)
        PVTtheDoc.PrimName = "Unknown"
        PVTtheDoc.WorkingDirectory = GBL_Appli.GetHomePath & "Unknown" & "\" & "Unknown"
        PVTtheDoc.DataFileName = ""
        GBL_WorkingDirectory = PVTtheDoc.WorkingDirectory
        Dim ret As Short
        ret = ReadOldFile_ACE() ' Also CalcAllHikiate
        If ret = -1 Then
            PVTtheDoc.HaveADataMode = False
        Else
            PVTtheDoc.HaveADataMode = True
            PVTtheDoc.DataReadMode = 0
            PVTtheDoc.ModifiedFlag = True
        End If
        GBLDebugTrace.ZZExit(loc)
    End Function

    ''' <summary>
    ''' Adds rooms from a kind-1, "11.0 " file into the current document without changing its
    ''' working directory. It copies the file in "ADD" mode into the home "Work" directory, lets the
    ''' user choose rooms in frmUMASelRoom, and runs TransferMtoA_Room if the user confirms. It
    ''' returns 0 only when the user confirms and the transfer returns 0; otherwise it returns 1.
    ''' </summary>
    Public Function OpenContentsMech(ByRef PATHNAME As String) As Short
        On Error GoTo ErrorTrap
        Dim loc As String = "OpenContentsMech"
        GBLDebugTrace.ZZEnt(loc)
        '
        Dim ret As Short
        Dim buf As SOLDEVO_BukkenKanriManage
        ' Every exit except a confirmed, successful transfer leaves this 1.
        OpenContentsMech = 1
        setFormObject(GBL_Appli.GetMainForm, "MECH 室データ読み込み")
        GBL_Appli.GetMainForm.picStatus.Refresh()
        GBL_Appli.GetMainForm.MDIEnabled = False
        System.Windows.Forms.Application.DoEvents()

        ret = CheckSOLDEVOData(PATHNAME)
        ' Only kind 1 is accepted here, and within it only "11.0 ". The rejected and unlisted
        ' strings both end at ErrorHandler with a message.
        If ret = 1 Then 'SOLDEVO_VER5
            Dim MECHVer As String
            MECHVer = Check_MechDataVersion(PATHNAME)
            '----------------------------------------------------------------
            If (MECHVer = "5.0 ") Then
                Dim msg As String
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は平成１０年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "6.0 ") Then
                Dim msg As String
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は平成１４年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "7.0 ") Then
                Dim msg As String
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は平成１８年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "8.0 ") Then
                Dim msg As String
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は平成２１年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "9.0 ") Then
                Dim msg As String
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は平成２７年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If (MECHVer = "10.0 ") Then
                Dim msg As String
                msg = "｢" & PATHNAME & "｣ " & vbCr _
                & "は平成３０年版の物件データです。" & vbCr _
                & vbCr _
                & "令和３年版では読み込めません。"
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            If MECHVer = "11.0 " Then
                'これでOK
            Else
                Dim msg As String
                msg = My.Application.Info.ProductName & " MECHデータではありません。" & vbCr & "読み込みを中止します。" & vbCr & PATHNAME
                MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
                GoTo ErrorHandler
            End If
            '----------------------------------------------------------------
            buf.BLD = ""
            buf.DataFileName = ""
            '
            Dim fl As Short
            fl = FreeFile()
            ' Reads the first record only to obtain the building name, which SetBukkenData later
            ' passes to the room selection form.
            FileOpen(fl, PATHNAME, OpenMode.Random, OpenAccess.Read, OpenShare.Default, Len(buf))
            FileGet(fl, buf, 1)
            FileClose(fl)
        ElseIf ret = -99 Then
            Dim msg As String
            msg = My.Application.Info.ProductName & " MECHデータではありません。" & vbCr & "読み込みを中止します。" & vbCr & PATHNAME
            MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
            GoTo ErrorHandler
        Else
            Dim msg As String
            msg = "｢" & PATHNAME & "｣ " & vbCr _
            + "はMECHデータではありません。" & vbCr & "読み込みを中止します。"
            MsgBox(msg, MsgBoxStyle.ApplicationModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
            GoTo ErrorHandler
        End If
        ' OldDATA stays Nothing until it is assigned below. ErrorHandler and ErrorTrap test for
        ' that, so they restore the names only when a snapshot was actually taken.
        Dim OldDATA As String
        Dim OldPRIM As String
        OldDATA = PVTtheDoc.DataFileName
        OldPRIM = PVTtheDoc.PrimName
        PVTtheDoc.DataFileName = PATHNAME
        For i As Short = Len(PVTtheDoc.DataFileName) To 1 Step -1
            If Mid(PVTtheDoc.DataFileName, i, 1) = System.IO.Path.DirectorySeparatorChar Then
                PVTtheDoc.PrimName = Mid(PVTtheDoc.DataFileName, i + 1)
                Exit For
            End If
        Next i

        Dim workdir As String = ""
        workdir = GBL_Appli.GetHomePath & "Work"
        '
        ret = DelFileExceptCID(workdir) '2003.03.08
        If ret >= 8 Then
            GoTo ErrorHandler
        End If
        SetAttr(workdir, FileAttribute.Hidden)

        Dim aaa As String
        aaa = "ADD"
        ret = CopyVer5Data_ToWork(aaa, PVTtheDoc.DataFileName, workdir)

        ' The UI is re-enabled before the modal dialog opens; ErrorHandler repeats this harmlessly
        ' afterwards.
        termFormObject(GBL_Appli.GetMainForm)
        GBL_Appli.GetMainForm.MDIEnabled = True
        '----------------------------------------
        frmUMASelRoom.FormLoad()
        frmUMASelRoom.Hide()
        frmUMASelRoom.SetBukkenData(PVTtheDoc.PrimName, buf.BLD)
        frmUMASelRoom.ShowDialog()

        Dim iResult As Short
        Dim bDo As Boolean
        ' Only the bDo flag from GetArg decides whether the selected rooms are transferred.
        frmUMASelRoom.GetArg(iResult, bDo)
        If bDo = True Then

            ' Both flags are set before the transfer, so they stay set even when TransferMtoA_Room
            ' returns nonzero.
            PVTtheDoc.HaveADataMode = True
            PVTtheDoc.ModifiedFlag = True
            ret = TransferMtoA_Room()
            If ret = 0 Then
                OpenContentsMech = 0
            End If


        End If
        frmUMASelRoom.Close()
        frmUMASelRoom.Dispose()
        ' Puts the host document's names back after the dialog; ErrorHandler, which follows
        ' directly, restores them again.
        PVTtheDoc.DataFileName = OldDATA
        PVTtheDoc.PrimName = OldPRIM
        '-----------------------------------------------

ErrorHandler:
        If OldDATA IsNot Nothing Then
            PVTtheDoc.DataFileName = OldDATA
            PVTtheDoc.PrimName = OldPRIM
        End If
        termFormObject(GBL_Appli.GetMainForm)
        GBL_Appli.GetMainForm.MDIEnabled = True


        ' Every path through ErrorHandler clears "Work" again, including rejections made before
        ' anything was copied. A result of 8 or more returns straight away.
        workdir = GBL_Appli.GetHomePath & "Work"
        '
        ret = DelFileExceptCID(workdir) '2003.03.08
        If ret >= 8 Then
            GBLDebugTrace.ZZExit(loc)
            Exit Function
        End If

        GBL_Appli.GetMainForm.MDIEnabled = True


        GBLDebugTrace.ZZExit(loc)
        Exit Function
ErrorTrap:
        ' Unlike ErrorHandler, this path does not clear the "Work" directory before raising the
        ' error again with "OpenContentsMech" as its source.
        FileClose()
        If OldDATA IsNot Nothing Then
            PVTtheDoc.DataFileName = OldDATA
            PVTtheDoc.PrimName = OldPRIM
        End If
        termFormObject(GBL_Appli.GetMainForm)
        GBL_Appli.GetMainForm.MDIEnabled = True
        If Err.Number >= 0 Then
            Dim msg As String
            Select Case Err.Number
            Case 75, 76, 53, 52
                msg = "物件データがみつかりません。" & vbCr & "（" & PATHNAME & "）"
            Case Is >= 0
                msg = StrConv(VB.Left(PATHNAME, 1), VbStrConv.Wide) & "ドライブは、" & Err.Description
            End Select
            Err.Raise(Err.Number, "OpenContentsMech", msg, Err.HelpFile, Err.HelpContext)
        Else
            Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)
        End If
    End Function
End Class
