''' <summary>
''' Keeps one side record per unit in the .AUA work file, holding its DiscrimNo, an 8-character
''' Kataban and its Kashitsu, at the record number the caller gives. ACUAddRecPut writes the record
''' and then, for a non-compact design, changes an in-memory Kashitsu of 3 to 2. ACUAddRecGet later
''' reads the record back and restores Kashitsu, such as that 3, when the record still matches the
''' unit. Otherwise it changes Kashitsu 2 to 3 for a non-compact design.
''' </summary>
Module FILAUA

    ''' <summary>
    ''' Returns 0, or -1 when the file exists but cannot be opened; in that case the read is
    ''' skipped.
    ''' </summary>
    Public Function ACUAddRecGet(ByRef compact As Short,
                                 ByRef ACUDATA As typAcu.ACUInformRec,
                                 ByRef RecNo As Short) As Short
        '-------------------------------------------------------------------------------
        '   機能：追加形番データを読み込む
        '　引数：ByRef compact            I/O compact機かどうか
        '        ACUDATA As ACUInf        I/O 読み込みデータ
        '        RecNo As Integer         I   レコード№
        '　戻値：0=正常終了
        '　備考：現在のコンパクトと設計上のコンパクトが異なる場合の特別処理達も
        '        行っている
        '--------------------------------------------------------------------------------
        Dim fl As Short
        Dim filen As String
        Dim ad As typAcu.ACUAddRec   '追加データ
        Dim FileCheck As Boolean   'ファイルがある
        Dim LCnt As Short
        Dim ret As Short = 0

        Dim procname As String

        On Error GoTo errRead

        With GBLDebugTrace
            procname = "ACUAddRecGet"
            .ZZEnt((procname))
            filen = gblAce.GBL_WorkingDirectory & ".AUA"
            FileCheck = ExistFile_.ExistFile(filen, 32)

            If FileCheck = True Then
                fl = FILOPEN.FileOpenMan(filen, "RAND_RW", Len(ad))
                If fl < 0 Then
                    ret = -1
                    GoTo RETUSBTN
                End If
                ' A file shorter than one record is treated as absent, so the fallback branch
                ' below runs.
                If LOF(fl) < Len(ad) Then
                    FileCheck = False
                    LCnt = 0
                Else
                    LCnt = CShort(LOF(fl) / Len(ad))
                End If
            End If

            ' A RecNo beyond the record count also takes the fallback branch.
            If FileCheck = True And RecNo <= LCnt Then
                ad.Kataban = ""
                FileGet(fl, ad, RecNo)
                ' Trimming both sides lets the space-padded Kataban written by ACUAddRecPut match
                ' the unpadded one. A KashiKou of 0.4 or 1, within 0.001, also makes the stored
                ' record be ignored.
                If ad.DiscrimNo <> ACUDATA.DiscrimNo Or
                    Trim$(ad.Kataban) <> Trim$(ACUDATA.Machine.Kataban) Or
                    Math.Abs(ACUDATA.Ventirate.KashiKou - 0.4) < 0.001 Or Math.Abs(ACUDATA.Ventirate.KashiKou - 1) < 0.001 Then

                    ' 現在のコンパクトと設計上のコンパクトが等しくない場合の特別処理
                    If compact = 0 And  'コンパクト(設計)
                           ACUDATA.Ventirate.Kashitsu = 2 Then 'コンパクト(現在)
                        '形番が合致しない＝コンパクトか否かが異なる場合(現在設計と異なる場合)
                        ACUDATA.Ventirate.Kashitsu = 3
                    End If
                Else
                    ' Only stored values from 1 to 3 are copied; any other value leaves Kashitsu
                    ' unchanged.
                    If ad.Kashitsu >= 1 And ad.Kashitsu <= 3 Then
                        ACUDATA.Ventirate.Kashitsu = ad.Kashitsu
                    End If
                End If
            Else
                '' 現在のコンパクトと設計上のコンパクトが等しくない場合の特別処理
                If compact = 0 And
                       ACUDATA.Ventirate.Kashitsu = 2 Then
                    ACUDATA.Ventirate.Kashitsu = 3
                End If

            End If

RETUSBTN:
            If fl > 0 Then FileClose(fl)
            ACUAddRecGet = ret

            procname = "ACUAddRecGet " & CStr(ret)
            .ZZExit((procname))
            Exit Function
        End With

errRead:
            If fl > 0 Then FileClose(fl)
            ret = -2
            Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル AUA")
            Err.Raise(Err.Number, Err.Source, Err.Description)

    End Function

    Public Function ACUAddRecPut(ByRef compact As Short,
                                 ByRef ACUDATA As typAcu.ACUInformRec,
                                 ByRef RecNo As Short) As Short
        '-----------------------------------------------------------------
        '   機能：追加形番データを書き込む
        '　引数：ACUDATA As ACUInf  -I 格納データ
        '        RecNo As Integer   -I レコード№
        '　戻値：0 = 正常終了, -1 : 異常終了
        '   備考：
        '-----------------------------------------------------------------
        Dim fl As Short
        Dim filen As String
        Dim ad As typAcu.ACUAddRec   '追加データ
        Dim ret As Short = 0

        Dim procname As String

        On Error GoTo errWrite

        With GBLDebugTrace
            procname = "ACUAddRecPut"
            .ZZEnt((procname))
            filen = gblAce.GBL_WorkingDirectory & ".AUA"
            fl = FILOPEN.FileOpenMan(filen, "RAND_RW", Len(ad))
            If fl < 0 Then
                ret = -1
            Else

                ad.DiscrimNo = ACUDATA.DiscrimNo
                ' Pads or cuts the trimmed Kataban to exactly 8 characters, so AB12 is stored as
                ' AB12 followed by four spaces.
                ad.Kataban = Left(Trim$(ACUDATA.Machine.Kataban) + Space(8), 8)
                ad.Kashitsu = ACUDATA.Ventirate.Kashitsu
                FilePut(fl, ad, RecNo)

                ' 現在のコンパクトと設計上のコンパクトが等しくない場合の特別処理
                If compact = 0 And ' コンパクト(設計)
                       ACUDATA.Ventirate.Kashitsu = 3 Then  ' コンパクト(現在)
                    ' This runs after FilePut, so the file keeps Kashitsu 3 while the in-memory
                    ' record gets 2. FormH keeps its thousands and above and gets 2 in the lower
                    ' three digits, so 5003 becomes 5002.
                    ACUDATA.Ventirate.Kashitsu = 2
                    ACUDATA.AirPicture.FormH = (ACUDATA.AirPicture.FormH \ 1000) * 1000 + 2
                End If
            End If

            If fl > 0 Then FileClose(fl)
            ACUAddRecPut = ret
            procname = "ACUAddRecPut " & CStr(ret)
            .ZZExit((procname))
            Exit Function
        End With

errWrite:
            If fl > 0 Then FileClose(fl)
            ret = -2
            Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル AUA")
            Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

End Module
