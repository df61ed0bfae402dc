' Prints, previews or writes to PDF the per-unit packaged air-conditioner report forms while a
' progress dialog with a cancel button is shown. On first activation the form checks the printer.
' PrnCTL then reads the chosen systems (ReadACPKei) and makes one counting pass over the ACP work
' file to size the progress meter. It sends each system to PrnCTL_ACP or PrnCTL_MULTI according to
' the Syurui found for it. Those two collect matching records, sort them by Kai, room Kigou and
' houi, and print each one through PrnInit_CTL. PrnInit_CTL sets up the print engine on the first
' form and only switches forms after that. Module fields carry the current record, room and zone
' from the readers to the printers, so each print call depends on the read made just before it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' Callers set the mode with SetPrintStatus and, for a single record, with gSetIsPrnMKInfo and
''' gSetACPRecNo, and run FormLoad before the form is activated. Activation then does the whole
''' print run and closes the form.
''' </summary>
Friend Class frmMPrn8
	Inherits System.Windows.Forms.Form 
	''' <summary>
	''' Zero until the printer check in FormActivated succeeds. It is set to 1 there, so the print
	''' run starts at most once after FormLoad.
	''' </summary>
	Dim PVTFrmActvateFlag As Short
	''' <summary>
	''' Set by the cancel button after confirmation and returned by ChkCancel; FormLoad clears it.
	''' </summary>
	Dim PVTCancelFlag As Boolean
	''' <summary>
	''' True means the next PrnInit_CTL does full engine setup through Prn_Initialize. PrnCTL sets
	''' it at the start of each run and PrnInit_CTL clears it.
	''' </summary>
	Dim PVTSyokaiFlg As Boolean
	''' <summary>
	''' Top and left print margins from GetPrintMargin multiplied by 100, set in Prn_Initialize;
	''' PrnChangeForm reuses the top value for each later form.
	''' </summary>
	Dim PVTtop As Short
	Dim PVTleft As Short
	''' <summary>
	''' Record buffer for the .ACP work file, filled by ReadACPDT and passed to the print routines.
	''' ReadZone also compares zone directions with its houi.
	''' </summary>
	Dim PVTACPI As typAcp.ACPInformRec
	''' <summary>
	''' The same work file read through the multi-record layout by ReadACPMTDT.
	''' </summary>
	Dim PVTACPMI As typAcp.ACPMInformRec
	''' <summary>
	''' Room and zone for the current record, loaded by ReadZone only when the room record number
	''' changes.
	''' </summary>
	Dim PVTRoom As typAcr.RoomConditionRec
	Dim PVTZone As typAcz.RoomZoneRec
	''' <summary>
	''' One-based copy of the five zone slots: indexes 1 to 5 hold Zone(0) to Zone(4).
	''' </summary>
	Dim PVTZoneH(5) As typAcz.ZoneInfRec
	''' <summary>
	''' Systems chosen by ReadACPKei, one-based, with at most 150 slots.
	''' </summary>
	Dim PVTKEITO(150) As typAck.KeitouInformRec
	''' <summary>
	''' Syurui of the last matching ACP record for each system, taken in the counting pass. PrnCTL
	''' uses 1 to 4 to pick PrnCTL_ACP and 5 to pick PrnCTL_MULTI.
	''' </summary>
	Dim PVTKEITOACP(150) As Short
	Dim PVTPrintStatus As Short
		'        0            プリンタへ出力
		'        1            画面にプレビュー
		'        2            ＰＤＦ出力
	Dim PVTTempFile As String
	''' <summary>
	''' Guard for the Activated event so that FormActivated runs only on the first activation;
	''' exposed through gblsExecActivated.
	''' </summary>
	Dim PVT_IsExecActivated As Boolean
	''' <summary>
	''' Viewer object handed to gDispPreviewOrPDF after the run; FormLoad resets it to Nothing and
	''' goGetFormPreview returns it.
	''' </summary>
	Dim PVT_FrmPreview As Object
	'別ウィンドウにて操作(明細)一覧を印刷するか
	Dim PVTIsPrnMKInfo As Boolean
	'プロパティ　PVTACPRecNo:ACP操作一覧を印刷時、ＡＣＰレコード番号
	Dim PVTACPRecNo As Short
	'框操作一覧印刷する際のプロパティ設定関数
	Public Sub gSetIsPrnMKInfo(ByVal piflg As Boolean)
		' When True, the readers match only the record PVTACPRecNo and ReadACPKei takes its single
		' system from the maker-info selection form. Room selection checks and SenteiFlagChk are
		' bypassed, and each print path stops after its first form.
		PVTIsPrnMKInfo = piflg
	End Sub
	Public Function gGetIsPrnMKInfo() As Boolean
		gGetIsPrnMKInfo = PVTIsPrnMKInfo
	End Function
	'SetACPParam
	Public Sub gSetACPRecNo(ByVal piAcpRec As Short)
		' Compared with the loop index in ReadACPDT and ReadACPMTDT while PVTIsPrnMKInfo is True.
		PVTACPRecNo = piAcpRec
	End Sub
	
	Public Function goGetFormPreview() As Object
		goGetFormPreview = PVT_FrmPreview
	End Function
	Public Function ChkCancel() As Boolean

		Call AppMain.GBLDebugTrace.ZZEnt("ChkCancel")
		
		' Pumps pending window messages first, so a click on Command1 during a long print loop can
		' set PVTCancelFlag before it is read.
		System.Windows.Forms.Application.DoEvents()
		ChkCancel = PVTCancelFlag
		
		Call AppMain.GBLDebugTrace.ZZExit("ChkCancel")
	End Function
	
	'UPGRADE_WARNING: Structure ACPInformRec にはゼロ長の配列を入れることは出来ません。'ztInputDt' の宣言を確認してください。
	Private Function PrnCTL_ACP(ByRef ILP As Short, ByRef IICNT() As Short, ByRef TPCNT As Short, ByRef PCNT As Short, ByRef MeterCNT As Short, ByRef MeterMax As Short) As Short
		' For each hit, ztSaveRecNo keeps the record number the search started from, not the hit
		' itself. Searching again from that number finds the same record, because nothing between
		' the start and the hit qualified.
		Dim ztSortKey(5150) As String
		Dim ztSaveRecNo(5150) As Short
		Dim ztKCNT, SenteiFlag, Kigou As Short
		Dim PrnTitolSheet As String
		Dim i, ByRoom As Short
		Dim SaveRecNo As Short
		Dim Saveform As String
		Dim SocoKata As Boolean
		Dim c As Short
		
		PrnCTL_ACP = 0
		SaveRecNo = 1
		ztKCNT = 0
		
		Do While True
			' Stops collecting once all 5150 slots are used.
			If (ztKCNT + 1) > UBound(ztSaveRecNo) Then Exit Do
			ztSaveRecNo(ztKCNT + 1) = SaveRecNo
			' --- regist sortkey and save riccordno
			c = 0
			' Search mode (first argument 0) returns 1 with the next qualifying record of system
			' ILP in PVTACPI and PVTRoom, and moves SaveRecNo past it. Any other result, negative
			' ones included, ends the collection.
			SenteiFlag = ReadACPDT(c, SaveRecNo, ILP, IICNT)
			If SenteiFlag = 1 Then
				ztKCNT = ztKCNT + 1
				If (Trim(PVTRoom.ROOM.Kai) = "") Then
					' The key is GetRoomSORTKey of Kai, then the six-character room Kigou, then
					' 1000 + houi. The sum is evaluated before the concatenation, so houi 5 adds
					' "1005" and houi 0 to 8999 give text of equal width. A blank Kai uses "99"
					' and "ZZZZZZ" instead.
					ztSortKey(ztKCNT) = SelRoomSub.GetRoomSORTKey("99") & ReformStr.Reform("ZZZZZZ", 6) & 1000 + PVTACPI.houi
				Else
					ztSortKey(ztKCNT) = SelRoomSub.GetRoomSORTKey(PVTRoom.ROOM.Kai) & ReformStr.Reform(PVTRoom.ROOM.Kigou, 6) & 1000 + PVTACPI.houi
				End If
			Else
				Exit Do
			End If
		Loop 
		' ztSaveRecNo is read back below in the order SortACPDATA leaves it, for the first ztKCNT
		' entries.
		Call MPrnACP.SortACPDATA(ztSortKey, ztSaveRecNo, ztKCNT)
		For i = 1 To ztKCNT
			SaveRecNo = ztSaveRecNo(i)
			c = 0
			' Reads the record again so that PVTACPI, PVTRoom and PVTZone hold this entry before
			' the room check and printing.
			SenteiFlag = ReadACPDT(c, SaveRecNo, ILP, IICNT)
			If SenteiFlag < 0 Then PrnCTL_ACP = -1 : Exit For
			If SenteiFlag = 1 Then
				If ACP_PrnRoomChk = True Then
					' Syurui 1 prints M21 with TPCNT equal to the whole IICNT count. Other kinds
					' use M22 in the old style, where the counting pass added 2 per record, so
					' halving gives the page total (3 records give 6, then 3). In the new style
					' they use NM26, counted as 1 per record.
					If PVTACPI.Syurui = 1 Then
						Saveform = "M21.CFX"
						TPCNT = IICNT(ILP)
					Else
						If GBL_OldStyle = True Then
							Saveform = "M22.CFX"
							TPCNT = IICNT(ILP) / 2
						Else
							Saveform = "NM26.CFX"
							TPCNT = IICNT(ILP)
						End If
					End If
					GBLPrintingFormName = Saveform
					SocoKata = True
					' SocoKata True makes PrnInit_CTL show Kataban and the model caption on the
					' dialog.
					SenteiFlag = PrnInit_CTL(Saveform, PVTKEITO(ILP).Kigou, PVTKEITO(ILP).Meisyou, PVTACPI.Machine.Kataban, SocoKata)
					' A 9 also sets -1 here, but SenteiFlag keeps the 9, so the check after the
					' loop returns 9 instead.
					If SenteiFlag < 0 Or SenteiFlag = 9 Then PrnCTL_ACP = -1 : Exit For ' エラーor中断
					If GBL_OldStyle Then
						SenteiFlag = MPrnACP.PrnACP21(PVTACPI, PVTKEITO(ILP), PVTRoom, PCNT, TPCNT, MeterCNT, MeterMax)
					Else
						'UPGRADE_WARNING: オブジェクト PCNT On Byref への引数の値の設定が保留中である可能性があります。
						SenteiFlag = MPrnACP.PrnACP24N(PVTACPI, PVTKEITO(ILP), PVTRoom, PCNT, TPCNT, MeterCNT, MeterMax)
					End If
					If SenteiFlag <> 0 Then PrnCTL_ACP = -1 : Exit For ' エラー
					' In maker-info mode only the selected record's main form prints; the
					' attachment is left out.
					If PVTIsPrnMKInfo = True Then
						PrnCTL_ACP = 0
						Exit For
					End If

					'添付参照資料（様式23）
					If GBL_OldStyle = True And PVTACPI.Syurui <> 1 Then
						Saveform = "M23.CFX"
						GBLPrintingFormName = Saveform
						SocoKata = True
						SenteiFlag = PrnInit_CTL(Saveform, PVTKEITO(ILP).Kigou, PVTKEITO(ILP).Meisyou, PVTACPI.Machine.Kataban, SocoKata)
						If SenteiFlag < 0 Or SenteiFlag = 9 Then PrnCTL_ACP = -1 : Exit For ' エラーor中断
						SenteiFlag = MPrnACP.PrnACP23(PVTACPI, PVTRoom, PVTKEITO(ILP), MeterCNT, MeterMax)
						If SenteiFlag <> 0 Then PrnCTL_ACP = -1 : Exit For ' エラー
					End If
				Else


					' A room excluded by the selection still moves the meter by the pages it was
					' counted for (2 for old-style records that are not Syurui 1, otherwise 1). It
					' also moves PCNT, so later page numbers stay in step.
					If PVTACPI.Syurui <> 1 And GBL_OldStyle = True Then
						MeterCNT = MeterCNT + 2
					Else
						MeterCNT = MeterCNT + 1
					End If
					' Percent done. MeterMax is PrnCTL's counted total, which PrnCTL only passes
					' when positive; for example MeterCNT 12 of 40 gives Int(30) = 30.
					ProgressBar1.Value = VB.Int(MeterCNT / MeterMax * 100)
					Refresh()
					PCNT = PCNT + 1
				End If
			End If
		Next 
		
		'UPGRADE_WARNING: オブジェクト SenteiFlag の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
		If SenteiFlag = 9 Then
			'UPGRADE_WARNING: オブジェクト PrnCTL_ACP の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			PrnCTL_ACP = SenteiFlag
		End If
	End Function
	'UPGRADE_WARNING: Structure ACPMInformRec にはゼロ長の配列を入れることは出来ません。'ztInputDt' の宣言を確認してください。
	'UPGRADE_WARNING: Structure ACPInformRec にはゼロ長の配列を入れることは出来ません。'ztInputDt' の宣言を確認してください。
	Private Function PrnCTL_MULTI(ByRef ILP As Short, ByRef IICNT() As Short, ByRef TPCNT As Short, ByRef PCNT As Short, ByRef MeterCNT As Short, ByRef MeterMax As Short) As Short
		' From index 1, counted by gblAcps.ACPNum, ztACPMTI and ztRoom gather each room-linked
		' record and its room for the summary pages. Index 0 holds the roomless record whose houi
		' is not 50. The indexes run to 301.
		Dim ztACPMTI(301) As typAcp.ACPMInformRec
		Dim ztRoom(301) As typAcr.RoomConditionRec
		' Roomless record with houi 50. Its houi is preset to -1 below, so the maker-info test at
		' the NM27-1 step can tell whether one was found.
		Dim ztACPMTIGU As typAcp.ACPMInformRec
		Dim ztSortKey(302) As String
		Dim ztSaveRecNo(302) As Short
		Dim i, SaveRecNo, ztKCNT, SenteiFlag, Kigou As Short
		Dim PrnTitolSheet As String
		Dim k, m As Short
		Dim Saveform As String
		Dim SocoKata As Boolean
		Dim IICNT2 As Short
		Dim KEITFLG As Short
		Dim KEITFLGNUM As Short
		Dim c As Short
		Dim PrnSelRoom() As Short
		Dim GUnitSelRoom() As Short
		Dim PrintSelRoomUnitflag As Short
		Dim PrintSelRoomflag As Boolean
		Dim Prnsel As Boolean
		Dim Selacpmti As Boolean
		Dim PrnFlag As Boolean
		Dim PrnNum As Short
		Dim PcntLoo As Short
		Dim GPrecordnum As Short
		Dim Prnkeitosaveform As String
		
		Dim SumGUnitflag As Boolean
		Dim Keitono As Short
		
		ReDim PrnSelRoom(150)
		ReDim GUnitSelRoom(150)
		ztACPMTIGU.houi = -1
		
		'UPGRADE_WARNING: オブジェクト PrnCTL_MULTI の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
		PrnCTL_MULTI = 0
		
		'印刷範囲参照
		PrnNum = frmMSelKeito.PrnOutRoomGet(PrnSelRoom)
		'単位ユニット参照
		PrintSelRoomUnitflag = 0
		' PrnOutRoomGet and PrnGUnitRoomGet fill the DiscrimNo lists compared below and return
		' their lengths. A system found in a list only moves the meter at that step and is not
		' printed.
		PrintSelRoomflag = False
		PcntLoo = frmMSelKeito.PrnGUnitRoomGet(GUnitSelRoom)
		SumGUnitflag = False
		
		i = 1
		ztKCNT = 0
		While True
			' Same start-position scheme as PrnCTL_ACP: the search begins at record 1 and
			' ReadACPMTDT moves i past each hit.
			ztSaveRecNo(ztKCNT + 1) = i
			SenteiFlag = ReadACPMTDT(i, ILP)
			If SenteiFlag = 1 Then
				ztKCNT = ztKCNT + 1
				If (Trim(PVTRoom.ROOM.Kai) = "") Then
					ztSortKey(ztKCNT) = SelRoomSub.GetRoomSORTKey("99") & ReformStr.Reform("ZZZZZZ", 6) & 1000 + PVTACPMI.houi
				Else
					ztSortKey(ztKCNT) = SelRoomSub.GetRoomSORTKey(PVTRoom.ROOM.Kai) & ReformStr.Reform(PVTRoom.ROOM.Kigou, 6) & 1000 + PVTACPMI.houi
				End If
			Else
				Exit While
			End If
		End While
		Call MPrnACP.SortACPDATA(ztSortKey, ztSaveRecNo, ztKCNT)
		For k = 1 To ztKCNT
			SaveRecNo = ztSaveRecNo(k)
			SenteiFlag = ReadACPMTDT(SaveRecNo, ILP)
			If SenteiFlag < 0 Then PrnCTL_MULTI = -1 : GoTo PrnCTL_MULTI_Exit
			If SenteiFlag = 1 Then
				' Room-linked records take the next ACPNum slot, which PrnCTL resets to 0 for each
				' system, whether they are printed or skipped.
				If PVTACPMI.RoomRecNo <> 0 Then
					'ＡＣＰ合計数加算
					gblAcps.ACPNum = gblAcps.ACPNum + 1
					If GBL_OldStyle = True Then
						' TPCNT is derived from IICNT(ILP) as ReadACPDT left it. In the old style
						' that is (IICNT - 2) / 2. In the new style it is IICNT - 1, less one more
						' when gblIsMPacGUnitK is True for the system.
						TPCNT = (IICNT(ILP) - 2) / 2
					Else
						TPCNT = IICNT(ILP) - 1 - IIf(typAck.gblIsMPacGUnitK(PVTKEITO(ILP)), 1, 0)
					End If
					If ACPM_PrnRoomChk = True Then
                        Selacpmti = True

						If GBL_OldStyle Then
							'形・別形別単位43-2
							Saveform = "M25.CFX"
						Else
							' houi 50 selects the NM27-1 layout, the same one used later for the
							' separate roomless houi-50 record.
							If PVTACPMI.houi = 50 Then
								Saveform = "NM27-1.CFX"
							Else
						    Saveform = "NM27.CFX"
							End If
						End If
						GBLPrintingFormName = Saveform
						SocoKata = True
						SenteiFlag = PrnInit_CTL(Saveform, PVTKEITO(ILP).Kigou, PVTKEITO(ILP).Meisyou, PVTACPMI.MachineM.Kataban, SocoKata)
						If SenteiFlag < 0 Or SenteiFlag = 9 Then PrnCTL_MULTI = -1 : GoTo PrnCTL_MULTI_Exit
						If GBL_OldStyle Then

							'UPGRADE_WARNING: オブジェクト PCNT On Byref への引数の値の設定が保留中である可能性があります。
							SenteiFlag = PrnACPMT25(PVTACPMI, PVTKEITO(ILP), PVTRoom, PCNT, TPCNT, MeterCNT, MeterMax)
						Else
							'UPGRADE_WARNING: オブジェクト PCNT On Byref への引数の値の設定が保留中である可能性があります。
							SenteiFlag = PrnACPMT27N(PVTACPMI, PVTKEITO(ILP), PVTRoom, PCNT, TPCNT, MeterCNT, MeterMax)
						End If
						If SenteiFlag <> 0 Then PrnCTL_MULTI = -1 : GoTo PrnCTL_MULTI_Exit
						' Maker-info mode ends the whole system after this one form.
						If PVTIsPrnMKInfo = True Then
							PrnCTL_MULTI = 0
							GoTo PrnCTL_MULTI_Exit
						End If
						' The old style follows each printed record with an M26 attachment.
						If GBL_OldStyle Then
							'添付参照（様式２６）
							Saveform = "M26.CFX"
							GBLPrintingFormName = Saveform
							SocoKata = True
							SenteiFlag = PrnInit_CTL(Saveform, PVTKEITO(ILP).Kigou, PVTKEITO(ILP).Meisyou, PVTACPMI.MachineM.Kataban, SocoKata)
							If SenteiFlag < 0 Or SenteiFlag = 9 Then PrnCTL_MULTI = -1 : GoTo PrnCTL_MULTI_Exit
							'UPGRADE_WARNING: オブジェクト MeterCNT On Byref への引数の値の設定が保留中である可能性があります。
							SenteiFlag = PrnACPMT26(PVTACPMI, PVTRoom, PVTKEITO(ILP), MeterCNT, MeterMax)
							If SenteiFlag <> 0 Then PrnCTL_MULTI = -1 : GoTo PrnCTL_MULTI_Exit
						End If
					Else
						If GBL_OldStyle Then
							MeterCNT = MeterCNT + 2
						Else
							MeterCNT = MeterCNT + 1
						End If
						ProgressBar1.Value = VB.Int(MeterCNT / MeterMax * 100)
						Refresh()
						PCNT = PCNT + 1
					End If
					' Stored even when the room was not selected, so the summary pages list every
					' room-linked record.
					ztACPMTI(gblAcps.ACPNum) = PVTACPMI.Clone()
					ztRoom(gblAcps.ACPNum) = PVTRoom.Clone()
				Else
					'Roomレコード番号ゼロの場合
					If PVTACPMI.houi = 50 Then
						ztACPMTIGU.Initialize()
						ztACPMTIGU = PVTACPMI.Clone()
					Else
						ztACPMTI(0) = PVTACPMI.Clone()
					End If
				End If
			End If
		Next 
		
		'ＧＭマルチはPVTACPKEIを判断せず、単位ユニットの判断をする****** 2008/02/08　追加
		'UPGRADE_WARNING: オブジェクト KEITFLG の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
		If PVTKEITOACP(ILP) = 5 And (((PVTIsPrnMKInfo = False) And (gblAcps.ACPNum > 0 Or typAck.gblIsMPacGUnitK(PVTKEITO(ILP)))) Or (PVTIsPrnMKInfo = True)) Then
			'記録紙選択一致チェック
            If typAck.gblIsMPacGUnitK(PVTKEITO(ILP)) = True Then
                '単位エア印刷選択判断
				For KEITFLG = 1 To PcntLoo
					' SumGUnitflag becomes True when the system's DiscrimNo is in the
					' PrnGUnitRoomGet list, or below when SenteiFlagGU is 0. Outside maker-info
					' mode that only moves the meter by 1.
					If PVTKEITO(ILP).DiscrimNo = GUnitSelRoom(CShort(KEITFLG)) Then
						SumGUnitflag = True
						Exit For
					End If
				Next 
				If PVTKEITO(ILP).SenteiFlagGU = 0 Then SumGUnitflag = True
				If SumGUnitflag = True And PVTIsPrnMKInfo = False Then
					MeterCNT = MeterCNT + 1
					ProgressBar1.Value = VB.Int(MeterCNT / MeterMax * 100)
					Refresh()
				Else

                    ' Otherwise NM27-1 prints from ztACPMTIGU. In maker-info mode this happens
                    ' only when a houi-50 record was found, because its houi stays -1 otherwise.
                    If PVTIsPrnMKInfo = False Or (PVTIsPrnMKInfo = True And ztACPMTIGU.houi = 50) Then
                        '単位エア選択時の印刷
						Saveform = "NM27-1.CFX"
						GBLPrintingFormName = Saveform
						SocoKata = True
						SenteiFlag = PrnInit_CTL(Saveform, PVTKEITO(ILP).Kigou, PVTKEITO(ILP).Meisyou, ztACPMTIGU.MachineM.Kataban, SocoKata)
						If SenteiFlag < 0 Or SenteiFlag = 9 Then PrnCTL_MULTI = -1 : GoTo PrnCTL_MULTI_Exit
						' PVTRoom here still holds the room of the last record read in the loop
						' above.
						SenteiFlag = PrnACPMT27N(ztACPMTIGU, PVTKEITO(ILP), PVTRoom, PCNT, TPCNT, MeterCNT, MeterMax)

						If SenteiFlag <> 0 Then PrnCTL_MULTI = -1 : GoTo PrnCTL_MULTI_Exit
						If PVTIsPrnMKInfo = True Then
							PrnCTL_MULTI = 0
							GoTo PrnCTL_MULTI_Exit
						End If
					End If
				End If
			End If
			
			Prnsel = False
			IICNT2 = 1
			For KEITFLG = 1 To PrnNum
				' Same test against the PrnOutRoomGet list, with MultiFlag 0 also counting as
				' listed. A listed system moves the meter by 2 in the old style or 1 in the new,
				' instead of printing.
				If PVTKEITO(ILP).DiscrimNo = PrnSelRoom(CShort(KEITFLG)) Then
					PrintSelRoomflag = True
					Exit For
				End If
			Next 
			If PVTKEITO(ILP).MultiFlag = 0 Then PrintSelRoomflag = True
			If PrintSelRoomflag = True And PVTIsPrnMKInfo = False Then
				If GBL_OldStyle Then
					MeterCNT = MeterCNT + 2
				Else
					MeterCNT = MeterCNT + 1
				End If
				ProgressBar1.Value = VB.Int(MeterCNT / MeterMax * 100)
				Refresh()
			Else
				
				'添付参照（様式２７）
				If GBL_OldStyle Then
					Saveform = "M27.CFX"
				Else
					Saveform = "NM29.CFX"
				End If
				
				GBLPrintingFormName = Saveform
				SocoKata = True
				
				' The system-level forms M27, NM29 and M28 take their data from slot 0, the
				' roomless record whose houi is not 50.
				SenteiFlag = PrnInit_CTL(Saveform, PVTKEITO(ILP).Kigou, PVTKEITO(ILP).Meisyou, ztACPMTI(0).MachineM.Kataban, SocoKata)
				If SenteiFlag < 0 Or SenteiFlag = 9 Then PrnCTL_MULTI = -1 : GoTo PrnCTL_MULTI_Exit
				
				If GBL_OldStyle Then

					'UPGRADE_WARNING: オブジェクト MeterCNT On Byref への引数の値の設定が保留中である可能性があります。
					SenteiFlag = PrnACPMT27(ztACPMTI(0), PVTKEITO(ILP), MeterCNT, MeterMax)
				Else
					'UPGRADE_WARNING: オブジェクト MeterCNT On Byref への引数の値の設定が保留中である可能性があります。
					SenteiFlag = PrnACPMT29N(ztACPMTI(0), PVTKEITO(ILP), MeterCNT, MeterMax)
				End If
				If SenteiFlag <> 0 Then PrnCTL_MULTI = -1 : GoTo PrnCTL_MULTI_Exit

				If PVTIsPrnMKInfo = True Then
					PrnCTL_MULTI = 0
					GoTo PrnCTL_MULTI_Exit
				End If

				'添付参照（様式２８）
				If GBL_OldStyle Then
					
					' The old style adds an M28 attachment before the summary pages.
					Saveform = "M28.CFX"
					GBLPrintingFormName = Saveform
					SocoKata = True
					
					SenteiFlag = PrnInit_CTL(Saveform, PVTKEITO(ILP).Kigou, PVTKEITO(ILP).Meisyou, ztACPMTI(0).MachineM.Kataban, SocoKata)
					If SenteiFlag < 0 Or SenteiFlag = 9 Then PrnCTL_MULTI = -1 : GoTo PrnCTL_MULTI_Exit
						SenteiFlag = PrnACPMT28(ztACPMTI(0), PVTRoom, PVTKEITO(ILP), MeterCNT, MeterMax)
					If SenteiFlag <> 0 Then PrnCTL_MULTI = -1 : GoTo PrnCTL_MULTI_Exit
				End If
				
				
				'添付参照（様式２９）
				'****** マルチ外調分印刷
				KEITFLG = 0
				KEITFLGNUM = 1
				GPrecordnum = 0
				' PCNT restarts at 0, so the summary pages are numbered on their own.
				PCNT = 0
				
				' The houi-50 record joins the summary as one extra last entry with a blank room
				' Kigou.
				If typAck.gblIsMPacGUnitK(PVTKEITO(ILP)) = True Then
					gblAcps.ACPNum = gblAcps.ACPNum + 1
					ztACPMTI(gblAcps.ACPNum) = ztACPMTIGU.Clone()
					ztRoom(gblAcps.ACPNum).ROOM.Kigou = ""
				End If
				
				' Pages of 17 entries, rounded up by adding 0.999: 20 entries give Int(1.176 +
				' 0.999) = 2, and 17 give Int(1.999) = 1.
				TPCNT = Int(gblAcps.ACPNum / 17 + 0.999)
				
				' Each pass prints entries KEITFLGNUM to GPrecordnum. With 20 entries that is 1 to
				' 17, then 18 to 20, after which GPrecordnum equals ACPNum and the loop ends. With
				' ACPNum 0 no summary page prints.
				While (GPrecordnum < gblAcps.ACPNum)
					If KEITFLGNUM + 16 > gblAcps.ACPNum Then
						GPrecordnum = gblAcps.ACPNum
					Else
						GPrecordnum = KEITFLGNUM + 16
					End If
					
					If GBL_OldStyle Then
						Prnkeitosaveform = "M29-1.CFX"
					Else
						If GBL_Bukken.MultiINum > 0 Then
							Prnkeitosaveform = "NM31-3.CFX"
						Else
							Prnkeitosaveform = "NM31-1.CFX"
						End If
					End If
					GBLPrintingFormName = Prnkeitosaveform
					' SocoKata False blanks the model label while the summary pages print.
					SocoKata = False
                    SenteiFlag = PrnInit_CTL(Prnkeitosaveform, PVTKEITO(ILP).Kigou, PVTKEITO(ILP).Meisyou, PVTACPMI.MachineM.Kataban, SocoKata)
					' A failure here leaves only this loop; the result still passes through the
					' exit check below.
					If SenteiFlag < 0 Or SenteiFlag = 9 Then PrnCTL_MULTI = -1 : Exit While
					'UPGRADE_WARNING: オブジェクト KEITFLGNUM に対する型を解決できません。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="1C1B09D9-0A0B-44CE-AB85-ED7E3AF0D281"' をクリックしてください。
					SenteiFlag = PrnACPMT29(ztACPMTI, ztRoom, PVTKEITO(ILP), KEITFLGNUM, GPrecordnum, PCNT, TPCNT, MeterCNT, MeterMax)
					If SenteiFlag <> 0 Then PrnCTL_MULTI = -1 : Exit While
					KEITFLGNUM = KEITFLGNUM + 17
				End While
			End If
		End If
		
PrnCTL_MULTI_Exit:
		' As in PrnCTL_ACP, a 9 left in SenteiFlag overrides the -1 set at the failing step, so
		' callers can tell an interruption from an error.
		If SenteiFlag = 9 Then
			'UPGRADE_WARNING: オブジェクト PrnCTL_MULTI の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			PrnCTL_MULTI = SenteiFlag
		End If
	End Function
	
	'UPGRADE_NOTE: Command1_Click は Command1_Click.Click に更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        Call AppMain.GBLDebugTrace.ZZStart("frmMPrn8:Command1_Click")

        ' Only PVTCancelFlag is raised here, after confirmation in words that match the mode. The
        ' run itself reacts wherever ChkCancel is read.
        If PVTPrintStatus = 1 Then
            If MsgBox(" プレビューを中断してもよいですか", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Me.Text) = MsgBoxResult.Ok Then
                PVTCancelFlag = True
            End If
        ElseIf PVTPrintStatus = 2 Then
            If MsgBox(" PDF出力を中断してもよいですか", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Me.Text) = MsgBoxResult.Ok Then
                PVTCancelFlag = True
            End If
        Else
            If MsgBox(" 印刷を中断してもよいですか", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Me.Text) = MsgBoxResult.Ok Then
                PVTCancelFlag = True
            End If
        End If


	End Sub

    Public Sub FormActivated()
        'このフォームが Activeになるとパッケージ形印刷処理フォームが起動
        On Error GoTo ERR
        Dim MPrnStatus As Short

		'ロジック処理
		Dim wmsg As String
		
		Call AppMain.GBLDebugTrace.ZZStart("frmMPrn8:Form_Activate")
		
        ' The printer check uses the chosen mode, so SetPrintStatus must have run first. A nonzero
        ' result closes the form without printing.
        If PVTFrmActvateFlag = 0 Then

            MPrnStatus = AppMain.GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
            If MPrnStatus <> 0 Then
                Me.Close()
                Exit Sub
            Else
                PVTFrmActvateFlag = 1

                Label1.Text = "印刷中です"
                If PVTPrintStatus = 1 Then
                    Label1.Text = "プレビュー準備中です"
                Else
                    If PVTPrintStatus = 2 Then
                        Label1.Text = "PDF出力中です"
                    End If
                End If
                ProgressBar1.Value = 0
                Me.Refresh()                'フォームを更新
                ' ExecPrint returns PrnCTL's error, or the engine's termination result when PrnCTL
                ' succeeded.
                MPrnStatus = ExecPrint() '印刷実行
                ' Whatever the result, control reaches EXIT_EVENT, either by this jump or by
                ' falling through.
                If MPrnStatus <= 4 Then 'プリテスト？
                    GoTo EXIT_EVENT
                End If

            End If

        End If

' Also reached directly when PVTFrmActvateFlag is already 1; MPrnStatus is then still 0.
EXIT_EVENT:
        '印刷プレビュー表示版追加
        Me.Close() '印刷進捗状況画面を閉じる

        ' In maker-info mode the output path and status go to MakerInfo instead of a preview or
        ' PDF. Otherwise gDispPreviewOrPDF gets the status, mode, temp file and viewer, with a
        ' title naming the old-style or new-style form set.
        If PVTIsPrnMKInfo Then
            MakerInfo.MKInfoRSIPath = PVTTempFile
            MakerInfo.MKICond = MPrnStatus
        Else
            If GBL_OldStyle = True Then
                Call PrintSub.gDispPreviewOrPDF(MPrnStatus, PVTPrintStatus, PVTTempFile, PVT_FrmPreview _
                                                     , "SOLDEVO-ACE 令和３年版 パッケージ形空気調和機 機器ごと(様式23～25,27～31)", Me.Text)
            Else
                Call PrintSub.gDispPreviewOrPDF(MPrnStatus, PVTPrintStatus, PVTTempFile, PVT_FrmPreview _
                                                     , "SOLDEVO-ACE 令和３年版 パッケージ形空気調和機 機器ごと(様式 機-028～機-029)", Me.Text)
            End If

        End If

        Exit Sub

ERR:
        '印刷中にエラー発生
        wmsg = "印刷中にエラーが生じました" & vbCr
        wmsg = wmsg & Err.Description & "(" & Err.Number & ")" & vbCr
        MsgBox(wmsg & vbCr & "印刷を中止します", MsgBoxStyle.Critical, My.Application.Info.ProductName)
        ' On any error the engine is terminated, FileClose() closes every open file and the form
        ' closes, so no later step runs.
        Call AppMain.GBLCoRep.ISEC_ExceptionTerm(0)
        FileClose() '全ての開いているファイルを閉じる
		Me.Close()
	End Sub
	
	Private Function ExecPrint() As Short '印刷実行関数
		Dim KEITOOPtion(15) As String
		Dim titolData(750) As Short
		Call AppMain.GBLDebugTrace.ZZEnt("ExecPrint")
		
		Dim ErrCode As Short
		ErrCode = 0
		
		' ISEC_COTerm runs only after a clean PrnCTL. ISEC_ExceptionTerm runs in both cases, and
		' its result is only traced.
		ErrCode = PrnCTL() '印刷情報のセット ＣＴＬ
		If ErrCode <> 0 Then '印刷初期エラー？
		Else
			ErrCode = AppMain.GBLCoRep.ISEC_COTerm(0)
		End If
		'
		ExecPrint = ErrCode
		'
		ErrCode = AppMain.GBLCoRep.ISEC_ExceptionTerm(0)
		Call AppMain.GBLDebugTrace.ZZExit("ExecPrint " & CStr(ErrCode))
	End Function
	
	Private Function PrnCTL() As Short '印刷情報のセット ＣＴＬ
		Dim zzSYRNO As Short
		Dim PrnFormatName As String
		Dim MeterMax, m, SaveRecNo, BACKCnt, ICNT, kcnt As Short
		Dim NEXTFLG, PCNT As Short
		Dim IICNT(150) As Short '
		Call AppMain.GBLDebugTrace.ZZEnt("PrnCTL")
		' プリント初期条件設定
		PVTSyokaiFlg = True

		' ReadACPKei fills PVTKEITO and sets kcnt; a negative result skips printing and is
		' returned.
		zzSYRNO = ReadACPKei(kcnt, PVTKEITO)
        If zzSYRNO < 0 Then
            GoTo PrnCTL_EXIT
        End If

			ICNT = 0
			SaveRecNo = 1
			' Counting pass: with kcnt above 0, ReadACPDT scans the whole file once. It fills
			' IICNT and PVTKEITOACP for each system and sums everything into ICNT, which becomes
			' the meter maximum.
			zzSYRNO = ReadACPDT(kcnt, SaveRecNo, ICNT, IICNT)
			If zzSYRNO >= 0 Then
                If ICNT > 0 Then
                    BACKCnt = 0
                    MeterMax = ICNT
                    For m = 1 To kcnt
                        SaveRecNo = 1
                        ' gblAcps.ACPNum, PCNT and NEXTFLG (passed as TPCNT) start fresh for each
                        ' system. BACKCnt, the meter count, carries on across systems.
                        gblAcps.ACPNum = 0 'ＡＣＰのレコード数カウンター
                        PCNT = 0
                        NEXTFLG = 0
                    ' A system whose PVTKEITOACP is 0 or outside 1 to 5, including one with no
                    ' matching record, prints nothing.
                    Select Case PVTKEITOACP(m)
                            Case 1 To 4
                                '
                                zzSYRNO = PrnCTL_ACP(m, IICNT, NEXTFLG, PCNT, BACKCnt, MeterMax)
                                ' The first nonzero result, -1 or 9, stops all remaining systems.
                                If zzSYRNO <> 0 Then Exit For

                            Case 5
                                ' **************************
                                zzSYRNO = PrnCTL_MULTI(m, IICNT, NEXTFLG, PCNT, BACKCnt, MeterMax)
                                If zzSYRNO <> 0 Then Exit For

                        End Select
                    Next
                Else
                    '
                    PrnFormatName = "選択された系統にはＡＣＰデータが存在しませんでした。"
                    MsgBox(PrnFormatName, MsgBoxStyle.Exclamation, "")
                ' 9 reports the empty case to the caller after the message.
                zzSYRNO = 9
            End If
        End If
		
PrnCTL_EXIT: 
		PrnCTL = zzSYRNO
		Call AppMain.GBLDebugTrace.ZZExit("PrnCTL" & CStr(zzSYRNO))
		
	End Function
	
	''' <summary>
	''' Works in two modes, chosen by KCNT. With KCNT = 0 it searches from iRec for the next record
	''' of system ICNT and returns 1, or 0 when none remains. With KCNT above 0 it counts pages for
	''' systems 1 to KCNT into IICNT and ICNT. It returns -1 when the work file will not open and
	''' re-raises other errors.
	''' </summary>
	Private Function ReadACPDT(ByRef KCNT As Short, ByRef iRec As Short, ByRef ICNT As Short, ByRef IICNT() As Short) As Short
		
		Dim AcpFileNo, MinRec, MaxRec, iii, i, TMPRoom As Short
		Dim sCnt As Short
		Dim rFlag As Short
		Dim SocoFLG() As Boolean
		Dim KSETFLG() As Boolean
		Dim MAXACPNUM As Short
		'UPGRADE_WARNING: 構造体 PVTACPI の初期化方法を, VB.NET では自分で行う必要があります。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB8-9F46-C24A23FF5D19"' をクリックしてください。
		On Error GoTo ERR
		Call AppMain.GBLDebugTrace.ZZEnt("ReadACPDT")
		
		' These flags record, for each system, whether a roomless kind-5 record was seen: with
		' houi 50 on a system where gblIsMPacGUnitK is True (KSETFLG), or otherwise (SocoFLG).
		ReDim SocoFLG(150)
		ReDim KSETFLG(150)
		
		ReadACPDT = 0
		For i = 1 To KCNT
			SocoFLG(i) = False
			KSETFLG(i) = False
		Next 
		
		'' ACP Work File Open
		AcpFileNo = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ACP", "RAND_R", Len(PVTACPI))
		If AcpFileNo < 0 Then
			'UPGRADE_WARNING: オブジェクト ReadACPDT の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			ReadACPDT = -1
		Else
			' Record count is the file length divided by the record length.
			MaxRec = CShort(LOF(AcpFileNo) \ Len(PVTACPI))
			sCnt = 0
			If KCNT = 0 Then
				For iii = iRec To MaxRec
					rFlag = 0
					FileGet(AcpFileNo, PVTACPI, iii)
					' In maker-info mode the loop index must also equal PVTACPRecNo.
					If (PVTKEITO(ICNT).DiscrimNo = PVTACPI.DiscrimNo) And ((PVTIsPrnMKInfo = False) Or (PVTIsPrnMKInfo = True And PVTACPRecNo = iii)) Then
						
						If PVTACPI.RoomRecNo <> 0 Then
							' Zoneが指定されている場合
							'画面から処理とする判断と同じにする（外調は室に無関係に出力）
							'------ 室が無ければ出力事ができない旨フラグ指定 --------
							'UPGRADE_WARNING: オブジェクト ReadACPDT の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
							ReadACPDT = ReadZone((PVTACPI.RoomRecNo), sCnt, rFlag)
							If ReadACPDT < 0 Then GoTo ReadACPDT_Exit
							' A room where SenteiFlagChk fails is passed over. Otherwise the
							' record qualifies only with a nonzero Plan.qm or Plan.Qh.
							If SenteiFlagChk = False Then
								rFlag = 0
							Else
								If PVTACPI.Plan.qm <> 0 Or PVTACPI.Plan.Qh <> 0 Then
									'画面から処理とする判断と同じにする（外調は室に無関係に出力)
									rFlag = 1
								Else
									rFlag = 0
								End If
							End If
							sCnt = PVTACPI.RoomRecNo
						Else
							' A record without a room always qualifies, with blank Kai and
							' Meisyou, which PrnCTL_ACP turns into the "99" and "ZZZZZZ" key
							' parts.
							PVTRoom.ROOM.Kai = ""
							PVTRoom.ROOM.Meisyou = ""
							rFlag = 1
						End If
						' iRec moves past every matching record, qualified or not, so the next
						' search resumes after it.
						iRec = iii + 1
						If rFlag = 1 Then
							'UPGRADE_WARNING: オブジェクト ReadACPDT の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
							ReadACPDT = 1
							Exit For
						End If
					End If
				Next 
			Else
				For iii = iRec To MaxRec
					rFlag = 0
					FileGet(AcpFileNo, PVTACPI, iii)
					For i = 1 To KCNT
						If (PVTKEITO(i).DiscrimNo = PVTACPI.DiscrimNo) And ((PVTIsPrnMKInfo = False) Or (PVTIsPrnMKInfo = True And PVTACPRecNo = iii)) Then
							' Set from every matching record before the qualification test, so the
							' last match decides which print path the system takes.
							PVTKEITOACP(i) = PVTACPI.Syurui
							If PVTACPI.RoomRecNo <> 0 Then
								' Zoneが指定されている場合
								'UPGRADE_WARNING: オブジェクト ReadACPDT の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
								ReadACPDT = ReadZone((PVTACPI.RoomRecNo), sCnt, rFlag)
								If ReadACPDT < 0 Then GoTo ReadACPDT_Exit
								'画面から処理とする判断と同じにする（外調は室に無関係に出力)
								If PVTACPI.Plan.qm <> 0 Or PVTACPI.Plan.Qh <> 0 Then
									rFlag = 1
								Else
									rFlag = 0
								End If
								sCnt = PVTACPI.RoomRecNo
							Else
								'Zoneの指定は無い場合
								rFlag = 1
							End If
							If rFlag = 1 Then
								' Page counts: kind 1 adds 1. Kinds 2 to 5 add 2 in the old style,
								' which prints a main form plus an attachment for them, and 1 in
								' the new style.
								Select Case PVTACPI.Syurui
									Case 1 '系統ヘッダーのみ
										IICNT(i) = IICNT(i) + 1
									Case 2 '室のみ
										' --- '98.02.20　カウントミスを補正
										If GBL_OldStyle Then
											IICNT(i) = IICNT(i) + 2
										Else
											IICNT(i) = IICNT(i) + 1
										End If
									Case 3, 4
										' --- '98.02.20　カウントミスを補正
										If GBL_OldStyle Then
											IICNT(i) = IICNT(i) + 2
										Else
											IICNT(i) = IICNT(i) + 1
										End If
									Case 5
										If (GBL_OldStyle) Then
											IICNT(i) = IICNT(i) + 2
										Else
											IICNT(i) = IICNT(i) + 1
										End If
										'************************ 2008/02/05
										If PVTACPI.RoomRecNo = 0 Then
											If typAck.gblIsMPacGUnitK(PVTKEITO(i)) And PVTACPI.houi = 50 Then
												'UPGRADE_WARNING: オブジェクト KSETFLG(i) の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
												KSETFLG(i) = True
											Else
												'UPGRADE_WARNING: オブジェクト SocoFLG(i) の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
												SocoFLG(i) = True
											End If
										End If
										'**********************************
								End Select
								' Each record is counted for the first matching system only.
								Exit For
							End If
						End If
					Next 
				Next 
			End If
			FileClose(AcpFileNo)
			
			For i = 1 To KCNT
				
				' A kind-5 system gets one extra page for a missing houi-50 roomless record when
				' gblIsMPacGUnitK is True, and one for a missing roomless record of any other
				' houi.
				If PVTKEITOACP(i) = 5 Then
					If typAck.gblIsMPacGUnitK(PVTKEITO(i)) And (KSETFLG(i) = False) Then
						
						IICNT(i) = IICNT(i) + 1
					End If
					If SocoFLG(i) = False Then
						IICNT(i) = IICNT(i) + 1
					End If
				End If
			Next 
			For i = 1 To KCNT
				If IICNT(i) > 0 Then
					' For kind 5 the summary pages are added as well. New style, 20 room records
					' plus one roomless record: IICNT 21 is added, MAXACPNUM is 20, IICNT becomes
					' Int(20/17 + 0.999) = 2, and ICNT grows by 23 in all.
					ICNT = ICNT + IICNT(i)
					If PVTKEITOACP(i) = 5 Then
						If GBL_OldStyle Then
							MAXACPNUM = (IICNT(i) - 2) \ 2
						Else
							MAXACPNUM = (IICNT(i) - 1)
						End If
						IICNT(i) = Int((MAXACPNUM) / 17 + 0.999)
						ICNT = ICNT + (IICNT(i))
					End If
				End If
			Next 
		End If
		
ReadACPDT_Exit: 
		' Closes the file on the error-code exits as well.
		If AcpFileNo > 0 Then FileClose(AcpFileNo)
		Call AppMain.GBLDebugTrace.ZZExit("ReadACPDT " & CStr(ReadACPDT))
		
		Exit Function
ERR: 
		'UPGRADE_WARNING: オブジェクト ReadACPDT の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
		ReadACPDT = -2
		' Re-raises after setting -2, so FormActivated's handler reports the error.
		Err.Raise(Err.Number, Err.Source, Err.Description)

	End Function
	
	''' <summary>
	''' Search-mode counterpart of ReadACPDT over the same .ACP file, read as PVTACPMI records. The
	''' system check uses SenteiFlagChkMT, and a roomless record gets Kai and Meisyou filled with
	''' spaces.
	''' </summary>
	Private Function ReadACPMTDT(ByRef iRec As Short, ByRef ICNT As Short) As Short
		
		Dim suu As Short
		Dim AcpFileNo, MinRec, MaxRec, iii, i, TMPRoom As Short
		Dim sCnt As Short
		Dim rFlag As Short
		'UPGRADE_WARNING: 構造体 PVTACPMI の初期化方法を, VB.NET では自分で行う必要があります。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB8-9F46-C24A23FF5D19"' をクリックしてください。
		On Error GoTo ERR
		Call AppMain.GBLDebugTrace.ZZEnt("ReadACPMTDT")
		
		ReadACPMTDT = 0
		
		''' ACP Work File Open
		AcpFileNo = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ACP", "RAND_R", Len(PVTACPMI))
		If AcpFileNo < 0 Then
			'UPGRADE_WARNING: オブジェクト ReadACPMTDT の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			ReadACPMTDT = -1
		Else
			MaxRec = CShort(LOF(AcpFileNo) \ Len(PVTACPMI))
			sCnt = 0
			For iii = iRec To MaxRec
				rFlag = 0
				FileGet(AcpFileNo, PVTACPMI, iii)
				If (PVTKEITO(ICNT).DiscrimNo = PVTACPMI.DiscrimNo) And ((PVTIsPrnMKInfo = False) Or (PVTIsPrnMKInfo = True And PVTACPRecNo = iii)) Then
					If (PVTACPMI.RoomRecNo <> 0) Then
						ReadACPMTDT = ReadZone(PVTACPMI.RoomRecNo, sCnt, rFlag)
						If ReadACPMTDT < 0 Then GoTo ReadACPMTDT_Exit
						If SenteiFlagChkMT(PVTKEITO(ICNT)) = False Then
							rFlag = 0
						Else
							If PVTACPMI.Plan.qm <> 0 Or PVTACPMI.Plan.Qh <> 0 Then
								'画面から処理とする判断と同じにする
								rFlag = 1
							Else
								rFlag = 0
							End If
						End If
						sCnt = PVTACPMI.RoomRecNo
					Else
						PVTRoom.ROOM.Kai = Space(2)
						PVTRoom.ROOM.Meisyou = Space(20)
						rFlag = 1
					End If
					iRec = iii + 1
					If rFlag = 1 Then
						'UPGRADE_WARNING: オブジェクト ReadACPMTDT の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
						ReadACPMTDT = 1
						Exit For
					End If
				End If
			Next 
			FileClose(AcpFileNo)
		End If
		
ReadACPMTDT_Exit: 
		
		If AcpFileNo > 0 Then FileClose(AcpFileNo)
		
		Call AppMain.GBLDebugTrace.ZZExit("ReadACPMTDT " & CStr(ReadACPMTDT))
		Exit Function
ERR: 
		'UPGRADE_WARNING: オブジェクト ReadACPMTDT の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
		ReadACPMTDT = -2
		' Replaces the error text with FileErrorMessage's wording for the ACP work file before
		' re-raising.
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業ファイル ACP")
		Err.Raise(Err.Number, Err.Source, Err.Description)
	End Function
	
	''' <summary>
	''' Loads room RoomRecNo from .ROM and its zone from .ZON into PVTRoom and PVTZone, and skips
	''' both reads when RoomRecNo equals SaveRecNo, the caller's last room. pFlag is 1 when the zone
	''' slot whose DirectNo equals PVTACPI.houi has UseNo 93. Returns 0, -1 when a file will not
	''' open, or sets -2 and re-raises on other errors.
	''' </summary>
	Private Function ReadZone(ByRef RoomRecNo As Short, ByRef SaveRecNo As Short, ByRef pFlag As Short) As Short
		
		Dim RomFileNo, ZonFileNo, i As Short
		Call AppMain.GBLDebugTrace.ZZEnt("ReadZone")

		On Error GoTo ERR
		pFlag = 0
		If RoomRecNo <> SaveRecNo Then
			' Room File Open
			RomFileNo = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_R", typAcr.RoomConditionRecLength)
			If RomFileNo < 0 Then
				'UPGRADE_WARNING: オブジェクト ReadZone の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
				ReadZone = -1
				GoTo ReadZone_Exit
			End If
			PVTRoom.ROOM.Kai = Space(2)
			PVTRoom.ROOM.Kigou = Space(6)
			PVTRoom.ROOM.Meisyou = Space(20)
			FileGet(RomFileNo, PVTRoom, RoomRecNo)
			FileClose(RomFileNo)
			
			' Zone File Open
			ZonFileNo = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ZON", "RAND_R", typAcz.RoomZoneRecLength)
			If ZonFileNo < 0 Then
				'UPGRADE_WARNING: オブジェクト ReadZone の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
				ReadZone = -1
				GoTo ReadZone_Exit
			End If
			' The zone record number comes from the room just read, so the room read must come
			' first.
			FileGet(ZonFileNo, PVTZone, PVTRoom.ZoneRecNo)
			FileClose(ZonFileNo)
		End If
		
		Dim Zone1 As typAcz.ZoneInfRec
		'' ALL ZONE TABLE COPY
		PVTZoneH(1) = PVTZone.Zone(0)
		PVTZoneH(2) = PVTZone.Zone(1)
		PVTZoneH(3) = PVTZone.Zone(2)
		PVTZoneH(4) = PVTZone.Zone(3)
		PVTZoneH(5) = PVTZone.Zone(4)
		' SEARCH
		For i = 1 To 5
			If PVTZoneH(i).DirectNo = (PVTACPI.houi) Then
				If PVTZoneH(i).UseNo = 93 Then
					pFlag = 1
				End If
				Exit For
			End If
		Next 
		
ReadZone_Exit: 
		
		If RomFileNo > 0 Then FileClose(RomFileNo)
		If ZonFileNo > 0 Then FileClose(ZonFileNo)
		
		Call AppMain.GBLDebugTrace.ZZExit("ReadZone " & CStr(ReadZone))
		Exit Function
ERR: 
		'UPGRADE_WARNING: オブジェクト ReadZone の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
		ReadZone = -2
		Err.Raise(Err.Number, Err.Source, Err.Description)
	End Function
	
	'UPGRADE_WARNING: Structure KeitouInformRec にはゼロ長の配列を入れることは出来ません。'KEITO' の宣言を確認してください。
	Private Function ReadACPKei(ByRef KCNT As Short, ByRef KEITO() As typAck.KeitouInformRec) As Short
		On Error GoTo ERR
		Call AppMain.GBLDebugTrace.ZZEnt("ReadACPKei")

		Dim dp As Object
		Dim PRNFLAG As Boolean
		
		Dim Swap1 As typAck.KeitouInformRec
		Dim KEITIII(150) As String
		Dim KEIFILENO As Short
		Dim MinRec As Short
		Dim MaxRec As Short
		Dim ii As Short
		Dim i As Short
		Dim j As Short
		
		Dim sCnt As Short
		Dim rFlag As Short
		Dim iii As Short
		Dim TMPKeitouFlag As Short
		Dim MAXACPNUM As Short
		MAXACPNUM = 0
		Const GAICHOKI As Short = 1
		Const PER_AREA As Short = 3
		'拠点の表示単位、(現在の単位)
		
		Dim SenkoFlag As Short
		SenkoFlag = 0
		KCNT = 0
		' In maker-info mode the single system comes from the selection form and is not sorted.
		If PVTIsPrnMKInfo = True Then
			Swap1 = frmMSelPrnRoomMKInfo.SEL_KEITOU
			KCNT = 1
            KEITO(KCNT).DiscrimNo = Swap1.DiscrimNo
            KEITO(KCNT).Kigou = Swap1.Kigou
            KEITO(KCNT).Meisyou = Swap1.Meisyou
            KEITO(KCNT).Syukei = Swap1.Syukei
            KEITO(KCNT).RecNo = Swap1.RecNo '効率化改造の区別用途
			KEITO(KCNT).Gaichoki = Swap1.Gaichoki
            KEITO(KCNT).SenteiFlagGU = Swap1.SenteiFlagGU
			KEITO(KCNT).MultiFlag = Swap1.MultiFlag
		Else
			
			KEIFILENO = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".KEI", "RAND_R", Len(Swap1))
			If KEIFILENO < 0 Then
				'UPGRADE_WARNING: オブジェクト ReadACPKei の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
				ReadACPKei = -1
			Else
				Dim KEIFILEMaxRec As Short
				KEIFILEMaxRec = CShort(LOF(KEIFILENO) \ Len(Swap1))
				For ii = 1 To KEIFILEMaxRec
                    Swap1.Kigou = ""
                    Swap1.Meisyou = ""
					FileGet(KEIFILENO, Swap1, ii)
					' Keeps records whose PrintFG equals GAICHOKI and whose Syukei divided by
					' 10000 equals PER_AREA, for example Syukei 30512.
					If Swap1.PrintFG = GAICHOKI And VB.Int(Swap1.Syukei / 10000) = PER_AREA Then
						KCNT = KCNT + 1
                        KEITO(KCNT).DiscrimNo = Swap1.DiscrimNo
                        KEITO(KCNT).Kigou = Swap1.Kigou
                        KEITO(KCNT).Meisyou = Swap1.Meisyou
                        KEITO(KCNT).Syukei = Swap1.Syukei
                        KEITO(KCNT).RecNo = Swap1.RecNo '効率化改造の区別用途
                        KEITO(KCNT).Gaichoki = Swap1.Gaichoki
                        KEITO(KCNT).SenteiFlagGU = Swap1.SenteiFlagGU
						KEITO(KCNT).MultiFlag = Swap1.MultiFlag
					End If
				Next 
				FileClose(KEIFILENO)
				
				ReDim KEITIII(150)
				' Sort key: the last three digits of Syukei \ 10000 + 1000 (30512 gives "003"),
				' followed by Kigou reformatted to 10 characters. For non-negative Syukei every
				' kept record has the same prefix, so the order follows Kigou.
				If KCNT >= 2 Then
					For i = 1 To KCNT
						KEITIII(i) = VB.Right(CStr(KEITO(i).Syukei \ 10000 + 1000), 3) & Reform(KEITO(i).Kigou, 10)
					Next 
					
					' Exchange sort; system records and keys are swapped together so each key
					' stays with its record.
					For i = 1 To KCNT
						For ii = i + 1 To KCNT
							If KEITIII(i) > KEITIII(ii) Then
								Call SwapKEITO(KEITO(i), KEITO(ii))

								Call CSwap(KEITIII(i), KEITIII(ii))
							End If
						Next 
					Next 
				End If
			End If
		End If
		
		If KEIFILENO > 0 Then FileClose(KEIFILENO)
		Call AppMain.GBLDebugTrace.ZZExit("ReadACPKei " & CStr(ReadACPKei))
		Exit Function
ERR: 
		'UPGRADE_WARNING: オブジェクト ReadACPKei の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
		ReadACPKei = -2
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業ファイル KEI")
		Err.Raise(Err.Number, Err.Source, Err.Description)
	End Function
	'
	Public Function PrnChangeForm(ByRef FedNo As String) As Short
		
		'印字フォーマットの変更
		Dim PrintFormat As String
		' Used for every form after the first: it switches the engine to GBL_SYSD & FedNo,
		' restores the start position from PVTtop and prints with an empty form name. Only the
		' last call's result is returned.
		Dim ErrCode, PrintPage As Short
		Call AppMain.GBLDebugTrace.ZZEnt("PrnChangeForm")
		
		ErrCode = 0
		PrintFormat = gblAce.GBL_SYSD & FedNo
		ErrCode = AppMain.GBLCoRep.ISEC_COChangeForm(PrintFormat, 0) ' // フォームの切り換え
		
		PrintPage = PVTtop
		ErrCode = AppMain.GBLCoRep.ISEC_COSetLong(9, PrintPage, 0) ' // 表示開始位置設定
		Dim TempFormat As String
		TempFormat = ""
		ErrCode = AppMain.GBLCoRep.ISEC_COPrintForm(TempFormat, 0)
		'
		'UPGRADE_WARNING: オブジェクト PrnChangeForm の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
		PrnChangeForm = ErrCode
		Call AppMain.GBLDebugTrace.ZZExit("PrnChangeForm")
	End Function
    ''' <summary>
    ''' First-form setup: it gets the output target from giSetObjFileName, sets the printer driver,
    ''' initialises the engine with the form path, margins, mode and title, and sets the engine's
    ''' fixed options. Only the result of the last engine call reaches the caller.
    ''' </summary>
    Private Function Prn_Initialize(ByRef FedNo As String) As Short
        Dim ErrCode As Short
        Call AppMain.GBLDebugTrace.ZZEnt("Prn_Initialize")

        Dim PFile As String
        Dim MTop As Short
        Dim MLeft As Short
        Dim wPrintMode As String
        ErrCode = 0

        Call AppMain.GBL_Appli.GetPrintMargin(MTop, MLeft)

        PFile = gblAce.GBL_SYSD & FedNo

        ' A 999 from giSetObjFileName stops setup with 9, which callers treat as an interruption;
        ' the engine calls below are skipped.
        If PrintSub.giSetObjFileName(Me, PVTPrintStatus, "ACE ﾊﾟｯｹｰｼﾞ形空気調和機 機器ごと", wPrintMode, PVTTempFile) = 999 Then
            ErrCode = 9
        Else
            Dim BLeft, BTop, BStatus, BHeight As Integer
            Dim ELeft, ETop, EWidth, EHeight, EStyle, EScaleMode As Integer

            BLeft = 0
            BTop = 0
            BHeight = 100
            BStatus = PrintSub.glGetPrintStatus(PVTPrintStatus)

            ' The margins are multiplied by 100 and kept in PVTleft and PVTtop; PrnChangeForm
            ' needs PVTtop later.
            PVTleft = MLeft * 100
            PVTtop = MTop * 100
            ELeft = PVTleft
            ETop = PVTtop
            EWidth = 0
            EHeight = 0
            EStyle = 0
            EScaleMode = 0

            '選択された用紙へ向けて印刷処理の初期化
            ErrCode = AppMain.GBLCoRep.ISEC_CoSetPrinterDriver(1, VB_v4x.WorkBuffer(0))

            ErrCode = AppMain.GBLCoRep.ISEC_COINITNAME(BLeft, BTop, BStatus, BHeight, ELeft, ETop, EWidth, EHeight, EStyle, EScaleMode, PFile, wPrintMode, 0, "ACE ﾊﾟｯｹｰｼﾞ形空気調和機 機器ごと")

            Dim TempFormat As String

            TempFormat = ""
            'コントロールをアクティブに
            ErrCode = AppMain.GBLCoRep.ISEC_COPrintForm(TempFormat, 0)
            ErrCode = AppMain.GBLCoRep.ISEC_COSetLong(2, 60, 0)
            ErrCode = AppMain.GBLCoRep.ISEC_COSetLong(4, 1, 0)
            ErrCode = AppMain.GBLCoRep.ISEC_COSetLong(10, -2147483630, 0)
            ErrCode = AppMain.GBLCoRep.ISEC_COSetLong(11, -2147483643, 0)
            ErrCode = AppMain.GBLCoRep.ISEC_COSetLong(5, 1, 0)
            ErrCode = AppMain.GBLCoRep.ISEC_CoSetString(6, "x", 0)
            M29_InitFieldName()
        End If
        '
        Prn_Initialize = ErrCode
        Call AppMain.GBLDebugTrace.ZZExit("Prn_Initialize")

    End Function

    ''' <summary>
    ''' Shows the system's Kigou and Meisyou on the dialog, and Kata only when KataFLG is True. It
    ''' then loads the form FedNo: full setup on the first call of a run, a form switch after that.
    ''' </summary>
    Private Function PrnInit_CTL(ByRef FedNo As String, ByRef Kigou As String, ByRef KEITOU As String, ByRef Kata As String, ByRef KataFLG As Boolean) As Short  '印刷情報のセット ＣＴＬ
        Call AppMain.GBLDebugTrace.ZZEnt("PrnInit_CTL")
		lblKeitou(0).Text = Kigou
		lblKeitou(1).Text = KEITOU
		If KataFLG = True Then
			lblKeitou(2).Text = Kata
			Label2(1).Text = "形番："
		Else
			lblKeitou(2).Text = Space(6)
			Label2(1).Text = Space(6)
		End If
        If PVTSyokaiFlg = True Then
            PrnInit_CTL = Prn_Initialize(FedNo)
            PVTSyokaiFlg = False
        Else
            PrnInit_CTL = PrnChangeForm(FedNo)
            PVTSyokaiFlg = False
        End If
        Call AppMain.GBLDebugTrace.ZZExit("PrnInit_CTL")
	End Function
	''' <summary>
	''' Must run before activation: mInitCtrlArray fills the Label2 and lblKeitou arrays that
	''' PrnInit_CTL writes, and the record buffers and flags get their starting values.
	''' </summary>
	Public Sub FormLoad()
        Call AppMain.GBLDebugTrace.ZZStart("formMPrn8:Form_Load")
        Call mInitCtrlArray()
		PVTACPI.Initialize()
		PVTACPMI.Initialize()
        PVTRoom.Initialize()
		PVTZone.Initialize()
		PVTFrmActvateFlag = 0
		PVTCancelFlag = False
        PVT_FrmPreview = Nothing
    End Sub
	
      ''' <summary>
      ''' Returns True unless an entry in GBL_SELROOM matches the current PVTACPMI room and has
      ''' SelFlag 0. It is always True in maker-info mode, when nothing is selected, and for records
      ''' without a room. PVTRoom must hold the room just read.
      ''' </summary>
      Function ACPM_PrnRoomChk() As Boolean
        Call AppMain.GBLDebugTrace.ZZEnt("ACPM_PrnRoomChk")
        ACPM_PrnRoomChk = True
		
		'印刷選択あり？
		Dim jjj As Short
		If PVTIsPrnMKInfo = True Then
		ElseIf gblAce.GBL_SelRoomNum = 0 Then 
			'UPGRADE_WARNING: オブジェクト ACPM_PrnRoomChk の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			ACPM_PrnRoomChk = True
		Else
			'****** ２００７年度改造
			'2008/02/04
			For jjj = 1 To gblAce.GBL_SelRoomNum
				' A match needs the same room record number, room Kigou and Meisyou. Only the
				' first such entry is looked at, and SelFlag 0 there excludes the record.
				If (PVTACPMI.RoomRecNo <> 0) And (gblAce.GBL_SELROOM(jjj).RecNo <> 0) Then 
					If (PVTACPMI.RoomRecNo = gblAce.GBL_SELROOM(jjj).RecNo) Then 
						If (PVTRoom.ROOM.Kigou = gblAce.GBL_SELROOM(jjj).ROOMM) And (PVTRoom.ROOM.Meisyou = gblAce.GBL_SELROOM(jjj).ROOM) Then 
							If gblAce.GBL_SELROOM(jjj).SelFlag = 0 Then
								ACPM_PrnRoomChk = False
							End If
							Exit For
						End If
					End If
				End If
			Next jjj
		End If
		
		Call AppMain.GBLDebugTrace.ZZExit("ACPM_PrnRoomChk")
	End Function
	
	''' <summary>
	''' Same rule as ACPM_PrnRoomChk, applied to PVTACPI.
	''' </summary>
	Function ACP_PrnRoomChk() As Boolean
        Call AppMain.GBLDebugTrace.ZZEnt("ACP_PrnRoomChk")
        ACP_PrnRoomChk = True
		'印刷選択あり？
		Dim jjj As Short
		If PVTIsPrnMKInfo = True Then
		ElseIf gblAce.GBL_SelRoomNum = 0 Then 
			'UPGRADE_WARNING: オブジェクト ACP_PrnRoomChk の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			ACP_PrnRoomChk = True
		Else
			For jjj = 1 To gblAce.GBL_SelRoomNum
				If (PVTACPI.RoomRecNo <> 0) And (gblAce.GBL_SELROOM(jjj).RecNo <> 0) Then 
					If (PVTACPI.RoomRecNo = gblAce.GBL_SELROOM(jjj).RecNo) Then 
						If (PVTRoom.ROOM.Kigou = gblAce.GBL_SELROOM(jjj).ROOMM) And (PVTRoom.ROOM.Meisyou = gblAce.GBL_SELROOM(jjj).ROOM) Then 
							If gblAce.GBL_SELROOM(jjj).SelFlag = 0 Then
								ACP_PrnRoomChk = False
							End If
							Exit For
						End If
					End If
				End If
			Next jjj
		End If
		Call AppMain.GBLDebugTrace.ZZExit("ACP_PrnRoomChk")
	End Function
	
	''' <summary>
	''' Returns False when the loaded zone has a slot that fails the test below; it always returns
	''' True in maker-info mode.
	''' </summary>
	Function SenteiFlagChk() As Boolean
		Dim i, Count As Short
        Call AppMain.GBLDebugTrace.ZZEnt("SenteiFlagChk")
        SenteiFlagChk = True
        If PVTIsPrnMKInfo Then

        Else
            Count = 0
            i = 0
            Do
                ' Slots 0 to 4 are tested. The first slot with DirectNo other than -1, SenteiFlag
                ' 0 and ChkSanteiTaishou True makes the result False.
                If PVTZone.Zone(i).DirectNo <> -1 And PVTZone.SenteiFlag(i) = 0 And ChkSanteiTaishou(PVTZone.Zone(i)) = True Then
                    Count = 1
                    Exit Do
                End If
                i = i + 1
            Loop While i <= 4
			If Count = 1 Then SenteiFlagChk = False
		End If
		Call AppMain.GBLDebugTrace.ZZExit("SenteiFlagChk")
	End Function
	
	'UPGRADE_WARNING: Structure KeitouInformRec にはゼロ長の配列を入れることは出来ません。'ztInputDt' の宣言を確認してください。
	Function SenteiFlagChkMT(ByRef ptKeitou As typAck.KeitouInformRec) As Boolean
		' Same zone test as SenteiFlagChk on PVTZone, plus one more failing case that depends on
		' the system ptKeitou.
		Dim i, Count As Short
        Call AppMain.GBLDebugTrace.ZZEnt("SenteiFlagChkMT")
        SenteiFlagChkMT = True
        If PVTIsPrnMKInfo Then

        Else
            Count = 0
            i = 0
            Do
                If PVTZone.Zone(i).DirectNo <> -1 And PVTZone.SenteiFlag(i) = 0 And ChkSanteiTaishou(PVTZone.Zone(i)) = True Then
                    Count = 1
                    Exit Do
                End If
                i = i + 1
            Loop While i <= 4

            'GUリニューアル　*** 2008/02/07　ここ
            If typAck.gblIsMPacGUnitR(ptKeitou, 2) Then
                'UPGRADE_WARNING: オブジェクト SenteiFlagGU の既定プロパティを解決するには、1 つ以上の割り当てが必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                If (PVTZone.SenteiFlagGU = 0) Then
                    ' When gblIsMPacGUnitR(ptKeitou, 2) holds and PVTZone.SenteiFlagGU is 0, a
                    ' True from ChkSanteiTaishouGUR on the current room also fails the check.
                    If (ChkSanteiTaishouGUR(PVTRoom) = True) Then Count = 1
                End If
            End If
            If Count = 1 Then SenteiFlagChkMT = False
        End If
		Call AppMain.GBLDebugTrace.ZZExit("SenteiFlagChkMT")
	End Function
	
	Public Sub SetPrintStatus(ByRef intPrint As Short)
		
		Call AppMain.GBLDebugTrace.ZZEnt("SetPrintStatus")
		' Must be set before the form is activated; the printer check, the dialog label,
		' Prn_Initialize and the final display step all read this mode.
		PVTPrintStatus = intPrint
		Call AppMain.GBLDebugTrace.ZZExit("SetPrintStatus")
		
	End Sub
	Public Property gblsExecActivated() As Boolean
		Get
			gblsExecActivated = PVT_IsExecActivated
		End Get
		Set(ByVal value As Boolean)
			PVT_IsExecActivated = value
		End Set
	End Property
	
	Private Sub frmMPrn8_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
		
		' Later activations do nothing; PVTFrmActvateFlag inside FormActivated is a second guard.
		If PVT_IsExecActivated = False Then
			PVT_IsExecActivated = True
			Call FormActivated()
		Else
			Exit Sub
		End If
		
	End Sub
	
	
	'UPGRADE_NOTE: オブジェクト Label2() の初期化についてのエラーを回避するために、コードが変更されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリック
	'UPGRADE_NOTE: オブジェクト lblKeitou() の初期化についてのエラーを回避するために、コードが変更されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
	Private Sub mInitCtrlArray()
		Call AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")
		' Binds the array slots to the designer labels; PrnInit_CTL writes lblKeitou(0) to
		' lblKeitou(2) and Label2(1).
		Label2(0) = _Label2_0
		Label2(1) = _Label2_1
		lblKeitou(0) = _lblKeitou_0
		lblKeitou(1) = _lblKeitou_1
		lblKeitou(2) = _lblKeitou_2
		Call AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")
	End Sub
End Class
