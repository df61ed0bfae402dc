Option Strict Off
Option Explicit On

Module FILROM

    ''' <summary>
    ''' Writes one room record at position RecNo in the working .ROM file. Other records are left
    ''' untouched.
    ''' </summary>
    Public Function PutROM(ByRef RecNo As Short, ByRef RoomRec As typAcr.RoomConditionRec) As Short

        '作業ファイルROMへの書き込み
        '引数     　: RecNo       = 処理ルームレコード番号
        '           : RoomRec     = RoomRec

        '   戻り値  ：  0       :   正常終了
        '              -1       :   ファイル使用中
        '              -2       :   その他のエラー
        ' * 変  数 宣 言 *
        Dim Filno As Short            'ファイル番号
        Dim Ans As Short           '返送値

        ' * イ ニ シ ャ ラ イ ズ *
        Ans = 0
        ' * メ イ ン 処 理 *
        On Error GoTo ErrorHandle

        GBLDebugTrace.ZZEnt("PutROM")

        'ワーキングファイルのオープン
        Filno = FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_W", typAcr.RoomConditionRecLength)
        ' If the file is busy, this returns -1 without writing.
        If Filno < 0 Then
            Ans = -1
            GoTo EndSub
        End If

        RoomRec.setDataForFilePut()
        FilePut(Filno, RoomRec, RecNo)

        '=========================================================
EndSub:
        ' * エ ン ド 処 理 *
        '作業用ファイルをクローズ
        If Filno > 0 Then
            FileClose(Filno)              'ファイルクローズ
        End If

        PutROM = Ans

        GBLDebugTrace.ZZExit("PutROM " & CStr(Ans))
        Exit Function

ErrorHandle:
        Ans = -2
        ' Because the error is raised again, callers get an exception rather than -2.
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ROM")
        ' * エラーの場合の後始末
        If Filno > 0 Then
            FileClose(Filno)              'ファイルクローズ
        End If
        Err.Raise(Err.Number, Err.Source, Err.Description)                             'ｴﾗｰの再発生

        Exit Function

    End Function

End Module
