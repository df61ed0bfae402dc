' Builds the per-room airflow report for packaged air-conditioner systems and sends it through the
' AppMain.GBLCoRep report library, either to print, to preview or to PDF. On first activation
' FormActivated checks the printer and calls Prn_Initialize to open the layout form. It then calls
' ExecPrint, which reads the selected systems from the .KEI work file, counts pages against the
' .ROM room file, and, for each system, loads its rooms, sorts them and hands them to PrnACP9 to
' fill five rooms per page. Room rows, system records and running totals live in form-level arrays
' that each step fills or clears before the next step reads them. A cancel button sets a flag that
' the print loops poll through ChkCancel.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Friend Class frmMPrn6
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Two header labels: slot 0 shows the system code and slot 1 its name. They stay Nothing until
	''' mInitCtrlArray binds them, so FormLoad must run before PrnACP9 writes their Text.
	''' </summary>
	Public lblKeitou(1) As System.Windows.Forms.Label
	Private PVTCancelFlag As Boolean 'キャンセル要求
	''' <summary>
	''' Is 0 until FormActivated starts the print run and 1 afterwards, so a later activation does
	''' not start a second run.
	''' </summary>
	Private PVTFrmActvateFlag As Short 'フォーム アクティベイトフラグ
    '集計表出力
	Private Structure M9ACPROOMDT
		<VBFixedString(2)> Public ROOMS As String
		<VBFixedString(6)> Public ROOMM As String
		<VBFixedString(20)> Public ROOM As String
		Public RoomV As Single
		Public ACPFUKA As typAcz.HUKAInfRec
		Public ACPOA As Integer
		Public ACPQr As Integer
		Public ACPVNum As Short
		Public ACPdth As Single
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
		Public Tqh As Integer                                          '.TQH
		''' <summary>
		''' Allocates the five arrays with indexes 0 to 3. ACP9_ReadACPChk calls it for every new
		''' row before writing HsaS, DhS and Qhs into that row.
		''' </summary>
		Public Sub Initialize()
			ReDim Iqc(3)
			ReDim HsaS(3)
			ReDim DhS(3)
			ReDim Qhs(3)
			ReDim Tqc(3)
		End Sub
		''' <summary>
		''' Pads the three fixed-length strings to their declared widths of 2, 6 and 20 through
		''' AppUtilForDotNet.setDataWithSpace.
		''' </summary>
		Public Sub setDataForFilePut()
			Call AppUtilForDotNet.setDataWithSpace(ROOMS, 2)
			Call AppUtilForDotNet.setDataWithSpace(ROOMM, 6)
			Call AppUtilForDotNet.setDataWithSpace(ROOM, 20)
		End Sub
	End Structure
    ''' <summary>
    ''' Rooms of the system being printed, used from index 1 to HCNT with at most 1000 rows.
    ''' ACP9_ReadACPChk refills it for each system, ACP9RoomSORT2 reorders it, and only then does
    ''' PrnACP9 read it.
    ''' </summary>
    Private PVTSELROOM(1000) As M9ACPROOMDT '選択室データ
    ''' <summary>
    ''' Systems picked by ACP9_ReadACPKei, kept from index 1 to KCNT in sort-key order. The other
    ''' methods reach a system by its position ISEQ in this array.
    ''' </summary>
    Private PVTKEITO(150) As typAck.KeitouInformRec 'ソートした系統データ

    ''' <summary>
    ''' Scratch records that FileGet overwrites on every .ROM and .ZON read. Callers copy what they
    ''' need into PVTSELROOM before the next read.
    ''' </summary>
    Private PVTROOMC As typAcr.RoomConditionRec '室使用データ
    Private PVTROOMZ As typAcz.RoomZoneRec

    ''' <summary>
    ''' Row 0 is the running total for the whole system, row 1 is printed as the page subtotal, and
    ''' row 2 holds the current room's value. Only columns 5 to 11 are used; they feed report
    ''' columns I, J, K, N, O, P and Q.
    ''' </summary>
    Private PVTTOTAL(2, 13) As Double '集計用
    ''' <summary>
    ''' Indexed as (item, slot, time column). Items 1 to 4 are report columns E to H. Slots 0 and 1
    ''' accumulate over the system's rooms, and slot 2 keeps the current room. Time columns 1 to 4
    ''' follow the fields qcSH9, qcSH12, qcSH14 and qcSH16.
    ''' </summary>
    Private PVTTOTALC(4, 2, 4) As Double '集計用（時刻別・年間）

    ''' <summary>
    ''' Count of pages finished so far across every system. It is divided by TPAG from PageCount to
    ''' set the progress bar.
    ''' </summary>
    Private PVTcount As Short 'プログレスパー表示用
	Private PVTPrintStatus As Short '帳票の出力状態(0:印刷 1:プレビュー　2:PDF)
	Private PVTTempFile As String 'プレビュー用のシート名
    ''' <summary>
    ''' frmMPrn6_Activated sets this so that FormActivated runs only once; it is exposed through
    ''' gblsExecActivated.
    ''' </summary>
    Private PVT_IsExecActivated As Boolean 'Activatedイベントが発生したならtrue

	'プレビューフォームのデフォルトインスタンスを参照する変数
	Private PVT_FrmPreview As Object
	''' <summary>
	''' Returns whatever PVT_FrmPreview holds: Nothing after FormLoad, otherwise the object passed
	''' to PrintSub.gDispPreviewOrPDF at the end of FormActivated.
	''' </summary>
	Public Function goGetFormPreview() As Object
		goGetFormPreview = PVT_FrmPreview
	End Function

	'//////////////////////////////////////////////////////////////
	'機能      : 様式9の書き込み
	'
	'返り値    :実行結果(0:正常 0以外:エラー)
	'
	'//////////////////////////////////////////////////////////////
	Private Sub PrnACP9(ByRef ISEQ As Short, ByRef HCNT As Short, ByRef MaxG As Short, ByRef TPAG As Short, ByRef PCNT1 As Short, ByRef ACPDATA As typAcp.ACPInformRec, ByRef IRC As Short)
		' Writes one system's rooms into the form opened by Prn_Initialize, MaxG rows per page,
		' and prints each page. The caller must have cleared PVTTOTAL and PVTTOTALC and left HCNT
		' sorted rooms in PVTSELROOM. IRC ends as the last report-library return value, or 9 after
		' a cancel, and ExecPrint treats any nonzero value as a failure.
		AppMain.GBLDebugTrace.ZZEnt("PrnACP9")
		
		Dim K As Short
		Dim G As Short
		Dim ic As Short
		Dim J As Short
		Dim IRES As Short
		Dim C As Short
		Dim KCNT As Short
		Dim St2 As String
		Dim PCNT2 As Short
		Dim HUKA As Integer
		Dim StrFrm As String
		Dim StrTMP As String
		Dim Dbuf As Double
		Dim TotalHour As Short
		Dim IHOUR As Short
		Dim TRC As Short
		Dim IKEI As Integer
		Dim IKBN As Short
		Dim ISYUKEI As Integer
		Dim HCNT1 As Integer
		Dim ROMC As Short
		Dim bln_F_AP_AC As Boolean

        ' Starting value for the peak-column index; it is replaced for every room before it is
        ' used.
        TotalHour = 1
		'判別条件
		PCNT2 = 0
		For C = 1 To 10
			PVTTOTAL(1, C) = 0
		Next C
		'系統データ
		IRC = ACP9_ReadACPDT(ISEQ, ACPDATA, PVTKEITO)
		' Stops before printing when the system-level .ACP record is missing (-5) or the file
		' cannot be opened (-4). ACPDATA later supplies the model number and the plan's
		' KeisanKubun.
		If IRC <> 0 Then
			Exit Sub
		End If

		'ページカウント
		KCNT = Int((HCNT - 1) / MaxG) + 1
		' IKEI numbers this system's pages for the "(n/m)" field. bln_F_AP_AC marks the two system
		' types whose outside air ACP9_ReadACPChk forced to 0; the flag zeroes the air-change
		' column and replaces the OA2 total with ***.
		IKEI = 0
		'２０１２／１／２６ＭＯＤ
		bln_F_AP_AC = (typAck.gblIsPacGaichoKi(PVTKEITO(ISEQ)) Or _
						  typAck.gblIsMPacGUnitK(PVTKEITO(ISEQ)))
		For K = 1 To KCNT
			'ヘッダ項目データセット
            lblKeitou(0).Text = PVTKEITO(ISEQ).Kigou
            lblKeitou(1).Text = PVTKEITO(ISEQ).Meisyou

            'ページテータ設定
            StrFrm = ""
			' Called at the top of every page, before any field of that page is set.
			IRES = AppMain.GBLCoRep.ISEC_COPrintForm(StrFrm, 0)
			IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("KeitouKigou", PVTKEITO(ISEQ).Kigou, 0)
            IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("KeitouMei", PVTKEITO(ISEQ).Meisyou, 0)
            IKEI = IKEI + 1
			' For the second of three pages this builds "(" + page 2 + "/" + 3 + ")", with each
			' number formatted by Strf_.Strf at width 2.
			StrFrm = "(" & Strf_.Strf(IKEI, 2, 0) & "/" & Strf_.Strf(KCNT, 2, 0) & ")"
			IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("Page", StrFrm, 0)
			' Because \ binds tighter than Mod, this tests the hundreds-and-thousands part of
			' Syukei. For example, 30123 gives 301 Mod 100 = 1, the equipment-table unit, and only
			' then is the model number printed.
			If PVTKEITO(ISEQ).Syukei \ 100 Mod 100 = 1 Then                 '機器表単位ならプラン名を表示
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("Kataban", ACPDATA.Machine.Kataban, 0)
            End If
			' ROMC walks PVTSELROOM across all pages and is not reset inside the K loop, so each
			' page starts where the previous one stopped. The Exit For ends a short last page.
			For G = 1 To MaxG
				ROMC = ROMC + 1
				If ROMC > HCNT Then Exit For
				' Field names combine the column letter and row G. For example, A3 is the third
				' row's floor and E3-2 is its second time column.
				St2 = "A" & CStr(G)
				StrTMP = PVTSELROOM(ROMC).ROOMS
				IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, StrTMP, 0)
				St2 = "B" & CStr(G)
				StrTMP = PVTSELROOM(ROMC).ROOMM
				IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, StrTMP, 0)
				St2 = "C" & CStr(G)
				StrTMP = PVTSELROOM(ROMC).ROOM
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, StrTMP, 0)
                St2 = "D" & CStr(G)
				Dbuf = PVTSELROOM(ROMC).RoomV
				IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 8, 1), 0)
				IKBN = PVTSELROOM(ROMC).KeisanKubun '２００９／１／１５追加
                ISYUKEI = PVTKEITO(ISEQ).Syukei
                '時刻別冷房負荷
                For J = 1 To 4
					' Prints the raw sensible cooling load for each time column. Only the value
					' adjusted by gdGetValueByCalc (mode 2, with the room's KeisanKubun and the
					' system's Syukei) goes into the totals. Slot 2 keeps that adjusted value for
					' column H and for the peak-column search.
					St2 = "E" & CStr(G) & "-" & CStr(J)
					Select Case J
						Case 1
							Dbuf = PVTSELROOM(ROMC).ACPFUKA.qcSH9 '冷房機器負荷
						Case 2
							Dbuf = PVTSELROOM(ROMC).ACPFUKA.qcSH12 '冷房機器負荷
						Case 3
							Dbuf = PVTSELROOM(ROMC).ACPFUKA.qcSH14 '冷房機器負荷
						Case 4
							Dbuf = PVTSELROOM(ROMC).ACPFUKA.qcSH16 '冷房機器負荷
					End Select
					IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 6, 0), 0)
                    Dbuf = AceSanteiDspSub.gdGetValueByCalc(Dbuf, 2, IKBN, ISYUKEI)
                    PVTTOTALC(1, 0, J) = PVTTOTALC(1, 0, J) + Dbuf
                    PVTTOTALC(1, 1, J) = PVTTOTALC(1, 1, J) + Dbuf
                    PVTTOTALC(1, 2, J) = Dbuf
                Next
                '時刻別冷房全熱
                For J = 1 To 4
                    ' Column F is the total cooling load: the latent part qcLH is added to the
                    ' sensible part for the same time column.
                    St2 = "F" & CStr(G) & "-" & CStr(J)
                    Select Case J
                        Case 1
                            Dbuf = PVTSELROOM(ROMC).ACPFUKA.qcSH9 + PVTSELROOM(ROMC).ACPFUKA.qcLH9 '冷房機器負荷+冷房装置負荷
                        Case 2
                            Dbuf = PVTSELROOM(ROMC).ACPFUKA.qcSH12 + PVTSELROOM(ROMC).ACPFUKA.qcLH12 '冷房機器負荷+冷房装置負荷
                        Case 3
                            Dbuf = PVTSELROOM(ROMC).ACPFUKA.qcSH14 + PVTSELROOM(ROMC).ACPFUKA.qcLH14 '冷房機器負荷+冷房装置負荷
                        Case 4
                            Dbuf = PVTSELROOM(ROMC).ACPFUKA.qcSH16 + PVTSELROOM(ROMC).ACPFUKA.qcLH16 '冷房機器負荷+冷房装置負荷
                    End Select
                    IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 6, 0), 0)
                    Dbuf = AceSanteiDspSub.gdGetValueByCalc(Dbuf, 2, IKBN, ISYUKEI)
                    PVTTOTALC(2, 0, J) = PVTTOTALC(2, 0, J) + Dbuf
                    PVTTOTALC(2, 1, J) = PVTTOTALC(2, 1, J) + Dbuf
                    PVTTOTALC(2, 2, J) = Dbuf
                Next
				'時刻別外気負荷
                For J = 1 To 4
                    St2 = "G" & CStr(G) & "-" & CStr(J)
                    ' Qhs is zero-based, so time column J reads Qhs(J - 1).
                    Dbuf = PVTSELROOM(ROMC).Qhs(J - 1)
                    IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 6, 0), 0)
                    Dbuf = AceSanteiDspSub.gdGetValueByCalc(Dbuf, 2, IKBN, ISYUKEI)
                    PVTTOTALC(3, 0, J) = PVTTOTALC(3, 0, J) + Dbuf
                    PVTTOTALC(3, 1, J) = PVTTOTALC(3, 1, J) + Dbuf
                    PVTTOTALC(3, 2, J) = Dbuf
                Next
                '時刻別全熱負荷
                For J = 1 To 4
                    St2 = "H" & CStr(G) & "-" & CStr(J)
                    '冷房全熱負荷+外気負荷
                    Dbuf = PVTTOTALC(2, 2, J) + PVTTOTALC(3, 2, J)
                    IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 6, 0), 0)
                    Dbuf = AceSanteiDspSub.gdGetValueByCalc(Dbuf, 2, IKBN, ISYUKEI)
                    PVTTOTALC(4, 0, J) = PVTTOTALC(4, 0, J) + Dbuf
                    PVTTOTALC(4, 1, J) = PVTTOTALC(4, 1, J) + Dbuf
                    PVTTOTALC(4, 2, J) = Dbuf
                Next
                TotalHour = MPrnRoomAirVol.gGetHourFromTotalC(PVTTOTALC, 4, 2) '最大負荷時刻の取得
                St2 = "I" & CStr(G)
                Dbuf = PVTTOTALC(4, 2, TotalHour)
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 6, 0), 0)
                Dbuf = AceSanteiDspSub.gdGetValueByCalc(Dbuf, 2, IKBN, ISYUKEI)
                PVTTOTAL(0, 5) = PVTTOTAL(0, 5) + Dbuf
                PVTTOTAL(1, 5) = PVTTOTAL(1, 5) + Dbuf
                St2 = "J" & CStr(G)
					' Outside air (J) and mixed airflow (K) go into the totals without adjustment.
					Dbuf = PVTSELROOM(ROMC).ACPOA
					IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 6, 0), 0)
					PVTTOTAL(0, 6) = PVTTOTAL(0, 6) + Dbuf
					PVTTOTAL(1, 6) = PVTTOTAL(1, 6) + Dbuf
                St2 = "K" & CStr(G)
                Dbuf = PVTSELROOM(ROMC).ACPQr                                           '室負荷（外気含む）
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 6, 0), 0)
					PVTTOTAL(0, 7) = PVTTOTAL(0, 7) + Dbuf
					PVTTOTAL(1, 7) = PVTTOTAL(1, 7) + Dbuf
                St2 = "L" & CStr(G)
                ' Outside-air ratio in percent. For example, OA 200 over Qr 800 gives 25.0; a zero
                ' Qr prints 0 instead of dividing.
                If PVTSELROOM(ROMC).ACPQr = 0 Then                                      '２００９／２／１８追加
                    Dbuf = 0
                Else
                    Dbuf = (PVTSELROOM(ROMC).ACPOA / PVTSELROOM(ROMC).ACPQr) * 100                '換気率（％）
                End If
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 5, 1), 0)

                St2 = "M" & CStr(G)
                ' Air changes per hour, computed as Qr over room volume. For example, 800 over 400
                ' gives 2.0. A zero volume prints 99999, and the bln_F_AP_AC types always print 0.
                If PVTSELROOM(ROMC).RoomV = 0 Then                                     '２００９／２／１８追加
                    Dbuf = 99999
                Else
                    Dbuf = PVTSELROOM(ROMC).ACPQr / PVTSELROOM(ROMC).RoomV                 '換気回数（1／h）
                End If
                If bln_F_AP_AC Then
                    Dbuf = 0
                End If
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 4, 1), 0)              '２００９／２／１８追加
                St2 = "N" & CStr(G)
                ' Columns N to Q print raw outside-air values. Their totals use gdGetValueByCalc
                ' in mode 3 instead of mode 2.
                Dbuf = PVTSELROOM(ROMC).ACPFUKA.qhSH
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 6, 0), 0)        '外気負荷冷房顕熱     ２００８／１１／１６　ＭＯＤ
                Dbuf = AceSanteiDspSub.gdGetValueByCalc(Dbuf, 3, IKBN, ISYUKEI)   '換気代率による補正
                PVTTOTAL(0, 8) = PVTTOTAL(0, 8) + Dbuf
                PVTTOTAL(1, 8) = PVTTOTAL(1, 8) + Dbuf
                St2 = "O" & CStr(G)
                Dbuf = PVTSELROOM(ROMC).ACPFUKA.qhSH + PVTSELROOM(ROMC).ACPFUKA.qhLH     '外気負荷全熱
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 6, 0), 0)        '外気負荷
                Dbuf = AceSanteiDspSub.gdGetValueByCalc(Dbuf, 3, IKBN, ISYUKEI)    '換気代率による補正
                PVTTOTAL(0, 9) = PVTTOTAL(0, 9) + Dbuf
                PVTTOTAL(1, 9) = PVTTOTAL(1, 9) + Dbuf
                PVTTOTAL(2, 9) = Dbuf
                St2 = "P" & CStr(G)
                Dbuf = PVTSELROOM(ROMC).QhW
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 6, 0), 0)        '外気負荷
                Dbuf = AceSanteiDspSub.gdGetValueByCalc(Dbuf, 3, IKBN, ISYUKEI)    '換気代率による補正
                PVTTOTAL(0, 10) = PVTTOTAL(0, 10) + Dbuf
                PVTTOTAL(1, 10) = PVTTOTAL(1, 10) + Dbuf
                PVTTOTAL(2, 10) = Dbuf
                St2 = "Q" & CStr(G)
                ' Column Q sums the room's row-2 O and P values, which were already adjusted in
                ' mode 3, and adjusts that sum again before adding it to the totals.
                Dbuf = PVTTOTAL(2, 9) + PVTTOTAL(2, 10)
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 6, 0), 0)
                Dbuf = AceSanteiDspSub.gdGetValueByCalc(Dbuf, 3, IKBN, ISYUKEI)    '換気代率による補正
                PVTTOTAL(0, 11) = PVTTOTAL(0, 11) + Dbuf
                PVTTOTAL(1, 11) = PVTTOTAL(1, 11) + Dbuf
                St2 = "R" & CStr(G)

				'室負荷（外気冷房CASE）
			    '--------------------------------------------------
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, "", 0)
                Call AceSanteiDspSub.gDisablePrnRowByCalc(G, IKBN, ISYUKEI)
                ' A cancel inside the row loop prints the partly filled page, ends the report with
                ' ISEC_ExceptionTerm and leaves with 9. ExecPrint's error path then runs
                ' ISEC_ExceptionTerm once more.
                If ChkCancel() Then
                    IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
                    IRES = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
                    IRES = AppMain.GBLCoRep.ISEC_ExceptionTerm(0)
                    IRES = 9
                    GoTo PrnACP9_Exit
                End If
            Next                 '枚目
            ' Progress example: 3 pages done of a TPAG of 8 gives Int(37.5) = 37. The clamp keeps
            ' the bar within range if more pages print than PageCount counted.
            PVTcount = PVTcount + 1
            'プログレスバーをチェンジ
            ic = Int(PVTcount / TPAG * 100)
            If ic > 100 Then ic = 100
            ProgressBar1.Value = ic
            Refresh()
            ' On the last page the peak column is taken from the whole system's item 4 totals
            ' (slot 0) and passed to gDrawUnderLine for the TOTAL4 row. The plan's KeisanKubun
            ' decides for equipment-table units and the system's KeisanKubun otherwise; a value of
            ' 3 skips the call.
            If K = KCNT Then
                IHOUR = MPrnRoomAirVol.gGetHourFromTotalC(PVTTOTALC, 4, 0)
                If PVTKEITO(ISEQ).Syukei \ 100 Mod 100 = 1 Then                 '機器表単位の場合のみ実行
                    If ACPDATA.Plan.KeisanKubun <> 3 Then
                        Call MPrnRoomAirVol.gDrawUnderLine(IHOUR, "TOTAL4")
                    End If
                Else
                    If PVTKEITO(ISEQ).KeisanKubun <> 3 Then
                        Call MPrnRoomAirVol.gDrawUnderLine(IHOUR, "TOTAL4")
                    End If
                End If
            End If
            '集計の表示
            If K = KCNT Then
                StrTMP = "合     計"
                TRC = 0
            Else
                StrTMP = "小     計"
                TRC = 1
            End If
            St2 = "GOKEI"
            IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, StrTMP, 0)
            For G = 1 To 4
                For J = 1 To 4
                    St2 = "TOTAL" & CStr(G) & "-" & CStr(J)
                    Dbuf = PVTTOTALC(G, TRC, J)
                    IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 7, 0), 0)
                Next
            Next
            ' Field names TOTALnn are built from J through Strf_.strform and filled from PVTTOTAL
            ' columns 5 to 11.
            For J = 5 To 11
                St2 = "TOTAL" & Strf_.strform(J, 2, 0)
                Dbuf = PVTTOTAL(TRC, J)
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField(St2, Strf_.Strf(Dbuf, 7, 0), 0)
            Next
            ' Sensible heat factor at the system's peak column: the sensible total divided by the
            ' total cooling total. For example, 8000 over 10000 gives 0.800. The old layout
            ' divides by the total rounded with CInt, the new one by the unrounded Double, and a
            ' total that rounds to 0 prints 999.999.
            If K = KCNT Then
                HCNT1 = CInt(PVTTOTALC(2, 0, IHOUR))
                If HCNT1 = 0 Then
                    Dbuf = 999.999
                Else
                    If gblAce.GBL_OldStyle Then
                        Dbuf = PVTTOTALC(1, 0, IHOUR) / HCNT1
                    Else
                        Dbuf = PVTTOTALC(1, 0, IHOUR) / PVTTOTALC(2, 0, IHOUR)
                    End If
                End If
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("SHF", Strf_.Strf(Dbuf, 6, 3), 0)
                If gblAce.GBL_OldStyle Then
                    Dbuf = PVTTOTAL(0, 6)                                                    'OA（給気量）
                    IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("OA", Strf_.Strf(Dbuf, 6, 0), 0)
                End If
                ' System outside-air ratio in percent, from the OA and Qr totals; it is 9999 when
                ' the Qr total is zero. Old layouts print it whole in OA2, or *** for the
                ' bln_F_AP_AC types. New layouts print it to one decimal in OA3 and put dashes in
                ' OA and OA2.
                If PVTTOTAL(0, 7) = 0 Then
                    Dbuf = 9999
                Else
                    Dbuf = (PVTTOTAL(0, 6) / PVTTOTAL(0, 7)) * 100
                End If
                If gblAce.GBL_OldStyle Then
                    If bln_F_AP_AC Then '２０１２／１／２６ＭＯＤ
                        IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("OA2", "***", 0)
                    Else
                        IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("OA2", Strf_.Strf(Dbuf, 3, 0), 0)
                    End If
                Else
                    '２００９／１／１５　補正前、補正後の外気率表示を実装
                    IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("OA3", Strf_.Strf(Dbuf, 5, 1), 0)
                    IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("OA", "  －  ", 0)
                    IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("OA2", " －", 0)
                End If
                ' Sensible over total outside-air load, from the adjusted N and O totals, with the
                ' divisor rounded by CInt. It prints 999.999 when the divisor rounds to 0.
                HCNT1 = CInt(PVTTOTAL(0, 9))
                If HCNT1 = 0 Then
                    Dbuf = 999.999
                Else
                    Dbuf = PVTTOTAL(0, 8) / HCNT1
                End If
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("SHF2", Strf_.Strf(Dbuf, 6, 3), 0)
            End If

            '使用してるゾーンのﾌﾗｸﾞが立っていなければ、そのゾーン列は非表示とする
            If PVTKEITO(ISEQ).Syukei \ 100 Mod 100 = 1 Then                 '機器表単位なら
                Call AceSanteiDspSub.gDisablePrnByCalc(ACPDATA.Plan.KeisanKubun, PVTKEITO(ISEQ).Syukei)
            Else
                Call AceSanteiDspSub.gDisablePrnByCalc(PVTKEITO(ISEQ).KeisanKubun, PVTKEITO(ISEQ).Syukei)
            End If

            ' A cancel between pages prints the current page, ends the report and leaves the page
            ' loop, so IRC becomes 9.
            If ChkCancel() Then
                IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
                IRES = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
                IRES = AppMain.GBLCoRep.ISEC_ExceptionTerm(0)
                IRES = 9
                Exit For
            End If
            'プログレスバーをチェンジ
            ic = Int(PVTcount / TPAG * 100)
            If ic > 100 Then ic = 100
            ProgressBar1.Value = ic
            Refresh()

            ' Every completed page gets its header, footer and page number plus the fixed edition
            ' label in TAIOHNEN before ISEC_CoPrintOut emits it.
            Call PrintSub.gPrintHeadFootPageNo(1, 1)
            IRES = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
            IRES = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
        Next                                '出力ページのための系統数ループ	
PrnACP9_Exit:
        IRC = IRES
		AppMain.GBLDebugTrace.ZZExit("PrnACP9")
		
	End Sub
	
    '機能      : 帳票出力初期処理
    Private Function Prn_Initialize() As Short
        ' Opens the report. It reads the user's margins, converts them for the long-edge layout,
        ' picks the old or new form file and records its name in GBLPrintingFormName, then
        ' initialises the library and sets font size, colours, orientation and the visible layer.
        ' Returns 9 when giSetObjFileName returns 999; otherwise it returns the last library
        ' call's value. FormActivated continues only when that value is 4 or less.
        AppMain.GBLDebugTrace.ZZEnt("Prn_Initialize")
        Dim TmpLMargin As Short
		Dim TmpTMargin As Short
        Dim StartX As Integer
		Dim StartY As Integer
        Dim PLang As Integer
        Dim PWidth As Integer
        Dim PCopies As Integer
		Dim PPaperSize As Integer
		Dim PPaperBin As Integer
        Dim LMargin As Integer
		Dim TMargin As Integer
		Dim PrtStatus As Integer
		Dim PrnFileO As String
		Dim PrnFileN As String
        Dim DrvRet As Short 'プリンタドライバ設定の返り値用
        Dim Iret As Short 'レイアウトマネージャへの返り値用

		Iret = 0

        'マージンセット
        Call AppMain.GBL_Appli.GetPrintMargin(TmpLMargin, TmpTMargin)
		
		StartX = 0
		StartY = 0
		PWidth = 100
		'配置を設定
		PrtStatus = PrintSub.glGetPrintStatus(PVTPrintStatus)
		
		'辺長方向余白のセット
        Call CoPrint.GetLandscapeMargin(TmpLMargin, TmpTMargin, LMargin, TMargin)
		
		PLang = 0
		PCopies = 0
		PPaperSize = 0
		PPaperBin = 0
        ' GBL_OldStyle selects M9.CFX, and otherwise NM9.CFX is used; the same flag later chooses
        ' the matching SHF and outside-air field layout in PrnACP9.
        If (gblAce.GBL_OldStyle) Then
            PrnFileO = gblAce.GBL_SYSD & "M9.CFX"
            AceSanteiDspSub.GBLPrintingFormName = "M9.CFX"
        Else
            PrnFileO = gblAce.GBL_SYSD & "NM9.CFX"
            AceSanteiDspSub.GBLPrintingFormName = "NM9.CFX"
        End If

        'プレビュー（印刷中）画面タイトルセット
        If PrintSub.giSetObjFileName(Me, PVTPrintStatus, "ACE ﾊﾟｯｹｰｼﾞ形空気調和機 各室風量", PrnFileN, PVTTempFile) = 999 Then
            Iret = 9
        Else
            DrvRet = AppMain.GBLCoRep.ISEC_CoSetPrinterDriver(2, VB_v4x.WorkBuffer(0))

            Iret = AppMain.GBLCoRep.ISEC_COINITNAME(StartX, StartY, PrtStatus, _
                                   PWidth, LMargin, TMargin, _
                                   PLang, PCopies, _
                                   PPaperSize, PPaperBin, PrnFileO, PrnFileN, _
                                   0, "ACE ﾊﾟｯｹｰｼﾞ形空気調和機 各室風量")
            '10pt（フォントの大きさセット）
            Iret = AppMain.GBLCoRep.ISEC_COSetLong(2, 60, 0)
            '周波数セット
            Iret = AppMain.GBLCoRep.ISEC_COSetLong(4, 1, 0)
            '用紙色をセット
            Iret = AppMain.GBLCoRep.ISEC_COSetLong(10, &H80000012, 0)
            '文字色をセット
            Iret = AppMain.GBLCoRep.ISEC_COSetLong(11, &H80000005, 0)
            '縦印刷の場合
            Iret = AppMain.GBLCoRep.ISEC_COSetLong(5, 1, 0)
            '別置文字列セット
            Iret = AppMain.GBLCoRep.ISEC_CoSetString(6, "x", 0)
		    '初期状態ではダミーのレイヤをOFF
            Iret = AppMain.GBLCoRep.ISEC_CoLayerVisible("式0", False)
            ' Both layers are hidden first, then exactly one is shown: 式1 when the project's
            ' FuryoFlag is 1, and 式0 otherwise.
            Iret = AppMain.GBLCoRep.ISEC_CoLayerVisible("式1", False)    'Ｔ空調
            If gblAce.GBL_Bukken.FuryoFlag = 1 Then
                Iret = AppMain.GBLCoRep.ISEC_CoLayerVisible("式1", True)     'Ｔ空調
            Else
                Iret = AppMain.GBLCoRep.ISEC_CoLayerVisible("式0", True)
            End If
        End If
        Prn_Initialize = Iret
        AppMain.GBLDebugTrace.ZZExit("Prn_Initialize")
    End Function
	
	'//////////////////////////////////////////////////////////////
	'機能      :頁カウント(KCNT:系統数 TPAG:トータルページ数)
	'
	'返り値    :実行結果(0:正常 0以外:エラー)
	'
	'//////////////////////////////////////////////////////////////
	Private Sub PageCount(ByRef KCNT As Short, ByRef MaxG As Short, ByRef TPAG As Short, ByRef IRC As Short)
		On Error GoTo ErrorHandler
		' Adds to TPAG the pages each of the KCNT systems will need, reading every .ROM record
		' once per system. A room counts when either its DiscrimNo or its DiscrimNoM matches. TPAG
		' is only ever added to, so the caller must start it at 0.
		AppMain.GBLDebugTrace.ZZEnt("PageCount")
		
		Dim ROMF As Short
		Dim C1 As Short
		Dim CC1 As Short
		Dim ROMR As Short
		Dim C2 As Short
		
		ROMF = 0
		
		'*** 基本データ(ROM) ***
        'ファイルオープン
        Dim uf_name As String = gblAce.GBL_WorkingDirectory & ".ROM"
		' IRC becomes -2 when the room file cannot be opened. Any run-time error jumps to
		' ErrorHandler, which sets -2 and raises the error again with a file message.
		ROMF = FILOPEN.FileOpenMan(uf_name, "RAND_R", typAcr.RoomConditionRecLength)                     'RAND_R
		If ROMF < 0 Then
			IRC = -2
		Else
			' Record count equals the file length divided by the fixed record size.
			ROMR = LOF(ROMF) / typAcr.RoomConditionRecLength
			For C1 = 1 To KCNT
				C2 = 0
				For CC1 = 1 To ROMR
					' The three fixed-length strings are reset to spaces before each read, so
					' every record starts from blank text.
					PVTROOMC.Room.Kai = Space(2)
					PVTROOMC.Room.Kigou = Space(6)
					PVTROOMC.Room.Meisyou = Space(20)
					FileGet(ROMF, PVTROOMC, CC1)
					If PVTKEITO(C1).DiscrimNo = PVTROOMC.ACN.DiscrimNo Or PVTKEITO(C1).DiscrimNo = PVTROOMC.ACN.DiscrimNoM Then
						C2 = C2 + 1	'室カウントを進める
					End If
				Next CC1
				' Example: 7 matching rooms with MaxG 5 add Int(6/5)+1 = 2 pages. A system with no
				' rooms adds nothing.
				If C2 <> 0 Then
	                TPAG = TPAG + Int((C2 - 1) / MaxG) + 1	'ページカウントを進める
				End If
	        Next C1
	        FileClose(ROMF)
		End If
		If ROMF > 0 Then
			FileClose(ROMF)
		End If
        AppMain.GBLDebugTrace.ZZExit("PageCount " & CStr(IRC))
		Exit Sub
		
ErrorHandler: 
        IRC = -2
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ROM")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Sub

    End Sub

    '機能      : 帳票出力実行処理(MakeForm)
    '戻り値    :実行結果
    '機能説明  : 帳票の出力を行う。
    Private Function ExecPrint() As Short
        ' Drives the whole report. Returns the ISEC_COTerm result on success, 5 when no system has
        ' any room, 9 after a cancel, or the failing step's code. The ExecPrint_ERR label ends the
        ' report with ISEC_ExceptionTerm and closes every open file.
        AppMain.GBLDebugTrace.ZZEnt("ExecPrint")
        Dim MaxG As Short
        Dim IRC As Short
        Dim ISEQ As Short
        Dim KCNT As Short
        Dim HCNT As Short
        Dim KEY As Short
        Dim I As Short
        Dim J As Short
		Dim TPAG As Short
		Dim ACD6 As typAcp.ACPInformRec
        Dim PCNT1 As Short
        Dim Iret As Short 'レイアウトマネージャへの返り値用

        IRC = 0

        '系統レコード
        IRC = ACP9_ReadACPKei(KCNT, PVTKEITO)
        If IRC <> 0 Then
            GoTo ExecPrint_ERR                                       '集計表用
        End If

        PVTcount = 0
		' Five room rows per page. PageCount and PrnACP9 both receive this value, so the page
		' count and the progress ratio stay consistent.
		MaxG = 5                                                            '機器表単位(MaxG = 5)
		Call PageCount(KCNT, MaxG, TPAG, IRC)
		If IRC <> 0 Then
            Iret = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
            Iret = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
			GoTo ExecPrint_ERR
		End If
		' When TPAG is 0 no system has a room. One page carrying only the edition label is
		' emitted, and the run ends with code 5.
		If TPAG > 0 Then
			For ISEQ = 1 To KCNT
				'判別条件
				Call ACP9_ReadACPChk(ISEQ, HCNT, IRC)
				If IRC <> 0 Then
                    Iret = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
                    Iret = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
					GoTo ExecPrint_ERR
				End If
				' Systems with no rooms are skipped without a page. Before each remaining system
				' is printed, both total arrays are zeroed, because PrnACP9 only adds to slots 0
				' and 1.
				If HCNT <> 0 Then                                                   '対象機器が存在する場合
                    For KEY = 0 To UBound(PVTTOTAL, 1)											'クリア処理
                        For J = 0 To UBound(PVTTOTAL, 2)
                            PVTTOTAL(KEY, J) = 0
                        Next J
                    Next KEY
                    '時刻別
                    For I = 0 To UBound(PVTTOTALC, 1)
                        For KEY = 0 To UBound(PVTTOTALC, 2)
                            For J = 0 To UBound(PVTTOTALC, 3)
                                PVTTOTALC(I, KEY, J) = 0
                            Next J
                        Next KEY
                    Next I

                    ' Sorting must come after ACP9_ReadACPChk fills PVTSELROOM and before PrnACP9
                    ' reads it in row order.
                    Call ACP9RoomSORT2(HCNT)							'室のソート
					'様式No9の帳票書き込み
					Call PrnACP9(ISEQ, HCNT, MaxG, TPAG, PCNT1, ACD6, IRC)
					' A value of 9 means cancel. PrnACP9 has already printed and ended the report,
					' so only the shared exit runs.
					If IRC = 9 Then
						GoTo ExecPrint_ERR
					End If
                    If IRC <> 0 Then
                        Iret = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
                        Iret = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
                        GoTo ExecPrint_ERR
                    End If
                End If
            Next
		Else
            IRC = 5
            Iret = AppMain.GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
            Iret = AppMain.GBLCoRep.ISEC_CoPrintOut(0)
            GoTo ExecPrint_ERR
        End If

        ' On success the report is closed with ISEC_COTerm, and its result becomes the return
        ' value.
        IRC = AppMain.GBLCoRep.ISEC_COTerm(0)
        FileClose()                                         'すべてのファイルを閉じる
        ExecPrint = IRC
        AppMain.GBLDebugTrace.ZZExit("ExecPrint " & CStr(IRC))
		Exit Function
		
ExecPrint_ERR: 
        Iret = AppMain.GBLCoRep.ISEC_ExceptionTerm(0)
        FileClose()                                 'すべてのファイルを閉じる
        ExecPrint = IRC
        AppMain.GBLDebugTrace.ZZExit("ExecPrint " & CStr(IRC))
		Exit Function
		
    End Function

    '機能      : SORTファイルの読み込み
    '返り値    :実行結果(0:正常 0以外:エラー)
    '機能説明  :系統レコードを読み込みKEITOに格納
    ''' <summary>
    '''系統をSORTファイルから読込
    ''' </summary>
    ''' <param name="KCNT">[ /O]:帳票出力系統数</param>
    ''' <param name="KEITO">[ /O]:帳票出力系統ソート配列</param>
    ''' <returns>0:正常
    '''         -1：ファイルオープンエラー
    '''         -2：ファイル読込エラー</returns>
    Private Function ACP9_ReadACPKei(ByRef KCNT As Short, ByRef KEITO() As typAck.KeitouInformRec) As Short
        ' Keeps only systems whose PrintFG is 1 and whose Syukei has 3 in the ten-thousands place.
        ' The listed fields are copied into KEITO from index 1, and KCNT counts them. KEITO must
        ' be large enough for every match; PVTKEITO goes up to index 150.
        On Error GoTo ReadACPKei_ERR
        AppMain.GBLDebugTrace.ZZEnt("ACP9_ReadACPKei")
        Dim KEY As String
        Dim KF As Short
        Dim C As Short
        Dim TKCNT As Short
        Dim IRC As Short
        Dim CC As Short
        Dim WKEIT As typAck.KeitouInformRec
        Dim ISTR() As String

        IRC = 0                                                              'エラーコード初期化
        KCNT = 0
        'ファイルオープン
        Dim uf_name As String = gblAce.GBL_WorkingDirectory & ".KEI"
        KF = FILOPEN.FileOpenMan(uf_name, "RAND_R", Len(WKEIT))
        If KF < 0 Then
            IRC = -1
        Else
            'ユニット機器番号、系統記号、系統名称等を読込
            TKCNT = LOF(KF) / Len(WKEIT)
            For C = 1 To TKCNT
                WKEIT.Kigou = ""
                WKEIT.Meisyou = ""
                FileGet(KF, WKEIT, C)

                '機器表作成がONの時
                If WKEIT.PrintFG = 1 And (Int(WKEIT.Syukei / 10000) = 3) Then     '機器表単位、系統をセット
                    KCNT = KCNT + 1
                    KEITO(KCNT).DiscrimNo = WKEIT.DiscrimNo
                    KEITO(KCNT).Kigou = WKEIT.Kigou
                    KEITO(KCNT).Meisyou = WKEIT.Meisyou
                    KEITO(KCNT).Syukei = WKEIT.Syukei
                    KEITO(KCNT).RecNo = WKEIT.RecNo
                    KEITO(KCNT).Gaichoki = WKEIT.Gaichoki
                    KEITO(KCNT).GaichokiFlag = WKEIT.GaichokiFlag
                    KEITO(KCNT).OndosaFlag = WKEIT.OndosaFlag
                    KEITO(KCNT).NaibuFlag = WKEIT.NaibuFlag
                    '２００８／１／１６追加
                    KEITO(KCNT).KeisanKubun = WKEIT.KeisanKubun
                    KEITO(KCNT).GaikiYusen = WKEIT.GaikiYusen
                    KEITO(KCNT).NaibufukaKoryo = WKEIT.NaibufukaKoryo
                End If
            Next
            FileClose(KF)
            KF = 0

            'ソート処理
            ReDim ISTR(150)
            ' The sort key is the ten-thousands part of Syukei as three digits followed by Kigou
            ' reformatted to 10 characters; for example, Syukei 30123 gives "003". The pairwise
            ' exchange swaps records and keys together so they stay aligned, and fewer than two
            ' systems need no sort.
            If KCNT >= 2 Then
                For C = 1 To KCNT
                    KEY = Strings.Right(((KEITO(C).Syukei \ 10000) + 1000), 3) & ReformStr.Reform(KEITO(C).Kigou, 10)
                    ISTR(C) = KEY
                Next C
                For C = 1 To KCNT - 1
                    For CC = C + 1 To KCNT
                        If ISTR(C) > ISTR(CC) Then
                            WKEIT = KEITO(C)
                            KEITO(C) = KEITO(CC)
                            KEITO(CC) = WKEIT
                            Swap.CSwap(ISTR(C), ISTR(CC))
                        End If
                    Next CC
                Next C
            End If
        End If
        If KF > 0 Then
            FileClose(KF)
        End If
        ACP9_ReadACPKei = IRC
        AppMain.GBLDebugTrace.ZZExit("ACP9_ReadACPKei " & CStr(IRC))
        Exit Function

ReadACPKei_ERR:
        ' Any run-time error while reading sets -2 and raises the error again with a message
        ' naming the KEI work file.
        IRC = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業ファイル KEI")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function

    End Function

    '機能      : 系統の機器データ(ACP)の読み込み
    '返り値    :実行結果(0:正常 -4:ファイルオープンエラー -5:該当データなし)
    Private Function ACP9_ReadACPDT(ByRef ISEQ As Short, ByRef ACPDATA As typAcp.ACPInformRec, ByRef KEITO() As typAck.KeitouInformRec) As Short
        ' Scans .ACP for the first record with the system's DiscrimNo and RoomRecNo 0 and leaves
        ' it in ACPDATA. If none matches, including when the file is empty, ACPDATA holds whatever
        ' was last read and -5 is returned.
        On Error GoTo ReadACPDT_ERR
        AppMain.GBLDebugTrace.ZZEnt("ACP9_ReadACPDT")
        Dim IRC As Short
        Dim ACPF As Short
        Dim IFND As Short
        Dim ACPC As Short
        Dim C As Short

        IRC = 0
        'ファイルオープン
        Dim uf_name As String = gblAce.GBL_WorkingDirectory & ".ACP"
        ACPF = FILOPEN.FileOpenMan(uf_name, "RAND_R", Len(ACPDATA))
        If ACPF < 0 Then
            IRC = -4
        Else
            ACPC = LOF(ACPF) / Len(ACPDATA)
            IFND = 0
            For C = 1 To ACPC
                FileGet(ACPF, ACPDATA, C)
                If KEITO(ISEQ).DiscrimNo = ACPDATA.DiscrimNo And ACPDATA.RoomRecNo = 0 Then
                    IFND = 1
                    Exit For
                End If
            Next C
            If IFND = 0 Then
                IRC = -5
            End If
        End If
        If ACPF > 0 Then
            FileClose(ACPF)
        End If
        ACP9_ReadACPDT = IRC
        AppMain.GBLDebugTrace.ZZExit("ACP9_ReadACPDT " & CStr(IRC))
        Exit Function

ReadACPDT_ERR:
        IRC = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業ファイル ACP")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function

    End Function

	'//////////////////////////////////////////////////////////////
	'機能      :室データの読み込み
	'
	'返り値    :実行結果(0:正常 0以外:エラー)
	'
	'//////////////////////////////////////////////////////////////
    Private Sub ACP9_ReadACPChk(ByRef ISEQ As Short, ByRef HCNT As Short, ByRef IRC As Short)
        ' Fills PVTSELROOM from index 1 with every .ROM room whose DiscrimNo matches system ISEQ,
        ' and sets HCNT to their count. For each room it reads the zone record from .ZON and
        ' derives the loads and per-time-column outside-air values that PrnACP9 prints. Returns -2
        ' if .ROM will not open and -3 if .ZON will not open.
        On Error GoTo ACP9_ReadACPChk_ERR
        AppMain.GBLDebugTrace.ZZEnt("ACP9_ReadACPChk")
        Dim PKF As Short
        Dim C As Short
        Dim PRCNT As Short
        Dim PRMF As Short
        Dim ZS1 As Integer
        Dim ZS2 As Integer
        Dim ZoneL As Integer
        Dim ZoneLH As Integer
        Dim i As Short
        Dim J As Short
		
		IRC = 0

        '初期化
        HCNT = 0
		
		'*** 基本データ(ROM) ***
		
		'ファイルオープン
        Dim uf_name As String = gblAce.GBL_WorkingDirectory & ".ROM"
		PKF = FILOPEN.FileOpenMan(uf_name, "RAND_R", typAcr.RoomConditionRecLength)
		If PKF < 0 Then
			IRC = -2
			Exit Sub
		End If
		
        PRCNT = LOF(PKF) / typAcr.RoomConditionRecLength
        For C = 1 To PRCNT
            '室使用データ(ROM)読込
            '初期化
            PVTROOMC.Room.Kai = Space(2)
            PVTROOMC.Room.Kigou = Space(6)
            PVTROOMC.Room.Meisyou = Space(20)

            FileGet(PKF, PVTROOMC, C)

            ' Only the primary DiscrimNo is compared here, whereas PageCount also accepts
            ' DiscrimNoM, so the two room counts can differ.
            If PVTKEITO(ISEQ).DiscrimNo = PVTROOMC.ACN.DiscrimNo Then

                '選択室情報クリア処理
                HCNT = HCNT + 1                                                      '室数のインクリメント
                PVTSELROOM(HCNT).Initialize()
                '
                PVTSELROOM(HCNT).ROOMS = PVTROOMC.Room.Kai                                '室情報(階)をセット
                PVTSELROOM(HCNT).ROOMM = PVTROOMC.Room.Kigou                              '室情報(記号)をセット
                PVTSELROOM(HCNT).ROOM = PVTROOMC.Room.Meisyou
                PVTSELROOM(HCNT).RoomV = PVTROOMC.Room.Youseki                            '２００９／２／２３追加
                PVTSELROOM(HCNT).ACPOA = PVTROOMC.ACN.OA                                  '外気量
                PVTSELROOM(HCNT).ACPQr = PVTROOMC.ACV(0).Qr                               '室混合量(外気含む)
                PVTSELROOM(HCNT).ACPVNum = PVTROOMC.ACV(0).VNum                           '室代表ゾーン番号
                PVTSELROOM(HCNT).ACPdth = PVTROOMC.ACV(0).dth                             '全熱負荷（外気による負荷除く）

                'ゾーン読込み
                Dim ZONER As Short
                ' ZoneRecNo is the record number of this room's zone data. .ZON is opened, read
                ' and closed again for every matched room.
                ZONER = PVTROOMC.ZoneRecNo
                Dim uf_name3 As String = gblAce.GBL_WorkingDirectory & ".ZON"
				PRMF = FILOPEN.FileOpenMan(uf_name3, "RAND_R", typAcz.RoomZoneRecLength)
				If PRMF < 0 Then
					IRC = -3
					Exit Sub
				End If
                '２００９／３／３変更
                FileGet(PRMF, PVTROOMZ, ZONER)

                FileClose(PRMF)

                '内部負荷の計算方法が'１'の場合、ゾーンから全熱負荷（内部負荷）を計算する。
                If PVTKEITO(ISEQ).NaibufukaKoryo = 1 Then
                    ZS1 = 0
                    ZS2 = 0
                    ZoneL = 0            '２００９／２／２５追加
                    ZoneLH = 0
                    For J = 0 To 4
                        Call ACUInpRoom.gGetGaichokiFuka(PVTKEITO(ISEQ), PVTROOMC, PVTROOMC.ACN.OA, PVTROOMZ.Zone(J).Area, PVTROOMC.ROOM.MENSEKI, ZS1, ZS2)
                        ZoneL = ZoneL + ZS1
                        ZoneLH = ZoneLH + ZS2
					Next J
				End If
                '２０１２／１／２６ＭＯＤ
                If typAck.gblIsPacGaichoKi(PVTKEITO(ISEQ)) Or _
                   typAck.gblIsMPacGUnitK(PVTKEITO(ISEQ)) Then
                    ' For these two system types the room's outside air is set to 0 and Qr comes
                    ' from mlGetACPQr using .ROM record C. With ACPOA at 0, the Qhs and QhW values
                    ' computed below also come out 0.
                    PVTSELROOM(HCNT).ACPOA = 0
                    PVTSELROOM(HCNT).ACPQr = mlGetACPQr(PVTKEITO(ISEQ), PVTROOMC, PVTROOMZ, C)
                End If

                ' Loads are copied from the zone record's QT block. The NaibufukaKoryo sums, if
                ' any, are added on top right after.
                PVTSELROOM(HCNT).ACPFUKA.qcSH9 = PVTROOMZ.QT.qcSH9                      '冷房機器負荷
                PVTSELROOM(HCNT).ACPFUKA.qcSH12 = PVTROOMZ.QT.qcSH12                    '冷房機器負荷
                PVTSELROOM(HCNT).ACPFUKA.qcSH14 = PVTROOMZ.QT.qcSH14                    '冷房機器負荷
                PVTSELROOM(HCNT).ACPFUKA.qcSH16 = PVTROOMZ.QT.qcSH16                    '冷房機器負荷
                PVTSELROOM(HCNT).ACPFUKA.qcLH9 = PVTROOMZ.QT.qcLH9                      '冷房装置負荷
                PVTSELROOM(HCNT).ACPFUKA.qcLH12 = PVTROOMZ.QT.qcLH12                    '冷房装置負荷
                PVTSELROOM(HCNT).ACPFUKA.qcLH14 = PVTROOMZ.QT.qcLH14                    '冷房装置負荷
                PVTSELROOM(HCNT).ACPFUKA.qcLH16 = PVTROOMZ.QT.qcLH16                    '冷房装置負荷
                PVTSELROOM(HCNT).ACPFUKA.qhSH = PVTROOMZ.QT.qhSH                        '外気負荷      '２００８／１１／１６　ＭＯＤ
                PVTSELROOM(HCNT).ACPFUKA.qhLH = PVTROOMZ.QT.qhLH                        '外気負荷      '２００８／１１／１６　ＭＯＤ
                '内部負荷の計算方法が'１'の場合、ゾーンから全熱負荷（内部負荷）を計算する。
                If PVTKEITO(ISEQ).NaibufukaKoryo = 1 Then
                    With PVTSELROOM(HCNT).ACPFUKA
                        .qcSH9 = .qcSH9 + ZoneL
                        .qcSH12 = .qcSH12 + ZoneL
                        .qcSH14 = .qcSH14 + ZoneL
                        .qcSH16 = .qcSH16 + ZoneL
                        .qcLH9 = .qcLH9 + ZoneLH
                        .qcLH12 = .qcLH12 + ZoneLH
                        .qcLH14 = .qcLH14 + ZoneLH
                        .qcLH16 = .qcLH16 + ZoneLH
                    End With
                End If
                '２００８／１／２６追加
                PVTSELROOM(HCNT).KorituS = PVTROOMC.ACN.ZenkoritsuS
                PVTSELROOM(HCNT).KorituW = PVTROOMC.ACN.ZenkoritsuW
                '２００８／７／５追加
                PVTSELROOM(HCNT).Hrs = PVTROOMC.RoomIn.rsh
                PVTSELROOM(HCNT).Hrw = PVTROOMC.RoomIn.rwh

                ' Summer supply enthalpy per time column: outdoor soH(i) moved toward room rsh by
                ' KorituS percent. For example, soH 60, rsh 50 and KorituS 70 give 60 - 0.7*10 =
                ' 53 before DROUND, so DhS is 3.
                For i = 0 To 3
                    '２００８／７／７　ＭＯＤ
                    PVTSELROOM(HCNT).HsaS(i) = Round.DROUND(Gbl_OND.Gbl_Mech_PlanCondMan.soH(i) - (PVTSELROOM(HCNT).KorituS / 100 * (Gbl_OND.Gbl_Mech_PlanCondMan.soH(i) - PVTROOMC.RoomIn.rsh)), 10)
                    PVTSELROOM(HCNT).DhS(i) = PVTSELROOM(HCNT).HsaS(i) - PVTROOMC.RoomIn.rsh
                Next
                With PVTSELROOM(HCNT)
                    ' Winter supply enthalpy moves from outdoor woH toward room rwh by KorituW
                    ' percent. For example, woH 10, rwh 40 and KorituW 50 give 25, so DhW is 15.
                    .HsaW = Round.DROUND(Gbl_OND.Gbl_Mech_PlanCondMan.woH + .KorituW / 100 * (PVTROOMC.RoomIn.rwh - Gbl_OND.Gbl_Mech_PlanCondMan.woH), 10)
                    .DhW = PVTROOMC.RoomIn.rwh - .HsaW
                End With
                ' Outside-air load equals airflow times enthalpy difference, using a factor of
                ' 0.33 when GaikifukaFlag is 1 and a division by 3 otherwise. For example, OA 300
                ' and DhS 3 give 297 in the first case and 300 in the second.
                For i = 0 To 3
                    If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then
                        PVTSELROOM(HCNT).Qhs(i) = Round.DROUND(0.33 * PVTSELROOM(HCNT).ACPOA * PVTSELROOM(HCNT).DhS(i), 1) '２００８／７／７　ＭＯＤ
                    Else
                        PVTSELROOM(HCNT).Qhs(i) = Round.DROUND(PVTSELROOM(HCNT).ACPOA * PVTSELROOM(HCNT).DhS(i) / 3, 1)    '２００８／７／７　ＭＯＤ
                    End If
                Next
                If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then
                    PVTSELROOM(HCNT).QhW = Round.DROUND(0.33 * PVTSELROOM(HCNT).ACPOA * PVTSELROOM(HCNT).DhW, 1)         '２００８／７／７　ＭＯＤ
                Else
                    PVTSELROOM(HCNT).QhW = Round.DROUND(PVTSELROOM(HCNT).ACPOA * PVTSELROOM(HCNT).DhW / 3, 1)            '２００８／７／７　ＭＯＤ
                End If

                '機器表単位なら機器表の計算区分で演算
                If (PVTKEITO(ISEQ).Syukei Mod 10000) \ 100 = 1 Then
                    PVTSELROOM(HCNT).KeisanKubun = (PVTROOMC.ACN.Calc - 1) Mod 3 + 1 '２００９／１／１５機器表単位では機器の計算区分値
                Else
                    PVTSELROOM(HCNT).KeisanKubun = PVTROOMZ.KeisanKubun(0)            '２００９／１／１５機器表単位以外はゾーンの計算区分値
                End If
            End If
		Next C
		
        FileClose(PKF)

        If PKF > 0 Then
            FileClose(PKF)
        End If

        If PRMF > 0 Then
            FileClose(PRMF)
        End If
        AppMain.GBLDebugTrace.ZZExit("ACP9_ReadACPChk " & CStr(IRC))
        Exit Sub

ACP9_ReadACPChk_ERR:
        IRC = -2
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Sub

    End Sub
    '機能      :選択室を室番号でソートする
    Private Sub ACP9RoomSORT2(ByRef Num As Short)
        ' Comb sort over PVTSELROOM(1..Num). The key is the floor key from
        ' SelRoomSub.GetRoomSORTKey plus the room code, and Stab holds the keys and is swapped
        ' alongside the rows so they stay aligned.
        AppMain.GBLDebugTrace.ZZEnt("ACP9RoomSORT2")
        Dim Stab(1000) As String
        Dim I As Short
        Dim J As Short
        Dim L As Short
        Dim flg As Short

        For I = 1 To Num
            Stab(I) = SelRoomSub.GetRoomSORTKey(PVTSELROOM(I).ROOMS) & PVTSELROOM(I).ROOMM
        Next I

		'シェルソート
		L = Num
		' The gap shrinks by a factor of 1.3 each pass, and 9 or 10 is raised to 11. For example,
		' Num 12 gives gaps 11, 8, 6, 4, 3, 2, then 1 until a pass swaps nothing. Num 0 or 1 makes
		' one empty pass and stops.
		Do 
			If L <= 1 Then
				L = 1
			Else
				L = Int(L / 1.3)
				If L = 9 Or L = 10 Then L = 11
			End If
			flg = 0
			For I = 1 To Num - L
				J = I + L
				If Stab(I) > Stab(J) Then
					ACP9SwapRoom(PVTSELROOM(I), PVTSELROOM(J))
					Swap.CSwap(Stab(I), Stab(J))
					flg = 1
				End If
			Next 
		Loop Until flg = 0 And L <= 1
		AppMain.GBLDebugTrace.ZZExit("ACP9RoomSORT2")
        
    End Sub
    '機能      :データ入れ替え
    Private Sub ACP9SwapRoom(ByRef strA As M9ACPROOMDT, ByRef StrB As M9ACPROOMDT)
        ' Exchanges two rows through temporaries. Both arguments are ByRef, so the caller's array
        ' slots themselves change places.
        AppMain.GBLDebugTrace.ZZEnt("ACP9SwapRoom")
        Dim TmpA As M9ACPROOMDT
        Dim TmpB As M9ACPROOMDT

		TmpA = strA
		TmpB = StrB
		strA = TmpB
		StrB = TmpA
        AppMain.GBLDebugTrace.ZZExit("ACP9SwapRoom")
    End Sub

    '機能      :中断要求チェック
    Private Function ChkCancel() As Boolean
        ' DoEvents lets a pending Command1 click run during the long print loops; that click is
        ' the only place that sets PVTCancelFlag.
        AppMain.GBLDebugTrace.ZZEnt("ChkCancel")
        System.Windows.Forms.Application.DoEvents()

        ChkCancel = PVTCancelFlag
        AppMain.GBLDebugTrace.ZZExit("ChkCancel")
    End Function

    '機能      :印刷中止ボタンクリック
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Style 33 shows OK and Cancel with a question icon. Only OK (1) raises the cancel flag,
        ' and the message wording follows PVTPrintStatus.
        AppMain.GBLDebugTrace.ZZStart("frmMpr6:Command1_Click")
        Dim Response As Short

        'キャンセル要求フラグオン
        If PVTPrintStatus = 1 Then
            Response = MsgBox(" プレビューを中断してもよいですか", 33, Me.Text)
        ElseIf PVTPrintStatus = 2 Then
            Response = MsgBox(" PDF出力を中断してもよいですか", 33, Me.Text)
        Else
            Response = MsgBox(" 印刷を中断してもよいですか", 33, Me.Text)
        End If
        If Response = 1 Then
            PVTCancelFlag = True
        End If

    End Sub

    '機能      :起動処理
    Public Sub FormActivated()
        ' Runs the print once. It checks printer readiness for the chosen output mode and closes
        ' the form if the check fails, shows a status text per mode, then calls Prn_Initialize and
        ' ExecPrint in that order.
        On Error GoTo Form_Activate_Err
        AppMain.GBLDebugTrace.ZZStart("frmMpr6:Form_Activate")

        Dim Ret As Short
        Dim Msg As String

        If PVTFrmActvateFlag = 0 Then
            Ret = AppMain.GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
            If Ret <> 0 Then
                Me.Close()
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

            Ret = Prn_Initialize()
            ' Codes above 4, such as 5 for no data or 9 for cancel or failure, take the normal
            ' closing path. Any other nonzero ExecPrint code, negative file errors included, goes
            ' to the error message.
            If Ret > 4 Then GoTo Form_Activate_Exit     '戻り値（0:OK, 2:CANCEL, 4:SCRCHG, 9:ERROR）
            Ret = ExecPrint()
            If Ret > 4 Then GoTo Form_Activate_Exit     '戻り値（0:OK, 2:CANCEL, 4:SCRCHG, 9:ERROR）
            If Ret <> 0 Then GoTo Form_Activate_Err           '戻り値（0:OK, 2:CANCEL, 4:SCRCHG, 9:ERROR）
' The form closes before PrintSub.gDispPreviewOrPDF receives the result code, output mode,
' temporary sheet name and preview variable. The title names the old or new form according to
' GBL_OldStyle.
Form_Activate_Exit:
            Me.Close()
            If gblAce.GBL_OldStyle Then
                Call PrintSub.gDispPreviewOrPDF(Ret, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, _
                            "SOLDEVO-ACE 令和３年版 パッケージ形空気調和機 各室風量表(様式9)", Me.Text)
            Else
                Call PrintSub.gDispPreviewOrPDF(Ret, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, _
                    "SOLDEVO-ACE 令和３年版 パッケージ形空気調和機 各室風量表(様式 機-022-1)", Me.Text)
            End If
        End If
        Exit Sub

' Shows the error's description and number, ends the report, closes all files and closes the form.
Form_Activate_Err:
        Msg = "印刷中にエラーが生じました" & vbCr
        Msg = Msg & Err.Description & "(" & Err.Number & ")" & vbCr
        MsgBox(Msg & vbCr & "印刷を中止します", 16, My.Application.Info.ProductName)
        Call AppMain.GBLCoRep.ISEC_ExceptionTerm(0)        '例外処理
        FileClose()                               'すべてのファイルを閉じる

        Me.Close()

        Exit Sub
    End Sub

    ''' <summary>
    ''' Binds the label array and resets the two scratch records, the activation guard, the cancel
    ''' flag and the preview reference before any activation.
    ''' </summary>
    Public Sub FormLoad()
        AppMain.GBLDebugTrace.ZZStart("frmMpr6rn:Form_Load")
        Call mInitCtrlArray()
        '各構造体の初期化

        PVTROOMC.Initialize()
        PVTROOMZ.Initialize()
        PVTFrmActvateFlag = 0
        PVTCancelFlag = False

        'プレビュー画面の取得
        PVT_FrmPreview = Nothing
    End Sub

    '機能      :帳票の出力方法指示
    Public Sub SetPrintStatus(ByRef intPrint As Short)
        ' 0 prints, 1 previews and 2 writes a PDF. The value must be set before the form is
        ' activated, because FormActivated and Prn_Initialize read it.
        AppMain.GBLDebugTrace.ZZEnt("SetPrintStatus")
        PVTPrintStatus = intPrint
        AppMain.GBLDebugTrace.ZZExit("SetPrintStatus")
    End Sub

    'Activatedイベントが発生したならtrueを返す
    Public Property gblsExecActivated() As Boolean
        Get
            Return PVT_IsExecActivated
        End Get
        Set(ByVal value As Boolean)
            PVT_IsExecActivated = value
        End Set
    End Property

    Private Sub frmMPrn6_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles Me.Activated
        ' Activated can fire many times; this guard lets only the first one start the print run.
        If Not PVT_IsExecActivated Then
            PVT_IsExecActivated = True
            Call FormActivated()
        End If
    End Sub

    '機能      :機器外気量
    '引数      :ptKeitou -系統情報
    '           RCR -室情報
    '           RZR -ゾーン情報
    Private Function mlGetACPQr(ByRef ptKeitou As typAck.KeitouInformRec, _
                                ByRef RCR As typAcr.RoomConditionRec, _
                                ByRef RZR As typAcz.RoomZoneRec, _
                                ByVal piRomRecNo As Short) As Integer
        ' Chooses the calculation by (Syukei \ 100) Mod 100, with Syukei passed through a string.
        ' A value of 3 uses the multi-package record layout, and any other value uses the
        ' single-package layout.
        AppMain.GBLDebugTrace.ZZEnt("mlGetACPQr")
        Dim Ret As Integer
        Dim SS As String

        SS = ptKeitou.Syukei
        If SS \ 100 Mod 100 = 3 Then
            Ret = mlGetACPQr_MT(ptKeitou, RCR, RZR, piRomRecNo)
        Else
            Ret = mlGetACPQr_P(ptKeitou, RCR, RZR, piRomRecNo)
        End If

        mlGetACPQr = Ret
        AppMain.GBLDebugTrace.ZZExit("mlGetACPQr")
    End Function

    '機能      :機器外気量(パッケージ単位)
    '引数      :ptKeitou -系統情報
    '           RCR -室情報
    '           RZR -ゾーン情報
    Private Function mlGetACPQr_P(ByRef ptKeitou As typAck.KeitouInformRec, _
                                  ByRef RCR As typAcr.RoomConditionRec, _
                                  ByRef RZR As typAcz.RoomZoneRec, _
                                  ByVal piRomRecNo As Short) As Integer
        ' Sums VeQ times n over .ACP records of the room's system whose RoomRecNo equals the ROM
        ' record number. Records with houi -1 and units whose qm and Qh are both zero are skipped.
        ' A unit counts only if the first zone whose DirectNo equals its houi has UseNo 93; for
        ' example, VeQ 150 and n 2 add 300. Returns 0 if the file will not open.
        AppMain.GBLDebugTrace.ZZEnt("mlGetACPQr_P")
        Dim Ret As Short
        Dim ACP As typAcp.ACPInformRec
        Dim CC As Short
        Dim ACPF As Short
        Dim ACPC As Short
        Dim ZOC As Short
        Dim WKQr As Integer

        WKQr = 0
        ACP.Initialize()
        'ファイルオープン
        Dim uf_name As String = gblAce.GBL_WorkingDirectory & ".ACP"
        ACPF = FILOPEN.FileOpenMan(uf_name, "RAND_RW", Len(ACP))
        If ACPF < 0 Then
            Ret = -1
            GoTo mlGetACPQr_P_Exit
        End If
        ACPC = LOF(ACPF) / Len(ACP)
        For CC = 1 To ACPC
            FileGet(ACPF, ACP, CC)
            If ACP.DiscrimNo = RCR.ACN.DiscrimNo And ACP.RoomRecNo = piRomRecNo Then                 '系統同一
                If Not ACP.houi = -1 Then                   'BOX属性ならjump
                    If ACP.Plan.qm <> 0 Or ACP.Plan.Qh <> 0 Then

                        For ZOC = 0 To 4
                            If RZR.Zone(ZOC).DirectNo = ACP.houi Then
                                If RZR.Zone(ZOC).UseNo = 93 Then WKQr = WKQr + (ACP.Plan.VeQ * ACP.Plan.n)
                                Exit For
                            End If
                        Next ZOC
                    End If
                End If
            End If
        Next CC
mlGetACPQr_P_Exit:
        mlGetACPQr_P = WKQr
        If ACPF > 0 Then
            FileClose(ACPF)
        End If
        AppMain.GBLDebugTrace.ZZExit("mlGetACPQr_P")

    End Function

    '機能      :機器外気量(マルチパッケージ単位)
    '引数      :ptKeitou -系統情報
    '           RCR -室情報
    '           RZR -ゾーン情報
    Private Function mlGetACPQr_MT(ByRef ptKeitou As typAck.KeitouInformRec, _
                                   ByRef RCR As typAcr.RoomConditionRec, _
                                   ByRef RZR As typAcz.RoomZoneRec, _
                                   ByVal piRomRecNo As Short) As Integer

        ' Computes the same sum over the multi-package record layout. It also requires a nonzero
        ' RoomRecNo and skips houi 50 as well as houi -1.
        AppMain.GBLDebugTrace.ZZEnt("mlGetACPQr_MT")
        Dim Ret As Short
        Dim ACP As typAcp.ACPMInformRec
        Dim CC As Short
        Dim ACPF As Short
        Dim ACPC As Short
        Dim ZOC As Short
        Dim WKQr As Integer

        WKQr = 0
        ACP.Initialize()
        'ファイルオープン
        Dim uf_name As String = gblAce.GBL_WorkingDirectory & ".ACP"
        ACPF = FILOPEN.FileOpenMan(uf_name, "RAND_RW", Len(ACP))
        If ACPF < 0 Then
            Ret = -1
            GoTo mlGetACPQr_MT_Exit
        End If
        ACPC = LOF(ACPF) / Len(ACP)
        For CC = 1 To ACPC
            FileGet(ACPF, ACP, CC)
            If ACP.DiscrimNo = RCR.ACN.DiscrimNo And ACP.RoomRecNo = piRomRecNo And ACP.RoomRecNo <> 0 Then                 '系統同一
                If Not ACP.houi = -1 And Not ACP.houi = 50 Then                   'BOX属性ならjump

                    If ACP.Plan.qm <> 0 Or ACP.Plan.Qh <> 0 Then
                        For ZOC = 0 To 4
                            If RZR.Zone(ZOC).DirectNo = ACP.houi Then
                                If RZR.Zone(ZOC).UseNo = 93 Then WKQr = WKQr + (ACP.Plan.VeQ * ACP.Plan.n)
                                Exit For
                            End If
                        Next ZOC
                    End If
                End If
            End If
        Next CC
mlGetACPQr_MT_Exit:
        mlGetACPQr_MT = WKQr
        If ACPF > 0 Then
            FileClose(ACPF)
        End If
        AppMain.GBLDebugTrace.ZZExit("mlGetACPQr_MT")

    End Function

    '機能      :フォーム上のコントロール配列の初期化　V5追加
    Private Sub mInitCtrlArray()
        ' Puts the two designer labels into lblKeitou so that PrnACP9 can address them by index.
        AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")

        lblKeitou(0) = _lblKeitou_0
        lblKeitou(1) = _lblKeitou_1

        AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
End Class
