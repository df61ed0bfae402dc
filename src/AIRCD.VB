Option Strict Off
Option Explicit On
Friend Module Aircd
	
	'*******************************************************************************
	'*　　区分　：　Ｒ３．3．２　ＡＣＥ統合メモリ
	'*　　概要　：　湿り空気計算ＭＯＤＵＬＥ
	'***************************************************************************** */

	'-----------------------------------------------------------------------
	'     微定数
	'-----------------------------------------------------------------------
	Private fs_max As Short
	Private Mwa As Double
	Private Const Ko As Double = 273.15 'K,K/0
	Private Const Po As Double = 101.325 'kPa,標準大気圧
	Private Const cstHinetsu As Single = 1.86F '比熱、0度～30度平均

	Private Structure typfsDATA
		Dim t As Single '温度ｔ
		Dim f As Double '飽和水蒸気圧力ｆ
	End Structure
	Private fsDATA(40) As typfsDATA
	'-----------------------------------------------------------------------
	' プロシージャ：　２点通る直線のＡ，Ｂを求める
	'  作成：1992.5
	'-----------------------------------------------------------------------
	Sub CalAB(ByRef Xp() As Single, ByRef Yp() As Single, ByRef a As Single, ByRef b As Single)
		a = (Yp(1) - Yp(2)) / (Xp(1) - Xp(2))
		b = Yp(1) - a * Xp(1)
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　PSVYよりDBを計算
	'    引数 aAV      :体積(m3/kg(DA))
	'         aDB      :乾球温度(℃)
	'         ax       :重量絶対湿度x(kg/kgDA)
	'-----------------------------------------------------------------------
	Sub CalPSVDB(ByRef AV As Single, ByRef aDB As Single, ByRef ax As Single)
		Dim TK1 As Single
		Dim X As Single
		Dim HD As Single
		Dim aXs As Single
		HD = 90
		X = -15
		Do 
			TK1 = (HD + X) / 2
			Call CalVX(AV, TK1, ax)
			Call CalDBXs(TK1, aXs)
			If Math.Abs(ax - aXs) < 0.00001 Then Exit Do
			If ax > aXs Then X = TK1
			If ax < aXs Then HD = TK1
		Loop 
		aDB = TK1
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　PWXよりDBを計算 修正
	'    引数 ax       :重量絶対湿度ｘ(kg/kgDA)
	'         aDB      :乾球温度(℃)
	'-----------------------------------------------------------------------
	Sub CalPWXDB(ByRef ax As Single, ByRef aDB As Single)
		Dim TK1 As Single
		Dim X As Single
		Dim HD As Single
		Dim aXs As Single
		HD = 50
		X = -15
		Do 
			TK1 = (HD + X) / 2
			Call CalDBXs(TK1, aXs)
			If Math.Abs(ax - aXs) < 0.00001 Then Exit Do
			If ax > aXs Then X = TK1
			If ax < aXs Then HD = TK1
			If HD = -15 Then
				HD = -999
				Exit Do
			End If
		Loop 
		aDB = TK1
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　SHF,湿り入口空気温度により、吹出し温度、吹出し湿度を求める
	'    引数 aDB      :乾球温度(℃)
	'         aRH      :相対湿度(%)
	'         ax       :絶対湿度(kg/kgDA)
	'         aTD      :試算温度
	'         adt      :吹出温度差
	'              修正　1998.7.28
	'-----------------------------------------------------------------------
	Sub CalSAINETSU(ByRef aDB As Single, ByRef ax As Single, ByRef SHF As Single, ByRef aRH As Single, ByRef adt As Single, ByRef adx As Single, ByVal piOndosaFlg As Short)
		Dim TK1 As Double
		Dim bDB As Double
		Dim X As Double
		Dim P As Double
		Dim HD As Double
		Dim KG As Double
		Dim dPmin As Double

		If piOndosaFlg = 1 Then
			HD = 14
		Else
			HD = 13
		End If
		X = 0 : dPmin = 999 : P = 1
		Do 
			TK1 = X
			Do 
				Call CalSHF(aDB, ax, SHF, TK1, adx)
				Call CalxRHDB(ax - adx, aRH, bDB)
				KG = aDB - TK1 - bDB
				If dPmin > KG Then
					dPmin = KG
				Else
					X = TK1 - P
					Exit Do
				End If
				TK1 = TK1 + P
				If TK1 > HD Then
					TK1 = HD
					Call CalSHF(aDB, ax, SHF, TK1, adx)
					adt = TK1
					Exit Sub
				End If
			Loop 
			P = P / 10
			If P < 0.0005 Then Exit Do
		Loop 
		adt = TK1
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　SHF,吹出温度による吹出し温度差、吹出し湿度を求める
	'    引数 aDB      :乾球温度(℃)
	'         aRH      :相対湿度(%)
	'         ax       :絶対湿度(kg/kgDA)
	'         TD       :吹出温度差(℃)
	'         adx      :吹出絶対湿度(kg/kgDA)
	'-----------------------------------------------------------------------
	Sub CalSHF(ByRef aDB As Single, ByRef ax As Single, ByRef SHF As Single, ByRef adt As Single, ByRef adx As Single)
		Dim HND As Single
		HND = (1.006 + cstHinetsu * ax) * adt
		adx = ((HND / SHF) - HND) / (2501 + cstHinetsu * aDB)
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　SHF,吹出相対湿度による吹出し温度差、吹出し湿度を求める
	'    引数 aDB      :乾球温度(℃)
	'         aRH      :相対湿度(%)
	'         ax       :絶対湿度(kg/kgDA)
	'         TD       :吹出温度差(℃)
	'         adx      :吹出絶対湿度(kg/kgDA)
	'-----------------------------------------------------------------------
	Sub CalSHFdt(ByRef aDB As Single, ByRef ax As Single, ByRef SHF As Single, ByRef aRH As Single, ByRef adt As Single, ByRef adx As Single)
		Dim tx As Single
		Dim bx As Single
		Dim ccx As Single
		Dim cnt As Single
		Dim ddx As Single

		tx = 20
		bx = 0
		cnt = 0
		Do 
			ddx = (tx + bx) / 2#
			Call CalSHF(aDB, ax, SHF, ddx, adx)
			Call CalRHx(aDB - ddx, aRH, ccx)
			If ccx > ax - adx Then bx = ddx
			If ccx < ax - adx Then tx = ddx
			If Math.Abs(ccx - (ax - adx)) < 0.00001 Then Exit Do
			cnt = cnt + 1
			If cnt = 20 Then
				ddx = -1
				Exit Do
			End If
		Loop 
		adt = ddx
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　DBTKとｘから体積を求める
	'    引数 aDB      :乾球温度(℃)
	'         ax       :絶対湿度(kg/kgDA)
	'         aV       :体積(m3 / kg(DA) )
	'-----------------------------------------------------------------------
	Sub CalV(ByRef aDB As Single, ByRef ax As Single, ByRef AV As Single)
		AV = 0.004555 * (ax + Mwa) * (Ko + aDB)
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　Vよりdbを求める
	'    引数 aV       :体積(m3/kg(DA))
	'         ax       :重量絶対湿度(kg/kgDA)
	'         db       :乾球温度(℃)
	'-----------------------------------------------------------------------
	Sub CalVDB(ByRef AV As Single, ByRef ax As Double, ByRef aDB As Double)
		aDB = AV / (0.004555 * (ax + Mwa)) - Ko
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　VよりXを求める
	'    引数 aV       :体積(m3/kg(DA))
	'         db       :乾球温度(℃)
	'         ax       :重量絶対湿度(kg/kgDA)
	'-----------------------------------------------------------------------
	Sub CalVX(ByRef AV As Single, ByRef aDB As Single, ByRef ax As Single)
		ax = AV / (0.004555 * (Ko + aDB)) - Mwa
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　DB,HよりXを求める
	'    引数 aDB      :乾球温度(℃)
	'         Ah       :エンタルピ(kcal/kgDA)
	'         ax       :重量絶対湿度(kg/kgDA)
	'-----------------------------------------------------------------------
	Sub Calx(ByRef aDB As Single, ByRef Ah As Single, ByRef ax As Single)
		ax = (Ah - 1.006 * aDB) / (2501 + cstHinetsu * aDB)
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　ax, aRHからDBを求める
	'    引数　ax   :　絶対湿度(kg/kgDA)
	'           aRH :　相対湿度(%)
	'
	'  戻り値 aDB   :　乾球温度(℃)
	'-----------------------------------------------------------------------
	Sub CalxRHDB(ByRef ax As Double, ByRef aRH As Double, ByRef aDB As Double)
		Dim TK1 As Double
		Dim TK2 As Double
		Dim aPs As Double
		Dim aPw As Double
		Dim X2 As Double
		Dim HD As Double
		HD = 50
		X2 = -25
		Do 
			TK1 = (HD + X2) / 2.0#
			Call CalDBXs(TK1, aPs)
			Call CalPw(aPs, aPw)
			aPw = aPw * (aRH / 100.0#)
			Call CalPwx(aPw, TK2)
			If Math.Abs(ax - TK2) < 0.00001 Then Exit Do
			If ax > TK2 Then X2 = TK1
			If ax < TK2 Then HD = TK1
			If HD = -25 Then
				HD = -999
				Exit Do
			End If
		Loop 
		aDB = TK1
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　ax, aRHからDBを求める（追加）
	' 1998.7.13から使用
	'-----------------------------------------------------------------------
	Sub CalxRHDB2(ByRef ax As Double, ByRef aRH As Double, ByRef aDB As Double)
		Dim TK1 As Double
		Dim TK2 As Double
		Dim aPs As Double
		Dim aPw As Double
		Dim X2 As Double
		Dim HD As Double
		HD = 90
		X2 = -25
		Do 
			TK1 = (HD + X2) / 2
			Call CalDBXs(TK1, aPs)
			Call CalPw(aPs, aPw)
			aPw = aPw * (aRH / 100)
			Call CalPwx(aPw, TK2)
			If Math.Abs(ax - TK2) < 0.00001 Then Exit Do
			If ax > TK2 Then X2 = TK1
			If ax < TK2 Then HD = TK1
			If HD = -25 Then
				HD = -999
				Exit Do
			End If
			If X2 = 90 Then
				X2 = 999
				Exit Do
			End If
		Loop 
		aDB = TK1
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　ARCTANを求める
	'    引数　DY, DX
	'
	'  戻り値 Angle   :　角度
	'-----------------------------------------------------------------------
	Sub ATAN2(ByRef DY As Single, ByRef DX As Single, ByRef CFLAG As String, ByRef Angle As Single)

		If DX = 0 Then
			If DY > 0 Then
				Angle = gblAce.GBL_Pi / 2.0#
			Else
				Angle = gblAce.GBL_Pi / 2.0# * 3.0#
			End If
		Else
			Angle = Math.Atan(DY / DX)
			If DX < 0 Then Angle = Angle + gblAce.GBL_Pi
			If Angle < 0 Then Angle = Angle + gblAce.GBL_Pi + gblAce.GBL_Pi
		End If
		If CFLAG = "DEG" Then Angle = Angle / gblAce.GBL_Rad
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　X,TDBよりPWを求める(水蒸気分圧aPw(kPa))
	'    引数　ax   :　絶対湿度(kg/kgDA)
	'
	'  戻り値 aPw   :　水蒸気分圧(kPa)
	'-----------------------------------------------------------------------
	Sub CalPw(ByRef ax As Double, ByRef aPw As Double)
		aPw = (Po * ax) / (Mwa + ax)
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　Ps, Pwよりxを求める
	'    引数　aPs   :　水蒸気飽和圧(kPa)
	'
	'  戻り値 ax     :　絶対湿度(kg / kgDA)
	'-----------------------------------------------------------------------
	Sub CalPwx(ByRef aPs As Double, ByRef ax As Double)
		ax = (Mwa * aPs) / (Po - aPs)
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　DBTK,RHから絶対湿度Xを求める
	'    引数　aDB   :　乾球温度(℃)
	'           aRH :　相対湿度(%)
	'
	'  戻り値 ax   :　絶対湿度(kg/kgDA)
	'-----------------------------------------------------------------------
	Sub CalRHx(ByRef aDB As Double, ByRef aRH As Double, ByRef ax As Double)
		Dim aPw As Double

		Call CalDBXs(aDB, ax)
		Call CalPw(ax, aPw)
		aPw = aPw * (aRH / 100.0#)
		Call CalPwx(aPw, ax)
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　DB,HからXを求める
	'    引数　aDB   :　乾球温度(℃)
	'           aRH :　相対湿度(%)
	'
	'  戻り値 ax   :　絶対湿度(kg/kgDA)
	'-----------------------------------------------------------------------
	Sub CalWB(ByRef aDB As Double, ByRef aRH As Double, ByRef aWB As Double)
		Dim ax As Double

		Call CalRHx(aDB, aRH, ax)
		Call CalxWB(aDB, ax, aWB)
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　x,TDBよりRHを求める(相対湿度aRH(%))
	'    引数　ax   :　絶対湿度(kg/kgDA)
	'
	'  戻り値 aRH   :　相対湿度(%)
	'-----------------------------------------------------------------------
	Sub CalxRH(ByRef aDB As Double, ByRef ax As Double, ByRef aRH As Double)
		Dim aPw As Double
		Dim aPs As Double
		Dim aPws As Double

		Call CalDBXs(aDB, aPs)
		Call CalPw(aPs, aPw)
		Call CalPw(ax, aPws)
		aRH = aPws / aPw * 100#
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　AIRMIX
	'                 空気配列データに３つめのデータを作る
	'    引数　ｈ（）：エンタルピ(kcal / kgDA)の配列
	'           ｘ（）：絶対湿度(kg / kgDA)の配列
	'           ｖ（）：体積(kg(DA) / m3)
	'
	'  戻り値 ax   :　絶対湿度(kg/kgDA)
	'-----------------------------------------------------------------------
	Sub AIRMIX(ByRef h() As Single, ByRef X() As Single, ByRef v() As Single)
		Dim aH As Single
		Dim ax As Single
		Dim dv As Single

		dv = v(1) + v(2)
		If dv = 0 Then
			aH = 0
			ax = 0
		Else
			aH = (h(1) * v(1) + h(2) * v(2)) / dv
			ax = (X(1) * v(1) + X(2) * v(2)) / dv
		End If
		h(0) = aH
		X(0) = ax
		v(0) = dv
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　X, HよりＴDBを求める
	'    引数　ax   :　絶対湿度(kg/kgDA)
	'           aH  :  エンタルピ(kcal/kgDA)
	'    戻り値 aDB :  乾球温度(℃)
	'-----------------------------------------------------------------------
	Sub CalDB(ByRef ax As Double, ByRef Ah As Double, ByRef aDB As Double)
		aDB = (Ah - 2501.0# * ax) / (1.006 + cstHinetsu * ax)
	End Sub
	Sub CalDBXs(ByRef aDB As Double, ByRef aXs As Double)
		Dim Ts As Double
		Dim Ps As Double

		Ts = Ko + aDB
		Ps = cal_TK_Ps(Ts)
		Call CalPwx(Ps, aXs)
	End Sub
	'-----------------------------------------------------------------------
	' ファンクション：　空気の飽和蒸気を求める
	' 　　　　　　　　　ｆｓ
	'
	' 　概要：　空気の飽和蒸気を求める
	' 　runモード　 PKジョブ
	'-----------------------------------------------------------------------
	Function cal_TK_Ps(ByRef TK As Double) As Double
		Dim T As Double
		Dim Ra As Double
		Dim ts As Double
		Dim I As Short

		T = TK - Ko

		If T >= 0.01 Then
			ts = -5800.2206 / TK _
																   + 1.3914993 _
																   - 0.048640239 * TK _
																   + 0.000041764768 * TK * TK _
																   - 0.000000014452093 * TK ^ 3 _
																   + 6.5459673 * Math.Log(TK)
		Else
			ts = -5674.5359 / TK _
																   + 6.3925247 _
																   - 0.0096778430 * TK _
																   + 0.00000062215701 * TK * TK _
																   + 0.0000000020747825 * TK ^ 3 _
																   - 0.0000000000009484024 * TK ^ 4 _
																   + 4.1635019 * Math.Log(TK)
		End If
		Ra = 1.004
		For I = 1 To fs_max - 1 Step 1
			If fsDATA(I).t <= T And T <= fsDATA(I + 1).t Then
				Ra = ((fsDATA(I + 1).f - fsDATA(I).f) / (fsDATA(I + 1).t - fsDATA(I).t)) * (T - fsDATA(I).t) + fsDATA(I).f
				Exit For
			End If
		Next I
		cal_TK_Ps = (Math.Exp(ts) / 1000) * Ra
	End Function
	'-----------------------------------------------------------------------
	' サブルーチン：　ファイル読込み
	'
	' 　
	' 　
	'-----------------------------------------------------------------------
	Public Sub ReadfsDATA()
		Dim i As Short
		Dim fn As Short
		Dim ret As Short
		Dim fname As String

		On Error GoTo ReadfsDATAErr

		Call GBLDebugTrace.ZZEnt("ReadfsDATA")

		fname = gblAce.GBL_SYSD & "fs.ace"

		fn = FILOPEN.FileOpenMan(fname, "Input", 0)
		If fn < 0 Then
			ret = -1
		Else
			i = 0
			Do Until EOF(fn)
				i = i + 1
				Input(fn, fsDATA(i).t)
				Input(fn, fsDATA(i).f)
			Loop
			FileClose()
			fs_max = i
			Mwa = 0.622
			ret = 0
		End If

		If fn > 0 Then
			FileClose(fn)
		End If
		Call GBLDebugTrace.ZZExit("ReadfsDATA")
		Exit Sub

ReadfsDATAErr:
		ret = -2
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル FS.ACE")
		Err.Raise(Err.Number, Err.Source, Err.Description)
	End Sub
	'** ****************************************************************************
	'*  データ作成関連
	'** ****************************************************************************
	'-----------------------------------------------------------------------
	' プロシージャ：　Ha求める
	'    引数　aDB   :　乾球温度(℃)
	'           ax  :  絶対湿度(kg/kgDA)
	'           aH  :  全熱(kcal/kgDA)
	'-----------------------------------------------------------------------
	Sub CalENTAL(ByRef aDB As Single, ByRef ax As Double, ByRef Ah As Double)
		Ah = 1.006 * aDB + ax * (2501 + cstHinetsu * aDB)
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　xよりWB求める
	'    引数　aH   :　エンタルピ(kcal/kgDA)
	'           ax  :  絶対湿度(kg/kgDA)
	'           aWB  :  湿球温度(℃)
	'-----------------------------------------------------------------------
	Function CalxWB(ByRef aDB As Double, ByRef ax As Double, ByRef aWB As Double) As Boolean
		Dim HND As Double
		Dim zx As Double
		Dim hs As Double
		Dim TMIN As Double
		Dim TMAX As Double
		Dim AHS As Double
		Dim ZHS As Double
		Dim nhs As Double

		aWB = 0
		TMAX = aDB
		TMIN = -50
		Call CalDBXs(aDB, zx)
		If ax > zx Then TMAX = TMAX + 2
		If ax > zx Then Return False
		Call CalENTAL(aDB, ax, HND)
		Do 
			nhs = (TMIN + TMAX) / 2
			Call CalDBXs(nhs, zx)
			Call CalENTAL(nhs, zx, hs)
			If nhs >= 37 Then
				AHS = (4.1919 - 0.0003 * (nhs - 37.0)) * nhs
			ElseIf nhs >= 0 Then
				AHS = (4.212 - 0.00082668 * (nhs - 5.0)) * nhs + 0.06
			Else
				AHS = (2.1 + 0.004333 * (nhs + 5.0)) * nhs - 333.3
			End If
			ZHS = (ax - zx) * AHS + hs
			If ZHS < HND Then TMIN = nhs
			If ZHS > HND Then TMAX = nhs
			If Math.Abs(ZHS - HND) < 0.00001 Then Exit Do
		Loop
		aWB = (TMAX + TMIN) / 2
		Return True
	End Function
	'-----------------------------------------------------------------------
	' プロシージャ：　相対湿度が同じで温度差が変わったときの条件を求める
	'    引数　aDB      :乾球温度(℃)
	'           ax       :絶対湿度(kg/kgDA)
	'           aRH      :相対湿度(%)
	'           TD       :試算温度
	'           adx      :吹出絶対湿度(kg/kgDA)
	'-----------------------------------------------------------------------
	Sub CalSameHdt(ByRef aDB As Single, ByRef ax As Single, ByRef aRH As Single, ByRef adt As Single, ByRef adx As Single)
		Dim TH As Single
		Dim TL As Single
		Dim TD As Single
		Dim X As Single
		Dim cnt As Single
		Dim HX As Single
		Dim HR As Single

		Call CalENTAL(aDB, ax, HR)
		TH = 20
		TL = 0
		cnt = 0
		Do 
			TD = (TH + TL) / 2#
			Call Calx(aDB - TD, HR, X)
			Call CalxRH(aDB - TD, X, HX)
			If HX < aRH Then TL = TD
			If HX > aRH Then TH = TD
			If Math.Abs(HX - aRH) < 0.001 Then Exit Do
			cnt = cnt + 1
			If cnt = 20 Then
				TD = -1
				Exit Do
			End If
		Loop 
		adt = TD
		adx = ax - X
	End Sub
	'-----------------------------------------------------------------------
	' プロシージャ：　相対湿度が同じで温度差が変わったときの条件を求める(冷房用）
	'    引数　aDB      :乾球温度(℃)
	'           ax       :絶対湿度(kg/kgDA)
	'           aRH      :相対湿度(%)
	'           TD       :試算温度
	'           adx      :吹出絶対湿度(kg/kgDA)
	'-----------------------------------------------------------------------
	Sub CalSameHdt2(ByRef aDB As Single, ByRef ax As Single, ByRef aRH As Single, ByRef adt As Single, ByRef adx As Single)
		Dim TH As Single
		Dim TL As Single
		Dim TD As Single
		Dim X As Single
		Dim cnt As Single
		Dim HX As Single
		Dim HR As Single

		Call CalENTAL(aDB, ax, HR)
		TH = 90
		TL = -25
		cnt = 0
		Do 
			TD = (TH + TL) / 2#
			Call Calx(aDB - TD, HR, X)
			Call CalxRH(aDB - TD, X, HX)
			If HX < aRH Then TL = TD
			If HX > aRH Then TH = TD
			If Math.Abs(HX - aRH) < 0.001 Then Exit Do
			cnt = cnt + 1
			If cnt = 20 Then
				TD = -1
				Exit Do
			End If
		Loop 
		adt = TD
		adx = ax - X
	End Sub
End Module
