' Runs a print, preview or PDF job that outputs one report page for each system listed in the
' system table, filled from that system's DCU record. The first Activated event calls
' FormActivated, which checks the printer and shows status text. It then calls Prn_Initialize to
' open the report template and calls ExecPrint to loop over the systems, and each page is built by
' PrnM18ACUN. The Cancel button only raises PVTCancelFlag, and ExecPrint polls it through
' ChkCancel before and after each page. FormLoad and SetPrintStatus must be called before the form
' activates, because the label array, the flags and the print mode they set are all read during
' the job.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmMPrn12
	Inherits System.Windows.Forms.Form
	
	'ＰＲＩＶＡＴＥ定数宣言///////////////////////////////////////////////////
	Private Const FUNCTION_RETURN_SUCCESS As Short = 0 '正常
	''' <summary>
	''' FormActivated treats any result above 4, this value included, as an ordinary stop that still
	''' goes on to the preview/PDF step rather than the error message.
	''' </summary>
	Private Const FUNCTION_RETURN_CANCEL As Short = 9 '中断
	
	'ＰＲＩＶＡＴＥ変数宣言///////////////////////////////////////////////////
	
	'取消フラグ
	Private PVTCancelFlag As Boolean
	
	'ForMENULoads過渡期に対応します。
	Private PVTFrmActvateFlag As Short
	'UPGRADE_WARNING: 配列 KEITO の下限が 1 から 0 に更新されました。
	Private PVTKEITO(150) As typAck.KeitouInformRec
	''' <summary>
	''' 1 selects preview texts, 2 selects PDF texts, and any other value selects print texts in
	''' FormActivated and Command1_Click.
	''' </summary>
	Private PVTPrintStatus As Short
	''' <summary>
	''' Passed to giSetObjFileName during setup and again to gDispPreviewOrPDF when the form closes.
	''' </summary>
	Private PVTTempFile As String
	''' <summary>
	''' Guards the Activated handler so that later activations do not restart the job.
	''' </summary>
	Private PVT_IsExecActivated As Boolean
	
	'プレビュー返送用
	Private PVT_FrmPreview As Object
	'UPGRADE_NOTE: lblkeitou は _lblkeitou_0 にアップグレードされました。
	'UPGRADE_NOTE: lblkeitou は _lblkeitou_1 にアップグレードされました。
	'UPGRADE_NOTE: lblkeitou は _lblkeitou_2 にアップグレードされました。
	Public lblKeitou(2) As System.Windows.Forms.Label
	
	''' <summary>
	''' Hands back whatever PVT_FrmPreview currently holds, which is Nothing after FormLoad unless
	''' it is assigned later.
	''' </summary>
	Public Function goGetFormPreview() As Object
		goGetFormPreview = PVT_FrmPreview
	End Function
	
	''' <summary>
	''' Returns CANCEL when giSetObjFileName gives 999. A failed printer driver or report
	''' initialization call is returned as is. Otherwise each later setup call overwrites the
	''' result, so the caller sees only the status of the final ISEC_CoSetString call.
	''' </summary>
	Private Function Prn_Initialize() As Short
		
		Const FUNCTION_NAME As String = "Prn_Initialize"
		
		GBLDebugTrace.ZZEnt(FUNCTION_NAME)
		
		Prn_Initialize = FUNCTION_RETURN_SUCCESS
		
		Dim X0 As Short
		Dim Y0 As Short
		Dim XMARGIN As Integer
		Dim YMARGIN As Integer
		Dim h As Integer
		Dim SSCnt As Integer
		Dim PagesHeight As Integer
		Dim PagesWidth As Integer
		Dim HeaderHeight As Integer
		Dim HeaderWidth As Integer
		Dim FooterHeight As Integer
		Dim FooterWidth As Integer
		Dim LoadFileName As String
		Dim DoFileName As String
		
		'余白設定を取得
		Call GBL_Appli.GetPrintMargin(X0, Y0)
		
		'余白Ｘ
		XMARGIN = 0
		'余白Ｙ
		YMARGIN = 0
		
		'SpreadベースのFree?Height
		SSCnt = 100
		
		' The value derived from the print mode is passed to ISEC_COINITNAME as its third
		' argument.
		h = PrintSub.glGetPrintStatus(PVTPrintStatus)
		
		'用紙サイズ変換
		PagesHeight = Y0 * 100
		PagesWidth = X0 * 100
		
		'ヘッダー高さ
		HeaderHeight = 0
		'ヘッダー幅
		HeaderWidth = 0
		'フッター高さ
		FooterHeight = 0
		'フッター幅
		FooterWidth = 0
		
		' The template is loaded from the GBL_SYSD folder, and its bare name is also published in
		' GBLPrintingFormName for other modules.
		LoadFileName = GBL_SYSD & "NM23.CFX"
		
		AceSanteiDspSub.GBLPrintingFormName = "NM23.CFX"
		
		' A result of 999 turns into CANCEL (9) without any report engine call, which
		' FormActivated routes to its normal exit.
		If PrintSub.giSetObjFileName(Me, PVTPrintStatus, "ACE ダブルコイル空調システム 機器ごと", DoFileName, PVTTempFile) = 999 Then
			Prn_Initialize = FUNCTION_RETURN_CANCEL
		Else
			
			'初期設定
			'プリンタードライバー
			Prn_Initialize = GBLCoRep.ISEC_CoSetPrinterDriver(1, VB_v4x.WorkBuffer(0))
			
			'帳票初期設定(ファイル名指定）
			If Prn_Initialize = FUNCTION_RETURN_SUCCESS Then Prn_Initialize = GBLCoRep.ISEC_COINITNAME(XMARGIN, YMARGIN, h, SSCnt, PagesHeight, PagesWidth, HeaderHeight, HeaderWidth, FooterHeight, FooterWidth, LoadFileName, DoFileName, 0, "ACE ダブルコイル空調システム 機器ごと")
			' Leaves with the failing code intact so FormActivated can tell a cancel (above 4)
			' from an error, and calls ZZExit first to keep the trace balanced.
			If Prn_Initialize <> FUNCTION_RETURN_SUCCESS Then GBLDebugTrace.ZZExit(FUNCTION_NAME) : Exit Function
			
			'改ページモード（あらかじめ改ページを設定しておく）
			Prn_Initialize = GBLCoRep.ISEC_COSetLong(2, 60)
			
			'改ページ方向（複数頁帳票の場合のみ）
			Prn_Initialize = GBLCoRep.ISEC_COSetLong(4, 1)
			
			'背景色（背景色を指定）
			Prn_Initialize = GBLCoRep.ISEC_COSetLong(10, &H80000012)
			
			'前景色（フォームの前景色を指定）
			Prn_Initialize = GBLCoRep.ISEC_COSetLong(11, &H80000005)
			
			'改ページモード（あらかじめ改ページを設定しておく）
			Prn_Initialize = GBLCoRep.ISEC_COSetLong(5, 1)
			
			'デザイン書式指定
			Prn_Initialize = GBLCoRep.ISEC_CoSetString(6, "x") 'もとは、テキストボックスのField Widthを0に
		End If
		
		GBLDebugTrace.ZZExit(FUNCTION_NAME)
		
	End Function
	
	''' <summary>
	''' Returns 0 when every page is printed, 9 when the user cancels, or the failing code
	''' otherwise. A normal end, including a failed table read, closes the job with ISEC_COTerm, and
	''' every other exit goes through ISEC_ExceptionTerm.
	''' </summary>
	Private Function ExecPrint() As Short
		
		Const FUNCTION_NAME As String = "ExecPrint"
		
		GBLDebugTrace.ZZEnt(FUNCTION_NAME)
		
		ExecPrint = FUNCTION_RETURN_SUCCESS
		
		Dim KCNT As Short
		Dim i As Short
		Dim ILP As Short
		Dim pRec As TypAcdcu.DCUInformRec
		Dim ReadRet As Short
		Dim wPer As Short
		Dim IRC As Short
		
		IRC = FUNCTION_RETURN_SUCCESS
		
		'機器テーブルの読込み
		IRC = DCUPrnSub.ReadDCUKei(KCNT, PVTKEITO)
		
		' A table-read failure goes to the normal termination label, so ISEC_COTerm still runs but
		' the error code is kept as the result.
		If IRC <> FUNCTION_RETURN_SUCCESS Then GoTo ExecPrint_Term
		
		ILP = 1
		
		For i = 1 To KCNT
			
			'機器テーブルの読込み
			ReadRet = DCUPrnSub.ReadDCUDT(i, pRec, PVTKEITO)
			
			' A system with no DCU record (5) is skipped; a failed read (negative) ends the job.
			If ReadRet > FUNCTION_RETURN_SUCCESS Then Continue For
			If ReadRet <> FUNCTION_RETURN_SUCCESS Then IRC = ReadRet : GoTo ExecPrint_ExceptionExit
			
			' The current system is shown on the labels and the form is repainted so the user sees
			' progress while the loop keeps the UI thread busy.
			lblKeitou(0).Text = PVTKEITO(i).Kigou
			lblKeitou(2).Text = PVTKEITO(i).Meisyou
			Me.Refresh()
			
			' On cancel before a page, one more page is emitted with the TAIOHNEN field, the job
			' is aborted with ISEC_ExceptionTerm, and the result becomes CANCEL (9).
			If ChkCancel = True Then
				IRC = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
				IRC = GBLCoRep.ISEC_CoPrintOut()
				IRC = GBLCoRep.ISEC_ExceptionTerm()
				IRC = FUNCTION_RETURN_CANCEL
				GoTo ExecPrint_ExceptionExit
			End If
			
			'ここに印刷処理を記述
			Call PrnM18ACUN(i, KCNT, pRec, IRC)
			
			' A CANCEL from the page routine is reported as success, but it still ends the loop
			' through the exception exit.
			If IRC = FUNCTION_RETURN_CANCEL Then
				IRC = FUNCTION_RETURN_SUCCESS
				GoTo ExecPrint_ExceptionExit
			ElseIf IRC <> FUNCTION_RETURN_SUCCESS Then
				GoTo ExecPrint_ExceptionExit
			End If
			
			'% 処理
			wPer = Int(i / KCNT * 100)
			
			If wPer > 100 Then wPer = 100
			ProgressBar1.Value = wPer
			Me.Refresh()
			
			' This second check lets a cancel pressed during a page take effect before the next
			' system is read.
			If ChkCancel = True Then
				IRC = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
				IRC = GBLCoRep.ISEC_CoPrintOut()
				IRC = GBLCoRep.ISEC_ExceptionTerm()
				IRC = FUNCTION_RETURN_CANCEL
				GoTo ExecPrint_ExceptionExit
			End If
			
		Next 
		
ExecPrint_Term: 
		' On success, the result of ISEC_COTerm becomes the return value; after an earlier
		' failure, COTerm is only called for cleanup and the earlier code is kept.
		If IRC = FUNCTION_RETURN_SUCCESS Then IRC = GBLCoRep.ISEC_COTerm() Else Call GBLCoRep.ISEC_COTerm()
		' FileClose with no arguments closes every file opened through FileOpen in this program.
		FileClose()
		
		ExecPrint = IRC
		
		GBLDebugTrace.ZZExit(FUNCTION_NAME & " " & CStr(IRC))
		
		Exit Function
		
' Every cancel or failure inside the loop ends here, using ISEC_ExceptionTerm instead of
' ISEC_COTerm.
ExecPrint_ExceptionExit: 
		
		Call GBLCoRep.ISEC_ExceptionTerm()
		FileClose()
		
		ExecPrint = IRC
		
		GBLDebugTrace.ZZExit(FUNCTION_NAME & " " & CStr(IRC))
		
	End Function
	
	''' <summary>
	''' DoEvents lets a pending Command1 click run its handler in the middle of the loop, so the
	''' flag returned here can change between pages.
	''' </summary>
	Private Function ChkCancel() As Boolean
		
		Const FUNCTION_NAME As String = "frmMpr5:ChkCancel"
		
		GBLDebugTrace.ZZEnt(FUNCTION_NAME)
		
		'他処理割込み
		System.Windows.Forms.Application.DoEvents()
		
		ChkCancel = PVTCancelFlag
		
		GBLDebugTrace.ZZExit(FUNCTION_NAME)
		
	End Function
	
	''' <summary>
	''' Asks for confirmation in wording that matches the print mode; only OK raises the flag, and
	''' the job stops at the next ChkCancel poll rather than at once.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		Const FUNCTION_NAME As String = "frmMpr5:Command1_Click"
		
		Dim MsgRet As Short
		
		GBLDebugTrace.ZZStart(FUNCTION_NAME)
		
		If PVTPrintStatus = 1 Then
			MsgRet = MsgBox(" プレビューを中断してもよいですか", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Me.Text)
			
		ElseIf PVTPrintStatus = 2 Then
			MsgRet = MsgBox(" PDF出力を中断してもよいですか", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Me.Text)
			
		Else
			MsgRet = MsgBox(" 印刷を中断してもよいですか", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Me.Text)
			
		End If
		
		If MsgRet = MsgBoxResult.Ok Then PVTCancelFlag = True
	End Sub
	
	
	Public Sub FormActivated()
		
		Const FUNCTION_NAME As String = "frmMPrn12:Form_Activate"
		
		Dim LL_Reside As Short
        Dim sMsg As String

        On Error GoTo FormActivate_ERR

        GBLDebugTrace.ZZStart(FUNCTION_NAME)
		
		' The job body runs only while the flag is 0; if the flag is already set, control drops
		' straight to FormActivate_EXT with LL_Reside still 0.
		If PVTFrmActvateFlag = 0 Then 
			' If the printer is not ready, the form closes without setting anything up and without
			' the preview/PDF step.
			LL_Reside = GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
			
			If LL_Reside <> FUNCTION_RETURN_SUCCESS Then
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
			
			LL_Reside = Prn_Initialize()
			
			' A result above 4, such as CANCEL (9), skips the job and goes to the normal exit,
			' which still calls gDispPreviewOrPDF with that code.
			If LL_Reside > 4 Then GoTo FormActivate_EXT
			
			' Any other non-zero code is shown as an error; the message text comes from Err, which
			' holds runtime errors, not the status code in LL_Reside.
			If LL_Reside <> FUNCTION_RETURN_SUCCESS Then GoTo FormActivate_ERR
			LL_Reside = ExecPrint()
			
			'キャンセルそれ以外は印刷終了
			If LL_Reside > 4 Then GoTo FormActivate_EXT
			
			'キャンセルではなく失敗ならERROR
			If LL_Reside <> FUNCTION_RETURN_SUCCESS Then GoTo FormActivate_ERR
		End If


' Reached after success, after a cancel, or when the job had already run; the result code is
' handed to gDispPreviewOrPDF.
FormActivate_EXT: 
		
		' The form is closed before the preview or PDF output is shown.
		Me.Close()
		'プレビュー表示
		PrintSub.gDispPreviewOrPDF(LL_Reside, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 デシカント空調システム 機器ごと(様式 機-023-3)", Me.Text)
		Exit Sub
		
		
' The error path shows a message, aborts the report with ISEC_ExceptionTerm, closes open files and
' closes the form without any preview.
FormActivate_ERR: 
		
		sMsg = "印刷中にエラーが生じました" & vbCr
		
		sMsg = sMsg & Err.Description & "(" & Err.Number & ")" & vbCr
		
		Call MsgBox(sMsg & vbCr & "印刷を中止します", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, My.Application.Info.ProductName)
		
		Call GBLCoRep.ISEC_ExceptionTerm()
		
		Call FileClose()
		Me.Close()
	End Sub
	
	''' <summary>
	''' This is not wired to the Load event, so the caller must run it before the first activation,
	''' because ExecPrint writes to lblKeitou, which stays empty until mInitCtrlArray fills it.
	''' </summary>
	Public Sub FormLoad()
		
		Const FUNCTION_NAME As String = "frmMpr5rn:Form_Load"
		
		GBLDebugTrace.ZZStart(FUNCTION_NAME)
		
		'コントロール配列初期化
		Call mInitCtrlArray()
		
		PVTFrmActvateFlag = FUNCTION_RETURN_SUCCESS
		PVTCancelFlag = False
		PVT_FrmPreview = Nothing
	End Sub
	
	''' <summary>
	''' The argument is passed ByRef but only read; it must be set before the form activates,
	''' because FormActivated and Prn_Initialize use it.
	''' </summary>
	Public Sub SetPrintStatus(ByRef intPrint As Short)
		
		Const FUNCTION_NAME As String = "SetPrintStatus"
		
		GBLDebugTrace.ZZEnt(FUNCTION_NAME)
		
		PVTPrintStatus = intPrint
		
		GBLDebugTrace.ZZExit(FUNCTION_NAME)
	End Sub
	
	''' <summary>
	''' Setting this to True before the first activation stops the Activated handler from starting
	''' the job.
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
	''' Activated fires every time the form regains focus, so the flag limits FormActivated to the
	''' first activation only.
	''' </summary>
	Private Sub frmMPrn5_Activated(ByVal EventSender As Object, ByVal EventArgs As EventArgs) Handles MyBase.Activated
		
		'初回読込時以外はForm_Activateしない（ちらつき防止）
		If PVT_IsExecActivated = True Then Exit Sub
		
		PVT_IsExecActivated = True
		
		Me.FormActivated()
		
	End Sub
	
    ''' <summary>
    ''' Fills every field of one page from DCUDATA and from the system entry at index ILP, then
    ''' emits the page. KeisanKubun 3 switches the cooling items to heating values and labels,
    ''' KeisanKubun 2 leaves out the heating-coil air conditions, and other values print both sets.
    ''' </summary>
    Private Sub PrnM18ACUN(ByRef ILP As Short, ByRef KCNT As Short, ByRef DCUDATA As TypAcdcu.DCUInformRec, ByRef IRC As Short)

        Const FUNCTION_NAME As String = "PrnM18ACUN"

        GBLDebugTrace.ZZEnt(FUNCTION_NAME)

        Dim capacity As Double
        Dim ukey As String
        Dim ketu As Short
        Dim wRet As Short
        Dim sForm As String
        Dim k4st(3) As String
        Dim WA1 As Single
        k4st(1) = "プレフィルター"
        k4st(2) = "中性能フィルター"
        k4st(3) = "高性能フィルター"
        ' IRC starts as SUCCESS here, and the results of the individual field calls are kept only
        ' in wRet.
        IRC = FUNCTION_RETURN_SUCCESS
        ketu = 0
        sForm = ""

        '変数初期化
        wRet = GBLCoRep.ISEC_COPrintForm(sForm)
        
        '系統記号
        ukey = PVTKEITO(ILP).Kigou
        wRet = GBLCoRep.ISEC_CoPrintDataField("KeitouKigou", ukey)
        '系統名称
        ukey = PVTKEITO(ILP).Meisyou
        wRet = GBLCoRep.ISEC_CoPrintDataField("KeitouMei", ukey)

        'ｼ群　供給熱量(冷房)(KW)の転送
        capacity = DCUDATA.Capacity.cK4r
        wRet = GBLCoRep.ISEC_CoPrintDataField("K4-1", Strf(capacity, 4, 2))
        '除湿を追加
        If (DCUDATA.Capacity.KeisanKubun <> 3) Then
            capacity = DCUDATA.Capacity.Ccr
            wRet = GBLCoRep.ISEC_CoPrintDataField("REIKYAKU", strform(capacity, 7, 0))
            wRet = GBLCoRep.ISEC_CoPrintDataField("REIKYAKU-2", strform(capacity, 7, 0))
            ' The third cooling field is Ccr multiplied by cK4r after DROUND with 100, while the
            ' first two show Ccr as it is.
            wRet = GBLCoRep.ISEC_CoPrintDataField("REIKYAKU-1", strform(capacity * DROUND(DCUDATA.Capacity.cK4r, 100), 7, 0))
            capacity = DCUDATA.Capacity.Hcr
            wRet = GBLCoRep.ISEC_CoPrintDataField("HCANS", strform(W_to_kW(capacity), 5, 1))
            wRet = GBLCoRep.ISEC_CoPrintDataField("HCANS1", strform(W_to_kW(capacity), 5, 1))
            wRet = GBLCoRep.ISEC_CoPrintDataField("HCANS2", strform(W_to_kW(capacity), 5, 1))
        Else
            capacity = DCUDATA.Capacity.Hhr
            wRet = GBLCoRep.ISEC_CoPrintDataField("HCANS2", strform(W_to_kW(capacity), 5, 1))
        End If

        'ｼ群　供給熱量(暖房)(KW)の転送
        capacity = DCUDATA.Capacity.hK4r
        wRet = GBLCoRep.ISEC_CoPrintDataField("K4-2", Strf(capacity, 4, 2))

        capacity = DCUDATA.Capacity.Chr

        wRet = GBLCoRep.ISEC_CoPrintDataField("KANETSU", strform(capacity, 7, 0))
        wRet = GBLCoRep.ISEC_CoPrintDataField("KANETSU-2", strform(capacity, 7, 0))
        wRet = GBLCoRep.ISEC_CoPrintDataField("KANETSU-1", strform(capacity * DROUND(DCUDATA.Capacity.hK4r, 100), 7, 0))
        capacity = DCUDATA.Capacity.Hhr
        wRet = GBLCoRep.ISEC_CoPrintDataField("HhANS", strform(W_to_kW(capacity), 5, 1))
        wRet = GBLCoRep.ISEC_CoPrintDataField("HhANS1", strform(W_to_kW(capacity), 5, 1))
        capacity = DCUDATA.Capacity.Waterr
        wRet = GBLCoRep.ISEC_CoPrintDataField("REISUIRYOU", Strf(capacity, 3, 0))
        wRet = GBLCoRep.ISEC_CoPrintDataField("REISUIRYOU1", Strf(capacity, 3, 0))
        wRet = GBLCoRep.ISEC_CoPrintDataField("HCANS8", Strf(capacity, 3, 0))

        '除湿を追加
        If (DCUDATA.Capacity.KeisanKubun <> 3) Then
            capacity = DCUDATA.Capacity.dtwcr
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTWC", Strf(capacity, 3, 0))
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTWC1", Strf(capacity, 3, 0))
            wRet = GBLCoRep.ISEC_CoPrintDataField("HCC1", "CR")
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTCW1", "Δtwc")
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTCW2", "Δtwcr")
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTCW3", "Δtwcr")
            wRet = GBLCoRep.ISEC_CoPrintDataField("ONDOSAMEI", "：顕熱コイル冷水　　　出入口温度差")
        Else
            capacity = DCUDATA.Capacity.dtwhr
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTWC", Strf(capacity, 3, 0))
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTWC1", Strf(capacity, 3, 0))
            wRet = GBLCoRep.ISEC_CoPrintDataField("HCC1", "HR")
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTCW1", "Δtwh")
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTCW2", "Δtwh")
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTCW3", "Δtwh")
            wRet = GBLCoRep.ISEC_CoPrintDataField("ONDOSAMEI", "：温水出入口温度差")
        End If

        'ｼ群　潜熱　供給熱量(冷房)(KW)の転送
        capacity = DCUDATA.Capacity.cK4o
        wRet = GBLCoRep.ISEC_CoPrintDataField("K4-3", Strf(capacity, 4, 2))

        '除湿を追加
        If (DCUDATA.Capacity.KeisanKubun <> 3) Then
            capacity = DCUDATA.Capacity.Cco
            wRet = GBLCoRep.ISEC_CoPrintDataField("REIKYAKU1", strform(capacity, 7, 0))
            wRet = GBLCoRep.ISEC_CoPrintDataField("REIKYAKU-3", strform(capacity, 7, 0))
            wRet = GBLCoRep.ISEC_CoPrintDataField("REIKYAKU-4", strform(capacity * DROUND(DCUDATA.Capacity.cK4o, 100), 7, 0))
            capacity = DCUDATA.Capacity.Hco
            wRet = GBLCoRep.ISEC_CoPrintDataField("HCANS4", strform(W_to_kW(capacity), 5, 1))
            wRet = GBLCoRep.ISEC_CoPrintDataField("HCANS6", strform(W_to_kW(capacity), 5, 1))
            wRet = GBLCoRep.ISEC_CoPrintDataField("HCANS5", strform(W_to_kW(capacity), 5, 1))
        Else
            capacity = DCUDATA.Capacity.Hho
            wRet = GBLCoRep.ISEC_CoPrintDataField("HCANS5", strform(W_to_kW(capacity), 5, 1))
        End If

        'ｼ群　潜熱　供給熱量(暖房)(KW)の転送
        capacity = DCUDATA.Capacity.hK4o
        wRet = GBLCoRep.ISEC_CoPrintDataField("K4-4", Strf(capacity, 4, 2))

        capacity = DCUDATA.Capacity.Cho

        wRet = GBLCoRep.ISEC_CoPrintDataField("KANETSU1", strform(capacity, 7, 0))
        wRet = GBLCoRep.ISEC_CoPrintDataField("KANETSU-4", strform(capacity, 7, 0))
        wRet = GBLCoRep.ISEC_CoPrintDataField("KANETSU-3", strform(capacity * DROUND(DCUDATA.Capacity.hK4o, 100), 7, 0))
        capacity = DCUDATA.Capacity.Hho
        wRet = GBLCoRep.ISEC_CoPrintDataField("HhANS2", strform(W_to_kW(capacity), 5, 1))
        wRet = GBLCoRep.ISEC_CoPrintDataField("HhANS3", strform(W_to_kW(capacity), 5, 1))
        capacity = DCUDATA.Capacity.Watero
        wRet = GBLCoRep.ISEC_CoPrintDataField("REISUIRYOU2", Strf(capacity, 3, 0))
        wRet = GBLCoRep.ISEC_CoPrintDataField("REISUIRYOU3", Strf(capacity, 3, 0))
        wRet = GBLCoRep.ISEC_CoPrintDataField("HCANS9", Strf(capacity, 3, 0))

        '除湿を追加
        If (DCUDATA.Capacity.KeisanKubun <> 3) Then
            capacity = DCUDATA.Capacity.dtwco
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTWC2", Strf(capacity, 3, 0))
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTWC3", Strf(capacity, 3, 0))
            wRet = GBLCoRep.ISEC_CoPrintDataField("HCC2", "CO")
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTCW4", "Δtwc")
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTCW6", "Δtwco")
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTCW5", "Δtwco")
            wRet = GBLCoRep.ISEC_CoPrintDataField("ONDOSAMEI1", "：潜熱コイル冷水　　　出入口温度差")
        Else
            capacity = DCUDATA.Capacity.dtwho
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTWC2", Strf(capacity, 3, 0))
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTWC3", Strf(capacity, 3, 0))
            wRet = GBLCoRep.ISEC_CoPrintDataField("HCC2", "HO")
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTCW4", "Δtwh")
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTCW6", "Δtwh")
            wRet = GBLCoRep.ISEC_CoPrintDataField("DTCW5", "Δtwh")
            wRet = GBLCoRep.ISEC_CoPrintDataField("ONDOSAMEI1", "：温水出入口温度差")
        End If

        'ｼ群　空気条件表
        'ｼ群-1　室内との間の風量(m3/h)の転送

        capacity = DCUDATA.Ventirate.OAtot
        wRet = GBLCoRep.ISEC_CoPrintDataField("BC1", Strf(capacity, 6, 0))
        capacity = DCUDATA.Ventirate.Qs
        wRet = GBLCoRep.ISEC_CoPrintDataField("BD1", Strf(capacity, 6, 0))
        ' The return-air field is supply minus outdoor air; for example, Qs 5000 and OAtot 1200
        ' print 3800.
        capacity = DCUDATA.Ventirate.Qs - DCUDATA.Ventirate.OAtot
        wRet = GBLCoRep.ISEC_CoPrintDataField("BE1", Strf(capacity, 6, 0))
        capacity = DCUDATA.Capacity.Gs
        wRet = GBLCoRep.ISEC_CoPrintDataField("YUUKOU", Strf(capacity, 4, 1))
        wRet = GBLCoRep.ISEC_CoPrintDataField("YUUKOU1", Strf(capacity, 4, 1))

        'ｼ群-2　風量(kg/h)の転送
        capacity = DCUDATA.Capacity.Gs
        wRet = GBLCoRep.ISEC_CoPrintDataField("FUNMU-1", Strf(capacity, 4, 1))
        capacity = DCUDATA.Ventirate.Kashikou
        wRet = GBLCoRep.ISEC_CoPrintDataField("FUNMU-2", Strf(capacity, 4, 1))
        capacity = DCUDATA.Capacity.GT
        wRet = GBLCoRep.ISEC_CoPrintDataField("FUNMU-3", Strf(capacity, 4, 1))
        wRet = GBLCoRep.ISEC_CoPrintDataField("FUNMU-4", Strf(capacity, 4, 1))
        '除湿を追加
        If (DCUDATA.Capacity.KeisanKubun <> 3) Then
            'ｼ群-3　コイル入口の状態温度(℃)、及び、湿度(%)の転送
            'ｼ群-3-1　冷却コイル
            capacity = DCUDATA.Capacity.tcDBr
            wRet = GBLCoRep.ISEC_CoPrintDataField("AC1", Strf(capacity, 4, 1))
            capacity = DCUDATA.Capacity.tcWBr
            wRet = GBLCoRep.ISEC_CoPrintDataField("AC2", Strf(capacity, 4, 1))
        End If

        '除湿を追加
        If (DCUDATA.Capacity.KeisanKubun <> 2) Then
            'ｼ群-3-1　加熱コイル
            capacity = DCUDATA.Capacity.thDBr
            wRet = GBLCoRep.ISEC_CoPrintDataField("AF1", Strf(capacity, 4, 1))
            capacity = DCUDATA.Capacity.thWBr
            wRet = GBLCoRep.ISEC_CoPrintDataField("AF2", Strf(capacity, 4, 1))
        End If

        '除湿を追加
        If (DCUDATA.Capacity.KeisanKubun <> 3) Then
            'ｼ群-3-2　冷却コイル
            With DCUDATA.AirPicture.Airc(2)
                capacity = .t
                wRet = GBLCoRep.ISEC_CoPrintDataField("AD1", Strf(capacity, 4, 1))
                ' The wet-bulb value is not stored in the record; CalxWB derives it from the
                ' point's t and X into WA1 before it is printed.
                Call CalxWB(.t, .X, WA1)
                capacity = WA1
                wRet = GBLCoRep.ISEC_CoPrintDataField("AD2", Strf(capacity, 4, 1))
            End With
        End If

        '除湿を追加
        If (DCUDATA.Capacity.KeisanKubun <> 2) Then
            'ｼ群-3-2　加熱コイル
            With DCUDATA.AirPicture.Airh(2)
                capacity = .t
                wRet = GBLCoRep.ISEC_CoPrintDataField("AG1", Strf(capacity, 4, 1))
                Call CalxWB(.t, .X, WA1)
                capacity = WA1
                wRet = GBLCoRep.ISEC_CoPrintDataField("AG2", Strf(capacity, 4, 1))
            End With
        End If

        '除湿を追加
        If (DCUDATA.Capacity.KeisanKubun <> 3) Then
            'ｼ群-3-2　冷却コイル
            capacity = DCUDATA.Capacity.tcDBo
            wRet = GBLCoRep.ISEC_CoPrintDataField("AC3", Strf(capacity, 4, 1))
            capacity = DCUDATA.Capacity.tcWBo
            wRet = GBLCoRep.ISEC_CoPrintDataField("AC4", Strf(capacity, 4, 1))
        End If

        '除湿を追加
        If (DCUDATA.Capacity.KeisanKubun <> 2) Then
            'ｼ群-3-2　加熱コイル
            capacity = DCUDATA.Capacity.thDBo
            wRet = GBLCoRep.ISEC_CoPrintDataField("AF3", Strf(capacity, 4, 1))
            capacity = DCUDATA.Capacity.thWBo
            wRet = GBLCoRep.ISEC_CoPrintDataField("AF4", Strf(capacity, 4, 1))
        End If

        '除湿を追加
        If (DCUDATA.Capacity.KeisanKubun <> 3) Then
            'ｼ群-3-3　冷却コイル
            With DCUDATA.AirPicture.Airc(3)
                capacity = .t
                wRet = GBLCoRep.ISEC_CoPrintDataField("AD3", Strf(capacity, 4, 1))
                Call CalxWB(.t, .X, WA1)
                capacity = WA1
                wRet = GBLCoRep.ISEC_CoPrintDataField("AD4", Strf(capacity, 4, 1))
            End With
        End If

        '除湿を追加
        If (DCUDATA.Capacity.KeisanKubun <> 2) Then
            'ｼ群-3-3　加熱コイル
            With DCUDATA.AirPicture.Airh(3)
                capacity = .t
                wRet = GBLCoRep.ISEC_CoPrintDataField("AG3", Strf(capacity, 4, 1))
                Call CalxWB(.t, .X, WA1)
                capacity = WA1
                wRet = GBLCoRep.ISEC_CoPrintDataField("AG4", Strf(capacity, 4, 1))
            End With
        End If

        '除湿を追加
        If (DCUDATA.Capacity.KeisanKubun <> 3) Then
            'ｼ群　供給熱量(冷房)(KW)の転送
            capacity = DCUDATA.Capacity.Hcr
            wRet = GBLCoRep.ISEC_CoPrintDataField("HCANS10", strform(W_to_kW(capacity), 5, 1))
            capacity = DCUDATA.Capacity.Hco
            wRet = GBLCoRep.ISEC_CoPrintDataField("HCANS11", strform(W_to_kW(capacity), 5, 1))
        End If

        '除湿を追加
        If (DCUDATA.Capacity.KeisanKubun <> 2) Then
            'ｼ群　供給熱量(暖房)(KW)の転送
            capacity = DCUDATA.Capacity.Hhr
            wRet = GBLCoRep.ISEC_CoPrintDataField("HhANS4", strform(W_to_kW(capacity), 5, 1))
            capacity = DCUDATA.Capacity.Hho
            wRet = GBLCoRep.ISEC_CoPrintDataField("HhANS5", strform(W_to_kW(capacity), 5, 1))
        End If

        ' Closes all open files before the page-wide settings and output below.
        FileClose()

        ' Receives the calculation type and the system's Syukei value before the page is output.
        Call gDisablePrnByCalc(DCUDATA.Capacity.KeisanKubun, PVTKEITO(ILP).Syukei)

        Call gPrintHeadFootPageNo(0, 0)

        'ページの出力
        wRet = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
        wRet = GBLCoRep.ISEC_CoPrintOut()

        GBLDebugTrace.ZZExit(FUNCTION_NAME)

    End Sub
	
	''' <summary>
	''' Copies the designer labels into lblKeitou so that ExecPrint can address them by index, which
	''' is why FormLoad must run first.
	''' </summary>
	Private Sub mInitCtrlArray()
		
		Const FUNCTION_NAME As String = "mInitCtrlArray"
		
		GBLDebugTrace.ZZEnt(FUNCTION_NAME)
		
		lblKeitou(0) = _lblKeitou_0
		lblKeitou(1) = _lblKeitou_1
		lblKeitou(2) = _lblKeitou_2
		
		GBLDebugTrace.ZZExit(FUNCTION_NAME)
	End Sub
End Class
