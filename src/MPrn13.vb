' Prints one psychrometric-chart page for each air-conditioning system of a desiccant calculation:
' it draws the chart through the GBLCoRep print engine and fills the page's data fields.
' MPrn13_PrnInitialize has to run first, because it picks line widths from the printer quality
' value and opens the engine; it reads the status that SetPrintStatus stores. MPrn13_ExecPrint
' then loads the system list and, for each system, switches to a fresh chart form and calls
' PrnSENZU. PrnSENZU draws the fixed scales through drawSenzuBaselineHC, plots the cooling and
' heating state points through PlotSenzuSub and fills the tables through PrnFOOTN. All drawing
' goes through gline, the circle helpers and the text helpers, which map chart units to device
' units with the shared gblSenzu origin and scales. The progress bar and cancel flag on frmMPrn13
' are checked between steps.
Option Strict Off
Option Explicit On
Imports Arith

Partial Module MPrn13
	
	''' <summary>
	''' Line widths handed to ISEC_CoSetLine. MPrn13_PrnInitialize sets them from the printer
	''' quality value, and they stay 0 until it runs. The draw routines use LINE_WIDTH_1 as the
	''' normal width, halve it for fine grid lines, and use LINE_WIDTH_2 for heavy lines such as the
	''' saturation curve, the chart end lines and the protractor arcs.
	''' </summary>
	Private LINE_WIDTH_1 As Integer
	Private LINE_WIDTH_2 As Integer
	Private LINE_WIDTH_3 As Integer
	''' <summary>
	''' Set to True right after ISEC_COINITNAME is called in MPrn13_PrnInitialize.
	''' </summary>
	Private PVTPrintOpenFlag As Boolean
	Private PVT_Title As String
	''' <summary>
	''' Quality value reported by ISEC_CoGetPrinterQuality; only the width tiers in
	''' MPrn13_PrnInitialize read it.
	''' </summary>
	Private prndpi As Single
	''' <summary>
	''' Stored by SetPrintStatus and passed to glGetPrintStatus and giSetObjFileName during
	''' MPrn13_PrnInitialize, so it has to be set before that call.
	''' </summary>
	Private PVTPrintStatus As Short
	''' <summary>
	''' Passed to giSetObjFileName together with the form name during MPrn13_PrnInitialize;
	''' GetPVTTempFile returns whatever it holds afterwards.
	''' </summary>
	Private PVTTempFile As String
	
	'''ーーーーーーーー
	'''　定数定義
	'''ーーーーーーーー
	
	Private Const REI_4SUB_INDEX As Short = 10 '最大件数
	Private Const DAN_4SUB_INDEX As Short = 10 '最大件数
	
	''' <summary>
	''' Point captions indexed (point, kind): column 1 holds the cooling captions and column 2 the
	''' heating ones, matching kind 1 and 2 in PlotSenzuSub. Rows 1 to 6 carry text and rows 7 to 9
	''' are blank.
	''' </summary>
	Private TI(10, 2) As String
	''' <summary>
	''' Connection table. Column 0 is the key that SearchKessen matches and column 1 is the comma
	''' list that PlotSenzuSub parses. Init_Kessen fills only rows 1 and 9.
	''' </summary>
	Private Kessen(15, 1) As String
	
	''' <summary>
	''' Fills a circle of radius R in chart units. It is black when FC is exactly "BLACK"; any other
	''' value, such as the "WHITE" used under labels, takes the second branch. Both branches end
	''' with long setting 4 at 1 and pattern 11 selected, the state that MPrn13_PrnInitialize and
	''' drawSenzuBaselineHC set up, so later lines and fills see the same settings as before the
	''' call.
	''' </summary>
	Private Sub gcirclefillcolor(ByRef xo As Single, ByRef yo As Single, ByRef R As Integer, ByRef FC As String)
		Dim rtn As Integer
		
		If FC = "BLACK" Then
			rtn = AppMain.GBLCoRep.ISEC_COSetLong(4, 1, 0)
			rtn = AppMain.GBLCoRep.ISEC_CoSetPattern(0, 0)
			Call gcirclefill(xo, yo, R)
			rtn = AppMain.GBLCoRep.ISEC_CoSetPattern(11, 0)
		Else
			rtn = AppMain.GBLCoRep.ISEC_COSetLong(4, 0, 0)
			rtn = AppMain.GBLCoRep.ISEC_CoSetPattern(11, 0)
			Call gcirclefill(xo, yo, R)
			rtn = AppMain.GBLCoRep.ISEC_COSetLong(4, 1, 0)
		End If
	End Sub
	
	''' <summary>
	''' Searches Kessen rows 1 to 12 in order and returns the first row whose key matches, or 0 when
	''' none does. With the keys Init_Kessen stores, "SENZUC1" gives 1 and "SENZUH1" gives 9.
	''' </summary>
	Private Sub SearchKessen(ByRef arg As String, ByRef lary As Short)
		Dim i As Short
		
		lary = 0
		For i = 1 To 12
			If Kessen(i, 0) = arg Then
				lary = i
				Exit For
			End If
		Next
	End Sub
	
	''' <summary>
	''' Refills Kessen and TI each time MPrn13_ExecPrint starts, so every print run works from the
	''' same tables.
	''' </summary>
	Private Sub Init_Kessen()
		AppMain.GBLDebugTrace.ZZEnt("Init_Kessen")
		
		' The cooling list gives 6 points and 4 lines, followed by the pairs 2-3, 3-4, 1-6 and 3-5
		' that PlotSenzuSub joins.
		Kessen(1, 0) = "SENZUC1"
		Kessen(1, 1) = "6, 4, 2, 3, 3, 4, 1, 6, 3, 5"
		' The heating list gives 6 points and 6 lines, followed by the pairs 4-6, 4-3, 2-3, 3-4,
		' 5-3 and 1-6.
		Kessen(9, 0) = "SENZUH1"
		Kessen(9, 1) = "6, 6, 4, 6, 4, 3, 2, 3, 3, 4, 5, 3, 1, 6"
		
		TI(1, 1) = "①室内空気"
		TI(2, 1) = "②設計用外気"
		TI(3, 1) = "③コイル出口空気"
		TI(4, 1) = "④吹出空気（ロータ通過後空気（外気側））"
		TI(5, 1) = "⑤除湿限界点"
		TI(6, 1) = "⑥再生空気"
		TI(7, 1) = ""
		TI(8, 1) = ""
		TI(9, 1) = ""
		
		TI(1, 2) = "①室内空気"
		TI(2, 2) = "②設計用外気"
		TI(3, 2) = "③コイル出口空気"
		TI(4, 2) = "④ロータ通過後空気（外気側・補正前）"
		TI(5, 2) = "⑤加湿限界点"
		TI(6, 2) = "⑥吹出空気"
		TI(7, 2) = ""
		TI(8, 2) = ""
		TI(9, 2) = ""
		
		AppMain.GBLDebugTrace.ZZExit("Init_Kessen")
	End Sub
	
	''''******************************************************************************
	''''*　関　数　名：MPrn13_ExecPrint
	''''*
	''''*　機能＆戻値：帳票を打ち出す.
	''''*            戻値 = ノーマルリターン or エラーリターン
	''''*            ノーマルリターン = 0      エラーリターン <> 0
	''''*　備考　　　：
	''''******************************************************************************
	
	Public Function MPrn13_ExecPrint() As Short
		' Filled by ReadSDUKei and then used as the number of systems to print; a value of 0 ends
		' the run with result 5.
		Dim PVTPrnKindFlag As Short
		Dim rtn As Short
		Dim printResult, szindex As Short
		Dim SDUDATA As TypAcsdu.SDUInformRec
		Dim ERR_STR As String
		Dim KEITOU(150) As typAck.KeitouInformRec
		' Result codes: 0 after all pages, 5 for an empty system list, the failing step's code on
		' an abort, or the PrnSENZU code when the cancel flag is seen after a page.
		printResult = 0
		
		On Error GoTo ERR_RTN
		AppMain.GBLDebugTrace.ZZEnt("MPrn13_ExecPrint")
		
		'------------------------------
		' set kessen init values 
		'------------------------------
		Init_Kessen()
		
		' Loads the systems into KEITOU, indexed from 1, and the count into PVTPrnKindFlag. Any
		' nonzero return aborts the run.
		rtn = SDUPrnSub.ReadSDUKei(PVTPrnKindFlag, KEITOU)
		If rtn Then
			' Each failure path still fills TAIOHNEN and flushes the current page with
			' ISEC_CoPrintOut. It then shuts the engine down through MPrn13_ExceptionTerm and
			' returns the failing code.
			printResult = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
			printResult = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
			Call MPrn13_ExceptionTerm()
			printResult = rtn
			GoTo ERR_EXIT
		End If
		' An empty system list still flushes a page before the engine is shut down.
		If PVTPrnKindFlag = 0 Then
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
			printResult = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
			Call MPrn13_ExceptionTerm()
			printResult = 5
			GoTo ERR_EXIT
		End If
		
		For szindex = 1 To PVTPrnKindFlag
			' Reads the calculation record of the szindex-th system. A negative return aborts the
			' whole run; a positive one skips this system, and no page is printed for it.
			rtn = SDUPrnSub.ReadSDUDT(szindex, SDUDATA, KEITOU)
			If rtn < 0 Then
				printResult = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
				printResult = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
				Call MPrn13_ExceptionTerm()
				printResult = rtn
				GoTo ERR_EXIT
			ElseIf rtn > 0 Then
				Continue For
			End If
			' PrnSENZU, PrnFOOTN, CalcACUSHF and the labels below read the current system from
			' gblAce.GBL_KEITOU, not from a parameter, so it must be set before PrnSENZU runs.
			gblAce.GBL_KEITOU = KEITOU(szindex) ' reload global keito
			
			'=== 現在行っている処理
			frmMPrn13.lblKeitou(0).Text = gblAce.GBL_KEITOU.Kigou
			frmMPrn13.lblKeitou(1).Text = gblAce.GBL_KEITOU.Meisyou
			
			' Each system gets its own NM11.CFX form from the system directory.
			' GBLPrintingFormName records that name for AceSanteiDspSub.
			rtn = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "NM11.CFX", VB_v4x.WorkBuffer(0))
			AceSanteiDspSub.GBLPrintingFormName = "NM11.CFX"
			
			If rtn < 0 Then
				printResult = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
				printResult = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
				Call MPrn13_ExceptionTerm()
				printResult = rtn
				GoTo ERR_EXIT
			End If
			' データ
			ERR_STR = ""
			rtn = AppMain.GBLCoRep.ISEC_COPrintForm(ERR_STR, 0)
			
			' szindex and the count become ILP and KCNT in PrnSENZU, which uses them to place this
			' page's slice of the progress bar.
			rtn = PrnSENZU(szindex, PVTPrnKindFlag, SDUDATA)
			If rtn < 0 Then
				printResult = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
				printResult = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
				Call MPrn13_ExceptionTerm()
				printResult = rtn
				GoTo ERR_EXIT
			End If
			'--------------------------------
			'   印刷中止チェック
			'--------------------------------
			If frmMPrn13.ChkCancel = True Then
				' On cancel the current page is still flushed, and the engine is closed with
				' ISEC_COTerm rather than the exception path. The result is the PrnSENZU code,
				' which is 9 when PrnSENZU itself saw the cancel.
				printResult = rtn
				rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
				rtn = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
				rtn = AppMain.GBLCoRep.ISEC_COTerm(0)
				GoTo ERR_EXIT
			End If
			' After a finished page come the header, footer and page number, then TAIOHNEN, and
			' ISEC_CoPrintOut emits the page.
			Call PrintSub.gPrintHeadFootPageNo(1, 2)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
		Next 
		' On a normal end the engine is closed once, after the last page.
		rtn = AppMain.GBLCoRep.ISEC_COTerm(0)
ERR_EXIT: 
		MPrn13_ExecPrint = printResult
		AppMain.GBLDebugTrace.ZZExit("MPrn13_ExecPrint " & printResult)
		Exit Function
		
ERR_RTN: 
		' Runtime errors are re-raised with their original number, source and description.
		Err.Raise(Err.Number, Err.Source, Err.Description)
	End Function
	
	''' <summary>
	''' Exception shutdown of the print engine. MPrn13_ExecPrint uses it on each failing step
	''' instead of ISEC_COTerm.
	''' </summary>
	Public Sub MPrn13_ExceptionTerm()
		AppMain.GBLCoRep.ISEC_ExceptionTerm(0)
	End Sub
	
	''''******************************************************************************
	''''*　関　数　名：MPrn13_PrnInitialize
	''''*
	''''*　機能＆戻値：帳票 初期設定
	''''*            戻値 = ノーマルリターン or エラーリターン
	''''*            ノーマルリターン = 0      エラーリターン <> 0
	''''*　備考　　：
	''''*　作成日付：2017/06
	''''*
	''''******************************************************************************
	
	Public Function MPrn13_PrnInitialize() As Short
		
		Dim XOFSA As Short
		Dim YOFSA As Short
		Dim XOFSB As Integer
		Dim YOFSB As Integer
		Dim XLEA As Integer
		Dim XLEB As Integer
		Dim XLAND As Integer
		Dim YLAND As Integer
		Dim xva As Integer
		Dim yva As Integer
		Dim xle As Integer
		Dim yle As Integer
		Dim LocalVersion As String
		Dim PVTMaxFormName As String
		Dim rtnSub As Short
		Dim rtn As Short
		
		On Error GoTo ERR_RTN
		
		AppMain.GBLDebugTrace.ZZEnt("MPrn13_PrnInitialize")
		Call AppMain.GBLCoRep.ISEC_CoGetPrinterQuality(prndpi)
		' Three quality tiers set the widths: below 300 gives 1/28/70, 300 to 399 gives 1/15/40,
		' and 400 or more gives 2/13/25. For example, 360 yields LINE_WIDTH_2 = 15.
		If prndpi < 300 Then
			LINE_WIDTH_1 = 1
			LINE_WIDTH_2 = 28
			LINE_WIDTH_3 = 70
		Else
			If prndpi < 400 Then
				LINE_WIDTH_1 = 1
				LINE_WIDTH_2 = 15
				LINE_WIDTH_3 = 40
			Else
				LINE_WIDTH_1 = 2
				LINE_WIDTH_2 = 13
				LINE_WIDTH_3 = 25
			End If
		End If
		
		' XOFSA and YOFSA receive the application print margin and are passed on to
		' GetLandscapeMargin together with XLAND and YLAND, which then go to ISEC_COINITNAME. The
		' B offsets stay at 0 and XLEB at 100.
		Call AppMain.GBL_Appli.GetPrintMargin(XOFSA, YOFSA)
		XOFSB = 0
		YOFSB = 0
		XLEB = 100
		' XLEA takes the return value of glGetPrintStatus for the stored PVTPrintStatus.
		XLEA = PrintSub.glGetPrintStatus(PVTPrintStatus)
		Call CoPrint.GetLandscapeMargin(XOFSA, YOFSA, XLAND, YLAND)
		xva = 0
		yva = 0
		xle = 0
		yle = 0
		LocalVersion = gblAce.GBL_SYSD & "NM11.cfx"
		
		' When giSetObjFileName returns 999, the engine is not opened and the function returns 9.
		' Otherwise the function returns the result of ISEC_COINITNAME.
		If PrintSub.giSetObjFileName(frmMPrn13, PVTPrintStatus, "ACE デシカント空調システム 空気線図", PVTMaxFormName, PVTTempFile) = 999 Then
			rtn = 9
		Else
			rtnSub = AppMain.GBLCoRep.ISEC_CoSetPrinterDriver(2, VB_v4x.WorkBuffer(0))
			rtn = AppMain.GBLCoRep.ISEC_COINITNAME(XOFSB, YOFSB, XLEA, XLEB, XLAND, YLAND, xva, yva, xle, yle, LocalVersion, PVTMaxFormName, 0, "ACE デシカント空調システム 空気線図")
			PVTPrintOpenFlag = True
			'' Margin は 影響受けない
			rtnSub = AppMain.GBLCoRep.ISEC_COSetLong(2, 60, 0)
			rtnSub = AppMain.GBLCoRep.ISEC_COSetLong(4, 1, 0)
			rtnSub = AppMain.GBLCoRep.ISEC_COSetLong(10, -2147483630, 0)
			rtnSub = AppMain.GBLCoRep.ISEC_COSetLong(11, -2147483643, 0)
			rtnSub = AppMain.GBLCoRep.ISEC_COSetLong(5, 1, 0)
			rtnSub = AppMain.GBLCoRep.ISEC_CoSetString(6, "x", 0)
			
			' The vector dot sizes and scales are set to 1 before SETScrParaHC2 runs, so that
			' routine sees these values.
			gblSenzu.GBL_VectPixeldX = 1 '横線ドットサイズ
			gblSenzu.GBL_VectPixeldY = 1 ''縦線ドットサイズ
			gblSenzu.GBL_VectScaledX = 1 ''横線拡大率
			gblSenzu.GBL_VectScaledY = 1 '縦線拡大率
			Call SetWin.SETScrParaHC2()
		End If
		
		MPrn13_PrnInitialize = rtn
		
		AppMain.GBLDebugTrace.ZZExit("MPrn13_PrnInitialize")
		
		Exit Function
		
ERR_RTN: 
		Err.Raise(Err.Number, Err.Source, Err.Description)
		
	End Function

	''*****************************************************************************
	''*　　関　数　名：draw相対湿度
	''*
	''*　機能＆戻値：相対湿度線を描く
	''*　備考　　　：drawSenzuBaselineHC から 呼ばれる
	''*
	''******************************************************************************

	Private Sub draw相対湿度()
		Dim iwk1, rx, ry, y1, x1, yw, xw, rxC As Single
		Dim P0 As Short
		Dim II1 As Integer
		
		Dim rtn As Integer
		
		' Relative humidity curves are drawn at half the normal width, and the width goes back to
		' LINE_WIDTH_1 at the end.
		rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, (LINE_WIDTH_1) / 2, 0)
		iwk1 = 10
		' One curve for each 10 percent step from 10 to 100. Each curve is a polyline over
		' dry-bulb -10 to 80 in 1-degree steps: CalRHx_P gives the humidity ratio, CalENTAL the
		' enthalpy, and AirToScr the chart position.
		Do While iwk1 <= 100
			P0 = 0
			If iwk1 = 100 Then
				II1 = 7
			Else
				II1 = 1
			End If
			rx = -10
			Do While rx <= 80
				Call Ental.CalRHx_P(rx, iwk1, ry)
				Call Aircd.CalENTAL(rx, ry, rxC)
				Call SetWin.AirToScr(ry, rxC, xw, yw)
				' P0 marks the first point of a curve, which is only remembered; each later point
				' is joined to the one before. Despite their names, y1 and x1 hold the previous
				' screen x and y.
				If P0 = 0 Then
					y1 = xw
					x1 = yw
					P0 = 1
				Else
					Call gline(y1, x1, xw, yw)
					y1 = xw
					x1 = yw
				End If
				
				rx = rx + 1
			Loop 
			iwk1 = iwk1 + 10
		Loop 
		
		'--------- 5,15
		iwk1 = 5
		' The extra 5 and 15 percent curves start at 10 degrees instead of -10.
		Do While iwk1 <= 15
			P0 = 0
			If iwk1 = 100 Then
				II1 = 7
			Else
				II1 = 1
			End If
			rx = 10
			Do While rx <= 80
				Call Ental.CalRHx_P(rx, iwk1, ry)
				Call Aircd.CalENTAL(rx, ry, rxC)
				Call SetWin.AirToScr(ry, rxC, xw, yw)
				If P0 = 0 Then
					y1 = xw
					x1 = yw
					P0 = 1
				Else
					Call gline(y1, x1, xw, yw)
					y1 = xw
					x1 = yw
				End If
				
				rx = rx + 1
			Loop 
			iwk1 = iwk1 + 10
		Loop 
		rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
		
	End Sub
	
	''*****************************************************************************
	''*　　関　数　名：draw比エンタルピー
	''*
	''*　機能＆戻値：比エンタルピーの目盛と基準線を描く
	''*　備考　　　：
	''******************************************************************************
	
	Private Sub draw比エンタルピー()
		
		Dim wx, wy As Double
		Dim hens As Double
		Dim iwk1 As Integer
		Dim RRR As Integer
		Dim 角度 As Integer
		Dim II1 As Short
		Dim rtn As Integer
		Dim t As String
		
		Dim x0 As Single
		Dim Y3 As Single
		Dim H As Single
		Dim I0 As Single
		Dim kch As Single
		Dim tDB As Single
		Dim sg, sg0 As Single
		Dim rx, ry As Single
		Dim x1, y1, kx, ky As Single
		Dim ux, uy As Single
		
		'=======================================================
		角度 = 315
		wx = Math.Cos(角度 - 90) * 5 - Len(t) * gblSenzu.GBL_VectSizeX * 1.5 / 2 * Math.Cos(315 * gblAce.GBL_Rad)
		wy = -Math.Sin(角度 - 90) * 5 + Len(t) * gblSenzu.GBL_VectSizeX * 1.5 / 2 * Math.Sin(315 * gblAce.GBL_Rad)
		
		x0 = 0
		Y3 = -7.8
		
		' The enthalpy scale lies on a straight line in (enthalpy, humidity) space. It runs
		' through the humidity at -7.8 degrees with enthalpy 0 and the humidity at 26 degrees with
		' enthalpy 100. sg is its slope and sg0 its intercept, so sg*rx + sg0 gives the scale's
		' humidity for any enthalpy rx.
		Call Aircd.Calx(Y3, x0, I0)
		H = 100
		Call Aircd.Calx(26, H, kch)
		sg = (kch - I0) / (H - x0)
		sg0 = I0 - sg * x0
		iwk1 = -50
		' iwk1 runs from -50 to 1600 in tens, so rx takes the whole enthalpies -5 to 160, and each
		' one gets a tick.
		Do While iwk1 <= 1600
			rx = iwk1 / 10
			If rx Mod 5 = 0 Then
				II1 = 3
			Else
				II1 = 1
			End If
			ry = 0
			' The grid line starts at zero humidity for this enthalpy. If that point would be
			' hotter than 80 degrees, it is moved to 80 degrees and its humidity is recomputed,
			' which keeps the line inside the temperature range.
			Call Aircd.CalDB(ry, rx, tDB)
			If tDB > 80 Then
				tDB = 80
				Call Aircd.Calx(tDB, rx, ry)
			End If
			Call SetWin.AirToScr(ry, rx, x1, y1)
			' The end point lies on the straight scale; enthalpies at or below -6 use the -9.9
			' degree line instead.
			If rx <= -6 Then
				Call Aircd.Calx(-9.9, rx, ry)
			Else
				ry = sg * rx + sg0
			End If
			Call SetWin.AirToScr(ry, rx, kx, ky)
			' For multiples of 5 the full grid line, from the zero-humidity point to the scale, is
			' drawn. Other values get only the short tick below.
			If iwk1 = Int(rx) * 10 Then
				If II1 = 3 Then
					rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
					Call gline(x1, y1, kx, ky)
					rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
				Else
					rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
				End If
			End If
			If rx >= -50 Then
				If rx Mod 5 = 0 Then
					RRR = 25
				Else
					RRR = 15
				End If
				' The tick runs from the scale point back toward the grid start, with its length
				' set to 25 units for multiples of 5 and 15 otherwise. Example: a start 30 left
				' and 40 below the scale point gives the unit vector (-0.6, -0.8), so a 25-unit
				' tick ends 15 left and 20 below.
				ux = x1 - kx
				uy = y1 - ky
				hens = Math.Sqrt(ux ^ 2 + uy ^ 2)
				ux = ux / hens
				uy = uy / hens
				x1 = kx + ux * RRR
				y1 = ky + uy * RRR
				Call gline(x1, y1, kx, ky)
			End If
			' Lets the form repaint and pick up a click on the cancel control while the chart is
			' being drawn.
			Application.DoEvents()
			iwk1 = iwk1 + 10
		Loop 
		' The scale line itself is drawn heavy in 10-unit segments starting at enthalpy -5. The
		' loop stops after the segment that ends at 105, the first end past 100.
		rx = -5
		ry = sg * rx + sg0
		Call SetWin.AirToScr(ry, rx, x1, y1)
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2, 0)
		
		Do 
			
			rx = rx + 10
			ry = sg * rx + sg0
			Call SetWin.AirToScr(ry, rx, kx, ky)
			Call gline(x1, y1, kx, ky)
			x1 = kx
			y1 = ky
			
		Loop While rx <= 100
		rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
		Application.DoEvents()
		
	End Sub
	
	
	Private Sub draw比容積()
		
		Dim rx As Double
		Dim SF0 As Double = 48
		Dim SF1 As Double
		Dim W0 As Single
		Dim III As Double
		Dim P0 As Short
		Dim kar As String
		Dim rtn As Integer
		Dim sadp As Single
		Dim szx As Double
		Dim szy As Double
		Dim szx2 As Double
		Dim szy2 As Double
		
		
		P0 = 0
		rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, (LINE_WIDTH_1) / 2, 0)
		sadp = 0.75
		' Short ticks sit below the zero-humidity axis, between humidity -0.001 and -0.0015, for
		' each specific volume from 0.75 in steps of 0.01; CalVDB gives the dry-bulb for that
		' volume and humidity. The bound 1.001 keeps the step nearest 1.00 in range even if Single
		' rounding in the running sadp leaves it slightly above 1.
		Do While sadp <= 1.001
			rx = -0.001
			Call Aircd.CalVDB(sadp, rx, SF0)
			Call Aircd.CalENTAL(SF0, rx, W0)
			Call SetWin.AirToScr(rx, W0, szy, szx)
			rx = -0.0015
			Call Aircd.CalVDB(sadp, rx, SF0)
			Call Aircd.CalENTAL(SF0, rx, W0)
			Call SetWin.AirToScr(rx, W0, szy2, szx2)
			Call gline(szy, szx, szy2, szx2)
			sadp = sadp + 0.01
		Loop 
		sadp = 0.75
		' Volume lines up to 1.05 run from the zero-humidity point to the point that Get_PsVDB
		' returns. If the zero-humidity point would be above 80 degrees, it is moved to 80 degrees
		' and CalVX finds the humidity there.
		Do While sadp <= 1.05
			rx = 0
			Call Aircd.CalVDB(sadp, rx, SF0)
			If SF0 > 80 Then
				SF0 = 80
				Call Aircd.CalVX(sadp, SF0, rx)
			End If
			Call Aircd.CalENTAL(SF0, rx, W0)
			Call SetWin.AirToScr(rx, W0, szy, szx)
			Call Ental.Get_PsVDB(sadp, SF0, rx, W0)
			Call SetWin.AirToScr(rx, W0, szy2, szx2)
			rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, (LINE_WIDTH_1) / 2, 0)
			Call gline(szy, szx, szy2, szx2)
			rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
			' Only volumes up to 1.00 are labelled, at humidity -0.00245 below the ticks. Each
			' label is shifted left by half its estimated width so it centres on its line; a
			' four-character label such as 0.85 moves by 3 × GBL_VectSizeX.
			If sadp <= 1.001 Then
				III = sadp
				rx = -0.00245
				Call Aircd.CalVDB(sadp, rx, SF1)
				Call Aircd.CalENTAL(SF1, rx, W0)
				Call SetWin.AirToScr(rx, W0, szy, szx)
				
				kar = Strf_.Strf(III, 4, 2)
				szy = Int(szy - Len(kar) * gblSenzu.GBL_VectSizeX * 1.5 / 2)
				szx = Int(szx)
				
				Call DrawCoText(kar, 0, szy, szx, 1, 1, 0, 0, -1, "ＭＳ 明朝")
			End If
			Application.DoEvents()
			sadp = sadp + 0.01
		Loop 
	End Sub
	
	Private Sub gcircle(ByRef x0 As Single, ByRef y0 As Single, ByRef R As Integer)
		Dim rtn As Integer
		Dim X, Y As Integer
		
		Dim x1, y1, X2, Y2 As Integer
		' Builds the bounding box in device units. Chart y is subtracted from HCtop, so chart y
		' grows upward on the page. The arc's start and end are the same point: the rightmost
		' point, at angle 0.
		X = gblSenzu.HCleft + (x0 - R) * gblSenzu.HCscaleX
		Y = gblSenzu.HCtop - (y0 - R) * gblSenzu.HCscaleY
		
		X2 = gblSenzu.HCleft + (x0 + R) * gblSenzu.HCscaleX
		Y2 = gblSenzu.HCtop - (y0 + R) * gblSenzu.HCscaleY
		
		
		x1 = gblSenzu.HCleft + ((x0) + Math.Cos(0) * R) * gblSenzu.HCscaleX
		y1 = gblSenzu.HCtop - (y0 + Math.Sin(0) * R) * gblSenzu.HCscaleY
		
		rtn = AppMain.GBLCoRep.ISEC_CoPrintArc(X, Y, X2, Y2, x1, y1, x1, y1, 0)
	End Sub
	
	Private Sub gcirclefill(ByRef xo As Single, ByRef yo As Single, ByRef R As Integer)
		Dim rtn As Integer
		Dim X, Y As Integer
		Dim x1, y1 As Integer
		' Uses the same chart-to-device box conversion as gcircle before handing the box to
		' ISEC_CoPrintCircle.
		X = gblSenzu.HCleft + (xo - R) * gblSenzu.HCscaleX
		Y = gblSenzu.HCtop - (yo - R) * gblSenzu.HCscaleY
		x1 = gblSenzu.HCleft + (xo + R) * gblSenzu.HCscaleX
		y1 = gblSenzu.HCtop - (yo + R) * gblSenzu.HCscaleY
		rtn = AppMain.GBLCoRep.ISEC_CoPrintCircle(X, Y, x1, y1, 0)
	End Sub
	
	Private Sub gcircle2(ByRef x0 As Single, ByRef y0 As Single, ByRef R As Double, ByRef ag1 As Single, ByRef ag2 As Single)
		Dim rtn As Integer
		Dim X, Y As Integer
		
		Dim x1, y1, X2, Y2 As Integer
		X = gblSenzu.HCleft + (x0 - R) * gblSenzu.HCscaleX
		Y = gblSenzu.HCtop - (y0 - R) * gblSenzu.HCscaleY
		
		X2 = gblSenzu.HCleft + (x0 + R) * gblSenzu.HCscaleX
		Y2 = gblSenzu.HCtop - (y0 + R) * gblSenzu.HCscaleY
		
		
		' The start and end points lie at angles ag1 and ag2, in radians, measured in chart space
		' before the y flip; draw熱水分比 gets these angles from ATAN2.
		x1 = gblSenzu.HCleft + (x0 + Math.Cos(ag1) * R) * gblSenzu.HCscaleX
		y1 = gblSenzu.HCtop - (y0 + Math.Sin(ag1) * R) * gblSenzu.HCscaleY
		
		Dim ax, ay As Integer
		ax = gblSenzu.HCleft + (x0 + Math.Cos(ag2) * R) * gblSenzu.HCscaleX
		ay = gblSenzu.HCtop - (y0 + Math.Sin(ag2) * R) * gblSenzu.HCscaleY
		
		rtn = AppMain.GBLCoRep.ISEC_CoPrintArc(X, Y, X2, Y2, x1, y1, ax, ay, 0)
	End Sub
	
	Private Sub gline(ByRef x0 As Single, ByRef y0 As Single, ByRef x1 As Single, ByRef y1 As Single)
		Dim rtn As Integer
		Dim sx2, sy2, sx1, sy1 As Integer
		Dim bufx As Single
		' Clips only at the top edge GBL_YW1, in chart units: a segment wholly above it is
		' dropped, and one crossing it is cut at the crossing by linear interpolation. Example:
		' (0,0) to (10,20) with GBL_YW1 = 10 gives bufx = 10 × 10 / 20 = 5, so the drawn end is
		' (5,10). Afterwards x maps to HCleft + x × HCscaleX and y to HCtop − y × HCscaleY.
		If y0 > gblSenzu.GBL_YW1 And y1 > gblSenzu.GBL_YW1 Then
			Exit Sub
		End If
		
		
		If y0 > gblSenzu.GBL_YW1 Then
			bufx = (x0 - x1) * (gblSenzu.GBL_YW1 - y1) / (y0 - y1) + x1
			sx1 = gblSenzu.HCleft + bufx * gblSenzu.HCscaleX
			sy1 = gblSenzu.HCtop - gblSenzu.GBL_YW1 * gblSenzu.HCscaleY
		Else
			sx1 = gblSenzu.HCleft + x0 * gblSenzu.HCscaleX
			sy1 = gblSenzu.HCtop - y0 * gblSenzu.HCscaleY
		End If
		If y1 > gblSenzu.GBL_YW1 Then
			bufx = (x1 - x0) * (gblSenzu.GBL_YW1 - y0) / (y1 - y0) + x0
			sx2 = gblSenzu.HCleft + bufx * gblSenzu.HCscaleX
			sy2 = gblSenzu.HCtop - gblSenzu.GBL_YW1 * gblSenzu.HCscaleY
		Else
			sx2 = gblSenzu.HCleft + x1 * gblSenzu.HCscaleX
			sy2 = gblSenzu.HCtop - y1 * gblSenzu.HCscaleY
		End If
		
		rtn = AppMain.GBLCoRep.ISEC_CoPrintLine(sx1, sy1, sx2, sy2, 0)
		
	End Sub
	
	Private Sub gtext(ByRef x0 As Double, ByRef y0 As Double, ByRef s As String)
		Dim rtn, X, Y As Integer
		
		' Blank strings are skipped. x0 and y0 arrive already scaled to device units, because
		' DrawCoText multiplies by HCscaleX and HCscaleY, so only the origin is added here.
		If Trim(s) = "" Then Exit Sub
		X = gblSenzu.HCleft + x0
		Y = gblSenzu.HCtop - y0
		
		Dim Sizex As Integer
		Sizex = Strf_.KlenB(s) * 500
		rtn = AppMain.GBLCoRep.ISEC_CoPrintText(X, Y, Sizex, 1, 1, s, 0)
		
	End Sub
	''******************************************************************************
	''  x,y 1/10chu, size 1/ 300 chu 300 = 1 mm
	'''*　備考　　　：
	''-----------------------------------------------------------------------------
	''  sx  x size
	''   sy y size
	''   xo , yo 始点　１／１０
	''   TH  角度
	''   HF =1  行の場合 使用する
	'''******************************************************************************
	Private Sub DrawCoText(ByRef inString As String, ByRef TH As Double, ByRef xo As Single, ByRef yo As Single, ByRef sx As Integer, ByRef sy As Double, ByRef HF As Short, ByRef BK As Short, ByRef italic As Integer, Optional ByVal fontname As String = "")
		Dim ipos(8) As Integer
		AppMain.GBLDebugTrace.ZZEnt("DrawCoText")
		
		Dim sizex, sizey As Double
		
		Dim II As Short
		
		Dim vix, szy As Integer
		Dim trx, [try], buf As Double
		Dim GF As Integer
		Dim sfx, sfy, kessyo As Double
		Dim WorkBuffer As String
		
		If fontname = "" Then fontname = "ＭＳ 明朝"
		sizex = Fix(gblSenzu.GBL_VectSizeX * sx)
		sizey = Fix(gblSenzu.GBL_VectSizeY * sy)
		sizex = (300 * sx) / 2
		sizey = 300 * sy
		' 縦線
		If HF = 1 Then
			szy = sizey / 2
		Else
			szy = 0
		End If
		
		trx = Math.Cos(TH * gblAce.GBL_Rad)
		[try] = Math.Sin(TH * gblAce.GBL_Rad)
		' Horizontal text goes out as one string. It is lifted by half the font height when HF = 1
		' and by the full height otherwise; with sy = 1 that is 150 or 300 device units.
		If TH = 0 Then
			If italic = -1 Then
				vix = AppMain.GBLCoRep.ISEC_CoCreateFont(300 * sx, 300 * sy, 0, 0, 0, 0, 0, 0, fontname, 0)
				
			Else
				vix = AppMain.GBLCoRep.ISEC_CoCreateFont(300 * sx, 300 * sy, 0, 0, italic, 0, 0, 0, fontname, 0)
			End If
			If HF = 1 Then
				szy = CInt(300 * sy) / 2
			Else
				szy = (300 * sy)
			End If
			
			Call gtext(xo * gblSenzu.HCscaleX, yo * gblSenzu.HCscaleY + szy, inString)
			
		Else
			' Rotated text uses a font with escapement 360 − TH and places each character
			' separately along (cos TH, sin TH), stepping 150 × sx per character, with the HF
			' offset applied at right angles. Example: TH = 90, sx = sy = 1 and HF = 1 move each
			' next character 150 units down in y before the HCtop flip, and shift every character
			' 150 units in x.
			buf = 0
			GF = CInt(TH)
			If italic = -1 Then
				vix = AppMain.GBLCoRep.ISEC_CoCreateFont(300 * sx, 300 * sy, 360 - GF, 0, 0, 0, 0, 0, fontname, 0)
				
			Else
				vix = AppMain.GBLCoRep.ISEC_CoCreateFont(300 * sx, 300 * sy, 360 - GF, 0, italic, 0, 0, 0, fontname, 0)
			End If
			If HF = 1 Then
				szy = CInt(300 * sy) / 2
			Else
				szy = (300 * sy)
			End If
			For II = 1 To Len(inString)
				kessyo = buf
				
				sfx = kessyo * trx + szy * [try] + xo * gblSenzu.HCscaleX
				sfy = -(kessyo * [try] - szy * trx) + yo * gblSenzu.HCscaleY
				WorkBuffer = Mid(inString, II, 1)
				Call gtext(sfx, sfy, WorkBuffer)
				buf = buf + (300 * sx) / 2
			Next 
			
		End If
		
		AppMain.GBLDebugTrace.ZZExit("DrawCoText")
	End Sub
	
	Private Sub draw飽和水蒸気()
		Dim rtn As Integer
		Dim xx, yy As Single
		
		Dim x1, y1 As Single
		Dim x0, y0 As Double
		
		Dim TEM As Integer
		Dim assflg As Short
		Dim P0 As Integer
		
		' The saturation curve is drawn heavy, as a polyline over -10 to 50 degrees in 1-degree
		' steps; Get_Steam returns the saturated humidity and enthalpy for each temperature.
		rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2, 0)
		
		P0 = 100
		assflg = 0
		TEM = -10
		Do While TEM <= 50
			Call Ental.Get_Steam(TEM, x0, y0)
			Call SetWin.AirToScr(x0, y0, x1, y1)
			If assflg = 0 Then
				xx = x1
				yy = y1
				assflg = 1
			Else
				Call gline(xx, yy, x1, y1)
				xx = x1
				yy = y1
			End If
			TEM = TEM + 1
		Loop 
		rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
		
	End Sub
	
	''' <summary>
	''' Dry-bulb lines from -10 to 80 degrees. With lf ≠ 0 every degree is drawn; with lf = 0 only
	''' the multiples of 10 and the two end lines, which drawSenzuBaselineHC uses to redraw them
	''' after the other grids. The -10 and 80 lines are heavy.
	''' </summary>
	Private Sub draw乾球温度(ByRef lf As Short)
		Dim vok, X, P0 As Short
		Dim rtn, iwk2 As Integer
		Dim Y, x1, pdx As Single
		Dim xx, yy, Xx1, yy1, xo, yo As Single
		
		Dim kar As String
		vok = 1
		X = -10
		Do While X <= 80
			P0 = 1
			If X / 10 = Int(X / 10) Then P0 = 3
			If X = -10 Or X = 80 Then P0 = 7
			If lf <> 0 Or P0 <> 1 Then
				If X = -10 Or X = 80 Then
					rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2, 0)
					
				Else
					rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
				End If
				' Each line ends at the saturation humidity, capped at 0.03 with the enthalpy
				' recomputed at the cap, and starts at zero humidity.
				Call Ental.Get_Steam(X, Y, x1)
				If Y > 0.03 Then
					Y = 0.03
					Call Aircd.CalENTAL(X, Y, x1)
				End If
				Call SetWin.AirToScr(Y, x1, yy, xx)
				
				iwk2 = 0
				pdx = 0
				Call Aircd.CalENTAL(X, pdx, x1)
				Call SetWin.AirToScr(pdx, x1, yy, xx)
				' The line is built in humidity steps of 0.005, and the last step is clamped to
				' the end humidity; an end of 0.012 gives segments ending at 0.005, 0.010 and
				' 0.012.
				Do 
					
					pdx = pdx + 0.005
					If pdx > Y Then
						pdx = Y
						iwk2 = 1
					End If
					
					Call Aircd.CalENTAL(X, pdx, x1)
					Call SetWin.AirToScr(pdx, x1, Xx1, yy1)
					Call gline(yy, xx, Xx1, yy1)
					yy = Xx1
					xx = yy1
				Loop Until (iwk2 = 1)
				rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
				
				
				'-------------------------------------------
				'  温度表示
				' 奇数
				If vok Mod 2 = 1 Then
					' vok counts every degree starting from 1 at -10, so an odd vok means an even
					' degree. With lf = 0 the remaining lines -10, 0, 10 … 80 all fall on odd vok
					' and are labelled again. Labels sit at humidity -0.0004, centred by half the
					' text width and height.
					Y = -0.0004
					Call Aircd.CalENTAL(X, Y, x1)
					Call SetWin.AirToScr(Y, x1, xo, yo)
					
					kar = LTrim(Str(X))
					xo = Int(xo - Len(kar) * gblSenzu.GBL_VectSizeX * 1 / 2)
					yo = Int(yo - gblSenzu.GBL_VectSizeY / 2)
					Call DrawCoText(kar, 0, xo, yo, 1, 1, 0, 0, -1, "")
				End If
				'-------------------------------------------
				
			End If
			vok = vok + 1
			Application.DoEvents()
			X = X + 1
		Loop 
		
	End Sub
	
	''*****************************************************************************
	''*　　関　数　名：draw顕熱
	''*
	''*　機能＆戻値：顕熱比の目盛を描く
	''******************************************************************************
	Private Sub draw顕熱()
		Dim w3o(2) As Single
		Dim W3C(2) As Single
		Dim ka, kb As Single
		Dim kst As Short
		Dim rtn As Integer
		Dim II As Integer
		Dim dlt As Integer
		Dim QQ1 As Single
		Dim hw As Single
		Dim h0 As Single
		Dim T0 As Single
		Dim X0 As Single
		Dim xs As Single
		Dim dT As Single
		Dim dX As Single
		Dim v As Double
		Dim ty As Single
		Dim qx, qy As Single
		Dim px, py As Single
		Dim rx0, ry0 As Single
		Dim sx, sy As Single
		Dim cx, cy As Single
		Dim tx As Double
		Dim kar As String
		
		' The sensible heat factor scale is a fan of lines through a fixed reference state at 9.5
		' degrees and humidity 0.0188, marked by a blanked circle and a cross. Ticks sit where
		' each fan line meets a heavy vertical line at the screen x of saturated air at -10
		' degrees.
		kst = 3
		T0 = 9.5
		X0 = 0.0188
		
		Call Aircd.CalENTAL(T0, X0, h0)
		Call SetWin.AirToScr(X0, h0, cx, cy)
		w3o(1) = cx
		W3C(1) = cy
		Call gcirclefillcolor(cx, cy, 12, "WHITE")
		Call gcircle(cx, cy, 12)
		Call gline(cx - 12, cy, cx + 12, cy)
		Call gline(cx, cy - 12, cx, cy + 12)
		
		Call Ental.Get_Steam(-10, xs, hw)
		Call SetWin.AirToScr(xs, hw, sx, sy)
		rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2, 0)
		Call gline(sx, sy, sx, cy)
		rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
		
		II = 100
		' II runs from 100 down to 35, one tick per hundredth. CalSHF gives the humidity drop dX
		' for a 9.5-degree drop at that factor. The reference point and the resulting point define
		' the line y = ka·x + kb through CalAB, and the tick lies on that line from x = sx to sx +
		' dlt.
		Do 
			QQ1 = II / 100
			dT = 9.5
			Call Aircd.CalSHF(T0, X0, QQ1, dT, dX)
			Call Aircd.CalENTAL(T0 - dT, X0 - dX, hw)
			Call SetWin.AirToScr(X0 - dX, hw, px, py)
			w3o(2) = px
			W3C(2) = py
			Call Aircd.CalAB(w3o, W3C, ka, kb)
			px = sx
			py = px * ka + kb
			' Tick lengths are 20 at tenths, 15 at other multiples of 0.05 and 10 otherwise; only
			' tenths get a label.
			If II Mod 10 = 0 Then
				dlt = 20
			ElseIf II Mod 5 = 0 Then
				dlt = 15
			Else
				dlt = 10
			End If
			qx = sx + dlt
			qy = qx * ka + kb
			Call gline(qx, qy, px, py)
			If II Mod 10 = 0 Then
				v = QQ1
				kar = Strf_.Strf(v, 4, 2)
				' A trailing zero is dropped, so 0.80 becomes 0.8 and 1.00 becomes 1.0.
				If Right(kar, 1) = "0" Then kar = Left(kar, 3)
				tx = Int(qx)
				ty = Int(qy)
				Call DrawCoText(kar, 0, tx + 6, ty, 1, 1, 1, 0, -1, "")
			End If
			' At 0.44 an extra guide line runs from the reference point to 40 units right of the
			' vertical line.
			If II = 44 Then
				qx = sx + 40
				qy = qx * ka + kb
				rx0 = cx
				ry0 = rx0 * ka + kb
				Call gline(rx0, ry0, qx, qy)
			End If
			Application.DoEvents()
			II = II - 1
		Loop While II >= 35
		
	End Sub
	
	''*****************************************************************************
	''*　　関　数　名：drawSenzuBaselineHC
	''*
	''*　機能＆戻値：空気線図の基本線を描く
	''*            戻値 = 0 : 正常   9 : 印刷中止
	''******************************************************************************
	Private Function drawSenzuBaselineHC(ByRef maxcount As Double, ByRef count As Double, ByRef kst As Short, ByVal piCalc As Short) As Short
		Dim vix As Integer
		Dim P As Short
		Dim rx As Double
		Dim ry As Double
		Dim tdb As Single
		Dim sx As Double
		Dim sy As Double
		Dim rtn As Short
		
		AppMain.GBLDebugTrace.ZZEnt("drawSenzuBaselineHC")
		rtn = 0
		' Selects a 300-unit font. GBL_VectSizeX and GBL_VectSizeY become its character width
		' (half the height) and its height in chart units; HCscaleX = 5, for example, gives
		' GBL_VectSizeX = 30. The draw routines centre their labels with these sizes.
		vix = AppMain.GBLCoRep.ISEC_CoCreateFont(300, 300, 0, 0, 0, 0, 0, 0, "ＭＳ ゴシック", 0)
		vix = AppMain.GBLCoRep.ISEC_CoSetPattern(11, 0)
		gblSenzu.GBL_VectSizeX = 300 / gblSenzu.HCscaleX / 2
		gblSenzu.GBL_VectSizeY = 300 / gblSenzu.HCscaleY
		
		' Each step adds 5 to count, which is PrnSENZU's Y1 passed ByRef, and shows Int(count /
		' maxcount × 100), capped at 100. This function adds 70 and PrnSENZU adds 30 more, so a
		' completed page advances 100 of KCNT × 100; for the first of two systems the bar reaches
		' 35 percent here.
		count = count + 5
		P = Int(count / maxcount * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		' kst is the Kashitsu value that PrnSENZU passes in, and it decides which ratio ray
		' draw熱水分比 thickens. A cancel seen after any step returns 9 at once, and the remaining
		' scales are not drawn.
		Call draw熱水分比(kst, piCalc)
		If frmMPrn13.ChkCancel = True Then
			rtn = 9
			GoTo EXIT_RTN
		End If
		
		count = count + 5
		P = Int(count / maxcount * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		Call draw絶対湿度(1)
		If frmMPrn13.ChkCancel = True Then
			rtn = 9
			GoTo EXIT_RTN
		End If
		
		count = count + 5
		P = Int(count / maxcount * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		Call draw乾球温度(1)
		If frmMPrn13.ChkCancel = True Then
			rtn = 9
			GoTo EXIT_RTN
		End If
		
		count = count + 5
		P = Int(count / maxcount * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		Call draw比エンタルピー()
		If frmMPrn13.ChkCancel = True Then
			rtn = 9
			GoTo EXIT_RTN
		End If
		
		count = count + 5
		P = Int(count / maxcount * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		Call draw顕熱()
		If frmMPrn13.ChkCancel = True Then
			rtn = 9
			GoTo EXIT_RTN
		End If
		
		count = count + 5
		P = Int(count / maxcount * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		Call draw比容積()
		If frmMPrn13.ChkCancel = True Then
			rtn = 9
			GoTo EXIT_RTN
		End If
		
		Call draw乾球温度(0)
		count = count + 5
		P = Int(count / maxcount * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		Call draw相対湿度()
		If frmMPrn13.ChkCancel = True Then
			rtn = 9
			GoTo EXIT_RTN
		End If
		
		count = count + 5
		P = Int(count / maxcount * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		Call draw飽和水蒸気()
		If frmMPrn13.ChkCancel = True Then
			rtn = 9
			GoTo EXIT_RTN
		End If
		
		count = count + 5
		P = Int(count / maxcount * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		If frmMPrn13.ChkCancel = True Then
			rtn = 9
			GoTo EXIT_RTN
		End If
		
		count = count + 5
		P = Int(count / maxcount * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		count = count + 5
		P = Int(count / maxcount * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		count = count + 5
		P = Int(count / maxcount * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		If frmMPrn13.ChkCancel = True Then
			rtn = 9
			GoTo EXIT_RTN
		End If
		
		count = count + 5
		P = Int(count / maxcount * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		tdb = 55.5
		rx = 0.009
		Call Aircd.CalENTAL(tdb, rx, ry)
		Call SetWin.AirToScr(rx, ry, sx, sy)
		count = count + 5
		P = Int(count / maxcount * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		
EXIT_RTN: 
		drawSenzuBaselineHC = rtn
		AppMain.GBLDebugTrace.ZZExit("drawSenzuBaselineHC " & rtn)
	End Function
	
	''*****************************************************************************
	''*　　関　数　名：draw熱水分比
	''*
	''*　機能＆戻値：熱水分比の目盛と数値を描く
	''******************************************************************************
	Private Sub draw熱水分比(ByRef kst As Short, ByVal piCalc As Short)
		Dim Y0, Y1 As Single
		Dim R0, WB1 As Integer
		Dim QQ1, Y2, x2 As Single
		Dim Xx1, yy1 As Single
		Dim rx, sry As Single
		Dim jx, jy As Single
		Dim ic1, ic2 As Short
		Dim lenx, leny As Integer
		Dim dlt, dl1, dl2 As Integer
		Dim rxx, rxy, rx1, ry1 As Single
		Dim kax, kay As Single
		Dim P0 As Integer
		Dim cixx As Double
		Dim kar As String
		Dim sk As Double
		Dim dlc As Single
		Dim tlen As Single
		Dim sizex, sizey As Double
		Dim uku, uyy As Single
		Dim ag1, ag2 As Single
		Dim KX2, ky2, kx1, ky1 As Single
		Dim ex, ey As Single
		Dim rtn As Integer
		Dim bmp As System.Drawing.Bitmap
		Dim gr As Graphics
		
		' Protractor band in chart units: inner radius WB1 = 189 and outer radius R0 = 294 around
		' the centre point. The inner edge is clipped at Y0, 105 below the chart top, and the
		' outer edge at the top GBL_YW1.
		Y0 = gblSenzu.GBL_YW1 - 105
		Y1 = gblSenzu.GBL_YW1
		R0 = 294
		WB1 = R0 - 105
		
		rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
		
		' The protractor centre is the state at 10 degrees and humidity 0.0233, marked with a
		' circle and a cross.
		QQ1 = 10
		Y2 = 0.0233
		Call Aircd.CalENTAL(QQ1, Y2, x2)
		Call SetWin.AirToScr(Y2, x2, Xx1, yy1)
		
		Call gcircle(Xx1, yy1, 12)
		Call gline(Xx1 - 12, yy1, Xx1 + 12, yy1)
		Call gline(Xx1, yy1 - 12, Xx1, yy1 + 12)
		
		' One pair of ticks per ratio value from -40000 to 40000. The step P0 below depends on the
		' range, so the ticks are densest between 1800 and 4000.
		rx = -40000
		sry = 0.001
		Do While rx <= 40000
			
			' jx, jy is the direction of the ray for ratio rx from the centre, and the lengths
			' below are measured along it.
			Call Ental.Cal熱水分比方向ベクトル(Xx1, yy1, rx, Y2, x2, sry, jx, jy)
			
			ic1 = 0
			ic2 = 0
			lenx = WB1
			leny = R0
			' If the ray would cross a clip line before reaching its radius, its length is cut to
			' where it meets that line, (limit − yy1) / jy. The outer cut is still capped at R0,
			' except for 3800.
			If jy * WB1 + yy1 > Y0 Then
				lenx = CInt((Y0 - yy1) / jy)
				ic1 = 1
			End If
			If jy * R0 + yy1 > Y1 Then
				leny = CInt((Y1 - yy1) / jy)
				If leny > R0 And rx <> 3800 Then
					leny = R0
				End If
				ic2 = 1
			End If
			kax = rx
			kay = rx
			
			'   目盛の長さ
			Select Case kay
				' The listed values get 24-unit ticks, 2680 gets none, and every other value gets
				' 10.
				Case -40000, -20000, -10000, -5000, -2000, -1000, -500, 0, 500, 1000, 1500, 1800, 2000, 2200, 2400, 2600, 2800, 3000, 3200, 3400, 3600, 3800, 4000, 4500, 5000, 6000, 7000, 8000, 10000, 15000, 20000, 40000
					dlt = 24
				Case Else
					If rx = 2680 Then
						dlt = 0
					ElseIf rx > 100 And rx <= 1100 And rx / 50 = Int(rx / 50) Then
						dlt = 10
					ElseIf rx > 1100 And rx <= 2000 And rx / 100 = Int(rx / 100) Then
						dlt = 10
					ElseIf rx > 2000 And rx <= 5000 And rx / 500 = Int(rx / 500) Then
						dlt = 10
					ElseIf rx > -500 And rx <= 0 And rx / 100 = Int(rx / 100) Then
						dlt = 10
					Else
						dlt = 10
					End If
			End Select
			dl1 = dlt
			dl2 = dlt
			
			'   内側の目盛
			If ic1 = 1 Then dl1 = CInt(dl1 / jy)
			' On a clipped edge the tick length is divided by jy. A tick meeting a horizontal clip
			' line therefore keeps a vertical height of dlt, rather than a length of dlt along the
			' ray.
			rxx = jx * lenx + Xx1
			rxy = jy * lenx + yy1
			rx1 = jx * (lenx + dl1) + Xx1
			ry1 = jy * (lenx + dl1) + yy1
			Call gline(rxx, rxy, rx1, ry1)
			
			'   外側の目盛
			If ic2 = 1 Then dl2 = CInt(dl2 / jy)
			rxx = jx * (leny - dl2) + Xx1
			rxy = jy * (leny - dl2) + yy1
			rx1 = jx * leny + Xx1
			ry1 = jy * leny + yy1
			Call gline(rxx, rxy, rx1, ry1)
			
			' Ratio 5000 gets a heavy pointer from the centre to 6 units short of the inner
			' radius.
			If rx = 5000 Then
				rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 * 4, 0)
				rx1 = Xx1
				ry1 = yy1
				rxx = jx * (WB1 - 6) + Xx1
				rxy = jy * (WB1 - 6) + yy1
				Call gline(rxx, rxy, rx1, ry1)
				rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
			End If
			' And binds tighter than Or, so the test reads (kst = 1 and rx = 2680) or (kst ≥ 2 and
			' rx = 0). The heavy pointer marks 2680 for kst 1 and 0 for kst of 2 or more.
			If kst = 1 And rx = 2680 Or kst >= 2 And rx = 0 Then
				
				rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 * 4, 0)
				rxx = jx * (lenx - 6) + Xx1
				rxy = jy * (lenx - 6) + yy1
				rx1 = Xx1
				ry1 = yy1
				Call gline(rxx, rxy, rx1, ry1)
				rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
			End If
			
			' Step table; 2650 steps by 30 and 2680 by 20 so that 2680 is visited. Traced: -40000,
			' -20000, -10000, -5000, -4000 … -500, -250, 0, 250, 500, 600 … 1800, 1850 … 2650,
			' 2680, 2700 … 4000, 4100 … 5000, 5200 … 6000, 6500 … 8000, 9000, 10000, 15000, 20000,
			' 40000, and then 60000 ends the loop.
			Select Case rx
				Case 2650
					P0 = 30
				Case 2680
					P0 = 20
				Case Is < -20000
					P0 = 20000
				Case Is < -10000
					P0 = 10000
				Case Is < -5000
					P0 = 5000
				Case Is < -2000
					P0 = 1000
				Case Is < -500
					P0 = 500
				Case Is < 500
					P0 = 250
				Case Is < 1800
					P0 = 100
				Case Is < 4000
					P0 = 50
				Case Is < 5000
					P0 = 100
				Case Is < 6000
					P0 = 200
				Case Is < 8000
					P0 = 500
				Case Is < 10000
					P0 = 1000
				Case Is < 20000
					P0 = 5000
				Case Else
					P0 = 20000
			End Select
			rx = rx + P0
			
			Application.DoEvents()
			
		Loop 
		
		'--------------------------
		' ± ∞
		'--------------------------
		rx = 10 ^ 10
		' A ratio of 1e10 stands for the infinite limit. Its ray gets 20-unit ticks at both edges
		' and the label "± ∞", set at an angle of 360 minus the ray angle in degrees, or 270 for a
		' vertical ray.
		sry = 0.001
		Call Ental.Cal熱水分比方向ベクトル(Xx1, yy1, rx, Y2, x2, sry, jx, jy)
		
		' When this ray crosses the inner clip line, both edge lengths are cut to their clip lines
		' but never beyond R0; otherwise the full radii are used. The resulting lenx and leny are
		' the radii of the closing arcs below.
		If jy * WB1 + yy1 > Y0 Then
			cixx = (Y0 - yy1) / jy
			If cixx > R0 Then
				lenx = R0
			Else
				lenx = CInt(cixx)
			End If
			cixx = (Y1 - yy1) / jy
			If cixx > R0 Then
				leny = R0
			Else
				leny = CInt(cixx)
			End If
		Else
			lenx = WB1
			leny = R0
		End If
		rxx = jx * lenx + Xx1
		rxy = jy * lenx + yy1
		rx1 = jx * leny + Xx1
		ry1 = jy * leny + yy1
		dlt = 20
		
		rxx = jx * lenx + Xx1
		rxy = jy * lenx + yy1
		rx1 = jx * (lenx + dlt) + Xx1
		ry1 = jy * (lenx + dlt) + yy1
		Call gline(rxx, rxy, rx1, ry1)
		rxx = jx * (leny - dlt) + Xx1
		rxy = jy * (leny - dlt) + yy1
		rx1 = jx * leny + Xx1
		ry1 = jy * leny + yy1
		Call gline(rxx, rxy, rx1, ry1)
		
		kar = "± ∞"
		If jx = 0 Then
			sk = 90 * 3
		Else
			sk = 360 - Math.Atan(jy / jx) / gblAce.GBL_Rad
		End If
		
		If rx >= 700 And rx <= 3800 Then
			dlc = (lenx + leny) / 2 - Strf_.KlenB(kar) / 2 * gblSenzu.GBL_VectSizeX
		Else
			dlc = (lenx + leny) / 2 + (Strf_.KlenB(kar) - 1) / 2 * gblSenzu.GBL_VectSizeX
		End If
		rx1 = Int(jx * dlc + Xx1)
		ry1 = Int(jy * dlc + yy1)
		
		sizex = 1
		sizey = 0.8
		Call DrawCoText(kar, sk, rx1, ry1, sizex, sizey, 1, 0, -1, "ＭＳ 明朝")
		
		' Closing arcs: each radius meets its clip line at the horizontal offset −√(r² − (limit −
		' yy1)²), so r = 189 with a distance of 105 gives about −157.2. ATAN2 turns that point
		' into the start angle, and the arc runs to the 3850 ray. Abs keeps Sqrt defined when the
		' radius is shorter than the distance.
		rx = 3850
		sry = 0.001
		Call Ental.Cal熱水分比方向ベクトル(Xx1, yy1, rx, Y2, x2, sry, jx, jy)
		Call Aircd.ATAN2(jy, jx, "RAD", ag2)
		rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2, 0)
		
		uku = Y0 - yy1
		uyy = -Math.Sqrt(Math.Abs(lenx ^ 2 - uku ^ 2))
		Call Aircd.ATAN2(uku, uyy, "RAD", ag1)
		Call gcircle2(Xx1, yy1, lenx, ag1, ag2)
		KX2 = Xx1 + uyy
		ky2 = yy1 + uku
		uku = Y1 - yy1
		uyy = -Math.Sqrt(Math.Abs(leny ^ 2 - uku ^ 2))
		Call Aircd.ATAN2(uku, uyy, "RAD", ag1)
		Call gcircle2(Xx1, yy1, leny, ag1, ag2)
		kx1 = Xx1 + uyy
		ky1 = yy1 + uku
		
		' Horizontal closing lines run along each clip line, from the arc's end point to where the
		' 3800 ray crosses that line.
		rx = 3800
		sry = 0.001
		Call Ental.Cal熱水分比方向ベクトル(Xx1, yy1, rx, Y2, x2, sry, jx, jy)
		If jy * WB1 + yy1 > Y0 Then
			lenx = CInt((Y0 - yy1) / jy)
		End If
		ex = jx * lenx + Xx1
		ey = jy * lenx + yy1
		Call gline(KX2, ky2, ex, ky2)
		
		rx = 3800
		sry = 0.001
		Call Ental.Cal熱水分比方向ベクトル(Xx1, yy1, rx, Y2, x2, sry, jx, jy)
		If jy * R0 + yy1 > Y1 Then
			lenx = CInt((Y1 - yy1) / jy)
		End If
		ex = jx * lenx + Xx1
		ey = jy * lenx + yy1
		Call gline(kx1, ky1, ex, ky1)
		
		rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
		
		' The numeric labels are drawn into an off-screen 300-dpi bitmap of 8 × GBL_XW1 by 2 ×
		' GBL_YW1 pixels, not through the print engine, and saved as a GIF next to the working
		' files. bmtext divides device units by 5 to place them.
		bmp = New System.Drawing.Bitmap(Integer.Parse(CStr(gblSenzu.GBL_XW1 * 4 * 2)), Integer.Parse(CStr(gblSenzu.GBL_YW1 * 2)))
		bmp.SetResolution(300.0!, 300.0!) '原点サイズ
		gr = Graphics.FromImage(bmp)
		gr.FillRectangle(Brushes.White, 0, 0, bmp.Width, bmp.Height)
		'---------------------------------------------------------------------------------------------------------------------------
		' 数値
		'---------------------------------------------------------------------------------------------------------------------------
		rx = -40000
		sry = 0.001
		' Same ray loop as above, but only the listed values are labelled. Text scale shrinks with
		' magnitude: 0.5 × 0.6 for -5000 and below or above 8000, 0.8 for other negatives and for
		' 5000 to 8000, and 0.9 × 1 otherwise.
		Do While rx <= 40000
			Select Case rx
				Case -40000, -20000, -10000, -5000, -2000, -1000, -500, 0, 500, 1000, 1500, 1800, 2000, 2200, 2400, 2600, 2680, 2800, 3000, 3200, 3400, 3600, 3800, 3850, 4000, 4500, 5000, 6000, 7000, 8000, 10000, 15000, 20000, 40000
					
					Call Ental.Cal熱水分比方向ベクトル(Xx1, yy1, rx, Y2, x2, sry, jx, jy)
					
					lenx = WB1
					leny = R0
					If jy * WB1 + yy1 > Y0 Then
						lenx = CInt((Y0 - yy1) / jy)
					End If
					If jy * R0 + yy1 > Y1 Then
						leny = CInt((Y1 - yy1) / jy)
						If leny > R0 And rx <> 3800 Then
							leny = R0
						End If
					End If
					If jx = 0 Then
						sk = 90 * 3
					Else
						sk = 360 - Math.Atan(jy / jx) / gblAce.GBL_Rad
					End If
					sk = sk + 360
					kar = CStr(rx)
					If rx <= -5000 Or rx > 8000 Then
						sizex = 0.5
						sizey = 0.6
					ElseIf rx < 0 Or rx >= 5000 Then
						sizex = 0.8
						sizey = 0.8
					Else
						sizex = 0.9
						sizey = 1
					End If
					
					' The width is enlarged by 1.2. tlen is half the label length in chart units,
					' len / 2 × GBL_VectSizeX × sizex. Labels from 2600 to 3800 are set inward
					' from the middle of the band by tlen, and the rest outward.
					sizex = sizex * 1.2
					' 文字列の長さ
					tlen = (Len(kar) / 2 * gblSenzu.GBL_VectSizeX) * sizex
					
					'文字の中央に設定
					If rx >= 2600 And rx <= 3800 Then
						dlc = (lenx + leny) / 2 - tlen
					Else
						dlc = (lenx + leny) / 2 + tlen
					End If
					If sk > 270 And sk < 325 Then
						dlc = dlc + (300 * sizex / 2) / gblSenzu.HCscaleX
					End If
					rx1 = jx * dlc + Xx1
					ry1 = jy * dlc + yy1
					' Negative values are nudged up by 1 unit, and -5000 by 2 more, 3 in all.
					If rx < 0 Then
						ry1 = ry1 + 1
					End If
					If rx = -5000 Then
						ry1 = ry1 + 2
					End If
					Call DrawBmText(gr, kar, sk, rx1, ry1, sizex, sizey, 1, 0, -1, "")
			End Select
			
			Select Case rx
				Case Is < -20000
					P0 = 20000
				Case Is < -10000
					P0 = 10000
				Case Is < -5000
					P0 = 5000
				Case Is < -2000
					P0 = 1000
				Case Is < -500
					P0 = 500
				Case Is < 500
					P0 = 250
				Case Is < 1800
					P0 = 100
				Case Is < 4000
					P0 = 50
				Case Is < 5000
					P0 = 100
				Case Is < 6000
					P0 = 200
				Case Is < 8000
					P0 = 500
				Case Is < 10000
					P0 = 1000
				Case Is < 20000
					P0 = 5000
				Case Else
					P0 = 20000
			End Select
			rx = rx + P0
			
		Loop 
		
		' gr and bmp are disposed only after the file has been written.
		bmp.Save(gblAce.GBL_WorkingDirectory & ".gif", System.Drawing.Imaging.ImageFormat.Gif)
		gr.Dispose()
		bmp.Dispose()
		
	End Sub
	
	Private Sub draw絶対湿度(ByRef lf As Short)
		Dim nn As Double
		Dim II1 As Short
		Dim rtn As Integer
		Dim tdb, hx As Single
		Dim rx, kv, rzk As Double
		Dim xw, yw, xx1, yy1, y1 As Single
		Dim kar As String
		Dim t As Short
		
		' With lf = 0 only the zero-humidity axis is drawn; otherwise lines are drawn every 0.001
		' up to 0.03.
		If lf = 0 Then
			nn = 0
		Else
			nn = 0.03
		End If
		t = 0
		For rx = 0 To nn Step 0.001
			' Each line starts at the dew point for its humidity, never below -10 degrees, and
			' ends at 81 degrees. Both ends use the start's screen y so the line stays level; yy1
			' only places the label.
			Call Aircd.CalPWXDB(rx, tdb)
			If tdb < -10 Then tdb = -10
			If rx = 0 Then
				II1 = 7
			Else
				II1 = 1
			End If
			Call Aircd.CalENTAL(tdb, rx, hx)
			Call SetWin.AirToScr(rx, hx, xw, yw)
			tdb = 81
			Call Aircd.CalENTAL(tdb, rx, hx)
			Call SetWin.AirToScr(rx, hx, xx1, yy1)
			' The zero line is heavy and the others are half width.
			If II1 = 7 Then
				rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2, 0)
				Call gline(xw, yw, xx1, yw)
				rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
			Else
				rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 / 2, 0)
				Call gline(xw, yw, xx1, yw)
				rtn = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
			End If
			
			'''縦軸
			If (t Mod 2 = 0) Then
				' t counts lines from 0, so every second line is labelled: humidity 0, 0.002,
				' 0.004 and so on. Each label sits 4 units right of the 81-degree end.
				rzk = Int(xx1)
				y1 = Int(yy1)
				kv = rx
				kar = Strf_.Strf(kv, 5, 3)
				
				Call DrawCoText(kar, 0, rzk + 4, y1, 1, 1, 1, 0, -1, "ＭＳ 明朝")
				
			End If
			t = t + 1
			Application.DoEvents()
		Next
		
	End Sub
	''***************************************************************************************
	'-------------------------------------------------------------
	'機能：状態点と線図の結線の印刷（画面の PlotSenzuSub に合わせる）
	'引数：AIRSET - 状態点（1～10，kind）
	'      FORM   - 形式（kind で引く）
	'      kind   - 1:冷房 2:暖房
	'      SHF    - 顕熱比（冷房時）
	'      OA     - 外気量（0 のとき点２を結ばない）
	'戻値：0
	'-------------------------------------------------------------
	Private Function PlotSenzuSub(ByRef AIRSET(,) As typAcu.AirState, ByRef FORM() As Short, ByVal kind As Integer, ByVal SHF As Double, ByVal OA As Integer) As Short
		Dim KSNo As Short
		Dim PtX(10) As Double, PtY(10) As Double
		Dim P1 As Short, P2 As Short
		Dim IC(10) As String, ICC(10) As Short
		Dim FIC As String
		Dim NKess As Short, sq As Short
		Dim ii As Short, jj As Short, MM As Short, PP As Short
		Dim X As Single, Y As Single, XX As Single, YY As Single, S As Single
		Dim XXS As Single, YYS As Single, XXT As Single, YYT As Single, ZZ As Single
		Dim A As Double, T As Double
		Dim cw As Single
		Dim rc As Integer

		Call AppMain.GBLDebugTrace.ZZEnt("PlotSenzuSub")
		PlotSenzuSub = 0

		' IC holds the captions "1" to "10" and ICC the identity order, so point numbers and
		' captions coincide.
		For ii = 1 To 10
			ICC(ii) = ii
			IC(ii) = CStr(ii)
		Next ii
		If kind = 1 Then
			Call SearchKessen("SENZUC1", KSNo)
		Else
			Call SearchKessen("SENZUH1", KSNo)
		End If
		' The enthalpy read into T is replaced by CalENTAL from the point's temperature and
		' humidity before mapping, so plotted positions follow t and X.
		For ii = 1 To 10
			A = AIRSET(ii, kind).X
			T = AIRSET(ii, kind).h
			Call Aircd.CalENTAL(AIRSET(ii, kind).t, A, T)
			Call SetWin.AirToScr(A, T, PtX(ii), PtY(ii))
		Next ii

		' 結線：先頭は点数，次が線数，以降が線ごとの始点・終点
		FIC = Kessen(KSNo, 1)
		NKess = Val(MidDelim(FIC, 1))
		sq = Val(MidDelim(FIC, 2))
		rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2, 0)
		For ii = 1 To sq
			P1 = Val(MidDelim(FIC, (ii - 1) * 2 + 3))
			P2 = Val(MidDelim(FIC, (ii - 1) * 2 + 4))
			' 外気なしでは点２に掛かる線を引かない
			If Not (OA = 0 And (P1 = 2 Or P2 = 2)) Then
				Call gline(PtX(P1), PtY(P1), PtX(P2), PtY(P2))
			End If
		Next ii
		rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)

		' 番号は点１のＸと各点Ｙの平均を中心に外側へ置く
		cw = gblSenzu.GBL_VectSizeY
		' Y becomes the mean screen y of points 1 to NKess.
		Y = 0
		For ii = 1 To NKess
			Y = Y + PtY(ICC(ii))
		Next ii
		X = PtX(1)
		Y = Y / NKess
		' Points are handled from NKess down to 1. When the outside-air amount is zero, point 2
		' gets neither a dot nor a label.
		For ii = NKess To 1 Step -1
			jj = ICC(ii)
			FIC = Microsoft.VisualBasic.Left(IC(jj), 2)
			If OA = 0 And Val(FIC) = 2 Then
			Else
				Call gcirclefillcolor(PtX(jj), PtY(jj), 12, "BLACK")
				' Labels are pushed outward along the direction from (PtX(1), mean y) to the
				' point; a point exactly at that centre uses straight up.
				XX = PtX(jj) - X
				YY = PtY(jj) - Y
				If XX = 0 And YY = 0 Then
					XX = 0
					YY = 1
				Else
					S = System.Math.Sqrt(XX ^ 2 + YY ^ 2)
					XX = XX / S
					YY = YY / S
				End If
				' ZZ = (cw + 2) / 2 is the label circle radius, and the first try sits 1.2 × cw
				' out. If any point lies within ZZ + 3 of that spot, the direction is flattened by
				' weighting x by 1.5 and y by 0.5, renormalised, and the label moved to ZZ out;
				' each further hit flattens it again. With cw = 10: ZZ = 6, first offset 12,
				' clearance 9.
				ZZ = (cw + 2) / 2
				XXS = PtX(jj) + XX * cw * 1.2
				YYS = PtY(jj) + YY * cw * 1.2
				For MM = 1 To NKess
					PP = ICC(MM)
					XXT = PtX(PP) - XXS
					YYT = PtY(PP) - YYS
					S = System.Math.Sqrt(XXT ^ 2 + YYT ^ 2)
					If (ZZ + 3) > S Then
						XX = XX * 1.5
						YY = YY * 0.5
						S = System.Math.Sqrt(XX ^ 2 + YY ^ 2)
						XX = XX / S
						YY = YY / S
						XXS = PtX(jj) + XX * ZZ
						YYS = PtY(jj) + YY * ZZ
					End If
				Next MM
				' A white disc of radius ZZ + 3 blanks the chart under the label before the
				' outline circle and the centred number are drawn.
				Call gcirclefillcolor(XXS, YYS, ZZ + 3, "WHITE")
				Call gcircle(XXS, YYS, ZZ + 2)
				Call DrawCoText(IC(jj), 0, XXS - gblSenzu.GBL_VectSizeX * Strf_.KlenB(FIC) / 2, YYS, 1, 1, 1, 0, -1, "ＭＳ ゴシック")
			End If
		Next ii

		Call AppMain.GBLDebugTrace.ZZExit("PlotSenzuSub")
	End Function

	Public Sub SetPrintStatus(ByRef intPrint As Short)
		
		AppMain.GBLDebugTrace.ZZEnt("SetPrintStatus")
		
		PVTPrintStatus = intPrint
		
		AppMain.GBLDebugTrace.ZZExit("SetPrintStatus")
		
	End Sub
	Public Function GetPVTTempFile() As String
		
		AppMain.GBLDebugTrace.ZZEnt("GetPVTTempFile")
		
		GetPVTTempFile = PVTTempFile
		
		AppMain.GBLDebugTrace.ZZExit("GetPVTTempFile")
		
	End Function
	
	'''ーーーーーーーーーーーーーーーーーーー
	'''　　機能＆戻値：画面印刷の最後の表印刷
	'''　備考　　　：
	'''ーーーーーーーーーーーーーーーーーーー
	
	Private Function PrnFOOT(ByRef ACUDATA As typAcu.ACUInformRec, ByRef ILP As Short, ByRef KCNT As Short) As Short
		
		Dim CCDB, CCWB As Single
		Dim CHDB, CHWB As Single
		Dim tmp, p As Double
		Dim CCAHD, CCAWD As Single
		Dim OHA As Short
		Dim rtn As Short
		
		On Error GoTo ERR_EXIT
		AppMain.GBLDebugTrace.ZZEnt("PrnFOOT")
		rtn = 0
		Dim X As Double
		X = 1 / 3
		' OHA is the ten-thousands digit of Syukei, taken by integer division; 20103 gives 2.
		OHA = gblAce.GBL_KEITOU.Syukei \ 10000
	
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("A1", gblAce.GBL_KEITOU.Kigou, 0)
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("B1", gblAce.GBL_KEITOU.Meisyou, 0)
		
		'''''''************************************
		'''''''* 加湿　
		'''''''************************************
		Dim isxm As Boolean
		isxm = typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU)
		
		' And binds tighter than Or. The efficiency captions apply when (OHA = 2 or isxm) with
		' Kashitsu of 2 or more, or when OHA = 4 with Kashitsu other than 2. Otherwise the
		' constant and heat captions apply. The same test selects the L2 to N2 values below.
		If (OHA = 2 Or isxm) And ACUDATA.Ventirate.Kashitsu >= 2 Or OHA = 4 And ACUDATA.Ventirate.Kashitsu <> 2 Then
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("MT1", "加湿効率", 0)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("NT1", "噴霧量", 0)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("MT2", "[η]", 0)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("NT2", "[kg/h]", 0)
		Else
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("MT1", "加湿定数", 0)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("NT1", "加湿熱量", 0)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("MT2", "[kJ/kg]", 0)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("NT2", "[W]", 0)
		End If
	
		tmp = ACUDATA.Ventirate.Qs
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("C1", Strf_.Strf(tmp, 8, 0), 0)
		
		tmp = ACUDATA.Ventirate.OAtot + ACUDATA.Ventirate.OArev
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("D1", Strf_.Strf(tmp, 8, 0), 0)
		
		' C2 and D2 repeat C1 and D1 at one third, rounded with DROUND at 1; Qs = 1000 gives
		' 333.33 before rounding.
		tmp = ACUDATA.Ventirate.Qs * X
		p = 1
		tmp = Round.DROUND(tmp, p)
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("C2", Strf_.Strf(tmp, 8, 0), 0)
		
		tmp = (ACUDATA.Ventirate.OAtot + ACUDATA.Ventirate.OArev) * X
		p = 1
		tmp = Round.DROUND(tmp, p)
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("D2", Strf_.Strf(tmp, 8, 0), 0)
		
		'''''''************************************
		'''''''* 冷房　温度と能力
		'''''''************************************
		If ACUDATA.Syurui <> 1 Then
			' Cooling values appear only when Syurui is not 1. E2 is the enthalpy difference
			' between states 2 and 3, each rounded with AROUND at 10. The G2/H2 pair is added when
			' FormC Mod 10 is 2.
			CCDB = Round.AROUND(ACUDATA.AirPicture.AirC(2).h, 10)
			CCWB = Round.AROUND(ACUDATA.AirPicture.AirC(3).h, 10)
			tmp = CCDB - CCWB
			p = 10
			tmp = Round.AROUND(tmp, p)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("E2", Strf_.Strf(tmp, 5, 1), 0)
			tmp = ACUDATA.Capacity.cc
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("F2", Strf_.strform(tmp, 8, 0), 0)
			
			If ACUDATA.AirPicture.FormC Mod 10 = 2 Then
				CCAHD = Round.AROUND(ACUDATA.AirPicture.AirC(4).h, 10)
				CCAWD = Round.AROUND(ACUDATA.AirPicture.AirC(3).h, 10)
				tmp = CCAHD - CCAWD
				p = 10
				tmp = Round.AROUND(tmp, p)
				rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("G2", Strf_.Strf(tmp, 5, 1), 0)
				
				tmp = ACUDATA.Capacity.CHc
				rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("H2", Strf_.strform(tmp, 8, 0), 0)
			End If
		End If
		'''''''************************************
		'''''''* 暖房　温度と能力
		'''''''************************************
		CHDB = Round.AROUND(ACUDATA.AirPicture.AirH(3).h, 10)
		CHWB = Round.AROUND(ACUDATA.AirPicture.AirH(2).h, 10)
		tmp = CHDB - CHWB
		p = 10
		tmp = Round.AROUND(tmp, p)
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("I2", Strf_.Strf(tmp, 5, 1), 0)
		
		tmp = ACUDATA.Capacity.ch
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("J2", Strf_.strform(tmp, 8, 0), 0)
		
		' K2 is the humidity gain from heating state 3 to state 4, each rounded with AROUND at
		' 10000 and printed with four decimals.
		CHDB = Round.AROUND(ACUDATA.AirPicture.AirH(4).X, 10000)
		CHWB = Round.AROUND(ACUDATA.AirPicture.AirH(3).X, 10000)
		tmp = CHDB - CHWB
		p = 10000
		tmp = Round.AROUND(tmp, p)
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("K2", Strf_.Strf(tmp, 6, 4), 0)
		
		If (OHA = 2 Or isxm) And ACUDATA.Ventirate.Kashitsu >= 2 Or OHA = 4 And ACUDATA.Ventirate.Kashitsu <> 2 Then
			
			tmp = ACUDATA.Capacity.Gs
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("L2", Strf_.Strf(tmp, 6, 1), 0)
			
			tmp = ACUDATA.Ventirate.KashiKou
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("M2", Strf_.Strf(tmp, 8, 2), 0)
			
			tmp = ACUDATA.Capacity.GT
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("N2", Strf_.Strf(tmp, 8, 1), 0)
		Else
			tmp = ACUDATA.Capacity.Gs
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("L2", Strf_.Strf(tmp, 6, 1), 0)
			
			' In this branch M2 prints the fixed value 2680, the same ratio that draw熱水分比 thickens
			' for kst 1.
			tmp = 2680
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("M2", Strf_.Strf(tmp, 8, 0), 0)
			
			tmp = ACUDATA.Capacity.CGh
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("N2", Strf_.strform(tmp, 8, 0), 0)
		End If
		
		' Returns the code of the last field call.
		PrnFOOT = rtn
		AppMain.GBLDebugTrace.ZZExit("PrnFOOT " & rtn)
		
		Exit Function
ERR_EXIT: 
		Err.Raise(Err.Number, Err.Source, Err.Description)
		
	End Function
	
	'''-------------------------------------------------------------
	'    空調条件 時刻
	'''-------------------------------------------------------------
	Private Function PrnHEAD(ByRef SDUDATA As TypAcsdu.SDUInformRec, ByRef ILP As Short, ByRef KCNT As Short) As Short
		Dim rtn As Short
		Dim TI_SYU As String
		
		rtn = 0
		On Error GoTo ERR_RTN
		AppMain.GBLDebugTrace.ZZEnt("PrnHEAD")
		
		' Hours 1 to 4 map to the 9, 12, 14 and 16 o'clock captions; any other value leaves TI_SYU
		' unassigned.
		Select Case SDUDATA.Ventirate.Hour
			Case 1
				TI_SYU = " ９時 "
			Case 2
				TI_SYU = "１２時"
			Case 3
				TI_SYU = "１４時"
			Case 4
				TI_SYU = "１６時"
		End Select
		
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("HOUR", TI_SYU, 0)
		
ERR_EXIT: 
		PrnHEAD = rtn
		Call AppMain.GBLDebugTrace.ZZExit("PrnHEAD " & rtn)
		Exit Function
		
ERR_RTN: 
		Call Err.Raise(Err.Number, Err.Source, Err.Description)
		rtn = -2
		Resume ERR_EXIT
	End Function
	
	'''
	'''　　機能＆戻値：空気線図と図表以外の数値を印刷
	''' 縦軸は、比エンタルピーである H と、比容積である PRM
	''' 加熱冷却の熱量が比エンタルピーであって、
	''' この２つの座標で、一気に冷却加熱をすることができる。
	Private Function PrnSENZU(ByRef ILP As Short, ByRef KCNT As Short, ByRef SDUDATA As TypAcsdu.SDUInformRec) As Short
		
		' Draws one system's chart page and fills its tables. Returns 0 when done, 9 when
		' cancelled, or a nonzero code from CalcACUSHF or the baseline drawing.
		Dim P As Short
		Dim rtn, k As Short
		Dim Y1 As Double
		Dim Y2 As Double
		Dim SHF As Double

		Dim AD(10, 2) As typAcu.AirState
		Dim kst(2) As Short
		
		
		On Error GoTo ERR_RTN
		AppMain.GBLDebugTrace.ZZEnt("PrnSENZU")
		
		rtn = 0
		
		' Progress span for this page: the second of three systems, for example, moves the bar
		' from 100/300 to 200/300, which is 33 to 66 percent.
		Y1 = (ILP - 1) * 100
		Y2 = KCNT * 100
		
		PVT_Title = "デシカント空調システムの算定"
		
		' The record's 0-based state arrays become rows 1 to 10 of AD, column 1 for cooling and
		' column 2 for heating, and each enthalpy is recomputed from temperature and humidity.
		For k = 1 To 10
			AD(k, 1) = SDUDATA.AirPicture.Airc(k - 1)
			Call Aircd.CalENTAL(AD(k, 1).t, AD(k, 1).X, AD(k, 1).h)
		Next 
		' kst(1) is fixed at 1 and kst(2) takes Kashitsu; PlotSenzuSub receives the array as FORM.
		kst(1) = 1
		For k = 1 To 10
			AD(k, 2) = SDUDATA.AirPicture.Airh(k - 1)
			Call Aircd.CalENTAL(AD(k, 2).t, AD(k, 2).X, AD(k, 2).h)
		Next 
		kst(2) = SDUDATA.Ventirate.Kashitsu
		
		' The sensible heat factor for the record's hour goes to PlotSenzuSub and PrnFOOTN. A
		' nonzero code, -1 when a work file fails to open, ends the page before any drawing, and
		' MPrn13_ExecPrint aborts on it.
		rtn = CalcACUSHF(gblAce.GBL_KEITOU.DiscrimNo, SDUDATA.Ventirate.Hour, SHF)
		If rtn Then GoTo ERR_EXIT
		Dim iOA As Integer
		
		' Outside-air total; 0 makes PlotSenzuSub leave out point 2 and its lines.
		iOA = SDUDATA.Ventirate.OAtot
		
		rtn = drawSenzuBaselineHC(Y2, Y1, SDUDATA.Ventirate.Kashitsu, SDUDATA.Capacity.KeisanKubun)
		If rtn Then GoTo ERR_EXIT
		
		rtn = PrnHEAD(SDUDATA, ILP, KCNT)
		Y1 = Y1 + 10
		P = Int((Y1 / Y2) * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		
		
		'--------------------------------
		'   印刷中止チェック
		'--------------------------------
		If frmMPrn13.ChkCancel = True Then
			rtn = 9
			GoTo ERR_EXIT
		End If
		
		Dim AceKeisanKubun As Short

		Dim zikc As Integer
		Dim sxmk As Double

		' KeisanKubun 1 plots both cooling and heating, 2 only cooling and 3 only heating;
		' PrnFOOTN splits its tables the same way.
		AceKeisanKubun = SDUDATA.Capacity.KeisanKubun
		
		'================================================== s 計算
		Select Case AceKeisanKubun
			Case 1, 2
				zikc = 1
				rtn = PlotSenzuSub(AD, kst, zikc, SHF, iOA)
		End Select
		Select Case AceKeisanKubun
			Case 1, 3
				zikc = 2
				sxmk = 0
				' The heating plot is passed an SHF of 0.
				rtn = PlotSenzuSub(AD, kst, zikc, sxmk, iOA)
		End Select
		'================================================== e 計算
		
		Y1 = Y1 + 10
		P = Int((Y1 / Y2) * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		
		
		'--------------------------------
		'   印刷中止チェック
		'--------------------------------
		If frmMPrn13.ChkCancel = True Then
			rtn = 9
			GoTo ERR_EXIT
		End If
		
		' Its code becomes this function's result unless a cancel follows, and MPrn13_ExecPrint
		' aborts on a negative value.
		rtn = PrnFOOTN(SDUDATA, ILP, KCNT, SHF)
		
		AceSanteiDspSub.gDisablePrnByCalc(AceKeisanKubun, gblAce.GBL_KEITOU.Syukei)
		
		Y1 = Y1 + 10
		P = Int((Y1 / Y2) * 100)
		If P > 100 Then P = 100
		frmMPrn13.ProgressBar1.Value = P
		frmMPrn13.Refresh()
		
		
		'--------------------------------
		'   印刷中止チェック
		'--------------------------------
		If frmMPrn13.ChkCancel = True Then
			rtn = 9
			GoTo ERR_EXIT
		End If
		
ERR_EXIT: 
		PrnSENZU = rtn
		AppMain.GBLDebugTrace.ZZExit("PrnSENZU " & rtn)
		Exit Function
		
ERR_RTN: 
		Call Err.Raise(Err.Number, Err.Source, Err.Description)
		rtn = -2
		Resume ERR_EXIT
	End Function
	
	'''-------------------------------------------------------------
	'''　　機能＆戻値：系統の顕熱比を作業用ファイルから求める
	'''            戻値 = 0 : 正常   -1 : ファイルオープンエラー
	'''-------------------------------------------------------------
	Private Function CalcACUSHF(ByRef DiscrimNo As Short, ByRef hour As Short, ByRef SHF As Double) As Short
		Dim RoomRec As typAcr.RoomConditionRec
		Dim ZoneRec As typAcz.RoomZoneRec
		Dim FnoZon As Short
		Dim KEITOU As typAck.KeitouInformRec
		Dim SH(4) As Integer
		Dim LH As Integer
		Dim I, FnoRom, RecCount, Z, ZoneNo As Short
		Dim rtn As Short = 0
		
		On Error GoTo ERR_RTN
		AppMain.GBLDebugTrace.ZZEnt("CalcACUSHF")
		
		RoomRec.Initialize()
		ZoneRec.Initialize()
		SH(1) = 0
		SH(2) = 0
		SH(3) = 0
		SH(4) = 0
		LH = 0
		
		' Both work files are opened for random access with their record lengths. If either open
		' fails the result is -1, and a handle already opened is closed at the end.
		FnoRom = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
		If FnoRom < 0 Then
			rtn = -1
		Else
			FnoZon = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
			If FnoZon < 0 Then
				rtn = -1
			Else
				' The record count is the .ROM file length divided by the record length. Each room
				' whose DiscrimNo or DiscrimNoM matches adds the loads of its zone record.
				RecCount = LOF(FnoRom) / typAcr.RoomConditionRecLength
				For I = 1 To RecCount
					FileGet(FnoRom, RoomRec, I)
					If DiscrimNo = RoomRec.ACN.DiscrimNo Or DiscrimNo = RoomRec.ACN.DiscrimNoM Then
						ZoneNo = RoomRec.ZoneRecNo
						FileGet(FnoZon, ZoneRec, ZoneNo)
						' Main-match rooms whose number has thousands digit 2 add zone 0 only.
						' Other main-match rooms also add zones 1 to 4 that have DirectNo above 0
						' and UseNo 0. Rooms matched through DiscrimNoM add zone 1 only.
						If DiscrimNo = RoomRec.ACN.DiscrimNo Then
							If RoomRec.ACN.DiscrimNo \ 1000 = 2 Then
								SH(1) = SH(1) + ZoneRec.Zone(0).Qr.qcSH9
								SH(2) = SH(2) + ZoneRec.Zone(0).Qr.qcSH12
								SH(3) = SH(3) + ZoneRec.Zone(0).Qr.qcSH14
								SH(4) = SH(4) + ZoneRec.Zone(0).Qr.qcSH16
								LH = LH + AceMPDsp.giGetLHByHour(ZoneRec.Zone(0).Qr, hour)
							Else
								SH(1) = SH(1) + ZoneRec.Zone(0).Qr.qcSH9
								SH(2) = SH(2) + ZoneRec.Zone(0).Qr.qcSH12
								SH(3) = SH(3) + ZoneRec.Zone(0).Qr.qcSH14
								SH(4) = SH(4) + ZoneRec.Zone(0).Qr.qcSH16
								LH = LH + AceMPDsp.giGetLHByHour(ZoneRec.Zone(0).Qr, hour)
								For Z = 1 To 4
									If ZoneRec.Zone(Z).DirectNo > 0 And ZoneRec.Zone(Z).UseNo = 0 Then
										SH(1) = SH(1) + ZoneRec.Zone(Z).Qr.qcSH9
										SH(2) = SH(2) + ZoneRec.Zone(Z).Qr.qcSH12
										SH(3) = SH(3) + ZoneRec.Zone(Z).Qr.qcSH14
										SH(4) = SH(4) + ZoneRec.Zone(Z).Qr.qcSH16
										LH = LH + AceMPDsp.giGetLHByHour(ZoneRec.Zone(Z).Qr, hour)
									End If
								Next
							End If
						Else
							SH(1) = SH(1) + ZoneRec.Zone(1).Qr.qcSH9
							SH(2) = SH(2) + ZoneRec.Zone(1).Qr.qcSH12
							SH(3) = SH(3) + ZoneRec.Zone(1).Qr.qcSH14
							SH(4) = SH(4) + ZoneRec.Zone(1).Qr.qcSH16
							LH = LH + AceMPDsp.giGetLHByHour(ZoneRec.Zone(1).Qr, hour)
						End If
					End If
				Next
				FileClose(FnoZon)
				' Handles are set to 0 after closing, so the cleanup below does not close them
				' again.
				FnoZon = 0
				FileClose(FnoRom)
				FnoRom = 0
				
				' SH holds the sensible loads for 9, 12, 14 and 16 o'clock at indexes 1 to 4, and
				' LH holds the latent load for the requested hour, which indexes SH directly. For
				' example, SH = 3000 and LH = 1000 give 0.75; with no load at all the factor is 1.
				If SH(hour) + LH > 0 Then
					SHF = SH(hour) / (SH(hour) + LH)
				Else
					SHF = 1
				End If
				
				ACUInpRoom.mtGetKeitouInfByDiscrimNo(KEITOU, DiscrimNo)
				' Syukei 20103 gets an SHF of 1 whatever the loads.
				If KEITOU.Syukei = 20103 Then
					SHF = 1
				End If
			End If
		End If
		
		If FnoRom > 0 Then
			FileClose(FnoRom)
		End If
		If FnoZon > 0 Then
			FileClose(FnoZon)
		End If
		
		CalcACUSHF = rtn
		AppMain.GBLDebugTrace.ZZExit("CalcACUSHF")
		Exit Function
		
ERR_RTN: 
		' Runtime errors set rtn to -2, replace the description with a file message, close any
		' handle still open and re-raise.
		rtn = -2
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
		If FnoRom > 0 Then FileClose(FnoRom)
		If FnoZon > 0 Then FileClose(FnoZon)
		Err.Raise(Err.Number, Err.Source, Err.Description)
	End Function
	
	''''*****************************************************************************
	''''*　関　数　名：PrnFOOTN
	''''*
	''''*　　機能＆戻値：画面印刷の最後の表印刷
	''''*　備考　　　：
	''''*****************************************************************************
	
	Private Function PrnFOOTN(ByRef SDUDATA As TypAcsdu.SDUInformRec, ByRef ILP As Short, ByRef KCNT As Short, ByRef SHF As Double) As Short
		
		Dim rtn As Short
		Dim OHA As Short
		Dim tmp As Double
		Dim X As Double
		Dim AceKeisanKubun As Short
		Dim rh As Single
		Dim wb As Single
		
		On Error GoTo ERR_EXIT
		AppMain.GBLDebugTrace.ZZEnt("PrnFOOTN")
		rtn = 0
		X = 1 / 3
		OHA = gblAce.GBL_KEITOU.Syukei \ 10000
		
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("A1", gblAce.GBL_KEITOU.Kigou, 0)
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("B1", gblAce.GBL_KEITOU.Meisyou, 0)
		
		' C1 is QRA rounded with DROUND at 1, D1 is OAtot and QOQS is raitW.
		tmp = Round.DROUND(SDUDATA.Ventirate.QRA, 1)
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("C1", Strf_.Strf(tmp, 8, 0), 0)
		
		tmp = SDUDATA.Ventirate.OAtot
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("D1", Strf_.Strf(tmp, 8, 0), 0)
		
		tmp = SDUDATA.Ventirate.raitW
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("QOQS", Strf_.Strf(tmp, 5, 1), 0)
		
		AceKeisanKubun = SDUDATA.Capacity.KeisanKubun
		
		'''''''************************************
		'''''''* 冷房
		'''''''************************************
		If AceKeisanKubun = 1 Or AceKeisanKubun = 2 Then
			' Cooling states 1 to 6 come from Airc(0) to Airc(5). The wet bulbs of states 2 and 4
			' and the dry bulb of state 4 are read from Capacity; the wet bulb of state 3 and RH5C
			' are computed here with CalxWB and CalxRH.
			tmp = SDUDATA.AirPicture.Airc(0).t
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T1C", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.AirPicture.Airc(0).X
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("X1C", Strf_.Strf(tmp, 7, 4), 0)
			tmp = SDUDATA.AirPicture.Airc(0).h
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("H1C", Strf_.Strf(tmp, 5, 1), 0)
			
			tmp = SDUDATA.AirPicture.Airc(1).t
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T2C", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.AirPicture.Airc(1).X
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("X2C", Strf_.Strf(tmp, 7, 4), 0)
			tmp = SDUDATA.Capacity.tcWB
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T2CW", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.AirPicture.Airc(1).h
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("H2C", Strf_.Strf(tmp, 5, 1), 0)
			
			tmp = SDUDATA.AirPicture.Airc(2).t
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T3C", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.AirPicture.Airc(2).X
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("X3C", Strf_.Strf(tmp, 7, 4), 0)
			tmp = SDUDATA.Ventirate.rh3c
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("RH3C", Strf_.Strf(tmp, 5, 1), 0)
			Call Aircd.CalxWB(SDUDATA.AirPicture.Airc(2).t, SDUDATA.AirPicture.Airc(2).X, tmp)
			tmp = Round.AROUND(tmp, 10)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T3CW", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.AirPicture.Airc(2).h
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("H3C", Strf_.Strf(tmp, 5, 1), 0)
			
			tmp = SDUDATA.AirPicture.Airc(3).X
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("X4C", Strf_.Strf(tmp, 7, 4), 0)
			tmp = SDUDATA.Capacity.tcDBDRotor
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T4C", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.Capacity.tcWBDRotor
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T4CW", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.AirPicture.Airc(3).h
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("H4C", Strf_.Strf(tmp, 5, 1), 0)
			
			tmp = SDUDATA.AirPicture.Airc(4).X
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("X5C", Strf_.Strf(tmp, 7, 4), 0)
			Call Aircd.CalxRH(SDUDATA.AirPicture.Airc(4).t, SDUDATA.AirPicture.Airc(4).X, tmp)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("RH5C", Strf_.Strf(tmp, 5, 1), 0)
			' HATSUC prints hatsugenC divided by 100, with two decimals.
			tmp = SDUDATA.Ventirate.hatsugenC / 100
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("HATSUC", Strf_.Strf(tmp, 4, 2), 0)
			
			tmp = SDUDATA.AirPicture.Airc(5).t
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T6C", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.AirPicture.Airc(5).h
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("H6C", Strf_.Strf(tmp, 5, 1), 0)
			
			tmp = SDUDATA.Capacity.qc
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("F2", Strf_.strform(tmp, 8, 0), 0)
		End If
		
		'''''''************************************
		'''''''* 暖房
		'''''''************************************
		If AceKeisanKubun = 1 Or AceKeisanKubun = 3 Then
			' Heating fills its fields from Airh(0) to Airh(4) in the same way. RH5H is rounded to
			' the nearest whole number before printing, so 42.6 becomes 43.
			tmp = SDUDATA.AirPicture.Airh(0).t
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T1H", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.AirPicture.Airh(0).X
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("X1H", Strf_.Strf(tmp, 7, 4), 0)
			tmp = SDUDATA.AirPicture.Airh(0).h
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("H1H", Strf_.Strf(tmp, 5, 1), 0)
			
			tmp = SDUDATA.AirPicture.Airh(1).t
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T2H", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.AirPicture.Airh(1).X
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("X2H", Strf_.Strf(tmp, 7, 4), 0)
			tmp = SDUDATA.Capacity.thWB
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T2HW", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.AirPicture.Airh(1).h
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("H2H", Strf_.Strf(tmp, 5, 1), 0)
			
			tmp = SDUDATA.AirPicture.Airh(2).t
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T3H", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.AirPicture.Airh(2).X
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("X3H", Strf_.Strf(tmp, 7, 4), 0)
			Call Aircd.CalxRH(SDUDATA.AirPicture.Airh(2).t, SDUDATA.AirPicture.Airh(2).X, tmp)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("RH3H", Strf_.Strf(tmp, 5, 1), 0)
			Call Aircd.CalxRH(SDUDATA.AirPicture.Airh(2).t, SDUDATA.AirPicture.Airh(2).X, rh)
			rh = Int(rh + 0.5)
			Call Aircd.CalxWB(SDUDATA.AirPicture.Airh(2).t, SDUDATA.AirPicture.Airh(2).X, wb)
			wb = Round.AROUND(wb, 10)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T3HW", Strf_.Strf(wb, 6, 1), 0)
			tmp = SDUDATA.AirPicture.Airh(2).h
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("H3H", Strf_.Strf(tmp, 5, 1), 0)
			
			tmp = SDUDATA.AirPicture.Airh(3).X
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("X4H", Strf_.Strf(tmp, 7, 4), 0)
			tmp = SDUDATA.Capacity.thDBDRotor
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T4H", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.Capacity.thWBDRotor
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T4HW", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.AirPicture.Airh(3).h
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("H4H", Strf_.Strf(tmp, 5, 1), 0)
			
			tmp = SDUDATA.AirPicture.Airh(4).X
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("X5H", Strf_.Strf(tmp, 7, 4), 0)
			Call Aircd.CalxRH(SDUDATA.AirPicture.Airh(4).t, SDUDATA.AirPicture.Airh(4).X, tmp)
			tmp = Int(tmp + 0.5)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("RH5H", Strf_.Strf(tmp, 5, 1), 0)
			' HATSUH scales hatsugenH by hK5DRotor / hK4DRotor and then divides by 100.
			tmp = SDUDATA.Ventirate.hatsugenH * SDUDATA.Capacity.hK5DRotor / SDUDATA.Capacity.hK4DRotor / 100
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("HATSUH", Strf_.Strf(tmp, 4, 2), 0)
			
			tmp = SDUDATA.Capacity.qh
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("J2", Strf_.strform(tmp, 8, 0), 0)
			tmp = SDUDATA.Capacity.Gs
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("L2", Strf_.Strf(tmp, 6, 1), 0)
			
			tmp = SDUDATA.Capacity.thDBKashitu
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T5H", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.Capacity.thWBKashitu
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("T5HW", Strf_.Strf(tmp, 5, 1), 0)
			tmp = SDUDATA.Capacity.KoritsuWL
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("XX9", Strf_.Strf(tmp, 3, 0), 0)
		End If
		
		'''''''************************************
		'''''''* 再生熱源
		'''''''************************************
		tmp = SDUDATA.Capacity.RegHkind
		' RegHkind 1 prints 温水 and fills XX3 with RegHQ, and 2 prints 蒸気. Any kind other than 1
		' fills XX4 with RegHSteam, and only kinds 1 and 2 get a caption.
		If tmp = 1 Then
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("XX1", "温水", 0)
		ElseIf tmp = 2 Then
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("XX1", "蒸気", 0)
		End If
		
		tmp = SDUDATA.Capacity.RegHDB
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("XX2", Strf_.Strf(tmp, 5, 1), 0)
		
		If SDUDATA.Capacity.RegHkind = 1 Then
			tmp = SDUDATA.Capacity.RegHQ
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("XX3", Strf_.Strf(tmp, 7, 0), 0)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("XX4", "-", 0)
		Else
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("XX3", "-", 0)
			tmp = SDUDATA.Capacity.RegHSteam
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("XX4", Strf_.Strf(tmp, 7, 0), 0)
		End If
		
		With SDUDATA.Capacity
			' HCR = qcr × cK4r, with cK4r rounded by DROUND at 100, is compared with RegHR. A
			' value not above RegHR prints ≦ and OK; a larger one prints ＞ and a blank.
			tmp = .qcr * Round.DROUND(.cK4r, 100)
		End With
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("HCR", Strf_.Strf(tmp, 8, 0), 0)
		If tmp <= SDUDATA.Capacity.RegHR Then
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("XX5", "≦", 0)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("OK1", "OK", 0)
		Else
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("XX5", "＞", 0)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("OK1", "", 0)
		End If
		
		tmp = SDUDATA.Capacity.RegHR
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("HR", Strf_.Strf(tmp, 8, 0), 0)
		
		tmp = SDUDATA.Capacity.KoritsuSL
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("XX6", Strf_.Strf(tmp, 3, 0), 0)
		' KoritsuSL at or above KoritsuSLN prints ≧ and OK; below it prints ＜ and a blank.
		If tmp < SDUDATA.Capacity.KoritsuSLN Then
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("XX7", "＜", 0)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("OK2", "", 0)
		Else
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("XX7", "≧", 0)
			rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("OK2", "OK", 0)
		End If
		
		tmp = SDUDATA.Capacity.KoritsuSLN
		rtn = AppMain.GBLCoRep.ISEC_CoPrintDataField("XX8", Strf_.Strf(tmp, 3, 0), 0)
		
		PrnFOOTN = rtn
		AppMain.GBLDebugTrace.ZZExit("PrnFOOTN " & rtn)
		
		Exit Function
ERR_EXIT: 
		Err.Raise(Err.Number, Err.Source, Err.Description)
		
	End Function
	
	''******************************************************************************
	''  DrawCoText と同じ指定で、画像に文字を描く
	''******************************************************************************
	Private Sub DrawBmText(ByRef g As Graphics, ByRef inString As String, ByRef TH As Double, ByRef xo As Single, ByRef yo As Single, ByRef sx As Double, ByRef sy As Double, ByRef HF As Short, ByRef BK As Short, ByRef italic As Integer, Optional ByVal fontname As String = "")
		Dim ipos(8) As Integer
		AppMain.GBLDebugTrace.ZZEnt("DrawCoText")
		
		Dim vix, szy As Integer
		Dim sizex, sizey, buf As Double
		Dim GF As Integer
		Dim trx, tsy As Double
		Dim II As Short
		Dim szo, sfx, sfy, kessyo As Double
		Dim fnt As Font
		Dim WorkBuffer As String
		
		' Bitmap counterpart of DrawCoText, used for the ratio labels. The offsets use 250 units
		' per sy, and the text uses a Font of 12 × sy points instead of the engine font. HF = 1
		' again halves the vertical offset.
		If fontname = "" Then fontname = "ＭＳ 明朝"
		sizex = 250 * sx / 2
		sizey = 250 * sy
		If HF = 1 Then
			szy = sizey / 2
		Else
			szy = 0
		End If
		
		trx = Math.Cos(TH * gblAce.GBL_Rad)
		tsy = Math.Sin(TH * gblAce.GBL_Rad)
		If TH = 0 Then
			If italic = -1 Then
				fnt = New Font(fontname, 12 * sy)
			Else
				fnt = New Font(fontname, 12 * sy)
			End If
			If HF = 1 Then
				szo = CInt(250 * sy) / 2
			Else
				szo = CInt(250 * sy)
			End If
			
			Call bmtext(g, fnt, xo * gblSenzu.HCscaleX, yo * gblSenzu.HCscaleY + szo, TH, inString)
			fnt.Dispose()
			
		Else
			' Rotated text is placed one character at a time along (cos TH, sin TH), stepping
			' CInt(250 × sx) / 2 per character, and bmtext also turns each glyph by TH degrees.
			' With sx = 1.2 the step is 150 units.
			buf = 0
			GF = CInt(TH)
			If italic = -1 Then
				fnt = New Font(fontname, 12 * sy)
			Else
				vix = AppMain.GBLCoRep.ISEC_CoCreateFont(300 * sx, 300 * sy, 360 - GF, 0, italic, 0, 0, 0, fontname, 0)
				fnt = New Font(fontname, 12 * sy)
			End If
			If HF = 1 Then
				szo = CInt(250 * sy) / 2
			Else
				szo = CInt(250 * sy)
			End If
			For II = 1 To Len(inString)
				kessyo = buf
				
				sfx = kessyo * trx + szo * tsy + xo * gblSenzu.HCscaleX
				sfy = -(kessyo * tsy - szo * trx) + yo * gblSenzu.HCscaleY
				WorkBuffer = Mid(inString, II, 1)
				Call bmtext(g, fnt, sfx, sfy, TH, WorkBuffer)
				buf = buf + CInt(250 * sx) / 2
			Next 
			fnt.Dispose()
			
		End If
		
		AppMain.GBLDebugTrace.ZZExit("DrawCoText")
	End Sub
	
	Private Sub bmtext(ByRef g As Graphics, ByRef fnt As Font, ByRef x0 As Double, ByRef y0 As Double, ByRef TH As Double, ByRef s As String)
		Dim X, Y As Double
		Dim Sizex As Double
		
		If Trim(s) = "" Then Exit Sub
		' Device coordinates are divided by 5 to become bitmap pixels.
		X = (gblSenzu.HCleft + x0) / 5
		Y = (gblSenzu.HCtop - y0) / 5
		
		Sizex = Strf_.KlenB(s) * 500
		' The code translates and then rotates, so each glyph turns about its own anchor. The two
		' inverse calls, applied in reverse order, restore the previous transform for the next
		' character.
		g.TranslateTransform(X, Y)
		g.RotateTransform(TH)
		g.DrawString(s, fnt, Brushes.Black, 0, 0)
		g.RotateTransform(-TH)
		g.TranslateTransform(-X, -Y)
		
	End Sub
End Module
