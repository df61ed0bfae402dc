''' <summary>
''' Helpers for a FarPoint Spread grid: inverting the colours of a cell or column, moving to the
''' next or previous unlocked cell, clearing one row's data, and making Left and Right end editing.
''' A key press flows from spd_PreviewKeyDown through spd_LeaveCell to spd_RightPress, which hands
''' off to spd_CRPress, or to spd_LeftPress. spdDrawColor and spdClearTextRow take 1-based
''' positions, while the navigation code uses the sheet's 0-based indices. The searches return 0
''' after moving and -1 when a full cycle finds no unlocked cell.
''' </summary>
Module spdSub

    '* 機能：スプレッドのセル（または列）の色を反転表示する
    Public Sub spdDrawColor(ByRef spd As FarPoint.Win.Spread.FpSpread, ByRef Col As Integer, ByRef Row As Integer, ByRef NewCol As Integer, ByRef NewRow As Integer, ByRef Drawtype As Short)
        With spd.ActiveSheet
            ' Drawtype 0 works on single cells and any other value on whole columns. The old
            ' position goes back to black on white, and the new one becomes white on black.
            If Drawtype = 0 Then
                .Cells(Row - 1, Col - 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                .Cells(Row - 1, Col - 1).ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
                ' A NewRow below 1 skips the highlight, so only the old cell is restored.
                If Not (NewRow < 1) Then
                    .Cells(NewRow - 1, NewCol - 1).BackColor = System.Drawing.ColorTranslator.FromOle(&H0)
                    .Cells(NewRow - 1, NewCol - 1).ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                End If
            Else
                .Cells(0, Col - 1, .RowCount - 1, Col - 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                .Cells(0, Col - 1, .RowCount - 1, Col - 1).ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
                .Cells(0, NewCol - 1, .RowCount - 1, NewCol - 1).BackColor = System.Drawing.ColorTranslator.FromOle(&H0)
                .Cells(0, NewCol - 1, .RowCount - 1, NewCol - 1).ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                ' In column mode the active cell moves to the top row of the new column.
                .SetActiveCell(0, NewCol - 1, False)
            End If
        End With
    End Sub

    '* 機能：次の入力可能なセルへ移動する
    Public Function spd_CRPress(ByRef spdobj As FarPoint.Win.Spread.FpSpread) As Short
        With spdobj.ActiveSheet
            Dim curCol As Integer = .ActiveColumnIndex
            Dim curRow As Integer = .ActiveRowIndex
            Dim startCol As Integer = .ActiveColumnIndex
            Dim startRow As Integer = .ActiveRowIndex
            spd_CRPress = 0
            Do
                ' The scan goes row by row and wraps. On a sheet with 3 columns and 2 rows,
                ' starting at row 1, column 2, column 3 is past the end, so the scan moves to row
                ' 2, which wraps to row 0, column 0.
                curCol = curCol + 1
                If Not (curCol < .ColumnCount) Then
                    curCol = 0
                    curRow = curRow + 1
                    If Not (curRow < .RowCount) Then curRow = 0
                End If
                ' The lock test comes before the start test, so if only the starting cell is
                ' unlocked, the full cycle lands back on it and selects it with result 0.
                If Not .Cells(curRow, curCol).Locked Then
                    Exit Do
                End If
                If startCol = curCol And startRow = curRow Then
                    spd_CRPress = -1
                    Exit Function
                End If
            Loop
            .SetActiveCell(curRow, curCol)
            spdobj.ShowActiveCell(FarPoint.Win.Spread.VerticalPosition.Nearest, FarPoint.Win.Spread.HorizontalPosition.Nearest)
        End With
    End Function

    '* 機能：セル移動時に左右の入力可能なセルへ移動する
    Public Function spd_LeaveCell(ByRef spdobj As FarPoint.Win.Spread.FpSpread, ByVal Col As Integer, ByVal Row As Integer, ByVal NewCol As Integer, ByVal NewRow As Integer) As Short
        ' Only moves within one row are handled. A step of exactly one column goes to the right or
        ' left search, any other column change returns 1, and a row change returns 0.
        spd_LeaveCell = 0
        If Row = NewRow Then
            If Col + 1 = NewCol Then
                spd_LeaveCell = spd_RightPress(spdobj, NewCol, NewRow)
            ElseIf Col - 1 = NewCol Then
                spd_LeaveCell = spd_LeftPress(spdobj, NewCol, NewRow)
            Else
                spd_LeaveCell = 1
            End If
        End If
    End Function

    ''' <summary>
    ''' Col and Row are not used. The search starts just after the sheet's active cell, which for
    ''' spd_PreviewKeyDown is the proposed new cell.
    ''' </summary>
    Private Function spd_RightPress(ByRef spdobj As FarPoint.Win.Spread.FpSpread, ByRef Col As Integer, ByRef Row As Integer) As Short
        With spdobj.ActiveSheet
            spd_RightPress = 0
            spd_RightPress = spd_CRPress(spdobj)
        End With
    End Function

    Private Function spd_LeftPress(ByRef spdobj As FarPoint.Win.Spread.FpSpread, ByRef Col As Integer, ByRef Row As Integer) As Short
        With spdobj.ActiveSheet
            ' The scan tests the proposed cell itself first and then walks left. It wraps to the
            ' last column of the previous row, and from row 0 to the last row, so a starting Col
            ' of -1 is wrapped before the first test.
            Dim startCol As Integer = Col
            Dim startRow As Integer = Row
            spd_LeftPress = 0
            Do
                If Col < 0 Then
                    Col = .ColumnCount - 1
                    Row = Row - 1
                    If Row < 0 Then Row = .RowCount - 1
                End If
                If Not .Cells(Row, Col).Locked Then
                    Exit Do
                End If
                Col = Col - 1
                If startCol = Col And startRow = Row Then
                    spd_LeftPress = -1
                    Exit Function
                End If
            Loop
            .SetActiveCell(Row, Col)
            spdobj.ShowActiveCell(FarPoint.Win.Spread.VerticalPosition.Nearest, FarPoint.Win.Spread.HorizontalPosition.Nearest)
        End With
    End Function

    '* 機能：指定行のテキストをクリアする
    Public Sub spdClearTextRow(ByRef spd As FarPoint.Win.Spread.FpSpread, ByRef rowno As Integer)
        With spd.ActiveSheet
            GBLDebugTrace.ZZEnt("spdClearTextRow")
            .ClearRange(rowno - 1, 0, 1, .ColumnCount, True)
            GBLDebugTrace.ZZExit("spdClearTextRow")
        End With
    End Sub

    '* 機能：左右キーで編集を終了するように設定する
    Public Sub setSPDInputMapLRKey(ByRef spdobj As FarPoint.Win.Spread.FpSpread)
        Dim im As New FarPoint.Win.Spread.InputMap
        ' The new InputMap is replaced by the grid's own map, so the Put calls change the live map
        ' used while a cell editor has focus.
        im = spdobj.GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenAncestorOfFocused)
        im.Put(New FarPoint.Win.Spread.Keystroke(Keys.Right, Keys.None), FarPoint.Win.Spread.SpreadActions.StopEditing)
        im.Put(New FarPoint.Win.Spread.Keystroke(Keys.Left, Keys.None), FarPoint.Win.Spread.SpreadActions.StopEditing)
    End Sub

    Public Sub spd_PreviewKeyDown(ByRef spdobj As FarPoint.Win.Spread.FpSpread, ByVal eventArgs As System.Windows.Forms.PreviewKeyDownEventArgs)
        Dim curCol As Integer = spdobj.ActiveSheet.ActiveColumnIndex
        Dim curRow As Integer = spdobj.ActiveSheet.ActiveRowIndex
        ' Errors are logged by TraceBack and not passed on. The result of spd_LeaveCell is
        ' ignored.
        On Error GoTo spd_PreviewKeyDown_Err
        GBLDebugTrace.ZZEnt("spd_PreviewKeyDown")
        Select Case eventArgs.KeyCode
            Case Keys.Right
                spd_LeaveCell(spdobj, curCol, curRow, curCol + 1, curRow)
            Case Keys.Left
                spd_LeaveCell(spdobj, curCol, curRow, curCol - 1, curRow)
        End Select
        Exit Sub

spd_PreviewKeyDown_Err:
        GBLDebugTrace.TraceBack()
    End Sub

End Module
