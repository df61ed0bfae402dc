' Loads and saves two single-record files next to the active document's working path, each as
' record 1 in random mode with the length of its global structure. JNLGET reads .IPC and then
' .DRAT. JNLPUT stamps kind, version and data file name into the SOLDEVO record, then writes both
' files in the same order. The shared PVTFileNumber lets each error handler close the file last
' opened before it re-raises the error with its original details.
Option Strict Off
Option Explicit On

''' <summary>
''' Handles two single-record working files of the active document: .IPC holds Gbl_SOLDEVO_Bukken and
''' .DRAT holds Gbl_Mech_Bukken.
''' </summary>
Module FILJNL

    '----------------------------------------------------------------------------
    ' グローバル変数宣言
    '----------------------------------------------------------------------------

    Private PVTFileNumber As Integer


    '----------------------------------------------------------------------------
    ' プロシージャ関連
    '----------------------------------------------------------------------------
    '----------------------------------------------------------------------------
    Public Function JNLGET() As Short
        ' *** 概     要 ***
        'マスタファイル（PACMファイルより）読み込み
        '      ** 変  数 宣 言 **
        Dim APACM As Document       'アクティブ物件
        Dim BW As String
        ' * メ イ ン 処 理 *
        On Error GoTo ErrorHandle
        ' Zero lets the error handler skip closing when the failure happens before the first
        ' FreeFile.
        PVTFileNumber = 0

        GBLDebugTrace.ZZEnt("JNLGET")

        ' Returns 0 on success; every failure is raised as an error rather than returned.
        JNLGET = 0
        APACM = GBL_Appli.GetActiveDocument

        BW = APACM.GetWorkingDirectory & ".IPC"

        PVTFileNumber = FreeFile()
        FileOpen(PVTFileNumber, BW, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(Gbl_DRATELIN.Gbl_SOLDEVO_Bukken))
        Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD = ""
        Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.DataFileName = ""
        FileGet(PVTFileNumber, Gbl_DRATELIN.Gbl_SOLDEVO_Bukken, 1)         'レコード取り出し
        FileClose(PVTFileNumber)

        ' The .IPC read completes before .DRAT is opened, so an error there leaves the DRATELIN data
        ' unread.
        BW = APACM.GetWorkingDirectory & ".DRAT"

        PVTFileNumber = FreeFile()
        FileOpen(PVTFileNumber, BW, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(Gbl_DRATELIN.Gbl_Mech_Bukken))
        Gbl_DRATELIN.Gbl_Mech_Bukken.ADDRESS = ""
        Gbl_DRATELIN.Gbl_Mech_Bukken.USE = ""
        Gbl_DRATELIN.Gbl_Mech_Bukken.KOUZOU = ""
        Gbl_DRATELIN.Gbl_Mech_Bukken.NDIR = ""
        Gbl_DRATELIN.Gbl_Mech_Bukken.CHIKU = ""
        Gbl_DRATELIN.Gbl_Mech_Bukken.CHI = ""
        FileGet(PVTFileNumber, Gbl_DRATELIN.Gbl_Mech_Bukken, 1)         'レコード取り出し
        FileClose(PVTFileNumber)

        '=========================================================
        ' * エ ン ド 処 理 *
        '
        '==========================================================

        '後始末
EndSub:

        Exit Function

ErrorHandle:
        If PVTFileNumber > 0 Then FileClose(PVTFileNumber)
        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)

        Exit Function

    End Function
    '----------------------------------------------------------------------------
    Public Function JNLPUT() As Short
        ' *** 概     要 ***
        'マスタファイル（PacmファイルからJNLへ）書き込み

        '      ** 変  数 宣 言 **
        Dim BW As String
        Dim APACM As Document       'アクティブ物件

        ' * メ イ ン 処 理 *
        On Error GoTo ErrorHandle
        PVTFileNumber = 0

        GBLDebugTrace.ZZEnt("JNLPUT")

        JNLPUT = 0
        ' Each save stamps the kind and the application's version into the record, overwriting
        ' what JNLGET read.
        Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.KindOfSOLDEVO = "ACE "
        Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.DataVersion = GBL_Appli.GetVersion
        APACM = GBL_Appli.GetActiveDocument

        ' The data file name is decided only while flag is 0; once flag is 1, it and DataFileName
        ' stay as they are. Example: a primary name ending in .apacm gives ".APACM" after
        ' UCase(Right(…, 6)), so flag becomes 1 and the name is stored, while any other name
        ' leaves flag at 0 and clears DataFileName.
        If Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.flag = 0 Then
            If UCase(Right(APACM.GetPrimName, 6)) = ".APACM" Then
                Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.flag = 1
                Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.DataFileName = APACM.GetPrimName
            Else
                Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.flag = 0
                Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.DataFileName = ""
            End If
        End If
        ' .IPC is written before .DRAT. If the first write fails, the second is never attempted.
        BW = APACM.GetWorkingDirectory & ".IPC"

        PVTFileNumber = FreeFile()
        FileOpen(PVTFileNumber, BW, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(Gbl_DRATELIN.Gbl_SOLDEVO_Bukken))
        ' Called right before FilePut on the same structure, as is done for the .DRAT record
        ' below.
        Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.setDataForFilePut()
        FilePut(PVTFileNumber, Gbl_DRATELIN.Gbl_SOLDEVO_Bukken, 1)         'レコード書き込み
        FileClose(PVTFileNumber)

        BW = APACM.GetWorkingDirectory & ".DRAT"

        PVTFileNumber = FreeFile()
        FileOpen(PVTFileNumber, BW, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(Gbl_DRATELIN.Gbl_Mech_Bukken))
        Gbl_DRATELIN.Gbl_Mech_Bukken.setDataForFilePut()
        FilePut(PVTFileNumber, Gbl_DRATELIN.Gbl_Mech_Bukken, 1)         'レコード書き込み
        FileClose(PVTFileNumber)

        '=========================================================

        GBLDebugTrace.ZZExit("JNLPUT")
        Exit Function

ErrorHandle:
        ' Closes the file last opened, then re-raises the error with its help file and context
        ' kept.
        If PVTFileNumber > 0 Then FileClose(PVTFileNumber)
        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)

        Exit Function

    End Function

End Module
