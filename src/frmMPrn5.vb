' Prints, previews or exports to PDF one calculation sheet per system for unit-type or compact air
' conditioners. The Activated handler calls FormActivated once, which checks the printer, prepares
' the report engine with a layout file in Prn_Initialize, then runs ExecPrint. ExecPrint reads the
' system list into PVTKEITO and, for each system, loads its data and fills one page through
' PrnM18ACU (old layout) or PrnM18ACUN (new layout), while updating the labels and the progress
' bar. A Cancel click only sets a flag, which ChkCancel polls between pages. FormLoad and
' SetPrintStatus must run before activation, because they set the labels, flags and mode that the
' print path reads.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmMPrn5
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Filled by mInitCtrlArray from the three designer labels. ExecPrint writes the system symbol,
	''' model number and system name of the page in progress into elements 0, 1 and 2.
	''' </summary>
	Public lblKeitou(2) As System.Windows.Forms.Label

	''' <summary>
	''' Set by Command1_Click only after the user confirms, cleared by FormLoad, and read through
	''' ChkCancel between pages.
	''' </summary>
	Private PVTCancelFlag As Boolean
	''' <summary>
	''' Stays 0 until the printer ready check passes. It then becomes 1, so a repeated FormActivated
	''' skips the print run and goes straight to closing.
	''' </summary>
	Private PVTFrmActvateFlag As Short
	''' <summary>
	''' Filled by ACUPrnSub.ReadACUKei and indexed from 1 to KCNT by ILP. The page fillers read
	''' Compact, ParentNo, OndosaFlag and the other per-system switches from it.
	''' </summary>
	Private PVTKEITO(150) As typAck.KeitouInformRec
	''' <summary>
	''' Mode value: 1 means preview and 2 means PDF; anything else is treated as printing by the
	''' messages and labels below.
	''' </summary>
	Private PVTPrintStatus As Short
	''' <summary>
	''' Set by giSetObjFileName in Prn_Initialize. After the form closes it is passed to
	''' gDispPreviewOrPDF.
	''' </summary>
	Private PVTTempFile As String

	'Form Activated Event prevention flag
	Private PVT_IsExecActivated As Boolean


	'Added V1.1.8(Preview Improve)
	Private PVT_FrmPreview As Object

	''' <summary>
	''' Returns PVT_FrmPreview. FormLoad sets it to Nothing, and it is passed to gDispPreviewOrPDF
	''' when the form closes.
	''' </summary>
	Public Function goGetFormPreview() As Object
		goGetFormPreview = PVT_FrmPreview
	End Function

	''' <summary>
	''' Fills one page of the old-style layout. ISEC_COPrintForm starts the page, each named layout
	''' field is set with ISEC_CoPrintDataField, then the header/footer is added and ISEC_CoPrintOut
	''' emits the page. Return codes of the field calls are ignored, and IRC is left at 0.
	''' </summary>
	Private Sub PrnM18ACU(ByRef ILP As Short, ByRef KCNT As Short, ByRef ACUDATA As typAcu.ACUInformRec, ByRef IRC As Short)
		Dim CDSDT As Double

		Dim KEISAN As String
		Dim KATA As String
		Dim HOSEI As String
		Dim WW As String
		Dim HOSEI2 As String
		Dim BUF As String
		Dim I As Short
		Dim j As Short

		Const THISPROC As String = "PrnM18ACU"

		GBLDebugTrace.ZZEnt(THISPROC)

		IRC = 0

		' j = -1 marks a model number of eight asterisks. Every block guarded by j = 0 (machine
		' capacity, air volume, corrections, check rows) is then left blank on the page.
		If ACUDATA.Machine.Kataban = "********" Then
			j = -1
		Else
			j = 0
		End If


		BUF = ""
		' Starts a new page before any field is set. Field values set before this call would not
		' belong to this system's page.
		I = GBLCoRep.ISEC_COPrintForm(BUF)

		'***** 様式№
		If PVTKEITO(ILP).Compact = 0 Then
			' Compact = 0 selects the unit-type titles; any other value selects the compact
			' titles.
			BUF = "ユニット形空気調和機の算定"
			I = GBLCoRep.ISEC_CoPrintDataField("TITLE", BUF)
			BUF = "ユニット形空気調和機"
			I = GBLCoRep.ISEC_CoPrintDataField("TITLE-2", BUF)
		Else
			BUF = "コンパクト形空気調和機の算定"
			I = GBLCoRep.ISEC_CoPrintDataField("TITLE", BUF)
			BUF = "コンパクト形空気調和機"
			I = GBLCoRep.ISEC_CoPrintDataField("TITLE-2", BUF)
		End If

		'***** 系統no
		BUF = PVTKEITO(ILP).Kigou
		I = GBLCoRep.ISEC_CoPrintDataField("KeitouKigou", BUF)

		'***** 系統名称
		BUF = PVTKEITO(ILP).Meisyou
		I = GBLCoRep.ISEC_CoPrintDataField("KeitouMei", BUF)

		CDSDT = ACUDATA.Capacity.cK4

		'Bug #52539 2020/02/10
		'***** 冷却K4
		I = GBLCoRep.ISEC_CoPrintDataField("K4", Strf_.Strf(CDSDT, 4, 2))
		'End Bug #52539

		'***** 冷房能力
		If ACUDATA.Syurui <> 1 Then
			CDSDT = ACUDATA.Capacity.cc
			' Cooling figures are printed only when Syurui is not 1. Capacities are stored in W
			' and converted to kW for display.
			I = GBLCoRep.ISEC_CoPrintDataField("REIKYAKU", Strf_.strform(InputManSub.W_to_kW(CDSDT), 7, 3))

			'***** HcANS
			CDSDT = ACUDATA.Capacity.Hc
			I = GBLCoRep.ISEC_CoPrintDataField("HCANS", Strf_.strform(InputManSub.W_to_kW(CDSDT), 5, 1))
			'**********
		End If

		'***** 暖房K4
		CDSDT = ACUDATA.Capacity.hK4

		'Bug #52539 2020/02/10
		I = GBLCoRep.ISEC_CoPrintDataField("K4-2", Strf_.Strf(CDSDT, 4, 2))
		'Bug #52539

		'***** 暖房能力
		CDSDT = ACUDATA.Capacity.ch
		I = GBLCoRep.ISEC_CoPrintDataField("REIKYAKU-2", Strf_.strform(InputManSub.W_to_kW(CDSDT), 7, 3))

		'***** HhANS
		CDSDT = ACUDATA.Capacity.hh
		I = GBLCoRep.ISEC_CoPrintDataField("HhANS", Strf_.strform(InputManSub.W_to_kW(CDSDT), 5, 1))

		'***** K4
		CDSDT = ACUDATA.Capacity.cK4

		'Bug #52539 2020/02/10
		I = GBLCoRep.ISEC_CoPrintDataField("KEIKENN", Strf_.Strf(CDSDT, 4, 2))
		'End Bug #52539

		'***** K4
		CDSDT = ACUDATA.Capacity.hK4

		'Bug #52539 2020/02/10
		I = GBLCoRep.ISEC_CoPrintDataField("KEIKENN-2", Strf_.Strf(CDSDT, 4, 2))
		'End Bug #52539

		'***** 総風量
		CDSDT = ACUDATA.Ventirate.Qs
		I = GBLCoRep.ISEC_CoPrintDataField("SOUFUURYOU", Strf_.Strf(CDSDT, 6, 0))

		'***** 冷水量
		CDSDT = ACUDATA.Machine.Water
		I = GBLCoRep.ISEC_CoPrintDataField("REISUIRYOU", Strf_.Strf(CDSDT, 3, 0))

		'***** 外気量
		CDSDT = ACUDATA.Ventirate.OAtot + ACUDATA.Ventirate.OArev
		' Outside air shown is the sum of OAtot and OArev. For example, 2000 and 500 print as
		' 2500.
		I = GBLCoRep.ISEC_CoPrintDataField("GAIKIRYOU", Strf_.Strf(CDSDT, 6, 0))

		'***** DWB-1
		If ACUDATA.Syurui <> 1 Then
			CDSDT = ACUDATA.Capacity.tcDB
			I = GBLCoRep.ISEC_CoPrintDataField("DWB-1", Strf_.Strf(CDSDT, 5, 1))
		End If

		'***** 機外静圧
		CDSDT = ACUDATA.Capacity.Seiatsu + ACUDATA.Machine.Douatsu
		' External static pressure printed is Seiatsu plus Douatsu.
		I = GBLCoRep.ISEC_CoPrintDataField("KIGAISEIATU", Strf_.Strf(CDSDT, 6, 0))

		'***** DWB-2
		If (ACUDATA.Syurui <> 1) Then
			CDSDT = ACUDATA.Capacity.tcWB
			I = GBLCoRep.ISEC_CoPrintDataField("DWB-2", Strf_.Strf(CDSDT, 5, 1))
		End If

		'***** TCW　コンパクト
		If ACUDATA.Syurui <> 1 Then
			CDSDT = ACUDATA.Capacity.tcw
			I = GBLCoRep.ISEC_CoPrintDataField("REIIRIGUTI", Strf_.Strf(CDSDT, 6, 0))
		End If

		'***** DWB-3
		CDSDT = ACUDATA.Capacity.thDB
		I = GBLCoRep.ISEC_CoPrintDataField("DWB-3", Strf_.Strf(CDSDT, 5, 1))

		'***** TWW　コンパクト
		CDSDT = ACUDATA.Capacity.tww
		I = GBLCoRep.ISEC_CoPrintDataField("ONIRIGUTI", Strf_.Strf(CDSDT, 6, 0))


		'***** DWB-4
		CDSDT = ACUDATA.Capacity.thWB
		I = GBLCoRep.ISEC_CoPrintDataField("DWB-4", Strf_.Strf(CDSDT, 5, 1))
		'**********

		'***** 形番
		KATA = ACUDATA.Machine.Kataban
		I = GBLCoRep.ISEC_CoPrintDataField("KATABAN", KATA)

		'***** 能力
		If ACUDATA.Syurui <> 1 And j = 0 Then
			' Needs both a cooling type (Syurui not 1) and a real model number (j = 0).
			CDSDT = ACUDATA.Machine.CapaC
			I = GBLCoRep.ISEC_CoPrintDataField("NOURYOOKU-1", Strf_.strform(InputManSub.W_to_kW(CDSDT), 5, 1))
		End If

		'***** 列数
		If PVTKEITO(ILP).Compact = 0 Then
			I = GBLCoRep.ISEC_CoPrintDataField("KOIRUA-1", "列")
			I = GBLCoRep.ISEC_CoPrintDataField("KOIRUA-2", "コイル列数")
			I = GBLCoRep.ISEC_CoPrintDataField("KOIRUA-3", "(ユニット形)")
			' The coil row fields and labels exist only for the unit type, so compact pages leave
			' them empty.
			KATA = CStr(ACUDATA.Machine.CoilRow)
			I = GBLCoRep.ISEC_CoPrintDataField("RETUSUU", KATA)
		End If

		'*****　風量
		If j = 0 Then
			CDSDT = ACUDATA.Machine.Q
			I = GBLCoRep.ISEC_CoPrintDataField("FUURYOU", Strf_.Strf(CDSDT, 6, 0))

			'*****　能力0
			CDSDT = ACUDATA.Machine.CapaH
			I = GBLCoRep.ISEC_CoPrintDataField("NOURYOOKU-2", Strf_.strform(InputManSub.W_to_kW(CDSDT), 5, 1))
		End If

		'***** 比重
		If j = 0 Then
			CDSDT = ACUDATA.Machine.raitW
			I = GBLCoRep.ISEC_CoPrintDataField("FUURYOUHI-1", Strf_.Strf(CDSDT, 4, 2))
		End If

		'***** 風量比重補正 METRIC
		If ACUDATA.Syurui <> 1 Then
			CDSDT = ACUDATA.Machine.revAC
			I = GBLCoRep.ISEC_CoPrintDataField("Ohosei-1", Strf_.Strf(CDSDT, 4, 2))
		End If

		'***** 冷水流速補正 METRIC
		If ACUDATA.Syurui <> 1 And j = 0 Then
			CDSDT = ACUDATA.Machine.revWC
			I = GBLCoRep.ISEC_CoPrintDataField("FUURYOUHI-2", Strf_.Strf(CDSDT, 4, 2))
		End If

		'***** 風量
		CDSDT = ACUDATA.Ventirate.Qs
		I = GBLCoRep.ISEC_CoPrintDataField("SEKFUU-1", Strf_.Strf(CDSDT, 6, 0))

		'***** 比重	METRIC
		If j = 0 Then
			CDSDT = ACUDATA.Machine.raitW
			I = GBLCoRep.ISEC_CoPrintDataField("SEKFUU-3", Strf_.Strf(CDSDT, 4, 2))
		End If

		'***** 風量　METRIC
		If j = 0 Then
			CDSDT = ACUDATA.Machine.Q
			I = GBLCoRep.ISEC_CoPrintDataField("SEKFUU-2", Strf_.Strf(CDSDT, 6, 0))
		End If

		'***** 風量比重補正 METRIC
		CDSDT = ACUDATA.Machine.revAH
		I = GBLCoRep.ISEC_CoPrintDataField("Ohosei-2", Strf_.Strf(CDSDT, 4, 2))

		'***** 温水流速補正
		If j = 0 Then
			CDSDT = ACUDATA.Machine.revWH
			I = GBLCoRep.ISEC_CoPrintDataField("FUURYOUHI-3", Strf_.Strf(CDSDT, 4, 2))
		End If

		'***** 冷房能力　**********
		If ACUDATA.Syurui <> 1 And j = 0 Then

			' Builds the printed check line "capacity × water correction × air correction =
			' result". The product is computed with Val from the already formatted strings, so it
			' matches the rounded factors shown. For example, "12.3", "0.95" and "1.02" give
			' 11.9187, shown with three decimals.
			CDSDT = ACUDATA.Machine.CapaC
			KEISAN = Strf_.strform(InputManSub.W_to_kW(CDSDT), 5, 1)

			CDSDT = ACUDATA.Machine.revWC
			HOSEI = Strf_.Strf(CDSDT, 4, 2)

			CDSDT = ACUDATA.Machine.revAC
			HOSEI2 = Strf_.Strf(CDSDT, 4, 2)

			'Bug #59053 2022/09/23
			CDSDT = ACUDATA.Machine.CapaCR
			WW = Strf_.strform(Val(KEISAN) * Val(HOSEI) * Val(HOSEI2), 7, 3)

			BUF = KEISAN & " ×　" & HOSEI & " ×　" & HOSEI2 & " ＝　" & WW
			'Bug #59053

			I = GBLCoRep.ISEC_CoPrintDataField("CALREIKYAKU", BUF)

			CDSDT = ACUDATA.Machine.CapaCR
			' The corrected capacity CapaCR is printed on its own. The sign below compares the raw
			' CapaCR with Hc, not the rounded text, to show "＜" or "≧".
			KATA = Strf_.strform(InputManSub.W_to_kW(CDSDT), 5, 1)
			I = GBLCoRep.ISEC_CoPrintDataField("HOSEI-1", KATA)

			'Bug #59053 2021/11/17
			If ACUDATA.Machine.CapaCR < ACUDATA.Capacity.Hc Then
				KATA = "＜"
			Else
				KATA = "≧"
			End If
			'End Bug #59053

			I = GBLCoRep.ISEC_CoPrintDataField("KIGOU-1", KATA)
		End If

		'***** 暖房能力　***********

		If j = 0 Then
			' Same check line for heating, using CapaH, revWH and revAH. Its sign compares CapaHR
			' with hh.
			CDSDT = ACUDATA.Machine.CapaH
			KEISAN = Strf_.strform(InputManSub.W_to_kW(CDSDT), 5, 1)

			CDSDT = ACUDATA.Machine.revWH
			HOSEI = Strf_.Strf(CDSDT, 4, 2)

			CDSDT = ACUDATA.Machine.revAH
			HOSEI2 = Strf_.Strf(CDSDT, 4, 2)

			'Bug #59053 2022/09/23
			CDSDT = ACUDATA.Machine.CapaHR
			WW = Strf_.strform(Val(KEISAN) * Val(HOSEI) * Val(HOSEI2), 7, 3)

			BUF = KEISAN & " ×　" & HOSEI & " ×　" & HOSEI2 & " ＝　" & WW
			'Bug #59053

			I = GBLCoRep.ISEC_CoPrintDataField("CALREIKYAKU-2", BUF)

			CDSDT = ACUDATA.Machine.CapaHR
			KATA = Strf_.strform(InputManSub.W_to_kW(CDSDT), 5, 1)
			I = GBLCoRep.ISEC_CoPrintDataField("HOSEI-2", KATA)

			'Bug #59053 20211117
			If ACUDATA.Machine.CapaHR < ACUDATA.Capacity.hh Then
				KATA = "＜"
			Else
				KATA = "≧"
			End If
			'End Bug #59053

			I = GBLCoRep.ISEC_CoPrintDataField("KIGOU-2", KATA)
		End If

		'***** 決定形番
		KATA = ACUDATA.Machine.Kataban
		I = GBLCoRep.ISEC_CoPrintDataField("KETTEI", KATA)

		'***** 有効ファン静圧
		If PVTKEITO(ILP).ParentNo = 0 Then
			' Effective fan and static pressure figures are printed only for systems whose
			' ParentNo is 0.
			CDSDT = ACUDATA.Ventirate.Qs
			I = GBLCoRep.ISEC_CoPrintDataField("YUUKOU-1", Strf_.Strf(CDSDT, 6, 0))

			CDSDT = ACUDATA.AirPicture.AirH(4).X
			' The X values of air points 4 and 3 are printed with four decimals.
			I = GBLCoRep.ISEC_CoPrintDataField("YUUKOU-2", Strf_.Strf(CDSDT, 6, 4))

			CDSDT = ACUDATA.AirPicture.AirH(3).X
			I = GBLCoRep.ISEC_CoPrintDataField("YUUKOU-3", Strf_.Strf(CDSDT, 6, 4))

			CDSDT = ACUDATA.Capacity.Gs
			I = GBLCoRep.ISEC_CoPrintDataField("FUNMU-1", Strf_.Strf(CDSDT, 4, 1))

			CDSDT = ACUDATA.Ventirate.KashiKou
			I = GBLCoRep.ISEC_CoPrintDataField("FUNMU-2", Strf_.Strf(CDSDT, 4, 1))
		End If

		'***** 算定過程　列数
		If j = 0 Then
			If PVTKEITO(ILP).Compact = 0 Then
				I = GBLCoRep.ISEC_CoPrintDataField("KOIRUB-1", "列")
				I = GBLCoRep.ISEC_CoPrintDataField("KOIRUB-2", "決定コイル")
				I = GBLCoRep.ISEC_CoPrintDataField("KOIRUB-3", "列数")
				I = GBLCoRep.ISEC_CoPrintDataField("KOIRUB-4", "(ユニット形)")
				KATA = CStr(ACUDATA.Machine.CoilRow)
				I = GBLCoRep.ISEC_CoPrintDataField("KETTEI-2", KATA)
			End If
		End If

		'***** 有効運転時外部静圧　**********
		If PVTKEITO(ILP).ParentNo = 0 Then
			CDSDT = ACUDATA.Capacity.Gs
			I = GBLCoRep.ISEC_CoPrintDataField("YUUKOU-4", Strf_.Strf(CDSDT, 4, 1))

			CDSDT = ACUDATA.Capacity.GT
			I = GBLCoRep.ISEC_CoPrintDataField("FUNMU-3", Strf_.Strf(CDSDT, 4, 1))
		End If

		' FileClose with no argument closes every file opened through the VB file functions. Any
		' master file still open is released before the page is finalised.
		FileClose()
		' Called after all fields are set and before the header/footer. It receives the
		' calculation category and the Syukei value of this system.
		AceSanteiDspSub.gDisablePrnByCalc(ACUDATA.Capacity.KeisanKubun, PVTKEITO(ILP).Syukei)
		'**********

		PrintSub.gPrintHeadFootPageNo()

		' TAIOHNEN is set just before the page goes out. The cancel path in ExecPrint sets the
		' same field before its final output.
		I = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")

		I = GBLCoRep.ISEC_CoPrintOut()

		GBLDebugTrace.ZZExit(THISPROC)

	End Sub

	''' <summary>
	''' Prepares the report engine for the whole run. It returns 9 when giSetObjFileName returns
	''' 999, and otherwise the code of the last engine setting call. FormActivated stops the run on
	''' any value above 4.
	''' </summary>
	Private Function Prn_Initialize() As Short
		GBLDebugTrace.ZZEnt("Prn_Initialize")

		Dim lMarginX As Integer
		Dim iMarginX As Short
		Dim iMarginY As Short

		Dim Lindex1 As Integer
		Dim Lbyte1 As Integer
		Dim Lbyte2 As Integer
		Dim Lbyte3 As Integer
		Dim Lbyte4 As Integer
		Dim Lbyte5 As Integer
		Dim Lbyte6 As Integer
		Dim Lbyte8 As Integer
		Dim Lbytes As Integer


		Dim FormName As String
		Dim PrinterName As String
		Dim iRC As Short

		iRC = 0

		'マージンは常に印刷の直前に取得する
		'(取得中に変更されることを避けるため -- @@ 1998.8.4@@)

		AppMain.GBL_Appli.GetPrintMargin(iMarginY, iMarginX)

		' Several of the following values are passed to ISEC_COINITNAME as fixed zeros, or as 100
		' for Lindex1.
		lMarginX = 0
		Lbyte2 = 0

		Lindex1 = 100


		' Lbytes is derived from the print mode through glGetPrintStatus and goes to the engine as
		' one of its start parameters.
		Lbytes = PrintSub.glGetPrintStatus(PVTPrintStatus)


		' Margins are multiplied by 100 before being handed to the engine. For example, a margin
		' of 5 is passed as 500.
		Lbyte4 = iMarginX * 100
		Lbyte8 = iMarginY * 100
		Lbyte1 = 0
		Lbyte3 = 0
		Lbyte5 = 0
		Lbyte6 = 0

		'印刷物設定（ＣＦＸフアイル）

		If gblAce.GBL_OldStyle Then
			' The layout file must agree with the page filler that ExecPrint picks from the same
			' GBL_OldStyle flag, because the two layouts use different field names (for example
			' "K4" against "K4-1").
			FormName = gblAce.GBL_SYSD & "M18.CFX"
			AceSanteiDspSub.GBLPrintingFormName = "M18.CFX"
		Else
			FormName = gblAce.GBL_SYSD & "NM18.CFX"
			AceSanteiDspSub.GBLPrintingFormName = "NM18.CFX"
		End If

		' A 999 result ends initialisation before the engine is started. The caller receives 9,
		' which skips ExecPrint.
		If PrintSub.giSetObjFileName((Me), PVTPrintStatus, "ACE ﾕﾆｯﾄ形空調機 機器ごと", PrinterName, PVTTempFile) = 999 Then
			GBLDebugTrace.ZZExit("Prn_Initialize")
			Prn_Initialize = 9
			Exit Function
		End If
		'*************************************************************

		iRC = GBLCoRep.ISEC_CoSetPrinterDriver(1, VB_v4x.WorkBuffer(0))
		iRC = GBLCoRep.ISEC_COINITNAME(lMarginX, Lbyte2, Lbytes, Lindex1, Lbyte4, Lbyte8, Lbyte1, Lbyte3, Lbyte5, Lbyte6, FormName, PrinterName, 0, "ACE ﾕﾆｯﾄ形空調機 機器ごと")
		iRC = GBLCoRep.ISEC_COSetLong(2, 60, 0)
		iRC = GBLCoRep.ISEC_COSetLong(4, 1, 0)
		iRC = GBLCoRep.ISEC_COSetLong(10, -2147483630, 0)
		iRC = GBLCoRep.ISEC_COSetLong(11, -2147483643, 0)
		iRC = GBLCoRep.ISEC_COSetLong(5, 1, 0)
		iRC = GBLCoRep.ISEC_CoSetString(6, "x", 0)
		Prn_Initialize = iRC
		GBLDebugTrace.ZZExit("Prn_Initialize")
	End Function


	''' <summary>
	''' Drives the page loop. On normal completion it returns the code of ISEC_COTerm. On cancel it
	''' returns 9, and on a page failure it returns the filler's code; both leave through LOOP_EXIT,
	''' which calls ISEC_ExceptionTerm instead of ISEC_COTerm.
	''' </summary>
	Private Function ExecPrint() As Short
		GBLDebugTrace.ZZEnt("ExecPrint")

		Dim KCNT As Short
		Dim ACUDATA As typAcu.ACUInformRec

		Dim IRC As Short
		Dim ILP As Short
		Dim KILP As Short
		Dim IRC0 As Short
		Dim PercentPos As Short

		IRC = 0
		' Fills KCNT and PVTKEITO. If this fails, the loop is skipped but ISEC_COTerm still runs
		' and its result is returned.
		IRC = ACUPrnSub.ReadACUKei(KCNT, PVTKEITO)

		If IRC = 0 Then
			KILP = 1
			For ILP = 1 To KCNT
				' Loads the data for system ILP into ACUDATA. The model number shown in the label
				' below comes from this data.
				Call ACUPrnSub.ReadACUDT(ILP, ACUDATA, PVTKEITO)
				If IRC0 Then
					GoTo LOOP_EXIT
				Else
					' Labels are refreshed before the cancel check, so the confirmation dialog
					' appears while the system about to be printed is on screen.
					lblKeitou(0).Text = PVTKEITO(ILP).Kigou
					lblKeitou(1).Text = ACUDATA.Machine.Kataban
					lblKeitou(2).Text = PVTKEITO(ILP).Meisyou
					Refresh()
					' Cancelling here still emits the page in progress with TAIOHNEN, then aborts
					' the engine and returns 9.
					If ChkCancel() Then
						'cancel
						IRC = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
						IRC = GBLCoRep.ISEC_CoPrintOut()
						IRC = GBLCoRep.ISEC_ExceptionTerm()

						IRC = 9
						GoTo LOOP_EXIT
					End If

					' Must match the layout file chosen in Prn_Initialize.
					If gblAce.GBL_OldStyle Then
						Call PrnM18ACU(ILP, KCNT, ACUDATA, IRC)
					Else
						Call PrnM18ACUN(ILP, KCNT, ACUDATA, IRC)
					End If

					' A filler result of 9 is turned into 0 but still ends the loop through
					' LOOP_EXIT. Any other non-zero result ends it with that code.
					If IRC = 9 Then
						IRC = 0
						GoTo LOOP_EXIT
					Else
						If IRC Then
							GoTo LOOP_EXIT
						Else
							' Int truncates the percentage. For example, system 3 of 8 gives 37.5,
							' which shows as 37. KCNT is at least 1 here because the loop is
							' running.
							PercentPos = Int(ILP / KCNT * 100)
							If (PercentPos > 100) Then
								PercentPos = 100
							End If
							ProgressBar1.Value = PercentPos
							Refresh()
							If ChkCancel() Then
								'cancel
								IRC = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
								IRC = GBLCoRep.ISEC_CoPrintOut()
								IRC = GBLCoRep.ISEC_ExceptionTerm()

								IRC = 9
								GoTo LOOP_EXIT
							End If
						End If
					End If
				End If
			Next ILP
		End If

		'印刷終了
		IRC = GBLCoRep.ISEC_COTerm()
		' Closes every VB file handle after the engine has ended.
		FileClose()
		ExecPrint = IRC

		GBLDebugTrace.ZZExit("ExecPrint " & CStr(IRC))

		Exit Function

' Reached on cancel or on a page failure. On cancel, ISEC_ExceptionTerm has already been called
' once in the cancel block and runs again here.
LOOP_EXIT:
		GBLCoRep.ISEC_ExceptionTerm()
		FileClose()
		ExecPrint = IRC
		GBLDebugTrace.ZZExit("ExecPrint " & CStr(IRC))
	End Function


	''' <summary>
	''' The print loop runs on the UI thread. DoEvents lets a pending Cancel click run
	''' Command1_Click and set PVTCancelFlag before the flag is read.
	''' </summary>
	Private Function ChkCancel() As Boolean

		GBLDebugTrace.ZZEnt("frmMpr5:ChkCancel")

		System.Windows.Forms.Application.DoEvents()

		ChkCancel = PVTCancelFlag

		GBLDebugTrace.ZZExit("frmMpr5:ChkCancel")
	End Function

	''' <summary>
	''' Only sets the flag after OK. Printing stops at the next ChkCancel, so the page being filled
	''' is still finished.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim ans As Short

		GBLDebugTrace.ZZStart("frmMpr5:Command1_Click")

		If PVTPrintStatus = 1 Then
			ans = MsgBox(" プレビューを中断してもよいですか", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Text)

		ElseIf PVTPrintStatus = 2 Then
			ans = MsgBox(" PDF出力を中断してもよいですか", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Text)
		Else
			ans = MsgBox(" 印刷を中断してもよいですか", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Text)
		End If
		If ans = MsgBoxResult.Ok Then
			PVTCancelFlag = True
		End If
	End Sub

	Public Sub FormActivated()
		On Error GoTo ExecPrintErr

		GBLDebugTrace.ZZStart("frmMpr5:Form_Activate")

		Dim iRtn As Short
		Dim NewMesg As String

		' The print run is done only on the first pass. Later passes reach ProcExit with iRtn
		' still 0.
		If PVTFrmActvateFlag = 0 Then

			' A failed ready check closes the form without calling gDispPreviewOrPDF.
			iRtn = GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
			If iRtn Then
				'* プリンタ準備エラー
				Me.Close()
				Exit Sub
			End If

			PVTFrmActvateFlag = 1


			Me.Label1.Text = "印刷中です"

			' The label shows the mode: preview for 1, PDF for 2, and printing otherwise.
			If PVTPrintStatus = 1 Then
				Me.Label1.Text = "プレビュー準備中です"
			Else
				If PVTPrintStatus = 2 Then
					Me.Label1.Text = "PDF出力中です"
				End If
			End If

			Me.ProgressBar1.Value = 0
			Me.Refresh()
			iRtn = Prn_Initialize()
			' Results above 4 (such as 9 from Prn_Initialize) skip ExecPrint and go to closing.
			If iRtn > 4 Then GoTo ProcExit
			iRtn = ExecPrint()

			' Above 4 closes normally with iRtn. Values 1 to 4 are treated as errors. 0 falls
			' through to ProcExit.
			If iRtn > 4 Then
				GoTo ProcExit
			ElseIf iRtn Then
				'処理を終える
				GoTo ExecPrintErr
			End If
		End If

ProcExit: 
		' The form is closed first, then the preview or PDF is shown with the result code and temp
		' file. The window title differs with the layout style.
		Me.Close()
		If gblAce.GBL_OldStyle Then
			Call PrintSub.gDispPreviewOrPDF(iRtn, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 ユニット形空気調和機 機器ごと(様式20)", Me.Text)
		Else
			Call PrintSub.gDispPreviewOrPDF(iRtn, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 ユニット形空気調和機 機器ごと(様式 機-022-4)", Me.Text)
		End If
		Exit Sub

' Reached either by a runtime error through On Error, including errors re-raised by the master
' lookups during a page, or by an ExecPrint result from 1 to 4.
ExecPrintErr: 

		NewMesg = "印刷中にエラーが生じました" & vbCr
		NewMesg = NewMesg & Err.Description & "(" & Err.Number & ")" & vbCr
		MsgBox(NewMesg & vbCr & "印刷を中止します", MsgBoxStyle.Critical, My.Application.Info.ProductName)

		' Aborts the engine and closes every file before closing the form, so no page or handle
		' stays open.
		GBLCoRep.ISEC_ExceptionTerm()
		FileClose()
		Me.Close()

		Exit Sub

	End Sub

	''' <summary>
	''' Must run before the form is activated: ExecPrint writes to lblKeitou, which mInitCtrlArray
	''' fills here, and the flags must start cleared.
	''' </summary>
	Public Sub FormLoad()
		GBLDebugTrace.ZZStart("frmMpr5rn:Form_Load")

		Call mInitCtrlArray()
		PVTFrmActvateFlag = 0
		PVTCancelFlag = False
		'Added V1.1.8(Preview Improve)
		PVT_FrmPreview = Nothing

	End Sub

	' --------------------------------------------------------------------------------------
	'  機能：プロパティ＞Int だったのを関数化
	' 
	'  機能： グローバル変数の設定関数
	' --------------------------------------------------------------------------------------
	Public Sub SetPrintStatus(ByRef intPrint As Short)

		GBLDebugTrace.ZZEnt("SetPrintStatus")

		' Must be set before activation, because the printer check, Prn_Initialize and the cancel
		' message all read it.
		PVTPrintStatus = intPrint

		GBLDebugTrace.ZZExit("SetPrintStatus")

	End Sub

	''' <summary>
	''' Guard read by the Activated handler. Setting it to True before the form is shown stops
	''' printing from starting automatically.
	''' </summary>
	Public Property gblsExecActivated() As Boolean
		Get
			gblsExecActivated = PVT_IsExecActivated
		End Get
		Set(ByVal Value As Boolean)
			PVT_IsExecActivated = Value
		End Set
	End Property


	Private Sub frmMPrn5_Activated(ByVal EventSender As Object, ByVal EventArgs As EventArgs) Handles MyBase.Activated
		' Activated fires every time the form regains focus. This guard lets FormActivated start
		' only once.
		If Not PVT_IsExecActivated Then
			PVT_IsExecActivated = True
			Call FormActivated()
		End If
	End Sub

	'==== 新築設計基準2010年10月対応 Add 2010.11.29 ==========
	Private Sub PrnM18ACUN(ByRef ILP As Short, ByRef KCNT As Short, ByRef ACUDATA As typAcu.ACUInformRec, ByRef IRC As Short)
		' Fills one page of the new layout. Cooling figures also require KeisanKubun other than 3;
		' otherwise heating values fill the shared cells. It also prints a master-file value, an
		' air state table with computed wet-bulb columns, humidifier and fan data, and a note
		' block.
		Dim CDSDT As Double

		Dim KEISAN As String
		Dim KATA As String
		Dim HOSEI As String
		Dim WW As String
		Dim HOSEI2 As String
		Dim BUF As String
		Dim I As Short
		Dim Buf2 As String 'Bug#52529
		Dim j As Short

		Const THISPROC As String = "PrnM18ACUN"

		'Bug#52529
		Dim FilterStr(3) As String
		Dim xx1 As Single
		Dim yy1 As Single
		Dim zz1 As Single

		' Looked up by Machine.AirFilter for compact units, so AirFilter is expected to be 1 to 3.
		FilterStr(1) = "プレフィルター"
		FilterStr(2) = "中性能フィルター"
		FilterStr(3) = "高性能フィルター"
		'End Bug#52529

		GBLDebugTrace.ZZEnt(THISPROC)

		IRC = 0

		' As in PrnM18ACU, j = -1 for a model number of eight asterisks, and the j = 0 blocks stay
		' blank.
		If ACUDATA.Machine.Kataban = "********" Then
			j = -1
		Else
			j = 0
		End If

		BUF = ""
		I = GBLCoRep.ISEC_COPrintForm(BUF)

		'***** 様式№
		If PVTKEITO(ILP).Compact = 0 Then
			BUF = "ユニット形空気調和機の算定"
			I = GBLCoRep.ISEC_CoPrintDataField("TITLE", BUF)
			BUF = "ユニット形空気調和機"
			I = GBLCoRep.ISEC_CoPrintDataField("TITLE-2", BUF)
		Else
			BUF = "コンパクト形空気調和機の算定"
			I = GBLCoRep.ISEC_CoPrintDataField("TITLE", BUF)
			BUF = "コンパクト形空気調和機"
			I = GBLCoRep.ISEC_CoPrintDataField("TITLE-2", BUF)
		End If

		'***** 系統no
		BUF = PVTKEITO(ILP).Kigou
		I = GBLCoRep.ISEC_CoPrintDataField("KeitouKigou", BUF)

		'***** 系統名称
		BUF = PVTKEITO(ILP).Meisyou
		I = GBLCoRep.ISEC_CoPrintDataField("KeitouMei", BUF)

		CDSDT = ACUDATA.Capacity.cK4

		'Bug #52539 2020/02/10
		I = GBLCoRep.ISEC_CoPrintDataField("K4-1", VB6.Format(CDSDT, "##0.00"))
		'End Bug #52539

		'***** 冷房能力
		If (ACUDATA.Syurui <> 1) And ACUDATA.Capacity.KeisanKubun <> 3 Then
			' REIKYAKU-1 multiplies cc by cK4 after cK4 has been formatted to two decimals and
			' coerced back to a number. For example, cc 50 and cK4 1.234 give 50 × 1.23 = 61.5. In
			' the Else branch, HCANS2 and HCANS3 show the heating hh instead.
			CDSDT = ACUDATA.Capacity.cc
			I = GBLCoRep.ISEC_CoPrintDataField("REIKYAKU", VB6.Format(CDSDT, "##0.0"))
			I = GBLCoRep.ISEC_CoPrintDataField("REIKYAKU-2", VB6.Format(CDSDT, "##0.0"))

			'***** 冷房能力（補正表）　**********
			I = GBLCoRep.ISEC_CoPrintDataField("REIKYAKU-1", VB6.Format(CDSDT * VB6.Format(ACUDATA.Capacity.cK4, "##0.00"), "##0.0"))
			'**********

			'***** HcANS
			CDSDT = ACUDATA.Capacity.Hc
			I = GBLCoRep.ISEC_CoPrintDataField("HCANS", VB6.Format(InputManSub.W_to_kW(CDSDT), "##0.0"))

			I = GBLCoRep.ISEC_CoPrintDataField("HCANS1", VB6.Format(InputManSub.W_to_kW(CDSDT), "##0.0"))
			I = GBLCoRep.ISEC_CoPrintDataField("HCANS2", VB6.Format(InputManSub.W_to_kW(CDSDT), "##0.0"))
			I = GBLCoRep.ISEC_CoPrintDataField("HCANS3", VB6.Format(InputManSub.W_to_kW(CDSDT), "##0.0"))
			'**********
		Else
			CDSDT = ACUDATA.Capacity.hh
			I = GBLCoRep.ISEC_CoPrintDataField("HCANS2", VB6.Format(InputManSub.W_to_kW(CDSDT), "##0.0"))
			I = GBLCoRep.ISEC_CoPrintDataField("HCANS3", VB6.Format(InputManSub.W_to_kW(CDSDT), "##0.0"))
		End If

		'***** 暖房K4
		CDSDT = ACUDATA.Capacity.hK4

		'Bug #52539 2020/02/10
		I = GBLCoRep.ISEC_CoPrintDataField("K4-2", VB6.Format(CDSDT, "##0.00"))
		'End Bug #52539

		'***** 暖房能力
		CDSDT = ACUDATA.Capacity.ch
		' KANETSU-1 uses the same two-decimal rounding of hK4 before multiplying by ch.
		I = GBLCoRep.ISEC_CoPrintDataField("KANETSU", VB6.Format(CDSDT, "##0.0"))
		I = GBLCoRep.ISEC_CoPrintDataField("KANETSU-2", VB6.Format(CDSDT, "##0.0"))

		'*****　暖房能力（補正表）　**********
		I = GBLCoRep.ISEC_CoPrintDataField("KANETSU-1", VB6.Format(CDSDT * VB6.Format(ACUDATA.Capacity.hK4, "##0.00"), "##0.0"))
		'**********

		'***** HhANS
		CDSDT = ACUDATA.Capacity.hh
		I = GBLCoRep.ISEC_CoPrintDataField("HhANS", VB6.Format(InputManSub.W_to_kW(CDSDT), "##0.0"))
		I = GBLCoRep.ISEC_CoPrintDataField("HhANS1", VB6.Format(InputManSub.W_to_kW(CDSDT), "##0.0"))
		'**********

		'***** 冷水量
		CDSDT = ACUDATA.Machine.Water
		I = GBLCoRep.ISEC_CoPrintDataField("REISUIRYOU", VB6.Format(CDSDT, "###0"))
		I = GBLCoRep.ISEC_CoPrintDataField("REISUIRYOU1", VB6.Format(CDSDT, "###0"))

		'Bug #59053 2021/10/20
		If PVTKEITO(ILP).Compact = 1 Then
			' Compact = 1 reads the compact master. Otherwise the unit-type master is used, with
			' the file chosen by OndosaFlag.
			CDSDT = msGetWaterMastACC(PVTKEITO(ILP), ACUDATA)
		Else
			CDSDT = msGetWaterMastACU(PVTKEITO(ILP), ACUDATA)
		End If

		' Two decimals are shown only for the unit type with OndosaFlag 0; other cases show one.
		' For example, 12.346 prints as "12.35" or "12.3".
		If PVTKEITO(ILP).Compact = 0 And PVTKEITO(ILP).OndosaFlag = 0 Then
			I = GBLCoRep.ISEC_CoPrintDataField("REISUIRYOU2", VB6.Format(CDSDT, "#0.00"))
		Else
			I = GBLCoRep.ISEC_CoPrintDataField("REISUIRYOU2", VB6.Format(CDSDT, "###0.0"))
		End If
		'**********

		'***** 冷水循環量
		If (ACUDATA.Syurui <> 1) And ACUDATA.Capacity.KeisanKubun <> 3 Then
			' Uses the same condition as the cooling capacity block. Δtwc and "C" labels are
			' printed for cooling, Δtwh and "H" for heating, all in the same cells.
			CDSDT = ACUDATA.Capacity.dtwc
			I = GBLCoRep.ISEC_CoPrintDataField("DTWC", VB6.Format(CDSDT, "#0.00"))
			I = GBLCoRep.ISEC_CoPrintDataField("DTWC1", VB6.Format(CDSDT, "#0.00"))

			'***** 冷房   SetDataField
			I = GBLCoRep.ISEC_CoPrintDataField("HCC1", "Ｃ")
			I = GBLCoRep.ISEC_CoPrintDataField("HCC2", "Ｃ")
			I = GBLCoRep.ISEC_CoPrintDataField("DTCW1", "Δtwc")
			I = GBLCoRep.ISEC_CoPrintDataField("DTCW2", "Δtwc")
			I = GBLCoRep.ISEC_CoPrintDataField("DTCW3", "Δtwc")
			I = GBLCoRep.ISEC_CoPrintDataField("ONDOSAMEI", "：冷水出入口温度差")
		Else

			'***** 暖房用  SetDataField
			CDSDT = ACUDATA.Capacity.dtwh
			I = GBLCoRep.ISEC_CoPrintDataField("DTWC", VB6.Format(CDSDT, "#0.00"))
			I = GBLCoRep.ISEC_CoPrintDataField("DTWC1", VB6.Format(CDSDT, "#0.00"))

			'***** 暖房   SetDataField
			I = GBLCoRep.ISEC_CoPrintDataField("HCC1", "Ｈ")
			I = GBLCoRep.ISEC_CoPrintDataField("HCC2", "Ｈ")
			I = GBLCoRep.ISEC_CoPrintDataField("DTCW1", "Δtwh")
			I = GBLCoRep.ISEC_CoPrintDataField("DTCW2", "Δtwh")
			I = GBLCoRep.ISEC_CoPrintDataField("DTCW3", "Δtwh")
			I = GBLCoRep.ISEC_CoPrintDataField("ONDOSAMEI", "：温水出入口温度差")
		End If


		'***** 総風量
		CDSDT = ACUDATA.Ventirate.Qs
		I = GBLCoRep.ISEC_CoPrintDataField("SOUFUURYOU", VB6.Format(CDSDT, "#####0"))

		'***** 外気量
		CDSDT = ACUDATA.Ventirate.OAtot + ACUDATA.Ventirate.OArev
		I = GBLCoRep.ISEC_CoPrintDataField("GAIKIRYOU", VB6.Format(CDSDT, "#####0"))

		'***** DWB-2
		If (ACUDATA.Syurui <> 1) Then
			CDSDT = ACUDATA.Capacity.tcWB
			I = GBLCoRep.ISEC_CoPrintDataField("DWB-2", VB6.Format(CDSDT, "#0.0"))
		End If

		'***** TCW　コンパクト
		If ACUDATA.Syurui <> 1 Then
			CDSDT = ACUDATA.Capacity.tcw
			I = GBLCoRep.ISEC_CoPrintDataField("REIIRIGUTI", VB6.Format(CDSDT, "######0"))
		End If

		'***** DWB-3
		CDSDT = ACUDATA.Capacity.thDB
		I = GBLCoRep.ISEC_CoPrintDataField("DWB-3", VB6.Format(CDSDT, "#0.0"))

		'***** TWW　コンパクト
		CDSDT = ACUDATA.Capacity.tww
		I = GBLCoRep.ISEC_CoPrintDataField("ONIRIGUTI", VB6.Format(CDSDT, "######0"))
		'**********

		'***** 形番
		KATA = ACUDATA.Machine.Kataban
		' Table and figure references depend on Compact and, for the unit type, on OndosaFlag.
		If PVTKEITO(ILP).Compact = 1 Then
			I = GBLCoRep.ISEC_CoPrintDataField("KATABAN", KATA)
			I = GBLCoRep.ISEC_CoPrintDataField("HYO", "(表5-7)")
			I = GBLCoRep.ISEC_CoPrintDataField("HYO1", "(図5-16・17)")
		Else
			I = GBLCoRep.ISEC_CoPrintDataField("KATABAN", KATA)
			If PVTKEITO(ILP).OndosaFlag = 1 Then
				I = GBLCoRep.ISEC_CoPrintDataField("HYO", "(表5-4)")
			Else
				I = GBLCoRep.ISEC_CoPrintDataField("HYO", "(表5-2)")
			End If
			I = GBLCoRep.ISEC_CoPrintDataField("HYO1", "(図5－8～13)")
		End If
		'**********

		'***** 能力
		If ACUDATA.Syurui <> 1 And j = 0 Then
			CDSDT = ACUDATA.Machine.CapaC
			I = GBLCoRep.ISEC_CoPrintDataField("NOURYOOKU-1", VB6.Format(InputManSub.W_to_kW(CDSDT), "##0.0"))
		End If

		'***** 列数
		If PVTKEITO(ILP).Compact = 0 Then
			I = GBLCoRep.ISEC_CoPrintDataField("KOIRUA-1", "列")
			I = GBLCoRep.ISEC_CoPrintDataField("KOIRUA-2", "コイル列数")
			I = GBLCoRep.ISEC_CoPrintDataField("KOIRUA-3", "(ユニット形)")
			KATA = CStr(ACUDATA.Machine.CoilRow)
			I = GBLCoRep.ISEC_CoPrintDataField("RETUSUU", KATA)
		End If

		'*****　風量
		If j = 0 Then
			CDSDT = ACUDATA.Machine.Q
			I = GBLCoRep.ISEC_CoPrintDataField("FUURYOU", VB6.Format(CDSDT, "######0"))

			'*****　能力0
			CDSDT = ACUDATA.Machine.CapaH
			I = GBLCoRep.ISEC_CoPrintDataField("NOURYOOKU-2", VB6.Format(InputManSub.W_to_kW(CDSDT), "##0.0"))
		End If

		'***** 風量比重補正 METRIC
		If ACUDATA.Syurui <> 1 Then
			CDSDT = ACUDATA.Machine.revAC
			I = GBLCoRep.ISEC_CoPrintDataField("Ohosei-1", VB6.Format(CDSDT, "##0.00"))
		End If

		'***** 冷水流速補正 METRIC
		If ACUDATA.Syurui <> 1 And j = 0 Then
			CDSDT = ACUDATA.Machine.revWC
			I = GBLCoRep.ISEC_CoPrintDataField("FUURYOUHI-2", VB6.Format(CDSDT, "##0.00"))
		End If

		'***** 風量
		CDSDT = ACUDATA.Ventirate.Qs
		I = GBLCoRep.ISEC_CoPrintDataField("SEKFUU-1", VB6.Format(CDSDT, "######0"))

		'***** 比重	METRIC
		If j = 0 Then
			CDSDT = ACUDATA.Machine.raitW
			I = GBLCoRep.ISEC_CoPrintDataField("SEKFUU-3", VB6.Format(CDSDT, "##0.00"))
		End If

		'***** 風量　METRIC
		If j = 0 Then
			CDSDT = ACUDATA.Machine.Q
			I = GBLCoRep.ISEC_CoPrintDataField("SEKFUU-2", VB6.Format(CDSDT, "######0"))
		End If

		'***** 風量比重補正 METRIC
		CDSDT = ACUDATA.Machine.revAH
		I = GBLCoRep.ISEC_CoPrintDataField("Ohosei-2", VB6.Format(CDSDT, "##0.00"))

		'***** 温水流速補正
		If j = 0 Then
			CDSDT = ACUDATA.Machine.revWH
			I = GBLCoRep.ISEC_CoPrintDataField("FUURYOUHI-3", VB6.Format(CDSDT, "##0.00"))
		End If

		'***** 冷房能力　**********
		If ACUDATA.Syurui <> 1 And j = 0 Then

			CDSDT = ACUDATA.Machine.CapaC
			KEISAN = VB6.Format(InputManSub.W_to_kW(CDSDT), "##0.0")

			CDSDT = ACUDATA.Machine.revWC
			HOSEI = VB6.Format(CDSDT, "##0.00")

			CDSDT = ACUDATA.Machine.revAC
			HOSEI2 = VB6.Format(CDSDT, "##0.00")

			CDSDT = ACUDATA.Machine.CapaCR
			' Same rounded-factor product as the old layout, with no spaces around the signs.
			WW = VB6.Format(Val(KEISAN) * Val(HOSEI) * Val(HOSEI2), "###0.000")

			BUF = KEISAN & "×" & HOSEI & "×" & HOSEI2 & "＝" & WW
			I = GBLCoRep.ISEC_CoPrintDataField("CALREIKYAKU", BUF)

			CDSDT = ACUDATA.Machine.CapaCR
			KATA = VB6.Format(InputManSub.W_to_kW(CDSDT), "##0.0")
			I = GBLCoRep.ISEC_CoPrintDataField("HOSEI-1", KATA)

			'Bug #59053 2022/11/12
			If ACUDATA.Machine.CapaCR < ACUDATA.Capacity.Hc Then
				KATA = "＜"
			Else
				KATA = "≧"
			End If
			'End Bug #59053

			I = GBLCoRep.ISEC_CoPrintDataField("KIGOU-1", KATA)
		End If

		'***** 暖房能力　***********

		If j = 0 Then
			CDSDT = ACUDATA.Machine.CapaH
			KEISAN = VB6.Format(InputManSub.W_to_kW(CDSDT), "##0.0")

			CDSDT = ACUDATA.Machine.revWH
			HOSEI = VB6.Format(CDSDT, "##0.00")

			CDSDT = ACUDATA.Machine.revAH
			HOSEI2 = VB6.Format(CDSDT, "##0.00")

			CDSDT = ACUDATA.Machine.CapaHR
			WW = VB6.Format(Val(KEISAN) * Val(HOSEI) * Val(HOSEI2), "###0.000")

			BUF = KEISAN & "×" & HOSEI & "×" & HOSEI2 & "＝" & WW
			I = GBLCoRep.ISEC_CoPrintDataField("CALREIKYAKU-2", BUF)

			CDSDT = ACUDATA.Machine.CapaHR
			KATA = VB6.Format(InputManSub.W_to_kW(CDSDT), "##0.0")
			I = GBLCoRep.ISEC_CoPrintDataField("HOSEI-2", KATA)

			'Bug #59053 2022/11/12
			If ACUDATA.Machine.CapaHR < ACUDATA.Capacity.hh Then
				KATA = "＜"
			Else
				KATA = "≧"
			End If
			'End Bug #59053

			I = GBLCoRep.ISEC_CoPrintDataField("KIGOU-2", KATA)
		End If

		'***** 有効運転時Gs
		If PVTKEITO(ILP).ParentNo = 0 Then
			' Printed only when ParentNo is 0. The source form reference for Gs follows
			' IsFixedDtc2: 1 gives one reference, anything else the other.
			CDSDT = ACUDATA.Capacity.Gs
			I = GBLCoRep.ISEC_CoPrintDataField("YUUKOU", VB6.Format(CDSDT, "###0.0"))
			I = GBLCoRep.ISEC_CoPrintDataField("YUUKOU1", VB6.Format(CDSDT, "###0.0"))

			'Bug #52529
			If PVTKEITO(ILP).IsFixedDtc2 = 1 Then
				I = GBLCoRep.ISEC_CoPrintDataField("GsZUNo", "(様式 機-022-3より)")
			Else
				I = GBLCoRep.ISEC_CoPrintDataField("GsZUNo", "(様式 機-022-2より)")
			End If
			'End Bug #52529

			CDSDT = ACUDATA.Capacity.Gs
			I = GBLCoRep.ISEC_CoPrintDataField("FUNMU-1", VB6.Format(CDSDT, "###0.0"))

			CDSDT = ACUDATA.Ventirate.KashiKou
			I = GBLCoRep.ISEC_CoPrintDataField("FUNMU-2", VB6.Format(CDSDT, "###0.0"))

			'***** 有効運転時外部静圧　**********
			CDSDT = ACUDATA.Capacity.GT
			I = GBLCoRep.ISEC_CoPrintDataField("FUNMU-3", VB6.Format(CDSDT, "###0.0"))
			I = GBLCoRep.ISEC_CoPrintDataField("FUNMU-4", VB6.Format(CDSDT, "###0.0"))
		End If

		'***** 加湿量
		If PVTKEITO(ILP).Compact = 0 Then
			' Humidifier coefficient labels differ by type. The compact type has no third line.
			I = GBLCoRep.ISEC_CoPrintDataField("KASITSU-1", "1.0(蒸気加湿)")
			I = GBLCoRep.ISEC_CoPrintDataField("KASITSU-2", "0.4(気化式)")
			I = GBLCoRep.ISEC_CoPrintDataField("KASITSU-3", "0.4(水加圧噴霧)")
		Else
			I = GBLCoRep.ISEC_CoPrintDataField("KASITSU-1", "1.0(蒸気噴霧式)")
			I = GBLCoRep.ISEC_CoPrintDataField("KASITSU-2", "0.4(水気化式)")
		End If

		'***** 冷房用　処理表
		CDSDT = ACUDATA.Ventirate.Qs
		I = GBLCoRep.ISEC_CoPrintDataField("BB1", VB6.Format(CDSDT, "#####0"))

		CDSDT = ACUDATA.Ventirate.OAtot + ACUDATA.Ventirate.OArev
		I = GBLCoRep.ISEC_CoPrintDataField("BC1", VB6.Format(CDSDT, "#####0"))

		' Return air is total air minus outside air. For example, Qs 10000 with OAtot 2000 and
		' OArev 500 gives 7500.
		CDSDT = ACUDATA.Ventirate.Qs - (ACUDATA.Ventirate.OAtot + ACUDATA.Ventirate.OArev)
		I = GBLCoRep.ISEC_CoPrintDataField("BD1", VB6.Format(CDSDT, "#####0"))

		' The coil row count is shown for the unit type; compact rows show a dash.
		If PVTKEITO(ILP).Compact = 0 Then
			CDSDT = ACUDATA.Machine.CoilRow
			Buf2 = VB6.Format(CDSDT, "##0")
		Else
			Buf2 = "－"
		End If
		I = GBLCoRep.ISEC_CoPrintDataField("BE1", Buf2)

		CDSDT = ACUDATA.Machine.Water
		I = GBLCoRep.ISEC_CoPrintDataField("BF1", VB6.Format(CDSDT, "###0"))

		CDSDT = ACUDATA.Machine.Loss
		I = GBLCoRep.ISEC_CoPrintDataField("BG1", VB6.Format(CDSDT, "##0.0"))

		'Bug#52529
		If PVTKEITO(ILP).Compact = 1 Then
			' The filter name is printed only for compact units, indexed directly by AirFilter.
			Buf2 = FilterStr(ACUDATA.Machine.AirFilter)
			I = GBLCoRep.ISEC_CoPrintDataField("BH1", Buf2)
		End If
		'End Bug#52529

		'コイル前後回収
		If (ACUDATA.Syurui <> 1) Then
			'＊＊＊　計算書１の数値をとってくる。
			CDSDT = ACUDATA.AirPicture.AirC(2).t
			' Cooling-side temperatures of air points 2 and 3. Point 4 is printed only when FormC
			' Mod 10 is 2; for example, FormC 12 prints it and FormC 11 does not.
			I = GBLCoRep.ISEC_CoPrintDataField("AC1", VB6.Format(CDSDT, "##0.0"))
			'***** AD1
			CDSDT = ACUDATA.AirPicture.AirC(3).t
			I = GBLCoRep.ISEC_CoPrintDataField("AD1", VB6.Format(CDSDT, "##0.0"))
			'***** AE1
			If ACUDATA.AirPicture.FormC Mod 10 = 2 Then
				CDSDT = ACUDATA.AirPicture.AirC(4).t
				I = GBLCoRep.ISEC_CoPrintDataField("AE1", VB6.Format(CDSDT, "##0.0"))
			End If
		End If

		'***** AF1
		CDSDT = ACUDATA.AirPicture.AirH(2).t
		I = GBLCoRep.ISEC_CoPrintDataField("AF1", VB6.Format(CDSDT, "###0.0"))
		'***** AG1
		CDSDT = ACUDATA.AirPicture.AirH(3).t
		I = GBLCoRep.ISEC_CoPrintDataField("AG1", VB6.Format(CDSDT, "##0.0"))
		'***** AH1
		CDSDT = ACUDATA.AirPicture.AirH(4).t
		' The heating point 4 temperature is read in every case but printed only when ParentNo is
		' 0.
		If PVTKEITO(ILP).ParentNo = 0 Then
			I = GBLCoRep.ISEC_CoPrintDataField("AH1", VB6.Format(CDSDT, "##0.0"))
		End If

		If (ACUDATA.Syurui <> 1) Then
			'***** AI1 能力 (kW)
			CDSDT = InputManSub.W_to_kW(ACUDATA.Capacity.Hc)
			I = GBLCoRep.ISEC_CoPrintDataField("AI1", VB6.Format(CDSDT, "##0.0"))
			'***** AJ1
			If ACUDATA.AirPicture.FormC Mod 10 = 2 Then
				' CHc appears only for the same FormC Mod 10 = 2 case as point 4.
				CDSDT = InputManSub.W_to_kW(ACUDATA.Capacity.CHc)
				I = GBLCoRep.ISEC_CoPrintDataField("AJ1", VB6.Format(CDSDT, "##0.0"))
			End If
		End If
		CDSDT = InputManSub.W_to_kW(ACUDATA.Capacity.hh)
		'***** AK1 暖房能力(kW)
		I = GBLCoRep.ISEC_CoPrintDataField("AK1", VB6.Format(CDSDT, "##0.0"))

		'***** 線図
		If (ACUDATA.Syurui <> 1) Then
			' Each point's temperature and X are given to Aircd.CalxWB, and zz1 after the call is
			' printed in the "2" column beside the matching temperature column (AC2 beside AC1).
			xx1 = ACUDATA.AirPicture.AirC(2).t
			yy1 = ACUDATA.AirPicture.AirC(2).X
			Call Aircd.CalxWB(xx1, yy1, zz1)
			xx1 = zz1
			yy1 = xx1
			I = GBLCoRep.ISEC_CoPrintDataField("AC2", VB6.Format(xx1, "##0.0"))
			xx1 = ACUDATA.AirPicture.AirC(3).t
			yy1 = ACUDATA.AirPicture.AirC(3).X
			Call Aircd.CalxWB(xx1, yy1, zz1)
			xx1 = zz1
			yy1 = xx1
			I = GBLCoRep.ISEC_CoPrintDataField("AD2", VB6.Format(xx1, "##0.0"))
			If ACUDATA.AirPicture.FormC Mod 10 = 2 Then
				xx1 = ACUDATA.AirPicture.AirC(4).t
				yy1 = ACUDATA.AirPicture.AirC(4).X
				Call Aircd.CalxWB(xx1, yy1, zz1)
				xx1 = zz1
				yy1 = xx1
				I = GBLCoRep.ISEC_CoPrintDataField("AE2", VB6.Format(xx1, "##0.0"))
			End If
		End If
		xx1 = ACUDATA.AirPicture.AirH(2).t
		yy1 = ACUDATA.AirPicture.AirH(2).X
		Call Aircd.CalxWB(xx1, yy1, zz1)
		xx1 = zz1
		yy1 = xx1
		I = GBLCoRep.ISEC_CoPrintDataField("AF2", VB6.Format(xx1, "##0.0"))
		xx1 = ACUDATA.AirPicture.AirH(3).t
		yy1 = ACUDATA.AirPicture.AirH(3).X
		Call Aircd.CalxWB(xx1, yy1, zz1)
		xx1 = zz1
		yy1 = xx1
		I = GBLCoRep.ISEC_CoPrintDataField("AG2", VB6.Format(xx1, "##0.0"))
		xx1 = ACUDATA.AirPicture.AirH(4).t
		yy1 = ACUDATA.AirPicture.AirH(4).X
		' Point 4 is computed in every case but printed only when ParentNo is 0, matching AH1.
		Call Aircd.CalxWB(xx1, yy1, zz1)
		xx1 = zz1
		yy1 = xx1
		If PVTKEITO(ILP).ParentNo = 0 Then
			I = GBLCoRep.ISEC_CoPrintDataField("AH2", VB6.Format(xx1, "##0.0"))
		End If

		If PVTKEITO(ILP).ParentNo = 0 Then
			'***** 加湿方式
			If PVTKEITO(ILP).Compact = 0 Then
				' For the unit type, 1 and 2 pick their own humidifier names and any other value
				' falls to the pressurized spray name. For the compact type, only 1 differs from
				' the default.
				If ACUDATA.Ventirate.Kashitsu = 1 Then
					I = GBLCoRep.ISEC_CoPrintDataField("HOSIKI", "蒸気加湿")
				ElseIf ACUDATA.Ventirate.Kashitsu = 2 Then
					I = GBLCoRep.ISEC_CoPrintDataField("HOSIKI", "水気化式加湿")
				Else
					I = GBLCoRep.ISEC_CoPrintDataField("HOSIKI", "水加圧噴霧加湿")
				End If
			Else
				If ACUDATA.Ventirate.Kashitsu = 1 Then
					I = GBLCoRep.ISEC_CoPrintDataField("HOSIKI", "蒸気噴霧式")
				Else
					I = GBLCoRep.ISEC_CoPrintDataField("HOSIKI", "水気化式")
				End If
			End If
		End If

		'****　送風機 機外静圧
		CDSDT = ACUDATA.Machine.Douatsu + ACUDATA.Capacity.Seiatsu
		' The first column is the total of dynamic and static pressure; the next two show each
		' part.
		I = GBLCoRep.ISEC_CoPrintDataField("CD1", VB6.Format(CDSDT, "####0"))
		'****　送風機　動圧
		CDSDT = ACUDATA.Machine.Douatsu
		I = GBLCoRep.ISEC_CoPrintDataField("CE1", VB6.Format(CDSDT, "####0"))
		'****　送風機　静圧
		CDSDT = ACUDATA.Capacity.Seiatsu
		I = GBLCoRep.ISEC_CoPrintDataField("CF1", VB6.Format(CDSDT, "####0"))
		'****　送風機　モーター
		CDSDT = ACUDATA.Machine.motor
		KATA = Strf_.StrB(CDSDT, 6, 2)
		I = GBLCoRep.ISEC_CoPrintDataField("CG1", KATA)

		'***** 表示 Bug #59271 2022/10/24
		If PVTKEITO(ILP).OndosaFlag = 1 Then
			' The five note lines are filled only when OndosaFlag is 1. Otherwise they are set to
			' empty text, so the layout's note cells stay blank.
			I = GBLCoRep.ISEC_CoPrintDataField("BIKOU_DAIONDOSA1", "※［空気調和機の算定］")
			I = GBLCoRep.ISEC_CoPrintDataField("BIKOU_DAIONDOSA2", "令和３年版建築設備設計基準の入口空気温度による補正値(図5-8～13)は")
			I = GBLCoRep.ISEC_CoPrintDataField("BIKOU_DAIONDOSA3", "形番選定(仮) (表5-2)のときのみ有効な数値、機器選定となっております。")
			I = GBLCoRep.ISEC_CoPrintDataField("BIKOU_DAIONDOSA4", "APAC-ACEでは表5-4の場合も補正値を自働で計算し、機器選定を行いますが")
			I = GBLCoRep.ISEC_CoPrintDataField("BIKOU_DAIONDOSA5", "そちらはあくまでも参考とし、メーカーに確認するようにしてください。")
		Else
			I = GBLCoRep.ISEC_CoPrintDataField("BIKOU_DAIONDOSA1", "")
			I = GBLCoRep.ISEC_CoPrintDataField("BIKOU_DAIONDOSA2", "")
			I = GBLCoRep.ISEC_CoPrintDataField("BIKOU_DAIONDOSA3", "")
			I = GBLCoRep.ISEC_CoPrintDataField("BIKOU_DAIONDOSA4", "")
			I = GBLCoRep.ISEC_CoPrintDataField("BIKOU_DAIONDOSA5", "")
		End If

		' Closes all VB file handles, including any left by the master lookups, before the page is
		' finalised.
		FileClose()

		AceSanteiDspSub.gDisablePrnByCalc(ACUDATA.Capacity.KeisanKubun, PVTKEITO(ILP).Syukei)
		'**********

		PrintSub.gPrintHeadFootPageNo()

		I = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")

		I = GBLCoRep.ISEC_CoPrintOut()

		GBLDebugTrace.ZZExit(THISPROC)
	End Sub

	''' <summary>
	''' ExecPrint indexes lblKeitou 0 to 2, so this must run first; FormLoad calls it.
	''' </summary>
	Private Sub mInitCtrlArray()

		GBLDebugTrace.ZZEnt("mInitCtrlArray")

		lblKeitou(0) = _lblKeitou_0
		lblKeitou(1) = _lblKeitou_1
		lblKeitou(2) = _lblKeitou_2

		GBLDebugTrace.ZZExit("mInitCtrlArray")

	End Sub

	'Bug #59053 2021/10/20
	Public Function msGetWaterMastACU(ByRef ptKeitou As typAck.KeitouInformRec, ByRef ACUI As typAcu.ACUInformRec) As Single
		' Scans the fixed-length master file chosen by OndosaFlag and stops at the first record
		' whose trimmed model number matches. It returns one CapacityC entry divided by 1000, or 0
		' when the file cannot be opened or no record matches. Runtime errors get a file message
		' and are re-raised to the caller.
		Dim sGetData As Single = 0.0F

		On Error GoTo ErrHandler

		GBLDebugTrace.ZZEnt("msGetWaterMastACU")

		Dim FilNum, RECCNT, FI, kaisuu As Short
		Dim CoilDefo As Short
		msGetWaterMastACU = sGetData

		Dim ACUSELDATA As New typAcus.ACUSelectDataRec

		ACUSELDATA.Initialize()

		FI = 0

		'ファイルオープン
		FilNum = FILOPEN.FileOpenMan(gblAce.GBL_SYSD & mcGetMasterName(ptKeitou.OndosaFlag), "RAND_R", Len(ACUSELDATA))

		' A negative handle means the open failed. FI then records -1 for the trace, and the
		' function returns 0.
		If FilNum < 0 Then
			FI = -1
		Else

			CoilDefo = ACUI.Machine.CoilRow

			' The record count is the file length divided by the record length, truncated. For
			' example, 5000 bytes of 200-byte records gives 25.
			RECCNT = Int(LOF(FilNum) / Len(ACUSELDATA))

			For kaisuu = 1 To RECCNT

				' FileGet fills the structure through a boxed ValueType copy, which is then copied
				' back into ACUSELDATA.
				Dim temp4 As ValueType = ACUSELDATA
				FileGet(FilNum, temp4, kaisuu)

				ACUSELDATA = temp4

				If Trim(ACUI.Machine.Kataban) = Trim(ACUSELDATA.Kataban) Then
					Dim idx As Short
					' Coil rows 4, 6 and 8 map to idx 1, 2 and 3, so the value comes from column
					' idx - 1 of row 0. For example, CoilRow 6 reads CapacityC(0, 1), and 24500
					' there returns 24.5.
					Select Case CoilDefo
						Case 4
							idx = 1 '3列
						Case 6
							idx = 2 '4列
						Case 8
							idx = 3 '6列
					End Select
					sGetData = ACUSELDATA.CapacityC(0, idx - 1) / 1000
					Exit For
				End If

			Next kaisuu

		End If

		' The file is closed only when a positive handle was obtained.
		If FilNum > 0 Then
			FileClose(FilNum)
		End If

		msGetWaterMastACU = sGetData

		GBLDebugTrace.ZZExit("msGetWaterMastACU " & CStr(FI))

		Exit Function

ErrHandler:
		' FI = -2 marks the error path. The error keeps its number and source but gets the file
		' message as its description before being raised again.
		FI = -2
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル ACUSELDT.ACE")
		Err.Raise(Err.Number, Err.Source, Err.Description)     ' Pass the error to the calling procedure.

	End Function

	''' <summary>
	''' Flag 1 selects the second master file. Flag 0 and any other value select the default file.
	''' </summary>
	Private Function mcGetMasterName(ByVal flg As Short) As String

		Dim FileName As String
		FileName = "ACUSELDT.ACE"
		Select Case flg
			Case 0
				FileName = "ACUSELDT.ACE"
			Case 1
				FileName = "ACUSELD2.ACE"
		End Select

		mcGetMasterName = FileName

	End Function

	''' <summary>
	''' Same scan as msGetWaterMastACU over the compact master file. It returns the matching
	''' record's Water value unscaled, or 0 when the file cannot be opened or no record matches.
	''' </summary>
	Public Function msGetWaterMastACC(ByRef ptKeitou As typAck.KeitouInformRec, ByRef ACUI As typAcu.ACUInformRec) As Single
		Dim sGetData As Single = 0.0F
		On Error GoTo ErrHandler

		GBLDebugTrace.ZZEnt("msGetWaterMastACC")

		Dim FilNum, RECCNT, FI, kaisuu As Short
		msGetWaterMastACC = sGetData


		Dim ACCSELDATA As New typAccs.ACCSelectDataRec

		ACCSELDATA.Initialize()

		FI = 0

		'ファイルオープン
		FilNum = FILOPEN.FileOpenMan(gblAce.GBL_SYSD & "ACCSELDT.ACE", "RAND_R", Len(ACCSELDATA))

		If FilNum < 0 Then
			FI = -1
		Else

			' Integer record count from file length. A partial trailing record is not read.
			RECCNT = Int(LOF(FilNum) / Len(ACCSELDATA)) '***** レコード数の計算


			For kaisuu = 1 To RECCNT

				Dim temp4 As ValueType = ACCSELDATA
				FileGet(FilNum, temp4, kaisuu)

				ACCSELDATA = temp4

				' The first record whose trimmed model number matches wins, and the scan stops
				' there.
				If Trim(ACUI.Machine.Kataban) = Trim(ACCSELDATA.Kataban) Then
					sGetData = ACCSELDATA.Water
					Exit For
				End If

			Next kaisuu

		End If

		If FilNum > 0 Then
			FileClose(FilNum)
		End If

		msGetWaterMastACC = sGetData

		GBLDebugTrace.ZZExit("msGetWaterMastACC " & CStr(FI))

		Exit Function

ErrHandler:
		' Same error rewrite as the unit-type lookup, naming the compact master file in the
		' message.
		FI = -2
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル ACCSELDT.ACE")
		Err.Raise(Err.Number, Err.Source, Err.Description)     ' Pass the error to the calling procedure.

	End Function

End Class
