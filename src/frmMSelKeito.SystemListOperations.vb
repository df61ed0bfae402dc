' Manages the air-conditioning system list shown in the spdMSelKeitou grid. ReadKEITOU loads the
' SelKeitou slots from the working ".KEI" file and builds one key per slot with MkSortKeitouData
' into lstMKeitouSort. It then fills iRecN in list order, so grid row r (0-based) shows
' SelKeitou(iRecN(r + 1)), and sets KeitouNum to the number of rows. GetSelKEITOU, ModifyKEITOU
' and PrnSelectKEITOU all rely on that mapping, so ReadKEITOU has to run first. ModifyKEITOU and
' NewKEITOU put a record into gblAce.GBL_KEITOU and hand over to frmMInpKeito;
' Resize_spdMSelKeitou sizes the grid to whole rows.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread

Partial Friend Class frmMSelKeito
	Inherits System.Windows.Forms.Form

    '*********************************************************************************
    '	機　　能：表示されている系統のスプレッドのセルを選択色にする
    '	返　　値：なし
    '
    '	備　　考：
    '*********************************************************************************
    Private Sub GetSelKEITOU()
        Dim DebugTrace As DebugTrace = AppMain.GBLDebugTrace
        DebugTrace.ZZEnt("GetSelKEITOU")
        Dim I, SelectRow As Short

        ' Falls back to the first row when no displayed system has the Kigou of gblAce.GBL_KEITOU,
        ' so there is always an active cell.
        SelectRow = 1
        ' Only rows 1 to KeitouNum are searched, because iRecN holds valid record numbers only up
        ' to that count.
        For I = 1 To KeitouNum
            If SelKeitou(iRecN(I)).Kigou = gblAce.GBL_KEITOU.Kigou Then
                SelectRow = I
                Exit For
            End If
        Next I

        ' SelectRow is 1-based like iRecN, while the sheet is 0-based, so every grid call
        ' subtracts 1.
        spdMSelKeitou_Sheet1.SetActiveCell(SelectRow - 1, 0)
        spdMSelKeitou_Sheet1.AddSelection(SelectRow - 1, 0, 1, 1) 'アクティブなセルおよび開始点のセルと終了点のセルを含む範囲を選別します。

        ' The viewport is moved only when the selected row lies below or above the visible rows; a
        ' row already in view leaves the scroll position alone.
        If SelectRow - 1 > spdMSelKeitou.GetViewportBottomRow(0) Then
            spdMSelKeitou.SetViewportTopRow(0, SelectRow - 1) '先頭に表示されていた行位置をセットする
        End If
        If SelectRow - 1 < spdMSelKeitou.GetViewportTopRow(0) Then
            spdMSelKeitou.SetViewportTopRow(0, SelectRow - 1) '先頭に表示されていた行位置をセットする
        End If

        spdMSelKeitou.ShowRow(0, SelectRow - 1, FarPoint.Win.Spread.VerticalPosition.Nearest) 'グリッドのプロパティ（グリッドのスクロールプロパティ（グリッドのスクロールプロパティ）

        DebugTrace.ZZExit("GetSelKEITOU")
    End Sub

    '*********************************************************************************
    '	機　　能：ソートされている室データから標示データを作る
    '	返　　値：なし
    '
    '	備　　考：
    '*********************************************************************************
    Private Function MkSortKeitouData(ByRef KeitouIn As typAck.KeitouInformRec, ByRef i As Short) As String
        Dim DebugTrace As DebugTrace = AppMain.GBLDebugTrace
        DebugTrace.ZZEnt("MkSortKeitouData")
        Dim CPrefix As Integer '系統種別
        Dim CKey As String
        Dim temKey As String

        ' Integer division keeps the kind digits of Syukei: 23456 gives 2, and the filler value
        ' 999003 given to empty slots gives 99, so the prefix becomes 990000.
        CPrefix = KeitouIn.Syukei \ 10000
        ' Kind 1 is given the same prefix as kind 5, so both share a key position: Syukei 12345
        ' gives 1, then 5, then "50000".
        If CPrefix = 1 Then CPrefix = 5
        CPrefix = CPrefix * 10000
        temKey = CStr(CPrefix)

        '印刷する系統、印刷しない系統、マネーにいる系統
        '文字列の1文字目にCPreFixの10(HEX)を付加する
        CKey = (temKey & ReformStr.Reform(KeitouIn.Kigou, 10)) & Chr(10)

        '選択順に並べるための処理
        CKey = CKey & Strings.Right(CStr(10000 + i), 3)

        'データを設定する
        CKey = CKey & Chr(&HB) & KeitouIn.DiscrimNo
        ' Chr(11) and Chr(12) delimit DiscrimNo, so ReadKEITOU can cut it out as the text between
        ' these two characters.
        CKey = CKey & Chr(&HC) & KeitouIn.Kigou
        MkSortKeitouData = CKey
        DebugTrace.ZZExit("MkSortKeitouData")

    End Function

    '*********************************************************************************
    '	機　　能：選択された系統の系統情報修正を行う。
    '	返　　値：なし
    '
    '	備　　考：
    '*********************************************************************************
    Private Sub ModifyKEITOU()
        Dim DebugTrace As DebugTrace = AppMain.GBLDebugTrace
        DebugTrace.ZZEnt("ModifyKEITOU")

        ' An empty grid has no selection to read, so it shows a message instead.
        If spdMSelKeitou_Sheet1.RowCount > 0 Then
            Me.Hide()
            Dim rng As FarPoint.Win.Spread.Model.CellRange
            ' Only the first selection block is used; its top row plus 1 converts the 0-based grid
            ' row to the 1-based iRecN index.
            rng = spdMSelKeitou_Sheet1.GetSelection(0)
            ' nowrec is shared form state and holds the 1-based row being edited.
            nowrec = CShort(rng.Row + 1)
            gblAce.GBL_KEITOU = SelKeitou(iRecN(nowrec))
            ' The input form is loaded and filled with the record while hidden, and only then
            ' shown and activated. False marks the record as existing rather than new.
            frmMInpKeito.FormLoad()
            frmMInpKeito.Hide()
            frmMInpKeito.SetKeitouInf(iRecN(nowrec), False)
            frmMInpKeito.Show()
            frmMInpKeito.FormActivate()
        Else
            MsgBox("系統がありませんので、修正はできません。", MsgBoxStyle.Exclamation, "空調機器系統情報の修正")
        End If
        DebugTrace.ZZExit("ModifyKEITOU")

    End Sub

    '*********************************************************************************
    '	機　　能：系統情報を新規作成する
    '	返　　値：なし
    '
    '	備　　考：
    '*********************************************************************************
    Private Sub NewKEITOU()
        Dim DebugTrace As DebugTrace = AppMain.GBLDebugTrace
        DebugTrace.ZZEnt("NewKEITOU")
        Dim Res As Short

        ' A positive value is used as the record number of the new system; zero or less leads to
        ' the message that the MAXKEITOU limit has been reached.
        Res = KeitouSub.giKeitouEmptyRecNo
        If Res > 0 Then
            ' One past the last displayed row, so no existing row is treated as the one being
            ' edited.
            nowrec = KeitouNum + 1 '新しい系統が選択されていることにする
            gblAce.GBL_KEITOU.Kigou = ""
            gblAce.GBL_KEITOU.Meisyou = ""
            gblAce.GBL_KEITOU.EG = 0
            gblAce.GBL_KEITOU.Compact = 0
            gblAce.GBL_KEITOU.PrintFG = 0
            gblAce.GBL_KEITOU.RoomNum = 0
            gblAce.GBL_KEITOU.RecNo = Res
            ' A DiscrimNo of -1 is the same marker that ReadKEITOU treats as an unused slot.
            gblAce.GBL_KEITOU.DiscrimNo = -1

            gblAce.GBL_KEITOU.Syukei = 0
            Me.Hide()
            frmMInpKeito.FormLoad()
            frmMInpKeito.Hide()
            ' 9999 and True are passed instead of an iRecN entry, because the new record has no
            ' grid row yet.
            frmMInpKeito.SetKeitouInf(9999, True)
            frmMInpKeito.Show()
            frmMInpKeito.FormActivate()
        Else
            MsgBox("系統数が最大(" & MAXKEITOU & ")になっていますので" & vbCr & "新規に作成できません。", MsgBoxStyle.Exclamation, "空調機器系統の新規作成")
        End If
        DebugTrace.ZZExit("NewKEITOU")

    End Sub

    '*********************************************************************************
    '	機　　能：選択された系統の印刷フラグを立てる
    '	返　　値：なし
    '
    '	備　　考：
    '*********************************************************************************
    Private Sub PrnSelectKEITOU()
        'ニュースプレッドに対応するための修正
        Dim selN As Short
        Dim rngN As Short
        Dim prnStr As String
        Dim i As Short, selEnglishFlag As Short
        Dim ReadSelRoomGaitou_Prn As Short
        Dim selRow As Integer
        Dim rng() As FarPoint.Win.Spread.Model.CellRange 'スプレッドの選択されたブロックの定義
        ' The selection blocks are copied before the loop, and the For bound is evaluated once.
        ' Removing rows from the selection later therefore neither shortens the loop nor changes
        ' rng.
        rng = spdMSelKeitou_Sheet1.GetSelections
        Dim DebugTrace As DebugTrace = AppMain.GBLDebugTrace
        DebugTrace.ZZEnt("PrnSelectKEITOU")

        If spdMSelKeitou_Sheet1.RowCount > 0 Then

            For selN = 1 To spdMSelKeitou_Sheet1.SelectionCount
                For rngN = 0 To rng(selN - 1).RowCount - 1
                    ' selRow is 0-based, so each SelKeitou lookup adds 1 to index iRecN.
                    selRow = rng(selN - 1).Row + rngN
                    ' In chain mode 158, PVT_Sentei is reset and the system's selected-room data
                    ' is reloaded before the checks below, which test PVT_Sentei in their third
                    ' case.
                    If gblAce.GBL_CHAINFLAG = CHK_CHNO_158 Then
                        PVT_Sentei = 0 '仮想選定済み室かどうかを示すフラグ 1:仮想選定済み 0:仮想未選定（元の選択室をせんていするか調べるためのフラグ）
                        gblAce.GBL_KEITOU = SelKeitou(iRecN(selRow + 1))
                        ReadSelRoomGaitou_Prn = ReadSelRoomData(gblAce.GBL_SELROOM, gblAce.GBL_SelRoomNum)
                    End If
                    Dim GaichoSentei As Boolean
                    ' True only for chain flags 152 to 155 and a system that gblIsPacGaichoKi
                    ' accepts. It decides which refusal message an unselected system gets.
                    GaichoSentei = (gblAce.GBL_CHAINFLAG = 152 Or gblAce.GBL_CHAINFLAG = 153 Or gblAce.GBL_CHAINFLAG = 154 Or gblAce.GBL_CHAINFLAG = 155) _
             And (typAck.gblIsPacGaichoKi(SelKeitou(iRecN(selRow + 1))))
                    ' A system with no rooms cannot be printed, except one whose kind (Syukei \
                    ' 10000) equals CHK_APPY_CND_6.
                    If SelKeitou(iRecN(selRow + 1)).RoomNum = 0 And Not (SelKeitou(iRecN(selRow + 1)).Syukei \ 10000 = CHK_APPY_CND_6) Then
                        prnStr = "選択された系統" & vbCr
                        prnStr = prnStr & "「" & SelKeitou(iRecN(selRow + 1)).Kigou & " " & SelKeitou(iRecN(selRow + 1)).Meisyou & "」" & vbCr
                        prnStr = prnStr & "に所属する室が" & vbCr & "存在しませんので印刷できません。"
                        MsgBox(prnStr, MsgBoxStyle.Exclamation, "印刷系統の選択")
                    ElseIf SelKeitou(iRecN(selRow + 1)).SenteiFlag = 0 And gblAce.GBL_CHAINFLAG <> 158 And gblAce.GBL_CHAINFLAG <> 350 Then
                        If GaichoSentei Then
                            prnStr = "選択された系統" & vbCr
                            prnStr = prnStr & "「" & SelKeitou(iRecN(selRow + 1)).Kigou & " " & SelKeitou(iRecN(selRow + 1)).Meisyou & "」" & vbCr
                            prnStr = prnStr & "は外調機が算定済みでないため" & vbCr & "印刷できません。"
                        Else
                            If Not (SelKeitou(iRecN(selRow + 1)).Syukei \ 10000 = CHK_APPY_CND_6) Then
                                prnStr = "選択された系統" & vbCr
                                prnStr = prnStr & "「" & SelKeitou(iRecN(selRow + 1)).Kigou & " " & SelKeitou(iRecN(selRow + 1)).Meisyou & "」" & vbCr
                                prnStr = prnStr & "に空調機選定済でない室が" & vbCr & "存在するため印刷できません。"
                            Else
                                prnStr = "選択された系統" & vbCr
                                prnStr = prnStr & "「" & SelKeitou(iRecN(selRow + 1)).Kigou & " " & SelKeitou(iRecN(selRow + 1)).Meisyou & "」" & vbCr
                                prnStr = prnStr & "は算定済でないため印刷できません。"
                            End If
                        End If
                        MsgBox(prnStr, MsgBoxStyle.Exclamation, "印刷系統の選択")
                    ElseIf SelKeitou(iRecN(selRow + 1)).SenteiFlag = 0 And PVT_Sentei = 0 And gblAce.GBL_CHAINFLAG = CHK_CHNO_158 Then
                        prnStr = "選択された系統" & vbCr
                        prnStr = prnStr & "「" & SelKeitou(iRecN(selRow + 1)).Kigou & " " & SelKeitou(iRecN(selRow + 1)).Meisyou & "」" & vbCr
                        prnStr = prnStr & "は空調機選定済でない室の" & vbCr & "ため印刷できません。"
                        MsgBox(prnStr, MsgBoxStyle.Exclamation, "印刷系統の選択")
                    Else
                        ' Reached in mode 158 with a nonzero PVT_Sentei; the system is still
                        ' marked for printing after the notice.
                        If SelKeitou(iRecN(selRow + 1)).SenteiFlag = 0 And gblAce.GBL_CHAINFLAG = CHK_CHNO_158 Then
                            prnStr = "選択された系統" & vbCr
                            prnStr = prnStr & "「" & SelKeitou(iRecN(selRow + 1)).Kigou & " " & SelKeitou(iRecN(selRow + 1)).Meisyou & "」" & vbCr
                            prnStr = prnStr & "は選定済みの室のみ印刷します。"
                            MsgBox(prnStr, MsgBoxStyle.Exclamation, "印刷系統の選択")
                        End If
                        If selEnglishFlag = 0 Then '印刷系統が選択されたとき
                            ' Marks the record for printing and shows the mark in column 6.
                            SelKeitou(iRecN(selRow + 1)).PrintFG = 1
                            spdMSelKeitou_Sheet1.Cells(selRow, 6).Text = "◎"
                            '見積印刷で選択枠のチェック有無で分けて印刷するため
                            If SelKeitou(iRecN(selRow + 1)).PrintFG = 1 Then
                                ' Clears this system's entries in both no-print arrays. Every room
                                ' in PVT_SELROOM with the same DiscrimNo is then flagged by its
                                ' own RecNo in SelFlag_PrnRoom and in its SelFlag.
                                NoPrnOutRoom_DiscrimNo(iRecN(selRow + 1)) = 0
                                NoPrnGUnitRoom_DiscrimNo(iRecN(selRow + 1)) = 0
                                For i = 1 To PVT_SelRoomNum
                                    If SelKeitou(iRecN(selRow + 1)).DiscrimNo = PVT_SELROOM(i).DiscrimNo Then
                                        SelFlag_PrnRoom(PVT_SELROOM(i).RecNo) = 1
                                        PVT_SELROOM(i).SelFlag = 1 '見積書ヘッダ（室情報）用
                                    End If
                                Next i
                            End If
                        Else
                            If SelKeitou(iRecN(selRow + 1)).PrintFG = 1 Then '印刷系統から外されたとき
                                SelKeitou(iRecN(selRow + 1)).PrintFG = 0
                                spdMSelKeitou.Text = "　"
                            Else
                                SelKeitou(iRecN(selRow + 1)).PrintFG = 1
                                spdMSelKeitou_Sheet1.Cells(selRow, 6).Text = "◎"
                                '見積印刷で選択枠のチェック有無で分けて印刷するため
                                If SelKeitou(iRecN(selRow + 1)).PrintFG = 1 Then
                                    NoPrnOutRoom_DiscrimNo(iRecN(selRow + 1)) = 0
                                    NoPrnGUnitRoom_DiscrimNo(iRecN(selRow + 1)) = 0
                                    For i = 1 To PVT_SelRoomNum
                                        If SelKeitou(iRecN(selRow + 1)).DiscrimNo = PVT_SELROOM(i).DiscrimNo Then
                                            SelFlag_PrnRoom(PVT_SELROOM(i).RecNo) = 1
                                            PVT_SELROOM(i).SelFlag = 1 '見積書ヘッダ（室情報）用
                                        End If
                                    Next i
                                End If
                            End If
                        End If
                    End If
                    ' Clears the whole width of each row once it has been handled, whether it was
                    ' marked or refused.
                    spdMSelKeitou_Sheet1.RemoveSelection(selRow, 0, 1, spdMSelKeitou_Sheet1.ColumnCount) '選択を解除する
                Next rngN
            Next selN
            spdMSelKeitou.Focus()
            ' After the loop, only the active row is reselected across all columns.
            spdMSelKeitou_Sheet1.AddSelection(spdMSelKeitou_Sheet1.ActiveRowIndex, 0, 1, spdMSelKeitou_Sheet1.ColumnCount)
        Else
            MsgBox("系統がありませんので、印刷はできません。", MsgBoxStyle.Exclamation, "印刷系統の選択")
        End If
        DebugTrace.ZZExit("PrnSelectKEITOU")

    End Sub

    '*********************************************************************************
    '	機　　能：登録されている系統情報を読み込む
    '	返　　値：0 
    '
    '	備　　考：
    '*********************************************************************************
    Private Function ReadKEITOU() As Short
        ' Any runtime error goes to Err. There an open file is closed and the message is rewritten
        ' through FileErrorMessage; the error is then raised again to the caller.
        On Error GoTo Err
        Dim DebugTrace As DebugTrace = AppMain.GBLDebugTrace
        DebugTrace.ZZEnt("ReadKEITOU")

        Dim dealDir As String
        Dim ItemStr As String
        Dim Fn As Short
        Dim I, PrefixNo, LoadNo, RecCnt As Short
        Dim DiscrimNo As Integer
        Dim wkstr As String
        Dim Indx As Short
        Dim SYU, KSYU, PREN As Short

        ReadKEITOU = 0 'データの読込状態（正常）
        lstMKeitouSort.Items.Clear()

        RecCnt = 0
        I = 1
        Do
            SelKeitou(I).DiscrimNo = -1
            SelKeitou(I).Kigou = ""
            SelKeitou(I).Meisyou = ""
            SelKeitou(I).Syukei = 999000 + I
            SelKeitou(I).Compact = 0
            SelKeitou(I).EG = 0
            SelKeitou(I).PrintFG = 0  'クリア状態
            SelKeitou(I).RoomNum = 0
            SelKeitou(I).GaikiYusen = 0
            SelKeitou(I).NaibufukaKoryo = 0   '内部負荷顕熱項目の追加
            I = I + 1
        Loop While I <= MAXKEITOU

        KeitouNum = 0  '系統数クリア
        dealDir = gblAce.GBL_WorkingDirectory & ".KEI"
        ' With no work file, LoadNo stays 0 and every slot keeps the cleared values.
        If Not ExistFile_.ExistFile(dealDir, 32) Then
            LoadNo = 0
        Else
            dealDir = gblAce.GBL_WorkingDirectory & ".KEI"
            ' The file is opened for random access with one SelKeitou record as its record length;
            ' a negative handle makes the function return -1.
            Fn = FILOPEN.FileOpenMan(dealDir, "RAND_RW", Len(SelKeitou(0)))
            If Fn < 0 Then
                ReadKEITOU = -1
                GoTo ReadKEITOUExit
            End If
            ' Record count is file length divided by record length; for example, a file three
            ' records long gives LoadNo 3.
            LoadNo = LOF(Fn) / Len(SelKeitou(0))
            For I = 1 To LoadNo
                SelKeitou(I).Kigou = ""
                SelKeitou(I).Meisyou = ""
                FileGet(Fn, SelKeitou(I), I)
                '内部負荷顕熱項目の追加　（顕熱内部負荷項目追加時に作業用ファイルを確実にクリーン状態にしておく必要あり）
                For Indx = 1 To Len(SelKeitou(I).Kigou)
                    If Mid(SelKeitou(I).Kigou, Indx, 1) = Chr(0) Then
                        Mid(SelKeitou(I).Kigou, Indx, 1) = Chr(Asc(" "))
                    End If
                Next Indx
                ' RecNo is overwritten with the slot index, so it matches the file record position
                ' whatever was stored.
                SelKeitou(I).RecNo = I '領域に読み込んだレコード順を元に戻す
                ' A negative DiscrimNo marks an unused record, which is blanked like a cleared
                ' slot.
                If SelKeitou(I).DiscrimNo < 0 Then
                    SelKeitou(I).Kigou = ""
                    SelKeitou(I).Meisyou = ""
                    SelKeitou(I).Syukei = 999000 + I
                    SelKeitou(I).PrintFG = 0
                End If
            Next I
            FileClose(Fn)
            Fn = 0
        End If

        ' Keys are built for all MAXKEITOU slots, empty ones included; the DiscrimNo checks below
        ' leave out the empty ones.
        For I = 1 To MAXKEITOU
            ItemStr = MkSortKeitouData(SelKeitou(I), I)
            lstMKeitouSort.Items.Add(ItemStr)
        Next I
        '代理入力特殊項目設定
        KeitouNum = 0
        For I = lstMKeitouSort.Items.Count To 1 Step -1
            wkstr = CStr(lstMKeitouSort.Items(I - 1))
            ' Cuts out the DiscrimNo between Chr(11) and Chr(12); a key without Chr(12) counts as
            ' 0.
            Indx = InStr(wkstr, Chr(&HB))
            wkstr = Mid(wkstr, Indx + 1)
            Indx = InStr(wkstr, Chr(&HC))
            If (Indx = 0) Then
                DiscrimNo = 0
            Else
                DiscrimNo = CInt(Strings.Left(wkstr, Indx - 1))
            End If
            If (DiscrimNo > 0) Then
                KeitouNum = I
                Exit For
            End If
        Next I
        '代理入力特殊項目設定
        For I = LoadNo + 1 To MAXKEITOU
            ' Slots past the end of the file get -2, which the DiscrimNo > 0 tests below exclude
            ' like any other negative value.
            SelKeitou(I).DiscrimNo = -2
            SelKeitou(I).Kigou = ""
            SelKeitou(I).Meisyou = ""
            SelKeitou(I).Syukei = 999000 + I
            SelKeitou(I).RecNo = I
            SelKeitou(I).PrintFG = 0
        Next I
        ReadKEITOU = 0
        '種別別に分ける
        '大阪では印刷しないと判らないため全てを対象にする必要あり
        If ISYU = 0 Then
            ' Walks the list in item order. Each slot with a positive DiscrimNo and ParentNo 0 is
            ' appended to iRecN, so list order becomes grid row order.
            PREN = 0
            For I = 1 To lstMKeitouSort.Items.Count
                wkstr = CStr(lstMKeitouSort.Items(I - 1))
                ' The three characters after vbLf are the record number: "...\n007..." gives
                ' PrefixNo 7.
                wkstr = Mid$(wkstr, InStr(wkstr, vbLf) + 1, 3)
                PrefixNo = CShort(wkstr)
                If SelKeitou(PrefixNo).DiscrimNo > 0 And SelKeitou(PrefixNo).ParentNo = 0 Then
                    PREN = PREN + 1
                    iRecN(PREN) = PrefixNo
                End If
            Next I
            KeitouNum = PREN
        ElseIf ISYU <> 30 Then  '大阪案件は種別コードが１０だけど印刷機能をしない
            ' Maps ISYU to a kind code; any ISYU not listed leaves SYU at 0.
            Select Case ISYU
                Case 1
                    SYU = 1
                Case 2, 3, 4, 5
                    SYU = 2
                Case 6, 7, 8
                    SYU = 3
                Case 9
                    SYU = 3
                Case 10, 11, 12
                    SYU = 5
                Case 13, 14
                    SYU = 6
            End Select
            PREN = 0
            For I = 1 To lstMKeitouSort.Items.Count
                wkstr = CStr(lstMKeitouSort.Items(I - 1))
                wkstr = Mid$(wkstr, InStr(wkstr, vbLf) + 1)
                PrefixNo = CShort(Strings.Left(wkstr, 3))
                iRecN(I) = 0 '代理入力からの種別標示
                If SelKeitou(PrefixNo).DiscrimNo > 0 Then
                    ' KSYU is the kind part of Syukei: 23456 / 10000 = 2.3456, so Int gives 2.
                    KSYU = System.Math.Round(Int(SelKeitou(PrefixNo).Syukei / 10000))
                    ' A system is kept when its kind equals SYU (for ISYU other than 1). For ISYU
                    ' 1, it is kept when it is kind 1 or a parentless kind 2. For SYU 2, kind 4
                    ' systems and those accepted by gblIsPacGaichoKi are also kept.
                    If (ISYU <> 1 And SYU = KSYU) Or (ISYU = 1 And (KSYU = 1 Or (KSYU = 2 And SelKeitou(PrefixNo).ParentNo = 0))) _
                          Or (SYU = 2 And KSYU = 4) _
                          Or (SYU = 2 And typAck.gblIsPacGaichoKi(SelKeitou(PrefixNo))) Then
                        PREN = PREN + 1
                        iRecN(PREN) = PrefixNo
                    End If
                End If
            Next I
            KeitouNum = PREN
        Else
            PREN = 0
            For I = 1 To lstMKeitouSort.Items.Count
                wkstr = CStr(lstMKeitouSort.Items(I - 1))
                wkstr = Mid$(wkstr, InStr(wkstr, vbLf) + 1)
                PrefixNo = CShort(Strings.Left(wkstr, 3))
                iRecN(I) = 0
                If SelKeitou(PrefixNo).DiscrimNo > 0 Then
                    KSYU = System.Math.Round(Int(SelKeitou(PrefixNo).Syukei / 10000))
                    ' ISYU 30 keeps only kinds 2 and 3.
                    If KSYU = 2 Or KSYU = 3 Then
                        PREN = PREN + 1
                        iRecN(PREN) = PrefixNo
                    End If
                End If
            Next I
            KeitouNum = PREN
        End If
ReadKEITOUExit:
        DebugTrace.ZZExit("ReadKEITOU " & ReadKEITOU)
        Exit Function

Err:
        If Fn > 0 Then FileClose(Fn)
        ReadKEITOU = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    '*********************************************************************************
    '	機　　能：ウィンドウサイズに合わせてスプレッドのサイズ変更する。
    '	返　　値：なし
    '
    '	備　　考：  
    '*********************************************************************************
    Private Sub Resize_spdMSelKeitou(ByRef l As Integer, ByRef t As Integer, ByRef w As Integer, ByRef h As Integer)
        Dim DebugTrace As DebugTrace = AppMain.GBLDebugTrace
        DebugTrace.ZZEnt("Resize_spdMSelKeitou")
        Dim ctlMargin As Integer '上、下、左、右の余白
        Dim vScroll As Integer 'スクロールバーの幅
        Dim scWidth As Integer '内容の表示幅
        Dim scHeight As Integer '内容の表示高さ
        Dim vh As Integer

        vScroll = SystemInformation.VerticalScrollBarWidth
        ' Space left for the variable columns: the window width minus the row header, columns 0
        ' and 1, the scroll bar and a 4-unit DPI-scaled allowance.
        scWidth = w - (spdMSelKeitou_Sheet1.RowHeader.Columns(0).Width + spdMSelKeitou_Sheet1.Columns(0).Width + spdMSelKeitou_Sheet1.Columns(1).Width) - vScroll - 4 * GBL_DPIFactorX
        ctlMargin = 16 * GBL_DPIFactorY
        scHeight = h - spdMSelKeitou_Sheet1.ColumnHeader.Rows(0).Height
        ' Every row gets a height of 16 DPI-scaled units. The row-fitting arithmetic below reads
        ' that height back from row 0.
        spdMSelKeitou_Sheet1.SetMultipleRowHeights(0, spdMSelKeitou_Sheet1.RowCount, ctlMargin) 'グリッドのプロパティ（全体の行の高さ設定）
        '選択枠があり、Ａ棟/Ｂ棟欄が表示されている場合
        If Cg = 150 Then
            If 151 <= gblAce.GBL_CHAINFLAG And gblAce.GBL_CHAINFLAG <= 155 Then
                spdMSelKeitou_Sheet1.Columns(2).Width = scWidth - spdMSelKeitou_Sheet1.Columns(4).Width - spdMSelKeitou_Sheet1.Columns(5).Width - spdMSelKeitou_Sheet1.Columns(6).Width '最後の行まで表示した上で ある幅分
            ElseIf CHK_CHNO_156 <= gblAce.GBL_CHAINFLAG And gblAce.GBL_CHAINFLAG <= CHK_CHNO_159 Then
                spdMSelKeitou_Sheet1.Columns(2).Width = scWidth - spdMSelKeitou_Sheet1.Columns(3).Width - spdMSelKeitou_Sheet1.Columns(5).Width - spdMSelKeitou_Sheet1.Columns(6).Width '最後の行まで表示した上で ある幅分
            Else
                spdMSelKeitou_Sheet1.Columns(2).Width = scWidth - spdMSelKeitou_Sheet1.Columns(5).Width - spdMSelKeitou_Sheet1.Columns(6).Width '最後の行まで表示した上で ある幅分
            End If
            spdMSelKeitou_Sheet1.Columns(5).Visible = True
            spdMSelKeitou_Sheet1.Columns(6).Visible = True
        ElseIf Cg = SSS_CmbCotent_350 Then
            spdMSelKeitou_Sheet1.Columns(2).Width = scWidth - spdMSelKeitou_Sheet1.Columns(6).Width
            ' Math.Abs(0) is 0, which becomes False under Option Strict Off and hides the column.
            spdMSelKeitou_Sheet1.Columns(5).Visible = System.Math.Abs(0)
            spdMSelKeitou_Sheet1.Columns(6).Visible = True
        ElseIf Cg = SSS_CmbCotent_100 Then
            spdMSelKeitou_Sheet1.Columns(2).Width = scWidth - spdMSelKeitou_Sheet1.Columns(5).Width - spdMSelKeitou_Sheet1.Columns(4).Width - spdMSelKeitou_Sheet1.Columns(3).Width '最後の行まで表示した上で ある幅分
            spdMSelKeitou_Sheet1.Columns(5).Visible = True
            spdMSelKeitou_Sheet1.Columns(6).Visible = System.Math.Abs(0)
        Else
            spdMSelKeitou_Sheet1.Columns(2).Width = scWidth '最後の行まで表示した上で ある幅分
            spdMSelKeitou_Sheet1.Columns(5).Visible = System.Math.Abs(0)
            spdMSelKeitou_Sheet1.Columns(6).Visible = System.Math.Abs(0)
        End If

        If spdMSelKeitou_Sheet1.RowCount > 0 Then
            ' vh counts the whole rows that fit. With 250 units of space and 16-unit rows, Int
            ' gives 15, and the height becomes 240 plus 2 DPI-scaled units.
            vh = Int(scHeight / spdMSelKeitou_Sheet1.RowHeader.Rows(0).Height)
            scHeight = spdMSelKeitou_Sheet1.RowHeader.Rows(0).Height * vh + 2 * GBL_DPIFactorY
        Else
            vh = 0
            scHeight = 0
        End If
        ' With fewer rows than fit, the grid shrinks to the row count instead of leaving blank
        ' space.
        If spdMSelKeitou_Sheet1.RowCount < vh Then
            vh = spdMSelKeitou_Sheet1.RowCount
            scHeight = spdMSelKeitou_Sheet1.RowHeader.Rows(0).Height * vh + 2 * GBL_DPIFactorY
        End If
        ' This keeps the viewport from running past the last row. With 20 rows, vh 12 and 0-based
        ' top 15, 12+15 = 27 > 20, so the top becomes 20-12 = 8.
        If vh + spdMSelKeitou.GetViewportTopRow(0) > spdMSelKeitou_Sheet1.RowCount Then
            spdMSelKeitou.SetViewportTopRow(0, spdMSelKeitou_Sheet1.RowCount - vh) '先頭に表示されていた行位置をセットする
        End If
        ' The grid height is the fitted row area plus the column header, so no partial row shows.
        spdMSelKeitou.SetBounds(l, t, w - 2 * GBL_DPIFactorX, scHeight + spdMSelKeitou_Sheet1.ColumnHeader.Rows(0).Height)
        ' Only X and Y are applied, placing pnlUnderR right-aligned directly below the grid
        ' without changing its size.
        pnlUnderR.SetBounds(spdMSelKeitou.Left + spdMSelKeitou.Width - pnlUnderR.Width, spdMSelKeitou.Top + spdMSelKeitou.Height, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

        DebugTrace.ZZExit("Resize_spdMSelKeitou")
    End Sub

End Class
