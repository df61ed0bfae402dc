''' <summary>
''' Manages the DCU working file of fixed-length records, one per system keyed by DiscrimNo, where
''' DiscrimNo -1 marks a free slot. IinitDCUDATA fills a record with default ventilation and
''' capacity settings for the current system. DCURead then finds that system's slot through
''' DCURecGet, loading the stored record if the slot is inside the file and appending the given
''' record otherwise. DCUWrite saves the record back to the slot number found. Each file routine
''' opens the file itself.
''' </summary>
Module SelectDCUSub

    Public Sub IinitDCUDATA(ByRef DCUDATA As TypAcdcu.DCUInformRec)

        ' DiscrimNo comes from GBL_KEITOU, which must already name the current system, because
        ' DCURead later matches slots on it.
        DCUDATA.Initialize()
        DCUDATA.DiscrimNo = GBL_KEITOU.DiscrimNo
        With DCUDATA.Ventirate
            .dtc = 0
            .dth = 0
            .Qs = 0
            .Qstent = 0
            .OAtot = 0
            .Kashitsu = 1
            .Kashikou = 0
            .Hour = 1
            .KaisuSeigen = 0
            .t4c = 14
            .rh4c = 90
            .GaikiSeigyoCO2 = 0
            .QoMINQo = 0.3
        End With
        With DCUDATA.Capacity
            .KeisanKubun = 1
            .Ccr = 0
            .Chr = 0
            .Cco = 0
            .Cho = 0
            .Hcr = 0
            .cK4r = 1.05
            .Hhr = 0
            .hK4r = 1.05
            .Hco = 0
            .cK4o = 1.05
            .Hho = 0
            .hK4o = 1.05
            .tcwr = 7
            .twwr = 55
            .dtwcr = 5
            .dtwhr = 0
            .Waterr = 0
            .tcwo = 7
            .two = 55
            .dtwco = 5
            .dtwho = 0
            .Watero = 0
            .tcDBr = 0
            .tcWBr = 0
            .thDBr = 0
            .thWBr = 0
            .tcDBo = 0
            .tcWBo = 0
            .thDBo = 0
            .thWBo = 0
            .Gs = 0
            .GT = 0
        End With
    End Sub


    Public Function DCURead(ByRef DCUDATA As TypAcdcu.DCUInformRec, ByRef RecNo As Short) As Short
        Dim FILENO As Short, LOOPEND As Short

        On Error GoTo DCUReadErr
        GBLDebugTrace.ZZEnt("DCURead")
        DCURead = 0

        ' A negative result from DCURecGet, such as -1 when the file cannot be opened, is passed
        ' straight back before the file is opened here.
        LOOPEND = DCURecGet(DCUDATA.DiscrimNo, RecNo)
        If LOOPEND < 0 Then
            DCURead = LOOPEND
            GoTo DCUReadEnd
        End If

        FILENO = FileOpenMan(GBL_WorkingDirectory & ".DCU", "RAND_RW", TypAcdcu.DCUInformRecLength)
        If FILENO < 0 Then
            DCURead = -1
            GoTo DCUReadEnd
        End If
        LOOPEND = LOF(FILENO) / TypAcdcu.DCUInformRecLength
        ' When RecNo is inside the file, including a free slot, the stored record replaces
        ' DCUDATA. Past the end, DCUDATA is written as the new record, so the defaults set by
        ' IinitDCUDATA become the stored values.
        If RecNo <= LOOPEND Then
            FileGet(FILENO, DCUDATA, RecNo)
        Else
            FilePut(FILENO, DCUDATA, RecNo)
        End If

DCUReadEnd:
        If FILENO > 0 Then FileClose(FILENO)
        GBLDebugTrace.ZZExit("DCURead" & " " & CStr(DCURead))
        Exit Function
DCUReadErr:
        DCURead = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル DCU")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function
    End Function

    Public Function DCURecGet(ByRef DiscrimNo As Short, ByRef RecNo As Short) As Short
        Dim DCUDATA As TypAcdcu.DCUInformRec
        Dim maxcnt As Short, FILENO As Short, i As Short, newrecno As Short

        On Error GoTo DCURecGetErr
        GBLDebugTrace.ZZEnt("DCURecGet")

        DCURecGet = 0

        DCUDATA.Initialize()

        FILENO = FileOpenMan(GBL_WorkingDirectory & ".DCU", "RAND_RW", TypAcdcu.DCUInformRecLength)
        If FILENO < 0 Then
            DCURecGet = -1
            GoTo DCURecGetEnd
        End If

        maxcnt = LOF(FILENO) / TypAcdcu.DCUInformRecLength
        ' The scan has no early exit, so with duplicate DiscrimNo values the last match wins,
        ' while newrecno keeps the first free slot.
        RecNo = -1
        newrecno = -1
        For i = 1 To maxcnt
            FileGet(FILENO, DCUDATA, i)
            If DCUDATA.DiscrimNo = DiscrimNo Then
                RecNo = i
            End If
            If DCUDATA.DiscrimNo = -1 Then
                If newrecno = -1 Then newrecno = i
            End If
        Next i

        FileClose(FILENO)
        FILENO = 0

        ' Example: stored DiscrimNo values 3, -1, 7 and a search for 9 give RecNo 2; with 3, 5, 7
        ' they give 4, one past the end.
        If newrecno = -1 Then newrecno = maxcnt + 1
        If RecNo = -1 Then RecNo = newrecno

DCURecGetEnd:

        If FILENO > 0 Then FileClose(FILENO)

        GBLDebugTrace.ZZExit("DCURecGet" & " " & CStr(DCURecGet))

        Exit Function

DCURecGetErr:
        DCURecGet = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル DCU")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function
    End Function

    Public Function DCUWrite(ByRef DCUDATA As TypAcdcu.DCUInformRec, ByRef RecNo As Short) As Short
        Dim FILENO As Short

        On Error GoTo DCUWriteErr
        GBLDebugTrace.ZZEnt("DCUWrite")

        DCUWrite = 0

        FILENO = FileOpenMan(GBL_WorkingDirectory & ".DCU", "RAND_W", TypAcdcu.DCUInformRecLength)

        If FILENO < 0 Then
            DCUWrite = -1
            GoTo DCUWriteEnd
        End If

        ' RecNo is used as given; passing the slot from DCURecGet or DCURead keeps each system in
        ' its own record.
        FilePut(FILENO, DCUDATA, RecNo)

DCUWriteEnd:
        If FILENO > 0 Then FileClose(FILENO)
        GBLDebugTrace.ZZExit("DCUWrite" & " " & CStr(DCUWrite))
        Exit Function
DCUWriteErr:
        DCUWrite = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル DCU")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function
    End Function

End Module
