' Prints one report page that shows the worked formulas for up to four calculation blocks and
' their Q1 and Q2 totals, sending each text value to a named field through
' AppMain.GBLCoRep.ISEC_CoPrintDataField. VNTPRN7 is the entry point: it passes the caller's
' records to AceVPSub.SETPRKH, then calls PrintFieldNamesSet so the two module-level name tables
' are filled before the block loop indexes them. Header fields, totals and the stored result
' strings are chosen by RoomRec.VRM.Syubetu: 1 prints both sides, 2 prints the SA header with the
' Q1 totals, and 3 prints the EX header with the Q2 totals.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module K07

	''' <summary>
	''' Field names for the formula lines, four blocks by fifteen slots. Slot (r, c) holds KEISAN
	''' numbered r*15+c+1, so row 1 slot 4 (block 2) is KEISAN20.
	''' </summary>
	Private PVTFieldKeisan(3, 14) As String
	''' <summary>
	''' Field names for the side notes, four blocks by ten slots. Slot (r, c) holds BIKOU numbered
	''' r*10+c+1, so row 2 slot 0 (block 3) is BIKOU21.
	''' </summary>
	Private PVTFieldBikou(3, 9) As String


	'***************************************************************************************************
	'	システム		: ACE 
	'	機能			: 印刷フィールド名設定 & 計算内容
	'	関数名			: PrintFieldNamesSet	
	'***************************************************************************************************
	Private Sub PrintFieldNamesSet()
		' Both tables are rebuilt in full on each call. The strings are passed unchanged as field
		' names to ISEC_CoPrintDataField, so changing one here changes which report field receives
		' that value.
		AppMain.GBLDebugTrace.ZZEnt ("PrintFieldNamesSet")
		'キー位置設定
		PVTFieldKeisan(0, 0) = "KEISAN1"
		PVTFieldKeisan(0, 1) = "KEISAN2"
		PVTFieldKeisan(0, 2) = "KEISAN3"
		PVTFieldKeisan(0, 3) = "KEISAN4"
		PVTFieldKeisan(0, 4) = "KEISAN5"
		PVTFieldKeisan(0, 5) = "KEISAN6"
		PVTFieldKeisan(0, 6) = "KEISAN7"
		PVTFieldKeisan(0, 7) = "KEISAN8"
		PVTFieldKeisan(0, 8) = "KEISAN9"
		PVTFieldKeisan(0, 9) = "KEISAN10"
		PVTFieldKeisan(0, 10) = "KEISAN11"
		PVTFieldKeisan(0, 11) = "KEISAN12"
		PVTFieldKeisan(0, 12) = "KEISAN13"
		PVTFieldKeisan(0, 13) = "KEISAN14"
		PVTFieldKeisan(0, 14) = "KEISAN15"

		PVTFieldKeisan(1, 0) = "KEISAN16"
		PVTFieldKeisan(1, 1) = "KEISAN17"
		PVTFieldKeisan(1, 2) = "KEISAN18"
		PVTFieldKeisan(1, 3) = "KEISAN19"
		PVTFieldKeisan(1, 4) = "KEISAN20"
		PVTFieldKeisan(1, 5) = "KEISAN21"
		PVTFieldKeisan(1, 6) = "KEISAN22"
		PVTFieldKeisan(1, 7) = "KEISAN23"
		PVTFieldKeisan(1, 8) = "KEISAN24"
		PVTFieldKeisan(1, 9) = "KEISAN25"
		PVTFieldKeisan(1, 10) = "KEISAN26"
		PVTFieldKeisan(1, 11) = "KEISAN27"
		PVTFieldKeisan(1, 12) = "KEISAN28"
		PVTFieldKeisan(1, 13) = "KEISAN29"
		PVTFieldKeisan(1, 14) = "KEISAN30"

		PVTFieldKeisan(2, 0) = "KEISAN31"
		PVTFieldKeisan(2, 1) = "KEISAN32"
		PVTFieldKeisan(2, 2) = "KEISAN33"
		PVTFieldKeisan(2, 3) = "KEISAN34"
		PVTFieldKeisan(2, 4) = "KEISAN35"
		PVTFieldKeisan(2, 5) = "KEISAN36"
		PVTFieldKeisan(2, 6) = "KEISAN37"
		PVTFieldKeisan(2, 7) = "KEISAN38"
		PVTFieldKeisan(2, 8) = "KEISAN39"
		PVTFieldKeisan(2, 9) = "KEISAN40"
		PVTFieldKeisan(2, 10) = "KEISAN41"
		PVTFieldKeisan(2, 11) = "KEISAN42"
		PVTFieldKeisan(2, 12) = "KEISAN43"
		PVTFieldKeisan(2, 13) = "KEISAN44"
		PVTFieldKeisan(2, 14) = "KEISAN45"

		PVTFieldKeisan(3, 0) = "KEISAN46"
		PVTFieldKeisan(3, 1) = "KEISAN47"
		PVTFieldKeisan(3, 2) = "KEISAN48"
		PVTFieldKeisan(3, 3) = "KEISAN49"
		PVTFieldKeisan(3, 4) = "KEISAN50"
		PVTFieldKeisan(3, 5) = "KEISAN51"
		PVTFieldKeisan(3, 6) = "KEISAN52"
		PVTFieldKeisan(3, 7) = "KEISAN53"
		PVTFieldKeisan(3, 8) = "KEISAN54"
		PVTFieldKeisan(3, 9) = "KEISAN55"
		PVTFieldKeisan(3, 10) = "KEISAN56"
		PVTFieldKeisan(3, 11) = "KEISAN57"
		PVTFieldKeisan(3, 12) = "KEISAN58"
		PVTFieldKeisan(3, 13) = "KEISAN59"
		PVTFieldKeisan(3, 14) = "KEISAN60"

		' Both tables stop at KEISAN60 and BIKOU40. The totals write KEISAN61 to KEISAN64 and
		' BIKOU41 and BIKOU42 by literal name, outside these tables.
		PVTFieldBikou(0, 0) = "BIKOU1"
		PVTFieldBikou(0, 1) = "BIKOU2"
		PVTFieldBikou(0, 2) = "BIKOU3"
		PVTFieldBikou(0, 3) = "BIKOU4"
		PVTFieldBikou(0, 4) = "BIKOU5"
		PVTFieldBikou(0, 5) = "BIKOU6"
		PVTFieldBikou(0, 6) = "BIKOU7"
		PVTFieldBikou(0, 7) = "BIKOU8"
		PVTFieldBikou(0, 8) = "BIKOU9"
		PVTFieldBikou(0, 9) = "BIKOU10"

		PVTFieldBikou(1, 0) = "BIKOU11"
		PVTFieldBikou(1, 1) = "BIKOU12"
		PVTFieldBikou(1, 2) = "BIKOU13"
		PVTFieldBikou(1, 3) = "BIKOU14"
		PVTFieldBikou(1, 4) = "BIKOU15"
		PVTFieldBikou(1, 5) = "BIKOU16"
		PVTFieldBikou(1, 6) = "BIKOU17"
		PVTFieldBikou(1, 7) = "BIKOU18"
		PVTFieldBikou(1, 8) = "BIKOU19"
		PVTFieldBikou(1, 9) = "BIKOU20"

		PVTFieldBikou(2, 0) = "BIKOU21"
		PVTFieldBikou(2, 1) = "BIKOU22"
		PVTFieldBikou(2, 2) = "BIKOU23"
		PVTFieldBikou(2, 3) = "BIKOU24"
		PVTFieldBikou(2, 4) = "BIKOU25"
		PVTFieldBikou(2, 5) = "BIKOU26"
		PVTFieldBikou(2, 6) = "BIKOU27"
		PVTFieldBikou(2, 7) = "BIKOU28"
		PVTFieldBikou(2, 8) = "BIKOU29"
		PVTFieldBikou(2, 9) = "BIKOU30"

		PVTFieldBikou(3, 0) = "BIKOU31"
		PVTFieldBikou(3, 1) = "BIKOU32"
		PVTFieldBikou(3, 2) = "BIKOU33"
		PVTFieldBikou(3, 3) = "BIKOU34"
		PVTFieldBikou(3, 4) = "BIKOU35"
		PVTFieldBikou(3, 5) = "BIKOU36"
		PVTFieldBikou(3, 6) = "BIKOU37"
		PVTFieldBikou(3, 7) = "BIKOU38"
		PVTFieldBikou(3, 8) = "BIKOU39"
		PVTFieldBikou(3, 9) = "BIKOU40"

		AppMain.GBLDebugTrace.ZZExit ("PrintFieldNamesSet ")
	End Sub
	''' <summary>
	''' ボイラー蒸気発生回路帳票用プリント
	''' </summary>
	''' <param name="EXKigou">(INP)管名記号</param>
	''' <param name="EXMeisyou">(INP)管名名称</param>
	''' <param name="SAKigou">(INP)管名記号</param>
	''' <param name="SAMeisyou">(INP)管名名称</param>
	''' <param name="RoomRec">(INP)空調室名レコード</param>
	''' <param name="KEISANREC2">(INP)負荷設定レコード</param>
	''' <param name="rs">(I/O)計算集計結果テーブルポインタ</param>
	''' <param name="LPNUM">(INP)ページ番号</param>
	''' <param name="SELCNT">(I/O)列数</param>
	''' <returns>0=ＯＫ,1=ユーザー中止,else=異常(COREPRINT)</returns>
	Public Function VNTPRN7(ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String, ByRef RoomRec As typAcr.RoomConditionRec, ByRef KEISANREC2() As typAcv.VclRec, ByRef rs As Short, ByRef LPNUM As Short, ByRef SELCNT As Short) As Object
		' ret is overwritten by every print call, so the function returns the status of the last
		' call made rather than any earlier nonzero status. The Short is returned boxed in the
		' Object result.
		Dim ret As Short
		Dim KEISANREC(5) As typAcv.VclRec
		Dim yy, X1, y1, X2, y2 As Integer
		Dim buf As String
		Dim SAKeisan As String
		' These are running totals of each printed block's DAT11 and DAT12, and they are shown as
		' the Q1 and Q2 sums.
		Dim sumq1, sumq2 As Integer
		Dim i, PRCNT, OPLINE As Short
		Dim PRREC2 As typAcv.VclRec
		Dim PRREC As typAcv.VclRec
		Dim NN As Double
		Dim SHL1, SHRHO1 As Single


		AppMain.GBLDebugTrace.ZZEnt ("VNTPRN7")


		ret = 0

		'Work
		sumq1 = 0
		' Both sums restart at zero on every call. After SETPRKH, the method reads KEISANREC
		' entries 1 to 4, PRREC2 and PRCNT. PrintFieldNamesSet must run before the block loop
		' indexes the name tables.
		sumq2 = 0
		' Q1,Q2 total

		' 各成分の転写
		AceVPSub.SETPRKH(KEISANREC2, rs, KEISANREC, PRREC2, PRCNT)

		'Form Printの準備	

		'------------------------------------------------------------------------
		'フィールド設定
		'------------------------------------------------------------------------
		PrintFieldNamesSet()

		'キー位置設定(計算データー)
		OPLINE = PRCNT

		'種別が学校又は、官庁の場合、系統記号、系統名ならばを印字する。

		If RoomRec.VRM.Syubetu = 1 Then
			' Syubetu 1 prints the EX header pair here and the SA pair in the chain below, so both
			' headers appear. Syubetu 2 prints only SA, 3 prints only EX, and any other value
			' prints neither.
			buf = RTrim(EXKigou)
			ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", buf)
			buf = RTrim(EXMeisyou)
			ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", buf)
		End If
		'外のみを印字する場合
		If RoomRec.VRM.Syubetu = 1 Then
			buf = RTrim(SAKigou)
			ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", buf)
			buf = RTrim(SAMeisyou)
			ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", buf)
			'中のみを印字する場合
		ElseIf RoomRec.VRM.Syubetu = 2 Then
			buf = RTrim(SAKigou)
			ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", buf)
			buf = RTrim(SAMeisyou)
			ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", buf)
			'内のみを印字する場合
		ElseIf RoomRec.VRM.Syubetu = 3 Then
			buf = RTrim(EXKigou)
			ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", buf)
			buf = RTrim(EXMeisyou)
			ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", buf)
		End If
		'空調機記号
		buf = VB.RTrim(RoomRec.ROOM.Kai)
		ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KAI", buf)

		'系統記号
		buf = VB.RTrim(RoomRec.ROOM.Kigou)
		ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("RoomM", buf)

		'系統名称
		ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("RoomN", VB.RTrim(RoomRec.ROOM.Meisyou))

		'種別
		ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("Syubetu", CStr(RoomRec.VRM.Syubetu))
		'-- ver11 ---------------------------------------------------------------------------------------
		'-- ボイラー種別（buf=DAT10にハイドロキャリア名を入れる）-------
		'--------------------------------------------------------------------------------------------------
		Call AceVSub.gGetBoilerHlRho(PRREC2.DAT10, SHL1, SHRHO1)
		' PRREC2.DAT10 goes into gGetBoilerHlRho, and SHL1 and SHRHO1 are printed afterward as its
		' results. SHL1 uses the default Single-to-string conversion, while SHRHO1 is formatted
		' with strform width 4 and 2 decimals.
		ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("BoilerHl", "(=" & SHL1 & ")")
		' The Rho field gets a value only when DAT10 is above 1. For 1 or below it is set to an
		' empty string.
		If PRREC2.DAT10 > 1 Then
			ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("BoilerRho", "(=" & Strf_.strform(SHRHO1, 4, 2) & ")")
		Else
			ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("BoilerRho", "")
		End If
		ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("BoilerKind", AceVSub.gGetBoilerKindName(PRREC2.DAT10))

		'------------------------------------------------------------------------
		'データマトリックス作成（計算データー）
		'------------------------------------------------------------------------

		For i = 1 To 4
			' OPLINE starts at PRCNT and drops by one per printed block, so blocks 1 to PRCNT
			' print, capped at four. With PRCNT 2, blocks 1 and 2 print. With PRCNT 0 or less, no
			' block prints and both sums stay zero.
			If OPLINE > 0 Then
				' The bracket fields LKi and RKi take names built from the block number, not from
				' the tables.
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("LK" & CStr(i), "[")
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("RK" & CStr(i), "]")

				' This builds the text of H2 = A × K × (t3 − t1) / 1000 from DAT6, DAT7 and DAT10.
				' t1 is PRREC2.DAT8, taken from the shared record, so every block shows the same
				' t1.
				buf = "Ｈ2  ＝" & Strf_.strform(KEISANREC(i).DAT6, 6, 1) & "×" & Strf_.strform(KEISANREC(i).DAT7, 6, 2) & "×(" & Strf_.strform(KEISANREC(i).DAT10, 6, 1) & "－" & Strf_.strform(PRREC2.DAT8, 6, 1) & ")"
				buf = buf & "/1000"
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 0), buf)
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 0), "Ｈ1＝" & Strf_.strform(W_to_kW(KEISANREC(i).DAT4), 9, 3))

				' The same product is computed without the /1000 that the text shows. For example,
				' A 10.0, K 2.50, t3 80.0 and t1 20.0 give 10 × 2.5 × 60 = 1500. The result then
				' passes through Round.DROUND and CInt before it is stored.
				NN = CDbl(KEISANREC(i).DAT6 * KEISANREC(i).DAT7 * (KEISANREC(i).DAT10 - PRREC2.DAT8))
				'Ver11以降  中間のA、K、TR、CAPを画面と合わせる(2022.11.21)
				NN = Round.DROUND(NN, 1)  'とりあえず1未満四捨五入で印字する（空調機CAD風）
				' PRREC is only scratch for the current block's H2. Each block overwrites DAT4,
				' and the lines below print it through W_to_kW.
				PRREC.DAT4 = CInt(NN)

				buf = "     ＝" & Strf_.strform(W_to_kW(PRREC.DAT4), 9, 3)
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 1), buf)
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 1), "Ｈ2＝" & Strf_.strform(W_to_kW(PRREC.DAT4), 9, 3))

				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 2), "Ｑ1." & CStr(i) & "＝")
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 2), "Ａ ＝" & Strf_.strform(KEISANREC(i).DAT6, 6, 1))
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 3), "Ｋ ＝" & Strf_.strform(KEISANREC(i).DAT7, 6, 2))
				'STR074(1.2.6)
				buf = "3600×(" & Strf_.strform(W_to_kW(KEISANREC(i).DAT4), 9, 3) & "＋" & Strf_.strform(W_to_kW(PRREC.DAT4), 9, 3) & ")"
				' This builds 3600 × (H1 + H2) with the same W_to_kW conversions used in the H1
				' and H2 side notes.
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 3), buf)

				buf = Strf_.strform(W_to_kW(KEISANREC(i).DAT2), 10, 3) & "×" & Strf_.strform(KEISANREC(i).DAT5, 7, 3)
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 4), buf)
				' Slots are filled out of numeric order, and slots 6 and 12 of each row are not
				' written in this loop. The table index, not the call order, decides which field
				' receives the text.
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 7), "＋")
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 8), "×" & KEISANREC(i).DAT3)
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 4), "t1 ＝" & Strf_.strform(PRREC2.DAT8, 6, 1))
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 5), "1.0×1.2×(" & Strf_.strform(PRREC2.DAT8, 6, 1) & "－" & Strf_.strform(PRREC2.DAT9, 6, 1) & ")")
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 5), "t2 ＝" & Strf_.strform(PRREC2.DAT9, 6, 1))
				' DAT11 is printed as the block's Q1 result with default string conversion and is
				' the value added to sumq1 below. DAT12 plays the same role for Q2 at slot 14.
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 9), "     ＝" & KEISANREC(i).DAT11)
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 6), "t3 ＝" & Strf_.strform(KEISANREC(i).DAT10, 6, 1))
				' This repeats the V × q text of slot 4 for the Q2 formula in slot 11.
				buf = Strf_.strform(W_to_kW(KEISANREC(i).DAT2), 10, 3) & "×" & Strf_.strform(KEISANREC(i).DAT5, 7, 3)
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 11), buf)
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 7), "Ｖ ＝" & Strf_.strform(W_to_kW(KEISANREC(i).DAT2), 10, 3))
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 10), "Ｑ2." & CStr(i) & "＝Ｑ1." & CStr(i) & "－")
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 13), "×" & KEISANREC(i).DAT3)
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 8), "ｑ ＝" & Strf_.strform(KEISANREC(i).DAT5, 7, 3))
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldKeisan(i - 1, 14), "     ＝" & KEISANREC(i).DAT12)
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField(PVTFieldBikou(i - 1, 9), "Ｎ ＝" & KEISANREC(i).DAT3)
				' BIKOU_Ci repeats PRREC2.DAT8 as C, the same value printed as t1.
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("BIKOU_C" & CStr(i), "Ｃ ＝" & Strf_.strform(PRREC2.DAT8, 6, 1))

				'罫線描画
				yy = 9500
				' The line call's first argument stays at 9500 and its third at 14000. The second
				' and fourth are both 5550 + 4600 × (i − 1): 5550, 10150, 14750 and 19350 for
				' blocks 1 to 4.
				X1 = 5550 + 4600 * (i - 1)
				X2 = 14000
				y2 = 5550 + 4600 * (i - 1)
				ret = AppMain.GBLCoRep.ISEC_CoPrintLine(yy, X1, X2, y2)
				' Only printed blocks contribute to the sums.
				sumq1 = sumq1 + KEISANREC(i).DAT11
				sumq2 = sumq2 + KEISANREC(i).DAT12

				OPLINE = OPLINE - 1
			End If
		Next i

		'------------------------------------------------------------------------
		'式の印字（計算データー）
		'------------------------------------------------------------------------

		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then

			' On the Q1 side (Syubetu 1 or 2), BIKOU41 gets the numeric total only when PRCNT is
			' positive.
			If PRCNT > 0 Then
				buf = "Ｑ1＝" & CStr(sumq1)
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("BIKOU41", buf)
			End If
		End If
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then

			If PRCNT > 0 Then
				' The symbolic sum lists Q1.1 to Q1.PRCNT; with PRCNT 3 it reads
				' Ｑ1＝Ｑ1.1＋Ｑ1.2＋Ｑ1.3. The term count follows PRCNT itself, not the four-block cap
				' of the loop above.
				buf = "Ｑ1＝"
				SAKeisan = "Ｑ1.1"
				buf = buf & SAKeisan
				For i = 2 To PRCNT
					SAKeisan = "＋Ｑ1." & CStr(i)
					buf = buf & SAKeisan
				Next
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN61", buf)
			Else
				' Reached only when PRCNT is 0 or less. No block was added to sumq1, so this
				' prints Ｑ1＝0.
				buf = "Ｑ1＝" & CStr(sumq1)
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN61", buf)
			End If
		End If
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then

			If PRCNT > 0 Then
				' KEISAN62 carries the numeric result under the symbolic sum.
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN62", "   ＝" & CStr(sumq1))
			End If
		End If
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then

			If PRCNT > 0 Then
				' The Q2 side mirrors the Q1 side for Syubetu 1 or 3, using sumq2 and the fields
				' BIKOU42, KEISAN63 and KEISAN64.
				buf = "Ｑ2＝" & CStr(sumq2)
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("BIKOU42", buf)
			End If
		End If
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then

			If PRCNT > 0 Then
				buf = "Ｑ2＝"
				SAKeisan = "Ｑ2.1"
				buf = buf & SAKeisan
				For i = 2 To PRCNT
					SAKeisan = "＋Ｑ2." & CStr(i)
					buf = buf & SAKeisan
				Next
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN63", buf)
			Else
				buf = "Ｑ2＝" & CStr(sumq2)
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN63", buf)
			End If


		End If
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then

			If PRCNT > 0 Then
				ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("KEISAN64", "   ＝" & CStr(sumq2))
			End If
		End If

		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
			' EXKeisan and EXKettei follow the EX and Q2 pairing (Syubetu 1 or 3), and SAKeisan
			' and SAKettei follow the SA and Q1 pairing (1 or 2). Each is copied from RoomRec.VRM
			' as stored, without the RTrim applied to the header fields.
			buf = RoomRec.VRM.EXKeisan
			ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("EXKeisan", buf)
		End If
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
			buf = RoomRec.VRM.SAKeisan
			ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("SAKeisan", buf)
		End If
		'決定値
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
			buf = RoomRec.VRM.EXKettei
			ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("EXKettei", buf)
		End If
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
			buf = RoomRec.VRM.SAKettei
			ret = AppMain.GBLCoRep.ISEC_CoPrintDataField("SAKettei", buf)
		End If

		'------------------------------------------------------------------------
		'処理終了
		'------------------------------------------------------------------------

		VNTPRN7 = ret
		AppMain.GBLDebugTrace.ZZExit ("VNTPRN7 " & CStr(ret))
	End Function

End Module
