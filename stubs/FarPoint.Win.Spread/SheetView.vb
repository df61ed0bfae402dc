' Stands in for FarPoint Spread for Windows Forms: the sheet (SheetView) with its cells, headers,
' selection, active cell, row/column operations, clip text, sorting and simple formulas.
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    ''' <summary>One sheet of a spread.</summary>
    Public Class SheetView
        Implements System.ComponentModel.ISupportInitialize

        Friend Owner As FpSpread
        Friend ReadOnly Data As CellArea
        Private mCells As Cells
        Private mColumnHeader As ColumnHeader
        Private mRowHeader As RowHeader
        Private mColumnFooter As ColumnFooter
        Private ReadOnly mSelections As New List(Of CellRange)
        Private mActiveRow As Integer
        Private mActiveColumn As Integer
        Private mInitDepth As Integer
        Private mFrozenRows As Integer
        Private mFrozenColumns As Integer

        Public Sub New()
            Data = New CellArea(Me, True)
            Data.FallbackStyle = "DataAreaDefault"
            Reset()
        End Sub

        Public Sub New(ByVal name As String)
            Me.New()
            SheetName = name
        End Sub

        ''' <summary>Back to an empty sheet with default settings.</summary>
        Public Sub Reset()
            Data.Store.Clear()
            Data.Rows = New Rows(Data)
            Data.Columns = New Columns(Data)
            Data.DefaultStyle = New StyleInfo()
            ' the designers leave these out for sheets that use up to 500 rows and a dozen columns
            Data.RowCountValue = 500
            Data.ColumnCountValue = 26
            mCells = New Cells(Data)
            mColumnHeader = New ColumnHeader(Me, Data)
            mRowHeader = New RowHeader(Me, Data)
            mColumnFooter = New ColumnFooter(Me, Data)
            mSelections.Clear()
            mActiveRow = 0
            mActiveColumn = 0
            mFrozenRows = 0
            mFrozenColumns = 0
            SheetCornerStyle = New StyleInfo()
            ColumnFooterSheetCornerStyle = New StyleInfo()
            FilterBarHeaderStyle = New StyleInfo()
            OperationMode = OperationMode.Normal
            SelectionPolicy = SelectionPolicy.MultiRange
            SelectionUnit = SelectionUnit.Cell
            Protect = True
            LockBackColor = Color.Empty
            HorizontalGridLine = New GridLine(GridLineType.Flat, Color.FromArgb(208, 215, 229))
            VerticalGridLine = New GridLine(GridLineType.Flat, Color.FromArgb(208, 215, 229))
            DefaultStyleName = Nothing
            LayoutChanged()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            mInitDepth += 1
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            If mInitDepth > 0 Then mInitDepth -= 1
            LayoutChanged()
        End Sub

        Friend Sub Invalidate()
            If mInitDepth = 0 AndAlso Owner IsNot Nothing Then Owner.SheetChanged(Me, False)
        End Sub

        Friend Sub LayoutChanged()
            If mInitDepth = 0 AndAlso Owner IsNot Nothing Then Owner.SheetChanged(Me, True)
        End Sub

#Region "Parts"
        Public ReadOnly Property Cells As Cells
            Get
                Return mCells
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return Data.Rows
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return Data.Columns
            End Get
        End Property
        Public ReadOnly Property ColumnHeader As ColumnHeader
            Get
                Return mColumnHeader
            End Get
        End Property
        Public ReadOnly Property RowHeader As RowHeader
            Get
                Return mRowHeader
            End Get
        End Property
        Public ReadOnly Property ColumnFooter As ColumnFooter
            Get
                Return mColumnFooter
            End Get
        End Property

        Public Property RowCount As Integer
            Get
                Return Data.RowCount
            End Get
            Set(ByVal value As Integer)
                If value < Data.RowCount Then
                    ' rows cut off lose what they held
                    Data.Trim(Math.Max(0, value), -1)
                    RowHeader.Area.Trim(Math.Max(0, value), -1)
                    Rows.Trim(Math.Max(0, value))
                    mSelections.Clear()
                End If
                Data.RowCount = value
                If mActiveRow >= Data.RowCount Then mActiveRow = Math.Max(0, Data.RowCount - 1)
                LayoutChanged()
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return Data.ColumnCount
            End Get
            Set(ByVal value As Integer)
                If value < Data.ColumnCount Then
                    Data.Trim(-1, Math.Max(0, value))
                    ColumnHeader.Area.Trim(-1, Math.Max(0, value))
                    Columns.Trim(Math.Max(0, value))
                    mSelections.Clear()
                End If
                Data.ColumnCount = value
                If mActiveColumn >= Data.ColumnCount Then mActiveColumn = Math.Max(0, Data.ColumnCount - 1)
                LayoutChanged()
            End Set
        End Property

        Public Property DefaultStyle As StyleInfo
            Get
                Return Data.DefaultStyle
            End Get
            Set(ByVal value As StyleInfo)
                Data.DefaultStyle = If(value, New StyleInfo())
                Invalidate()
            End Set
        End Property
#End Region

#Region "Settings kept"
        Public Property SheetName As String = "Sheet1"
        Public Property ReferenceStyle As ReferenceStyle = ReferenceStyle.A1
        Public Property AutoCalculation As Boolean = True
        Public Property DefaultStyleName As String
        Public Property SheetCornerStyle As StyleInfo
        Public Property ColumnFooterSheetCornerStyle As StyleInfo
        Public Property FilterBarHeaderStyle As StyleInfo
        Public Property OperationMode As OperationMode
        Public Property SelectionPolicy As SelectionPolicy
        Public Property SelectionUnit As SelectionUnit
        Public Property HorizontalGridLine As GridLine
        Public Property VerticalGridLine As GridLine
        Public Property SheetCornerHorizontalGridLine As GridLine
        Public Property SheetCornerVerticalGridLine As GridLine
        Public Property LockBackColor As Color
        Public Property LockForeColor As Color
        Public Property GrayAreaBackColor As Color = SystemColors.ControlDark
        Public Property Protect As Boolean
        Public Property AllowNoteEdit As Boolean
        Public Property FilterBar As New FilterBar()
        Public Property PrintInfo As New PrintInfo()
        Public Property Tag As Object

        Public Property FrozenRowCount As Integer
            Get
                Return mFrozenRows
            End Get
            Set(ByVal value As Integer)
                mFrozenRows = Math.Max(0, value)
                LayoutChanged()
            End Set
        End Property

        Public Property FrozenColumnCount As Integer
            Get
                Return mFrozenColumns
            End Get
            Set(ByVal value As Integer)
                mFrozenColumns = Math.Max(0, value)
                LayoutChanged()
            End Set
        End Property
#End Region

#Region "Active cell"
        Public Property ActiveRowIndex As Integer
            Get
                Return mActiveRow
            End Get
            Set(ByVal value As Integer)
                SetActiveCell(value, mActiveColumn, False)
            End Set
        End Property

        Public Property ActiveColumnIndex As Integer
            Get
                Return mActiveColumn
            End Get
            Set(ByVal value As Integer)
                SetActiveCell(mActiveRow, value, False)
            End Set
        End Property

        Public Sub SetActiveCell(ByVal row As Integer, ByVal column As Integer)
            SetActiveCell(row, column, True)
        End Sub

        ''' <summary>Moves the active cell (no LeaveCell: that is for moves by the user); clearSelection drops the selections.</summary>
        Public Sub SetActiveCell(ByVal row As Integer, ByVal column As Integer, ByVal clearSelection As Boolean)
            If Owner IsNot Nothing AndAlso Owner.ActiveSheet Is Me Then Owner.EndEditFromSheet()
            If clearSelection Then mSelections.Clear()
            mActiveRow = Math.Max(0, row)
            mActiveColumn = Math.Max(0, column)
            Invalidate()
        End Sub

        Friend Sub SetActiveRaw(ByVal row As Integer, ByVal column As Integer)
            mActiveRow = row
            mActiveColumn = column
        End Sub

        Public ReadOnly Property ActiveCell As Cell
            Get
                Return Cells.Get(mActiveRow, mActiveColumn)
            End Get
        End Property
#End Region

#Region "Selection"
        Public Sub AddSelection(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer)
            If SelectionPolicy = SelectionPolicy.Single OrElse SelectionPolicy = SelectionPolicy.Range Then mSelections.Clear()
            mSelections.Add(New CellRange(row, column, rowCount, columnCount))
            Invalidate()
            If Owner IsNot Nothing Then Owner.OnSheetSelectionChanged(Me, New CellRange(row, column, rowCount, columnCount))
        End Sub

        Friend Sub SetSelectionRaw(ByVal range As CellRange, ByVal add As Boolean)
            If Not add Then mSelections.Clear()
            If range IsNot Nothing Then mSelections.Add(range)
            Invalidate()
        End Sub

        Public Sub ClearSelection()
            mSelections.Clear()
            Invalidate()
        End Sub

        Public ReadOnly Property SelectionCount As Integer
            Get
                Return mSelections.Count
            End Get
        End Property

        Public Function GetSelection(ByVal index As Integer) As CellRange
            If index < 0 OrElse index >= mSelections.Count Then Return Nothing
            Return mSelections(index)
        End Function

        Public Function GetSelections() As CellRange()
            Return mSelections.ToArray()
        End Function

        Public Function IsSelected(ByVal row As Integer, ByVal column As Integer) As Boolean
            For Each s In mSelections
                If s.Contains(row, column) Then Return True
            Next
            Return False
        End Function

        ''' <summary>Takes the given block out of the selection (ranges are cut by rows, or by columns for column ranges).</summary>
        Public Sub RemoveSelection(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer)
            Dim result As New List(Of CellRange)
            For Each s In mSelections
                Dim sr As Integer = If(s.Row = -1, 0, s.Row)
                Dim sre As Integer = If(s.Row = -1, RowCount, s.Row + s.RowCount)
                Dim rr As Integer = If(row = -1, 0, row)
                Dim rre As Integer = If(row = -1, RowCount, row + rowCount)
                Dim sc As Integer = If(s.Column = -1, 0, s.Column)
                Dim sce As Integer = If(s.Column = -1, ColumnCount, s.Column + s.ColumnCount)
                Dim rc As Integer = If(column = -1, 0, column)
                Dim rce As Integer = If(column = -1, ColumnCount, column + columnCount)
                If rre <= sr OrElse rr >= sre OrElse rce <= sc OrElse rc >= sce Then
                    result.Add(s)
                    Continue For
                End If
                If rc <= sc AndAlso rce >= sce Then
                    ' the removal covers all the range's columns: keep the rows above and below
                    If rr > sr Then result.Add(New CellRange(s.Row, s.Column, rr - sr, s.ColumnCount))
                    If rre < sre Then result.Add(New CellRange(rre, s.Column, sre - rre, s.ColumnCount))
                ElseIf rr <= sr AndAlso rre >= sre Then
                    If rc > sc Then result.Add(New CellRange(s.Row, s.Column, s.RowCount, rc - sc))
                    If rce < sce Then result.Add(New CellRange(s.Row, rce, s.RowCount, sce - rce))
                End If
            Next
            mSelections.Clear()
            mSelections.AddRange(result)
            Invalidate()
        End Sub
#End Region

#Region "Rows and columns"
        Public Sub SetRowVisible(ByVal row As Integer, ByVal visible As Boolean)
            Rows.Get(row).Visible = visible
        End Sub

        Public Sub SetColumnVisible(ByVal column As Integer, ByVal visible As Boolean)
            Columns.Get(column).Visible = visible
        End Sub

        Public Function GetRowVisible(ByVal row As Integer) As Boolean
            Return Rows.Get(row).Visible
        End Function

        Public Function GetColumnVisible(ByVal column As Integer) As Boolean
            Return Columns.Get(column).Visible
        End Function

        Public Sub SetMultipleRowHeights(ByVal row As Integer, ByVal count As Integer, ByVal height As Single)
            For r As Integer = row To row + count - 1
                Rows.Get(r).mHeight = height
            Next
            LayoutChanged()
        End Sub

        ''' <summary>Inserts count empty rows before row; the cells below move down.</summary>
        Public Sub AddRows(ByVal row As Integer, ByVal count As Integer)
            If count <= 0 Then Return
            Data.ShiftRows(row, count)
            RowHeader.Area.ShiftRows(row, count)
            Rows.Shift(row, count)
            Data.RowCountValue += count
            If mActiveRow >= row AndAlso mActiveRow < Data.RowCountValue - count Then mActiveRow += count
            LayoutChanged()
        End Sub

        ''' <summary>Removes count rows from row; the cells below move up.</summary>
        Public Sub RemoveRows(ByVal row As Integer, ByVal count As Integer)
            If count <= 0 OrElse row < 0 Then Return
            count = Math.Min(count, Data.RowCountValue - row)
            If count <= 0 Then Return
            Data.ShiftRows(row, -count)
            RowHeader.Area.ShiftRows(row, -count)
            Rows.Shift(row, -count)
            Data.RowCountValue -= count
            mSelections.Clear()
            If mActiveRow >= Data.RowCountValue Then mActiveRow = Math.Max(0, Data.RowCountValue - 1)
            LayoutChanged()
        End Sub

        Public Sub AddColumns(ByVal column As Integer, ByVal count As Integer)
            ' shift by moving every stored cell's column
            If count <= 0 Then Return
            ShiftColumns(column, count)
            Data.ColumnCountValue += count
            LayoutChanged()
        End Sub

        Public Sub RemoveColumns(ByVal column As Integer, ByVal count As Integer)
            If count <= 0 Then Return
            ShiftColumns(column, -count)
            Data.ColumnCountValue = Math.Max(0, Data.ColumnCountValue - count)
            LayoutChanged()
        End Sub

        Private Sub ShiftColumns(ByVal atCol As Integer, ByVal delta As Integer)
            For Each area In New CellArea() {Data, ColumnHeader.Area}
                Dim moved As New Dictionary(Of Long, CellData)
                For Each kv In area.Store
                    Dim r As Integer = CInt(kv.Key >> 24)
                    Dim c As Integer = CInt(kv.Key - (CLng(r) << 24))
                    If c < atCol Then
                        moved(kv.Key) = kv.Value
                    ElseIf delta < 0 AndAlso c < atCol - delta Then
                    Else
                        moved(CellArea.Key(r, c + delta)) = kv.Value
                    End If
                Next
                area.Store.Clear()
                For Each kv In moved
                    area.Store(kv.Key) = kv.Value
                Next
            Next
            Dim movedCols As New Dictionary(Of Integer, Column)
            For Each kv In Columns.Store
                If kv.Key < atCol Then
                    movedCols(kv.Key) = kv.Value
                ElseIf delta < 0 AndAlso kv.Key < atCol - delta Then
                Else
                    kv.Value.mIndex = kv.Key + delta
                    movedCols(kv.Key + delta) = kv.Value
                End If
            Next
            Columns.Store.Clear()
            For Each kv In movedCols
                Columns.Store(kv.Key) = kv.Value
            Next
        End Sub
#End Region

#Region "Data operations"
        ''' <summary>Clears a block: only the data (values, formulas) or everything set on the cells. -1 means all rows/columns.</summary>
        Public Sub ClearRange(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer, ByVal dataOnly As Boolean)
            If row = -1 Then row = 0 : rowCount = Data.RowCount
            If column = -1 Then column = 0 : columnCount = Data.ColumnCount
            Dim keys As New List(Of Long)(Data.Store.Keys)
            For Each k In keys
                Dim r As Integer = CInt(k >> 24)
                Dim c As Integer = CInt(k - (CLng(r) << 24))
                If r >= row AndAlso r < row + rowCount AndAlso c >= column AndAlso c < column + columnCount Then
                    If dataOnly Then
                        Data.Store(k).Value = Nothing
                        Data.Store(k).Formula = Nothing
                    Else
                        Data.Store.Remove(k)
                    End If
                End If
            Next
            Invalidate()
        End Sub

        ''' <summary>Text of a block: cells separated by tabs, rows ended by CR LF.</summary>
        Public Function GetClip(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer) As String
            If row = -1 Then row = 0 : rowCount = Data.RowCount
            If column = -1 Then column = 0 : columnCount = Data.ColumnCount
            Dim sb As New System.Text.StringBuilder()
            For r As Integer = row To row + rowCount - 1
                For c As Integer = column To column + columnCount - 1
                    If c > column Then sb.Append(ControlChars.Tab)
                    sb.Append(GetCellText(Data, r, c))
                Next
                sb.Append(ControlChars.CrLf)
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Puts text (tab / newline separated) into the cells from (row, column).</summary>
        Public Sub SetClip(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer, ByVal value As String)
            If value Is Nothing Then Return
            Dim lines = value.Replace(ControlChars.CrLf, ControlChars.Lf).Split(ControlChars.Lf)
            For i As Integer = 0 To Math.Min(rowCount, lines.Length) - 1
                Dim parts = lines(i).Split(ControlChars.Tab)
                For j As Integer = 0 To Math.Min(columnCount, parts.Length) - 1
                    SetCellText(Data, row + i, column + j, parts(j))
                Next
            Next
            Invalidate()
        End Sub

        ''' <summary>Copies the selection (or the active cell) to the clipboard as text.</summary>
        Public Sub ClipboardCopy()
            Dim text As String
            If mSelections.Count > 0 Then
                Dim s = mSelections(mSelections.Count - 1)
                text = GetClip(s.Row, s.Column, s.RowCount, s.ColumnCount)
            Else
                text = GetClip(mActiveRow, mActiveColumn, 1, 1)
            End If
            Try
                Clipboard.SetText(If(text = "", " ", text))
            Catch
            End Try
        End Sub

        ''' <summary>Pastes clipboard text at the active cell.</summary>
        Public Sub ClipboardPaste()
            Try
                SetClip(mActiveRow, mActiveColumn, Data.RowCount - mActiveRow, Data.ColumnCount - mActiveColumn, Clipboard.GetText().TrimEnd(ControlChars.Cr, ControlChars.Lf))
            Catch
            End Try
        End Sub

        ''' <summary>Sorts the rows (byRows) or columns of a block by the keys given.</summary>
        Public Sub SortRange(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer, ByVal byRows As Boolean, ByVal sortInfo As SortInfo())
            If sortInfo Is Nothing OrElse sortInfo.Length = 0 Then Return
            rowCount = Math.Min(rowCount, Data.RowCount - row)
            columnCount = Math.Min(columnCount, Data.ColumnCount - column)
            If rowCount <= 0 OrElse columnCount <= 0 Then Return
            Dim n As Integer = If(byRows, rowCount, columnCount)
            Dim m As Integer = If(byRows, columnCount, rowCount)
            ' snapshot each line of cells
            Dim lines As New List(Of CellData())
            For i As Integer = 0 To n - 1
                Dim line(m - 1) As CellData
                For j As Integer = 0 To m - 1
                    Dim r As Integer = If(byRows, row + i, row + j)
                    Dim c As Integer = If(byRows, column + j, column + i)
                    line(j) = Data.Peek(r, c)
                Next
                lines.Add(line)
            Next
            Dim keyOf = Function(line As CellData(), index As Integer) As Object
                            Dim j As Integer = index - If(byRows, column, row)
                            If j < 0 OrElse j >= m OrElse line(j) Is Nothing Then Return Nothing
                            Return line(j).Value
                        End Function
            Dim order = Enumerable.Range(0, n).ToList()
            order.Sort(Function(a, b)
                           For Each si In sortInfo
                               If si Is Nothing Then Continue For
                               Dim va = keyOf(lines(a), si.Index), vb = keyOf(lines(b), si.Index)
                               Dim ea = IsBlank(va), eb = IsBlank(vb)
                               If ea <> eb Then Return If(ea, 1, -1) ' blanks stay at the end
                               Dim x = CompareValues(va, vb)
                               If x <> 0 Then Return If(si.Ascending, x, -x)
                           Next
                           Return a.CompareTo(b)
                       End Function)
            For i As Integer = 0 To n - 1
                Dim line = lines(order(i))
                For j As Integer = 0 To m - 1
                    Dim r As Integer = If(byRows, row + i, row + j)
                    Dim c As Integer = If(byRows, column + j, column + i)
                    If line(j) Is Nothing Then
                        Data.Store.Remove(CellArea.Key(r, c))
                    Else
                        Data.Store(CellArea.Key(r, c)) = line(j)
                    End If
                Next
            Next
            Invalidate()
        End Sub

        Private Shared Function IsBlank(ByVal a As Object) As Boolean
            Return a Is Nothing OrElse TypeOf a Is DBNull OrElse (TypeOf a Is String AndAlso CStr(a) = "")
        End Function

        Private Shared Function CompareValues(ByVal a As Object, ByVal b As Object) As Integer
            If IsBlank(a) OrElse IsBlank(b) Then Return 0
            Dim da, db As Double
            If Double.TryParse(CStr(a), da) AndAlso Double.TryParse(CStr(b), db) Then Return da.CompareTo(db)
            Return String.Compare(CStr(a), CStr(b), StringComparison.Ordinal)
        End Function

        ''' <summary>
        ''' Here this only asks for a repaint, because a cell's formula is evaluated each time its
        ''' text is read; Spread recalculates every formula on the sheet.
        ''' </summary>
        Public Sub RecalculateAll()
            Invalidate()
        End Sub
#End Region

#Region "Text and formulas"
        Friend Shared Function CellTypeOf(ByVal area As CellArea, ByVal r As Integer, ByVal c As Integer) As CellType.BaseCellType
            Return TryCast(area.Resolve(r, c).CellType, CellType.BaseCellType)
        End Function

        Friend Function GetCellText(ByVal area As CellArea, ByVal r As Integer, ByVal c As Integer) As String
            Dim d = area.Peek(r, c)
            If d Is Nothing Then Return ""
            Dim v As Object = d.Value
            If d.Formula IsNot Nothing AndAlso area.IsData Then v = Evaluate(d.Formula, r, c)
            Dim ct = CellTypeOf(area, r, c)
            If ct Is Nothing Then Return CellType.BaseCellType.PlainText(v)
            Return ct.FormatValue(v)
        End Function

        Friend Sub SetCellText(ByVal area As CellArea, ByVal r As Integer, ByVal c As Integer, ByVal text As String)
            Dim ct = CellTypeOf(area, r, c)
            Dim v As Object
            If ct Is Nothing Then
                v = text
            Else
                v = ct.ParseText(text)
            End If
            area.Ensure(r, c).Value = v
        End Sub

        ''' <summary>Evaluates + - * / ( ), numbers, SUM(range) and cell references (R1C1 or A1).</summary>
        Friend Function Evaluate(ByVal formula As String, ByVal row As Integer, ByVal column As Integer) As Object
            Try
                Return New FormulaParser(Me, formula, row, column).Run()
            Catch
                Return Nothing
            End Try
        End Function

        Friend Function NumberAt(ByVal r As Integer, ByVal c As Integer, ByVal depth As Integer) As Double
            Dim d = Data.Peek(r, c)
            If d Is Nothing Then Return 0
            Dim v As Object = d.Value
            If d.Formula IsNot Nothing Then
                If depth > 20 Then Return 0
                v = New FormulaParser(Me, d.Formula, r, c) With {.Depth = depth + 1}.Run()
            End If
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return 0
            If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
            Dim x As Double
            If Double.TryParse(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, x) Then Return x
            If Double.TryParse(Convert.ToString(v), x) Then Return x
            Return 0
        End Function
#End Region

    End Class

    ''' <summary>A small recursive-descent reader of the formulas the program sets.</summary>
    Friend Class FormulaParser
        Private ReadOnly mSheet As SheetView
        Private ReadOnly mText As String
        Private mPos As Integer
        Private ReadOnly mRow, mCol As Integer
        Public Depth As Integer

        Public Sub New(ByVal sheet As SheetView, ByVal text As String, ByVal row As Integer, ByVal col As Integer)
            mSheet = sheet
            mText = text.Trim().TrimStart("="c).ToUpperInvariant()
            mRow = row
            mCol = col
        End Sub

        Public Function Run() As Double
            mPos = 0
            Return Expr()
        End Function

        Private Sub Skip()
            While mPos < mText.Length AndAlso mText(mPos) = " "c
                mPos += 1
            End While
        End Sub

        Private Function Expr() As Double
            Dim v = Term()
            Do
                Skip()
                If mPos >= mText.Length Then Exit Do
                Dim ch = mText(mPos)
                If ch = "+"c Then
                    mPos += 1 : v += Term()
                ElseIf ch = "-"c Then
                    mPos += 1 : v -= Term()
                Else
                    Exit Do
                End If
            Loop
            Return v
        End Function

        Private Function Term() As Double
            Dim v = Factor()
            Do
                Skip()
                If mPos >= mText.Length Then Exit Do
                Dim ch = mText(mPos)
                If ch = "*"c Then
                    mPos += 1 : v *= Factor()
                ElseIf ch = "/"c Then
                    mPos += 1
                    Dim d = Factor()
                    ' Dividing by zero gives 0 here, where Spread gives a #DIV/0! error value.
                    v = If(d = 0, 0, v / d)
                Else
                    Exit Do
                End If
            Loop
            Return v
        End Function

        Private Function Factor() As Double
            Skip()
            If mPos >= mText.Length Then Return 0
            Dim ch = mText(mPos)
            If ch = "-"c Then mPos += 1 : Return -Factor()
            If ch = "+"c Then mPos += 1 : Return Factor()
            If ch = "("c Then
                mPos += 1
                Dim v = Expr()
                Skip()
                If mPos < mText.Length AndAlso mText(mPos) = ")"c Then mPos += 1
                Return v
            End If
            If Char.IsDigit(ch) OrElse ch = "."c Then
                Dim st = mPos
                While mPos < mText.Length AndAlso (Char.IsDigit(mText(mPos)) OrElse mText(mPos) = "."c)
                    mPos += 1
                End While
                Return Double.Parse(mText.Substring(st, mPos - st), Globalization.CultureInfo.InvariantCulture)
            End If
            ' a name: function or reference
            Dim s = mPos
            While mPos < mText.Length AndAlso (Char.IsLetterOrDigit(mText(mPos)) OrElse mText(mPos) = "["c OrElse mText(mPos) = "]"c OrElse mText(mPos) = "$"c OrElse (mText(mPos) = "-"c AndAlso mPos > 0 AndAlso mText(mPos - 1) = "["c))
                mPos += 1
            End While
            Dim name = mText.Substring(s, mPos - s)
            Skip()
            If mPos < mText.Length AndAlso mText(mPos) = "("c Then
                mPos += 1
                Dim values As New List(Of Double)
                Do
                    Skip()
                    If mPos < mText.Length AndAlso mText(mPos) = ")"c Then mPos += 1 : Exit Do
                    Dim st2 = mPos
                    If TryRange(values) Then
                    Else
                        mPos = st2
                        values.Add(Expr())
                    End If
                    Skip()
                    If mPos < mText.Length AndAlso (mText(mPos) = ","c) Then mPos += 1 : Continue Do
                    If mPos < mText.Length AndAlso mText(mPos) = ")"c Then mPos += 1
                    Exit Do
                Loop
                ' Only these six names are computed. Any other function name returns its first
                ' argument, or 0 when it has none, so Spread's other functions are not evaluated
                ' here.
                Select Case name
                    Case "SUM" : Return values.Sum()
                    Case "MAX" : Return If(values.Count = 0, 0, values.Max())
                    Case "MIN" : Return If(values.Count = 0, 0, values.Min())
                    Case "AVERAGE" : Return If(values.Count = 0, 0, values.Average())
                    Case "ROUND" : Return If(values.Count = 0, 0, Math.Round(values(0), If(values.Count > 1, CInt(values(1)), 0), MidpointRounding.AwayFromZero))
                    Case "ABS" : Return If(values.Count = 0, 0, Math.Abs(values(0)))
                    Case Else : Return If(values.Count = 0, 0, values(0))
                End Select
            End If
            Dim rr, cc As Integer
            If ParseRef(name, rr, cc) Then Return mSheet.NumberAt(rr, cc, Depth)
            Return 0
        End Function

        ''' <summary>Reads "ref:ref" into its cells' numbers.</summary>
        Private Function TryRange(ByVal values As List(Of Double)) As Boolean
            Dim st = mPos
            Dim a = ReadName()
            Skip()
            If mPos >= mText.Length OrElse mText(mPos) <> ":"c Then mPos = st : Return False
            mPos += 1
            Skip()
            Dim b = ReadName()
            Dim r1, c1, r2, c2 As Integer
            If Not ParseRef(a, r1, c1) OrElse Not ParseRef(b, r2, c2) Then mPos = st : Return False
            For r As Integer = Math.Min(r1, r2) To Math.Max(r1, r2)
                For c As Integer = Math.Min(c1, c2) To Math.Max(c1, c2)
                    values.Add(mSheet.NumberAt(r, c, Depth))
                Next
            Next
            Return True
        End Function

        Private Function ReadName() As String
            Skip()
            Dim s = mPos
            While mPos < mText.Length AndAlso (Char.IsLetterOrDigit(mText(mPos)) OrElse mText(mPos) = "["c OrElse mText(mPos) = "]"c OrElse mText(mPos) = "$"c OrElse (mText(mPos) = "-"c AndAlso mPos > 0 AndAlso mText(mPos - 1) = "["c))
                mPos += 1
            End While
            Return mText.Substring(s, mPos - s)
        End Function

        ''' <summary>R1C1 (absolute "R4C3" or relative "R[-1]C") or A1 ("C4", "$B$2").</summary>
        Private Function ParseRef(ByVal name As String, ByRef r As Integer, ByRef c As Integer) As Boolean
            ' Both R1C1 and A1 forms are accepted whatever ReferenceStyle holds, while Spread
            ' reads a formula in the sheet's reference style.
            Dim m = System.Text.RegularExpressions.Regex.Match(name, "^R(\[-?\d+\]|\d+)?C(\[-?\d+\]|\d+)?$")
            If m.Success Then
                r = RcPart(m.Groups(1).Value, mRow)
                c = RcPart(m.Groups(2).Value, mCol)
                Return True
            End If
            m = System.Text.RegularExpressions.Regex.Match(name, "^\$?([A-Z]{1,3})\$?(\d+)$")
            If m.Success Then
                Dim col As Integer = 0
                For Each ch In m.Groups(1).Value
                    col = col * 26 + (AscW(ch) - AscW("A"c) + 1)
                Next
                c = col - 1
                r = Integer.Parse(m.Groups(2).Value) - 1
                Return True
            End If
            Return False
        End Function

        Private Shared Function RcPart(ByVal s As String, ByVal current As Integer) As Integer
            If s = "" Then Return current
            If s.StartsWith("[") Then Return current + Integer.Parse(s.Trim("["c, "]"c))
            Return Integer.Parse(s) - 1
        End Function
    End Class

End Namespace
