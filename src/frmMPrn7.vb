' Prints a list of packaged air-conditioning units, five rows per page, to the printer, to a
' preview or to PDF, depending on the status stored by SetPrintStatus. FormLoad prepares the label
' array and the working records. The first Activated event calls FormActivated, which checks the
' printer, runs Prn_Initialize to set up the report engine and then runs ExecPrint. ExecPrint gets
' the qualifying systems from M24_ReadACPKei and counts and collects each system's design records
' through M24_ReadACPDT, which uses M24_ReadZone for room and zone data. It then sorts the rows by
' room and hands page-sized batches to PrnACP24, which fills the form fields. The module-level PVT
' records are the shared buffer between the readers and the page builder, and ExecPrint and
' PrnACP24 poll PVTCancelFlag, set by the cancel button, between rows and systems.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmMPrn7
	Inherits System.Windows.Forms.Form

	'コントロール配列
    Public lblKeitou(2) As System.Windows.Forms.Label	

	'キャンセルボタンが押されたらTrueをセットする
	Private PVTCancelFlag As Boolean
	
	'フォームがアクティブになっているフラグ
	Private PVTFrmActvateFlag As Short

	'印刷処理で使用する構造体変数
	Private PVTKEITO(150) As typAck.KeitouInformRec
	''' <summary>
	''' Current design record from the .ACP work file. M24_ReadACPDT reads the same record number
	''' into this and into PVTACPMI, and ExecPrint buffers it per row through Clone().
	''' </summary>
	Private PVTACPI As typAcp.ACPInformRec
	Private PVTACPMI As typAcp.ACPMInformRec
	Private PVTZone As typAcz.RoomZoneRec
	''' <summary>
	''' Zone entries copied by M24_ReadZone from PVTZone.Zone(0..4) into indexes 1 to 5; index 0 is
	''' not used.
	''' </summary>
	Private PVTZoneH(5) As typAcz.ZoneInfRec
	''' <summary>
	''' Room record last loaded by M24_ReadZone. Its floor and symbol feed the sort key and the room
	''' column, and M24_ReadACPDT blanks the names for records that have no room.
	''' </summary>
	Private PVTRoom As typAcr.RoomConditionRec
	''' <summary>
	''' Per-system type codes (Syurui) recorded during the counting pass of M24_ReadACPDT, indexed
	''' like PVTKEITO.
	''' </summary>
	Private PVTKEITOACP(150) As Short
	'印刷，プレビュー,PDF出力処理の区分
	Private PVTPrintStatus As Short
    ''' <summary>
    ''' Output file name filled by giSetObjFileName in Prn_Initialize and later passed to
    ''' gDispPreviewOrPDF.
    ''' </summary>
    Private PVTTempFile As String

    ''' <summary>
    ''' Backs gblsExecActivated, which keeps the Activated handler from starting the print run more
    ''' than once.
    ''' </summary>
    Private PVT_IsExecActivated As Boolean

    'プレビュー用
    Dim PVT_FrmPreview As Object

    ''' <summary>
    ''' Values taken from the multi-type section (MachineM) of a record when Syurui is 5 and from
    ''' the ordinary Machine section otherwise, so PrnACP24 reads them from one place per row.
    ''' </summary>
    Public Structure mtPacCommon
        Dim Heat As Integer    '加熱 [W]
        Dim HeWdt As Single   '補助加熱量　電気　[kW]
        Dim HeSteam As Single   '補助加熱量　蒸気　[kg/h]
        Dim Steam As Single   '蒸発量
        Dim StkW As Single   '補給水槽容量 m3
        Dim VeMotor As Short   '送風機台数 1:1台 2:2台
    End Structure
    Private PVTPACCommon As mtPacCommon

    '				設計データファイルからデータを読み出す
    '-------------------------------------------------------------------------------
    Private Function M24_ReadACPDT(ByRef KCNT As Short, ByRef iRec As Short, ByRef ICNT As Short) As Short
        ' KCNT chooses between two modes. With KCNT > 0 the function scans every record from iRec
        ' to the end, counts the qualifying records of each of the KCNT systems in idx and adds
        ' the sum to ICNT; its return value stays 0. With KCNT = 0 it searches forward from record
        ' iRec for the next qualifying record of system ICNT, leaves it in PVTACPI, PVTACPMI and
        ' PVTRoom, and returns 1, or returns 0 if none is found. A record qualifies when it has no
        ' room, or when its Plan.qm or Plan.Qh is nonzero. Returns -1 if the file cannot be
        ' opened.
        Dim Rtn As Short
        Dim fileno, idx(150), KEICNT, roomrec As Short
        Dim cnt, SaveRoomRecNo, JCNT As Short
        Dim i, k, m As Short

        On Error GoTo ErrorHandler
        ' ﾃﾞﾊﾞｸﾞトレース(内部処理確認用)
        GBLDebugTrace.ZZEnt("M24_ReadACPDT")

        '作業ファイルオープン
        fileno = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ACP", "RAND_R", Len(PVTACPI))
        ' A negative handle from FileOpenMan means the work file could not be opened.
        If fileno < 0 Then
            M24_ReadACPDT = -1
            Exit Function
        End If

        ' Number of fixed-length records in the file, used as the upper bound of the scan.
        JCNT = LOF(fileno) / Len(PVTACPI)

        SaveRoomRecNo = 0
        ' The For bound is evaluated once on entry, so JCNT can be reused below as a per-record
        ' qualify flag without changing the range.
        For cnt = iRec To JCNT
            JCNT = 0

            FileGet(fileno, PVTACPI, cnt)
            ' Both structures are read from the same record number, giving the ordinary and the
            ' multi-type view of one design record.
            FileGet(fileno, PVTACPMI, cnt)

            If KCNT = 0 Then
                ' Search mode: only records of the requested system ICNT are considered.
                If PVTKEITO(ICNT).DiscrimNo = PVTACPI.DiscrimNo Then

                    'レコードIDが0でない場合
                    If PVTACPI.RoomRecNo <> 0 Then
                        m = M24_ReadZone(PVTACPI.RoomRecNo, SaveRoomRecNo, JCNT)
                        ' The plan loads decide whether a record qualifies: a room-linked record
                        ' with both qm and Qh equal to zero is passed over.
                        If PVTACPI.Plan.qm <> 0 Or PVTACPI.Plan.Qh <> 0 Then
                            JCNT = 1
                        Else
                            JCNT = 0
                        End If
                        SaveRoomRecNo = PVTACPI.RoomRecNo
                    Else
                        ' Records with no room get a blank floor, symbol and name, so ExecPrint
                        ' gives them the floorless sort key and prints no room symbol.
                        PVTRoom.ROOM.Kai = ""
                        PVTRoom.ROOM.Kigou = ""
                        PVTRoom.ROOM.Meisyou = ""
                        JCNT = 1
                    End If
                    '次回の読み込み開始位置
                    iRec = cnt + 1
                    ' iRec has already been moved past this record, whether or not it qualified,
                    ' so the next call resumes after it. A qualifying record ends the scan here
                    ' with a return of 1.
                    If JCNT = 1 Then
                        M24_ReadACPDT = 1
                        Exit For
                    End If
                End If
            Else
                ' Counting mode: find which listed system owns the record. Exit For below leaves
                ' only this inner loop, so the outer scan continues to the end of the file.
                For k = 1 To KCNT
                    If PVTKEITO(k).DiscrimNo = PVTACPI.DiscrimNo Then
                        '系統毎の種類を記録しておく。印刷時に使用
                        PVTKEITOACP(k) = PVTACPI.Syurui
                        'レコードIDが0でない場合
                        If PVTACPI.RoomRecNo <> 0 Then
                            m = M24_ReadZone(PVTACPI.RoomRecNo, SaveRoomRecNo, JCNT)
                            If PVTACPI.Plan.qm <> 0 Or PVTACPI.Plan.Qh <> 0 Then
                                JCNT = 1
                            Else
                                JCNT = 0
                            End If
                            SaveRoomRecNo = PVTACPI.RoomRecNo
                        Else
                            JCNT = 1
                        End If
                        If JCNT = 1 Then
                            ' idx is indexed by the system's position in PVTKEITO; for example,
                            ' three qualifying records for system 2 leave idx(2) = 3.
                            idx(k) = idx(k) + 1
                            Exit For
                        End If
                    End If
                Next
            End If
        Next cnt

        FileClose(fileno)

        '合計要素数を保存する。
        If KCNT <> 0 Then
            ' ICNT accumulates on top of its incoming value, so ExecPrint passes in 0 to receive
            ' the total number of rows to print.
            For KEICNT = 1 To KCNT
                If idx(KEICNT) > 0 Then
                    ICNT = ICNT + idx(KEICNT)
                End If
            Next KEICNT
        End If

        If fileno > 0 Then FileClose(fileno)
        GBLDebugTrace.ZZExit("M24_ReadACPDT " & CStr(m))
        Exit Function

        ' エラー処理
ErrorHandler:
        ' Returns -2 and re-raises the original error, so the caller's error handling receives it.
        M24_ReadACPDT = -2
        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Function
    '				設計データファイルからパラメーター一覧の系統を読み出す
    '-------------------------------------------------------------------------------
    Private Function M24_ReadACPKei(ByRef KCNT As Short, ByRef KEITO() As typAck.KeitouInformRec) As Short
        ' Fills KEITO(1..KCNT) from the .KEI work file with the systems whose PrintFG is 1 and
        ' whose Syukei divided by 10000 is 3, then orders them by a text key. Returns 0 on success
        ' and -1 if the file cannot be opened. Other errors are re-raised with a message from
        ' FileErrorMessage.
        Dim Rtn, FileNo As Short
        Dim KEI As typAck.KeitouInformRec
        Dim JCNT, cnt, TCNT As Short
        Dim i, j, k As Short
        Dim atknum() As String

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt("M24_ReadACPKei")
        TCNT = 0
        KCNT = 0

        '作業ファイルオープン
        FileNo = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".KEI", "RAND_R", Len(KEI))

        If FileNo < 0 Then
            M24_ReadACPKei = -1
            Exit Function
        End If

        JCNT = LOF(FileNo) / Len(KEI)

        For cnt = 1 To JCNT

            KEI.Kigou = "" : KEI.Meisyou = ""

            FileGet(FileNo, KEI, cnt)
            'パッケージ形空気調和機の系統のみ取り出し
            If KEI.PrintFG = 1 And (KEI.Syukei \ 10000) = 3 Then
                KCNT += 1
                KEITO(KCNT).DiscrimNo = KEI.DiscrimNo
                KEITO(KCNT).Kigou = KEI.Kigou
                KEITO(KCNT).Meisyou = KEI.Meisyou
                KEITO(KCNT).Syukei = KEI.Syukei
                KEITO(KCNT).RecNo = KEI.RecNo
            End If
        Next

        Dim kei_key(150) As String
        '系統記号のソート
        If KCNT >= 2 Then
            For cnt = 1 To KCNT
                ' The key is a three-digit category followed by the symbol padded by Reform to 10
                ' characters. For example, Syukei 30512 gives 3 + 1000 = 1003, and Right 3 gives
                ' "003". Every selected system has category 3, so the order is in effect by padded
                ' symbol.
                kei_key(cnt) = Strings.Right(CStr(KEITO(cnt).Syukei \ 10000 + 1000), 3) & Reform(KEITO(cnt).Kigou, 10)
            Next cnt
            ' Exchange sort: each out-of-order pair swaps both the records and their keys, keeping
            ' kei_key aligned with KEITO.
            For cnt = 1 To KCNT - 1
                For i = cnt + 1 To KCNT
                    If kei_key(cnt) > kei_key(i) Then
                        SwapKEITO(KEITO(cnt), KEITO(i))
                        CSwap(kei_key(cnt), kei_key(i))
                    End If
                Next
            Next
        End If

        '実在するファイルを閉じる
        If FileNo > 0 Then FileClose(FileNo)

        ' Rtn is not assigned anywhere in this function, so success returns 0.
        M24_ReadACPKei = Rtn
        GBLDebugTrace.ZZExit("M24_ReadACPKei " & CStr(Rtn))
        Exit Function

ErrorHandler:
        M24_ReadACPKei = -2
        ' エラーメッセージ表示
        Err.Description = FileErrorMessage(Err.Number, "作業ファイル KEI")
        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Function

    '				空調機構成ファイルから階、記号、名称を読み出す
    '-------------------------------------------------------------------------------
    Private Function M24_ReadZone(ByRef RoomRecNo As Short, ByRef SaveRecNo As Short, ByRef pFlag As Short) As Short
        ' Loads room record RoomRecNo from .ROM and its zone record from .ZON. Both reads are
        ' skipped when RoomRecNo equals SaveRecNo, so consecutive records of the same room reuse
        ' PVTRoom and PVTZone. The function then finds, among the five zones, the first whose
        ' DirectNo equals PVTACPI.houi, and sets pFlag to 1 if that zone's UseNo is 93. PVTACPI
        ' must already hold the current design record. Returns 0, or -1 when a file cannot be
        ' opened.
        Dim FileNo, Rtn As Short
        Dim I As Short

        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZEnt("M24_ReadZone")
        ' pFlag defaults to 0, so a missing or non-matching zone reports 0.
        pFlag = 0

        '前回読み込んでいるデータでなければﾚｺｰﾄﾞ読み込み
        If RoomRecNo <> SaveRecNo Then

            FileNo = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_R", typAcr.RoomConditionRecLength)
            If FileNo < 0 Then
                M24_ReadZone = -1
                Exit Function
            End If

            '室名称レコードの読み込み
            PVTRoom.ROOM.Kai = Space(Len(PVTRoom.ROOM.Kai))
            PVTRoom.ROOM.Kigou = Space(Len(PVTRoom.ROOM.Kigou))
            PVTRoom.ROOM.Meisyou = Space(Len(PVTRoom.ROOM.Meisyou))

            FileGet(FileNo, PVTRoom, RoomRecNo)

            FileClose(FileNo)

            ' The zone record position comes from the room record just read, so the .ROM read must
            ' come first.
            FileNo = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ZON", "RAND_R", typAcz.RoomZoneRecLength)
            If FileNo < 0 Then
                M24_ReadZone = -1
                Exit Function
            End If

            FileGet(FileNo, PVTZone, PVTRoom.ZoneRecNo)

            FileClose(FileNo)
        End If
        ' These copies run on every call, including when the reads were skipped, so PVTZoneH
        ' always reflects the cached PVTZone.
        PVTZoneH(1) = PVTZone.Zone(0)
        PVTZoneH(2) = PVTZone.Zone(1)
        PVTZoneH(3) = PVTZone.Zone(2)
        PVTZoneH(4) = PVTZone.Zone(3)
        PVTZoneH(5) = PVTZone.Zone(4)

        ' The search stops at the first zone with the same direction; later zones with that
        ' direction are not examined.
        For I = 1 To 5
            If PVTZoneH(I).DirectNo = PVTACPI.houi Then
                If PVTZoneH(I).UseNo = 93 Then
                    pFlag = 1
                End If
                Exit For
            End If
        Next

ReadEnd:
        If FileNo > 0 Then FileClose(FileNo)

        M24_ReadZone = Rtn
        GBLDebugTrace.ZZExit("M24_ReadZone " & CStr(Rtn))
        Exit Function
ErrorHandler:
        M24_ReadZone = -2
        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Function

    'キャンセルボタンが押されたならTrueを返す
    '---------------------------------------------------------------------------
    Private Function ChkCancel() As Boolean
        ' DoEvents lets a pending click on Command1 run Command1_Click during a long print. That
        ' handler is the only place in this class that sets PVTCancelFlag to True.
        GBLDebugTrace.ZZEnt("ChkCancel")
        System.Windows.Forms.Application.DoEvents()	'(プログレスバー処理時のみ有効に動作)
        ChkCancel = PVTCancelFlag
        GBLDebugTrace.ZZExit("ChkCancel")
    End Function

    '   印刷の実行
    '----------------------------------------------------------------------------------
    Private Function ExecPrint() As Short

        ' Drives the whole print run and returns 0 on success, 9 on cancel, or the nonzero result
        ' of PrnACP24. It reads the systems and counts all rows. Then, for each system, it
        ' collects the record positions of its rows, sorts them by room, re-reads them in that
        ' order and buffers them five at a time. A full buffer prints as one page; leftover rows
        ' carry into the next system, and a partial page is printed only after the last system.
        ' The normal end calls ISEC_COTerm, while cancel and page errors jump to LAST, which calls
        ' ISEC_ExceptionTerm.
        Dim Rtn As Short
        Dim SEIJYO As Short
        Dim KCNT As Short
        ' Page buffers sized 0..8; only indexes 1 to PAINum are filled.
        Dim DACPI(8) As typAcp.ACPInformRec
        Dim DKEIT(8) As String
        Dim DROOMK(8) As String

        Dim PacCommon(8) As mtPacCommon

        Dim PAINum As Short
        Dim page_tatekaku, j, JCNT, iRec, DCNT, Cnt, IPSTS As Short
        Dim progress As Short

        ''系統情報格納用変数
        Dim TATEKAKU As Short
        ' Start positions and matching room sort keys for the rows of the current system; indexes
        ' 1 to Cnt are used, with at most 5150 rows per system.
        Dim RecNO(5150) As Short                  ''レコード位置
        Dim ROOMK(5150) As String                 ''空調室ソートキー

        ' ﾃﾞﾊﾞｸﾞトレース(内部処理確認用)
        GBLDebugTrace.ZZEnt("ExecPrint")

        Rtn = 0

        'パラメータ一覧用の系統情報を読み込む
        SEIJYO = M24_ReadACPKei(KCNT, Me.PVTKEITO)
        ' If the system list cannot be read, nothing is printed and the run falls through to
        ' ISEC_COTerm.
        If SEIJYO <> 0 Then

        Else
            '設計データを読み込む
            TATEKAKU = 0
            JCNT = 1
            ' Counting pass: with KCNT systems, start record 1 and TATEKAKU = 0, it leaves the
            ' total number of printable rows in TATEKAKU.
            SEIJYO = M24_ReadACPDT(KCNT, JCNT, TATEKAKU)

            'データ件数がゼロの時
            If TATEKAKU <= 0 Then
                ' With no rows, one form is still output, carrying only the edition field.
                Rtn = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
                SEIJYO = GBLCoRep.ISEC_CoPrintOut(0)
            Else
                PAINum = 5

                ' Page count for the progress bar is the ceiling of rows / 5; for example, 12 rows
                ' give Int(11 / 5) + 1 = 3.
                page_tatekaku = (Int((TATEKAKU - 1) / PAINum)) + 1

                DCNT = 0
                iRec = 1
                JCNT = 1
                IPSTS = 0

                ' iRec walks the systems 1 to KCNT, and JCNT restarts at record 1 for each system.
                Do While iRec <= KCNT
                    JCNT = 1

                    Cnt = 0
                    Do While True
                        If Cnt + 1 > UBound(RecNO) Then Exit Do
                        ' The search start is stored before the read. The read returns the first
                        ' qualifying record at or after this position, so reading again from the
                        ' stored value later finds the same record. The value stored before the
                        ' final, failed read is not counted.
                        RecNO(Cnt + 1) = JCNT

                        ' Search mode: KCNT = 0, JCNT is the start record and advances, and iRec
                        ' selects the system.
                        SEIJYO = M24_ReadACPDT(0, JCNT, iRec)

                        ''データ有り
                        If SEIJYO = 1 Then
                            Cnt = Cnt + 1
                            ' Rows without a floor use the "99" floor key. Those with houi 50 use
                            ' ZZZZZY in place of ZZZZZZ, so they get a different key from the
                            ' other floorless rows. The last part is 1000 + houi, so houi 3 gives
                            ' "1003".
                            If Trim(PVTRoom.ROOM.Kai) = "" Then
                                If PVTACPI.houi = 50 Then
                                    ROOMK(Cnt) = SelRoomSub.GetRoomSORTKey("99") & Reform("ZZZZZY", 6) & CStr(1000 + PVTACPI.houi)
                                Else
                                    ROOMK(Cnt) = SelRoomSub.GetRoomSORTKey("99") & Reform("ZZZZZZ", 6) & CStr(1000 + PVTACPI.houi)
                                End If
                            Else
                                ROOMK(Cnt) = SelRoomSub.GetRoomSORTKey(PVTRoom.ROOM.Kai) & Reform(PVTRoom.ROOM.Kigou, 6) & CStr(1000 + PVTACPI.houi)
                            End If
                        Else
                            Exit Do
                        End If
                    Loop


                    ' Called with the keys, the positions and the row count; the loop below
                    ' re-reads the rows in the order RecNO holds after this call.
                    MPrnACP.SortACPDATA(ROOMK, RecNO, Cnt)

                    For j = 1 To Cnt
                        JCNT = RecNO(j)
                        ' Re-reading from the stored start finds the same record again and reloads
                        ' PVTACPI, PVTACPMI and PVTRoom for it.
                        SEIJYO = M24_ReadACPDT(0, JCNT, iRec)

                        ''データ有り
                        If SEIJYO = 1 Then
                            IPSTS += 1
                            ' PVTACPI is overwritten by the next read, so the buffered row is
                            ' taken from Clone().
                            DACPI(IPSTS) = PVTACPI.Clone()

                            DROOMK(IPSTS) = PVTRoom.ROOM.Kigou

                            ' The system symbol and name are joined with "^,^", and PrnACP24
                            ' splits them again at that separator.
                            DKEIT(IPSTS) = PVTKEITO(iRec).Kigou & "^,^" & PVTKEITO(iRec).Meisyou
                            With PacCommon(IPSTS)
                                '空冷マルチの時のために代入が必要
                                If DACPI(IPSTS).Syurui = 5 Then
                                    .Heat = PVTACPMI.MachineM.Heat
                                    .HeWdt = PVTACPMI.MachineM.HeWdt
                                    .HeSteam = PVTACPMI.MachineM.HeSteam
                                    .Steam = PVTACPMI.MachineM.Steam
                                    .StkW = PVTACPMI.MachineM.StkW
                                    .VeMotor = PVTACPMI.MachineM.VeMotor
                                Else
                                    .Heat = PVTACPI.Machine.Heat
                                    .HeWdt = PVTACPI.Machine.HeWdt
                                    .HeSteam = PVTACPI.Machine.HeSteam
                                    .Steam = PVTACPI.Machine.Steam
                                    .StkW = PVTACPI.Machine.StkW
                                    ' Only the multi-type section supplies a fan count; other
                                    ' types store 0, so PrnACP24 never prints ×2 for them.
                                    .VeMotor = 0
                                End If
                            End With
                            ' Shows the current system and model on the dialog, and Refresh
                            ' repaints it before the next step.
                            lblKeitou(0).Text = PVTKEITO(iRec).Kigou
                            lblKeitou(2).Text = PVTACPI.Machine.Kataban
                            lblKeitou(1).Text = PVTKEITO(iRec).Meisyou
                            Me.Refresh()

                            'キャンセル
                            If ChkCancel() Then
                                ' Cancel during a system: the form filled so far is output with
                                ' the edition field, the engine is ended through
                                ' ISEC_ExceptionTerm, and 9 is returned.
                                Rtn = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
                                Rtn = GBLCoRep.ISEC_CoPrintOut(0)
                                Rtn = GBLCoRep.ISEC_ExceptionTerm(0)
                                Rtn = 9
                                GoTo LAST
                            End If

                            ' PAINum (5) rows make one page; IPSTS is reset to 0 after the page
                            ' prints.
                            If IPSTS = PAINum Then
                                SEIJYO = 1

                                If SEIJYO = 1 Then
                                    ' PrnACP24 writes rows 1 to IPSTS; a nonzero result ends the
                                    ' run with that value.
                                    SEIJYO = PrnACP24(DACPI, IPSTS, DKEIT, DROOMK, PacCommon)
                                    If SEIJYO <> 0 Then
                                        Rtn = SEIJYO
                                        GoTo LAST
                                    End If
                                    DCNT += 1
                                    IPSTS = 0
                                End If
                            End If
                        End If
                    Next
                    '最後の系統で帳票データが残っているときは帳票出力する
                    If iRec = KCNT And IPSTS <> 0 Then
                        ' Flushes the partial last page; for example, 12 rows print as pages of 5,
                        ' 5 and 2.
                        SEIJYO = PrnACP24(DACPI, IPSTS, DKEIT, DROOMK, PacCommon)
                        If SEIJYO <> 0 Then
                            Rtn = SEIJYO
                            GoTo LAST
                        End If
                        DCNT += 1
                    End If
                    ' キャンセル処理
                    '-----------------------------------------
                    If ChkCancel() Then
                        Rtn = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
                        Rtn = GBLCoRep.ISEC_CoPrintOut(0)
                        Rtn = GBLCoRep.ISEC_ExceptionTerm(0)
                        Rtn = 9
                        GoTo LAST
                    End If
                    ' ﾌﾟﾛｸﾞﾚｽﾊﾞｰ表示
                    '-----------------------------
                    progress = Int((DCNT / page_tatekaku) * 100)
                    ' Progress is pages printed over pages expected; for example, 2 of 3 gives
                    ' Int(66.7) = 66. The value is capped at 100.
                    If progress > 100 Then progress = 100

                    ProgressBar1.Value = progress
                    Me.Refresh()
                    iRec += 1
                Loop
            End If
        End If
        ' Normal end: closes the report engine, and its result becomes the return value.
        Rtn = GBLCoRep.ISEC_COTerm(0)

        ' FileClose with no arguments closes every file opened by number, including any still
        ' open.
        FileClose() '後処理

        ExecPrint = Rtn
        GBLDebugTrace.ZZExit("ExecPrint " & CStr(Rtn))

        Exit Function
' Cancel and error exit: ends the engine through ISEC_ExceptionTerm and returns Rtn as it was set
' before the jump.
LAST:
        GBLCoRep.ISEC_ExceptionTerm(0)

        FileClose() '後処理

        ExecPrint = Rtn
        GBLDebugTrace.ZZExit("ExecPrint " & CStr(Rtn))
    End Function
    ''' <summary>
    ''' Prepares the report engine before ExecPrint runs: margins, print direction from
    ''' PVTPrintStatus, the form file M24.CFX under GBL_SYSD, and the output name from
    ''' giSetObjFileName. Returns 9 when giSetObjFileName returns 999, which makes FormActivated
    ''' skip ExecPrint. Otherwise returns the result of the last engine setting call.
    ''' </summary>
    Private Function Prn_Initialize() As Short
        ' **********************************************************************************
        '   機能　　：　VB帳票出力の前処理を行う
        '   戻り値　：　
        '   備考　　：　
        ' **********************************************************************************
        GBLDebugTrace.ZZEnt("Prn_Initialize")

        Dim Rtn As Short
        Dim lngPaprWdth As Integer
        Dim lngPaperLngth As Integer
        Dim lngLeftMargin As Short
        Dim lngTopMargin As Short
        Dim lngPaperSize As Integer
        Dim lngDataLeftMargin As Integer
        Dim lngDataTopMargin As Integer
        Dim lngPrintDirection As Integer
        Dim lngPreviewLeft As Integer
        Dim lngPreviewTop As Integer
        Dim lngPreviewWidth As Integer
        Dim lngPreviewHeight As Integer
        Dim strFormName As String
        Dim strInstName As String

        Rtn = 0

        '初期処理
        GBL_Appli.GetPrintMargin(lngLeftMargin, lngTopMargin)
        ' The preview is placed at the origin with a width of 100; paper width, length, preview
        ' height and paper size are passed as 0.
        lngPreviewLeft = 0
        lngPreviewTop = 0
        lngPreviewWidth = 100
        lngPrintDirection = glGetPrintStatus(PVTPrintStatus)

        '横方向印刷時の余白
        CoPrint.GetLandscapeMargin(lngLeftMargin, lngTopMargin, lngDataLeftMargin, lngDataTopMargin)
        lngPaprWdth = 0
        lngPaperLngth = 0
        lngPreviewHeight = 0
        lngPaperSize = 0
        strFormName = gblAce.GBL_SYSD & "M24.CFX"
        ' The bare form name is kept in GBLPrintingFormName, while the full path goes to
        ' ISEC_COINITNAME.
        GBLPrintingFormName = "M24.CFX"

        'オブジェクトファイル名の指定
        If giSetObjFileName(Me, PVTPrintStatus, "ACE ﾊﾟｯｹｰｼﾞ形空気調和機 一覧", strInstName, PVTTempFile) = 999 Then
            Rtn = 9
            Prn_Initialize = Rtn
            GBLDebugTrace.ZZExit("Prn_Initialize")
            Exit Function
        End If

        Rtn = GBLCoRep.ISEC_CoSetPrinterDriver(2, WorkBuffer(0))

        ' Initializes the engine with the preview geometry, direction, data margins, form file and
        ' the instance name from giSetObjFileName.
        Rtn = GBLCoRep.ISEC_COINITNAME(lngPreviewLeft, lngPreviewTop, lngPrintDirection, lngPreviewWidth, lngDataLeftMargin, lngDataTopMargin, lngPaprWdth, lngPaperLngth, lngPreviewHeight, lngPaperSize, strFormName, strInstName, 0, "ACE ﾊﾟｯｹｰｼﾞ形空気調和機 一覧")
        '行間隔調整
        Rtn = GBLCoRep.ISEC_COSetLong(2, 60, 0)
        '文字開始位置指定
        Rtn = GBLCoRep.ISEC_COSetLong(4, 1, 0)
        'デフォルト背景色
        Rtn = GBLCoRep.ISEC_COSetLong(10, &H80000012, 0)
        'デフォルト文字色
        Rtn = GBLCoRep.ISEC_COSetLong(11, &H80000005, 0)
        '文字の個数
        Rtn = GBLCoRep.ISEC_COSetLong(5, 1, 0)
        '文字の種類
        Rtn = GBLCoRep.ISEC_CoSetString(6, "x", 0)

        Prn_Initialize = Rtn
        GBLDebugTrace.ZZExit("Prn_Initialize")

    End Function

    ''' <summary>
    ''' Fills one form page with JCNT rows (1 to 5) from the buffers built by ExecPrint, then
    ''' outputs it. Each field name is a column code plus the row number; for example, row 3 of the
    ''' system-symbol column is "A3". Syurui selects the wording and which columns hold values: 1
    ''' water-cooled, 2 air-cooled, 3 and 4 heat pump, 5 multi. A multi row with no room and houi
    ''' other than 50 is printed as the outdoor unit, with dashes in most capacity columns. Returns
    ''' 9 on cancel, otherwise the result of the final ISEC_CoPrintOut.
    ''' </summary>
    Private Function PrnACP24(ByRef ACPI() As typAcp.ACPInformRec, ByRef JCNT As Short, ByRef DKEIT() As String, ByRef ROOMKigou() As String, ByRef ptPacCommon() As mtPacCommon) 'As object
        '-------------------------------------------------------------------------------
        '   機能　　：　帳票出力を行う
        '   返り値　：　
        '   備考　　：　
        '-------------------------------------------------------------------------------
        GBLDebugTrace.ZZEnt("PrnACP24")

        Dim Rtn As Short
        Dim kataban, strPlan, strTemp, strBuf, strDate As String
        Dim FrameNum, page, I, j As Short
        Dim lngtemp As Double
        Dim iPos As Short
        Dim singletemp As Double
        Dim inttemp As Integer
        Dim intLen As Short

        Rtn = 0

        ' Comma list passed to MidDelim with Plan.Kata to get the model text of multi rows.
        strPlan = "CK-1,CK-2,CK-4,CR,CRK,CIS,CID,WR,FRV,FRH,FIH,FIO,CIO"

        '帳票フォーム
        strBuf = ""
        Rtn = GBLCoRep.ISEC_COPrintForm((strBuf), 0)

        For I = 1 To JCNT
            '系統記号
            strDate = "A" & I
            ' DKEIT must contain "^,^". For example, "AC-1^,^Office" gives iPos = 5, the symbol
            ' Left 4 = "AC-1", and the name from position 8 = "Office".
            iPos = InStr(DKEIT(I), "^,^")
            Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, Strings.Left(DKEIT(I), iPos - 1), 0)
            '系統名称
            strDate = "B" & I
            Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, Strings.Mid(DKEIT(I), iPos + 3), 0)

            If ACPI(I).Syurui = 3 Or ACPI(I).Syurui = 4 Then  'ヒートポンプタイプ
                strTemp = "空気熱源ﾋｰﾄﾎﾟﾝﾌﾟ"
                ' Trim(I) turns the row number into text, giving the same field name as "CU" & I.
                strDate = "CU" & Trim(I)
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                '機種(記号+形式)
                strTemp = PACKATA(ACPI(I).Syurui, ACPI(I).Plan.Kata) '室外機記号+形式
                If ACPI(I).Syurui = 4 Then
                    strTemp = RTrim(strTemp)
                End If
                '機種(記号+形式)
                strDate = "CD" & I
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            ElseIf ACPI(I).Syurui = 5 Then
                strTemp = "マルチ形"
                strDate = "CU" & I
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                ' A multi row without a room and not on outside air (houi 50) prints the
                ' outdoor-unit label; other multi rows show the plan name chosen by Plan.Kata.
                If ACPI(I).RoomRecNo = 0 And ACPI(I).houi <> 50 Then
                    strTemp = "屋外機"
                    strDate = "CD" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                Else
                    strTemp = MidDelim(strPlan, ACPI(I).Plan.Kata)
                    strDate = "CD" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                End If
            End If

            ' Water-cooled and air-cooled types write a prefixed model into column C instead of CU
            ' and CD.
            If ACPI(I).Syurui = 1 Then
                strTemp = "水冷" & PACKATA(ACPI(I).Syurui, ACPI(I).Plan.Kata)  '室外機記号+形式
                strDate = "C" & I
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            ElseIf ACPI(I).Syurui = 2 Then
                strTemp = "空冷" & PACKATA(ACPI(I).Syurui, ACPI(I).Plan.Kata) '室外機記号+形式
                strDate = "C" & I
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            End If

            '概算定格冷房能力
            strDate = "DU" & I
            ' The same outdoor-unit test blanks each of the four rated-capacity and power columns
            ' below.
            If ACPI(I).Syurui = 5 And (ACPI(I).RoomRecNo = 0 And ACPI(I).houi <> 50) Then
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, "－ ", 0)
            Else
                singletemp = ACPI(I).Plan.AcCEDB
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, Strf(singletemp, 4, 1), 0)
            End If

            '概算定格冷房消費電力
            strDate = "DD" & I
            If ACPI(I).Syurui = 5 And (ACPI(I).RoomRecNo = 0 And ACPI(I).houi <> 50) Then
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, "－ ", 0)
            Else
                singletemp = ACPI(I).Plan.AcCEWB
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, Strf(singletemp, 4, 1), 0)
            End If

            '概算定格暖房能力
            strDate = "EU" & I
            If ACPI(I).Syurui = 5 And (ACPI(I).RoomRecNo = 0 And ACPI(I).houi <> 50) Then
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, "－ ", 0)
            Else
                singletemp = ACPI(I).Plan.AcHEDB
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, Strf(singletemp, 4, 1), 0)
            End If

            '概算定格暖房消費電力
            strDate = "ED" & I
            If ACPI(I).Syurui = 5 And (ACPI(I).RoomRecNo = 0 And ACPI(I).houi <> 50) Then
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, "－ ", 0)
            Else
                singletemp = ACPI(I).Plan.AcHEWB
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, Strf(singletemp, 4, 1), 0)
            End If

            '最大能力
            If ACPI(I).Syurui = 1 Then
                singletemp = ACPI(I).Machine.rHc
            ElseIf ACPI(I).Syurui = 5 And (ACPI(I).RoomRecNo = 0 And ACPI(I).houi <> 50) Then
                ' For the outdoor unit of a multi system, capacity is Plan.Hc divided by the two
                ' percentage factors. For example, Hc 9000 with OAcr 90 and HKcr 100 gives 9000 /
                ' 0.9 / 1 = 10000. DROUND and RoundExtention are then applied before conversion.
                lngtemp = ACPI(I).Plan.Hc / (ACPI(I).Machine.OAcr / 100) / (ACPI(I).Machine.HKcr / 100)
                inttemp = DROUND(lngtemp, 1)
                singletemp = RoundExtention(inttemp, 1)
            Else
                singletemp = ACPI(I).Machine.rHc
            End If
            strDate = "F" & I
            ' W_to_kW converts the watt value before formatting, so column F is printed in kW.
            Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strform(W_to_kW(singletemp), 5, 1), 0)

            ' Only water-cooled rows have values in G and H, and in KU below; other types show a
            ' dash.
            If ACPI(I).Syurui = 1 Then
                '水冷の場合
                singletemp = ACPI(I).Machine.WcW
                strDate = "G" & I
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, Strf(singletemp, 4, 0), 0)
                singletemp = ACPI(I).Machine.WcL
                strDate = "H" & I
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, Strf(singletemp, 4, 1), 0)
            Else
                strDate = "G" & I
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, "－  ", 0)
                strDate = "H" & I
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, "－ ", 0)
            End If

            '圧縮機の位置
            If ACPI(I).Syurui > 1 And ACPI(I).Syurui < 5 Then
                ' Only types 2 to 4 show a compressor position: CompresPos 1 prints indoor, and
                ' any other value prints outdoor.
                If ACPI(I).Machine.CompresPos = 1 Then
                    strTemp = "屋内形"
                Else
                    strTemp = "屋外形"
                End If
            Else
                strTemp = "－"
            End If
            strDate = "IU" & I
            Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)

            strDate = "ID" & I
            ' Compressor power is dashed for every multi row, not only for the outdoor unit.
            If ACPI(I).Syurui <> 5 Then
                singletemp = ACPI(I).Machine.CompreskW
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, StrB(singletemp, 5, 2), 0)
            Else
                strTemp = "－  "
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            End If

            '圧縮機台数制御
            strDate = "J" & I
            Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, COMPCTL(ACPI(I).Machine.CompresCTL), 0)
            If ACPI(I).Syurui = 1 Then
                '水冷の場合
                strDate = "KU" & I
                singletemp = ACPI(I).Machine.Wct
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, Strf(singletemp, 3, 0), 0)
            Else
                strDate = "KU" & I
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, "－ ", 0)
            End If

            '補助暖房を使用する場合
            If ACPI(I).Plan.Hojo = 1 Then
                ' Electric auxiliary heat (Hojo 1) takes HeWdt from ptPacCommon, so multi rows use
                ' MachineM and the others use Machine.
                singletemp = ptPacCommon(I).HeWdt
                strDate = "LU" & I
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, Strf(singletemp, 3, 0), 0)
            Else
                strDate = "LU" & I
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, "－ ", 0)
            End If

            '空調室　系統記号
            strTemp = Mid(DKEIT(I), 1, 10)
            ' First 10 characters of the combined symbol-and-name text built by ExecPrint.
            strDate = "AA" & I
            Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)

            '空調室　空調室記号
            strDate = "BB" & I
            ' The room symbol is printed only when a room is linked; its value comes from PVTRoom
            ' at buffering time.
            If ACPI(I).RoomRecNo <> 0 Then
                strTemp = ROOMKigou(I)
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            Else
                strTemp = "  －  "
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            End If

            '空調室  省略方位
            strDate = "CC" & I
            ' houi 50 prints outside air; otherwise MidDelim is given GBL_HouiKigou and houi + 1
            ' to pick the direction label.
            If ACPI(I).houi = 50 Then
                strTemp = "外気"
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            Else
                If ACPI(I).RoomRecNo <> 0 Then
                    strTemp = MidDelim(gblAce.GBL_HouiKigou, ACPI(I).houi + 1)
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                Else
                    strTemp = " －"
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                End If
            End If

            '概算定格風量
            strDate = "DDX" & I
            ' Airflow VekW uses 3 decimals for type 4 and 2 for types 1 to 3. The multi outdoor
            ' unit shows a dash, and other type values leave DDX unwritten.
            Select Case ACPI(I).Syurui
                Case 4 '空冷ヒートポンプの場合
                    singletemp = ACPI(I).Plan.VekW
                    strTemp = Strf(singletemp, 5, 3)
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                Case 1, 2, 3 '通常
                    singletemp = ACPI(I).Plan.VekW
                    strTemp = Strf(singletemp, 5, 2)
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                Case 5 'マルチの場合
                    If ACPI(I).RoomRecNo = 0 And ACPI(I).houi <> 50 Then
                        strTemp = " －  "
                        Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                    Else
                        singletemp = ACPI(I).Plan.VekW
                        strTemp = Strf(singletemp, 5, 2)
                        Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                    End If
            End Select

            '送風機台数
            strDate = "DDXN" & I
            ' ×2 requires a multi row whose VeMotor (from MachineM) is 2 and whose model number
            ' does not start with "*".
            If ACPI(I).Syurui = 5 Then
                If ptPacCommon(I).VeMotor = 2 And Strings.Left(ACPI(I).Machine.Kataban, 1) <> "*" Then
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, "×2 ", 0)
                Else
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, "", 0)
                End If
            Else
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, "", 0)
            End If


            '概算定格機外静圧
            If ACPI(I).Syurui = 5 And ACPI(I).RoomRecNo = 0 And ACPI(I).houi <> 50 Then
                strTemp = "  －  "
                strDate = "EE" & I
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            Else
                singletemp = ACPI(I).Plan.VeQ
                strTemp = Strf(singletemp, 6, 0)
                strDate = "EE" & I
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            End If

            '消費電流
            Select Case ACPI(I).Syurui
                ' VeP is shown only for certain Plan.Kata values per type: 2 for types 1 to 3, 9
                ' or 10 for type 4, and 6 or 7 for any other type.
                Case 1, 2, 3
                    If ACPI(I).Plan.Kata = 2 Then
                        singletemp = ACPI(I).Plan.VeP
                        strTemp = Strf(singletemp, 5, 1)
                    Else
                        strTemp = "－ "
                    End If
                    strDate = "FF1" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                Case 4
                    If ACPI(I).Plan.Kata = 9 Or ACPI(I).Plan.Kata = 10 Then
                        singletemp = ACPI(I).Plan.VeP
                        strTemp = Strf(singletemp, 5, 1)
                    Else
                        strTemp = "－ "
                    End If
                    strDate = "FF1" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                Case Else
                    If ACPI(I).Plan.Kata = 6 Or ACPI(I).Plan.Kata = 7 Then
                        singletemp = ACPI(I).Plan.VeP
                        strTemp = Strf(singletemp, 5, 1)
                    Else
                        strTemp = "－ "
                    End If
                    strDate = "FF1" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            End Select

            '送風機全圧効率
            Select Case ACPI(I).Syurui
                ' Fan efficiency is a dash for water-cooled and multi rows.
                Case 1, 5
                    strTemp = " －  "
                    strDate = "GG" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                Case Else
                    singletemp = ACPI(I).Machine.VeOkW
                    strTemp = StrB(singletemp, 4, 2)
                    strDate = "GG" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            End Select

            Select Case ACPI(I).Syurui
                ' For water-cooled and air-cooled rows the heating value goes to JJ from
                ' ptPacCommon.Heat, with HH and II dashed. Auxiliary heat fills KK for Hojo 2, LL
                ' and MM for Hojo 1, and NN for Hojo 3.
                Case 1, 2
                    '二重暖房能力(温水)
                    strTemp = "－  "
                    strDate = "HH" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                    strDate = "II" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                    '定格暖房能力
                    singletemp = ptPacCommon(I).Heat
                    strTemp = strform(W_to_kW(singletemp), 6, 1)
                    strDate = "JJ" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                    '補助能力(温水)
                    strDate = "KK" & I
                    If ACPI(I).Plan.Hojo = 2 Then
                        singletemp = ACPI(I).Machine.hekW
                        strTemp = Strf(singletemp, 4, 0)
                        Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                    Else
                        strTemp = "－ "
                        Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                    End If
                    '補助能力(電気)
                    If ACPI(I).Plan.Hojo = 1 Then
                        singletemp = ACPI(I).Machine.HeW
                        strTemp = Strf(singletemp, 4, 0)
                        strDate = "LL" & I
                        Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                        singletemp = ACPI(I).Machine.HeWL
                        strTemp = Strf(singletemp, 3, 0)
                        strDate = "MM" & I
                        Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                    Else
                        '補助加熱を使用しない場合
                        strTemp = "－ "
                        strDate = "LL" & I
                        Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                        strTemp = "－ "
                        strDate = "MM" & I
                        Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                    End If


                    '補助能力(蒸気)
                    strDate = "NN" & I
                    If ACPI(I).Plan.Hojo = 3 Then
                        singletemp = ptPacCommon(I).HeSteam
                        strTemp = StrB(singletemp, 6, 1)
                        Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                    Else
                        strTemp = "－  "
                        Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                    End If
                Case Else
                    If ACPI(I).Syurui = 5 And ACPI(I).RoomRecNo = 0 And ACPI(I).houi <> 50 Then
                        ' For the outdoor unit of a multi system, heating capacity is Plan.hh
                        ' divided by the OAhr and HKhr percentages, rounded the same way as the
                        ' value in column F.
                        lngtemp = ACPI(I).Plan.hh / (ACPI(I).Machine.OAhr / 100) / (ACPI(I).Machine.HKhr / 100)
                        inttemp = DROUND(lngtemp, 1)
                        singletemp = RoundExtention(inttemp, 1)
                    Else
                        singletemp = ACPI(I).Machine.rHh
                    End If
                    ' Without auxiliary heat (Hojo 0) the heating capacity goes to HH. With any
                    ' auxiliary setting it goes to II as the dual-heating value, and HH is dashed.
                    Select Case ACPI(I).Plan.Hojo
                        Case 0 '無し
                            '定格暖房能力
                            strTemp = strform(W_to_kW(singletemp), 5, 1)
                            strDate = "HH" & I
                            Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)

                            strTemp = "－  "
                            strDate = "II" & I
                            Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)

                        Case Else
                            strTemp = "－  "
                            strDate = "HH" & I
                            Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)

                            '二重暖房を表示
                            strTemp = strform(W_to_kW(singletemp), 5, 1)
                            strDate = "II" & I
                            Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)

                    End Select

                    ' Types other than 1 and 2 have no values in JJ to NN.
                    strTemp = "－ "
                    strDate = "JJ" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)

                    '補助能力(温水)
                    strTemp = "－ "
                    strDate = "KK" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)

                    '補助能力(電気)
                    strTemp = "－ "
                    strDate = "LL" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)

                    '補助能力(電気)
                    strTemp = "－ "
                    strDate = "MM" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)

                    '補助能力(蒸気)
                    strTemp = "－  "
                    strDate = "NN" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            End Select

            'スト-ﾑ
            Select Case ACPI(I).Plan.StSyurui
                ' StSyurui 1 and 3 split the STKATA text: characters 1 to 4 go to OOU, and from
                ' character 5, 3 characters (type 1) or 5 characters (type 3) go to OOD. Types 2
                ' and 4 print the whole left-trimmed text in OO.
                Case 1, 3
                    '型式
                    strTemp = Mid(STKATA(1, 1, ACPI(I).Plan.StSyurui), 1, 4)
                    strDate = "OOU" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                    '記号
                    intLen = IIf(ACPI(I).Plan.StSyurui = 1, 3, 5)
                    strTemp = Mid(STKATA(1, 1, ACPI(I).Plan.StSyurui), 5, intLen)
                    strDate = "OOD" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                Case 0 'なし
                    strTemp = "   －   "
                    strDate = "OO" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                Case 2, 4
                    If ACPI(I).Syurui = 4 And ACPI(I).Plan.StSyurui = 0 Then
                        strTemp = "   －   "
                    Else
                        strTemp = LTrim(STKATA(1, 1, ACPI(I).Plan.StSyurui))
                    End If
                    strDate = "OO" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            End Select

            'スト-ﾑ
            Select Case ACPI(I).Plan.StSyurui
                ' Any StSyurui other than 0 prints ptPacCommon.Steam in PP.
                Case 0 '無し
                    strTemp = "－  "
                    strDate = "PP" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
                Case Else
                    singletemp = ptPacCommon(I).Steam
                    strTemp = Strf(singletemp, 4, 1)
                    strDate = "PP" & I

                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            End Select

            '補給水槽容量
            Select Case ACPI(I).Plan.StSyurui
                ' Tank capacity is printed only for StSyurui 2, 3 and 4.
                Case 2, 3, 4
                    singletemp = ptPacCommon(I).StkW
                    strTemp = Strf(singletemp, 6, 2)
                    strDate = "QQ" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)

                Case Else
                    strTemp = "  －  "
                    strDate = "QQ" & I
                    Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            End Select

            '型番
            strTemp = "形番  " & ACPI(I).Machine.Kataban
            strDate = "RR" & I
            Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            ' The unit count is printed for rows with a room and for every multi row; other rows
            ' leave RRD unwritten.
            If ACPI(I).RoomRecNo <> 0 Or (ACPI(I).RoomRecNo = 0 And ACPI(I).Syurui = 5) Then
                strTemp = "台数  " & CStr(ACPI(I).Plan.n)
                strDate = "RRD" & I
                Rtn = GBLCoRep.ISEC_CoPrintDataField(strDate, strTemp, 0)
            End If

            '集計不可の行を塗りつぶす
            Call gDisablePrnRowByCalc(I, ACPI(I).Plan.KeisanKubun, -1)
            'キャンセル
            If ChkCancel() Then
                ' Cancel within the page: the partial page is output, the engine is ended through
                ' ISEC_ExceptionTerm, and 9 is returned, skipping the header and footer.
                Rtn = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
                Rtn = GBLCoRep.ISEC_CoPrintOut(0)
                GBLCoRep.ISEC_ExceptionTerm(0)
                Rtn = 9
                GoTo LAST
            End If
        Next I
        ' Header, footer and page number are added once per page, after all rows.
        Call gPrintHeadFootPageNo(1, 1)
        Rtn = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
        Rtn = GBLCoRep.ISEC_CoPrintOut(0)

LAST:
        ' The return value reaches ExecPrint, which stops the run on any nonzero value.
        PrnACP24 = Rtn

        GBLDebugTrace.ZZExit("PrnACP24" & CStr(Rtn))
    End Function

    ''' <summary>
    ''' Asks for confirmation with wording for preview (status 1), PDF (2) or print (any other
    ''' value). Only OK sets PVTCancelFlag, which ChkCancel reports at the next check.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        '-------------------------------------------------------------------------------
        '   機能　；　印刷中ダイアログでキャンセルボタンが押されたら呼び出される
        '   返り値　；　なし
        '   機能説明；　キャンセルボタンが押されたら印刷中断して良いかを
        '               確認するダイアログを表示し、ＯＫが押されたら
        '               キャンセルフラグをセットする
        '-------------------------------------------------------------------------------
        Dim Cancel As Short

        ' ﾃﾞﾊﾞｸﾞトレース(内部処理確認用)
        GBLDebugTrace.ZZStart("frmMpr7:Command1_Click")

        If PVTPrintStatus = 1 Then

            Cancel = MsgBox(" プレビューを中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)

        ElseIf PVTPrintStatus = 2 Then

            Cancel = MsgBox(" PDF出力を中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)

        Else

            Cancel = MsgBox(" 印刷を中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)

        End If

        If Cancel = MsgBoxResult.Ok Then
            PVTCancelFlag = True
        End If

    End Sub


    ''' <summary>
    ''' Runs the print once per form: checks the printer for PVTPrintStatus, shows the status text,
    ''' then calls Prn_Initialize and ExecPrint. A result above 4, such as 9 for cancel, goes
    ''' straight to PrintEnd. Other nonzero results from ExecPrint go through the error message
    ''' path. PrintEnd closes the form and hands the result, status and output file to
    ''' gDispPreviewOrPDF.
    ''' </summary>
    Public Sub FormActivated()
        Dim RC As Short ''メッセージ入力用
        Dim strMsg As String
        Dim Rtn As Short ''関数戻り値

        On Error GoTo ErrorHandler

        ' ﾃﾞﾊﾞｸﾞトレース(内部処理確認用)
        GBLDebugTrace.ZZStart("frmMpr7:Form_Activate")

        ' PVTFrmActvateFlag, reset in FormLoad, keeps the printing block from running twice.
        If PVTFrmActvateFlag = 0 Then

            'プリンター状態をチェック
            RC = GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
            ' A nonzero readiness result closes the dialog without printing or showing a preview.
            If RC Then
                Me.Close() 'プリンターが準備中状態でなければ終了
                Exit Sub
            End If

            PVTFrmActvateFlag = 1

            Label1.Text = "印刷中です"
            If PVTPrintStatus = 1 Then
                Label1.Text = "プレビュー準備中です"
            ElseIf PVTPrintStatus = 2 Then
                Label1.Text = "PDF出力中です"
            End If

            With ProgressBar1
                .Value = 0
            End With
            Me.Refresh()

            ' 帳票出力の初期処理
            Rtn = Prn_Initialize()
            If Rtn > 4 Then GoTo PrintEnd
            ' 帳票印刷処理の実行
            Rtn = ExecPrint()
            If Rtn > 4 Then GoTo PrintEnd
            If Rtn <> 0 Then GoTo ErrorHandler

        End If

PrintEnd:
        Me.Close()

        ' GBL_OldStyle selects the title that carries the form-number suffix.
        If GBL_OldStyle = True Then
            Call gDispPreviewOrPDF(Rtn, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 パッケージ形空気調和機 一覧表(様式26)", Me.Text)
        Else
            Call gDispPreviewOrPDF(Rtn, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 パッケージ形空気調和機 一覧表", Me.Text)
        End If
        Exit Sub


' Shows the error text and number, ends the engine, closes all open files and closes the form;
' gDispPreviewOrPDF is not called on this path.
ErrorHandler:
        strMsg = "印刷中にエラーが生じました" & Chr(13)
        strMsg = strMsg & Err.Description & "(" & Err.Number & ")" & Chr(13)
        MsgBox(strMsg & Chr(13) & "印刷を中止します", MsgBoxStyle.Critical, My.Application.Info.ProductName)
        Call GBLCoRep.ISEC_ExceptionTerm(0)
        FileClose()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Must run before FormActivated: it binds lblKeitou, which ExecPrint uses, resets the shared
    ''' records, and clears both the activation flag and the cancel flag.
    ''' </summary>
    Public Sub FormLoad()
        ' **********************************************************************************
        '   処理説明　*  Form_Loadイベント処理                                              *
        '   戻り値　*  なし                                                                *
        '   機能説明　*                                                                    *
        '   備考　*                                                                        *
        ' **********************************************************************************
        ' ﾃﾞﾊﾞｸﾞトレース(内部処理確認用)
        GBLDebugTrace.ZZStart("frmMpr7rn:Form_Load")

        ' フォームのコントロール配列初期化
        '----------------------------
        mInitCtrlArray()

        '変数の初期化
        PVTACPI.Initialize()
        PVTRoom.Initialize()
        PVTZone.Initialize()
        PVTACPMI.Initialize()
        PVTFrmActvateFlag = 0
        PVTCancelFlag = False

        'プレビュー用
        PVT_FrmPreview = Nothing
    End Sub

    ''' <summary>
    ''' Stores the output mode: 1 preview, 2 PDF, any other value print. It must be set before
    ''' activation, because the printer check, Prn_Initialize and the cancel prompt all read it.
    ''' </summary>
    Public Sub SetPrintStatus(ByRef intPrint As Short)
        ' **********************************************************************************
        '＠機能　：　印刷の状態を保存
        '＠返り値：　なし
        '＠機能説明：　モジュール変数PVTPrintStatusにintPrint値を保存する。
        '@備考　：　　
        ' **********************************************************************************
        GBLDebugTrace.ZZEnt("SetPrintStatus")

        PVTPrintStatus = intPrint
        GBLDebugTrace.ZZExit("SetPrintStatus")

    End Sub


    ''' <summary>
    ''' Guard read and set by frmMPrn7_Activated, so the print run starts only on the first
    ''' activation.
    ''' </summary>
    Public Property gblsExecActivated() As Boolean
        Get
            gblsExecActivated = PVT_IsExecActivated
        End Get
        Set(ByVal Value As Boolean)
            PVT_IsExecActivated = Value
        End Set
    End Property

    ''' <summary>
    ''' Activated fires each time the form regains focus; the guard limits FormActivated to the
    ''' first time.
    ''' </summary>
    Private Sub frmMPrn7_Activated(ByVal EventSender As Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
        If Me.gblsExecActivated = False Then
            Me.gblsExecActivated = True
            FormActivated()
        End If
    End Sub

    ''' <summary>
    ''' Binds the three designer labels to lblKeitou, which ExecPrint fills with 0 the system
    ''' symbol, 1 the system name and 2 the model number.
    ''' </summary>
    Private Sub mInitCtrlArray()
        '----------------------------------------------------------------------------
        '   機能  : フォームのコントロール配列初期化
        '----------------------------------------------------------------------------
        ' ﾃﾞﾊﾞｸﾞトレース(内部処理確認用)
        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        'コントロール配列に編集
        lblKeitou(0) = _lblKeitou_0
        lblKeitou(1) = _lblKeitou_1
        lblKeitou(2) = _lblKeitou_2

        ' ﾃﾞﾊﾞｸﾞトレース(内部処理確認用)
        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub

    'プレビュー用
    Public Function goGetFormPreview() As Object
        ' Returns the preview object held in PVT_FrmPreview, which FormLoad sets to Nothing and
        ' FormActivated passes to gDispPreviewOrPDF.
        Return PVT_FrmPreview
    End Function
End Class
