' Reads and writes Gbl_OND.Gbl_Mech_PlanCondMan as record 1 of the active document's .OND working
' file, opened in random mode with that structure's length. Each routine opens, transfers and
' closes the file within one call, so no file stays open between calls.
Option Strict Off
Option Explicit On

Module FILOND

    '----------------------------------------------------------------------------
    ' グローバル変数宣言
    '----------------------------------------------------------------------------

    Private PVTFileNumber As Integer


    '----------------------------------------------------------------------------
    ' プロシージャ関連
    '----------------------------------------------------------------------------

    Public Sub ONDGET()
        ' *** 概     要 ***
        'マスタファイル（PACMファイルより）読み込み
        '      ** 変  数 宣 言 **
        Dim APACM As Document       'アクティブ物件
        Dim BW As String

        ' * メ イ ン 処 理 *
        On Error GoTo ErrorHandle

        GBLDebugTrace.ZZEnt("ONDGET")

        APACM = GBL_Appli.GetActiveDocument
        ' The path is the working directory value with .OND appended directly.
        BW = APACM.GetWorkingDirectory & ".OND"

        PVTFileNumber = FreeFile()
        FileOpen(PVTFileNumber, BW, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(Gbl_OND.Gbl_Mech_PlanCondMan))
        FileGet(PVTFileNumber, Gbl_OND.Gbl_Mech_PlanCondMan, 1)         'レコード取り出し
        FileClose(PVTFileNumber)
        ' Resetting to 0 after the close tells the error handler there is no open file left to
        ' close.
        PVTFileNumber = 0

        GBLDebugTrace.ZZExit("ONDGET")
        Exit Sub

ErrorHandle:
        ' Closes only while a file number is held, clears it, then re-raises the error with all
        ' its original details.
        If PVTFileNumber <> 0 Then FileClose(PVTFileNumber)
        PVTFileNumber = 0
        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)
        Exit Sub

    End Sub

    Public Sub ONDPUT()
        ' *** 概     要 ***
        'マスタファイル（PacmファイルからONDへ）書き込み

        '      ** 変  数 宣 言 **
        Dim APACM As Document       'アクティブ物件
        Dim BW As String

        ' * メ イ ン 処 理 *
        On Error GoTo ErrorHandle

        GBLDebugTrace.ZZEnt("ONDOUT")

        APACM = GBL_Appli.GetActiveDocument
        BW = APACM.GetWorkingDirectory & ".OND"

        PVTFileNumber = FreeFile()
        FileOpen(PVTFileNumber, BW, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(Gbl_OND.Gbl_Mech_PlanCondMan))
        ' The structure is prepared with setDataForFilePut before it is written; ONDGET reads the
        ' same record 1 back.
        Gbl_OND.Gbl_Mech_PlanCondMan.setDataForFilePut()
        FilePut(PVTFileNumber, Gbl_OND.Gbl_Mech_PlanCondMan, 1)         'レコード書き込み
        FileClose(PVTFileNumber)
        PVTFileNumber = 0

        GBLDebugTrace.ZZExit("ONDPUT")
        Exit Sub

ErrorHandle:
        If PVTFileNumber <> 0 Then FileClose(PVTFileNumber)
        PVTFileNumber = 0
        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)
        Exit Sub

    End Sub
End Module
