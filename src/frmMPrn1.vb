' Produces the fan coil unit list report. It reads the selected systems from the .KEI work file,
' collects the qualifying FCU records from the .FCC file grouped by room from the .ROM file, sorts
' the rooms, and sends one detail row per FCU to the GBLCoRep print engine, page by page.
' FormActivated drives the run on the first activation: a printer check, then Prn_Initialize,
' which picks the form file and fills the RowName field-name table, then ExecPrint, which calls
' ReadKeiFCU, ReadFCUChk, RoomSORT2 and PrnFCU in that order. These steps share state through form
' fields: PVTdsno carries system numbers into the FCU scan, PVTSELROOM holds the room groups, and
' PVTfcudata is the one record buffer, refilled for each row. Result codes above 4 end the run
' without an error message, while other nonzero codes and raised file errors reach the error
' message in FormActivated.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmMPrn1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Four labels bound to the designer controls by mInitCtrlArray. PrnFCU writes the current
	''' room's three name parts and its houi text into them, so the dialog shows which row is being
	''' printed.
	''' </summary>
	Public lblKeitou(3) As System.Windows.Forms.Label

	''' <summary>
	''' Detail rows per page for the NM22 layout. PrnFCU uses 15 instead when GBL_OldStyle selects
	''' the M20 layout, which matches the 15 rows of names in RowName.
	''' </summary>
	Private Const OnePage_Maxline As Short = 6 '２ページ目明細行数
	'2016/11 コンパクト設計対応
	'======================== 印刷メインモジュール =============================
    private structure M20ROOMDT
        <VBFixedstring(2)> Dim ROOMS As String
        <VBFixedstring(6)> Dim ROOMM As String
        <VBFixedstring(20)> Dim ROOM As String
        Dim FCURecNum As Short
        <VBFixedArray(5)> Dim FCURecNo() As Short
        Dim RoomRecNo As Short

        ''' <summary>
        ''' Allocates FCURecNo with indexes 0 to 5. The array is Nothing in a new structure value,
        ''' so this must run before any FCURecNo index is written; FormLoad does this for every
        ''' PVTSELROOM slot.
        ''' </summary>
        Public Sub Initialize()

            Redim FCURecNo(5)
        End Sub

        Public Sub setDataForFilePut()
            AppUtilForDotNet.setDataWithSpace( ROOMS, 2)
            AppUtilForDotNet.setDataWithSpace( ROOMM, 6)
            AppUtilForDotNet.setDataWithSpace( ROOM, 20)
        End Sub

        ''' <summary>
        ''' Returns a copy whose FCURecNo is a fresh array, filled element by element. Plain
        ''' assignment of the structure would copy only the array reference and leave two slots
        ''' sharing one FCURecNo, and M20SwapRoom uses this method to avoid that.
        ''' </summary>
        Public Function Clone() As M20ROOMDT
            Clone = New M20ROOMDT
            Clone.Initialize()

            Clone.ROOMS = ROOMS
            Clone.ROOMM = ROOMM
            Clone.ROOM = ROOM
            Clone.FCURecNum = FCURecNum

            For i As Short = 0 To 5
                Clone.FCURecNo(i) = FCURecNo(i)
            Next

            Clone.RoomRecNo = RoomRecNo

        End Function

    End Structure

	''' <summary>
	''' Set by Command1_Click when the user confirms cancelling, and returned by ChkCancel. Only
	''' FormLoad sets it back to False.
	''' </summary>
	Private PVTCancelFlag As Boolean
	''' <summary>
	''' Stays 0 until the first FormActivated run passes the printer check, then becomes 1, so the
	''' print steps run only once.
	''' </summary>
	Private PVTFrmActvateFlag As Short
	''' <summary>
	''' Rows written so far and the total FCU count (THCNT). PrnFCU derives the progress percentage
	''' and the last-page test from them.
	''' </summary>
	Private PVTcount As Double
	Private PVTmaxcount As Double
	''' <summary>
	''' Room groups built by ReadFCUChk in slots 1 to HCNT, sorted in place by RoomSORT2 and read by
	''' PrnFCU and ReadFCUDT. Slot 0 is initialized but never filled.
	''' </summary>
	Private PVTSELROOM(1000) As M20ROOMDT
	''' <summary>
	''' Record buffer for the .FCC file. Its length sets the record size when the file is opened,
	''' ReadFCUChk uses it while scanning, and ReadFCUDT refills it before each detail row.
	''' </summary>
	Private PVTfcudata As typAcf.FCUConditionRec
	''' <summary>
	''' DiscrimNo values of the systems chosen by ReadKeiFCU, held in slots 1 to KCNT. ReadFCUChk
	''' keeps only FCUs whose DiscrimNo appears here.
	''' </summary>
	Private PVTdsno(150) As Short
	'プレビュー 2002.03.26
    Private RowName(15, 26) As String
	''' <summary>
	''' Output mode set through SetPrintStatus: 1 for preview, 2 for PDF, and any other value for
	''' printing, as the messages in FormActivated and Command1_Click show.
	''' </summary>
	Private PVTPrintStatus As Short
	''' <summary>
	''' Passed to giSetObjFileName in Prn_Initialize and later to gDispPreviewOrPDF.
	''' </summary>
	Private PVTTempFile As String
	Private PVT_IsExecActivated As Boolean
	''' <summary>
	''' Preview form object. FormLoad clears it to Nothing, it is passed to gDispPreviewOrPDF, and
	''' goGetFormPreview returns it.
	''' </summary>
	Private PVT_FrmPreview As Object

	' 機能　　 : プレビューフォームの取得
	'
	' 返り値   : プレビューフォーム
	'
	Public Function goGetFormPreview() As Object
		Return PVT_FrmPreview
	End Function

	'-------------- ここから処理 ---------------
    ' 機能　　 : メインライン
    '
	Function ExecPrint() As Short
        ' Runs the report steps in order and returns the first nonzero code. Every exit passes
        ' ExecPrintEND, so the print job is always ended through ISEC_ExceptionTerm. The codes are
        ' negative for a failed file open, 5 when the chosen systems have no qualifying FCU, 9
        ' when PrnFCU is cancelled, and 0 on success.
        Const ProcName As String = "ExecPrint"

        Dim RetIntValue As Short
        Dim RetMSG As String
        Dim i, j, RET, ResURN As Short
		Dim KCNT, HCNT, NUM, THCNT As Short
		Dim PrnEraseFlag, rtn As String


		GBLDebugTrace.ZZEnt( ProcName)
		'-- 変数初期化

		ResURN = 0

        '-- 系統読込
		Ret = ReadKeiFCU(KCNT)
        ' ReadKeiFCU returns nonzero only when the .KEI file cannot be opened. The FCU scan is
        ' skipped then, because it depends on PVTdsno.
        If Ret <> 0 Then
            ResURN = Ret
            GoTo ExecPrintEND
        End If

        '-- ＦＣＵデータ読込
		Ret = ReadFCUChk(KCNT, THCNT, HCNT)
		'----２０１４／０１／２１----

        If Ret <> 0 Then
            ResURN = Ret
            GoTo ExecPrintEND
        End If

        '-- ソート

        If THCNT <> 0 Then

            ' RoomSORT2 must run before PrnFCU, since PrnFCU prints PVTSELROOM in its stored
            ' order. A nonzero THCNT implies at least one room group.
            RoomSORT2(HCNT)

            '-- ＦＣＵ一覧表出力
            Ret = PrnFCU(HCNT, THCNT)
            If Ret <> 0 Then
                ResURN = Ret
                GoTo ExecPrintEND
            End If

            '-- **** 印字開始 ****
            If THCNT <> 0 Then
                ' Ret still holds PrnFCU's 0 at this point, so the result stays 0.
                ResURN = Ret
            End If

        Else
            ' With no qualifying FCU the user is told, and 5 is returned, which FormActivated
            ' treats as an exit rather than an error. A page is still output with only the
            ' TAIOHNEN field set before the job is ended.
            rtn = "選択された系統にはＦＣＵが存在しませんでした。"
            MsgBox(rtn, MsgBoxStyle.Exclamation, "")
            ResURN = 5
            Ret = GBLCoRep.ISEC_CoPrintDataField( "TAIOHNEN", "（令和３年版）", 0)
            Ret = GBLCoRep.ISEC_CoPrintOut( 0)
            Ret = GBLCoRep.ISEC_ExceptionTerm( 0)

        End If

ExecPrintEND: 
		ExecPrint = ResURN
		' Ends the print job on every path that reaches the label.
		Ret = GBLCoRep.ISEC_ExceptionTerm( 0)

		GBLDebugTrace.ZZExit( "ExecPrint " & CStr(ResURN))
		
	End Function


	'*******************************************************************************
	'* [機能]  前印刷処理
	'* [引数]  なし
	'* [戻値]  復帰=0 , Error=1
	'* [備考]
	'*	・CoPrintを使用せず、計算結果を直接プリントコントロールへ出力する
	'*	・フィール－ド名定義をPrn_PrinterRECで行う
	'*	・ファイル、DDE等の作業とコントロール制御を完全に分ける
	'*	・プリンタのパラメータセットは各種パターンに対応できないので行わない
	'*   ・前印刷の処理はＡＣＥの処理を参考にする
	'*******************************************************************************
	Private Function Prn_Initialize() As Short
        ' Opens and configures the print job. It picks the form layout, calls ISEC_COINITNAME with
        ' margins, pitch and font size, sets line and colour options, then fills RowName. It
        ' returns 9 when giSetObjFileName returns 999, the ISEC_COINITNAME result if that call is
        ' nonzero, and otherwise the result of the final ISEC_CoSetString call, because each
        ' setter reassigns RT.
        Const ProcName As String = "Prn_Initialize"
        Dim RT As Short
        Dim lMargin, tMargin As Short
		Dim ReportFieldName, PrintFieldData As String
		Dim TopMargin, LeftMargin, FormPitch, FontSize As Integer
        Dim PortraitHead, PortraitTop As Integer
        Dim LandscapeHead, LandscapeTop As Integer
		Dim PortraitBottom, PortraitFoot, LandscapeBottom, LandscapeFoot As Integer
		Dim RetCom As Short
        Dim FormName As String

        GBLDebugTrace.ZZEnt( ProcName)
        '-- 変数初期化
        RT = 0

		'-- 余白取得 --
		Call AppMain.GBL_Appli.GetPrintMargin(lMargin, tMargin)

		' Left and top margins are passed as 0 and the font size as 100. The user margins from
		' GetPrintMargin feed only the landscape head and top values below.
		LeftMargin = 0
		TopMargin = 0
		FontSize = 100

		FormPitch = PrintSub.glGetPrintStatus(PVTPrintStatus)
		'-- フォーム長、幅 --
		Call CoPrint.GetLandscapeMargin(lMargin, tMargin, LandscapeHead, LandscapeTop)

		' Portrait offsets stay zero; only the landscape values come from the margins.
		PortraitHead = 0
		PortraitTop = 0
		PortraitBottom = 0
		PortraitFoot = 0

				''２００３／０３／２６

        If gblAce.GBL_OldStyle Then
            ' GBL_OldStyle picks the M20 layout, with 15 detail rows, or the NM22 layout, with
            ' OnePage_Maxline rows. The same flag picks MAXROW in PrnFCU and the title in
            ' FormActivated, so all three must change together.
            ReportFieldName = gblAce.GBL_SYSD & "M20.CFX"
            AceSanteiDspSub.GBLPrintingFormName = "M20.CFX"
        Else
            ReportFieldName = gblAce.GBL_SYSD & "NM22.CFX"
            AceSanteiDspSub.GBLPrintingFormName = "NM22.CFX"
        End If
        Dim objForm As Form = Me
        ' A result of 999 aborts with 9, which FormActivated treats as an exit without an error
        ' message.
        If PrintSub.giSetObjFileName( objForm, PVTPrintStatus, "ACE ＦＣＵ一覧", PrintFieldData, PVTTempFile) = 999 Then
            RT = 9
            GoTo Prn_Initialize_END
        End If

		If PVTPrintStatus = 0 Then
		End If

        RetCom = GBLCoRep.ISEC_CoSetPrinterDriver( 2, WorkBuffer(0))

        RT = GBLCoRep.ISEC_COINITNAME(LeftMargin, TopMargin, FormPitch, _
                                            FontSize, LandscapeHead, LandscapeTop, _
                                                PortraitHead, PortraitTop, PortraitBottom, _
                                                    PortraitFoot, ReportFieldName, PrintFieldData, _
                                                        WorkBuffer(0), "ACE ＦＣＵ一覧")
        If RT <> 0 Then GoTo Prn_Initialize_END
        ' --- 罫線印字モードセット --------------------------------------------------------
        RT = GBLCoRep.ISEC_COSetLong( 2, 60, 0)

        ' --- 罫線印字単位指定 ------------------------------------------------------------
        RT = GBLCoRep.ISEC_COSetLong( 4, 1, 0)

        ' --- ページコントロール色指定(罫線) ----------------------------------------------
        RT = GBLCoRep.ISEC_COSetLong( 10, &H80000012, 0)

        ' --- ページコントロール色指定(文字) ----------------------------------------------
        RT = GBLCoRep.ISEC_COSetLong( 11, &H80000005, 0)
        ' --- 罫線描画ルールセット FOR SPREAD Ver1.33R --
        RT = GBLCoRep.ISEC_COSetLong( 5, 1, 0)
        ' --- ラストページ制御を無効にセット --
        RT = GBLCoRep.ISEC_CoSetString( 6, "x", 0)

		'*** フィ－ルド名定義 ***
        Call InitFieldName

Prn_Initialize_END: 

		'*** END OF Function *************

		
        Prn_Initialize = RT
        GBLDebugTrace.ZZExit( ProcName)
		
	End Function


	'* [機能]  ＦＣＵ一覧表出力
	'* [引数]  HCNT    -   対象室数
	'*         THCNT   -   対象ＦＣＵ数
	'* [戻値]  復帰=0 , 中断=9
	Private Function PrnFCU(ByRef HCNT As Short, ByRef THCNT As Short) As Short
		' Walks the sorted rooms and their FCUs, loading each FCU into PVTfcudata and writing one
		' detail row of up to 25 fields. A page starts when ROW is 0 and is output when ROW
		' reaches MAXROW or the last FCU has been written, so 14 FCUs on the 6-row layout give
		' pages of 6, 6 and 2 rows. On cancel it returns 9 and leaves ending the job to ExecPrint;
		' otherwise it calls ISEC_COTerm and returns 0.
		Const ProcName As String = "PrnFCU"
		Dim ResURN, RET As Short
		Dim i, j, ROW, MAXROW, wPer As Short
		Dim sForm As String
		Dim tdsp3, tdsp4, tdsp5 As String

		GBLDebugTrace.ZZEnt(ProcName)

		ResURN = 0
		' tdsp3 and tdsp4 are comma-separated label lists that are passed to MidDelim with Kata
		' and ChyouseiNo. tdsp5 is indexed by character position 1 to 3.
		tdsp3 = "床置,天井,ﾛｰﾎﾞｲ,ｶｾｯﾄ"
		tdsp4 = "二方弁(二),流量調整弁,調整用弁無,二方弁(比),定流量弁"
		tdsp5 = "高中低"
		'-- １頁の明細行数（旧様式 M20 は RowName の１５行）
		If gblAce.GBL_OldStyle Then
			MAXROW = 15
		Else
			MAXROW = OnePage_Maxline
		End If
		PVTcount = 0
		PVTmaxcount = THCNT
		ROW = 0
		sForm = ""

		For i = 1 To HCNT
			For j = 1 To PVTSELROOM(i).FCURecNum

				' Polled before every row. ChkCancel pumps window messages so that a Cancel click
				' can run during the loop, and the page in progress is output before leaving.
				If ChkCancel() = True Then
					RET = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
					RET = GBLCoRep.ISEC_CoPrintOut(0)
					ResURN = 9
					GoTo PrnFCU_END
				End If

				'-- 頁の始め
				If ROW = 0 Then RET = GBLCoRep.ISEC_COPrintForm(sForm, 0)

				' ReadFCUDT reopens the .FCC file and loads record FCURecNo(j) of room i into
				' PVTfcudata. Every field written below reads from that buffer.
				RET = ReadFCUDT(i, j)

				' Mirrors the current room on the dialog labels while printing.
				lblKeitou(0).Text = PVTSELROOM(i).ROOMS
				lblKeitou(1).Text = PVTSELROOM(i).ROOMM
				lblKeitou(2).Text = PVTSELROOM(i).ROOM
				lblKeitou(3).Text = MidDelim(gblAce.GBL_HouiKigou, PVTfcudata.houi + 1)

				'-- 室は最初のＦＣＵの行にだけ出す
				If j = 1 Then
					' RTrim removes the padding of the fixed-width name fields.
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 0), RTrim(PVTSELROOM(i).ROOMS), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 1), RTrim(PVTSELROOM(i).ROOMM), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 2), RTrim(PVTSELROOM(i).ROOM), 0)
				End If
				With PVTfcudata
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 3), MidDelim(gblAce.GBL_HouiKigou, .houi + 1), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 4), strform(W_to_kW(.cSH(.maxcSH - 1)), 7, 2), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 5), strform(W_to_kW(.CTH(.maxcTH - 1)), 7, 2), 0)
					' The ratio field is left blank when the divisor is 0, which avoids a division
					' by zero. For example, 3000 over 4000 gives 0.75, which is then formatted by
					' Strf with arguments 4 and 2.
					If .CTH(.maxcTH - 1) <> 0 Then
						RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 6), Strf(.cSH(.maxcSH - 1) / .CTH(.maxcTH - 1), 4, 2), 0)
					End If
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 7), strform(W_to_kW(.HTH), 7, 2), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 8), Strf(.n, 2, 0), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 9), strform(W_to_kW(.qfcSH), 7, 2), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 10), strform(W_to_kW(.qfcTH), 7, 2), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 11), strform(W_to_kW(.qfhTH), 7, 2), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 12), MidDelim(tdsp3, .Kata), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 13), MidDelim(tdsp4, .ChyouseiNo), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 14), Strf(.Suiryou, 5, 2), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 15), Strf(.Sonshitsu, 4, 1), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 16), Strf(.tcw, 4, 1), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 17), Strf(.k4, 4, 2), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 18), strform(W_to_kW(.qfcSHN), 7, 2), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 19), strform(W_to_kW(.qfcTHN), 7, 2), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 20), strform(W_to_kW(.qfhTHN), 7, 2), 0)
					' Only the first 6 characters of Kataban are printed, with trailing spaces
					' removed.
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 21), RTrim(VB.Left(.Kataban, 6)), 0)
					' fanspeed selects one character of tdsp5: 1 gives 高, 2 gives 中 and 3 gives 低.
					' Any other value leaves the field blank.
					If .fanspeed >= 1 And .fanspeed <= 3 Then
						RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 22), Mid(tdsp5, .fanspeed, 1), 0)
					End If
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 23), Strf(.tww, 4, 1), 0)
					RET = GBLCoRep.ISEC_CoPrintDataField(RowName(ROW, 24), Strf(.k5, 4, 2), 0)
				End With
				'-- 計算区分で出さない欄を消す
				Call AceSanteiDspSub.gDisablePrnRowByCalc(ROW + 1, PVTfcudata.KeisanKubun)

				' gDisablePrnRowByCalc above receives ROW + 1 because rows on the form are
				' numbered from 1, matching the RowName suffixes. ROW advances only after that
				' call.
				ROW = ROW + 1
				PVTcount = PVTcount + 1
				' Percentage of FCUs done, capped at 100. For example, 7 of 20 gives Int(35) = 35.
				' Me.Refresh repaints the bar, because the loop holds the UI thread.
				wPer = Int(PVTcount / PVTmaxcount * 100)
				If wPer > 100 Then wPer = 100
				ProgressBar1.Value = wPer
				Me.Refresh()

				'-- 頁の終わり（行が埋まったか最後のＦＣＵ）
				If ROW = MAXROW Or PVTcount >= PVTmaxcount Then
					' Closes the page by adding header, footer and page number, then the TAIOHNEN
					' text, then outputting it. ROW resets so that the next row opens a new page,
					' and the PVTcount test flushes a partly filled last page.
					Call PrintSub.gPrintHeadFootPageNo(1, 1)
					RET = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
					RET = GBLCoRep.ISEC_CoPrintOut(0)
					ROW = 0
				End If
			Next j
		Next i

		' Reached only on normal completion; the cancel path jumps past it.
		RET = GBLCoRep.ISEC_COTerm(0)

PrnFCU_END:
		PrnFCU = ResURN

		GBLDebugTrace.ZZExit(ProcName & " " & CStr(ResURN))

	End Function


	'* [機能]  ＦＣＵレコード読込
	'* [引数]  ＦＣＵレコードカウンタ
	'* [戻値]  復帰=0 , Error=1
	Private Function ReadFCUChk(ByRef KCNT As Short, ByRef THCNT As Short, ByRef HCNT As Short) As Short
		' Scans every .FCC record and groups the qualifying FCUs by room into PVTSELROOM, counting
		' rooms in HCNT and FCUs in THCNT. An FCU qualifies when its DiscrimNo is positive and
		' found in PVTdsno, qfcTH or qfhTH is positive, n is positive, and neither exclusion below
		' applies. Returns -4 if the file cannot be opened, ReadROOM's code if a room read fails,
		' and otherwise 0. File errors are raised again with a message from FileErrorMessage.
		On Error GoTo ReadFCUChk_ERR
        Const ProcName As String = "ReadFCUChk"
        Dim ResURN As Short
		Dim RET, KILENUM, SNO, RN, CNT, NUM, RNO As Short
		Dim WORK, FILENAME As String
		Dim ROOMC As typAcr.RoomConditionRec
		Dim KEITOU As typAck.KeitouInformRec

        GBLDebugTrace.ZZEnt( ProcName)

        ResURN = 0

		'-- 対象室コード記録クリア
		HCNT = 0
		THCNT = 0

        'ファイルオープン

        FileName = gblAce.GBL_WorkingDirectory & ".FCC"

		KILENUM = FILOPEN.FileOpenMan( FileName, "RAND_R", Len(PVTfcudata))
        If KILENUM < 0 Then
            ResURN = -4
            GoTo ReadFCUChk_END
        End If

        ' The record count is the file length divided by the record length. NUM is reused below as
        ' a found flag, which does not shorten this loop, because a For bound is evaluated once on
        ' entry.
        NUM = CShort(LOF(KILENUM) / Len(PVTfcudata))

        For RN = 1 To NUM
            FileGet( KILENUM, PVTfcudata, RN)

            If PVTfcudata.DiscrimNo <= 0 Then GoTo NextFCU

            For SNO = 1 To KCNT

                ' Every selected-system slot is tested, so the checks run once for each matching
                ' entry in PVTdsno.
                If PVTdsno(SNO) = PVTfcudata.DiscrimNo And (PVTfcudata.qfcTH > 0 Or PVTfcudata.qfhTH > 0) And PVTfcudata.n > 0 Then

                    ACUInpRoom.mtGetKeitouInfByDiscrimNo(KEITOU, PVTfcudata.DiscrimNo)
                    '増設時水冷却対象機器
                    '２５０×２ミニパック／２５０ビル用マルチパッケージ形空冷式ヒートポンプパッケージエアコンディショナ
                    '２次側を除外する
				If (PVTfcudata.DiscrimNo \ 1000 = 2 And KEITOU.Syukei <> 20103 And PVTfcudata.houi = 0) Then GoTo NextFCU
                    ' Also skips FCUs with houi above 0 whose system has a ParentNo above 0.
                    If KEITOU.ParentNo > 0 And PVTfcudata.houi > 0 Then GoTo NextFCU

                    RNO = PVTfcudata.RoomRecNo

                    NUM = 0

                    ' Searches the groups built so far for this room record number, and a hit
                    ' appends RN as the room's next FCU. For example, records 3 and 7 of room
                    ' record 12 give FCURecNum 2, FCURecNo(1) = 3 and FCURecNo(2) = 7.
                    For CNT = 1 To HCNT

                        If PVTSELROOM(CNT).RoomRecNo = PVTfcudata.RoomRecNo Then
                            THCNT += CShort( 1)
                            PVTSELROOM(CNT).FCURecNum += CShort( 1)
                            PVTSELROOM(CNT).FCURecNo(PVTSELROOM(CNT).FCURecNum) = RN

                            NUM = 1

                            Exit For
                        End If

                    Next

                    ' This is the first FCU seen for the room, so the room record is read. A new
                    ' group is added only when the room's ACN.DiscrimNoM is 0 or less; otherwise
                    ' the FCU is dropped and not counted in THCNT.
                    If NUM = 0 Then

                        RET = ReadROOM(RNO, ROOMC)
                        If RET <> 0 Then
                            ReadFCUChk = RET
                            Exit Function
                        End If

                        If ROOMC.ACN.DiscrimNoM <= 0 Then
                            THCNT += CShort( 1)
                            HCNT += CShort( 1)

						PVTSELROOM(HCNT).ROOMS = ROOMC.ROOM.Kai
						PVTSELROOM(HCNT).ROOMM = ROOMC.ROOM.Kigou
						PVTSELROOM(HCNT).ROOM = ROOMC.ROOM.Meisyou

                            PVTSELROOM(HCNT).FCURecNum = 1
                            PVTSELROOM(HCNT).FCURecNo(1) = RN
                            PVTSELROOM(HCNT).RoomRecNo = RNO


                        End If

                    End If

                End If

            Next

NextFCU: 
		Next
		'-- 終了処理
ReadFCUChk_END: 
		ReadFCUChk = ResURN
		' KILENUM is negative when the open failed, so only a file that was opened is closed.
		If KILENUM > 0 Then FileClose( KILENUM)

        GBLDebugTrace.ZZExit( "ReadFCUChk " & CStr(ResURN))

		
		Exit Function
		'-- エラー処理
ReadFCUChk_ERR: 
		' Raising the error again passes it up the call chain, where GoErr in FormActivated shows
		' the message built here.
		ResURN = -2
		Err.Description = FileErrorMessage(Err.Number, "作業ファイル FCC")
		Err.Raise(Err.Number, Err.Source, Err.Description)
		
	End Function


	'* [機能]  ＦＣＵレコード読込（室の指定番目）
	'* [引数]  ICNT1   -   室番号
	'*         ICNT2   -   室内のＦＣＵ番号
	'* [戻値]  復帰=0
	Private Function ReadFCUDT(ByRef  ICNT1 As Short, ByRef ICNT2 As Short) As Short
        ' Loads the ICNT2-th FCU of room ICNT1 into PVTfcudata by record number, opening and
        ' closing the .FCC file on each call. An ICNT2 outside 1 to 5 leaves RNO at 0. Returns -1
        ' if the open fails and 0 otherwise; read errors are raised with a file message.
        On Error GoTo ReadFCUDT_ERR

        Const ProcName As String = "ReadFCUDT"

        Dim ResURN, RET As Short
		Dim KILENUM As Integer
		Dim RNO As Short
		Dim WORK, FILENAME As String

        GBLDebugTrace.ZZEnt( ProcName)

        '-- 変数初期化
        ResURN = 0

        Select Case ICNT2
            Case 1
                RNO = PVTSELROOM(ICNT1).FCURecNo(1)
            Case 2
                RNO = PVTSELROOM(ICNT1).FCURecNo(2)
            Case 3
                RNO = PVTSELROOM(ICNT1).FCURecNo(3)
            Case 4
                RNO = PVTSELROOM(ICNT1).FCURecNo(4)
            Case 5
                RNO = PVTSELROOM(ICNT1).FCURecNo(5)
        End Select

        'ファイルオープン

        FileName = gblAce.GBL_WorkingDirectory & ".FCC"
        KILENUM = FILOPEN.FileOpenMan( FileName, "RAND_R", Len(PVTfcudata))
        If KILENUM < 0 Then
            ResURN = -1
            GoTo ReadFCUDT_END
        End If

        'データ読込
        FileGet( KILENUM, PVTfcudata, CInt((RNO)))

        '-- ファイルクローズ
ReadFCUDT_END: 
		If KILENUM > 0 Then FileClose( KILENUM)

        ReadFCUDT = ResURN

        GBLDebugTrace.ZZExit( ProcName)
		
		Exit Function
		'-- エラー処理
ReadFCUDT_ERR: 
		RET = -2
		Err.Description = FileErrorMessage(Err.Number, "作業ファイル FCC")
		Err.Raise(Err.Number, Err.Source, Err.Description)
		
	End Function

    ' *	[機能]  系統レコードから印刷対象FCU数を読み込む
	'* [引数]  KCNT    -   印刷レコード数
	'* [戻値]  復帰=0 , Error=1
	Private Function ReadKeiFCU(ByRef KCNT As Short) As Short
		' Fills PVTdsno with the DiscrimNo of each .KEI system record marked for printing and sets
		' KCNT to their count. A record is kept when PrintFG is 1 and Int(Syukei / 10000) is 1 or
		' 2; for example, Syukei 20103 gives 2. Returns -1 if the file cannot be opened; read
		' errors are raised with a file message.
		On Error GoTo ReadKeiFCU_ERR
        Const ProcName As String = "ReadKeiFCU"

        Dim RET, ResURN As Short
		Dim KILENUM, NUM, CNT, NCNT As Short
		Dim WORK, FILENAME As String
		Dim KEITOU As typAck.KeitouInformRec

        GBLDebugTrace.ZZEnt( ProcName)

        ResURN = 0
        KCNT = 0

        'ファイルオープン

        FileName = gblAce.GBL_WorkingDirectory & ".KEI"
        KILENUM = FILOPEN.FileOpenMan( FileName, "RAND_R", Len(KEITOU))
        If KILENUM < 0 Then
            ResURN = -1
            GoTo ReadKeiFCU_END
        End If

        NCNT = CShort(LOF(KILENUM) / Len(KEITOU))

        For CNT = 1 To NCNT

            'データ読込
            KEITOU.Kigou = ""
            KEITOU.Meisyou = ""

            FileGet( KILENUM, KEITOU, CNT)

            NUM = CShort(Int(KEITOU.Syukei / 10000))
            '2007/04/12
            If KEITOU.PrintFG = 1 And (NUM = 1 Or NUM = 2) Then
                KCNT += CShort( 1)
                PVTdsno(KCNT) = KEITOU.DiscrimNo
            End If

        Next

        '-- ファイルクローズ
ReadKeiFCU_END: 
		If KILENUM > 0 Then FileClose( KILENUM)

        ReadKeiFCU = ResURN

        GBLDebugTrace.ZZExit( ProcName)
		
		Exit Function
		'-- エラー処理
ReadKeiFCU_ERR: 
		RET = -2
		Err.Description = FileErrorMessage(Err.Number, "作業ファイル KEI")
		
		Err.Raise(Err.Number, Err.Source, Err.Description)
		
	End Function


	'* [機能]  室レコード読込
	'* [引数]  IRECNO  -   室レコード番号
	'*         ROOMC   -   室レコード
	'* [戻値]  復帰=0 , Error<0
	Private Function ReadROOM(ByRef IRECNO As Short, ByRef ROOMC As typAcr.RoomConditionRec) As Short
		' Reads room record IRECNO of the .ROM file into ROOMC, opening the file with record
		' length typAcr.RoomConditionRecLength. Returns -1 if the open fails and 0 otherwise; read
		' errors are raised with a file message. ReadFCUChk calls it once for each room not yet
		' grouped.
		On Error GoTo ReadROOM_ERR
		Const ProcName As String = "ReadROOM"
		
		Dim KILENUM As Short
		Dim work, FILENAME As String
		Dim ResURN, RET As Short
		
		GBLDebugTrace.ZZEnt(ProcName)
		
		'-- 変数初期化
		ResURN = 0
		RET = 0
		
		'ファイルオープン
		
		FileName = gblAce.GBL_WorkingDirectory & ".ROM"
		KILENUM = FILOPEN.FileOpenMan(FileName, "RAND_R", typAcr.RoomConditionRecLength)
		If KILENUM < 0 Then
			ResURN = -1
			GoTo ReadROOM_END
		End If
		
		'データ読込
		ROOMC.ROOM.Kai = ""
		ROOMC.ROOM.Kigou = ""
		ROOMC.ROOM.Meisyou = ""
		
		FileGet(KILENUM, ROOMC, IRECNO)
		
		'-- ファイルクローズ
ReadROOM_END: 
		ReadROOM = ResURN
		If KILENUM > 0 Then FileClose(KILENUM)
		
		GBLDebugTrace.ZZExit(ProcName)
		
		Exit Function
		'-- エラー処理
ReadROOM_ERR: 
		ResURN = -2
		Err.Description = FileErrorMessage(Err.Number, "作業ファイル ROM")
		Err.Raise(Err.Number, Err.Source, Err.Description)
		
	End Function

    ' 機能　　 : ソート
    '
    ' 返り値   : なし
    '
    ' 機能説明 : シェルソート
    '
    Private Sub RoomSORT2(ByRef Num As Short)

        ' Orders PVTSELROOM slots 1 to Num by a key made of SelRoomSub.GetRoomSORTKey of ROOMS
        ' followed by ROOMM, compared as strings. The gap shrinks by a factor of 1.3 each pass,
        ' with 9 and 10 raised to 11, and passes continue until the gap is 1 and a pass makes no
        ' swap. SNAME is swapped together with the rooms so the keys stay aligned.
        Dim SNAME(1000) As String
		Dim I, J, K, Z, RET As Short
        Const ProcName As String = "RoomSORT2"
		
		GBLDebugTrace.ZZEnt(ProcName)

        ' ***  対象室コードセット ****
        For I = 1 To Num

            SNAME(I) = SelRoomSub.GetRoomSORTKey(PVTSELROOM(I).ROOMS) & PVTSELROOM(I).ROOMM

        Next

        ' ***  シェルソート ****
        K = Num

        Do 
            '最小値と比較

            If K <= 1 Then

                K = 1

            Else

                ' For example, Num = 20 gives gaps 15, 11, 8, 6, 4, 3, 2, 1, and Num = 12 gives 9,
                ' which is raised to 11.
                K = CShort(Int(K / 1.3))

                If K = 9 Or K = 10 Then
                    K = 11
                End If
            End If
            RET = 0

            ' With Num of 0 or 1 this loop is empty, and the first pass ends the sort with the gap
            ' at 1.
            For I = 1 To Num - K
                Z = I + K

                If SNAME(I) > SNAME(Z) Then

                    ' The swap copies through Clone, so each FCURecNo array moves with its room
                    ' instead of being shared between slots.
                    M20SwapRoom(PVTSELROOM(I), PVTSELROOM(Z))
                    CSwap(SNAME(I), SNAME(Z))
                    RET = 1

                End If

            Next

        Loop While RET = 1 Or K > 1

        GBLDebugTrace.ZZExit(ProcName)
		
	End Sub

	' 機能　　 : 構造体の内容を入れ替え
    '
    ' 返り値   : なし
    '
    ' 機能説明 : 室ソート用
    '
	Private Sub M20SwapRoom(ByRef strA As M20ROOMDT, ByRef StrB As M20ROOMDT)
		' Exchanges two room groups using copies. Each side receives a Clone and so gets its own
		' FCURecNo array, which means later writes to one slot cannot change the other.
		Const ProcName As String = "M20SwapRoom"
		Dim TmpRecord, TmpRecord2 As M20ROOMDT
		
		GBLDebugTrace.ZZEnt(ProcName)
		
		' 一時保管
		
        TmpRecord.Initialize()
        TmpRecord = strA.Clone
		
		
		' 入れ変え
		
		TmpRecord2.Initialize()
		TmpRecord2 = StrB.Clone
		strA = TmpRecord2.Clone
		StrB = TmpRecord.Clone
		
		GBLDebugTrace.ZZExit(ProcName)
		
	End Sub


    ' 機能　　 : キャンセルコマンドボタン
    '
    ' 返り値   : なし
    '
    ' 機能説明 : 印刷の中断を行う確認コマンド
    '
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Asks for confirmation in wording that matches the output mode, and sets PVTCancelFlag on
        ' OK. During printing the click is handled inside ChkCancel's DoEvents, so after OK that
        ' same check already returns True.
        Const ProcName As String = "frmMPrn1:Command1_Click"
		Dim Result As Short
		
		GBLDebugTrace.ZZStart(ProcName)
		If PVTPrintStatus = 1 Then
			Result = MsgBox(" プレビューを中断してもよいですか",  MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Me.Text)
		Else
			If PVTPrintStatus = 2 Then
				Result = MsgBox(" PDF出力を中断してもよいですか",  MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Me.Text)
			Else
				Result = MsgBox(" 印刷を中断してもよいですか",  MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Me.Text)
			End If
		End If
		
		If Result = MsgBoxResult.Ok Then PVTCancelFlag = True
		
	End Sub

    ' 機能　　 : Form の Activate イベント処理関数
    '
    ' 返り値   : なし
    '
    Public Sub FormActivated()
        ' Runs the whole job on the first activation: printer check, status text, Prn_Initialize,
        ' then ExecPrint. A result of 0 or above 4 (5 for no FCU, 9 for cancel or abort) goes to
        ' GBL_ExitProc, which closes the form and calls gDispPreviewOrPDF; other nonzero results
        ' and raised errors go to GoErr. If the printer check fails, the form closes without
        ' output.
        Const ProcName As String = "frmMPrn1:Form_Activate"
        On Error GoTo GoErr
		Dim ReaCnt, GetCnt, PrnCount As Object
		Dim IntProgress As Short
		Dim TmpCnt As Integer
		Dim RetIntValue As Short
		Dim RetMsgValue, RetMSG As String
		
		GBLDebugTrace.ZZStart(ProcName)
		' ************************
		' <ＣＯＭＭＯＮ＞
		' ４．初回Activate処理
		' ************************
		If PVTFrmActvateFlag = 0 Then
			
			' ************************
			' <ＣＯＭＭＯＮ> 印刷準備
			' ************************
			RetIntValue = GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
			If RetIntValue <> 0 Then
				Close()
				Exit Sub
			End If
			
			' Set before printing starts, so a later call skips straight to GBL_ExitProc.
			PVTFrmActvateFlag = 1
			
			Label1.Text = "印刷中です"
			
			' プレビュー表示
			If PVTPrintStatus = 1 Then Label1.Text = "プレビュー準備中です"
			
			' PDF出力
			If PVTPrintStatus = 2 Then Label1.Text = "PDF出力中です"
			
			ProgressBar1.Value = 0
            Me.Refresh()
			
			' **********************************
			' <実印字部>    Function CallDlg
			' <Command1_CLick Eventにて中断可>
			' **********************************
            RetIntValue = Prn_Initialize()
            If RetIntValue > 4 Then GoTo GBL_ExitProc
            If RetIntValue <> 0 Then GoTo GoErr
			RetIntValue = ExecPrint()
            If RetIntValue > 4 Then GoTo GBL_ExitProc
            If RetIntValue <> 0 Then GoTo GoErr
			
		End If
		
GBL_ExitProc: 
		Me.Close()

        ' 2015/01 ソフト保守
        If gblAce.GBL_OldStyle Then
            ' The title passed depends on GBL_OldStyle, matching the form file chosen in
            ' Prn_Initialize.
            Call PrintSub.gDispPreviewOrPDF(RetIntValue, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 ファンコイルユニット 一覧表(様式22)", Me.Text)
        Else
            Call PrintSub.gDispPreviewOrPDF(RetIntValue, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 ファンコイルユニット 一覧表(様式 機-026)", Me.Text)
        End If

        Exit Sub
GoErr: 
		' Shows the error's text and number, ends the print job, and closes every file opened with
		' FileOpen, since FileClose without arguments closes all of them.
		RetMsgValue = "印刷中にエラーが生じました" & vbCr
		RetMsgValue = RetMsgValue & Err.Description & "(" & CStr(Err.Number) & ")" & vbCr
		MsgBox((RetMsgValue & vbCr & "印刷を中止します"), MsgBoxStyle.Critical, My.Application.Info.ProductName)
		Call GBLCoRep.ISEC_ExceptionTerm( 0)
		FileClose()
		Me.Close()
		
	End Sub

    ' 機能　　 : Form の Load イベント処理関数
    '
    ' 返り値   : なし
    '
	Public Sub FormLoad()
		' Prepares state before printing. It binds the label array, allocates FCURecNo in all 1001
		' PVTSELROOM slots, initializes the FCU buffer, and clears the activation, cancel and
		' preview fields.
		Const ProcName As String = "frmMPrn1:Form_Load"
		Dim cnt As Short
		
		GBLDebugTrace.ZZStart(ProcName)
		
		Call mInitCtrlArray()
		
        For cnt = 0 To 1000

            PVTSELROOM(cnt).Initialize()

        Next
		PVTfcudata.Initialize()
		PVTFrmActvateFlag = 0
		PVTCancelFlag = False
		PVT_FrmPreview = Nothing
		
	End Sub

    ' 機能　　 : ユーザーイベント要求処理
    '
    ' 返り値   : なし
    '
    ' 機能説明 : キャンセルボタンが押されたか調べる
    '
	Private Function ChkCancel() As Boolean
		' Processes pending window messages so that a Cancel click can run Command1_Click, then
		' returns PVTCancelFlag.
		Const ProcName As String = "ChkCancel"
		
		GBLDebugTrace.ZZEnt(ProcName)
		
		System.Windows.Forms.Application.DoEvents()
		
		ChkCancel = PVTCancelFlag
		
		GBLDebugTrace.ZZExit(ProcName)
		
	End Function

	'*-----------------------------------------------------------------------
	'* [処理]   Prn_PrinterREC設定
	'*
	'* [戻値]   無し
	'*
	'* [編集]   2001/5/4
	'-----------------------------------------------------------------------
	Public Sub SetPrintStatus(ByRef intPrint As Short)
		' Stores the output mode. It takes effect only if called before the first activation,
		' since FormActivated and Prn_Initialize read it there.
		Const ProcName As String = "SetPrintStatus"
		GBLDebugTrace.ZZEnt(ProcName)
		PVTPrintStatus = intPrint
		GBLDebugTrace.ZZExit(ProcName)
	End Sub

	'***** PREVIEW ROUTINE *************************************************************************************
	'＊概要　　:　ビューア表示後のアプリの最前面表示も改変のため、活性イベントで処理する為のモジュール
	'＊制限事項:　Inactivatedが発生してから再アクティブするため頻繁な使用、例えばコマンドボタン処理など
	'＊　　　　:　における利用は不可。
	' *************************************************************************************************
	Public Property gblsExecActivated() As Boolean
		Get
			
			' The Activated handler sets this to True before FormActivated runs. Setting it to
			' False from outside lets the next activation call FormActivated again.
			gblsExecActivated = PVT_IsExecActivated
			
		End Get
		Set(ByVal eventArgs As Boolean)
			PVT_IsExecActivated = eventArgs
		End Set
	End Property
	
    ''' <summary>
    ''' The flag is set before FormActivated runs, so activations raised while it shows message
    ''' boxes or closes the form do not start the job again.
    ''' </summary>
    Private Sub frmMPrn1_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated

        If PVT_IsExecActivated = True Then Exit Sub
        PVT_IsExecActivated = True
		
		FormActivated()
		
	End Sub

    ' 機能　　 : コントロール配列初期化
    '
    ' 返り値   : なし
    '
    Private Sub mInitCtrlArray()
		' Maps the four designer labels into lblKeitou by index so that PrnFCU can address them as
		' an array. FormLoad calls it.
		Const ProcName As String = "mInitCtrlArray"
		
		GBLDebugTrace.ZZEnt(ProcName)
		
		lblKeitou(0) = _lblKeitou_0
		lblKeitou(1) = _lblKeitou_1
		lblKeitou(2) = _lblKeitou_2
		lblKeitou(3) = _lblKeitou_3
		
		
		GBLDebugTrace.ZZExit(ProcName)
		
	End Sub

	' *********************************************************************************************************
	' *  [機能]  各オブジェクトのフィールド名と変数の対応づけをしている
	' *  [引数]  なし
	' *  [戻値]  なし
	' *  [推奨]  なし
	' *********************************************************************************************************
	Private Sub InitFieldName()

        'Room
        RowName(0, 0) = "RoomS1"
        ' Fills rows 0 to 14 with form field names whose suffix is the row plus one; for example,
        ' row 5, column 4 is cSH6. PrnFCU reaches fields only through this table, so a field
        ' renamed on the form must also change here.
        RowName(0, 1) = "RoomM1"
        RowName(0, 2) = "Room1"
        RowName(0, 3) = "Houi1"
        RowName(0, 4) = "cSH1" '冷房顕熱 
        RowName(0, 5) = "cTH1" '冷房全熱 
        RowName(0, 6) = "cSHF1" '冷房SHF 
        RowName(0, 7) = "hTH1" '暖房全熱 
        RowName(0, 8) = "N1"
        RowName(0, 9) = "qfcSH1" '与えられた顕熱比 
        RowName(0, 10) = "qfcTH1" '与えられた冷房能力 
        RowName(0, 11) = "qfhTH1" '与えられた暖房能力
        RowName(0, 12) = "Kata1" 'ＦＣＵ形　式 
        RowName(0, 13) = "ChyouseiNo1"
        RowName(0, 14) = "Suiryou1"
        RowName(0, 15) = "Sonshitsu1"
        RowName(0, 16) = "tcw1" '冷水量
        RowName(0, 17) = "K4-1" '冷房 
        RowName(0, 18) = "qfcSHN1" '与えられた顕熱比 
        RowName(0, 19) = "qfcTHN1" '与えられた冷房能力 
        RowName(0, 20) = "qfhTHN1" '与えられた暖房能力
        RowName(0, 21) = "Kataban1"
        RowName(0, 22) = "FanSpeed1"
        RowName(0, 23) = "tww1" 'お湯量 
        RowName(0, 24) = "K5-1" '暖房 
        ' Column 25 is filled for every row, but PrnFCU writes only columns 0 to 24.
        RowName(0, 25) = "SuiryouC1"

        'Room
        RowName(1, 0) = "RoomS2"
        RowName(1, 1) = "RoomM2"
        RowName(1, 2) = "Room2"
        RowName(1, 3) = "Houi2"
        RowName(1, 4) = "cSH2" '冷房顕熱 
        RowName(1, 5) = "cTH2" '冷房全熱 
        RowName(1, 6) = "cSHF2" '冷房SHF 
        RowName(1, 7) = "hTH2" '暖房全熱 
        RowName(1, 8) = "N2"
        RowName(1, 9) = "qfcSH2" '与えられた顕熱比 
        RowName(1, 10) = "qfcTH2" '与えられた冷房能力 
        RowName(1, 11) = "qfhTH2" '与えられた暖房能力
        RowName(1, 12) = "Kata2" 'ＦＣＵ形　式 
        RowName(1, 13) = "ChyouseiNo2"
        RowName(1, 14) = "Suiryou2"
        RowName(1, 15) = "Sonshitsu2"
        RowName(1, 16) = "tcw2" '冷水量
        RowName(1, 17) = "K4-2" '冷房 
        RowName(1, 18) = "qfcSHN2" '与えられた顕熱比 
        RowName(1, 19) = "qfcTHN2" '与えられた冷房能力 
        RowName(1, 20) = "qfhTHN2" '与えられた暖房能力
        RowName(1, 21) = "Kataban2"
        RowName(1, 22) = "FanSpeed2"
        RowName(1, 23) = "tww2" 'お湯量 
        RowName(1, 24) = "K5-2" '暖房 
        RowName(1, 25) = "SuiryouC2"

        'Room
        RowName(2, 0) = "RoomS3"
        RowName(2, 1) = "RoomM3"
        RowName(2, 2) = "Room3"
        RowName(2, 3) = "Houi3"
        RowName(2, 4) = "cSH3" '冷房顕熱 
        RowName(2, 5) = "cTH3" '冷房全熱 
        RowName(2, 6) = "cSHF3" '冷房SHF 
        RowName(2, 7) = "hTH3" '暖房全熱 
        RowName(2, 8) = "N3"
        RowName(2, 9) = "qfcSH3" '与えられた顕熱比 
        RowName(2, 10) = "qfcTH3" '与えられた冷房能力 
        RowName(2, 11) = "qfhTH3" '与えられた暖房能力
        RowName(2, 12) = "Kata3" 'ＦＣＵ形　式 
        RowName(2, 13) = "ChyouseiNo3"
        RowName(2, 14) = "Suiryou3"
        RowName(2, 15) = "Sonshitsu3"
        RowName(2, 16) = "tcw3" '冷水量
        RowName(2, 17) = "K4-3" '冷房 
        RowName(2, 18) = "qfcSHN3" '与えられた顕熱比 
        RowName(2, 19) = "qfcTHN3" '与えられた冷房能力 
        RowName(2, 20) = "qfhTHN3" '与えられた暖房能力
        RowName(2, 21) = "Kataban3"
        RowName(2, 22) = "FanSpeed3"
        RowName(2, 23) = "tww3" 'お湯量 
        RowName(2, 24) = "K5-3" '暖房 
        RowName(2, 25) = "SuiryouC3"

        'Room
        RowName(3, 0) = "RoomS4"
        RowName(3, 1) = "RoomM4"
        RowName(3, 2) = "Room4"
        RowName(3, 3) = "Houi4"
        RowName(3, 4) = "cSH4" '冷房顕熱 
        RowName(3, 5) = "cTH4" '冷房全熱 
        RowName(3, 6) = "cSHF4" '冷房SHF 
        RowName(3, 7) = "hTH4" '暖房全熱 
        RowName(3, 8) = "N4"
        RowName(3, 9) = "qfcSH4" '与えられた顕熱比 
        RowName(3, 10) = "qfcTH4" '与えられた冷房能力 
        RowName(3, 11) = "qfhTH4" '与えられた暖房能力
        RowName(3, 12) = "Kata4" 'ＦＣＵ形　式 
        RowName(3, 13) = "ChyouseiNo4"
        RowName(3, 14) = "Suiryou4"
        RowName(3, 15) = "Sonshitsu4"
        RowName(3, 16) = "tcw4" '冷水量
        RowName(3, 17) = "K4-4" '冷房 
        RowName(3, 18) = "qfcSHN4" '与えられた顕熱比 
        RowName(3, 19) = "qfcTHN4" '与えられた冷房能力 
        RowName(3, 20) = "qfhTHN4" '与えられた暖房能力
        RowName(3, 21) = "Kataban4"
        RowName(3, 22) = "FanSpeed4"
        RowName(3, 23) = "tww4" 'お湯量 
        RowName(3, 24) = "K5-4" '暖房 
        RowName(3, 25) = "SuiryouC4"

        'Room
        RowName(4, 0) = "RoomS5"
        RowName(4, 1) = "RoomM5"
        RowName(4, 2) = "Room5"
        RowName(4, 3) = "Houi5"
        RowName(4, 4) = "cSH5" '冷房顕熱 
        RowName(4, 5) = "cTH5" '冷房全熱 
        RowName(4, 6) = "cSHF5" '冷房SHF 
        RowName(4, 7) = "hTH5" '暖房全熱 
        RowName(4, 8) = "N5"
        RowName(4, 9) = "qfcSH5" '与えられた顕熱比 
        RowName(4, 10) = "qfcTH5" '与えられた冷房能力 
        RowName(4, 11) = "qfhTH5" '与えられた暖房能力
        RowName(4, 12) = "Kata5" 'ＦＣＵ形　式 
        RowName(4, 13) = "ChyouseiNo5"
        RowName(4, 14) = "Suiryou5"
        RowName(4, 15) = "Sonshitsu5"
        RowName(4, 16) = "tcw5" '冷水量
        RowName(4, 17) = "K4-5" '冷房 
        RowName(4, 18) = "qfcSHN5" '与えられた顕熱比 
        RowName(4, 19) = "qfcTHN5" '与えられた冷房能力 
        RowName(4, 20) = "qfhTHN5" '与えられた暖房能力
        RowName(4, 21) = "Kataban5"
        RowName(4, 22) = "FanSpeed5"
        RowName(4, 23) = "tww5" 'お湯量 
        RowName(4, 24) = "K5-5" '暖房 
        RowName(4, 25) = "SuiryouC5"

        'Room
        RowName(5, 0) = "RoomS6"
        RowName(5, 1) = "RoomM6"
        RowName(5, 2) = "Room6"
        RowName(5, 3) = "Houi6"
        RowName(5, 4) = "cSH6" '冷房顕熱 
        RowName(5, 5) = "cTH6" '冷房全熱 
        RowName(5, 6) = "cSHF6" '冷房SHF 
        RowName(5, 7) = "hTH6" '暖房全熱 
        RowName(5, 8) = "N6"
        RowName(5, 9) = "qfcSH6" '与えられた顕熱比 
        RowName(5, 10) = "qfcTH6" '与えられた冷房能力 
        RowName(5, 11) = "qfhTH6" '与えられた暖房能力
        RowName(5, 12) = "Kata6" 'ＦＣＵ形　式 
        RowName(5, 13) = "ChyouseiNo6"
        RowName(5, 14) = "Suiryou6"
        RowName(5, 15) = "Sonshitsu6"
        RowName(5, 16) = "tcw6" '冷水量
        RowName(5, 17) = "K4-6" '冷房 
        RowName(5, 18) = "qfcSHN6" '与えられた顕熱比 
        RowName(5, 19) = "qfcTHN6" '与えられた冷房能力 
        RowName(5, 20) = "qfhTHN6" '与えられた暖房能力
        RowName(5, 21) = "Kataban6"
        RowName(5, 22) = "FanSpeed6"
        RowName(5, 23) = "tww6" 'お湯量 
        RowName(5, 24) = "K5-6" '暖房 
        RowName(5, 25) = "SuiryouC6"

        'Room
        RowName(6, 0) = "RoomS7"
        ' Rows 6 to 14 are used only on the M20 layout, where MAXROW is 15; the NM22 layout uses
        ' rows 0 to 5.
        RowName(6, 1) = "RoomM7"
        RowName(6, 2) = "Room7"
        RowName(6, 3) = "Houi7"
        RowName(6, 4) = "cSH7" '冷房顕熱 
        RowName(6, 5) = "cTH7" '冷房全熱 
        RowName(6, 6) = "cSHF7" '冷房SHF 
        RowName(6, 7) = "hTH7" '暖房全熱 
        RowName(6, 8) = "N7"
        RowName(6, 9) = "qfcSH7" '与えられた顕熱比 
        RowName(6, 10) = "qfcTH7" '与えられた冷房能力 
        RowName(6, 11) = "qfhTH7" '与えられた暖房能力
        RowName(6, 12) = "Kata7" 'ＦＣＵ形　式 
        RowName(6, 13) = "ChyouseiNo7"
        RowName(6, 14) = "Suiryou7"
        RowName(6, 15) = "Sonshitsu7"
        RowName(6, 16) = "tcw7" '冷水量
        RowName(6, 17) = "K4-7" '冷房 
        RowName(6, 18) = "qfcSHN7" '与えられた顕熱比 
        RowName(6, 19) = "qfcTHN7" '与えられた冷房能力 
        RowName(6, 20) = "qfhTHN7" '与えられた暖房能力
        RowName(6, 21) = "Kataban7"
        RowName(6, 22) = "FanSpeed7"
        RowName(6, 23) = "tww7" 'お湯量 
        RowName(6, 24) = "K5-7" '暖房 
        RowName(6, 25) = "SuiryouC7"
        'Room
        RowName(7, 0) = "RoomS8"
        RowName(7, 1) = "RoomM8"
        RowName(7, 2) = "Room8"
        RowName(7, 3) = "Houi8"
        RowName(7, 4) = "cSH8" '冷房顕熱 
        RowName(7, 5) = "cTH8" '冷房全熱 
        RowName(7, 6) = "cSHF8" '冷房SHF 
        RowName(7, 7) = "hTH8" '暖房全熱 
        RowName(7, 8) = "N8"
        RowName(7, 9) = "qfcSH8" '与えられた顕熱比 
        RowName(7, 10) = "qfcTH8" '与えられた冷房能力 
        RowName(7, 11) = "qfhTH8" '与えられた暖房能力
        RowName(7, 12) = "Kata8" 'ＦＣＵ形　式 
        RowName(7, 13) = "ChyouseiNo8"
        RowName(7, 14) = "Suiryou8"
        RowName(7, 15) = "Sonshitsu8"
        RowName(7, 16) = "tcw8" '冷水量
        RowName(7, 17) = "K4-8" '冷房 
        RowName(7, 18) = "qfcSHN8" '与えられた顕熱比 
        RowName(7, 19) = "qfcTHN8" '与えられた冷房能力 
        RowName(7, 20) = "qfhTHN8" '与えられた暖房能力
        RowName(7, 21) = "Kataban8"
        RowName(7, 22) = "FanSpeed8"
        RowName(7, 23) = "tww8" 'お湯量 
        RowName(7, 24) = "K5-8" '暖房 
        RowName(7, 25) = "SuiryouC8"
        'Room
        RowName(8, 0) = "RoomS9"
        RowName(8, 1) = "RoomM9"
        RowName(8, 2) = "Room9"
        RowName(8, 3) = "Houi9"
        RowName(8, 4) = "cSH9" '冷房顕熱 
        RowName(8, 5) = "cTH9" '冷房全熱 
        RowName(8, 6) = "cSHF9" '冷房SHF 
        RowName(8, 7) = "hTH9" '暖房全熱 
        RowName(8, 8) = "N9"
        RowName(8, 9) = "qfcSH9" '与えられた顕熱比 
        RowName(8, 10) = "qfcTH9" '与えられた冷房能力 
        RowName(8, 11) = "qfhTH9" '与えられた暖房能力
        RowName(8, 12) = "Kata9" 'ＦＣＵ形　式 
        RowName(8, 13) = "ChyouseiNo9"
        RowName(8, 14) = "Suiryou9"
        RowName(8, 15) = "Sonshitsu9"
        RowName(8, 16) = "tcw9" '冷水量
        RowName(8, 17) = "K4-9" '冷房 
        RowName(8, 18) = "qfcSHN9" '与えられた顕熱比 
        RowName(8, 19) = "qfcTHN9" '与えられた冷房能力 
        RowName(8, 20) = "qfhTHN9" '与えられた暖房能力
        RowName(8, 21) = "Kataban9"
        RowName(8, 22) = "FanSpeed9"
        RowName(8, 23) = "tww9" 'お湯量 
        RowName(8, 24) = "K5-9" '暖房 
        RowName(8, 25) = "SuiryouC9"
        'Room
        RowName(9, 0) = "RoomS10"
        RowName(9, 1) = "RoomM10"
        RowName(9, 2) = "Room10"
        RowName(9, 3) = "Houi10"
        RowName(9, 4) = "cSH10" '冷房顕熱 
        RowName(9, 5) = "cTH10" '冷房全熱 
        RowName(9, 6) = "cSHF10" '冷房SHF 
        RowName(9, 7) = "hTH10" '暖房全熱 
        RowName(9, 8) = "N10"
        RowName(9, 9) = "qfcSH10" '与えられた顕熱比 
        RowName(9, 10) = "qfcTH10" '与えられた冷房能力 
        RowName(9, 11) = "qfhTH10" '与えられた暖房能力
        RowName(9, 12) = "Kata10" 'ＦＣＵ形　式 
        RowName(9, 13) = "ChyouseiNo10"
        RowName(9, 14) = "Suiryou10"
        RowName(9, 15) = "Sonshitsu10"
        RowName(9, 16) = "tcw10" '冷水量
        RowName(9, 17) = "K4-10" '冷房 
        RowName(9, 18) = "qfcSHN10" '与えられた顕熱比 
        RowName(9, 19) = "qfcTHN10" '与えられた冷房能力 
        RowName(9, 20) = "qfhTHN10" '与えられた暖房能力
        RowName(9, 21) = "Kataban10"
        RowName(9, 22) = "FanSpeed10"
        RowName(9, 23) = "tww10" 'お湯量 
        RowName(9, 24) = "K5-10" '暖房 
        RowName(9, 25) = "SuiryouC10"
        'Room
        RowName(10, 0) = "RoomS11"
        RowName(10, 1) = "RoomM11"
        RowName(10, 2) = "Room11"
        RowName(10, 3) = "Houi11"
        RowName(10, 4) = "cSH11" '冷房顕熱 
        RowName(10, 5) = "cTH11" '冷房全熱 
        RowName(10, 6) = "cSHF11" '冷房SHF 
        RowName(10, 7) = "hTH11" '暖房全熱 
        RowName(10, 8) = "N11"
        RowName(10, 9) = "qfcSH11" '与えられた顕熱比 
        RowName(10, 10) = "qfcTH11" '与えられた冷房能力 
        RowName(10, 11) = "qfhTH11" '与えられた暖房能力
        RowName(10, 12) = "Kata11" 'ＦＣＵ形　式 
        RowName(10, 13) = "ChyouseiNo11"
        RowName(10, 14) = "Suiryou11"
        RowName(10, 15) = "Sonshitsu11"
        RowName(10, 16) = "tcw11" '冷水量
        RowName(10, 17) = "K4-11" '冷房 
        RowName(10, 18) = "qfcSHN11" '与えられた顕熱比 
        RowName(10, 19) = "qfcTHN11" '与えられた冷房能力 
        RowName(10, 20) = "qfhTHN11" '与えられた暖房能力
        RowName(10, 21) = "Kataban11"
        RowName(10, 22) = "FanSpeed11"
        RowName(10, 23) = "tww11" 'お湯量 
        RowName(10, 24) = "K5-11" '暖房 
        RowName(10, 25) = "SuiryouC11"
        'Room
        RowName(11, 0) = "RoomS12"
        RowName(11, 1) = "RoomM12"
        RowName(11, 2) = "Room12"
        RowName(11, 3) = "Houi12"
        RowName(11, 4) = "cSH12" '冷房顕熱 
        RowName(11, 5) = "cTH12" '冷房全熱 
        RowName(11, 6) = "cSHF12" '冷房SHF 
        RowName(11, 7) = "hTH12" '暖房全熱 
        RowName(11, 8) = "N12"
        RowName(11, 9) = "qfcSH12" '与えられた顕熱比 
        RowName(11, 10) = "qfcTH12" '与えられた冷房能力 
        RowName(11, 11) = "qfhTH12" '与えられた暖房能力
        RowName(11, 12) = "Kata12" 'ＦＣＵ形　式 
        RowName(11, 13) = "ChyouseiNo12"
        RowName(11, 14) = "Suiryou12"
        RowName(11, 15) = "Sonshitsu12"
        RowName(11, 16) = "tcw12" '冷水量
        RowName(11, 17) = "K4-12" '冷房 
        RowName(11, 18) = "qfcSHN12" '与えられた顕熱比 
        RowName(11, 19) = "qfcTHN12" '与えられた冷房能力 
        RowName(11, 20) = "qfhTHN12" '与えられた暖房能力
        RowName(11, 21) = "Kataban12"
        RowName(11, 22) = "FanSpeed12"
        RowName(11, 23) = "tww12" 'お湯量 
        RowName(11, 24) = "K5-12" '暖房 
        RowName(11, 25) = "SuiryouC12"
        'Room
        RowName(12, 0) = "RoomS13"
        RowName(12, 1) = "RoomM13"
        RowName(12, 2) = "Room13"
        RowName(12, 3) = "Houi13"
        RowName(12, 4) = "cSH13" '冷房顕熱 
        RowName(12, 5) = "cTH13" '冷房全熱 
        RowName(12, 6) = "cSHF13" '冷房SHF 
        RowName(12, 7) = "hTH13" '暖房全熱 
        RowName(12, 8) = "N13"
        RowName(12, 9) = "qfcSH13" '与えられた顕熱比 
        RowName(12, 10) = "qfcTH13" '与えられた冷房能力 
        RowName(12, 11) = "qfhTH13" '与えられた暖房能力
        RowName(12, 12) = "Kata13" 'ＦＣＵ形　式 
        RowName(12, 13) = "ChyouseiNo13"
        RowName(12, 14) = "Suiryou13"
        RowName(12, 15) = "Sonshitsu13"
        RowName(12, 16) = "tcw13" '冷水量
        RowName(12, 17) = "K4-13" '冷房 
        RowName(12, 18) = "qfcSHN13" '与えられた顕熱比 
        RowName(12, 19) = "qfcTHN13" '与えられた冷房能力 
        RowName(12, 20) = "qfhTHN13" '与えられた暖房能力
        RowName(12, 21) = "Kataban13"
        RowName(12, 22) = "FanSpeed13"
        RowName(12, 23) = "tww13" 'お湯量 
        RowName(12, 24) = "K5-13" '暖房 
        RowName(12, 25) = "SuiryouC13"
        'Room
        RowName(13, 0) = "RoomS14"
        RowName(13, 1) = "RoomM14"
        RowName(13, 2) = "Room14"
        RowName(13, 3) = "Houi14"
        RowName(13, 4) = "cSH14" '冷房顕熱 
        RowName(13, 5) = "cTH14" '冷房全熱 
        RowName(13, 6) = "cSHF14" '冷房SHF 
        RowName(13, 7) = "hTH14" '暖房全熱 
        RowName(13, 8) = "N14"
        RowName(13, 9) = "qfcSH14" '与えられた顕熱比 
        RowName(13, 10) = "qfcTH14" '与えられた冷房能力 
        RowName(13, 11) = "qfhTH14" '与えられた暖房能力
        RowName(13, 12) = "Kata14" 'ＦＣＵ形　式 
        RowName(13, 13) = "ChyouseiNo14"
        RowName(13, 14) = "Suiryou14"
        RowName(13, 15) = "Sonshitsu14"
        RowName(13, 16) = "tcw14" '冷水量
        RowName(13, 17) = "K4-14" '冷房 
        RowName(13, 18) = "qfcSHN14" '与えられた顕熱比 
        RowName(13, 19) = "qfcTHN14" '与えられた冷房能力 
        RowName(13, 20) = "qfhTHN14" '与えられた暖房能力
        RowName(13, 21) = "Kataban14"
        RowName(13, 22) = "FanSpeed14"
        RowName(13, 23) = "tww14" 'お湯量 
        RowName(13, 24) = "K5-14" '暖房 
        RowName(13, 25) = "SuiryouC14"
        'Room
        RowName(14, 0) = "RoomS15"
        RowName(14, 1) = "RoomM15"
        RowName(14, 2) = "Room15"
        RowName(14, 3) = "Houi15"
        RowName(14, 4) = "cSH15" '冷房顕熱 
        RowName(14, 5) = "cTH15" '冷房全熱 
        RowName(14, 6) = "cSHF15" '冷房SHF 
        RowName(14, 7) = "hTH15" '暖房全熱 
        RowName(14, 8) = "N15"
        RowName(14, 9) = "qfcSH15" '与えられた顕熱比 
        RowName(14, 10) = "qfcTH15" '与えられた冷房能力 
        RowName(14, 11) = "qfhTH15" '与えられた暖房能力
        RowName(14, 12) = "Kata15" 'ＦＣＵ形　式 
        RowName(14, 13) = "ChyouseiNo15"
        RowName(14, 14) = "Suiryou15"
        RowName(14, 15) = "Sonshitsu15"
        RowName(14, 16) = "tcw15" '冷水量
        RowName(14, 17) = "K4-15" '冷房 
        RowName(14, 18) = "qfcSHN15" '与えられた顕熱比 
        RowName(14, 19) = "qfcTHN15" '与えられた冷房能力 
        RowName(14, 20) = "qfhTHN15" '与えられた暖房能力
        RowName(14, 21) = "Kataban15"
        RowName(14, 22) = "FanSpeed15"
        RowName(14, 23) = "tww15" 'お湯量 
        RowName(14, 24) = "K5-15" '暖房 
        RowName(14, 25) = "SuiryouC15"

    End Sub

End Class
