''' <summary>
''' Reads fixed-length records from two work files named after GBL_WorkingDirectory. ReadDCUKei
''' builds a 1-based, sorted table of the .KEI system records that qualify. ReadDCUDT then takes an
''' index into that table and finds the .DCU record with the same DiscrimNo. Both trace entry and
''' exit through GBLDebugTrace, close the file on a runtime error, and re-raise it with a message
''' from FILOPEN.FileErrorMessage.
''' </summary>
Module DCUPrnSub

    ''' <summary>
    ''' Scans the .DCU file from record 1 and stops at the first record whose DiscrimNo equals that
    ''' of KEITO(ISEQ), leaving it in DCUDATA. ISEQ must be a valid index into KEITO. Returns 0 on a
    ''' match, 5 when nothing matches or the file is empty, and -4 when the file cannot be opened.
    ''' </summary>
    Public Function ReadDCUDT(ByRef ISEQ As Short,
                          ByRef DCUDATA As TypAcdcu.DCUInformRec,
                          ByRef KEITO() As typAck.KeitouInformRec) As Short
        '--------------------------------------------------------------------------------
        '   機能：DCU機器データ読み込み処理
        '　引数：ISEQ        　-I レコード№
        '       DCUDATA     　-I 読み込みデータ領域
        '       KEITO()     　-I 機器系統テーブル
        '　戻値：0 = 正常終了, -1 : 読み込み系統-, 5 : データなし
        '   備考　：
        '--------------------------------------------------------------------------------
        Dim errcheck As Short ' ファイルエラーチェック用
        Dim fl As Short

        Dim procname As String

        On Error GoTo errRead

        With GBLDebugTrace
            procname = "ReadDCUDT"
            .ZZEnt(procname)
            errcheck = 0

            Dim filen As String
            Dim lflag As Short
            Dim lrec As Short, Lcnt As Short   'レコード長,レコード数

            lrec = TypAcdcu.DCUInformRecLength
            filen = gblAce.GBL_WorkingDirectory & ".DCU"
            fl = FILOPEN.FileOpenMan(filen, "RAND_R", lrec)

            If fl < 0 Then
                errcheck = -4
            Else
                ' The record count is the file length divided by the record length, so a 1000-byte
                ' file with 200-byte records gives 5.
                Lcnt = CShort(LOF(fl) / lrec)

                lflag = 0
                For i As Short = 1 To Lcnt
                    FileGet(fl, DCUDATA, i)

                    If KEITO(ISEQ).DiscrimNo = DCUDATA.DiscrimNo Then
                        lflag = 1
                        Exit For
                    End If
                Next

                ' When nothing matches, DCUDATA is left holding the last record that was read.
                If lflag = 0 Then
                    errcheck = 5    'データなし
                End If
            End If

            If fl > 0 Then
                FileClose(fl)
            End If
            ReadDCUDT = errcheck
            procname = "ReadDCUDT " & CStr(errcheck)
            .ZZExit(procname)
            Exit Function
        End With

' Callers receive the re-raised error, whose description names the work file, rather than an
' errcheck value.
errRead:
            errcheck = -2
            Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル DCU")
            If fl > 0 Then
                FileClose(fl)
            End If
            Err.Raise(Err.Number, Err.Source, Err.Description)
            Exit Function
    End Function

    ''' <summary>
    ''' Fills KEITO from index 1 with each .KEI record whose PrintFG is 1 and whose Syukei divided
    ''' by 10000 rounds down to 5, sets KCNT to their count, and sorts them by block and symbol.
    ''' Index 0 is never written, and KEITO must have room for every matching record. Returns 0, or
    ''' -1 when the file cannot be opened.
    ''' </summary>
    Public Function ReadDCUKei(ByRef KCNT As Short, ByRef KEITO() As typAck.KeitouInformRec) As Short
        '--------------------------------------------------------------------------------------------
        '   機能：DCU機器データ 系統読み込み処理
        '　引数：KCNT        　-O テーブル件数
        '       KEITO() 　-I 機器系統テーブル
        '　戻値：0 = 正常終了, -1:読み込み異常, -2 : 2000件以上登録
        '   備考　：
        '--------------------------------------------------------------------------------------------
        Dim keitoWork As typAck.KeitouInformRec
        Dim errcheck As Short   ' ファイルエラーチェック用
        Dim fl As Short

        Dim procname As String

        On Error GoTo errRead

        With GBLDebugTrace
            procname = "ReadDCUKei"
            .ZZEnt(procname)
            errcheck = 0

            KCNT = 0

            Dim filen As String
            Dim Lcnt As Short   'レコード数

            filen = gblAce.GBL_WorkingDirectory & ".KEI"
            fl = FILOPEN.FileOpenMan(filen, "RAND_RW", Len(keitoWork))

            If fl < 0 Then
                errcheck = -1
            Else
                Lcnt = CShort(LOF(fl) / Len(keitoWork))

                For i As Short = 1 To Lcnt
                    keitoWork.Kigou = ""
                    keitoWork.Meisyou = ""

                    FileGet(fl, keitoWork, i)
                    If keitoWork.PrintFG = 1 And Int(keitoWork.Syukei / 10000) = 5 Then
                        KCNT = CShort(KCNT + 1)

                        KEITO(KCNT).DiscrimNo = keitoWork.DiscrimNo
                        KEITO(KCNT).Kigou = keitoWork.Kigou
                        KEITO(KCNT).Meisyou = keitoWork.Meisyou
                        KEITO(KCNT).Syukei = keitoWork.Syukei
                        KEITO(KCNT).RecNo = keitoWork.RecNo
                        KEITO(KCNT).Compact = keitoWork.Compact
                        KEITO(KCNT).EG = keitoWork.EG
                        KEITO(KCNT).RoomNum = keitoWork.RoomNum
                        KEITO(KCNT).Gaichoki = keitoWork.Gaichoki
                        KEITO(KCNT).GaichokiFlag = keitoWork.GaichokiFlag
                        KEITO(KCNT).OndosaFlag = keitoWork.OndosaFlag
                    End If
                Next i

                ' fl is reset so that the close after the sort is not repeated.
                FileClose(fl)
                fl = 0

                If KCNT >= 2 Then
                    Dim Mc(150) As String, m2 As String

                    For i As Short = 1 To KCNT
                        '機器系統　OKブロック３桁＋６１文字（系統記号１０文字＋系統名称５１
                        '１０００の位は再利用時に記号が消されて１０００桁になっている場合の対応
                        m2 = Right(CStr(KEITO(i).Syukei \ 10000 + 1000), 3)
                        Mc(i) = m2 & ReformStr.Reform(KEITO(i).Kigou, 10)
                    Next
                    ' 交換法によるソート
                    For i1 As Short = 1 To KCNT - 1
                        For i2 As Short = i1 + 1 To KCNT
                            If Mc(i1) > Mc(i2) Then
                                ' 交  換
                                keitoWork = KEITO(i1)
                                KEITO(i1) = KEITO(i2)
                                KEITO(i2) = keitoWork

                                Swap.CSwap(Mc(i1), Mc(i2))
                            End If
                        Next
                    Next
                End If
            End If

            If fl > 0 Then
                FileClose(fl)
            End If
            ReadDCUKei = errcheck
            procname = "ReadDCUKei " & CStr(errcheck)
            .ZZExit(procname)
            Exit Function
        End With


errRead:
            errcheck = -2
            Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
            If fl > 0 Then
                FileClose(fl)
            End If
            Err.Raise(Err.Number, Err.Source, Err.Description)
            Exit Function
    End Function

End Module
