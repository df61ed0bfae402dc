''' <summary>
''' Reads the working files that list systems and their SDU data for printing. ReadSDUKei fills
''' KEITO from index 1 with the printable systems whose Syukei lies in the 60000 group, then sorts
''' them on a key built from Kigou. ReadSDUDT then takes one entry of that array by index and finds
''' the SDU record with the same DiscrimNo. Both open their file by record length through
''' FileOpenMan, and on a runtime error they close it and raise the error again with a file message.
''' </summary>
Module SDUPrnSub

    Public Function ReadSDUDT(ByRef ISEQ As Short, ByRef SDUDATA As TypAcsdu.SDUInformRec, ByRef KEITO() As typAck.KeitouInformRec) As Short
        Dim FilePos As Short, FileNo As Short, LoopEnd As Short, i As Short
        Dim FILESIZE As Integer

        ' Returns 0 when found, 5 when no record matches, and -4 when the file cannot be opened.
        On Error GoTo ReadSDUDT_ERR
        GBLDebugTrace.ZZEnt("ReadSDUDT")

        ReadSDUDT = 0
        FILESIZE = TypAcsdu.SDUInformRecLength
        FileNo = FileOpenMan(GBL_WorkingDirectory & ".SDU", "RAND_R", FILESIZE)
        If FileNo < 0 Then
            ReadSDUDT = -4
            GoTo ReadSDUDT_END
        End If
        ' Scanning stops at the first match; with no match, SDUDATA keeps the last record read, or
        ' its entry value if the file is empty.
        LoopEnd = LOF(FileNo) / FILESIZE
        FilePos = 0
        For i = 1 To LoopEnd
            FileGet(FileNo, SDUDATA, i)
            If KEITO(ISEQ).DiscrimNo = SDUDATA.DiscrimNo Then
                FilePos = 1
                Exit For
            End If
        Next i
        If FilePos = 0 Then
            ReadSDUDT = 5
        End If
ReadSDUDT_END:
        If FileNo > 0 Then FileClose(FileNo)
        GBLDebugTrace.ZZExit("ReadSDUDT" & " " & CStr(ReadSDUDT))
        Exit Function
ReadSDUDT_ERR:
        If FileNo > 0 Then FileClose(FileNo)
        ReadSDUDT = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル SDU")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function
    End Function

    Public Function ReadSDUKei(ByRef KCNT As Short, ByRef KEITO() As typAck.KeitouInformRec) As Short
        Dim i As Short, LoopEnd As Short, FILENO As Short, _work As Short
        Dim KEI As typAck.KeitouInformRec
        Dim workname As String
        Dim KEISEL() As String
        Dim HOLD As typAck.KeitouInformRec
        ReDim KEISEL(150)

        On Error GoTo ReadSDUKei_ERR
        GBLDebugTrace.ZZEnt("ReadSDUKei")

        ReadSDUKei = 0
        ' KCNT counts kept records and KEITO is written from index 1, so the caller's array must
        ' hold every match; KEISEL covers indexes up to 150.
        KCNT = 0

        FILENO = FileOpenMan(GBL_WorkingDirectory & ".KEI", "RAND_RW", Len(KEI))
        If FILENO < 0 Then
            ReadSDUKei = -1
            GoTo ReadSDUKei_END
        End If
        LoopEnd = LOF(FILENO) / Len(KEI)
        For i = 1 To LoopEnd
            KEI.Kigou = ""
            KEI.Meisyou = ""
            FileGet(FILENO, KEI, i)
            ' Int(Syukei / 10000) = 6 keeps values from 60000 to 69999, so 61234 passes and 71234
            ' does not.
            If (KEI.PrintFG = 1) And (Int(KEI.Syukei / 10000) = 6) Then
                KCNT = KCNT + 1
                KEITO(KCNT).DiscrimNo = KEI.DiscrimNo
                KEITO(KCNT).Kigou = KEI.Kigou
                KEITO(KCNT).Meisyou = KEI.Meisyou
                KEITO(KCNT).Syukei = KEI.Syukei
                KEITO(KCNT).RecNo = KEI.RecNo
                KEITO(KCNT).Compact = KEI.Compact
                KEITO(KCNT).EG = KEI.EG
                KEITO(KCNT).RoomNum = KEI.RoomNum
                KEITO(KCNT).Gaichoki = KEI.Gaichoki
                KEITO(KCNT).GaichokiFlag = KEI.GaichokiFlag
                KEITO(KCNT).OndosaFlag = KEI.OndosaFlag
                KEITO(KCNT).ParentNo = KEI.ParentNo
            End If
        Next i
        FileClose(FILENO)
        FILENO = 0
        If KCNT >= 2 Then
            For i = 1 To KCNT
                ' The prefix is the group number plus 1000 cut to three digits, so 61234 gives 6 +
                ' 1000 = 1006, kept as 006, followed by the Reform form of Kigou.
                workname = Right(CStr(KEITO(i).Syukei \ 10000 + 1000), 3) & Reform(KEITO(i).Kigou, 10)
                KEISEL(i) = workname
            Next
            ' Exchange sort: KEITO and KEISEL entries are swapped together so each key stays
            ' beside its record.
            For i = 1 To KCNT - 1
                For _work = i + 1 To KCNT
                    If KEISEL(i) > KEISEL(_work) Then
                        HOLD = KEITO(i)
                        KEITO(i) = KEITO(_work)
                        KEITO(_work) = HOLD
                        Swap.CSwap(KEISEL(i), KEISEL(_work))
                    End If
                Next _work
            Next i
        End If
ReadSDUKei_END:
        If FILENO > 0 Then FileClose(FILENO)
        GBLDebugTrace.ZZExit("ReadSDUKei" & " " & CStr(ReadSDUKei))
        Exit Function
ReadSDUKei_ERR:
        If FILENO > 0 Then FileClose(FILENO)
        ReadSDUKei = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル KEI")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function
    End Function

End Module
