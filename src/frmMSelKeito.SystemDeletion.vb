' Deletes a selected system (keitou) from the working files and from the selection grid.
' DeleteKEITOU uses the ten-thousands digit of Syukei to choose which dependent working files to
' purge (.FCC, .ACU, .ACP, .DCU, .SDU, and child systems in .KEI). It then calls CancelROOM to
' detach the system from every room in .ROM and to reset those rooms' zone records in .ZON.
' Finally it marks the system's own .KEI record as deleted and rebuilds the grid and the
' row-to-record map iRecN. Every helper matches records by the system's DiscrimNo, so all of them
' must run before DeleteKEITOU overwrites that number with -1. Each function returns 0 on success
' and -1 when a working file cannot be opened; a runtime error closes any open file and is
' re-raised with a message naming the file.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Partial Friend Class frmMSelKeito
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' keitou_in is the system record to delete and KeitouNo is its index in SelKeitou. keitou_in
    ''' is passed ByRef and comes back marked deleted. The function returns 0 when done, or the
    ''' first negative code from a helper; in that case all later steps, including the .KEI write
    ''' and the grid update, are skipped.
    ''' </summary>
    Private Function DeleteKEITOU(ByRef keitou_in As typAck.KeitouInformRec, ByRef KeitouNo As Short) As Short
        '  2016/07/20 %%52 修正（規定No.採番の際に部屋の規定No.追加機能、の系統削除部分）
        Dim i, iRec, iRow As Short
        Dim KeitouKeyString As String
        Dim SortData As String
        Dim ocnt As Short
        Dim wRet As Short
        Dim rCnt As Short
        Dim selrng As CellRange

        DeleteKEITOU = 0
        ocnt = 0
        rCnt = 0
        On Error GoTo ErrorHandler
        With AppMain.GBLDebugTrace
            .ZZEnt("DeleteKEITOU")
        End With
        ' The ten-thousands digit of Syukei picks the dependent files. For example, 20501 \ 10000
        ' = 2 purges .FCC and .ACU, and 60101 gives 6, which removes child systems before .SDU.
        ' Any other digit, such as 4, purges no type-specific file and goes straight to
        ' CancelROOM.
        Select Case keitou_in.Syukei \ 10000
            Case 1
                '               図面系統関連ファイル（*.FCC)の削除処理
                wRet = DelFCU(keitou_in)
                If wRet < 0 Then
                    rCnt = wRet
                    GoTo NextProcess
                End If

            Case 2
                '                FCC,ACU,ACL,ACD等の削除処理
                wRet = DelFCU(keitou_in)
                If wRet < 0 Then
                    rCnt = wRet
                    GoTo NextProcess
                End If
                wRet = DelACU(keitou_in)
                If wRet < 0 Then
                    rCnt = wRet
                    GoTo NextProcess
                End If

            Case 3
                wRet = DelACP(keitou_in)
                If wRet < 0 Then
                    rCnt = wRet
                    GoTo NextProcess
                End If

            Case 5
                wRet = DelDCU(keitou_in)
                If wRet < 0 Then
                    rCnt = wRet
                    GoTo NextProcess
                End If

            Case 6
                ' Children are found by a ParentNo equal to this system's DiscrimNo, so they are
                ' handled before DelSDU and while that number is still intact.
                wRet = DelSDUChild(keitou_in)
                If wRet < 0 Then
                    rCnt = wRet
                    GoTo NextProcess
                End If
                wRet = DelSDU(keitou_in)
                If wRet < 0 Then
                    rCnt = wRet
                    GoTo NextProcess
                End If
        End Select
        ' This runs for every category. It must come before the DiscrimNo reset below, because
        ' rooms are matched on that number.
        wRet = CancelROOM(keitou_in)
        If wRet < 0 Then
            rCnt = wRet
            GoTo NextProcess
        End If
        ' Marks the record as deleted: DiscrimNo becomes -1 and Syukei is rebuilt from RecNo, so
        ' RecNo 12 gives 999012. That value divided by 10000 is 99, which no category case above
        ' handles.
        keitou_in.DiscrimNo = -1
        keitou_in.Syukei = 999000 + keitou_in.RecNo
        keitou_in.Kigou = ""
        keitou_in.Meisyou = ""
        keitou_in.PrintFG = 0 '@@@
        keitou_in.EG = 0 '@@@
        '  20120724 %%98START
        keitou_in.Compact = 0
        '  20120724 %%98END
        iRec = FileOpenMan(GBL_WorkingDirectory & ".KEI", "RAND_W", Len(keitou_in))
        If iRec < 0 Then
            rCnt = -1
            GoTo NextProcess
        End If
        keitou_in.setDataForFilePut()
        FilePut(iRec, keitou_in, keitou_in.RecNo)
        FileClose(iRec)
        iRec = 0
        ' The selection is read before the row is removed. iRow is the 1-based row used to index
        ' iRecN, which at this point still holds the mapping from before the deletion.
        selrng = spdMSelKeitou_Sheet1.GetSelection(0)
        iRow = selrng.Row + 1
        SelKeitou(KeitouNo) = keitou_in
        SortData = MkSortKeitouData(SelKeitou(KeitouNo), KeitouNo)
        ' iRecN(iRow) holds the record number shown in the selected row. gListRemoveAt receives
        ' that value, and the sort string rebuilt from the deleted record is appended to the sort
        ' list.
        Call gListRemoveAt(lstMKeitouSort, iRecN(iRow))
        lstMKeitouSort.Items.Add(SortData)
        ' Layout is suspended while the row is removed and RowCount is reduced to the decremented
        ' KeitouNum.
        spdMSelKeitou.SuspendLayout()
        spdMSelKeitou_Sheet1.RemoveRows(iRow - 1, 1)
        KeitouNum = KeitouNum - 1
        spdMSelKeitou_Sheet1.RowCount = KeitouNum
        spdMSelKeitou.ResumeLayout()
        ' Rebuilds iRecN from the sort list in list order. Each entry's record number is the three
        ' characters after its first line feed, so a key ending in vbLf & "012" yields 12. Only
        ' live top-level systems (DiscrimNo > 0 and ParentNo = 0) are numbered 1, 2 and so on. The
        ' record just marked -1 therefore drops out.
        For i = 1 To lstMKeitouSort.Items.Count
            KeitouKeyString = lstMKeitouSort.Items(i - 1).ToString
            SortData = Mid(KeitouKeyString, InStr(KeitouKeyString, vbLf) + 1, 3)
            iRec = CShort(SortData)
            If (SelKeitou(iRec).DiscrimNo > 0 And SelKeitou(iRec).ParentNo = 0) Then
                ocnt = ocnt + 1
                iRecN(ocnt) = iRec
            End If
        Next i
' Common exit: the result is rCnt, and the exit trace records it.
NextProcess:
        DeleteKEITOU = rCnt
        With AppMain.GBLDebugTrace
            .ZZExit("DeleteKEITOU " & CStr(rCnt))
        End With
        Exit Function
' A runtime error sets rCnt to -2, replaces the description with a message naming the KEI working
' file, and re-raises. The caller therefore receives an error rather than a return value.
ErrorHandler:
        rCnt = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル KEI")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Blanks every .ACU record whose DiscrimNo matches the system; this is used for category 2.
    ''' </summary>
    Private Function DelACU(ByRef KEITOU As typAck.KeitouInformRec) As Short
        Dim i, iRec, rCnt, iRecs As Short
        Dim cACUData As typAcu.ACUInformRec
        Dim rACUData As typAcu.ACUInformRec

        DelACU = 0
        rCnt = 0
        On Error GoTo ErrorHandler
        With AppMain.GBLDebugTrace
            .ZZEnt("DelACU")
        End With
        ' rACUData stays as the initialized blank. Each matching record is replaced by a clone of
        ' it, so none of the old field values survive.
        Call cACUData.Initialize()
        Call rACUData.Initialize()
        iRec = FileOpenMan(GBL_WorkingDirectory & ".ACU", "RAND_RW", typAcu.ACUInformRecLength)
        If iRec < 0 Then
            rCnt = -1
            GoTo NextProcess
        End If
        ' The record count is the file length divided by the fixed record length. Random-access
        ' records are numbered from 1, so an empty file gives 0 and the loop body never runs.
        iRecs = LOF(iRec) / typAcu.ACUInformRecLength
        For i = 1 To iRecs
            FileGet(iRec, cACUData, i)
            '20121118 (%99) データコンバード機能　START
            If cACUData.DiscrimNo = KEITOU.DiscrimNo Then
                cACUData = rACUData.Clone()
                '20121118 (%99) データコンバード機能　END
                cACUData.DiscrimNo = -1
                ' Writing back at the same position keeps the slot but, with DiscrimNo -1, links
                ' it to no system.
                cACUData.setDataForFilePut()
                FilePut(iRec, cACUData, i)
            End If
        Next i
        FileClose(iRec)
        iRec = 0

NextProcess:
        ' This closes the file only when a failure path left it open; the normal path has already
        ' set iRec to 0.
        If iRec > 0 Then FileClose(iRec)
        DelACU = rCnt
        With AppMain.GBLDebugTrace
            .ZZExit("DelACU " & CStr(rCnt))
        End With
        Exit Function
ErrorHandler:
        If iRec > 0 Then FileClose(iRec)
        rCnt = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ACU")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Same scan over .ACP for category 3. Each matching record also has its maker record removed.
    ''' </summary>
    Private Function DelACP(ByRef KEITOU As typAck.KeitouInformRec) As Short
        Dim i, iRec, rCnt, iRecs As Short
        Dim cACPData As typAcp.ACPInformRec
        Dim rACPData As typAcp.ACPInformRec

        DelACP = 0
        rCnt = 0
        On Error GoTo ErrorHandler
        With AppMain.GBLDebugTrace
            .ZZEnt("DelACP")
        End With
        Call cACPData.Initialize()
        Call rACPData.Initialize()
        iRec = FileOpenMan(GBL_WorkingDirectory & ".ACP", "RAND_RW", Len(cACPData))
        If iRec < 0 Then
            rCnt = -1
            GoTo NextProcess
        End If
        iRecs = LOF(iRec) / Len(cACPData)
        For i = 1 To iRecs
            FileGet(iRec, cACPData, i)
            '20121118 (%99) データコンバード機能　START
            If cACPData.DiscrimNo = KEITOU.DiscrimNo Then
                ' The maker record is deleted first, because MakerRecNo is lost once the next line
                ' overwrites the record with the blank clone.
                Call FILMKI.MKIRECDEL(cACPData.MakerRecNo)
                cACPData = rACPData.Clone()
                '20121118 (%99) データコンバード機能　END
                cACPData.DiscrimNo = -1
                cACPData.setDataForFilePut()
                FilePut(iRec, cACPData, i)
            End If
        Next i
        FileClose(iRec)
        iRec = 0

NextProcess:
        If iRec > 0 Then FileClose(iRec)
        DelACP = rCnt
        With AppMain.GBLDebugTrace
            .ZZExit("DelACP " & CStr(rCnt))
        End With
        Exit Function
ErrorHandler:
        rCnt = -2
        If iRec > 0 Then FileClose(iRec)
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ACP")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function


    ''' <summary>
    ''' Same reset over the .FCC condition records, used by categories 1 and 2.
    ''' </summary>
    Private Function DelFCU(ByRef KEITOU As typAck.KeitouInformRec) As Short
        Dim cFCCData As typAcf.FCUConditionRec
        Dim rFCCData As typAcf.FCUConditionRec
        Dim iRecs, i, iRec, rCnt As Short

        DelFCU = 0
        rCnt = 0
        On Error GoTo ErrorHandler
        With AppMain.GBLDebugTrace
            .ZZEnt("DelFCU")
        End With
        Call cFCCData.Initialize()
        Call rFCCData.Initialize()
        iRec = FileOpenMan(GBL_WorkingDirectory & ".FCC", "RAND_RW", Len(cFCCData))
        If iRec < 0 Then
            rCnt = -1
            GoTo NextProcess
        End If
        iRecs = LOF(iRec) / Len(cFCCData)
        For i = 1 To iRecs
            FileGet(iRec, cFCCData, i)
            If cFCCData.DiscrimNo = KEITOU.DiscrimNo Then
                cFCCData = rFCCData.Clone()
                cFCCData.DiscrimNo = -1
                cFCCData.setDataForFilePut()
                FilePut(iRec, cFCCData, i)
            End If
        Next i
        ' FileClose with no argument closes every file opened through FileOpen, not only iRec.
        FileClose()
        rCnt = 0

NextProcess:
        If iRec > 0 Then FileClose(iRec)
        DelFCU = rCnt
        With AppMain.GBLDebugTrace
            .ZZExit("DelFCU " & CStr(rCnt))
        End With
        Exit Function
ErrorHandler:
        If iRec > 0 Then FileClose(iRec)
        rCnt = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル FCC")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Same reset over .DCU for category 5. Matching records are written without a
    ''' setDataForFilePut call.
    ''' </summary>
    Private Function DelDCU(ByRef KEITOU As typAck.KeitouInformRec) As Short
        Dim cDCUData As TypAcdcu.DCUInformRec
        Dim rDCUData As TypAcdcu.DCUInformRec
        Dim iRecs, i, iRec, rCnt As Short

        DelDCU = 0
        rCnt = 0
        On Error GoTo ErrorHandler
        With AppMain.GBLDebugTrace
            .ZZEnt("DelDCU")
        End With
        Call cDCUData.Initialize()
        Call rDCUData.Initialize()
        iRec = FileOpenMan(GBL_WorkingDirectory & ".DCU", "RAND_RW", TypAcdcu.DCUInformRecLength)
        If iRec < 0 Then
            rCnt = -1
            GoTo NextProcess
        End If
        iRecs = LOF(iRec) / TypAcdcu.DCUInformRecLength
        For i = 1 To iRecs
            FileGet(iRec, cDCUData, i)
            '20121118 (%99) データコンバード機能　START
            If cDCUData.DiscrimNo = KEITOU.DiscrimNo Then
                cDCUData = rDCUData.Clone()
                '20121118 (%99) データコンバード機能　END
                cDCUData.DiscrimNo = -1
                FilePut(iRec, cDCUData, i)
            End If
        Next i
        FileClose(iRec)
        iRec = 0

NextProcess:
        If iRec > 0 Then FileClose(iRec)
        DelDCU = rCnt
        With AppMain.GBLDebugTrace
            .ZZExit("DelDCU " & CStr(rCnt))
        End With
        Exit Function
ErrorHandler:
        If iRec > 0 Then FileClose(iRec)
        rCnt = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル DCU")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
    ''' <summary>
    ''' Category 6: resets the .SDU records that carry the system's DiscrimNo. The file is opened
    ''' and its record count taken using the SDU record length.
    ''' </summary>
    Private Function DelSDU(ByRef KEITOU As typAck.KeitouInformRec) As Short
        Dim cDCUData As TypAcdcu.DCUInformRec
        Dim rDCUData As TypAcdcu.DCUInformRec
        Dim iRecs, i, iRec, rCnt As Short

        DelSDU = 0
        rCnt = 0
        On Error GoTo ErrorHandler
        With AppMain.GBLDebugTrace
            .ZZEnt("DelSDU")
        End With
        Call cDCUData.Initialize()
        Call rDCUData.Initialize()
        iRec = FileOpenMan(GBL_WorkingDirectory & ".SDU", "RAND_RW", TypAcsdu.SDUInformRecLength)
        If iRec < 0 Then
            rCnt = -1
            GoTo NextProcess
        End If
        iRecs = LOF(iRec) / TypAcsdu.SDUInformRecLength
        For i = 1 To iRecs
            FileGet(iRec, cDCUData, i)
            '20121118 (%99) データコンバード機能　START
            If cDCUData.DiscrimNo = KEITOU.DiscrimNo Then
                cDCUData = rDCUData.Clone()
                '20121118 (%99) データコンバード機能　END
                cDCUData.DiscrimNo = -1
                FilePut(iRec, cDCUData, i)
            End If
        Next i
        FileClose(iRec)
        iRec = 0

NextProcess:
        If iRec > 0 Then FileClose(iRec)
        DelSDU = rCnt
        With AppMain.GBLDebugTrace
            .ZZExit("DelSDU " & CStr(rCnt))
        End With
        Exit Function
ErrorHandler:
        If iRec > 0 Then FileClose(iRec)
        rCnt = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル SDU")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
    ''' <summary>
    ''' Deletes the child systems of a category-6 system. Every .KEI record whose ParentNo equals
    ''' the system's DiscrimNo is released from its rooms and marked deleted in the same way
    ''' DeleteKEITOU marks the parent.
    ''' </summary>
    Private Function DelSDUChild(ByRef KEITOU As typAck.KeitouInformRec) As Short
        Dim KEITOU2 As typAck.KeitouInformRec
        Dim iRecs, i, iRec, rCnt, wRet As Short

        DelSDUChild = 0
        rCnt = 0
        On Error GoTo ErrorHandler
        With AppMain.GBLDebugTrace
            .ZZEnt("DelSDUChild")
        End With
        ' The buffer is prepared with setDataForFilePut before Len(KEITOU2) is used as the record
        ' length for opening .KEI and counting its records.
        KEITOU2.setDataForFilePut()
        iRec = FileOpenMan(GBL_WorkingDirectory & ".KEI", "RAND_RW", Len(KEITOU2))
        If iRec < 0 Then
            rCnt = -1
            GoTo NextProcess
        End If
        iRecs = LOF(iRec) / Len(KEITOU2)
        For i = 1 To iRecs
            FileGet(iRec, KEITOU2, i)
            If KEITOU2.ParentNo = KEITOU.DiscrimNo Then
                ' A failing CancelROOM stops the scan and returns its code. Children already
                ' processed stay written as deleted.
                wRet = CancelROOM(KEITOU2)
                If wRet < 0 Then
                    rCnt = wRet
                    GoTo NextProcess
                End If
                KEITOU2.DiscrimNo = -1
                KEITOU2.Syukei = 999000 + KEITOU2.RecNo
                KEITOU2.Kigou = ""
                KEITOU2.Meisyou = ""
                KEITOU2.PrintFG = 0 '@@@
                KEITOU2.EG = 0 '@@@
                '  20120724 %%98START
                KEITOU2.Compact = 0
                '  20120724 %%98END
                KEITOU2.setDataForFilePut()
                ' The child is written at its own RecNo, the same way DeleteKEITOU writes the
                ' parent.
                FilePut(iRec, KEITOU2, KEITOU2.RecNo)
            End If
        Next i
        FileClose(iRec)
        iRec = 0
NextProcess:
        If iRec > 0 Then FileClose(iRec)
        DelSDUChild = rCnt
        With AppMain.GBLDebugTrace
            .ZZExit("DelSDUChild " & CStr(rCnt))
        End With
        Exit Function
ErrorHandler:
        If iRec > 0 Then FileClose(iRec)
        rCnt = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル SDU")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Detaches the system from every room in .ROM that uses it as primary equipment
    ''' (ACN.DiscrimNo) or secondary equipment (ACN.DiscrimNoM). For each changed room, its zone
    ''' record in .ZON is reset. Returns 0, or -1 if either file cannot be opened.
    ''' </summary>
    Private Function CancelROOM(ByRef KEITOU As typAck.KeitouInformRec) As Short
        Dim i, j, iRec, kRec, zRec, rCnt As Short
        Dim cRMData As typAcr.RoomConditionRec
        Dim cZOData As typAcz.RoomZoneRec
        Dim bChange As Short

        CancelROOM = 0
        rCnt = 0
        On Error GoTo ErrorHandler
        With AppMain.GBLDebugTrace
            .ZZEnt("CancelROOM")
        End With
        iRec = 0
        kRec = 0
        bChange = 0
        Call cRMData.Initialize()
        Call cZOData.Initialize()
        iRec = FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
        If iRec < 0 Then
            rCnt = -1
            GoTo NextProcess
        End If
        j = LOF(iRec) / typAcr.RoomConditionRecLength
        For i = 1 To j
            With cRMData
                .ROOM.Kai = ""
                .ROOM.Kigou = ""
                .ROOM.Meisyou = ""
                FileGet(iRec, cRMData, i)
                ' Only the primary branch runs when the primary matches. For Syukei 50101,
                ' ClearRoom type 1 is also applied, which zeroes DiscrimNoM and ACV(1).
                If .ACN.DiscrimNo = KEITOU.DiscrimNo Then
                    Call ClearRoom(cRMData, 0)
                    If KEITOU.Syukei = 50101 Then Call ClearRoom(cRMData, 1) '@20110606追加
                    bChange = 1
                Else
                    If .ACN.DiscrimNoM = KEITOU.DiscrimNo Then
                        Call ClearRoom(cRMData, 1)
                        bChange = 1
                    End If
                End If
                ' bChange is set back to 0 at the end of this block, so each room is judged on its
                ' own.
                If bChange = 1 Then
                    cRMData.setDataForFilePut()
                    FilePut(iRec, cRMData, i)
                    ' The zone file is opened and closed once for each changed room. If it cannot
                    ' be opened, -1 is returned and the scan stops; the room record already
                    ' written stays changed.
                    kRec = FileOpenMan(GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
                    If kRec < 0 Then
                        rCnt = -1
                        Exit For
                    End If
                    FileGet(kRec, cZOData, .ZoneRecNo)
                    ' This check runs after ClearRoom, so it sees the primary number left on the
                    ' room. A promoted secondary of 4012 gives 4012 \ 1000 = 4, so zone 0 gets use
                    ' 94; a cleared primary of 0 falls to the else branch.
                    If .ACN.DiscrimNo \ 1000 = 4 Then
                        '  4:機器設置スペース
                        cZOData.Zone(0).UseNo = 94
                        For zRec = 1 To 4
                            ' A UseNo of -1 marks an unused zone, and such zones are left as they
                            ' are.
                            If cZOData.Zone(zRec).UseNo <> -1 Then
                                cZOData.Zone(zRec).UseNo = 90
                            End If
                        Next zRec
                    Else
                        For zRec = 0 To 4
                            If cZOData.Zone(zRec).UseNo <> -1 Then
                                cZOData.Zone(zRec).UseNo = 90
                            End If
                        Next zRec
                    End If
                    ' The whole room area goes back to zone 0, with its shares zeroed and Qr
                    ' restored from qro. Each perimeter zone with a direction (DirectNo > -1) gets
                    ' area 0 and PRShare 100.
                    cZOData.Zone(0).Area = .ROOM.MENSEKI
                    cZOData.Zone(0).PRShare = 0
                    cZOData.Zone(0).OAShare = 0
                    cZOData.Zone(0).Qr = cZOData.Zone(0).qro
                    For zRec = 1 To 4
                        If cZOData.Zone(zRec).DirectNo > -1 Then
                            cZOData.Zone(zRec).Area = 0
                            cZOData.Zone(zRec).PRShare = 100
                            cZOData.Zone(zRec).OAShare = 0
                            cZOData.Zone(zRec).Qr = cZOData.Zone(zRec).qro
                        End If
                    Next zRec
                    For zRec = 0 To 4
                        cZOData.SenteiFlag(zRec) = 0
                    Next zRec
                    cZOData.SenteiFlagGU = 0
                    FilePut(kRec, cZOData, .ZoneRecNo)
                    FileClose(kRec)
                    kRec = 0
                    bChange = 0
                End If
            End With
        Next i
NextProcess:
        If iRec > 0 Then FileClose(iRec)
        CancelROOM = rCnt
        With AppMain.GBLDebugTrace
            .ZZExit("CancelROOM " & CStr(rCnt))
        End With
        Exit Function
ErrorHandler:
        ' Both the zone file and the room file are closed, if still open, before the error is
        ' re-raised.
        If kRec > 0 Then FileClose(kRec)
        If iRec > 0 Then FileClose(iRec)
        rCnt = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' DELTYPE 0 clears the primary slot (ACN.DiscrimNo and ACV(0)). Any other value clears the
    ''' secondary slot (DiscrimNoM and ACV(1)).
    ''' </summary>
    Private Sub ClearRoom(ByRef RMD As typAcr.RoomConditionRec, _
                              ByRef DELTYPE As Short)
        If DELTYPE = 0 Then
            ' When a secondary exists, it moves up to primary and its old slot is zeroed. For
            ' example, DiscrimNo 3005 with DiscrimNoM 4012 ends as DiscrimNo 4012 and DiscrimNoM
            ' 0. Otherwise the primary becomes 0.
            If RMD.ACN.DiscrimNoM > 0 Then
                With RMD.ACN
                    .DiscrimNo = .DiscrimNoM
                    .DiscrimNoM = 0
                End With
                RMD.ACV(0) = RMD.ACV(1)
                With RMD.ACV(1)
                    .qv = 0
                    .VNum = 0
                    .V1 = 0
                    .Qrc = 0
                    .dth = 0
                    .Qrh = 0
                    .Qr = 0
                End With

            Else
                With RMD.ACN
                    .DiscrimNo = 0
                End With
                With RMD.ACV(0)
                    .qv = 0
                    .VNum = 0
                    .V1 = 0
                    .Qrc = 0
                    .dth = 0
                    .Qrh = 0
                    .Qr = 0
                End With
            End If
        Else
            RMD.ACN.DiscrimNoM = 0
            With RMD.ACV(1)
                .qv = 0
                .VNum = 0
                .V1 = 0
                .Qrc = 0
                .dth = 0
                .Qrh = 0
                .Qr = 0
            End With
        End If
    End Sub

End Class
