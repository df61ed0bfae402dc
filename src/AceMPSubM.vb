''' <summary>
''' Checks entered air-conditioning plan values against bounds and shows a message for any value out
''' of range. It reads and writes fixed-length unit records in the working ".ACP" random-access
''' file. It also fills a unit record's design air states and seeds default records. ACPMErrMsg
''' classifies a value and can hand off to dispACPMErrMsg, which writes to the label of the form
''' stored by SetFrmMACP, so SetFrmMACP must run before any message is shown. ACPWriteMT marks
''' records it drops with DiscrimNo -1, and ACPReadMTK picks such a record as the slot for a new
''' record.
''' </summary>
Module AceMPSubM

    ''' <summary>
    ''' Late-bound form reference, Nothing until SetFrmMACP stores one; its lblErrMessage member is
    ''' resolved only at run time.
    ''' </summary>
    Private PVT_frmMACP As Object

    ''' <summary>
    ''' ERNO picks the rule. erdat(1) is the lower bound or single limit and erdat(2) the upper
    ''' bound, with index 0 never read. For example ERNO 204, bounds 1.00 and 1.10 and value 1.20
    ''' give MSTYPE 2; if MSFLG is nonzero, value is reset to svalue and the message is shown.
    ''' </summary>
    Public Sub ACPMErrMsg(ByRef ERNO As Short, ByRef value As Double, ByRef svalue As Double, ByRef erdat() As Double, ByRef MSFLG As Short, ByRef ERFLG As Short)
        Dim MSTYPE As Short
        MSTYPE = 0
        Select Case ERNO
            ' Ranges such as 204 To 206 include both ends. This group and 207 and 299 report type
            ' 2; the other groups report type 1.
            Case 220, 204 To 206, 221, 292, 293
                If value < erdat(1) Or value > erdat(2) Then
                    MSTYPE = 2
                End If
            Case 207 '仕様のみ
                If value <> erdat(1) Then
                    MSTYPE = 2
                End If
            Case 230, 259 To 261, 263, 265, 290
                If value < erdat(1) Or value > erdat(2) Then
                    MSTYPE = 1
                End If
            Case 262, 279
                If value < erdat(1) Then
                    MSTYPE = 1
                End If
            Case 264, 268
                If value > erdat(1) Then
                    MSTYPE = 1
                End If
            Case 291
                ' Fails on a value below erdat(1), and also on any value of zero or less even when
                ' erdat(1) is zero or negative.
                If (value < erdat(1)) Or (value <= 0) Then
                    MSTYPE = 1
                End If
            Case 299 '0以上の数字限定
                If value < 0 Then
                    MSTYPE = 2
                End If
            Case Else
                ' An unrecognised ERNO leaves before ERFLG is touched, so the caller's ERFLG keeps
                ' its previous value.
                Exit Sub
        End Select
        ' For every recognised ERNO, ERFLG is written, including 0 when the value passes.
        ERFLG = MSTYPE
        ' The value is passed ByRef, so the rollback to svalue changes the caller's variable. The
        ' message is always requested with the beep on.
        If MSTYPE <> 0 And MSFLG <> 0 Then
            value = svalue
            dispACPMErrMsg(ERNO, erdat, 1)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Some messages format the bounds from erdat through Strf_. Codes 204 to 207, 292, 293 and 299
    ''' use fixed text that ignores erdat. An unlisted ERNO leaves MSG empty, so the label is left
    ''' as it was.
    ''' </summary>
    Public Sub dispACPMErrMsg(ByRef ERNO As Short, ByRef erdat() As Double, ByRef beepflg As Short)
        'エラーメッセージ
        Dim MSG As String = ""

        Select Case ERNO
            Case 204
                MSG = "経年係数K4の入力範囲は 1.00 ～ 1.10 です。"
            Case 205
                MSG = "能力補償係数K5の入力範囲は 1.00 ～ 1.10 です。"
            Case 206
                MSG = "冷水入口温度の入力範囲は 20.0 ～ 34.0 m3 です。"
            Case 207
                MSG = "温水入口温度の入力範囲は 55.0 m3 です。"
            Case 220
                MSG = "室内機と屋外機の高低差の入力範囲は " & Strf_.Strf(erdat(1), 5, 1) & " ～  " & Strf_.Strf(erdat(2), 5, 1) & " m です。"
            Case 221
                MSG = "冷媒相当配管長の入力範囲は " & Strf_.strform(erdat(1), 2, 0) & " ～ " & Strf_.strform(erdat(2), 4, 0) & " m です。"
            Case 230
                MSG = "ガス消費量の入力範囲は " & Strf_.Strf(erdat(1), 5, 2) & " ～ " & Strf_.Strf(erdat(2), 6, 2) & " kW です。"
            Case 259
                MSG = "電動機出力の入力範囲は " & Strf_.Strf(erdat(1), 4, 2) & " ～  " & Strf_.Strf(erdat(2), 4, 2) & " kW です。"
            Case 260
                MSG = "送風量の入力範囲は " & Strf_.Strf(erdat(1), 5, 0) & " ～  " & Strf_.Strf(erdat(2), 5, 0) & " m3/h です。"
            Case 261
                MSG = "機外静圧の入力範囲は " & Strf_.Strf(erdat(1), 5, 1) & " ～  " & Strf_.Strf(erdat(2), 5, 1) & " Pa です。"
            Case 262
                MSG = "屋外電動機出力の入力範囲は " & Strf_.Strf(erdat(1), 5, 3) & " kW 以上です。"
            Case 263
                MSG = "電動機入力の入力範囲は " & Strf_.Strf(erdat(1), 5, 2) & " ～  " & Strf_.Strf(erdat(2), 6, 2) & " kW です。"
            Case 264
                MSG = "最大能力の入力範囲は " & Strf_.Strf(erdat(1), 5, 0) & " kW 以下です。"
            Case 265
                MSG = "台数の入力範囲は " & Strf_.Strf(erdat(1), 1, 0) & " ～  " & Strf_.Strf(erdat(2), 1, 0) & " です。"
            Case 268
                MSG = "最大取付可能容量の入力範囲は " & Strf_.Strf(erdat(1), 2, 0) & " kW 以下です。"
            Case 279
                ' Reads erdat(2) and picks the unit from its size. A limit above 60, such as 75,
                ' is written in W with no decimals. A smaller limit, such as 0.4, is written in kW
                ' with three decimals.
                If erdat(2) > 60 Then
                    MSG = "電動機出力の入力範囲は " & Strf_.Strf(erdat(2), 3, 0) & " W 以下です。"
                Else
                    MSG = "電動機出力の入力範囲は " & Strf_.Strf(erdat(2), 5, 3) & " kW 以下です。"
                End If
            Case 290
                MSG = "補助ヒーター容量の入力範囲は " & Strf_.Strf(erdat(1), 2, 0) & " ～  " & Strf_.Strf(erdat(2), 2, 0) & " kW です。"
            Case 291
                MSG = "空調機の送風量には外気量の入力範囲は " & Strf_.Strf(erdat(1), 5, 0) & " m3/h 以上です。"
            Case 292
                MSG = "室内機と屋外機の高低差が範囲外です。"
            Case 293
                MSG = "冷媒相当配管長が範囲外です。"
            Case 299
                MSG = "0 未満の値は入力出来ません。"
        End Select
        'ｴﾗｰ表示
        If MSG <> "" Then
            ' Only a beepflg of exactly 1 sounds the beep.
            If beepflg = 1 Then Beep()
            ' Needs SetFrmMACP to have run first. Calling a member on a Nothing late-bound
            ' reference fails at run time.
            PVT_frmMACP.lblErrMessage.text = MSG
        End If
    End Sub

    ''' <summary>
    ''' 集計モード用データ読込
    ''' </summary>
    ''' <param name="ACPDATA">ACPデータ(OUT)</param>
    ''' <param name="ACPNum">読込データ数(OUT)</param>
    ''' <param name="RecNo">読込IDX番号(IN)</param>
    ''' <param name="houi">検索方位</param>
    ''' <returns>0 正常終了
    ''' 　　　　-1 EOF
    ''' 　     -2 ファイルエラー</returns>
    ''' <remarks></remarks>
    Public Function ACPReadMT(ByRef ACPDATA() As typAcp.ACPMInformRec, ByRef ACPNum As Short, ByRef RecNo() As Short, ByRef houi() As Short) As Short

        ACPReadMT = 0
        ' Any run-time error jumps to ACPReadMT_1, which sets -2 and then raises the error again.
        ' The caller therefore gets the exception, with the file error text as its description,
        ' rather than a -2 return.
        On Error GoTo ACPReadMT_1

        GBLDebugTrace.ZZEnt("ACPReadMT")

        Dim flno As Short
        Dim i, j, RECNUM As Short

        ' The record length is taken from ACPDATA(0), so every FileGet reads one fixed-size
        ' record. A negative file number makes the function return -1 and skip straight to
        ' cleanup.
        flno = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ACP", "RAND_RW", Len(ACPDATA(0)))
        If flno < 0 Then
            ACPReadMT = -1
            GoTo ACPReadMT_2
        End If

        ACPNum = 0
        ' Both loops run from 1 to the upper bound of RecNo, so ACPDATA and houi need at least
        ' that many elements. The caller must already have set ACPDATA(i).houi, because slot i is
        ' matched by direction before anything is read into it.
        RECNUM = UBound(RecNo)
        For i = 1 To RECNUM
            For j = 1 To RECNUM
                ' houi is scanned until a -1 sentinel. The first j with the same direction and a
                ' record number fills slot i. A match whose RecNo is -1 is passed over, and the
                ' scan goes on. For example, with ACPDATA(2).houi = 3, houi = {_,1,3,-1} and RecNo
                ' = {_,5,9}, record 9 is read into slot 2.
                If houi(j) = -1 Then Exit For
                If ACPDATA(i).houi = houi(j) Then
                    If RecNo(j) <> -1 Then
                        FileGet(flno, ACPDATA(i), RecNo(j))
                        ACPNum = ACPNum + 1
                        Exit For
                    End If
                End If
            Next
        Next

ACPReadMT_2:
        ' Reached both after a normal read and after a failed open, so the file is closed only
        ' when a valid number was obtained.
        If flno > 0 Then FileClose(flno)

        ACPReadMT = ACPReadMT
        GBLDebugTrace.ZZExit("ACPReadMT " & CStr(ACPReadMT))
        Exit Function

ACPReadMT_1:
        ACPReadMT = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ACP")
        If flno > 0 Then FileClose(flno)
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function

    End Function

    ''' <summary>
    ''' 室を追加用データ読込
    ''' </summary>
    ''' <param name="ACPDATA">ACPデータ(OUT)</param>
    ''' <param name="ACPNum">読込データ数(OUT)</param>
    ''' <param name="RecNo">読込IDX番号(IN,OUT)</param>
    ''' <param name="houi">検索方位</param>
    ''' <param name="OKUGAI">奥行のみフラグ(1-あり)</param>
    ''' <returns> 0 正常終了 
    '''　         -1 EOF
    ''' 　        -2 ファイルエラー</returns>
    ''' <remarks></remarks>
    Public Function ACPReadMTK(ByRef ACPDATA() As typAcp.ACPMInformRec, ByRef ACPNum As Short, ByRef RecNo() As Short, ByRef houi() As Short, ByRef OKUGAI As Short, ByVal piRecNum As Short) As Short

        Dim wACP As typAcp.ACPMInformRec
        Dim ACPRecNum, i As Short
        Dim flno, DNORECNO As Short

        ACPReadMTK = 0
        ' Errors set -2 and are raised again, as in ACPReadMT, so the caller sees an exception
        ' rather than the return value.
        On Error GoTo ACPReadMTK_1

        GBLDebugTrace.ZZEnt("ACPReadMTK")

        flno = 0
        wACP.Initialize()
        flno = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ACP", "RAND_RW", Len(wACP))
        If flno < 0 Then
            ACPReadMTK = -1
            GoTo ACPReadMTK_2
        End If

        ' The record count is the file length divided by the record length. It is used below to
        ' scan for a free slot or to append after the last record.
        ACPRecNum = LOF(flno) / Len(wACP)

        ACPNum = 0
        OKUGAI = 0
        ' Reads RecNo(1..piRecNum) and stops at the first -1. A record with RoomRecNo 0 and houi
        ' other than 50 goes into ACPDATA(0), with its number copied to RecNo(0) and OKUGAI set to
        ' 1; if several such records exist, the last one wins. All other records are packed into
        ' ACPDATA(1) upward in read order.
        For i = 1 To piRecNum
            If RecNo(i) <> -1 Then
                FileGet(flno, wACP, RecNo(i))
                If wACP.RoomRecNo = 0 And wACP.houi <> 50 Then
                    ACPDATA(0) = wACP.Clone
                    RecNo(0) = RecNo(i)
                    OKUGAI = 1
                Else
                    ACPNum = ACPNum + 1
                    ACPDATA(ACPNum) = wACP.Clone
                End If
            Else
                Exit For
            End If
        Next

        ' If no slot-0 record was found but at least one other record was read, RecNo(0) gets the
        ' first record whose DiscrimNo is -1. If there is none, it gets the record after the last
        ' one; for example, 8 records with none freed give 9. When ACPNum is 0, RecNo(0) is left
        ' as passed in.
        If OKUGAI = 0 And ACPNum > 0 Then
            DNORECNO = 0
            For i = 1 To ACPRecNum
                FileGet(flno, wACP, i)
                If wACP.DiscrimNo = -1 Then
                    RecNo(0) = i
                    DNORECNO = 1
                    Exit For
                End If
            Next
            If DNORECNO <> 1 Then RecNo(0) = ACPRecNum + 1
        End If

ACPReadMTK_2:
        If flno > 0 Then FileClose(flno)

        ACPReadMTK = ACPReadMTK
        GBLDebugTrace.ZZExit("ACPReadMTK " & CStr(ACPReadMTK))
        Exit Function

ACPReadMTK_1:
        ACPReadMTK = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ACP")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function

    End Function


    ''' <summary>
    ''' 集計モード用データ書込
    ''' </summary>
    ''' <param name="ACPDATA">書込データ(IN)</param>
    '''<param name="RecNo">書込IDX番号(IN,OUT)</param>
    ''' <returns>  0 正常終了
    '''　　　　-1 EOF
    ''' 　　　 -2 ファイルエラー</returns>
    ''' <remarks></remarks>
    Public Function ACPWriteMT(ByRef ACPDATA() As typAcp.ACPMInformRec, ByRef RecNo() As Short) As Short

        Dim ACPInfRec As typAcp.ACPInformRec
        Dim ACPRecNum As Short
        Dim flno, RECNUM, i, ROWNO As Short

        ACPWriteMT = 0
        ' Errors set -2 and are raised again, so callers get an exception.
        On Error GoTo ACPWriteMT_1

        GBLDebugTrace.ZZEnt("ACPWriteMT")

        ' The record length is taken from ACPDATA(1). A failed open returns -1 and writes nothing.
        flno = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ACP", "RAND_RW", Len(ACPDATA(1)))
        If flno < 0 Then
            ACPWriteMT = -1
            GoTo ACPWriteMT_2
        End If

        RECNUM = UBound(RecNo)

        ' ROWNO is a separate cursor into RecNo. A slot with houi -1 is skipped without using a
        ' record number. Each written slot uses RecNo(ROWNO) and sets it to -1. Once RecNo(ROWNO)
        ' is -1, ROWNO stops advancing, so no later slot is written.
        ROWNO = 1
        For i = 1 To RECNUM
            If ACPDATA(i).houi = -1 Then Continue For
            If RecNo(ROWNO) = -1 Then Continue For
            ' setDataForFilePut is called on a record before every FilePut in this module.
            ACPDATA(i).setDataForFilePut()
            FilePut(flno, ACPDATA(i), RecNo(ROWNO))
            RecNo(ROWNO) = -1
            ROWNO = ROWNO + 1
        Next i

        ' Any RecNo left other than -1 after the first pass is a record no longer in use. If it
        ' lies inside the file, its header is read to pass MakerRecNo to MKIRECDEL. The record is
        ' then overwritten with ACPDATA(i) carrying DiscrimNo -1, which ACPReadMTK treats as free.
        ' For example, with RecNo {_,4,7,11} and ACPDATA(2).houi = -1, slots 1 and 3 go to records
        ' 4 and 7. Record 11 is then freed using slot 3's data.
        ACPRecNum = LOF(flno) / Len(ACPDATA(0))
        For i = 1 To RECNUM
            If RecNo(i) <> -1 And RecNo(i) <= ACPRecNum Then
                FileGet(flno, ACPInfRec, RecNo(i))
                MKIRECDEL(ACPInfRec.MakerRecNo)
                ' This changes the caller's ACPDATA(i), not just the copy written to the file.
                ACPDATA(i).DiscrimNo = -1
                ACPDATA(i).setDataForFilePut()
                FilePut(flno, ACPDATA(i), RecNo(i))
            End If
        Next i

ACPWriteMT_2:
        If flno > 0 Then FileClose(flno)

        ACPWriteMT = ACPWriteMT
        GBLDebugTrace.ZZExit("ACPWriteMT " & CStr(ACPWriteMT))
        Exit Function

ACPWriteMT_1:
        ACPWriteMT = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ACP")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function

    End Function

    ''' <summary>
    ''' 室内毎用データ書込
    ''' </summary>
    ''' <param name="ACPDATA">書込データ(IN)</param>
    ''' <param name="RecNo">書込IDX番号(IN)</param>
    ''' <returns> 0 正常終了
    ''''　        -2 ファイルエラー</returns>
    ''' <remarks></remarks>
    Public Function ACPWriteMTK(ByRef ACPDATA As typAcp.ACPMInformRec, ByRef RecNo As Short) As Short

        GBLDebugTrace.ZZEnt("ACPWriteMTK")
        ' Errors set -2 and are raised again to the caller.
        On Error GoTo ACPWriteMTK_1

        Dim flno As Short
        flno = 0
        ACPWriteMTK = 0
        ' A record number of 0 means nothing is written and 0 is returned. The file is opened in
        ' RAND_W mode, with the record length of the single record.
        If RecNo <> 0 Then
            flno = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ACP", "RAND_W", Len(ACPDATA))
            If flno < 0 Then
                ACPWriteMTK = -1
                GoTo ACPWriteMTK_2
            End If

            ACPDATA.setDataForFilePut()
            FilePut(flno, ACPDATA, RecNo)
            FileClose(flno)
        End If

ACPWriteMTK_2:
        If flno > 0 Then FileClose(flno)

        GBLDebugTrace.ZZExit("ACPWriteMTK " & CStr(ACPWriteMTK))
        Exit Function

ACPWriteMTK_1:
        ACPWriteMTK = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ACP")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function

    End Function


    ''' <summary>
    ''' データベースから設計温湿度、間仕切り外気温などを得る
    ''' </summary>
    ''' <param name="itype">1-新規登録 2-追加登録 3-集計モード</param>
    ''' <param name="IMSG">0-送風量小チェックしない 1-チェックする</param>
    ''' <param name="ACPI"></param>
    ''' <param name="RCR"></param>
    ''' <param name="RZR"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDBWBMT(ByRef itype As Short, ByRef IMSG As Short, ByRef ACPI As typAcp.ACPMInformRec, ByRef RCR As typAcr.RoomConditionRec, ByRef RZR As typAcz.RoomZoneRec) As Short
        Dim Wrsh, WRSX, wrwh, WRWX As Single
        Dim wsoDB, wsoWB As Single
        Dim wscDB, wscWB As Single
        Dim SBX(3), SWX(3), SQX(3) As Single
        Dim WKI As Short
        Dim MsgStr1, MsgStr2 As String
        Dim dblQ As Double
        Dim ret As Boolean

        Dim OAQ(2), SHETQ(2) As Integer
        Dim SEﾌﾗｸﾞ, SWﾌﾗｸﾞ As Short
        Dim RCD, Rindex As Short
        Dim flno As Short

        GetDBWBMT = 0
        GBLDebugTrace.ZZEnt("GetDBWBMT")

        ' In summary mode (itype 3), the room file is read through SelRoomSub.RdWtRoom. The first
        ' call supplies the flno that the later FileClose calls release.
        If itype = 3 Then '集計モード
            RCD = SelRoomSub.RdWtRoom(2, 10, flno, -1, RCR, RZR)
            If RCD < 0 Then
                GetDBWBMT = RCD
                GoTo GetDBWBMT_1
            End If

            SEﾌﾗｸﾞ = 0 : SWﾌﾗｸﾞ = 0
            ' Scans the selected rooms (SelFlag 1). Room values rsh/RSX come from the first room
            ' whose cooling design DB/WB exactly equal the unit's AcCDB/AcCWB. Values rwh/RWX come
            ' from the first room whose heating DB/WB match AcHDB/AcHWB. The scan stops once both
            ' are found; values never matched stay 0.
            For Rindex = 1 To gblAce.GBL_SelRoomNum
                If gblAce.GBL_SELROOM(Rindex).SelFlag = 1 Then
                    RCD = SelRoomSub.RdWtRoom(2, 1, flno, gblAce.GBL_SELROOM(Rindex).RecNo, RCR, RZR)
                    If RCD < 0 Then
                        GetDBWBMT = RCD
                        FileClose(flno)
                        GoTo GetDBWBMT_1
                    End If
                    If RCR.RoomIn.RSDB = ACPI.Plan.AcCDB And RCR.RoomIn.RSWB = ACPI.Plan.AcCWB Then
                        Wrsh = RCR.RoomIn.rsh
                        WRSX = RCR.RoomIn.RSX
                        SEﾌﾗｸﾞ = 1
                    End If

                    If RCR.RoomIn.RWDB = ACPI.Plan.AcHDB And RCR.RoomIn.RWWB = ACPI.Plan.AcHWB Then
                        wrwh = RCR.RoomIn.rwh
                        WRWX = RCR.RoomIn.RWX
                        SWﾌﾗｸﾞ = 1
                    End If
                    If SEﾌﾗｸﾞ = 1 And SWﾌﾗｸﾞ = 1 Then Exit For
                End If
            Next Rindex
            ' OA(0) and OA(1) are the cooling and heating outdoor air volumes. SHETQ is the rest
            ' of the supply air VeQ; for example, VeQ 3000 and OA(0) 800 give SHETQ(1) = 2200.
            OAQ(1) = ACPI.Plan.OA(0)
            OAQ(2) = ACPI.Plan.OA(1)
            SHETQ(1) = ACPI.Plan.VeQ - OAQ(1)
            SHETQ(2) = ACPI.Plan.VeQ - OAQ(2)
            FileClose(flno)
        Else
            Wrsh = RCR.RoomIn.rsh
            WRSX = RCR.RoomIn.RSX
            wrwh = RCR.RoomIn.rwh
            WRWX = RCR.RoomIn.RWX
            ACPI.Plan.AcCDB = RCR.RoomIn.RSDB
            ACPI.Plan.AcCWB = RCR.RoomIn.RSWB
            ACPI.Plan.AcHDB = RCR.RoomIn.RWDB
            ACPI.Plan.AcHWB = RCR.RoomIn.RWWB
            If ACPI.houi <> -1 Then
                OAQ(1) = ACPI.Plan.OA(0)
                OAQ(2) = ACPI.Plan.OA(1)
                SHETQ(1) = ACPI.Plan.VeQ - OAQ(1)
                SHETQ(2) = ACPI.Plan.VeQ - OAQ(2)
            End If
        End If

        ' A unit with houi -1 gets no air-state calculation, and the function returns 0.
        If ACPI.houi <> -1 Then
            With ACPI.Plan
                If .ZenFlag = 1 Then
                    ' hour is 1-based while the hourly arrays are 0-based. ZenFlag 1 takes
                    ' the outdoor state from the unit's own arrays, otherwise it comes from the
                    ' common plan conditions.
                    .AcCHADB = .tSAC(.hour - 1)
                    .AcCHAh = .hSAC(.hour - 1)
                    ret = CalxWB(.AcCHADB, .xSAC(.hour - 1), .AcCHAWB)
                    .AcCHAWB = AROUND(.AcCHAWB, 10)
                Else
                    .AcCHADB = Gbl_Mech_PlanCondMan.soDB(.hour - 1)
                    .AcCHAh = Gbl_Mech_PlanCondMan.soH(.hour - 1)
                    .AcCHAWB = Gbl_Mech_PlanCondMan.soWB(.hour - 1)
                End If

                WKI = 0
                ' WKI 1 marks a case with no total air, or with outdoor air above VeQ. For
                ' example, VeQ 500 and OA 800 give SHETQ -300.
                If OAQ(1) + SHETQ(1) = 0 Or SHETQ(1) < 0 Then
                    WKI = 1
                Else
                    SBX(1) = ACPI.Plan.AcCHAh
                    SWX(1) = ACPI.Plan.xSAC(ACPI.Plan.hour - 1)
                    SQX(1) = OAQ(1)
                    SBX(2) = Wrsh
                    SWX(2) = WRSX
                    SQX(2) = SHETQ(1)
                    ' AIRMIX gets outdoor air in index 1 and room air in index 2, and the mixed
                    ' state is read from index 0. With no outdoor air, the entering air is simply
                    ' the room air at the room design DB.
                    If SQX(1) > 0 Then
                        AIRMIX(SBX, SWX, SQX)
                        CalDB(SWX(0), SBX(0), wscDB)
                    Else
                        SBX(0) = Wrsh
                        SWX(0) = WRSX
                        wscDB = RCR.RoomIn.RSDB
                        SQX(0) = SHETQ(1)
                    End If

                    ' A cooling mixed DB of -30 or below gives WKI 2 and is not stored.
                    If wscDB > -30.0# Then
                        ret = CalxWB(wscDB, SWX(0), wscWB)
                        ACPI.Plan.AcCEDB = wscDB
                        ACPI.Plan.AcCEWB = AROUND(wscWB, 10)
                    Else
                        WKI = 2
                    End If
                End If

                ' For heating, ZenFlag 1 uses the unit's single tSAH/hSAH/xSAH values rather than
                ' an hourly array.
                If .ZenFlag = 1 Then
                    .AcHHADB = .tSAH
                    .AcHHAh = .hSAH
                    ret = CalxWB(.AcHHADB, .xSAH, .AcHHAWB)
                    .AcHHAWB = AROUND(.AcHHAWB, 10)
                Else
                    .AcHHADB = Gbl_Mech_PlanCondMan.woDB
                    .AcHHAh = Gbl_Mech_PlanCondMan.woH
                    .AcHHAWB = Gbl_Mech_PlanCondMan.woWB
                End If

                If OAQ(2) + SHETQ(2) = 0 Or SHETQ(2) < 0 Then
                    WKI = 1
                Else
                    SBX(1) = ACPI.Plan.AcHHAh
                    SWX(1) = ACPI.Plan.xSAH
                    SQX(1) = OAQ(2)
                    SBX(2) = wrwh
                    SWX(2) = WRWX
                    SQX(2) = SHETQ(2)
                    If SQX(1) > 0 Then
                        AIRMIX(SBX, SWX, SQX)
                        CalDB(SWX(0), SBX(0), wsoDB)
                    Else
                        SBX(0) = wrwh
                        SWX(0) = WRWX
                        SQX(0) = SHETQ(2)
                        wsoDB = RCR.RoomIn.RWDB
                    End If

                    ' A heating mixed DB of -10 or below gives WKI 2.
                    If wsoDB > -10.0# Then
                        ret = CalxWB(wsoDB, SWX(0), wsoWB)
                        ACPI.Plan.AcHEDB = wsoDB
                        ACPI.Plan.AcHEWB = AROUND(wsoWB, 10)
                    Else
                        WKI = 2
                    End If
                End If
                ' Any nonzero WKI counts as True. When IMSG is 1, a dialog shows VeQ and the
                ' larger of the two outdoor air volumes, each overlaid as five characters at
                ' columns 16 and 35 of the template. In every such case, the entering-air values
                ' fall back to the room design values.
                If WKI Then
                    If IMSG = 1 Then
                        MsgStr1 = "空調機の送風量には外気量以上の値を入力してください。"
                        MsgStr2 = "空調機の送風量       m3/h  外気量       m3/h"
                        dblQ = ACPI.Plan.VeQ
                        Mid(MsgStr2, 16, 5) = Strf_.Strf(dblQ, 5, 0) '送風量
                        dblQ = OAQ(1)
                        If dblQ < OAQ(2) Then dblQ = OAQ(2)
                        Mid(MsgStr2, 35, 5) = Strf_.Strf(dblQ, 5, 0) '外気量
                        MsgBox(MsgStr1 & vbCr & MsgStr2, MsgBoxStyle.OkOnly, My.Application.Info.ProductName)
                    End If
                    ACPI.Plan.AcCEDB = ACPI.Plan.AcCDB
                    ACPI.Plan.AcCEWB = ACPI.Plan.AcCWB
                    ACPI.Plan.AcHEDB = ACPI.Plan.AcHDB
                    ACPI.Plan.AcHEWB = ACPI.Plan.AcHWB
                End If

                ACPI.Plan.xi = RCR.RoomIn.RWX
                ACPI.Plan.xo = Gbl_Mech_PlanCondMan.woX

            End With
        End If

GetDBWBMT_1:
        GetDBWBMT = GetDBWBMT
        GBLDebugTrace.ZZExit("GetDBWBMT " & CStr(GetDBWBMT))

    End Function

    ''' <summary>
    ''' Same inputs as GetDBWBMT, but without mixing. Entering air is set straight to the common
    ''' outdoor design state, no dialog is shown, and the return value is always 0.
    ''' </summary>
    Public Function GetDBWBMTGU(ByRef itype As Short, ByRef IMSG As Short, ByRef ACPI As typAcp.ACPMInformRec, ByRef RCR As typAcr.RoomConditionRec, ByRef RZR As typAcz.RoomZoneRec) As Short

        Dim WKI As Short
        Dim ret As Boolean

        GetDBWBMTGU = 0
        GBLDebugTrace.ZZEnt("GetDBWBMTGU")

        ACPI.Plan.AcCDB = RCR.RoomIn.RSDB
        ACPI.Plan.AcCWB = RCR.RoomIn.RSWB
        ACPI.Plan.AcHDB = RCR.RoomIn.RWDB
        ACPI.Plan.AcHWB = RCR.RoomIn.RWWB
        If ACPI.houi <> -1 Then
            With ACPI.Plan
                If .ZenFlag = 1 Then
                    .AcCHADB = .tSAC(.hour - 1)
                    .AcCHAh = .hSAC(.hour - 1)
                    ret = CalxWB(.AcCHADB, .xSAC(.hour - 1), .AcCHAWB)
                    .AcCHAWB = AROUND(.AcCHAWB, 10)
                Else
                    .AcCHADB = Gbl_Mech_PlanCondMan.soDB(.hour - 1)
                    .AcCHAh = Gbl_Mech_PlanCondMan.soH(.hour - 1)
                    .AcCHAWB = Gbl_Mech_PlanCondMan.soWB(.hour - 1)
                End If

                WKI = 0
                ACPI.Plan.AcCEDB = Gbl_Mech_PlanCondMan.soDB(ACPI.Plan.hour - 1)
                ACPI.Plan.AcCEWB = Gbl_Mech_PlanCondMan.soWB(ACPI.Plan.hour - 1)

                If .ZenFlag = 1 Then
                    .AcHHADB = .tSAH
                    .AcHHAh = .hSAH
                    ret = CalxWB(.AcHHADB, .xSAH, .AcHHAWB)
                    .AcHHAWB = AROUND(.AcHHAWB, 10)
                Else
                    .AcHHADB = Gbl_Mech_PlanCondMan.woDB
                    .AcHHAh = Gbl_Mech_PlanCondMan.woH
                    .AcHHAWB = Gbl_Mech_PlanCondMan.woWB
                End If

                ACPI.Plan.AcHEDB = Gbl_Mech_PlanCondMan.woDB
                ACPI.Plan.AcHEWB = Gbl_Mech_PlanCondMan.woWB
                ACPI.Plan.xi = RCR.RoomIn.RWX
                ACPI.Plan.xo = Gbl_Mech_PlanCondMan.woX

            End With
        End If

        GetDBWBMTGU = GetDBWBMTGU
        GBLDebugTrace.ZZExit("GetDBWBMTGU " & CStr(GetDBWBMTGU))

    End Function

    ''' <summary>
    ''' 基準階の複数を考慮し、系統に接続されている基準階、単独階の外気量の総計
    ''' </summary>
    ''' <param name="itype"></param>
    ''' <param name="ACPI"></param>
    ''' <param name="RCR"></param>
    ''' <param name="RZR"></param>
    ''' <remarks></remarks>
    Public Sub GetQrMT(ByRef itype As Short, ByRef ACPI() As typAcp.ACPMInformRec, ByRef RCR As typAcr.RoomConditionRec, ByRef RZR As typAcz.RoomZoneRec)

        Dim Qr As Integer
        Dim ZoneTbl(5) As typAcz.ZoneInfRec
        Dim ID, Im As Short

        If itype = 2 Then Exit Sub

        Qr = 0
        ZoneTbl(1) = RZR.Zone(0)
        ZoneTbl(2) = RZR.Zone(1)
        ZoneTbl(3) = RZR.Zone(2)
        ZoneTbl(4) = RZR.Zone(3)
        ZoneTbl(5) = RZR.Zone(4)
        ' Slots 1 to 5 count only when they have a cooling or heating load. Only the first zone
        ' whose DirectNo equals the unit's houi is checked for use 93. Each counted unit adds VeQ
        ' times n; for example, 1200 and 2 add 2400.
        For ID = 1 To 5
            If ACPI(ID).Plan.qm <> 0 Or ACPI(ID).Plan.Qh <> 0 Then
                For Im = 1 To 5
                    If ZoneTbl(Im).DirectNo = ACPI(ID).houi Then
                        If ZoneTbl(Im).UseNo = 93 Then
                            Qr = Qr + ACPI(ID).Plan.VeQ * ACPI(ID).Plan.n
                        End If
                        Exit For
                    End If
                Next Im
            End If
        Next ID

        ' The total overwrites both Qrh and Qr, including with 0 when no unit counts.
        RCR.ACV(0).Qrh = Qr
        RCR.ACV(0).Qr = Qr

    End Sub

    ''' <summary>
    ''' For each record 1..ACPNum, copies the ROOMM and ROOMS of the first selected room whose RecNo
    ''' equals the record's RoomRecNo into RNum and RKai at the same index. Records with no match
    ''' leave their entries unchanged.
    ''' </summary>
    Public Sub GetRoomKigou(ByRef selr() As typAcselrom.SelRoomRec, ByRef Num As Short, ByRef ACPDATA() As typAcp.ACPMInformRec, ByRef ACPNum As Short, ByRef RNum() As String, ByRef RKai() As String)

        Dim Irno, Iselry As Short

        For Irno = 1 To ACPNum
            For Iselry = 1 To Num
                If selr(Iselry).RecNo = ACPDATA(Irno).RoomRecNo Then
                    RNum(Irno) = selr(Iselry).ROOMM
                    RKai(Irno) = selr(Iselry).ROOMS
                    Exit For
                End If
            Next Iselry
        Next Irno

    End Sub
    ''' <summary>
    ''' データ初期値セット
    ''' </summary>
    ''' <param name="ACPDATA"></param>
    ''' <param name="ROOMZONE"></param>
    ''' <param name="RoomRecNo"></param>
    ''' <param name="RoomHoui"></param>
    ''' <param name="OA"></param>
    ''' <param name="WBDB"></param>
    ''' <param name="wrx"></param>
    ''' <remarks></remarks>
    Public Sub IinitACPDATAMT(ByRef ACPDATA() As typAcp.ACPMInformRec, ByRef ROOMZONE As typAcz.RoomZoneRec, ByRef RoomRecNo As Short, ByRef RoomHoui() As Short, ByRef OA() As Integer, ByRef WBDB() As Single, ByRef wrx As Single)
        Dim QHZ As typAcz.HUKAInfRec
        Dim Hojo As Short
        Dim qm As Integer
        Dim Rhi As Short

        If (gblAce.GBL_KEITOU.Syukei Mod 100) <= 2 Then
            Hojo = 1
        Else
            Hojo = 0
        End If

        For Rhi = 1 To 6
            ACPDATA(Rhi).DiscrimNo = gblAce.GBL_KEITOU.DiscrimNo
            ACPDATA(Rhi).RoomRecNo = RoomRecNo
            With ACPDATA(Rhi)
                .Syurui = gblAce.GBL_KEITOU.Syukei Mod 100
                If Rhi < 6 Then '方位
                    .houi = RoomHoui(Rhi)
                    ' Zones are 0-based, so slot Rhi uses Zone(Rhi - 1). qm is passed to
                    ' giGetQcTH, and its value afterwards is what Plan.qm receives.
                    QHZ = ROOMZONE.Zone(Rhi - 1).qro
                    .Plan.hour = AceMPDsp.giGetQcTH(QHZ, qm)
                Else
                    .houi = CType(IIf(typAck.gblIsMPacGUnitR(gblAce.GBL_KEITOU, 2), 50S, -1), Short)
                    .Plan.hour = 1
                    qm = 0
                End If
                ACPDATA(Rhi).Plan.n = 1
                ACPDATA(Rhi).Plan.qm = qm
                ACPDATA(Rhi).Plan.cK4 = 1.05F
                ACPDATA(Rhi).Plan.cK5 = 1.05F
                If Rhi < 6 Then
                    ACPDATA(Rhi).Plan.Qh = QHZ.qhSH + QHZ.qhLH
                Else
                    ACPDATA(Rhi).Plan.Qh = 0
                End If
                ACPDATA(Rhi).Plan.hK4 = 1.05F
                ACPDATA(Rhi).Plan.hK5 = 1.05F
                ' The 1-based OA and WBDB arguments shift into the record's 0-based OA array and
                ' its four cooling and heating design DB/WB fields.
                ACPDATA(Rhi).Plan.OA(0) = OA(1)
                ACPDATA(Rhi).Plan.OA(1) = OA(2)
                ACPDATA(Rhi).Plan.xi = wrx
                ACPDATA(Rhi).Plan.xo = Gbl_Mech_PlanCondMan.woX
                ACPDATA(Rhi).Plan.AcCDB = WBDB(1)
                ACPDATA(Rhi).Plan.AcCWB = WBDB(2)
                ACPDATA(Rhi).Plan.AcHDB = WBDB(3)
                ACPDATA(Rhi).Plan.AcHWB = WBDB(4)

                If Rhi < 6 Then
                    If (Int(gblAce.GBL_KEITOU.Syukei / 100) Mod 100) = 2 Then
                        ACPDATA(Rhi).Plan.Kata = 1
                    Else
                        ACPDATA(Rhi).Plan.Kata = 2
                    End If
                Else
                    ' The extra slot 6 always gets Kata 12 and a zero load.
                    ACPDATA(Rhi).Plan.Kata = 12
                End If

                ACPDATA(Rhi).Plan.Hz = gblAce.GBL_Bukken.Hz
                .Plan.Kouteisa = 0
                .Plan.haikan = 5
                .Plan.VekW = 0
                .Plan.VeQ = 0
                .Plan.VeP = 0
                .Plan.Hojo = Hojo
                .Plan.StSyurui = Hojo
                .Plan.EG = gblAce.GBL_KEITOU.EG
                ' The remaining machine and plan fields start from fixed defaults, with the model
                ' string set to asterisks and all capacities 0.
                ACPDATA(Rhi).MachineM.Kataban = "********"
                ACPDATA(Rhi).MachineM.TotalCc = 0
                ACPDATA(Rhi).MachineM.TotalCh = 0
                ACPDATA(Rhi).MachineM.TotalHc = 0
                ACPDATA(Rhi).MachineM.TotalHh = 0
                ACPDATA(Rhi).MachineM.HeWdt = 55
                ACPDATA(Rhi).MachineM.Steam = 0
                ACPDATA(Rhi).MachineM.StkW = 0
                .Plan.kashituFlag = 0
                .Plan.OAforGS = 0
                .Plan.OaforGs2 = 0
                .Plan.GaikiHenko = 0
                .Plan.woX = 0
                .MakerRecNo = 0
            End With 'ACPDATA(rhi)
        Next Rhi


    End Sub

    ''' <summary>
    ''' フォームセット
    ''' </summary>
    ''' <param name="frm">フォーム</param>
    ''' <remarks></remarks>
    Public Sub SetFrmMACP(ByRef frm As Object)
        ' Stores the form reference that dispACPMErrMsg writes to; it must be called before any
        ' message can be shown.
        PVT_frmMACP = frm
    End Sub

End Module
