Module Cal_h
	'=== Ver3.00P--CHK def ver1.62 ===
	Function Cal_LH(ByRef a_Q As Object, ByRef a_dx As Object) As Single
		'============================================================
		' Remark   :蒸発量の計算
		' Parameter: a_Q : 流量		[kg/sec]
		'            a_dx: 蒸発量		[kg/kg']
		' Return   : 蒸発量			[s'kg/h]
		'============================================================

		Cal_LH = CSng(3000.0# * a_Q * a_dx / 3.6)
		Cal_LH = Round.AROUND(Cal_LH, 1.0!)
		
	End Function
	Public Sub Cal_OutDB(ByRef t As Single(), ByRef aDB As Single(), ByRef oDB As Single())
		Dim I As Short

		For I = 1 To 4
			' Only indexes 1 to 4 are used. For example, with aDB(1)=20, aDB(2)=30 and t=0.5, the
			' result is 25.
			oDB(I) = Round.AROUND(aDB(1) + t(I)*(aDB(2) - aDB(1)), 10.0!)
		Next I

	End Sub
	Sub Recal_OutDB(ByRef t As Single(), ByRef aDB As Single(), ByRef oDB As Single())
		Dim I As Short

		For I = 1 To 4
			' aDB(1) and aDB(2) must differ, or this divides by zero. This reverses Cal_OutDB for
			' the same four points.
			t(I) = Round.AROUND((oDB(I) - aDB(1))/(aDB(2) - aDB(1)), 1000.0!)
		Next I
	End Sub
	Sub Cal_RHx(ByRef DB As Single, ByRef X As Single, ByRef aRH As Object)

		Aircd.CalxRH(DB, X, aRH)
		If aRH > 100 Then
			aRH = 100
			' X is recomputed from the capped humidity so that DB, X and RH stay consistent.
			Aircd.CalRHx(DB, aRH, X)
			X = Round.AROUND(X, 10000.0!)
		End If

	End Sub
	Function Cal_SH(ByRef a_Q As Object, ByRef a_dt As Object) As Single
		'============================================================
		' Remark   :顕熱の計算
		' Parameter: a_Q : 流量	 	[kg/sec]
		'            a_dt: 上昇温度	[℃]
		' Return   : 顕熱			[MJ/h]
		' 	Ver3.00S--
		' Content  : 顕熱の1.2の定数
		'============================================================
		Cal_SH = Round.AROUND(CSng(1.2*a_Q*a_dt/3.6), 1.0!)
		
	End Function
	Function Cal_TH(ByRef a_Q As Object, ByRef a_dh As Object, Optional ByRef Ryakuzan As Object = 1) As Single
		'============================================================
		' Remark   :全熱の計算
		' Parameter: a_Q : 流量	 	[kg/sec]
		'            a_dh: 増加エンタルピー [KJ/kg]
		' Return   : 全熱			[MJ/h]
		'		Ver3.00S--
		' 		Content  : 全熱の0.33定数
		'============================================================
		If Ryakuzan = 1 Then
			Cal_TH = CSng(0.33*a_Q*a_dh)
		Else
			Cal_TH = CSng(a_Q*a_dh/3.0#)
		End If
		Cal_TH = Round.AROUND(Cal_TH, 1.0!)
	End Function
	
	Function Calh(ByRef DB As Single, ByRef X As Single) As Single
		Dim h As Single
		AppMain.GBLDebugTrace.ZZEnt("Calh!")
		Aircd.CalENTAL(DB, X, h)
		Calh = Round.AROUND(h, 10.0!)
		AppMain.GBLDebugTrace.ZZExit("Calh!")
	End Function
End Module
