' Builds random strings with the VB Rnd generator: 8-character codes drawn from character codes 35
' to 126, digit strings and 8-character names made of digits and capital letters. subMakeRndSeed
' turns clock readings into a number in the Short range. checkMoji tests whether the first
' backslash and the first question mark sit exactly four places apart. MakeDiscrimNo draws codes
' until that test passes, while MakeDiscrimNo_Empty plants the missing member of the pair four
' places from the other.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module Angoukaidoku
	'****************************************************************************
	'*  RND関数初期化
	'****************************************************************************
	Function subMakeRndSeed() As Short
		Dim stowTime As String
		Dim WTimer As String
		Dim subtime As Double
		
		'ワーク初期化
		On Error GoTo AngouKaidokuERR
		
		stowTime = CStr(TimeOfDay)
		' Busy-waits until the time of day changes from the captured value, so the Timer read that
		' follows starts just after a clock tick.
		Do Until CDate(stowTime) <> TimeOfDay
		Loop 
		WTimer = Str(VB.Timer)
		' Str puts a leading space before a non-negative number, and Mid drops it.
		WTimer = Mid(WTimer, 2)
		
		subtime = CDbl(Left(WTimer, 3)) + 20# + Val(Mid(WTimer, 3))
		
		subtime = subtime * Math.Sqrt(VB.Timer / 100) + Rnd()
		WTimer = Str(subtime)
		' Takes up to five characters, starting two past the decimal point. If the text has no
		' digits there, CDbl fails and the handler returns 0.
		subtime = CDbl(Mid(WTimer, InStr(WTimer, ".") + 2, 5)) - VB.Timer
		
		' Folds the value into the Short range. For example, 40000 becomes 40000 - 32768 = 7232.
		Do While subtime < -32768#
			subtime = subtime + 32767#
		Loop 
		Do While subtime > 32767#
			subtime = subtime - 32768#
		Loop 
		
		subMakeRndSeed = Int(subtime)
		Exit Function
		
AngouKaidokuERR: 
		subMakeRndSeed = 0
	End Function
	
	'****************************************************************************
	'*　チェック
	'****************************************************************************
	Function checkMoji(ByRef arg_str As String) As Boolean
		Dim a As Integer
		Dim b As Integer
		Dim sa As Integer
		
		' InStr finds only the first occurrence, so later copies of either character are ignored.
		a = InStr(arg_str, "\")
		b = InStr(arg_str, "?")
		'aかbが0の場合
		If (a = 0) Or (b = 0) Then
			checkMoji = True
			Exit Function
		End If
		'文字の差
		sa = a - b
		'4の場合
		If (Math.Abs(sa) = 4) Then
			checkMoji = False
			Exit Function
		End If
		checkMoji = True
	End Function
	
	'****************************************************************************
	'*  ランダム空文字作成関数
	'****************************************************************************
	'
	'函数名：　MakeDiscrimNo_Empty
	'機能  ：　識別符号を作成する。ランダムに"\\"と"？？"をただ一つ作成する
	'引数  ：　なし
	'返値  ：　識別符号
	'
	Function MakeDiscrimNo_Empty() As String
		Dim tmp_str As String
		Dim len_str As Short
		Dim a As Integer
		Dim aa As Integer
		
		len_str = 8
		'ランダムに\を作る
		Do 
			'8桁のランダム符号を作る
			tmp_str = MakeRndMoji(len_str)
			If checkMoji(tmp_str) = True Then
				a = InStr(tmp_str, "\")
				aa = InStr(tmp_str, "?")
				' When only one of the two characters is present, the other is written four places
				' to the right. On 8 characters, wrapping makes +4 equal to -4, so "\" at 6 puts
				' "?" at 2.
				If a > 0 And aa = 0 Then
					a = a + 4
					If a > len_str Then
						a = a - len_str
					End If
					Mid(tmp_str, a, 1) = "?"
					Exit Do
				ElseIf a = 0 And aa > 0 Then 
					aa = aa + 4
					If aa > len_str Then
						aa = aa - len_str
					End If
					Mid(tmp_str, aa, 1) = "\"
					Exit Do
				ElseIf a = 0 And aa = 0 Then 
					a = Int(Rnd() * len_str) + 1
					Mid(tmp_str, a, 1) = "?"
					aa = a + 4
					If aa > len_str Then
						aa = aa - len_str
					End If
					Mid(tmp_str, aa, 1) = "\"
					Exit Do
				End If
			Else
				'\と？の間が８桁の場合
				Exit Do
			End If
		Loop 
		MakeDiscrimNo_Empty = tmp_str
	End Function
	
	'****************************************************************************
	'*  ランダム符号作成関数
	'****************************************************************************
	'#Return型:String
	'函数名：　MakeDiscrimNo
	'機能  ：　識別符号を作成する
	'引数  ：　なし
	'返値  ：　識別符号
	'
	Function MakeDiscrimNo() As String
		Dim tmp_str As String
		Dim len_str As Short
		
		len_str = 8
		'ランダムに\を作る
		Do 
			'8桁のランダム符号を作る
			tmp_str = MakeRndMoji(len_str)
			' Redraws until checkMoji passes, so a returned code never has its first "\" and first
			' "?" exactly four apart.
			If checkMoji(tmp_str) = True Then
				Exit Do
			End If
		Loop 
		MakeDiscrimNo = tmp_str
	End Function
	
	'****************************************************************************
	'*  ランダム文字列作成関数
	'****************************************************************************
	'#Return型:String
	'函数機能      ：ランダム文字列を作成する
	'パラメータ   ：leng:文字列の長さ
	'#戻り値：        Function cName(1 To leng) As String
	'#備考      ：
	'
	Function MakeRndMoji(ByRef leng As Short) As String
		Dim tmp_str As String
		Dim wcnt As Short
		
		tmp_str = ""
		For wcnt = 1 To leng
			' Int(Rnd() * 92) ranges from 0 to 91, giving character codes 35 to 126. A length of 0
			' or less returns "".
			tmp_str = tmp_str & Chr(Int(Rnd() * 92!) + 35)
		Next wcnt
		
		MakeRndMoji = tmp_str
	End Function
	
	'****************************************************************************
	'*  ランダム数字作成関数
	'****************************************************************************
	'#Return型:String
	'函数機能   ：ランダム数値文字列を作成する
	'パラメータ ：leng:文字列の長さ
	'#戻り値    ：Function cName(1 To leng) As String
	'#備考      ：
	Function MakeRndNum(ByRef leng As Short) As String
		Dim tmp_str As String
		Dim wcnt As Short
		
		tmp_str = ""
		For wcnt = 1 To leng
			' Each digit is 0 to 9 and is joined into the string as text.
			tmp_str = tmp_str & Int(Rnd() * 10)
		Next wcnt
		
		MakeRndNum = tmp_str
	End Function
	
	'****************************************************************************
	'*　ランダムファイル名を作成する
	'****************************************************************************
	'#Return型:String
	'函数機能      ：文字列を作成する
	'パラメータ   ：
	'#戻り値：        Function cName(1 To leng) As String
	'#備考      ：        数字-AからZ
	'
	Function MakeRndFileName() As String
		Dim tmp_str As String
		Dim i As Short
		Dim r As String
		
		tmp_str = ""
		i = 1
		Do 
			' Each character is a digit or a capital letter, with equal chance. It uses two Rnd
			' calls per character.
			If Rnd() < 0.5 Then
				r = Chr(48 + Int(Rnd() * 10))
			Else
				r = Chr(65 + Int(Rnd() * 26))
			End If
			tmp_str = tmp_str & r
			i = i + 1
		Loop Until i = 9
		
		MakeRndFileName = tmp_str
	End Function
End Module
