Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Module MPrn4
	
	''' <summary>
	''' ACUDATA.Syurui is compared against AC_UNIT; when they match, the cooling fields and the
	''' cooling plot are skipped.
	''' </summary>
	Private Const AC_UNIT As Short = 1
	Private Const AC_COMPACT As Short = 2
	''' <summary>
	''' These are set from the printer resolution in MPrn4_PrnInitialize, and every drawing routine
	''' passes them to ISEC_CoSetLine, so they stay 0 until initialization has run.
	''' </summary>
	Private LINE_WIDTH_1 As Integer
	Private LINE_WIDTH_2 As Integer
	Private LINE_WIDTH_3 As Integer
	
	''' <summary>
	''' Becomes True only after ISEC_COINITNAME has been called in MPrn4_PrnInitialize.
	''' </summary>
	Private PVTPrintOpenFlag As Boolean
	''' <summary>
	''' PrnSENZU sets PVT_Title and KindOfAC from the thousands digit of the system's DiscrimNo: 2
	''' gives the unit-type title and 1, anything else gives the terminal-type title and 2.
	''' </summary>
	Private PVT_Title As String
	Private KindOfAC As Short
	''' <summary>
	''' Printer resolution filled by ISEC_CoGetPrinterQuality; it selects one of three sets of line
	''' widths.
	''' </summary>
	Private prndpi As Single
	''' <summary>
	''' Stored by SetPrintStatus and passed to glGetPrintStatus and giSetObjFileName during
	''' initialization.
	''' </summary>
	Private PVTPrintStatus As Short
	''' <summary>
	''' Receives the temporary file name from giSetObjFileName; GetPVTTempFile returns it.
	''' </summary>
	Private PVTTempFile As String
	
	''' <summary>
	''' TI holds the caption for state point 1..10 in column 1 (cooling) and column 2 (heating).
	''' Each Kessen row holds a plot name in column 0 and a connection spec in column 1. The spec
	''' lists the point count, then the line count, then a start and an end point for each line.
	''' </summary>
	Private TI(10, 2) As String
	Private Kessen(15, 1) As String
	''' <summary>
	''' These are filled by Init_Kessen as copies of TI and Kessen, with a few rows and labels
	''' replaced.
	''' </summary>
	Private TI_SDU(10, 2) As String
	Private Kessen_SDU(15, 1) As String
	Private TI_DOND(10, 2) As Object
	''' <summary>
	''' Fills a circle in either black or white. Only "BLACK" selects black; any other text gives
	''' white. Both branches end with option 4 at 1 and pattern 11, which is the state
	''' MPrn4_PrnInitialize and drawSenzuBaselineHC set up, so later drawing is not affected.
	''' </summary>
	Private Sub gcirclefillcolor(ByRef xo As Single, ByRef yo As Single, ByRef R As Integer, ByRef FC As String)
		Dim rc As Integer
		
		If FC = "BLACK" Then
			rc = AppMain.GBLCoRep.ISEC_COSetLong(4, 1, 0)
			rc = AppMain.GBLCoRep.ISEC_CoSetPattern(0, 0)
			Call gcirclefill(xo, yo, R)
			rc = AppMain.GBLCoRep.ISEC_CoSetPattern(11, 0)
		Else 
			' For white, option 4 is switched to 0 for the fill and then put back to 1.
			rc = AppMain.GBLCoRep.ISEC_COSetLong(4, 0, 0)
			rc = AppMain.GBLCoRep.ISEC_CoSetPattern(11, 0)
			Call gcirclefill(xo, yo, R)
			rc = AppMain.GBLCoRep.ISEC_COSetLong(4, 1, 0)
		End If
	End Sub
	''' <summary>
	''' Linear search of Kessen rows 1 to 12 for a plot name. lary is 0 when nothing matches. Row 13
	''' lies outside the searched range.
	''' </summary>
	Private Sub SearchKessen(ByRef arg As String, ByRef lary As Short)
		Dim i As Short
		' Reset first so that a failed search never leaves the caller's previous index in place.
		lary = 0
		For i = 1 To 12
			If Kessen(i, 0) = arg Then
				lary = i
				Exit For
			End If
		Next 
	End Sub
	''' <summary>
	''' Rebuilt at the start of every MPrn4_ExecPrint call. The labels depend on GBL_OldStyle, so
	''' they must be refilled after that flag changes.
	''' </summary>
	Private Sub Init_Kessen()
		Dim i As Short
		
		Call AppMain.GBLDebugTrace.ZZEnt("Init_Kessen")
		Kessen(1, 0) = "SENZUC1"
		' Worked example: "4, 3, 1, 2, 3, 4, 4, 1" means 4 points and 3 lines, drawn 1→2, 3→4 and
		' 4→1.
		Kessen(1, 1) = "4, 3, 1, 2, 3, 4, 4, 1"
		Kessen(2, 0) = "SENZUC2"
		Kessen(2, 1) = "5, 4, 1, 2, 3, 4, 4, 5, 5, 1"
		
		Kessen(3, 0) = "SENZUC1001"
		Kessen(3, 1) = "5, 3, 1, 2, 3, 4, 4, 1"
		Kessen(4, 0) = "SENZUC1002"
		Kessen(4, 1) = "6, 4, 1, 2, 3, 4, 4, 5, 5, 1"
		Kessen(5, 0) = "SENZUC1A"
		Kessen(5, 1) = "4, 2, 2, 4, 4, 1"
		Kessen(6, 0) = "SENZUC2A"
		Kessen(6, 1) = "5, 3, 2, 4, 4, 5, 5, 1"
		
		Kessen(7, 0) = "SENZUC1001A"
		Kessen(7, 1) = "5, 3, 2, 3, 3, 4, 4, 1"
		Kessen(8, 0) = "SENZUC1002A"
		Kessen(8, 1) = "6, 4, 2, 3, 3, 4, 4, 5, 5, 1"
		
		
		Kessen(9, 0) = "SENZUH1"
		
		Kessen(9, 1) = "5, 4, 1, 2, 3, 4, 4, 5, 5, 1"
		Kessen(10, 0) = "SENZUH1001"
		
		Kessen(10, 1) = "6, 4, 1, 2, 3, 4, 4, 5, 5, 1"
		
		Kessen(11, 0) = "SENZUH2001"
		
		' This spec has 6 points and 5 lines: 2→10, 10→1, 3→4, 4→5 and 5→1. Point 10 is the extra
		' point that PlotSenzuSub labels as 2’.
		Kessen(11, 1) = "6, 5, 2, 10, 10, 1, 3, 4, 4, 5, 5, 1"
		
		Kessen(12, 0) = "SENZUH1A"
		Kessen(12, 1) = "5, 4, 2, 3, 3, 4, 4, 5, 5, 1"
		Kessen(13, 0) = "SENZUH1001A"
		Kessen(13, 1) = "6, 4, 2, 3, 3, 4, 4, 5, 5, 1"
		
		' The old style uses plain captions and the new style uses circled-number captions. Column
		' 1 ends with the reheat outlet and column 2 with the humidifier outlet.
		If GBL_OldStyle = True Then
			
			TI(1, 1) = "室内空気"
			TI(2, 1) = "設計用外気"
			TI(3, 1) = "コイル入口空気"
			TI(4, 1) = "コイル出口空気"
			TI(5, 1) = "再熱出口空気"
		Else 
			TI(1, 1) = "①室内空気"
			TI(2, 1) = "②設計用外気"
			TI(3, 1) = "③コイル入口空気"
			TI(4, 1) = "④コイル出口空気"
			TI(5, 1) = "⑤再熱出口空気"
		End If
		' Points 6 to 9 have blank captions. Point 10 carries a fixed caption in both columns.
		TI(6, 1) = ""
		TI(7, 1) = ""
		TI(8, 1) = ""
		TI(9, 1) = ""
		TI(10, 1) = "全熱交換器出口空気"
		If GBL_OldStyle = True Then
			TI(1, 2) = "室内空気"
			TI(2, 2) = "設計用外気"
			TI(3, 2) = "コイル入口空気"
			TI(4, 2) = "コイル出口空気"
			TI(5, 2) = "吹出し空気（加湿空気）"
		Else 
			TI(1, 2) = "①室内空気"
			TI(2, 2) = "②設計用外気"
			TI(3, 2) = "③コイル入口空気"
			TI(4, 2) = "④コイル出口空気"
			TI(5, 2) = "⑤加湿出口"
		End If
		TI(6, 2) = ""
		TI(7, 2) = ""
		TI(8, 2) = ""
		TI(9, 2) = ""
		TI(10, 2) = "全熱交換器出口空気"
		
		' UBound(Kessen) is 15, so rows 14 and 15 are copied as well, even though they hold no
		' data.
		For i = 1 To UBound(Kessen) Step 1
			Kessen_SDU(i, 0) = Kessen(i, 0)
			Kessen_SDU(i, 1) = Kessen(i, 1)
		Next 
		
		' The SDU copy keeps every row of Kessen except row 9, whose heating connection spec is
		' replaced.
		Kessen_SDU(9, 0) = "SENZUH1"
		Kessen_SDU(9, 1) = "4, 3, 1, 3, 3, 2, 4, 2"
		
		' UBound(TI) is 10, so all ten point captions are copied before the outdoor-air and coil
		' captions are overridden.
		For i = 1 To UBound(TI) Step 1
			TI_SDU(i, 1) = TI(i, 1)
			TI_SDU(i, 2) = TI(i, 2)
		Next 
		
		TI_SDU(2, 1) = "④処理外気"
		TI_SDU(3, 1) = "⑦コイル入口空気"
		TI_SDU(4, 1) = "⑧コイル出口空気"
		TI_SDU(2, 2) = "⑥処理外気"
		TI_SDU(3, 2) = "⑦コイル入口空気"
		TI_SDU(4, 2) = "⑧コイル出口空気"
		
		' TI_DOND gets its own point 1 caption and a second room caption at index 9.
		TI_DOND(1, 1) = "①'室内空気（状態値）"
		TI_DOND(2, 1) = "②設計用外気"
		TI_DOND(3, 1) = "③コイル入口空気"
		TI_DOND(4, 1) = "④コイル出口空気"
		TI_DOND(5, 1) = "⑤再熱出口空気"
		TI_DOND(6, 1) = ""
		TI_DOND(7, 1) = ""
		TI_DOND(8, 1) = ""
		TI_DOND(9, 1) = "①室内空気（条件値）"
		TI_DOND(10, 1) = "全熱交換器出口空気"
		
		Call AppMain.GBLDebugTrace.ZZExit("Init_Kessen")
	End Sub
	''' <summary>
	''' Old-style footer. It writes the system code and name, the air volumes and a third of them,
	''' the coil enthalpy differences with their capacities, and the humidifier figures. It returns
	''' the last print call's return code.
	''' </summary>
	Private Function PrnFOOT(ByRef ACUDATA As typAcu.ACUInformRec, ByRef ILP As Short, ByRef KCNT As Short) As Short
		
		On Error GoTo LocalERR
		
		Dim i As Short
		Dim rc As Short
		Dim f1 As Single
		Dim f2 As Single
		Dim honin As Short
		Dim w1 As Double
		Dim L1 As Double
		Dim lwReturn As Boolean
		
		Call AppMain.GBLDebugTrace.ZZEnt("PrnFOOT")
		
		'2019/10/04 forn.base.cfxへの出力を追記 begin
		rc = 0
		'2019/10/04 forn.base.cfxへの出力を追記 end
		
		w1 = 0.3333333333333333
		' Integer division keeps the leading digit of Syukei; for example, 20103 \ 10000 = 2.
		honin = gblAce.GBL_KEITOU.Syukei \ 10000
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("A1", gblAce.GBL_KEITOU.Kigou, 0)
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("B1", gblAce.GBL_KEITOU.Meisyou, 0)
		
		' The result of gblIsPacGaichoKi feeds the humidifier test below, alongside honin.
		lwReturn = typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU)
		
		' And binds tighter than Or, so this reads ((honin = 2 Or lwReturn) And Kashitsu >= 2) Or
		' (honin = 4 And Kashitsu <> 2). True selects the efficiency and spray-amount headings;
		' false selects the constant and heat headings. The same test at the values below keeps
		' headings and numbers consistent.
		If ((honin = 2 Or lwReturn) And ACUDATA.Ventirate.Kashitsu >= 2 Or honin = 4 And ACUDATA.Ventirate.Kashitsu <> 2) Then
			
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("MT1", "加湿効率", 0)
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("NT1", "噴霧量", 0)
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("MT2", "[η]", 0)
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("NT2", "[kg/h]", 0)
			
		Else 
			
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("MT1", "加湿定数", 0)
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("NT1", "加湿熱量", 0)
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("MT2", "[kJ/kg]", 0)
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("NT2", "[W]", 0)
			
		End If
		
		L1 = ACUDATA.Ventirate.Qs
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("C1", Strf_.Strf(L1, 8, 0), 0)
		' The outdoor air is the sum of OAtot and OArev, both here and in the one-third figure
		' below.
		L1 = ACUDATA.Ventirate.OAtot + ACUDATA.Ventirate.OArev
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("D1", Strf_.Strf(L1, 8, 0), 0)
		
		L1 = ACUDATA.Ventirate.Qs * w1
		L1 = Round.DROUND(L1, 1)
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("C2", Strf_.Strf(L1, 8, 0), 0)
		
		L1 = ((ACUDATA.Ventirate.OAtot + ACUDATA.Ventirate.OArev) * w1)
		L1 = Round.DROUND(L1, 1)
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("D2", Strf_.Strf(L1, 8, 0), 0)
		
		' Cooling figures are printed only when Syurui differs from AC_UNIT (1). E2 is the
		' enthalpy of cooling point 3 minus point 4, each rounded by Round.AROUND before
		' subtracting.
		If ACUDATA.Syurui <> AC_UNIT Then
			f1 = Round.AROUND(ACUDATA.AirPicture.AirC(2).h, 10)
			f2 = Round.AROUND(ACUDATA.AirPicture.AirC(3).h, 10)
			L1 = Round.AROUND(f1 - f2, 10)
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("E2", Strf_.Strf(L1, 5, 1), 0)
			L1 = ACUDATA.Capacity.cc
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("F2", Strf_.strform(L1, 8, 0), 0)
			' A FormC ending in 2 (for example, 1002 Mod 10 = 2) adds a second cooling step: point
			' 5 minus point 4, with its capacity CHc.
			If ACUDATA.AirPicture.FormC Mod 10 = 2 Then
				f1 = Round.AROUND(ACUDATA.AirPicture.AirC(4).h, 10)
				f2 = Round.AROUND(ACUDATA.AirPicture.AirC(3).h, 10)
				L1 = Round.AROUND(f1 - f2, 10)
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("G2", Strf_.Strf(L1, 5, 1), 0)
				L1 = ACUDATA.Capacity.CHc
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("H2", Strf_.strform(L1, 8, 0), 0)
			End If
		End If
		
		' Heating enthalpy rise is point 4 minus point 3 of the heating states.
		f1 = Round.AROUND(ACUDATA.AirPicture.AirH(3).h, 10)
		f2 = Round.AROUND(ACUDATA.AirPicture.AirH(2).h, 10)
		L1 = Round.AROUND(f1 - f2, 10)
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("I2", Strf_.Strf(L1, 5, 1), 0)
		
		L1 = ACUDATA.Capacity.ch
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("J2", Strf_.strform(L1, 8, 0), 0)
		' Humidity rise from heating point 4 to point 5. It is printed only for top-level systems
		' (ParentNo = 0).
		f1 = Round.AROUND(ACUDATA.AirPicture.AirH(4).X, 10000)
		f2 = Round.AROUND(ACUDATA.AirPicture.AirH(3).X, 10000)
		L1 = Round.AROUND(f1 - f2, 10000)
		If gblAce.GBL_KEITOU.ParentNo = 0 Then rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("K2", Strf_.Strf(L1, 6, 4), 0)
		If ((honin = 2 Or lwReturn) And ACUDATA.Ventirate.Kashitsu >= 2 Or honin = 4 And ACUDATA.Ventirate.Kashitsu <> 2) Then
			L1 = ACUDATA.Capacity.Gs
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("L2", Strf_.Strf(L1, 6, 1), 0)
			L1 = ACUDATA.Ventirate.KashiKou
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("M2", Strf_.Strf(L1, 8, 2), 0)
			L1 = ACUDATA.Capacity.GT
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("N2", Strf_.Strf(L1, 8, 1), 0)
		Else 
			L1 = ACUDATA.Capacity.Gs
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("L2", Strf_.Strf(L1, 6, 1), 0)
			' In the non-humidifier-efficiency branch, M2 shows the fixed value 2680 rather than a
			' value taken from ACUDATA.
			L1 = 2680
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("M2", Strf_.Strf(L1, 8, 0), 0)
			L1 = ACUDATA.Capacity.CGh
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("N2", Strf_.strform(L1, 8, 0), 0)
		End If
		
		' Child systems (ParentNo > 0) have L2, M2 and N2 blanked after being written, so these
		' fields always print empty for them.
		If gblAce.GBL_KEITOU.ParentNo > 0 Then
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("N2", "", 0)
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("M2", "", 0)
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("L2", "", 0)
		End If
		
		PrnFOOT = rc
		
		Call AppMain.GBLDebugTrace.ZZExit("PrnFOOT " & CStr(rc))
		Exit Function
		
' The error is re-raised so that PrnSENZU's handler, and in turn the caller's, sees it.
LocalERR: 
		'----- V4.0.0.0-71
		Err.Raise(Err.Number, Err.Source, Err.Description)
		'----- V4.0.0.0-71
	End Function
	''' <summary>
	''' Writes the design-hour label to the HOUR field and returns that call's code. Ventirate.hour
	''' 1 to 4 maps to the four hour labels; any other value leaves pHour unset.
	''' </summary>
	Private Function PrnHEAD(ByRef ACUDATA As typAcu.ACUInformRec, ByRef ILP As Short, ByRef KCNT As Short) As Short
		Dim pHour As String
		Dim prc As Short
		
		prc = 0
		On Error GoTo LocalError
		
		Call AppMain.GBLDebugTrace.ZZEnt("PrnHEAD")
		
		Select Case ACUDATA.Ventirate.hour
			Case 1
				pHour = " ９時 "
			Case 2
				pHour = "１２時"
			Case 3
				pHour = "１４時"
			Case 4
				pHour = "１６時"
		End Select
		
		prc = AppMain.GBLCoRep.ISEC_CoPrintDataField("HOUR", pHour, 0)
		
LocalERR: 
		PrnHEAD = prc
		
		Call AppMain.GBLDebugTrace.ZZExit("PrnHEAD " & CStr(prc))
		Exit Function
		
LocalError: 
		Err.Raise(Err.Number, Err.Source, Err.Description)
		prc = -2
		Resume LocalERR
	End Function
	''' <summary>
	''' Draws one system's chart page and fills its footer. It returns 0 on success, 9 on cancel, or
	''' the nonzero code of CalcACUSHF or drawSenzuBaselineHC. Afterwards prc holds the last footer
	''' call's code.
	''' </summary>
	Private Function PrnSENZU(ByRef ILP As Short, ByRef KCNT As Short, ByRef ACUDATA As typAcu.ACUInformRec) As Short
		Dim prc As Short
		
		Dim AIRSET(10, 2) As typAcu.AirState
		Dim FORM(2) As Short
		Dim ZPcnt As Double
		Dim ZPmax As Double
		
		On Error GoTo LocalError
		Call AppMain.GBLDebugTrace.ZZEnt("PrnSENZU")
		
		prc = 0
		
		' Each system owns 100 progress units, and system ILP starts at (ILP − 1) × 100. ZPcnt is
		' passed ByRef to drawSenzuBaselineHC, which adds 5 for each of its 13 steps (65). The
		' three +10 steps here bring the total to 95. Example: ILP = 2, KCNT = 4 runs from 100 to
		' 195 out of 400, ending at 48%.
		ZPcnt = (ILP - 1) * 100
		ZPmax = KCNT * 100
		
		' The thousands digit of DiscrimNo decides the title and KindOfAC; for example, 2015 \
		' 1000 = 2 gives the unit type.
		If gblAce.GBL_KEITOU.DiscrimNo \ 1000 = 2 Then
			PVT_Title = "ユニット形空気調和機の算定"
			KindOfAC = 1
		Else 
			PVT_Title = "ターミナル形空気調和機の算定"
			KindOfAC = 2
		End If
		
		Dim i As Short
		
		' The zero-based state arrays AirC and AirH are moved into rows 1 to 10 of AIRSET.
		' Enthalpy is recomputed from temperature and humidity so that the plotted points match
		' the chart's own formula.
		For i = 1 To 10
			AIRSET(i, 1) = ACUDATA.AirPicture.AirC(i - 1)
			Call Aircd.CalENTAL(AIRSET(i, 1).t, AIRSET(i, 1).X, AIRSET(i, 1).h)
		Next 
		
		FORM(1) = ACUDATA.AirPicture.FormC
		For i = 1 To 10
			AIRSET(i, 2) = ACUDATA.AirPicture.AirH(i - 1)
			Call Aircd.CalENTAL(AIRSET(i, 2).t, AIRSET(i, 2).X, AIRSET(i, 2).h)
		Next 
		FORM(2) = ACUDATA.AirPicture.FormH
		
		Dim SHF As Double
		Dim OAX As Double
		Dim OA As Integer
		Dim ShowKubun As String
		
		' SHF is taken from the room and zone work files for this system's design hour; a nonzero
		' code aborts before any drawing.
		prc = CalcACUSHF(gblAce.GBL_KEITOU.DiscrimNo, ACUDATA.Ventirate.hour, SHF)
		If prc <> 0 Then GoTo LocalERR
		
		OA = ACUDATA.Ventirate.OAtot + ACUDATA.Ventirate.OArev
		
		Select Case ACUDATA.Syurui
			Case 1
				ShowKubun = "暖房専用"
			Case 2
				ShowKubun = "冷暖房兼用"
			Case 3
				ShowKubun = "外気処理用"
		End Select
		' The grid is drawn before the points and footer so that they print on top. A return of 9
		' means the user cancelled.
		prc = drawSenzuBaselineHC(ZPmax, ZPcnt, ACUDATA.Ventirate.Kashitsu, ACUDATA.Capacity.KeisanKubun)
		If prc <> 0 Then GoTo LocalERR
		
		' PrnHEAD's return code replaces prc.
		prc = PrnHEAD(ACUDATA, ILP, KCNT)
		
		ZPcnt = ZPcnt + 10
		Dim pcnt As Short
		' Capped at 100 because the bar cannot go past its maximum.
		pcnt = Int(ZPcnt / ZPmax * 100)
		If pcnt > 100 Then pcnt = 100
		frmMPrn4.ProgressBar1.Value = pcnt
		frmMPrn4.Refresh()
		' Cancel is polled after each stage. Returning 9 lets MPrn4_ExecPrint see the flag and
		' close the job.
		If frmMPrn4.ChkCancel = True Then
			prc = 9
			GoTo LocalERR
		End If
		
		Dim lf As Short
		
		' KeisanKubun 1 draws cooling and heating, 2 draws cooling only, and 3 draws heating only.
		' Cooling also requires Syurui to differ from AC_UNIT.
		lf = ACUDATA.Capacity.KeisanKubun
		If ACUDATA.Syurui <> AC_UNIT And (lf = 1 Or lf = 2) Then
			prc = PlotSenzuSub(AIRSET, FORM, 1, SHF, OA)
		End If
		
		If lf = 1 Or lf = 3 Then
			prc = PlotSenzuSub(AIRSET, FORM, 2, OAX, OA)
		End If
		
		ZPcnt = ZPcnt + 10
		pcnt = Int(ZPcnt / ZPmax * 100)
		If pcnt > 100 Then pcnt = 100
		frmMPrn4.ProgressBar1.Value = pcnt
		frmMPrn4.Refresh()
		If frmMPrn4.ChkCancel = True Then
			prc = 9
			GoTo LocalERR
		End If
		' The old-style footer does not need SHF; the new style prints it.
		If GBL_OldStyle = True Then
			prc = PrnFOOT(ACUDATA, ILP, KCNT)
		Else 
			prc = PrnFOOTN(ACUDATA, ILP, KCNT, SHF)
		End If
		' Called after the footer, with the calculation kind and system type.
		Call gDisablePrnByCalc(lf, gblAce.GBL_KEITOU.Syukei)
		ZPcnt = ZPcnt + 10
		pcnt = Int(ZPcnt / ZPmax * 100)
		If pcnt > 100 Then pcnt = 100
		frmMPrn4.ProgressBar1.Value = pcnt
		frmMPrn4.Refresh()
		If frmMPrn4.ChkCancel = True Then
			prc = 9
			GoTo LocalERR
		End If
		
LocalERR: 
		PrnSENZU = prc
		
		Call AppMain.GBLDebugTrace.ZZExit("PrnSENZU " & CStr(prc))
		Exit Function
		
' The error is re-raised to the caller, so the prc assignment that follows does not decide the
' result.
LocalError: 
		Err.Raise(Err.Number, Err.Source, Err.Description)
		prc = -2
		Resume LocalERR
	End Function
	''' <summary>
	''' Adds up the room zones served by DiscrimNo and returns SHF = sensible / (sensible + latent)
	''' for the given hour, e.g. 8000 and 2000 give 0.8. A total of zero or less gives 1.
	''' hour picks one of sum(1..4). Returns −1 when a work file cannot be opened.
	''' </summary>
	Private Function CalcACUSHF(ByRef DiscrimNo As Short, ByRef hour As Short, ByRef SHF As Double) As Short
		
		Dim sum(4) As Integer
		Dim sumLH As Integer
		Dim i As Short
		Dim ZoneNo As Short
		Dim ROOM As typAcr.RoomConditionRec
		Dim ZONE As typAcz.RoomZoneRec
		Dim prc As Short
		Dim ROMf As Short
		Dim ZONEf As Short
		Dim REC As Short
		
		On Error GoTo LocalError
		
		Call AppMain.GBLDebugTrace.ZZEnt("CalcACUSHF")
		
		ROOM.Initialize()
		ZONE.Initialize()
		
		sum(1) = 0
		sum(2) = 0
		sum(3) = 0
		sum(4) = 0
		sumLH = 0
		
		' ROM and ZON are random-access work files named after the working directory. A negative
		' handle from FileOpenMan returns −1 without reading anything.
		ROMf = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
		' ROM
		If ROMf < 0 Then
			prc = -1
			GoTo LocalERR
		End If
		
		ZONEf = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
		' ZON
		If ZONEf < 0 Then
			prc = -1
			GoTo LocalERR
		End If
		
		' The record count is the file length divided by the record length; for example, 4000
		' bytes of 200-byte records gives 20 rooms.
		REC = LOF(ROMf) / typAcr.RoomConditionRecLength
		For i = 1 To REC
			FileGet(ROMf, ROOM, i)
			' A room counts when this system is either its primary system (DiscrimNo) or its
			' secondary one (DiscrimNoM). The zone record is fetched by the room's ZoneRecNo.
			If DiscrimNo = ROOM.ACN.DiscrimNo Or DiscrimNo = ROOM.ACN.DiscrimNoM Then
				ZoneNo = ROOM.ZoneRecNo
				FileGet(ZONEf, ZONE, ZoneNo)
				If DiscrimNo = ROOM.ACN.DiscrimNo Then
					' A unit-type primary system (thousands digit 2) adds only zone 0.
					If ROOM.ACN.DiscrimNo \ 1000 = 2 Then
						sum(1) += ZONE.Zone(0).Qr.qcSH9
						sum(2) += ZONE.Zone(0).Qr.qcSH12
						sum(3) += ZONE.Zone(0).Qr.qcSH14
						sum(4) += ZONE.Zone(0).Qr.qcSH16
						
						' Sensible load is summed for all four hours, but latent load only for the
						' requested hour, which is the only one used later.
						sumLH += giGetLHByHour(ZONE.Zone(0).Qr, hour)
					Else 
						sum(1) += ZONE.Zone(0).Qr.qcSH9
						sum(2) += ZONE.Zone(0).Qr.qcSH12
						sum(3) += ZONE.Zone(0).Qr.qcSH14
						sum(4) += ZONE.Zone(0).Qr.qcSH16
						sumLH += giGetLHByHour(ZONE.Zone(0).Qr, hour)
						
						Dim j As Short
						For j = 1 To 4
							' Terminal-type primary systems also add sub-zones 1 to 4 when
							' DirectNo > 0 and UseNo = 0.
							If ZONE.Zone(j).DirectNo > 0 And ZONE.Zone(j).UseNo = 0 Then
								sum(1) += ZONE.Zone(j).Qr.qcSH9
								sum(2) += ZONE.Zone(j).Qr.qcSH12
								sum(3) += ZONE.Zone(j).Qr.qcSH14
								sum(4) += ZONE.Zone(j).Qr.qcSH16
								sumLH += giGetLHByHour(ZONE.Zone(j).Qr, hour)
							End If
						Next 
					End If
				Else 
					' For a room reached through DiscrimNoM, only zone 1 is added.
					sum(1) += ZONE.Zone(1).Qr.qcSH9
					sum(2) += ZONE.Zone(1).Qr.qcSH12
					sum(3) += ZONE.Zone(1).Qr.qcSH14
					sum(4) += ZONE.Zone(1).Qr.qcSH16
					sumLH += giGetLHByHour(ZONE.Zone(1).Qr, hour)
				End If
			End If
		Next 
		' Handles are reset to 0 after closing so that the cleanup under LocalERR does not close
		' them a second time.
		FileClose(ZONEf)
		ZONEf = 0
		FileClose(ROMf)
		ROMf = 0
		
		
		' sum(hour) picks the sensible total for the hour. For example, 8000 sensible with 2000
		' latent gives 0.8.
		If sum(hour) + sumLH > 0 Then
			SHF = sum(hour) / (sum(hour) + sumLH)
		Else 
			SHF = 1
		End If
		
		Dim pKeitouInf As typAck.KeitouInformRec
		Call ACUInpRoom.mtGetKeitouInfByDiscrimNo(pKeitouInf, DiscrimNo)
		
		' The system is looked up by DiscrimNo, and Syukei 20103 forces SHF to 1 whatever the
		' loads are.
		If (pKeitouInf.Syukei = 20103) Then SHF = 1
		
LocalERR: 
		' Any handle still open when reaching here through the −1 path is closed.
		If ROMf > 0 Then FileClose(ROMf)
		If ZONEf > 0 Then FileClose(ZONEf)
		
		CalcACUSHF = prc
		
		Call AppMain.GBLDebugTrace.ZZExit("CalcACUSHF")
		
		Exit Function
		
LocalError: 
		prc = -2
		' The error text is replaced with a message that names the ROM and ZON work files; the
		' files are closed before the error is re-raised.
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
		If ROMf > 0 Then FileClose(ROMf)
		If ZONEf > 0 Then FileClose(ZONEf)
		'----- V4.0.0.0-71
		Err.Raise(Err.Number, Err.Source, Err.Description)
		'----- V4.0.0.0-71
		Exit Function
		
	End Function
	''' <summary>
	''' Ends the print job through the abnormal-termination call. Every failure path in
	''' MPrn4_ExecPrint uses it after printing the current page.
	''' </summary>
	Public Sub MPrn4_ExceptionTerm()
		Dim rc As Short
		rc = AppMain.GBLCoRep.ISEC_ExceptionTerm(0)
	End Sub
	''' <summary>
	''' Prints every system in turn. It returns 0 on success, the read error code, 5 when there are
	''' no systems, or the negative code from form change or drawing. On cancel it returns
	''' PrnSENZU's code.
	''' </summary>
	Public Function MPrn4_ExecPrint() As Short
		Dim KCNT As Short
		Dim prc As Short
		Dim CFFILE As String
		Dim rc As Short
		Dim i As Short
		Dim ACUDT As typAcu.ACUInformRec
		Dim keitou(150) As typAck.KeitouInformRec
		Dim prc2 As Short
		
		prc2 = 0
		
		On Error GoTo LocalError
		Call AppMain.GBLDebugTrace.ZZEnt("MPrn4_ExecPrint")
		
		' The tables have to be rebuilt here because PlotSenzuSub and the labels read them.
		Call Init_Kessen()
		
		' Fills KCNT and the keitou array (indexes 0 to 150). A nonzero code stops printing.
		prc = ReadACUKei(KCNT, keitou)
		
		' Each early exit prints the edition field, outputs the page, and terminates the job
		' before leaving, so the report engine is never left open.
		If prc <> 0 Then
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
			rc = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
			Call MPrn4_ExceptionTerm()
			prc2 = prc
			GoTo LocalERR
		End If
		
		If KCNT = 0 Then
			prc = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
			rc = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
			Call MPrn4_ExceptionTerm()
			prc2 = 5
			GoTo LocalERR
		End If
		
		For i = 1 To KCNT
			' A negative result aborts the whole run; a positive one skips this system only.
			prc = ReadACUDT(i, ACUDT, keitou)
			If prc < 0 Then
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
				rc = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
				Call MPrn4_ExceptionTerm()
				prc2 = prc
				GoTo LocalERR
			End If
			
			If prc > 0 Then GoTo CONTNUE
			
			' gblAce.GBL_KEITOU is set before drawing because the footer, the plot and the
			' moisture-ratio grid all read it.
			gblAce.GBL_KEITOU = keitou(i)
			frmMPrn4.lblKeitou(0).Text = gblAce.GBL_KEITOU.Kigou
			frmMPrn4.lblKeitou(1).Text = gblAce.GBL_KEITOU.Meisyou
			
			'2019/10/04 forn.base.cfxへの出力を追記 begin
			If gblAce.GBL_KEITOU.ParentNo > 0 Then
				rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "NM12-7.CFX", VB_v4x.WorkBuffer(0))
				' GBLPrintingFormName records the chosen form, and PrnFOOTN checks it for the
				' form-6 variants.
				AceSanteiDspSub.GBLPrintingFormName = "NM12-7.CFX"
			Else
				'ＣＦＸ変更 12符号=>M12をNM12に全て変更
				
				'TRC用SDU N34版と統合
				If ACUDT.Capacity.KeisanKubun = 2 Then
					' 出力ファイルの変更
					If GBL_OldStyle = True Then
						rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "M12-6.CFX", VB_v4x.WorkBuffer(0))
						AceSanteiDspSub.GBLPrintingFormName = "M12-6.CFX"
					Else
						If gblAce.GBL_KEITOU.IsFixedDtc2 = 1 Then
							rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "NM12-6D.CFX", VB_v4x.WorkBuffer(0))
							AceSanteiDspSub.GBLPrintingFormName = "NM12-6D.CFX"
						Else
							rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "NM12-6.CFX", VB_v4x.WorkBuffer(0))
							AceSanteiDspSub.GBLPrintingFormName = "NM12-6.CFX"
						End If
					End If
				Else
					If (keitou(i).Compact = 0) Then
						If (ACUDT.Ventirate.Kashitsu = 1) Then
							If GBL_OldStyle = True Then
								rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "M12-1.CFX", VB_v4x.WorkBuffer(0))
								AceSanteiDspSub.GBLPrintingFormName = "M12-1.CFX"
							Else
								If gblAce.GBL_KEITOU.IsFixedDtc2 = 1 Then
									rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "NM12-1D.CFX", VB_v4x.WorkBuffer(0))
									AceSanteiDspSub.GBLPrintingFormName = "NM12-1D.CFX"
								Else
									rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "NM12-1.CFX", VB_v4x.WorkBuffer(0))
									AceSanteiDspSub.GBLPrintingFormName = "NM12-1.CFX"
								End If
							End If
						Else
							If ACUDT.Ventirate.Kashitsu = 2 Then
								If GBL_OldStyle = True Then
									rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "M12-5.CFX", VB_v4x.WorkBuffer(0))
									AceSanteiDspSub.GBLPrintingFormName = "M12-5.CFX"
								Else
									If gblAce.GBL_KEITOU.IsFixedDtc2 = 1 Then
										rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "NM12-5D.CFX", VB_v4x.WorkBuffer(0))
										AceSanteiDspSub.GBLPrintingFormName = "NM12-5D.CFX"
									Else
										rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "NM12-5.CFX", VB_v4x.WorkBuffer(0))
										AceSanteiDspSub.GBLPrintingFormName = "NM12-5.CFX"
									End If
								End If
							Else
								If GBL_OldStyle = True Then
									rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "M12-2.CFX", VB_v4x.WorkBuffer(0))
									AceSanteiDspSub.GBLPrintingFormName = "M12-2.CFX"
								Else
									If gblAce.GBL_KEITOU.IsFixedDtc2 = 1 Then
										rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "NM12-2D.CFX", VB_v4x.WorkBuffer(0))
										AceSanteiDspSub.GBLPrintingFormName = "NM12-2D.CFX"
									Else
										rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "NM12-2.CFX", VB_v4x.WorkBuffer(0))
										AceSanteiDspSub.GBLPrintingFormName = "NM12-2.CFX"
									End If
								End If
							End If
						End If
					Else
						If (ACUDT.Ventirate.Kashitsu = 1) Then
							' 出力ファイルの変更
							If GBL_OldStyle = True Then
								rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "M12-3.CFX", VB_v4x.WorkBuffer(0))
								AceSanteiDspSub.GBLPrintingFormName = "M12-3.CFX"
							Else
								rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "NM12-3.CFX", VB_v4x.WorkBuffer(0))
								AceSanteiDspSub.GBLPrintingFormName = "NM12-3.CFX"
							End If
						Else
							' 出力ファイルの変更
							If GBL_OldStyle = True Then
								rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "M12-4.CFX", VB_v4x.WorkBuffer(0))
								AceSanteiDspSub.GBLPrintingFormName = "M12-4.CFX"
							Else
								rc = AppMain.GBLCoRep.ISEC_COChangeForm(gblAce.GBL_SYSD & "NM12-4.CFX", VB_v4x.WorkBuffer(0))
								AceSanteiDspSub.GBLPrintingFormName = "NM12-4.CFX"
							End If
						End If
					End If
				End If
			End If
			'2019/10/04 forn.base.cfxへの出力を追記 end
			If rc < 0 Then
				prc = rc
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
				rc = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
				Call MPrn4_ExceptionTerm()
				prc2 = prc
				GoTo LocalERR
			End If
			
			' An empty name is passed to ISEC_COPrintForm, which starts the page on the form
			' chosen above.
			CFFILE = ""
			
			'2019/10/04 forn.base.cfxへの出力を追記 begin
			rc = AppMain.GBLCoRep.ISEC_COPrintForm(CFFILE, 0)
			'2019/10/04 forn.base.cfxへの出力を追記 end
			
			prc = PrnSENZU(i, KCNT, ACUDT)
			' Only negative codes abort. A cancel code of 9 falls through to the ChkCancel check
			' below.
			If prc < 0 Then
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
				rc = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
				Call MPrn4_ExceptionTerm()
				prc2 = prc
				GoTo LocalERR
			End If
			
			' A cancelled run still outputs the current page, and it ends with the normal
			' ISEC_COTerm rather than the exception call.
			If frmMPrn4.ChkCancel = True Then
				prc2 = prc
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
				rc = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
				rc = AppMain.GBLCoRep.ISEC_COTerm(0)
				GoTo LocalERR
			End If
			
			' The page number, the edition field and the page output come only after the chart and
			' footer are complete.
			Call gPrintHeadFootPageNo(1, 2)
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
			rc = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
CONTNUE: 
		Next 
		' Normal end of the job once every system has been printed or skipped.
		rc = AppMain.GBLCoRep.ISEC_COTerm(0)
		
LocalERR: 
		MPrn4_ExecPrint = prc2
		
		Call AppMain.GBLDebugTrace.ZZExit("MPrn4_ExecPrint " & CStr(prc2))
		Exit Function
		
LocalError: 
		'----- V4.0.0.0-71
		Err.Raise(Err.Number, Err.Source, Err.Description)
		Exit Function
		'----- V4.0.0.0-71
	End Function
	''' <summary>
	''' Opens the print job and sets the drawing defaults. It returns 9 when giSetObjFileName
	''' returns 999, and otherwise ISEC_COINITNAME's result. It must run before MPrn4_ExecPrint,
	''' since it sets the line widths and the screen parameters the drawing uses.
	''' </summary>
	Public Function MPrn4_PrnInitialize() As Short
		
		Dim LeftMargin As Short
		Dim TopMargin As Short
		Dim rc As Short
		Dim PrnFont As String
		Dim xsize As Integer
		Dim ysize As Integer
		Dim intPrint As Integer
		Dim zoom As Integer
		Dim LeftMerginToPrint As Integer
		Dim TopMerginToPrint As Integer
		Dim PrintLeftMergin As Integer
		Dim PrintTopMergin As Integer
		Dim PrintRightMergin As Integer
		Dim PrintBottomMergin As Integer
		Dim ObjFileName As String
		
		On Error GoTo LocalERR
		Call AppMain.GBLDebugTrace.ZZEnt("MPrn4_PrnInitialize")
		
		Call AppMain.GBLCoRep.ISEC_CoGetPrinterQuality(prndpi)
		' Line widths by resolution: below 300 dpi gives 1/28/70, 300 to 399 dpi gives 1/15/40,
		' and 400 dpi or more gives 2/13/25. For example, 360 dpi gives 1/15/40.
		If prndpi < 300 Then
			LINE_WIDTH_1 = 1
			LINE_WIDTH_2 = 28
			LINE_WIDTH_3 = 70
		ElseIf prndpi < 400 Then 
			LINE_WIDTH_1 = 1
			LINE_WIDTH_2 = 15
			LINE_WIDTH_3 = 40
		Else 
			LINE_WIDTH_1 = 2
			LINE_WIDTH_2 = 13
			LINE_WIDTH_3 = 25
		End If
		
		' The application margins are converted to landscape margins before being passed to
		' ISEC_COINITNAME. The print area margins are all 0.
		AppMain.GBL_Appli.GetPrintMargin(LeftMargin, TopMargin)
		xsize = 0
		ysize = 0
		zoom = 100
		intPrint = PrintSub.glGetPrintStatus(PVTPrintStatus)
		
		Call GetLandscapeMargin(LeftMargin, TopMargin, LeftMerginToPrint, TopMerginToPrint)
		PrintLeftMergin = 0
		PrintTopMergin = 0
		PrintRightMergin = 0
		PrintBottomMergin = 0
		' The first form (M12-1) is used to open the job; MPrn4_ExecPrint switches forms for each
		' system.
		PrnFont = GBL_SYSD & "M12-1.CFX"
		' 999 from giSetObjFileName returns 9, without opening the job or setting
		' PVTPrintOpenFlag.
		If PrintSub.giSetObjFileName(frmMPrn4, PVTPrintStatus, "ACE ﾕﾆｯﾄ形空調機 空気線図", ObjFileName, PVTTempFile) = 999 Then
			MPrn4_PrnInitialize = 9
		Else
			rc = AppMain.GBLCoRep.ISEC_CoSetPrinterDriver(2, VB_v4x.WorkBuffer(0))
			' プリンタードライバーの指定
			MPrn4_PrnInitialize = AppMain.GBLCoRep.ISEC_COINITNAME(xsize, ysize, intPrint, zoom, LeftMerginToPrint, TopMerginToPrint, PrintLeftMergin, PrintTopMergin, PrintRightMergin, PrintBottomMergin, PrnFont, ObjFileName, 0, "ACE ﾕﾆｯﾄ形空調機 空気線図")
			
			PVTPrintOpenFlag = True
			
			' Option 4 is set to 1 and pattern 11 is the pattern gcirclefillcolor restores after
			' each fill.
			rc = AppMain.GBLCoRep.ISEC_COSetLong(2, 60, 0)
			rc = AppMain.GBLCoRep.ISEC_COSetLong(4, 1, 0)
			rc = AppMain.GBLCoRep.ISEC_COSetLong(10, &H80000012, 0)
			rc = AppMain.GBLCoRep.ISEC_COSetLong(11, &H80000005, 0)
			rc = AppMain.GBLCoRep.ISEC_COSetLong(5, 1, 0)
			rc = AppMain.GBLCoRep.ISEC_CoSetString(6, "x", 0)
			' Vector pixel and scale factors are reset to 1 before SetWin.SETScrParaHC is called.
			gblSenzu.GBL_VectPixeldX = 1
			gblSenzu.GBL_VectPixeldY = 1
			gblSenzu.GBL_VectScaledX = 1
			gblSenzu.GBL_VectScaledY = 1
			Call SetWin.SETScrParaHC()
		End If
		
		Call AppMain.GBLDebugTrace.ZZExit("MPrn4_PrnInitialize")
		Exit Function
		
LocalERR: 
		'----- V4.0.0.0-71
		Err.Raise(Err.Number, Err.Source, Err.Description)
		Exit Function
		'----- V4.0.0.0-71
	End Function
	
	''' <summary>
	''' Draws relative-humidity curves from 10% to 100% in steps of 10. Each curve is a polyline of
	''' 61 points from −10 to 50 °C: humidity comes from Ental.CalRHx_P and enthalpy from CalENTAL,
	''' then both are mapped to the screen. The first point of each curve only seeds the start, and
	''' every later point draws one segment from the previous one.
	''' </summary>
	Private Sub draw相対湿度()
		
		Dim rc As Integer
		' Drawn at half LINE_WIDTH_1 and restored to full width at the end.
		rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 / 2, 0)
		Dim ent As Single
		Dim lwX As Single
		Dim lwY As Single
		Dim XB As Single
		Dim ZP As Short
		Dim pAgain As Integer
		Dim Xs As Single
		Dim Ys As Single
		Dim rh As Single
		Dim t As Single
		For rh = 10 To 100 Step 10
			ZP = 0
			If rh = 100 Then
				pAgain = 7
			Else
				pAgain = 1
			End If
			
			For t = -10 To 50
				
				Call Ental.CalRHx_P(t, rh, XB)
				Call Aircd.CalENTAL(t, XB, ent)
				
				Call SetWin.AirToScr(XB, ent, lwX, lwY)
				
				If ZP = 0 Then
					Xs = lwX
					Ys = lwY
					ZP = 1
				Else
					
					Call gline(Xs, Ys, lwX, lwY)
					Xs = lwX
					Ys = lwY
				End If
			Next 
		Next 
		rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
	End Sub
	''' <summary>
	''' Draws the enthalpy scale. A full line runs for each multiple of 5 kJ/kg, and every value
	''' from −5 to 140 gets a tick against a slanted scale line. The scale line is a straight
	''' function of enthalpy, built from the two points Aircd.Calx returns for enthalpy 0 and 100.
	''' </summary>
	Private Sub draw比エンタルピー()
		Dim x1 As Double
		Dim y1 As Double
		Dim VecAngle As Integer
		Dim MyPvtstr As String
		Dim rc As Integer
		
		VecAngle = 315
		x1 = System.Math.Cos(VecAngle - 90) * 5 - (Len(MyPvtstr) * GBL_VectSizeX * 1.5) / 2 * System.Math.Cos(VecAngle * GBL_Rad)
		y1 = -System.Math.Sin(VecAngle - 90) * 5 + (Len(MyPvtstr) * GBL_VectSizeX * 1.5) / 2 * System.Math.Sin(VecAngle * GBL_Rad)
		
		Dim x0 As Single
		Dim y0 As Single
		Dim xMove As Single
		x0 = 0
		y0 = -7.8
		Call Aircd.Calx(y0, x0, xMove)
		
		Dim Dy As Single
		Dim Dx As Single
		Dim xEnd As Single
		Dy = 100
		Dx = 26
		Call Aircd.Calx(Dx, Dy, xEnd)
		Dim Dt As Single
		' Dt and Dr make humidity linear in enthalpy along the scale: x = Dt × h + Dr, with Dr
		' being the point for h = 0.
		Dt = (xEnd - xMove) / (Dy - x0)
		Dim Dr As Single
		Dr = xMove - Dt * x0
		
		Dim PX As Integer
		Dim iHX As Single
		Dim iHY As Single
		Dim eHX As Single
		Dim eHY As Single
		Dim i As Integer
		Dim iLen As Short
		Dim XA As Single
		Dim dirX As Single
		Dim dirY As Single
		Dim dLen As Double
		For i = -50 To 1400 Step 10
			' i steps by 10 from −50, so y0 takes whole values from −5 to 140.
			y0 = i / 10
			If y0 Mod 5 = 0 Then
				iLen = 3
			Else
				iLen = 1
			End If
			x0 = 0
			' The line's inner end is at zero humidity. When its dry-bulb temperature exceeds 50
			' °C, it is moved to 50 °C and the humidity is recomputed, so the line stays on the
			' chart.
			Call Aircd.CalDB(x0, y0, XA)
			If XA > 50 Then
				XA = 50
				Call Aircd.Calx(XA, y0, x0)
			End If
			Call SetWin.AirToScr(x0, y0, iHX, iHY)
			' At or below −6 the outer end is taken at −9.9 °C instead of on the scale line.
			If y0 <= -6 Then
				Call Aircd.Calx(-9.9, y0, x0)
			Else
				x0 = Dt * y0 + Dr
			End If
			Call SetWin.AirToScr(x0, y0, eHX, eHY)
			If i = (Int(y0) * 10) Then
				If iLen = 3 Then
					rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
					Call gline(iHX, iHY, eHX, eHY)
					rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
				Else
					rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
				End If
			End If
			' Every value gets a tick measured back from the scale end toward the inner point
			' along the line's unit direction: 25 units long at multiples of 5, and 15 otherwise.
			If y0 >= -50 Then
				If y0 Mod 5 = 0 Then
					PX = 25
				Else
					PX = 15
				End If
				dirX = iHX - eHX
				dirY = iHY - eHY
				dLen = System.Math.Sqrt(dirX ^ 2 + dirY ^ 2)
				dirX = dirX / dLen
				dirY = dirY / dLen
				iHX = eHX + dirX * PX
				iHY = eHY + dirY * PX
				Call gline(iHX, iHY, eHX, eHY)
			End If
			
			System.Windows.Forms.Application.DoEvents()
		Next 
		' The scale line itself is drawn with LINE_WIDTH_2 in 10 kJ/kg segments from −5. The loop
		' stops after reaching 105, the first value past 100.
		y0 = -5
		x0 = Dt * y0 + Dr
		Call SetWin.AirToScr(x0, y0, iHX, iHY)
		
		rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2, 0)
		Do 
			y0 = y0 + 10
			x0 = Dt * y0 + Dr
			Call SetWin.AirToScr(x0, y0, eHX, eHY)
			Call gline(iHX, iHY, eHX, eHY)
			iHX = eHX
			iHY = eHY
		Loop Until y0 > 100
		rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
		
		System.Windows.Forms.Application.DoEvents()
	End Sub
	''' <summary>
	''' Draws specific-volume lines from 0.75 to 0.95 in steps of 0.01. Aircd.CalVDB gives the
	''' dry-bulb temperature for a volume and humidity. The first loop draws short marks just below
	''' zero humidity; the second draws each line and its label.
	''' </summary>
	Private Sub draw比容積()
		Dim FLG As Short
		Dim X As Single
		Dim T As Double
		Dim ent As Single
		Dim rc As Integer
		Dim VX As Double
		Dim vxl As Double
		Dim hx As Double
		Dim shx As String
		Dim NX1 As Double
		Dim NX2 As Double
		Dim NY1 As Double
		Dim NY2 As Double
		FLG = 0
		VX = 48
		rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 / 2, 0)
		' The marks run between humidity −0.001 and −0.0015, below the zero-humidity axis, only
		' for volumes up to 0.911.
		For X = 0.75 To 0.911 Step 0.01
			T = -1 / 1000
			Call Aircd.CalVDB(X, T, VX)
			Call Aircd.CalENTAL(VX, T, ent)
			Call SetWin.AirToScr(T, ent, NX2, NY2)
			
			T = -1.5 / 1000
			Call Aircd.CalVDB(X, T, VX)
			Call Aircd.CalENTAL(VX, T, ent)
			Call SetWin.AirToScr(T, ent, NX1, NY1)
			Call gline(NX2, NY2, NX1, NY1)
			
		Next 
		
		For X = 0.75 To 0.95 Step 0.01
			
			T = 0 / 1000
			Call Aircd.CalVDB(X, T, VX)
			' As with the enthalpy lines, a start above 50 °C is pulled back to 50 °C and the
			' humidity is recomputed with Aircd.CalVX.
			If VX > 50 Then
				VX = 50
				Call Aircd.CalVX(X, VX, T)
			End If
			Call Aircd.CalENTAL(VX, T, ent)
			Call SetWin.AirToScr(T, ent, NX2, NY2)
			' The other end of each line comes from Ental.Get_PsVDB.
			Call Ental.Get_PsVDB(X, VX, T, ent)
			Call SetWin.AirToScr(T, ent, NX1, NY1)
			'2019/10/04 forn.base.cfxへの出力を追記 begin
			'2019/10/04 Bugtrack No 609 begin
			rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 / 2, 0)
			'2019/10/04 Bugtrack No 609 end
			'2019/10/04 forn.base.cfxへの出力を追記 end
			Call gline(NX2, NY2, NX1, NY1)
			rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
			' Only volumes up to 0.911 get a label. It sits at humidity −0.00245 and is shifted
			' left by half its width so that it centres on the line.
			If X <= 0.911 Then
				
				hx = X
				T = -0.00245 / 1000
				Call Aircd.CalVDB(X, T, vxl)
				Call Aircd.CalENTAL(vxl, T, ent)
				Call SetWin.AirToScr(T, ent, NX2, NY2)
				shx = Strf_.Strf(hx, 4, 2)
				NX2 = Int(NX2 - (Len(shx) * GBL_VectSizeX * 1.5) / 2)
				NY2 = Int(NY2)
				Call DrawCoText(shx, 0, NX2, NY2, 1, 1, 0, 0, -1, "ＭＳ 明朝")
			End If
			System.Windows.Forms.Application.DoEvents()
		Next 
		
	End Sub
	
	''' <summary>
	''' Full circle of radius R chart units. The bounding box is converted to report units, with y
	''' flipped around HCtop. Start and end are both at angle 0, so ISEC_CoPrintArc closes the
	''' circle.
	''' </summary>
	Private Sub gcircle(ByRef x0 As Single, ByRef y0 As Single, ByRef R As Integer)
		Dim x1 As Integer
		Dim y1 As Integer
		Dim x2 As Integer
		Dim y2 As Integer
		Dim x3 As Integer
		Dim y3 As Integer
		Dim x4 As Integer
		Dim y4 As Integer
		Dim rc As Integer
		x1 = HCleft + (x0 - R) * HCscaleX
		y1 = HCtop - (y0 - R) * HCscaleY
		x2 = HCleft + (x0 + R) * HCscaleX
		y2 = HCtop - (y0 + R) * HCscaleY
		'2019/10/04 forn.base.cfxへの出力を追記 begin
		x3 = HCleft + (x0 + System.Math.Cos(0) * R) * HCscaleX
		y3 = HCtop - (y0 + System.Math.Sin(0) * R) * HCscaleY
		x4 = HCleft + (x0 + System.Math.Cos(0) * R) * HCscaleX
		y4 = HCtop - (y0 + System.Math.Sin(0) * R) * HCscaleY
		rc = AppMain.GBLCoRep.ISEC_CoPrintArc(x1, y1, x2, y2, x3, y3, x4, y4, 0)
		'2019/10/04 forn.base.cfxへの出力を追記 end
	End Sub
	''' <summary>
	''' Filled circle over the same bounding box as gcircle. The fill colour depends on the pattern
	''' state gcirclefillcolor sets.
	''' </summary>
	Private Sub gcirclefill(ByRef x0 As Single, ByRef y0 As Single, ByRef R As Integer)
		Dim x1 As Integer
		Dim y1 As Integer
		Dim x2 As Integer
		Dim y2 As Integer
		Dim rc As Integer
		x1 = HCleft + (x0 - R) * HCscaleX
		y1 = HCtop - (y0 - R) * HCscaleY
		x2 = HCleft + (x0 + R) * HCscaleX
		y2 = HCtop - (y0 + R) * HCscaleY
		rc = AppMain.GBLCoRep.ISEC_CoPrintCircle(x1, y1, x2, y2, 0)
	End Sub
	''' <summary>
	''' Arc from angle ag1 to ag2 in radians on a circle of radius R. The points are converted like
	''' gcircle, with y flipped.
	''' </summary>
	Private Sub gcircle2(ByRef x0 As Single, ByRef y0 As Single, ByRef R As Double, _
						 ByRef ag1 As Single, ByRef ag2 As Single)
		
		Dim x1 As Integer
		Dim y1 As Integer
		Dim x2 As Integer
		Dim y2 As Integer
		Dim x3 As Integer
		Dim y3 As Integer
		Dim x4 As Integer
		Dim y4 As Integer
		Dim rc As Integer
		x1 = HCleft + (x0 - R) * HCscaleX
		y1 = HCtop - (y0 - R) * HCscaleY
		x2 = HCleft + (x0 + R) * HCscaleX
		y2 = HCtop - (y0 + R) * HCscaleY
		
		x3 = HCleft + (x0 + System.Math.Cos((ag1)) * R) * HCscaleX
		y3 = HCtop - (y0 + System.Math.Sin((ag1)) * R) * HCscaleY
		
		x4 = HCleft + (x0 + System.Math.Cos((ag2)) * R) * HCscaleX
		y4 = HCtop - (y0 + System.Math.Sin((ag2)) * R) * HCscaleY
		rc = AppMain.GBLCoRep.ISEC_CoPrintArc(x1, y1, x2, y2, x3, y3, x4, y4, 0)
	End Sub
	
	''' <summary>
	''' Draws a line in chart units after clipping it against the top edge GBL_YW1, and only against
	''' that edge. Both ends above it draw nothing. One end above it is replaced by the crossing
	''' point. Example: (0,0) to (10,20) with GBL_YW1 = 10 ends at x = 10 × 10 / 20 = 5, y = 10.
	''' </summary>
	Private Sub gline(ByRef x0 As Single, ByRef y0 As Single, ByRef x1 As Single, ByRef y1 As Single)
		
		Dim rc As Integer
		Dim ix0 As Integer
		Dim iy0 As Integer
		Dim ix1 As Integer
		Dim iy1 As Integer
		
		Dim W As Single
		
		'------------------------------------------
		'２つとも指定したエリアより外に出る
		'------------------------------------------
		If y0 > GBL_YW1 And y1 > GBL_YW1 Then
			Exit Sub
		End If
		
		'------------------------------------------
		'一つでも端が外に出る場合補正する
		'------------------------------------------
		'    帳票画面での補正の場合
		If y0 > GBL_YW1 Then
			' The crossing x is found by linear interpolation. The two ends cannot share y here,
			' because only one of them lies above the edge.
			W = (x0 - x1) * (GBL_YW1 - y1) / (y0 - y1) + x1
			ix0 = HCleft + W * HCscaleX
			iy0 = HCtop - (GBL_YW1) * HCscaleY
			
		Else
			' x grows to the right from HCleft and y grows upward from HCtop, so y is subtracted.
			ix0 = HCleft + x0 * HCscaleX
			iy0 = HCtop - y0 * HCscaleY
		End If
		
		If y1 > GBL_YW1 Then
			W = (x1 - x0) * (GBL_YW1 - y0) / (y1 - y0) + x0
			
			ix1 = HCleft + W * HCscaleX
			iy1 = HCtop - (GBL_YW1) * HCscaleY
			
		Else
			ix1 = HCleft + x1 * HCscaleX
			iy1 = HCtop - y1 * HCscaleY
		End If
		
		rc = AppMain.GBLCoRep.ISEC_CoPrintLine(ix0, iy0, ix1, iy1, 0)
	End Sub
	
	''' <summary>
	''' Prints a string at offsets from HCleft and HCtop. The coordinates are not scaled here:
	''' callers such as DrawCoText pass values already multiplied by HCscaleX and HCscaleY. Blank
	''' strings print nothing.
	''' </summary>
	Private Sub gtext(ByRef x0 As Double, ByRef y0 As Double, ByRef s As String)
		Dim rc As Integer
		Dim ix0 As Integer
		Dim iy0 As Integer
		Dim iln As Integer
		
		If Trim(s) = "" Then Exit Sub
		ix0 = HCleft + x0
		iy0 = HCtop - y0
		
		' The text box width is 500 units for each byte-length unit of the string.
		iln = Strf_.KlenB(s) * 500
		rc = AppMain.GBLCoRep.ISEC_CoPrintText(ix0, iy0, iln, 1, 1, s, 0)
	End Sub
	
	''' <summary>
	''' Prints text through gtext with a font 300 × sx units wide and 300 × sy high. Unrotated text
	''' (TH = 0) goes out in one call. Rotated text gets a font with escapement 360 − TH and is
	''' placed one character at a time along the direction TH, half a font width apart. italic = −1
	''' means the italic argument is passed as 0.
	''' </summary>
	Private Sub DrawCoText(ByRef inString As String, ByRef TH As Double, ByRef xo As Single, ByRef yo As Single, ByRef sx As Integer, ByRef sy As Double, ByRef HF As Short, ByRef BK As Short, ByRef italic As Integer, ByVal fontname As String)
		Dim sUp As Double
		Dim angle As Integer
		Dim tmpx As Double
		Dim tmpy As Double
		Dim rc As Integer
		Dim lf As Integer
		Dim lfy As Integer
		Dim I As Short
		Dim xsize As Double
		Dim ysize As Double
		Dim dx As Double
		Dim dy As Double
		Dim ldy As Double
		Dim s As String
		Dim LF1(8) As Integer
		Call AppMain.GBLDebugTrace.ZZEnt("DrawCoText")
		
		If fontname = "" Then
			fontname = "ＭＳ 明朝"
		End If
		xsize = Fix(GBL_VectSizeX * sx)
		ysize = Fix(GBL_VectSizeY * sy)
		
		xsize = 300 * sx / 2
		ysize = 300 * sy
		' HF = 1 lowers the vertical offset lfy to half the font height; otherwise lfy is the full
		' height. lfy shifts the text perpendicular to its baseline.
		If HF = 1 Then
			lf = ysize / 2
		Else
			lf = 0
		End If
		
		'斜体
		' 回転の不具合修正のため保留します。
		dx = System.Math.Cos(TH * GBL_Rad)
		dy = System.Math.Sin(TH * GBL_Rad)
		If TH = 0 Then
			If italic = -1 Then
				rc = AppMain.GBLCoRep.ISEC_CoCreateFont(300 * sx, 300 * sy, 0, 0, 0, 0, 0, 0, fontname, 0)
			Else
				rc = AppMain.GBLCoRep.ISEC_CoCreateFont(300 * sx, 300 * sy, 0, 0, italic, 0, 0, 0, fontname, 0)
			End If
			If HF = 1 Then
				lfy = CInt(300 * sy) / 2
			Else
				lfy = 300 * sy
			End If
			Call gtext(xo * HCscaleX, yo * HCscaleY + lfy, inString)
		Else
			sUp = 0
			angle = TH
			If italic = -1 Then
				rc = AppMain.GBLCoRep.ISEC_CoCreateFont(300 * sx, 300 * sy, 360 - angle, 0, 0, 0, 0, 0, fontname, 0)
			Else
				rc = AppMain.GBLCoRep.ISEC_CoCreateFont(300 * sx, 300 * sy, 360 - angle, 0, italic, 0, 0, 0, fontname, 0)
			End If
			If HF = 1 Then
				lfy = CInt(300 * sy) / 2
			Else
				lfy = 300 * sy
			End If
			' Each character advances 300 × sx / 2 along (dx, dy), for example 150 units per
			' character when sx = 1. It is offset by lfy along the perpendicular.
			For I = 1 To Len(inString)
				ldy = sUp
				tmpx = ldy * dx + lfy * dy + xo * HCscaleX
				tmpy = -(ldy * dy - lfy * dx) + yo * HCscaleY
				s = Mid(inString, I, 1)
				Call gtext(tmpx, tmpy, s)
				sUp = sUp + 300 * sx / 2
			Next 
		End If
		Call AppMain.GBLDebugTrace.ZZExit("DrawCoText")
	End Sub
	''' <summary>
	''' Draws the saturation curve as a polyline through the points Ental.Get_Steam returns for −10
	''' to 50 °C, using the heavy LINE_WIDTH_2.
	''' </summary>
	Private Sub draw飽和水蒸気()
		Dim rc As Integer
		rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2, 0)
		Dim YC As Integer
		Dim Xc As Integer
		Dim TC As Double
		Dim XB As Double
		Dim c As Short
		Dim lwX As Single
		Dim lwY As Single
		Dim Xs As Single
		Dim Ys As Single
		YC = 100
		c = 0
		For Xc = -10 To 50
			Call Ental.Get_Steam(Xc, TC, XB)
			Call SetWin.AirToScr(TC, XB, lwX, lwY)
			If c = 0 Then
				Xs = lwX
				Ys = lwY
				c = 1
			Else
				Call gline(Xs, Ys, lwX, lwY)
				Xs = lwX
				Ys = lwY
			End If
		Next Xc
		rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
	End Sub
	''' <summary>
	''' Draws dry-bulb lines from −10 to 50 °C, from zero humidity up to saturation. lf = 0 draws
	''' only the decades and the two end lines; any other lf draws every degree. drawSenzuBaselineHC
	''' calls it with 1 and later with 0, so the decade lines are drawn again over the grids drawn
	''' between.
	''' </summary>
	Private Sub draw乾球温度(ByRef lf As Short)
		Dim FLG As Short
		Dim t As Short
		Dim rc As Integer
		Dim ZP As Short
		Dim TC As Integer
		Dim H As Single
		Dim D As Single
		Dim T1 As Single
		Dim NX2 As Single
		Dim NY2 As Single
		Dim LX As Single
		Dim LY As Single
		Dim Xe As Single
		Dim Ye As Single
		Dim s As String
		FLG = 1
		For t = -10 To 50
			ZP = 1
			' ZP is 1 for an ordinary degree, 3 for a multiple of 10, and 7 for the −10 and 50 end
			' lines, which alone use LINE_WIDTH_2.
			If t / 10 = Int(t / 10) Then ZP = 3
			If t = -10 Or t = 50 Then ZP = 7
			If lf <> 0 Or ZP <> 1 Then
				If t = -10 Or t = 50 Then
					rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2, 0)
				Else
					rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
				End If
				Call Ental.Get_Steam(t, H, D)
				
				' The saturation humidity is capped at 0.03, the top of the humidity scale, with
				' the enthalpy recomputed.
				If H > 0.03 Then
					H = 0.03
					Call Aircd.CalENTAL(t, H, D)
				End If
				Call SetWin.AirToScr(H, D, NX2, NY2)
				TC = 0
				T1 = 0
				Call Aircd.CalENTAL(t, T1, D)
				Call SetWin.AirToScr(T1, D, NX2, NY2)
				' The line is built in 0.005 humidity steps, and the last step is clamped to the
				' saturation value. Example: H = 0.012 gives points at 0, 0.005, 0.010 and 0.012.
				Do 
					T1 = T1 + 5 / 1000
					If T1 > H Then
						T1 = H
						TC = 1
					End If
					Call Aircd.CalENTAL(t, T1, D)
					Call SetWin.AirToScr(T1, D, LX, LY)
					Call gline(NX2, NY2, LX, LY)
					NY2 = LY
					NX2 = LX
				Loop While TC <> 1
				rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
				' FLG starts at 1 and rises with every degree, so it is odd at −10, −8, … and only
				' even temperatures are labelled. The labels sit at humidity −0.0004, centred on
				' the line.
				If FLG Mod 2 = 1 Then
					H = -0.4 / 1000
					Call Aircd.CalENTAL(t, H, D)
					Call SetWin.AirToScr(H, D, Xe, Ye)
					s = LTrim(Str(t))
					Xe = Int(Xe - (Len(s) * GBL_VectSizeX * 1 / 2))
					Ye = Int(Ye - (GBL_VectSizeY / 2))
					Call DrawCoText(s, 0, Xe, Ye, 1, 1, 0, 0, -1, "")
				End If
			End If
			FLG = FLG + 1
			System.Windows.Forms.Application.DoEvents()
		Next 
	End Sub
	''' <summary>
	''' Draws the sensible heat factor protractor. Its origin is the state at 9.5 °C and humidity
	''' 0.0188, marked by a circle and cross. Each SHF from 1.00 down to 0.35 becomes a line through
	''' the origin, and a tick is drawn where that line meets a vertical scale placed at the x of
	''' the −10 °C saturation point.
	''' </summary>
	Private Sub draw顕熱()
		Dim sb(2) As Single
		Dim sh(2) As Single
		Dim a As Single
		Dim B As Single
		Dim rc As Integer
		Const maxorignal As Integer = 12
		Dim v0 As Single
		
		Dim s1 As Single
		Dim t1 As Single
		Dim x0 As Single
		Dim y0 As Single
		Dim VA As Single
		Dim VB As Single
		Dim VC As Single
		Dim VD As Single
		Dim VE As Single
		Dim VF As Single
		Dim x1 As Single
		Dim y1 As Single
		Dim SHF As Double
		Dim s As String
		Dim lblX As Double
		Dim lblY As Single
		
		Dim shType As Short
		shType = 3
		
		s1 = 9.5
		t1 = 0.0188
		Call Aircd.CalENTAL(s1, t1, v0)
		Call SetWin.AirToScr(t1, v0, x0, y0)
		
		sh(1) = x0
		sb(1) = y0
		
		Call gcirclefillcolor(x0, y0, maxorignal, "WHITE")
		Call gcircle(x0, y0, maxorignal)
		Call gline(x0 - maxorignal, y0, x0 + maxorignal, y0)
		Call gline(x0, y0 - maxorignal, x0, y0 + maxorignal)
		
		Dim i As Integer
		' Ental.Get_Steam for −10 °C is used only for the x position VD of the vertical scale. The
		' scale runs from there to the origin's height.
		Call Ental.Get_Steam(-10, VA, VF)
		Call SetWin.AirToScr(VA, VF, VD, VE)
		rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2, 0)
		Call gline(VD, VE, VD, y0)
		rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
		
		Dim jo As Integer
		Dim shxo As Single
		Dim a1 As Single
		Dim b1 As Single
		For i = 100 To 35 Step -1
			shxo = i / 100
			a = 9.5
			' Aircd.CalSHF gives the offset (a, B) of a second point along this SHF. Aircd.CalAB
			' then fits y = x × a1 + b1 through it and the origin stored in sh(1) and sb(1).
			Call Aircd.CalSHF(s1, t1, shxo, a, B)
			
			' 焦点を通る直線を求める↓
			Call Aircd.CalENTAL(s1 - a, t1 - B, VF)
			Call SetWin.AirToScr(t1 - B, VF, VC, VB)
			
			sh(2) = VC
			sb(2) = VB
			' ２点が分かっているので，直線を求める↓
			Call Aircd.CalAB(sh, sb, a1, b1)
			' yo = x * a + b
			VC = VD
			VB = VC * a1 + b1
			
			' 目盛を打つ↓
			If i Mod 10 = 0 Then
				jo = 20
			ElseIf i Mod 5 = 0 Then 
				jo = 15
			Else
				jo = 10
			End If
			
			x1 = VD + jo
			y1 = x1 * a1 + b1
			' ２点が分かっているときに線を引く
			Call gline(x1, y1, VC, VB)
			
			' Labels go on every 0.10 and on the last value, 0.35. A trailing zero is dropped, so
			' text formatted as "0.80" prints as "0.8".
			If i Mod 10 = 0 Or i = 35 Then
				SHF = shxo
				s = Strf_.Strf(SHF, 4, 2)
				If Right(s, 1) = "0" Then
					s = Left(s, 3)
				End If
				lblX = Int(x1)
				lblY = Int(y1)
				Call DrawCoText(s, 0, lblX + 6, lblY, 1, 1, 1, 0, -1, "")
			End If
			
			
			' At SHF 0.44, a guide line runs from the origin's x to 40 units right of the scale.
			If i = 44 Then
				' SCALE
				x1 = VD + 40
				y1 = x1 * a1 + b1
				
				VA = x0
				VB = VA * a1 + b1
				Call gline(VA, VB, x1, y1)
			End If
			System.Windows.Forms.Application.DoEvents()
		Next i
	End Sub
	''' <summary>
	''' Draws the chart grid in a fixed order: moisture ratio, absolute humidity, all dry-bulb
	''' lines, enthalpy, SHF, specific volume, dry-bulb decades again, relative humidity and
	''' saturation. count is shared ByRef with PrnSENZU and rises by 5 at each of its 13 progress
	''' steps. It returns 0, or 9 as soon as cancel is seen.
	''' </summary>
	Private Function drawSenzuBaselineHC(ByRef maxcount As Double, ByRef count As Double, ByRef kst As Short, ByVal piCalc As Short) As Short
		
		Call AppMain.GBLDebugTrace.ZZEnt("drawSenzuBaselineHC")
		drawSenzuBaselineHC = 0
		Dim rc As Integer
		
		Dim ty1 As Double
		Dim y1 As Short
		
		rc = AppMain.GBLCoRep.ISEC_CoCreateFont(300, 300, 0, 0, 0, 0, 0, 0, "ＭＳ ゴシック", 0)
		
		rc = AppMain.GBLCoRep.ISEC_CoSetPattern(11, 0)
		
		' Text sizes in chart units come from the 300-unit font divided by the scale, with half of
		' it used as the character width. DrawCoText, PlotSenzuSub and the labels position text
		' with these values.
		gblSenzu.GBL_VectSizeX = 300 / gblSenzu.HCscaleX / 2
		gblSenzu.GBL_VectSizeY = 300 / gblSenzu.HCscaleY
		count = count + 5
		y1 = Int(count / maxcount * 100)
		If y1 > 100 Then y1 = 100
		frmMPrn4.ProgressBar1.Value = CInt(y1)
		frmMPrn4.Refresh()
		
		Call draw熱水分比(kst, piCalc)
		'
		If frmMPrn4.ChkCancel = True Then
			drawSenzuBaselineHC = 9
			GoTo LocalERR
		End If
		
		count = count + 5
		y1 = Int(count / maxcount * 100)
		If y1 > 100 Then y1 = 100
		frmMPrn4.ProgressBar1.Value = CInt(y1)
		frmMPrn4.Refresh()
		Call draw絶対湿度(1)
		
		If frmMPrn4.ChkCancel = True Then
			drawSenzuBaselineHC = 9
			GoTo LocalERR
		End If
		count = count + 5
		y1 = Int(count / maxcount * 100)
		If y1 > 100 Then y1 = 100
		frmMPrn4.ProgressBar1.Value = CInt(y1)
		frmMPrn4.Refresh()
		Call draw乾球温度(1)
		
		
		If frmMPrn4.ChkCancel = True Then
			drawSenzuBaselineHC = 9
			GoTo LocalERR
		End If
		count = count + 5
		y1 = Int(count / maxcount * 100)
		If y1 > 100 Then y1 = 100
		frmMPrn4.ProgressBar1.Value = CInt(y1)
		frmMPrn4.Refresh()
		Call draw比エンタルピー()
		
		If frmMPrn4.ChkCancel = True Then
			drawSenzuBaselineHC = 9
			GoTo LocalERR
		End If
		
		count = count + 5
		y1 = Int(count / maxcount * 100)
		If y1 > 100 Then y1 = 100
		frmMPrn4.ProgressBar1.Value = CInt(y1)
		frmMPrn4.Refresh()
		Call draw顕熱()
		
		If frmMPrn4.ChkCancel = True Then
			drawSenzuBaselineHC = 9
			GoTo LocalERR
		End If
		
		count = count + 5
		y1 = Int(count / maxcount * 100)
		If y1 > 100 Then y1 = 100
		frmMPrn4.ProgressBar1.Value = CInt(y1)
		frmMPrn4.Refresh()
		Call draw比容積()
		
		If frmMPrn4.ChkCancel = True Then
			drawSenzuBaselineHC = 9
			GoTo LocalERR
		End If
		Call draw乾球温度(0)
		
		count = count + 5
		y1 = Int(count / maxcount * 100)
		If y1 > 100 Then y1 = 100
		frmMPrn4.ProgressBar1.Value = CInt(y1)
		frmMPrn4.Refresh()
		Call draw相対湿度()
		
		If frmMPrn4.ChkCancel = True Then
			drawSenzuBaselineHC = 9
			GoTo LocalERR
		End If
		count = count + 5
		y1 = Int(count / maxcount * 100)
		If y1 > 100 Then y1 = 100
		frmMPrn4.ProgressBar1.Value = CInt(y1)
		frmMPrn4.Refresh()
		
		Call draw飽和水蒸気()
		If frmMPrn4.ChkCancel = True Then
			drawSenzuBaselineHC = 9
			GoTo LocalERR
		Else
			count = count + 5
			y1 = Int(count / maxcount * 100)
			If y1 > 100 Then y1 = 100
			frmMPrn4.ProgressBar1.Value = CInt(y1)
			frmMPrn4.Refresh()
		End If
		If frmMPrn4.ChkCancel = True Then
			drawSenzuBaselineHC = 9
			GoTo LocalERR
		End If
		count = count + 5
		y1 = Int(count / maxcount * 100)
		If y1 > 100 Then y1 = 100
		frmMPrn4.ProgressBar1.Value = CInt(y1)
		frmMPrn4.Refresh()
		
		
		
		count = count + 5
		y1 = Int(count / maxcount * 100)
		If y1 > 100 Then y1 = 100
		frmMPrn4.ProgressBar1.Value = CInt(y1)
		frmMPrn4.Refresh()
		
		If frmMPrn4.ChkCancel = True Then
			drawSenzuBaselineHC = 9
			GoTo LocalERR
		End If
		
		count = count + 5
		y1 = Int(count / maxcount * 100)
		If y1 > 100 Then y1 = 100
		frmMPrn4.ProgressBar1.Value = CInt(y1)
		frmMPrn4.Refresh()
		
		Dim v0 As Double
		Dim hx As Double
		Dim sx As Double
		v0 = 0.009
		Call Aircd.CalENTAL(55.5, v0, hx)
		Call SetWin.AirToScr(v0, hx, sx, ty1)
		
		count = count + 5
		y1 = Int(count / maxcount * 100)
		If y1 > 100 Then y1 = 100
		frmMPrn4.ProgressBar1.Value = CInt(y1)
		frmMPrn4.Refresh()
		
LocalERR: 
		Call AppMain.GBLDebugTrace.ZZExit("drawSenzuBaselineHC " & CStr(drawSenzuBaselineHC))
		Exit Function
		
	End Function
	
	''' <summary>
	''' Draws the heat-moisture ratio protractor centred on the state at 9 °C and humidity 0.022.
	''' Each ratio u from −40000 to 40000 becomes a ray that gets ticks at an inner radius of 336
	''' and an outer radius of 441. Rays that would cross pybase or GBL_YW1 are shortened to stop on
	''' those lines.
	''' </summary>
	Private Sub draw熱水分比(ByRef kst As Short, ByVal piCalc As Short)
		Dim vv As Single
		Dim WX1 As Integer
		Dim WY1 As Integer
		Dim pybase As Single
		
		' 定数
		pybase = GBL_YW1 - 105 '105は段落
		vv = GBL_YW1
		WX1 = 16800 / 50 'マジッククロスの位置
		WY1 = 22050 / 50
		
		Dim rc As Integer
		rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
		
		Dim Sx As Single
		Dim t As Single
		Dim v0 As Single
		Dim Xs As Single
		Dim Ys As Single
		Dim iMode As Short
		Dim u As Single
		Dim stp As Single
		Dim vecX As Single
		Dim vecY As Single
		Dim overS As Short
		Dim overE As Short
		Dim lenS As Integer
		Dim lenE As Integer
		Dim tick As Integer
		Dim tickS As Integer
		Dim tickE As Integer
		Dim stepU As Integer
		Dim x1 As Single
		Dim y1 As Single
		Dim x2 As Single
		Dim y2 As Single
		Dim lblPos As Single
		Dim lblAngle As Double
		Dim lbl As String
		Dim dLen As Double
		Dim ang1 As Single
		Dim ang2 As Single
		Dim dyc As Single
		Dim dxc As Single
		Dim sX1 As Single
		Dim sY1 As Single
		Dim sX2 As Single
		Dim sY2 As Single
		Dim eX As Single
		Dim eY As Single
		
		Sx = 9
		t = 0.022
		Call Aircd.CalENTAL(Sx, t, v0)
		Call SetWin.AirToScr(t, v0, Xs, Ys)
		iMode = 3
		' 円形
		Call gcircle(Xs, Ys, 12)
		Call gline(Xs - 12, Ys, Xs + 12, Ys)
		Call gline(Xs, Ys - 12, Xs, Ys + 12)
		
		u = -40000
		stp = 0.001
		Do While u <= 40000
			Call Ental.Cal熱水分比方向ベクトル(Xs, Ys, u, t, v0, stp, vecX, vecY)
			overS = 0
			overE = 0
			lenS = WX1
			lenE = WY1
			' When the inner tick would land past pybase, the ray length is set so that y reaches
			' pybase exactly: (pybase − Ys) / vecY.
			If vecY * WX1 + Ys > pybase Then
				lenS = (pybase - Ys) / vecY
				overS = 1
			End If
			' The outer length is cut the same way against vv, but it is capped back to WY1 except
			' at u = 3800.
			If vecY * WY1 + Ys > vv Then
				lenE = (vv - Ys) / vecY
				If lenE > WY1 And u <> 3800 Then lenE = WY1
				overE = 1
			End If
			
			' 目盛を打つ↓
			Select Case u
				' The listed values get 24-unit ticks; 2680 gets none and every other value gets
				' 10.
				Case -40000, -20000, -10000, -5000, -2000, -1000, -500, 0, 500, 1000, 1500, 1800, 2000, 2200, 2400, 2600, 2800, 3000, 3200, 3400, 3600, 3800, 4000, 4500, 5000, 6000, 7000, 8000, 10000, 15000, 20000, 40000
					tick = 24
				Case Else
					If u = 2680 Then
						tick = 0
					ElseIf u > 100 And u <= 1100 And u / 50 = Int(u / 50) Then
						tick = 10
					ElseIf u > 1100 And u <= 2000 And u / 100 = Int(u / 100) Then
						tick = 10
					ElseIf u > 2000 And u <= 5000 And u / 500 = Int(u / 500) Then
						tick = 10
					ElseIf u > -500 And u <= 0 And u / 100 = Int(u / 100) Then
						tick = 10
					Else
						tick = 10
					End If
			End Select
			tickS = tick
			tickE = tick
			
			' On a clipped end, the tick is divided by vecY so that its vertical extent equals the
			' tick length. For example, vecY 0.5 with a 10-unit tick gives 20 units along the ray.
			If overS = 1 Then tickS = tickS / vecY
			x1 = vecX * lenS + Xs
			y1 = vecY * lenS + Ys
			x2 = vecX * (lenS + tickS) + Xs
			y2 = vecY * (lenS + tickS) + Ys
			Call gline(x1, y1, x2, y2)
			
			If overE = 1 Then tickE = tickE / vecY
			x1 = vecX * (lenE - tickE) + Xs
			y1 = vecY * (lenE - tickE) + Ys
			x2 = vecX * lenE + Xs
			y2 = vecY * lenE + Ys
			Call gline(x1, y1, x2, y2)
			
			' The u = 5000 ray is drawn four times as thick from the centre to just inside the
			' inner radius.
			If u = 5000 Then
				rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 * 4, 0)
				x2 = Xs
				y2 = Ys
				x1 = vecX * (WX1 - 6) + Xs
				y1 = vecY * (WX1 - 6) + Ys
				Call gline(x1, y1, x2, y2)
				rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
			End If
			
			' A thick reference ray is drawn at 2680 when kst = 1 and at 0 when kst >= 2. It is
			' drawn only when piCalc is not 2 and the system has no parent.
			If (kst = 1 And u = 2680) Or (kst >= 2 And u = 0) Then
				rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 * 4, 0)
				x1 = vecX * (lenS - 6) + Xs
				y1 = vecY * (lenS - 6) + Ys
				x2 = Xs
				y2 = Ys
				If piCalc <> 2 And gblAce.GBL_KEITOU.ParentNo = 0 Then Call gline(x1, y1, x2, y2)
				rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
			End If
			
			' The step grows with |u|. Example: 2600 → 2650 in steps of 50, then 2650 → 2680 (step
			' 30), 2680 → 2700 (step 20), and back to 50. From 20000 the step of 20000 reaches
			' 40000 and then 60000, which ends the loop.
			Select Case u
				Case 2650
					stepU = 30
				Case 2680
					stepU = 20
				Case Is < -20000
					stepU = 20000
				Case Is < -10000
					stepU = 10000
				Case Is < -5000
					stepU = 5000
				Case Is < -2000
					stepU = 1000
				Case Is < -500
					stepU = 500
				Case Is < 500
					stepU = 250
				Case Is < 1800
					stepU = 100
				Case Is < 4000
					stepU = 50
				Case Is < 5000
					stepU = 100
				Case Is < 6000
					stepU = 200
				Case Is < 8000
					stepU = 500
				Case Is < 10000
					stepU = 1000
				Case Is < 20000
					stepU = 5000
				Case Else
					stepU = 20000
			End Select
			u = u + stepU
			System.Windows.Forms.Application.DoEvents()
		Loop
		
		' A very large u stands for an infinite ratio. Its ray gets 20-unit ticks and the ± ∞
		' label at the middle of the ray, rotated to the ray's angle.
		u = 10000000000.0
		Call Ental.Cal熱水分比方向ベクトル(Xs, Ys, u, t, v0, stp, vecX, vecY)
		If vecY * WX1 + Ys > pybase Then
			dLen = (pybase - Ys) / vecY
			If dLen > WY1 Then
				lenS = WY1
			Else
				lenS = dLen
			End If
			dLen = (vv - Ys) / vecY
			If dLen > WY1 Then
				lenE = WY1
			Else
				lenE = dLen
			End If
		Else
			lenS = WX1
			lenE = WY1
		End If
		x1 = vecX * lenS + Xs
		y1 = vecY * lenS + Ys
		x2 = vecX * lenE + Xs
		y2 = vecY * lenE + Ys
		tick = 20
		x1 = vecX * lenS + Xs
		y1 = vecY * lenS + Ys
		x2 = vecX * (lenS + tick) + Xs
		y2 = vecY * (lenS + tick) + Ys
		Call gline(x1, y1, x2, y2)
		x1 = vecX * (lenE - tick) + Xs
		y1 = vecY * (lenE - tick) + Ys
		x2 = vecX * lenE + Xs
		y2 = vecY * lenE + Ys
		Call gline(x1, y1, x2, y2)
		
		lbl = "± ∞"
		If vecX = 0 Then
			lblAngle = 270
		Else
			' The label angle is the ray's angle in degrees measured clockwise; a vertical ray
			' (vecX = 0) uses 270.
			lblAngle = 360 - System.Math.Atan(vecY / vecX) / GBL_Rad
		End If
		If u >= 700 And u <= 3800 Then
			lblPos = (lenS + lenE) / 2 - Strf_.KlenB(lbl) / 2 * GBL_VectSizeX
		Else
			lblPos = (lenS + lenE) / 2 + (Strf_.KlenB(lbl) - 1) / 2 * GBL_VectSizeX
		End If
		x2 = Int(vecX * lblPos + Xs)
		y2 = Int(vecY * lblPos + Ys)
		Call DrawCoText(lbl, lblAngle, x2, y2, 1, 0.8, 1, 0, -1, "ＭＳ 明朝")
		
		u = 3850
		Call Ental.Cal熱水分比方向ベクトル(Xs, Ys, u, t, v0, 0.001, vecX, vecY)
		Call Aircd.ATAN2(vecY, vecX, "RAD", ang2)
		rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2, 0)
		
		' The arc starts where the circle of radius lenS crosses the line y = pybase on the left,
		' so dxc is the negative root. Example: lenS 336 and dyc 200 give dxc ≈ −270. The arc ends
		' at the direction of u = 3850.
		dyc = pybase - Ys
		dxc = -System.Math.Sqrt(System.Math.Abs(lenS ^ 2 - dyc ^ 2))
		Call Aircd.ATAN2(dyc, dxc, "RAD", ang1)
		Call gcircle2(Xs, Ys, lenS, ang1, ang2)
		sX1 = Xs + dxc
		sY1 = Ys + dyc
		
		dyc = vv - Ys
		dxc = -System.Math.Sqrt(System.Math.Abs(lenE ^ 2 - dyc ^ 2))
		Call Aircd.ATAN2(dyc, dxc, "RAD", ang1)
		' The outer arc is drawn the same way at radius lenE against vv.
		Call gcircle2(Xs, Ys, lenE, ang1, ang2)
		sX2 = Xs + dxc
		sY2 = Ys + dyc
		
		u = 3800
		Call Ental.Cal熱水分比方向ベクトル(Xs, Ys, u, t, v0, 0.001, vecX, vecY)
		If vecY * WX1 + Ys > pybase Then lenS = (pybase - Ys) / vecY
		eX = vecX * lenS + Xs
		eY = vecY * lenS + Ys
		' A horizontal line joins each arc's crossing point to the u = 3800 ray at the same
		' height, closing the scale band.
		Call gline(sX1, sY1, eX, sY1)
		
		u = 3800
		Call Ental.Cal熱水分比方向ベクトル(Xs, Ys, u, t, v0, 0.001, vecX, vecY)
		If vecY * WY1 + Ys > vv Then lenS = (vv - Ys) / vecY
		eX = vecX * lenS + Xs
		eY = vecY * lenS + Ys
		Call gline(sX2, sY2, eX, sY2)
		
		rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
	End Sub
	''' <summary>
	''' Draws horizontal absolute-humidity lines. lf = 0 draws only the zero line; any other lf
	''' draws every 0.001 up to 0.03. Each line starts at the dew-point temperature from
	''' Aircd.CalPWXDB, clamped to −10 °C, and ends at 51 °C.
	''' </summary>
	Private Sub draw絶対湿度(ByRef lf As Short)
		Dim Max As Double
		Dim vx As Double
		Dim t As Double
		Dim ZP As Short
		Dim FLG As Short
		Dim VX1 As Double
		Dim VY1 As Single
		Dim VT1 As Single
		Dim ent As Single
		Dim NX2 As Single
		Dim NY2 As Single
		Dim NX1 As Single
		Dim NY1 As Single
		Dim rc As Integer
		Dim s As String
		
		
		If lf = 0 Then
			'飽和水蒸気線が表示されていない場合
			Max = 0
		Else
			' 表示されている場合
			Max = 0.03
		End If
		FLG = 0
		For t = 0 To Max Step 0.001
			Call Aircd.CalPWXDB(t, VT1)
			If VT1 < -10 Then VT1 = -10
			If t = 0 Then
				ZP = 7
			Else
				ZP = 1
			End If
			Call Aircd.CalENTAL(VT1, t, ent)
			Call SetWin.AirToScr(t, ent, NX1, NY1)
			VT1 = 51
			Call Aircd.CalENTAL(VT1, t, ent)
			Call SetWin.AirToScr(t, ent, NX2, NY2)
			' The zero line uses LINE_WIDTH_2 and the others half of LINE_WIDTH_1. Both ends take
			' the y of the left point, so every line is exactly horizontal.
			If ZP = 7 Then
				rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2, 0)
				Call gline(NX1, NY1, NX2, NY1)
				rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
			Else
				rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 / 2, 0)
				Call gline(NX1, NY1, NX2, NY1)
				rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)
			End If
			' Every other line is labelled (0, 0.002, 0.004, …), just right of its end at 51 °C.
			If FLG Mod 2 = 0 Then
				VX1 = Int(NX2)
				VY1 = Int(NY2)
				vx = t
				s = Strf_.Strf(vx, 5, 3)
				Call DrawCoText(s, 0, VX1 + 4, VY1, 1, 1, 1, 0, -1, "ＭＳ 明朝")
			End If
			FLG = FLG + 1
			System.Windows.Forms.Application.DoEvents()
		Next t
	End Sub
	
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

		' ICC gives the order in which points are visited for label placement, and IC gives each
		' point's printed number. By default point n is visited n-th and prints as n.
		For ii = 1 To 10
			ICC(ii) = ii
			IC(ii) = CStr(ii)
		Next ii
		' 形式が 1000 を超えると点１０を「２’」として 1,2,10,3,4… の順に結ぶ
		If FORM(kind) Mod 10000 > 1000 Then
			IC(10) = "2’"
			ICC(3) = 10
			For ii = 4 To 10
				ICC(ii) = ii - 1
			Next ii
		End If
		' When no case matches, KSNo stays at its default of 0.
		If kind = 1 Then
			Select Case FORM(kind) Mod 10000
				Case 1, 3
					Call SearchKessen("SENZUC1", KSNo)
				Case 2
					Call SearchKessen("SENZUC2", KSNo)
				Case 1001, 1003
					Call SearchKessen("SENZUC1001", KSNo)
				Case 1002
					Call SearchKessen("SENZUC1002", KSNo)
			End Select
		Else
			Select Case FORM(kind) Mod 10000
				Case 1, 2, 3
					Call SearchKessen("SENZUH1", KSNo)
				Case 1001, 1002, 1003
					Call SearchKessen("SENZUH1001", KSNo)
				Case 2001, 2002, 2003
					Call SearchKessen("SENZUH2001", KSNo)
			End Select
		End If
		For ii = 1 To 10
			A = AIRSET(ii, kind).X
			T = AIRSET(ii, kind).h
			' A and T start as the stored humidity and enthalpy. T is then recomputed from
			' temperature and humidity before the point is mapped to the screen.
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
		' The labels are pushed outward from a reference point: the x of point 1 and the mean y of
		' the first NKess points in ICC order.
		Y = 0
		For ii = 1 To NKess
			Y = Y + PtY(ICC(ii))
		Next ii
		X = PtX(1)
		Y = Y / NKess
		' Points are visited in reverse, so labels for earlier points are drawn last and sit on
		' top.
		For ii = NKess To 1 Step -1
			jj = ICC(ii)
			FIC = Microsoft.VisualBasic.Left(IC(jj), 2)
			' Val("2’") is 2, so with no outdoor air point 10 is hidden along with point 2. Point
			' 3 is hidden for Syukei 20103 and for systems flagged by gblIsPacGaichoKi.
			If OA = 0 And Val(FIC) = 2 Then
			ElseIf (GBL_KEITOU.Syukei = 20103 Or typAck.gblIsPacGaichoKi(GBL_KEITOU)) And FIC = "3" Then
			Else
				Call gcirclefillcolor(PtX(jj), PtY(jj), 12, "BLACK")
				XX = PtX(jj) - X
				YY = PtY(jj) - Y
				' A point that coincides with the reference point gets an upward direction, which
				' avoids dividing by zero.
				If XX = 0 And YY = 0 Then
					XX = 0
					YY = 1
				Else
					S = System.Math.Sqrt(XX ^ 2 + YY ^ 2)
					XX = XX / S
					YY = YY / S
				End If
				ZZ = (cw + 2) / 2
				' The label is first placed 1.2 character heights out along the unit direction.
				XXS = PtX(jj) + XX * cw * 1.2
				YYS = PtY(jj) + YY * cw * 1.2
				For MM = 1 To NKess
					PP = ICC(MM)
					XXT = PtX(PP) - XXS
					YYT = PtY(PP) - YYS
					S = System.Math.Sqrt(XXT ^ 2 + YYT ^ 2)
					' If the label lies within ZZ + 3 of any plotted point, the direction is
					' tilted toward x (x × 1.5, y × 0.5, renormalised) and the label is pulled in
					' to distance ZZ. Each clash tilts it again.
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
				' The label sits on a white disc with an outline circle. The text is shifted left
				' by half the width of the first two characters so that it centres on the disc.
				Call gcirclefillcolor(XXS, YYS, ZZ + 3, "WHITE")
				Call gcircle(XXS, YYS, ZZ + 2)
				Call DrawCoText(IC(jj), 0, XXS - gblSenzu.GBL_VectSizeX * Strf_.KlenB(FIC) / 2, YYS, 1, 1, 1, 0, -1, "ＭＳ ゴシック")
			End If
		Next ii

		Call AppMain.GBLDebugTrace.ZZExit("PlotSenzuSub")
	End Function

	''' <summary>
	''' The stored status is read by MPrn4_PrnInitialize, so this has to be called before it.
	''' </summary>
	Public Sub SetPrintStatus(ByRef intPrint As Short)
		Call AppMain.GBLDebugTrace.ZZEnt("SetPrintStatus")
		PVTPrintStatus = intPrint
		Call AppMain.GBLDebugTrace.ZZExit("SetPrintStatus")
	End Sub
	
	''' <summary>
	''' Returns the temporary file name set during MPrn4_PrnInitialize; it is empty before that
	''' call.
	''' </summary>
	Public Function GetPVTTempFile() As String
		Call AppMain.GBLDebugTrace.ZZEnt("GetPVTTempFile")
		GetPVTTempFile = PVTTempFile
		Call AppMain.GBLDebugTrace.ZZExit("GetPVTTempFile")
	End Function
	
	'2019/10/04 forn.base.cfxへの出力を追記 begin
	Private Function PrnFOOTN(ByRef ACUDATA As typAcu.ACUInformRec, ByRef ILP As Short, ByRef KCNT As Short, ByRef SHF As Double) As Short
		On Error GoTo LocalERR
		
		Dim i As Short
		Dim rc As Short
		Dim f1 As Single
		Dim f2 As Single
		Dim honin As Short
		Dim w1 As Double
		Dim L1 As Double
		Dim lwReturn As Boolean
		
		Call AppMain.GBLDebugTrace.ZZEnt("PrnFOOTN")
		
		rc = 0
		
		w1 = 0.3333333333333333
		honin = gblAce.GBL_KEITOU.Syukei \ 10000
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("A1", gblAce.GBL_KEITOU.Kigou, 0)
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("B1", gblAce.GBL_KEITOU.Meisyou, 0)
		
		L1 = ACUDATA.Ventirate.Qs
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("C1", Strf_.Strf(L1, 8, 0), 0)
		L1 = ACUDATA.Ventirate.OAtot + ACUDATA.Ventirate.OArev
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("D1", Strf_.Strf(L1, 8, 0), 0)
		
		' The ratio is printed only when Qs > 0, which avoids dividing by zero. Example: 300
		' outdoor air over 1200 supply gives 0.25 before Round.AROUND.
		If ACUDATA.Ventirate.Qs > 0 Then
			L1 = L1 / ACUDATA.Ventirate.Qs
			L1 = Round.AROUND(L1, 1000)
			
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("QOQS", Strf_.Strf(L1, 5, 3), 0)
		End If
		
		
		If ACUDATA.Syurui <> AC_UNIT Then
			f1 = Round.AROUND(ACUDATA.AirPicture.AirC(2).h, 10)
			f2 = Round.AROUND(ACUDATA.AirPicture.AirC(3).h, 10)
			L1 = Round.AROUND(f1 - f2, 10)
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("E2", Strf_.Strf(L1, 5, 1), 0)
			L1 = ACUDATA.Capacity.cc
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("F2", Strf_.strform(L1, 8, 0), 0)
			If ACUDATA.AirPicture.FormC Mod 10 = 2 Then
				f1 = Round.AROUND(ACUDATA.AirPicture.AirC(4).h, 10)
				f2 = Round.AROUND(ACUDATA.AirPicture.AirC(3).h, 10)
				' The reheat enthalpy difference and its capacity are printed only for top-level
				' systems.
				If gblAce.GBL_KEITOU.ParentNo = 0 Then
					L1 = Round.AROUND(f1 - f2, 10)
					rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("G2", Strf_.Strf(L1, 5, 1), 0)
					L1 = ACUDATA.Capacity.CHc
					rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("H2", Strf_.strform(L1, 8, 0), 0)
				End If
			End If
		End If
		
		f1 = Round.AROUND(ACUDATA.AirPicture.AirH(3).h, 10)
		f2 = Round.AROUND(ACUDATA.AirPicture.AirH(2).h, 10)
		L1 = Round.AROUND(f1 - f2, 10)
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("I2", Strf_.Strf(L1, 5, 1), 0)
		L1 = ACUDATA.Capacity.ch
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("J2", Strf_.strform(L1, 8, 0), 0)
		
		lwReturn = typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU)
		' Humidifier fields are printed only for top-level systems. The same precedence applies as
		' in PrnFOOT: ((honin = 2 Or lwReturn) And Kashitsu >= 2) Or (honin = 4 And Kashitsu <>
		' 2). True prints 0 for M2; false prints the fixed 2680.
		If gblAce.GBL_KEITOU.ParentNo = 0 Then
			If ((honin = 2 Or lwReturn) And ACUDATA.Ventirate.Kashitsu >= 2 Or honin = 4 And ACUDATA.Ventirate.Kashitsu <> 2) Then
				L1 = ACUDATA.Capacity.Gs
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("L2", Strf_.Strf(L1, 6, 1), 0)
				L1 = 0
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("M2", Strf_.Strf(L1, 8, 0), 0)
			Else
				L1 = ACUDATA.Capacity.Gs
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("L2", Strf_.Strf(L1, 6, 1), 0)
				L1 = 2680
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("M2", Strf_.Strf(L1, 8, 0), 0)
			End If
		End If
		
		If ACUDATA.Syurui <> AC_UNIT Then
			If gblAce.GBL_KEITOU.ParentNo = 0 Then
				' Or binds looser than And, so a line is drawn in place of the SHF value either
				' for systems flagged by gblIsPacGaichoKi or when NaibuFlag = 0, Syukei = 20103
				' and SHF = 1.
				If typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU) Or gblAce.GBL_KEITOU.NaibuFlag = 0 And (gblAce.GBL_KEITOU.Syukei = 20103 And SHF = 1) Then
					rc = AppMain.GBLCoRep.ISEC_CoPrintLine(2800, 14100, 3200, 14100, 0)
				Else
					rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("SHF", Strf_.Strf(SHF, 5, 3), 0)
				End If
			Else
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("SHF", Strf_.Strf(SHF, 5, 3), 0)
			End If
			L1 = ACUDATA.AirPicture.AirC(0).t
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("T1C", Strf_.Strf(L1, 5, 1), 0)
			L1 = ACUDATA.AirPicture.AirC(0).X
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("X1C", Strf_.Strf(L1, 7, 4), 0)
			L1 = ACUDATA.AirPicture.AirC(0).h
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("H1C", Strf_.Strf(L1, 5, 1), 0)
			
			' A KouritsuC above 0 takes the second printed state from AirC(9), the tenth point;
			' otherwise it comes from AirC(1). The heating side uses KouritsuH the same way.
			If ACUDATA.Ventirate.KouritsuC > 0 Then
				With ACUDATA.AirPicture.AirC(9)
					L1 = .t
					rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("T2C", Strf_.Strf(L1, 5, 1), 0)
					L1 = .X
					rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("X2C", Strf_.Strf(L1, 7, 4), 0)
					L1 = .h
					rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("H2C", Strf_.Strf(L1, 5, 1), 0)
				End With
			Else
				With ACUDATA.AirPicture.AirC(1)
					L1 = .t
					rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("T2C", Strf_.Strf(L1, 5, 1), 0)
					L1 = .X
					rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("X2C", Strf_.Strf(L1, 7, 4), 0)
					L1 = .h
					rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("H2C", Strf_.Strf(L1, 5, 1), 0)
				End With
			End If
			
		End If
		
		L1 = ACUDATA.AirPicture.AirH(0).t
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("T1H", Strf_.Strf(L1, 5, 1), 0)
		L1 = ACUDATA.AirPicture.AirH(0).X
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("X1H", Strf_.Strf(L1, 7, 4), 0)
		L1 = ACUDATA.AirPicture.AirH(0).h
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("H1H", Strf_.Strf(L1, 5, 1), 0)
		
		' The forms with a D suffix (IsFixedDtc2 = 1) also print state AirC(8).
		If gblAce.GBL_KEITOU.IsFixedDtc2 = 1 Then
			L1 = ACUDATA.AirPicture.AirC(8).t
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("T1CD", Strf_.Strf(L1, 5, 1), 0)
			L1 = ACUDATA.AirPicture.AirC(8).X
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("X1CD", Strf_.Strf(L1, 7, 4), 0)
			L1 = ACUDATA.AirPicture.AirC(8).h
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("H1CD", Strf_.Strf(L1, 5, 1), 0)
		End If
		If ACUDATA.Ventirate.KouritsuH > 0 Then
			With ACUDATA.AirPicture.AirH(9)
				L1 = .t
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("T2H", Strf_.Strf(L1, 5, 1), 0)
				L1 = .X
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("X2H", Strf_.Strf(L1, 7, 4), 0)
				L1 = .h
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("H2H", Strf_.Strf(L1, 5, 1), 0)
			End With
		Else
			With ACUDATA.AirPicture.AirH(1)
				L1 = .t
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("T2H", Strf_.Strf(L1, 5, 1), 0)
				L1 = .X
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("X2H", Strf_.Strf(L1, 7, 4), 0)
				L1 = .h
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("H2H", Strf_.Strf(L1, 5, 1), 0)
			End With
		End If
		
		If ACUDATA.Syurui <> AC_UNIT Then
			L1 = ACUDATA.AirPicture.AirC(3).t
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("T4C", Strf_.Strf(L1, 5, 1), 0)
			' Child systems also print the enthalpy at cooling point 4.
			If gblAce.GBL_KEITOU.ParentNo > 0 Then
				L1 = ACUDATA.AirPicture.AirC(3).h
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("H4C", Strf_.Strf(L1, 5, 1), 0)
			End If
			L1 = ACUDATA.Ventirate.dtc
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("DTC", Strf_.Strf(L1, 5, 1), 0)
		End If
		
		Dim FDTHS As Single
		Dim FDTHE As Single
		
		' The temperature rise is outlet minus room. The outlet is heating point 5 for top-level
		' systems and point 4 for child systems; for example, 35.0 − 20.0 gives 15.0.
		FDTHS = Round.AROUND(ACUDATA.AirPicture.AirH(0).t, 10)
		
		'----------------------------------------------------------------
		If gblAce.GBL_KEITOU.ParentNo > 0 Then
			FDTHE = Round.AROUND(ACUDATA.AirPicture.AirH(3).t, 10)
		Else
			FDTHE = Round.AROUND(ACUDATA.AirPicture.AirH(4).t, 10)
		End If
		'-------------------------------------------------------------------
		L1 = Round.AROUND(FDTHE - FDTHS, 10)
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("DTH", Strf_.Strf(L1, 5, 1), 0)
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("T5H", Strf_.Strf(FDTHE, 5, 1), 0)
		
		If gblAce.GBL_KEITOU.ParentNo > 0 Then
			L1 = ACUDATA.AirPicture.AirH(3).h
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("H5H", Strf_.Strf(L1, 5, 1), 0)
		End If
		
		' GBLPrintingFormName is set by MPrn4_ExecPrint. Only the two form-6 variants print the
		' outlet point marker, which is ④ for child systems and ⑤ otherwise.
		If AceSanteiDspSub.GBLPrintingFormName = "NM12-6.CFX" Or AceSanteiDspSub.GBLPrintingFormName = "NM12-6D.CFX" Then
			If gblAce.GBL_KEITOU.ParentNo > 0 Then
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("T5HNO", "④", 0)
			Else
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("T5HNO", "⑤", 0)
			End If
		End If
		
		If ACUDATA.Syurui <> AC_UNIT Then
			L1 = ACUDATA.AirPicture.AirC(2).t
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("DBC3", Strf_.Strf(L1, 5, 1), 0)
			' Wet-bulb temperatures come from Aircd.CalxWB using each point's dry bulb and
			' humidity; its return code replaces rc.
			rc = Aircd.CalxWB(ACUDATA.AirPicture.AirC(2).t, ACUDATA.AirPicture.AirC(2).X, L1)
			L1 = Round.AROUND(L1, 10)
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("WBC3", Strf_.Strf(L1, 5, 1), 0)
			L1 = ACUDATA.AirPicture.AirC(3).t
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("DBC4", Strf_.Strf(L1, 5, 1), 0)
			rc = Aircd.CalxWB(ACUDATA.AirPicture.AirC(3).t, ACUDATA.AirPicture.AirC(3).X, L1)
			L1 = Round.AROUND(L1, 10)
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("WBC4", Strf_.Strf(L1, 5, 1), 0)
			' Cooling point 5 is printed only for a FormC ending in 2 on a top-level system,
			' matching the reheat figures above.
			If ACUDATA.AirPicture.FormC Mod 10 = 2 And gblAce.GBL_KEITOU.ParentNo = 0 Then
				L1 = ACUDATA.AirPicture.AirC(4).t
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("DBC5", Strf_.Strf(L1, 5, 1), 0)
				rc = Aircd.CalxWB(ACUDATA.AirPicture.AirC(4).t, ACUDATA.AirPicture.AirC(4).X, L1)
				L1 = Round.AROUND(L1, 10)
				rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("WBC5", Strf_.Strf(L1, 5, 1), 0)
			End If
		End If
		
		L1 = ACUDATA.AirPicture.AirH(2).t
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("DBH3", Strf_.Strf(L1, 5, 1), 0)
		rc = Aircd.CalxWB(ACUDATA.AirPicture.AirH(2).t, ACUDATA.AirPicture.AirH(2).X, L1)
		L1 = Round.AROUND(L1, 10)
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("WBH3", Strf_.Strf(L1, 5, 1), 0)
		L1 = ACUDATA.AirPicture.AirH(3).t
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("DBH4", Strf_.Strf(L1, 5, 1), 0)
		rc = Aircd.CalxWB(ACUDATA.AirPicture.AirH(3).t, ACUDATA.AirPicture.AirH(3).X, L1)
		L1 = Round.AROUND(L1, 10)
		rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("WBH4", Strf_.Strf(L1, 5, 1), 0)
		' Heating point 5 is printed only for top-level systems, since child systems take their
		' outlet from point 4.
		If gblAce.GBL_KEITOU.ParentNo = 0 Then
			L1 = ACUDATA.AirPicture.AirH(4).t
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("DBH5", Strf_.Strf(L1, 5, 1), 0)
			rc = Aircd.CalxWB(ACUDATA.AirPicture.AirH(4).t, ACUDATA.AirPicture.AirH(4).X, L1)
			L1 = Round.AROUND(L1, 10)
			rc = AppMain.GBLCoRep.ISEC_CoPrintDataField("WBH5", Strf_.Strf(L1, 5, 1), 0)
		End If
		PrnFOOTN = rc
		
		Call AppMain.GBLDebugTrace.ZZExit("PrnFOOTN " & CStr(rc))
		Exit Function
		
LocalERR: 
		' The error is re-raised unchanged to PrnSENZU.
		Err.Raise(Err.Number, Err.Source, Err.Description)
		Exit Function
		
	End Function
	'2019/10/04 forn.base.cfxへの出力を追記 end
	
End Module
