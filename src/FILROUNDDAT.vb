Option Strict Off
Option Explicit On

''' <summary>
''' Reads and writes the three customization records of ROUND.DAT in the GBL_SYSB folder. Element 0
''' of typRound.GBL_RoundMan is used here only to size the record.
''' </summary>
Module FILROUNDDAT

    '現行フォルダにコピーするためのGET
    Public Sub GetRoundDAT()

        'カスタマイズ設定情報得る
        '
        '** 返 送 値  ** 0    : 正常
        '                 -1   : ビジー
        '                 -2   : エラー

        ' * 変  数 宣 言 *

        Dim Ans As Short     '返送値
        Dim LoopCount As Short  'ループｶｳﾝﾀ
        Dim Filno As Short   'ファイル番号

        ' * イ ニ シ ャ ラ イ ズ *

        ' * メ イ ン 処 理 *
        On Error GoTo ErrorHandle

        GBLDebugTrace.ZZEnt("GetRoundDAT")


        'Customize Files
        Filno = FileOpenMan(gblAce.GBL_SYSB & "ROUND.DAT", "RAND_R", Len(typRound.GBL_RoundMan(0)))
        ' A negative file number means the file could not be opened, so nothing is read. Ans is
        ' used only in the exit trace; the caller receives no status.
        If Filno < 0 Then
            Ans = -1
            GoTo EndSub
        End If

        'ファイル読み込み
        For LoopCount = 1 To 3
            ' Records 1 to 3 go into elements 1 to 3 of the same index.
            FileGet(Filno, typRound.GBL_RoundMan(LoopCount), LoopCount)
        Next LoopCount

        '後始末
EndSub:
        If Filno > 0 Then
            FileClose(Filno)
        End If

        GBLDebugTrace.ZZExit("GetRoundDAT " & CStr(Ans))
        Exit Sub

ErrorHandle:
        Ans = -2
        ' The message is replaced with a readable one naming the file. The error is raised again
        ' with the same number, so callers still see the original code.
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル ROUND.DAT")
        If Filno > 0 Then
            FileClose(Filno)
        End If

        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Sub

    End Sub


    Public Sub PutRoundDAT()

        'カスタマイズ設定情報を置く
        '
        '返 送 値   0    : 正常
        '          -1    : ビジー
        '          -2    : エラー

        ' * 変  数 宣 言 *

        Dim Ans As Short     '返送値
        Dim LoopCount As Short  'ループｶｳﾝﾀ
        Dim Filno As Short   'ファイル番号

        ' * イ ニ シ ャ ラ イ ズ *

        ' * メ イ ン 処 理 *
        On Error GoTo ErrorHandle

        GBLDebugTrace.ZZEnt("PutRoundDAT")

        'Customize Files
        Filno = FileOpenMan(gblAce.GBL_SYSB & "ROUND.DAT", "RAND_W", Len(typRound.GBL_RoundMan(0)))
        If Filno < 0 Then
            Ans = -1
            GoTo EndSub
        End If

        'ファイル書き込み
        For LoopCount = 1 To 3
            ' Writes back the same three slots in the same record order as GetRoundDAT.
            FilePut(Filno, typRound.GBL_RoundMan(LoopCount), LoopCount)
        Next LoopCount

        '後始末
EndSub:
        If Filno > 0 Then
            FileClose(Filno)
        End If

        GBLDebugTrace.ZZExit("PutRoundDAT " & CStr(Ans))
        Exit Sub

ErrorHandle:
        Ans = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル ROUND.DAT")
        If Filno > 0 Then
            FileClose(Filno)
        End If

        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Sub

    End Sub

End Module
