' Keeps a one-line text work file named by the working directory plus ".VSL": WriteVSL opens it in
' Output mode and writes a single line, and ReadVSL opens it in Input mode and returns its first
' line. Both return 0 on success or -1 when the open fails, skipping the read or write but still
' passing through the close, and raise any runtime error again with a message from
' FileErrorMessage.
Option Strict Off
Option Explicit On
Module FILVSL
    Public Function ReadVSL(ByRef recd As String) As Short
        '   機能          :Vicdbのセレクト一覧ファイルから1レコードを読み込む関数
        '
        '   返り値        :0         正常終了
        '                 0以外      エラー
        '
        '   機能説明      :1レコードを読み込む関数
        '
        '   備考          :

        Dim wFileNO As Short
        Dim wRtnCode As Short
        '*******************************************************************************
        wRtnCode = 0
        On Error GoTo READVSL_ERR

        ReadVSL = 0
        AppMain.GBLDebugTrace.ZZEnt("ReadVSL")

        '   ファイルオープン
        wFileNO = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".VSL", "Input", 0)

        If wFileNO < 0 Then
            wRtnCode = -1
            GoTo READVSL_NXT
        End If

        ' Only the first line is read, and an empty file makes LineInput raise an error that the
        ' handler raises again; recd is left unchanged when the open fails.
        recd = LineInput(wFileNO)

READVSL_NXT:
        '   ファイルクローズ
        If wFileNO > 0 Then FileClose(wFileNO)
        '*******************************************************************************
        ReadVSL = wRtnCode

        AppMain.GBLDebugTrace.ZZExit("ReadVSL " & wRtnCode)

        Exit Function

READVSL_ERR:
        ' -2 is set here, but Err.Raise passes the error to the caller as an exception, so this
        ' value is never returned.
        wRtnCode = -2

        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル VSL")
        If wFileNO > 0 Then FileClose(wFileNO)
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    Public Function WriteVSL(ByRef astr As String, ByRef RecNo As Short) As Short

        '   機能          :Vicdbのセレクト一覧ファイルに1レコード書き込む関数
        '
        '   返り値        :0         正常終了
        '                 0以外      エラー
        '
        '   機能説明      :1レコードを書き込む関数
        '
        '   備考          :

        Dim wFileNO As Short
        Dim wRtnCode As Short
        '*******************************************************************************
        wRtnCode = 0
        On Error GoTo WRTVSL_ERR

        WriteVSL = 0
        AppMain.GBLDebugTrace.ZZEnt("WriteVSL")

        '   ファイルオープン
        wFileNO = FileOpenMan(gblAce.GBL_WorkingDirectory & ".VSL", "Output", 0)

        If wFileNO < 0 Then
            wRtnCode = -1
            GoTo WRTVSL_NXT
        End If

        ' RecNo is appended with no separator: astr "SEL" and RecNo 12 give the line "SEL12",
        ' which ReadVSL returns whole, number included.
        PrintLine(wFileNO, astr & CStr(RecNo))

WRTVSL_NXT:
        '   ファイルクローズ
        If wFileNO > 0 Then FileClose(wFileNO)
        '*******************************************************************************
        WriteVSL = wRtnCode

        AppMain.GBLDebugTrace.ZZExit("WriteVSL " & wRtnCode)

        Exit Function

WRTVSL_ERR:
        wRtnCode = -2

        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル VSL")
        If wFileNO > 0 Then FileClose(wFileNO)
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

End Module
