' Gives read access by area number to the system OUTDOOR.DAT master, a random-access file of
' typMech1.OUTDOOR records. The three routines share PVTFileNumber and must be called in order:
' ODOOROPEN, then any number of ODOORGET calls, then ODOORCLOSE.
Option Strict Off
Option Explicit On

Module FILODOR

    '----------------------------------------------------------------------------
    ' グローバル変数宣言
    '----------------------------------------------------------------------------

    Private PVTFileNumber As Integer

    '----------------------------------------------------------------------------
    ' プロシージャ関連
    '----------------------------------------------------------------------------
    Public Sub ODOORCLOSE()
        '外部ドア廻りファイル クローズ
        '      ** メ イ ン 処 理 **
        On Error GoTo ErrorHandle

        GBLDebugTrace.ZZEnt("ODOORCLOSE")
        'ドアファイルクローズ
        FileClose(PVTFileNumber)

        GBLDebugTrace.ZZExit("ODOORCLOSE")
        Exit Sub

ErrorHandle:
        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)
        Exit Sub

    End Sub

    Public Function ODOORGET(ByRef AreaNo As Short, ByRef OutDoorData As typMech1.OUTDOOR) As Short
        '外部ドア/排気口マスター情報 読み込み
        ' *  返 送 値  *
        '戻り値   0    : 正常

        ' * メ イ ン 処 理 *
        On Error GoTo ErrorHandle

        GBLDebugTrace.ZZEnt("ODOORGET")
        ' Returns 0 whenever it returns normally; read failures come back as re-raised errors.
        ODOORGET = 0
        OutDoorData.NDIR = ""

        ' Records start at 1, so area 0 is record 1 and area n is record n + 1.
        FileGet(PVTFileNumber, OutDoorData, AreaNo + 1)         'レコード取り出し

        '後始末
EndSub:

        GBLDebugTrace.ZZExit("ODOORGET")
        Exit Function

ErrorHandle:
        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)                             'ｴﾗｰの再発生

        Exit Function

    End Function


    Public Sub ODOOROPEN()
        '外部ドア廻りファイル オープン
        '         ** 変  数 宣 言 **
        Dim TmpODOOR As typMech1.OUTDOOR

        ' * メ イ ン 処 理 *
        On Error GoTo ErrorHandle

        ' The structure is initialized before Len so the record length passed to the open is
        ' measured on a set-up OUTDOOR record.
        GBLDebugTrace.ZZEnt("ODOOROPEN")

        ' *  外部ドア構造体をクリアする  *
        TmpODOOR.Initialize()

        ' * ファイルオープン *
        PVTFileNumber = FILOPEN.FileOpenMan(gblAce.GBL_SYSD & "OUTDOOR.DAT", "RAND_R", Len(TmpODOOR))

        GBLDebugTrace.ZZExit("ODOOROPEN")
        Exit Sub

ErrorHandle:
        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)

    End Sub

End Module
