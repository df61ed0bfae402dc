' Prints a list report in which each selected VKT record is followed by the room records linked to
' it. Output goes to a printer, a preview or a PDF, while the form shows progress and lets the
' user cancel. A caller sets the output mode with SetPrintStatus and calls FormLoad. The first
' Activated event then runs FormActivated once, which loads the selection, prepares the report
' engine through Prn_Initialize and prints through ExecPrint and PrnKankiIchiran. Rows are laid
' out 31 per page using the cell names that PrintFieldNamesSet builds, with Prn1Gyou filling one
' room row and PrintLine drawing rules. Cancelling works by polling: Command1_Click only sets a
' flag, and ChkCancel reads that flag between rows.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class frmKPrnVKT

    ''' <summary>
    ''' Set to 1 on the first FormActivated run; while it is nonzero, a later call skips printing
    ''' and goes straight to the close-and-display step.
    ''' </summary>
    Dim PVTFrmActvateFlag As Short '開始フラグ
    ''' <summary>
    ''' Only Command1_Click sets this, after the user confirms; ChkCancel returns it, and the print
    ''' loop stops at its next check. FormLoad resets it to False.
    ''' </summary>
    Dim PVTCancelFlag As Boolean 'キャンセルボタンフラグ

    ''' <summary>
    ''' Report cell names indexed by (row on page, column): 31 rows (0 to 30) matching LCNTMAX, and
    ''' 13 columns. PrintFieldNamesSet fills them before printing.
    ''' </summary>
    Dim PVTFieldNames(30, 12) As String '印刷用フィールド名称受け渡し配列

    ''' <summary>
    ''' Indexes into the VKT array, read from 1 up to PVT_SELCNT; index 0 is not read.
    ''' frmKSelPrnKeitou.GetPrnSel fills it in FormActivated.
    ''' </summary>
    Dim PVT_PRNFLG(750) As Short   '選択された出力対象フラグ
    Dim PVT_SELCNT As Short     '選択されたデータレコード数

    ''' <summary>
    ''' 1 selects preview, 2 PDF output and any other value printing, as the labels and cancel
    ''' prompts show; set through SetPrintStatus before activation.
    ''' </summary>
    Dim PVTPrintStatus As Short '印刷，プレビュー，PDF出力判別用格納用
    ''' <summary>
    ''' giSetObjFileName fills this during Prn_Initialize, and it is passed to gDispPreviewOrPDF
    ''' once output ends.
    ''' </summary>
    Dim PVTTempFile As String 'プレビュー・印刷・PDF出力時の出力対象ファイル名
    '2005/01/06 null:初期値→プレビュー→印刷では,印刷用，プレビュー用オブジェクト用の各インスタンスを消さないようにする
    Dim PVT_IsExecActivated As Boolean
    ''' <summary>
    ''' Returned to callers by goGetFormPreview; FormLoad clears it to Nothing, and FormActivated
    ''' passes it to gDispPreviewOrPDF.
    ''' </summary>
    Dim PVT_FrmPreview As Object

    Public Function goGetFormPreview() As Object
        goGetFormPreview = PVT_FrmPreview
    End Function

    ''' <summary>
    ''' Prints the list over the global arrays and ends the report job with ISEC_COTerm only when
    ''' printing returned 0. A cancel (9) or any other nonzero code skips that call here and is
    ''' returned unchanged to FormActivated.
    ''' </summary>
    Private Function ExecPrint() As Short
        '換気量計算一覧表印刷メイン処理
        Dim ret As Short
        GBLDebugTrace.ZZEnt("ExecPrint")
        ret = PrnKankiIchiran(GBL_VKTINDEX, GBL_VKT, GBL_NUMVKT, GBL_RMDINDEX, GBL_NUMRMD)
        If ret = 0 Then
            ret = GBLCoRep.ISEC_COTerm()
        End If
        ExecPrint = ret
        GBLDebugTrace.ZZExit("ExecPrint " & CStr(ret))
    End Function

    ''' <summary>
    ''' Prints every selected record and returns one of three values: the last report-engine result,
    ''' 0 when nothing was selected, or 9 when the user cancelled. A one-room record takes a data
    ''' row plus a rule row. A multi-room record takes one row per room, a total row, and a rule row
    ''' while space remains. A block that fits on one page is never split; a longer block breaks
    ''' after row 31.
    ''' </summary>
    Private Function PrnKankiIchiran(ByRef VKTINDEX() As Short, ByRef VKT() As VktRec, ByRef NUMVKT As Short, ByRef RMDINDEX() As RoomIndexRec, ByRef NUMRMD As Short)
        '換気量計算一覧表印刷処理
        '   返値  :印刷処理終了時のエラー番号
        Dim i, m, j, GCNT, AGCNT As Short
        Dim ROMREC As RoomConditionRec
        Dim ret As Short
        ' Room-file record numbers for the current VKT record, filled from index 1 to j and
        ' rebuilt for each selected record.
        Dim RECNO(1200) As Short '印刷データレコード番号ワーク
        ' Progress denominator: the total number of units the whole run is expected to add to
        ' AGCNT.
        Dim YOUSEKI_TTL As Short
        Dim SVLYOUSEKI_TTL As String
        Dim FLG_NEWPAGE As Short
        Dim JOB_OK As Short
        Dim PGNO As Short
        Dim LCNT As Short
        Dim YOUSEKI As Double
        Dim LCNTMAX As Short
        Dim RMCNT As Short
        Dim CNT As Short
        GBLDebugTrace.ZZEnt("PrnKankiIchiran")
        ROMREC.Initialize()

        '印刷対象部材の室部材の棟数総数計算
        '2001/02/22
        ret = 0
        ' Precomputes the progress denominator with the same weights the print loop adds to AGCNT:
        ' 2 for RoomNum 1, RoomNum + 2 otherwise (so RoomNum 0 still adds 2). For RoomNum 1 and 3
        ' the total is 2 + 5 = 7, and after the first record the bar shows Int(2 / 7 * 100) = 28.
        ' The print loop counts rooms by matching IDs rather than by RoomNum, so the two can
        ' differ; each progress update clamps at 100.
        For CNT = 1 To PVT_SELCNT
            i = PVT_PRNFLG(CNT)
            '2001/02/28 改修No.144
            If VKT(i).RoomNum = 1 Then
                YOUSEKI_TTL = YOUSEKI_TTL + VKT(i).RoomNum + 1
            Else
                YOUSEKI_TTL = YOUSEKI_TTL + VKT(i).RoomNum + 2
            End If
        Next
        AGCNT = 0
        ' Rows per page, equal to the 31 rows of PVTFieldNames; LCNT is used as the row index, so
        ' it must be below 31 whenever a cell is written.
        LCNTMAX = 31
        ' 1 means no page is open and the next output must start one with ISEC_COPrintForm; 0
        ' means a page is open and must be finished with ISEC_CoPrintOut.
        FLG_NEWPAGE = 1
        ' Opens the room-condition file for random reads by record number; m is closed at Prn_Err
        ' after both normal completion and cancel.
        m = FileOpenMan(GBL_WorkingDirectory + ".ROM", "RAND_R", typAcr.RoomConditionRecLength)
        For CNT = 1 To PVT_SELCNT
            i = PVT_PRNFLG(CNT) '印刷対象換気設備部材レコード番号取得
            'フォーム名称印字
            lblKeitou(0).Text = VKT(i).Kigou
            lblKeitou(1).Text = VKT(i).Meisyou
            j = 0
            ' Collects every room index entry whose EXID or SAID equals this record's ID; j ends
            ' as the match count. With 0 matches neither branch below prints anything for the
            ' record, although a page may already have been opened for it.
            For GCNT = 1 To NUMRMD
                If VKT(i).ID = RMDINDEX(GCNT).EXID Or VKT(i).ID = RMDINDEX(GCNT).SAID Then
                    j = j + 1
                    RECNO(j) = RMDINDEX(GCNT).RecNo
                End If
            Next

            ' Rows this block needs: a single room uses its row plus a rule (2), while n rooms use
            ' n rows, a total row and a rule (n + 2); for example, 3 rooms need 5.
            If j = 1 Then
                RMCNT = j + 1
            Else
                RMCNT = j + 2
            End If


            ' Ends the open page early when the block will not fit in the rows left. With LCNT =
            ' 28 and 2 rooms (RMCNT 4), 31 - 28 = 3 < 4, so the page is output and the block
            ' starts on a new one. The LCNT > 0 test keeps this from firing before any row is on a
            ' page, including the very first record and blocks longer than a page.
            If LCNT > 0 And LCNTMAX - LCNT < RMCNT Then '1枚で出力できない場合，前排気量は出力されない '2001/03/16
                ' The header, footer and page number, plus the fixed TAIOHNEN field, are written
                ' just before every ISEC_CoPrintOut in this function, including on cancel.
                Call gPrintHeadFootPageNo(1, 1)                     'ヘッダー印字
                ret = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
                ret = GBLCoRep.ISEC_CoPrintOut()
                FLG_NEWPAGE = 1 '用紙印字終了フラグ
            End If
            ' Starts a fresh form page with an empty title and resets LCNT, the row index into
            ' PVTFieldNames.
            If (FLG_NEWPAGE = 1) Then
                SVLYOUSEKI_TTL = ""
                ret = GBLCoRep.ISEC_COPrintForm(SVLYOUSEKI_TTL)
                'カウンター初期化
                LCNT = 0
                FLG_NEWPAGE = 0
            End If
            ' Single-room record: the room row, the record's symbol and name, and its Fuuryou
            ' value all share one row, followed by a rule; there is no separate total row.
            If (j = 1) Then
                ' The room name fields are cleared before each FileGet into the reused ROMREC.
                ROMREC.ROOM.Kai = ""
                ROMREC.ROOM.Kigou = ""
                ROMREC.ROOM.Meisyou = ""
                ' Reads the record number held in RECNO(1); the numbers come from RMDINDEX, and
                ' the record length was fixed when m was opened.
                FileGet(m, ROMREC, RECNO(j))
                ret = Prn1Gyou(VKT(i), ROMREC, LCNT)
                'フォーム名称
                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(LCNT, 0), VKT(i).Kigou)
                'フォーム名称
                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(LCNT, 1), VKT(i).Meisyou)
                YOUSEKI = VKT(i).Fuuryou
                '2001/02/19修正
                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(LCNT, 12), Strf_.Strf(YOUSEKI, 10, 0))
                ' LCNT advances after each row is filled, and the cancel check follows, so a
                ' cancelled run still outputs the page with the rows written so far.
                LCNT = LCNT + 1
                '中断ボタンクリックチェック
                If ChkCancel() Then
                    ret = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
                    ret = GBLCoRep.ISEC_CoPrintOut()
                    ret = GBLCoRep.ISEC_ExceptionTerm()
                    ret = 9
                    GoTo Prn_Err
                End If

                ' The rule is drawn at the next row's position and uses up that row.
                Call PrintLine(LCNT)
                LCNT = LCNT + 1
                'プログレスバー表示  件数からページ数算出に変更 2001/02/22
                AGCNT = AGCNT + 2                                              '改ページ時の改行用
                JOB_OK = Int(AGCNT / YOUSEKI_TTL * 100)
                If JOB_OK > 100 Then JOB_OK = 100
                ProgressBar1.Value = JOB_OK
                Me.Refresh()
            ElseIf (j > 1) Then
                ' Multi-room record, one row per room. A page can fill partway through this loop,
                ' so the new-page check is repeated for each room.
                For GCNT = 1 To j
                    If FLG_NEWPAGE = 1 Then
                        SVLYOUSEKI_TTL = ""
                        ret = GBLCoRep.ISEC_COPrintForm(SVLYOUSEKI_TTL)
                        'カウンター初期化
                        LCNT = 0
                        FLG_NEWPAGE = 0
                    End If

                    ROMREC.ROOM.Kai = ""
                    ROMREC.ROOM.Kigou = ""
                    ROMREC.ROOM.Meisyou = ""
                    FileGet(m, ROMREC, RECNO(GCNT))
                    ' Symbol and name appear only on the block's first room row; when a block
                    ' crosses a page, the continuation rows carry neither.
                    If GCNT = 1 Then
                        'フォーム名称
                        ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(LCNT, 0), VKT(i).Kigou)
                        'フォーム名称
                        ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(LCNT, 1), VKT(i).Meisyou)
                    End If
                    ret = Prn1Gyou(VKT(i), ROMREC, LCNT)
                    LCNT = LCNT + 1
                    '中断ボタンクリックチェック
                    If ChkCancel() Then
                        ret = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
                        ret = GBLCoRep.ISEC_CoPrintOut()
                        ret = GBLCoRep.ISEC_ExceptionTerm()
                        ret = 9
                        GoTo Prn_Err
                    End If
                    '2001/02/22
                    AGCNT = AGCNT + 1                                              '改ページ時の改行用
                    JOB_OK = Int(AGCNT / YOUSEKI_TTL * 100)
                    If JOB_OK > 100 Then JOB_OK = 100
                    ProgressBar1.Value = JOB_OK
                    Me.Refresh()

                    '最終ページの判断

                    If LCNTMAX <= LCNT Then
                        Call gPrintHeadFootPageNo(1, 1)                     'ヘッダー印字
                        ret = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
                        ret = GBLCoRep.ISEC_CoPrintOut()
                        FLG_NEWPAGE = 1 '用紙印字終了フラグ
                    End If
                Next

                'フォーム名称
                If FLG_NEWPAGE = 1 Then
                    SVLYOUSEKI_TTL = ""
                    ret = GBLCoRep.ISEC_COPrintForm(SVLYOUSEKI_TTL)
                    'カウンター初期化
                    LCNT = 0
                    FLG_NEWPAGE = 0
                End If

                ' Total row: the label goes in column 1 and the record's Fuuryou in column 12,
                ' while Prn1Gyou put the per-room values in column 11.
                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(LCNT, 1), "       （計）       ")
                YOUSEKI = VKT(i).Fuuryou
                '2001/02/19 修正
                ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(LCNT, 12), Strf_.Strf(YOUSEKI, 10, 0))
                LCNT = LCNT + 1
                '中断ボタンクリックチェック
                If ChkCancel() Then
                    ret = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
                    ret = GBLCoRep.ISEC_CoPrintOut()
                    ret = GBLCoRep.ISEC_ExceptionTerm()
                    ret = 9
                    GoTo Prn_Err
                End If
                ' Adds the 2 units reserved for the total row and its rule.
                AGCNT = AGCNT + 2
                JOB_OK = Int(AGCNT / YOUSEKI_TTL * 100)
                If JOB_OK > 100 Then JOB_OK = 100
                ProgressBar1.Value = JOB_OK
                Me.Refresh()

                ' The rule is drawn only while LCNT is below 30. At 30 or 31 it is left out, and
                ' if another block follows, that block's fit check forces a page break, because
                ' RMCNT is at least 2.
                If LCNTMAX - 1 > LCNT Then
                    Call PrintLine(LCNT)
                    LCNT = LCNT + 1
                End If
            End If
        Next
        ' Outputs the last page if one is still open. With nothing selected no page was started,
        ' so nothing is output and ret stays 0.
        If FLG_NEWPAGE = 0 Then
            Call gPrintHeadFootPageNo(1, 1)                           'ヘッダー印字
            ret = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            ret = GBLCoRep.ISEC_CoPrintOut()
            FLG_NEWPAGE = 1 '用紙印字終了フラグ
        End If
' Reached both at the normal end and by the cancel jumps; the file is closed in both cases.
Prn_Err:
        PrnKankiIchiran = ret
        FileClose(m)
        GBLDebugTrace.ZZExit("PrnKankiIchiran" & CStr(ret))
    End Function 'PrnKankiIchiran

    ''' <summary>
    ''' Fills columns 2 to 11 of row GCNT from one room record and returns the last report-engine
    ''' result. Columns 0, 1 and 12 are left to the caller, and GCNT is only read here even though
    ''' it is ByRef.
    ''' </summary>
    Private Function Prn1Gyou(ByRef VKT As VktRec, ByRef ROMREC As RoomConditionRec, ByRef GCNT As Short)
        '換気量計算一覧　１行印刷
        '   VKT    :対象換気設備部材レコード
        '   ROMREC :対象部材に対応する室レコード
        '   GCNT   :印刷ラインカウンター　改ページに応じてリセット
        Dim KANKISYOUGOU As String
        Dim SVLRoomName As String
        Dim VCLREC(130) As VclRec
        Dim LngCalc As Double
        Dim ret As Short
        '2001/02/19 計画諸元書の仕様に従って出力ロジック修正
        GBLDebugTrace.ZZEnt("Prn1Gyou")
        ' Each numeric column goes through Strf with its own pair of numeric arguments, for
        ' example 6,1 for area, 6,2 for height and 8,1 for volume.
        ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(GCNT, 2), ROMREC.ROOM.Kai)
        ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(GCNT, 3), ROMREC.ROOM.Kigou)
        ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(GCNT, 4), ROMREC.ROOM.Meisyou)
        ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(GCNT, 5), Strf_.Strf(ROMREC.VRM.Syubetu, 2, 0))

        '2001/02/19 面積と天井高さの表示方法を修正
        LngCalc = ROMREC.ROOM.MENSEKI
        '２０１８ REVAL面積でないと換気量の設定誤り
        ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(GCNT, 6), Strf_.Strf(LngCalc, 6, 1))
        LngCalc = ROMREC.ROOM.TAKASA
        ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(GCNT, 7), Strf_.Strf(LngCalc, 6, 2))
        LngCalc = ROMREC.ROOM.Youseki
        ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(GCNT, 8), Strf_.Strf(LngCalc, 8, 1))
        ' Column 9 stays blank when Kaisu is 0 or negative. When KeisanNo is 1 the value goes out
        ' with the 4,1 arguments; otherwise it is wrapped in parentheses with the 2,0 arguments.
        If (ROMREC.VRM.Kaisu > 0) Then
            If ROMREC.VRM.KeisanNo = 1 Then
                KANKISYOUGOU = Strf_.Strf(ROMREC.VRM.Kaisu, 4, 1)
            Else
                KANKISYOUGOU = "(" & Strf_.Strf(ROMREC.VRM.Kaisu, 2, 0) & ")"
            End If
            ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(GCNT, 9), KANKISYOUGOU)
        End If
        ' Takes the first delimited part of the name found through fncGetKanki(KeisanNo) and trims
        ' it. If KlenB is under 22 it goes to data column 10; otherwise it goes to the text field
        ' "Text" & (GCNT + 1), so row 0 uses Text1.
        SVLRoomName = Strf_.MidDelim(GBL_KankiKeisanMei(AceVSub.fncGetKanki(ROMREC.VRM.KeisanNo)), 1)
        SVLRoomName = Trim(SVLRoomName)
        If Strf_.KlenB(SVLRoomName) < 22 Then
            ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(GCNT, 10), SVLRoomName)
        Else
            ret = GBLCoRep.ISEC_CoPrintTextField("Text" & CStr(GCNT + 1), SVLRoomName)
        End If

        '２００２／１１／１９修正　前後排気量の出力
        If VKT.Syubetu = 1 Then
            ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(GCNT, 11), (Strf_.Strf(ROMREC.VRM.EXKettei, 8, 0)))
        Else
            ret = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(GCNT, 11), (Strf_.Strf(ROMREC.VRM.SAKettei, 8, 0)))
        End If
        Prn1Gyou = ret
        GBLDebugTrace.ZZExit("Prn1Gyou" & CStr(ret))
    End Function 'Prn1Gyou

    ''' <summary>
    ''' Prepares the report engine for one run and returns a code that FormActivated compares
    ''' against 4. If giSetObjFileName returns 999, the result is 9 and every engine call is
    ''' skipped, PrintFieldNamesSet included. Otherwise each call overwrites WRetcode, so the value
    ''' returned is the result of the final ISEC_CoSetString.
    ''' </summary>
    Private Function Prn_Initialize()
        '換気量計算一覧表
        Dim WRetcode As Short
        Dim ret As Short
        Dim LM As Short
        Dim TM As Short
        GBLDebugTrace.ZZEnt("Prn_Initialize")
        WRetcode = 0
        ' The margins LM and TM are converted by GetLandscapeMargin into the form margins passed
        ' to ISEC_COINITNAME; the printable margins are all passed as 0.
        GBL_Appli.GetPrintMargin(LM, TM)
        'プリンタの設定用変数をセットします。
        Dim PaperBin As Integer   ' 給紙箇所
        Dim PaperSize As Integer  ' 用紙サイズ
        Dim Resolution As Integer ' 解像度
        Dim Orientation As Integer ' 用紙方向
        Dim MKLeftMgn As Integer  ' 印刷物に設定されている左マージン  
        Dim MKTopMgn As Integer   ' 印刷物に設定されている上マージン
        Dim PrintMgnLeft As Integer
        Dim PrintMgnRight As Integer
        Dim PrintMgnTop As Integer
        Dim PrintMgnBottom As Integer

        PaperBin = 0
        PaperSize = 0
        Resolution = 100

        ' The orientation passed to ISEC_COINITNAME is derived from the output mode through
        ' glGetPrintStatus.
        Orientation = glGetPrintStatus(PVTPrintStatus)

        GetLandscapeMargin(LM, TM, MKLeftMgn, MKTopMgn)

        PrintMgnLeft = 0
        PrintMgnTop = 0
        PrintMgnRight = 0
        PrintMgnBottom = 0

        Dim strKeikakuDir As String

        ' File path under GBL_SYSD, passed to ISEC_COINITNAME together with the output file name.
        strKeikakuDir = GBL_SYSD & "K42.CFX"

        Dim strPrintObjFileName As String
        ' giSetObjFileName fills strPrintObjFileName and PVTTempFile for the chosen output mode.
        If giSetObjFileName(Me, PVTPrintStatus, "ACE 換気量計算一覧", strPrintObjFileName, PVTTempFile) = 999 Then
            WRetcode = 9
        Else
            ret = GBLCoRep.ISEC_CoSetPrinterDriver(2, WorkBuffer(0))
            ' DEFAULT ORIENTAION(1) = PORTRAIT
            WRetcode = GBLCoRep.ISEC_COINITNAME(PaperBin, PaperSize, Orientation, Resolution, MKLeftMgn, MKTopMgn, PrintMgnLeft, PrintMgnTop, PrintMgnRight, PrintMgnBottom, strKeikakuDir, strPrintObjFileName, 0, "ACE 換気量計算一覧")
            WRetcode = GBLCoRep.ISEC_COSetLong(2, 60)
            WRetcode = GBLCoRep.ISEC_COSetLong(4, 1)
            WRetcode = GBLCoRep.ISEC_COSetLong(10, &H80000012)
            WRetcode = GBLCoRep.ISEC_COSetLong(11, &H80000005)
            'プレビューにてページ番号を設定
            WRetcode = GBLCoRep.ISEC_COSetLong(CORActSetLong.CO_SET_OPTION, 1)
            WRetcode = GBLCoRep.ISEC_CoSetString(6, "x")

            ' The cell names must exist before PrnKankiIchiran runs, because every data field call
            ' there looks them up in PVTFieldNames.
            Call PrintFieldNamesSet()
        End If

        Prn_Initialize = WRetcode
        GBLDebugTrace.ZZExit("Prn_Initialize")
    End Function 'Prn_Initaliaze

    ''' <summary>
    ''' Builds the cell-name grid, where row r and column c get the letter A + c followed by r + 1.
    ''' For example, (3, 11) is "L4" and (30, 12) is "M31". Always returns 0.
    ''' </summary>
    Private Function PrintFieldNamesSet() As Short
        '印刷フィールド名称をセットする
        GBLDebugTrace.ZZEnt("PrintFieldNamesSet")
        PrintFieldNamesSet = 0
        PVTFieldNames(0, 0) = "A1"
        PVTFieldNames(0, 1) = "B1"
        PVTFieldNames(0, 2) = "C1"
        PVTFieldNames(0, 3) = "D1"
        PVTFieldNames(0, 4) = "E1"
        PVTFieldNames(0, 5) = "F1"
        PVTFieldNames(0, 6) = "G1"
        PVTFieldNames(0, 7) = "H1"
        PVTFieldNames(0, 8) = "I1"
        PVTFieldNames(0, 9) = "J1"
        PVTFieldNames(0, 10) = "K1"
        PVTFieldNames(0, 11) = "L1"
        PVTFieldNames(0, 12) = "M1"
        PVTFieldNames(1, 0) = "A2"
        PVTFieldNames(1, 1) = "B2"
        PVTFieldNames(1, 2) = "C2"
        PVTFieldNames(1, 3) = "D2"
        PVTFieldNames(1, 4) = "E2"
        PVTFieldNames(1, 5) = "F2"
        PVTFieldNames(1, 6) = "G2"
        PVTFieldNames(1, 7) = "H2"
        PVTFieldNames(1, 8) = "I2"
        PVTFieldNames(1, 9) = "J2"
        PVTFieldNames(1, 10) = "K2"
        PVTFieldNames(1, 11) = "L2"
        PVTFieldNames(1, 12) = "M2"
        PVTFieldNames(2, 0) = "A3"
        PVTFieldNames(2, 1) = "B3"
        PVTFieldNames(2, 2) = "C3"
        PVTFieldNames(2, 3) = "D3"
        PVTFieldNames(2, 4) = "E3"
        PVTFieldNames(2, 5) = "F3"
        PVTFieldNames(2, 6) = "G3"
        PVTFieldNames(2, 7) = "H3"
        PVTFieldNames(2, 8) = "I3"
        PVTFieldNames(2, 9) = "J3"
        PVTFieldNames(2, 10) = "K3"
        PVTFieldNames(2, 11) = "L3"
        PVTFieldNames(2, 12) = "M3"
        PVTFieldNames(3, 0) = "A4"
        PVTFieldNames(3, 1) = "B4"
        PVTFieldNames(3, 2) = "C4"
        PVTFieldNames(3, 3) = "D4"
        PVTFieldNames(3, 4) = "E4"
        PVTFieldNames(3, 5) = "F4"
        PVTFieldNames(3, 6) = "G4"
        PVTFieldNames(3, 7) = "H4"
        PVTFieldNames(3, 8) = "I4"
        PVTFieldNames(3, 9) = "J4"
        PVTFieldNames(3, 10) = "K4"
        PVTFieldNames(3, 11) = "L4"
        PVTFieldNames(3, 12) = "M4"
        PVTFieldNames(4, 0) = "A5"
        PVTFieldNames(4, 1) = "B5"
        PVTFieldNames(4, 2) = "C5"
        PVTFieldNames(4, 3) = "D5"
        PVTFieldNames(4, 4) = "E5"
        PVTFieldNames(4, 5) = "F5"
        PVTFieldNames(4, 6) = "G5"
        PVTFieldNames(4, 7) = "H5"
        PVTFieldNames(4, 8) = "I5"
        PVTFieldNames(4, 9) = "J5"
        PVTFieldNames(4, 10) = "K5"
        PVTFieldNames(4, 11) = "L5"
        PVTFieldNames(4, 12) = "M5"
        PVTFieldNames(5, 0) = "A6"
        PVTFieldNames(5, 1) = "B6"
        PVTFieldNames(5, 2) = "C6"
        PVTFieldNames(5, 3) = "D6"
        PVTFieldNames(5, 4) = "E6"
        PVTFieldNames(5, 5) = "F6"
        PVTFieldNames(5, 6) = "G6"
        PVTFieldNames(5, 7) = "H6"
        PVTFieldNames(5, 8) = "I6"
        PVTFieldNames(5, 9) = "J6"
        PVTFieldNames(5, 10) = "K6"
        PVTFieldNames(5, 11) = "L6"
        PVTFieldNames(5, 12) = "M6"
        PVTFieldNames(6, 0) = "A7"
        PVTFieldNames(6, 1) = "B7"
        PVTFieldNames(6, 2) = "C7"
        PVTFieldNames(6, 3) = "D7"
        PVTFieldNames(6, 4) = "E7"
        PVTFieldNames(6, 5) = "F7"
        PVTFieldNames(6, 6) = "G7"
        PVTFieldNames(6, 7) = "H7"
        PVTFieldNames(6, 8) = "I7"
        PVTFieldNames(6, 9) = "J7"
        PVTFieldNames(6, 10) = "K7"
        PVTFieldNames(6, 11) = "L7"
        PVTFieldNames(6, 12) = "M7"
        PVTFieldNames(7, 0) = "A8"
        PVTFieldNames(7, 1) = "B8"
        PVTFieldNames(7, 2) = "C8"
        PVTFieldNames(7, 3) = "D8"
        PVTFieldNames(7, 4) = "E8"
        PVTFieldNames(7, 5) = "F8"
        PVTFieldNames(7, 6) = "G8"
        PVTFieldNames(7, 7) = "H8"
        PVTFieldNames(7, 8) = "I8"
        PVTFieldNames(7, 9) = "J8"
        PVTFieldNames(7, 10) = "K8"
        PVTFieldNames(7, 11) = "L8"
        PVTFieldNames(7, 12) = "M8"
        PVTFieldNames(8, 0) = "A9"
        PVTFieldNames(8, 1) = "B9"
        PVTFieldNames(8, 2) = "C9"
        PVTFieldNames(8, 3) = "D9"
        PVTFieldNames(8, 4) = "E9"
        PVTFieldNames(8, 5) = "F9"
        PVTFieldNames(8, 6) = "G9"
        PVTFieldNames(8, 7) = "H9"
        PVTFieldNames(8, 8) = "I9"
        PVTFieldNames(8, 9) = "J9"
        PVTFieldNames(8, 10) = "K9"
        PVTFieldNames(8, 11) = "L9"
        PVTFieldNames(8, 12) = "M9"
        PVTFieldNames(9, 0) = "A10"
        PVTFieldNames(9, 1) = "B10"
        PVTFieldNames(9, 2) = "C10"
        PVTFieldNames(9, 3) = "D10"
        PVTFieldNames(9, 4) = "E10"
        PVTFieldNames(9, 5) = "F10"
        PVTFieldNames(9, 6) = "G10"
        PVTFieldNames(9, 7) = "H10"
        PVTFieldNames(9, 8) = "I10"
        PVTFieldNames(9, 9) = "J10"
        PVTFieldNames(9, 10) = "K10"
        PVTFieldNames(9, 11) = "L10"
        PVTFieldNames(9, 12) = "M10"
        PVTFieldNames(10, 0) = "A11"
        PVTFieldNames(10, 1) = "B11"
        PVTFieldNames(10, 2) = "C11"
        PVTFieldNames(10, 3) = "D11"
        PVTFieldNames(10, 4) = "E11"
        PVTFieldNames(10, 5) = "F11"
        PVTFieldNames(10, 6) = "G11"
        PVTFieldNames(10, 7) = "H11"
        PVTFieldNames(10, 8) = "I11"
        PVTFieldNames(10, 9) = "J11"
        PVTFieldNames(10, 10) = "K11"
        PVTFieldNames(10, 11) = "L11"
        PVTFieldNames(10, 12) = "M11"
        PVTFieldNames(11, 0) = "A12"
        PVTFieldNames(11, 1) = "B12"
        PVTFieldNames(11, 2) = "C12"
        PVTFieldNames(11, 3) = "D12"
        PVTFieldNames(11, 4) = "E12"
        PVTFieldNames(11, 5) = "F12"
        PVTFieldNames(11, 6) = "G12"
        PVTFieldNames(11, 7) = "H12"
        PVTFieldNames(11, 8) = "I12"
        PVTFieldNames(11, 9) = "J12"
        PVTFieldNames(11, 10) = "K12"
        PVTFieldNames(11, 11) = "L12"
        PVTFieldNames(11, 12) = "M12"
        PVTFieldNames(12, 0) = "A13"
        PVTFieldNames(12, 1) = "B13"
        PVTFieldNames(12, 2) = "C13"
        PVTFieldNames(12, 3) = "D13"
        PVTFieldNames(12, 4) = "E13"
        PVTFieldNames(12, 5) = "F13"
        PVTFieldNames(12, 6) = "G13"
        PVTFieldNames(12, 7) = "H13"
        PVTFieldNames(12, 8) = "I13"
        PVTFieldNames(12, 9) = "J13"
        PVTFieldNames(12, 10) = "K13"
        PVTFieldNames(12, 11) = "L13"
        PVTFieldNames(12, 12) = "M13"
        PVTFieldNames(13, 0) = "A14"
        PVTFieldNames(13, 1) = "B14"
        PVTFieldNames(13, 2) = "C14"
        PVTFieldNames(13, 3) = "D14"
        PVTFieldNames(13, 4) = "E14"
        PVTFieldNames(13, 5) = "F14"
        PVTFieldNames(13, 6) = "G14"
        PVTFieldNames(13, 7) = "H14"
        PVTFieldNames(13, 8) = "I14"
        PVTFieldNames(13, 9) = "J14"
        PVTFieldNames(13, 10) = "K14"
        PVTFieldNames(13, 11) = "L14"
        PVTFieldNames(13, 12) = "M14"
        PVTFieldNames(14, 0) = "A15"
        PVTFieldNames(14, 1) = "B15"
        PVTFieldNames(14, 2) = "C15"
        PVTFieldNames(14, 3) = "D15"
        PVTFieldNames(14, 4) = "E15"
        PVTFieldNames(14, 5) = "F15"
        PVTFieldNames(14, 6) = "G15"
        PVTFieldNames(14, 7) = "H15"
        PVTFieldNames(14, 8) = "I15"
        PVTFieldNames(14, 9) = "J15"
        PVTFieldNames(14, 10) = "K15"
        PVTFieldNames(14, 11) = "L15"
        PVTFieldNames(14, 12) = "M15"
        PVTFieldNames(15, 0) = "A16"
        PVTFieldNames(15, 1) = "B16"
        PVTFieldNames(15, 2) = "C16"
        PVTFieldNames(15, 3) = "D16"
        PVTFieldNames(15, 4) = "E16"
        PVTFieldNames(15, 5) = "F16"
        PVTFieldNames(15, 6) = "G16"
        PVTFieldNames(15, 7) = "H16"
        PVTFieldNames(15, 8) = "I16"
        PVTFieldNames(15, 9) = "J16"
        PVTFieldNames(15, 10) = "K16"
        PVTFieldNames(15, 11) = "L16"
        PVTFieldNames(15, 12) = "M16"
        PVTFieldNames(16, 0) = "A17"
        PVTFieldNames(16, 1) = "B17"
        PVTFieldNames(16, 2) = "C17"
        PVTFieldNames(16, 3) = "D17"
        PVTFieldNames(16, 4) = "E17"
        PVTFieldNames(16, 5) = "F17"
        PVTFieldNames(16, 6) = "G17"
        PVTFieldNames(16, 7) = "H17"
        PVTFieldNames(16, 8) = "I17"
        PVTFieldNames(16, 9) = "J17"
        PVTFieldNames(16, 10) = "K17"
        PVTFieldNames(16, 11) = "L17"
        PVTFieldNames(16, 12) = "M17"
        PVTFieldNames(17, 0) = "A18"
        PVTFieldNames(17, 1) = "B18"
        PVTFieldNames(17, 2) = "C18"
        PVTFieldNames(17, 3) = "D18"
        PVTFieldNames(17, 4) = "E18"
        PVTFieldNames(17, 5) = "F18"
        PVTFieldNames(17, 6) = "G18"
        PVTFieldNames(17, 7) = "H18"
        PVTFieldNames(17, 8) = "I18"
        PVTFieldNames(17, 9) = "J18"
        PVTFieldNames(17, 10) = "K18"
        PVTFieldNames(17, 11) = "L18"
        PVTFieldNames(17, 12) = "M18"
        PVTFieldNames(18, 0) = "A19"
        PVTFieldNames(18, 1) = "B19"
        PVTFieldNames(18, 2) = "C19"
        PVTFieldNames(18, 3) = "D19"
        PVTFieldNames(18, 4) = "E19"
        PVTFieldNames(18, 5) = "F19"
        PVTFieldNames(18, 6) = "G19"
        PVTFieldNames(18, 7) = "H19"
        PVTFieldNames(18, 8) = "I19"
        PVTFieldNames(18, 9) = "J19"
        PVTFieldNames(18, 10) = "K19"
        PVTFieldNames(18, 11) = "L19"
        PVTFieldNames(18, 12) = "M19"
        PVTFieldNames(19, 0) = "A20"
        PVTFieldNames(19, 1) = "B20"
        PVTFieldNames(19, 2) = "C20"
        PVTFieldNames(19, 3) = "D20"
        PVTFieldNames(19, 4) = "E20"
        PVTFieldNames(19, 5) = "F20"
        PVTFieldNames(19, 6) = "G20"
        PVTFieldNames(19, 7) = "H20"
        PVTFieldNames(19, 8) = "I20"
        PVTFieldNames(19, 9) = "J20"
        PVTFieldNames(19, 10) = "K20"
        PVTFieldNames(19, 11) = "L20"
        PVTFieldNames(19, 12) = "M20"
        PVTFieldNames(20, 0) = "A21"
        PVTFieldNames(20, 1) = "B21"
        PVTFieldNames(20, 2) = "C21"
        PVTFieldNames(20, 3) = "D21"
        PVTFieldNames(20, 4) = "E21"
        PVTFieldNames(20, 5) = "F21"
        PVTFieldNames(20, 6) = "G21"
        PVTFieldNames(20, 7) = "H21"
        PVTFieldNames(20, 8) = "I21"
        PVTFieldNames(20, 9) = "J21"
        PVTFieldNames(20, 10) = "K21"
        PVTFieldNames(20, 11) = "L21"
        PVTFieldNames(20, 12) = "M21"
        PVTFieldNames(21, 0) = "A22"
        PVTFieldNames(21, 1) = "B22"
        PVTFieldNames(21, 2) = "C22"
        PVTFieldNames(21, 3) = "D22"
        PVTFieldNames(21, 4) = "E22"
        PVTFieldNames(21, 5) = "F22"
        PVTFieldNames(21, 6) = "G22"
        PVTFieldNames(21, 7) = "H22"
        PVTFieldNames(21, 8) = "I22"
        PVTFieldNames(21, 9) = "J22"
        PVTFieldNames(21, 10) = "K22"
        PVTFieldNames(21, 11) = "L22"
        PVTFieldNames(21, 12) = "M22"
        PVTFieldNames(22, 0) = "A23"
        PVTFieldNames(22, 1) = "B23"
        PVTFieldNames(22, 2) = "C23"
        PVTFieldNames(22, 3) = "D23"
        PVTFieldNames(22, 4) = "E23"
        PVTFieldNames(22, 5) = "F23"
        PVTFieldNames(22, 6) = "G23"
        PVTFieldNames(22, 7) = "H23"
        PVTFieldNames(22, 8) = "I23"
        PVTFieldNames(22, 9) = "J23"
        PVTFieldNames(22, 10) = "K23"
        PVTFieldNames(22, 11) = "L23"
        PVTFieldNames(22, 12) = "M23"
        PVTFieldNames(23, 0) = "A24"
        PVTFieldNames(23, 1) = "B24"
        PVTFieldNames(23, 2) = "C24"
        PVTFieldNames(23, 3) = "D24"
        PVTFieldNames(23, 4) = "E24"
        PVTFieldNames(23, 5) = "F24"
        PVTFieldNames(23, 6) = "G24"
        PVTFieldNames(23, 7) = "H24"
        PVTFieldNames(23, 8) = "I24"
        PVTFieldNames(23, 9) = "J24"
        PVTFieldNames(23, 10) = "K24"
        PVTFieldNames(23, 11) = "L24"
        PVTFieldNames(23, 12) = "M24"
        PVTFieldNames(24, 0) = "A25"
        PVTFieldNames(24, 1) = "B25"
        PVTFieldNames(24, 2) = "C25"
        PVTFieldNames(24, 3) = "D25"
        PVTFieldNames(24, 4) = "E25"
        PVTFieldNames(24, 5) = "F25"
        PVTFieldNames(24, 6) = "G25"
        PVTFieldNames(24, 7) = "H25"
        PVTFieldNames(24, 8) = "I25"
        PVTFieldNames(24, 9) = "J25"
        PVTFieldNames(24, 10) = "K25"
        PVTFieldNames(24, 11) = "L25"
        PVTFieldNames(24, 12) = "M25"
        PVTFieldNames(25, 0) = "A26"
        PVTFieldNames(25, 1) = "B26"
        PVTFieldNames(25, 2) = "C26"
        PVTFieldNames(25, 3) = "D26"
        PVTFieldNames(25, 4) = "E26"
        PVTFieldNames(25, 5) = "F26"
        PVTFieldNames(25, 6) = "G26"
        PVTFieldNames(25, 7) = "H26"
        PVTFieldNames(25, 8) = "I26"
        PVTFieldNames(25, 9) = "J26"
        PVTFieldNames(25, 10) = "K26"
        PVTFieldNames(25, 11) = "L26"
        PVTFieldNames(25, 12) = "M26"
        PVTFieldNames(26, 0) = "A27"
        PVTFieldNames(26, 1) = "B27"
        PVTFieldNames(26, 2) = "C27"
        PVTFieldNames(26, 3) = "D27"
        PVTFieldNames(26, 4) = "E27"
        PVTFieldNames(26, 5) = "F27"
        PVTFieldNames(26, 6) = "G27"
        PVTFieldNames(26, 7) = "H27"
        PVTFieldNames(26, 8) = "I27"
        PVTFieldNames(26, 9) = "J27"
        PVTFieldNames(26, 10) = "K27"
        PVTFieldNames(26, 11) = "L27"
        PVTFieldNames(26, 12) = "M27"
        PVTFieldNames(27, 0) = "A28"
        PVTFieldNames(27, 1) = "B28"
        PVTFieldNames(27, 2) = "C28"
        PVTFieldNames(27, 3) = "D28"
        PVTFieldNames(27, 4) = "E28"
        PVTFieldNames(27, 5) = "F28"
        PVTFieldNames(27, 6) = "G28"
        PVTFieldNames(27, 7) = "H28"
        PVTFieldNames(27, 8) = "I28"
        PVTFieldNames(27, 9) = "J28"
        PVTFieldNames(27, 10) = "K28"
        PVTFieldNames(27, 11) = "L28"
        PVTFieldNames(27, 12) = "M28"
        PVTFieldNames(28, 0) = "A29"
        PVTFieldNames(28, 1) = "B29"
        PVTFieldNames(28, 2) = "C29"
        PVTFieldNames(28, 3) = "D29"
        PVTFieldNames(28, 4) = "E29"
        PVTFieldNames(28, 5) = "F29"
        PVTFieldNames(28, 6) = "G29"
        PVTFieldNames(28, 7) = "H29"
        PVTFieldNames(28, 8) = "I29"
        PVTFieldNames(28, 9) = "J29"
        PVTFieldNames(28, 10) = "K29"
        PVTFieldNames(28, 11) = "L29"
        PVTFieldNames(28, 12) = "M29"
        PVTFieldNames(29, 0) = "A30"
        PVTFieldNames(29, 1) = "B30"
        PVTFieldNames(29, 2) = "C30"
        PVTFieldNames(29, 3) = "D30"
        PVTFieldNames(29, 4) = "E30"
        PVTFieldNames(29, 5) = "F30"
        PVTFieldNames(29, 6) = "G30"
        PVTFieldNames(29, 7) = "H30"
        PVTFieldNames(29, 8) = "I30"
        PVTFieldNames(29, 9) = "J30"
        PVTFieldNames(29, 10) = "K30"
        PVTFieldNames(29, 11) = "L30"
        PVTFieldNames(29, 12) = "M30"
        PVTFieldNames(30, 0) = "A31"
        PVTFieldNames(30, 1) = "B31"
        PVTFieldNames(30, 2) = "C31"
        PVTFieldNames(30, 3) = "D31"
        PVTFieldNames(30, 4) = "E31"
        PVTFieldNames(30, 5) = "F31"
        PVTFieldNames(30, 6) = "G31"
        PVTFieldNames(30, 7) = "H31"
        PVTFieldNames(30, 8) = "I31"
        PVTFieldNames(30, 9) = "J31"
        PVTFieldNames(30, 10) = "K31"
        PVTFieldNames(30, 11) = "L31"
        PVTFieldNames(30, 12) = "M31"
        GBLDebugTrace.ZZExit("PrintFieldNamesSet ")
    End Function

    ''' <summary>
    ''' Draws a horizontal rule at row GCNT's position. X runs from 500 to 26800, and y on both ends
    ''' is (25.5 + 5 × GCNT) × 100, so each row moves y by 500; for example, GCNT 2 gives (25.5 +
    ''' 10) × 100 = 3550. Returns 0 whatever the engine reports.
    ''' </summary>
    Private Function PrintLine(ByRef GCNT As Short) As Short
        Const LINETOPMARGIN As Double = 25.5 '開始位置
        Dim LineTop As Integer
        Dim LineLeft As Integer
        Dim LineRight As Integer
        Dim LineBottom As Integer
        Dim wRtn As Short
        GBLDebugTrace.ZZEnt("PrintLine")
        PrintLine = 0
        LineLeft = 500
        LineTop = (LINETOPMARGIN + (5 * GCNT)) * 100
        LineRight = 26800
        LineBottom = (LINETOPMARGIN + (5 * GCNT)) * 100
        wRtn = GBLCoRep.ISEC_CoPrintLine(LineLeft, LineTop, LineRight, LineBottom)
        GBLDebugTrace.ZZExit("PrintLine ")
    End Function

    ''' <summary>
    ''' Asks for confirmation with a prompt that matches the output mode, and only Ok sets
    ''' PVTCancelFlag. Printing runs inside the Activated handler on the UI thread, so this click is
    ''' handled only while ChkCancel calls DoEvents.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim reply As Object
        GBLDebugTrace.ZZStart("frmKprnVKT:Command1_Click")
        If PVTPrintStatus = 1 Then
            reply = MsgBox(" プレビューを中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
        ElseIf PVTPrintStatus = 2 Then
            reply = MsgBox(" PDF出力を中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
        Else
            reply = MsgBox(" 印刷を中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
        End If
        If reply = MsgBoxResult.Ok Then
            PVTCancelFlag = True
        End If
    End Sub

    ''' <summary>
    ''' Lets queued UI events, including a Command1 click, run before returning the cancel flag; the
    ''' print loop calls this after each row it fills.
    ''' </summary>
    Private Function ChkCancel() As Boolean
        'キャンセルボタン処理
        GBLDebugTrace.ZZEnt("ChkCancel")
        System.Windows.Forms.Application.DoEvents()
        ChkCancel = PVTCancelFlag
        GBLDebugTrace.ZZExit("ChkCancel")
    End Function

    ''' <summary>
    ''' Runs the print once per form instance: it checks the printer, shows the mode on Label1,
    ''' loads the selection, then initialises and prints. Results above 4 go to the
    ''' close-and-display step; results 1 to 4, and any raised error through On Error, go to the
    ''' error message.
    ''' </summary>
    Public Sub FormActivated()
        '  Description:表の出力・プログレスバー表示実行

        Dim ret As Short
        On Error GoTo Exec_Err
        GBLDebugTrace.ZZStart("frmKprnVKT:Form_Activate")
        If PVTFrmActvateFlag = 0 Then
            PVTFrmActvateFlag = 1
            ret = GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
            ' Any nonzero readiness result closes the form with no printing and no output display.
            If ret Then Me.Close() : Exit Sub
            'ファイルオープン
            Label1.Text = "印刷中です"
            If PVTPrintStatus = 1 Then
                Label1.Text = "プレビュー準備中です"
            ElseIf PVTPrintStatus = 2 Then
                Label1.Text = "PDF出力中です"
            End If
            ProgressBar1.Value = 0
            Me.Refresh()
            ' The selection must be loaded before Prn_Initialize and ExecPrint, which read
            ' PVT_PRNFLG and PVT_SELCNT.
            frmKSelPrnKeitou.GetPrnSel(PVT_PRNFLG, PVT_SELCNT)
            ret = Prn_Initialize()
            If ret > 4 Then GoTo Exec_Term_Err
            ret = ExecPrint()
            If ret > 4 Then GoTo Exec_Term_Err
            If ret Then GoTo Exec_Err
        End If
' Reached on success (ret 0), on a code above 4, and directly when the flag shows the run already
' happened, in which case ret is 0. The form closes, and gDispPreviewOrPDF receives ret, the mode,
' the output file and PVT_FrmPreview.
Exec_Term_Err:
        Me.Close()
        Call gDispPreviewOrPDF(ret, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 換気量計算一覧表", Me.Text)
        Exit Sub
' Reached by runtime errors and by return codes 1 to 4. After the message, the engine is ended,
' and FileClose with no arguments closes every file opened with FileOpen, including the room file
' if an error interrupted PrnKankiIchiran.
Exec_Err:
        Dim msgstr As String
        msgstr = "印刷中にエラーが生じました" & Chr(13)
        msgstr = msgstr & Err.Description & "(" & Err.Number & ")" & Chr(13)
        MsgBox(msgstr & vbCr & "印刷を中止します", MsgBoxStyle.Critical)

        Call GBLCoRep.ISEC_ExceptionTerm()
        FileClose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Must run before the form is activated: it fills the lblKeitou array used during printing and
    ''' resets the once-only flag, the cancel flag and the preview reference.
    ''' </summary>
    Public Sub FormLoad()
        GBLDebugTrace.ZZStart("frmKPrnVKT:Form_Load")
        Call mInitCtrlArray() '追加 2004.06.09
        PVTFrmActvateFlag = 0
        PVTCancelFlag = False
        PVT_FrmPreview = Nothing
    End Sub

    ''' <summary>
    ''' Stores the output mode, which must be set before activation because FormActivated,
    ''' Prn_Initialize and Command1_Click all read it.
    ''' </summary>
    Public Sub SetPrintStatus(ByRef intPrint As Short)
        GBLDebugTrace.ZZEnt("SetPrintStatus")
        PVTPrintStatus = intPrint
        GBLDebugTrace.ZZExit("SetPrintStatus")
    End Sub

    '2005/01/06 null:初期値→プレビュー→印刷では,印刷用，プレビュー用オブジェクト用の各インスタンスを消さないようにする
    Public Property gblsExecActivated() As Boolean
        Get
            ' Setting this to True from outside stops the Activated handler from starting output.
            ' Setting it to False lets the next activation call FormActivated again, which then
            ' skips printing if PVTFrmActvateFlag is already 1.
            gblsExecActivated = PVT_IsExecActivated
        End Get
        Set(ByVal Value As Boolean)
            PVT_IsExecActivated = Value
        End Set
    End Property

    ''' <summary>
    ''' Activated fires on every activation, for example after a message box closes, and this flag
    ''' limits the handler to a single FormActivated call.
    ''' </summary>
    Private Sub frmKPrnVKT_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
        If True <> PVT_IsExecActivated Then
            PVT_IsExecActivated = True
            FormActivated()
        End If
    End Sub

    Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")
        ' Fills the lblKeitou control array from the two designer labels, so PrnKankiIchiran can
        ' address them as indexes 0 and 1.
        lblKeitou(0) = _lblKeitou_0
        lblKeitou(1) = _lblKeitou_1
        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
End Class
