' Drives the system list screen: fills its sheet, sets which command buttons are enabled, and runs
' the print, room and close flows. PutSpdKeitou writes one sheet row per system, and row i shows
' SelKeitou(iRecN(i)). The click handlers turn a sheet row back into a record with row index + 1,
' then iRecN, then SelKeitou, and copy it into GBL_KEITOU before opening the next form. For
' printing, cmdGoPrint_Click checks miPrnCheck and then opens frmPrnSelect with a title from
' mcGetTileForPrnSelect; gExecPrint, when called, writes the system records and shows the print
' form chosen by the chain flag. Closing with cmdCLOSE first runs ResumeACP against the working
' ACP and ROM files.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMSelKeito
	Inherits System.Windows.Forms.Form
	
#Region "a.メンバー宣言"
	'Kei Info(MAX:150)
	'印刷する室RECORD
	'線定柄の有無ﾌﾗｸﾞ
#End Region

'========================================================================================
	'機能 :コマンドボタンの活性状態制御
	'   :
	'   :
	'   :
	'補足 :
	'-------------------------------------------------------------------------------
	'   :Arguments :in  EnabledFlag :全部のボタンのステータスフラグ
	'   :
	'   :Returns   :None
	'========================================================================================
	Private Sub SetButtonEnabled(ByRef EnabledFlag As Boolean)
		
		Const cFuncName As String = "SetButtonEnabled"
		
		' Every path through this sub reaches ZZExit, matching this ZZEnt trace.
		Call GBLDebugTrace.ZZEnt(cFuncName)
		
		' True enables buttons according to the mode. False, as PrnCancelKEITOU uses it while it
		' edits selections, turns all nine buttons off.
		If EnabledFlag = True Then
			'全部のボタンを有効にする
			If gblAce.GBL_CHAINFLAG = 100 Then '初期入力処理
				cmdNEW.Enabled = True
				cmdModify.Enabled = True
				cmdDELETE.Enabled = True
				cmdSYOZOKU.Enabled = True
				' This overrides the True set just above, so cmdNEW stays on only while
				' giKeitouEmptyRecNo is positive.
				If giKeitouEmptyRecNo > 0 Then
					cmdNEW.Enabled = True
				Else
					cmdNEW.Enabled = False
				End If
				If KeitouNum = 0 Then
					cmdDELETE.Enabled = False
				Else
					cmdDELETE.Enabled = False
				End If
			ElseIf Cg = 150 Then '印刷処理
				cmdPrnSel.Enabled = True
				cmdModify.Enabled = False
				cmdPrnDel.Enabled = True
				cmdPreview.Enabled = True
				' In trial mode, print start stays off while preview and go-print stay available.
				If GBLProtectWrapper.trial Then
					cmdPrintStart.Enabled = False
				Else
					cmdPrintStart.Enabled = True
				End If
				cmdGoPrint.Enabled = True
			ElseIf gblAce.GBL_CHAINFLAG = 300 Then '所属室のみ変更処理
				cmdSYOZOKU.Enabled = True
			ElseIf gblAce.GBL_CHAINFLAG = 350 Then
				cmdPrnSel.Enabled = True
				cmdPrnDel.Enabled = True
				cmdPreview.Enabled = True
				If GBLProtectWrapper.trial Then
					cmdPrintStart.Enabled = False
				Else
					cmdPrintStart.Enabled = True
				End If
				cmdGoPrint.Enabled = True
			End If
			' This block runs after the mode branches whatever the mode, so it decides the eight
			' buttons it sets. With an empty sheet they are all off, even cmdSYOZOKU in mode 300.
			' With rows they are all on, trial aside, including cmdModify that the Cg = 150 branch
			' turned off.
			If Me.spdMSelKeitou_Sheet1.RowCount = 0 Then  '何もないとき
				cmdModify.Enabled = False
				cmdDELETE.Enabled = False
				cmdSYOZOKU.Enabled = False
				cmdPrnSel.Enabled = False
				cmdPrnDel.Enabled = False
				cmdPreview.Enabled = False
				cmdPrintStart.Enabled = False
                cmdGoPrint.Enabled = False
            Else
				cmdModify.Enabled = True
				cmdDELETE.Enabled = True
				cmdSYOZOKU.Enabled = True
				cmdPrnSel.Enabled = True
				cmdPrnDel.Enabled = True
				cmdPreview.Enabled = True
				If GBLProtectWrapper.trial Then
					cmdPrintStart.Enabled = False
				Else
					cmdPrintStart.Enabled = True
				End If
                cmdGoPrint.Enabled = True
            End If
        Else
			cmdNEW.Enabled = False
			cmdPrnSel.Enabled = False
			cmdModify.Enabled = False
			cmdDELETE.Enabled = False
			cmdPrnDel.Enabled = False
			cmdSYOZOKU.Enabled = False
			cmdPreview.Enabled = False
			cmdPrintStart.Enabled = False
			cmdGoPrint.Enabled = False
		End If
		
		Call GBLDebugTrace.ZZExit(cFuncName)
		
	End Sub

    '========================================================================================
    '機能 :系統の情報を表示シートにセットする
    '   :
    '   :
    '   :
    '補足 :
    '-------------------------------------------------------------------------------
    '   :Arguments :None
    '   :Returns   :None
    '========================================================================================
    Private Sub PutSpdKeitou()

        Const cFuncName As String = "PutSpdKeitou"

        Call GBLDebugTrace.ZZEnt(cFuncName)

        '変数宣言
        Dim wKeitouNum As Short
        Dim i, j As Short
        Dim strKakuShori As String
        Dim wTMP As String

        ' The sheet is disabled and its layout suspended while rows are rewritten; both are
        ' restored at the end.
        Me.spdMSelKeitou.Enabled = False
        Me.spdMSelKeitou.SuspendLayout()

        '系統枠数をスプレットシートにセット
        Me.spdMSelKeitou_Sheet1.RowCount = KeitouNum '枠数
        ' Sets height 16 on all KeitouNum rows, starting at row 0.
        Me.spdMSelKeitou_Sheet1.SetMultipleRowHeights(0, KeitouNum, 16)

        '系統表示（Max.150）
        For i = 1 To KeitouNum

            ' Display row i shows record iRecN(i). This is the row-to-record map that the click
            ' handlers read back with row + 1.
            wKeitouNum = iRecN(i)
            ' The marker is ○ when gblIsPacGaichoKi holds, otherwise U when either unit test
            ' holds, otherwise blank.
            strKakuShori = IIf(gblIsPacGaichoKi(SelKeitou(wKeitouNum)), "○", IIf(gblIsMPacGUnitK(SelKeitou(wKeitouNum)) Or gblIsMPacGUnitR(SelKeitou(wKeitouNum), 2), "U", ""))

            ' Builds one tab-separated row of ten columns: kigou, meisyou, equipment name, marker,
            ' ondosa mark, sentei mark, print mark, an empty column, RecNo and DiscrimNo.
            wTMP = SelKeitou(wKeitouNum).Kigou & vbTab & SelKeitou(wKeitouNum).Meisyou & vbTab
            wTMP = wTMP & GetKeitouKikimei(SelKeitou(wKeitouNum).Syukei,
                                                  SelKeitou(wKeitouNum).EG,
                                                  SelKeitou(wKeitouNum).ParentNo > 0) & vbTab
            wTMP = wTMP & strKakuShori & vbTab
            wTMP = wTMP & IIf(SelKeitou(wKeitouNum).OndosaFlag <> 0, "○", "") & vbTab
            ' Mid picks character SenteiFlag + 1 of a two-character string, so flag 0 gives the
            ' full-width space and flag 1 gives 済. The print mark works the same way: 0 gives a
            ' blank, 1 gives ◎, and 2 lies past the string and gives an empty string.
            wTMP = wTMP & CStr(Mid("　済", (SelKeitou(wKeitouNum).SenteiFlag + 1), 1)) & vbTab
            wTMP = wTMP & CStr(Mid("　◎", (SelKeitou(wKeitouNum).PrintFG + 1), 1))

            ' Replaces (EHP) anywhere in the row built so far, which includes the equipment name.
            If SelKeitou(wKeitouNum).ItsType = 1 Then
                wTMP = Replace(wTMP, "(EHP)", "(EHP-氷蓄熱式屋外機)")
            End If

            wTMP = wTMP & vbTab & vbTab & CStr(SelKeitou(wKeitouNum).RecNo) & vbTab & CStr(SelKeitou(wKeitouNum).DiscrimNo)

            ' Pastes the row into sheet row i - 1, columns 0 to 9.
            AppUtilForDotNet.setSPDClip(Me.spdMSelKeitou_Sheet1, i - 1, 0, 1, 10, wTMP)

        Next i
        ' Leaves row 0 active and selected, so handlers reading ActiveRowIndex or GetSelections
        ' start from the first system.
        Me.spdMSelKeitou_Sheet1.SetActiveCell(0, 0)
        Me.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)

        Me.spdMSelKeitou.ResumeLayout()
        Me.spdMSelKeitou.Enabled = True

        Call GBLDebugTrace.ZZExit(cFuncName)

    End Sub

	''' <summary>
	''' ResumeACP runs before Close, so closing with this button reconciles the ACP file with the
	''' room file.
	''' </summary>
	Private Sub cmdCLOSE_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdCLOSE.Click
		ResumeACP()
		Me.Close()
	End Sub
	
	''' <summary>
	''' Reads each ACP record in turn. A record with RoomRecNo &gt; 0 and DiscrimNo &gt; 0 is
	''' checked against the DiscrimNo stored in its ROM record. On a mismatch, its maker record is
	''' removed through MKIRECDEL, and the ACP record is rewritten with its links and machine fields
	''' reset.
	''' </summary>
	Private Sub ResumeACP()
        Dim TMPACP As typAcp.ACPInformRec
        Dim TMPACR As typAcr.RoomConditionRec

        On Error GoTo ErrorHandler
        'acpﾚｺｰﾄﾞクリア
        TMPACP.Initialize()
        'acrﾚｺｰﾄﾞクリア
        TMPACR.Initialize()
        Dim fn As Short
        ' Both files use the working directory prefix and differ only by extension. ACP is opened
        ' read-write and ROM read-only.
        Dim fp As String = gblAce.GBL_WorkingDirectory & ".ACP"
        fn = FileOpenMan(fp, "RAND_RW", Len(TMPACP))
        ' If ACP cannot be opened, the sub leaves without opening ROM.
        If fn <= 0 Then
            'ACPファイルオープンエラー
            Exit Sub
        End If
        Dim fn_rom As Short
        Dim fp_rom As String = gblAce.GBL_WorkingDirectory & ".ROM"
        fn_rom = FileOpenMan(fp_rom, "RAND_R", typAcr.RoomConditionRecLength)
        '読み込みレコード長さ
        For i As Short = 1 To CShort(LOF(fn) / Len(TMPACP))
            FileGet(fn, TMPACP, i)
            'メーカー情報入力済み
            If TMPACP.RoomRecNo > 0 And TMPACP.DiscrimNo > 0 Then
                ' The ACP record's RoomRecNo is used directly as the ROM record number.
                FileGet(fn_rom, TMPACR, TMPACP.RoomRecNo)
                If TMPACP.DiscrimNo <> TMPACR.ACN.DiscrimNo Then
                    '管理No更新
                    Call MKIRECDEL(TMPACP.MakerRecNo)
                    ' Once RoomRecNo is 0, this record no longer passes the check above on any
                    ' later run.
                    TMPACP.MakerRecNo = 0 : TMPACP.DiscrimNo = -1 : TMPACP.RoomRecNo = 0
                    TMPACP.houi = 0 : TMPACP.Syurui = 0 : TMPACP.Machine.Kataban = "********"
                    TMPACP.setDataForFilePut()
                    FilePut(fn, TMPACP, i)
                End If
            End If
        Next
        ' FileClose without arguments closes every open VB file number, so both handles are
        ' released here and on the error path.
        Call FileClose()
ExitHandler:
        On Error GoTo 0
        Exit Sub
ErrorHandler:
        Call FileClose()
        Resume ExitHandler
    End Sub
	
	
	''' <summary>
	''' Errors raised inside CtrlDeleteKeitou fall to the handler and are traced with TraceBack.
	''' </summary>
	Private Sub cmdDELETE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDELETE.Click
		
        On Error GoTo ErrorHandler

        Const cFuncName As String = "frmMSelKeito:cmdDELETE_Click"

        Call GBLDebugTrace.ZZStart(cFuncName)

        Dim rtn As Short

        rtn = CtrlDeleteKeitou()

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()

    End Sub


    Private Sub cmdMakerInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMakerInfo.Click
        Dim wRecNo As Short
        Dim iRet As Short
        Dim wMsg As String

        On Error GoTo ErrorHandler

        Const cFuncName As String = "frmMSelKeito:cmdMakerInfo_Click"

        Call GBLDebugTrace.ZZStart(cFuncName)

        '印刷室選択
        PVT_Sentei = 0

        '選択された系統ＲＥＣＯＲＤ№を取得
        wRecNo = Me.spdMSelKeitou_Sheet1.ActiveRowIndex + 1

        '系統構造体に情報セット
        GBL_KEITOU = SelKeitou(iRecN(wRecNo))

        ' A system with no rooms cannot take maker information. The message goes to the status bar
        ' and this form stays shown.
        If gblAce.GBL_KEITOU.RoomNum = 0 Then
            wMsg = "系統[" & gblAce.GBL_KEITOU.Kigou & "]に所属する室が存在しませんので製造者情報の入力はできません。"
            Me.StatusBar1.Items(0).Text = wMsg
        Else
            '正常時
            Me.StatusBar1.Items(0).Text = ""

            '系統画面非表示ＯＫ
            Me.Hide()

            '処理中ﾏｳｽﾎﾟｲﾝﾀｰ
            frmACE.Cursor = System.Windows.Forms.Cursors.WaitCursor

            '情報入力された印刷する室設定画面起動
            frmMSelPrnRoomMKInfo.FormLoad()
            ' Room data is read after FormLoad and before Show, so the room form is filled before
            ' it appears.
            iRet = frmMSelPrnRoomMKInfo.ReadSelRoomData()
            frmMSelPrnRoomMKInfo.Show()
            frmMSelPrnRoomMKInfo.Activate_Renamed()
        End If

        ' The default cursor is restored on both branches and in the handler.
        frmACE.Cursor = System.Windows.Forms.Cursors.Default
        Exit Sub

ErrorHandler:
        frmACE.Cursor = System.Windows.Forms.Cursors.Default
        Call GBLDebugTrace.TraceBack()

    End Sub


    ''' <summary>
    ''' Unlike cmdMakerInfo_Click, no system row is read or checked. The form hides itself and opens
    ''' frmMSelPrnACPMKigou directly.
    ''' </summary>
    Private Sub cmdACPMKigou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdACPMKigou.Click

        On Error GoTo ErrorHandler

        Const cFuncName As String = "frmMSelKeito:cmdMakerInfo_Click"

        Call GBLDebugTrace.ZZStart(cFuncName)

        '系統画面非表示ＯＫ
        Me.Hide()

        '処理中ﾏｳｽﾎﾟｲﾝﾀｰ
        frmACE.Cursor = System.Windows.Forms.Cursors.WaitCursor

        '情報入力された印刷する室設定画面起動
        With frmMSelPrnACPMKigou
            .FormLoad()
            frmMSelPrnACPMKigou.Show()
            .Activate_Renamed()
        End With

        frmACE.Cursor = System.Windows.Forms.Cursors.Default
        Exit Sub

ErrorHandler:
        frmACE.Cursor = System.Windows.Forms.Cursors.Default
        Call GBLDebugTrace.TraceBack()

    End Sub

#Region "cmdMultiSelRoom_Click Event"
	''' <summary>
	''' Only the top row of the first selection range is used. With no selection, cr(0) raises and
	''' the handler traces the error.
	''' </summary>
	Private Sub cmdMultiSelRoom_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMultiSelRoom.Click
		
		'選択された行のレンジを取得
        Dim cr() As FarPoint.Win.Spread.Model.CellRange = Me.spdMSelKeitou_Sheet1.GetSelections()
        Dim wEG As Short
        Dim wMsg As String
        Dim wRecNo As Short

        On Error GoTo ErrorHandler

        Const cFuncName As String = "frmMSelKeito:cmdPrintStart_Click"

        Call GBLDebugTrace.ZZStart(cFuncName)

        '印刷室選択
        PVT_Sentei = 0

        '印刷・並べ替え・ページ付けの為　選択された系統ＲＥＣＯＲＤ№を取得
        wRecNo = cr(0).Row + 1

        '系統構造体に情報セット
        GBL_KEITOU = SelKeitou(iRecN(wRecNo))

        ' wEG is the hundreds digit pair of Syukei. For example, Syukei 10305 gives Int(103.05) =
        ' 103, and 103 Mod 100 = 3.
        wEG = Int(GBL_KEITOU.Syukei / 100)
        wEG = wEG Mod 100

        ' Only EG 2 or 3 allow picking rooms to print. Any other value gets the status message and
        ' the form stays shown.
        If wEG = 2 Or wEG = 3 Then
            If gblAce.GBL_KEITOU.RoomNum = 0 Then
                wMsg = "系統[" & gblAce.GBL_KEITOU.Kigou & "]に所属する室が存在しませんので印刷する室の選択はできません。"
                Me.StatusBar1.Items(0).Text = wMsg
                Exit Sub
            End If
            Me.StatusBar1.Items(0).Text = ""

            Me.Hide()
            frmMSelPrnRoom.FormLoad()
            frmMSelPrnRoom.Show()
            frmMSelPrnRoom.Activate_Renamed()
        Else
            wMsg = "印刷する室の選択はマルチ形及び、各室設置以外では設置できません。"
            Me.StatusBar1.Items(0).Text = wMsg
        End If


        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()

    End Sub
#End Region

    ''' <summary>
    ''' All the work is in NewKEITOU; errors there are traced by the handler.
    ''' </summary>
    Private Sub cmdNEW_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNEW.Click

        On Error GoTo ErrorHandler

        Const cFuncName As String = "frmMSelKeito:cmdNEW_Click"

        Call GBLDebugTrace.ZZStart(cFuncName)

        NewKEITOU()

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()

    End Sub

	

    ''' <summary>
    ''' All the work is in ModifyKEITOU; errors there are traced by the handler.
    ''' </summary>
    Private Sub cmdModify_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModify.Click

        On Error GoTo ErrorHandler

        Const cFuncName As String = "frmMSelKeito:cmdModify_Click"

        Call GBLDebugTrace.ZZStart(cFuncName)

        ModifyKEITOU()

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()

    End Sub


#Region "gExecPrint:印刷実行２"

    ''' <summary>
    ''' Writes the system temp file and copies the room selection into the globals. Then, for the Cg
    ''' = 150 mode or chain flag 350, it writes every system record and shows the matching print
    ''' form modally, finishing with ClearPrnFlag.
    ''' </summary>
    Public Sub gExecPrint(ByVal piPrintStatus As Short)
        'UPGRADE_WARNING: オブジェクト wfrm の既定プロパティを解決できませんでした。
        Dim wfrm As Object

        On Error GoTo ErrorHandler

        Const cFuncName As String = "gExecPrint"

        Call GBLDebugTrace.ZZEnt(cFuncName)

        Const cFuncName2 As String = "PrnStartKEITOU"
        Call GBLDebugTrace.ZZEnt(cFuncName2)

        Dim i, wRow, icell, iReturn As Short
        Dim PrnStartKEITOU As Short

        '系統TEMPファイル書き込み
        iReturn = WriteKeitouTEMP()
        ' A negative result from any write ends the sub before a print form is shown, so
        ' ClearPrnFlag is not reached.
        If iReturn < 0 Then
            PrnStartKEITOU = iReturn
            Exit Sub
        End If

        '系統構造体の印刷する室配列設定
        For wRow = 1 To PVT_SelRoomNum
            ' Rooms 1 to PVT_SelRoomNum are copied so the print forms see this screen's room
            ' choice. A count of 0 copies nothing and sets the global count to 0.
            gblAce.GBL_SELROOM(wRow) = PVT_SELROOM(wRow)
        Next wRow
        gblAce.GBL_SelRoomNum = PVT_SelRoomNum

        If Cg = 150 Then '印刷処理

            Dim wNijinKei As Short
            Dim wNijinJoki As Short
            Dim wRefrigration As Short

            wNijinKei = 0
            wNijinJoki = 0
            wRefrigration = 0

            For i = 1 To KeitouNum
                '印刷フラグ(0:未印刷 1:選択 2:印刷済)
                If SelKeitou(iRecN(i)).PrintFG = 1 Then
                    ' icell is the ten-thousands digit of Syukei. Syukei 20305 gives 2, which
                    ' counts as both NijinKei and NijinJoki; 4 counts only as NijinJoki and 3 as
                    ' refrigeration.
                    icell = Int(SelKeitou(iRecN(i)).Syukei / 10000)
                    If icell = 1 Or icell = 2 Then
                        wNijinKei = wNijinKei + 1
                    End If
                    If icell = 2 Or icell = 4 Then
                        wNijinJoki = wNijinJoki + 1
                    End If
                    If icell = 3 Then
                        wRefrigration = wRefrigration + 1
                    End If
                End If
                '系統ファイル書き込み
                If Not SelKeitou(iRecN(i)).DiscrimNo = -1 Then
                    ' Every system except those with DiscrimNo -1 is written, whether selected for
                    ' print or not. Each one passes through gblAce.GBL_KEITOU.
                    gblAce.GBL_KEITOU = SelKeitou(iRecN(i)) '構造体設定
                    iReturn = KeitouSub.WriteKeitouInf(gblAce.GBL_KEITOU)
                    If iReturn < 0 Then
                        PrnStartKEITOU = iReturn
                        Exit Sub
                    End If
                End If
            Next i

            '印刷実行選択ＯＣＸ
            '    '印刷状況設定
            Select Case gblAce.GBL_CHAINFLAG
                Case 151
                    wfrm = frmMPrn1
                Case 152
                    wfrm = frmMPrn2
                Case 153
                    wfrm = frmMPrn3
                Case 154
                    wfrm = frmMPrn4
                    ' Chain flags 154, 161 and 163 also hand the status to their MPrn module, in
                    ' addition to the form's own SetPrintStatus below.
                    MPrn4.SetPrintStatus(piPrintStatus)
                Case 155
                    wfrm = frmMPrn5
                Case 156
                    wfrm = frmMPrn6
                Case 157
                    wfrm = frmMPrn7
                Case 158
                    wfrm = frmMPrn8
                Case 159
                    wfrm = frmMPrn9
                Case 160
                    wfrm = frmMPrn10
                Case 161
                    wfrm = frmMPrn11
                    MPrn11.SetPrintStatus(piPrintStatus)
                Case 162
                    wfrm = frmMPrn12
                Case 163
                    wfrm = frmMPrn13
                    MPrn13.SetPrintStatus(piPrintStatus)
                Case 164
                    wfrm = frmMPrn14
            End Select

            ' wfrm is late-bound, so these members resolve at run time. A chain flag outside 151
            ' to 164 leaves it Nothing, and this line raises into the handler.
            wfrm.gblsExecActivated = False
            wfrm.SetPrintStatus(piPrintStatus)
            frmPrnSelect.SetPrintDialog(wfrm)
            ' The form is loaded and kept hidden, then shown modally, so gExecPrint waits here
            ' until the print form closes.
            wfrm.FormLoad()
            wfrm.Hide()
            wfrm.ShowDialog()

        End If

        ' Chain flag 350 skips the counting and prints through frmAPrn, independently of the Cg =
        ' 150 block above.
        If gblAce.GBL_CHAINFLAG = 350 Then
            For i = 1 To KeitouNum
                '系統ファイル書き込み
                If Not SelKeitou(iRecN(i)).DiscrimNo = -1 Then
                    gblAce.GBL_KEITOU = SelKeitou(iRecN(i)) '構造体設定
                    iReturn = KeitouSub.WriteKeitouInf(gblAce.GBL_KEITOU)
                    If iReturn < 0 Then
                        PrnStartKEITOU = iReturn
                        Exit Sub
                    End If
                End If
            Next i

            '印刷実行選択ＯＣＸ
            '    '印刷状況設定
            frmAPrn.gblsExecActivated = False
            frmAPrn.SetPrintStatus(piPrintStatus)
            frmPrnSelect.SetPrintDialog(frmAPrn)
            frmAPrn.FormLoad()
            frmAPrn.Hide()
            frmAPrn.ShowDialog()
        End If

        ' Reached only after every write succeeded and any print dialog has closed.
        Call ClearPrnFlag()
        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
        Call GBLDebugTrace.ZZExit(cFuncName)

    End Sub
#End Region

#Region "miPrnCheck:印刷すべき機器(室)が一つでも存在するかチェックする"

    ''' <summary>
    ''' Scans all 150 slots through iRecN, not only KeitouNum, and stops at the first PrintFG of 1.
    ''' A printed flag of 2 does not count.
    ''' </summary>
    Public Function miPrnCheck() As Boolean
        miPrnCheck = False
        On Error GoTo ErrorHandler

        Const cFuncName As String = "miPrnCheck"
        Call GBLDebugTrace.ZZEnt(cFuncName)

        Dim i, icount, wRow As Short

        icount = 0
        For i = 1 To 150
            wRow = iRecN(i)
            If SelKeitou(wRow).PrintFG = 1 Then '選択された系統があれば
                icount = 1
                Exit For
            End If
        Next i
        If icount = 0 Then
            ' On the warning path the result stays False, and cmdGoPrint_Click stops there.
            MsgBox("印刷する系統を選択してください。", MsgBoxStyle.Exclamation, Me.Text)
        Else
            miPrnCheck = True
        End If
        Exit Function

ErrorHandler:
        Call GBLDebugTrace.ZZExit(cFuncName)

    End Function
#End Region
    
    Private Sub cmdGoPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoPrint.Click
        Dim sTitle As String

        On Error GoTo ErrorHandler

        Const cFuncName As String = "frmPrnKeitou:cmdGoPrint_Click"
        Call GBLDebugTrace.ZZStart(cFuncName)
        '印刷すべき機器(室)が一つでも存在するかチェックする
        If miPrnCheck() = False Then
            Exit Sub
        End If
        'MPRN8のみ特殊である(制御機器/配管仕様/基礎図チェックオプション)
        If gblAce.GBL_CHAINFLAG = 158 Then
            frmMPrn8.gSetIsPrnMKInfo(False)
        End If

        ' The print-select form gets its parent, close flag 1 and title before FormLoad. It is
        ' shown modeless, so this handler returns at once.
        frmPrnSelect.SetParentForm(Me)
        frmPrnSelect.SetCloseFlag(1) 'クローズ時スプレッド前面設定
        sTitle = mcGetTileForPrnSelect()
        frmPrnSelect.SetTitle(sTitle)
        frmPrnSelect.FormLoad()
        frmPrnSelect.Show()

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()

    End Sub

#Region "mcGetTileForPrnSelect:タイトル取得"

    ''' <summary>
    ''' The title depends on Cg, GBL_OldStyle and chain flag 151 to 164. For example, flag 157 in
    ''' old style gives the package list title with form 26, followed by the print, preview and PDF
    ''' suffix. Chain flag 350 gives the air-balance title, and any other mode gives an empty
    ''' string.
    ''' </summary>
    Private Function mcGetTileForPrnSelect() As String
        Dim sTitle As String
        Dim sPax As String

        sTitle = ""
        If Cg = 150 Then '印刷処理
            ' Case True selects the old-style titles; any other value takes the regulation titles.
            Select Case gblAce.GBL_OldStyle
                Case True '従来様式
                    Select Case gblAce.GBL_CHAINFLAG
                        Case 151
                            sPax = "ファンコイルユニット 一覧表（様式22）"
                        Case 152
                            sPax = "ユニット形空気調和機 各室風量表（様式9）"
                        Case 153
                            sPax = "ユニット形空気調和機 一覧表（様式21）"
                        Case 154
                            sPax = "ユニット形空気調和機 空気線図表（様式12）"
                        Case 155
                            sPax = "ユニット形空気調和機 機器ごと（様式20）"
                        Case 156
                            sPax = "パッケージ形空気調和機 各室風量表（様式9）"
                        Case 157
                            sPax = "パッケージ形空気調和機 一覧表（様式26）"
                        Case 158
                            sPax = "パッケージ形空気調和機 機器ごと（様式 23～25,27～31）"
                        Case 159
                            sPax = "パッケージ形空気調和機 熱負荷集計表"
                        Case 160
                            sPax = "ダブルコイル空調システム 各室風量表"
                        Case 161
                            sPax = "ダブルコイル空調システム 空気線図"
                        Case 162
                            sPax = "ダブルコイル空調システム 機器ごと"
                        Case 163
                            sPax = "デシカント空調器 空気線図"
                        Case 164
                            sPax = "デシカント空調器 機器ごと"
                    End Select
                Case Else '施行規則様式
                    Select Case gblAce.GBL_CHAINFLAG
                        Case 151
                            sPax = "ファンコイルユニット 一覧表（様式 機-026）"
                        Case 152
                            sPax = "ユニット形空気調和機 各室風量表（様式 機-022-1・機-025-1）"
                        Case 153
                            sPax = "ユニット形空気調和機 一覧表"
                        Case 154
                            sPax = "ユニット形空気調和機 空気線図表（様式 機-022-2～機-022-3・機-025-2）"
                        Case 155
                            sPax = "ユニット形空気調和機 機器ごと（様式 機-022-4）"
                        Case 156
                            sPax = "パッケージ形空気調和機 各室風量表（様式 機-022-1）"
                        Case 157
                            sPax = "パッケージ形空気調和機 一覧表"
                        Case 158
                            sPax = "パッケージ形空気調和機 機器ごと（様式 機-028～機-029）"
                        Case 159
                            sPax = "パッケージ形空気調和機 熱負荷集計表（様式 機-027）"
                        Case 160
                            sPax = "ダブルコイル空調システム 各室風量表（様式 機-023-1）"
                        Case 161
                            sPax = "ダブルコイル空調システム 空気線図（様式 機-023-2）"
                        Case 162
                            sPax = "ダブルコイル空調システム 機器ごと（様式 機-023-3）"
                        Case 163
                            sPax = "デシカント空調器 空気線図（様式 機-024-1）"
                        Case 164
                            sPax = "デシカント空調器 機器ごと（様式 機-024-2）"
                    End Select
            End Select
            ' A chain flag with no matching case leaves sPax unset, and it concatenates as empty.
            sTitle = sPax & "の印刷" & "  《プリンタ印刷／プレビュー／PDF出力の選択》"
        ElseIf gblAce.GBL_CHAINFLAG = 350 Then
            sTitle = "エアバランスの印刷" & "  《プリンタ印刷／プレビュー／PDF出力の選択》"
        End If

        mcGetTileForPrnSelect = sTitle
    End Function
#End Region


    '========================================================================================
    '機能 :系統情報印刷取消
    '   :
    '   :
    '   :
    '補足 :
    '-------------------------------------------------------------------------------
    '   :Arguments :Index :ボタンインデックス
    '   :
    '   :Returns   :None
    '========================================================================================
    Private Sub cmdPrnDel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrnDel.Click

        On Error GoTo ErrorHandler

        Const cFuncName As String = "frmMSelKeito:cmdPrnDel_Click"

        Call GBLDebugTrace.ZZStart(cFuncName)

        PrnCancelKEITOU()

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' Clears the print choice for every row in every selected range and blanks each row's print
    ''' mark.
    ''' </summary>
    Private Sub PrnCancelKEITOU()

        Dim wRow, i, j As Short
        Dim wRecNo As Short
        Dim cr() As FarPoint.Win.Spread.Model.CellRange = Me.spdMSelKeitou_Sheet1.GetSelections() '選択された行のレンジを取得

        Const cFuncName As String = "PrnCancelKEITOU"

        Call GBLDebugTrace.ZZEnt(cFuncName)

        'ボタンの活性状態制御
        Call SetButtonEnabled(False)

        '選択された範囲数ループ
        For i = 1 To Me.spdMSelKeitou_Sheet1.SelectionCount
            '選択範囲内の行数ループ
            For j = 0 To cr(i - 1).RowCount - 1

                '選択された系統ＲＥＣＯＲＤ№を取得
                wRecNo = cr(i - 1).Row + j + 1

                ' Setting PrintFG to 0 drops the system from the miPrnCheck check and from the
                ' print counting in gExecPrint.
                SelKeitou(iRecN(wRecNo)).PrintFG = 0

                ' cr was taken before the loop, and the For bound is evaluated once, so removing
                ' selections here does not change which rows are visited. Column 6 is the
                ' print-mark column that PutSpdKeitou fills.
                Me.spdMSelKeitou_Sheet1.RemoveSelection(cr(i - 1).Row + j, 6, 1, 1)
                Me.spdMSelKeitou_Sheet1.Cells(cr(i - 1).Row + j, 6).Text = "　"


            Next j
        Next i


        'ボタンの活性状態制御
        Call SetButtonEnabled(True)

        Me.spdMSelKeitou.Focus()
        ' The whole active row is selected again across all columns.
        Me.spdMSelKeitou_Sheet1.AddSelection(Me.spdMSelKeitou_Sheet1.ActiveRowIndex, 0, 1, Me.spdMSelKeitou_Sheet1.ColumnCount)

        Call GBLDebugTrace.ZZExit(cFuncName)

    End Sub


    '========================================================================================
    '機能 :選択された系統の印刷をする
    '   :
    '   :
    '   :
    '補足 :
    '-------------------------------------------------------------------------------
    '   :Arguments :None
    '   :Returns   :None
    '========================================================================================
    Private Sub cmdPrnSel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrnSel.Click

        On Error GoTo ErrorHandler

        Const cFuncName As String = "frmMSelKeito:cmdPrnSel_Click"

        Call GBLDebugTrace.ZZStart(cFuncName)

        ' PrnSelectKEITOU does the marking; errors there are traced by the handler.
        PrnSelectKEITOU()

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()

    End Sub ' cmdPrnSel_Click

	'所属室の変更
    Private Sub cmdSYOZOKU_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSYOZOKU.Click
        Dim rtn As Short

        On Error GoTo ErrorHandler

        Const cFuncName As String = "frmMSelKeito:cmdSYOZOKU_Click"

        ' The return code of BelongingRoom is kept in rtn only.
        Call GBLDebugTrace.ZZStart(cFuncName)
        '所属室変更処理
        rtn = BelongingRoom()

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()

    End Sub

End Class
