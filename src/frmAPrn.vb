' Prints an air balance report, with a preview or PDF variant, for the system records in a working
' file, through the GBLCoRep report engine. The form's first Activated event runs FormActivated
' once: it checks the printer, then Prn_Initialize sets up the engine and the RowName field table,
' then ExecPrint reads each system, loads and sorts its rooms, and hands them to Keitou1_AirPrn.
' Keitou1_AirPrn fills 14-row pages with subtotals and totals. PVTPrintStatus must be set through
' SetPrintStatus before activation, because it picks the mode, the prompts and the final display.
' Command1 sets PVTCancelFlag, and ChkCancel polls that flag between rows and records.
Option Strict Off
Option Explicit On
Friend Class frmAPrn
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Filled by mInitCtrlArray from two designer labels, so FormLoad must run first. ExecPrint
	''' writes the current system's code and name into them.
	''' </summary>
	Public lblKeitou(1) As Label ' 系統名
	'*******************************************************************************
	'*機能:   当おおよそを出力する。
	'*******************************************************************************
	Private Const OnePage_Maxline As Short = 14 '１ページの行数
	
	'フォームが終了するときにTrueにすると印刷を中止する
	Dim PVTCancelFlag As Boolean
	''' <summary>
	''' Stays 0 until the printer check passes in FormActivated, and is then set to 1, so the print
	''' body runs at most once per form.
	''' </summary>
	Dim PVTFrmActvateFlag As Short
	
	''' <summary>
	''' These drive the progress bar. PVTmaxcount is the record count times 100, and PVTcount is the
	''' finished records times 100, so percent = PVTcount / PVTmaxcount * 100. With 4 records,
	''' starting record 2 gives 100 / 400, which is 25%.
	''' </summary>
	Dim PVTcount As Double, PVTmaxcount As Double
	
	''' <summary>
	''' The report field names, indexed by page row (0 to 13) and column (0 to 11). InitFieldName
	''' fills them, and Keitou1_AirPrn and its blanking loop use them to address the form's fields.
	''' </summary>
	Dim RowName(OnePage_Maxline - 1, 11) As String
	
	''' <summary>
	''' Status 1 is preview, 2 is PDF output, and any other value is printing, going by the messages
	''' and labels chosen below.
	''' </summary>
	Dim PVTPrintStatus As Short
	''' <summary>
	''' Set by giSetObjFileName in Prn_Initialize and passed on to gDispPreviewOrPDF when the form
	''' closes.
	''' </summary>
	Dim PVTTempFile As String ' プレビュー、PDF出力用の一時ファイル名
	
	'*******************************************************************************
	'*機能       : 帳票の初期化（グローバル・初期出力）
	'*書式       : Function Prn_Initialize() As Integer
	'*DATE       : 01-04-93
	'*******************************************************************************
	Private Function Prn_Initialize() As Short
		' Returns 0 on success. It returns 9 when giSetObjFileName reports 999, and the
		' ISEC_COINITNAME code when that call fails. FormActivated runs ExecPrint only on 0, and
		' it skips the error message for any value above 4.
		Dim TopOffset, LeftOffset As Short
		Dim HeadLine, LineOffset As Integer
		Dim TopLimit, RowOffset As Integer
		Dim FooterOffset, RowLine As Integer
		Dim PrinterCount, Spacing As Integer
		Dim ColOffset, PageOffset As Integer
		Dim FormFileName, FormName As String
		Dim ret, ReturnCode As Short
		
		Const PrgIdName As String = "Prn_Initialize"
		
		GBLDebugTrace.ZZEnt((PrgIdName))
		
		'戻り値の初期化
		ReturnCode = 0
		
		'Initialize COREPORT
		
		GBL_Appli.GetPrintMargin(TopOffset, LeftOffset)
		
		HeadLine = 0
		RowOffset = 0
		LineOffset = 100
		
		' The row line value comes from the print status, so preview, PDF and printing can differ
		' in it.
		RowLine = PrintSub.glGetPrintStatus(PVTPrintStatus)

		Call CoPrint.GetLandscapeMargin(TopOffset, LeftOffset, TopLimit, FooterOffset)
		
		PrinterCount = 0
		Spacing = 0
		ColOffset = 0
		PageOffset = 0
		
		
		' The form layout file is looked up in the GBL_SYSD directory. ISEC_COINITNAME receives it
		' together with FormName.
		FormFileName = GBL_SYSD & "APFORM.CFX"

		' This call also yields FormName and the temporary file name. On 999 initialization stops
		' with code 9 before any engine setup.
		If PrintSub.giSetObjFileName(Me, PVTPrintStatus, "ACE エアバランス", FormName, PVTTempFile) = 999 Then
			ReturnCode = 9
			GoTo Prn_Init_Exit
		End If
		
		
		ret = GBLCoRep.ISEC_CoSetPrinterDriver(2, WorkBuffer(0))
		
		' A failed ISEC_COINITNAME ends initialization with its code. After it, each later call
		' overwrites ReturnCode, so only the last one decides what Prn_Initialize returns.
		ReturnCode = GBLCoRep.ISEC_COINITNAME(HeadLine, RowOffset, RowLine, LineOffset, TopLimit, FooterOffset, PrinterCount, Spacing, ColOffset, PageOffset, FormFileName, FormName, 0, "ACE エアバランス")
		If ReturnCode <> 0 Then
			GoTo Prn_Init_Exit
		End If
		
		ReturnCode = GBLCoRep.ISEC_COSetLong(2, 60, 0)
		
		ReturnCode = GBLCoRep.ISEC_COSetLong(4, 1, 0)
		
		ReturnCode = GBLCoRep.ISEC_COSetLong(10, -2147483630, 0)

		ReturnCode = GBLCoRep.ISEC_COSetLong(11, -2147483643, 0)
		
		ReturnCode = GBLCoRep.ISEC_COSetLong(5, 1, 0)
		
		ReturnCode = GBLCoRep.ISEC_CoSetString(6, "x", 0)
		
		' Runs only after a successful ISEC_COINITNAME. Keitou1_AirPrn depends on RowName being
		' filled here.
		Call InitFieldName()
		
' Reached both on success and on the two early exits.
Prn_Init_Exit: 
		'戻り値の設定
		Prn_Initialize = ReturnCode
		
		GBLDebugTrace.ZZExit((PrgIdName))
		
		Exit Function
	End Function
	'********************************************************************************
	'*機能       :  エアバランス印刷
	'*書式       : Function Keitou1_AirPrn(KEITOU,SELAIR(),num%) As Integer
	'*
	'*DATE       : 11-11-93
	'********************************************************************************
	Private Function Keitou1_AirPrn(ByRef KEITOU As typAck.KeitouInformRec, ByRef SELAIR() As typAcselair.SelAirRoomRec, ByRef Num As Integer, ByRef TALMEN As Double, ByRef TALYOU As Double, ByRef TALOA As Integer, ByRef TALSA As Integer, ByRef TALRA As Integer, ByRef TALSA2 As Integer, ByRef TALEA As Integer, ByRef TALBA As Integer) As Object
		' Prints SELAIR(1) to SELAIR(Num) in pages of OnePage_Maxline rows. Each page opens the
		' form, writes the header, the rows and blanks for unused rows, then the subtotal row, the
		' totals on the last page only, and the page out. The result is the last rtn: 9 on cancel,
		' otherwise the code of the final engine call. When Num is 0 no page is printed.
		Dim pk As Short
		Dim SYOUROOMA, SYOUROOMY, PageNo, TotalPage, wrk As Double
		Dim SYOUOA, SYOUSA, SYOURA, SyouSA2, SyouEA, SyouBala As Integer
		Dim i As Short
		Dim f, RowIdx, idx, col, wrk2 As Short
		Dim bufstr, strForm As String
		Dim k, rtn, l, ret As Short
		
		'デバッガー
		Const PrgIdName As String = "Keitou1_AirPrn"
		
		GBLDebugTrace.ZZEnt((PrgIdName))
		
		rtn = 0
		'印刷用パラメーターの設定
		
		TotalPage = Int(Num / OnePage_Maxline)
		' The page count rounds up. For Num 30, Int(30/14) is 2 and 30 Mod 14 is 2, so TotalPage
		' becomes 3.
		wrk2 = Num Mod OnePage_Maxline
		If wrk2 <> 0 Then
			TotalPage = TotalPage + 1
		End If
		
		' pk starts at 0, so the bar shows 10% before the first page.
		pk = pk + 10
		If pk > 100 Then
			pk = 100
		End If
		ProgressBar1.Value = pk
		Me.Refresh()
		
		PageNo = 0
		For k = 1 To Num Step OnePage_Maxline
			' The bar runs from 10% to 100% of this record's share. For PVTcount 100, PVTmaxcount
			' 400, k 15 and Num 30: 0.1 + 0.45 = 0.55, and (100 + 55) / 400 * 100 = 38.75, so Int
			' gives 38.
			pk = Int(((PVTcount + (0.1 + (k / Num * 0.9)) * 100) / PVTmaxcount) * 100)
			If pk > 100 Then
				pk = 100
			End If
			ProgressBar1.Value = pk
			Me.Refresh()
			
			strForm = ""
			' Starts a new page of the form. The row, subtotal and total fields below all belong
			' to this page.
			rtn = GBLCoRep.ISEC_COPrintForm(strForm, 0)
			
			f = 0 : RowIdx = 0
			SYOUROOMA = 0 : SYOUROOMY = 0
			SYOUOA = 0 : SYOUSA = 0 : SYOURA = 0
			SyouSA2 = 0
			SyouEA = 0
			SyouBala = 0
			' Rows k to k+13 make one page, clamped to Num. For Num 30 and k 29, l becomes 30, so
			' two rows print and f ends at 2.
			i = k
			l = k + 13
			
			PageNo = PageNo + 1
			If l > Num Then
				l = Num
			End If
			rtn = GBLCoRep.ISEC_CoPrintDataField("KeitouKigou", Trim(KEITOU.Kigou), 0)
			rtn = GBLCoRep.ISEC_CoPrintDataField("KeitouMei", Trim(KEITOU.Meisyou), 0)
			bufstr = "(" & Strf_.Strf(PageNo, 2, 0) & "/" & Strf_.Strf(TotalPage, 2, 0) & ")"
			rtn = GBLCoRep.ISEC_CoPrintDataField("Page", bufstr, 0)
			For idx = i To l
				f = f + 1
				
				bufstr = SELAIR(idx).RoomS
				' RowIdx counts from 0 within the page and picks the field-name row, so the page's
				' first record goes to RoomS1, RoomM1 and so on.
				rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 0), bufstr, 0)
				rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 1), Trim(SELAIR(idx).RoomM), 0)
				rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 2), Trim(SELAIR(idx).RoomN), 0)
				
				wrk = SELAIR(idx).ROOMA
				If wrk <> 0 Then
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 3), Strf_.Strf(wrk, 9, 1), 0)
				Else
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 3), " ", 0)
				End If
				
				wrk = SELAIR(idx).RoomY
				If wrk <> 0 Then
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 4), Strf_.Strf(wrk, 11, 1), 0)
				Else
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 4), " ", 0)
				End If
				
				wrk = SELAIR(idx).VN
				' VN is left blank for any system whose Syukei \ 10000 is 3, even when VN is
				' nonzero.
				If wrk <> 0 And KEITOU.Syukei \ 10000 <> 3 Then
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 5), Strf_.Strf(wrk, 3, 0), 0)
				Else
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 5), " ", 0)
				End If
				
				wrk = SELAIR(idx).OA
				' OA is printed, zero included, when any of OA, SA or RA is nonzero. When all
				' three are zero the field is cleared to a space.
				If wrk <> 0 Or SELAIR(idx).SA <> 0 Or SELAIR(idx).RA <> 0 Then
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 6), Strf_.Strf(wrk, 7, 0), 0)
				Else
					If wrk = 0 Then
						rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 6), " ", 0)
					End If
				End If
				
				wrk = SELAIR(idx).SA
				If wrk <> 0 Or SELAIR(idx).OA <> 0 Or SELAIR(idx).RA <> 0 Then
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 7), Strf_.Strf(wrk, 7, 0), 0)
				Else
					If wrk = 0 Then
						rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 7), " ", 0)
					End If
				End If
				
				wrk = SELAIR(idx).RA
				If wrk <> 0 Or SELAIR(idx).OA <> 0 Or SELAIR(idx).SA <> 0 Then
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 8), Strf_.Strf(wrk, 7, 0), 0)
				Else
					If wrk = 0 Then
						rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 8), " ", 0)
					End If
				End If
				
				wrk = SELAIR(idx).SA2
				If wrk <> 0 Then
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 9), Strf_.Strf(wrk, 7, 0), 0)
				Else
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 9), " ", 0)
				End If
				
				wrk = SELAIR(idx).EA
				If wrk <> 0 Then
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 10), Strf_.Strf(wrk, 7, 0), 0)
				Else
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 10), " ", 0)
				End If
				
				wrk = SELAIR(idx).Bala
				If wrk <> 0 Then
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 11), Strf_.Strf(wrk, 9, 0), 0)
				Else
					rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(RowIdx, 11), " ", 0)
				End If
				
				' Page subtotals add every printed row, including rows whose fields were shown
				' blank as zero.
				SYOUROOMA = SYOUROOMA + SELAIR(idx).ROOMA
				SYOUROOMY = SYOUROOMY + SELAIR(idx).RoomY
				
				SYOUOA = SYOUOA + SELAIR(idx).OA
				SYOUSA = SYOUSA + SELAIR(idx).SA
				SYOURA = SYOURA + SELAIR(idx).RA
				SyouSA2 = SyouSA2 + SELAIR(idx).SA2
				SyouEA = SyouEA + SELAIR(idx).EA
				SyouBala = SyouBala + SELAIR(idx).Bala
				
				RowIdx = RowIdx + 1
				
				' On cancel the partial page is stamped and output, the engine job is ended with
				' ISEC_ExceptionTerm, and 9 is returned. ExecPrint passes that 9 up, and
				' FormActivated treats it as above 4, so no error message appears.
				If ChkCancel() Then
					rtn = 9
					ret = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
					ret = GBLCoRep.ISEC_CoPrintOut(0)
					ret = GBLCoRep.ISEC_ExceptionTerm(0)
					GoTo COK
				End If
			Next idx
			' Because f is at most 14, this loop always reaches slots 15 and 16. For f = 2, slots
			' 3 to 14 are blanked through RowName(idx - 1), slot 15 writes the subtotals and
			' totals, and slot 16 writes YOJYOU.
			For idx = f + 1 To 16
				Select Case idx
					Case 15
						'合計行
						If Num <= OnePage_Maxline Then
							
							'小計の出力
							rtn = GBLCoRep.ISEC_CoPrintDataField("SYOUKEI", " ", 0)
							
							' With a single page the subtotal would repeat the grand total, so its
							' label and values are blanked.
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALMEN-2", " ", 0)
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALYOU-2", " ", 0)
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALOA-2", " ", 0)
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALSA-2", " ", 0)
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALRA-2", " ", 0)
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALSA3", " ", 0)
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALEA-2", " ", 0)
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALBA-2", " ", 0)
							
						Else
							' On multi-page reports every page shows its own subtotal in
							' parentheses, left-trimmed. A zero subtotal shows as a space.
							rtn = GBLCoRep.ISEC_CoPrintDataField("SYOUKEI", "（小               計）", 0)
							
							wrk = SYOUROOMA
							If wrk <> 0 Then
								bufstr = "(" & LTrim(Strf_.Strf(wrk, 9, 1)) & ")"
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALMEN-2", bufstr, 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALMEN-2", " ", 0)
							End If
							
							wrk = SYOUROOMY
							If wrk <> 0 Then
								bufstr = "(" & LTrim(Strf_.Strf(wrk, 11, 1)) & ")"
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALYOU-2", bufstr, 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALYOU-2", " ", 0)
							End If
							
							wrk = SYOUOA
							If wrk <> 0 Then
								bufstr = "(" & LTrim(Strf_.Strf(wrk, 7, 0)) & ")"
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALOA-2", bufstr, 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALOA-2", " ", 0)
							End If
							
							wrk = SYOUSA
							If wrk <> 0 Then
								bufstr = "(" & LTrim(Strf_.Strf(wrk, 7, 0)) & ")"
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALSA-2", bufstr, 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALSA-2", " ", 0)
							End If
							
							wrk = SYOURA
							If wrk <> 0 Then
								bufstr = "(" & LTrim(Strf_.Strf(wrk, 7, 0)) & ")"
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALRA-2", bufstr, 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALRA-2", " ", 0)
							End If
							
							wrk = SyouSA2
							If wrk <> 0 Then
								bufstr = "(" & LTrim(Strf_.Strf(wrk, 7, 0)) & ")"
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALSA3", bufstr, 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALSA3", " ", 0)
							End If
							
							wrk = SyouEA
							If wrk <> 0 Then
								bufstr = "(" & LTrim(Strf_.Strf(wrk, 7, 0)) & ")"
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALEA-2", bufstr, 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALEA-2", " ", 0)
							End If
							
							wrk = SyouBala
							If wrk <> 0 Then
								bufstr = "(" & LTrim(Strf_.Strf(wrk, 9, 0)) & ")"
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALBA-2", bufstr, 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALBA-2", " ", 0)
							End If
						End If
						
						'トータル行
						If l = Num Then
							' The grand totals come from GETAirBalance through ExecPrint. Only the
							' page holding the last row, where l equals Num, prints them.
							wrk = TALMEN
							If wrk <> 0 Then
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALMEN", Strf_.Strf(wrk, 9, 1), 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALMEN", " ", 0)
							End If
							
							wrk = TALYOU
							If wrk <> 0 Then
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALYOU", Strf_.Strf(wrk, 11, 1), 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALYOU", " ", 0)
							End If
							
							wrk = TALOA
							If wrk <> 0 Then
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALOA", Strf_.Strf(wrk, 7, 0), 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALOA", " ", 0)
							End If
							
							wrk = TALSA
							If wrk <> 0 Then
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALSA", Strf_.Strf(wrk, 7, 0), 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALSA", " ", 0)
							End If
							
							wrk = TALRA
							If wrk <> 0 Then
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALRA", Strf_.Strf(wrk, 7, 0), 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALRA", " ", 0)
							End If
							
							wrk = TALSA2
							If wrk <> 0 Then
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALSA2", Strf_.Strf(wrk, 7, 0), 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALSA2", " ", 0)
							End If
							
							wrk = TALEA
							If wrk <> 0 Then
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALEA", Strf_.Strf(wrk, 7, 0), 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALEA", " ", 0)
							End If
							
							wrk = TALBA
							If wrk <> 0 Then
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALBA", Strf_.Strf(wrk, 9, 0), 0)
							Else
								rtn = GBLCoRep.ISEC_CoPrintDataField("TALBA", " ", 0)
							End If
						Else
							' Earlier pages clear the total fields, so only the last page carries
							' figures.
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALMEN", " ", 0)
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALYOU", " ", 0)
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALOA", " ", 0)
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALSA", " ", 0)
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALRA", " ", 0)
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALSA2", " ", 0)
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALEA", " ", 0)
							rtn = GBLCoRep.ISEC_CoPrintDataField("TALBA", " ", 0)
						End If
						
					Case 16
						'トータル行
						If l = Num Then
							' The last page prints TALOA minus TALBA even when it is zero. For
							' example, TALOA 5000 and TALBA 4800 print 200. On other pages this
							' field is not written.
							wrk = TALOA - TALBA
							rtn = GBLCoRep.ISEC_CoPrintDataField("YOJYOU", Strf_.Strf(wrk, 9, 0), 0)
						End If
						
					Case Else
						
						
						For col = 0 To 11
							rtn = GBLCoRep.ISEC_CoPrintDataField(RowName(idx - 1, col), " ", 0)
						Next 
				End Select
				
				If ChkCancel() Then
					rtn = 9
					ret = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
					ret = GBLCoRep.ISEC_CoPrintOut(0)
					ret = GBLCoRep.ISEC_ExceptionTerm(0)
					GoTo COK
				End If
			Next idx
			
			' Page header, footer and page number come first, then the edition stamp, and then the
			' finished page is output.
			Call PrintSub.gPrintHeadFootPageNo(1, 1)
			
			ret = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
			rtn = GBLCoRep.ISEC_CoPrintOut(0)
			
		Next k
		
' Reached after the last page or by the cancel jumps. rtn then holds 9 or the last engine result.
COK: 
		Keitou1_AirPrn = rtn
		GBLDebugTrace.ZZExit((PrgIdName & " " & CStr(rtn)))
	End Function
	
	'********************************************************************************
	'*機能       :  印刷実行
	'*書式       : Function ExecPrint() As Integer
	'*DATE       : 06-Nov-1992
	'*******************************************************************************
	Private Function ExecPrint() As Short
		
		' GETAirBalance fills this array and Keitou1_AirPrn reads it from index 1, so at most 1200
		' rooms fit per system.
		Dim SELAIR(1200) As typAcselair.SelAirRoomRec
		Dim SyukeiMax2 As Integer
		Dim i, ret, rtn, SelFile, SelFileMax, syukei, pk As Short
		Dim TALMEN, TALYOU As Double
		Dim TALOA, TALSA, TALRA, TALSA2, TALBA, TALEA As Integer

		'デバッガー
		Const PrgIdName As String = "ExecPrint"
		
		GBLDebugTrace.ZZEnt((PrgIdName))
		
		'戻り値の初期化
		ret = 0
		
		' Opens the working system file for random reads with records the size of GBL_KEITOU. The
		' record count is the file length divided by that size.
		SelFile = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".KEI", "RAND_R", Len(GBL_KEITOU))
		SelFileMax = LOF(SelFile) / Len(GBL_KEITOU)
		' Each record is worth 100 progress units, so PVTmaxcount matches the scale used in
		' Keitou1_AirPrn.
		PVTmaxcount = SelFileMax * 100
		
		For i = 1 To SelFileMax
			'系統情報を出力する為のデータを読み込む
			GBL_KEITOU.Kigou = ""
			GBL_KEITOU.Meisyou = ""
			' Kigou and Meisyou are cleared first, so a read never leaves a previous record's
			' strings behind.
			FileGet(SelFile, GBL_KEITOU, i)
			
			' The thousands of DiscrimNo are the system type, e.g. DiscrimNo 2501 gives 2.
			syukei = GBL_KEITOU.DiscrimNo \ 1000
			' Only records flagged for printing whose type is 2 or 3 are printed. All others just
			' advance the progress bar.
			If GBL_KEITOU.PrintFG = 1 And (syukei = 2 Or syukei = 3) Then
				
				PVTcount = (i - 1) * 100
				pk = Int(((PVTcount) / PVTmaxcount) * 100)
				If pk > 100 Then
					pk = 100
				End If
				ProgressBar1.Value = pk
				Me.Refresh()
				
				' Loads the current system's rooms, their count and the grand totals. Any nonzero
				' result stops all printing with that code.
				rtn = GETAirBalance(SELAIR, SyukeiMax2, TALMEN, TALYOU, TALOA, TALSA, TALRA, TALSA2, TALEA, TALBA)
				If rtn <> 0 Then
					ret = rtn
					GoTo ORI_VB6_EXEC_PRINT_EXIT
				End If
				
				pk = Int((((i - 1) + 0.1) * 100) / PVTmaxcount * 100)
				If pk > 100 Then
					pk = 100
				End If
				ProgressBar1.Value = pk
				Me.Refresh()
				
				' Sorts the loaded rooms before printing, so the row order on the pages is the
				' sorted order.
				Call KtoRoomSORT(SELAIR, SyukeiMax2)
				
				lblKeitou(0).Text = (GBL_KEITOU.Kigou)
				lblKeitou(1).Text = (GBL_KEITOU.Meisyou)
				rtn = Keitou1_AirPrn(GBL_KEITOU, SELAIR, SyukeiMax2, TALMEN, TALYOU, TALOA, TALSA, TALRA, TALSA2, TALEA, TALBA)
				If rtn <> 0 Then
					ret = rtn
					GoTo ORI_VB6_EXEC_PRINT_EXIT
				End If
				
			End If
			
			'キャンセルチェック
			If ChkCancel() Then
				rtn = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
				
				rtn = GBLCoRep.ISEC_CoPrintOut(0)
				rtn = GBLCoRep.ISEC_ExceptionTerm(0)
				ret = 9
				GoTo ORI_VB6_EXEC_PRINT_EXIT 'エラー時のリターン
			End If
			
			PVTcount = i * 100
			pk = Int(((PVTcount) / PVTmaxcount) * 100)
			If pk > 100 Then
				pk = 100
			End If
			ProgressBar1.Value = pk
			
			Me.Refresh()
		Next 
		
		' The normal engine end runs only after every record. Error and cancel paths skip it; the
		' cancel paths use ISEC_ExceptionTerm instead.
		rtn = GBLCoRep.ISEC_COTerm(0)
		
ORI_VB6_EXEC_PRINT_EXIT: 
		' Runs on every exit path, so the system file is closed even after an error or a cancel.
		FileClose()
		'戻り値の設定
		ExecPrint = ret
		
		GBLDebugTrace.ZZExit((PrgIdName & " " & CStr(ret)))
		Exit Function
	End Function
	
	'********************************************************************************
	'*機能       :  キャンセルチェック
	'*書式       :  function ChkCancel() as boolean
	'*返り値     : False 未キャンセル
	' *  True キャンセル
	'
	'********************************************************************************
	Private Function ChkCancel() As Boolean
		' DoEvents lets a pending Command1 click run and set PVTCancelFlag. Callers poll this once
		' per row, so a cancel takes effect within one row.
		Dim bRtn As Boolean
		
		'デバッガー
		Const PrgIdName As String = "ChkCancel"
		
		GBLDebugTrace.ZZEnt((PrgIdName))
		
		System.Windows.Forms.Application.DoEvents()
		bRtn = PVTCancelFlag
		
		GBLDebugTrace.ZZExit((PrgIdName))
		
		'戻り値の設定
		ChkCancel = bRtn
		
		Exit Function
	End Function
	
	
	'カラム名のセット
	Private Sub InitFieldName()
		
		' Row r gets the suffix r + 1 on every column name, matching the field names in the form
		' file.
		RowName(0, 0) = "RoomS1"
		RowName(0, 1) = "RoomM1"
		RowName(0, 2) = "RoomN1"
		RowName(0, 3) = "RoomA1"
		RowName(0, 4) = "RoomY1"
		RowName(0, 5) = "VN1"
		RowName(0, 6) = "OA1"
		RowName(0, 7) = "SAA1"
		RowName(0, 8) = "RA1"
		RowName(0, 9) = "SAB1"
		RowName(0, 10) = "EA1"
		RowName(0, 11) = "Bala1"
		
		RowName(1, 0) = "RoomS2"
		RowName(1, 1) = "RoomM2"
		RowName(1, 2) = "RoomN2"
		RowName(1, 3) = "RoomA2"
		RowName(1, 4) = "RoomY2"
		RowName(1, 5) = "VN2"
		RowName(1, 6) = "OA2"
		RowName(1, 7) = "SAA2"
		RowName(1, 8) = "RA2"
		RowName(1, 9) = "SAB2"
		RowName(1, 10) = "EA2"
		RowName(1, 11) = "Bala2"
		
		RowName(2, 0) = "RoomS3"
		RowName(2, 1) = "RoomM3"
		RowName(2, 2) = "RoomN3"
		RowName(2, 3) = "RoomA3"
		RowName(2, 4) = "RoomY3"
		RowName(2, 5) = "VN3"
		RowName(2, 6) = "OA3"
		RowName(2, 7) = "SAA3"
		RowName(2, 8) = "RA3"
		RowName(2, 9) = "SAB3"
		RowName(2, 10) = "EA3"
		RowName(2, 11) = "Bala3"
		
		RowName(3, 0) = "RoomS4"
		RowName(3, 1) = "RoomM4"
		RowName(3, 2) = "RoomN4"
		RowName(3, 3) = "RoomA4"
		RowName(3, 4) = "RoomY4"
		RowName(3, 5) = "VN4"
		RowName(3, 6) = "OA4"
		RowName(3, 7) = "SAA4"
		RowName(3, 8) = "RA4"
		RowName(3, 9) = "SAB4"
		RowName(3, 10) = "EA4"
		RowName(3, 11) = "Bala4"
		
		RowName(4, 0) = "RoomS5"
		RowName(4, 1) = "RoomM5"
		RowName(4, 2) = "RoomN5"
		RowName(4, 3) = "RoomA5"
		RowName(4, 4) = "RoomY5"
		RowName(4, 5) = "VN5"
		RowName(4, 6) = "OA5"
		RowName(4, 7) = "SAA5"
		RowName(4, 8) = "RA5"
		RowName(4, 9) = "SAB5"
		RowName(4, 10) = "EA5"
		RowName(4, 11) = "Bala5"
		
		RowName(5, 0) = "RoomS6"
		RowName(5, 1) = "RoomM6"
		RowName(5, 2) = "RoomN6"
		RowName(5, 3) = "RoomA6"
		RowName(5, 4) = "RoomY6"
		RowName(5, 5) = "VN6"
		RowName(5, 6) = "OA6"
		RowName(5, 7) = "SAA6"
		RowName(5, 8) = "RA6"
		RowName(5, 9) = "SAB6"
		RowName(5, 10) = "EA6"
		RowName(5, 11) = "Bala6"
		
		RowName(6, 0) = "RoomS7"
		RowName(6, 1) = "RoomM7"
		RowName(6, 2) = "RoomN7"
		RowName(6, 3) = "RoomA7"
		RowName(6, 4) = "RoomY7"
		RowName(6, 5) = "VN7"
		RowName(6, 6) = "OA7"
		RowName(6, 7) = "SAA7"
		RowName(6, 8) = "RA7"
		RowName(6, 9) = "SAB7"
		RowName(6, 10) = "EA7"
		RowName(6, 11) = "Bala7"
		
		RowName(7, 0) = "RoomS8"
		RowName(7, 1) = "RoomM8"
		RowName(7, 2) = "RoomN8"
		RowName(7, 3) = "RoomA8"
		RowName(7, 4) = "RoomY8"
		RowName(7, 5) = "VN8"
		RowName(7, 6) = "OA8"
		RowName(7, 7) = "SAA8"
		RowName(7, 8) = "RA8"
		RowName(7, 9) = "SAB8"
		RowName(7, 10) = "EA8"
		RowName(7, 11) = "Bala8"
		
		
		RowName(8, 0) = "RoomS9"
		RowName(8, 1) = "RoomM9"
		RowName(8, 2) = "RoomN9"
		RowName(8, 3) = "RoomA9"
		RowName(8, 4) = "RoomY9"
		RowName(8, 5) = "VN9"
		RowName(8, 6) = "OA9"
		RowName(8, 7) = "SAA9"
		RowName(8, 8) = "RA9"
		RowName(8, 9) = "SAB9"
		RowName(8, 10) = "EA9"
		RowName(8, 11) = "Bala9"
		
		RowName(9, 0) = "RoomS10"
		RowName(9, 1) = "RoomM10"
		RowName(9, 2) = "RoomN10"
		RowName(9, 3) = "RoomA10"
		RowName(9, 4) = "RoomY10"
		RowName(9, 5) = "VN10"
		RowName(9, 6) = "OA10"
		RowName(9, 7) = "SAA10"
		RowName(9, 8) = "RA10"
		RowName(9, 9) = "SAB10"
		RowName(9, 10) = "EA10"
		RowName(9, 11) = "Bala10"
		
		RowName(10, 0) = "RoomS11"
		RowName(10, 1) = "RoomM11"
		RowName(10, 2) = "RoomN11"
		RowName(10, 3) = "RoomA11"
		RowName(10, 4) = "RoomY11"
		RowName(10, 5) = "VN11"
		RowName(10, 6) = "OA11"
		RowName(10, 7) = "SAA11"
		RowName(10, 8) = "RA11"
		RowName(10, 9) = "SAB11"
		RowName(10, 10) = "EA11"
		RowName(10, 11) = "Bala11"
		
		RowName(11, 0) = "RoomS12"
		RowName(11, 1) = "RoomM12"
		RowName(11, 2) = "RoomN12"
		RowName(11, 3) = "RoomA12"
		RowName(11, 4) = "RoomY12"
		RowName(11, 5) = "VN12"
		RowName(11, 6) = "OA12"
		RowName(11, 7) = "SAA12"
		RowName(11, 8) = "RA12"
		RowName(11, 9) = "SAB12"
		RowName(11, 10) = "EA12"
		RowName(11, 11) = "Bala12"
		
		
		RowName(12, 0) = "RoomS13"
		RowName(12, 1) = "RoomM13"
		RowName(12, 2) = "RoomN13"
		RowName(12, 3) = "RoomA13"
		RowName(12, 4) = "RoomY13"
		RowName(12, 5) = "VN13"
		RowName(12, 6) = "OA13"
		RowName(12, 7) = "SAA13"
		RowName(12, 8) = "RA13"
		RowName(12, 9) = "SAB13"
		RowName(12, 10) = "EA13"
		RowName(12, 11) = "Bala13"
		
		RowName(13, 0) = "RoomS14"
		RowName(13, 1) = "RoomM14"
		RowName(13, 2) = "RoomN14"
		RowName(13, 3) = "RoomA14"
		RowName(13, 4) = "RoomY14"
		RowName(13, 5) = "VN14"
		RowName(13, 6) = "OA14"
		RowName(13, 7) = "SAA14"
		RowName(13, 8) = "RA14"
		RowName(13, 9) = "SAB14"
		RowName(13, 10) = "EA14"
		RowName(13, 11) = "Bala14"
		
	End Sub
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		' Only sets the flag, after the user confirms with OK. Printing stops at the next
		' ChkCancel, and the prompt wording follows PVTPrintStatus.
		Dim ret As Short
		
		'デバッガー
		Const PrgIdName As String = "me:Command1_Click"
		
		GBLDebugTrace.ZZStart((PrgIdName))
		If PVTPrintStatus = 1 Then
			ret = MsgBox(" プレビューを中断してもよいですか", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Me.Text)
		ElseIf PVTPrintStatus = 2 Then 
			ret = MsgBox(" PDF出力を中断してもよいですか", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Me.Text)
		Else
			ret = MsgBox(" 印刷を中断してもよいですか", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Me.Text)
		End If
		If ret = MsgBoxResult.Ok Then
			PVTCancelFlag = True
		End If
	End Sub
	
	'******************************************************************************
	'*機能   ：フォームを初期表示したときにイベントプロシージャ                
	'*
	'*呼び元 ：                                                                 
	'* それから、ユーザーが選択したオプションを使用して帳票を                   
	'*処理     ：  印刷する。                                                   
	'*その他 ：                                                                 
	'****************************************************************************** 
	Public Sub FormActivated()
		Dim ret As Short
		Dim msg As String
		
		
		'デバッガー
		Const PrgIdName As String = "frmAPrn:FormActivated"
		
		GBLDebugTrace.ZZStart((PrgIdName))
		
		On Error GoTo ORI_VB6_FORM_ACTIVATED_ERR
		
		' The second guard against re-running. FormActivated is public and can be called directly,
		' not only from the Activated handler.
		If PVTFrmActvateFlag = 0 Then
			'プリンタがオンラインか調べる
			ret = GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
			' If the printer is not ready, the form closes before any engine setup, and no preview
			' or PDF display follows.
			If ret <> 0 Then
				Call Close()
				Exit Sub
			End If
			
			PVTFrmActvateFlag = 1
			Label1.Text = ("印刷中です")
			If PVTPrintStatus = 1 Then
				Label1.Text = "プレビュー準備中です"
			ElseIf PVTPrintStatus = 2 Then 
				Label1.Text = "PDF出力中です"
			End If
			
			ProgressBar1.Value = 0
			Me.Refresh()
			
			ret = Prn_Initialize()
			' Codes above 4, such as 9 from giSetObjFileName, skip both printing and the error
			' message. Codes 1 to 4 skip ExecPrint and show the message.
			If ret > 4 Then
				GoTo NextForms
			End If
			
			If ret = 0 Then
				ret = ExecPrint()
			End If
			If ret > 4 Then
				GoTo NextForms
			End If
			
			' Any other nonzero result, and any runtime error through On Error, lands here. The
			' message shows whatever Err currently holds, then the engine job is ended and all
			' files are closed.
			If ret <> 0 Then
				
				
ORI_VB6_FORM_ACTIVATED_ERR: 
				msg = "印刷中にエラーが生じました" & vbCr
				msg = msg & Err.Description & "(" & Err.Number & ")" & vbCr
				MsgBox(msg & vbCr & "印刷を中止します", MsgBoxStyle.Critical, My.Application.Info.ProductName)
				Call GBLCoRep.ISEC_ExceptionTerm(0)
				Call FileClose()
			End If
		End If
		
' Every path reaches this point. The form closes, and ret, the mode and the temporary file go to
' gDispPreviewOrPDF, which decides what to show.
NextForms: 
		Call Close()
		Call PrintSub.gDispPreviewOrPDF(ret, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 エアバランス", Me.Text)
		
		GBLDebugTrace.ZZExit((PrgIdName))
		
	End Sub
	
	Public Sub FormLoad()
		
		'デバッガー
		Const PrgIdName As String = "me:Form_Load"
		
		GBLDebugTrace.ZZStart((PrgIdName))
		
		' Fills the label array and resets both flags. This must happen before activation, because
		' ExecPrint writes to lblKeitou and FormActivated tests PVTFrmActvateFlag.
		Call mInitCtrlArray()
		PVTFrmActvateFlag = 0
		PVTCancelFlag = False
		
	End Sub
	
	Public Sub SetPrintStatus(ByRef intPrint As Short)
		
		'デバッガー
		Const PrgIdName As String = "SetPrintStatus"
		
		GBLDebugTrace.ZZEnt((PrgIdName))
		
		' Stored for Prn_Initialize, the prompts, the labels and the final display. It must be set
		' before the form activates.
		PVTPrintStatus = intPrint
		
		GBLDebugTrace.ZZExit((PrgIdName))
		
	End Sub
	
	
	''' <summary>
	''' Set on the first Activated event, so a later activation does not start printing again.
	''' </summary>
	Private PVT_IsExecActivated As Boolean
	''' <summary>
	''' Returned by goGetFormPreview and passed to gDispPreviewOrPDF when the form closes.
	''' </summary>
	Private PVT_FrmPreview As Object
	
	Public Function goGetFormPreview() As Object
		
		goGetFormPreview = PVT_FrmPreview
		
	End Function
	
	Public Property gblsExecActivated() As Boolean
		Get
			
			gblsExecActivated = PVT_IsExecActivated
			
		End Get
		Set(ByVal Value As Boolean)
			
			PVT_IsExecActivated = Value
			
		End Set
	End Property
	
	Private Sub frmAPrn_Activated(ByVal EventSender As Object, ByVal EventArgs As EventArgs) Handles MyBase.Activated
		' Activated can fire many times during the run, for example after message boxes. Only the
		' first one starts FormActivated.
		If PVT_IsExecActivated = False Then
			PVT_IsExecActivated = True
			Call FormActivated()
		End If
	End Sub
	
	Private Sub mInitCtrlArray()
		
		'デバッガー
		Const PrgIdName As String = "mInitCtrlArray"
		
		GBLDebugTrace.ZZEnt((PrgIdName))
		
		' Maps the two designer labels into lblKeitou so that code can address them by index.
		lblKeitou(0) = _lblKeitou_0
		lblKeitou(1) = _lblKeitou_1
		
		GBLDebugTrace.ZZExit((PrgIdName))
		
	End Sub
	
End Class
