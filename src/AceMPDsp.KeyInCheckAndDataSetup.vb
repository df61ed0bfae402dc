' Checks the key-in items of one package entry against limits read from the master file
' ACPSELDT.ACE and writes a status per item into IERR(). It also copies those items between a
' numbered value() array and an ACPInformRec, and fills five such records from room zone data.
' KeyInCheck with ikno = 0 must run first: it loads the matching select record into ACPD, and
' single-item checks then reuse that record and its limits. SetGD and KeyInCheck share the same
' item numbering, for example 9 for VekW, 10 for VeQ and 11 for VeP.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Module AceMPDsp
	
	'************************************************************************************************
	'*	Module Name		:	KeyInCheck
	'*	Subroutine Name	:	
	'*	input			:	long	ikno	;	入力キー番号
	'*					:	VariantType() : Value()	;	パラメータ
	'*					:	ACPELocalRec	:	ACPD	:	Ａ．Ｃ．ＰＡＣＫセレクトデータファイル
	'*	Output			:	ACPInformRec	:	ACPI	:	パラメータ
	'*					:	integer			:	IERR()	:	エラーステータス
	'*					:	integer			:	KeyInCheck
	'*	<ERROR STATUS>	
	'*					:	0=Normal End
	'*					:	1=File Open error
	'*					:	3=Type Mismatch	(ファイル内部の型と引数の型)
	'*					:	Other=Visual Basic Error No
	'*	Function		:	Ａ．Ｃ．ＰＡＣＫのキー入力項目データをセレクトファイルを参照してキーチェックする｡
	'************************************************************************************************
	Public Function KeyInCheck(ByRef ikno As Short, ByRef value() As Double, ByRef ACPI As typAcp.ACPInformRec, ByRef ACPD As typAcps.ACPSelectDataRec, ByRef IERR() As Short) As Short
		
		' **************************************************************
		' *  Ａ．Ｃ．ＰＡＣＫのキー入力項目データをセレクトファイルを
		' *             参照してキーチェックする｡
		' **************************************************************
		
		On Error GoTo ErrorHandler
		
		' Elements 1 and 2 hold the lower and upper limit passed to ACPErrMsg. A case that sets
		' only one element leaves the other as the previous item in the loop set it.
		Dim DwLim(2) As Double
		Dim force As Double
		Dim i, j As Short ' ループインデックス
		Dim l As Short
		Dim m As Short
		Dim t As Short
		Dim tekiyo As Short
		Dim kisyu As Short
		Dim iSyu As Short
		Dim pError As Short
		Dim fCheck As Short
		Dim sngVal As Single
		Dim nagaMin, nagaMax, haikanMax As Single
		Dim simoWmin, simoWmax As Double

		Dim iStart As Short '開始インデックス
		Dim iEnd As Short   '終了インデックス
		Dim fError As Short
		Dim fIsEmptyVal As Short
		
		Dim tr As Double
		Dim iRet As Short = 0

		AppMain.GBLDebugTrace.ZZEnt("KeyInCheck")
		' When IERR(2) is already 1, the other statuses from 1 to 21 are cleared and 1 is put back
		' in IERR(2). The function then returns 0 at once, without opening the file.
		If IERR(2) = 1 Then
			For i = 1 To 21
				IERR(i) = 0
			Next i
			IERR(2) = 1
			Exit Function
		End If
		
		iSyu = ACPI.Syurui
		' A full check first picks the record range for the Syurui in the file, for example
		' records 9 to 17 for Syurui 2.
		If ikno = 0 Then
			Select Case iSyu
				
				Case 1 ' 床置
					iStart = 1
					iEnd = 8
				Case 2 ' 天吊
					iStart = 9
					iEnd = 17
				Case 3 ' 屋外
					iStart = 18
					iEnd = 21
				Case 4 ' 空冷
					iStart = 22
					iEnd = 28
			End Select

			'*	データセレクト
			l = FILOPEN.FileOpenMan(GBL_SYSD & "ACPSELDT.ACE", "RAND_R", Len(ACPD))
			' An open failure returns -1 through NormalExit without touching IERR().
			If l < 0 Then
				iRet = -1
				GoTo NormalExit
			End If
			
			m = LOF(l) / Len(ACPD)
			' The scan stops at the first record whose Kataban and Katashiki match. If none match,
			' ACPD keeps the last record read, iEnd.
			For j = iStart To iEnd
				FileGet(l, ACPD, j)
				If (ACPI.Machine.Kataban = ACPD.Kataban And (ACPI.Syurui = ACPD.Katashiki)) Then
					Exit For
				End If
			Next j

			FileClose(l)
			' Resetting l keeps the close at NormalExit from running a second time on this handle.
			l = 0

			' After the record search, the full check validates items 1 to 21 with every status
			' cleared first.
			iStart = 1
			iEnd = 21
			For i = 1 To 21
				IERR(i) = 0
			Next i
			fCheck = 0
		Else
			iStart = ikno
			iEnd = ikno
			'*	データ削除時の条件チェック
			fIsEmptyVal = 0
			' A single-item check first runs code 299 on items that have a stored numeric field,
			' passing the entered value and the current field. Items 7, 8, 13, 15 and 19 skip this
			' step because their cases are empty.
			fCheck = 1
			' 数値入力時と同じ条件でメッセージを表示するように変更	05/11/09
			Select Case ikno
				Case 4
					force = ACPI.Machine.WcW
					fIsEmptyVal = 1
				Case 5
					force = ACPI.Machine.WcL
					fIsEmptyVal = 1
				Case 6
					force = ACPI.Machine.CompreskW
					fIsEmptyVal = 1
				Case 7
				Case 8
				Case 9
					force = ACPI.Plan.VekW
					fIsEmptyVal = 1
				Case 10
					force = ACPI.Plan.VeQ
					fIsEmptyVal = 1
				Case 11
					force = ACPI.Plan.VeP
					fIsEmptyVal = 1
				Case 12
					force = ACPI.Machine.VeOkW
					fIsEmptyVal = 1
				Case 13
				Case 14
					force = ACPI.Machine.Heat
					fIsEmptyVal = 1
				Case 15
				Case 16
					force = ACPI.Machine.HeW
					fIsEmptyVal = 1
				Case 17
					force = ACPI.Machine.HeSteam
					fIsEmptyVal = 1
				Case 18
					force = ACPI.Machine.hekW
					fIsEmptyVal = 1
				Case 19
				Case 20
					force = ACPI.Machine.Steam
					fIsEmptyVal = 1
				Case 21
					force = ACPI.Machine.StkW
					fIsEmptyVal = 1

			End Select

			'*	データ入力必須の場合には、エラーをだしてエラー設定して終了
			If fIsEmptyVal = 1 Then

				t = 299
				ACPErrMsg(t, value(ikno), force, DwLim, fCheck, IERR(ikno))
				If IERR(ikno) Then
					fCheck = 0
				End If
				' This result is kept so that a 299 error is not lost when the range checks below
				' pass and leave IERR(ikno) at 0.
				fError = IERR(ikno)

			End If
		End If

		' Visual Basic Case blocks do not fall through. Each empty Case, such as 2 to 5, therefore
		' does nothing for its item.
		For i = iStart To iEnd
			Select Case i
				Case 1  '機種
					' For Syurui 4 the entered code is folded into six groups, so 5 becomes 3 and
					' 9 becomes 5. Codes outside 1 to 10 pass through unchanged.
					kisyu = Int(value(i))
					If iSyu = 4 Then
						Select Case kisyu
							Case 1, 2
								kisyu = 1
							Case 3
								kisyu = 2
							Case 4, 5, 6, 7
								kisyu = 3
							Case 8
								kisyu = 4
							Case 9
								kisyu = 5
							Case 10
								kisyu = 6
						End Select
					End If

					' Tekiyou is read zero-based, so kisyu 1 reads element 0. A zero entry marks
					' item 1 and also items 9 and 10 as errors.
					tekiyo = ACPD.Tekiyou(kisyu - 1)
					IERR(i) = 0 'データ入力任意
					If tekiyo = 0 Then
						IERR(i) = 1
						' 計算不能チェックリスト  2003.1.20
						IERR(9) = 1
						IERR(10) = 1
					End If


				Case 2
				Case 3
				Case 4
				Case 5
				Case 6
					' Item 6 is range-checked only on a single-item check and only when Syurui is
					' not 1. GetNagasa derives from value(6) the allowed range for Kouteisa (code
					' 292) and the maximum for haikan (code 293).
					If iSyu <> 1 Then
						If ikno <> 0 Then
							sngVal = value(i)
							SelectAcpSub.GetNagasa(sngVal, nagaMin, nagaMax, haikanMax)
							t = 292
							force = ACPI.Plan.Kouteisa
							DwLim(1) = AROUND(nagaMin, 100)
							DwLim(2) = AROUND(nagaMax, 100)
							Call ACPErrMsg(t, force, force, DwLim, fCheck, IERR(i))
							' The haikan check runs only if the Kouteisa check left no error.
							If IERR(i) = 0 Then
								t = 293
								force = ACPI.Plan.haikan
								DwLim(1) = 0
								DwLim(2) = AROUND(haikanMax, 100)
								Call ACPErrMsg(t, force, force, DwLim, fCheck, IERR(i))
							End If
						End If
					End If
				Case 7
				Case 8
				Case 9

					' Both Syurui branches choose the same limits. Kata 1 uses the VeDir range and
					' other Kata values use the VeDct range. When VeDirkWmax is 0, the range
					' becomes 0 to VeDirkWmin and pError drops to 0.
					pError = 1
					If iSyu = 4 Then
						If ACPI.Plan.Kata = 1 Then
							If ACPD.VeDirkWmax <> 0 Then
								simoWmin = ACPD.VeDirkWmin
								simoWmax = ACPD.VeDirkWmax
							Else
								simoWmin = 0
								simoWmax = ACPD.VeDirkWmin
								pError = 0
							End If
						Else
							simoWmin = ACPD.VeDctkWmin
							simoWmax = ACPD.VeDctkWmax
						End If
					Else
						If ACPI.Plan.Kata = 1 Then
							If ACPD.VeDirkWmax <> 0 Then
								simoWmin = ACPD.VeDirkWmin
								simoWmax = ACPD.VeDirkWmax
							Else
								simoWmin = 0
								simoWmax = ACPD.VeDirkWmin
								pError = 0
							End If
						Else
							simoWmin = ACPD.VeDctkWmin
							simoWmax = ACPD.VeDctkWmax
						End If
					End If

					' With pError = 1 the value is checked under code 259. Otherwise a full check
					' stores the upper limit as the default instead of checking it: for example,
					' VeDirkWmin 3.7 sets VekW and value(9) to 3.7. A single check uses code 279.
					If pError = 1 Then
						t = i + 250
						DwLim(1) = DROUND(simoWmin, 100)
						DwLim(2) = DROUND(simoWmax, 100)
						force = value(i) ' Replace---Errs.d_err.dat, value
						Call ACPErrMsg(t, value(i), force, DwLim, fCheck, IERR(i))
					Else
						If ikno = 0 Then
							ACPI.Plan.VekW = simoWmax
							value(i) = simoWmax
						Else
							t = i + 270
							DwLim(1) = DROUND(simoWmin, 100)
							DwLim(2) = DROUND(simoWmax, 100)
							' Replace---Errs.d_err.dat, value
							force = value(i)
							Call ACPErrMsg(t, value(i), force, DwLim, fCheck, IERR(i))
						End If
					End If

				Case 10

					' GetLimits fills both limits for item 10, checked under code 260.
					Call GetLimits(iSyu, ACPI, ACPD, 10, DwLim)
					t = i + 250
					force = value(i) ' Replace---Errs.d_err.dat, value
					ACPErrMsg(t, value(i), force, DwLim, fCheck, IERR(i))
					' The second check under code 291 replaces only the lower limit with OA(0)
					' rounded. It keeps the upper limit from GetLimits.
					If IERR(i) = 0 Then
						t = 291
						DwLim(1) = AROUND(ACPI.Plan.OA(0), 100)
						force = value(i)
						' Replace---Errs.d_err.dat, value
						Call ACPErrMsg(t, value(i), force, DwLim, fCheck, IERR(i))
					End If

				Case 11

					' For Syurui 4, Kata 9 checks 0 to VeDctPmin and Kata 10 checks 0 to
					' VeDctPmax. Kata 2 checks VeDctPmin to VeDctPmax for every Syurui. Other Kata
					' values are not checked.
					If (iSyu = 4) Then
						If (ACPI.Plan.Kata = 9 Or ACPI.Plan.Kata = 10) Then
							t = i + 250
							DwLim(1) = 0
							If (ACPI.Plan.Kata = 9) Then
								DwLim(2) = ACPD.VeDctPmin
							Else
								DwLim(2) = ACPD.VeDctPmax
							End If
							' Replace---Errs.d_err.dat, value
							force = value(i)
							Call ACPErrMsg(t, value(i), force, DwLim, fCheck, IERR(i))
						ElseIf (ACPI.Plan.Kata = 2) Then
							t = i + 250
							DwLim(1) = ACPD.VeDctPmin
							DwLim(2) = ACPD.VeDctPmax
							' Replace---Errs.d_err.dat, value
							force = value(i)
							Call ACPErrMsg(t, value(i), force, DwLim, fCheck, IERR(i))
						End If
					Else
						If (ACPI.Plan.Kata = 2) Then
							t = i + 250
							DwLim(1) = ACPD.VeDctPmin
							DwLim(2) = ACPD.VeDctPmax
							' Replace---Errs.d_err.dat, value
							force = value(i)
							Call ACPErrMsg(t, value(i), force, DwLim, fCheck, IERR(i))
						End If
					End If

				Case 12
					' Item 12 is limited to the range 0 to VeOkW, except for Syurui 1.
					If iSyu <> 1 Then
						t = i + 250
						simoWmin = ACPD.VeOkW
						DwLim(1) = 0
						DwLim(2) = DROUND(simoWmin, 100)
						force = value(i) ' Replace---Errs.d_err.dat, value
						Call ACPErrMsg(t, value(i), force, DwLim, fCheck, IERR(i))
					End If
				Case 13 ' 補助熱源
					IERR(13) = 0 'データ入力任意

					' Choice 2 is flagged as required input when the select record has no EhH or
					' EhkW.
					If value(13) = 2 Then
						If ((ACPD.EhH = 0) Or (ACPD.EhkW = 0)) Then
							IERR(13) = 1 'データ入力必須
						End If
					End If
				Case 14
					' For Hojo 2 or 3 with Syurui 1 or 2, only the lower limit is set, from EhH or
					' ShH respectively.
					If (ACPI.Plan.Hojo = 2 Or ACPI.Plan.Hojo = 3) Then
						If (iSyu = 1 Or iSyu = 2) Then
							t = i + 250
							If ACPI.Plan.Hojo = 2 Then
								tr = ACPD.EhH
							Else
								tr = ACPD.ShH
							End If
							DwLim(1) = DROUND(tr, 100)
							force = value(i) ' Replace---Errs.d_err.dat, value
							Call ACPErrMsg(t, value(i), force, DwLim, fCheck, IERR(i))
						End If
					End If
				Case 15
				Case 16
				Case 17
				Case 18
					' Item 18 is checked only for Hojo 2, with EhkW as the lower limit.
					If (ACPI.Plan.Hojo = 2) Then
						t = i + 250
						simoWmax = ACPD.EhkW
						DwLim(1) = DROUND(simoWmax, 100)
						force = value(i) ' Replace---Errs.d_err.dat, value
						Call ACPErrMsg(t, value(i), force, DwLim, fCheck, IERR(i))
					End If

				Case 19 ' 湿度
					IERR(19) = 0 'データ入力任意

					' Choice 3 is flagged when the record lacks Hum3 or HukW3.
					If value(19) = 3 Then
						If (ACPD.Hum3 = 0 Or ACPD.HukW3 = 0) Then
							IERR(19) = 1 'データ入力必須
						End If
					End If

			End Select
		Next i

		' Restores the code 299 result when the item's own checks passed.
		If ikno Then
			If IERR(ikno) = 0 Then
				IERR(ikno) = fError
			End If
		End If
' The return value is 0 when the function ends normally and -1 when the file did not open.
NormalExit:
		'***ファイルクローズ	2005.11.24 追加
		If l > 0 Then
			FileClose(l)
		End If

		KeyInCheck = iRet
		AppMain.GBLDebugTrace.ZZExit("KeyInCheck " & iRet)
		Exit Function

ErrorHandler: 
		' The error is raised again with a file error message, so the caller gets an exception and
		' never sees -2.
		iRet = -2
		If l > 0 Then
			FileClose(l)
		End If
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル ACPSELDT.ACE")
		Err.Raise(Err.Number, Err.Source, Err.Description)
	End Function
	
	''' <summary>
	''' Item numbers match those in KeyInCheck, and ikno = 0 covers all 22 items.
	''' </summary>
	Public Sub SetGD(ByRef itype As Short, ByRef ikno As Short, ByRef ACPDATA As typAcp.ACPInformRec, ByRef value() As Double)
		
		' **********************************************************
		' *   資料収集データを設定とゲット
		' *   itype :  0 設定  1 ゲット
		' *   ikno  :  
		' *   ACPDATA :
		' *   value()
		' **********************************************************
		
		Dim l, istart, iend, kata As Short
		
		AppMain.GBLDebugTrace.ZZEnt("SetGD")
		
		If ikno = 0 Then
			istart = 1
			iend = 22
		Else
			istart = ikno
			iend = ikno
		End If
		
		If itype = 1 Then
			For l = istart To iend
				
				Select Case l
					
					Case 1
						value(1) = ACPDATA.Plan.Kata
					Case 2
						' Item 2 passes only through the local kata. Getting it always yields 0,
						' and setting it changes no field.
						value(2) = kata
					Case 3
						value(3) = ACPDATA.Machine.Wct
					Case 4
						value(4) = ACPDATA.Machine.WcW
					Case 5
						value(5) = ACPDATA.Machine.WcL
					Case 6
						value(6) = ACPDATA.Machine.CompreskW
					Case 7
						value(7) = ACPDATA.Machine.CompresCTL
					Case 8
						value(8) = ACPDATA.Machine.CompresPos
					Case 9
						value(9) = ACPDATA.Plan.VekW
					Case 10
						value(10) = ACPDATA.Plan.VeQ
					Case 11
						value(11) = ACPDATA.Plan.VeP
					Case 12
						value(12) = ACPDATA.Machine.VeOkW
					Case 13
						value(13) = ACPDATA.Plan.Hojo
					Case 14
						value(14) = ACPDATA.Machine.Heat
					Case 15
						value(15) = ACPDATA.Machine.HeWdt
					Case 16
						value(16) = ACPDATA.Machine.HeW
					Case 17
						value(17) = ACPDATA.Machine.HeSteam
					Case 18
						value(18) = ACPDATA.Machine.hekW
					Case 19
						value(19) = ACPDATA.Plan.StSyurui
					Case 20
						value(20) = ACPDATA.Machine.Steam
					Case 21
						value(21) = ACPDATA.Machine.StkW
					Case 22
						value(22) = ACPDATA.Plan.hour
				End Select
				' Each value that is read out is rounded through DROUND with 1000.
				value(l) = DROUND(value(l), 1000)
			Next l
		Else
			For l = istart To iend
				Select Case l
					Case 1
						' CShort and CInt round to the nearest even number, so 2.5 becomes 2, and
						' they raise an overflow when a value is out of range.
						ACPDATA.Plan.Kata = CShort(value(1))
					Case 2
						kata = CShort(value(2))
					Case 3
						ACPDATA.Machine.Wct = CSng(value(3))
					Case 4
						ACPDATA.Machine.WcW = CSng(value(4))
					Case 5
						ACPDATA.Machine.WcL = CSng(value(5))
					Case 6
						ACPDATA.Machine.CompreskW = CSng(value(6))
					Case 7
						ACPDATA.Machine.CompresCTL = CShort(value(7))
					Case 8
						ACPDATA.Machine.CompresPos = CShort(value(8))
					Case 9
						ACPDATA.Plan.VekW = CSng(value(9))
					Case 10
						ACPDATA.Plan.VeQ = CInt(value(10))
					Case 11
						ACPDATA.Plan.VeP = CSng(value(11))
					Case 12
						ACPDATA.Machine.VeOkW = CSng(value(12))
					Case 13
						ACPDATA.Plan.Hojo = CShort(value(13))
					Case 14
						ACPDATA.Machine.Heat = CInt(value(14))
					Case 15
						ACPDATA.Machine.HeWdt = CSng(value(15))
					Case 16
						ACPDATA.Machine.HeW = CShort(value(16))
					Case 17
						ACPDATA.Machine.HeSteam = CSng(value(17))
					Case 18
						ACPDATA.Machine.hekW = CSng(value(18))
					Case 19
						ACPDATA.Plan.StSyurui = CShort(value(19))
					Case 20
						ACPDATA.Machine.Steam = CSng(value(20))
					Case 21
						ACPDATA.Machine.StkW = CSng(value(21))
					Case 22
						ACPDATA.Plan.hour = CShort(value(22))
						
				End Select
			Next l
		End If
		
		AppMain.GBLDebugTrace.ZZExit("SetGD")
	End Sub
	
	' ***************************************************
	' *   室セレクトに入っている室で初期化
	' ***************************************************
	Public Sub IinitACPDATA(ByRef ACPDATA() As typAcp.ACPInformRec, ByRef ROOMZONE As typAcz.RoomZoneRec, ByRef RoomRecNo As Short, ByRef RoomHoui() As Short, ByRef OA() As Integer, ByRef WBDB() As Single, ByRef wrx As Single)
		
		Dim l, t As Short
		Dim QH As typAcz.HUKAInfRec
		Dim qm As Integer
		
		AppMain.GBLDebugTrace.ZZEnt("IinitACPDATA")
		' When Syukei Mod 100 is 2 or less, t is 1 and becomes the default for Hojo and StSyurui.
		' Otherwise both default to 0.
		If (GBL_KEITOU.Syukei Mod 100) <= 2 Then '<<Excel 部材表>>追加仕様(排煙ファン用を追加)
			t = 1
		Else '排煙ファン用を追加
			t = 0
		End If
		' ACPDATA is filled from index 1 to 5, while Zone is read from index 0 to 4.
		For l = 1 To 5
			ACPDATA(l).DiscrimNo = GBL_KEITOU.DiscrimNo
			ACPDATA(l).RoomRecNo = RoomRecNo
			ACPDATA(l).houi = RoomHoui(l)
			ACPDATA(l).Syurui = GBL_KEITOU.Syukei Mod 100
			QH = ROOMZONE.Zone(l - 1).qro
			' giGetQcTH returns the hour value and also fills qm through its reference argument.
			ACPDATA(l).Plan.hour = giGetQcTH(QH, qm)
			ACPDATA(l).Plan.n = 1
			ACPDATA(l).Plan.qm = qm
			ACPDATA(l).Plan.cK4 = 1.05!
			ACPDATA(l).Plan.cK5 = 1.05!
			ACPDATA(l).Plan.Qh = QH.qhSH + QH.qhLH
			ACPDATA(l).Plan.hK4 = 1.05!
			ACPDATA(l).Plan.hK5 = 1.05!
			' OA and WBDB are one-based on input. Plan.OA is zero-based, and WBDB elements 1 to 4
			' go in order to AcCDB, AcCWB, AcHDB and AcHWB.
			ACPDATA(l).Plan.OA(0) = OA(1)
			ACPDATA(l).Plan.OA(1) = OA(2)
			ACPDATA(l).Plan.xi = wrx
			ACPDATA(l).Plan.xo = Gbl_OND.Gbl_Mech_PlanCondMan.woX ' 02/01/17
			ACPDATA(l).Plan.AcCDB = WBDB(1)
			ACPDATA(l).Plan.AcCWB = WBDB(2)
			ACPDATA(l).Plan.AcHDB = WBDB(3)
			ACPDATA(l).Plan.AcHWB = WBDB(4)
			' Both branches give the same result. Syukei 204 gives Syurui 4 and Kata 1, and any
			' other Syurui gives Kata 2.
			If (Int(GBL_KEITOU.Syukei / 100) Mod 100 = 2) Then
				If (GBL_KEITOU.Syukei Mod 100) = 4 Then
					ACPDATA(l).Plan.Kata = 1
				Else
					ACPDATA(l).Plan.Kata = 2
				End If
			Else
				If (GBL_KEITOU.Syukei Mod 100) = 4 Then
					ACPDATA(l).Plan.Kata = 1
				Else
					ACPDATA(l).Plan.Kata = 2
				End If
			End If
			ACPDATA(l).Plan.Hz = GBL_Bukken.Hz
			ACPDATA(l).Plan.Kouteisa = 0
			ACPDATA(l).Plan.haikan = 5
			ACPDATA(l).Plan.VekW = 0
			ACPDATA(l).Plan.VeQ = 0
			ACPDATA(l).Plan.VeP = 0
			ACPDATA(l).Plan.Hojo = t
			ACPDATA(l).Plan.StSyurui = t
			ACPDATA(l).Plan.EG = GBL_KEITOU.EG
			ACPDATA(l).Machine.Kataban = "********"
			ACPDATA(l).Machine.Wct = 30
			' A Syurui outside 1 to 4 leaves CompresPos unchanged.
			Select Case ACPDATA(l).Syurui
				Case 1
					ACPDATA(l).Machine.CompresPos = 0
				Case 2, 3
					ACPDATA(l).Machine.CompresPos = 1
				Case 4
					ACPDATA(l).Machine.CompresPos = 2
			End Select
			ACPDATA(l).Machine.HeWdt = 55
			ACPDATA(l).Plan.kashituFlag = 0
			ACPDATA(l).Plan.OAforGS = 0
			ACPDATA(l).Plan.OaforGs2 = 0
			ACPDATA(l).Plan.GaikiHenko = 0
			ACPDATA(l).Plan.woX = 0
			ACPDATA(l).MakerRecNo = 0
		Next l
		
		AppMain.GBLDebugTrace.ZZExit("IinitACPDATA")
	End Sub
End Module
