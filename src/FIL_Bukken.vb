Option Strict Off
Option Explicit On

''' <summary>
''' Holds the ACE project data (Ace_BukkenInformRec) as record 1 of the document's working .BKN file.
''' </summary>
Module FIL_Bukken

    '----------------------------------------------------------------------------
    ' プロシージャ関連
    '----------------------------------------------------------------------------

    Public Function GetBukkenData(ByRef fname As String, ByRef Bukken As typAce.Ace_BukkenInformRec) As Short
        '   機能          :物件情報ファイル(.BKN)から物件情報を読み込む
        '   引数          :fname   I   物件情報ファイル名（フルパス）
        '                  Bukken  O   物件情報
        '   戻値          :0         正常終了
        '                  -1        ファイルがない（Bukken は変更しない）

        Dim wFileNO As Short
        Dim wRtnCode As Short

        wRtnCode = 0
        On Error GoTo GETBKN_ERR

        GBLDebugTrace.ZZEnt("GetBukkenData")

        If ExistFile(fname, vbArchive) = False Then
            wRtnCode = -1
            GoTo GETBKN_NXT
        End If

        '   ファイルオープン
        wFileNO = FILOPEN.FileOpenMan(fname, "RAND_R", Len(Bukken))
        Bukken.GAS = ""
        Bukken.CMultiNum = ""
        FileGet(wFileNO, Bukken, 1)         'レコード取り出し

GETBKN_NXT:
        '   ファイルクローズ
        If wFileNO > 0 Then FileClose(wFileNO)
        GetBukkenData = wRtnCode

        GBLDebugTrace.ZZExit("GetBukkenData " & wRtnCode)
        Exit Function

GETBKN_ERR:
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル BKN")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    Public Function PutBukkenData(ByRef fname As String, ByRef Bukken As typAce.Ace_BukkenInformRec) As Short
        '   機能          :物件情報を物件情報ファイル(.BKN)に書き込む
        '   引数          :fname   I   物件情報ファイル名（フルパス）
        '                  Bukken  I   物件情報
        '   戻値          :0         正常終了

        Dim wFileNO As Short

        On Error GoTo PUTBKN_ERR

        GBLDebugTrace.ZZEnt("PutBukkenData")

        '   ファイルオープン
        wFileNO = FILOPEN.FileOpenMan(fname, "RAND_RW", Len(Bukken))
        Bukken.setDataForFilePut()
        FilePut(wFileNO, Bukken, 1)         'レコード書き込み
        FileClose(wFileNO)
        PutBukkenData = 0

        GBLDebugTrace.ZZExit("PutBukkenData")
        Exit Function

PUTBKN_ERR:
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル BKN")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

End Module
