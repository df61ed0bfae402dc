' Prints, previews or writes to PDF the detailed calculation sheet for each selected room, showing
' progress and allowing cancellation. The caller sets the output mode with SetPrintStatus and runs
' FormLoad. The first Activated event then calls FormActivated, which checks the printer and calls
' ExecPrint. ExecPrint takes the selected rooms and passes them to PrnVentRoomControl. That
' routine reads each room record, fits rooms onto sheets by calculation number, and sets up or
' switches the report form through Prn_Initialize or Prn_ChangeForm. Those two use OUTFILEGET for
' layout names and ResetMultiForm for layers, and share PVTtop. PVTCancelFlag is set by Command1
' and polled by ChkCancel between rooms.
Option Strict Off
Option Explicit On

Friend Class frmKPrnSyousai
    Inherits System.Windows.Forms.Form
	''' ************************************************************************************************
	''' 機能      : フォームロード時に lblkeitou　ラベルコントロールを 配列として初期化します
	'''             
	''' 返り値    : 
	''' 
	''' 機能説明  : 
	''' 
	''' 備考      : 
	''' *************************************************************************************************
    '''<summary>
    '''外部ラベルコントロール配列
    '''</summary>
    '''<remarks></remarks>
    Public lblKeitou(1) As System.Windows.Forms.Label

    '''<summary>
    '''FormActivated 実行中フラグ
    '''</summary>
    '''<remarks></remarks>
    Private PVTFrmActvateFlag As Short
    '''<summary>
    '''キャンセル
    '''</summary>
    '''<remarks></remarks>
    Private PVTCancelFlag As Boolean
    '''<summary>
    '''初回フラグ
    '''</summary>
    '''<remarks></remarks>
    Private PVTSyokaiFlg As Boolean
    '''<summary>
    '''印刷開始 TOP位置
    '''</summary>
    '''<remarks></remarks>
    Private PVTtop As Short
    '''<summary>
    '''印刷開始 Left位置
    '''</summary>
    '''<remarks></remarks>
    Private PVTleft As Short
    '''<summary>
    '''データファイル番号
    '''</summary>
    '''<remarks></remarks>
    Private PVTFileNo As Short
    '''<summary>
    '''印刷ステータス
    '''</summary>
    '''<remarks></remarks>
    Private PVTPrintStatus As Short
    '''<summary>
    '''ファイル出力終了（4以下の正常系ステータス。値を返す処理はなく 1 とした）
    '''</summary>
    Private Const cCFO_FileOutput As Short = 1
    '''<summary>
    '''テンポラリファイル
    '''</summary>
    '''<remarks></remarks>
    Private PVTTempFile As String

    ''' <summary>
    ''' Guard for the Activated handler, so one print run starts per form instance. It is not reset
    ''' by FormLoad; only the gblsExecActivated setter can clear it.
    ''' </summary>
    Private PVT_IsExecActivated As Boolean
    ''' <summary>
    ''' Set to Nothing in FormLoad, passed to gDispPreviewOrPDF after the run, and exposed through
    ''' goGetFormPreview.
    ''' </summary>
    Private PVT_FrmPreview As Object

    ''' ************************************************************************************************
    ''' 機能      : FrmPreview 格納変数へのポインタ取得ファンクション
    '''             
    ''' 返り値    : PVT_FrmPreview：FrmPreview 格納変数へのポインタ
    ''' 
    ''' 機能説明  : FrmPreview 格納変数へのポインタを取得します
    ''' 
    ''' 備考      : 
    ''' *************************************************************************************************
    Public Function goGetFormPreview() As Object
        ' Returns the stored object as it stands, so it is Nothing until something assigns it
        ' after FormLoad.
        goGetFormPreview = Me.PVT_FrmPreview
    End Function

    ''' <summary>
    ''' Maps a calculation number and a sheet-slot flag to one or two layout file names. For 2–5,
    ''' 14, 16 and 18 with PAGEFLG 1, FEDFILE1 is the shared K00.CFX and FEDFILE2 the number's own
    ''' file. For example, 3 with flag 1 gives K00.CFX and K03.CFX, while 3 with flag 2 gives
    ''' K03.CFX and an empty FEDFILE2. Numbers 6–13 and 17 ignore the flag.
    ''' </summary>
    Private Sub OUTFILEGET(ByRef KeisanNo As Short, ByRef PAGEFLG As Short, ByRef FEDFILE1 As String, ByRef FEDFILE2 As String)
        GBLDebugTrace.ZZEnt("OUTFILEGET")

        ' Both outputs are cleared first, so a number with no Case here, such as 1 or 15, returns
        ' two empty names rather than values left over from the caller.
        FEDFILE1 = ""
        FEDFILE2 = ""

        Select Case KeisanNo
            Case 2
                If PAGEFLG = 1 Then
                    FEDFILE1 = "K00.CFX"
                    FEDFILE2 = "K02.CFX"
                Else
                    FEDFILE1 = "K02.CFX"
                End If

            Case 3
                If PAGEFLG = 1 Then
                    FEDFILE1 = "K00.CFX"
                    FEDFILE2 = "K03.CFX"
                Else
                    FEDFILE1 = "K03.CFX"
                End If
            Case 4
                If PAGEFLG = 1 Then
                    FEDFILE1 = "K00.CFX"
                    FEDFILE2 = "K04.CFX"
                Else
                    FEDFILE1 = "K04.CFX"
                End If
            Case 5
                If PAGEFLG = 1 Then
                    FEDFILE1 = "K00.CFX"
                    FEDFILE2 = "K05.CFX"
                Else
                    FEDFILE1 = "K05.CFX"
                End If
            ' Number 6 always uses K00.CFX alone, whatever PAGEFLG is.
            Case 6
                FEDFILE1 = "K00.CFX"
            Case 7
                FEDFILE1 = "K07.CFX"
            Case 8
                FEDFILE1 = "K08.CFX"
            Case 9
                FEDFILE1 = "K09.CFX"
            Case 10
                FEDFILE1 = "K10.CFX"
            Case 11
                FEDFILE1 = "K11.CFX"
            Case 12
                FEDFILE1 = "K12.CFX"
            Case 13
                FEDFILE1 = "K13.CFX"
            Case 14
                If PAGEFLG = 1 Then
                    FEDFILE1 = "K00.CFX"
                    FEDFILE2 = "K14.CFX"
                Else
                    FEDFILE1 = "K14.CFX"
                End If
            Case 16
                If PAGEFLG = 1 Then
                    FEDFILE1 = "K00.CFX"
                    FEDFILE2 = "K16.CFX"
                Else
                    FEDFILE1 = "K16.CFX"
                End If
            Case 17
                FEDFILE1 = "K17.CFX"
            Case 18
                If PAGEFLG = 1 Then
                    FEDFILE1 = "K00.CFX"
                    FEDFILE2 = "K18.CFX"
                Else
                    FEDFILE1 = "K18.CFX"
                End If
        End Select

        GBLDebugTrace.ZZExit("OUTFILEGET")
    End Sub
    ''' ************************************************************************************************
    ''' 機能      : 各室ごとの詳細計算書の明細印刷コントロールルーチン
    ''' 
    ''' 返り値    : 
    '''
    ''' 機能説明  : 
    '''             
    ''' 
    ''' 備考      : 
    ''' *************************************************************************************************
    Private Function PrnVentRoomControl(ByRef VKTINDEX() As Short, ByRef VKT() As VktRec, ByRef RMDINDEX() As RoomIndexRec, ByRef NUMRMD As Short, ByRef PRNFLG() As Short, ByRef SELCNT As Short) As Object
        ' W_RM1rec WORKレコード定義
        Dim W_RMDrec As RoomConditionRec

        ' Both arrays hold 131 records (0–130). FILVCL.REDVCL fills VCLD with VCLI as its count,
        ' and SETPRDAT6 rebuilds PRDAT from it only for number 6.
        Dim VCLD(130) As VclRec
        Dim PRDAT(130) As VclRec
        ' 外気処理 作業変数
        Dim W_VCL As Short
        Dim KEISANCNT As Short
        Dim PRDAT6CNT As Short

        ' LOOP変数定義
        Dim J, VCLI, FOR_INDEX As Short

        Dim EXKeisyoku As String
        Dim EXKeisyomei As String
        Dim SAKeisyoku As String
        Dim SAKeisyomei As String


        Dim J_2 As Short

        ' エラーステータス
        Dim ERR_STATUS As Short
        Dim PROGRESS_COUNT As Short

        GBLDebugTrace.ZZEnt("PrnVentRoomControl")

        W_RMDrec.Initialize()

        ' True means Prn_Initialize has not yet run for this job. The cancel path relies on this
        ' to skip page output when nothing was started.
        PVTSyokaiFlg = True

        ' KEISANCNT counts slots used on the current sheet, which holds two. Landscape numbers
        ' take one slot; portrait numbers and 6 take both.
        KEISANCNT = 0
        'データをセットする
        For FOR_INDEX = 1 To SELCNT

            ' PRNFLG is read 1-based up to SELCNT. Each entry is a position in RMDINDEX, whose
            ' RecNo gives the record to read from the room file.
            J = PRNFLG(FOR_INDEX)

            'キャンセル処理
            If ChkCancel() = True Then
                ' Cancellation is checked before each room; ChkCancel pumps messages so a click on
                ' Command1 can be seen. The report is ended with ISEC_ExceptionTerm, and status 9
                ' is returned so callers treat it as an error (greater than 4).
                ERR_STATUS = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
                'HEAD、FOOTER印刷
                If PVTSyokaiFlg = False Then
                    ERR_STATUS = GBLCoRep.ISEC_CoPrintOut(0)
                End If
                'レポートのグローバルエリアの開放
                ERR_STATUS = GBLCoRep.ISEC_ExceptionTerm(0)
                ERR_STATUS = 9
                GoTo PrnVentRoomControl_End
            End If

            W_RMDrec.ROOM.Kai = ""
            W_RMDrec.ROOM.Kigou = ""
            W_RMDrec.ROOM.Meisyou = ""

            'ＲＭ条件ファイルオープン
            PVTFileNo = FILOPEN.FileOpenMan((GBL_WorkingDirectory & ".ROM"), "RAND_R", typAcr.RoomConditionRecLength)
            'データ読込
            FileGet(PVTFileNo, W_RMDrec, RMDINDEX(J).RecNo)
            ' カレントをクローズする
            FileClose(PVTFileNo)

            ' ラベルに室記号、室名称をセット
            lblKeitou(0).Text = W_RMDrec.ROOM.Kigou
            ' The two labels show the symbol and name of the room being processed, which needs
            ' mInitCtrlArray to have filled lblKeitou.
            lblKeitou(1).Text = W_RMDrec.ROOM.Meisyou

            ' Progress before printing uses FOR_INDEX-1, so the first room shows 0. With SELCNT 4,
            ' the third room shows Int(2/4*100)=50 here and 75 after it prints. The clamp keeps
            ' the bar within its maximum.
            PROGRESS_COUNT = (Int((FOR_INDEX - 1) / SELCNT * 100))
            'プログレスバーカウント表示
            If PROGRESS_COUNT > 100 Then PROGRESS_COUNT = 100
            ProgressBar1.Value = PROGRESS_COUNT

            Me.Refresh()

            ' 室条件で設定された主表の先表条件及び室内条件を取得する
            '手動の場合はコードと名称を半角空白に
            If W_RMDrec.VRM.EXKeitouID > 0 Then
                ' A positive ID is turned into a VKT position through VKTINDEX. Zero or less means
                ' no linked system, so blanks of 10 and 20 characters fill the code and name
                ' fields.
                EXKeisyoku = VKT(VKTINDEX(W_RMDrec.VRM.EXKeitouID)).Kigou
                EXKeisyomei = VKT(VKTINDEX(W_RMDrec.VRM.EXKeitouID)).Meisyou
            Else
                EXKeisyoku = Space(10)
                EXKeisyomei = Space(20)
            End If
            If W_RMDrec.VRM.SAKeitouID > 0 Then
                SAKeisyoku = VKT(VKTINDEX(W_RMDrec.VRM.SAKeitouID)).Kigou
                SAKeisyomei = VKT(VKTINDEX(W_RMDrec.VRM.SAKeitouID)).Meisyou
            Else
                SAKeisyoku = Space(10)
                SAKeisyomei = Space(20)
            End If

            ' 機器IDで 外気処理機を読み込む
            FILVCL.REDVCL(W_RMDrec.VRM.KeisanID, VCLD, VCLI)
            '計算式No判定
            Select Case W_RMDrec.VRM.KeisanNo
                ' Chooses the slot count from the calculation number. A number with no Case keeps
                ' PRDAT6CNT from the previous room, or 0 for the first room.
                Case 2, 3, 4, 5, 14, 18  'A4横
                    PRDAT6CNT = 1
                Case 7, 8, 9, 10, 11, 12, 13, 16, 17  'A4縦
                    PRDAT6CNT = 2
                ' Number 6 converts the equipment records into PRDAT and W_VCL before slot
                ' counting, for K06.VNTPRN6 to use below.
                Case 6
                    ' データをパラメータに設定する
                    SETPRDAT6(VCLD, VCLI, PRDAT, W_VCL)
                    PRDAT6CNT = 2
            End Select

            ' For example, rooms numbered 2, 2 and 7 give KEISANCNT 1 and then 2, which fill one
            ' sheet. The third room gives 4, which exceeds 2, so the sheet is output and the count
            ' restarts at 2.
            KEISANCNT += PRDAT6CNT
            ' When the room does not fit, the header, footer and page number are printed and the
            ' page is output before the new room's form is set.
            If KEISANCNT > 2 Then

                'HEAD、FOOTER印刷
                gPrintHeadFootPageNo(0, 0)
                ERR_STATUS = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
                ERR_STATUS = GBLCoRep.ISEC_CoPrintOut(0)
                KEISANCNT = PRDAT6CNT
            End If
            '初期化処理
            If PVTSyokaiFlg = True Then
                ' Only the first room starts the print job. Its number and slot count choose the
                ' starting layout, and a status above 4 ends the loop.
                ERR_STATUS = Prn_Initialize(W_RMDrec.VRM.KeisanNo, KEISANCNT)
                PVTSyokaiFlg = False

                If ERR_STATUS > 4 Then
                    GoTo PrnVentRoomControl_End
                End If
            Else
                ' Later rooms switch layout only when the number is not 6, so a number 6 room
                ' prints onto whichever form is already active.
                If W_RMDrec.VRM.KeisanNo <> 6 Then
                    'フォーム変更
                    ERR_STATUS = Prn_ChangeForm(W_RMDrec.VRM.KeisanNo, KEISANCNT)
                    PVTSyokaiFlg = False
                    If ERR_STATUS > 4 Then
                        GoTo PrnVentRoomControl_End
                    End If
                End If
            End If

            ' A copy of the loop counter is passed, so the loop counter is unaffected whatever the
            ' routine does with its argument.
            J_2 = FOR_INDEX
            ' 出力モード判定
            Select Case W_RMDrec.VRM.KeisanNo
                ' Dispatches by calculation number. The sheet-sharing numbers (2–5, 14, 16, 18)
                ' also receive KEISANCNT, and the equipment-based numbers receive VCLD or VCLD(1).
                ' Any number without a Case prints nothing for that room.
                Case 2
                    ERR_STATUS = K02.VNTPRN2(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, J_2, SELCNT, KEISANCNT)
                Case 3
                    ERR_STATUS = K03.VNTPRN3(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, VCLD(1), J_2, SELCNT, KEISANCNT)
                Case 4
                    ERR_STATUS = K04.VNTPRN4(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, VCLD(1), J_2, SELCNT, KEISANCNT)
                Case 5
                    ERR_STATUS = K05.VNTPRN5(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, VCLD(1), J_2, SELCNT, KEISANCNT)
                Case 6
                    ERR_STATUS = K06.VNTPRN6(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, PRDAT, W_VCL, J_2, SELCNT, PVTSyokaiFlg, W_RMDrec.VRM.KeisanNo)
                Case 7
                    ERR_STATUS = K07.VNTPRN7(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, VCLD, VCLI, J_2, SELCNT)
                Case 8
                    ERR_STATUS = K08.VNTPRN8(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, VCLD, VCLI, J_2, SELCNT)
                Case 9
                    ERR_STATUS = K09.VNTPRN9(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, VCLD, VCLI, J_2, SELCNT)
                Case 10
                    ERR_STATUS = K10.VNTPRN10(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, VCLD, VCLI, J_2, SELCNT)
                Case 11
                    ERR_STATUS = K11.VNTPRN11(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, VCLD, VCLI, J_2, SELCNT)
                Case 12
                    ERR_STATUS = K12.VNTPRN12(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, VCLD, VCLI, J_2, SELCNT)
                Case 13
                    ERR_STATUS = K13.VNTPRN13(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, VCLD, VCLI, J_2, SELCNT)
                Case 14
                    ERR_STATUS = K14.VNTPRN14(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, J_2, SELCNT, KEISANCNT)
                Case 16
                    ERR_STATUS = K16.VNTPRN16(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, VCLD, J_2, SELCNT, KEISANCNT)
                Case 17
                    ERR_STATUS = K17.VNTPRN17(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, VCLD, VCLI, J_2, SELCNT)
                Case 18
                    ERR_STATUS = K18.VNTPRN18(EXKeisyoku, EXKeisyomei, SAKeisyoku, SAKeisyomei, W_RMDrec, VCLD(1), J_2, SELCNT, KEISANCNT)
            End Select

            ' Progress after the room uses FOR_INDEX itself, so the last room reaches 100.
            PROGRESS_COUNT = (Int(FOR_INDEX / SELCNT * 100))
            'プログレスバーカウント表示
            If PROGRESS_COUNT > 100 Then PROGRESS_COUNT = 100
            ProgressBar1.Value = PROGRESS_COUNT

            Me.Refresh()
        Next FOR_INDEX

        'HEAD、FOOTER印刷
        gPrintHeadFootPageNo(0, 0)
        ERR_STATUS = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
        ERR_STATUS = GBLCoRep.ISEC_CoPrintOut(0)

' Reached from the loop exits as well as normal completion. The function returns whichever status
' was assigned last.
PrnVentRoomControl_End:


        PrnVentRoomControl = ERR_STATUS
        'トレース情報
        GBLDebugTrace.ZZExit("PrnVentRoomControl" & ERR_STATUS)
        Exit Function
    End Function
    ' *************************************************************************************************
    '	機能：各室ごとの詳細計算書（室別主表）リストメイン制御処理
    '
    '	戻り値：Short 0      正常
    '               それ以外　異常
    '	備考：
    ' *************************************************************************************************
    Private Function ExecPrint() As Short
        Dim ERR_STATUS As Short

        ' Receives up to 1201 entries of selected room positions, with SELCNT set to how many are
        ' used.
        Dim RoomIndex(1200) As Short
        Dim SELCNT As Short

        GBLDebugTrace.ZZEnt("ExecPrint")

        '配列の数をセットする　注意 数が間違っているとERRになるので
        ERR_STATUS = 0
        '印刷対象の室を取得する
        Call frmKSelPrnRoom.GetPrnSel(RoomIndex, SELCNT)

        ' Passes the shared room and system arrays with the selection. A return of 9 means
        ' cancelled or a setup failure.
        ERR_STATUS = PrnVentRoomControl(gblACVind.GBL_VKTINDEX, gblACVind.GBL_VKT, gblACVind.GBL_RMDINDEX, gblACVind.GBL_NUMRMD, RoomIndex, SELCNT)

        ' The report is ended normally only on status 0; on cancel, PrnVentRoomControl has already
        ' called ISEC_ExceptionTerm.
        If ERR_STATUS  = 0 Then
            ERR_STATUS  = GBLCoRep.ISEC_COTerm(0)
        End If
ExecPrint_End:
        ExecPrint = ERR_STATUS 

        'トレース情報
        GBLDebugTrace.ZZExit("ExecPrint " & ERR_STATUS)

        Exit Function
    End Function
    ''' ************************************************************************************************
    ''' 機能      : Preview時にフォームを変更する
    ''' 
    ''' 返り値    : 
    '''
    ''' 機能説明  : 
    '''             
    ''' 
    ''' 備考      : 
    ''' *************************************************************************************************
    Private Function Prn_ChangeForm(ByRef KeisanNo As Short, ByRef PAGEFLG As Short) As Object

        Dim Format_name As String

        Dim FEDFILE1 As String
        Dim FEDFILE2 As String
        Dim ERR_STATUS As Short

        Dim fmt_flg As String
        Dim printTop As Short

        GBLDebugTrace.ZZEnt("Prn_ChangeForm")

        '初期化
        ERR_STATUS = 0

        ' Gets the layout names for this number and slot before deciding between layer switching
        ' and a full form change.
        Call OUTFILEGET(KeisanNo, PAGEFLG, FEDFILE1, FEDFILE2)

        Select Case KeisanNo
            ' For sheet-sharing numbers in the first slot (PAGEFLG 1), the shared KXX form is
            ' loaded with the top margin from PVTtop. All per-number layers are hidden through
            ' ResetMultiForm, and only FEDFILE2 is shown at the origin. PVTtop must already have
            ' been set by Prn_Initialize.
            Case 2, 3, 4, 5, 14, 18
                If PAGEFLG = 1 Then
                    printTop = PVTtop
                    'モード設定：用紙設定の変更、上マージンの設定
                    ERR_STATUS = GBLCoRep.ISEC_COSetLong(9, printTop, 0)
                    Format_name = GBL_SYSD & "KXX.CFX"

                    ERR_STATUS = GBLCoRep.ISEC_COChangeForm(Format_name, 0)
                    fmt_flg = ""
                    ERR_STATUS = GBLCoRep.ISEC_COPrintForm(fmt_flg, 0)
                    '複数帳票の初期化　ここで出力された帳票は一旦無効になる。
                    ERR_STATUS = Me.ResetMultiForm()
                    '変更帳票の表示
                    ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible(FEDFILE2, True)
                    ERR_STATUS = GBLCoRep.ISEC_CoLayerShiftPos(FEDFILE2, 0, 0)
                Else
                    '不要なページを消す
                    ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible(FEDFILE1 & "-1", True)
                    ' In the second slot, the number's "-1" layer is shown and shifted down by
                    ' this offset instead. For example, number 4 with PAGEFLG 2 gives FEDFILE1
                    ' K04.CFX and layer K04.CFX-1.
                    printTop = 13300
                    ERR_STATUS = GBLCoRep.ISEC_CoLayerShiftPos(FEDFILE1 & "-1", 0, printTop)
                End If
            ' Other numbers replace the whole form with the layout from OUTFILEGET, again with the
            ' PVTtop margin.
            Case Else
                'モード設定：用紙設定の変更、上マージンの設定
                printTop = PVTtop
                ERR_STATUS = GBLCoRep.ISEC_COSetLong(9, printTop, 0)
                Format_name = GBL_SYSD & FEDFILE1

                ERR_STATUS = GBLCoRep.ISEC_COChangeForm(Format_name, 0)
                fmt_flg = ""
                ERR_STATUS = GBLCoRep.ISEC_COPrintForm(fmt_flg, 0)
        End Select

        ' Only the status of the last report call is returned.
        Prn_ChangeForm = ERR_STATUS
        'トレース情報
        GBLDebugTrace.ZZExit("Prn_ChangeForm")

    End Function
    ''' ************************************************************************************************
    ''' 機能      : 各室ごとの詳細計算書の印刷初期化関数
    ''' 
    ''' 返り値    : 
    '''
    ''' 機能説明  : 
    '''		印刷設定を行う
    ''' 備考      : 
    ''' *************************************************************************************************
    Private Function Prn_Initialize(ByRef KeisanNo As Short, ByRef PAGEFLG As Short) As Object

        Dim PRINT_FMT_H As String
        Dim ERR_STATUS As Short

        Dim prnLeft As Integer
        Dim prnTop As Integer
        Dim prnRight As Integer
        Dim prnBottom As Integer
        Dim LeftPos As Integer
        Dim TopPos As Integer
        Dim COPIES As Integer
        Dim PRINTDIRECT As Integer
        Dim DUPLEX As Integer
        Dim ORIENTATION As Integer
        Dim CAPTION As String
        Dim FEDFILE1 As String
        Dim FEDFILE2 As String
        Dim Format_name As String
        Dim TopMgn As Short
        Dim LeftMgn As Short

        GBLDebugTrace.ZZEnt("Prn_Initialize")

        ERR_STATUS = 0

        ' Margins from the application are scaled by 100 into report units; a top margin of 5
        ' gives PVTtop 500. Prn_ChangeForm later reuses PVTtop.
        Call GBL_Appli.GetPrintMargin(TopMgn, LeftMgn)

        prnLeft = 0
        prnTop = 0
        prnBottom = 100
        ' The right bound passed to ISEC_COINITNAME is whatever glGetPrintStatus returns for the
        ' current output mode.
        prnRight = PrintSub.glGetPrintStatus(PVTPrintStatus)

        'マージンの補正
        PVTleft = LeftMgn * 100         '左余白の補正
        PVTtop = TopMgn * 100     '上余白の補正

        LeftPos = PVTleft
        TopPos = PVTtop

        DUPLEX = 0
        COPIES = 0
        PRINTDIRECT = 0
        ORIENTATION = 0
        '出力項目
        Call OUTFILEGET(KeisanNo, PAGEFLG, FEDFILE1, FEDFILE2)

        ' The first layout from OUTFILEGET is the format the print job opens with.
        PRINT_FMT_H = GBL_SYSD & FEDFILE1
        ' giSetObjFileName fills CAPTION and PVTTempFile, which gDispPreviewOrPDF uses later. A
        ' return of 999 skips all printer setup and gives status 9.
        If giSetObjFileName(Me, PVTPrintStatus, "ACE 各室ごとの詳細計算書", CAPTION, PVTTempFile) = 999 Then
            ERR_STATUS = 9
        Else
            ERR_STATUS = GBLCoRep.ISEC_CoSetPrinterDriver(1, WorkBuffer(0))
            ERR_STATUS = GBLCoRep.ISEC_COINITNAME(prnLeft, prnTop, prnRight, prnBottom, LeftPos, TopPos, COPIES, PRINTDIRECT, DUPLEX, 0, PRINT_FMT_H, CAPTION, 0, "ACE 各室ごとの詳細計算書")
            'フォームの設定
            Format_name = ""
            ERR_STATUS = GBLCoRep.ISEC_COPrintForm(Format_name, 0)

            ' A sheet-sharing number starting the job switches at once to the KXX form, hides
            ' every layer, and shows the FEDFILE2 layer. Its first room always has slot count 1,
            ' so FEDFILE2 is set. Other numbers keep the format opened above.
            Select Case KeisanNo
                Case 2, 3, 4, 5, 14, 18
                    PRINT_FMT_H = GBL_SYSD & "KXX.CFX"

                    ERR_STATUS = GBLCoRep.ISEC_COChangeForm(PRINT_FMT_H, 0)
                    '初回起動はＫXX(各室ごと詳細）を使用
                    Format_name = ""
                    ERR_STATUS = GBLCoRep.ISEC_COPrintForm(Format_name, 0)

                    '複数帳票の初期化　ここで出力された帳票は一旦無効になる。
                    ERR_STATUS = Me.ResetMultiForm()
                    '変更帳票の表示
                    ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible(FEDFILE2, True)
                    ERR_STATUS = GBLCoRep.ISEC_CoLayerShiftPos(FEDFILE2, 0, 0)
            End Select
            '印刷域を指定する
            ERR_STATUS = GBLCoRep.ISEC_COSetLong(2, 60, 0)
            'ページのレイアウト
            ERR_STATUS = GBLCoRep.ISEC_COSetLong(4, 1, 0)
            'ステータス設定
            ERR_STATUS = GBLCoRep.ISEC_COSetLong(10, &H80000012, 0)
            ERR_STATUS = GBLCoRep.ISEC_COSetLong(11, &H80000005, 0)
            'デバック用 プレビュー用
            ERR_STATUS = GBLCoRep.ISEC_COSetLong(5, 1, 0)
            ERR_STATUS = GBLCoRep.ISEC_CoSetString(6, "x", 0)
        End If

        ' Only the last status is returned, so earlier setup results are overwritten.
        Prn_Initialize = ERR_STATUS 

        GBLDebugTrace.ZZExit("Prn_Initialize")

    End Function
    ''' <summary>
    ''' ChkCancel:キャンセル処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ChkCancel() As Boolean

        GBLDebugTrace.ZZEnt("ChkCancel")
        '印刷中にキャンセル
        System.Windows.Forms.Application.DoEvents()
        ChkCancel = PVTCancelFlag 

        GBLDebugTrace.ZZExit("ChkCancel")
    End Function
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        Dim ret As Object

        GBLDebugTrace.ZZStart("frmKprnSyousai:Command1_Click")
        'プレビュー・印刷処理中断　※　ファイルへ出力と区別している
        If PVTPrintStatus = 1 Then
            ' The prompt wording follows the output mode: 1 for preview, 2 for PDF, and any other
            ' value for printing.
            ret = MsgBox(" プレビューを中断してもよいですか", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, Me.Text)
        ElseIf PVTPrintStatus = 2 Then
            ret = MsgBox(" PDF出力を中断してもよいですか", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, Me.Text)
        Else
            ret = MsgBox(" 印刷を中断してもよいですか", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, Me.Text)
        End If

        ' Only OK sets the flag, and nothing but FormLoad clears it. The loop sees it before its
        ' next room, not in the middle of one.
        If ret = MsgBoxResult.Ok Then
            PVTCancelFlag = True
        End If


    End Sub
    Public Sub FormActivated()
        On Error GoTo ERR_TRAP

        GBLDebugTrace.ZZStart("frmKprnSyousai:Form_Activate")

        Dim FunctionReturnValue As Short
        Dim msg As String

        '初回のアクティブ処理
        If PVTFrmActvateFlag = 0 Then
            PVTFrmActvateFlag = 1

            ' プリンタスタンバイチェック
            FunctionReturnValue = GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
            If FunctionReturnValue Then
                Me.Close()
                Exit Sub
            End If

            Me.Label1.Text = "印刷中です"
            If PVTPrintStatus = 1 Then
                ' システムの印刷処理
                Me.Label1.Text = "プレビュー準備中です"
            ElseIf PVTPrintStatus = 2 Then
                Me.Label1.Text = "PDF出力中です"
            End If
            Me.ProgressBar1.Value = 0
            Me.Refresh()

            '詳細計算書印刷処理
            FunctionReturnValue = ExecPrint()

            ' Above 4 is treated as failure: the error is reported, the report is ended, and all
            ' open files are closed. Status 1 falls through to preview handling like 0, while
            ' other nonzero values close without preview.
            If FunctionReturnValue > 4 Then
                msg = "印刷中にエラーが生じました" & Chr(13)
                msg = msg & Err.Description & "(" & Err.Number & ")" & Chr(13)
                MsgBox(msg & Chr(13) & "印刷を中止します", MsgBoxStyle.Critical, Nothing)
                FunctionReturnValue = GBLCoRep.ISEC_ExceptionTerm(0)
                ' With no arguments, FileClose closes every file opened with FileOpen, including
                ' any room file left open.
                FileClose()
                Me.Close()
                Exit Sub
            ElseIf FunctionReturnValue = cCFO_FileOutput Then
            ElseIf FunctionReturnValue Then
                FileClose()
                Me.Close()
                Exit Sub
            End If

            Me.Close()

        End If

        '印刷プレビュー処理
        gDispPreviewOrPDF(FunctionReturnValue, PVTPrintStatus, PVTTempFile, Me.PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 各室ごとの詳細計算書", Me.Text)
        GBLDebugTrace.ZZExit("frmKprnSyousai:Form_Activate")

        Exit Sub
ERR_TRAP:
        ' Any runtime error in this method ends the report, closes all files and closes the form,
        ' the same as a failed status.
        msg = "印刷中にエラーが生じました" & Chr(13)
        msg = msg & Err.Description & "(" & Err.Number & ")" & Chr(13)
        MsgBox(msg & Chr(13) & "印刷を中止します", MsgBoxStyle.Critical, Nothing)
        FunctionReturnValue = GBLCoRep.ISEC_ExceptionTerm(0)
        FileClose()
        Me.Close()

        GBLDebugTrace.ZZExit("frmKprnSyousai:Form_Activate")

    End Sub
    Public Sub FormLoad()
        GBLDebugTrace.ZZStart("frmKprnSyousai:Form_Load")

        'ラベルコントロール配列の初期化
        mInitCtrlArray()
        'FormActivated 処理実行中フラグ制御変数
        PVTFrmActvateFlag = 0
        'キャンセルフラグＯＦＦ
        PVTCancelFlag = False
        ' Resets the per-run flags and the preview reference. The caller must run this before
        ' activation so the label array is filled.
        Me.PVT_FrmPreview = Nothing

    End Sub
    ''' <summary>
    ''' 印刷方法を渡すファンクション
    ''' </summary>
    ''' <param name="intPrint">Integer:1:プレビュー
    '''                        2:PDF出力
    '''                        それ以外:印刷</param>
    ''' <remarks></remarks>
    Public Sub SetPrintStatus(ByRef intPrint As Short)

        GBLDebugTrace.ZZEnt("SetPrintStatus")

        ' Must be set before the form activates, because the readiness check, the status text, the
        ' cancel prompt and Prn_Initialize all read it.
        PVTPrintStatus = intPrint

        GBLDebugTrace.ZZExit("SetPrintStatus")

    End Sub
    ''' ************************************************************************************************
    ''' 機能      : 帳票の登録を解除する。
    ''' 
    ''' 返り値    : 
    '''
    ''' 機能説明  : 
    '''             
    ''' 
    ''' 備考      : 
    ''' *************************************************************************************************
    Private Function ResetMultiForm() As Object
        Dim ERR_STATUS As Short

        GBLDebugTrace.ZZEnt("ResetMultiForm")

        ERR_STATUS = 0

        'フォームレイヤーのビジブルプロパティに　FALSEを設定しレイヤーを解除する
        ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible("K02.CFX", False)

        If ERR_STATUS Then
            GoTo ResetMultiForm_Exit
        End If

        ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible("K03.CFX", False)

        If ERR_STATUS Then
            GoTo ResetMultiForm_Exit
        End If

        ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible("K04.CFX", False)

        If ERR_STATUS Then
            GoTo ResetMultiForm_Exit
        End If

        ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible("K05.CFX", False)

        If ERR_STATUS Then
            GoTo ResetMultiForm_Exit
        End If

        ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible("K14.CFX", False)

        If ERR_STATUS Then
            GoTo ResetMultiForm_Exit
        End If

        ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible("K16.CFX", False)

        If ERR_STATUS Then
            GoTo ResetMultiForm_Exit
        End If
        ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible("K18.CFX", False)

        If ERR_STATUS Then
            GoTo ResetMultiForm_Exit
        End If
        '変更領域のレイヤーも解除する
        ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible("K02.CFX-1", False)

        If ERR_STATUS Then
            GoTo ResetMultiForm_Exit
        End If

        ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible("K03.CFX-1", False)

        If ERR_STATUS Then
            GoTo ResetMultiForm_Exit
        End If

        ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible("K04.CFX-1", False)

        If ERR_STATUS Then
            GoTo ResetMultiForm_Exit
        End If

        ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible("K05.CFX-1", False)

        If ERR_STATUS Then
            GoTo ResetMultiForm_Exit
        End If

        ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible("K14.CFX-1", False)

        If ERR_STATUS Then
            GoTo ResetMultiForm_Exit
        End If

        ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible("K16.CFX-1", False)

        If ERR_STATUS Then
            GoTo ResetMultiForm_Exit
        End If
        ERR_STATUS = GBLCoRep.ISEC_CoLayerVisible("K18.CFX-1", False)

        If ERR_STATUS Then
            GoTo ResetMultiForm_Exit
        End If

ResetMultiForm_Exit:
        ResetMultiForm = ERR_STATUS

        GBLDebugTrace.ZZExit("ResetMultiForm")
    End Function

    ''' <summary>
    ''' Lets the caller read or clear the once-only guard. Clearing it allows the next Activated
    ''' event to call FormActivated again.
    ''' </summary>
    Public Property gblsExecActivated() As Boolean
        'フォームがアクティブ化処理を実行済みかどうかを取得します。
        Get
            gblsExecActivated = PVT_IsExecActivated
        End Get
        Set(ByVal Value As Boolean)
            '設定はフォームのアクティブ化中にチェックされる
            PVT_IsExecActivated = Value
        End Set
    End Property

    Private Sub frmKPrnSyousai_Activated(ByVal EventSender As Object, ByVal EventArgs As EventArgs) Handles MyBase.Activated
        ' Activated fires on every activation, so the guard limits the print run to the first one.
        If PVT_IsExecActivated = False Then
            PVT_IsExecActivated = True
            FormActivated()
        End If
    End Sub
    ''' ************************************************************************************************
    ''' 機能      : 印刷ラベルコントロールの格納配列を初期化する
    '''             
    ''' 返り値    : 
    ''' 
    ''' 機能説明 : 
    ''' 
    ''' 備考 : 
    ''' *************************************************************************************************
    Private Sub mInitCtrlArray()

        GBLDebugTrace.ZZEnt("mInitCtrlArray")
        ' Places the two labels into lblKeitou so PrnVentRoomControl can write the room symbol and
        ' name by index.
        lblKeitou(0) = _lblKeitou_0
        lblKeitou(1) = _lblKeitou_1

        GBLDebugTrace.ZZExit("mInitCtrlArray")

    End Sub
End Class
