' Prints one report page per air-conditioning system read from the SDU data, using the GBLCoRep
' report object for printer setup, field filling and page output, and shows progress and a cancel
' option while it runs. The form's first Activated event runs FormActivated, which checks the
' printer, calls Prn_Initialize to bind the layout and output file, and then calls ExecPrint.
' ExecPrint loads the system list into PVTKEITO and calls PrnM18ACUN for each system.
' PVTPrintStatus, set by SetPrintStatus, selects preview (1), PDF (2) or printing (other values)
' and is read at every stage. The cancel button only sets PVTCancelFlag, and ExecPrint checks it
' through ChkCancel between systems.
Option Explicit On 
Option Strict Off

Imports Hos.CnView
Imports Hos.CnView.ReportView.Func

''' <summary>
''' FormLoad and SetPrintStatus have to be called before the form is activated, because activation
''' starts the job at once and uses the control array and print mode that they prepare.
''' </summary>
Friend Class frmMPrn14
	Inherits System.Windows.Forms.Form
	
	'印刷終了・中断を示すフラグ
	Private PVTCancelFlag As Boolean
	
	'プリンタ選択フラグ
	Private PVTFrmActvateFlag As Short
	
	'建物情報
	Private PVTKEITO(150) As typAck.KeitouInformRec
	
	'プレビューかどうかのフラグ
	Private PVTPrintStatus As Short
	
	'テンポラリーファイルPATH
	Private PVTTempFile As String
	
	'フラグ
	Private PVT_IsExecActivated As Boolean
	''' <summary>
	''' Holds the preview form that is passed to gDispPreviewOrPDF when the job ends; FormLoad
	''' resets it to Nothing, and goGetFormPreview hands it to callers.
	''' </summary>
	Private PVT_FrmPreview As Object 'プレビューフォーム格納変数

	'=========================================================================================
	'  機能：　プレビュー指定を取得する
	'  引数：　なし
	'  戻値：　PVT_FrmPreview
	'  備考：　外部関数
	'=========================================================================================
	Public Function goGetFormPreview() As Object
		goGetFormPreview = PVT_FrmPreview
	End Function
	
	'=========================================================================================
	'  機能：　印刷の初期設定を行う
	'  引数：　なし
	'  戻値：　リターンコード
	'             9:中止
	'  備考：　
	'=========================================================================================
	Private Function Prn_Initialize() As Short
        Dim iMarginX As Short 'マージン(横)
        Dim iMarginY As Short 'マージン(縦)
        Dim iRtc As Short 'リターンコード
        Dim top_, left_ As Integer
        Dim x_, y_ As Integer
        Dim w_, h_ As Integer
        Dim makesize As Integer
        Dim STGY, STGX, FIZY As Integer
        Dim PRWin As String
        Dim CFXFileName As String

        GBLDebugTrace.ZZEnt("Prn_Initialize")

        iRtc = 0

        ' GetPrintMargin fills both margins by reference; they are multiplied by 100 below before
        ' going to ISEC_COINITNAME, so a margin of 5 is passed as 500.
        GBL_Appli.GetPrintMargin(iMarginX, iMarginY)

        STGY = 0
        STGX = 0
        FIZY = 100 'Padding mmでの位置

        makesize = glGetPrintStatus(PVTPrintStatus)

        y_ = iMarginY * 100
        x_ = iMarginX * 100
        top_ = 0
        left_ = 0
        w_ = 0
        h_ = 0
        PRWin = GBL_SYSD & "NM24.CFX"
        GBLPrintingFormName = "NM24.CFX"
        ' A result of 999 becomes return code 9, the stop code in the header; FormActivated treats
        ' it as above 4 and closes the form without calling ExecPrint.
        If giSetObjFileName(Me, PVTPrintStatus, "ACE デシカント空調システム 機器ごと", CFXFileName, PVTTempFile) = 999 Then
            iRtc = 9
        Else
            ' Each call below overwrites iRc, so the function returns only the result of the final
            ' ISEC_CoSetString call.
            iRtc = GBLCoRep.ISEC_CoSetPrinterDriver(1, WorkBuffer(0)) 'プリンタドライバー選択

            ' Starts the report with the layout file under GBL_SYSD, the object file name from
            ' giSetObjFileName and the scaled margins; top, left, width and height are all passed
            ' as zero.
            iRtc = GBLCoRep.ISEC_COINITNAME(STGY, STGX, makesize, FIZY, y_, x_, top_, left_, w_, h_, PRWin, CFXFileName, 0, "ACE デシカント空調システム 機器ごと")
            iRtc = GBLCoRep.ISEC_COSetLong(2, 60)
            iRtc = GBLCoRep.ISEC_COSetLong(4, 1)
            iRtc = GBLCoRep.ISEC_COSetLong(10, &H80000012)
            iRtc = GBLCoRep.ISEC_COSetLong(11, &H80000005)
            iRtc = GBLCoRep.ISEC_COSetLong(5, 1)
            iRtc = GBLCoRep.ISEC_CoSetString(6, "x")
        End If

        Prn_Initialize = iRtc

        GBLDebugTrace.ZZExit("Prn_Initialize")
    End Function

    '=========================================================================================
    ' 機能: 印刷を行う
    '
    '
    ' 返り: なし
    '
    ' 機能説明: FM26の処理を参考に処理を行う
    '
    '
    ' 備考: なし
    '=========================================================================================
    Private Function ExecPrint() As Short
        Dim iRc As Short
        Dim ILP As Short
        Dim KCNT As Short
        Dim SDUDATA As TypAcsdu.SDUInformRec
        Dim iRcDT As Short
        Dim rate As Short 'プログレスバー用

        GBLDebugTrace.ZZEnt("ExecPrint")
        iRc = 0

        '初期処理===============================================================================================
        'SDUﾌｧｲﾙ読み込み
        iRc = SDUPrnSub.ReadSDUKei(KCNT, PVTKEITO)
        ' ReadSDUKei fills KCNT and PVTKEITO, and the loop reads entries from index 1. A nonzero
        ' result skips the loop and goes to the normal ending, where iRc is replaced by the result
        ' of ISEC_COTerm.
        If iRc <> 0 Then
            GoTo TermSub
        End If

        ExecPrint = 1 'プレビュー時、ファイル読み込み時にｷｬﾝｾﾙ処理後、

        '主処理 全ての建物を設定順に印刷===============================================================================
        For ILP = 1 To KCNT
            '構造体への退避
            iRcDT = SDUPrnSub.ReadSDUDT(ILP, SDUDATA, PVTKEITO)
            ' A system with no SDU record (5) is skipped; a failed read (negative) ends the job.
            If iRcDT > 0 Then Continue For
            If iRcDT <> 0 Then
                iRc = iRcDT
                GoTo EndSub
            End If
            ' Shows the system symbol and name in labels 0 and 2, which mInitCtrlArray set up;
            ' Refresh repaints them because the loop holds the UI thread.
            lblKeitou(0).Text = PVTKEITO(ILP).Kigou
            lblKeitou(2).Text = PVTKEITO(ILP).Meisyou
            Me.Refresh()
            ' キャンセルされているかチェック
            If ChkCancel() Then
                ' On cancel, the edition field is printed and ISEC_CoPrintOut is called before
                ' ISEC_ExceptionTerm aborts the report, and 9 marks the job as stopped.
                iRc = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）") 'R3.7.23 印刷追加(v6.2.5)
                iRc = GBLCoRep.ISEC_CoPrintOut()
                iRc = GBLCoRep.ISEC_ExceptionTerm()
                iRc = 9
                GoTo EndSub
            End If
            ' PrnM18ACUN fills and outputs one page for this system and reports through its last
            ' argument. A 9 is turned into 0 here but still leaves through the exception path, and
            ' any other nonzero code leaves unchanged.
            Call PrnM18ACUN(ILP, KCNT, SDUDATA, iRc)
            If iRc = 9 Then
                iRc = 0
                GoTo EndSub
            ElseIf iRc <> 0 Then
                GoTo EndSub
            End If
            '進捗ﾊﾞｰ地の設定=========================================================================================
            rate = Int((ILP / KCNT) * 100)
            ' The division is floating point before Int truncates it. With 3 systems the first
            ' step gives Int(33.33) = 33 and the last gives 100; the clamp keeps the bar value at
            ' 100 or below.
            If rate > 100 Then
                rate = 100
            End If
            ProgressBar1.Value = rate
            Me.Refresh()
            ' キャンセルされているかチェック
            If ChkCancel() Then
                iRc = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）") 'R3.7.23 印刷追加(v6.2.5)
                iRc = GBLCoRep.ISEC_CoPrintOut()
                iRc = GBLCoRep.ISEC_ExceptionTerm()
                iRc = 9
                GoTo EndSub
            End If
        Next

' Reached when the loop finishes or when ReadSDUKei fails. ISEC_COTerm completes the report and
' its result becomes the return value, and FileClose with no arguments closes every file opened
' with FileOpen.
TermSub:
        '終了処理===============================================================================================================
        iRc = GBLCoRep.ISEC_COTerm()
        FileClose()
        ExecPrint = iRc
        GBLDebugTrace.ZZExit("ExecPrint " & iRc)
        Exit Function

' Reached on a read failure, a cancel or a page error. The report is aborted with
' ISEC_ExceptionTerm, whose result is not kept, so iRc still holds the code that stopped the job.
EndSub:
        '異常発生時に実行されるサブルーチン
        GBLCoRep.ISEC_ExceptionTerm()
        FileClose()
        ExecPrint = iRc
        GBLDebugTrace.ZZExit("ExecPrint " & iRc)
    End Function

    '=========================================================================================
	' 機能: 中止チェック時にイベントの発生を検知します。
	'
	' 返り: なし
	'
	' 機能説明: 中止ボタンが押された事を検知します。
	'           中止ボタンが押された場合は PVTCancelFlag を true にセットし、
	'           印刷処理に通知します。
	'
	' 備考: なし
	'=========================================================================================
	Private Function ChkCancel() As Boolean
		GBLDebugTrace.ZZEnt("frmMpr5:ChkCancel")
		
		' DoEvents lets a pending Command1 click run, so PVTCancelFlag can become True while
		' ExecPrint holds the UI thread.
		System.Windows.Forms.Application.DoEvents()
		ChkCancel = PVTCancelFlag
		
		GBLDebugTrace.ZZExit("frmMpr5:ChkCancel")
	End Function
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim ret As Short
		GBLDebugTrace.ZZStart("frmMpr5:Command1_Click")
		
		' The confirmation text follows the print mode. The flag is set only on OK, and the job
		' stops at the next ChkCancel, not at once.
		If PVTPrintStatus = 1 Then
			ret = MsgBox(" プレビューを中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
		ElseIf PVTPrintStatus = 2 Then 
			ret = MsgBox(" PDF出力を中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
		Else
			ret = MsgBox(" 印刷を中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
		End If
		
		If ret = System.Windows.Forms.DialogResult.OK Then
			PVTCancelFlag = True
		End If
	End Sub
	
	'=========================================================================================
    ' 機能: アクティベイトイベント。
    '
    ' 返り: なし
    '
    ' 機能説明: データの集計を行い、その結果より印刷処理を行います。
    '
    ' 備考: なし
    '=========================================================================================
    Public Sub FormActivated()
        Dim iRc As Short
        Dim wmsg As String
        On Error GoTo Form_Activate_exit
        GBLDebugTrace.ZZStart("frmMPrn12:Form_Activate")
        ' PVTFrmActvateFlag keeps the job to a single run; it is set to 1 only after the printer
        ' readiness check succeeds.
        If PVTFrmActvateFlag = 0 Then
            'プリンタステータスの確認
            iRc = GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
            ' A nonzero readiness result closes the form before any report is started, and the
            ' viewer step is never reached.
            If iRc <> 0 Then
                'キャンセル時の動作
                Me.Close()
                Exit Sub
            End If

            PVTFrmActvateFlag = 1
            Label1.Text = "印刷中です"
            If PVTPrintStatus = 1 Then
                Label1.Text = "プレビュー準備中です"
            ElseIf PVTPrintStatus = 2 Then
                Label1.Text = "PDF出力中です"
            End If

            ProgressBar1.Value = 0
            Me.Refresh()
            iRc = Prn_Initialize()
            ' Codes above 4, such as 9 for a stop, skip printing and go straight to the close and
            ' display step.
            If iRc > 4 Then
                GoTo EndSub
            End If

            iRc = ExecPrint()
            ' After printing, both 0 and codes above 4 reach EndSub; any other nonzero code,
            ' including a negative one, takes the error message path.
            If iRc > 4 Then
                GoTo EndSub
            ElseIf iRc <> 0 Then
                GoTo Form_Activate_exit
            End If
        End If
' EndSub also runs when the form had already been activated. The form closes, and
' gDispPreviewOrPDF receives the final iRc together with the print mode, the temporary file and
' the preview form.
EndSub:
        Me.Close()
        'ビュワーに表示
        Call PrintSub.gDispPreviewOrPDF(iRc, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 デシカント空調システム 機器ごと(様式 機-024-2)", Me.Text)
        '----------------------------------------------------------------------
        'エラー処理
        '----------------------------------------------------------------------

        Exit Sub
' Reached on a runtime error or an unexpected return code. When the jump was a plain GoTo, Err
' holds no error, so the message shows number 0. The report is then aborted and all files are
' closed.
Form_Activate_exit:
        wmsg = "印刷中にエラーが生じました" & vbCr
        wmsg = wmsg & Err.Description & "(" & Err.Number & ")" & vbCr
        MsgBox(wmsg & vbCr & "印刷を中止します", MsgBoxStyle.Critical, My.Application.Info.ProductName)
        iRc = GBLCoRep.ISEC_ExceptionTerm()
        FileClose()
        Me.Close()
    End Sub
	
	'=========================================================================================
    '  機能: フォーム起動時の初期化処理
    '
    '  　    コントロール配列の初期化を行います。
    '
    '  返り: なし
    '
    '  機能説明: 中止フラグ、プリンタ選択フラグを初期化します。
    '
    '  備考: なし
    '=========================================================================================
    Public Sub FormLoad()
        GBLDebugTrace.ZZStart("frmMpr5rn:Form_Load")

        ' This has to run before printing, because ExecPrint writes to entries of lblKeitou.
        mInitCtrlArray()

        ' Resetting both flags lets the next activation start a new job with no cancel pending.
        PVTFrmActvateFlag = 0
        PVTCancelFlag = False
        PVT_FrmPreview = Nothing
    End Sub
	
    '=========================================================================================
    ' 機能: 印刷指定を行う
    '       
    ' 返り: なし
    '
    ' 機能説明: 印刷指定を行う 
    '
    '
    ' 備考: なし
    '=========================================================================================
    Public Sub SetPrintStatus(ByRef intPrint As Short)
        GBLDebugTrace.ZZEnt("SetPrintStatus")

        ' Stored unchanged; in this form 1 means preview, 2 means PDF output and any other value
        ' means printing.
        PVTPrintStatus = intPrint

        GBLDebugTrace.ZZExit("SetPrintStatus")
    End Sub
	
	''' <summary>
	''' Exposes the run-once guard checked by the Activated handler; setting it to True in advance
	''' stops the job from starting on activation.
	''' </summary>
	Public Property gblsExecActivated() As Boolean
		Get
			gblsExecActivated = PVT_IsExecActivated
		End Get
		Set(ByVal Value As Boolean)
			PVT_IsExecActivated = Value
		End Set
	End Property
	
	Private Sub frmMPrn5_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
		
		'アクティベート時にSBMしてしまうじょうだい
		If PVT_IsExecActivated = False Then
			' The guard is set before FormActivated runs, so Activated events raised again during
			' the job, for example after message boxes or DoEvents, do not start a second run.
			PVT_IsExecActivated = True
			Call FormActivated()
		End If
	End Sub
	
	'********************************************************************************
    '*  機能：  アクセスデータを印字する  
    '*  返り値：
    '*　　　　IRC = 0 : 正常終了
    '*　　　　IRC = 9 : 中止
    '*  機能説明：
    '*　　　 
    '*  備考：
    '/********************************************************************************/
    Private Sub PrnM18ACUN(ByRef ILP As Short, ByRef KCNT As Short, ByRef SDUDATA As TypAcsdu.SDUInformRec, ByRef IRC As Short)
        ' Fills the fields of one page from PVTKEITO(ILP) and SDUDATA, then outputs the page.
        ' KeisanKubun 3 leaves out the cooling-side groups, KeisanKubun 2 leaves out the
        ' heating-side groups, and other values print both. IRC is set to 0 and not changed
        ' afterwards, and the results held in IC are not examined.
        Dim VKIGOU As String '空調機記号
        Dim SUUT As Double
        Dim VonBLK As Short '空調機が存在するブロック NO.
        Dim BIKOU As String
        Dim IC As Short
        Dim KFILTnm(3) As String

        GBLDebugTrace.ZZEnt("PrnM18ACUN")

        KFILTnm(1) = "プレフィルター"
        KFILTnm(2) = "中性能フィルター"
        KFILTnm(3) = "高性能フィルター"

        IRC = 0
        VonBLK = 0
        BIKOU = ""
        ' ISEC_COPrintForm with an empty note begins the page whose fields are filled below, and
        ' ISEC_CoPrintOut at the end outputs it.
        IC = GBLCoRep.ISEC_COPrintForm(BIKOU)
        VKIGOU = PVTKEITO(ILP).Kigou
        IC = GBLCoRep.ISEC_CoPrintDataField("KeitouKigou", VKIGOU)
        VKIGOU = PVTKEITO(ILP).Meisyou
        IC = GBLCoRep.ISEC_CoPrintDataField("KeitouMei", VKIGOU)

        'デシカント加湿機
        SUUT = SDUDATA.Capacity.cK4
        IC = GBLCoRep.ISEC_CoPrintDataField("K4-1", Strf_.Strf(SUUT, 4, 2))

        ' Cooling capacity goes into three fields; the -1 field multiplies it by cK4 after DROUND
        ' with 100.
        If (SDUDATA.Capacity.KeisanKubun <> 3) Then
            '冷却能力（冷到能力）
            SUUT = SDUDATA.Capacity.qc '[KW->Kcal]
            IC = GBLCoRep.ISEC_CoPrintDataField("REIKYAKU", Strf_.strform(SUUT, 7, 0))
            IC = GBLCoRep.ISEC_CoPrintDataField("REIKYAKU-2", Strf_.strform(SUUT, 7, 0))
            IC = GBLCoRep.ISEC_CoPrintDataField("REIKYAKU-1", Strf_.strform(SUUT * DROUND(SDUDATA.Capacity.cK4, 100), 7, 0))
            '冷却コイル表面熱伝達率
            SUUT = SDUDATA.Capacity.Hc
            ' Hc is converted with W_to_kW, and the same text fills all three HCANS fields.
            IC = GBLCoRep.ISEC_CoPrintDataField("HCANS", Strf_.strform(W_to_kW(SUUT), 5, 1))     '[Kcal]
            IC = GBLCoRep.ISEC_CoPrintDataField("HCANS1", Strf_.strform(W_to_kW(SUUT), 5, 1))    '[Kcal]
            IC = GBLCoRep.ISEC_CoPrintDataField("HCANS2", Strf_.strform(W_to_kW(SUUT), 5, 1))    '[Kcal]
        Else
            '加熱コイル表面熱伝達率
            SUUT = SDUDATA.Capacity.Hh
            ' When KeisanKubun is 3, HCANS2 is filled from Hh instead of Hc, so that layout slot
            ' shows the heating value.
            IC = GBLCoRep.ISEC_CoPrintDataField("HCANS2", Strf_.strform(W_to_kW(SUUT), 5, 1))  '[Kcal]
        End If

        '加熱コイル表面熱伝達率(冷房時)
        If (SDUDATA.Capacity.KeisanKubun <> 2) Then
            ' When KeisanKubun is 2, K4-2, the heating capacity fields and the Hh fields stay
            ' unset on this page.
            SUUT = SDUDATA.Capacity.hK4
            IC = GBLCoRep.ISEC_CoPrintDataField("K4-2", Strf_.Strf(SUUT, 4, 2))
            '加熱能力（加熱能力）
            SUUT = SDUDATA.Capacity.qh '[KW->Kcal]
            IC = GBLCoRep.ISEC_CoPrintDataField("KANETSU", Strf_.strform(SUUT, 7, 0))
            IC = GBLCoRep.ISEC_CoPrintDataField("KANETSU-2", Strf_.strform(SUUT, 7, 0))
            IC = GBLCoRep.ISEC_CoPrintDataField("KANETSU-1", Strf_.strform(SUUT * DROUND(SDUDATA.Capacity.hK4, 100), 7, 0))
            SUUT = SDUDATA.Capacity.Hh
            IC = GBLCoRep.ISEC_CoPrintDataField("HhANS", Strf_.strform(W_to_kW(SUUT), 5, 1))        '[Kcal]
            IC = GBLCoRep.ISEC_CoPrintDataField("HhANS1", Strf_.strform(W_to_kW(SUUT), 5, 1))       '[Kcal]
        End If

        '水消費量
        SUUT = SDUDATA.Capacity.Water
        IC = GBLCoRep.ISEC_CoPrintDataField("REISUIRYOU", Strf_.Strf(SUUT, 3, 0))         '[(kg/h)]
        IC = GBLCoRep.ISEC_CoPrintDataField("REISUIRYOU1", Strf_.Strf(SUUT, 3, 0))
        IC = GBLCoRep.ISEC_CoPrintDataField("HCANS8", Strf_.Strf(SUUT, 3, 0))

        '元入口差
        SUUT = SDUDATA.Ventirate.raitW
        '冷却温度差 or 温水出入口温度差
        If (SDUDATA.Capacity.KeisanKubun <> 3) Then
            '冷水出入口温度差
            SUUT = SDUDATA.Capacity.dtwc
            ' DTWC and DTWC1 take dtwc or dtwh according to KeisanKubun, and the label fields
            ' HCC1, DTCW1 to DTCW3 and ONDOSAMEI switch along with them, so the printed symbols
            ' match the value.
            IC = GBLCoRep.ISEC_CoPrintDataField("DTWC", Strf_.Strf(SUUT, 3, 0))        '[℃]
            IC = GBLCoRep.ISEC_CoPrintDataField("DTWC1", Strf_.Strf(SUUT, 3, 0))       '[℃]
            IC = GBLCoRep.ISEC_CoPrintDataField("HCC1", "Ｃ")
            IC = GBLCoRep.ISEC_CoPrintDataField("DTCW1", "Δtwc")
            IC = GBLCoRep.ISEC_CoPrintDataField("DTCW2", "Δtwc")
            IC = GBLCoRep.ISEC_CoPrintDataField("DTCW3", "Δtwc")
            IC = GBLCoRep.ISEC_CoPrintDataField("ONDOSAMEI", "：予冷コイル冷水出入口　温度差")
        Else
            SUUT = SDUDATA.Capacity.dtwh
            IC = GBLCoRep.ISEC_CoPrintDataField("DTWC", Strf_.Strf(SUUT, 3, 0))        '[℃]
            IC = GBLCoRep.ISEC_CoPrintDataField("DTWC1", Strf_.Strf(SUUT, 3, 0))       '[℃]
            IC = GBLCoRep.ISEC_CoPrintDataField("HCC1", "Ｈ")
            IC = GBLCoRep.ISEC_CoPrintDataField("DTCW1", "Δtwh")
            IC = GBLCoRep.ISEC_CoPrintDataField("DTCW2", "Δtwh")
            IC = GBLCoRep.ISEC_CoPrintDataField("DTCW3", "Δtwh")
            IC = GBLCoRep.ISEC_CoPrintDataField("ONDOSAMEI", "：温水出入口温度差")
        End If

        'プレクーリングコイル　冷房のみ
        '冷却コイル表面熱伝達率
        SUUT = SDUDATA.Capacity.cK4r
        ' The precooling coil coefficient and capacity fields are filled for every KeisanKubun.
        IC = GBLCoRep.ISEC_CoPrintDataField("K4-4", Strf_.Strf(SUUT, 4, 2))
        'プレクーリング能力
        SUUT = SDUDATA.Capacity.qcr '[KW->Kcal]
        IC = GBLCoRep.ISEC_CoPrintDataField("KANETSU1", Strf_.strform(SUUT, 7, 0))
        IC = GBLCoRep.ISEC_CoPrintDataField("KANETSU-4", Strf_.strform(SUUT, 7, 0))
        IC = GBLCoRep.ISEC_CoPrintDataField("KANETSU-3", Strf_.strform(SUUT * DROUND(SDUDATA.Capacity.cK4r, 100), 7, 0))

        '冷却コイル表面熱伝達率（プレクーリングコイル） [Kcal]'
        SUUT = SDUDATA.Capacity.Hcr
        ' HhANS2 and HhANS3 always show the converted Hcr value, and HCANS5 shows it too unless
        ' KeisanKubun is 2.
        IC = GBLCoRep.ISEC_CoPrintDataField("HhANS2", Strf_.strform(W_to_kW(SUUT), 5, 1))
        IC = GBLCoRep.ISEC_CoPrintDataField("HhANS3", Strf_.strform(W_to_kW(SUUT), 5, 1))
        '加熱能力（プレクーリングコイル）
        If (SDUDATA.Capacity.KeisanKubun <> 2) Then
            IC = GBLCoRep.ISEC_CoPrintDataField("HCANS5", Strf_.strform(W_to_kW(SUUT), 5, 1))
        End If
        '水消費量（プレクーリングコイル）
        If (SDUDATA.Capacity.KeisanKubun <> 2) Then
            SUUT = SDUDATA.Capacity.Waterr
            IC = GBLCoRep.ISEC_CoPrintDataField("REISUIRYOU2", Strf_.Strf(SUUT, 3, 0))
            IC = GBLCoRep.ISEC_CoPrintDataField("REISUIRYOU3", Strf_.Strf(SUUT, 3, 0))
            IC = GBLCoRep.ISEC_CoPrintDataField("HCANS9", Strf_.Strf(SUUT, 3, 0))
        End If

        '元入口差（プレクーリングコイル）
        If (SDUDATA.Capacity.KeisanKubun <> 2) Then
            SUUT = SDUDATA.Capacity.dtwhr
            IC = GBLCoRep.ISEC_CoPrintDataField("DTWC2", Strf_.Strf(SUUT, 3, 0))        '[℃]
            IC = GBLCoRep.ISEC_CoPrintDataField("DTWC3", Strf_.Strf(SUUT, 3, 0))       '[℃]           
        End If

        '流量（外気部分）
        SUUT = SDUDATA.Ventirate.OAtot
        IC = GBLCoRep.ISEC_CoPrintDataField("BD1", Strf_.Strf(SUUT, 6, 0))   '[(kg/h)]

        If (SDUDATA.Capacity.KeisanKubun <> 2) Then
            '風量（加熱量計算用)
            SUUT = SDUDATA.Capacity.Gs
            ' Only when KeisanKubun is not 2, Gs fills both YUUKOU fields and FUNMU-1, and GT
            ' fills FUNMU-3 and FUNMU-4.
            IC = GBLCoRep.ISEC_CoPrintDataField("YUUKOU", Strf_.Strf(SUUT, 4, 1))   '[(m3/h)]標準状態
            IC = GBLCoRep.ISEC_CoPrintDataField("YUUKOU1", Strf_.Strf(SUUT, 4, 1))   '[(m3/h)]標準状態

            'デシカント加湿機
            SUUT = SDUDATA.Capacity.Gs
            IC = GBLCoRep.ISEC_CoPrintDataField("FUNMU-1", Strf_.Strf(SUUT, 4, 1))
            SUUT = SDUDATA.Ventirate.Kashikou
            IC = GBLCoRep.ISEC_CoPrintDataField("FUNMU-2", Strf_.Strf(SUUT, 4, 1))
            SUUT = SDUDATA.Capacity.GT
            IC = GBLCoRep.ISEC_CoPrintDataField("FUNMU-3", Strf_.Strf(SUUT, 5, 1))
            IC = GBLCoRep.ISEC_CoPrintDataField("FUNMU-4", Strf_.Strf(SUUT, 5, 1))
        End If

        If (SDUDATA.Capacity.KeisanKubun <> 3) Then
            '温度・湿度（冷却）
            SUUT = SDUDATA.Capacity.tcDB
            IC = GBLCoRep.ISEC_CoPrintDataField("AC1", Strf_.Strf(SUUT, 4, 1))
            SUUT = SDUDATA.Capacity.tcWB
            IC = GBLCoRep.ISEC_CoPrintDataField("AC2", Strf_.Strf(SUUT, 4, 1))
        End If

        If (SDUDATA.Capacity.KeisanKubun <> 2) Then
            '温度・湿度（加熱）
            SUUT = SDUDATA.Capacity.thDB
            IC = GBLCoRep.ISEC_CoPrintDataField("AF1", Strf_.Strf(SUUT, 4, 1))	'[℃ DB]
            SUUT = SDUDATA.Capacity.thWB
            IC = GBLCoRep.ISEC_CoPrintDataField("AF2", Strf_.Strf(SUUT, 4, 1))	'[℃ WB]
        End If

        If (SDUDATA.Capacity.KeisanKubun <> 3) Then
            '温度・湿度(空調機入口)
            With SDUDATA.AirPicture.Airc(2)
                SUUT = .t
                IC = GBLCoRep.ISEC_CoPrintDataField("AD1", Strf_.Strf(SUUT, 4, 1))    '[℃ D] 
                ' CalxWB takes the point's t and X and writes its result into SUUT. That replaces
                ' the dry-bulb value just printed and fills the wet-bulb field.
                Call CalxWB(.t, .X, SUUT)
                IC = GBLCoRep.ISEC_CoPrintDataField("AD2", Strf_.Strf(SUUT, 4, 1))    '[℃ WB]
            End With
        End If
        If (SDUDATA.Capacity.KeisanKubun <> 2) Then
            '温度・湿度(空調機入口)
            With SDUDATA.AirPicture.Airh(2)
                SUUT = .t
                IC = GBLCoRep.ISEC_CoPrintDataField("AG1", Strf_.Strf(SUUT, 4, 1))    '[℃ D] 
                Call CalxWB(.t, .X, SUUT)
                IC = GBLCoRep.ISEC_CoPrintDataField("AG2", Strf_.Strf(SUUT, 4, 1))    '[℃ WB]
            End With
        End If
        If (SDUDATA.Capacity.KeisanKubun <> 3) Then
            '温度・湿度(冷却コイル二次側)
            With SDUDATA.AirPicture.Airc(0)
                SUUT = .t
                IC = GBLCoRep.ISEC_CoPrintDataField("AC3", Strf_.Strf(SUUT, 4, 1))    '[℃ D] 
                Call CalxWB(.t, .X, SUUT)
                IC = GBLCoRep.ISEC_CoPrintDataField("AC4", Strf_.Strf(SUUT, 4, 1))    '[℃ WB]
            End With
        End If

        If (SDUDATA.Capacity.KeisanKubun <> 3) Then
            '温度・湿度(冷却コイル二次側)
            With SDUDATA.AirPicture.Airc(5)
                SUUT = .t
                IC = GBLCoRep.ISEC_CoPrintDataField("AD3", Strf_.Strf(SUUT, 4, 1))    '[℃ D] 
                Call CalxWB(.t, .X, SUUT)
                IC = GBLCoRep.ISEC_CoPrintDataField("AD4", Strf_.Strf(SUUT, 4, 1))    '[℃ WB]
            End With
        End If

        'R3.6.15 追加(v6.2.5)
        '冷却コイル表面熱伝達率
        If (SDUDATA.Capacity.KeisanKubun <> 3) Then
            ' HCANS10 and HhANS5 repeat Hc and Hcr for additional layout fields, and Hh goes to
            ' HhANS4 unless KeisanKubun is 2.
            SUUT = SDUDATA.Capacity.Hc
            IC = GBLCoRep.ISEC_CoPrintDataField("HCANS10", Strf_.strform(W_to_kW(SUUT), 5, 1))     '[Kcal]
            '冷却コイル表面熱伝達率（プレクーリングコイル）
            SUUT = SDUDATA.Capacity.Hcr
            IC = GBLCoRep.ISEC_CoPrintDataField("HhANS5", Strf_.strform(W_to_kW(SUUT), 5, 1))
        End If
        If (SDUDATA.Capacity.KeisanKubun <> 2) Then
            SUUT = SDUDATA.Capacity.Hh
            IC = GBLCoRep.ISEC_CoPrintDataField("HhANS4", Strf_.strform(W_to_kW(SUUT), 5, 1))        '[Kcal]
        End If

        If (SDUDATA.Capacity.KeisanKubun <> 2) Then
            '風量（冷却）
            SUUT = SDUDATA.Capacity.Gs
            IC = GBLCoRep.ISEC_CoPrintDataField("YUUKOU2", Strf_.Strf(SUUT, 4, 1))   '[(m3/h)]標準状態

            '流量 (処理空気)
            SUUT = SDUDATA.Capacity.GT
            IC = GBLCoRep.ISEC_CoPrintDataField("FUNMU-5", Strf_.Strf(SUUT, 5, 1))

        End If

        'R3.6.16 追加(v6.2.5)------------------------------------------------------------------------------
        With SDUDATA.Capacity
            '外気
            SUUT = .tcDBDRotor 'R3.10.18 訂正(v6.3.0)
            ' DBS and WBS are filled for every KeisanKubun.
            IC = GBLCoRep.ISEC_CoPrintDataField("DBS", Strf_.Strf(SUUT, 4, 1))
            SUUT = .tcWBDRotor 'R3.10.18 訂正(v6.3.0)
            IC = GBLCoRep.ISEC_CoPrintDataField("WBS", Strf_.Strf(SUUT, 4, 1))

            'EW機を二つ以降の系統掛ける場合
            If (SDUDATA.Capacity.KeisanKubun <> 2) Then
                '冷却
                SUUT = .thDBDRotor 'R3.10.18 訂正(v6.3.0)
                IC = GBLCoRep.ISEC_CoPrintDataField("DBW1", Strf_.Strf(SUUT, 4, 1))
                SUUT = .thWBDRotor 'R3.10.18 訂正(v6.3.0)
                IC = GBLCoRep.ISEC_CoPrintDataField("WBW1", Strf_.Strf(SUUT, 4, 1))

                '加熱
                SUUT = .thDBKashitu
                IC = GBLCoRep.ISEC_CoPrintDataField("DBW2", Strf_.Strf(SUUT, 4, 1))
                SUUT = .thWBKashitu
                IC = GBLCoRep.ISEC_CoPrintDataField("WBW2", Strf_.Strf(SUUT, 4, 1))

            Else

                ' When KeisanKubun is 2, these four fields are set to empty text so they print
                ' blank.
                IC = GBLCoRep.ISEC_CoPrintDataField("DBW1", "")
                IC = GBLCoRep.ISEC_CoPrintDataField("WBW1", "")
                IC = GBLCoRep.ISEC_CoPrintDataField("DBW2", "")
                IC = GBLCoRep.ISEC_CoPrintDataField("WBW2", "")

            End If
        End With
        '-------------------------------------------------------------------------------------------------
        FileClose()

        'R2.10.01 印刷情報を追加(V6.0.2)
        PrintSub.gPrintHeadFootPageNo()
        ' gPrintHeadFootPageNo adds header, footer and page number first; then the edition field
        ' is set and ISEC_CoPrintOut outputs the finished page. ExecPrint makes the same last two
        ' calls on cancel.
        IC = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）") 'R3.7.23 印刷追加(v6.2.5)
        IC = GBLCoRep.ISEC_CoPrintOut()

        GBLDebugTrace.ZZExit("PrnM18ACUN")
    End Sub

    Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")
        ' Maps the designer labels to indices 0 to 2 of lblKeitou; ExecPrint writes the system
        ' symbol and name to entries 0 and 2.
        lblKeitou(0) = _lblKeitou_0
        lblKeitou(1) = _lblKeitou_1
        lblKeitou(2) = _lblKeitou_2
        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub

End Class
