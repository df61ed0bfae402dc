' Moves typAcf.FCUConditionRec records between caller arrays and the random-access .FCC working
' file. FCURead gets record numbers and houi values from SelRoomSub.FCURecGet, then loads each
' entry from the record whose houi matches. FCUWrite writes entries back to the given record
' numbers and marks unused ones as deleted with DiscrimNo -1. Both index the arrays from 1, take
' their loop bound from UBound(RecNo), and open and close the file within one call.
Option Strict Off
Option Explicit On

Module FILFCU

    Public Function FCURead(ByRef FCUDATA() As typAcf.FCUConditionRec, ByRef RecNo() As Short, ByRef houi() As Short) As Short

        '作業用ファイル(FCC)から読み込み
        '
        '返送値   0    : 正常(ファイルオープン済み)
        '        -1    : ビジー
        '        -2    : エラーコード(その他)
        ' * 変  数 宣 言 *
        Dim Filno As Short            'ファイル番号
        Dim Ans As Short           '返送値
        Dim BW As Short
        Dim FcuCount, LpCnt1, LpCnt2, LpCnt3 As Short

        Ans = 0
        ' * メ イ ン 処 理 *
        On Error GoTo ErrorHandle

        GBLDebugTrace.ZZEnt("FCURead")

        'レコード数格納
        FcuCount = SelRoomSub.FCURecGet(FCUDATA(1).DiscrimNo, FCUDATA(1).RoomRecNo, RecNo, houi)
        If FcuCount < 0 Then
            Ans = FcuCount
            GoTo EndSub
        End If

        '作業用ファイル(FCC)をオープン
        Filno = FileOpenMan(gblAce.GBL_WorkingDirectory & ".FCC", "RAND_RW", Len(FCUDATA(1)))
        If Filno < 0 Then
            Ans = -1
            GoTo EndSub
        End If

        ' Example: with houi 3, 5, -1 and RecNo 12, 7, an entry whose houi is 5 reads record 7,
        ' while one whose houi is 4 reaches the -1 and is left as it was. A match whose RecNo is
        ' -1 does not stop the scan.
        For LpCnt1 = 1 To UBound(RecNo)

            For LpCnt2 = 1 To UBound(RecNo)

                If houi(LpCnt2) <> -1 Then

                    If FCUDATA(LpCnt1).houi = houi(LpCnt2) Then

                        If RecNo(LpCnt2) <> -1 Then

                            '存在する場合のみデータを取得する
                            FileGet(Filno, FCUDATA(LpCnt1), RecNo(LpCnt2))
                            Exit For

                        End If

                    End If
                Else
                    Exit For
                End If

            Next LpCnt2

        Next LpCnt1

        '=========================================================
EndSub:
        ' * エ ン ド 処 理 *
        '
        '後始末
        If Filno > 0 Then
            FileClose(Filno)              'ファイルクローズ
        End If

        FCURead = Ans

        GBLDebugTrace.ZZExit("FCURead " & CStr(Ans))
        Exit Function

ErrorHandle:

        Ans = -2
        ' The error is raised again with a message naming the FCC file, so callers get an
        ' exception rather than -2.
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル FCC")
        ' * エラーの場合の後始末
        If Filno > 0 Then
            FileClose(Filno)              'ファイルクローズ
        End If
        Err.Raise(Err.Number, Err.Source, Err.Description)                             'ｴﾗｰの再発生

        Exit Function

    End Function

    Public Function FCUWrite(ByRef FCUDATA() As typAcf.FCUConditionRec, ByRef RecNo() As Short) As Short

        '作業ファイルFCCへの書き込み
        '   戻り値  ：  0       :   正常終了
        '              -1       :   ファイル使用中
        '              -2       :   その他のエラー
        ' * 変  数 宣 言 *
        Dim Filno As Short            'ファイル番号
        Dim Ans As Short           '返送値

        Dim drows, count, lp1, lp2 As Short

        ' * メ イ ン 処 理 *
        On Error GoTo ErrorHandle

        GBLDebugTrace.ZZEnt("FCUWrite")

        'ワーキングファイルに書込み
        Filno = FileOpenMan(gblAce.GBL_WorkingDirectory & ".FCC", "RAND_RW", Len(FCUDATA(1)))
        If Filno < 0 Then
            Ans = -1
            GoTo EndSub
        End If

        drows = UBound(RecNo)

        '     lp1:FCUDATA配列番号 、count:Recno配列番号
        '                     Recno:派生元ファイルのレコード番号，FCUDATA:fccの全フィールド
        count = 1
        ' count advances only after a write. Example: with entry houi 5, -1, 7 and RecNo 10, 11,
        ' 12, entry 1 goes to record 10, entry 2 is skipped and entry 3 goes to record 11; the
        ' used slots become -1, leaving 12 for the loop below.
        For lp1 = 1 To drows

            If FCUDATA(lp1).houi <> -1 Then

                If RecNo(count) <> -1 Then

                    FCUDATA(lp1).setDataForFilePut()
                    FilePut(Filno, FCUDATA(lp1), RecNo(count))

                    RecNo(count) = -1 'SOL-0195 削除けたについて
                    count = count + 1
                End If

            End If

        Next lp1

        lp2 = LOF(Filno) / Len(FCUDATA(1))       'レコード数

        '削除した分のレコードをNULLに
        For lp1 = 1 To drows
            ' Slots not used above that fall within the file's record count (LOF divided by the
            ' record length) are overwritten with the entry at the same index and DiscrimNo -1,
            ' which also changes the caller's array.
            If RecNo(lp1) <> -1 And RecNo(lp1) <= lp2 Then

                FCUDATA(lp1).DiscrimNo = -1
                FCUDATA(lp1).setDataForFilePut()
                FilePut(Filno, FCUDATA(lp1), CInt(RecNo(lp1)))

            End If
        Next lp1

EndSub:
        ' * エ ン ド 処 理 *
        '作業用ファイルをクローズ
        If Filno > 0 Then
            FileClose(Filno)              'ファイルクローズ
        End If

        FCUWrite = Ans

        GBLDebugTrace.ZZExit("FCUWrite " & CStr(Ans))
        Exit Function

ErrorHandle:
        Ans = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル FCC")
        ' * エラーの場合の後始末
        If Filno > 0 Then
            FileClose(Filno)              'ファイルクローズ
        End If
        Err.Raise(Err.Number, Err.Source, Err.Description)                             'ｴﾗｰの再発生

        Exit Function

    End Function

End Module
