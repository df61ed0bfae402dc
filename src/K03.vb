' Fills the print fields of one room's ventilation-volume sheet, taking the coefficients from the
' separate record KEISANREC (DAT8, DAT9, DAT10). Each value goes through
' AppMain.GBLCoRep.ISEC_CoPrintDataField under a page-dependent prefix. VNTPRN3 writes route
' symbols and names chosen by RoomRec.VRM.Syubetu, then the floor and room fields. It splits the
' formula across KEISAN1 to KEISAN5 and the legends M, K, Ko, A and n across BIKOU1 to BIKOU5, and
' their placement is left to the report layout. It ends with the computed and decided volumes and
' returns the last call's status.
Option Strict Off
Option Explicit On
Module K03
	
	'=========================================================================================
	'   関数名    : VNTPRN3
	'
	'   機能      : 室換気量 計算書の印刷
	'=========================================================================================
	
	Public Function VNTPRN3(ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String, ByRef RoomRec As typAcr.RoomConditionRec, ByRef KEISANREC As typAcv.VclRec, ByRef LPNUM As Short, ByRef SELCNT As Short, ByRef PAGEFLG As Short) As Object
		Dim KEKA3 As Integer
		Dim X As Short
		Dim KEISAN As Double
		Dim strData As String
		Dim KEISAN2 As Double
		Dim KEISAN1 As Double
		Dim KEISAN11 As String
		Dim KEISAN3 As String
		Dim K_mitu As Double
		Dim KEISAN_G As String
		
		
		Const ID As String = "VNTPRN3"
		Dim KEITOUKIGOU1, KEITOUKIGOU2, KEITOUMEI1, KEITOUMEI2, fnm As String
		
		AppMain.GBLDebugTrace.ZZEnt(ID)
		
		X = 0
		
		' PAGEFLG 1 gives prefix "K03.", and any other value gives "K03-1.".
		If PAGEFLG = 1 Then
			fnm = "K03."
		Else
			fnm = "K03-1."
		End If
		
		' This block and the next both run only for Syubetu 1, writing the EX pair and then the SA
		' pair.
		If RoomRec.VRM.Syubetu = 1 Then
			'経路記号／名称出力
			KEITOUKIGOU1 = RTrim(EXKigou)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEITOUKIGOU1", KEITOUKIGOU1)
			KEITOUMEI1 = RTrim(EXMeisyou)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEITOUMEI1", KEITOUMEI1)
		End If
		'経路記号／名称出力
		If RoomRec.VRM.Syubetu = 1 Then
			KEITOUKIGOU2 = RTrim(SAKigou)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEITOUKIGOU2", KEITOUKIGOU2)
			KEITOUMEI2 = RTrim(SAMeisyou)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEITOUMEI2", KEITOUMEI2)
		End If
		' Syubetu 2 writes only the SA pair and 3 only the EX pair. Other values write no route
		' fields.
		If RoomRec.VRM.Syubetu = 2 Then
			KEITOUKIGOU2 = RTrim(SAKigou)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEITOUKIGOU2", KEITOUKIGOU2)
			KEITOUMEI2 = RTrim(SAMeisyou)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEITOUMEI2", KEITOUMEI2)
			'経路記号／名称出力
		Else
			If RoomRec.VRM.Syubetu = 3 Then
				KEITOUKIGOU1 = RTrim(EXKigou)
				X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEITOUKIGOU1", KEITOUKIGOU1)
				KEITOUMEI1 = RTrim(EXMeisyou)
				X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEITOUMEI1", KEITOUMEI1)
			End If
		End If
		'0はエラー
		'階出力
		
		strData = RTrim(RoomRec.ROOM.Kai)
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KAI", strData)
		
		'室記号出力
		
		strData = RTrim(RoomRec.ROOM.Kigou)
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "RoomM", strData)
		'室名称出力
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "RoomN", RTrim(RoomRec.ROOM.Meisyou))
		
		'タイトル（種別３）出力
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "Syubetu", CStr(RoomRec.VRM.Syubetu))
		
		' DAT8 is printed twice, once in the M legend and once as the formula term KEISAN1.
		KEISAN = KEISANREC.DAT8
		strData = Strf_.strform(KEISAN, 6, 4)
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "BIKOU1", "Ｍ ＝" & strData)
		
		KEISAN = KEISANREC.DAT8
		strData = Strf_.strform(KEISAN, 6, 4)
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEISAN1", strData)
		
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEISAN2", "Ｑ＝")
		
		
		' Density is read directly from RoomRec.ACN.MITSUDO and is never derived from the head
		' count here. A zero density therefore prints as zero in both KEISAN5 and BIKOU5.
		KEISAN2 = RoomRec.ACN.MITSUDO
		strData = Strf_.strform(KEISAN2, 4, 2)
		KEISAN1 = RoomRec.ROOM.MENSEKI
		KEISAN_G = Strf_.strform(KEISAN1, 6, 1)
		
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEISAN5", "×" & KEISAN_G & "×" & strData)
		
		KEISAN = KEISANREC.DAT9
		strData = Strf_.strform(KEISAN, 6, 4)
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "BIKOU2", "Ｋ ＝" & strData)
		
		KEISAN = KEISANREC.DAT9
		strData = Strf_.strform(KEISAN, 6, 4)
		
		KEISAN1 = KEISANREC.DAT10
		KEISAN11 = Strf_.strform(KEISAN1, 7, 5)
		' KEISAN3 is K and Ko joined by a full-width minus: DAT9 formatted with (6, 4), then DAT10
		' formatted with (7, 5).
		KEISAN3 = strData & "－" & KEISAN11
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEISAN3", KEISAN3)
		
		KEISAN = KEISANREC.DAT10
		strData = Strf_.strform(KEISAN, 7, 5)
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "BIKOU3", "Ｋo＝" & strData)
		
		' KEKA3 stays 0 for Syubetu outside 1 to 3, so KEISAN4 prints "＝0".
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
			KEKA3 = RoomRec.VRM.EXKeisan
		ElseIf RoomRec.VRM.Syubetu = 2 Then 
			KEKA3 = RoomRec.VRM.SAKeisan
		End If
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEISAN4", "  ＝" & CStr(KEKA3))
		
		KEISAN = RoomRec.ROOM.MENSEKI
		strData = Strf_.strform(KEISAN, 6, 1)
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "BIKOU4", "Ａ ＝" & strData)
		
		K_mitu = RoomRec.ACN.MITSUDO
		strData = Strf_.strform(K_mitu, 4, 2)
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "BIKOU5", "ｎ ＝" & strData)
		
		' Volumes here use plain CStr, not a fixed format, so 1200 prints as "1200". EX fields
		' follow Syubetu 1 and 3, and SA fields follow 1 and 2.
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
			strData = CStr(RoomRec.VRM.EXKeisan)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "EXKeisan", strData)
		End If
		'ＱＡ,Ｑ０Ａ 経路記号／名称が出力される時には出力
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
			strData = CStr(RoomRec.VRM.SAKeisan)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "SAKeisan", strData)
		End If
		
		'Ｑ,Ｑ０ 経路記号／名称が出力される時には出力
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
			strData = CStr(RoomRec.VRM.EXKettei)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "EXKettei", strData)
		End If
		'ＱＡ,Ｑ０Ａ 経路記号／名称が出力される時には出力
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
			strData = CStr(RoomRec.VRM.SAKettei)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "SAKettei", strData)
		End If
		
		' Only the status from the final field write is returned.
		VNTPRN3 = X
		'■処理終了
		
		AppMain.GBLDebugTrace.ZZExit(ID & CStr(X))
		
	End Function
End Module
