' Manages the room heat-load grid on this form: importing rows from a CSV file, recomputing the
' derived load columns of a row, and copying or deleting the selected rows. The import picks a
' file and checks its extension and that it is not empty, then shows frmInpRoomFile modally. It
' then walks RoomFukaInp.ghcCSVData, validates each line, and either overwrites the grid row whose
' first two cells match or fills a free row. Each stored row is recomputed through mCalcSetRHx,
' and every outcome is written to frmErrorLog. While it runs, FrmActivateFlag, frmACE.MDIEnabled,
' Me.Enabled and the grid layout are changed, and both ProcExit and ErrorHandler put them back.
' Copy keeps the selection in PVTCopyBuf and sets PVTPasteFLAG; delete collects a code for each
' selected row before restoring record numbers and calling DeleteLine.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports VB = Microsoft.VisualBasic

Partial Friend Class frmEditRoom
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    ' 機能      : ファイルから室別熱負荷データを読むためのルーチン
    ' 返り値    : なし
    '-------------------------------------------------------------------------------
    Private Sub cmdInpFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInpFile.Click
        Dim InpFileName As String
        Dim FileFlg As Boolean
        Dim ExReadBuf() As String       'csvイメージを分解後に入れる（外部関数の戻り値）
        Dim ReadBuf() As String         'csvイメージを分解後に入れる
        Dim GetFileNumber As Short
        Dim ErrString As String         'エラーメッセージ作成用
        Dim II As Short
        Dim I As Short
        Dim IsHedder As Boolean         '2012/01/18 hed ヘッダー行があるか、ないかを示す。「寸法ファイル」からの読み込みに対応
        'ファイルから
        'OpenFileDialog クラスのインスタンスを作成
        Dim ofd As New OpenFileDialog
        ' Any runtime error jumps to ErrorHandler, which closes the file if it is still open and
        ' re-enables the main window, this form and the grid layout.
        On Error GoTo ErrorHandler

        Call GBLDebugTrace.ZZStart("frmEditRoom.spdEditRoom_Change")

        ' Zero means no file is open; ErrorHandler closes the handle only when it is greater than
        ' zero.
        GetFileNumber = 0

        InpFileName = ""
        Dim pDoc As Document
        ' The dialog starts in the data folder of the active document.
        pDoc = GBL_Appli.GetActiveDocument
        'はじめに表示されるフォルダを指定する
        ofd.InitialDirectory = pDoc.GetDataPath
        ofd.CheckFileExists = True
        ofd.Title = " 室別熱負荷データのファイルからの読み込み"

        'はじめのファイル名を指定する
        'はじめに「ファイル名」で表示される文字列を指定する
        ofd.FileName = ""
        '[ファイルの種類]に表示される選択肢を指定する
        '指定しないとすべてのファイルが表示される
        ofd.DefaultExt = "csv"
        ofd.Filter = "(*.csv)|*.csv"
        ofd.ShowReadOnly = False
        '[ファイルの種類]ではじめに選択されるものを指定する
        ofd.FilterIndex = 1
        ofd.RestoreDirectory = True
        '存在しないファイルの名前が指定されたとき警告を表示する
        'デフォルトでTrueなので指定する必要はない
        ofd.CheckFileExists = True
        '存在しないパスが指定されたとき警告を表示する
        'デフォルトでTrueなので指定する必要はない
        ofd.CheckPathExists = True

        ' Errors are suspended around the dialog so a failure shows up in Err.Number instead of
        ' jumping; a Cancel leaves through ProcExit without touching the grid.
        On Error Resume Next
        '[参照]ボタンをクリックしたときにダイアログを表示する
        If ofd.ShowDialog() = DialogResult.Cancel Then
            'キャンセルされたときは何もしない
            GoTo ProcExit
        ElseIf Err.Number > 0 Then
            GoTo ErrorHandler
        End If

        ' Normal error trapping is restored once the dialog has closed.
        On Error GoTo ErrorHandler
        InpFileName = ofd.FileName
        '拡張子がcsv以外だったら終了
        FileFlg = False
        ' The name must be longer than four characters and end in ".csv" in any case, because the
        ' user can type a name the filter does not enforce; "ROOM.CSV" lowers to "room.csv" and
        ' passes, "a.txt" fails.
        If Len(InpFileName) > 4 Then
            If VB.Right(StrConv(InpFileName, vbLowerCase), 4) = ".csv" Then
                FileFlg = True
            End If
        End If
        If FileFlg = False Then
            MsgBox("選択されたファイルはcsv形式ではありません。", CType(MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Microsoft.VisualBasic.MsgBoxStyle), My.Application.Info.ProductName & "ファイルからの読み込み")
            GoTo ProcExit
        End If
        If InpFileName <> "" Then
            ' The file is opened here only to test its length: a zero-length file is rejected with
            ' a message, and otherwise the handle is closed right after, because the rows are
            ' taken later from RoomFukaInp.ghcCSVData, not from this handle.
            GetFileNumber = FreeFile()
            'データファイルを開く
            FileOpen(GetFileNumber, InpFileName, OpenMode.Input, OpenAccess.Read)
            If LOF(GetFileNumber) <= 0 Then
                MsgBox("ファイルが空です。", CType(MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Microsoft.VisualBasic.MsgBoxStyle), My.Application.Info.ProductName & Me.Text)
                FileClose(GetFileNumber)
                GetFileNumber = 0
                GoTo ProcExit
            End If
        End If

        FileClose(GetFileNumber)
        GetFileNumber = 0

        'データの始まりの行を指定
        'データの個数を数える
        Call frmInpRoomFile.SetFileName(InpFileName)
        Call frmInpRoomFile.FormLoad()
        Call AppUtilForDotNet.CenterPositionView(frmInpRoomFile, frmACE)
        Call frmInpRoomFile.ShowDialog()

        ' A last-button value of 9 leaves through ProcExit with the grid unchanged.
        If frmInpRoomFile.Get_LastButtom = 9 Then
            GoTo ProcExit
        End If

        ' The log is loaded and cleared first, so it shows only the messages of this import.
        Call frmErrorLog.FormLoad()
        frmErrorLog.Text = "各室負荷データのファイルからの読み込みのエラーメッセージ"
        Call frmErrorLog.ElgClearLog()

        '件数を初期化
        Dim iCorrectNumber As Short = 0     '正常データ数
        Dim iErrorNumber As Short = 0       'エラーデータ数
        Dim lDataStartRow As Short = frmInpRoomFile.Get_FileStartRow

        ' Layout is suspended and both windows are disabled so the user cannot edit the grid while
        ' rows are written.
        spdEditRoom.SuspendLayout()
        frmACE.MDIEnabled = False
        Me.Enabled = False

        ' These two flags choose the closing summary, and a data error takes precedence over the
        ' grid being full.
        Dim bDayotaMAXFLAG As Boolean = False           '各室負荷データのエラーフラグ 【ture：行数エラーあり false：エラーなし】
        Dim bGyosuMAXFLAG As Boolean = False            '各室負荷データの各室負荷データが最大行数になった時のフラグ

        ' With no data rows the loop and the sort are skipped, but the summary still appears with
        ' zero rooms.
        If frmInpRoomFile.Get_FileDataRowNum > 0 Then
            FrmActivateFlag = 0

            For I = LBound(RoomFukaInp.ghcCSVData) To UBound(RoomFukaInp.ghcCSVData)
                '初期化
                ReadBuf = Nothing
                ExReadBuf = Nothing
                Dim lErrorDataNum As Short = 0
                ' The line is split on commas only; ReadBuf(0) and ReadBuf(1) are the match keys,
                ' while ReadBuf(1) and ReadBuf(2) are the two names shown in messages.
                ReadBuf = Split(RoomFukaInp.ghcCSVData(I), ",")

                ' When gCheckCSVDataNum rejects the line, the Else branch logs the row number plus
                ' the lErrorDataNum messages left in ExReadBuf; when it accepts the line,
                ' gCheckRowData checks the values and may still set lErrorDataNum.
                If RoomFukaInp.gCheckCSVDataNum(ReadBuf, ExReadBuf, lErrorDataNum) = True Then       'データ一つ一つの数を調査
                    'エラーチェック

                    Call RoomFukaInp.gCheckRowData(ReadBuf, ExReadBuf, lErrorDataNum)
                    ' iErrorNumber counts messages, not lines, so one line with three bad fields
                    ' adds 3.
                    If lErrorDataNum > 0 Then
                        ErrString = "行：%01 『%02 %03』のデータにエラーがあります。"
                        ErrString = Replace(ErrString, "%01", lDataStartRow + I)
                        ErrString = Replace(ErrString, "%02", ReadBuf(1))
                        ErrString = Replace(ErrString, "%03", ReadBuf(2))
                        frmErrorLog.ElgAddMessage(ErrString)
                        bDayotaMAXFLAG = True

                        For II = 0 To lErrorDataNum - 1
                            frmErrorLog.ElgAddMessage(ExReadBuf(II))
                        Next
                        iErrorNumber = iErrorNumber + lErrorDataNum
                    Else
                        '部屋データを表示、上書き

                        Dim CurrentCol As Integer
                        Dim CurrentRow As Integer
                        With Me.spdEditRoom_Sheet1
                            Dim ss1 As String
                            Dim ss2 As String
                            ' -99 means no existing row matched; grid rows here are 1-based,
                            ' because gShowRowData and mCalcSetRHx take the row number and
                            ' mCalcSetRHx subtracts 1.
                            CurrentRow = -99

                            '上書きを探す
                            For II = 1 To .RowCount
                                ss1 = .Cells(II - 1, 0).Text
                                ss2 = .Cells(II - 1, 1).Text

                                '上書き発見
                                If Trim(ss1) = Trim(ReadBuf(0)) And Trim(ss2) = Trim(ReadBuf(1)) Then
                                    CurrentRow = II
                                    Call RoomFukaInp.gShowRowData(spdEditRoom, ReadBuf, CurrentRow)
                                    ' Column 7 recomputes result columns 77 to 79 from cells 6 and
                                    ' 7, and column 9 recomputes 80 to 82 from cells 8 and 9.
                                    mCalcSetRHx(7, CurrentRow)
                                    mCalcSetRHx(9, CurrentRow)
                                    ErrString = "行：%01 『%02 %03』は上書きされました。"
                                    ErrString = Replace(ErrString, "%01", lDataStartRow + I)
                                    ErrString = Replace(ErrString, "%02", ReadBuf(1))
                                    ErrString = Replace(ErrString, "%03", ReadBuf(2))
                                    frmErrorLog.ElgAddMessage(ErrString)
                                    iCorrectNumber = iCorrectNumber + 1
                                    Exit For
                                End If
                            Next II

                            '無ければ追加
                            If CurrentRow = -99 Then
                                ' With no matching row, the first free row from glGetFirstDelRow
                                ' is filled; a value of zero or less means the grid has no free
                                ' row, so the line is logged as not added and bGyosuMAXFLAG is
                                ' set.
                                CurrentRow = RoomFukaInp.glGetFirstDelRow(spdEditRoom)
                                If CurrentRow > 0 Then
                                    Call RoomFukaInp.gShowRowData(spdEditRoom, ReadBuf, CurrentRow)
                                    mCalcSetRHx(7, CurrentRow)
                                    mCalcSetRHx(9, CurrentRow)
                                    ErrString = "行：%01 『%02 %03』は追加されました。"
                                    ErrString = Replace(ErrString, "%01", lDataStartRow + I)
                                    ErrString = Replace(ErrString, "%02", ReadBuf(1))
                                    ErrString = Replace(ErrString, "%03", ReadBuf(2))
                                    frmErrorLog.ElgAddMessage(ErrString)
                                    iCorrectNumber = iCorrectNumber + 1
                                Else
                                    ErrString = "行：%01 『%02 %03』が追加できませんでした。"
                                    ErrString = Replace(ErrString, "%01", lDataStartRow + I)
                                    ErrString = Replace(ErrString, "%02", ReadBuf(1))
                                    ErrString = Replace(ErrString, "%03", ReadBuf(2))
                                    frmErrorLog.ElgAddMessage(ErrString)
                                    bGyosuMAXFLAG = True
                                    iErrorNumber = iErrorNumber + 1
                                End If

                            End If
                        End With
                    End If

                Else
                    ErrString = "行：%01 のデータにエラーがあります。"
                    ErrString = Replace(ErrString, "%01", lDataStartRow + I)
                    frmErrorLog.ElgAddMessage(ErrString)
                    bDayotaMAXFLAG = True

                    For II = 0 To lErrorDataNum - 1
                        frmErrorLog.ElgAddMessage(ExReadBuf(II))
                    Next
                    iErrorNumber = iErrorNumber + lErrorDataNum

                End If

                ' Whenever the success count is a multiple of 50 the grid is repainted and events
                ' are pumped. This also holds while the count is still 0, so every line repaints
                ' until the first success. MDIEnabled is cleared again because DoEvents lets the
                ' main window run.
                If iCorrectNumber Mod 50 = 0 Then
                    spdEditRoom.ResumeLayout()
                    Application.DoEvents()
                    spdEditRoom.SuspendLayout()
                    frmACE.MDIEnabled = False
                End If

                ' Processing stops once index 999 has been handled, which caps the import at 1000
                ' lines when the array starts at 0.
                If I = 999 Then
                    frmErrorLog.ElgAddMessage("室データが1000件に達しましたので処理を中止します。")
                    Exit For
                End If
            Next
            '読み込み後にキス№順にソートする
            Call miSortRoomData()
        End If

        ' State is restored before the log is shown; ProcExit repeats the same settings
        ' afterwards.
        FrmActivateFlag = 1

        frmACE.MDIEnabled = True
        Me.Enabled = True
        Me.spdEditRoom.ResumeLayout()
        Call enabledControl()
        ExReadBuf = Nothing
        ReadBuf = Nothing

        ' The log is hidden first because ShowDialog throws on a form that is already visible.
        frmErrorLog.Visible = False
        frmErrorLog.ElgAddMessage("")
        frmErrorLog.ElgAddMessage("ファイルからの読み込みが終了しました。（読み込み室数＝" & iCorrectNumber & "）")


        ' Zero errors gives the plain message. Otherwise a data error asks the user to fix the
        ' file and reload, and a full grid reports the room limit.
        If iErrorNumber = 0 Then
            frmErrorLog.ElgAddMessage("読み込み中にエラーはありませんでした。")
        Else

            If bDayotaMAXFLAG = True Then
                frmErrorLog.ElgAddMessage("読み込み中に以上のエラーが発生しました。")
                frmErrorLog.ElgAddMessage("ファイルからデータを読み込みましたが値が正しくない可能性があります。")
                frmErrorLog.ElgAddMessage("データのファイルを修正して、もう一度読み込み直すことをお勧めします。")
            ElseIf bGyosuMAXFLAG = True Then
                frmErrorLog.ElgAddMessage("読み込み中に以上のエラーが発生しました。")
                frmErrorLog.ElgAddMessage("各室負荷データが最大室数になりました。")
            Else
                frmErrorLog.ElgAddMessage("読み込み中にエラーはありませんでした。")
            End If
        End If

        Call AppUtilForDotNet.CenterPositionView(frmErrorLog, frmACE)
        frmErrorLog.ShowDialog()

' Reached by cancel, a wrong extension, an empty file, a cancelled frmInpRoomFile and normal
' completion.
ProcExit:
        FrmActivateFlag = 1
        frmACE.MDIEnabled = True
        Me.Enabled = True
        Me.spdEditRoom.ResumeLayout()
        ofd.Dispose()

        Exit Sub

' The error path shows no log; it only traces, closes any open file and restores the windows.
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
        If GetFileNumber > 0 Then
            FileClose(GetFileNumber)
        End If
        frmACE.MDIEnabled = True
        Me.Enabled = True
        Call Me.spdEditRoom.ResumeLayout()
        ofd.Dispose()
        FrmActivateFlag = 1

    End Sub
    '-------------------------------------------------------------------------------
    ' 機能      : 室別熱負荷を計算し設定するためのルーチン
    ' 返り値    : なし
    '-------------------------------------------------------------------------------
    Private Sub mCalcSetRHx(ByRef plCol As Integer, ByRef plRow As Integer)
        ' plCol picks the cell pair: 6 or 7 reads cells 6 and 7, 8 or 9 reads cells 8 and 9, and
        ' any other column changes nothing. plRow is 1-based.
        On Error GoTo ErrorHandler

        Call GBLDebugTrace.ZZStart("frmEditRoom.mCalcSetRHx")

        Dim RS As Single '定常時負荷用室設定温度
        Dim RH As Single '定常時負荷用屋内本発熱
        Dim rAIRVL As Single '機械換気用換気量

        Dim Temp As String
        Dim StBuf As String
        Dim NsgBuf As String
        Dim RHs As Single
        Dim RHh As Single
        Dim SCFlg As Short

        With Me.spdEditRoom_Sheet1
            '2009/07/29 Ins
            Dim rsTS As Single
            Dim rsTH As Single

            Select Case plCol
                Case 6, 7

                    ' ChgVal's result in StBuf and NsgBuf drives the comparisons below, and Temp
                    ' is written back into the cell; if either result is not numeric, CDbl throws
                    ' and the result columns stay unchanged.
                    Temp = .Cells(plRow - 1, 6).Text
                    StBuf = Strf_.ChgVal(Temp)
                    .Cells(plRow - 1, 6).Text = Temp

                    Temp = .Cells(plRow - 1, 7).Text
                    NsgBuf = Strf_.ChgVal(Temp)
                    .Cells(plRow - 1, 7).Text = Temp
                    '2009/07/29 Up
                    If System.Math.Abs(CDbl(StBuf) - 26) < 0.05 And Math.Abs(CDbl(NsgBuf) - 0.0105) < 0.00005 Then
                        rsTS = 50
                        rsTH = 52.9
                        RS = 18.7
                    ElseIf System.Math.Abs(CDbl(StBuf) - 28) < 0.05 And Math.Abs(CDbl(NsgBuf) - 0.0118) < 0.00005 Then
                        rsTS = 50
                        rsTH = 58.3
                        RS = 20.4
                    ElseIf System.Math.Abs(CDbl(StBuf) - 28) < 0.05 And Math.Abs(CDbl(NsgBuf) - 0.0107) < 0.00005 Then
                        rsTS = 45
                        rsTH = 55.4
                        RS = 19.5
                    Else
                        ' Other pairs take their three values from gReturnRHh. The pair 24 and
                        ' 0.0085 then replaces only rsTS and rsTH with 45 and 45.6, and keeps RS
                        ' as that call left it.
                        Call RoomFukaInp.gReturnRHh(Val(StBuf), Val(NsgBuf), rsTS, rsTH, RS)
                        '顕熱のみの場合
                        If System.Math.Abs(CDbl(StBuf) - 24) < 0.05 And Math.Abs(CDbl(NsgBuf) - 0.0085) < 0.00005 Then
                            rsTH = 45.6
                            rsTS = 45
                        End If
                    End If
                    '2009/07/29 Up
                    .Cells(plRow - 1, 77).Text = Strf_.strform(rsTS, 5, 1)
                    .Cells(plRow - 1, 78).Text = Strf_.strform(rsTH, 5, 1)
                    .Cells(plRow - 1, 79).Text = Strf_.strform(RS, 5, 1)

                Case 8, 9

                    Temp = .Cells(plRow - 1, 8).Text
                    StBuf = Strf_.ChgVal(Temp)
                    .Cells(plRow - 1, 8).Text = Temp

                    Temp = .Cells(plRow - 1, 9).Text
                    NsgBuf = Strf_.ChgVal(Temp)
                    .Cells(plRow - 1, 9).Text = Temp
                    '2009/07/29 Up
                    If System.Math.Abs(CDbl(StBuf) - 22) < 0.05 And Math.Abs(CDbl(NsgBuf) - 0.0066) < 0.00005 Then
                        rsTS = 40
                        rsTH = 38.9
                        RH = 13.9
                    ElseIf System.Math.Abs(CDbl(StBuf) - 19) < 0.05 And Math.Abs(CDbl(NsgBuf) - 0.0054) < 0.00005 Then
                        rsTS = 40
                        rsTH = 32.9
                        RH = 11.7
                    Else
                        Call RoomFukaInp.gReturnRHh(Val(StBuf), Val(NsgBuf), rsTS, rsTH, RH)
                        '顕熱のみの場合
                        If System.Math.Abs(CDbl(StBuf) - 24) < 0.05 And Math.Abs(CDbl(NsgBuf) - 0.0085) < 0.00005 Then
                            rsTH = 45.6
                            rsTS = 45
                        End If
                    End If
                    '2009/07/29 Up
                    .Cells(plRow - 1, 80).Text = Strf_.strform(rsTS, 5, 1)
                    .Cells(plRow - 1, 81).Text = Strf_.strform(rsTH, 5, 1)
                    .Cells(plRow - 1, 82).Text = Strf_.strform(RH, 5, 1)

            End Select

        End With

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub
    '-------------------------------------------------------------------------------
    ' 機能      : 選択行をコピーするルーチン
    ' 返り値    : なし
    '-------------------------------------------------------------------------------

    Private Sub cmdCOPY_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCopy.Click
        ' This handler only wraps CopyLine, which is public so the same copy can run from
        ' elsewhere.
        On Error GoTo ErrorHandler

        Call GBLDebugTrace.ZZStart("frmEditRoom.cmdCopy_Click")

        Call CopyLine()

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 選択行をコピーするルーチン
    ' 返り値    : なし
    '-------------------------------------------------------------------------------
    Public Sub CopyLine()
        On Error GoTo ErrorHandler

        Call GBLDebugTrace.ZZEnt("frmEditRoom.CopyLine")

        Dim cRow As Integer
        Dim eRow As Integer
        Dim wRowCount As Integer

        With Me.spdEditRoom_Sheet1

            ' The selected block runs from its first to its last row; rows 3 to 5 give wRowCount =
            ' 5 - 3 + 1 = 3.
            cRow = getSPDSelBlockRow(Me.spdEditRoom_Sheet1)             '最初の選択行
            wRowCount = getSPDSelBlockRow2(Me.spdEditRoom_Sheet1) - cRow + 1  '選択行数

            '選択行をコピー
            PVTCopyBuf = .GetClip(cRow, 0, wRowCount, .ColumnCount)

            .AddSelection(cRow, 0, wRowCount, .ColumnCount)
            Call .ClipboardCopy()

            ' If the active cell is outside the first selected row, the first row is made active
            ' and the block is selected again.
            If .ActiveRowIndex <> cRow Then
                .SetActiveCell(cRow, 0)
                .AddSelection(cRow, 0, wRowCount, .ColumnCount)
            End If

            ' Scrolls so the first copied row is visible.
            Me.spdEditRoom.ShowRow(0, cRow, FarPoint.Win.Spread.VerticalPosition.Nearest)

            ' enabledControl refreshes the buttons with PVTPasteFLAG now set.
            PVTPasteFLAG = True
            Call enabledControl()
            Me.spdEditRoom.Focus()

        End With

        Call GBLDebugTrace.ZZExit("frmEditRoom.CopyLine")

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 入力された行を削除
    ' 返り値    : なし
    '-------------------------------------------------------------------------------
    Private Sub cmdDELETE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        Dim wCECKIN As String
        Dim wHas3 As String
        Dim WORK As Short
        Dim str As String
        Dim I As Integer
        Dim wROOMCHAR As Object
        Dim wROOMNAME As Object
        Dim wRECBUF As String
        ' Holds a code for each zero-based sheet row, passed to gRestoreRomRecNo. The code is 3 by
        ' default, 5 when the ventilation result is deleted too, and 4 when it is kept.
        Dim wRMRECNo(1000) As Short

        On Error GoTo ErrorHandler

        Call GBLDebugTrace.ZZStart("frmEditRoom.cmdDelete_Click")

        With Me.spdEditRoom_Sheet1

            ' The prompt shows 1-based numbers, so selected rows 4 to 6 appear as "No.5～7".
            If getSPDSelBlockRow(Me.spdEditRoom_Sheet1) <> getSPDSelBlockRow2(Me.spdEditRoom_Sheet1) Then
                str = "No." & getSPDSelBlockRow(Me.spdEditRoom_Sheet1) + 1 & "～" & getSPDSelBlockRow2(Me.spdEditRoom_Sheet1) + 1
            Else
                str = "No." & getSPDSelBlockRow(Me.spdEditRoom_Sheet1) + 1
            End If

            '行削除してもいいか聞く
            WORK = CShort(MsgBox(str & "を削除していいですか？", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Microsoft.VisualBasic.MsgBoxStyle), "各室負荷入力"))

            ' Answering No leaves every row untouched.
            If WORK = MsgBoxResult.No Then Exit Sub

            Dim wRecStNum As Short
            '作成済みのレコードを得る
            wRecStNum = CShort(RoomFukaInp.giGetRomRecStateNum(6) + RoomFukaInp.giGetRomRecStateNum(4))

            For I = getSPDSelBlockRow(Me.spdEditRoom_Sheet1) To getSPDSelBlockRow2(Me.spdEditRoom_Sheet1)

                WORK = 3
                ' Only rows whose column 84 holds "3" get the extra question about their
                ' ventilation result.
                wCECKIN = .Cells(I, 84).Text

                If Trim(wCECKIN) = "3" Then

                    wROOMCHAR = .Cells(I, 1).Text
                    wROOMNAME = .Cells(I, 2).Text

                    wRECBUF = "室記号「%01」 室名称「%02」は換気量計算されています。" & vbCrLf & "換気量計算結果も削除してよろしいですか？"
                    wRECBUF = Replace(wRECBUF, "%01", CStr(wROOMCHAR))
                    wRECBUF = Replace(wRECBUF, "%02", CStr(wROOMNAME))

                    WORK = CShort(MsgBox(wRECBUF, CType(MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, Microsoft.VisualBasic.MsgBoxStyle), "各室負荷入力"))

                    'キャンセル
                    If WORK = MsgBoxResult.Cancel Then
                        ' Cancel abandons the whole delete, even for rows already answered,
                        ' because nothing is restored or removed until the loops finish.
                        Exit Sub
                    End If

                    '削除 かつ はいの場合、MAX数の計算
                    If WORK = MsgBoxResult.Yes Then
                        WORK = 5
                    Else
                        wRecStNum = CShort(wRecStNum + 1)
                        '200を超えたなら削除できない
                        If wRecStNum >= 200 Then
                            wRECBUF = "削除を行った結果、換気量計算で作成した部屋が%01件を超えます。" & vbCrLf & "削除できません。"
                            wRECBUF = Replace(wRECBUF, "%01", CStr(200))
                            WORK = CShort(MsgBox(wRECBUF, CType(MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Microsoft.VisualBasic.MsgBoxStyle), "各室負荷入力"))
                            Exit Sub
                        End If
                        WORK = 4
                    End If
                End If
                wRMRECNo(I) = WORK
            Next I

            '使用レコードを復元する
            For I = getSPDSelBlockRow(Me.spdEditRoom_Sheet1) To getSPDSelBlockRow2(Me.spdEditRoom_Sheet1)
                ' Record numbers are restored only for rows whose column 87 is "0" or "1", using
                ' the number in column 83 and the code gathered above; a non-numeric column 83
                ' throws before any row is removed.
                wHas3 = .Cells(I, 87).Text
                If wHas3 = "0" Or wHas3 = "1" Then
                    wCECKIN = .Cells(I, 83).Text
                    Call RoomFukaInp.gRestoreRomRecNo(CShort(wCECKIN), wRMRECNo(I))
                End If
            Next

            '行をデータセットから削除
            Call DeleteLine()
            Call enabledControl()

        End With

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

End Class
