' Keeps one SDU record per system in the random-access .SDU work file, and clears SenteiFlag
' fields in the .KEI and .ZON work files. SDURecGet is the lookup the readers share: it scans the
' .SDU file once and gives the record number of a system, the first free slot, or one past the
' end. SDURead and SDUReadByParentNo build on that lookup, SDUWrite stores a record at a number
' the caller supplies, and IinitSDUDATA fills defaults. Each routine opens and closes the files it
' uses, except that gResetSDUSanteiFlg reuses any handles its caller passes in, as
' gResetSDUSanteiFlgByRomRec does.
Imports System.Runtime.InteropServices

Module SelectSDUSub
    ''' <summary>
    ''' Resets the record with Initialize, then overwrites the Ventirate and Capacity fields with
    ''' fixed defaults. DiscrimNo is taken from GBL_KEITOU, so a caller that wants another system
    ''' must set DiscrimNo afterwards, as SDUReadByParentNo does.
    ''' </summary>
    Public Sub IinitSDUDATA(ByRef SDUDATA As TypAcsdu.SDUInformRec)
        SDUDATA.Initialize()
        SDUDATA.DiscrimNo = GBL_KEITOU.DiscrimNo
        With SDUDATA.Ventirate
            .t3c = 18.0 : .rh3c = 90.0 : .qhlp = 66.0 : .t6cDB = 60.0 : .Qp = 30.0 : .x4c = 0.0
            .hatsugenC = 50 : .x5c = 0.0 : .t3h = 40.0 : .QRA = 0 : .raitW = 0.0 : .hatsugenH = 25.0
            .x5h = 0.0 : .OAtot = 0 : .Kashitsu = 2 : .Kashikou = 0 : .Hour = 2
            .t4cDB = 0.0 : .x4cX = 0.0 : .t6hDB = 0.0 : .x6hX = 0.0
        End With
        With SDUDATA.Capacity
            .KeisanKubun = 1
            .qc = 0.0 : .qh = 0.0 : .qcr = 0.0 : .Hc = 0 : .cK4 = 1.05 : .Hh = 0 : .hK4 = 1.05 : .Hcr = 0 : .cK4r = 1.05
            .tcw = 7.0 : .tww = 55.0 : .dtwc = 5.0 : .dtwh = 0.0 : .Water = 0.0
            .twwr = 55.0 : .dtwhr = 5.0 : .Waterr = 0.0
            .tcDB = 0.0 : .tcWB = 0.0 : .thDB = 0.0 : .thWB = 0.0
            .thDBr = 0.0 : .thWBr = 0.0
            .Gs = 0.0 : .GT = 0.0

            .RegHkind = 1
            .RegHDB = 60.0
            .RegHQ = 0
            .RegHSteam = 0
            .RegHR = 0
            .KoritsuSL = 55

            .cK4DRotor = 1.05
            .cK5DRotor = 0.9
            .KoritsuSLN = 0

            .KoritsuWL = 25

            .hK4DRotor = 1.05
            .hK5DRotor = 0.9

            .tcDBDRotor = 0.0
            .tcWBDRotor = 0.0
            .thDBDRotor = 0.0
            .thWBDRotor = 0.0

            .thDBKashitu = 0.0
            .thWBKashitu = 0.0
        End With
    End Sub
    ''' <summary>
    ''' Reads the SDU record of system plDiscrimNo. A system with no record in the file
    ''' gets default values in SDUDATA, and nothing is written to the file. Returns 0, or -1 when
    ''' the lookup or the file open fails.
    ''' </summary>
    Public Function SDUReadByParentNo(ByRef SDUDATA As TypAcsdu.SDUInformRec, ByVal plDiscrimNo As Integer) As Short
        Dim ErrCode As Short
        Dim InitFlg As Short
        Dim SduFileNo As Short
        Dim wTotal As Short
        Dim RecNo As Short

        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZEnt("SDUReadByParentNo")

        ErrCode = 0
        SduFileNo = -1

        ' SDURecGet fills RecNo with this system's record, the first free slot (DiscrimNo -1), or
        ' one past the last record. A negative result means the lookup failed, and it is passed
        ' back as the return value.
        InitFlg = SDURecGet(plDiscrimNo, RecNo)
        If InitFlg < 0 Then
            ErrCode = InitFlg
        Else

            SduFileNo = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".SDU", "RAND_RW", TypAcsdu.SDUInformRecLength)
            If SduFileNo < 0 Then
                ErrCode = -1
            Else
                ' The record count is the file length divided by the record length, so a file
                ' holding 3 records gives 3. A RecNo above that count means the system has no
                ' record yet.
                wTotal = CShort((FileSystem.LOF(SduFileNo) / TypAcsdu.SDUInformRecLength))
                If RecNo <= wTotal Then
                    FileGet(SduFileNo, SDUDATA, RecNo)
                End If
                ' Both cases give a fresh default record: a number past the end, or a slot inside
                ' the file whose stored DiscrimNo differs, such as a free slot marked -1. The
                ' record is only built in memory, and SDUWrite must be called to store it.
                If RecNo > wTotal OrElse SDUDATA.DiscrimNo <> plDiscrimNo Then
                    '新規のSDUならデータ初期化
                    IinitSDUDATA(SDUDATA)
                    SDUDATA.DiscrimNo = plDiscrimNo
                End If
            End If
        End If

        ' A handle is closed only when it was opened (positive). It stays -1 when the lookup
        ' failed and is negative when the open failed.
        If (SduFileNo > 0) Then
            FileSystem.FileClose(SduFileNo)
            SduFileNo = 0
        End If

        SDUReadByParentNo = ErrCode

        Call AppMain.GBLDebugTrace.ZZExit("SDUReadByParentNo " & CStr(ErrCode))
        Exit Function

' After the file is closed, Err.Raise passes the error to the caller, with its description
' replaced by the FileErrorMessage text for the SDU work file.
ErrorHandler:
        If (SduFileNo > 0) Then
            FileSystem.FileClose(SduFileNo)
        End If
        ErrCode = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル SDU")
        Err.Raise(Err.Number, Err.Source, Err.Description)

        SDUReadByParentNo = -1
    End Function
    ''' <summary>
    ''' SDUデータを参照して各親のSDU判定フラグをRESETする
    ''' </summary>
    ''' <param name="plRomRecNo">作業用ROMファイルのレコードNO</param>
    ''' <param name="piRomFileNo">作業用ROMファイルNO</param>
    ''' <param name="piZonFileNo">作業用ZONファイルNO</param>
    Public Function gResetSDUSanteiFlgByRomRec(ByVal plRomRecNo As Integer, _
                                               ByVal piRomFileNo As Short, _
                                               ByVal piZonFileNo As Short) As Short

        Dim KeiROW As Short
        Dim KeiTotal As Short
        Dim oROM As New TypAcr.RoomConditionRec
        Dim oKEI As New TypAck.KeitouInformRec
        Dim RtnCode As Short
        Dim KeiFileNo As Short
        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZEnt("gResetSDUSanteiFlgByRomRec")

        RtnCode = 0

        oROM.Initialize()
        oROM.ROOM.Kai = ""
        oROM.ROOM.Kigou = ""
        oROM.ROOM.Meisyou = ""
        ' Only the room's ACN.DiscrimNo is used afterwards, to find the system the room belongs
        ' to.
        FileGet(piRomFileNo, oROM, plRomRecNo)

        '系統作業用ファイルオープン
        KeiFileNo = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".KEI", "RAND_RW", Len(oKEI))
        If KeiFileNo < 0 Then
            RtnCode = -1
            GoTo Exit_MODULE
        End If
        KeiTotal = CType(FileSystem.LOF(KeiFileNo) / Len(oKEI), Short)
        ' Systems are scanned in file order. The first one whose DiscrimNo matches the room and
        ' that has a parent (ParentNo > 0) triggers the reset of that parent, and the scan stops.
        ' A matching system without a parent does not stop the scan, and no reset is done for it.
        For KeiROW = 1 To KeiTotal
            FileGet(KeiFileNo, oKEI, KeiROW)
            If oKEI.DiscrimNo = oROM.ACN.DiscrimNo Then
                If oKEI.ParentNo > 0 Then
                    ' The open KEI handle and the caller's ROM and ZON handles are passed on, so
                    ' gResetSDUSanteiFlg neither reopens nor closes them. Its writes go through
                    ' the same KEI handle this loop reads from.
                    Call gResetSDUSanteiFlg(oKEI.ParentNo, CShort(KeiFileNo), piRomFileNo, piZonFileNo)
                    Exit For
                End If
            End If
        Next
        FileSystem.FileClose(KeiFileNo)
        ' Zeroing the handle after the close keeps Exit_MODULE from closing it a second time.
        KeiFileNo = 0

Exit_MODULE:
        If (KeiFileNo > 0) Then
            FileSystem.FileClose(KeiFileNo)
        End If

        gResetSDUSanteiFlgByRomRec = RtnCode

        Call AppMain.GBLDebugTrace.ZZExit("gResetSDUSanteiFlgByRomRec " & CStr(RtnCode))
        Exit Function

ErrorHandler:
        If (KeiFileNo > 0) Then
            FileSystem.FileClose(KeiFileNo)
        End If

        RtnCode = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
        Err.Raise(Err.Number, Err.Source, Err.Description)

        gResetSDUSanteiFlgByRomRec = RtnCode
    End Function
    ''' <param name="plDiscrimNo">親系統NO</param>
    ''' <param name="piKeiFileNo">作業用KEIファイルNO ※ファイルをオープンせずに使用する場合のみセットする</param>
    ''' <param name="piRomFileNo">作業用ROMファイルNO ※ファイルをオープンせずに使用する場合のみセットする</param>
    ''' <param name="piZonFileNo">作業用ZONファイルNO ※ファイルをオープンせずに使用する場合のみセットする</param>
    ''' <returns>ErrorCode</returns>
    Public Function gResetSDUSanteiFlg(ByVal plDiscrimNo As Integer, _
                                       Optional ByVal piKeiFileNo As Short = -1, _
                                       Optional ByVal piRomFileNo As Short = -1, _
                                       Optional ByVal piZonFileNo As Short = -1) As Short


        Dim KEIWork As New TypAck.KeitouInformRec
        Dim Zonwork As New TypAcz.RoomZoneRec
        Dim ROMDATA As New TypAcr.RoomConditionRec

        Dim Sys As Short 'WORK：系統数
        Dim RomNo As Short 'WORK：ROM数

        Dim SYSTEMTOTAL As Short '系統作業用ファイルレコード総数
        Dim ZONETOTAL As Short 'Zone作業用ファイルレコード総数
        Dim ROMTOTAL As Short '部屋条件作業用ファイルレコード総数

        Dim SYSTEMFILE As Short '系統用ファイルナンバー
        Dim ZONEFILE As Short 'Zone用ファイルナンバー
        Dim ROMFILE As Short '部屋条件用ファイルナンバー

        Dim RtnCode As Short
        Dim RW As Short

        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZEnt("gResetSDUSanteiFlg")

        RtnCode = 0

        'ワークのセット
        ROMDATA.Initialize()
        Zonwork.Initialize()

        '系統作業用ファイルオープン
        If piKeiFileNo = -1 Then
            SYSTEMFILE = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".KEI", "RAND_RW", Len(KEIWork))
            If SYSTEMFILE < 0 Then
                RtnCode = -1
                GoTo Exit_MODULE
            End If
        Else
            SYSTEMFILE = piKeiFileNo
        End If

        SYSTEMTOTAL = CShort(FileSystem.LOF(SYSTEMFILE) / Len(KEIWork))

        If piRomFileNo = -1 Then
            ROMFILE = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_RW", TypAcr.RoomConditionRecLength)
            If ROMFILE < 0 Then
                RtnCode = -1
                GoTo Exit_MODULE
            End If
        Else
            ROMFILE = piRomFileNo
        End If

        ROMTOTAL = CShort(FileSystem.LOF(ROMFILE) / TypAcr.RoomConditionRecLength)

        If piZonFileNo = -1 Then
            ZONEFILE = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ZON", "RAND_RW", TypAcz.RoomZoneRecLength)
            If ZONEFILE < 0 Then
                RtnCode = -1
                GoTo Exit_MODULE
            End If
        Else
            ZONEFILE = piZonFileNo
        End If

        ZONETOTAL = CShort(FileSystem.LOF(ZONEFILE) / TypAcz.RoomZoneRecLength)

        '系統作業用ファイルの読込み
        For Sys = 1 To SYSTEMTOTAL
            FileGet(SYSTEMFILE, KEIWork, Sys)
            If KEIWork.ParentNo = plDiscrimNo Then '親IDが一致した場合
                KEIWork.SenteiFlag = 0
                For RomNo = 1 To ROMTOTAL
                    'ROMデータの読込み
                    ROMDATA.ROOM.Kai = ""
                    ROMDATA.ROOM.Kigou = ""
                    ROMDATA.ROOM.Meisyou = ""
                    FileGet(ROMFILE, ROMDATA, RomNo)
                    ' Only rooms with Cond 1 or 3 are considered, and only when they belong to
                    ' this child system.
                    If ROMDATA.Cond = 1 Or ROMDATA.Cond = 3 Then
                        ' Integer division by 1000 takes the thousands part of the system number.
                        ' Systems in the 2000 range are skipped (2005 \ 1000 = 2), while 1005 \
                        ' 1000 = 1 has its zones cleared.
                        If ROMDATA.ACN.DiscrimNo = KEIWork.DiscrimNo And (KEIWork.DiscrimNo \ 1000) <> 2 Then
                            ' The zone record is addressed through the room's ZoneRecNo; it is
                            ' read, changed and written back in place. Rooms that share a
                            ' ZoneRecNo clear the same record again.
                            FileGet(ZONEFILE, Zonwork, ROMDATA.ZoneRecNo)
                            ' All five SenteiFlag entries (0 to 4) are zeroed, plus SenteiFlagGU.
                            For RW = 0 To 4
                                Zonwork.SenteiFlag(RW) = 0
                            Next
                            Zonwork.SenteiFlagGU = 0
                            FilePut(ZONEFILE, Zonwork, ROMDATA.ZoneRecNo)
                        End If
                    End If
                Next
                ' setDataForFilePut is called on the record before every FilePut of a KEI record
                ' in this module.
                KEIWork.setDataForFilePut()
                FilePut(SYSTEMFILE, KEIWork, Sys)
            End If
            If KEIWork.DiscrimNo = plDiscrimNo Then
                KEIWork.SenteiFlag = 0
                KEIWork.setDataForFilePut()
                FilePut(SYSTEMFILE, KEIWork, Sys)
            End If
        Next Sys

        If piKeiFileNo = -1 Then
            FileSystem.FileClose(SYSTEMFILE)
        End If

        If piRomFileNo = -1 Then
            FileSystem.FileClose(ROMFILE)
        End If

        If piZonFileNo = -1 Then
            FileSystem.FileClose(ZONEFILE)
        End If

        ' Zeroing the handles after the normal close keeps Exit_MODULE from closing them again. A
        ' handle that was never opened is still 0 and a failed open is negative, so neither is
        ' closed there.
        SYSTEMFILE = 0
        ROMFILE = 0
        ZONEFILE = 0

Exit_MODULE:
        '作業用ファイルクローズ処理
        If SYSTEMFILE > 0 And piKeiFileNo = -1 Then FileSystem.FileClose(SYSTEMFILE)
        If ROMFILE > 0 And piRomFileNo = -1 Then FileSystem.FileClose(ROMFILE)
        If ZONEFILE > 0 And piZonFileNo = -1 Then FileSystem.FileClose(ZONEFILE)

        gResetSDUSanteiFlg = RtnCode

        Call AppMain.GBLDebugTrace.ZZExit("gResetSDUSanteiFlg " & CStr(RtnCode))
        Exit Function

ErrorHandler:
        ' オープン中でエラーになった場合にだけクローズ
        If SYSTEMFILE > 0 And piKeiFileNo = -1 Then FileSystem.FileClose(SYSTEMFILE)
        If ROMFILE > 0 And piRomFileNo = -1 Then FileSystem.FileClose(ROMFILE)
        If ZONEFILE > 0 And piZonFileNo = -1 Then FileSystem.FileClose(ZONEFILE)

        RtnCode = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
        Err.Raise(Err.Number, Err.Source, Err.Description)

        '関数値にエラーコードを返す
        gResetSDUSanteiFlg = RtnCode

    End Function
    ''' <summary>
    ''' Looks up the record of SDUDATA.DiscrimNo and returns its number in RecNo. When that number
    ''' lies inside the file, the stored record replaces SDUDATA. When it lies past the end, SDUDATA
    ''' as passed in is written there, so the system has a record from then on. Unlike
    ''' SDUReadByParentNo, no defaults are filled and no DiscrimNo check is done.
    ''' </summary>
    Public Function SDURead(ByRef SDUDATA As TypAcsdu.SDUInformRec, ByRef RecNo As Short) As Short
        Dim ErrCode As Short
        Dim InitFlg As Short
        Dim SduFileNo As Short
        Dim wTotal As Short

        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZEnt("SDURead")

        ErrCode = 0
        SduFileNo = -1

        InitFlg = SDURecGet(SDUDATA.DiscrimNo, RecNo)
        If InitFlg < 0 Then
            ErrCode = InitFlg
        Else

            SduFileNo = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".SDU", "RAND_RW", TypAcsdu.SDUInformRecLength)
            If SduFileNo < 0 Then
                ErrCode = -1
            Else
                wTotal = CShort((FileSystem.LOF(SduFileNo) / TypAcsdu.SDUInformRecLength))
                If RecNo <= wTotal Then
                    FileGet(SduFileNo, SDUDATA, RecNo)
                Else
                    FilePut(SduFileNo, SDUDATA, RecNo)
                End If
            End If
        End If

        If (SduFileNo > 0) Then
            FileSystem.FileClose(SduFileNo)
            SduFileNo = 0
        End If

        SDURead = ErrCode

        Call AppMain.GBLDebugTrace.ZZExit("SDURead " & CStr(ErrCode))
        Exit Function

ErrorHandler:
        If (SduFileNo > 0) Then
            FileSystem.FileClose(SduFileNo)
        End If
        ErrCode = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル SDU")
        Err.Raise(Err.Number, Err.Source, Err.Description)

        SDURead = -1
    End Function
    ''' <summary>
    ''' Scans every record once. RecNo becomes the last record whose DiscrimNo matches, else the
    ''' first free record (DiscrimNo -1), else totalRec + 1. Example: stored numbers 1001, -1, 1002,
    ''' -1 give 3 for 1002 and 2 for 1003; with only 1001 and 1002 stored, 1003 gets 3. Returns 0,
    ''' or -1 if the file can't be opened, in which case RecNo is left as the caller passed it.
    ''' </summary>
    Public Function SDURecGet(ByRef DiscrimNo As Short, ByRef RecNo As Short) As Short
        Dim SDUDATA As New TypAcsdu.SDUInformRec
        Dim SduFileNo As Short
        Dim SDU As Short
        Dim totalRec As Short
        Dim FreeRec As Short
        Dim ErrCode As Short


        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZEnt("SDURecGet")

        SDUDATA.Initialize()

        ErrCode = 0
        SduFileNo = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".SDU", "RAND_RW", TypAcsdu.SDUInformRecLength)
        If SduFileNo < 0 Then
            ErrCode = -1
            GoTo Exit_MODULE
        End If

        totalRec = CShort(FileSystem.LOF(SduFileNo) / TypAcsdu.SDUInformRecLength)

        RecNo = -1
        FreeRec = -1
        For SDU = 1 To totalRec
            FileGet(SduFileNo, SDUDATA, SDU)

            ' There is no Exit For here, so if a number appears more than once the later record
            ' wins.
            If SDUDATA.DiscrimNo = DiscrimNo Then
                RecNo = SDU
            End If

            If SDUDATA.DiscrimNo = -1 Then
                ' Only the first free slot is kept, so freed records are reused lowest first.
                If (FreeRec = -1) Then
                    FreeRec = SDU
                End If
            End If

        Next
        FileSystem.FileClose(SduFileNo)
        SduFileNo = 0
        If FreeRec = -1 Then
            FreeRec = totalRec + 1
        End If
        If RecNo = -1 Then
            RecNo = FreeRec
        End If
Exit_MODULE:
        If SduFileNo > 0 Then FileSystem.FileClose(SduFileNo)

        SDURecGet = ErrCode

        Call AppMain.GBLDebugTrace.ZZExit("SDURecGet " & CStr(ErrCode))

        Exit Function

ErrorHandler:
        If SduFileNo > 0 Then FileSystem.FileClose(SduFileNo)
        ErrCode = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル SDU")
        Err.Raise(Err.Number, Err.Source, Err.Description)

        SDURecGet = -1
    End Function
    ''' <summary>
    ''' Stores SDUDATA at RecNo, opening the file in RAND_W mode. RecNo normally comes from
    ''' SDURecGet or SDURead, and a number past the end extends the file. RecNo itself is not
    ''' changed.
    ''' </summary>
    Public Function SDUWrite(ByRef SDUDATA As TypAcsdu.SDUInformRec, ByRef RecNo As Short) As Short
        Dim SduFileNo As Short
        Dim ErrCode As Short

        On Error GoTo ErrorHandler

        Call AppMain.GBLDebugTrace.ZZEnt("SDUWrite")

        ErrCode = 0
        SduFileNo = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".SDU", "RAND_W", TypAcsdu.SDUInformRecLength)
        If SduFileNo < 0 Then
            ErrCode = -1
        Else
            FilePut(SduFileNo, SDUDATA, RecNo)
        End If
        If SduFileNo > 0 Then
            FileSystem.FileClose(SduFileNo)
            SduFileNo = 0
        End If
        SDUWrite = ErrCode

        Call AppMain.GBLDebugTrace.ZZExit("SDUWrite " & CStr(ErrCode))

        Exit Function

ErrorHandler:
        If SduFileNo > 0 Then
            FileSystem.FileClose(SduFileNo)
        End If
        ErrCode = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル DCU")
        Err.Raise(Err.Number, Err.Source, Err.Description)

        SDUWrite = -1
    End Function
End Module
