' Shows the child air-conditioning systems of one parent system in a grid, and lets the user
' create, modify and delete them, assign their rooms, and go on to the desiccant outdoor-unit
' calculation. ReadKEITOU fills SelKeitou from the .KEI working file by record number and builds
' one key string per record in lstMKeitouSort. It then walks that list in order and stores, in
' iRecN, the record numbers of live children of the parent held in gblAce.GBL_KEITOU_SDUP.
' PutSpdKeitou writes one grid row per iRecN entry, so grid row r (0-based) always shows
' SelKeitou(iRecN(r + 1)). FormLoad must run before Activate_Renamed, because it takes the parent
' snapshot that every list rebuild filters on; EndChildForm and SetKeitou rebuild the list and
' reselect a row after an input screen returns.
Option Strict Off
Option Explicit On
Partial Friend Class frmMSelKeitoSDU
	Inherits System.Windows.Forms.Form
	
	'*** 定数 ***
	Private Const PVT_SEL_KEITOU_KIGO As Short = 0 '系統記号
	''' <summary>
	''' Column indexes of the grid. PutSpdKeitou writes ten tab-separated fields in this order
	''' starting at KIGO, with an empty field for SORT; Init_spdMSelKeitou hides the DOND, PACG,
	''' PRNT and OUT columns.
	''' </summary>
	Private Const PVT_SEL_KEITOU_NAME As Short = 1 '系統名称
	Private Const PVT_SEL_KEITOU_HOHO As Short = 2 '集計方法
	Private Const PVT_SEL_KEITOU_PACG As Short = 3 '外調機併用
	Private Const PVT_SEL_KEITOU_DOND As Short = 4 '大温度差
	Private Const PVT_SEL_KEITOU_SELT As Short = 5 '機器選定
	Private Const PVT_SEL_KEITOU_PRNT As Short = 6 '印刷
	Private Const PVT_SEL_KEITOU_SORT As Short = 7 'ソートキー
	Private Const PVT_SEL_KEITOU_RECD As Short = 8 'レコードNO
	Private Const PVT_SEL_KEITOU_BETU As Short = 9 '識別番号
	''' <summary>
	''' OUT is index 10, one past the ten fields PutSpdKeitou writes per row.
	''' </summary>
	Private Const PVT_SEL_KEITOU_OUT As Short = 10 '屋外機 2007.05.09
	'*** 構造体定義 ***
	'退避域構造体（系統選定時に退避させておくワーク）
    Private SelKeitou(150) As typAck.KeitouInformRec
    ''' <summary>
    ''' Number of grid rows, which is the number of valid entries in iRecN. SelKeitou above is
    ''' indexed by .KEI record number 1 to 150, and ReadKEITOU uses element 0 only as the record
    ''' length.
    ''' </summary>
    Private KeitouNum As Short 'ｽﾌﾟﾚｯﾄﾞに出力していた系統の数
    ''' <summary>
    ''' Maps a 1-based grid row to a SelKeitou record number; entries past KeitouNum are left over
    ''' from earlier rebuilds and are not read by the row loops.
    ''' </summary>
    Private iRecN(150) As Short
    ''' <summary>
    ''' Ones digit of GBL_CHAINFLAG when its tens group is 150, otherwise 0; set in FormLoad.
    ''' </summary>
    Private ISYU As Short
    ''' <summary>
    ''' Holds a 1-based grid row in ModifyKEITOU, NewKEITOU, BelongingRoom and SetKeitou, but a
    ''' record number in CtrlDeleteKeitou, so its meaning depends on the method that set it last.
    ''' </summary>
    Private nowrec As Short
    ''' <summary>
    ''' GBL_CHAINFLAG rounded down to tens at FormLoad time; the Enter key handler acts only when it
    ''' is 100 or 300.
    ''' </summary>
    Private Cg As Short

    ' 2020/01/27 新電算対応(VARIANT構造体の１つに統合) -----------------------------------------------
    Private PVT_SELROOM(1000) As typAcselrom.SelRoomRec
    ''' <summary>
    ''' Count of used PVT_SELROOM entries, starting at index 1.
    ''' </summary>
    Private PVT_SelRoomNum As Short
    ' End of 2020/01/27 ------------------------------------------------------------------------------
	Private FrmActivateFlag As Short
	'
	Private ROOMDATA As typAcr.RoomConditionRec
	Private ROOMZONE As typAcz.RoomZoneRec
	''' <summary>
	''' ROOMDATA, ROOMZONE and these six FCU records are only initialized here, in FormLoad.
	''' </summary>
	Private FCUDATA(5) As typAcf.FCUConditionRec
	
	''' <summary>
	''' Counted up by GetRoom for each room with no open target zone; FormLoad resets it to 0.
	''' </summary>
	Private PVT_Sentei As Short
	
	''' <summary>
	''' While True, both the Resize handler and Resize_Renamed return at once, so no layout runs on
	''' a half-built form.
	''' </summary>
	Dim IsInitializing As Boolean = True
	''' <summary>
	''' Filled on right click with the 1-based row numbers of every selected row; PVT_SelectRowNum
	''' holds how many.
	''' </summary>
	Private PVT_SelectRow(150) As Short
	Private PVT_SelectRowNum As Short
	' DPIリサイズしたか
	Private PVTDPIResize As Boolean = False
	''' <summary>
	''' Win32 window-style calls used by WndProc to change the frame of the window.
	''' </summary>
	Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
	Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
	''' <summary>
	''' On WM_CREATE the current style is read, the WS_CAPTION bits are masked out and the style is
	''' written back before the base handler runs, so the window is built without a caption; every
	''' other message goes straight to the base class.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		Const WM_CREATE As Integer = &H1
		Const GWL_STYLE As Integer = -16
		'WS_CAPTION
		Const WS_CAPTION As Long = &HC00000
		Select Case m.Msg
			Case WM_CREATE
				'タイトルバーを外す
				Dim CurrentStyle As UInteger = CUInt(GetWindowLongW(Me.Handle, GWL_STYLE))
				' WS_CAPTION (&HC00000) is the border bit plus the dialog-frame bit, and And Not
				' clears both while leaving the other style bits as they were.
				SetWindowLongW(Me.Handle, GWL_STYLE, CInt(CurrentStyle And Not WS_CAPTION))
			Case Else
				'何もしない
		End Select
		MyBase.WndProc(m)
	End Sub
	
    ''' <summary>
    ''' Returns the parent system's SenteiFlag as a Boolean; CtrlDeleteKeitou clears that flag after
    ''' a delete.
    ''' </summary>
    Function gblGetSDUSantei() As Boolean
        If gblAce.GBL_KEITOU_SDUP.SenteiFlag Then
            gblGetSDUSantei = True
        Else
            gblGetSDUSantei = False
        End If
    End Function
	
	''' <summary>
	''' Resizing is handed to Resize_Renamed; any runtime error is only logged with TraceBack.
	''' </summary>
	Private Sub frmMSelKeito_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		
		On Error GoTo ErrorHandler
		
		AppMain.GBLDebugTrace.ZZStart("frmMSelKeito:Form_Resize")
		
		If IsInitializing Then
			Return
		End If
		
		
		Resize_Renamed()
		
		Exit Sub
		
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
    '----------------------------------------------------------------------------------------
    'プロシージャ名　：　CtrlDeleteKeitou
    '機能　　　　　　：　選択されている系統情報を削除する
    '入力　　　　　　：
    '
    'ｽﾌﾟﾚｯﾄﾞｼｰﾄ   ：   変更無し
    '関連するＳＵＢ　：             -DeleteKEITOU()
    '----------------------------------------------------------------------------------------
    Private Function CtrlDeleteKeitou() As Short
        ' Deletes the selected system after a Yes/No prompt and returns 0, or -3 when DeleteKEITOU
        ' reports failure. The record is put into GBL_KEITOU for the parent's selection-flag reset
        ' and the delete, and the old global is restored in Finally even if an exception escapes.
        ' On success the list is reread from disk, redrawn, and a row near the old position is
        ' selected again.
        Dim choice As Short
        Dim i As Short
        Dim posi As Short
        Dim tmpKeitou As typAck.KeitouInformRec

        Dim blsel As FarPoint.Win.Spread.Model.CellRange
        Dim flsel As FarPoint.Win.Spread.Model.CellRange
        CtrlDeleteKeitou = 0
        AppMain.GBLDebugTrace.ZZEnt("CtrlDeleteKeitou")
        ' An empty grid only shows a message; the focus still returns to the grid at the exit
        ' label.
        If spdMSelKeitou_Sheet1.RowCount > 0 Then
            blsel = spdMSelKeitou_Sheet1.GetSelection(0)
            ' With no selection range the method leaves without prompting.
            If IsNothing(blsel) Then GoTo CtrlDeleteKeitou_Exit
            ' Here nowrec becomes a record number: the 0-based selected row plus 1 indexes iRecN.
            nowrec = iRecN(blsel.Row + 1)
            ' A zero record number means the row has no mapped system, so nothing is asked or
            ' deleted.
            If nowrec > 0 Then
                ' DefaultButton2 makes No the default, so pressing Enter on the prompt does not
                ' delete.
                choice = MsgBox("系統「" & SelKeitou(nowrec).Kigou & "」「" & SelKeitou(nowrec).Meisyou & "」" & vbCr & "を削除していいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "空調機器系統の削除")
                i = 0
                If choice = MsgBoxResult.Yes Then
                    ' GBL_KEITOU is swapped so that gResetSDUSanteiFlg and DeleteKEITOU work on
                    ' the selected record; tmpKeitou holds the value to put back.
                    tmpKeitou = gblAce.GBL_KEITOU
                    gblAce.GBL_KEITOU = SelKeitou(nowrec)
                    ' Reset call keyed on the parent number, made while GBL_KEITOU still holds the
                    ' record to delete; i is then reassigned by DeleteKEITOU.
                    i = SelectSDUSub.gResetSDUSanteiFlg(gblAce.GBL_KEITOU.ParentNo, -1, -1, -1)
                    gblAce.GBL_KEITOU_SDUP.SenteiFlag = False
                    flsel = spdMSelKeitou_Sheet1.GetSelection(0)
                    ' posi is the 1-based row of the selection before the delete, used afterwards
                    ' to select the same position again.
                    posi = flsel.Row + 1
                    ' Finally restores GBL_KEITOU on both normal return and exception, so the
                    ' global never keeps pointing at the blanked record.
                    Try
                        i = DeleteKEITOU(gblAce.GBL_KEITOU, nowrec)
                    Finally
                        gblAce.GBL_KEITOU = tmpKeitou
                    End Try

                    ' The list is rebuilt from the file rather than trusted from DeleteKEITOU's
                    ' in-memory update, and PutSpdKeitou redraws it from iRecN.
                    If i = 0 Then
                        ReadKEITOU()

                        PutSpdKeitou()
                        If spdMSelKeitou_Sheet1.RowCount > 0 Then
                            ' If the old position still exists, the row that moved up into it is
                            ' selected; for example, deleting row 3 of 5 leaves 4 rows and selects
                            ' row index 2, which now shows the former row 4.
                            If posi <= spdMSelKeitou_Sheet1.RowCount Then
                                spdMSelKeitou_Sheet1.SetActiveCell((posi - 1), 0)
                                spdMSelKeitou_Sheet1.AddSelection((posi - 1), 0, 1, 1)
                            Else
                                blsel = spdMSelKeitou_Sheet1.GetSelection(0)
                                If IsNothing(blsel) Then
                                    spdMSelKeitou_Sheet1.SetActiveCell((spdMSelKeitou_Sheet1.RowCount - 1), 0)
                                    spdMSelKeitou_Sheet1.AddSelection((spdMSelKeitou_Sheet1.RowCount - 1), 0, 1, 1)
                                Else
                                    spdMSelKeitou_Sheet1.SetActiveCell(blsel.Row, 0)
                                    spdMSelKeitou_Sheet1.AddSelection(blsel.Row, 0, 1, 1)
                                End If
                            End If
                        End If
                        ' 2020/01/27 新電算対応(VARIANT構造体の１つに統合) -----------------------------------
                        AppMain.GBL_Appli.GetActiveDocument.ModifiedFlag = True
                        ' End of 2020/01/27 ------------------------------------------------------------------
                        Resize_Renamed()
                    Else
                        ' Any non-zero DeleteKEITOU result ends here with -3 and skips the button
                        ' updates below.
                        MsgBox("空調機器系統の削除ができませんでした。実行を中止します。", MsgBoxStyle.Critical, "空調機器系統の削除")
                        CtrlDeleteKeitou = -3
                        GoTo CtrlDeleteKeitou_Exit
                    End If
                End If
                ' 系統がなくなったときアクティブセルを設定する
                blsel = spdMSelKeitou_Sheet1.GetSelection(0)
                ' If a range exists but its row is negative, row 0 is made active so the grid
                ' keeps a current cell.
                If Not IsNothing(blsel) Then
                    '選択されているブロックがない場合
                    If blsel.Row < 0 Then
                        spdMSelKeitou_Sheet1.SetActiveCell(0, 0)
                        spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
                    End If
                End If
                ' 追加/修正ボタンの使用可/不能
                If KeitouSub.giKeitouEmptyRecNo() > 0 Then
                    ' A free .KEI record number greater than 0 means a new system can be created
                    ' again.
                    cmdNEW.Enabled = True
                End If
                ' With no systems left, every button that works on a selected row is disabled.
                If KeitouNum = 0 Then
                    cmdModify.Enabled = False
                    cmdDELETE.Enabled = False
                    cmdSYOZOKU.Enabled = False
                    cmdGoAC.Enabled = False
                End If
            End If
            '系統がない場合のエラーメッセージ
        Else
            MsgBox("系統がありませんので、削除はできません。", MsgBoxStyle.Exclamation, "空調機器系統の削除")
        End If
CtrlDeleteKeitou_Exit:
        ' Every path, including the early GoTo exits, returns focus to the grid here.
        spdMSelKeitou.Focus()

        AppMain.GBLDebugTrace.ZZExit("CtrlDeleteKeitou " & CStr(CtrlDeleteKeitou))
    End Function
	
    '----------------------------------------------------------------------------------
    'プロシージャ名　：　EndChildForm
    '機能　　　　　　：　2階層目から復帰した時のデータを表示する
    '                　　そのあとの処理をコントロールする
    '----------------------------------------------------------------------------------
    Public Sub EndChildForm(ByRef Cond As Boolean)
        ' Restores this screen after an input screen returns. The chain flag goes back to its tens
        ' value, the list is reread and redrawn, the buttons are reset, and the row whose symbol
        ' equals GBL_KEITOU.Kigou is selected again. The SDU header and gblIsSDU are reset before
        ' the form is shown and laid out.
        AppMain.GBLDebugTrace.ZZEnt("EndChildForm")
        ' Dropping the ones digit removes the step that BelongingRoom added; for example 101 or
        ' 102 becomes 100.
        gblAce.GBL_CHAINFLAG = Int(gblAce.GBL_CHAINFLAG / 10) * 10
        '空調系統マスターの読み込み
        ReadKEITOU()
        '空調系統データの表示
        PutSpdKeitou()
        ' Must come after PutSpdKeitou, since the enabled state depends on the row count just
        ' written.
        SetButtonEnabled(True)
        ' PutSpdKeitou always selects row 0, so the previous system is selected again only after
        ' it.
        GetSelKEITOU()
        mSwitchHeader(True)
        TypAcsdu.gblIsSDU = False
        Show()
        Resize_Renamed()
        ' DoEvents lets the form finish showing and sizing before ShowActiveCell scrolls to the
        ' selected row.
        System.Windows.Forms.Application.DoEvents()
        spdMSelKeitou.ShowActiveCell(FarPoint.Win.Spread.VerticalPosition.Nearest, FarPoint.Win.Spread.HorizontalPosition.Nearest)
        spdMSelKeitou.Focus()

        AppMain.GBLDebugTrace.ZZExit("EndChildForm")
    End Sub
	
    '-----------------------------------------------------------------------------------------
    'プロシージャ名　：　SetKeitou
    '機能　　　　　　：　データベースへの書き込みを現在記憶している系統に適用し
    '　　　　　　　　　　データの表示を行う
    '出力　　　　　　：無し
    '----------------------------------------------------------------------------------------
    Public Sub SetKeitou()

        ' Folds the record an input screen left in GBL_KEITOU into the in-memory list without
        ' rereading the file. The record's old key string is replaced, iRecN is rebuilt in list
        ' order for live children of the parent, and the grid is redrawn. nowrec then points at
        ' the grid row of that record so GetSelKEITOU and later calls use it.
        Dim i As Short
        Dim strdata As String
        Dim nkeitou As Short
        Dim sBuff As String
        Dim iKigo As Short
        Dim iRec As Short
        '書き込み後の処理を行う

        AppMain.GBLDebugTrace.ZZEnt("EndChildForm")

        '系統レコード数の算定
        If nowrec > KeitouNum Then
            ' A new system gets nowrec = KeitouNum + 1 from NewKEITOU, so for example 3 rows and a
            ' new record make KeitouNum 4 here.
            KeitouNum = nowrec
        End If
        '系統リストへの書き込み
        iRecN(nowrec) = gblAce.GBL_KEITOU.RecNo
        ' The record's previous key string is removed by record number before the new one is
        ' added, keeping one string per record.
        KeitouSub.gListRemoveAt(lstMKeitouSort, iRecN(nowrec))
        SelKeitou(iRecN(nowrec)) = gblAce.GBL_KEITOU
        ' A new key string is built from the updated SelKeitou entry, using the record number as
        ' the 3-digit field.
        strdata = MkSortKeitouData(SelKeitou(iRecN(nowrec)), iRecN(nowrec))
        lstMKeitouSort.Items.Add((strdata))
        nkeitou = lstMKeitouSort.Items.Count
        For i = 1 To nkeitou
            sBuff = lstMKeitouSort.Items.Item(i - 1).ToString
            ' The three characters after vbLf are the zero-padded record number; for a key ending
            ' in vbLf & "007" & ..., CShort gives 7.
            strdata = Mid(sBuff, InStr(sBuff, vbLf) + 1, 3)
            iRec = CShort(strdata)
            ' Only records with a positive DiscrimNo whose ParentNo equals the parent's DiscrimNo
            ' get a row; blank slots (-1) and padding slots (-2) never do.
            If SelKeitou(iRec).DiscrimNo > 0 And SelKeitou(iRec).ParentNo = gblAce.GBL_KEITOU_SDUP.DiscrimNo Then
                iKigo = iKigo + 1
                iRecN(iKigo) = iRec
            End If
        Next
        ' The grid is redrawn from the rebuilt iRecN before the row of the edited record is looked
        ' up.
        PutSpdKeitou()

        nkeitou = lstMKeitouSort.Items.Count
        ' Searches iRecN for the record number of GBL_KEITOU, so nowrec ends up as its 1-based
        ' grid row.
        For i = 1 To nkeitou
            If iRecN(i) = gblAce.GBL_KEITOU.RecNo Then
                nowrec = i
                Exit For
            End If
        Next
        SetButtonEnabled(True)

        GetSelKEITOU()

        AppMain.GBLDebugTrace.ZZExit("EndChildForm")
    End Sub
	
	Private Sub Init_spdMSelKeitou()
		' Sets the grid to single selection and hides the columns this screen does not show,
		' inside a suspended layout so the changes apply together.
		AppMain.GBLDebugTrace.ZZEnt("Init_spdMSelKeitou")

        '2018.12.03
        '入力行と差を全てを解消するために対応
        spdMSelKeitou.SuspendLayout()
        ' SingleSelect keeps GetSelection(0) down to one row for the edit and delete paths.
        spdMSelKeitou_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        spdMSelKeitou_Sheet1.SetColumnVisible(PVT_SEL_KEITOU_DOND, False)
        spdMSelKeitou_Sheet1.SetColumnVisible(PVT_SEL_KEITOU_PACG, False)
        spdMSelKeitou_Sheet1.SetColumnVisible(PVT_SEL_KEITOU_PRNT, False)
        '屋外機は非表示 2007.05.09
        spdMSelKeitou_Sheet1.SetColumnVisible(PVT_SEL_KEITOU_OUT, False)


        '2018.12.03
        '入力行と差を全てを解消するために対応
        spdMSelKeitou.ResumeLayout()


        AppMain.GBLDebugTrace.ZZExit("Init_spdMSelKeitou")
    End Sub
	
    '----------------------------------------------------------------------------------------------
    '機能      : 空調機器系統の情報をマスターから削除する
    '            全てのゾーンを未選定状態にする　選定テーブルのレコードを空にリセットする
    '            系統に所属する室を運転、停止のいずれかにリセットする
    '引数　    :  (I)       KEITOU   - 削除する系統レコード
    'DeleteKEITOU = 0     :正常終了
    '               < 0     :エラー
    '----------------------------------------------------------------------------------------------
    Private Function DeleteKEITOU(ByRef keitou_in As typAck.KeitouInformRec, ByRef KeitouNo As Short) As Short

        ' Removes a system and everything that points to it, returning 0, the first negative code
        ' from a helper, or -1 if .KEI cannot be opened. Category 1 clears the .FCC records and
        ' category 2 clears both .FCC and .ACU; CancelROOM then frees the rooms and zones. The
        ' record is then blanked on disk and in memory, the grid row is removed, and iRecN is
        ' rebuilt. Runtime errors are re-raised with a message naming the KEI file.
        Dim ICNT As Short

        Dim strKsum As String

        Dim temp As Short
        Dim keing As Short
        Dim nkeitou As Short
        Dim sBuff As String
        Dim sRec As String
        Dim iRec As Short, iSu As Short, posi As Short
        Dim blsel As FarPoint.Win.Spread.Model.CellRange
        DeleteKEITOU = 0
        'エラー時の処理の変更 2017/10/xx 01.7版
        On Error GoTo DeleteKEITOU_Err
        AppMain.GBLDebugTrace.ZZEnt("DeleteKEITOU")

        '選定状態確認
        Select Case keitou_in.Syukei \ 10000
            ' The category is Syukei \ 10000; for example Syukei 23456 gives 2 and takes the
            ' branch that clears both FCC and ACU records, while other categories skip this step.
            Case 1
                '系統の削除
                temp = DelFCU(keitou_in)
                If temp < 0 Then
                    DeleteKEITOU = temp
                    GoTo DeleteKEITOU_Exit
                End If
            Case 2
                '系統の削除
                temp = DelFCU(keitou_in)
                If temp < 0 Then
                    DeleteKEITOU = temp
                    GoTo DeleteKEITOU_Exit
                End If
                temp = DelACU(keitou_in)
                If temp < 0 Then
                    DeleteKEITOU = temp
                    GoTo DeleteKEITOU_Exit
                End If
        End Select

        '系統登録を解除した室を存在する各室負荷ファイルに運転または停止
        '室（室系階）負荷ファイルから属する系統をはずす
        temp = CancelROOM(keitou_in)
        ' Rooms are released only after the equipment records are cleared; a failure here stops
        ' before the system record is touched.
        If temp < 0 Then
            DeleteKEITOU = temp
            GoTo DeleteKEITOU_Exit
        End If

        '-----------------------------------------------
        ' 系統レコードセット
        '-----------------------------------------------
        keitou_in.DiscrimNo = -1
        ' 999000 plus the record number is the same empty marker ReadKEITOU uses; for record 12
        ' Syukei becomes 999012, so its key sorts among the empty slots.
        keitou_in.Syukei = 999000 + keitou_in.RecNo
        keitou_in.Kigou = ""
        keitou_in.Meisyou = ""
        keitou_in.PrintFG = 0
        keitou_in.EG = 0
        keitou_in.Compact = 0

        '---------------------------------------------
        '     ファイルオープン
        '---------------------------------------------
        sBuff = gblAce.GBL_WorkingDirectory & ".KEI"

        ' The file is opened for random writing with the record length of the system record, so
        ' FilePut at RecNo overwrites exactly that slot.
        keing = FILOPEN.FileOpenMan(sBuff, "RAND_W", Len(keitou_in))
        If keing < 0 Then
            DeleteKEITOU = -1
            GoTo DeleteKEITOU_Exit
        End If

        ' setDataForFilePut prepares the record's fields for the fixed-length write that follows.
        keitou_in.setDataForFilePut()
        FilePut(keing, keitou_in, keitou_in.RecNo)
        FileClose(keing)
        keing = 0

        '-----------------------------------------------
        '   系統情報表示域初期化
        '-----------------------------------------------

        blsel = spdMSelKeitou_Sheet1.GetSelection(0)
        ' posi is the 1-based selected row; it indexes iRecN for the old key string and gives the
        ' grid row to remove.
        posi = blsel.Row + 1

        '----------------------------------------------------------------------
        '画面表示の初期化
        '----------------------------------------------------------------------
        SelKeitou(KeitouNo) = keitou_in
        ' KeitouNo is a record number here, as passed by CtrlDeleteKeitou, so the blanked record
        ' replaces its own SelKeitou slot.
        strKsum = MkSortKeitouData(SelKeitou(KeitouNo), KeitouNo)
        ' The old key of the selected row's record is removed and the blanked record's key is
        ' added, so the list still holds one string per record.
        KeitouSub.gListRemoveAt(lstMKeitouSort, iRecN(posi))
        lstMKeitouSort.Items.Add((strKsum))
        spdMSelKeitou.SuspendLayout()
        ' Row index posi - 1 is removed, and RowCount is then set to the decremented count so the
        ' two stay equal.
        Call spdMSelKeitou_Sheet1.RemoveRows(posi - 1, 1)
        KeitouNum = KeitouNum - 1
        spdMSelKeitou_Sheet1.RowCount = KeitouNum
        spdMSelKeitou.ResumeLayout()
        nkeitou = lstMKeitouSort.Items.Count
        ' iRecN is rebuilt in list order; the blanked record now has DiscrimNo -1 and is left out.
        ' iSu starts at 0 because locals are zeroed.
        For ICNT = 1 To nkeitou
            sBuff = lstMKeitouSort.Items.Item(ICNT - 1).ToString
            sRec = Mid(sBuff, InStr(sBuff, vbLf) + 1, 3)
            iRec = CShort(sRec)
            If SelKeitou(iRec).DiscrimNo > 0 And SelKeitou(iRec).ParentNo = gblAce.GBL_KEITOU_SDUP.DiscrimNo Then
                iSu = iSu + 1
                iRecN(iSu) = iRec
            End If
        Next
DeleteKEITOU_Exit:
        AppMain.GBLDebugTrace.ZZExit("DeleteKEITOU " & CStr(DeleteKEITOU))
        Exit Function

        '---------------------------------------------------------
        ' エラー処理
        ' エラー発生時の対処  2017/10/xx 01.7版
        '---------------------------------------------------------
DeleteKEITOU_Err:
        ' The error is re-raised with a KEI file message, so control leaves through the caller's
        ' error handling rather than through this return value.
        DeleteKEITOU = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    '----------------------------------------------------------------------------------------------
    '機能        　 : 空調機の選定情報を取り消す
    '引数      　  :  (I)       KEITOU   - 削除する系統情報
    'DelACU =  0     :正常終了
    '          < 0     :エラー
    '----------------------------------------------------------------------------------------------
    Private Function DelACU(ByRef KEITOU As typAck.KeitouInformRec) As Short
        ' Clears every air-conditioner record in the .ACU working file whose DiscrimNo matches the
        ' system, overwriting it in place with a blank record marked -1. Returns 0, or -1 when the
        ' file cannot be opened; runtime errors close the file and are re-raised with an ACU
        ' message.
        Dim ACU As typAcu.ACUInformRec
        Dim ACV As typAcu.ACUInformRec
        Dim acung As Short
        Dim acumax As Short
        Dim iacu As Short

        DelACU = 0

        'エラー時の処理の変更 2007.02.23
        On Error GoTo DelACU_Err

        AppMain.GBLDebugTrace.ZZEnt("DelACU")

        ' ACV stays an initialized blank record and serves as the template for every overwrite
        ' below.
        ACU.Initialize()
        ACV.Initialize()

        '空調機ファイルオープン
        acung = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ACU", "RAND_RW", typAcu.ACUInformRecLength)
        If acung < 0 Then
            DelACU = -1
        Else
            ' The record count is the file length divided by the record length; for example a file
            ' of 20 records gives acumax 20 and the loop reads slots 1 to 20.
            acumax = LOF(acung) / typAcu.ACUInformRecLength
            For iacu = 1 To acumax
                FileGet(acung, ACU, iacu)
                ' Matching is by system identity number only, so every unit of that system is
                ' cleared in one pass.
                If ACU.DiscrimNo = KEITOU.DiscrimNo Then
                    '空調機情報の抹消
                    ACU = ACV.Clone()
                    ' -1 marks the slot as unused after it is replaced by the blank template.
                    ACU.DiscrimNo = -1
                    ACU.setDataForFilePut()
                    FilePut(acung, ACU, iacu)
                End If
            Next iacu
            FileClose(acung)
            ' Resetting the number to 0 keeps the check below and the error handler from closing
            ' the file a second time.
            acung = 0
        End If

        If acung > 0 Then
            FileClose(acung)
        End If

        AppMain.GBLDebugTrace.ZZExit("DelACU " & CStr(DelACU))
        Exit Function

        '---------------------------------------------------------
        ' エラー処理
        ' エラー発生時の対処  2007.02.23
        '---------------------------------------------------------
DelACU_Err:
        ' The error handler closes the file only if it was opened, then re-raises.
        If acung > 0 Then
            FileClose(acung)
        End If
        DelACU = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACU")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
	
    '----------------------------------------------------------------------------------------------
    '機能        　 : FCU併用空調機の所属室設定を取り消す
    '引数      　  :  (I)       KEITOU   - 削除する系統情報
    'DelFCU =  0     :正常終了
    '          < 0     :エラー
    '----------------------------------------------------------------------------------------------
    Private Function DelFCU(ByRef KEITOU As typAck.KeitouInformRec) As Short
        ' Does the same as DelACU for the outdoor-air unit records in the .FCC working file: every
        ' record whose DiscrimNo matches is replaced in place by a blank marked -1. The record
        ' length is taken with Len of the record structure rather than a stored constant. Returns
        ' 0, or -1 when the file cannot be opened; errors are re-raised with an FCC message.
        Dim FCC As typAcf.FCUConditionRec
        Dim FCV As typAcf.FCUConditionRec
        Dim fccng As Short
        Dim fccmax As Short
        Dim ifcc As Short

        DelFCU = 0

        'エラー時の処理の変更 2007.02.23
        On Error GoTo DelFCU_Err

        AppMain.GBLDebugTrace.ZZEnt("DelFCU")

        FCC.Initialize()
        FCV.Initialize()

        '外調機併用ファイル
        'ファイルオープン
        fccng = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".FCC", "RAND_RW", Len(FCC))
        If fccng < 0 Then
            DelFCU = -1
        Else
            ' As in DelACU, the record count is the file length divided by the record length.
            fccmax = LOF(fccng) / Len(FCC)
            For ifcc = 1 To fccmax
                FileGet(fccng, FCC, ifcc)
                ' The comparison is by system identity number, so each outdoor-air record of the
                ' system is cleared.
                If FCC.DiscrimNo = KEITOU.DiscrimNo Then
                    '外調機情報の抹消
                    FCC = FCV.Clone()
                    FCC.DiscrimNo = -1
                    FCC.setDataForFilePut()
                    FilePut(fccng, FCC, ifcc)
                End If
            Next ifcc
            FileClose()
            DelFCU = 0
        End If

        If fccng > 0 Then
            FileClose(fccng)
        End If

        AppMain.GBLDebugTrace.ZZExit("DelFCU " & CStr(DelFCU))
        Exit Function

        '---------------------------------------------------------
        ' エラー処理
        ' エラー発生時の対処  2007.02.23
        '---------------------------------------------------------
DelFCU_Err:
        If fccng > 0 Then
            FileClose(fccng)
        End If
        DelFCU = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル FCC")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
	
    '----------------------------------------------------------------------------------------------
    '機能      : 系統リストから削除する前に系統情報に設定された室負荷レコードから
    '            系統を削除する
    '引数      :  (I)       KEITOU   - 削除する系統情報
    'CancelROOM =  0     :正常終了
    '           < 0     :エラー
    '----------------------------------------------------------------------------------------------
    Private Function CancelROOM(ByRef KEITOU As typAck.KeitouInformRec) As Short

        ' Releases every room whose main or sub system is the one being deleted. Each such room
        ' record is cleared and written back, and then its zone record is reset: uses are set
        ' back, zone 0 gets the room's full area and original load, split zones are emptied, and
        ' all five selection flags are cleared. Returns 0, or -1 if a file cannot be opened;
        ' runtime errors close both files and are re-raised.
        Dim ROOM As typAcr.RoomConditionRec
        Dim ZONE As typAcz.RoomZoneRec

        Dim ZONENG As Short
        Dim is_ukizon_zone As Short
        Dim ROOMNG As Short
        Dim ROOMMAX As Short
        Dim iroom As Short
        Dim izone As Short


        CancelROOM = 0
        'エラー時の処理の変更 2007.02.23
        On Error GoTo CancelROOM_Err

        AppMain.GBLDebugTrace.ZZEnt("CancelROOM")

        ROOMNG = 0
        ZONENG = 0
        is_ukizon_zone = 0

        ROOM.Initialize()
        ZONE.Initialize()

        '室ファイルオープン
        ROOMNG = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
        ' If the room file cannot be opened, -1 is returned and no zone is changed.
        If ROOMNG < 0 Then
            CancelROOM = -1
        Else
            ' Room count is the file length divided by the fixed room record length.
            ROOMMAX = LOF(ROOMNG) / typAcr.RoomConditionRecLength

            '各室読み込み
            For iroom = 1 To ROOMMAX
                ' The three text fields are reset before each read, the same way ReadKEITOU and
                ' ReadSelRoomData reset theirs.
                ROOM.ROOM.Kai = ""
                ROOM.ROOM.Kigou = ""
                ROOM.ROOM.Meisyou = ""

                '室読み込み
                FileGet(ROOMNG, ROOM, iroom)
                '該当する系統番号が入っていれば抹消する
                If ROOM.ACN.DiscrimNo = KEITOU.DiscrimNo Then
                    ' Main slot first: ClearRoom with 0 moves a sub system, if any, up into the
                    ' main slot; a room holding the system in both slots only takes this branch.
                    ClearRoom(ROOM, 0)
                    ' The flag tells the block below to write this room and reset its zone record.
                    is_ukizon_zone = 1
                ElseIf ROOM.ACN.DiscrimNoM = KEITOU.DiscrimNo Then
                    ' Sub slot only: the main system of the room is kept.
                    ClearRoom(ROOM, 1)
                    is_ukizon_zone = 1
                End If

                ' Only changed rooms are written back and have their zone touched; the flag is
                ' reset at the end of the block for the next room.
                If is_ukizon_zone = 1 Then
                    '室負荷レコードの更新
                    ROOM.setDataForFilePut()
                    ' The room is written back at the same record number it was read from.
                    FilePut(ROOMNG, ROOM, iroom)

                    'ゾーンファイルオープン
                    ZONENG = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
                    ' A zone file open failure stops the whole room scan with -1; the room just
                    ' written stays updated.
                    If ZONENG < 0 Then
                        CancelROOM = -1
                        Exit For
                    End If
                    ' Each room points to its own zone record through ZoneRecNo, which is read and
                    ' then written back at the same position.
                    FileGet(ZONENG, ZONE, ROOM.ZoneRecNo)
                    '室用途の判定
                    If (ROOM.ACN.DiscrimNo \ 1000) = 4 Then
                        '室用途が店舗の場合
                        ZONE.Zone(0).UseNo = 94
                        ' The check above reads ROOM.ACN.DiscrimNo after ClearRoom, so for example
                        ' a promoted sub system 4012 gives 4012 \ 1000 = 4 and takes the first
                        ' branch, and a cleared main of 0 takes the other one.
                        For izone = 1 To 4
                            If Not (ZONE.Zone(izone).UseNo = -1) Then
                                ZONE.Zone(izone).UseNo = 90
                            End If
                        Next izone
                    Else
                        ' Zones with UseNo -1 are unused and keep that value in both branches.
                        For izone = 0 To 4
                            If Not (ZONE.Zone(izone).UseNo = -1) Then
                                ZONE.Zone(izone).UseNo = 90
                            End If
                        Next izone
                    End If

                    'ゾーン解除時、室の負荷を戻す
                    ZONE.Zone(0).Area = ROOM.ROOM.MENSEKI
                    ' Zone 0 takes back the whole room area with zero shares, and its load Qr is
                    ' set back to the stored qro.
                    ZONE.Zone(0).PRShare = 0
                    ZONE.Zone(0).OAShare = 0
                    ' Qr is restored from qro so the load split between zones is undone.
                    ZONE.Zone(0).Qr = ZONE.Zone(0).qro

                    'ゾーン解除時、ゾーン（室系統）の選定状態をクリア
                    '室系統分類解除時、負荷を室に戻す
                    For izone = 1 To 4
                        ' Split zones 1 to 4 in use (DirectNo above -1) lose their area, get
                        ' PRShare 100 and their load back from qro.
                        If ZONE.Zone(izone).DirectNo > -1 Then
                            ZONE.Zone(izone).Area = 0
                            ZONE.Zone(izone).PRShare = 100
                            ZONE.Zone(izone).OAShare = 0
                            ZONE.Zone(izone).Qr = ZONE.Zone(izone).qro
                        End If
                    Next izone

                    ' All five zone selection flags are cleared so every zone counts as unselected
                    ' again.
                    For izone = 0 To 4
                        ZONE.SenteiFlag(izone) = 0
                    Next izone

                    ' The zone file is opened and closed once per affected room, not once per
                    ' scan.
                    FilePut(ZONENG, ZONE, ROOM.ZoneRecNo)

                    'ファイルクローズ
                    FileClose(ZONENG)
                    ' Zeroing the file number keeps the error handler from closing a file that is
                    ' already closed.
                    ZONENG = 0

                    ' Resetting the flag makes the next room start unchanged.
                    is_ukizon_zone = 0
                End If
            Next iroom
        End If

        ' 室ファイルクローズ
        If ROOMNG > 0 Then
            FileClose(ROOMNG)
        End If

        AppMain.GBLDebugTrace.ZZExit("CancelROOM " & CStr(CancelROOM))
        Exit Function

        '---------------------------------------------------------
        ' エラー処理
        ' エラー発生時の対処  2007.02.23
        '---------------------------------------------------------
CancelROOM_Err:
        ' Both files are closed if open before the error is re-raised with a ZON or ROM message.
        If ZONENG > 0 Then
            FileClose(ZONENG)
        End If
        If ROOMNG > 0 Then
            FileClose(ROOMNG)
        End If
        CancelROOM = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
	
    '----------------------------------------------------------------------------------------------
    '機能      :  系統登録された室の系統情報をクリアする
    '引数      :  (I/O)          RMD - 室負荷レコード
    '           :  (I)          DELTYPE - 0:主系統 1:副系統
    '----------------------------------------------------------------------------------------------
    Private Sub ClearRoom(ByRef RMD As typAcr.RoomConditionRec, ByRef DELTYPE As Short)

        ' DELTYPE 0 clears the main system; DELTYPE 1 clears only the sub system and its load
        ' values.
        If DELTYPE = 0 Then
            ' When a sub system exists it moves into the main slot; for example main 3001 and sub
            ' 3005, with 3001 deleted, gives main 3005 and sub 0.
            If RMD.ACN.DiscrimNoM > 0 Then     '副系統があった場合
                ' The sub system's number and its ACV(1) load values move into the main slot, and
                ' the sub slot's values are then zeroed.
                RMD.ACN.DiscrimNo = RMD.ACN.DiscrimNoM
                RMD.ACN.DiscrimNoM = 0
                RMD.ACV(0) = RMD.ACV(1)
                RMD.ACV(1).qv = 0
                RMD.ACV(1).VNum = 0
                RMD.ACV(1).V1 = 0
                RMD.ACV(1).Qrc = 0
                RMD.ACV(1).dth = 0
                RMD.ACV(1).Qrh = 0
                RMD.ACV(1).Qr = 0
            Else
                ' Without a sub system the main slot is zeroed and the room has no system left.
                RMD.ACN.DiscrimNo = 0
                RMD.ACV(0).qv = 0
                RMD.ACV(0).VNum = 0
                RMD.ACV(0).V1 = 0
                RMD.ACV(0).Qrc = 0
                RMD.ACV(0).dth = 0
                RMD.ACV(0).Qrh = 0
                RMD.ACV(0).Qr = 0
            End If
        Else
            ' Clearing only the sub slot leaves the main system and ACV(0) unchanged.
            RMD.ACN.DiscrimNoM = 0
            RMD.ACV(1).qv = 0
            RMD.ACV(1).VNum = 0
            RMD.ACV(1).V1 = 0
            RMD.ACV(1).Qrc = 0
            RMD.ACV(1).dth = 0
            RMD.ACV(1).Qrh = 0
            RMD.ACV(1).Qr = 0
        End If

    End Sub
	
	''' <summary>
	''' Selects and scrolls to the first grid row whose system symbol equals GBL_KEITOU.Kigou,
	''' falling back to the first row when none matches. Duplicate symbols resolve to the first row.
	''' </summary>
	Private Sub GetSelKEITOU()
		Dim Kcnt As Short
		Dim iLast As Short
		
		AppMain.GBLDebugTrace.ZZEnt("GetSelKEITOU")
		
		' Default of 1 means the top row is selected when no symbol matches or the list is empty.
		iLast = 1
		For Kcnt = 1 To KeitouNum
			If SelKeitou(iRecN(Kcnt)).Kigou = gblAce.GBL_KEITOU.Kigou Then
				iLast = Kcnt
				Exit For
			End If
		Next Kcnt
		
		' Rows are 0-based in the grid, hence iLast - 1.
		spdMSelKeitou_Sheet1.SetActiveCell(iLast - 1, 0)
		spdMSelKeitou_Sheet1.AddSelection(iLast - 1, 0, 1, 1)
		
		' If the row is below the view, the top row is moved so the target becomes the bottom row;
		' for example view rows 0 to 9 and target index 15 give a new top of 15 - 9 = 6.
		If iLast - 1 > spdMSelKeitou.GetViewportBottomRow(0) Then
			spdMSelKeitou.SetViewportTopRow(0, iLast - 1 - (spdMSelKeitou.GetViewportBottomRow(0) - spdMSelKeitou.GetViewportTopRow(0)))
		End If
		' If the row is above the view, it becomes the top row.
		If iLast - 1 < spdMSelKeitou.GetViewportTopRow(0) Then
			spdMSelKeitou.SetViewportTopRow(0, CShort(iLast - 1))
		End If
		spdMSelKeitou.ShowRow(0, iLast - 1, FarPoint.Win.Spread.VerticalPosition.Nearest)
		
		AppMain.GBLDebugTrace.ZZExit("GetSelKEITOU")
	End Sub
	
    '画面表示用系統ソート文字列作成
    '入力：KeitouIn：系統情報
    '作成：98/07/22
    '概要：集計計算兼表示ソート用に系統情報を編集する
    '     （ソート印刷データに編集するのではないことに注意）
    '    キー内容  桁数
    '         条件,系統記号,系統NO  
    '      05桁 + 10桁  + 3桁  
    Private Function MkSortKeitouData(ByRef KeitouIn As typAck.KeitouInformRec, ByRef i As Short) As String

        ' Builds the key string for one record: category number, symbol padded to 10 by
        ' ReformStr.Reform, vbLf, 3-digit record number, vbVerticalTab, DiscrimNo, vbFormFeed, raw
        ' symbol. ReadKEITOU, SetKeitou and DeleteKEITOU parse the record number after vbLf and
        ' the identity number between vbVerticalTab and vbFormFeed.
        Dim iSyukeiOrder As Integer
        Dim buff As String
        AppMain.GBLDebugTrace.ZZEnt("MkSortKeitouData")

        ' The category is the ten-thousands part of Syukei; for example 12345 gives 1.
        iSyukeiOrder = KeitouIn.Syukei \ 10000
        ' Category 1 is keyed as 5, which places it after categories 2 to 4 in the key.
        If iSyukeiOrder = 1 Then        '01.03.09
            iSyukeiOrder = 5
        End If
        ' Multiplied back to five digits, so category 1 becomes "50000"; an empty slot with Syukei
        ' 999012 gives 99 and "990000".
        iSyukeiOrder = iSyukeiOrder * 10000
        buff = CStr(iSyukeiOrder) & ReformStr.Reform(KeitouIn.Kigou, 10)
        ' CStr(10000 + i) has five digits for record numbers 1 to 150, and its right three give
        ' "001" to "150"; for i = 7 the field is "007".
        buff = buff & vbLf & Microsoft.VisualBasic.Right(CStr(10000 + i), 3)
        ' The identity number comes after the record number; ReadKEITOU reads it to find records
        ' with a positive number.
        buff = buff & vbVerticalTab & CStr(KeitouIn.DiscrimNo)
        ' The raw symbol is added last, after the form-feed separator.
        buff = buff & vbFormFeed & KeitouIn.Kigou
        MkSortKeitouData = buff

        AppMain.GBLDebugTrace.ZZExit("MkSortKeitouData")
    End Function
	
    ''' <summary>
    ''' Opens the input screen for the selected system. The form hides itself, puts the record of
    ''' the selected row into GBL_KEITOU, and passes the record number and the parent's identity
    ''' number to the child screen, which is loaded, filled and then shown.
    ''' </summary>
    Private Sub ModifyKEITOU()
        AppMain.GBLDebugTrace.ZZEnt("ModifyKEITOU")
        If spdMSelKeitou_Sheet1.RowCount > 0 Then
            '
            ' 系統情報を読み込む場合
            '
            '親画面を隠す
            Me.Hide()
            '系統情報入力画面を表示し，系統情報を読み込む
            Dim posi As FarPoint.Win.Spread.Model.CellRange
            posi = spdMSelKeitou_Sheet1.GetSelection(0)     'ｽﾌﾟﾚｯﾄﾞの現在の行を調べる
            ' nowrec is the 1-based grid row here; SetKeitou later uses it as the iRecN slot of
            ' the edited record.
            nowrec = posi.Row + 1 '選択していた行番号
            gblAce.GBL_KEITOU = SelKeitou(iRecN(nowrec)) '系統情報の読み込み
            With frmMInpKeitoSDUChild
                .FormLoad() '系統情報入力・修正の初期化
                .Hide() '系統情報・入力用子画面を隠す
                ' False and a real record number put the child in edit mode for this record and
                ' parent.
                .SetKeitouInf(iRecN(nowrec), False, gblAce.GBL_KEITOU_SDUP.DiscrimNo) '系統情報テーブル番号による系統情報の読み込みと表示
                .Show() '系統情報・入力用子画面を表示する
                .FormActivate() '系統情報・入力用子画面をアクティブにする
            End With
        Else
            'Keitounumberが0、つまり、系統がない場合
            MsgBox("系統がありませんので、修正はできません。", MsgBoxStyle.Exclamation, "空調機器系統情報の修正")
        End If
        AppMain.GBLDebugTrace.ZZExit("ModifyKEITOU")
    End Sub
	
    ''' <summary>
    ''' Starts a new system in an empty .KEI slot, or shows a message when none is free.
    ''' </summary>
    Private Sub NewKEITOU()

        Dim nrec As Short

        AppMain.GBLDebugTrace.ZZEnt("NewKEITOU")

        '新規系統レコード取得
        nrec = KeitouSub.giKeitouEmptyRecNo()

        ' giKeitouEmptyRecNo returns a free record number above 0, or 0 or less when none is free.
        If nrec > 0 Then
            ' The new system gets the row after the last one, so SetKeitou appends it to iRecN and
            ' grows KeitouNum.
            nowrec = KeitouNum + 1
            gblAce.GBL_KEITOU.Kigou = ""
            gblAce.GBL_KEITOU.Meisyou = ""
            gblAce.GBL_KEITOU.EG = 0
            gblAce.GBL_KEITOU.Compact = 0
            gblAce.GBL_KEITOU.PrintFG = 0
            gblAce.GBL_KEITOU.RoomNum = 0
            ' The free record number is stored in GBL_KEITOU so the child screen and SetKeitou
            ' file it in that slot.
            gblAce.GBL_KEITOU.RecNo = nrec
            ' -1 marks the record as not yet saved, the same value used for blank slots.
            gblAce.GBL_KEITOU.DiscrimNo = -1
            gblAce.GBL_KEITOU.Syukei = 0

            Me.Hide()
            With frmMInpKeitoSDUChild
                .FormLoad()
                .Hide()
                ' 9999 and True put the child screen in new-record mode for the current parent.
                .SetKeitouInf(9999, True, gblAce.GBL_KEITOU_SDUP.DiscrimNo) '新規系統番号は9999 1999/06/10
                .Show()
                .FormActivate()
            End With
        Else
            MsgBox("系統数が最大(" & 150 & ")になっていますので" & vbCr & "新規に作成できません。", MsgBoxStyle.Exclamation, "空調機器系統の新規作成")
        End If

        AppMain.GBLDebugTrace.ZZExit("NewKEITOU")

    End Sub
	
    ''' <summary>
    ''' Rebuilds all in-memory state from the .KEI file: SelKeitou slots 1 to 150, one key string
    ''' per slot in lstMKeitouSort, and iRecN and KeitouNum for live children of the parent. Returns
    ''' 0, -1 when the file exists but cannot be opened, and on runtime errors closes the file and
    ''' re-raises with a KEI message.
    ''' </summary>
    Private Function ReadKEITOU() As Short
        '************************************
        'エラー時の処理の変更 2007.02.23
        '************************************
        On Error GoTo ReadKEITOU_Err
        Dim ICNT As Short
        Dim temp As Short
        Dim ICNTL As Short
        Dim ICNTR As Short
        Dim BNT As Integer
        Dim KEITOUNG As Short
        Dim KeiMax As Short
        Dim sBuff As String
        Dim strKsum As String
        Dim sRec As String
        Dim iSyukeiOrder As Short
        Dim iKigo As Short, iCnt2 As Short, nKigolen As Short

        AppMain.GBLDebugTrace.ZZEnt("ReadKEITOU")

        ReadKEITOU = 0

        ' The list is emptied first so it ends up with exactly 150 key strings, one per slot.
        lstMKeitouSort.Items.Clear()

        '定数表示域初期化
        temp = 0
        ' Every slot starts as empty with Syukei 999000 plus its index, so slots the file does not
        ' cover still get a valid key.
        For ICNT = 1 To 150
            SelKeitou(ICNT).DiscrimNo = -1
            SelKeitou(ICNT).Kigou = ""
            SelKeitou(ICNT).Meisyou = ""
            SelKeitou(ICNT).Syukei = 999000 + ICNT
            SelKeitou(ICNT).Compact = 0
            SelKeitou(ICNT).EG = 0
            SelKeitou(ICNT).PrintFG = 0
            SelKeitou(ICNT).RoomNum = 0
        Next ICNT

        ' An absent file leaves all 150 slots empty and KeitouNum 0.
        KeitouNum = 0

        '系統ファイルがあれば読み込む
        If ExistFile_.ExistFile(gblAce.GBL_WorkingDirectory & ".KEI", 32) Then
            ' Record length is the size of SelKeitou(0), so slot n in memory matches record n in
            ' the file.
            KEITOUNG = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".KEI", "RAND_RW", Len(SelKeitou(0)))
            If KEITOUNG < 0 Then
                ReadKEITOU = -1
                GoTo ReadKEITOU_Exit
            Else
                '系統レコード数の設定
                KeiMax = LOF(KEITOUNG) / Len(SelKeitou(0))

                '系統情報読み込み
                For ICNT = 1 To KeiMax
                    ' Text fields are cleared before each read, as in the other readers here.
                    SelKeitou(ICNT).Kigou = ""
                    SelKeitou(ICNT).Meisyou = ""
                    FileGet(KEITOUNG, SelKeitou(ICNT), CInt(ICNT))
                    'NULL文字を半角スペースに変更
                    nKigolen = Len(SelKeitou(ICNT).Kigou)
                    ' NUL characters in the symbol become spaces; for example "A1" followed by two
                    ' NULs becomes "A1" followed by two spaces.
                    For iCnt2 = 1 To nKigolen
                        If Mid(SelKeitou(ICNT).Kigou, iCnt2, 1) = Chr(0) Then
                            Mid(SelKeitou(ICNT).Kigou, iCnt2, 1) = " "
                        End If
                    Next iCnt2
                    '系統NOの設定
                    SelKeitou(ICNT).RecNo = ICNT
                    ' A negative DiscrimNo marks an unused record: its text is blanked and its
                    ' Syukei set to the empty marker so it keys like the unread slots.
                    If SelKeitou(ICNT).DiscrimNo < 0 Then
                        SelKeitou(ICNT).Kigou = ""
                        SelKeitou(ICNT).Meisyou = ""
                        ' For record 5 this gives 999005.
                        SelKeitou(ICNT).Syukei = 999000 + ICNT
                        SelKeitou(ICNT).PrintFG = 0
                    End If
                Next ICNT

                'ファイルクローズ
                FileClose(KEITOUNG)
                KEITOUNG = 0
            End If
        Else
            KeiMax = 0
        End If

        '空調機器系統選択用文字列作成
        For ICNT = 1 To 150
            ' One key per slot, empty or not, so each record number appears once in the list.
            strKsum = MkSortKeitouData(SelKeitou(ICNT), ICNT)
            lstMKeitouSort.Items.Add((strKsum))
        Next ICNT

        '識別番号がある最後の系統を探す
        KeitouNum = 0
        ' Scans from the end for the last key whose identity number, between vbVerticalTab and
        ' vbFormFeed, is above 0; a key without a form feed counts as 0.
        For ICNT = lstMKeitouSort.Items.Count To 1 Step -1
            sBuff = lstMKeitouSort.Items.Item(ICNT - 1)
            ' iSyukeiOrder is reused here as a character position, not a category.
            iSyukeiOrder = InStr(sBuff, vbVerticalTab)
            sRec = Mid(sBuff, iSyukeiOrder + 1)
            iSyukeiOrder = InStr(sRec, vbFormFeed)
            If iSyukeiOrder = 0 Then
                BNT = 0
            Else
                BNT = CInt(Microsoft.VisualBasic.Left(sRec, iSyukeiOrder - 1))
            End If

            If BNT > 0 Then
                KeitouNum = ICNT
                Exit For
            End If
        Next ICNT
        'ファイルにない系統を空系統とする
        For ICNT = KeiMax + 1 To 150
            ' Slots past the end of the file get -2, which is distinct from the -1 of a blank
            ' record in the file; neither passes the positive check below.
            SelKeitou(ICNT).DiscrimNo = -2 '空系統は-1だが当面-2とする
            SelKeitou(ICNT).Kigou = ""
            SelKeitou(ICNT).Meisyou = ""
            SelKeitou(ICNT).Syukei = 999000 + ICNT
            SelKeitou(ICNT).RecNo = ICNT
            SelKeitou(ICNT).PrintFG = 0
        Next ICNT

        ReadKEITOU = 0
        ICNTR = 0
        ' iRecN is filled in list order with record numbers of live children of GBL_KEITOU_SDUP;
        ' for example records 1 (parent P, number 5), 2 (-1) and 3 (parent Q, number 8) with
        ' parent P give iRecN(1) = 1 and KeitouNum 1.
        For ICNTL = 1 To lstMKeitouSort.Items.Count
            sBuff = lstMKeitouSort.Items(ICNTL - 1)

            ' The three characters after vbLf give the record number, as in SetKeitou.
            sRec = Mid(sBuff, InStr(sBuff, vbLf) + 1, 3)
            iKigo = CShort(sRec)

            iSyukeiOrder = Int(SelKeitou(iKigo).Syukei / 10000)

            If SelKeitou(iKigo).DiscrimNo > 0 And SelKeitou(iKigo).ParentNo = gblAce.GBL_KEITOU_SDUP.DiscrimNo Then
                ICNTR = ICNTR + 1
                iRecN(ICNTR) = iKigo
            End If
        Next
        ' The final KeitouNum is this filtered count, which is the row count PutSpdKeitou will
        ' write.
        KeitouNum = ICNTR

ReadKEITOU_Exit:
        AppMain.GBLDebugTrace.ZZExit("ReadKEITOU " & CStr(ReadKEITOU))
        Exit Function

        '---------------------------------------------------------
        ' エラー処理
        ' エラー発生時の対処  2007.02.23
        '---------------------------------------------------------
ReadKEITOU_Err:
        If KEITOUNG > 0 Then
            FileClose(KEITOUNG)
        End If
        ReadKEITOU = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
	
	
	''' <summary>
	''' Sizes the grid to hold whole rows within the given box and places the lower-right panel
	''' under it. l, t, w and h come from Resize_Renamed.
	''' </summary>
	Private Sub Resize_spdMSelKeitou(ByRef l As Integer, ByRef t As Integer, ByRef w As Integer, ByRef h As Integer)
		
		Dim YINT As Integer
		Dim ROWNG As Integer
		Dim YSB1 As Integer
		Dim yMove As Integer
		
		AppMain.GBLDebugTrace.ZZEnt("Resize_spdMSelKeitou")
		
		'----------------------------------------------------
		' 系統選択リストサイズ調整
		'----------------------------------------------------
		YSB1 = System.Windows.Forms.SystemInformation.VerticalScrollBarWidth
		' Width left for the variable column: the full width minus the row header, columns 0 and
		' 1, a scroll bar and a 4-pixel margin scaled by DPI.
		yMove = w - (spdMSelKeitou_Sheet1.RowHeader.Columns(0).Width + spdMSelKeitou_Sheet1.Columns(0).Width + spdMSelKeitou_Sheet1.Columns(1).Width) - YSB1 - 4 * DPIUtil.GBL_DPIFactorX
		
		
		' Row height is 16 scaled by the vertical DPI factor, so the row count math below uses the
		' scaled height.
		spdMSelKeitou_Sheet1.SetMultipleRowHeights(0, spdMSelKeitou_Sheet1.RowCount, 16 * DPIUtil.GBL_DPIFactorY)
		' Column 2 takes the width left over after column 5, so the visible columns fill the grid.
		spdMSelKeitou_Sheet1.Columns(2).Width = yMove - spdMSelKeitou_Sheet1.Columns(5).Width
		
		
		' Height available for data rows once the column header is taken off.
		YINT = h - spdMSelKeitou_Sheet1.ColumnHeader.Rows(0).Height
		
		If spdMSelKeitou_Sheet1.RowCount > 0 Then
			' Whole rows only; for example 280 pixels and 16-pixel rows give 17 rows and a data
			' height of 16 * 17 + 2 = 274.
			ROWNG = Int(YINT / spdMSelKeitou_Sheet1.RowHeader.Rows(0).Height)
			YINT = spdMSelKeitou_Sheet1.RowHeader.Rows(0).Height * ROWNG + 2 * DPIUtil.GBL_DPIFactorY
		
		Else
			ROWNG = 0
			YINT = 0
		End If
		
		' With fewer rows than fit, the grid shrinks to the row count; for example 10 rows give
		' 162 pixels.
		If spdMSelKeitou_Sheet1.RowCount < ROWNG Then
			ROWNG = spdMSelKeitou_Sheet1.RowCount
			YINT = spdMSelKeitou_Sheet1.RowHeader.Rows(0).Height * ROWNG + 2 * DPIUtil.GBL_DPIFactorY
		
		End If
		
		
		' If the view would run past the last row, the top row is moved up so the last row fills
		' the bottom of the view.
		If ROWNG + spdMSelKeitou.GetViewportTopRow(0) > spdMSelKeitou_Sheet1.RowCount Then
			spdMSelKeitou.SetViewportTopRow(0, spdMSelKeitou_Sheet1.RowCount - ROWNG)
		End If
		' The grid is 2 DPI-scaled pixels narrower than the box and as tall as its data rows plus
		' the header.
		spdMSelKeitou.SetBounds(l, t, w - 2 * DPIUtil.GBL_DPIFactorX, YINT + spdMSelKeitou_Sheet1.ColumnHeader.Rows(0).Height)
		'-------------------------------------------------------------------------
		' その他修正 (右下)  2007.05.08
		'-------------------------------------------------------------------------
		pnlUnderR.SetBounds(spdMSelKeitou.Left + spdMSelKeitou.Width - pnlUnderR.Width, spdMSelKeitou.Top + spdMSelKeitou.Height, 0, 0, System.Windows.Forms.BoundsSpecified.Location)
		' The bottom-right panel was moved just before, to the grid's lower-right corner, with
		' only its location changed.
		AppMain.GBLDebugTrace.ZZExit("Resize_spdMSelKeitou")
		
	End Sub
	
	''' <summary>
	''' Sets the command buttons from the chain state and the grid contents; False disables all of
	''' them.
	''' </summary>
	Private Sub SetButtonEnabled(ByRef EnabledFlag As Boolean)
		AppMain.GBLDebugTrace.ZZEnt("SetButtonEnabled")
		
		If EnabledFlag Then
			' In chain state 100, New depends on whether a free .KEI record exists.
			If gblAce.GBL_CHAINFLAG = 100 Then
				cmdNEW.Enabled = True 'True
				cmdModify.Enabled = True 'True
				cmdDELETE.Enabled = True 'True
				cmdSYOZOKU.Enabled = True 'True
				If KeitouSub.giKeitouEmptyRecNo() <= 0 Then
					cmdNEW.Enabled = False
				Else
					cmdNEW.Enabled = True
				End If
				If KeitouNum = 0 Then
					cmdDELETE.Enabled = False
				Else
					cmdDELETE.Enabled = False 'True
				End If
			End If
			
			' This check runs in every chain state and sets the final state of every button except
			' New from whether the grid has rows.
			If spdMSelKeitou_Sheet1.RowCount = 0 Then
				cmdModify.Enabled = False
				cmdDELETE.Enabled = False
				cmdSYOZOKU.Enabled = False
				cmdGoPrint.Enabled = False
				cmdGoAC.Enabled = False
			Else
				cmdModify.Enabled = True
				cmdDELETE.Enabled = True
				cmdSYOZOKU.Enabled = True
				cmdGoPrint.Enabled = True
				' Desiccant calculation needs at least one listed system with rooms assigned.
				cmdGoAC.Enabled = mblCmdGoAC_Enabled()
			End If
		Else
			cmdNEW.Enabled = False
			cmdModify.Enabled = False
			cmdDELETE.Enabled = False
			cmdSYOZOKU.Enabled = False
			cmdGoPrint.Enabled = False
			cmdGoAC.Enabled = False
		End If
		
		AppMain.GBLDebugTrace.ZZExit("SetButtonEnabled")
		
	End Sub
	''' <summary>
	''' Writes one grid row per iRecN entry from 1 to KeitouNum and then selects row 0. The grid is
	''' disabled and its layout suspended while filling, so callers that need another row must
	''' select it after this call.
	''' </summary>
	Private Sub PutSpdKeitou()
		Dim Kcnt As Short
		Dim pnt As Short
		Dim ssData As String
		
		AppMain.GBLDebugTrace.ZZEnt("PutSpdKeitou")
		
		spdMSelKeitou.Enabled = False
		spdMSelKeitou.SuspendLayout()
		' The row count is set first so every row written below exists.
		spdMSelKeitou_Sheet1.RowCount = KeitouNum
		spdMSelKeitou_Sheet1.SetMultipleRowHeights(0, CInt(KeitouNum), 16)
		For Kcnt = 1 To KeitouNum
			pnt = iRecN(Kcnt)
			' Selection and print marks come from Mid on a two-character string: flag 0 gives the
			' full-width space and flag 1 gives "済" or "◎".
			ssData = SelKeitou(pnt).Kigou & vbTab & SelKeitou(pnt).Meisyou & vbTab & KeitouSub.GetKeitouKikimei(SelKeitou(pnt).Syukei, SelKeitou(pnt).EG, True) & vbTab & IIf(typAck.gblIsPacGaichoKi(SelKeitou(pnt)), "○", "") & vbTab & IIf(SelKeitou(pnt).OndosaFlag <> 0, "○", "") & vbTab & Mid("　済", SelKeitou(pnt).SenteiFlag + 1, 1) & vbTab & Mid("　◎", SelKeitou(pnt).PrintFG + 1, 1)
			' The empty field lines up with the hidden sort column, and the record and identity
			' numbers follow in columns 8 and 9.
			ssData = ssData & vbTab & vbTab & CStr(SelKeitou(pnt).RecNo) & vbTab & SelKeitou(pnt).DiscrimNo
			' One row, ten columns starting at column 0, filled from the tab-separated string.
			AppUtilForDotNet.setSPDClip(spdMSelKeitou_Sheet1, Kcnt - 1, PVT_SEL_KEITOU_KIGO, 1, 10, ssData)
		Next Kcnt
		' Row 0 becomes active and selected after each redraw.
		spdMSelKeitou_Sheet1.SetActiveCell(0, 0)
		spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
		spdMSelKeitou.ResumeLayout()
		spdMSelKeitou.Enabled = True
		
		AppMain.GBLDebugTrace.ZZExit("PutSpdKeitou")
	End Sub
	
    ''' <summary>
    ''' Closing runs the FormClosed handler, which hands control back to the system list screen.
    ''' </summary>
    Private Sub cmdCLOSE_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdCLOSE.Click
        Me.Close()
    End Sub
	
	''' <summary>
	''' Deletes the selected system through CtrlDeleteKeitou; its result code is not used here and
	''' errors are only logged.
	''' </summary>
	Private Sub cmdDELETE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDELETE.Click
		Dim UPFLAG As Short
		
		On Error GoTo ErrorHandler
		
		AppMain.GBLDebugTrace.ZZStart("frmMSelKeito:cmdDELETE_Click")
		
		
		' Prompting, reloading and reselection all happen inside CtrlDeleteKeitou.
		UPFLAG = CtrlDeleteKeitou()
		
		Exit Sub
		
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
		
	End Sub
	
	Private Sub cmdNEW_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNEW.Click
		
		
		On Error GoTo ErrorHandler
		
		AppMain.GBLDebugTrace.ZZStart("frmMSelKeito:cmdNEW_Click")
		
		NewKEITOU()
		
		Exit Sub
		
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
		
	End Sub
	
	Private Sub cmdModify_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModify.Click
		
		
		On Error GoTo ErrorHandler
		
		AppMain.GBLDebugTrace.ZZStart("frmMSelKeito:cmdModify_Click")
		
		
		ModifyKEITOU()
		
		Exit Sub
		
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
		
	End Sub
	
    '----------------------------------------------------------------------------------------------
    'プロシージャ名　：　cmdSYOZOKU_Click
    'クリック時の処理：　所属室設定画面を表示する
    '----------------------------------------------------------------------------------------------
    Private Sub cmdSYOZOKU_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSYOZOKU.Click
        ' Opens room assignment for the selected system through BelongingRoom; errors are logged
        ' with TraceBack.
        Dim i As Short


        '============
        '   エラー時の処理の変更 2007.02.23
        On Error GoTo ErrorHandler
        '============
        AppMain.GBLDebugTrace.ZZStart("frmMSelKeito:cmdSYOZOKU_Click")

        i = BelongingRoom()

        Exit Sub

        '============
        '   エラー時の処理の変更 2007.02.23
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        '============
    End Sub
	
    '------------------------------------------------------------------------------------------------------
    'プロシージャ名　：　BelongingRoom
    '機能　　　　　　：　所属室設定
    '入力　　　　　　：無し
    '出力　　　　　　：GBL_CHAINFLAG   : 選定変数   100 戻り
    '                  GBL_CHAINFLAG   : 選定変数   101〜 進む
    '
    '関連するＳＵＢ　：無し
    '------------------------------------------------------------------------------------------------------
    Private Function BelongingRoom() As Short
        ' Starts room assignment for the selected system. The row is read first, the list is
        ' reloaded from disk, and the record for that row goes into GBL_KEITOU. Only in chain
        ' state 100 does the form hide and open the FCU or ACU room screen, raising the chain flag
        ' by 1 or 2. A negative result from the ACU screen is returned as-is.
        Dim temp As Short
        Dim bError As Short
        Dim blsel As FarPoint.Win.Spread.Model.CellRange

        AppMain.GBLDebugTrace.ZZEnt("BelongingRoom")

        '初期化
        bError = 0
        BelongingRoom = 0

        ' 系統情報テーブルから系統情報を取得する
        '(室負荷入力をする系統を決定する)
        If spdMSelKeitou_Sheet1.RowCount > 0 Then
            blsel = spdMSelKeitou_Sheet1.GetSelection(0)
            ' 1-based row of the selection, read before ReadKEITOU rebuilds iRecN.
            nowrec = blsel.Row + 1


            ' The list is reread from disk so the record handed to the room screen is the stored
            ' one.
            temp = ReadKEITOU()

            gblAce.GBL_KEITOU = SelKeitou(iRecN(nowrec))

            ' In other chain states the record is loaded but no screen opens.
            If gblAce.GBL_CHAINFLAG = 100 Then
                ' Marks the SDU context for the room screens; EndChildForm sets it back to False.
                TypAcsdu.gblIsSDU = True

                '親画面隠す
                Me.Hide()
                mSwitchHeader(False)

                '----------------------------------------------
                '    選定時画面への制御
                '----------------------------------------------
                Select Case gblAce.GBL_KEITOU.Syukei \ 10000
                    Case 1 'fcu
                        ' Category 1 gives chain state 101; EndChildForm later rounds it back to
                        ' 100.
                        gblAce.GBL_CHAINFLAG = gblAce.GBL_CHAINFLAG + 1
                        ACUInpRoom.FCU_InpRoom()

                    Case 2 'ac
                        ' Category 2 gives 102 and the ACU room screen; other categories open
                        ' nothing.
                        gblAce.GBL_CHAINFLAG = gblAce.GBL_CHAINFLAG + 2
                        temp = ACUInpRoom.ACU_InpRoom()
                        If temp < 0 Then
                            BelongingRoom = temp
                            GoTo BelongingRoom_Exit
                        End If
                End Select
            End If
        Else
            'Keitounumberが0つまり、系統がない場合
            MsgBox("系統がありませんので、所属室設定はできません。", MsgBoxStyle.Exclamation, "所属室設定")
        End If

        '終了
        If bError < 0 Then
            BelongingRoom = bError
        End If

BelongingRoom_Exit:
        AppMain.GBLDebugTrace.ZZExit("BelongingRoom " & CStr(BelongingRoom))
    End Function
	
	''' <summary>
	''' Fills the screen each time it is activated. The global and form-level selected-room lists
	''' are reset, the equipment name table and system list are read, the grid is drawn with row 0
	''' selected, the buttons are set, and the layout is applied. Returns True; if an error is
	''' logged on the way, it returns False, the default.
	''' </summary>
	Public Function Activate_Renamed() As Boolean
		
		On Error GoTo ErrorHandler
		
		AppMain.GBLDebugTrace.ZZStart("frmMSelKeito:Init")
		
		Dim act As Boolean
		
		Dim temp As Short
		Dim imax As Short
		
		act = True
		
		'----------------------------------------------------------------
		' 選定室一覧を初期化
		'----------------------------------------------------------------
		For imax = 1 To gblAce.GBL_SelRoomNum
			' Each used global entry is overwritten with template entry 0 before the count is
			' reset.
			gblAce.GBL_SELROOM(imax) = gblAce.GBL_SELROOM(0)
		Next imax
        gblAce.GBL_SelRoomNum = 0

        ' 2020/01/27 新電算対応(VARIANT構造体の１つに統合) -----------------------------------------------
        '----------------------------------------------------------------
        '     所属室設定一覧を初期化
        '----------------------------------------------------------------
        PVT_SELROOM(0).ACFlag = 0
        ' Entry 0 is set to zeros and empty strings and then copied into every one of the 1000
        ' slots.
        PVT_SELROOM(0).ACFlagM = 0
        PVT_SELROOM(0).DiscrimNo = 0
        PVT_SELROOM(0).DiscrimNoM = 0
        PVT_SELROOM(0).OA = 0
        PVT_SELROOM(0).RecNo = 0
        PVT_SELROOM(0).ROOM = ""
        PVT_SELROOM(0).ROOMA = 0
        PVT_SELROOM(0).ROOMM = ""
        PVT_SELROOM(0).ROOMS = 0
        PVT_SELROOM(0).SelFlag = 0
        PVT_SELROOM(0).SelFlagM = 0
        For imax = 1 To 1000
            PVT_SELROOM(imax) = PVT_SELROOM(0)
        Next imax
        ' An empty form-level list lets SetPrnRoom start appending from index 1.
        PVT_SelRoomNum = 0
        ' End of 2020/01/27 ------------------------------------------------------------------------------

        '機器名テーブル読み込み
        temp = KeitouSub.ReadKikimeiTable()
        '空調機器系統マスター読み込み
        temp = ReadKEITOU()
        '空調機器系統データ表示
        PutSpdKeitou()
        ' PutSpdKeitou already does this; the first row is current when the screen opens.
        spdMSelKeitou_Sheet1.SetActiveCell(0, 0)
        spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
        SetButtonEnabled(True)
        FrmActivateFlag = 1

        Resize_Renamed()

        ' DoEvents lets the layout take effect before the grid is made visible and focused.
        System.Windows.Forms.Application.DoEvents()

        spdMSelKeitou.Visible = True
        spdMSelKeitou.Focus()

        Return act

ErrorHandler: 
        AppMain.GBLDebugTrace.TraceBack()
    End Function
	
	''' <summary>
	''' Prepares the screen before Activate_Renamed: it initializes work records, snapshots
	''' GBL_KEITOU as the parent system, shows the parent's symbol and name in the header, and
	''' derives ISYU and Cg from the chain flag. It hides the grid and disables the buttons until
	''' the list is loaded.
	''' </summary>
	Public Sub FormLoad()
		
		On Error GoTo ErrorHandler
		
		AppMain.GBLDebugTrace.ZZStart("frmMSelKeito:Form_Load")
		
		Dim i As Short
		Dim sBuff As String
		
		
		'----------------------------------------------------------------
		'    構造体の初期化
		'----------------------------------------------------------------
		ROOMDATA.Initialize()
		ROOMZONE.Initialize()
		For i = 0 To 5
			FCUDATA(i).Initialize()
		Next i
		
		
		' The parent snapshot's DiscrimNo is the filter every list rebuild uses, and FormClosed
		' copies it back into GBL_KEITOU.
		gblAce.GBL_KEITOU_SDUP = gblAce.GBL_KEITOU
		
		frmACE._stbHeading_Panel6.Text = gblAce.GBL_KEITOU_SDUP.Kigou
		frmACE._stbHeading_Panel8.Text = gblAce.GBL_KEITOU_SDUP.Meisyou
		' True shows the four SDU header items and hides the four normal ones.
		Call mSwitchHeader(True)
		
		AppUtilForDotNet.setSPDDefaultCursor(spdMSelKeitou)
		
		spdMSelKeitou.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
		
		FrmActivateFlag = False
		
		
		PVT_Sentei = 0
		
		cmdCLOSE.Visible = False
		spdMSelKeitou.Visible = False
		PopupMPrnKeito_Select1.Visible = False
		PopupMPrnKeito_Select2.Visible = False
		' For example chain flag 153 gives ISYU 3 and Cg 150; 100 gives Cg 100 and ISYU is forced
		' to 0.
		ISYU = gblAce.GBL_CHAINFLAG Mod 10
		Cg = Int(gblAce.GBL_CHAINFLAG / 10) * 10
		If Cg <> 150 Then
			ISYU = 0
		End If
		
		sBuff = "空調機器の算定  《系統の選択と設定》"
		Me.Text = sBuff
		Init_spdMSelKeitou()
        ' All buttons start disabled; Activate_Renamed enables them once the list is loaded.
        SetButtonEnabled(False)
        _pnlButton_0.Visible = True
		cmdGoPrint.Visible = False
		cmdNEW.Visible = True
		cmdModify.Visible = True
		cmdDELETE.Visible = True
		cmdSYOZOKU.Visible = True
		cmdCLOSE.Text = "閉じる"
		
		AppUtilForDotNet.setSPDDefaultCursor(spdMSelKeitou)
		
        AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)
		Exit Sub
		
ErrorHandler: 
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Stretches the form over the MDI client area and gives the grid the space left above the
    ''' bottom panel and status bar, with a minimum of 594 by 357 scaled by DPI.
    ''' </summary>
    Public Sub Resize_Renamed()
        Dim l As Integer
        Dim t As Integer
        Dim w As Integer
        Dim h As Integer

        If IsInitializing Then
            Return
        End If

        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            ' The form always sits at the top-left of the MDI client and matches its size.
            Call Me.SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)
            '右
            w = ClientRectangle.Width
            ' For example a horizontal DPI factor of 1.5 gives a minimum width of 891.
            If w < 594 * DPIUtil.GBL_DPIFactorX Then
                w = 594 * DPIUtil.GBL_DPIFactorX
            End If

            '下
            h = Me.ClientRectangle.Height
            If h < 357 * DPIUtil.GBL_DPIFactorY Then
                h = 357 * DPIUtil.GBL_DPIFactorY
            End If
            ' The bottom panel height and a 3-pixel scaled gap are taken off before the grid box
            ' is computed.
            h = h - pnlUnderR.Height - 3 * DPIUtil.GBL_DPIFactorY

            ' The grid keeps its own left and top; width and height are what remains after them
            ' and the status bar.
            Call Resize_spdMSelKeitou(spdMSelKeitou.Left, spdMSelKeitou.Top, w - spdMSelKeitou.Left, h - spdMSelKeitou.Top - StatusBar1.Height)
        End If

        ' The close button becomes visible after the first layout pass, even when the form is
        ' minimized; FormLoad hides it.
        cmdCLOSE.Visible = True
    End Sub
	
	''' <summary>
	''' On close the chain flag goes back to its tens value, GBL_KEITOU is restored from the parent
	''' snapshot, and the normal header is shown before control returns to the system list screen.
	''' </summary>
	Private Sub frmMSelKeito_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
		AppMain.GBLDebugTrace.ZZStart("frmMSelKeito:Form_Unload")
		
		gblAce.GBL_CHAINFLAG = Int(gblAce.GBL_CHAINFLAG / 10) * 10
		' Restores the parent system that FormLoad copied, undoing any selection made on this
		' screen.
		gblAce.GBL_KEITOU = gblAce.GBL_KEITOU_SDUP
		Call mSwitchHeader(False)
		
		Me.Hide()
		' Control passes back to the system list screen through its EndChildForm.
		Call frmMSelKeito.EndChildForm(False)
		
	End Sub
	
	
	''' <summary>
	''' Double-clicking a data row starts room assignment in chain states 100 and 300; a header
	''' double-click is cancelled.
	''' </summary>
	Private Sub spdMSelKeitou_CellDoubleClick(ByVal EventSender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdMSelKeitou.CellDoubleClick
		Dim temp As Short
		
		On Error GoTo ErrorHandler
		
		AppMain.GBLDebugTrace.ZZStart("frmMSelKeito:spdMSelKeitou_DblClick")
		If eventArgs.ColumnHeader Then
            eventArgs.Cancel = True
            Return
        End If

		If eventArgs.Row >= 0 Then '2018.11.6
			' BelongingRoom itself opens a screen only in state 100.
			If gblAce.GBL_CHAINFLAG = 100 Or gblAce.GBL_CHAINFLAG = 300 Then
				temp = BelongingRoom()
			Else
			End If
		End If
		
		Exit Sub
		
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Enter on the grid acts only when Cg is 100 or 300: state 300 starts room assignment and
	''' other states open the modify screen.
	''' </summary>
	Private Sub spdMSelKeitou_KeyPress(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.KeyPressEventArgs) Handles spdMSelKeitou.KeyPress
		
		Dim posidata As FarPoint.Win.Spread.Model.CellRange
		
		posidata = spdMSelKeitou_Sheet1.GetSelection(0)
		
		' Character code 13 is the carriage return sent by Enter.
		If Asc(EventArgs.KeyChar) = 13 And (Cg = 100 Or Cg = 300) Then
			If gblAce.GBL_CHAINFLAG = 300 Then
				BelongingRoom()
			Else
				cmdModify_Click(cmdModify, New System.EventArgs())
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' Merges the global selected-room list into the form-level one. A room matching an entry on
	''' RecNo, room symbol and room name replaces that entry; any other room is appended. For
	''' example global rooms A and B with form list A update A and append B, giving a count of 2.
	''' </summary>
	Private Sub SetPrnRoom()
		Dim Rcnt As Short
		Dim Pcnt As Short
		Dim SameFlag As Boolean
		
		For Rcnt = 1 To gblAce.GBL_SelRoomNum
			SameFlag = True
            For Pcnt = 1 To PVT_SelRoomNum '2018.11.12
				' All three fields must match; a room with the same record number but a different
				' symbol or name is added as a new entry.
				If gblAce.GBL_SELROOM(Rcnt).RecNo = PVT_SELROOM(Pcnt).RecNo And gblAce.GBL_SELROOM(Rcnt).ROOMM = PVT_SELROOM(Pcnt).ROOMM And gblAce.GBL_SELROOM(Rcnt).ROOM = PVT_SELROOM(Pcnt).ROOM Then
					PVT_SELROOM(Pcnt) = gblAce.GBL_SELROOM(Rcnt)
					SameFlag = False
					Exit For
				End If
			Next Pcnt
			If SameFlag Then
                PVT_SelRoomNum = PVT_SelRoomNum + 1
				PVT_SELROOM(PVT_SelRoomNum) = gblAce.GBL_SELROOM(Rcnt)
			End If
		Next Rcnt
	End Sub
	
	
	''' <summary>
	''' On right click outside edit mode, records the selected rows and attaches the popup menu that
	''' fits the chain state. The context menu is cleared first, so a menu shows only when a branch
	''' below assigns one.
	''' </summary>
	Private Sub spdMSelKeitou_CellClick(ByVal EventSender As Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdMSelKeitou.CellClick
		
		On Error GoTo ErrorHandler
		
		AppMain.GBLDebugTrace.ZZStart("frmMSelKeito: spdMSelKeitou_CellClick ")
		
		
		Dim pRowCount As Integer
		
		Dim Scnt As Integer
		Dim Rcnt As Integer
        Dim blsel As FarPoint.Win.Spread.Model.CellRange()
        Dim pselc As Integer
        spdMSelKeitou.ContextMenuStrip = Nothing
        If EventArgs.ColumnHeader Then
            EventArgs.Cancel = True
            Exit Sub
        End If
		If Not spdMSelKeitou.EditMode Then
			If EventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                ' The selected row numbers are stored 1-based; a range starting at row index 2
                ' with 3 rows gives 3, 4 and 5.
                blsel = spdMSelKeitou_Sheet1.GetSelections()
                pselc = spdMSelKeitou_Sheet1.SelectionCount
                PVT_SelectRowNum = 0
                For Scnt = 1 To pselc
                    pRowCount = blsel(Scnt - 1).RowCount
                    For Rcnt = 1 To pRowCount
                        PVT_SelectRowNum = PVT_SelectRowNum + 1
                        PVT_SelectRow(PVT_SelectRowNum) = blsel(Scnt - 1).Row + Rcnt
                    Next
                Next
                ' A multi-row first range gets the print menu with both items enabled, but only
                ' outside chain states 100 and 300.
                If blsel(0).RowCount > 1 Then
                    If gblAce.GBL_CHAINFLAG <> 100 And gblAce.GBL_CHAINFLAG <> 300 Then '2019.10.16
                        PopupMPrnKeito_Select0.Visible = True
                        PopupMPrnKeito_Select1.Visible = True
                        ToolStripSeparator2.Visible = False
                        PopupMPrnKeito_Select2.Visible = False
                        PopupMPrnKeito_Select0.Enabled = True
                        PopupMPrnKeito_Select1.Enabled = True
                        spdMSelKeitou.ContextMenuStrip = PopupMPrnKeito
                    End If

                Else
                    ' If the clicked row is not already selected, the selection moves to that
                    ' whole row so the menu acts on it.
                    If spdMSelKeitou_Sheet1.IsSelected(EventArgs.Row, spdMSelKeitou_Sheet1.ActiveColumnIndex) Then
                    Else
                        spdMSelKeitou_Sheet1.ClearSelection()
                        spdMSelKeitou_Sheet1.SetActiveCell(EventArgs.Row, 0)
                        spdMSelKeitou_Sheet1.AddSelection(EventArgs.Row, 0, 1, spdMSelKeitou_Sheet1.ColumnCount)
                    End If
                    ' Chain state 100 gets the edit menu.
                    If gblAce.GBL_CHAINFLAG = 100 Then
                        spdMSelKeitou.ContextMenuStrip = PopupMSelKeito
                    ElseIf gblAce.GBL_CHAINFLAG = 300 Then
                        ' In chain state 300 the first four edit items and their separator are
                        ' hidden.
                        PopupMSelKeito_Edit0.Visible = False
                        PopupMSelKeito_Edit1.Visible = False
                        PopupMSelKeito_Edit2.Visible = False
                        PopupMSelKeito_Edit3.Visible = False
                        ToolStripSeparator1.Visible = False
                    Else
                        ' The print menu enables only one of its first two items, chosen by the
                        ' row's print flag: item 0 when the flag is 0, item 1 when it is set.
                        If SelKeitou(iRecN(EventArgs.Row + 1)).PrintFG = 0 Then '2018.10.03
                            PopupMPrnKeito_Select0.Visible = True
                            PopupMPrnKeito_Select1.Visible = True
                            ToolStripSeparator2.Visible = False
                            PopupMPrnKeito_Select2.Visible = False
                            PopupMPrnKeito_Select0.Enabled = True
                            PopupMPrnKeito_Select1.Enabled = False
                        Else
                            PopupMPrnKeito_Select0.Visible = True
                            PopupMPrnKeito_Select1.Visible = True
                            ToolStripSeparator2.Visible = False
                            PopupMPrnKeito_Select2.Visible = False
                            PopupMPrnKeito_Select0.Enabled = False
                            PopupMPrnKeito_Select1.Enabled = True
                        End If
                        ' Chain state 158 also shows the third print item and its separator.
                        If gblAce.GBL_CHAINFLAG = 158 Then
                            ToolStripSeparator2.Visible = True
                            PopupMPrnKeito_Select2.Visible = True
                        End If
                        spdMSelKeitou.ContextMenuStrip = PopupMPrnKeito
                    End If
                End If
            End If
		End If
		
		Exit Sub
		
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
		
	End Sub
	
	''' <summary>
	''' Reads one room of the global selected-room list with its zone record and counts it in
	''' PVT_Sentei when none of its five zones is in use, unselected and a calculation target. A
	''' failed read is not counted.
	''' </summary>
	Private Sub GetRoom(ByRef NoRm As Short)
		Dim wFileNo As Short
		Dim errcode As Short
		Dim Ret As Short
		Dim iZoneMatch As Short
		Dim icnt As Short
		Dim rmdata As typAcr.RoomConditionRec
		Dim zndata As typAcz.RoomZoneRec
		
		AppMain.GBLDebugTrace.ZZEnt("GetRoom")
		
		rmdata.Initialize()
		zndata.Initialize()
		
		errcode = 0 '2018.11.6
		
		'------------------------
		Ret = SelRoomSub.RdWtRoom(1, 11, wFileNo, gblAce.GBL_SELROOM(NoRm).RecNo, rmdata, zndata)
		
		If Ret < 0 Then
			errcode = Ret '2018.11.6
		Else
			' Zones 0 to 4 are checked in order and the scan stops at the first zone still open.
			iZoneMatch = 0
			icnt = 0
			Do 
				' A zone is open when DirectNo is not -1, its selection flag is 0 and
				' ChkSanteiTaishou accepts it.
				If zndata.Zone(icnt).DirectNo <> -1 And zndata.SenteiFlag(icnt) = 0 And AceMInpRoom.ChkSanteiTaishou(zndata.Zone(icnt)) Then
					iZoneMatch = 1
					Exit Do
				End If
				icnt = icnt + 1
			Loop While icnt <= 4
			If iZoneMatch = 0 Then
				PVT_Sentei = PVT_Sentei + 1
			End If
		End If
		'------------------------
		
		AppMain.GBLDebugTrace.ZZExit("GetRoom")
		
	End Sub
	
	''' <summary>
	''' Routes each edit popup item to the matching button handler, so menu and buttons share the
	''' same checks and error logging.
	''' </summary>
	Private Sub PopupMSelKeito_Edit_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles PopupMSelKeito_Edit4.Click, PopupMSelKeito_Edit3.Click, PopupMSelKeito_Edit2.Click, PopupMSelKeito_Edit1.Click, PopupMSelKeito_Edit0.Click
		
		If EventSender Is PopupMSelKeito_Edit0 Then
			Call cmdNEW_Click(cmdNEW, New System.EventArgs())
        ElseIf EventSender Is PopupMSelKeito_Edit1 Then
            Call cmdModify_Click(cmdModify, New System.EventArgs())
        ElseIf EventSender Is PopupMSelKeito_Edit2 Then
            Call cmdDELETE_Click(cmdDELETE, New System.EventArgs())
        ElseIf EventSender Is PopupMSelKeito_Edit3 Then
            Call cmdSYOZOKU_Click(cmdSYOZOKU, New System.EventArgs())
        ElseIf EventSender Is PopupMSelKeito_Edit4 Then
            '2017.09.26 更新情報を反映
            '問合せ番号：170830162114
            ' デシカント外調機算定の追加対応
            Call cmdGoAC_Click(cmdGoAC, New System.EventArgs())
        End If
    End Sub
	

	
	''' <summary>
	''' Scales the form for DPI once on the first Load.
	''' </summary>
	Private Sub frmMSelKeito_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' MDI子の時の対策
		If Not PVTDPIResize Then
			DPIUtil.AllResizeByDPI(Me, False)
			PVTDPIResize = True
		End If
	End Sub
	
    '--------------------------------------------------------------------------------
    ' 機能      : デシカント外調機の算定
    ' 返り値    :
    ' 機能説明  :
    ' 備考      :
    '--------------------------------------------------------------------------------
    Private Sub cmdGoAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoAC.Click
        ' Opens the desiccant outdoor-unit screen, but only if at least one listed system has
        ' rooms. The form hides, the normal header comes back, and the system list is handed over
        ' before the target screen loads.
        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZStart("cmdGoAC_Click")

        If Not mblCmdGoAC_Enabled() Then
            MsgBox("所属室設定がされている系統が無いため、" & vbCr & "デシカント外調機の算定はできません。", MsgBoxStyle.Exclamation, "デシカント外調機の算定")
            Exit Sub
        End If

        Hide()
        With frmMSDU
            mSwitchHeader(False)
            ' SelKeitou, KeitouNum and iRecN go to the target screen before its FormLoad so it
            ' starts from the same filtered list.
            .gSetArg(SelKeitou, KeitouNum, iRecN)
            .FormLoad()
            .Show()
            .FormActivate()
        End With

        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    '--------------------------------------------------------------------------------
    ' 機能      : 所属室の未選定ゾーンがあるかどうかをチェック
    ' 返り値    : 未選定ゾーンが無ければTrue
    ' 機能説明  :
    ' 備考      : モジュールレベルで使用されていた変数をローカル変数にしました
    '--------------------------------------------------------------------------------
    Private Function mblCheckZoneSentei() As Boolean
        ' Checks each listed system for rooms that still have an open target zone, stopping at the
        ' first system that fails. It shows a message naming the system, floor, room symbol and
        ' room name. Returns True when every system passes; if an error is logged, the result is
        ' the default False.
        Dim blErrFlag As Boolean = False
        Dim ErrMsg As String
        Dim ErrMsgP As String
        Dim pKai As String
        Dim pKigou As String
        Dim pMeisyo As String
        Dim iHoui As Short
        Dim iCount As Short
        Dim ChkKeitou As typAck.KeitouInformRec
        Dim iRet As Short
        Dim SelRoom(1000) As typAcselrom.SelRoomRec
        Dim iRoom As Short

        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZStart("mblCheckZoneSentei")

        ' 選定室一覧の読み込み
        iRet = ReadSelRoomData(SelRoom, iRoom)
        ' 選定ゾーン確認
        For iCount = 1 To KeitouNum
            ' Systems are checked in grid order through iRecN.
            ChkKeitou = SelKeitou(iRecN(iCount))
            ' The room list from ReadSelRoomData is passed in, so the check uses this call's own
            ' room data rather than the form-level list.
            blErrFlag = AllMinFlagCheck_Unit(ChkKeitou, pKai, pKigou, pMeisyo, iHoui, SelRoom, iRoom)
            If Not blErrFlag Then
                ErrMsg = "系統記号「%00」" & _
                         " 階「%01」" & _
                         " 室記号「%02」" & _
                         " 室名称「%03」"
                ' Categories 1 and 2 add a second line about changed room loads; others show only
                ' the first line.
                Select Case ChkKeitou.Syukei \ 10000
                    Case 1, 2
                        ErrMsgP = "所属する部屋の熱負荷が変更になっています。" & vbCr & vbLf & _
                                  "先に各室負荷の修正画面で各室の負荷を確認して下さい。"
                End Select
                ' メッセージ　キーワード置換
                ErrMsg = Replace(ErrMsg, "%00", RTrim(ChkKeitou.Kigou))
                ' Each placeholder %00 to %03 is replaced once with the values the check returned.
                ErrMsg = Replace(ErrMsg, "%01", pKai)
                ErrMsg = Replace(ErrMsg, "%02", pKigou)
                ErrMsg = Replace(ErrMsg, "%03", pMeisyo)
                ' 選定ゾーンのチェックが失敗したらメッセージを表示し次の系統は探さない
                MsgBox(ErrMsg & vbCrLf & ErrMsgP, MsgBoxStyle.Exclamation, "空調機の算定")
                Exit For
            End If
        Next
        ' 戻り値
        Return blErrFlag

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Function
''' <summary>
''' Looks through the room list for rooms whose main system number equals the system's, counting
''' target zones into piHouiCnt and looking for a zone still open. The first open zone makes it
''' return False with that room's floor, symbol and name; no open zone returns True. A failed room
''' read leaves False with empty names. The array and count parameters share names with form fields
''' but refer to the arguments.
''' </summary>
Public Function AllMinFlagCheck_Unit(ByRef KEITOU As typAck.KeitouInformRec, ByRef pcKai As String, ByRef pcKigou As String, ByRef pcMeisyou As String, ByRef piHouiCnt As Short, ByRef PVT_SELROOM() As typAcselrom.SelRoomRec, ByVal PVT_SelRoomNum As Short) As Boolean
    Dim icnt As Short
    Dim rmcd As typAcr.RoomConditionRec
    Dim zoncd As typAcz.RoomZoneRec
    Dim temp As Short
    Dim errcode As Short
    Dim ZCNT As Short
    Dim OportSet As Short
    Dim n As Short

    AppMain.GBLDebugTrace.ZZEnt("AllMinFlagCheck_Unit")

    OportSet = 0

    rmcd = New typAcr.RoomConditionRec
    zoncd = New typAcz.RoomZoneRec

    rmcd.Initialize()
    zoncd.Initialize()

    pcKai = ""
    pcKigou = ""
    pcMeisyou = ""

    piHouiCnt = 0

    ' False is also the result if a room read fails.
    AllMinFlagCheck_Unit = False

    For n = 1 To PVT_SelRoomNum

        ' Only the main system number is compared; rooms holding the system as their sub system
        ' are not checked.
        If KEITOU.DiscrimNo = PVT_SELROOM(n).DiscrimNo Then

            '選定室一覧ループ
            '室読み込み
            errcode = SelRoomSub.RdWtRoom(1, 11, icnt, PVT_SELROOM(n).RecNo, rmcd, zoncd)

            If errcode < 0 Then
                temp = errcode
                GoTo AllMinFlagCheck_Unit_Exit
            End If

            ' The count grows across rooms until an open zone stops the scan; for example 2 target
            ' zones in the first room and 1 in the second give 3.
            For ZCNT = 0 To 4
                If AceMInpRoom.ChkSanteiTaishou(zoncd.Zone(ZCNT)) Then
                    piHouiCnt = piHouiCnt + 1
                End If
            Next ZCNT
            For ZCNT = 0 To 4
                ' The open-zone test is the same one GetRoom uses.
                If zoncd.Zone(ZCNT).DirectNo <> -1 And zoncd.SenteiFlag(ZCNT) = 0 And AceMInpRoom.ChkSanteiTaishou(zoncd.Zone(ZCNT)) Then
                    OportSet = 1
                    pcKai = Trim(rmcd.ROOM.Kai)
                    pcKigou = Trim(rmcd.ROOM.Kigou)
                    pcMeisyou = Trim(rmcd.ROOM.Meisyou)
                    Exit For
                End If
            Next ZCNT
            ' The first open zone ends the room loop, so the names reported are from that room.
            If OportSet = 1 Then
                Exit For
            End If

            '選定室一覧ループ
        End If
    Next
    If OportSet = 1 Then
        AllMinFlagCheck_Unit = False
    Else
        AllMinFlagCheck_Unit = True
    End If

AllMinFlagCheck_Unit_Exit:
    AppMain.GBLDebugTrace.ZZExit("AllMinFlagCheck_Unit")
End Function
    '--------------------------------------------------------------------------------
    ' 機能      : 選定された空調室を読み込む
    ' 返り値    : エラー情報
    ' 機能説明  :
    ' 備考      :
    '--------------------------------------------------------------------------------
    Private Function ReadSelRoomData(ByRef selr() As typAcselrom.SelRoomRec, ByRef Num As Short) As Short
        ' Reads every room record in the .ROM working file and appends those with Cond 1 or 3 to
        ' selr starting at index 1, storing their names, area, record number, main and sub system
        ' numbers and OA; Num receives the count. For example if only records 2 and 4 qualify,
        ' selr(1) is room 2, selr(2) is room 4 and Num is 2.
        Dim iroom As Short
        Dim buff As String
        Dim temp As Short
        Dim son_room As Short
        Dim numroom As Short
        Dim roomng As Short
        Dim sko As typAcselrom.SelRoomRec
        Dim rom As typAcr.RoomConditionRec

        temp = 0

        '********
        'エラー時の処理の変更 2007.02.23
        '********
        On Error GoTo ReadSelRoomData_Err

        AppMain.GBLDebugTrace.ZZEnt("ReadSelRoomData")

        ' ｱﾛｹｰｼｮﾝ
        rom = New typAcr.RoomConditionRec

        ' 初期化
        rom.Initialize()

        '-----------------------------------------------
        ' 室負荷レコード読み込み
        '-----------------------------------------------
        ' ファイルオープン
        buff = gblAce.GBL_WorkingDirectory & ".ROM"
        ' Same file and record length as CancelROOM.
        roomng = FILOPEN.FileOpenMan(buff, "RAND_RW", typAcr.RoomConditionRecLength)
        If roomng < 0 Then
            temp = -1
        Else
            ' Room count is the file length divided by the record length.
            numroom = LOF(roomng) / typAcr.RoomConditionRecLength
            son_room = 0
            For iroom = 1 To numroom

                rom.ROOM.Kai = ""
                rom.ROOM.Kigou = ""
                rom.ROOM.Meisyou = ""

                ' 室読み込み
                FileGet(roomng, rom, iroom)

                ' The flag and system fields of the work record are reset for each room before it
                ' may be stored.
                sko.DiscrimNo = 0
                sko.DiscrimNoM = 0
                sko.SelFlag = 0
                sko.ACFlag = 0
                sko.SelFlagM = 0
                sko.ACFlagM = 0

                ' Rooms with any other Cond value are skipped.
                If rom.Cond = 1 Or rom.Cond = 3 Then
                    sko.ROOMS = rom.ROOM.Kai
                    sko.ROOMM = rom.ROOM.Kigou
                    sko.ROOM = rom.ROOM.Meisyou
                    sko.ROOMA = rom.ROOM.MENSEKI
                    sko.RecNo = iroom
                    sko.DiscrimNo = rom.ACN.DiscrimNo
                    sko.DiscrimNoM = rom.ACN.DiscrimNoM
                    sko.OA = rom.ACN.OA

                    ' Entries are packed from index 1, so a skipped room leaves no gap.
                    son_room = son_room + 1
                    selr(son_room) = sko
                End If
            Next iroom

            FileClose(roomng)
            roomng = 0

            Num = son_room

            ' -----------------------------------------------
            ' 正常終了
            ' -----------------------------------------------

            ReadSelRoomData = temp
        End If

        AppMain.GBLDebugTrace.ZZExit("ReadSelRoomData " & CStr(temp))
        Exit Function

        '---------------------------------------------------------
        ' エラー処理
        ' エラー発生時の対処  2007.02.23
        '---------------------------------------------------------
ReadSelRoomData_Err:
        If roomng > 0 Then
            FileClose(roomng)
        End If
        temp = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Function

	
	''' <summary>
	''' Returns True when any listed system has at least one room; only rows 1 to KeitouNum of iRecN
	''' are checked.
	''' </summary>
	Private Function mblCmdGoAC_Enabled() As Boolean
	'--------------------------------------------------------------------------------
	' 機能      : 所属室設定がされた系統があるかどうか？
	' 返り値    : True     所属室設定の実行があった
	'             False    所属室設定の実行はなかった
	' 機能説明  :
	' 備考      :
	'--------------------------------------------------------------------------------
		Dim iCount As Short
		Dim blOK As Boolean
		
		blOK = False
		
        AppMain.GBLDebugTrace.ZZEnt("mblCmdGoAC_Enabled")
		
		For iCount = 1 To KeitouNum
			If SelKeitou(iRecN(iCount)).RoomNum > 0 Then
				blOK = True
				Exit For
			End If
		Next iCount
		
		mblCmdGoAC_Enabled = blOK
		
        AppMain.GBLDebugTrace.ZZExit("mblCmdGoAC_Enabled")
    End Function
	
	''' <summary>
	''' True shows status bar items 4 to 7 and hides 0 to 3; False does the reverse.
	''' </summary>
	Private Sub mSwitchHeader(ByVal pblSDU As Boolean)
	'-------------------------------------------------------------------------------
	' 機能      : ヘッダを切り替える
	' 返り値    :
	' 機能説明  :
	' 備考      :
	'-------------------------------------------------------------------------------
		Dim ivis As Short
		
        AppMain.GBLDebugTrace.ZZEnt("mSwitchHeader")
		
		' 通常ヘッダの表示非表示
		For ivis = 0 To 3
            ' Items 0 to 3 are the normal header and are shown only when pblSDU is False.
            frmACE.stbHeading.Items.Item(ivis).Visible = Not pblSDU
		Next ivis
		
		' SDUヘッダの表示非表示
		For ivis = 4 To 7
			frmACE.stbHeading.Items(ivis).Visible = pblSDU
		Next ivis
		
		AppMain.GBLDebugTrace.ZZExit("mSwitchHeader")
    End Sub
End Class
