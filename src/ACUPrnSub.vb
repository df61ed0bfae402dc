' Reads fixed-length random-access work files whose names are the working-directory path plus
' ".ACU" or ".KEI", and clears a mark in a grid on a form. ReadACUKei fills the caller's array,
' counted from index 1, with the print-flagged .KEI records of selected Syukei kinds, sorted, and
' returns their count in KCNT. ReadACUDT takes an index into that array and scans the .ACU file
' for the record with the same DiscrimNo. Both functions return 0 on success and 99 on an empty
' file. On a runtime error they close the file and re-raise it to the caller.
Imports VB = Microsoft.VisualBasic

Module ACUPrnSub
    '********************************************************************************
    '*  機能      ：共通モジュールファイル
    '*              ＡＣＵファイル読込み
    '*
    '********************************************************************************
    Function ReadACUDT(ByRef ISEQ As Short, ByRef ACUDATA As typAcu.ACUInformRec, ByRef KEITO() As typAck.KeitouInformRec) As Short

        On Error GoTo ERR_RTN

        GBLDebugTrace.ZZEnt("ReadACUDT")

        Dim i As Short
        Dim KFILE As Short
        Dim LRECS As Integer

        Dim stat As Short
        Dim LCNT, i_LOF As Short
        Dim FileNameStr As String

        stat = 0
        ' The record length comes from typAcu; it is passed to the open call and also divides the
        ' file length to give the record count.
        LRECS = typAcu.ACUInformRecLength

        '-------< オープン >-------------------------------------------------------------
        FileNameStr = gblAce.GBL_WorkingDirectory & ".ACU"
        ' FileOpenMan returns a negative number on failure, and the function then returns
        ' ACE_CFILOPEN without closing anything.
        KFILE = FILOPEN.FileOpenMan(FileNameStr, "RAND_R", LRECS)
        If KFILE < 0 Then
            stat = ACE_CFILOPEN
            ReadACUDT = stat
            GoTo EXIT_PROC
        End If

        '-------< 読み長さ０又は全て使用中ならばEOF >-----------------------------------
        i_LOF = VB.FileSystem.LOF(KFILE) / LRECS
        ' A record count of zero means an empty file, so the function returns 99 and skips the
        ' read loop.
        If i_LOF = 0 Then
            stat = 99
            ReadACUDT = stat
            GoTo CLOSE_PROC
        End If
        '-------< 読み >-----------------------------------------------------------------
        LCNT = 0
        ' The scan is linear and the first matching DiscrimNo wins. If nothing matches, ACUDATA
        ' still holds the last record read, so callers must check the return value before using
        ' it.
        For i = 1 To i_LOF
            FileGet(KFILE, ACUDATA, i)
            If KEITO(ISEQ).DiscrimNo = ACUDATA.DiscrimNo Then
                LCNT = 1
                Exit For
            End If
        Next i
        If LCNT = 0 Then
            stat = ACE_CNOTFIND
            ReadACUDT = stat
            GoTo CLOSE_PROC
        End If

' CLOSE_PROC falls through into EXIT_PROC, so every path that opened the file ends by closing it
' and logging the status.
CLOSE_PROC:
        '-------< クローズ  >-----------------------------------------------------------
        If KFILE > 0 Then
            FileClose(KFILE)
        End If

EXIT_PROC:
        ReadACUDT = stat
        GBLDebugTrace.ZZExit("ReadACUDT " & CStr(stat))
        Exit Function
        '-------< エラーなら >-----------------------------------------------------------
ERR_RTN:
        stat = ACE_FILEREADERR
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACU")
        If KFILE > 0 Then
            FileClose(KFILE)
        End If
        ' After the file is closed, the error goes back to the caller, carrying the message built
        ' by FileErrorMessage.
        Err.Raise(Err.Number, Err.Source, Err.Description)
        ReadACUDT = stat
        GoTo EXIT_PROC
    End Function

    '********************************************************************************
    '*  機能      ：ＫＥＩファイル読込み、印刷対象系統の取得と並べ替え
    '*  返り値    ：正常終了   0
    '*              異常終了    ACE_FILEREADERR
    '*
    '********************************************************************************
    Function ReadACUKei(ByRef KCNT As Short, ByRef KEITO() As typAck.KeitouInformRec) As Short

        '-------< エラーなら >-----------------------------------------------------------
        On Error GoTo ERR_RTN

        GBLDebugTrace.ZZEnt("ReadACUKei")

        Dim i, j, k, KEINUM As Short
        Dim wRoomL, wRoomS, wRoomC, wRoomSC, stat As Short
        Dim LCNT, LFILE, LRECS, i_LOF As Short
        Dim S(150) As String

        Dim buf As String
        Dim SKei As typAck.KeitouInformRec
        Dim FileNameStr As String
        '-------< ワークの初期化 >-----------------------------------------------------------
        stat = 0
        KCNT = 0
        ' Len of the structure gives the byte length of one .KEI record, which is used both for
        ' opening and for counting.
        LRECS = Len(SKei)

        '-------< オープン >-------------------------------------------------------------
        FileNameStr = gblAce.GBL_WorkingDirectory & ".KEI"
        LFILE = FILOPEN.FileOpenMan(FileNameStr, "RAND_RW", LRECS)
        If LFILE < 0 Then
            stat = ACE_CFILOPEN
            ReadACUKei = stat
            GoTo EXIT_PROC
        End If
        '-------< 読み長さ０又は全て使用中ならばEOF >-----------------------------------
        i_LOF = VB.FileSystem.LOF(LFILE) / Len(SKei)
        If i_LOF = 0 Then
            stat = 99
            ReadACUKei = stat
            GoTo CLOSE_PROC
        End If

        '-------< 読み >-----------------------------------------------------------------
        For i = 1 To i_LOF
            SKei.Kigou = ""
            SKei.Meisyou = ""
            FileGet(LFILE, SKei, i)
            '***2009/05***
            If SKei.PrintFG = 1 And _
                    (Int(SKei.Syukei / 10000) = 2 Or Int(SKei.Syukei / 10000) = 4 Or gblIsPacGaichoKi(SKei)) Then
                ' A record is kept only when PrintFG is 1 and its Syukei ten-thousands part is 2
                ' or 4, or when gblIsPacGaichoKi accepts it. Only the fields listed below are
                ' copied, so KEITO must be dimensioned for at least as many kept records.
                KCNT = KCNT + 1
                KEITO(KCNT).DiscrimNo = SKei.DiscrimNo
                KEITO(KCNT).Kigou = SKei.Kigou
                KEITO(KCNT).Meisyou = SKei.Meisyou
                KEITO(KCNT).Syukei = SKei.Syukei
                KEITO(KCNT).RecNo = SKei.RecNo
                KEITO(KCNT).Compact = SKei.Compact
                KEITO(KCNT).EG = SKei.EG
                KEITO(KCNT).RoomNum = SKei.RoomNum
                KEITO(KCNT).Gaichoki = SKei.Gaichoki
                KEITO(KCNT).GaichokiFlag = SKei.GaichokiFlag
                KEITO(KCNT).OndosaFlag = SKei.OndosaFlag
                KEITO(KCNT).ParentNo = SKei.ParentNo
                KEITO(KCNT).GaikiYusen = SKei.GaikiYusen
                KEITO(KCNT).NaibufukaKoryo = SKei.NaibufukaKoryo
            End If
        Next i
        '-------< ソート  >-----------------------------------------------------------
        FileClose(LFILE)
        ' Zeroing the handle stops CLOSE_PROC and the error handler from closing the file a second
        ' time.
        LFILE = 0
        ' With fewer than two records there is nothing to sort.
        If KCNT >= 2 Then
            For i = 1 To KCNT
                ' The key is a 3-character prefix plus the output of Reform on Kigou. For example,
                ' Syukei 23456 gives 2 + 1000 = 1002, whose last three characters are "002". This
                ' zero-padding makes the string comparison follow numeric order.
                buf = Right(KEITO(i).Syukei \ 10000 + 1000, 3)
                S(i) = buf & Reform(KEITO(i).Kigou, 10)
            Next i
            ' The exchange sort swaps each record together with its key, so S(i) always describes
            ' KEITO(i).
            For i = 1 To KCNT - 1
                For j = i + 1 To KCNT
                    If S(i) > S(j) Then
                        SKei = KEITO(i)
                        KEITO(i) = KEITO(j)
                        KEITO(j) = SKei
                        Swap.CSwap(S(i), S(j))
                    End If
                Next j
            Next i
        End If

CLOSE_PROC:
        '-------< クローズ  >-----------------------------------------------------------
        If LFILE > 0 Then
            FileClose(LFILE)
        End If

EXIT_PROC:
        ReadACUKei = stat
        GBLDebugTrace.ZZExit("ReadACUKei " & CStr(stat))
        Exit Function

        '-------< エラーなら >-----------------------------------------------------------
ERR_RTN:
        stat = ACE_FILEREADERR
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
        If LFILE > 0 Then
            FileClose(LFILE)
        End If
        Err.Raise(Err.Number, Err.Source, Err.Description)
        ReadACUKei = stat
        GoTo EXIT_PROC
    End Function
    '********************************************************************************
    '*  機能      ：common - Module
    '*              系統配管選択で、、選択された系統を解除する
    '*
    '********************************************************************************
    Sub ResetSelPrnKeitou(ByRef KEITO As typAck.KeitouInformRec)
        Dim i As Integer
        Dim buf As String

        ' Grid rows are 0-based, so the loop uses i - 1. Column 6 holds DiscrimNo as text, and the
        ' first matching row has column 3 set to a full-width space, which clears its mark. If no
        ' row matches, nothing changes.
        For i = 1 To frmMSelKeito.spdMSelKeitou_Sheet1.RowCount
            buf = frmMSelKeito.spdMSelKeitou_Sheet1.Cells(i - 1, 6).Text
            If CDbl(buf) = KEITO.DiscrimNo Then
                buf = "　"
                frmMSelKeito.spdMSelKeitou_Sheet1.Cells(i - 1, 3).Text = buf
                Exit Sub
            End If
        Next i
    End Sub
End Module
