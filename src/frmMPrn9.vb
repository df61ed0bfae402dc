' Prints a per-system package air-conditioner heat-load summary report from a progress form that
' the user can cancel. On first activation FormActivated checks the printer and calls
' Prn_Initialize to open the report form. It then calls ExecPrint, which takes the systems from
' the .KEI work file, counts pages with PageCount, and for each system builds rows with
' ACP9_ReadACPChk, orders them with ACP9RoomSORT2 and writes them with PrnACP9. Rows come from the
' .ROM room and .ZON zone work files, and .ACP records supply the plan record and ventilation
' quantities. PVTKEITO, PVTSELROOM and PVTTOTAL are form fields shared by these steps, so each
' system's rows and totals must be rebuilt before its PrnACP9 call. Return code 9 marks a cancel,
' and any code above 4 sends FormActivated to close and hand off to the preview or PDF step.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmMPrn9
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Set only by Command1_Click after the user confirms. PrnACP9 polls it through ChkCancel
	''' between rows and between pages.
	''' </summary>
	Dim PVTCancelFlag As Boolean
	''' <summary>
	''' Stays 0 until FormActivated passes the printer check and then becomes 1, so the print run
	''' happens at most once even if FormActivated is entered again.
	''' </summary>
	Dim PVTFrmActvateFlag As Short
	
	'帳票印刷用データ
	Private Structure M9ACPROOMDT
		''' <summary>
		''' One printable row: a room zone, an outside-air unit row or a collapsed system total. The
		''' four-element arrays (indices 0 to 3) hold one value per cooling column; PrnACP9 prints
		''' them as a four-value list and sums them per column into PVTTOTAL.
		''' </summary>
		<VBFixedString(2)> Dim ROOMS As String '階
		<VBFixedString(6)> Dim ROOMM As String '室記号
		<VBFixedString(20)> Dim ROOM As String '室名
		Dim RoomV As Single '空調容量
		Dim ZoneNo As Short 'ゾーン
		<VBFixedString(4)> Dim Houi As String '方位
		Dim HouiIdx As Short '方位インデックス
		''' <summary>
		''' Filled from the zone record's room totals qT in ACP9_ReadACPChk and zeroed for unit
		''' rows.
		''' </summary>
		Dim ACPFUKA As typAcz.HUKAInfRec '系統風量
		
		''' <summary>
		''' Cooling load per column: the zone's or room's sensible plus latent load, plus any fan or
		''' internal-heat additions. Tqc adds the supply-air part Qhs to it.
		''' </summary>
		<VBFixedArray(3)> Dim Iqc() As Integer '冷房負荷
		Dim Iqh As Integer '暖房負荷
		''' <summary>
		''' The zone's share of the room outside air. It is zeroed for outdoor-air unit system
		''' types, drives Qhs and QhW, and PrnACP9 sums it into the GAIKIS and GAIKIW totals.
		''' </summary>
		Dim ACPOA As Integer '給気量
		''' <summary>
		''' Keeps the outside-air share even when ACPOA is zeroed, so mGetGUnitRowK can still sum
		''' every row's outside-air load into the unit row.
		''' </summary>
		Dim ACPOA2 As Integer '給気量(集計用)
		
		''' <summary>
		''' Percent values, so 60 means 60 per cent of the temperature gap is recovered. PrnACP9
		''' prints them only when they are above zero.
		''' </summary>
		Dim KorituS As Single '全熱交率（冷房）
		Dim KorituW As Single '全熱交率（暖房）
		
		''' <summary>
		''' Cooling supply temperature per column: soH minus KorituS per cent of the gap between soH
		''' and the room temperature.
		''' </summary>
		<VBFixedArray(3)> Dim HsaS() As Single '給気温度差（冷房）
		Dim HsaW As Single '給気温度差（暖房）
		Dim Hrs As Single '室内温度差（冷房）
		Dim Hrw As Single '室内温度差（暖房）
		
		<VBFixedArray(3)> Dim DhS() As Single '室内比エンタルピー差（冷房）
		Dim DhW As Single '室内比エンタルピー差（暖房）
		
		<VBFixedArray(3)> Dim Qhs() As Integer '顕熱負荷（冷房）
		Dim QhW As Integer '顕熱負荷（暖房）
		
		<VBFixedArray(3)> Dim Tqc() As Integer '空調機負荷（冷房）
		Dim Tqh As Integer '空調機負荷（暖房）
		
		Dim ACPQr As Integer
		Dim ACPVNum As Short
		Dim ACPdth As Single
		
		''' <summary>
		''' PrnACP9 prints the cooling section for 1 or 2 and the heating section for 1 or 3. In
		''' summary mode the plan record's value replaces it.
		''' </summary>
		Dim KeisanKubun As Short
		
		''' <summary>
		''' Must run before any array element of a row is written, because ReDim is what allocates
		''' the four-element arrays. Every row builder here calls it first.
		''' </summary>
		Public Sub Initialize()
			ReDim Iqc(3)
			ReDim HsaS(3)
			ReDim DhS(3)
			ReDim Qhs(3)
			ReDim Tqc(3)
		End Sub
		''' <summary>
		''' Pads the four fixed-length text fields to their declared widths with spaces through
		''' AppUtilForDotNet.setDataWithSpace.
		''' </summary>
		Public Sub setDataForFilePut()
			Call AppUtilForDotNet.setDataWithSpace(ROOMS, 2)
			Call AppUtilForDotNet.setDataWithSpace(ROOMM, 6)
			Call AppUtilForDotNet.setDataWithSpace(ROOM, 20)
			Call AppUtilForDotNet.setDataWithSpace(Houi, 4)
		End Sub
	End Structure
	
	''' <summary>
	''' Rows of the current system, used from index 1 up to HCNT. ACP9_ReadACPChk refills it for
	''' each system, ACP9RoomSORT2 reorders it, and PrnACP9 reads it.
	''' </summary>
	Dim PVTSELROOM(6150) As M9ACPROOMDT
	''' <summary>
	''' Systems chosen by ACP9_ReadACPKei, held sorted at indices 1 to KeiH. The index is the ISEQ
	''' or CSEL value passed between methods.
	''' </summary>
	Dim PVTKEITO(150) As typAck.KeitouInformRec
	''' <summary>
	''' Scratch buffer for the current room record, overwritten by every FileGet in PageCount and
	''' ACP9_ReadACPChk.
	''' </summary>
	Dim PVTROOMC As typAcr.RoomConditionRec
	''' <summary>
	''' Scratch buffer for the current zone record; mGetGUnitRowR reads KeisanKubun from it right
	''' after the zone loop.
	''' </summary>
	Dim PVTROOMZ As typAcz.RoomZoneRec
	''' <summary>
	''' Only row 1 carries totals: columns 1 to 4 are per-column cooling Tqc, 5 is heating Tqh, 6 is
	''' cooling outside air and 7 is heating outside air. ExecPrint clears columns 0 to 10 before
	''' each system.
	''' </summary>
	Dim PVTTOTAL(2, 10) As Double '系統熱負荷集計表用
	
	''' <summary>
	''' Pages finished across all systems. Dividing it by TPAG gives the progress bar percentage.
	''' </summary>
	Dim PVTcount As Short
	Dim PVTPrintStatus As Short '0=印刷 1=ﾌﾟﾚﾋﾞｭｰ 2=PDF
	Dim PVTTempFile As String
	
	'******************************************************************
	Private PVT_IsExecActivated As Boolean '   初期化時 False
	'   Form_Activate 内で一度だけ処理させる
	Private PVT_FrmPreview As Object 'プレビューフォーム
	
	
	''' <summary>
	''' Returns whatever the preview step left in PVT_FrmPreview. This is Nothing until
	''' gDispPreviewOrPDF has run, since FormLoad clears it.
	''' </summary>
	Public Function goGetFormPreview() As Object
		'プレビューフォーム
		goGetFormPreview = PVT_FrmPreview
	End Function
	''' <summary>
	''' Writes one system's rows, MaxG per page, accumulating the totals and printing them on the
	''' last page. IRC returns a read error from ACP9_ReadACPDT, 9 on cancel, or otherwise the code
	''' of the last report call.
	''' </summary>
	Private Sub PrnACP9(ByRef ISEQ As Short, ByRef HCNT As Short, ByRef MaxG As Short, ByRef TPAG As Short, ByRef PCNT1 As Short, ByRef ACPDATA As typAcp.ACPInformRec, ByRef IRC As Short)
		
		'コピー・帳票出力
		
		Dim n As Short
		Dim a As Double
		Dim sCnt As String
		Dim j, i, ii, jPage As Short
		Dim iPercent As Short
		
		Dim sTemp, OBJNM As String
		Dim KeisanKubun As Short
		Dim MT9 As Integer
		Dim W1, kjgs, KLF As Short
		Dim STYP1(20) As String
		Dim SFUKA(3) As Integer
		Dim UFIXA(4) As Integer
		
		Dim ACPRcou As Integer
		
		Dim W2GblSyou() As Single
		ReDim W2GblSyou(3)
		Dim W2HouiGail As Boolean
		Dim TVal As Integer
		Dim KMD As Single
		
		Const ProcName As String = "PrnACP9"
		
		GBLDebugTrace.ZZEnt((ProcName))
		
		kjgs = 0
		
		'//////////////////////////////////////////////////////////////////////////////////////////
		' データの集計 (Prn_Initialize との矛盾解消(2013遅延))
		'//////////////////////////////////////////////////////////////////////////////////////////
		For j = 1 To 10
			' Clears this system's running totals before any row is added, so the totals printed
			' on its last page cover this system alone.
			PVTTOTAL(1, j) = 0
		Next 
		'//////////////////////////////////////////////////////////////////////////////////////////
		
		'//////////////////////////////////////////////////////////////////////////////////////////
		'   データ読み込み
		'//////////////////////////////////////////////////////////////////////////////////////////
		IRC = ACP9_ReadACPDT(ISEQ, ACPDATA, PVTKEITO)
		' On success ACPDATA holds the system's plan record (RoomRecNo 0), which summary mode
		' needs for KeisanKubun. On failure nothing is printed and IRC keeps the read error.
		If IRC = 0 Then
			'//////////////////////////////////////////////////////////////////////////////////////////
			
			'ページ数
			jPage = Int((HCNT - 1) / MaxG) + 1
			ACPRcou = 0
			
			'ユニットの個数判断
			W2HouiGail = gblIsPacGaichoKi((PVTKEITO(ISEQ)))
			
			' Each pass fills one report page in order: header fields, up to MaxG rows, totals on
			' the last page, then header and footer and CoPrintOut.
			For j = 1 To jPage
				
				lblKeitou(0).Text = PVTKEITO(ISEQ).Kigou
				lblKeitou(1).Text = PVTKEITO(ISEQ).Meisyou
				sTemp = ""
				
				' Starts a fresh page on the report form before any field of this page is set.
				KLF = GBLCoRep.ISEC_COPrintForm(sTemp, 0)
				KLF = GBLCoRep.ISEC_CoPrintDataField("Kigou", PVTKEITO(ISEQ).Kigou, 0)
				KLF = GBLCoRep.ISEC_CoPrintDataField("KEITOU", PVTKEITO(ISEQ).Meisyou, 0)
				ACPRcou = ACPRcou + 1
				
				sTemp = "(" & Strf(ACPRcou, 2, 0) & "/" & Strf(jPage, 2, 0) & ")"
				
				' Picks the title from the middle digit pair of Syukei. For example, 30105 gives
				' 105\100 = 1, the system-total title. For positive values this matches the
				' (Syukei\100) Mod 100 = 1 test used elsewhere, since 301 Mod 100 is also 1.
				If (PVTKEITO(ISEQ).Syukei Mod 10000) \ 100 = 1 Then
					KLF = GBLCoRep.ISEC_CoPrintDataField("TM", "Ｔ", 0)
					KLF = GBLCoRep.ISEC_CoPrintDataField("TK", "系統熱負荷集計", 0)
				Else
					KLF = GBLCoRep.ISEC_CoPrintDataField("TM", "Ｔ", 0)
					KLF = GBLCoRep.ISEC_CoPrintDataField("TK", "各室熱負荷集計", 0)
				End If
				
				' W1 is the slot on the page and supplies the field suffix, so slot 3 writes
				' KAI03, RMKIGOU03 and so on. i is the row index in PVTSELROOM.
				For W1 = 1 To MaxG
					
					' i is a local that starts at 0 and is not reset per page, so with MaxG 7 the
					' second page starts at row 8.
					i = i + 1
	
					' When the rows run out, the remaining slots of the final page stay blank, but
					' the totals and page output below still run.
					If i <= HCNT Then
						sCnt = W1.ToString("00")
						OBJNM = "KAI" & sCnt
						sTemp = PVTSELROOM(i).ROOMS
						KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, sTemp, 0)
						OBJNM = "RMKIGOU" & sCnt
						sTemp = PVTSELROOM(i).ROOMM
						KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, sTemp, 0)
						OBJNM = "RMMEI" & sCnt
						sTemp = PVTSELROOM(i).ROOM
						KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, sTemp, 0)
						OBJNM = "HOUI" & sCnt
						sTemp = PVTSELROOM(i).Houi
						KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, sTemp, 0)
						
						'負荷計算要求
						If (PVTKEITO(ISEQ).Syukei \ 100) Mod 100 = 1 Then
							KeisanKubun = ACPDATA.Plan.KeisanKubun
						Else
							KeisanKubun = PVTSELROOM(i).KeisanKubun
						End If
	
						MT9 = PVTKEITO(ISEQ).Syukei
						
						' Cooling section, printed for computation kind 1 or 2.
						If KeisanKubun = 1 Or KeisanKubun = 2 Then
							
							'顕熱冷房負荷
							For n = 0 To 3
								STYP1(n) = Strf(PVTSELROOM(i).Iqc(n), 8, 0)
							Next 
							OBJNM = "RSFUKA" & W1.ToString("00")
							' The four column strings go to the slot's RSFUKA field as one list.
							KLF = CoPrint.PrintListBuffer(OBJNM, STYP1, 1, 4, 8)
							
							'外気負荷(冷房)
							OBJNM = "GAIKIS" & W1.ToString("00")
							KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(i).ACPOA, 8, 0), 0)
							' Adds to the cooling outside-air total. In summary mode the one row
							' already holds OATotal.
							PVTTOTAL(1, 6) = PVTTOTAL(1, 6) + PVTSELROOM(i).ACPOA
							'全熱交率（冷房）
							If PVTSELROOM(i).KorituS > 0 Then
								OBJNM = "RITUS" & W1.ToString("00")
								KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(i).KorituS, 5, 1), 0)
							End If
							
							'給気温度（冷房）
							If gblIsMPacGUnitK((PVTKEITO(ISEQ))) And PVTSELROOM(i).Houi = "外気" Then
								
								For n = 0 To 3
									W2GblSyou(n) = DROUND(Gbl_Mech_PlanCondMan.soH(n), 10)
									STYP1(n) = Strf(W2GblSyou(n), 6, 1)
								Next 
								OBJNM = "OSH" & W1.ToString("00")
								KLF = CoPrint.PrintListBuffer(OBJNM, STYP1, 1, 4, 6)
								'室内温度（冷房）
								OBJNM = "RSH" & W1.ToString("00")
								KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(1).Hrs, 6, 1), 0)
								'給気温度差（冷房）
								For n = 0 To 3
									' Worked example: soH 33.0 with row 1's Hrs 26.0 prints a
									' difference of 7.0.
									STYP1(n) = Strf((W2GblSyou(n) - PVTSELROOM(1).Hrs), 6, 1)
								Next 
								OBJNM = "DSH" & W1.ToString("00")
								KLF = CoPrint.PrintListBuffer(OBJNM, STYP1, 1, 4, 6)
							Else
								
								For n = 0 To 3
									STYP1(n) = Strf(PVTSELROOM(i).HsaS(n), 6, 1)
								Next 
								OBJNM = "OSH" & W1.ToString("00")
								KLF = CoPrint.PrintListBuffer(OBJNM, STYP1, 1, 4, 6)
								'室内温度（冷房）
								OBJNM = "RSH" & W1.ToString("00")
								KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(i).Hrs, 6, 1), 0)
								'給気温度差（冷房）
								For n = 0 To 3
									' In this branch OSH prints HsaS and DSH prints the stored
									' difference DhS.
									STYP1(n) = Strf(PVTSELROOM(i).DhS(n), 6, 1)
								Next 
								OBJNM = "DSH" & W1.ToString("00")
								KLF = CoPrint.PrintListBuffer(OBJNM, STYP1, 1, 4, 6)
							End If
							
							'顕熱冷房負荷（給気）
							For n = 0 To 3
								STYP1(n) = Strf(PVTSELROOM(i).Qhs(n), 8, 0)
							Next 
							OBJNM = "OSFUKA" & W1.ToString("00")
							KLF = CoPrint.PrintListBuffer(OBJNM, STYP1, 1, 4, 8)
							
							'顕熱冷房負荷（室内負荷、内部発熱顕熱、外気負荷顕熱）
							
							Dim k As Short 'カウンタ
							Dim MaxPos As Short '最大カウンタの位置
							
							' MaxPos ends at the column with the largest Tqc. The strict > keeps
							' the earliest column on ties, so 500, 800, 800, 700 gives MaxPos 1.
							MaxPos = 0
							For k = 0 To 3
								'初期化
								For n = 0 To 3
									' Each of the four ZSFUKA fields shows only its own column,
									' with the other positions blanked by eight spaces. With k 2
									' and W1 5 the name is ZSFUKA305, because k + 1 is added
									' before concatenation.
									STYP1(n) = "        "
								Next 
								STYP1(k) = Strf(PVTSELROOM(i).Tqc(k), 8, 0)
								OBJNM = "ZSFUKA" & k + 1 & W1.ToString("00")
								KLF = CoPrint.PrintListBuffer(OBJNM, STYP1, 1, 4, 8)
								'集計用データ
	
								PVTTOTAL(1, k + 1) = PVTTOTAL(1, k + 1) + PVTSELROOM(i).Tqc(k)
								If PVTSELROOM(i).Tqc(k) > PVTSELROOM(i).Tqc(MaxPos) Then
									MaxPos = k
								End If
							Next 
							' Underlines the peak column's value inside its field; jmax is MaxPos
							' + 1, so 1 to 4.
							KLF = UnderLine2((MaxPos + 1), "ZSFUKA" & (MaxPos + 1).ToString("0") & W1.ToString("00"))
						End If
						
						
						'潜熱冷房負荷
						If KeisanKubun = 1 Or KeisanKubun = 3 Then
							'貫流熱取得(顕熱暖房負荷）
							OBJNM = "RWFUKA" & W1.ToString("00")
							KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(i).Iqh, 8, 0), 0)
	
							'外気負荷(暖房)
							OBJNM = "GAIKIW" & W1.ToString("00")
							KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(i).ACPOA, 8, 0), 0)
							' Adds the same ACPOA to the heating outside-air total.
							PVTTOTAL(1, 7) = PVTTOTAL(1, 7) + PVTSELROOM(i).ACPOA
							
							
							'全熱交率（暖房）
							If PVTSELROOM(i).KorituW > 0 Then
								OBJNM = "RITUW" & W1.ToString("00")
								KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(i).KorituW, 5, 1), 0)
							End If
							'給気温度（暖房）
							If gblIsMPacGUnitK((PVTKEITO(ISEQ))) Then
								' For the K-type outside-air unit row, the heating supply
								' temperature is woH, and the difference is row 1's Hrw minus that
								' value.
								If PVTSELROOM(i).Houi = "外気" Then
									KMD = DROUND(Gbl_Mech_PlanCondMan.woH, 10)
									OBJNM = "OWH" & W1.ToString("00")
									KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(KMD, 6, 1), 0)
									
									'室内温度（暖房）
									OBJNM = "RWH" & W1.ToString("00")
									KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(1).Hrw, 6, 1), 0)
									'給気温度差（暖房）
									OBJNM = "DWH" & W1.ToString("00")
									KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(1).Hrw - KMD, 6, 1), 0)
								Else
									OBJNM = "OWH" & W1.ToString("00")
									KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(i).HsaW, 6, 1), 0)
									'室内温度（暖房）
									OBJNM = "RWH" & W1.ToString("00")
									KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(i).Hrw, 6, 1), 0)
									'給気温度差（暖房）
									OBJNM = "DWH" & W1.ToString("00")
									KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(i).DhW, 6, 1), 0)
								End If
							Else
								OBJNM = "OWH" & W1.ToString("00")
								KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(i).HsaW, 6, 1), 0)
								'室内温度（暖房）
								OBJNM = "RWH" & W1.ToString("00")
								KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(i).Hrw, 6, 1), 0)
								'給気温度差（暖房）
								OBJNM = "DWH" & W1.ToString("00")
								KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(i).DhW, 6, 1), 0)
							End If
							'顕熱負荷（給気）
							OBJNM = "OWFUKA" & W1.ToString("00")
							KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(i).QhW, 8, 0), 0)
							
							'空調機負荷
							OBJNM = "ZWFUKA" & W1.ToString("00")
							KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTSELROOM(i).Tqh, 8, 0), 0)
							' Heating totals come from Tqh only; heating has a single column.
							PVTTOTAL(1, 5) = PVTTOTAL(1, 5) + PVTSELROOM(i).Tqh
						End If
						
					Else
						Exit For
					End If
					
					'キャンセル確認
					If ChkCancel() = True Then
						KLF = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
						KLF = GBLCoRep.ISEC_CoPrintOut(0)
						KLF = GBLCoRep.ISEC_ExceptionTerm(0)
						KLF = 9
						GoTo Bye
					End If
				Next W1
				
				' Progress is counted per finished page. The clamp keeps the bar at 100 if
				' PVTcount ever passes TPAG.
				PVTcount = PVTcount + 1
				iPercent = Int(PVTcount / TPAG * 100)
				If iPercent > 100 Then iPercent = 100
				ProgressBar1.Value = iPercent
				Refresh()
				
				' Grand totals are printed only on the system's last page.
				If j = jPage Then
					
					'空気線図
					ii = 1
					TVal = PVTTOTAL(1, 1)
					For n = 2 To 4
						If TVal < PVTTOTAL(1, n) Then
							ii = n
							TVal = PVTTOTAL(1, n)
						End If
					Next 
					
					' The totals sections follow the system's KeisanKubun, not the per-row values
					' used above.
					If PVTKEITO(ISEQ).KeisanKubun = 1 Or PVTKEITO(ISEQ).KeisanKubun = 2 Then
						'外気負荷総合計
						OBJNM = "TGAIKIS"
						KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTTOTAL(1, 6), 8, 0), 0)
						
						For n = 1 To 4
							'顕熱冷房負荷総合計
							OBJNM = "TZSFUKA" & strform(n, 1, 0)
							a = PVTTOTAL(1, n)
							KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(a, 8, 0), 0)
						Next 
						
						'合計欄下線追加 2013/9/26
						KLF = GBLCoRep.ISEC_CoGetFieldInfo(1, "TZSFUKA" & ii.ToString("0"), SFUKA, VB_v4x.WorkBuffer(0))
						
						UFIXA(0) = SFUKA(0) + 100 ' X
						UFIXA(1) = SFUKA(3) ' SY
						UFIXA(2) = SFUKA(2) ' CX
						UFIXA(3) = SFUKA(3) ' CY
						
						' Sets the line style before drawing, with the same call UnderLine2 uses.
						KLF = GBLCoRep.ISEC_CoSetLine(0, 10, VB_v4x.WorkBuffer(0))
						KLF = GBLCoRep.ISEC_CoPrintLine(UFIXA(0), UFIXA(1), UFIXA(2), UFIXA(3), VB_v4x.WorkBuffer(0)) ' 出力
					End If
					
					If PVTKEITO(ISEQ).KeisanKubun = 1 Or PVTKEITO(ISEQ).KeisanKubun = 3 Then
						
						'外気負荷総合計
						OBJNM = "TGAIKIW"
						KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(PVTTOTAL(1, 7), 8, 0), 0)
						
						'空調機負荷総合計
						OBJNM = "TZWFUKA"
						a = PVTTOTAL(1, 5)
						KLF = GBLCoRep.ISEC_CoPrintDataField(OBJNM, Strf(a, 8, 0), 0)
						
					End If
				End If
				
				'キャンセル確認
				If ChkCancel() = True Then
					KLF = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
					KLF = GBLCoRep.ISEC_CoPrintOut(0)
					KLF = GBLCoRep.ISEC_ExceptionTerm(0)
					KLF = 9
					Exit For
				End If
				
				iPercent = Int(PVTcount / TPAG * 100)
				If iPercent > 100 Then iPercent = 100
				ProgressBar1.Value = iPercent
				Refresh()
				' A4_FormShort is 184 only while the header, footer and page number are drawn. It
				' goes back to 179, the value ExecPrint's Bye also restores.
				A4_FormShort = 184
				Call PrintSub.gPrintHeadFootPageNo(1, 3)
				A4_FormShort = 179
				KLF = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
				KLF = GBLCoRep.ISEC_CoPrintOut(0)
			Next j
			
' IRC takes KLF: 9 after a cancel, otherwise the code of the last report call, normally
' CoPrintOut.
Bye: 
			IRC = KLF
			GBLDebugTrace.ZZExit((ProcName))
		End If
		
	End Sub
	
	''' <summary>
	''' Sets margins and scale and picks the output target from PVTPrintStatus. It then opens the
	''' report form definition under GBL_SYSD. It returns 9 when giSetObjFileName reports 999, which
	''' FormActivated treats as a stop; otherwise it returns the last setting call's code.
	''' </summary>
	Private Function Prn_Initialize() As Short
		
		GBLDebugTrace.ZZEnt(("Prn_Initialize"))
		
		Dim TMS, MMS As Short
		Dim W1, W2, O_MAI, ZBAI, LMARGN, RMARGN, TMARGN, W3, BMARGN, COLGAP As Integer
		Dim KLF, IRC As Short
		Dim VB6_str, strObjFile As String
		'プリンタ出力
		
		KLF = 0
		Call GBL_Appli.GetPrintMargin(TMS, MMS)
		W1 = 0
		W2 = 0
		ZBAI = 100
		' The output mode decides O_MAI through glGetPrintStatus.
		O_MAI = PrintSub.glGetPrintStatus(PVTPrintStatus)
		Call CoPrint.GetLandscapeMargin(TMS, MMS, LMARGN, RMARGN)
		TMARGN = 0
		W3 = 0
		BMARGN = 0
		COLGAP = 0
		VB6_str = gblAce.GBL_SYSD & "NY09-1.CFX" 'フォームセレクト
		
		'フォームサイ=999
		Dim tmpForm As Form = Me
		' giSetObjFileName also fills PVTTempFile, which FormActivated later passes to
		' gDispPreviewOrPDF.
		If PrintSub.giSetObjFileName(tmpForm, PVTPrintStatus, "ACE ﾊﾟｯｹｰｼﾞ形空気調和機 熱負荷集計表", strObjFile, PVTTempFile) = 999 Then
			KLF = 9
		Else
			' 表示部の定義
			IRC = GBLCoRep.ISEC_CoSetPrinterDriver(2, VB_v4x.WorkBuffer(0))
			KLF = GBLCoRep.ISEC_COINITNAME(W1, W2, O_MAI, ZBAI, LMARGN, RMARGN, TMARGN, W3, BMARGN, COLGAP, VB6_str, strObjFile, 0, "ACE ﾊﾟｯｹｰｼﾞ形空気調和機 熱負荷集計表")
			KLF = GBLCoRep.ISEC_COSetLong(2, 60, 0)
			KLF = GBLCoRep.ISEC_COSetLong(4, 1, 0)
			KLF = GBLCoRep.ISEC_COSetLong(10, &H80000012, 0)
			KLF = GBLCoRep.ISEC_COSetLong(11, &H80000005, 0)
			KLF = GBLCoRep.ISEC_COSetLong(5, 1, 0)
			KLF = GBLCoRep.ISEC_CoSetString(6, "x", 0)
		End If
		
		Prn_Initialize = KLF
		GBLDebugTrace.ZZExit(("Prn_Initialize"))
		
	End Function
	
	
	''' <summary>
	''' Adds each system's page count to TPAG; the caller starts TPAG at 0. Rooms in .ROM that
	''' reference a system through DiscrimNo or DiscrimNoM count once each, plus one for each of
	''' zones 1 to 4 in use. IRC becomes -2 when a work file is missing. File errors are re-raised
	''' with FileErrorMessage text.
	''' </summary>
	Private Sub PageCount(ByRef KCNT As Short, ByRef MaxG As Short, ByRef TPAG As Short, ByRef IRC As Short)
		
		On Error GoTo ErrorHandler
		
		GBLDebugTrace.ZZEnt(("PageCount"))
		
		Dim ii, jPage, jPage2, jPage3 As Short
		Dim ROMFILE, ZONEFILE As Short
		Dim ZONEREC As Short
		Dim errmsg As String
		
		ROMFILE = 0 'ファイルナンバー
		
		errmsg = gblAce.GBL_WorkingDirectory & ".ROM"
		' FileOpenMan reports a failed open with a negative handle, which the next test catches.
		ROMFILE = FileOpenMan(errmsg, "RAND_R", typAcr.RoomConditionRecLength)
		
		If ROMFILE < 0 Then 'ファイルが無い?
			IRC = -2
			GoTo Bye
		End If
		
		'ZONファイルオープン
		errmsg = gblAce.GBL_WorkingDirectory & ".ZON"
		ZONEFILE = FileOpenMan(errmsg, "RAND_R", typAcz.RoomZoneRecLength)
		
		If ZONEFILE < 0 Then 'ファイルが無い?
			IRC = -2
			GoTo Bye
		End If
		
		'//////////////////////////////////////////////////////////////////////////////////////////
		' ＲＯＭレコードに記録されている件数を調べる
		'//////////////////////////////////////////////////////////////////////////////////////////
		ZONEREC = LOF(ROMFILE) / typAcr.RoomConditionRecLength
		
		'機器選択系統数分繰り替えし
		For ii = 1 To KCNT
			
			jPage = 0
			
			For jPage2 = 1 To ZONEREC
				
				PVTROOMC.ROOM.Kai = Space(2) '特殊文字は半角に置き換える
				PVTROOMC.ROOM.Kigou = Space(6) '特殊文字は半角に置き換える
				PVTROOMC.ROOM.Meisyou = Space(20) '    "
				FileGet(ROMFILE, PVTROOMC, jPage2)
				
				If (PVTKEITO(ii).DiscrimNo = PVTROOMC.ACN.DiscrimNo) Or (PVTKEITO(ii).DiscrimNo = PVTROOMC.ACN.DiscrimNoM) Then
					'室数
					jPage = jPage + 1
					
					'ZONの読み込み
					If PVTROOMC.ZoneRecNo > 0 Then
						FileGet(ZONEFILE, PVTROOMZ, PVTROOMC.ZoneRecNo)
						'空調ゾーンの数（個数を調べる
						For jPage3 = 1 To 4
							' A zone counts as in use when UseNo is positive and not 90.
							If PVTROOMZ.Zone(jPage3).UseNo > 0 And PVTROOMZ.Zone(jPage3).UseNo <> 90 Then
								jPage = jPage + 1
							End If
						Next 
					End If
				End If
			Next 
			
			If jPage <> 0 Then
				' A summary-mode system always takes one page, because its rows collapse into one
				' total row. Others take Int((n-1)/MaxG)+1 pages; n 15 with MaxG 7 gives 3.
				If PVTKEITO(ii).Syukei \ 100 Mod 100 = 1 Then
					TPAG = TPAG + 1
				Else
					TPAG = TPAG + Int((jPage - 1) / MaxG) + 1
				End If
			End If
		Next 
		FileClose(ROMFILE)
		FileClose(ZONEFILE)
		
Bye: 
		If ROMFILE > 0 Then
			FileClose(ROMFILE)
		End If
		If ZONEFILE > 0 Then
			FileClose(ZONEFILE)
		End If
		GBLDebugTrace.ZZExit(("PageCount " & CStr(IRC)))
		Exit Sub
		
ErrorHandler: 
		IRC = -2
		Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ROM")
		Err.Raise(Err.Number, Err.Source, Err.Description)
		
	End Sub
	
	'帳票印刷
	Private Function ExecPrint() As Short
		
		' Runs the whole print: reads the systems, counts pages, then builds, sorts and prints
		' each system's rows. It returns COTerm's code on normal completion. Otherwise it returns
		' the failing code after ExceptionTerm at Bye.
		GBLDebugTrace.ZZEnt(("ExecPrint"))
		
		Dim ACPDATA As typAcp.ACPInformRec
		Dim KeiH, SebH, SebG, SebC, CSEL, TPAG, PCNT1, SebI As Short
		Dim IRC As Short
		Dim KLF As Short
		
		IRC = 0
		' Fills PVTKEITO and KeiH. A missing .KEI file gives -1, which skips straight to Bye.
		IRC = ACP9_ReadACPKei(KeiH, PVTKEITO)
		If IRC = 0 Then
			
			PVTcount = 0
			
			' Seven rows per page. The same value feeds PageCount and PrnACP9, so counted and
			' printed pages agree.
			SebG = 7
			
			'ページ数と室数を渡す
			'//////////////////////////////////////////////////////////////////////////////////////////
			'   ページ数と出力データを計算する
			'//////////////////////////////////////////////////////////////////////////////////////////
			PageCount(KeiH, SebG, TPAG, IRC)
			' A failed page count still outputs the current page before terminating.
			If IRC <> 0 Then
				KLF = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
				KLF = GBLCoRep.ISEC_CoPrintOut(0)
				GoTo Bye
			End If
			'//////////////////////////////////////////////////////////////////////////////////////////
			
			If TPAG > 0 Then
				
				
				' Systems whose rows come out empty (SebH 0) are skipped without a page.
				For SebC = 1 To KeiH
					CSEL = SebC
					
					'読込み
					ACP9_ReadACPChk(CSEL, SebH, IRC)
					If IRC <> 0 Then
						KLF = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
						KLF = GBLCoRep.ISEC_CoPrintOut(0)
						GoTo Bye
					End If
					
					If SebH <> 0 Then
						'コピー・帳票出力
						
						For SebI = 0 To 10
							' Clears the totals so one system's sums do not carry into the next.
							PVTTOTAL(0, SebI) = 0
							PVTTOTAL(1, SebI) = 0
						Next 
						' Sorting must precede PrnACP9, which prints rows in array order.
						ACP9RoomSORT2(SebH)
						
						Call PrnACP9(CSEL, SebH, SebG, TPAG, PCNT1, ACPDATA, IRC)
						
						' 9 means the user cancelled and PrnACP9 already output the page, so
						' control goes straight to Bye.
						If IRC = 9 Then
							GoTo Bye
							
						ElseIf IRC <> 0 Then 
							KLF = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
							KLF = GBLCoRep.ISEC_CoPrintOut(0)
							GoTo Bye
						End If
					End If
				Next 
			Else
				
				' 5 marks "nothing to print". FormActivated treats any code above 4 as a stop and
				' goes to its display step.
				IRC = 5
				KLF = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
				KLF = GBLCoRep.ISEC_CoPrintOut(0)
				GoTo Bye
			End If
			
			' Normal completion: COTerm finishes the report, and its code becomes the return
			' value.
			IRC = GBLCoRep.ISEC_COTerm(0)
			FileClose()
			
			ExecPrint = IRC
			GBLDebugTrace.ZZExit(("ExecPrint " & CStr(IRC)))
			Exit Function
			
		End If
Bye: 
		' Cancel, error and no-data paths meet here; A4_FormShort is reset and the report is ended
		' with ExceptionTerm.
		A4_FormShort = 179
		KLF = GBLCoRep.ISEC_ExceptionTerm(0)
		FileClose()
		ExecPrint = IRC
		GBLDebugTrace.ZZExit(("ExecPrint " & CStr(IRC)))
		
	End Function
	
	'式ファイルの数をカウント
	Private Function ACP9_ReadACPKei(ByRef KCNT As Short, ByRef KEITO() As typAck.KeitouInformRec) As Short
		
		' Reads every .KEI record and keeps those with PrintFG 1 and Int(Syukei/10000) = 3,
		' copying the listed fields into KEITO(1..KCNT) in file order. It then sorts them. It
		' returns -1 when the file is missing; file errors are re-raised with FileErrorMessage
		' text.
		Dim GCSAVE As typAck.KeitouInformRec
		
		On Error GoTo ErrorHandler
		
		GBLDebugTrace.ZZEnt(("ACP9_ReadACPKei"))
		'IRC     I     O  ﾘﾀｰﾝｺｰﾄﾞ   (IRC の種類後に定義)
		
		Dim IRC As Short
		Dim ROMKeiF, KeiI, KeiA As Short
		Dim LOC As Short
		
		IRC = 0
		KCNT = 0
		Dim errmsg As String
		errmsg = gblAce.GBL_WorkingDirectory & ".KEI"
		ROMKeiF = FileOpenMan(errmsg, "RAND_R", Len(GCSAVE))
		
		If ROMKeiF < 0 Then 'ファイルが無い?
			IRC = -1
			GoTo Bye
		End If
		
		LOC = LOF(ROMKeiF) / Len(GCSAVE)
		
		For KeiI = 1 To LOC
			' Clears the text fields before each read so the record starts with empty strings.
			GCSAVE.Kigou = ""
			GCSAVE.Meisyou = ""
			FileGet(ROMKeiF, GCSAVE, KeiI)
			' Worked example: Syukei 30105 gives Int(3.0105) = 3 and is kept; 20105 gives 2 and is
			' skipped.
			If GCSAVE.PrintFG = 1 And Int(GCSAVE.Syukei / 10000) = 3 Then
				KCNT = KCNT + 1
				KEITO(KCNT).DiscrimNo = GCSAVE.DiscrimNo
				KEITO(KCNT).Kigou = GCSAVE.Kigou
				KEITO(KCNT).Meisyou = GCSAVE.Meisyou
				KEITO(KCNT).Syukei = GCSAVE.Syukei '号機順にならぶように...
				KEITO(KCNT).RecNo = GCSAVE.RecNo
				
				KEITO(KCNT).Gaichoki = GCSAVE.Gaichoki
				KEITO(KCNT).GaichokiFlag = GCSAVE.GaichokiFlag
				KEITO(KCNT).OndosaFlag = GCSAVE.OndosaFlag
				KEITO(KCNT).NaibuFlag = GCSAVE.NaibuFlag
				
				KEITO(KCNT).KeisanKubun = GCSAVE.KeisanKubun '2011/11/27 追加
				KEITO(KCNT).GaikiYusen = GCSAVE.GaikiYusen '2012/03/02 追加
				KEITO(KCNT).NaibufukaKoryo = GCSAVE.NaibufukaKoryo '2015/01/29 オプション変更内部発熱顕熱　追加
				
			End If
		Next KeiI
		FileClose(ROMKeiF)
		ROMKeiF = 0
		
		Dim Temp(150) As String
		Dim WBUF As typAck.KeitouInformRec
		' Sorting needs at least two entries; with zero or one the file order stands.
		If KCNT >= 2 Then
			For KeiI = 1 To KCNT
				' Every kept record has Syukei\10000 equal to 3, so the three-digit prefix is
				' always "003" and the order is set by the Reform result of Kigou.
				Temp(KeiI) = Strings.Right(CStr(KEITO(KeiI).Syukei \ 10000 + 1000), 3) & ReformStr.Reform(KEITO(KeiI).Kigou, 10)
			Next 
			' Exchange sort: each later entry with a smaller key swaps with position KeiI, and the
			' key array is swapped in step so keys stay with their records.
			For KeiI = 1 To KCNT - 1
				For KeiA = KeiI + 1 To KCNT
					If Temp(KeiI) > Temp(KeiA) Then
						WBUF = KEITO(KeiI)
						KEITO(KeiI) = KEITO(KeiA)
						KEITO(KeiA) = WBUF
						Call Swap.CSwap(Temp(KeiI), Temp(KeiA))
					End If
				Next 
			Next 
		End If
Bye: 
		If ROMKeiF > 0 Then
			FileClose(ROMKeiF)
		End If
		
		ACP9_ReadACPKei = IRC
		GBLDebugTrace.ZZExit(("ACP9_ReadACPKei " & CStr(IRC)))
		
		Exit Function
		
ErrorHandler: 
		IRC = -2
		Err.Description = FileErrorMessage(Err.Number, "作業ファイル KEI")
		Err.Raise(Err.Number, Err.Source, Err.Description)
		
	End Function
	
	'データの読み込み
	Private Function ACP9_ReadACPDT(ByRef ISEQ As Short, ByRef ACPDATA As typAcp.ACPInformRec, ByRef KEITO() As typAck.KeitouInformRec) As Short
		
		' Finds the system's plan record in .ACP. IRC becomes -4 when the file is missing, -5 when
		' no record matches, and -2 with a re-raise on file errors.
		On Error GoTo ErrorHandler
		
		GBLDebugTrace.ZZEnt(("ACP9_ReadACPDT"))
		'IRC     I     O  ﾘﾀｰﾝｺｰﾄﾞ   (IRC の種類後に定義)
		
		Dim IRC As Short
		Dim ACPFIL As Short
		Dim ACPRCnt, Lr As Short
		Dim zCount As Short
		Dim errmsg As String
		
		'ファイルオープン
		'目的：冷媒レコードを取得する
		IRC = 0
		
		errmsg = gblAce.GBL_WorkingDirectory & ".ACP"
		ACPFIL = FileOpenMan(errmsg, "RAND_R", Len(ACPDATA))
		
		If ACPFIL < 0 Then
			IRC = -4
			GoTo Bye
		End If
		ACPRCnt = LOF(ACPFIL) / Len(ACPDATA)
		
		'空気式を検索して冷媒レコードをゲット
		zCount = 0
		For Lr = 1 To ACPRCnt
			FileGet(ACPFIL, ACPDATA, Lr)
			' The first record with the system's DiscrimNo and RoomRecNo 0 is the plan record. The
			' ByRef ACPDATA keeps it for the caller.
			If KEITO(ISEQ).DiscrimNo = ACPDATA.DiscrimNo And ACPDATA.RoomRecNo = 0 Then
				zCount = 1
				Exit For
			End If
		Next 
		If zCount = 0 Then 'レコード無し？
			IRC = -5
		End If
		
Bye: 
		If ACPFIL > 0 Then
			FileClose(ACPFIL)
		End If
		
		ACP9_ReadACPDT = IRC
		GBLDebugTrace.ZZExit(("ACP9_ReadACPDT " & CStr(IRC)))
		
		Exit Function
		
ErrorHandler: 
		IRC = -2
		Err.Description = FileErrorMessage(Err.Number, "作業ファイル ACP")
		Err.Raise(Err.Number, Err.Source, Err.Description)
		
	End Function
	
	'データの読み込み
	Private Sub ACP9_ReadACPChk(ByRef ISEQ As Short, ByRef HCNT As Short, ByRef IRC As Short)
		
		' Builds PVTSELROOM(1..HCNT) for system ISEQ. For each .ROM record with a matching
		' DiscrimNo it reads the zone record and adds one row per qualifying zone. R-type systems
		' also get a unit row per room. Summary systems are then collapsed into row 1, and K-type
		' systems get one outside-air unit row at the end. IRC becomes -2 when .ROM is missing and
		' -3 when .ZON is missing.
		Dim ZONEFILE As Short
		Dim DSW_OA_orgn, DSW_OA_omke As Integer
		
		'ユニットの判定もあり
		On Error GoTo ErrorHandler
		
		GBLDebugTrace.ZZEnt(("ACP9_ReadACPChk"))
		
		Dim ROMFILE, ii, jj, j, jPage As Short
		Dim ZONEREC As Short
		Dim errmsg As String
		Dim OATotal As Integer
		
		'ファイルオープン
		IRC = 0
		HCNT = 0
		OATotal = 0
		
		errmsg = gblAce.GBL_WorkingDirectory & ".ROM"
		ROMFILE = FileOpenMan(errmsg, "RAND_R", typAcr.RoomConditionRecLength)
		
		If ROMFILE < 0 Then 'ファイルが無い?
			IRC = -2
			Exit Sub
		End If
		
		ZONEREC = LOF(ROMFILE) / typAcr.RoomConditionRecLength
		
		For ii = 1 To ZONEREC
			PVTROOMC.ROOM.Kai = Space(2)
			PVTROOMC.ROOM.Kigou = Space(6)
			PVTROOMC.ROOM.Meisyou = Space(20)
			
			FileGet(ROMFILE, PVTROOMC, ii)
			If PVTKEITO(ISEQ).DiscrimNo = PVTROOMC.ACN.DiscrimNo Then
				' jPage is reused here to hold the room's zone record number.
				jPage = PVTROOMC.ZoneRecNo
				
				errmsg = gblAce.GBL_WorkingDirectory & ".ZON"
				
				' The zone file is opened and closed again for each matching room.
				ZONEFILE = FileOpenMan(errmsg, "RAND_R", typAcz.RoomZoneRecLength)
				
				If ZONEFILE < 0 Then 'ファイルが無い?
					IRC = -3
					Exit Sub
				End If
				' 室別ゾーンを用いて負荷計算する
				
				FileGet(ZONEFILE, PVTROOMZ, jPage)
				FileClose(ZONEFILE)
				
				For j = 0 To 4
					
					' And binds tighter than Or. A zone qualifies when UseNo is positive and not
					' 90, and in summary mode zone 0 always qualifies.
					If PVTROOMZ.Zone(j).UseNo > 0 And PVTROOMZ.Zone(j).UseNo <> 90 Or (j = 0 And (PVTKEITO(ISEQ).Syukei \ 100 Mod 100 = 1)) Then
						
						If PVTKEITO(ISEQ).NaibufukaKoryo = 1 Then
							' The two DSW values filled here are added to every cooling column in
							' the non-summary branch below.
							gGetGaichokiFuka(PVTKEITO(ISEQ), PVTROOMC, PVTROOMC.ACN.OA, PVTROOMZ.Zone(j).Area, PVTROOMC.ROOM.MENSEKI, DSW_OA_orgn, DSW_OA_omke)
						End If
						
						HCNT = HCNT + 1
						PVTSELROOM(HCNT).Initialize()
						PVTSELROOM(HCNT).ROOMS = PVTROOMC.ROOM.Kai
						PVTSELROOM(HCNT).ROOMM = PVTROOMC.ROOM.Kigou
						PVTSELROOM(HCNT).ROOM = PVTROOMC.ROOM.Meisyou
						PVTSELROOM(HCNT).Houi = MidDelim(gblAce.GBL_HouiKigou, PVTROOMZ.Zone(j).DirectNo + 1)
						PVTSELROOM(HCNT).HouiIdx = PVTROOMZ.Zone(j).DirectNo
						PVTSELROOM(HCNT).RoomV = PVTROOMC.ROOM.Youseki
						' Worked example: OA 600, zone area 20 and room MENSEKI 60 give 200 before
						' DROUND.
						PVTSELROOM(HCNT).ACPOA = DROUND(PVTROOMC.ACN.OA * PVTROOMZ.Zone(j).Area / PVTROOMC.ROOM.MENSEKI, 1)
						PVTSELROOM(HCNT).ACPQr = PVTROOMC.ACV(0).Qr
						PVTSELROOM(HCNT).ACPVNum = PVTROOMC.ACV(0).VNum
						PVTSELROOM(HCNT).ACPdth = PVTROOMC.ACV(0).dth
						
						PVTSELROOM(HCNT).ACPOA2 = DROUND(PVTROOMC.ACN.OA * PVTROOMZ.Zone(j).Area / PVTROOMC.ROOM.MENSEKI, 1)
						
						' For outdoor-air unit system types the zone keeps no outside air. Its
						' ventilation quantity comes from mlGetACPQr for ROM record ii instead.
						If gblIsPacGaichoKi((PVTKEITO(ISEQ))) Or gblIsMPacGUnitK((PVTKEITO(ISEQ))) Or gblIsMPacGUnitR((PVTKEITO(ISEQ)), 2) Then
							PVTSELROOM(HCNT).ACPOA = 0
							
							PVTSELROOM(HCNT).ACPQr = mlGetACPQr(PVTKEITO(ISEQ), PVTROOMC, PVTROOMZ, ii)
							
						End If
						
						' OATotal later becomes the summary row's ACPOA.
						OATotal = OATotal + PVTSELROOM(HCNT).ACPOA
						
						PVTSELROOM(HCNT).ACPFUKA.qcSH9 = PVTROOMZ.qT.qcSH9
						PVTSELROOM(HCNT).ACPFUKA.qcSH12 = PVTROOMZ.qT.qcSH12
						PVTSELROOM(HCNT).ACPFUKA.qcSH14 = PVTROOMZ.qT.qcSH14
						PVTSELROOM(HCNT).ACPFUKA.qcSH16 = PVTROOMZ.qT.qcSH16
						PVTSELROOM(HCNT).ACPFUKA.qcLH9 = PVTROOMZ.qT.qcLH9
						PVTSELROOM(HCNT).ACPFUKA.qcLH12 = PVTROOMZ.qT.qcLH12
						PVTSELROOM(HCNT).ACPFUKA.qcLH14 = PVTROOMZ.qT.qcLH14
						PVTSELROOM(HCNT).ACPFUKA.qcLH16 = PVTROOMZ.qT.qcLH16
						PVTSELROOM(HCNT).ACPFUKA.qhSH = PVTROOMZ.qT.qhSH
						PVTSELROOM(HCNT).ACPFUKA.qhLH = PVTROOMZ.qT.qhLH
						
						' Summary mode uses the room totals qT, plus a fan addition when the fan
						' flag and type allow it.
						If (PVTKEITO(ISEQ).Syukei \ 100 Mod 100 = 1) Then
							PVTSELROOM(HCNT).Iqc(0) = PVTROOMZ.qT.qcSH9 + PVTROOMZ.qT.qcLH9
							PVTSELROOM(HCNT).Iqc(1) = PVTROOMZ.qT.qcSH12 + PVTROOMZ.qT.qcLH12
							PVTSELROOM(HCNT).Iqc(2) = PVTROOMZ.qT.qcSH14 + PVTROOMZ.qT.qcLH14
							PVTSELROOM(HCNT).Iqc(3) = PVTROOMZ.qT.qcSH16 + PVTROOMZ.qT.qcLH16
							PVTSELROOM(HCNT).Iqh = PVTROOMZ.qT.qhSH + PVTROOMZ.qT.qhLH
							'送風機フラグを見て 加算
							If (PVTROOMC.VRM.FukaKouryo = 1) Then
								If PVTROOMC.VRM.Syubetu = 1 Or PVTROOMC.VRM.Syubetu = 2 Then
									Dim SAVOL As Single
									' Worked example: SAKettei 1000 gives SAVOL 330; with soH(0)
									' 30 and rsh 26, Iqc(0) gains 330 × 4 = 1320 before AROUND.
									SAVOL = PVTROOMC.VRM.SAKettei * 0.33
									PVTSELROOM(HCNT).Iqc(0) = PVTSELROOM(HCNT).Iqc(0) + AROUND(SAVOL * (Gbl_Mech_PlanCondMan.soH(0) - PVTROOMC.RoomIn.rsh), 1) '2013/01/11 メカデータから冷房温度を取得 
									PVTSELROOM(HCNT).Iqc(1) = PVTSELROOM(HCNT).Iqc(1) + AROUND(SAVOL * (Gbl_Mech_PlanCondMan.soH(1) - PVTROOMC.RoomIn.rsh), 1) '2013/01/11 メカデータから冷房温度を取得 
									PVTSELROOM(HCNT).Iqc(2) = PVTSELROOM(HCNT).Iqc(2) + AROUND(SAVOL * (Gbl_Mech_PlanCondMan.soH(2) - PVTROOMC.RoomIn.rsh), 1) '2013/01/11 メカデータから冷房温度を取得 
									PVTSELROOM(HCNT).Iqc(3) = PVTSELROOM(HCNT).Iqc(3) + AROUND(SAVOL * (Gbl_Mech_PlanCondMan.soH(3) - PVTROOMC.RoomIn.rsh), 1) '2013/01/11 メカデータから冷房温度を取得 
									PVTSELROOM(HCNT).Iqh = PVTSELROOM(HCNT).Iqh + AROUND(SAVOL * (PVTROOMC.RoomIn.rwh - Gbl_Mech_PlanCondMan.woH), 1) '2013/01/11 メカデータから暖房温度を取得 
								End If
							End If
						Else
							' Non-summary rows use the zone's own sensible plus latent loads.
							PVTSELROOM(HCNT).Iqc(0) = PVTROOMZ.Zone(j).Qr.qcSH9 + PVTROOMZ.Zone(j).Qr.qcLH9
							PVTSELROOM(HCNT).Iqc(1) = PVTROOMZ.Zone(j).Qr.qcSH12 + PVTROOMZ.Zone(j).Qr.qcLH12
							PVTSELROOM(HCNT).Iqc(2) = PVTROOMZ.Zone(j).Qr.qcSH14 + PVTROOMZ.Zone(j).Qr.qcLH14
							PVTSELROOM(HCNT).Iqc(3) = PVTROOMZ.Zone(j).Qr.qcSH16 + PVTROOMZ.Zone(j).Qr.qcLH16
							PVTSELROOM(HCNT).Iqh = PVTROOMZ.Zone(j).Qr.qhSH + PVTROOMZ.Zone(j).Qr.qhLH
							
							If PVTKEITO(ISEQ).NaibufukaKoryo = 1 Then
								With PVTSELROOM(HCNT)
									.Iqc(0) = .Iqc(0) + DSW_OA_orgn + DSW_OA_omke
									.Iqc(1) = .Iqc(1) + DSW_OA_orgn + DSW_OA_omke
									.Iqc(2) = .Iqc(2) + DSW_OA_orgn + DSW_OA_omke
									.Iqc(3) = .Iqc(3) + DSW_OA_orgn + DSW_OA_omke
								End With
							End If
							
						End If
						'全熱交率
						PVTSELROOM(HCNT).KorituS = PVTROOMC.ACN.ZenkoritsuS
						PVTSELROOM(HCNT).KorituW = PVTROOMC.ACN.ZenkoritsuW
						
						'室内温度（冷房）
						PVTSELROOM(HCNT).Hrs = PVTROOMC.RoomIn.rsh
						PVTSELROOM(HCNT).Hrw = PVTROOMC.RoomIn.rwh
						
						'給気温度（冷房）
						For jj = 0 To 3
							' Worked example: KorituS 60, soH 33 and rsh 26 give 33 − 0.6 × 7 =
							' 28.8, so DhS is 2.8. With KorituS 0, HsaS equals soH.
							PVTSELROOM(HCNT).HsaS(jj) = DROUND(Gbl_Mech_PlanCondMan.soH(jj) - PVTSELROOM(HCNT).KorituS / 100 * (Gbl_Mech_PlanCondMan.soH(jj) - PVTROOMC.RoomIn.rsh), 10)
							'給気温度差（冷房）
							PVTSELROOM(HCNT).DhS(jj) = PVTSELROOM(HCNT).HsaS(jj) - PVTROOMC.RoomIn.rsh
						Next 
						
						'給気温度（暖房）
						PVTSELROOM(HCNT).HsaW = DROUND(Gbl_Mech_PlanCondMan.woH + PVTSELROOM(HCNT).KorituW / 100 * (PVTROOMC.RoomIn.rwh - Gbl_Mech_PlanCondMan.woH), 10)
						'給気温度差（暖房）
						PVTSELROOM(HCNT).DhW = PVTROOMC.RoomIn.rwh - PVTSELROOM(HCNT).HsaW
						
						For jj = 0 To 3
							' The property's GaikifukaFlag selects the factor. ACPOA 200 with DhS
							' 2.8 gives 184.8 with 0.33, or about 186.67 dividing by 3.0, before
							' DROUND.
							If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then
								PVTSELROOM(HCNT).Qhs(jj) = DROUND(0.33 * PVTSELROOM(HCNT).ACPOA * PVTSELROOM(HCNT).DhS(jj), 1)
							Else
								PVTSELROOM(HCNT).Qhs(jj) = DROUND(PVTSELROOM(HCNT).ACPOA * PVTSELROOM(HCNT).DhS(jj) / 3.0, 1)
							End If
							PVTSELROOM(HCNT).Tqc(jj) = PVTSELROOM(HCNT).Iqc(jj) + PVTSELROOM(HCNT).Qhs(jj)
						Next 
						'顕熱負荷（暖房）
						'外気負荷(暖房)
						If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then
							PVTSELROOM(HCNT).QhW = DROUND(0.33 * PVTSELROOM(HCNT).ACPOA * PVTSELROOM(HCNT).DhW, 1)
						Else
							PVTSELROOM(HCNT).QhW = DROUND(PVTSELROOM(HCNT).ACPOA * PVTSELROOM(HCNT).DhW / 3.0, 1)
						End If
						PVTSELROOM(HCNT).Tqh = PVTSELROOM(HCNT).Iqh + PVTSELROOM(HCNT).QhW
						
						' Every row of a room takes the computation kind from index 0 of its zone
						' record.
						PVTSELROOM(HCNT).KeisanKubun = PVTROOMZ.KeisanKubun(0)
						
						
					End If
				Next 
				
				'ユニットの個数分判断
				If gblIsMPacGUnitR((PVTKEITO(ISEQ)), 2) Then
					HCNT = HCNT + 1
					Call mGetGUnitRowR(PVTROOMC, OATotal, PVTSELROOM(HCNT), PVTROOMZ)
				End If
				
			End If
		Next ii
		FileClose(ROMFILE)
		
		' Summary collapse: row 1 keeps its own loads and adds those of rows 2..HCNT, and takes
		' OATotal as its outside air. Qhs and QhW are recomputed with row 1's temperature
		' differences. HCNT becomes 1, so only this total row is printed.
		If HCNT <> 0 And PVTKEITO(ISEQ).Syukei \ 100 Mod 100 = 1 Then
			
			PVTSELROOM(1).ROOMS = Space(2)
			PVTSELROOM(1).ROOMM = Space(6)
			PVTSELROOM(1).ROOM = Space(20)
			PVTSELROOM(1).Houi = Space(4)
			PVTSELROOM(1).HouiIdx = 0
			PVTSELROOM(1).ACPOA = OATotal
			
			For ii = 2 To HCNT
				PVTSELROOM(1).RoomV = PVTSELROOM(1).RoomV + PVTSELROOM(ii).RoomV
				
				For jj = 0 To 3
					PVTSELROOM(1).Iqc(jj) = PVTSELROOM(1).Iqc(jj) + PVTSELROOM(ii).Iqc(jj)
				Next 
				PVTSELROOM(1).Iqh = PVTSELROOM(1).Iqh + PVTSELROOM(ii).Iqh
				
			Next 
			
			For jj = 0 To 3
				If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then
					PVTSELROOM(1).Qhs(jj) = DROUND(0.33 * PVTSELROOM(1).ACPOA * PVTSELROOM(1).DhS(jj), 1)
				Else
					PVTSELROOM(1).Qhs(jj) = DROUND(PVTSELROOM(1).ACPOA * PVTSELROOM(1).DhS(jj) / 3.0, 1)
				End If
				PVTSELROOM(1).Tqc(jj) = PVTSELROOM(1).Iqc(jj) + PVTSELROOM(1).Qhs(jj)
			Next 
			'外気負荷(暖房)
			If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then
				PVTSELROOM(1).QhW = DROUND(0.33 * PVTSELROOM(1).ACPOA * PVTSELROOM(1).DhW, 1)
			Else
				PVTSELROOM(1).QhW = DROUND(PVTSELROOM(1).ACPOA * PVTSELROOM(1).DhW / 3.0, 1)
			End If
			PVTSELROOM(1).Tqh = PVTSELROOM(1).Iqh + PVTSELROOM(1).QhW
			
			
			HCNT = 1
		End If
		
		'個数判定（外気系の場合）
		If gblIsMPacGUnitK((PVTKEITO(ISEQ))) Then
			HCNT = HCNT + 1
			Call mGetGUnitRowK(PVTKEITO(ISEQ), HCNT - 1, PVTSELROOM, PVTSELROOM(HCNT))
		End If
		
Bye: 
		If ROMFILE > 0 Then
			FileClose(ROMFILE)
		End If
		If ZONEFILE > 0 Then
			FileClose(ZONEFILE)
		End If
		GBLDebugTrace.ZZExit(("ACP9_ReadACPChk " & CStr(IRC)))
		
		Exit Sub
		
ErrorHandler: 
		' IRC is set to -2 just before the error is raised again to the caller.
		IRC = -2
		Err.Raise(Err.Number, Err.Source, Err.Description)
	End Sub
	
	
	''' <summary>
	''' Orders PVTSELROOM(1..Num) by floor key, padded room code and direction, using a comb sort
	''' over parallel key strings.
	''' </summary>
	Private Sub ACP9RoomSORT2(ByRef Num As Short)
		Dim STRSORT(6150) As String
		Dim i, j, k, SW, KN As Short
		
		GBLDebugTrace.ZZEnt(("ACP9RoomSORT2"))
		
		For i = 1 To Num
			
			'////////////////////////////////////////////////////////////////////////////////////////////////////
			'　室を任意設定で表示をしなくするかもしれない
			'　表示の順序に並べる事はできるが任意設定の結果、印刷、エラーが発生する　ので / 記号にした
			
			'///////////////////////////////////////////////////////////////////////////////////////////////////////
			KN = PVTSELROOM(i).HouiIdx
			
			' Rows with a blank floor take floor key "99". The outside-air unit row (HouiIdx 50)
			' uses ZZZZZY so it sorts ahead of other blank-floor rows. KN + 1000 is added before
			' concatenation, so direction 3 gives "1003" and 50 gives "1050", keeping the width
			' the same.
			If Trim(PVTSELROOM(i).ROOMS) = "" Then
				If KN = 50 Then
					STRSORT(i) = SelRoomSub.GetRoomSORTKey("99") & ReformStr.Reform("ZZZZZY", 6) & PVTSELROOM(i).ROOMM & KN + 1000 '2012/03/29
				Else
					STRSORT(i) = SelRoomSub.GetRoomSORTKey("99") & ReformStr.Reform("ZZZZZZ", 6) & PVTSELROOM(i).ROOMM & KN + 1000 '2012/03/29
				End If
			Else
				STRSORT(i) = SelRoomSub.GetRoomSORTKey(PVTSELROOM(i).ROOMS) & ReformStr.Reform(PVTSELROOM(i).ROOMM, 6) & KN + 1000
			End If
		Next 
		
		' The gap shrinks by 1.3 each pass, and gaps 9 and 10 become 11. Num 20 gives gaps 15, 11,
		' 8, 6, 4, 3, 2, 1. The sort ends on a gap-1 pass with no swap; Num 0 or 1 runs one empty
		' pass.
		k = Num
		Do 
			If k <= 1 Then
				k = 1
			Else
				k = Int(k / 1.3)
				If k = 9 Or k = 10 Then
					k = 11
				End If
			End If
			
			SW = 0
			For j = 1 To Num - k
				i = j + k
				If STRSORT(j) > STRSORT(i) Then
					' Rows and their keys are swapped together so each key stays with its row.
					ACP9SwapRoom(PVTSELROOM(j), PVTSELROOM(i))
					Call Swap.CSwap(STRSORT(j), STRSORT(i))
					SW = 1
				End If
			Next 
		Loop While (SW = 1 Or k > 1)
		
		GBLDebugTrace.ZZExit(("ACP9RoomSORT2"))
		
	End Sub
	
	''' <summary>
	''' Exchanges two rows through temporaries; the comb sort uses it to move whole rows.
	''' </summary>
	Private Sub ACP9SwapRoom(ByRef strA As M9ACPROOMDT, ByRef StrB As M9ACPROOMDT)
		Dim wRoom As M9ACPROOMDT
		Dim wRoomB As M9ACPROOMDT
		
		GBLDebugTrace.ZZEnt(("ACP9SwapRoom"))
		
		wRoom = strA
		wRoomB = StrB
		strA = wRoomB
		StrB = wRoom
		
		GBLDebugTrace.ZZExit(("ACP9SwapRoom"))
		
	End Sub
	
	Private Function ChkCancel() As Boolean
		
		GBLDebugTrace.ZZEnt(("ChkCancel"))
		
		' DoEvents lets a pending Cancel click run Command1_Click before the flag is read.
		Application.DoEvents()
		ChkCancel = PVTCancelFlag
		
		GBLDebugTrace.ZZExit(("ChkCancel"))
	End Function
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim ans As Short
		
		' Asks for confirmation with wording for preview, PDF or print. Only OK sets the cancel
		' flag, which the print loop sees at its next ChkCancel.
		GBLDebugTrace.ZZStart(("frmMpr6:Command1_Click"))
		
		If PVTPrintStatus = 1 Then
			ans = MsgBox(" プレビューを中断してもよいですか", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Text)
		ElseIf PVTPrintStatus = 2 Then 
			ans = MsgBox(" PDF出力を中断してもよいですか", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Text)
		Else
			ans = MsgBox(" 印刷を中断してもよいですか", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Text)
		End If
		
		If ans = MsgBoxResult.Ok Then
			'戻り値 1 = OK / 2 = Cancel
			PVTCancelFlag = True
		End If
	End Sub
	
	'2011/10/03
	Public Sub FormActivated()
		' Runs the print once. Codes above 4 (9 for cancel or setup failure, 5 for no data) go to
		' Bye, which closes the form and calls gDispPreviewOrPDF. Other nonzero codes go to
		' ErrorHandler, which shows a message, ends the report and closes files without the
		' display step.
		Dim IRC As Short
		Dim Errstr As String
		
		On Error GoTo ErrorHandler
		
		'不要だけど一応。
		GBLDebugTrace.ZZStart(("frmMPrn9:Form_Activate"))
		
		'form_activateを一度だけ処理
		'form_initializeの様なもの
		If PVTFrmActvateFlag = 0 Then
			'コピー・帳票出力
			IRC = GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
			' If the printer is not ready the form just closes, skipping both the print and the
			' display step.
			If IRC <> 0 Then
				Close()
				Exit Sub
			End If
			
			PVTFrmActvateFlag = 1
			
			Label1.Text = "印刷中です"
			If PVTPrintStatus = 1 Then
				Label1.Text = "プレビュー準備中です"
			ElseIf PVTPrintStatus = 2 Then 
				Label1.Text = "PDF出力中です"
			End If
			
			ProgressBar1.Value = 0
			Refresh()
			
			IRC = Prn_Initialize()
			If IRC > 4 Then
				GoTo Bye
			End If
			
			IRC = ExecPrint()
			If IRC > 4 Then
				GoTo Bye
			End If
			If IRC <> 0 Then
				GoTo ErrorHandler
			End If
		End If
		
Bye: 
		Me.Close()
		
		'2013/04/30
		If gblAce.GBL_OldStyle = True Then
			Call PrintSub.gDispPreviewOrPDF(IRC, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 パッケージ形空気調和機 熱負荷集計表", Text)
		Else
			Call PrintSub.gDispPreviewOrPDF(IRC, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 パッケージ形空気調和機 熱負荷集計表(様式 機-027)", Text)
		End If
		Exit Sub
		
ErrorHandler: 
		
		Errstr = "印刷中にエラーが生じました" & vbCr
		Errstr = Errstr & Err.Description & "(" & CStr(Err.Number) & ")" & vbCr
		
		MsgBox(Errstr & vbCr & "印刷を中止します", MsgBoxStyle.Critical, My.Application.Info.ProductName)
		
		' 異常終了
		Call GBLCoRep.ISEC_ExceptionTerm(0)
		FileClose() '2013/08/28 追加 //
		
		Me.Close()
		
	End Sub
	
	'2011/10/03　追加
	Public Sub FormLoad()
		
		' Must run before the form is shown. It binds the label array and resets the record
		' buffers and flags that FormActivated relies on.
		GBLDebugTrace.ZZStart(("frmMPrn9:Form_Load"))
		
		mInitCtrlArray()
		
		Me.PVTROOMC.Initialize()
		PVTROOMZ.Initialize()
		
		PVTFrmActvateFlag = 0
		PVTCancelFlag = False
		PVT_FrmPreview = Nothing
	End Sub
	
	'2011/10/03
	'定型フォーム書式に無い場合 　追加
	Public Sub SetPrintStatus(ByRef intPrint As Short)
		
		' Must be called before the form activates, because FormActivated reads PVTPrintStatus for
		' the printer check, the labels and the output target.
		GBLDebugTrace.ZZEnt(("SetPrintStatus"))
		
		PVTPrintStatus = intPrint
		
		GBLDebugTrace.ZZExit(("SetPrintStatus"))

	End Sub
	'2013/01/07
	Public Property gblsExecActivated() As Boolean
		Get
			' Setting this True before the form activates stops the Activated handler from
			' starting the print.
			gblsExecActivated = PVT_IsExecActivated
		End Get
		Set(ByVal Value As Boolean)
			PVT_IsExecActivated = Value
		End Set
	End Property
	
	'*******************************************************************************************************
	'   フォームプロシージャの定形部分　(Form Activate は　書かないでいい)
	Private Sub frmMPrn9_Activated(ByVal EventSender As Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
		' Makes the Activated event trigger FormActivated only on the first activation.
		If PVT_IsExecActivated = False Then
			PVT_IsExecActivated = True
			FormActivated()
		End If
	End Sub
	
	'*******************************************************************************************************
	
	Private Function mlGetACPQr(ByRef ptKeitou As typAck.KeitouInformRec, ByRef RCR As typAcr.RoomConditionRec, ByRef RZR As typAcz.RoomZoneRec, ByVal piRomRecNo As Short) As Integer
		' Picks the reader by the middle digit pair of Syukei. For example, 30305 gives 303 Mod
		' 100 = 3, which selects the MT variant with its own record layout; any other value
		' selects the P variant.
		GBLDebugTrace.ZZEnt("mlGetACPQr")
		Dim lRetVal As Integer
		
		Dim work As String
		work = CStr(ptKeitou.Syukei)
		If (CLng(work) \ 100 Mod 100) = 3 Then
			lRetVal = mlGetACPQr_MT(ptKeitou, RCR, RZR, piRomRecNo)
		Else
			lRetVal = mlGetACPQr_P(ptKeitou, RCR, RZR, piRomRecNo)
		End If
		
		mlGetACPQr = lRetVal
		
		GBLDebugTrace.ZZExit("mlGetACPQr")
	End Function
	
	Private Function mlGetACPQr_P(ByRef ptKeitou As typAck.KeitouInformRec, ByRef RCR As typAcr.RoomConditionRec, ByRef RZR As typAcz.RoomZoneRec, ByVal piRomRecNo As Short) As Integer
		' Sums VeQ × n over .ACP records for the room's DiscrimNo and ROM record number that have
		' a direction and a nonzero qm or Qh. A record counts only when the first zone with the
		' same direction has UseNo 93. It returns 0 when the file cannot be opened.
		Dim lRetVal As Integer
		Dim lQr As Integer = 0
		
		GBLDebugTrace.ZZEnt("mlGetACPQr_P")
		
		Dim ACPF As Short
		Dim RET As Short
		Dim errmsg As String
		Dim REC As Short
		Dim i As Short
		
		Dim ACPData As New typAcp.ACPInformRec
		ACPData.Initialize()
		
		errmsg = gblAce.GBL_WorkingDirectory & ".ACP"
		ACPF = FileOpenMan(errmsg, "RAND_RW", Len(ACPData))
		
		'ファイルが無い?
		If ACPF < 0 Then
			RET = -1
		Else
			
			REC = LOF(ACPF) / Len(ACPData)
			For i = 1 To REC
				FileGet(ACPF, ACPData, i)
				If ACPData.DiscrimNo = RCR.ACN.DiscrimNo And ACPData.RoomRecNo = piRomRecNo And ACPData.houi <> -1 Then
					If ACPData.Plan.qm <> 0 Or ACPData.Plan.Qh <> 0 Then
						Dim j As Short
						For j = 0 To 4
							' Only the first zone whose DirectNo matches decides. For example, VeQ
							' 300 and n 2 add 600 when that zone's UseNo is 93.
							If RZR.Zone(j).DirectNo = ACPData.houi Then
								If RZR.Zone(j).UseNo = 93 Then
									lQr = lQr + ACPData.Plan.VeQ * ACPData.Plan.n
								End If
								Exit For
							End If
						Next 
					End If
				End If
			Next 
		End If
		
		If ACPF > 0 Then
			FileClose(ACPF)
		End If
		
		lRetVal = lQr
		
		GBLDebugTrace.ZZExit("mlGetACPQr_P")
		mlGetACPQr_P = lRetVal
	End Function
	
	Private Function mlGetACPQr_MT(ByRef ptKeitou As typAck.KeitouInformRec, ByRef RCR As typAcr.RoomConditionRec, ByRef RZR As typAcz.RoomZoneRec, ByVal piRomRecNo As Short) As Integer
		' Same sum as mlGetACPQr_P, but it reads records in the ACPMInformRec layout and also
		' requires a nonzero RoomRecNo.
		Dim lRetVal As Integer
		Dim lQr As Integer = 0
		
		GBLDebugTrace.ZZEnt("mlGetACPQr_MT")
		Dim ACPF As Short
		Dim RET As Short
		Dim errmsg As String
		Dim REC As Short
		Dim i As Short
		
		Dim ACPDataMulti As New typAcp.ACPMInformRec
		ACPDataMulti.Initialize()
		
		errmsg = gblAce.GBL_WorkingDirectory & ".ACP"
		ACPF = FileOpenMan(errmsg, "RAND_RW", Len(ACPDataMulti))
		
		If ACPF < 0 Then 'ファイルが無い?
			RET = -1
		Else
			
			REC = LOF(ACPF) / Len(ACPDataMulti)
			For i = 1 To REC
				FileGet(ACPF, ACPDataMulti, i)
				If ACPDataMulti.DiscrimNo = RCR.ACN.DiscrimNo And ACPDataMulti.RoomRecNo = piRomRecNo Then
					If ACPDataMulti.RoomRecNo <> 0 Then
						If (ACPDataMulti.houi <> -1) Then
							If ACPDataMulti.Plan.qm <> 0 Or ACPDataMulti.Plan.Qh <> 0 Then
								Dim j As Short
								For j = 0 To 4
									If RZR.Zone(j).DirectNo = ACPDataMulti.houi Then
										If RZR.Zone(j).UseNo = 93 Then
											lQr = lQr + ACPDataMulti.Plan.VeQ * ACPDataMulti.Plan.n
										End If
										Exit For
									End If
								Next 
							End If
						End If
					End If
				End If
			Next 
		End If
		
		If ACPF > 0 Then
			FileClose(ACPF)
		End If
		
		lRetVal = lQr
		
		GBLDebugTrace.ZZExit("mlGetACPQr_MT")
		mlGetACPQr_MT = lRetVal
	End Function
	
	'/////////////////////////////////////////////////////////////////////////////////////////
	'アンダーライン追加
	'コピー・帳票出力
	' UnderLine2( 要素数　,  フィールド名)
	Private Function UnderLine2(ByRef jmax As Short, ByRef fieldname As String)
		' Draws a horizontal line inside a four-band field, one band per column, at band jmax. It
		' returns 0 when the line is drawn or jmax is 0, otherwise the failing code.
		GBLDebugTrace.ZZEnt(("UnderLine"))
		Dim FIIA(3) As Integer
		Dim AWORKINT(4) As Integer
		Dim HAJIME As Integer
		
		If jmax = 0 Then
			UnderLine2 = 0
			Exit Function
		End If
		HAJIME = GBLCoRep.ISEC_CoGetFieldInfo(3, fieldname, FIIA, VB_v4x.WorkBuffer(0))
		If HAJIME <> 0 Then
		Else
			AWORKINT(0) = FIIA(0) + 100 ' X
			' Worked example: FIIA(1) 1000, FIIA(3) 1800 and jmax 2 give 1000 + 200 × 2 − 200 =
			' 1200 for both y values.
			AWORKINT(1) = FIIA(1) + ((FIIA(3) - FIIA(1)) / 4 * jmax) - 200 ' SY
			AWORKINT(2) = FIIA(2) ' CX
			AWORKINT(3) = FIIA(1) + ((FIIA(3) - FIIA(1)) / 4 * jmax) - 200 ' CY
			
			HAJIME = GBLCoRep.ISEC_CoSetLine(0, 10, VB_v4x.WorkBuffer(0))
			If HAJIME <> 0 Then GoTo Bye
			HAJIME = GBLCoRep.ISEC_CoPrintLine(AWORKINT(0), AWORKINT(1), AWORKINT(2), AWORKINT(3), VB_v4x.WorkBuffer(0)) ' 出力
			If HAJIME <> 0 Then GoTo Bye
			
			UnderLine2 = 0
			Exit Function
		End If
Bye: 
		UnderLine2 = HAJIME
		GBLDebugTrace.ZZExit(("UnderLine2"))
	End Function
	
	'    ゾーンは判定されていない
	Private Sub mGetGUnitRowR(ByRef PVTROOMC As typAcr.RoomConditionRec, ByRef OATotal As Integer, ByRef SELROOM As M9ACPROOMDT, ByRef PVTROOMZ As typAcz.RoomZoneRec)
		
		' Builds an R-type unit row for one room: the full room outside air with room loads
		' zeroed. It adds that air to OATotal. With KorituS and KorituW 0, HsaS equals soH and
		' HsaW equals woH; OA 600, soH 33 and rsh 26 give DhS 7 and Qhs 0.33 × 600 × 7 = 1386.
		GBLDebugTrace.ZZEnt(("mGetGUnitRowR"))
		
		Dim i As Short
		SELROOM.Initialize()
		SELROOM.ROOMS = PVTROOMC.ROOM.Kai
		SELROOM.ROOMM = PVTROOMC.ROOM.Kigou
		SELROOM.ROOM = PVTROOMC.ROOM.Meisyou
		SELROOM.Houi = "外気"
		SELROOM.HouiIdx = 50
		SELROOM.RoomV = PVTROOMC.ROOM.Youseki
		SELROOM.ACPOA = DROUND(PVTROOMC.ACN.OA, 1)
		
		SELROOM.ACPQr = PVTROOMC.ACV(0).Qr
		SELROOM.ACPVNum = PVTROOMC.ACV(0).VNum
		SELROOM.ACPdth = PVTROOMC.ACV(0).dth
		
		OATotal = OATotal + SELROOM.ACPOA
		
		SELROOM.ACPFUKA.qcSH9 = 0
		SELROOM.ACPFUKA.qcSH12 = 0
		SELROOM.ACPFUKA.qcSH14 = 0
		SELROOM.ACPFUKA.qcSH16 = 0
		SELROOM.ACPFUKA.qcLH9 = 0
		SELROOM.ACPFUKA.qcLH12 = 0
		SELROOM.ACPFUKA.qcLH14 = 0
		SELROOM.ACPFUKA.qcLH16 = 0
		SELROOM.ACPFUKA.qhSH = 0
		SELROOM.ACPFUKA.qhLH = 0
		
		SELROOM.Iqc(0) = 0
		SELROOM.Iqc(1) = 0
		SELROOM.Iqc(2) = 0
		SELROOM.Iqc(3) = 0
		SELROOM.Iqh = 0
		
		SELROOM.KorituS = 0
		SELROOM.KorituW = 0
		
		
		SELROOM.Hrs = PVTROOMC.RoomIn.rsh
		SELROOM.Hrw = PVTROOMC.RoomIn.rwh
		
		For i = 0 To 3
			SELROOM.HsaS(i) = DROUND(Gbl_Mech_PlanCondMan.soH(i) - SELROOM.KorituS / 100 * (Gbl_Mech_PlanCondMan.soH(i) - PVTROOMC.RoomIn.rsh), 10)
			SELROOM.DhS(i) = SELROOM.HsaS(i) - PVTROOMC.RoomIn.rsh
		Next 
		
		'給気温度（暖房）
		SELROOM.HsaW = DROUND(Gbl_Mech_PlanCondMan.woH + SELROOM.KorituW / 100 * (PVTROOMC.RoomIn.rwh - Gbl_Mech_PlanCondMan.woH), 10) '2013/01/11 メカデータから暖房温度を取得
		'給気温度差（暖房）
		SELROOM.DhW = PVTROOMC.RoomIn.rwh - SELROOM.HsaW
		
		For i = 0 To 3
			If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then
				SELROOM.Qhs(i) = DROUND(0.33 * SELROOM.ACPOA * SELROOM.DhS(i), 1)
			Else
				SELROOM.Qhs(i) = DROUND(SELROOM.ACPOA * SELROOM.DhS(i) / 3.0, 1)
			End If
			SELROOM.Tqc(i) = SELROOM.Iqc(i) + SELROOM.Qhs(i)
		Next 
		
		'外気負荷(暖房)
		If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then
			SELROOM.QhW = DROUND(0.33 * SELROOM.ACPOA * SELROOM.DhW, 1)
		Else
			SELROOM.QhW = DROUND(SELROOM.ACPOA * SELROOM.DhW / 3.0, 1)
		End If
		'顕熱負荷（暖房）
		SELROOM.Tqh = SELROOM.Iqh + SELROOM.QhW
		
		SELROOM.KeisanKubun = PVTROOMZ.KeisanKubun(0) '2011/11/27
		
		GBLDebugTrace.ZZExit(("mGetGUnitRowR"))
		
	End Sub
	
	Private Sub mGetGUnitRowK(ByRef ptKeitou As typAck.KeitouInformRec, ByRef ACPRCnt As Short, ByRef PVTSELROOM() As M9ACPROOMDT, ByRef SELROOM As M9ACPROOMDT)
		
		' Builds the K-type outside-air unit row from rows 1..ACPRCnt, summing their ACPOA2-based
		' Qhs, QhW and outside air. Its own loads stay zero, so Tqc and Tqh equal those sums. The
		' computation kind comes from the system.
		GBLDebugTrace.ZZEnt(("mGetGUnitRowK"))
		
		Dim i, j As Short
		SELROOM.Initialize()
		SELROOM.ROOMS = Space(2)
		SELROOM.ROOMM = Space(6)
		SELROOM.ROOM = Space(20)
		SELROOM.Houi = "外気"
		SELROOM.HouiIdx = 50
		SELROOM.RoomV = 0
		SELROOM.ACPOA = 0
		SELROOM.QhW = 0
		SELROOM.ACPQr = 0
		SELROOM.ACPVNum = 0
		SELROOM.ACPdth = 0
		
		SELROOM.ACPFUKA.qcSH9 = 0
		SELROOM.ACPFUKA.qcSH12 = 0
		SELROOM.ACPFUKA.qcSH14 = 0
		SELROOM.ACPFUKA.qcSH16 = 0
		SELROOM.ACPFUKA.qcLH9 = 0
		SELROOM.ACPFUKA.qcLH12 = 0
		SELROOM.ACPFUKA.qcLH14 = 0
		SELROOM.ACPFUKA.qcLH16 = 0
		SELROOM.ACPFUKA.qhSH = 0
		SELROOM.ACPFUKA.qhLH = 0
		
		SELROOM.Iqc(0) = 0
		SELROOM.Iqc(1) = 0
		SELROOM.Iqc(2) = 0
		SELROOM.Iqc(3) = 0
		SELROOM.Iqh = 0
		
		SELROOM.KorituS = 0
		SELROOM.KorituW = 0
		
		SELROOM.Hrs = 0
		SELROOM.Hrw = 0
		
		For i = 0 To 3
			SELROOM.HsaS(i) = 0
			SELROOM.DhS(i) = 0
			SELROOM.Qhs(i) = 0
		Next 
		
		SELROOM.HsaW = 0
		SELROOM.DhW = 0
		
		For j = 1 To ACPRCnt
			For i = 0 To 3
				If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then
					SELROOM.Qhs(i) = SELROOM.Qhs(i) + DROUND(0.33 * PVTSELROOM(j).ACPOA2 * PVTSELROOM(j).DhS(i), 1)
				Else
					SELROOM.Qhs(i) = SELROOM.Qhs(i) + DROUND(PVTSELROOM(j).ACPOA2 * PVTSELROOM(j).DhS(i) / 3.0, 1)
				End If
				' Tqc and Tqh are recomputed on each pass; after the last row they hold the full
				' sums.
				SELROOM.Tqc(i) = SELROOM.Iqc(i) + SELROOM.Qhs(i)
			Next 
			
			'外気負荷(暖房)
			If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then
				SELROOM.QhW = SELROOM.QhW + DROUND(0.33 * PVTSELROOM(j).ACPOA2 * PVTSELROOM(j).DhW, 1)
			Else
				SELROOM.QhW = SELROOM.QhW + DROUND(PVTSELROOM(j).ACPOA2 * PVTSELROOM(j).DhW / 3.0, 1)
			End If
			
			'顕熱負荷（暖房）
			SELROOM.Tqh = SELROOM.Iqh + SELROOM.QhW
			
			SELROOM.ACPOA = SELROOM.ACPOA + PVTSELROOM(j).ACPOA2
		Next 
		SELROOM.KeisanKubun = ptKeitou.KeisanKubun
		
		GBLDebugTrace.ZZExit(("mGetGUnitRowK"))
		
	End Sub
	
	'===============================================================================
	'   機能      :コントロール配列にコントロールをセットする
	'
	'   return    :なし
	'===============================================================================
	Private Sub mInitCtrlArray()
		' Binds the designer labels into lblKeitou, which PrnACP9 writes the system code and name
		' to; FormLoad calls it before any printing.
		GBLDebugTrace.ZZEnt("mInitCtrlArray")
		
		lblKeitou(0) = _lblKeitou_0
		lblKeitou(1) = _lblKeitou_1
		GBLDebugTrace.ZZExit("mInitCtrlArray")
	End Sub
End Class
