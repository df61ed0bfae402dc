' Fills the print fields of one room's ventilation-volume calculation sheet by sending each value
' to AppMain.GBLCoRep.ISEC_CoPrintDataField. Each field name is a page prefix plus a field key.
' VNTPRN2 first writes the route symbols and names, the floor, and the room symbol and name. It
' then builds the formula text, either Q = K × N or Q = K × A × n depending on
' RoomRec.VRM.Calckind, and writes the legend values and the computed and decided volumes.
' RoomRec.VRM.Syubetu decides which EX-side and SA-side fields are written.
Option Strict Off
Option Explicit On
Module K02
	
	'=========================================================================================
	'   関数名    : VNTPRN2
	'
	'   機能      : 室換気量計算書の印刷
	'=========================================================================================
	
	Public Function VNTPRN2(ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String, ByRef RoomRec As typAcr.RoomConditionRec, ByRef LPNUM As Short, ByRef SELCNT As Short, ByRef PAGEFLG As Short) As Object
		Dim KEISAN As String
		Dim KEISAN1 As String
		Dim KEISANM As Double
		Dim KEISANN As Integer
		Dim KEISANA As Double
		Dim KEISANW As Double
		Dim KEISANKEKA As Integer
		Dim strData As String
		' X is overwritten by every print call, so only the status of the last call becomes the
		' return value.
		Dim X As Short
		
		'================================================================
		'引数　 PAGEFLG (1 = 1ページ目 , 0 = 2ページ目）
		'================================================================
		
		Const ID As String = "VNTPRN2"
		Dim KEITOUKIGOU1, KEITOUKIGOU2, KEITOUMEI1, KEITOUMEI2, fnm As String
		
		
		AppMain.GBLDebugTrace.ZZEnt(ID)
		
		X = 0
		
		' Any PAGEFLG other than 1 selects the second prefix. For example, the floor goes to
		' "K02.KAI" when PAGEFLG is 1 and to "K02-1.KAI" otherwise.
		If PAGEFLG = 1 Then
			fnm = "K02."
		Else
			fnm = "K02-1."
		End If
		
		'経路記号／名称出力
		If RoomRec.VRM.Syubetu = 1 Then
			' Syubetu 1 writes both route pairs, 2 writes only the SA pair, and 3 only the EX
			' pair. Any other value writes neither.
			KEITOUKIGOU1 = RTrim(EXKigou)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEITOUKIGOU1", KEITOUKIGOU1)
			KEITOUMEI1 = RTrim(EXMeisyou)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEITOUMEI1", KEITOUMEI1)
			KEITOUKIGOU2 = RTrim(SAKigou)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEITOUKIGOU2", KEITOUKIGOU2)
			KEITOUMEI2 = RTrim(SAMeisyou)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEITOUMEI2", KEITOUMEI2)
		End If
		If RoomRec.VRM.Syubetu = 2 Then
			KEITOUKIGOU2 = RTrim(SAKigou)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEITOUKIGOU2", KEITOUKIGOU2)
			KEITOUMEI2 = RTrim(SAMeisyou)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEITOUMEI2", KEITOUMEI2)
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
		
		'計算書 (1)字出力
		KEISANN = RoomRec.ACN.NHITO
		KEISANM = RoomRec.ACN.MITSUDO
		
		' When the head count is not positive but a density is set, the head count is derived as
		' density × area. For example, 0.2 × 50 gives 10 before Round.AROUND and CInt are applied.
		If RoomRec.ACN.MITSUDO > 0 And KEISANN <= 0 Then
			KEISANN = CInt(Round.AROUND(RoomRec.ACN.MITSUDO * RoomRec.ROOM.MENSEKI, 1))
		End If
		' The reverse case derives density as head count ÷ area. For example, 10 people over 50
		' gives 0.2 before Round.AROUND with argument 100 is applied.
		If RoomRec.ACN.NHITO > 0 And KEISANM <= 0 Then
			KEISANM = Round.AROUND(RoomRec.ACN.NHITO / RoomRec.ROOM.MENSEKI, 100)
		End If
		
		'標準計算
		If RoomRec.VRM.Calckind = 0 Then
			KEISAN = "Ｑ＝" & Strf_.strform(RoomRec.VRM.GAIKI, 6, 2) & "×" & CStr(KEISANN)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEISAN1", KEISAN)
			'座標法
		Else
			
			KEISANA = RoomRec.ROOM.MENSEKI
			strData = Strf_.strform(KEISANA, 6, 1)
			
			KEISANW = KEISANM
			KEISAN1 = Strf_.strform(KEISANW, 4, 2)
			
			' Area is formatted with strform(…, 6, 1) and density with strform(…, 4, 2). These are
			' the same values the A and n legends show.
			KEISAN = "Ｑ＝" & Strf_.strform(RoomRec.VRM.GAIKI, 6, 2) & "×" & strData & "×" & KEISAN1
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEISAN1", KEISAN)
		End If
		'備考１出力
		X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "BIKOU1", "Ｋ＝" & Strf_.strform(RoomRec.VRM.GAIKI, 6, 2))
		'備考２出力
		If RoomRec.VRM.Calckind = 0 Then
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "BIKOU2", "Ｎ＝" & CStr(KEISANN))
		Else
			
			KEISANA = RoomRec.ROOM.MENSEKI
			strData = Strf_.strform(KEISANA, 6, 1)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "BIKOU2", "Ａ＝" & strData)
		End If
		' KEISANKEKA keeps its default 0 when Syubetu is outside 1 to 3, so KEISAN2 then prints
		' "＝0".
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
			KEISANKEKA = RoomRec.VRM.EXKeisan
		ElseIf RoomRec.VRM.Syubetu = 2 Then 
			KEISANKEKA = RoomRec.VRM.SAKeisan
		End If
        '  計算書（２）出力
        X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "KEISAN2", "  ＝" & CStr(KEISANKEKA))
		
		
		' Only Calckind 1 adds the n legend, although any nonzero Calckind used the area formula
		' above.
		If RoomRec.VRM.Calckind = 1 Then    '座標法の場合
			KEISANW = KEISANM
			strData = Strf_.strform(KEISANW, 4, 2)
			'備考３出力
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "BIKOU3", "ｎ＝" & strData)
			
		End If
		
		'Ｑ,Ｑ０ 経路記号／名称が出力される時には出力
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
			' EX values are written for Syubetu 1 and 3, and SA values for 1 and 2, matching the
			' route fields written at the top.
			strData = Strf_.Strf(RoomRec.VRM.EXKeisan, 8, 0)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "EXKeisan", strData)
		End If
		'ＱＡ,Ｑ０Ａ 経路記号／名称が出力される時には出力
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
			strData = Strf_.Strf(RoomRec.VRM.SAKeisan, 8, 0)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "SAKeisan", strData)
		End If
		
		'Ｑ,Ｑ０ 経路記号／名称が出力される時には出力
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
			strData = Strf_.Strf(RoomRec.VRM.EXKettei, 8, 0)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "EXKettei", strData)
		End If
		'ＱＡ,Ｑ０Ａ 経路記号／名称が出力される時には出力
		If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
			strData = Strf_.Strf(RoomRec.VRM.SAKettei, 8, 0)
			X = AppMain.GBLCoRep.ISEC_CoPrintDataField(fnm & "SAKettei", strData)
		End If
		
		' The function's Object result is the Short status of the last ISEC_CoPrintDataField call.
		VNTPRN2 = X
		
		'■処理終了
		
		AppMain.GBLDebugTrace.ZZExit(ID & " " & CStr(X))
		
	End Function
End Module
