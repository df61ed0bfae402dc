' Inserts, deletes and pastes whole rows of the room spreadsheet, and handles its cell events:
' per-cell fixes after edits, IME switching and layout on resize. Insert and delete each add and
' remove the same number of rows, so the sheet keeps its row count. Delete copies the block to
' PVTCopyBuf and the clipboard first, so it works as a cut that paste can restore. Paste writes
' clipboard text cell by cell through spdEditRoom_ChangeSub, which sets column 88 to "0" on any
' edited row; InsertLine reads that column on the last row to refuse an insert. Delete, a
' successful insert and paste all set PVTKOUSINFlag and call enabledControl.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Partial Friend Class frmEditRoom
    Inherits System.Windows.Forms.Form

    '''-----------------------------------------------------------------------
    '''プロシージャ名称  ： 行の削除
    '''機能             ：
    '''返り値           ：
    '''-----------------------------------------------------------------------
    Public Sub DeleteLine()
        ' Any runtime error jumps to the trace handler, which skips ZZExit and leaves the sheet as
        ' far as it got, e.g. with rows removed but not yet re-added.
        On Error GoTo LABEL_ROW_INSERT_Err

        Dim iRow As Int16
        Dim RowCount As Integer
        Dim ii, nRowCount, nRow, iInsCount As Integer

        Const ThisMethodName As String = "frmEditRoom.DeleteLine"

        GBLDebugTrace.ZZEnt(ThisMethodName)

        ' 削除対象行の取得
        iRow = spdEditRoom_Sheet1.ActiveRowIndex
        ' The deleted block runs from the selection's first row to its last row. For example, with
        ' rows 4 to 6 selected, nRow is 4 and nRowCount is 3.
        nRow = getSPDSelBlockRow(spdEditRoom_Sheet1)
        nRowCount = getSPDSelBlockRow2(spdEditRoom_Sheet1) - getSPDSelBlockRow(spdEditRoom_Sheet1) + 1
        spdEditRoom_Sheet1.AddSelection(getSPDSelBlockRow(spdEditRoom_Sheet1), 0, nRowCount, spdEditRoom_Sheet1.ColumnCount)
        ' The rows are copied to PVTCopyBuf and the clipboard before removal, and PVTPasteFLAG is
        ' set, so deleting behaves as a cut.
        PVTCopyBuf = spdEditRoom_Sheet1.GetClip(getSPDSelBlockRow(spdEditRoom_Sheet1), 0, nRowCount, spdEditRoom_Sheet1.ColumnCount)
        spdEditRoom_Sheet1.ClipboardCopy()
        PVTPasteFLAG = True

        spdEditRoom.SuspendLayout()

        ' The count is read again from the selection because AddSelection above may have changed
        ' the selected block.
        nRowCount = getSPDSelBlockRow2(spdEditRoom_Sheet1) - getSPDSelBlockRow(spdEditRoom_Sheet1) + 1
        spdEditRoom_Sheet1.RemoveRows(getSPDSelBlockRow(spdEditRoom_Sheet1), nRowCount)
        ' As many blank rows as were removed are appended at the bottom, so the sheet's total row
        ' count is unchanged.
        spdEditRoom_Sheet1.AddRows(spdEditRoom_Sheet1.RowCount, nRowCount)

        ' ii is a 1-based row number. gInitRowData receives it as it is, while the Rows collection
        ' needs ii - 1. With 100 rows and 3 deleted, ii runs 100, 99, 98 and rows 99, 98, 97 are
        ' reset.
        For ii = spdEditRoom_Sheet1.RowCount To spdEditRoom_Sheet1.RowCount - nRowCount + 1 Step -1
            gInitRowData(spdEditRoom, ii)
            ' New rows take the default height, so it is scaled by the vertical DPI factor to
            ' match the other rows.
            spdEditRoom_Sheet1.Rows(ii - 1).Height = spdEditRoom_Sheet1.Rows(ii - 1).Height * GBL_DPIFactorY
        Next
        spdEditRoom.ResumeLayout()

        spdEditRoom_Sheet1.ClearSelection()
        PVTKOUSINFlag = True

        enabledControl()        '各ボタンを使用不可にする
        ' The cursor goes back to the first row of the deleted block, which now holds the row that
        ' followed it.
        spdEditRoom_Sheet1.SetActiveCell(nRow, 0)
        spdEditRoom.Focus()

        GBLDebugTrace.ZZExit(ThisMethodName)
        Exit Sub

LABEL_ROW_INSERT_Err:
        GBLDebugTrace.TraceBack()
    End Sub

    '''------------------------------------------------------------------------
    '''プロシージャ名称  ： 行の挿入
    '''機能             ：　ＡＣＥの旧プログラムから作成
    '''                    空白行を1行挿入する
    '''返り値           ：
    '''------------------------------------------------------------------------
    Private Sub cmdInsert_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInsert.Click

        On Error GoTo LABEL_cmdInsert_Click_ERR
        Const ThisMethodName As String = "frmEditRoom.cmdInsert_Click"
        GBLDebugTrace.ZZStart(ThisMethodName)
        ' ================================================================================
        '   処理内容:「行の挿入」ボタン押下処理
        ' -------------------------------------------------------------------------------
        '   機能説明：
        '       引数    ：
        '       戻り値  ：
        '
        '   備考    ：
        ' ================================================================================
        Call InsertLine()

        ' Focus goes back to the grid even when InsertLine refused the insert and showed its
        ' message, because its return value is ignored.
        spdEditRoom.Focus()
        Exit Sub

LABEL_cmdInsert_Click_ERR:
        GBLDebugTrace.TraceBack()
    End Sub


    ''' <summary>
    ''' Returns 0 when a row is inserted and -1 when it is refused. If an error is raised before
    ''' either value is set, the function returns the Integer default, 0.
    ''' </summary>
    Function InsertLine() As Integer
        On Error GoTo LABEL_COMMAND_INSERT_Click_Err

        Dim iRow As Integer
        Dim iLastRowData As String

        Const ThisMethodName As String = "frmEditRoom.InsertLine"

        GBLDebugTrace.ZZEnt(ThisMethodName)

        ' アクティブ行(挿入する行)の取得
        iRow = spdEditRoom_Sheet1.ActiveRowIndex

        ' 最下行のＮｏ項目の有無を調べる
        With spdEditRoom_Sheet1
            ' Column 88 is set to "0" by spdEditRoom_ChangeSub whenever a row is edited. A "0" on
            ' the last row therefore means it holds data, and an insert would push that data off
            ' the sheet.
            iLastRowData = .Cells(.RowCount - 1, 88).Text

            If Trim(iLastRowData) = "0" Then
                MsgBox("最下行に値が入っているので挿入できません", , "各室負荷入力　行挿入")
                spdEditRoom.Focus()
                InsertLine = -1
            Else
                spdEditRoom.SuspendLayout()

                ' A blank row is inserted at the active row and the last row is dropped, so the
                ' row count stays fixed. This is safe only because the check above found no data
                ' in the last row.
                .AddRows(iRow, 1)
                .RemoveRows(.RowCount - 1, 1)

                spdEditRoom.ResumeLayout()

                '2008/08/07 追加
                '各室負荷入力行コピー不具合
                '原因：時刻入力が行の背景色の色のまま
                '対策：初期化時、背景色の初期色を設定するように変更
                gInitRowData(spdEditRoom, iRow + 1)
                '-----------------------------------------------------------------------------------------------------

                'DPI対応
                spdEditRoom_Sheet1.Rows(iRow).Height = spdEditRoom_Sheet1.Rows(iRow).Height * GBL_DPIFactorY
                '-----------------------------------------------------------------------------------------------------

                PVTKOUSINFlag = True

                enabledControl()            '各ボタンを使用不可にする

                InsertLine = 0
            End If
        End With
        GBLDebugTrace.ZZExit(ThisMethodName)

        Exit Function
LABEL_COMMAND_INSERT_Click_Err:
        GBLDebugTrace.TraceBack()
    End Function

    '''------------------------------------------------------------------------
    '''プロシージャ名称  ： カット・コピー作成時のデータを貼付に渡す
    '''機能             ：　ＡＣＥの旧プログラムから作成
    '''返り値           ：
    '''------------------------------------------------------------------------
    Private Sub cmdPASTE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPaste.Click

        On Error GoTo LABEL_cmsPaste_Click_Err

        Const ThisMethodName As String = "frmEditRoom.cmsPaste_Click"

        GBLDebugTrace.ZZStart(ThisMethodName)
        '================================================================================
        '   処理内容:「貼り付け」ボタン押下処理
        '-------------------------------------------------------------------------------
        '   機能説明：
        '       引数    ：
        '       戻り値  ：
        '
        '   備考    ：
        '================================================================================
        Call PasteLine()
        Exit Sub

LABEL_cmsPaste_Click_Err:
        GBLDebugTrace.TraceBack()
    End Sub


    ''' <summary>
    ''' Pastes clipboard rows into the selected block. Group columns are opened for the write, and
    ''' afterwards the locks are applied again from each row's count in column 10. Nothing happens
    ''' when no row is active.
    ''' </summary>
    Public Sub PasteLine()
        On Error GoTo LABEL_COMMAND_PASTE_Click_Err

        Dim iRow As Integer
        Dim iRowCount As Integer
        Dim av As Object
        Dim ii, jj, kk As Integer
        Dim iCol_SetRowData As Object
        Dim iDispFukaItem As Integer

        Const ThisMethodName As String = "frmEditRoom.PasteLine"

        GBLDebugTrace.ZZEnt(ThisMethodName)

        ' 選択行のチェック
        If spdEditRoom_Sheet1.ActiveRowIndex >= 0 Then
            With spdEditRoom_Sheet1
                spdEditRoom.SuspendLayout()

                iRow = getSPDSelBlockRow(spdEditRoom_Sheet1)
                iRowCount = getSPDSelBlockRow2(spdEditRoom_Sheet1) - iRow + 1

                ' kk picks a group and ii a column within it, covering columns 34–43, 45–54, 56–65
                ' and 67–76. For example, kk = 2 and ii = 1 gives 33 + 22 + 1 = 56. These columns
                ' may be locked, and they are opened so pasted values can land.
                For jj = iRow To iRow + iRowCount - 1
                    For kk = 0 To 3
                        For ii = 1 To 10
                            .Cells(jj, 33 + kk * 11 + ii).Locked = False
                        Next
                    Next
                Next

                ' The selection covers columns 0 to 87 of the target rows.
                .AddSelection(iRow, 0, iRowCount, 88)

                ''clipboardの内容を貼り付け
                spdEditRoomClipboardPaste(iRow, iRowCount)

                ' After the paste, locks are set again for each row. gLockFCUCell handles the four
                ' group columns, and gLockCellByCalcKbn handles the five ranges starting at
                ' columns 23, 34, 45, 56 and 67, using the count in column 10 plus one.
                For jj = iRow To iRow + iRowCount - 1
                    ' FCU情報のロック解除処理
                    gLockFCUCell(spdEditRoom, jj, 33)       ' グループ１
                    gLockFCUCell(spdEditRoom, jj, 44)       ' グループ２
                    gLockFCUCell(spdEditRoom, jj, 55)       ' グループ３
                    gLockFCUCell(spdEditRoom, jj, 66)       ' グループ４
                    iCol_SetRowData = .Cells(jj, 10).Value
                    For av = 0 To 4
                        ' The first argument is True only for the first range (av = 0), matching
                        ' spdEditRoom_ChangeSub's call when column 10 changes.
                        Call gLockCellByCalcKbn(spdEditRoom, (av = 0), CShort(iCol_SetRowData + 1), jj, 23 + CShort(11) * av)
                    Next
                Next

                ' The cursor ends on the last row of the pasted block.
                .SetActiveCell(getSPDSelBlockRow2(spdEditRoom_Sheet1), 0)

                spdEditRoom.ResumeLayout()

                PVTKOUSINFlag = True    '更新フラグ
                enabledControl()        '各ボタンを使用不可にする
                spdEditRoom.Focus()
            End With
        End If

        GBLDebugTrace.ZZExit(ThisMethodName)
        Exit Sub

LABEL_COMMAND_PASTE_Click_Err:
        GBLDebugTrace.TraceBack()
    End Sub

    '''------------------------------------------------------------------------
    '''プロシージャ名称  ： 統括より編集画面呼び出されときに行う処理
    '''機能             ：
    '''返り値           ：
    '''------------------------------------------------------------------------
    Public Sub EndChildForm(ByRef Cond As Boolean)

        Const ThisMethodName As String = "frmEditRoom.EndChildForm"

        Dim retInt As Short

        GBLDebugTrace.ZZEnt(ThisMethodName)

        ' MDI interaction is switched off while the room data is sorted and the buttons are
        ' updated, then switched on before the form is shown and laid out.
        frmACE.MDIEnabled = False
        retInt = miSortRoomData()
        enabledControl()
        frmACE.MDIEnabled = True
        Call Me.Show()
        Call Resize_Renamed()
        ' DoEvents lets pending paint and layout messages run before focus returns to the grid.
        System.Windows.Forms.Application.DoEvents()
        spdEditRoom.Focus()
        GBLDebugTrace.ZZExit(ThisMethodName)
    End Sub


    '''------------------------------------------------------------------------
    '''プロシージャ名称  ： EditRoomのResize時に行う処理
    '''機能             ：
    '''返り値           ：
    '''------------------------------------------------------------------------
    Public Sub Resize_Renamed()

        On Error GoTo LABEL_Resize_Renamed_Err

        Const ThisMethodName As String = "Resize_Renamed"

        Dim InsideWidth As Integer
        Dim InsideHeight As Integer
        Dim gap As Integer

        Dim iX As Integer
        Dim iY As Integer
        Dim iWidth As Integer
        Dim iHeight As Integer
        Dim iCnt As Integer

        GBLDebugTrace.ZZEnt(ThisMethodName)

        ' Nothing is laid out while the form is still initializing.
        If IsInitializing Then  '初期処理中の場合
            Exit Sub
        End If

        If Me.WindowState <> FormWindowState.Minimized Then      'Minimizedでない場合

            ' The form is stretched to fill the MDI client area, and its client size is then used
            ' for layout.
            Call Me.SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)

            InsideWidth = ClientRectangle.Width
            ' Minimum client sizes of 586 by 357 are scaled by the DPI factors, so narrow or short
            ' windows are laid out as if they were that size.
            If InsideWidth < 586 * GBL_DPIFactorX Then      '最小値
                InsideWidth = 586 * GBL_DPIFactorX
            End If

            InsideHeight = ClientRectangle.Height
            If InsideHeight < 357 * GBL_DPIFactorY Then     '最小値
                InsideHeight = 357 * GBL_DPIFactorY
            End If
            '最小値を設定するしない(拡大率の場合は必要ない？と思われる)

            gap = Picture1.Top                  '縦開始座標
            ' Picture1 is centered horizontally and keeps its current top. The left edge is
            ' clamped to 0 when the picture is wider than the area.
            iX = (InsideWidth - Picture1.Width) / 2  '横開始座標
            '左端を超えないよう調整
            If iX < 0 Then
                iX = 0
            End If
            Call Picture1.SetBounds(iX, gap, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

            iX = spdEditRoom.Left
            iY = spdEditRoom.Top
            'サイズ計算　枠線を書き直すことに伴いサイズの計算を行う ↓
            '**********************************************************************************
            iWidth = InsideWidth - (spdEditRoom.Left + (8 * GBL_DPIFactorX * 2))
            If iWidth < 0 Then
                iWidth = 0
            End If
            ' The height leaves an 8-unit bottom margin, and the next step also reserves 57 units
            ' for the title and paging areas.
            iHeight = InsideHeight - spdEditRoom.Top - (8 * GBL_DPIFactorY)
            'タイトル部・ページング部を含めた高さ調整
            iHeight = iHeight - (57 * GBL_DPIFactorY)   'LBOY-0
            If iHeight < 0 Then
                iHeight = 0
            End If
            ' The grid height is snapped to whole rows: a 28-unit header plus 16-unit rows, plus 3
            ' units. At a factor of 1, an available height of 400 gives (400 - 28) \ 16 = 23 rows
            ' and a height of 16 × 23 + 28 + 3 = 399.
            iCnt = (iHeight - (28 * GBL_DPIFactorY)) \ (16 * GBL_DPIFactorY)
            iHeight = (16 * GBL_DPIFactorY) * iCnt + (28 * GBL_DPIFactorY) + (3 * GBL_DPIFactorY)
            '**********************************************************************************
            spdEditRoom.SetBounds(iX, iY, iWidth, iHeight, BoundsSpecified.X Or BoundsSpecified.Y Or BoundsSpecified.Width Or BoundsSpecified.Height)
            '**********************************************************************************

            Call Picture2.SetBounds(Picture1.Left, iY + spdEditRoom.Height + (16 * GBL_DPIFactorY), 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

        End If

        GBLDebugTrace.ZZExit("frmEditRoom." & ThisMethodName)

        Exit Sub
LABEL_Resize_Renamed_Err:
        GBLDebugTrace.TraceBack()
    End Sub


    ''' <summary>
    ''' The five popup menu items route to the insert, delete, copy, paste and room-input button
    ''' handlers, chosen by which item raised the event.
    ''' </summary>
    Private Sub PopupEditRoom_edit_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles PopupEditRoom_edit0.Click, PopupEditRoom_edit1.Click, PopupEditRoom_edit2.Click, PopupEditRoom_edit3.Click, PopupEditRoom_edit4.Click


        On Error GoTo LABEL_PopupEditRoom_edit_Click_Err

        Const ThisMethodName As String = "PopupEditRoom_edit_Click"

        GBLDebugTrace.ZZEnt(ThisMethodName)

        If sender Is PopupEditRoom_edit0 Then
            Call cmdInsert_Click(cmdInsert, New System.EventArgs())
        ElseIf sender Is PopupEditRoom_edit1 Then
            Call cmdDELETE_Click(cmdDelete, New System.EventArgs())
        ElseIf sender Is PopupEditRoom_edit2 Then
            Call cmdCOPY_Click(cmdCopy, New System.EventArgs())
        ElseIf sender Is PopupEditRoom_edit3 Then
            Call cmdPASTE_Click(cmdPaste, New System.EventArgs())
        ElseIf sender Is PopupEditRoom_edit4 Then
            Call cmdInpRoom_Click(cmdInpRoom, New System.EventArgs())
        End If
        GBLDebugTrace.ZZExit("frmEditRoom." & ThisMethodName)
        Exit Sub

LABEL_PopupEditRoom_edit_Click_Err:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdEditRoom_EditModeOff(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdEditRoom.EditModeOff

        On Error GoTo LABEL_spdEditRoom_KeyPress_Err

        Const ThisMethodName As String = "spdEditRoom_EditModeOff"

        GBLDebugTrace.ZZEnt(ThisMethodName)

        ' spd_CRPress is called when cell editing ends. The IME state is then set from the active
        ' column: off for half-width columns, on for column 2, and unchanged for all others.
        Call spd_CRPress(spdEditRoom)

        If mblChkHankakuCol(spdEditRoom_Sheet1.ActiveColumnIndex) Then    '各半角文字
            spdEditRoom.ImeMode = System.Windows.Forms.ImeMode.Off
        ElseIf spdEditRoom_Sheet1.ActiveColumnIndex = 2 Then              '室名称
            spdEditRoom.ImeMode = System.Windows.Forms.ImeMode.On
        End If
        GBLDebugTrace.ZZExit("frmEditRoom." & ThisMethodName)
        Exit Sub

LABEL_spdEditRoom_KeyPress_Err:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdEditRoom_EditModeOn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdEditRoom.EditModeOn
        On Error GoTo LABEL_spdEditRoom_KeyPress_Err

        Const ThisMethodName As String = "spdEditRoom_EditModeOn"

        GBLDebugTrace.ZZEnt(ThisMethodName)

        If mblChkHankakuCol(spdEditRoom_Sheet1.ActiveColumnIndex) Then    '各半角文字
            ' While an editor is open, the IME mode is set on the active editing control rather
            ' than on the spreadsheet itself.
            spdEditRoom.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
        ElseIf spdEditRoom_Sheet1.ActiveColumnIndex = 2 Then              '室名称
            spdEditRoom.EditingControl.ImeMode = System.Windows.Forms.ImeMode.On
        End If
        GBLDebugTrace.ZZExit("frmEditRoom." & ThisMethodName)
        Exit Sub

LABEL_spdEditRoom_KeyPress_Err:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdEditRoom_ComboCloseUp(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdEditRoom.ComboCloseUp
        Const ThisMethodName As String = "spdEditRoom_ComboCloseUp"

        On Error GoTo LABEL_spdEditRoom_KeyPress_Err

        GBLDebugTrace.ZZEnt(ThisMethodName)

        ' Closing a combo in one of the group columns (33, 44, 55, 66) sets the group's locks
        ' again. The range after the group column is locked from the row's count in column 10 plus
        ' one.
        If spdEditRoom_Sheet1.ActiveColumnIndex = 33 Or spdEditRoom_Sheet1.ActiveColumnIndex = 44 Or spdEditRoom_Sheet1.ActiveColumnIndex = 55 Or spdEditRoom_Sheet1.ActiveColumnIndex = 66 Then
            'グループの末尾桁にロックをかける
            gLockFCUCell(spdEditRoom, spdEditRoom_Sheet1.ActiveRowIndex, spdEditRoom_Sheet1.ActiveColumnIndex)
            '台数の次に入力不許可範囲を設定する。但し、制御スイッチがON(SPDNA=1)の時のみ"
            gLockCellByCalcKbn(spdEditRoom, False, spdEditRoom_Sheet1.Cells(spdEditRoom_Sheet1.ActiveRowIndex, 10).Value + 1, spdEditRoom_Sheet1.ActiveRowIndex, spdEditRoom_Sheet1.ActiveColumnIndex + 1)
        End If
        Call spd_CRPress(spdEditRoom)
        GBLDebugTrace.ZZExit("frmEditRoom." & ThisMethodName)
        Exit Sub

LABEL_spdEditRoom_KeyPress_Err:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdEditRoom_PreviewKeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spdEditRoom.PreviewKeyDown
        Const ThisMethodName As String = "spdEditRoom_PreviewKeyDown"

        On Error GoTo LABEL_spdEditRoom_KeyPress_Err

        GBLDebugTrace.ZZEnt(ThisMethodName)

        ' The shared key handling runs first. For column 2, gSpdPreviewKeyDownForIME also gets the
        ' key event after the IME is switched on.
        Call spd_PreviewKeyDown(sender, eventArgs)

        If mblChkHankakuCol(spdEditRoom_Sheet1.ActiveColumnIndex) Then    '各半角文字
            spdEditRoom.ImeMode = System.Windows.Forms.ImeMode.Off
        ElseIf spdEditRoom_Sheet1.ActiveColumnIndex = 2 Then              '室名称
            spdEditRoom.ImeMode = System.Windows.Forms.ImeMode.On
            gSpdPreviewKeyDownForIME((sender), eventArgs)
        End If

        Exit Sub

LABEL_spdEditRoom_KeyPress_Err:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Writes tab-separated clipboard text into nRowCount rows starting at nRow, only into columns
    ''' 0 to 76. Each cell that is written is passed to spdEditRoom_ChangeSub, so pasted values get
    ''' the same corrections as typed ones.
    ''' </summary>
    Private Sub spdEditRoomClipboardPaste(ByVal nRow As Integer, ByVal nRowCount As Integer)

        On Error GoTo LABEL_SPREADCLIPBOARDPASTE_Err

        Const ThisMethodName As String = "spdEditRoomClipboardPaste"

        Dim clipData As IDataObject
        Dim s As String
        Dim vArrTmp() As String
        Dim vArrCol() As String
        Dim i As Integer, j As Integer

        GBLDebugTrace.ZZEnt(ThisMethodName)

        clipData = Clipboard.GetDataObject         ''''取得するデータオブジェクト

        If Not clipData.GetDataPresent(DataFormats.Text) Then  ''''貼り付け可能フォーマットか
            Exit Sub
        End If

        s = clipData.GetData(DataFormats.Text)

        ' Blank clipboard text pastes nothing. VB Trim removes spaces only, not line breaks.
        If Trim(s) = "" Then Exit Sub

        vArrTmp = Split(Trim(s), vbCrLf)

        For i = 0 To nRowCount - 1
            ' A line is pasted only if another element follows it, so the text after the final
            ' CRLF is never written. For example, two rows ending in CRLF split into three
            ' elements, and only elements 0 and 1 are pasted.
            If i >= UBound(vArrTmp) Then Exit For
            vArrCol = Split(vArrTmp(i), vbTab)
            For j = 0 To 76
                If j > UBound(vArrCol) Then Exit For
                ' A cell is written if it is unlocked or if mblIsDispFukaVal allows it, so locked
                ' group columns can still receive values when their group is in use.
                If spdEditRoom_Sheet1.Cells(nRow + i, j).Locked = False Or mblIsDispFukaVal(nRow + i, j) Then
                    spdEditRoom_Sheet1.Cells(nRow + i, j).Text = vArrCol(j)
                    Call spdEditRoom_ChangeSub(nRow + i, j)
                End If
            Next j
        Next i
        Exit Sub

LABEL_SPREADCLIPBOARDPASTE_Err:
        GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' Decides whether a column in the load ranges may receive a pasted value. Columns 23–32 always
    ''' may. Each later block of ten may only when the group column before it (33, 44, 55 or 66)
    ''' holds a positive number; for example, column 40 needs Val of column 33 above 0.
    ''' </summary>
    Private Function mblIsDispFukaVal(ByVal piRow As Short, ByVal piCol As Short) As Boolean
        mblIsDispFukaVal = False
        If 23 <= piCol And piCol <= 32 Then
            mblIsDispFukaVal = True
        ElseIf 34 <= piCol And piCol <= 43 Then
            If Val(spdEditRoom_Sheet1.Cells(piRow, 33).Value) > 0 Then mblIsDispFukaVal = True
        ElseIf 45 <= piCol And piCol <= 54 Then
            If Val(spdEditRoom_Sheet1.Cells(piRow, 44).Value) > 0 Then mblIsDispFukaVal = True
        ElseIf 56 <= piCol And piCol <= 65 Then
            If Val(spdEditRoom_Sheet1.Cells(piRow, 55).Value) > 0 Then mblIsDispFukaVal = True
        ElseIf 67 <= piCol And piCol <= 76 Then
            If Val(spdEditRoom_Sheet1.Cells(piRow, 66).Value) > 0 Then mblIsDispFukaVal = True
        End If
    End Function

    ''' <summary>
    ''' Applies the follow-up rules for one edited cell. It corrects the value, keeps derived
    ''' columns in step, sets locks again when a count or group changes, and marks the row as
    ''' edited.
    ''' </summary>
    Private Sub spdEditRoom_ChangeSub(ByVal nRow As Integer, ByVal nCol As Integer)
        On Error GoTo LABEL_spdEditRoom_KeyPress_Err
        Const ThisMethodName As String = "spdEditRoom_ChangeSub"

        Dim fukami_cnt As String
        Dim loopcnt As Short
        Dim s10, s11, RoomSortKey, SelStr As String, iWork As Short
        Dim hyouji_col As Short
        Dim tmp As String
        Dim Wstr3 As String
        Dim wStr1 As String, wStr2 As String
        Dim S1 As String

        GBLDebugTrace.ZZEnt(ThisMethodName)

        If nCol = 2 Then    '室名称
            ' MidB cuts the room name by bytes, from position 1 for a length of 20.
            spdEditRoom_Sheet1.Cells(nRow, nCol).Text = MidB(spdEditRoom_Sheet1.Cells(nRow, nCol).Text, 1, 20) ''20文字でカット。半角62
        End If
        With spdEditRoom_Sheet1
            ' Count and group columns (10, 33, 44, 55, 66) and columns 20 and 21 skip
            ' gcCorrectVal. Every other column has its text replaced by the corrected value.
            Select Case nCol
                Case 10, 33, 44, 55, 66 ''台数、台数FCUｸ、台数FCUｸ、台数FCUｸ 
                    ''台数の場合はやってることが特別(初期化後)
                Case 20, 21 '湿球温度,外気量   ''ラボ追加
                    '小数点桁数をあわせる
                Case Else
                    Wstr3 = CStr(.Cells(nRow, nCol).Text)
                    tmp = Wstr3
                    tmp = gcCorrectVal(tmp, nCol)
                    .Cells(nRow, nCol).Text = tmp
            End Select

            wStr1 = ""
            wStr2 = ""
            If nCol = 3 Or nCol = 4 Then
                ' Column 5 is recalculated from columns 3 and 4 whenever either of them changes.
                .Cells(nRow, 5).Text = gcCalcYouseki(ChgVal(.Cells(nRow, 3).Text), ChgVal(.Cells(nRow, 4).Text))
            End If
        End With

        If nCol = 6 Or nCol = 8 Or nCol = 7 Or nCol = 9 Then
            Call mblCheckWB(nCol, nRow)
        End If

        If nCol = 0 Or nCol = 1 Then
            With spdEditRoom_Sheet1
                wStr1 = .Cells(nRow, 0).Text
                wStr2 = .Cells(nRow, 1).Text
                S1 = Trim(wStr1)
                ' Column 86 holds a key built from GetRoomSORTKey of the trimmed column 0 text,
                ' followed by the trimmed column 1 text. It is rebuilt whenever either column
                ' changes.
                SelStr = GetRoomSORTKey(S1) & Trim(wStr2)

                .Cells(nRow, 86).Text = SelStr
            End With
        End If

        'グループのいずれかで選択されたとき
        If nCol = 33 Or nCol = 44 Or nCol = 55 Or nCol = 66 Then
            'グループの末尾桁にロックをかける
            gLockFCUCell(spdEditRoom, nRow, nCol)
            '台数の次から入力不許可範囲を設定する。但し、制御スイッチがON(SPDNA=1)の時のみ"
            iWork = spdEditRoom_Sheet1.Cells(nRow, 10).Value
            ' The range after the chosen group column is locked from the row's count in column 10
            ' plus one. For example, a count of 2 passes 3.
            gLockCellByCalcKbn(spdEditRoom, False, CShort(iWork + 1), nRow, nCol + 1)
        End If

        If (nCol = 10) Then
            '台数ならばスイッチ以降ロック解除
            iWork = spdEditRoom_Sheet1.Cells(nRow, 10).Value
            ' A change to the count in column 10 reapplies all five ranges, starting at columns
            ' 23, 34, 45, 56 and 67. The group-column lock runs only for the four ranges after the
            ' first: columns 33, 44, 55 and 66.
            For loopcnt = 0 To 4
                If (loopcnt > 0) Then
                    gLockFCUCell(spdEditRoom, nRow, 33 + (loopcnt - 1) * 11)
                End If
                ' 負荷台数が NULLでない場合、負荷台数に基づく空調機の個数以降のセルはロックする'
                Call gLockCellByCalcKbn(spdEditRoom, loopcnt = 0, CShort(iWork + 1), nRow, 23 + 11 * loopcnt)
            Next
        End If

        fukami_cnt = spdEditRoom_Sheet1.Cells(nRow, 87).Text    'RCNT
        ' Column 87 is kept at a minimum of "1": both "0" and "1" are written as "1".
        If fukami_cnt = "0" Or fukami_cnt = "1" Then
            spdEditRoom_Sheet1.Cells(nRow, 87).Text = "1"
        End If

        ' A count of "-1" in column 10 is stored as "0".
        If spdEditRoom_Sheet1.Cells(nRow, 10).Value = "-1" Then
            spdEditRoom_Sheet1.Cells(nRow, 10).Value = "0"
        End If

        ' "0" in column 88 marks the row as holding data. InsertLine checks this mark on the last
        ' row.
        spdEditRoom_Sheet1.Cells(nRow, 88).Text = "0"
        PVTKOUSINFlag = True
        Exit Sub

LABEL_spdEditRoom_KeyPress_Err:
        GBLDebugTrace.TraceBack()
    End Sub


    Private Sub spdEditRoom_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdEditRoom.GotFocus
        If mblChkHankakuCol(spdEditRoom_Sheet1.ActiveColumnIndex) Then    '各半角文字
            spdEditRoom.ImeMode = System.Windows.Forms.ImeMode.Off
        ElseIf spdEditRoom_Sheet1.ActiveColumnIndex = 2 Then              '室名称
            spdEditRoom.ImeMode = System.Windows.Forms.ImeMode.On
        End If
        ' The IME is chosen by the same column rule as during editing. gSetSpdFocusLine is then
        ' called with 2 and True on focus, and with 1 and False on losing focus.
        Call gSetSpdFocusLine(sender, 2, True)
    End Sub

    Private Sub spdEditRoom_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdEditRoom.LostFocus
        Call gSetSpdFocusLine(sender, 1, False)
    End Sub
End Class
