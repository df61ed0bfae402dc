' Formats the rooms held in GBL_SELROOM as tab-separated rows for a room-selection list, and keeps
' the fixed-length work files under GBL_WorkingDirectory (.ACP, .ACU, .FCC, .ROM, .ZON, .KEI,
' .KSL) in step as rooms are assigned to or released from systems. The row builders take each
' system's symbol and sort key from the item strings in the lstMKeitouSort lists of frmMSelKeito
' and frmMSelKeitoSDU, and append a floor key built by GetRoomSORTKey. The record finders scan a
' file and return record numbers; the delete routines call them first, then free each matched
' record by writing DiscrimNo -1, the marker the finders treat as an empty slot. SetDiscrimNo
' changes GBL_SELROOM before it calls SetRoomNum, because room counts are recounted from that
' array against GBL_SelRoomNum and GBL_KEITOU. The file routines return 0 on success or -1 when
' FileOpenMan fails, and they re-raise runtime errors with a file-specific description.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module SelRoomSub

    ''' <summary>
    ''' Builds one list row for GBL_SELROOM(nowrec): an optional row number, four room fields, a
    ''' selection mark, four usage cells, the system symbol and then three trailing key columns.
    ''' Every branch below emits the same number of cells, so the columns stay aligned whatever the
    ''' flags are.
    ''' </summary>
    Public Function GetMDispRoomData(ByRef R As Short, ByRef nowrec As Short) As String

        Dim i As Short
        Dim j As Short
        Dim buf As String
        Dim Kigou As String
        Dim SORTKEY As String


        GBLDebugTrace.ZZEnt("GetMDispRoomData")

        j = 0
        If R > 0 Then
            ' Right-justifies R in three characters: R = 7 gives "  7", and R = 1234 gives "234"
            ' because Right keeps only the last three. When R is 0 or negative the row starts
            ' directly with ROOMS.
            buf = VB.Right("   " & CStr(R), 3) & Chr(9)

        Else
            buf = ""
        End If

        buf = buf & GBL_SELROOM(nowrec).ROOMS & Chr(9) & _
                    GBL_SELROOM(nowrec).ROOMM & Chr(9) & _
                    GBL_SELROOM(nowrec).ROOM & Chr(9) & _
                    Strf(GBL_SELROOM(nowrec).ROOMA, 6, 1)

        '用途をセット
        If GBL_SELROOM(nowrec).SelFlag = 1 Then
            ' A selected room gets ○ plus four cells. When SelFlagM is also 1, ◎ lands in the cell
            ' whose position equals ACFlagM, so ACFlagM = 2 yields blank, ◎, blank, blank, and a
            ' value outside 1 to 4 leaves all four blank.
            buf = buf & Chr(9) & "○"

            If GBL_SELROOM(nowrec).SelFlagM = 1 Then
                For i = 1 To 4
                    If GBL_SELROOM(nowrec).ACFlagM = i Then
                        buf = buf & Chr(9) & "◎"
                    Else
                        buf = buf & Chr(9) & "　"

                    End If
                Next i
            Else
                For i = 1 To 4
                    buf = buf & Chr(9) & "　"
                Next i
            End If
        Else
            ' An unselected room gets a blank mark cell and ● in the cell matching ACFlag, with
            ' the same 1-to-4 range rule.
            buf = buf & Chr(9) & "　"
            For i = 1 To 4
                If GBL_SELROOM(nowrec).ACFlag = i Then
                    buf = buf & Chr(9) & "●"
                Else
                    buf = buf & Chr(9) & "　"
                End If
            Next i
        End If

        '系統記号をセット
        If GBL_SELROOM(nowrec).DiscrimNo > 0 And GBL_KEITOU.DiscrimNo <> GBL_SELROOM(nowrec).DiscrimNo Then
            ' A room assigned to a different system shows that system's symbol and sort key. When
            ' the room's DiscrimNo is the system being edited, this test fails and DiscrimNoM is
            ' used instead, if it is set.
            Kigou = GetMKeitouKigou(GBL_SELROOM(nowrec).DiscrimNo)
            buf = buf & Chr(9) & Kigou
            SORTKEY = GetMKeitouSortkey(GBL_SELROOM(nowrec).DiscrimNo)
        ElseIf GBL_SELROOM(nowrec).DiscrimNoM > 0 Then
            Kigou = GetMKeitouKigou(GBL_SELROOM(nowrec).DiscrimNoM)
            buf = buf & Chr(9) & Kigou
            SORTKEY = GetMKeitouSortkey(GBL_SELROOM(nowrec).DiscrimNoM)
        Else
            ' Unassigned rooms get ten spaces and the same "00000" plus ten spaces key that
            ' GetMKeitouSortkey returns for an unlisted system, so both kinds of row sort
            ' together.
            buf = buf & Chr(9) & "          "
            SORTKEY = "00000          "

        End If

        ' The floor key, nowrec and the system sort key close the row; nowrec lets a row taken
        ' from a sorted list be traced back to its GBL_SELROOM entry.
        Kigou = GetRoomSORTKey(GBL_SELROOM(nowrec).ROOMS)
        buf = buf & Chr(9) & Kigou & _
                    Chr(9) & CStr(nowrec) & _
                    Chr(9) & SORTKEY

        GetMDispRoomData = buf
        GBLDebugTrace.ZZExit("GetMDispRoomData")
        Exit Function
    End Function

    ''' <summary>
    ''' Variant of GetMDispRoomData with six usage cells. Position 4 is never written and a blank
    ''' cell is appended instead; position 6 shows ● for an unselected room only when pblIsSDU is
    ''' True; and a room in a sibling child system takes its symbol from the frmMSelKeitoSDU list.
    ''' </summary>
    Public Function GetMDispRoomData2(ByRef R As Short, ByRef nowrec As Short, ByVal pblIsSDU As Boolean) As String
        Dim i As Short
        Dim j As Short
        Dim buf As String
        Dim Kigou As String
        Dim SORTKEY As String

        GBLDebugTrace.ZZEnt("GetMDispRoomData2")
        j = 0
        If R > 0 Then
            buf = VB.Right("   " & CStr(R), 3) & Chr(9)
        Else
            buf = ""
        End If

        buf = buf & GBL_SELROOM(nowrec).ROOMS & Chr(9) & _
                    GBL_SELROOM(nowrec).ROOMM & Chr(9) & _
                    GBL_SELROOM(nowrec).ROOM & Chr(9) & _
                    Strf(GBL_SELROOM(nowrec).ROOMA, 6, 1)

        '用途をセット
        If GBL_SELROOM(nowrec).SelFlag = 1 Then
            buf = buf & Chr(9) & "○"

            If GBL_SELROOM(nowrec).SelFlagM = 1 Then
                ' Positions 1, 2, 3, 5 and 6 emit five cells, and the blank appended after the
                ' loop makes six, matching the six blanks of the SelFlagM = 0 branch. ACFlagM = 4
                ' therefore never shows ◎.
                For i = 1 To 6
                    If i = 4 Then
                        '事務所をスキップ
                    ElseIf GBL_SELROOM(nowrec).ACFlagM = i Then
                        buf = buf & Chr(9) & "◎"
                    Else
                        buf = buf & Chr(9) & "　"
                    End If
                Next i
                buf = buf & Chr(9) & "　"
            Else
                For i = 1 To 6
                    buf = buf & Chr(9) & "　"
                Next i
            End If
        Else
            buf = buf & Chr(9) & "　"
            For i = 1 To 6
                If i = 4 Then
                    '事務所をスキップ
                ElseIf i = 6 Then
                    ' Position 6 depends only on pblIsSDU, so ACFlag = 6 by itself gives a blank
                    ' here.
                    If pblIsSDU Then
                        buf = buf & Chr(9) & "●"

                    Else
                        buf = buf & Chr(9) & "　"
                    End If
                ElseIf GBL_SELROOM(nowrec).ACFlag = i Then
                    buf = buf & Chr(9) & "●"
                Else
                    buf = buf & Chr(9) & "　"
                End If
            Next i
            buf = buf & Chr(9) & "　"
        End If

        '系統記号をセット
        If GBL_SELROOM(nowrec).DiscrimNo > 0 And GBL_KEITOU.DiscrimNo <> GBL_SELROOM(nowrec).DiscrimNo Then

            'SDU 空調対象時室内機の場合、BSU表示へ
            Dim pudtChildKeito As typAck.KeitouInformRec

            'From 自身は子系統? && 自身の親系統番号 == 自身の系統番号
            If GBL_KEITOU.ParentNo > 0 Then
                'Fromの系統番号から自身の親系統番号を取得
                mtGetKeitouInfByDiscrimNo(pudtChildKeito, GBL_SELROOM(nowrec).DiscrimNo)
                ' pudtChildKeito holds the room's own system record. When the edited system is a
                ' child (ParentNo > 0) and both records share the same ParentNo, the symbol is
                ' looked up in the SDU list; otherwise it comes from the normal list.
                If GBL_KEITOU.ParentNo = pudtChildKeito.ParentNo Then
                    Kigou = GetMKeitouKigouSDUChild(GBL_SELROOM(nowrec).DiscrimNo)
                Else
                    Kigou = GetMKeitouKigou(GBL_SELROOM(nowrec).DiscrimNo)
                End If
            Else
                Kigou = GetMKeitouKigou(GBL_SELROOM(nowrec).DiscrimNo)
            End If


            'ソート順序はBSUが優先
            buf = buf & Chr(9) & Kigou
            ' Whichever list supplied the symbol, the sort key is read from frmMSelKeito's list.
            SORTKEY = GetMKeitouSortkey(GBL_SELROOM(nowrec).DiscrimNo)

        ElseIf GBL_SELROOM(nowrec).DiscrimNoM > 0 Then
            Kigou = GetMKeitouKigou(GBL_SELROOM(nowrec).DiscrimNoM)
            buf = buf & Chr(9) & Kigou
            SORTKEY = GetMKeitouSortkey(GBL_SELROOM(nowrec).DiscrimNoM)
        Else
            buf = buf & Chr(9) & "          "
            SORTKEY = "00000          "
        End If

        Kigou = GetRoomSORTKey(GBL_SELROOM(nowrec).ROOMS)
        buf = buf & Chr(9) & Kigou & _
                    Chr(9) & CStr(nowrec) & _
                    Chr(9) & SORTKEY

        GetMDispRoomData2 = buf
        GBLDebugTrace.ZZExit("GetMDispRoomData2")
        Exit Function
    End Function
    ''' <summary>
    ''' Turns a floor label into an 8-character key made of a two-character prefix, a four-digit
    ''' floor value centred on 1000 and a two-character suffix. Only the first two characters are
    ''' examined, so "10F" is read as floor 10 and the F is dropped. Examples: "3F" gives "  1003F
    ''' ", "B2" gives "   998  ", and an empty label gives "  1000  ".
    ''' </summary>
    Public Function GetRoomSORTKey(ByRef stairs As String) As String

        Dim ret1 As String
        Dim ret2 As String
        Dim stage As String
        Dim stage1 As String
        Dim stage2 As String
        Dim i As Short
        Dim Chr As String
        Dim Stage_F As Short


        GBLDebugTrace.ZZEnt("GetRoomSORTKey")

        stage = ""
        stage1 = ""
        stage2 = ""
        ' Digits accumulate in stage1. A non-digit before any digit goes to the prefix, stage, and
        ' one after a digit goes to the suffix, stage2. The local Chr shadows the Chr function
        ' inside this method.
        For i = 1 To 2
            Chr = Mid(stairs, i, 1)
            If Chr = "" Then Exit For

            If InStr("0123456789", Chr) > 0 Then
                stage1 = stage1 + Chr
            Else
                If stage1 = "" Then
                    stage = stage + Chr
                Else
                    stage2 = stage2 + Chr
                End If
            End If
        Next i

        ' A "B" prefix counts downward from 1000 and is then blanked, so basements sort below
        ' ground floors: B1 gives 999 and B2 gives 998. A lone "B" gives 1000, the same as a label
        ' with no digits.
        If stage = "B" Then
            If stage1 = "" Then
                Stage_F = 1000
            Else
                Stage_F = 1000 - CShort(stage1)
            End If
            stage = ""
        Else
            If stage1 = "" Then
                Stage_F = 1000
            Else
                Stage_F = 1000 + CShort(stage1)
            End If
        End If
        ' Left pads or cuts each part to width: prefix "R" becomes "R ", and a Stage_F of 998 is
        ' right-justified to " 998".
        ret1 = VB.Left(stage + "  ", 2)
        ret2 = VB.Right("    " & CStr(Stage_F), 4)
        GetRoomSORTKey = ret1 + ret2 + VB.Left(stage2 + "  ", 2)


        GBLDebugTrace.ZZExit("GetRoomSORTKey")

        Exit Function
    End Function

    ''' <summary>
    ''' Releases the .ACP records that belong to DiscrimNo and RoomRecNo, deleting each one's maker
    ''' record through FILMKI.MKIRECDEL before flagging the slot free. Returns 0 when done or
    ''' skipped, the finder's negative code, or -1 if the file cannot be opened.
    ''' </summary>
    Public Function ACPDelete(ByRef DiscrimNo As Short, ByRef RoomRecNo As Short) As Short
        Dim ACP As typAcp.ACPInformRec ' ACDelete 020309

        Dim rc As Short
        Dim iret As Short
        Dim FiNO As Short
        Dim i As Short
        Dim RecNo() As Short
        Dim houi() As Short
        Dim n As Short
        Dim MaxRecNo As Short
        Dim Mensu As Short

        Dim pblIsSDU As Boolean
        Dim pudtKei As typAck.KeitouInformRec
        pblIsSDU = False

        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZEnt("ACPDelete")

        ' 初期化
        ACP.Initialize()
        ' RoomRecNo 0 addresses the system-level records, which are released only when fewer than
        ' two selected rooms still carry DiscrimNo. With two or more, the method returns 0 without
        ' touching the file. A nonzero RoomRecNo is always processed.
        If RoomRecNo = 0 Then
            n = 0

            For i = 1 To GBL_SelRoomNum
                If GBL_SELROOM(i).DiscrimNo = DiscrimNo Then
                    n = n + 1
                End If
            Next i
            If n < 2 Then
                Mensu = 1
            Else
                Mensu = 0
            End If
        Else
            Mensu = 1
        End If

        mtGetKeitouInfByDiscrimNo(pudtKei, DiscrimNo)
        ' The SDU test needs the ten-thousands digit of Syukei to be 3 and its hundreds pair to be
        ' 3. For 30315, 30315 \ 10000 = 3 and 303 Mod 100 = 3, so the result is True; for 31315,
        ' 313 Mod 100 = 13, so it is False.
        pblIsSDU = ((pudtKei.Syukei \ 10000 = 3) And (((pudtKei.Syukei \ 100) Mod 100) = 3))
        ' SDU systems use six slots and the others five. ReDim creates indices 0 to MaxRecNo, and
        ' only index 1 upward is used, matching what the finders fill.
        MaxRecNo = IIf(pblIsSDU = True, 6, 5)

        ReDim RecNo(MaxRecNo)
        ReDim houi(MaxRecNo)

        For i = 0 To MaxRecNo
            RecNo(i) = 0
            houi(i) = 0
        Next i


        'ACSから該当データを検索
        If Mensu = 1 Then

            ' ACPRecGet's own empty-slot table holds five entries, so the six-slot SDU arrays go
            ' to ACPRecGetMT.
            If pblIsSDU Then
                iret = ACPRecGetMT(DiscrimNo, RoomRecNo, RecNo, houi)
            Else
                iret = ACPRecGet(DiscrimNo, RoomRecNo, RecNo, houi)   ' ｿｰﾄ済系統から該当ﾚｺｰﾄﾞNo取得
            End If

            If iret < 0 Then
                rc = iret
                GoTo ACPDelete_Exit
            End If

            ' ﾌｧｲﾙオープン
            FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ACP", "RAND_RW", Len(ACP))
            If FiNO < 0 Then
                rc = -1
                GoTo ACPDelete_Exit
            End If

            For i = 1 To MaxRecNo
                ' The finders also fill unmatched slots with free or appended record numbers but
                ' leave their houi at -1, so this test limits the loop to records that really
                ' matched.
                If RecNo(i) <> -1 And houi(i) <> -1 Then
                    FileGet(FiNO, ACP, RecNo(i))

                    ' The linked maker record is removed first, while ACP still holds its
                    ' MakerRecNo.
                    Call FILMKI.MKIRECDEL(ACP.MakerRecNo)

                    ' DiscrimNo -1 is the empty-slot marker the finders look for, so the record
                    ' becomes reusable rather than being removed from the file.
                    ACP.DiscrimNo = -1

                    ACP.setDataForFilePut()

                    ' 退避  
                    FilePut(FiNO, ACP, RecNo(i))
                End If
            Next i

            ' ﾌｧｲﾙクローズ
            FileClose(FiNO)
            ' Zeroing FiNO stops the exit block from closing the same handle a second time.
            FiNO = 0
        End If

ACPDelete_Exit:

        If FiNO > 0 Then
            FileClose(FiNO)
        End If

        ACPDelete = rc
        GBLDebugTrace.ZZExit("ACPDelete " & CStr(rc))
        Exit Function
ErrorHandle:
        ' The error is re-raised with a description naming the ACP work file, so the caller
        ' receives an exception and the -2 is not returned.
        rc = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACP")
        ' 例外の再スロー
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' SDU form of the release. It frees every matched .ACP record for DiscrimNo and RoomRecNo
    ''' without the room-count check of ACPDelete. It then rescans the file and, if no room-level
    ''' record of the system remains, also frees the system's system-level records.
    ''' </summary>
    Public Function ACPDeleteMT(ByRef DiscrimNo As Short, ByRef RoomRecNo As Short) As Short
        Dim ACP As typAcp.ACPMInformRec ' ACDelete 020309
        Dim MACP As typAcp.ACPMInformRec
        Dim Temp_MACP As typAcp.ACPMInformRec
        Dim Temp_MACP2 As typAcp.ACPMInformRec
        Dim rc As Short
        Dim iret As Short
        Dim FiNO As Short
        Dim i As Short
        Dim RecNo(6) As Short
        Dim houi(6) As Short
        Dim n As Short
        Dim MaxRecNo As Short
        Dim Mensu As Short
        Dim aciRec As Short
        Dim RoomCount As Short

        Dim MKeyFlg As Short

        MKeyFlg = 0
        aciRec = 0

        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZEnt("ACPDeleteMT")

        ' 初期化
        ACP.Initialize()

        ' RecNo and houi are fixed at indices 0 to 6, so UBound gives the six slots that
        ' ACPRecGetMT fills.
        iret = ACPRecGetMT(DiscrimNo, RoomRecNo, RecNo, houi)
        If iret < 0 Then
            rc = iret
            GoTo ACPDeleteMT_Exit
        End If

        ' ﾌｧｲﾙオープン
        FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ACP", "RAND_RW", Len(ACP))
        If FiNO < 0 Then
            rc = -1
            GoTo ACPDeleteMT_Exit
        End If

        MaxRecNo = UBound(RecNo)

        For i = 1 To MaxRecNo
            If RecNo(i) <> -1 And houi(i) <> -1 Then
                FileGet(FiNO, ACP, RecNo(i))
                Call FILMKI.MKIRECDEL(ACP.MakerRecNo)
                ACP.DiscrimNo = -1
                ACP.setDataForFilePut()     'add はじめのコードのときに一緒に動かす      'add 2013.10.30 業務No.11

                ' 退避  
                FilePut(FiNO, ACP, RecNo(i))
            End If
        Next i

        ' The whole file is rescanned after the deletions, and the records just freed now carry -1
        ' and drop out. For this system, records with RoomRecNo 0 are system-level and are split
        ' by houi: houi 50 goes to MKeyFlg, any other houi to aciRec, and each keeps the last
        ' matching record number. Every other matching record counts as a room.
        n = LOF(FiNO) / Len(ACP)
        RoomCount = 0
        aciRec = 0

        For i = 1 To n
            FileGet(FiNO, ACP, i)

            If ACP.DiscrimNo = DiscrimNo Then
                If ACP.RoomRecNo = 0 Then
                    If ACP.houi <> 50 Then
                        aciRec = i
                    Else
                        MKeyFlg = i
                    End If
                Else
                    RoomCount = RoomCount + 1
                End If
            End If
        Next i

        ' The system-level records are released only when no room records remain; a record number
        ' of zero means none was found.
        If RoomCount < 1 And aciRec <> 0 Then
            FileGet(FiNO, Temp_MACP, aciRec)

            Call FILMKI.MKIRECDEL(Temp_MACP.MakerRecNo)
            ' The slot is overwritten with the ACP buffer flagged -1; Temp_MACP is read only to
            ' obtain the MakerRecNo to delete.
            ACP.DiscrimNo = -1
            ACP.setDataForFilePut()     'add はじめのコードのときに一緒に動かす      'add 2013.10.30 業務No.11
            ' 退避  
            FilePut(FiNO, ACP, aciRec)
        End If

        If RoomCount < 1 And MKeyFlg <> 0 Then
            FileGet(FiNO, Temp_MACP2, MKeyFlg)

            Call FILMKI.MKIRECDEL(Temp_MACP2.MakerRecNo)
            ACP.DiscrimNo = -1
            ACP.setDataForFilePut()     'add はじめのコードのときに一緒に動かす      'add 2013.10.30 業務No.11
            ' 退避  
            FilePut(FiNO, ACP, MKeyFlg)
        End If

ACPDeleteMT_Exit:

        ' ﾌｧｲﾙクローズ
        If FiNO > 0 Then
            FileClose(FiNO)
        End If

        ACPDeleteMT = rc
        GBLDebugTrace.ZZExit("ACPDeleteMT " & CStr(rc))

        Exit Function

ErrorHandle:
        rc = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACP")
        ' 例外の再スロー
        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Function

    ''' <summary>
    ''' Finds up to UBound(RecNo) .ACP records for DiscrimNo and RoomRecNo, and fills the remaining
    ''' slots with record numbers a caller may write into. Matched slots come first with their houi,
    ''' then free records (DiscrimNo -1) in file order, then numbers past the end of the file.
    ''' Example: with 10 records, matches at 3 and 7, a free record at 5 and five slots, RecNo = 3,
    ''' 7, 5, 11, 12 and houi = h3, h7, -1, -1, -1.
    ''' </summary>
    Public Function ACPRecGet(ByRef DiscrimNo As Short, ByRef RoomRecNo As Short, ByRef RecNo() As Short, ByRef houi() As Short) As Short
        Dim ACP As typAcp.ACPInformRec
        Dim emptyNo(5) As Short
        Dim rc As Short
        Dim FiNO As Short
        Dim FILELEN As Short
        Dim i As Short
        Dim maxNo As Short
        Dim emptycount As Short
        Dim maxempty As Short
        Dim datacount As Short

        rc = 0
        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZEnt("ACPRecGet")

        ' 初期化
        ACP.Initialize()

        ' ﾌｧｲﾙオープン
        FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ACP", "RAND_RW", Len(ACP))
        If FiNO < 0 Then
            rc = -1
            GoTo ACPRecGet_Exit
        End If

        FILELEN = LOF(FiNO) / Len(ACP)
        ' maxNo comes from the caller's array, while emptyNo is fixed at five slots, so callers
        ' must pass arrays with an upper bound of 5 at most.
        maxNo = UBound(RecNo)

        For i = 1 To maxNo
            RecNo(i) = -1
            emptyNo(i) = -1
            houi(i) = -1
        Next i

        datacount = 1
        emptycount = 1
        ' Matching slots and free slots are each capped at maxNo; any further matches are ignored.
        For i = 1 To FILELEN
            FileGet(FiNO, ACP, i)

            '該当Acp有り
            If ACP.DiscrimNo = DiscrimNo And ACP.RoomRecNo = RoomRecNo Then
                If datacount <= maxNo Then
                    RecNo(datacount) = i
                    houi(datacount) = ACP.houi
                    datacount = datacount + 1
                End If
            End If

            '空きレコード
            If ACP.DiscrimNo = -1 Then
                If emptycount <= maxNo Then
                    emptyNo(emptycount) = i
                    emptycount = emptycount + 1
                End If
            End If
        Next i

        ' ﾌｧｲﾙクローズ
        FileClose(FiNO)
        FiNO = 0

        emptycount = 1
        ' Unfilled free slots receive FILELEN + 1, FILELEN + 2 and so on, so writes beyond the end
        ' extend the file in sequence.
        For i = 1 To 5
            If emptyNo(i) = -1 Then
                emptyNo(i) = FILELEN + emptycount
                emptycount = emptycount + 1
            End If
        Next i

        '空きレコードを入れる
        emptycount = 1
        maxempty = maxNo
        ' houi stays -1 for every slot filled here, which is how callers tell reusable slots apart
        ' from matches.
        For i = 1 To maxempty
            If RecNo(i) = -1 Then
                RecNo(i) = emptyNo(emptycount)
                emptycount = emptycount + 1
            End If
        Next i

ACPRecGet_Exit:

        If FiNO > 0 Then
            FileClose(FiNO)
        End If

        ACPRecGet = rc
        GBLDebugTrace.ZZExit("ACPRecGet " & CStr(rc))

        Exit Function

ErrorHandle:
        rc = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, GBL_WorkingDirectory & ".ACP")
        ' 例外の再スロー
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Same search as ACPRecGet over ACPMInformRec records, with a six-slot emptyNo table, so
    ''' caller arrays may have an upper bound of up to 6.
    ''' </summary>
    Public Function ACPRecGetMT(ByRef DiscrimNo As Short, ByRef RoomRecNo As Short, ByRef RecNo() As Short, ByRef houi() As Short) As Short
        Dim ACP As typAcp.ACPMInformRec
        Dim emptyNo(6) As Short
        Dim rc As Short
        Dim FiNO As Short
        Dim FILELEN As Short
        Dim i As Short
        Dim maxNo As Short
        Dim emptycount As Short
        Dim maxempty As Short
        Dim datacount As Short

        rc = 0
        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZEnt("ACPRecGetMT")

        ' 初期化
        ACP.Initialize()

        ' ﾌｧｲﾙオープン
        FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ACP", "RAND_RW", Len(ACP))
        If FiNO < 0 Then
            rc = -1
            GoTo ACPRecGetMT_Exit
        End If

        FILELEN = LOF(FiNO) / Len(ACP)
        maxNo = UBound(RecNo)

        For i = 1 To maxNo
            RecNo(i) = -1
            emptyNo(i) = -1
            houi(i) = -1
        Next i

        datacount = 1
        emptycount = 1
        For i = 1 To FILELEN
            FileGet(FiNO, ACP, i)

            '該当Acp有り
            If ACP.DiscrimNo = DiscrimNo And ACP.RoomRecNo = RoomRecNo Then
                If datacount <= maxNo Then
                    RecNo(datacount) = i
                    houi(datacount) = ACP.houi
                    datacount = datacount + 1
                End If
            End If

            '空きレコード
            If ACP.DiscrimNo = -1 Then
                If emptycount <= maxNo Then
                    emptyNo(emptycount) = i
                    emptycount = emptycount + 1
                End If
            End If
        Next i

        ' ﾌｧｲﾙクローズ
        FileClose(FiNO)
        FiNO = 0

        emptycount = 1
        For i = 1 To 6
            If emptyNo(i) = -1 Then
                emptyNo(i) = FILELEN + emptycount
                emptycount = emptycount + 1
            End If
        Next i

        '空きレコードを入れる
        emptycount = 1
        maxempty = maxNo
        For i = 1 To maxempty
            If RecNo(i) = -1 Then
                RecNo(i) = emptyNo(emptycount)
                emptycount = emptycount + 1
            End If
        Next i

ACPRecGetMT_Exit:

        If FiNO > 0 Then
            FileClose(FiNO)
        End If

        ACPRecGetMT = rc
        GBLDebugTrace.ZZExit("ACPRecGetMT " & CStr(rc))

        Exit Function

ErrorHandle:
        rc = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACP")
        ' 例外の再スロー
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
    ''' <summary>
    ''' Collects, up to UBound(RecNo), the .ACP records of DiscrimNo whose Plan.qm or Plan.Qh is
    ''' nonzero, and reports how many it found through piRecNum. Unlike ACPRecGet it neither resets
    ''' the arrays nor adds free or appended slots, so entries past piRecNum keep whatever the
    ''' caller left there.
    ''' </summary>
    Public Function ACPRecGetMTK(ByRef DiscrimNo As Short, ByRef RecNo() As Short, ByRef houi() As Short, ByRef piRecNum As Short) As Short
        Dim ACP As typAcp.ACPMInformRec
        Dim rc As Short
        Dim FiNO As Short
        Dim Count As Short
        Dim FILELEN As Short
        Dim i As Short
        Dim datacount As Short

        rc = 0
        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZEnt("ACPRecGetMTK")
        ' 初期化
        ACP.Initialize()

        ' ﾌｧｲﾙオープン
        FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ACP", "RAND_RW", Len(ACP))
        If FiNO < 0 Then
            rc = -1
            GoTo ACPRecGetMTK_Exit
        End If

        Count = UBound(RecNo)
        FILELEN = LOF(FiNO) / Len(ACP)
        datacount = 1

        For i = 1 To FILELEN
            FileGet(FiNO, ACP, i)

            '該当Acp有り
            If ACP.DiscrimNo = DiscrimNo And (ACP.Plan.qm <> 0 Or ACP.Plan.Qh <> 0) Then
                If datacount <= Count Then
                    RecNo(datacount) = i
                    houi(datacount) = ACP.houi
                    datacount = datacount + 1
                End If
            End If
        Next i

        ' datacount starts at 1, so no match gives piRecNum 0.
        piRecNum = datacount - 1

ACPRecGetMTK_Exit:

        If FiNO > 0 Then
            FileClose(FiNO)
        End If

        ACPRecGetMTK = rc
        GBLDebugTrace.ZZExit("ACPRecGetMTK " & CStr(rc))

        Exit Function

ErrorHandle:
        rc = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACP")
        ' 例外の再スロー
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
    ''' <summary>
    ''' Like ACPRecGetMTK, but it selects the room-level records plus the system-level record with
    ''' houi 50, skipping other RoomRecNo 0 records. This is the same split ACPDeleteMT makes
    ''' between MKeyFlg and aciRec.
    ''' </summary>
    Public Function ACPRecGetMTKGUK(ByRef DiscrimNo As Short, ByRef RecNo() As Short, ByRef houi() As Short, ByRef piRecNum As Short) As Short
        Dim ACP As typAcp.ACPMInformRec
        Dim rc As Short
        Dim FiNO As Short
        Dim Count As Short
        Dim FILELEN As Short
        Dim i As Short
        Dim datacount As Short

        rc = 0
        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZEnt("ACPRecGetMTKGUK")
        ' 初期化
        ACP.Initialize()

        ' ﾌｧｲﾙオープン
        FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ACP", "RAND_RW", Len(ACP))
        If FiNO < 0 Then
            rc = -1
            GoTo ACPRecGetMTKGUK_Exit
        End If

        Count = UBound(RecNo)
        FILELEN = LOF(FiNO) / Len(ACP)
        datacount = 1

        For i = 1 To FILELEN
            FileGet(FiNO, ACP, i)

            '該当Acp有り
            If ACP.DiscrimNo = DiscrimNo And Not (ACP.RoomRecNo = 0 And ACP.houi <> 50) Then
                If datacount <= Count Then
                    RecNo(datacount) = i
                    houi(datacount) = ACP.houi
                    datacount = datacount + 1
                End If
            End If
        Next i

        piRecNum = datacount - 1

ACPRecGetMTKGUK_Exit:

        If FiNO > 0 Then
            FileClose(FiNO)
        End If

        ACPRecGetMTKGUK = rc
        GBLDebugTrace.ZZExit("ACPRecGetMTKGUK " & CStr(rc))

        Exit Function

ErrorHandle:
        rc = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACP")
        ' 例外の再スロー
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
    ''' <summary>
    ''' Gives the .ACU record for DiscrimNo, or a record number to write a new one into. The last
    ''' matching record wins because the scan does not stop early; with no match it falls back to
    ''' the first free record, or to MaxNo + 1 to append. Example: with 4 records, no match and
    ''' record 2 free, RecNo = 2; with nothing free, RecNo = 5.
    ''' </summary>
    Public Function ACURecGet(ByRef DiscrimNo As Short, ByRef RecNo As Short) As Short
        Dim rc As Short
        Dim ACU As typAcu.ACUInformRec
        Dim FiNO As Short
        Dim MaxNo As Short
        Dim i As Short
        Dim EmptyNumber As Short

        rc = 0
        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZEnt("ACURecGet")

        ' 初期化
        ACU.Initialize()

        ' ﾌｧｲﾙオープン
        FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ACU", "RAND_RW", typAcu.ACUInformRecLength)
        If FiNO < 0 Then
            rc = -1
            GoTo ACURecGet_Exit
        End If

        MaxNo = LOF(FiNO) / typAcu.ACUInformRecLength
        RecNo = -1
        EmptyNumber = -1

        For i = 1 To MaxNo
            FileGet(FiNO, ACU, i)
            If ACU.DiscrimNo = DiscrimNo Then
                RecNo = i
            End If

            If ACU.DiscrimNo = -1 Then
                If EmptyNumber = -1 Then
                    EmptyNumber = i
                End If
            End If
        Next i

        ' ﾌｧｲﾙクローズ
        FileClose(FiNO)
        FiNO = 0

        If EmptyNumber = -1 Then
            EmptyNumber = MaxNo + 1
        End If

        If RecNo = -1 Then
            RecNo = EmptyNumber
        End If

ACURecGet_Exit:

        If FiNO > 0 Then
            FileClose(FiNO)
        End If

        ACURecGet = rc
        GBLDebugTrace.ZZExit("ACURecGet " & CStr(rc))
        Exit Function

ErrorHandle:
        rc = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACP")
        ' 例外の再スロー
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Lookup only: RecNo is the first .ACU record for DiscrimNo, or -1 when none exists, and no
    ''' free slot is offered.
    ''' </summary>
    Public Function ACURecGetChk(ByRef DiscrimNo As Short, ByRef RecNo As Short) As Short
        Dim rc As Short
        Dim ACU As typAcu.ACUInformRec
        Dim FiNO As Short
        Dim MaxNo As Short
        Dim i As Short

        rc = 0
        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZEnt("ACURecGetChk")
        ' 初期化
        ACU.Initialize()

        ' ﾌｧｲﾙオープン
        FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ACU", "RAND_RW", typAcu.ACUInformRecLength)
        If FiNO < 0 Then
            rc = -1
            GoTo ACURecGetChk_Exit
        End If

        MaxNo = LOF(FiNO) / typAcu.ACUInformRecLength

        RecNo = -1
        For i = 1 To MaxNo
            FileGet(FiNO, ACU, i)
            If ACU.DiscrimNo = DiscrimNo Then
                RecNo = i
                Exit For
            End If
        Next i

ACURecGetChk_Exit:

        If FiNO > 0 Then
            FileClose(FiNO)
        End If

        ACURecGetChk = rc
        GBLDebugTrace.ZZExit("ACURecGetChk " & CStr(rc))
        Exit Function

ErrorHandle:
        rc = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACP")
        ' 例外の再スロー
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Maps the listed runtime file error numbers to display messages; any other code returns an
    ''' empty string.
    ''' </summary>
    Public Function ERRMD(ByRef errcode As Short) As String
        Dim Mess As String

        ERRMD = ""
        Mess = ""

        Select Case errcode
            Case 53     'ファイルが見つかりません
                Mess = "ファイルが見つかりません"
            Case 55     '［ファイル］既にＯＰＥＮされています
                Mess = "既にＯＰＥＮされています"
            Case 58     '既にファイルが存在します
                Mess = "既にファイルが存在します"
            Case 61     '書き込むスペースがありません
                Mess = "ディスクに書き込むスペースがありません"
            Case 70     'ディスクが書き込み禁止です
                Mess = "ディスクが書き込み禁止です"
            Case 71     'ドライブが準備完了でない
                Mess = "ディスクが準備されていません"
            Case 72     'ディスクが異常です
                Mess = "ディスクが異常です"
            Case 76     '指定したパス名が見つかりません
                Mess = "パス名が見つかりません"
        End Select

        ERRMD = Mess
    End Function

    ''' <summary>
    ''' Frees the .FCC records for DiscrimNo and RoomRecNo that FCURecGet finds, by writing
    ''' DiscrimNo -1. Unlike ACPDelete, it deletes no maker record.
    ''' </summary>
    Public Function FCUDelete(ByRef DiscrimNo As Short, ByRef RoomRecNo As Short) As Short
        Dim FCU As typAcf.FCUConditionRec
        Dim rc As Short
        Dim iret As Short
        Dim FiNO As Short
        Dim RecNo(5) As Short
        Dim houi(5) As Short
        Dim i As Short

        rc = 0
        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZEnt("FCUDelete")

        ' 初期化
        FCU.Initialize()

        'FCCから該当データを検索
        iret = FCURecGet(DiscrimNo, RoomRecNo, RecNo, houi)   ' ｿｰﾄ済系統から該当ﾚｺｰﾄﾞNo取得
        If iret < 0 Then
            rc = iret
            GoTo FCUDelete_Exit
        End If

        ' ﾌｧｲﾙオープン
        FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".FCC", "RAND_RW", Len(FCU))
        If FiNO < 0 Then
            rc = -1
            GoTo FCUDelete_Exit
        End If

        For i = 1 To 5
            ' houi -1 marks the slots FCURecGet filled with reusable numbers, so only genuine
            ' matches are freed.
            If RecNo(i) <> -1 And houi(i) <> -1 Then
                FileGet(FiNO, FCU, RecNo(i))
                FCU.DiscrimNo = -1
                FCU.setDataForFilePut()
                FilePut(FiNO, FCU, RecNo(i))
            End If
        Next i

FCUDelete_Exit:

        ' ﾌｧｲﾙクローズ
        If FiNO > 0 Then
            FileClose(FiNO)
        End If

        FCUDelete = rc
        GBLDebugTrace.ZZExit("FCUDelete " & CStr(rc))

        Exit Function

ErrorHandle:
        rc = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACP")
        ' 例外の再スロー
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Applies ACPRecGet's algorithm to the FCUConditionRec records in .FCC: matches first, then
    ''' free records, then numbers past the end, with houi -1 on every non-matching slot.
    ''' </summary>
    Public Function FCURecGet(ByRef DiscrimNo As Short, ByRef RoomRecNo As Short, ByRef RecNo() As Short, ByRef houi() As Short) As Short
        Dim FCU As typAcf.FCUConditionRec
        Dim emptyNo(5) As Short
        Dim rc As Short
        Dim FiNO As Short
        Dim FILELEN As Short
        Dim i As Short
        Dim maxNo As Short
        Dim emptycount As Short
        Dim maxempty As Short
        Dim datacount As Short

        rc = 0
        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZEnt("FCURecGet")

        ' 初期化
        FCU.Initialize()

        'ファイルオープン
        FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".FCC", "RAND_RW", Len(FCU))
        If FiNO < 0 Then
            rc = -1
            GoTo FCURecGet_Exit
        End If

        FILELEN = LOF(FiNO) / Len(FCU)
        maxNo = UBound(RecNo)

        For i = 1 To maxNo
            RecNo(i) = -1
            emptyNo(i) = -1
            houi(i) = -1
        Next i

        datacount = 1
        emptycount = 1
        For i = 1 To FILELEN
            FileGet(FiNO, FCU, i)

            '該当Acp有り
            If FCU.DiscrimNo = DiscrimNo And FCU.RoomRecNo = RoomRecNo Then
                If datacount <= maxNo Then
                    RecNo(datacount) = i
                    houi(datacount) = FCU.houi
                    datacount = datacount + 1
                End If
            End If

            '空きレコード
            If FCU.DiscrimNo = -1 Then
                If emptycount <= maxNo Then
                    emptyNo(emptycount) = i
                    emptycount = emptycount + 1
                End If
            End If
        Next i

        ' ﾌｧｲﾙクローズ
        FileClose(FiNO)
        FiNO = 0

        emptycount = 1
        For i = 1 To 5
            If emptyNo(i) = -1 Then
                emptyNo(i) = FILELEN + emptycount
                emptycount = emptycount + 1
            End If
        Next i

        '空きレコードを入れる
        emptycount = 1
        maxempty = maxNo
        For i = 1 To maxempty
            If RecNo(i) = -1 Then
                RecNo(i) = emptyNo(emptycount)
                emptycount = emptycount + 1
            End If
        Next i

FCURecGet_Exit:

        If FiNO > 0 Then
            FileClose(FiNO)
        End If

        FCURecGet = rc
        GBLDebugTrace.ZZExit("FCURecGet " & CStr(rc))

        Exit Function

ErrorHandle:
        rc = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル FCC")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Returns the symbol for DiscrimNo from frmMSelKeito's sort list, or ten spaces when no item
    ''' matches. In each item, the five characters after the first Chr(11) are the system number and
    ''' everything after the first Chr(12) is the symbol, so the list must be filled before rows are
    ''' built.
    ''' </summary>
    Private Function GetMKeitouKigou(ByRef DiscrimNo As Short) As String

        Dim Temp As Short
        Dim Temp1 As Short
        Dim i As Short
        Dim SORTBUF As String
        Dim stmp As String
        Dim KEYNO As Short
        Dim keyword As String

        GBLDebugTrace.ZZEnt("GetMKeitouKigou")


        keyword = "          "

        ' 選択性 + ソート文字列を検索
        For i = 0 To frmMSelKeito.lstMKeitouSort.Items.Count - 1

            SORTBUF = CStr(frmMSelKeito.lstMKeitouSort.Items(i))


            Temp = InStr(SORTBUF, Chr(11))
            KEYNO = CShort(Mid(SORTBUF, Temp + 1, 5))

            If KEYNO = DiscrimNo Then
                Temp = InStr(SORTBUF, Chr(12))
                stmp = Mid(SORTBUF, Temp + 1)

                keyword = stmp
                Exit For
            End If
        Next i

        GetMKeitouKigou = keyword
        GBLDebugTrace.ZZExit("GetMKeitouKigou")


    End Function


    ''' <summary>
    ''' Same lookup against frmMSelKeitoSDU's list; GetMDispRoomData2 uses it for systems that share
    ''' the edited system's parent.
    ''' </summary>
    Private Function GetMKeitouKigouSDUChild(ByRef DiscrimNo As Short) As String

        Dim Temp As Short
        Dim Temp1 As Short
        Dim i As Short
        Dim SORTBUF As String
        Dim stmp As String
        Dim KEYNO As Short
        Dim keyword As String

        GBLDebugTrace.ZZEnt("GetMKeitouKigouSDUChild")


        keyword = "          "

        ' 選択性 + ソート文字列を検索
        For i = 0 To frmMSelKeitoSDU.lstMKeitouSort.Items.Count - 1

            SORTBUF = CStr(frmMSelKeitoSDU.lstMKeitouSort.Items(i))

            Temp = InStr(SORTBUF, Chr(11))
            KEYNO = CShort(Mid(SORTBUF, Temp + 1, 5))

            If KEYNO = DiscrimNo Then
                Temp = InStr(SORTBUF, Chr(12))
                stmp = Mid(SORTBUF, Temp + 1)

                keyword = stmp
                Exit For
            End If
        Next i

        GetMKeitouKigouSDUChild = keyword
        GBLDebugTrace.ZZExit("GetMKeitouKigouSDUChild")


    End Function

    ''' <summary>
    ''' Returns the part of the matching frmMSelKeito item before its first Chr(10), or "00000" plus
    ''' ten spaces when DiscrimNo is not listed. Items are matched by the same five-character field
    ''' after Chr(11).
    ''' </summary>
    Public Function GetMKeitouSortkey(ByRef DiscrimNo As Short) As String

        Dim Temp As Short
        Dim Temp1 As Short
        Dim i As Short
        Dim SORTBUF As String
        Dim keyword As String
        Dim KEYNO As Short


        GBLDebugTrace.ZZEnt("GetMKeitouSortkey")

        ' 選択性 + ソート文字列を検索
        keyword = "00000          "

        For i = 0 To frmMSelKeito.lstMKeitouSort.Items.Count - 1

            SORTBUF = CStr(frmMSelKeito.lstMKeitouSort.Items(i))


            Temp = InStr(SORTBUF, Chr(11))
            KEYNO = CShort(Mid(SORTBUF, Temp + 1, 5))

            If KEYNO = DiscrimNo Then
                Temp = InStr(SORTBUF, Chr(10)) 'ｿｰﾄキー列挿入修正対応 

                keyword = VB.Left(SORTBUF, Temp - 1)
                Exit For
            End If
        Next i

        GetMKeitouSortkey = keyword

        GBLDebugTrace.ZZExit("GetMKeitouSortkey")


    End Function

    ''' <summary>
    ''' Reads or writes one room record (.ROM), its zone record (.ZON), or both. IFILE 1 handles
    ''' both, 2 the room only and 3 the zone only. With IFILE 1 the zone record number is taken from
    ''' RCR.ZoneRecNo after the room step; with IFILE 3, RecNumber is used directly as the zone
    ''' record.
    ''' </summary>
    Public Function RdWtRoom(ByRef IFILE As Short, ByRef itype As Short, ByRef FiNO As Short, ByRef RecNumber As Short, ByRef RCR As typAcr.RoomConditionRec, ByRef RZR As typAcz.RoomZoneRec) As Short
        Dim FileNo_ROM As Short
        Dim FileNo_ZON As Short
        Dim CurrentRecNo As Short
        Dim NextRecNo As Short
        Dim ret As Short
        Dim InOut As Short
        Dim FileKind As Short


        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZEnt("RdWtRoom")

        ret = 0
        NextRecNo = RecNumber
        ' CShort rounds the quotient rather than truncating it: itype 12 gives FileKind 1 and
        ' InOut 2, itype 2 gives FileKind 0 and InOut 2, and itype 6 to 9 also give FileKind 1.
        ' Below, only zero versus nonzero FileKind matters.
        FileKind = CShort(itype / 10)       '入出力区分(10位) 0:画面系  1:計算系
        InOut = itype Mod 10                'データ種別(0位) 1:入力(ZON,ROM)  2:出力(ZON,ROM)  3:クリーン(ROM)

        If (IFILE = 1 Or IFILE = 2) Then
            ' With FileKind 0, or with InOut 9, nothing is opened and the FiNO the caller passed
            ' is used as an already open handle. Otherwise the method opens the file itself and
            ' overwrites the caller's FiNO.
            If FileKind <> 0 And InOut <> 9 Then
                'ファイルオープン
                FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
                If FiNO < 0 Then
                    'ファイルオープン失敗
                    ret = -1
                    GoTo RdWtRoom_Exit
                End If
            End If

            Select Case InOut

                Case 1                              ' Input

                    RCR.ROOM.Kai = ""
                    RCR.ROOM.Kigou = ""
                    RCR.ROOM.Meisyou = ""

                    FileGet(FiNO, RCR, NextRecNo)
                    ' Both input and output leave NextRecNo at the room's ZoneRecNo, which the
                    ' zone block then reads or writes.
                    NextRecNo = RCR.ZoneRecNo

                Case 2                              'Output

                    RCR.setDataForFilePut()

                    FilePut(FiNO, RCR, NextRecNo)
                    NextRecNo = RCR.ZoneRecNo

                ' Case 3 performs no file action in either block.
                Case 3                              'CleanUp(削除)

            End Select

            ' The handle is closed and FiNO reset to 0 when FileKind and InOut are both nonzero;
            ' the caller sees the 0 through its ByRef FiNO.
            If FileKind <> 0 And InOut <> 0 Then
                'ファイルクローズ
                FileClose(FiNO)
                FiNO = 0
            End If
        End If

        If (IFILE = 1 Or IFILE = 3) Then
            If FileKind <> 0 And InOut <> 9 Then
                'ファイルオープン
                FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
                If FiNO < 0 Then
                    'ファイルオープン失敗
                    ret = -1
                    GoTo RdWtRoom_Exit
                End If
            End If

            Select Case InOut

                Case 1                              ' Input

                    FileGet(FiNO, RZR, NextRecNo)

                Case 2                              'Output

                    FilePut(FiNO, RZR, NextRecNo)

                Case 3                              'CleanUp(削除)

            End Select

            If FileKind <> 0 And InOut <> 0 Then
                'ファイルクローズ
                FileClose(FiNO)
                FiNO = 0
            End If
        End If

RdWtRoom_Exit:

        ' After a failed open FiNO is negative, so nothing is closed here.
        If FiNO > 0 And FileKind <> 0 And InOut <> 0 Then
            'ファイルクローズ
            FileClose(FiNO)
        End If
        RdWtRoom = ret


        GBLDebugTrace.ZZExit("RdWtRoom " & CStr(ret))
        Exit Function
ErrorHandle:
        ret = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
        ' 例外の再スロー
        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Function

    ''' <summary>
    ''' Copies the symbol and DiscrimNo of every .KEI record into KeiKigou(i) and KeiDiscrimNo(i),
    ''' starting at index 1. Both arrays must hold at least as many entries as the file has records,
    ''' and the return value is 0, not a count.
    ''' </summary>
    Public Function ReadKigou(ByRef KeiKigou() As String, ByRef KeiDiscrimNo() As Short) As Short
        Dim KEI As typAck.KeitouInformRec
        Dim ret As Short
        Dim FiNO As Short
        Dim Count As Short
        Dim FILELEN As Short
        Dim i As Short

        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZEnt("ReadKigou")

        'ファイルオープン
        FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".KEI", "RAND_RW", Len(KEI))
        If FiNO < 0 Then
            ret = -1
            GoTo ReadKigou_Exit
        End If

        FILELEN = LOF(FiNO) / Len(KEI)

        For i = 1 To FILELEN
            FileGet(FiNO, KEI, i)
            KeiKigou(i) = KEI.Kigou
            KeiDiscrimNo(i) = KEI.DiscrimNo
        Next i

ReadKigou_Exit:

        If FiNO > 0 Then
            'ファイルクローズ
            FileClose(FiNO)
        End If
        ReadKigou = ret

        GBLDebugTrace.ZZExit("ReadKigou " & CStr(ret))
        Exit Function

ErrorHandle:
        ret = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
        ' 例外の再スロー
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
    ''' <summary>
    ''' Assigns room NoRm to the system being edited (GBL_KEITOU). It updates GBL_SELROOM first so
    ''' SetRoomNum recounts with the new assignment, and changes ROOMDATA only when the recount
    ''' succeeds. The case depends on itype and on the thousands digit of the room's existing
    ''' numbers, for example 2005 \ 1000 = 2 and 4012 \ 1000 = 4.
    ''' </summary>
    Public Function SetDiscrimNo(ByRef itype As Short, ByRef NoRm As Short, ByRef ROOMDATA As typAcr.RoomConditionRec) As Short
        Dim ret As Short
        Dim iret As Short

        ret = 0
        GBLDebugTrace.ZZEnt("SetDiscrimNo")

        ' 空調対象室で既に系統登録されている場合は室内機をセット

        If itype = 6 And ROOMDATA.ACN.DiscrimNo \ 1000 = 2 Then
            ' itype 6 with a thousands-2 system: the old number moves to DiscrimNoM in memory and
            ' is still counted there, so SetRoomNum gets 0 and recounts only the edited system.
            GBL_SELROOM(NoRm).DiscrimNoM = ROOMDATA.ACN.DiscrimNo
            GBL_SELROOM(NoRm).DiscrimNo = GBL_KEITOU.DiscrimNo
            iret = SetRoomNum(itype, GBL_KEITOU.DiscrimNo, 0) '室数の更新
            If iret < 0 Then
                ret = iret
            Else
                ' In the room record the old number stays in ACN.DiscrimNo and the edited system
                ' goes to DiscrimNoM, the reverse of the GBL_SELROOM order set above.
                ROOMDATA.ACN.DiscrimNoM = GBL_KEITOU.DiscrimNo
            End If

        ElseIf itype = 6 And ROOMDATA.ACN.DiscrimNo = 0 Then

            ' itype 6 on an unassigned room is a plain assignment; passing DiscrimNo 0 as the
            ' second argument makes SetRoomNum recount one system.
            GBL_SELROOM(NoRm).DiscrimNo = GBL_KEITOU.DiscrimNo
            GBL_SELROOM(NoRm).DiscrimNoM = 0
            iret = SetRoomNum(itype, GBL_KEITOU.DiscrimNo, ROOMDATA.ACN.DiscrimNo) '室数の更新
            If iret < 0 Then
                ret = iret
            Else
                ROOMDATA.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo
                ROOMDATA.ACN.DiscrimNoM = 0
            End If
        ElseIf itype = 2 And ROOMDATA.ACN.DiscrimNo \ 1000 = 4 Then
            ' 室内機が選択されていても、室外機に再登録された場合は室外機に登録する   'add 2014.05.28 仕様誤り対応
            GBL_SELROOM(NoRm).DiscrimNoM = ROOMDATA.ACN.DiscrimNo
            ' itype 2 with a thousands-4 system: the old number is kept as DiscrimNoM, and its
            ' ACV(0) values move to ACV(1) before ACV(0) is zeroed for the new system.
            GBL_SELROOM(NoRm).DiscrimNo = GBL_KEITOU.DiscrimNo
            iret = SetRoomNum(itype, GBL_KEITOU.DiscrimNo, 0) '室数の更新
            If iret < 0 Then
                ret = iret
            Else
                ROOMDATA.ACN.DiscrimNoM = ROOMDATA.ACN.DiscrimNo

                ROOMDATA.ACV(1) = ROOMDATA.ACV(0)
                ROOMDATA.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo
                ROOMDATA.ACV(0).qv = 0
                ROOMDATA.ACV(0).VNum = 0
                ROOMDATA.ACV(0).V1 = 0
                ROOMDATA.ACV(0).Qrc = 0
                ROOMDATA.ACV(0).dth = 0
                ROOMDATA.ACV(0).Qrh = 0
                ROOMDATA.ACV(0).Qr = 0
                ROOMDATA.VRM.DiscrimNo = GBL_KEITOU.DiscrimNo

            End If
        ElseIf itype = 2 And ROOMDATA.ACN.DiscrimNoM \ 1000 = 4 Then

            ' itype 2 where DiscrimNoM is already a thousands-4 number: only the main number
            ' changes.
            GBL_SELROOM(NoRm).DiscrimNo = GBL_KEITOU.DiscrimNo
            iret = SetRoomNum(itype, GBL_KEITOU.DiscrimNo, 0) '室数の更新
            If iret < 0 Then
                ret = iret
            Else
                ROOMDATA.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo
                ROOMDATA.VRM.DiscrimNo = GBL_KEITOU.DiscrimNo
            End If

        Else

            ' Any other case replaces the assignment. The old ROOMDATA.ACN.DiscrimNo is passed
            ' before it is overwritten, so the system the room leaves is recounted too.
            GBL_SELROOM(NoRm).DiscrimNo = GBL_KEITOU.DiscrimNo
            GBL_SELROOM(NoRm).DiscrimNoM = 0

            iret = SetRoomNum(itype, GBL_KEITOU.DiscrimNo, ROOMDATA.ACN.DiscrimNo) '室数の更新
            If iret < 0 Then
                ret = iret
            Else
                ROOMDATA.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo
                ROOMDATA.ACN.DiscrimNoM = 0
                ROOMDATA.VRM.DiscrimNo = GBL_KEITOU.DiscrimNo
            End If
        End If

        SetDiscrimNo = ret

        GBLDebugTrace.ZZExit("SetDiscrimNo " & CStr(ret))
        Exit Function
    End Function

    '室数の更新
    Public Function SetRoomNum(ByRef itype As Short, ByRef DiscrimNo1 As Short, _
                                   ByRef DiscrimNo2 As Short, Optional ByVal pblFromKeitouCancelRoom20103 As Boolean = False) As Short
        ' Recounts RoomNum for DiscrimNo1 and, when DiscrimNo2 is positive and different, for
        ' DiscrimNo2, counting from GBL_SELROOM. For itype 6 a room counts if either its DiscrimNo
        ' or its DiscrimNoM matches. Example: with three rooms, two with DiscrimNo 2001 and one
        ' with DiscrimNoM 2001, itype 6 gives 3 and any other itype gives 2. Unless
        ' pblFromKeitouCancelRoom20103 is set, GBL_KEITOU is then recounted and written to record
        ' 1 of .KSL.
        Dim KEI As typAck.KeitouInformRec
        Dim ret As Short
        Dim Temp(2) As Short
        Dim k As Short
        Dim j As Short
        Dim i As Short
        Dim count As Short
        Dim FiNO As Short
        Dim FILELEN As Short
        Dim ix As Short
        Dim iCount As Short

        ret = 0
        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZEnt("SetRoomNum")

        Temp(1) = DiscrimNo1
        Temp(2) = DiscrimNo2

        ' j and k choose which Temp entries the loop checks: only Temp(1), or both when DiscrimNo2
        ' names another system.
        If DiscrimNo2 > 0 And DiscrimNo1 <> DiscrimNo2 Then
            j = 1
            k = 2
        Else
            j = 1
            k = 1
        End If

        'ファイルオープン
        FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".KEI", "RAND_RW", Len(KEI))
        If FiNO < 0 Then
            ret = -1

            GoTo SetRoomNum_Exit
        End If

        ' 前品種系統の室数リセットが必要なため得意先系統含めた全系統をリセットする

        FILELEN = LOF(FiNO) / Len(KEI)

        ' Only .KEI records whose DiscrimNo equals a chosen number are rewritten, and the fresh
        ' count replaces RoomNum outright.
        For i = 1 To FILELEN
            FileGet(FiNO, KEI, i)
            For count = j To k
                If KEI.DiscrimNo = Temp(count) Then
                    '室数の更新

                    ' 選択されている室の数をカウントする
                    ' 得意先系統と対象系統で室登録の同期をとる
                    iCount = 0
                    For ix = 1 To GBL_SelRoomNum
                        If itype <> 6 Then
                            If GBL_SELROOM(ix).DiscrimNo = Temp(count) Then
                                iCount = iCount + 1
                            End If
                        Else
                            If (GBL_SELROOM(ix).DiscrimNo = Temp(count) Or GBL_SELROOM(ix).DiscrimNoM = Temp(count)) Then
                                iCount = iCount + 1
                            End If
                        End If
                    Next ix
                    ' 全選択相当の新しい室数を上書きするため、「+ = 1」は無し
                    KEI.RoomNum = iCount
                    ' With the cancel flag set, the selection flags of each recounted system are
                    ' also cleared, and the .KSL step is skipped.
                    If pblFromKeitouCancelRoom20103 Then
                        KEI.SenteiFlag = 0      '選択済み全削除の場合、全条件リセット、前向きで室単位で設定したデータも信じない
                        KEI.MultiFlag = 0
                        KEI.GaichokiFlag = 0
                        KEI.SenteiFlagGU = 0
                    End If

                    KEI.setDataForFilePut()

                    FilePut(FiNO, KEI, i)
                End If
            Next count
        Next i

        FileClose(FiNO)
        FiNO = 0

        If pblFromKeitouCancelRoom20103 = True Then
            GoTo SetRoomNum_Exit
        End If

        'ファイルオープン
        FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".KSL", "RAND_W", Len(GBL_KEITOU))
        If FiNO < 0 Then
            ret = -1
            GoTo SetRoomNum_Exit
        End If

        ' .KSL is opened RAND_W and only record 1 is written, holding GBL_KEITOU with its fresh
        ' count.
        iCount = 0
        For count = 1 To GBL_SelRoomNum

            If itype <> 6 Then
                If GBL_SELROOM(count).DiscrimNo = GBL_KEITOU.DiscrimNo Then
                    iCount = iCount + 1
                End If
            Else
                If (GBL_SELROOM(count).DiscrimNo = GBL_KEITOU.DiscrimNo Or GBL_SELROOM(count).DiscrimNoM = GBL_KEITOU.DiscrimNo) Then
                    iCount = iCount + 1
                End If
            End If
        Next count

        GBL_KEITOU.RoomNum = iCount
        GBL_KEITOU.setDataForFilePut()

        FilePut(FiNO, GBL_KEITOU, 1)

SetRoomNum_Exit:

        If FiNO > 0 Then
            'ファイルクローズ
            FileClose(FiNO)
        End If
        SetRoomNum = ret

        GBLDebugTrace.ZZExit("SetRoomNum " & CStr(ret))
        Exit Function
ErrorHandle:
        ret = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
        ' 例外の再スロー
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
    ''' <summary>
    ''' Opens frmMSelRoom. A positive itype replaces the form's itype; otherwise the previous value
    ''' is kept. frmACE.MDIEnabled is False during the load, show, activate and resize calls and is
    ''' set back to True before the final Activate.
    ''' </summary>
    Public Sub SelRoomShow(ByRef itype As Short)
        If itype > 0 Then
            frmMSelRoom.itype = itype
        End If
        frmACE.MDIEnabled = False
        frmMSelRoom.FormLoad()
        frmMSelRoom.Show()
        frmMSelRoom.FormActivate()
        frmMSelRoom.Resize_Renamed()
        frmACE.MDIEnabled = True
        frmMSelRoom.Activate()

    End Sub

    ''' <summary>
    ''' Clears selection-related flags on the .KEI records for DiscrimNo according to the type
    ''' digits of Syukei. Every matching record is written back even when no field changed. Returns
    ''' 0, or -1 if the file cannot be opened.
    ''' </summary>
    Public Function ResetOldKeitoFlag(ByRef DiscrimNo As Short) As Short
        Dim rc As Short
        Dim FiNO As Short
        Dim KEI As typAck.KeitouInformRec
        Dim Syukei As Short
        Dim Syukei2 As Short
        Dim i As Short
        Dim RecNo As Short
        Dim FILELEN As Short

        On Error GoTo ErrorHandle
        GBLDebugTrace.ZZEnt("ResetOldKeitoFlag")

        rc = 0

        ' ﾌｧｲﾙオープン
        FiNO = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".KEI", "RAND_RW", Len(KEI))
        If FiNO < 0 Then
            rc = -1
            GoTo ResetOldKeitoFlag_Exit
        End If

        FILELEN = LOF(FiNO) / Len(KEI)

        For RecNo = 1 To FILELEN
            FileGet(FiNO, KEI, RecNo)

            If KEI.DiscrimNo = DiscrimNo Then
                ' Syukei 30312 gives type 3 (30312 \ 10000) and subtype 3 ((30312 Mod 10000) \ 100
                ' = 312 \ 100 = 3), the same combination ACPDelete treats as SDU.
                Syukei = CShort(KEI.Syukei \ 10000)    '集計種別
                Syukei2 = CShort((KEI.Syukei Mod 10000) \ 100)    '詳細集計種別

                ' Type 1 keeps SenteiFlag while more than one room is counted. Types 2 and 5
                ' always clear it. Type 3 clears it for subtype 1, for subtype 2 only with at most
                ' one room or when gblIsPacGaichoKi holds, and for subtype 3 together with
                ' MultiFlag and SenteiFlagGU.
                Select Case Syukei
                    Case 1
                        If KEI.RoomNum <= 1 Then KEI.SenteiFlag = 0
                    Case 2, 5
                        KEI.SenteiFlag = 0
                    Case 3
                        If Syukei2 = 1 Then
                            '蒸発器
                            KEI.SenteiFlag = 0

                        ElseIf Syukei2 = 2 Then
                            '外調機 '  台数ファイル対応追加(2015.03.12)
                            If KEI.RoomNum <= 1 Or gblIsPacGaichoKi(KEI) = True Then
                                KEI.SenteiFlag = 0
                            End If
                        ElseIf Syukei2 = 3 Then
                            KEI.SenteiFlag = 0
                            KEI.MultiFlag = 0
                            KEI.SenteiFlagGU = 0    '専定率(潜)
                        End If

                        ' Every type-3 record also has GaichokiFlag cleared, whatever its subtype.
                        KEI.GaichokiFlag = 0
                End Select

                KEI.setDataForFilePut()

                FilePut(FiNO, KEI, RecNo)

            End If
        Next RecNo

        FileClose(FiNO)
        FiNO = 0
ResetOldKeitoFlag_Exit:

        If FiNO > 0 Then
            FileClose(FiNO)
        End If

        ResetOldKeitoFlag = rc
        GBLDebugTrace.ZZExit("ResetOldKeitoFlag " & CStr(rc))

        Exit Function

ErrorHandle:

        rc = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
        ' 例外の再スロー
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function


End Module
