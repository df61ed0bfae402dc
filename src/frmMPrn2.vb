' Prints the per-room air-volume table for unit-type air conditioners, one system at a time, five
' rooms to a page. FormActivated runs everything in order: it checks the printer, calls
' Prn_Initialize to pick the form file and set up the report engine, then calls ExecPrint.
' ExecPrint reads the system list, counts pages for the progress bar, and for each system calls
' ReadACUChk, ACU9RoomSORT2 and PrnACU9. ReadACUChk gathers and computes the room rows into
' PVTSELROOM, ACU9RoomSORT2 orders them, and PrnACU9 writes the rows and the running totals in
' PVTTOTAL and PVTTOTALC. A Cancel click sets PVTCancelFlag, which PrnACU9 polls through ChkCancel
' after every row and every page.
Option Strict Off
Option Explicit On
Friend Class frmMPrn2
	Inherits System.Windows.Forms.Form
	'/////////////////////////////////////////////////////////////////////////////
	'機能      : ユニット形空調機 各室風量表を印刷します
	'
	'返り値    :
	'
	'機能説明  :
	'
	'備考      :
	'
	'///////////////////////////////////////////////////////////////////////////////

	Private PVTCancelFlag As Boolean
	''' <summary>
	''' 1 once FormActivated has started printing, so that later calls return at once; FormLoad
	''' resets it to 0.
	''' </summary>
	Private PVTFrmActvateFlag As Short

	''' <summary>
	''' Rows of the system being printed, held at indexes 1 to HCNT and refilled by ReadACUChk for
	''' each system; index 0 is not used.
	''' </summary>
	Private PVTSELROOM(1000) As M9ACUROOMDT
	''' <summary>
	''' Systems filled by ReadACUKei, held at indexes from 1; ISEQ and the PageCount loop index into
	''' it.
	''' </summary>
	Private PVTKEITO(150) As typAck.KeitouInformRec
	Private PVTROOMC As typAcr.RoomConditionRec
	Private PVTROOMZ As typAcz.RoomZoneRec
	''' <summary>
	''' First index: 0 is the grand total, 1 the subtotal, 2 the value of the current room. Second
	''' index: the column slot, printed as field TOTAL5 to TOTAL11.
	''' </summary>
	Private PVTTOTAL(2, 13) As Double
	''' <summary>
	''' First index: 1 supply (E), 2 return (F), 3 outdoor-air load (G), 4 E+F sum (H). Second
	''' index: 0 grand total, 1 subtotal, 2 current room. Third index: the four hour groups 1 to 4.
	''' </summary>
	Private PVTTOTALC(4, 2, 4) As Double
	''' <summary>
	''' Pages finished across all systems; the progress bar shows it against TPAG.
	''' </summary>
	Private PVTcount As Short
	Private PVTPrintStatus As Short
	''' <summary>
	''' Set by giSetObjFileName and passed to gDispPreviewOrPDF when the form closes.
	''' </summary>
	Private PVTTempFile As String
	''' <summary>
	''' Handed to gDispPreviewOrPDF and read back through goGetFormPreview; FormLoad clears it to
	''' Nothing.
	''' </summary>
	Private PVT_FrmPreview As Object

	''' <summary>
	''' One printed room row, with the text fields, flows and loads that ReadACUChk computes; the
	''' array fields have four entries, 0 to 3, one per hour group.
	''' </summary>
	Private Structure M9ACUROOMDT
		<VBFixedString(2)> Public ROOMS As String
		<VBFixedString(6)> Public ROOMM As String
		<VBFixedString(20)> Public ROOM As String
		Public RoomV As Single
		Public ACUFUKA As typAcz.HUKAInfRec
		Public ACUOA As Integer
		Public ACUQr As Integer
		Public ACUVNum As Short
		Public ACUdth As Single
		Public KeisanKubun As Short

		<VBFixedArray(3)> Public Iqc() As Integer
		Public Iqh As Integer
		Public KorituS As Single
		Public KorituW As Single
		<VBFixedArray(3)> Public HsaS() As Single
		Public HsaW As Single
		Public Hrs As Single
		Public Hrw As Single
		<VBFixedArray(3)> Public DhS() As Single
		Public DhW As Single
		<VBFixedArray(3)> Public Qhs() As Integer
		Public QhW As Integer

		<VBFixedArray(3)> Public Tqc() As Integer
		Public Tqh As Integer

		''' <summary>
		''' Must run before the array fields are used: ReDim (3) gives each of them the four
		''' elements 0 to 3 that ReadACUChk writes.
		''' </summary>
		Public Sub Initialize()
			ReDim Iqc(3)
			ReDim HsaS(3)
			ReDim DhS(3)
			ReDim Qhs(3)
			ReDim Tqc(3)
		End Sub

		''' <summary>
		''' Uses the same widths as the VBFixedString attributes on the three text fields: 2, 6 and
		''' 20.
		''' </summary>
		Public Sub setDataForFilePut()

			Call setDataWithSpace(ROOMS, 2)
			Call setDataWithSpace(ROOMM, 6)
			Call setDataWithSpace(ROOM, 20)

		End Sub
	End Structure

	''' <summary>
	''' Returns the preview object stored by gDispPreviewOrPDF, or Nothing if no preview has been
	''' shown since FormLoad.
	''' </summary>
	Public Function goGetFormPreview() As Object

		goGetFormPreview = PVT_FrmPreview

	End Function

	'**********************************************************************************
	'機能          : 部屋のソート（系統記号順にソート）
	'
	'返り値        :
	'
	'機能説明      : PVTSELROOM()を系統記号順(賢者のシェルソート)にソートする
	'
	'備考          :
	'**********************************************************************************
	Private Sub ACU9RoomSORT2(ByRef Num As Short)

		' Sort keys are built once per row: the sort key of the floor text joined with the room
		' symbol, compared as strings. The code is a comb sort: the gap shrinks by 1.3 each pass,
		' and a gap of 9 or 10 becomes 11. For Num = 20 the gaps are 15, 11, 8, 6, 4, 3, 2, 1,
		' then passes at gap 1 repeat until no swap happens. With Num of 0 or 1 the inner loop
		' never runs and the sort ends after one pass.
		Dim ROOM(1000) As String
		Dim i, j, Gap, k, LastSw As Short

		Call GBLDebugTrace.ZZEnt("ACU9RoomSORT2")

		For i = 1 To Num
			ROOM(i) = SelRoomSub.GetRoomSORTKey(PVTSELROOM(i).ROOMS) & PVTSELROOM(i).ROOMM
		Next i

		'賢者のシェルソート

		Gap = Num
		' The loop must not stop until the gap has reached 1 and a full pass has made no swap;
		' only then is the order complete.
		Do
			If Gap <= 1 Then
				Gap = 1
			Else
				' Int truncates. For example, 11 / 1.3 = 8.46 gives 8.
				Gap = Int(Gap / 1.3)
				If (Gap = 9) Or (Gap = 10) Then
					Gap = 11
				End If
			End If
			LastSw = 0
			' Each record is swapped together with its key, so ROOM(i) always stays the key of
			' PVTSELROOM(i).
			For i = 1 To Num - Gap
				j = i + Gap
				If ROOM(i) > ROOM(j) Then
					ACU9SwapRoom(PVTSELROOM(i), PVTSELROOM(j))
					Call Swap.CSwap(ROOM(i), ROOM(j))
					LastSw = 1
				End If
			Next i
		Loop While (LastSw = 1) Or (Gap > 1)

		Call GBLDebugTrace.ZZExit("ACU9RoomSORT2")

	End Sub

	'**********************************************************************************
	'機能          : 部屋の交換
	'
	'返り値        :
	'
	'機能説明      : StrAとStrBの内容を交換する。
	'
	'備考          :
	'**********************************************************************************
	Private Sub ACU9SwapRoom(ByRef strA As M9ACUROOMDT, ByRef StrB As M9ACUROOMDT)

		' Structure assignment copies every field; the array fields hold references, so each
		' record's arrays move with it.
		Dim TmpStr As M9ACUROOMDT
		Dim TmpStrB As M9ACUROOMDT

		Call GBLDebugTrace.ZZEnt("ACU9SwapRoom")

		TmpStr = strA
		TmpStrB = StrB

		strA = TmpStrB
		StrB = TmpStr

		Call GBLDebugTrace.ZZExit("ACU9SwapRoom")

	End Sub

	'**********************************************************************************
	'機能          : 印刷処理メイン
	'
	'返り値        :
	'
	'機能説明      :
	'
	'備考          :
	'**********************************************************************************
	Private Sub PrnACU9(ByRef ISEQ As Short, ByRef HCNT As Short, ByRef MaxG As Short, ByRef TPAG As Short, ByRef PCNT1 As Short, ByRef ACUDATA As typAcu.ACUInformRec, ByRef IRC As Short)

		Dim RCNT As Short
		Dim GP As Short
		Dim PAGE As Short
		Dim KCNT As Integer
		Dim TotalKcnt As Short
		Dim PAGEG As Short
		Dim BUF As String
		Dim WBUF As Double
		Dim ITM As String
		Dim WI As Short
		Dim PCT As Short
		Dim PITM As String
		Dim hour As Short
		Dim cnt As Integer
		Dim iKeisanKubun As Short
		Dim iSyukei As Integer

		Dim IHOUR As Short = 1

		Call GBLDebugTrace.ZZEnt("PrnACU9")

		Dim IsNaibuMode As Boolean	 '室内機形能力指定モード(2003/9/11)

		'合計金額結果
		WI = 0

		' Clears the subtotal slots; ExecPrint has already cleared the whole of both total arrays
		' before each call.
		For PAGEG = 1 To 10
			PVTTOTAL(1, PAGEG) = 0
		Next PAGEG

		'集計レコード読込み
		Call ReadACUDT(ISEQ, ACUDATA, PVTKEITO)
		If IRC <> 0 Then Exit Sub


		'進捗状況の表示
		'ページ数を設定
		TotalKcnt = Int((HCNT - 1) / MaxG) + 1
		' Page count for this system, at five rows a page when MaxG is 5. HCNT = 12 gives Int(11 /
		' 5) + 1 = 3 pages: rows 1 to 5, rows 6 to 10, then rows 11 and 12.
		KCNT = 0

		' In this mode most load columns are left blank on the page, unless the system's
		' NaibufukaKoryo is 1. Exhaust (J) and return (K) are always printed.
		IsNaibuMode = gblIsPacGaichoKi(PVTKEITO(ISEQ)) Or (PVTKEITO(ISEQ).Syukei = 20103)

		' Each pass fills and sends one page. RCNT starts at 0 and keeps counting across pages, so
		' each page continues from the row after the last page's final row.
		For PAGEG = 1 To TotalKcnt

			lblKeitou(0).Text = PVTKEITO(ISEQ).Kigou
			lblKeitou(1).Text = PVTKEITO(ISEQ).Meisyou
			'ページ数印字
			PITM = ""
			PCT = GBLCoRep.ISEC_COPrintForm(PITM)
			PCT = GBLCoRep.ISEC_CoPrintDataField("KeitouKigou", PVTKEITO(ISEQ).Kigou)
			PCT = GBLCoRep.ISEC_CoPrintDataField("KeitouMei", PVTKEITO(ISEQ).Meisyou)
			' The page label has the form "(current/total)", each number formatted by Strf to a
			' width of 2.
			KCNT += 1
			PITM = "(" & Strf_.Strf(KCNT, 2, 0) & "/" & Strf_.Strf(TotalKcnt, 2, 0) & ")"
			PCT = GBLCoRep.ISEC_CoPrintDataField("Page", PITM)

			'印刷機種を印刷
			PCT = GBLCoRep.ISEC_CoPrintDataField("Kataban", ACUDATA.Machine.Kataban)

			' Field names are a column letter followed by the row slot PAGE, from 1 to MaxG. Blank
			' slots on the last page are left unfilled because of the exit below.
			For PAGE = 1 To MaxG

				RCNT = RCNT + 1
				If RCNT > HCNT Then Exit For

				'室コード
				ITM = "A" & CStr(PAGE)
				BUF = PVTSELROOM(RCNT).ROOMS
				PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, BUF)
				'質量        
				ITM = "B" & CStr(PAGE)
				BUF = PVTSELROOM(RCNT).ROOMM
				PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, BUF)

				'室名称      
				ITM = "C" & CStr(PAGE)
				BUF = PVTSELROOM(RCNT).ROOM
				PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, BUF)
				'容積
				ITM = "D" & CStr(PAGE)
				WBUF = PVTSELROOM(RCNT).RoomV
				PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 8, 1))

				' These two values select what gdGetValueByCalc passes into the totals. Each
				' column prints the raw value but adds the converted value.
				iKeisanKubun = PVTSELROOM(RCNT).KeisanKubun
				iSyukei = PVTKEITO(ISEQ).Syukei

				'送風                                               
				For GP = 1 To 4
					ITM = "E" & CStr(PAGE) & "-" & CStr(GP)

					Select Case GP
						Case 1
							WBUF = PVTSELROOM(RCNT).ACUFUKA.qcSH9
						Case 2
							WBUF = PVTSELROOM(RCNT).ACUFUKA.qcSH12
						Case 3
							WBUF = PVTSELROOM(RCNT).ACUFUKA.qcSH14
						Case 4
							WBUF = PVTSELROOM(RCNT).ACUFUKA.qcSH16
					End Select

					' Printed only outside the special mode, or when NaibufukaKoryo is 1, and so
					' on for E to I.
					If IsNaibuMode = False Or PVTKEITO(ISEQ).NaibufukaKoryo = 1 Then
						PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 6))
					End If

					'計算区分取得
					WBUF = gdGetValueByCalc(WBUF, 2, iKeisanKubun, iSyukei)

					' The same value is added to the grand total (0) and the subtotal (1). Index 2
					' keeps only this room's value, and the H column and the hour lookup read it.
					PVTTOTALC(1, 0, GP) = PVTTOTALC(1, 0, GP) + WBUF
					PVTTOTALC(1, 1, GP) = PVTTOTALC(1, 1, GP) + WBUF

					PVTTOTALC(1, 2, GP) = WBUF

				Next GP

				'還気
				For GP = 1 To 4
					ITM = "F" & CStr(PAGE) & "-" & CStr(GP)

					Select Case GP
						Case 1
							WBUF = PVTSELROOM(RCNT).ACUFUKA.qcSH9 + PVTSELROOM(RCNT).ACUFUKA.qcLH9
						Case 2
							WBUF = PVTSELROOM(RCNT).ACUFUKA.qcSH12 + PVTSELROOM(RCNT).ACUFUKA.qcLH12
						Case 3
							WBUF = PVTSELROOM(RCNT).ACUFUKA.qcSH14 + PVTSELROOM(RCNT).ACUFUKA.qcLH14
						Case 4
							WBUF = PVTSELROOM(RCNT).ACUFUKA.qcSH16 + PVTSELROOM(RCNT).ACUFUKA.qcLH16
					End Select

					If IsNaibuMode = False Or PVTKEITO(ISEQ).NaibufukaKoryo = 1 Then
						PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 6))
					End If

					'計算区分取得
					WBUF = gdGetValueByCalc(WBUF, 2, iKeisanKubun, iSyukei)

					PVTTOTALC(2, 0, GP) = PVTTOTALC(2, 0, GP) + WBUF
					PVTTOTALC(2, 1, GP) = PVTTOTALC(2, 1, GP) + WBUF

					PVTTOTALC(2, 2, GP) = WBUF

				Next GP

				' はねでの加算は省略
				If PVTKEITO(ISEQ).ParentNo = 0 Then
					'外気負荷用処理追加
					For GP = 1 To 4
						ITM = "G" & CStr(PAGE) & "-" & CStr(GP)
						' Outdoor-air load Qhs from ReadACUChk; Qhs is zero-based, so GP - 1 picks
						' the matching hour group.
						WBUF = PVTSELROOM(RCNT).Qhs(GP - 1)

						If IsNaibuMode = False Or PVTKEITO(ISEQ).NaibufukaKoryo = 1 Then
							PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 6))
						End If

						'計算区分取得
						WBUF = gdGetValueByCalc(WBUF, 2, iKeisanKubun, iSyukei)

						PVTTOTALC(3, 0, GP) = PVTTOTALC(3, 0, GP) + WBUF
						PVTTOTALC(3, 1, GP) = PVTTOTALC(3, 1, GP) + WBUF

						PVTTOTALC(3, 2, GP) = WBUF

					Next GP

					For GP = 1 To 4
						ITM = "H" & CStr(PAGE) & "-" & CStr(GP)
						' Combines this room's converted F and G values for the same hour group.
						' For example, 5000 + 800 gives 5800.
						WBUF = PVTTOTALC(2, 2, GP) + PVTTOTALC(3, 2, GP)

						If IsNaibuMode = False Or PVTKEITO(ISEQ).NaibufukaKoryo = 1 Then
							PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 6))
						End If

						'計算区分取得
						WBUF = gdGetValueByCalc(WBUF, 2, iKeisanKubun, iSyukei)

						PVTTOTALC(4, 0, GP) = PVTTOTALC(4, 0, GP) + WBUF
						PVTTOTALC(4, 1, GP) = PVTTOTALC(4, 1, GP) + WBUF

						PVTTOTALC(4, 2, GP) = WBUF
					Next GP
				End If
				'--------------------------------------------------------


				'外気量         
				If PVTKEITO(ISEQ).ParentNo = 0 Then
					' Picks an hour group from this room's index-2 values: from the H row when
					' there is no parent, otherwise from the F row, because G and H are not filled
					' then.
					IHOUR = MPrnRoomAirVol.gGetHourFromTotalC(PVTTOTALC, 4, 2)
				Else
					IHOUR = MPrnRoomAirVol.gGetHourFromTotalC(PVTTOTALC, 2, 2) 'はねでは取り込み外気なし
				End If
				ITM = "I" & CStr(PAGE)

				WBUF = PVTTOTALC(1, 2, IHOUR)

				If IsNaibuMode = False Or PVTKEITO(ISEQ).NaibufukaKoryo = 1 Then
					PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 6))
				End If

				'計算区分取得
				WBUF = gdGetValueByCalc(WBUF, 2, iKeisanKubun, iSyukei)
				' Grand total and subtotal of slot 5, printed later as TOTAL5.
				PVTTOTAL(0, 5) = PVTTOTAL(0, 5) + WBUF
				PVTTOTAL(1, 5) = PVTTOTAL(1, 5) + WBUF

				'排気量         
				ITM = "J" & CStr(PAGE)
				' Exhaust (J) is always printed, and it is added raw, without gdGetValueByCalc.
				WBUF = PVTSELROOM(RCNT).ACUOA
				PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 6))

				PVTTOTAL(0, 6) = PVTTOTAL(0, 6) + WBUF
				PVTTOTAL(1, 6) = PVTTOTAL(1, 6) + WBUF

				'還気量         
				ITM = "K" & CStr(PAGE)
				' In the special mode the return column repeats ACUOA instead of ACUQr.
				If IsNaibuMode = True Then
					WBUF = PVTSELROOM(RCNT).ACUOA
				Else
					WBUF = PVTSELROOM(RCNT).ACUQr
				End If
				PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 6))
				PVTTOTAL(0, 7) = PVTTOTAL(0, 7) + WBUF
				PVTTOTAL(1, 7) = PVTTOTAL(1, 7) + WBUF

				'外気率
				ITM = "L" & CStr(PAGE)
				' Percentage of ACUOA over ACUQr, or 0 when ACUQr is 0. For example, 300 / 1200 *
				' 100 = 25.0.
				If PVTSELROOM(RCNT).ACUQr = 0 Then
					WBUF = 0
				Else
					WBUF = PVTSELROOM(RCNT).ACUOA / PVTSELROOM(RCNT).ACUQr * 100
				End If
				PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 5, 1))
				'換気回数
				ITM = "M" & CStr(PAGE)
				' ACUQr divided by the room volume. For example, 1200 / 400 gives 3.0.
				WBUF = PVTSELROOM(RCNT).ACUQr / PVTSELROOM(RCNT).RoomV
				PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 4, 1))

				'冷房の比エンタルピー(2003/9/26)
				ITM = "N" & CStr(PAGE)
				' Columns N to R are printed only outside the special mode; NaibufukaKoryo does
				' not change this. Their totals use calculation mode 3, not 2.
				WBUF = PVTSELROOM(RCNT).ACUFUKA.qhSH
				If IsNaibuMode = False Then
					PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 6))
				End If

				'計算区分取得
				WBUF = gdGetValueByCalc(WBUF, 3, iKeisanKubun, iSyukei)
				PVTTOTAL(0, 8) = PVTTOTAL(0, 8) + WBUF
				PVTTOTAL(1, 8) = PVTTOTAL(1, 8) + WBUF

				'室内顕熱比
				ITM = "O" & CStr(PAGE)
				' Index 2 keeps this room's converted O value, so column Q can add it to P.
				WBUF = PVTSELROOM(RCNT).ACUFUKA.qhSH + PVTSELROOM(RCNT).ACUFUKA.qhLH
				If IsNaibuMode = False Then
					PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 6))
				End If

				'計算区分取得
				WBUF = gdGetValueByCalc(WBUF, 3, iKeisanKubun, iSyukei)
				PVTTOTAL(0, 9) = PVTTOTAL(0, 9) + WBUF
				PVTTOTAL(1, 9) = PVTTOTAL(1, 9) + WBUF

				' Only the per-room value is stored here; it is used for the Q sum.
				PVTTOTAL(2, 9) = WBUF


				' はねでの加算は省略
				If PVTKEITO(ISEQ).ParentNo = 0 Then

					'外気負荷
					ITM = "P" & CStr(PAGE)
					' P and Q exist only when the system has no parent, and so do TOTAL10 and
					' TOTAL11 below.
					WBUF = PVTSELROOM(RCNT).QhW
					If IsNaibuMode = False Then
						PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 6))
					End If
					WBUF = gdGetValueByCalc(WBUF, 3, iKeisanKubun, iSyukei)
					PVTTOTAL(0, 10) = PVTTOTAL(0, 10) + WBUF
					PVTTOTAL(1, 10) = PVTTOTAL(1, 10) + WBUF

					PVTTOTAL(2, 10) = WBUF

					'冷房負荷
					ITM = "Q" & CStr(PAGE)
					' Sum of this room's converted O and P values from index 2.
					WBUF = PVTTOTAL(2, 9) + PVTTOTAL(2, 10)

					If IsNaibuMode = False Then
						PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 6))
					End If

					'計算区分取得
					WBUF = gdGetValueByCalc(WBUF, 3, iKeisanKubun, iSyukei)
					PVTTOTAL(0, 11) = PVTTOTAL(0, 11) + WBUF
					PVTTOTAL(1, 11) = PVTTOTAL(1, 11) + WBUF

				End If


				''''''''''''''''''''''''''''''
				'吹出し温度差
				ITM = "R" & CStr(PAGE)
				WBUF = PVTSELROOM(RCNT).ACUdth
				If IsNaibuMode = False Then
					PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 5, 1))
				End If

				' Runs after each row so that gDisablePrnRowByCalc can act on that row slot
				' according to the room's calculation kind.
				Call gDisablePrnRowByCalc(PAGE, iKeisanKubun, iSyukei)

				' On cancel the half-filled page is still sent and then the job is ended. PCT = 9
				' reaches the caller through IRC at EXT.
				If ChkCancel() = True Then
					PCT = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
					PCT = GBLCoRep.ISEC_CoPrintOut(0)
					PCT = GBLCoRep.ISEC_ExceptionTerm(0)
					PCT = 9
					GoTo EXT
				End If
			Next PAGE

			'進捗ﾊﾞｰの表示
			PVTcount = PVTcount + 1
			' Progress in percent, capped at 100. For example, 3 of 8 pages gives Int(37.5) = 37.
			PCT = Int(PVTcount / TPAG * 100)
			If PCT > 100 Then PCT = 100
			ProgressBar1.Value = PCT

			Me.Refresh()


			' On the last page an underline is drawn for the ventilation design hour, marking
			' either the TOTAL4 or the TOTAL2 row.
			If PAGEG = TotalKcnt Then
				hour = ACUDATA.Ventirate.hour

				' はねの記載を変更
				If ((IsNaibuMode = False) And (ACUDATA.Capacity.KeisanKubun <> 3) And (PVTKEITO(ISEQ).Syukei <> 20101)) Then
					If PVTKEITO(ISEQ).ParentNo = 0 Then
						Call MPrnRoomAirVol.gDrawUnderLine(ACUDATA.Ventirate.hour, "TOTAL4")
					Else
						Call MPrnRoomAirVol.gDrawUnderLine(ACUDATA.Ventirate.hour, "TOTAL2")
					End If
				End If
			End If

			'合計数取得
			If PAGEG = TotalKcnt Then
				' The last page shows grand totals (index 0) and carries the "合計" label; earlier
				' pages use index 1 and the "小計" label.
				BUF = "合     計"
				WI = 0
			Else
				BUF = "小     計"
				WI = 1
			End If

			'グループ名表示
			ITM = "GOKEI"
			PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, BUF)

			'積算をプリント
			For PAGE = 1 To 4
				' TOTAL3 and TOTAL4 are left blank when the system has a parent, because their
				' rows were never added to.
				For GP = 1 To 4
					ITM = "TOTAL" & CStr(PAGE) & "-" & CStr(GP)
					WBUF = PVTTOTALC(PAGE, WI, GP)

					If IsNaibuMode = False Or PVTKEITO(ISEQ).NaibufukaKoryo = 1 Then
						If (PAGE < 3 Or PVTKEITO(ISEQ).ParentNo = 0) Then
							PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 7))
						End If
					End If
				Next GP
			Next PAGE
			' Slots 5 to 11 go to TOTAL5 to TOTAL11. In the special mode only 6 (exhaust) and 7
			' (return) are printed; with a parent, 10 and 11 are skipped.
			For GP = 5 To 11
				ITM = "TOTAL" & CStr(GP)
				WBUF = PVTTOTAL(WI, GP)

				If (IsNaibuMode = False) Or (IsNaibuMode = True And (GP = 6 Or GP = 7)) Then
					If Not (PVTKEITO(ISEQ).ParentNo > 0 And (GP = 10 Or GP = 11)) Then
						PCT = GBLCoRep.ISEC_CoPrintDataField(ITM, Strf_.Strf(WBUF, 7))
					End If
				End If
			Next GP

			If PAGEG = TotalKcnt Then
				If IsNaibuMode = False Then
					' SHF is total supply over total return at the design hour. cnt is an Integer,
					' so the old style divides by that total rounded to a whole number; the new
					' style divides by the exact Double. Both give 0 when the rounded total is 0.
					If PVTKEITO(ISEQ).Syukei <> 20101 Then
						'SHF
						cnt = PVTTOTALC(2, 0, hour)
						If cnt = 0 Then
							WBUF = 0
						Else
							If gblAce.GBL_OldStyle = True Then
								WBUF = PVTTOTALC(1, 0, hour) / cnt
							Else
								WBUF = PVTTOTALC(1, 0, hour) / PVTTOTALC(2, 0, hour)
							End If
						End If
						PCT = GBLCoRep.ISEC_CoPrintDataField("SHF", Strf_.Strf(WBUF, 6, 3))

						WBUF = ACUDATA.AirPicture.Cdt
						PCT = GBLCoRep.ISEC_CoPrintDataField("KATEI1", Strf_.Strf(WBUF, 4, 1))
						WBUF = ACUDATA.Ventirate.dtc
						PCT = GBLCoRep.ISEC_CoPrintDataField("KATEI2", Strf_.Strf(WBUF, 4, 1))
					End If

					'OA
					If gblAce.GBL_OldStyle = True Then
						' OAは合計のOA
						WBUF = PVTTOTAL(0, 6)
						PCT = GBLCoRep.ISEC_CoPrintDataField("OA", Strf_.Strf(WBUF, 6))
					End If

					' Overall ratio of exhaust to return in percent, from the grand totals, or 0
					' when the return total is 0.
					If PVTTOTAL(0, 7) = 0 Then
						WBUF = 0
					Else
						WBUF = PVTTOTAL(0, 6) / PVTTOTAL(0, 7) * 100
					End If

					'OAO
					If gblAce.GBL_OldStyle = True Then
						PCT = GBLCoRep.ISEC_CoPrintDataField("OA2", Strf_.Strf(WBUF, 3))
					Else
						PCT = GBLCoRep.ISEC_CoPrintDataField("OA3", Strf_.Strf(WBUF, 5, 1))

						' In the new style, OA is printed only when OArev is non-zero, as OAtot +
						' OArev; OA2 is that sum over Qs in percent, or a dash when Qs is not
						' positive.
						If ACUDATA.Ventirate.OArev <> 0 Then
							WBUF = ACUDATA.Ventirate.OAtot + ACUDATA.Ventirate.OArev

							PCT = GBLCoRep.ISEC_CoPrintDataField("OA", Strf_.Strf(WBUF, 6))
							If ACUDATA.Ventirate.Qs > 0 Then
								WBUF = WBUF / ACUDATA.Ventirate.Qs * 100
								PCT = GBLCoRep.ISEC_CoPrintDataField("OA2", Strf_.Strf(WBUF, 5, 1))
							Else
								PCT = GBLCoRep.ISEC_CoPrintDataField("OA2", " －")
							End If
						Else
							PCT = GBLCoRep.ISEC_CoPrintDataField("OA", "  －  ")
							PCT = GBLCoRep.ISEC_CoPrintDataField("OA2", " －")
						End If
					End If

					'SHF2
					cnt = PVTTOTAL(0, 9)
					' SHF2 divides the total of N by the total of O, giving the share of qhSH in
					' qhSH + qhLH; a rounded total of 0 gives 0.
					If cnt = 0 Then
						WBUF = 0
					Else
						WBUF = PVTTOTAL(0, 8) / cnt
					End If

					PCT = GBLCoRep.ISEC_CoPrintDataField("SHF2", Strf_.Strf(WBUF, 6, 3))

					'ONDOSA
					If PVTTOTAL(0, 7) = 0 Then
						WBUF = 0
					Else
						' Both branches compute close to 3 × N / K. For example, N = 6600 and K =
						' 2000 give 6600 / 660 = 10.0, or 3 × 6600 / 2000 = 9.9.
						If gblAce.GBL_Bukken.FuryoFlag = 1 Then
							WBUF = PVTTOTAL(0, 8) / (0.33 * PVTTOTAL(0, 7))
						Else
							WBUF = 3 * PVTTOTAL(0, 8) / PVTTOTAL(0, 7)
						End If
					End If
					PCT = GBLCoRep.ISEC_CoPrintDataField("ONDOSA", Strf_.Strf(WBUF, 4, 1))

				Else

					'OA OAO
					WBUF = PVTTOTAL(0, 6)
					' In the special mode, the outdoor-air total is the exhaust total and the
					' ratio is fixed at 100.
					If gblAce.GBL_OldStyle = True Then
						PCT = GBLCoRep.ISEC_CoPrintDataField("OA", Strf_.Strf(WBUF, 6))
					End If

					If gblAce.GBL_OldStyle = True Then
						PCT = GBLCoRep.ISEC_CoPrintDataField("OA2", Strf_.Strf(100.0#, 6))
					Else
						PCT = GBLCoRep.ISEC_CoPrintDataField("OA3", Strf_.Strf(100.0#, 6, 1))
					End If

				End If
			End If

			' Applied once per page, after all fields are filled, using the system's calculation
			' kind and summary code.
			Call gDisablePrnByCalc(ACUDATA.Capacity.KeisanKubun, PVTKEITO(ISEQ).Syukei)

			If ChkCancel() = True Then
				PCT = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
				PCT = GBLCoRep.ISEC_CoPrintOut(0)
				PCT = GBLCoRep.ISEC_ExceptionTerm(0)
				PCT = 9
				GoTo EXT
			End If

			'''''''''''''''''''''''''''''
			'プリンタにデータ出力
			PCT = Int(PVTcount / TPAG * 100)
			If PCT > 100 Then PCT = 100
			ProgressBar1.Value = PCT

			Me.Refresh()

			' The page is sent to the report engine only after every field is set; ExecPrint ends
			' the whole job after the last system.
			Call PrintSub.gPrintHeadFootPageNo(1, 1)
			PCT = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
			PCT = GBLCoRep.ISEC_CoPrintOut(0)

		Next PAGEG

EXT:
		' Returns the last report-engine status, or 9 after a cancel; ExecPrint stops on any
		' non-zero value.
		IRC = PCT

		Call GBLDebugTrace.ZZExit("PrnACU9")

	End Sub

	'*******************************************************************************
	'機能          : 印刷初期処理
	'
	'返り値        : 0       Function Success
	'                Not 0   Function Failer
	'
	'機能説明      :
	'
	'備考          :
	'********************************************************************************
	Private Function Prn_Initialize() As Short

		' Returns 0 on success. A return of 9 means the output file name could not be set; any
		' other value is the first failing status from the report engine.
		Dim BUF As String
		Dim PaperSize As Integer
		Dim POrientation As Integer
		Dim PMLEFT As Short
		Dim PMRIGHT As Short

		Dim LWID As Integer
		Dim LMAG As Integer
		Dim TMAG As Integer
		Dim PrtKind2 As Integer													'プリンタの設定情報
		Dim iRet As Short

		Call GBLDebugTrace.ZZEnt("Prn_Initialize")

		' The setup calls below stop at the first non-zero status, so the caller sees that status.
		Prn_Initialize = 0

		Call AppMain.GBL_Appli.GetPrintMargin(PMLEFT, PMRIGHT)

		LMAG = 0
		LWID = 0
		TMAG = 100
		PrtKind2 = glGetPrintStatus(PVTPrintStatus)

		Call GetLandscapeMargin(PMLEFT, PMRIGHT, POrientation, PaperSize)

		Dim M_PageSetkind As Integer		 ' 2019.11.26
		Dim M_PageSetWidth As Integer		 ' 2019.11.26
		Dim M_PageSetHeight As Integer		 ' 2019.11.26
		Dim M_NewPaper As Integer       ' 2019.11.26
		M_PageSetkind = 0 ' 2019.11.26
		M_PageSetWidth = 0 ' 2019.11.26
		M_PageSetHeight = 0       ' 2019.11.26
		M_NewPaper = 0        ' 2019.11.26

		'用紙サイズと向きは用紙設定（フォームファイル）にセットする

		Dim fName As String
		' The old style and the new style each use their own form file; GBLPrintingFormName
		' records which one is in use.
		If gblAce.GBL_OldStyle = True Then
			fName = gblAce.GBL_SYSD & "M9.CFX"
			GBLPrintingFormName = "M9.CFX"
		Else
			fName = gblAce.GBL_SYSD & "NM9.CFX"
			GBLPrintingFormName = "NM9.CFX"
		End If

        'set form file name and temporary pdf file name to objFileName
        If giSetObjFileName(Me, PVTPrintStatus, "ACE ﾕﾆｯﾄ形空調機 各室風量", BUF, PVTTempFile) = 999 Then
            ' 9 is above 4, so FormActivated skips the error message and closes the form directly.
            Prn_Initialize = 9
            GoTo EXT
        End If

        'プリンタの状態を取得し、印刷設定してから追加
        iRet = AppMain.GBLCoRep.ISEC_CoSetPrinterDriver(2, WorkBuffer(0))
        ' Sets up the report engine with zero margins, paper and orientation from
        ' GetLandscapeMargin, and the chosen form file.
        Prn_Initialize = GBLCoRep.ISEC_COINITNAME(LMAG, LWID, PrtKind2, TMAG, POrientation, PaperSize, M_PageSetkind, M_PageSetWidth, M_PageSetHeight, M_NewPaper, fName, BUF, 0, "ACE ﾕﾆｯﾄ形空調機 各室風量")
        If Prn_Initialize <> 0 Then GoTo EXT
        ' ModelPrintでは、Preview,Printに共用

        Prn_Initialize = GBLCoRep.ISEC_COSetLong(2, 60)
        If Prn_Initialize <> 0 Then GoTo EXT

        Prn_Initialize = GBLCoRep.ISEC_COSetLong(4, 1)
        If Prn_Initialize <> 0 Then GoTo EXT
        Prn_Initialize = GBLCoRep.ISEC_COSetLong(10, -2147483630)
        If Prn_Initialize <> 0 Then GoTo EXT
        Prn_Initialize = GBLCoRep.ISEC_COSetLong(11, -2147483643)
        If Prn_Initialize <> 0 Then GoTo EXT

        ''True/False
        Prn_Initialize = GBLCoRep.ISEC_COSetLong(5, 1)
        If Prn_Initialize <> 0 Then GoTo EXT
        Prn_Initialize = GBLCoRep.ISEC_CoSetString(6, "x")
        If Prn_Initialize <> 0 Then GoTo EXT

        '拾形（式０）非表示
        Prn_Initialize = GBLCoRep.ISEC_CoLayerVisible("式0", False)
        ' Both formula layers are hidden first, then exactly one is shown according to FuryoFlag.
        ' The status returned is the one from the last layer call.
        Prn_Initialize = GBLCoRep.ISEC_CoLayerVisible("式1", False)
        '風量設定方法が 送風量：外気量＝1：３ or 1：(1/3 ) への対応
        If gblAce.GBL_Bukken.FuryoFlag = 1 Then
            Prn_Initialize = GBLCoRep.ISEC_CoLayerVisible("式1", True)
        Else
            Prn_Initialize = GBLCoRep.ISEC_CoLayerVisible("式0", True)
        End If

EXT:
		Call GBLDebugTrace.ZZExit("Prn_Initialize")

	End Function

    '*******************************************************************************
    '機能          : 集計処理
    '
    '返り値        : 
    '
    '機能説明      :
    '
    '備考          :
    '********************************************************************************
    Private Sub PageCount(ByRef KCNT As Short, ByRef MaxG As Short, ByRef TPAG As Short, ByRef IRC As Short)

        ' Any runtime error is rethrown with a message about the ROM working file; IRC is -2 by
        ' then.
        On Error GoTo ErrorHandle

        Dim fileNumber As Short
        Dim MaxRec As Short
        Dim RECN As Short
        Dim I As Short
        Dim WCNT As Short
        Dim J As Short

        Call GBLDebugTrace.ZZEnt("PageCount")

        'ロケット
        fileNumber = 0
        ' A negative handle means the file could not be opened; IRC becomes -2 and nothing is
        ' counted.
        fileNumber = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_R", typAcr.RoomConditionRecLength) 'ﾕﾆｯﾄ形空調機のﾚｺｰﾄﾞ数
        If fileNumber < 0 Then IRC = -2 : GoTo EXT

        ' The number of records is the file length divided by the fixed record length.
        MaxRec = LOF(fileNumber) / typAcr.RoomConditionRecLength

        For I = 1 To KCNT
            WCNT = 0
            For RECN = 1 To MaxRec
                ' The three text fields are reset to blanks of their fixed widths before each
                ' record is read.
                PVTROOMC.ROOM.Kai = Space(2)
                PVTROOMC.ROOM.Kigou = Space(6)
                PVTROOMC.ROOM.Meisyou = Space(20)
                FileGet(fileNumber, PVTROOMC, RECN)

                '部屋のコピーへの対応
                If (PVTKEITO(I).DiscrimNo = PVTROOMC.ACN.DiscrimNo) Or _
                        (PVTKEITO(I).DiscrimNo = PVTROOMC.ACN.DiscrimNoM) Then
                    WCNT = WCNT + 1
                End If
            Next RECN
            ' Adds the pages for this system using the same rule as PrnACU9; for example, 12 rooms
            ' at 5 per page add 3. A room matched through DiscrimNoM is also counted for that
            ' second system.
            If Not WCNT = 0 Then TPAG = TPAG + Int((WCNT - 1) / MaxG) + 1
        Next I

        FileClose(fileNumber)

EXT:
        If fileNumber > 0 Then FileClose(fileNumber)
        Call GBLDebugTrace.ZZExit("PageCount " & IRC)
        Exit Sub

ErrorHandle:
        IRC = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ROM")
        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Sub
    '*******************************************************************************
    '機能          : 印刷実行
    '
    '返り値        : 0     正常
    '                0以外 エラー
    '
    '機能説明      :
    '
    '備考          :
    '********************************************************************************
    Private Function ExecPrint() As Short

        ' Returns 0 on success, 5 when there is nothing to print, 9 on cancel, or another non-zero
        ' status from a read or from the report engine.
        Dim ISEQ As Short
        Dim KCNT As Short

        Dim TPag As Short
        Dim HCNT As Short
        Dim Pcnt1 As Short
        Dim I As Short
        Dim J As Short
        Dim IRC As Short
        Dim ACUDATA As typAcu.ACUInformRec
        Dim ACUCnt As Short
        Dim stopFlag As Short
        Dim MaxG As Short

        Call GBLDebugTrace.ZZEnt("ExecPrint")

        '初期処理
        IRC = 0

        'ユニット形空調機集計情報レコードの件数取得
        IRC = ReadACUKei(KCNT, PVTKEITO)
        If IRC <> 0 Then GoTo ErrorHandle

        PVTcount = 0

        ' Rows per page; PageCount and PrnACU9 must use the same value so that the page counts
        ' agree.
        MaxG = 5

        'レコード件数のカウント
        Call PageCount(KCNT, MaxG, TPag, IRC)
        If IRC <> 0 Then GoTo ErrorHandle

        ' With no pages, a blank page is sent and 5 is returned. The error path ends the job, and
        ' FormActivated treats 5 as a normal close.
        If TPag <= 0 Then
            IRC = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            IRC = GBLCoRep.ISEC_CoPrintOut(0)
            IRC = 5
            GoTo ErrorHandle
        End If

        '部屋のﾚｺｰﾄﾞ件数分ﾙｰﾌﾟ
        For ISEQ = 1 To KCNT
            'ﾕﾆｯﾄ形空調機系統レコードの読込み
            ACUCnt = ISEQ
            ' Fills PVTSELROOM with this system's rooms and sets HCNT; systems with no rooms are
            ' skipped.
            Call ReadACUChk(ACUCnt, HCNT, IRC)
            If IRC <> 0 Then GoTo ErrorHandle

            ' Both total arrays are cleared before each system, so totals never carry over from
            ' one system to the next.
            If HCNT <> 0 Then

                '積算レコードの初期化
                For I = 0 To UBound(PVTTOTAL, 1)
                    For J = 0 To UBound(PVTTOTAL, 2)
                        PVTTOTAL(I, J) = 0
                    Next J
                Next I

                For I = 0 To UBound(PVTTOTALC, 1)
                    For J = 0 To UBound(PVTTOTALC, 2)
                        For K As Short = 0 To UBound(PVTTOTALC, 3)
                            PVTTOTALC(I, J, K) = 0
                        Next K
                    Next J
                Next I

                ' Rows must be sorted before printing, because PrnACU9 prints them in array order.
                Call ACU9RoomSORT2(HCNT)   '系統記号順にソート

                'ISEQは集計レコードへのポインタ
                Call PrnACU9(ACUCnt, HCNT, MaxG, TPag, Pcnt1, ACUDATA, IRC)

                ' A cancel (9) goes to the error path, as any other non-zero status does, which
                ' ends the engine job with ExceptionTerm.
                Select Case IRC
                    Case 9                   'キャンセルボタン押下
                        GoTo ErrorHandle
                End Select

                If IRC <> 0 Then GoTo ErrorHandle
            End If
        Next ISEQ

        ' On a normal finish the engine job is ended with COTerm, and its status becomes the
        ' return value.
        IRC = GBLCoRep.ISEC_COTerm(0)

        FileClose()

        ExecPrint = IRC

        Call GBLDebugTrace.ZZExit("ExecPrint " & IRC)
        Exit Function

ErrorHandle:
        ' The error path ends the engine job with ExceptionTerm, closes all open files, and
        ' returns the IRC that caused the stop.
        stopFlag = GBLCoRep.ISEC_ExceptionTerm(0)
        FileClose()

        ExecPrint = IRC

        Call GBLDebugTrace.ZZExit("ExecPrint " & IRC)
    End Function

    '*******************************************************************************
    '機能          : データ読込み(ユニット形空調機系統レコード)[セレクトのみ]
    '
    '返り値        :
    '
    '機能説明      :
    '
    '備考          :
    '********************************************************************************
    Private Sub ReadACUChk(ByRef ISEQ As Short, ByRef HCNT As Short, ByRef IRC As Short)

        ' A room belongs to system ISEQ if its DiscrimNo or its DiscrimNoM equals the system's
        ' DiscrimNo. Each match adds one row with values taken from the room record and its zone
        ' record.
        On Error GoTo ErrorHandle

        Dim fileNumber As Short
        Dim J As Short
        Dim I As Short
        Dim ZoneRecNo As Short
        Dim fileNumberZ As Short
        Dim MaxRec As Integer
        Dim RECN As Integer
        Dim iOAQh1 As Integer       '外気負荷１
        Dim iOAQh2 As Integer       '外気負荷２

        Call GBLDebugTrace.ZZEnt("ReadACUChk")

        IRC = 0
        ' HCNT counts matched rooms and indexes the next row, starting at 1.
        HCNT = 0

        '初期処理
        fileNumber = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_R", typAcr.RoomConditionRecLength) 'ﾕﾆｯﾄ形空調機のﾚｺｰﾄﾞ数
        If fileNumber < 0 Then

            IRC = -2

            GoTo EXT
        End If

        'レコードを順に見て、該当する室を読み込む

        MaxRec = LOF(fileNumber) / typAcr.RoomConditionRecLength

        ' Each row goes through Initialize before its arrays are written.
        For RECN = 1 To MaxRec
            PVTROOMC.ROOM.Kai = Space(2)
            PVTROOMC.ROOM.Kigou = Space(6)
            PVTROOMC.ROOM.Meisyou = Space(20)
            FileGet(fileNumber, PVTROOMC, RECN)
            'ゾーン数複数に対応　該当する集計レコードかどうか判断を追加
            If (PVTKEITO(ISEQ).DiscrimNo = PVTROOMC.ACN.DiscrimNo) Or (PVTKEITO(ISEQ).DiscrimNo = PVTROOMC.ACN.DiscrimNoM) Then

                '室基本レコード＆ゾーンレコードを読み、HCNTのレコードにセットする。
                HCNT = HCNT + 1

                PVTSELROOM(HCNT).Initialize()
                'ゾーンレコードの読込み
                ZoneRecNo = PVTROOMC.ZoneRecNo

                '三方ダンパレコード数取得
                fileNumberZ = FreeFile()
                J = 0
                ' The zone file is opened and closed for each matched room; only the record at
                ' ZoneRecNo is read.
                fileNumberZ = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ZON", "RAND_R", typAcz.RoomZoneRecLength) '部屋ﾚｺｰﾄﾞ数
                If J <> 0 Then IRC = -3 : GoTo EXT

                'ゾーン情報レコードの読込み                                

                FileGet(fileNumberZ, PVTROOMZ, ZoneRecNo)

                FileClose(fileNumberZ)
                '外気負荷計算処理追加
                '外気負荷に関する情報を取得
                If PVTKEITO(ISEQ).NaibufukaKoryo = 1 Then
                    ' Results of gGetGaichokiFuka for each of the five zones are summed into
                    ' iOAQh1 and iOAQh2, and used further down as the supply-load values.
                    Dim iOAKion1 As Integer		 '温度１
                    Dim iOAKion2 As Integer		 '温度2
                    Dim iZoneCnt As Short

                    iOAKion1 = 0
                    iOAKion2 = 0
                    iOAQh1 = 0
                    iOAQh2 = 0

                    For iZoneCnt = 0 To 4
                        Call ACUInpRoom.gGetGaichokiFuka(PVTKEITO(ISEQ), PVTROOMC, PVTROOMC.ACN.OA, PVTROOMZ.Zone(iZoneCnt).Area, PVTROOMC.ROOM.MENSEKI, iOAKion1, iOAKion2)

                        iOAQh1 = iOAQh1 + iOAKion1
                        iOAQh2 = iOAQh2 + iOAKion2
                    Next

                End If

                'データセット
                PVTSELROOM(HCNT).ROOMS = PVTROOMC.ROOM.Kai
                PVTSELROOM(HCNT).ROOMM = PVTROOMC.ROOM.Kigou
                PVTSELROOM(HCNT).ROOM = PVTROOMC.ROOM.Meisyou
                PVTSELROOM(HCNT).RoomV = PVTROOMC.ROOM.Youseki
                'ゾーン比率を考慮して設定入力
                If PVTKEITO(ISEQ).DiscrimNo \ 1000 = 4 And PVTROOMC.ACN.DiscrimNo \ 1000 = 4 Then
                    ' Outdoor air is scaled by the zone's share of the floor area. For example, OA
                    ' 600 with zone area 30 and room area 60 gives 300. Zone 0 is used when the
                    ' room's own category matches; zone 1 is used for a DiscrimNoM match, and only
                    ' if its DirectNo is above 0.
                    PVTROOMC.ACN.OA = PVTROOMC.ACN.OA * (PVTROOMZ.Zone(0).Area / PVTROOMC.ROOM.MENSEKI)
                ElseIf PVTKEITO(ISEQ).DiscrimNo \ 1000 = 4 And PVTROOMC.ACN.DiscrimNoM \ 1000 = 4 And PVTROOMZ.Zone(1).DirectNo > 0 Then
                    PVTROOMC.ACN.OA = PVTROOMC.ACN.OA * (PVTROOMZ.Zone(1).Area / PVTROOMC.ROOM.MENSEKI)
                ElseIf PVTKEITO(ISEQ).DiscrimNo \ 1000 = 2 And _
                        PVTROOMC.ACN.DiscrimNoM \ 1000 = 4 Then
                    PVTROOMC.ACN.OA = PVTROOMC.ACN.OA * (PVTROOMZ.Zone(0).Area / PVTROOMC.ROOM.MENSEKI)
                End If

                ' ACUOA is the scaled OA, and ACUOA drives the outdoor-air loads computed below.
                PVTSELROOM(HCNT).ACUOA = PVTROOMC.ACN.OA
                ' A match on DiscrimNo reads flows from ACV(0); a match through DiscrimNoM reads
                ' them from ACV(1).
                If PVTKEITO(ISEQ).DiscrimNo = PVTROOMC.ACN.DiscrimNo Then
                    PVTSELROOM(HCNT).ACUQr = PVTROOMC.ACV(0).Qr
                    PVTSELROOM(HCNT).ACUVNum = PVTROOMC.ACV(0).VNum
                    PVTSELROOM(HCNT).ACUdth = PVTROOMC.ACV(0).dth
                Else
                    PVTSELROOM(HCNT).ACUQr = PVTROOMC.ACV(1).Qr
                    PVTSELROOM(HCNT).ACUVNum = PVTROOMC.ACV(1).VNum
                    PVTSELROOM(HCNT).ACUdth = PVTROOMC.ACV(1).dth
                End If
                'V4.10.3.0 24/2/25/02　風量　Ｍ室が再熱コイルなしの場合に０で印刷されていたのを修正
                If PVTKEITO(ISEQ).DiscrimNo = PVTROOMC.ACN.DiscrimNo Then
                    '質量が本体

					'ACUFUKAの項目整理
					If PVTKEITO(ISEQ).NaibufukaKoryo = 1 Then
						' In this mode the same summed values fill all four hour groups, and the
						' heating loads are 0.
						PVTSELROOM(HCNT).ACUFUKA.qcSH9 = iOAQh1
						PVTSELROOM(HCNT).ACUFUKA.qcSH12 = iOAQh1
						PVTSELROOM(HCNT).ACUFUKA.qcSH14 = iOAQh1
						PVTSELROOM(HCNT).ACUFUKA.qcSH16 = iOAQh1

						PVTSELROOM(HCNT).ACUFUKA.qcLH9 = iOAQh2
						PVTSELROOM(HCNT).ACUFUKA.qcLH12 = iOAQh2
						PVTSELROOM(HCNT).ACUFUKA.qcLH14 = iOAQh2
						PVTSELROOM(HCNT).ACUFUKA.qcLH16 = iOAQh2

						PVTSELROOM(HCNT).ACUFUKA.qhSH = 0
						PVTSELROOM(HCNT).ACUFUKA.qhLH = 0

					Else
						' For category 2 rooms, summary code 20103 prints zeros; any other code
						' takes zone 0 loads.
						If PVTROOMC.ACN.DiscrimNo \ 1000 = 2 Then

							If PVTKEITO(ISEQ).Syukei = 20103 Then

								'２段外調単独再熱コイルなしの場合は０で印刷
								'単独再熱コイル有りの場合は、ゾーンレコードを参照
								PVTSELROOM(HCNT).ACUFUKA.qcSH9 = 0
								PVTSELROOM(HCNT).ACUFUKA.qcSH12 = 0
								PVTSELROOM(HCNT).ACUFUKA.qcSH14 = 0
								PVTSELROOM(HCNT).ACUFUKA.qcSH16 = 0

								PVTSELROOM(HCNT).ACUFUKA.qcLH9 = 0
								PVTSELROOM(HCNT).ACUFUKA.qcLH12 = 0
								PVTSELROOM(HCNT).ACUFUKA.qcLH14 = 0
								PVTSELROOM(HCNT).ACUFUKA.qcLH16 = 0

								PVTSELROOM(HCNT).ACUFUKA.qhSH = 0
								PVTSELROOM(HCNT).ACUFUKA.qhLH = 0
							Else
								PVTSELROOM(HCNT).ACUFUKA.qcSH9 = PVTROOMZ.Zone(0).Qr.qcSH9
								PVTSELROOM(HCNT).ACUFUKA.qcSH12 = PVTROOMZ.Zone(0).Qr.qcSH12
								PVTSELROOM(HCNT).ACUFUKA.qcSH14 = PVTROOMZ.Zone(0).Qr.qcSH14
								PVTSELROOM(HCNT).ACUFUKA.qcSH16 = PVTROOMZ.Zone(0).Qr.qcSH16
								PVTSELROOM(HCNT).ACUFUKA.qcLH9 = PVTROOMZ.Zone(0).Qr.qcLH9
								PVTSELROOM(HCNT).ACUFUKA.qcLH12 = PVTROOMZ.Zone(0).Qr.qcLH12
								PVTSELROOM(HCNT).ACUFUKA.qcLH14 = PVTROOMZ.Zone(0).Qr.qcLH14
								PVTSELROOM(HCNT).ACUFUKA.qcLH16 = PVTROOMZ.Zone(0).Qr.qcLH16
								PVTSELROOM(HCNT).ACUFUKA.qhSH = PVTROOMZ.Zone(0).Qr.qhSH
								PVTSELROOM(HCNT).ACUFUKA.qhLH = PVTROOMZ.Zone(0).Qr.qhLH
							End If
						Else
							' For other categories, zone 0 loads are used, plus the loads of each
							' zone 1 to 4 that has DirectNo above 0 and UseNo equal to 0.
							PVTSELROOM(HCNT).ACUFUKA.qcSH9 = PVTROOMZ.Zone(0).Qr.qcSH9
							PVTSELROOM(HCNT).ACUFUKA.qcSH12 = PVTROOMZ.Zone(0).Qr.qcSH12
							PVTSELROOM(HCNT).ACUFUKA.qcSH14 = PVTROOMZ.Zone(0).Qr.qcSH14
							PVTSELROOM(HCNT).ACUFUKA.qcSH16 = PVTROOMZ.Zone(0).Qr.qcSH16
							PVTSELROOM(HCNT).ACUFUKA.qcLH9 = PVTROOMZ.Zone(0).Qr.qcLH9
							PVTSELROOM(HCNT).ACUFUKA.qcLH12 = PVTROOMZ.Zone(0).Qr.qcLH12
							PVTSELROOM(HCNT).ACUFUKA.qcLH14 = PVTROOMZ.Zone(0).Qr.qcLH14
							PVTSELROOM(HCNT).ACUFUKA.qcLH16 = PVTROOMZ.Zone(0).Qr.qcLH16
							PVTSELROOM(HCNT).ACUFUKA.qhSH = PVTROOMZ.Zone(0).Qr.qhSH
							PVTSELROOM(HCNT).ACUFUKA.qhLH = PVTROOMZ.Zone(0).Qr.qhLH

                            '送風量加算はDirectZONEのみ（'２系統居室空調がM室で使用されてる場合）
                            'qcSH9 になければ使用されていない
                            For I = 1 To 4
                                If (PVTROOMZ.Zone(I).DirectNo > 0) And (PVTROOMZ.Zone(I).UseNo = 0) Then

                                    '送風量加算はDirectZONEのみ
                                    PVTSELROOM(HCNT).ACUFUKA.qcSH9 = PVTSELROOM(HCNT).ACUFUKA.qcSH9 + PVTROOMZ.Zone(I).Qr.qcSH9
                                    PVTSELROOM(HCNT).ACUFUKA.qcSH12 = PVTSELROOM(HCNT).ACUFUKA.qcSH12 + PVTROOMZ.Zone(I).Qr.qcSH12
                                    PVTSELROOM(HCNT).ACUFUKA.qcSH14 = PVTSELROOM(HCNT).ACUFUKA.qcSH14 + PVTROOMZ.Zone(I).Qr.qcSH14
                                    PVTSELROOM(HCNT).ACUFUKA.qcSH16 = PVTSELROOM(HCNT).ACUFUKA.qcSH16 + PVTROOMZ.Zone(I).Qr.qcSH16
                                    PVTSELROOM(HCNT).ACUFUKA.qcLH9 = PVTSELROOM(HCNT).ACUFUKA.qcLH9 + PVTROOMZ.Zone(I).Qr.qcLH9
                                    PVTSELROOM(HCNT).ACUFUKA.qcLH12 = PVTSELROOM(HCNT).ACUFUKA.qcLH12 + PVTROOMZ.Zone(I).Qr.qcLH12
                                    PVTSELROOM(HCNT).ACUFUKA.qcLH14 = PVTSELROOM(HCNT).ACUFUKA.qcLH14 + PVTROOMZ.Zone(I).Qr.qcLH14
                                    PVTSELROOM(HCNT).ACUFUKA.qcLH16 = PVTSELROOM(HCNT).ACUFUKA.qcLH16 + PVTROOMZ.Zone(I).Qr.qcLH16
                                    PVTSELROOM(HCNT).ACUFUKA.qhSH = PVTSELROOM(HCNT).ACUFUKA.qhSH + PVTROOMZ.Zone(I).Qr.qhSH
                                    PVTSELROOM(HCNT).ACUFUKA.qhLH = PVTSELROOM(HCNT).ACUFUKA.qhLH + PVTROOMZ.Zone(I).Qr.qhLH
                                End If
                            Next I
                        End If
                    End If
                Else
                    ' A room matched only through DiscrimNoM takes its loads from zone 1.
                    PVTSELROOM(HCNT).ACUFUKA.qcSH9 = PVTROOMZ.Zone(1).Qr.qcSH9
                    PVTSELROOM(HCNT).ACUFUKA.qcSH12 = PVTROOMZ.Zone(1).Qr.qcSH12
                    PVTSELROOM(HCNT).ACUFUKA.qcSH14 = PVTROOMZ.Zone(1).Qr.qcSH14
                    PVTSELROOM(HCNT).ACUFUKA.qcSH16 = PVTROOMZ.Zone(1).Qr.qcSH16
                    PVTSELROOM(HCNT).ACUFUKA.qcLH9 = PVTROOMZ.Zone(1).Qr.qcLH9
                    PVTSELROOM(HCNT).ACUFUKA.qcLH12 = PVTROOMZ.Zone(1).Qr.qcLH12
                    PVTSELROOM(HCNT).ACUFUKA.qcLH14 = PVTROOMZ.Zone(1).Qr.qcLH14
                    PVTSELROOM(HCNT).ACUFUKA.qcLH16 = PVTROOMZ.Zone(1).Qr.qcLH16
                    PVTSELROOM(HCNT).ACUFUKA.qhSH = PVTROOMZ.Zone(1).Qr.qhSH
                    PVTSELROOM(HCNT).ACUFUKA.qhLH = PVTROOMZ.Zone(1).Qr.qhLH

                End If

				'内部風量
				PVTSELROOM(HCNT).KorituS = PVTROOMC.ACN.ZenkoritsuS
				PVTSELROOM(HCNT).KorituW = PVTROOMC.ACN.ZenkoritsuW
				PVTSELROOM(HCNT).Hrs = PVTROOMC.RoomIn.rsh
				PVTSELROOM(HCNT).Hrw = PVTROOMC.RoomIn.rwh

				' HsaS(J) = soH(J) - KorituS / 100 × (soH(J) - rsh). For example, soH 70, KorituS
				' 60 and rsh 50 give 70 - 0.6 × 20 = 58, so DhS = 8.
				For J = 0 To 3

					'再熱コイルあり、無しは確認済み
					'冬外調機　H温度(SBM)＝PlanCond.soH＋ZenkoritsuS(ZONE0,1,3,4)×（PlanCond.soH-Roomin.rsh）
					PVTSELROOM(HCNT).HsaS(J) = Gbl_OND.Gbl_Mech_PlanCondMan.soH(J) - PVTSELROOM(HCNT).KorituS / 100 * (Gbl_OND.Gbl_Mech_PlanCondMan.soH(J) - PVTROOMC.RoomIn.rsh)
                    PVTSELROOM(HCNT).HsaS(J) = Round.DROUND((PVTSELROOM(HCNT).HsaS(J)), 10)
                    PVTSELROOM(HCNT).DhS(J) = PVTSELROOM(HCNT).HsaS(J) - PVTROOMC.RoomIn.rsh
                Next J

                '冬外調機加湿温度 PlanCond.woH+ZenkoritsuW(ZONE2)×（Roomin.rwh-PlanCond.woH）
                PVTSELROOM(HCNT).HsaW = Gbl_OND.Gbl_Mech_PlanCondMan.woH + PVTSELROOM(HCNT).KorituW / 100 * (PVTROOMC.RoomIn.rwh - Gbl_OND.Gbl_Mech_PlanCondMan.woH)
                ' HsaW = woH + KorituW / 100 × (rwh - woH). For example, woH 10, KorituW 50 and
                ' rwh 40 give 25, so DhW = 40 - 25 = 15.
                PVTSELROOM(HCNT).HsaW = Round.DROUND(PVTSELROOM(HCNT).HsaW, 10)

                PVTSELROOM(HCNT).DhW = PVTROOMC.RoomIn.rwh - PVTSELROOM(HCNT).HsaW


                '外気負荷
                For J = 0 To 3
                    '計算方法　Int(風量設定方法回答(0ｏｒ1)*0.33*ACUOA(外気量）×DhS(J) + 0.5-風量設定方法回答(0ｏｒ1))
                    'Sは給気なので外気を使用していなく、比エンタルピは加算されていない
                    '内部負荷はマイナスの値が入ることがある

                    If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then
                        ' GaikifukaFlag selects 0.33 × OA × Dh or OA × Dh / 3. For example, OA 300
                        ' and DhS 8 give 792 or 800. Qhs and QhW are Integers, so each result is
                        ' rounded to a whole number when stored.
                        PVTSELROOM(HCNT).Qhs(J) = 0.33 * PVTSELROOM(HCNT).ACUOA * PVTSELROOM(HCNT).DhS(J)
                        PVTSELROOM(HCNT).Qhs(J) = Round.DROUND((PVTSELROOM(HCNT).Qhs(J)), 1)
                    Else
                        PVTSELROOM(HCNT).Qhs(J) = PVTSELROOM(HCNT).ACUOA * PVTSELROOM(HCNT).DhS(J) / 3
                        PVTSELROOM(HCNT).Qhs(J) = Round.DROUND((PVTSELROOM(HCNT).Qhs(J)), 1)
                    End If
                Next J

                If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then
                    PVTSELROOM(HCNT).QhW = 0.33 * PVTSELROOM(HCNT).ACUOA * PVTSELROOM(HCNT).DhW
                    PVTSELROOM(HCNT).QhW = Round.DROUND((PVTSELROOM(HCNT).QhW), 1)
                Else
                    PVTSELROOM(HCNT).QhW = PVTSELROOM(HCNT).ACUOA * PVTSELROOM(HCNT).DhW / 3
                    PVTSELROOM(HCNT).QhW = Round.DROUND((PVTSELROOM(HCNT).QhW), 1)
                End If

                '計算区分の取得
                PVTSELROOM(HCNT).KeisanKubun = PVTROOMZ.KeisanKubun(0)

            End If
        Next RECN

        ' Closes the room file; the zone file has already been closed after each read.
        FileClose(fileNumber)
        If fileNumber > 0 Then FileClose(fileNumber)
        If fileNumberZ > 0 Then FileClose(fileNumberZ)

        Call GBLDebugTrace.ZZExit("ReadACPDT " & IRC)

EXT:
        Exit Sub

ErrorHandle:
        ' IRC is set to -2 and the error is raised again for the caller.
        IRC = -2

        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Sub

    '*******************************************************************************
    '機能      : 割り込み処理
    '
    '返り値    : TRUE    キャンセル
    '            FALSE   キャンセルではない
    '
    '機能説明  :
    '       進捗状況管理を実行する。
    '
    '備考    :
    '*******************************************************************************
    Private Function ChkCancel() As Boolean

        Call GBLDebugTrace.ZZEnt("ChkCancel")

        ' DoEvents lets a pending Cancel click run, so a flag set by Command1_Click is seen here.
        System.Windows.Forms.Application.DoEvents()
        ChkCancel = PVTCancelFlag

        Call GBLDebugTrace.ZZExit("ChkCancel")

    End Function

    '******************************************************************************
    '機能      : キャンセルボタン押下時の処理
    '
    '返り値    :
    '
    '機能説明  :
    '       処理を中断させるかを確認し、確認された場合に以後の処理を中止させる
    '
    '備考    :
    '*******************************************************************************
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        Dim mch As Short

        Call GBLDebugTrace.ZZStart("frmMpr2:Command1_" & "Click")

        ' Status 1 means preview, 2 means PDF output, and anything else means printing; only the
        ' confirmation text changes.
        If PVTPrintStatus = 1 Then
            mch = MsgBox(" プレビューを中断してもよいですか", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, Me.Text)
        ElseIf PVTPrintStatus = 2 Then
            mch = MsgBox(" PDF出力を中断してもよいですか", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, Me.Text)
        Else
            mch = MsgBox(" 印刷を中断してもよいですか", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, Me.Text)
        End If

        ' Only OK sets the flag, and nothing here clears it again; FormLoad resets it.
        If mch = MsgBoxResult.Ok Then
            PVTCancelFlag = True
        End If

    End Sub

    '********************************************************************************
    '機能      : フォームのアクティブ化時の処理
    '
    '返り値    :
    '
    '機能説明  : 印刷処理の実体
    '
    '備考      :
    '********************************************************************************
    Public Sub FormActivated()

        Dim IRC As Short    '印刷ﾙｰﾁﾝ返り値
        Dim BUF As String

        On Error GoTo ErrorHandle

        Call GBLDebugTrace.ZZStart("frmMpr2:Form_" & "Activate")

        ' Runs once per form: the flag is set after the printer check, and a failed check closes
        ' the form without printing.
        If PVTFrmActvateFlag = 1 Then Exit Sub

        'プリンタの状態を取得
        If (AppMain.GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus) <> 0) Then
            Me.Close()
            Exit Sub
        End If

        PVTFrmActvateFlag = 1

        '印刷中ﾌﾗｸﾞを立てる(印刷中の表示)
        Label1.Text = "印刷中です"
        If PVTPrintStatus = 1 Then Label1.Text = "プレビュー準備中です"
        If PVTPrintStatus = 2 Then Label1.Text = "PDF出力中です"
        ProgressBar1.Value = 0

        Me.Refresh()

        '初期処理
        IRC = Prn_Initialize()
        ' Codes above 4 (5 for nothing to print, 9 for cancel or a name-setup failure) close the
        ' form quietly; any other non-zero code shows the error message.
        If IRC > 4 Then
            GoTo EXT
        End If
        If IRC <> 0 Then GoTo ErrorHandle

        '印刷実行
        IRC = ExecPrint()
        If IRC > 4 Then
            GoTo EXT
        End If

        '終了処理
        If IRC <> 0 Then GoTo ErrorHandle

EXT:

        'フォームのアンロード
        Me.Close()
        ' The form is closed before the preview or PDF is shown; IRC is passed on so that
        ' gDispPreviewOrPDF gets the final status.
        If gblAce.GBL_OldStyle = True Then
            ' プレビュー画面の表示。
            Call PrintSub.gDispPreviewOrPDF(IRC, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 ユニット形空気調和機 各室風量表(様式9)", Me.Text)
        Else
            ' プレビュー画面の表示。
            Call PrintSub.gDispPreviewOrPDF(IRC, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 ユニット形空気調和機 各室風量表(様式 機-022-1・機-025-1)", Me.Text)
        End If

		Exit Sub

ErrorHandle:
		' Shows the error text and number, ends the engine job, closes all files and closes the
		' form; no preview is shown.
		BUF = "印刷中にエラーが生じました" & vbCr
		BUF = BUF & Err.Description & "(" & Err.Number & ")" & vbCr
		Call MsgBox(BUF & vbCr & "印刷を中止します", MsgBoxStyle.Critical, My.Application.Info.ProductName)
		'異常終了処理
		Call AppMain.GBLCoRep.ISEC_ExceptionTerm(0)
		FileClose()

		'フォームのアンロード
		Me.Close()

    End Sub
    '**********************************************************************************
    '機能          : フォームロード処理
    '
    '返り値        :
    '
    '機能説明      :
    '
    '備考          :
    '**********************************************************************************
    Public Sub FormLoad()

        Call GBLDebugTrace.ZZStart("frmMpr2rn:Form_" & "Load")

        ' The label array must be filled before PrnACU9 writes to lblKeitou.
        Call mInitCtrlArray()

        'レコードの初期化
        PVTROOMC.Initialize()

        PVTROOMZ.Initialize()

        ' Resets both the run-once flag and the cancel flag, so the form starts fresh.
        PVTFrmActvateFlag = 0

        PVTCancelFlag = False

        PVT_FrmPreview = Nothing

    End Sub

    '2007/07/09
    Public Sub SetPrintStatus(ByRef intPrint As Short)

        Call GBLDebugTrace.ZZEnt("SetPrintStatus")

        ' Must be set before FormActivated runs, because the printer check, the labels and the
        ' messages all read it.
        PVTPrintStatus = intPrint

        Call GBLDebugTrace.ZZExit("SetPrintStatus")

    End Sub

    'フォームが既に起動していたら何もしない
    Private PVT_IsExecActivated As Boolean
    Public Property gblsExecActivated() As Boolean
        Get
            gblsExecActivated = PVT_IsExecActivated
        End Get
        Set(ByVal Value As Boolean)
            PVT_IsExecActivated = Value
        End Set
    End Property

    Private Sub frmMPrn2_Activated( _
    ByVal EventSender As System.Object, _
    ByVal EventArgs As System.EventArgs) _
    Handles MyBase.Activated
        ' The Activated event fires each time the form regains focus; this flag lets FormActivated
        ' run only for the first one.
        If PVT_IsExecActivated = True Then
            Exit Sub
        Else
            PVT_IsExecActivated = True
        End If

        Call FormActivated()
    End Sub

    Private Sub mInitCtrlArray()

        Call GBLDebugTrace.ZZEnt("mInitCtrlArray")

        ' Puts the two designer labels at indexes 0 and 1, where PrnACU9 shows the system symbol
        ' and name.
        lblKeitou(0) = _lblKeitou_0
        lblKeitou(1) = _lblKeitou_1

        Call GBLDebugTrace.ZZExit("mInitCtrlArray")

    End Sub
End Class
