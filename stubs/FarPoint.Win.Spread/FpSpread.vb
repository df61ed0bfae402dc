' Stands in for FarPoint Spread for Windows Forms: the FpSpread control. It paints the active sheet
' (headers, cells, borders, spans, frozen rows/columns, selection, active cell), scrolls, and lets
' the user move around and edit cells, raising the events the program handles.
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    ''' <summary>A grid control showing one of its sheets.</summary>
    <System.ComponentModel.DesignerCategory("Code")>
    Public Class FpSpread
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly mSheets As SheetViewCollection
        Private ReadOnly mNamedStyles As New NamedStyleCollection()
        Private mActiveSheetIndex As Integer
        Private mInitDepth As Integer
        Private mTopRow As Integer
        Private mLeftColumn As Integer
        Private ReadOnly mVScroll As New VScrollBar()
        Private ReadOnly mHScroll As New HScrollBar()
        Private mScrollSync As Boolean
        Private mEditor As Control
        Private mEditType As CellType.BaseCellType
        Private mEditRow As Integer = -1
        Private mEditColumn As Integer = -1
        Private mEnding As Boolean
        Private mBorderStyle As BorderStyle = BorderStyle.Fixed3D
        Private ReadOnly mFocusedMap As New InputMap()
        Private ReadOnly mAncestorMap As New InputMap()
        Private mDragAnchorRow As Integer = -1
        Private mDragAnchorColumn As Integer = -1
        Private mResizeColumn As Integer = -1
        Private mResizeRow As Integer = -1
        Private mResizeStart As Integer
        Private mResizeOriginal As Single

        Public Event CellClick As EventHandler(Of CellClickEventArgs)
        Public Event CellDoubleClick As EventHandler(Of CellClickEventArgs)
        Public Event Change As EventHandler(Of ChangeEventArgs)
        Public Event LeaveCell As EventHandler(Of LeaveCellEventArgs)
        Public Event EditModeOn As EventHandler
        Public Event EditModeOff As EventHandler
        Public Event ButtonClicked As EventHandler(Of EditorNotifyEventArgs)
        Public Event ComboCloseUp As EventHandler(Of EditorNotifyEventArgs)
        Public Event ComboSelChange As EventHandler(Of EditorNotifyEventArgs)
        Public Event SelectionChanged As EventHandler(Of SelectionChangedEventArgs)
        Public Event SubEditorOpening As EventHandler(Of SubEditorOpeningEventArgs)
        Public Event TopChange As EventHandler(Of TopChangeEventArgs)
        Public Event LeftChange As EventHandler

        Public Sub New()
            mSheets = New SheetViewCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            TabStop = True
            mVScroll.Visible = False
            mHScroll.Visible = False
            mVScroll.TabStop = False
            mHScroll.TabStop = False
            Controls.Add(mVScroll)
            Controls.Add(mHScroll)
            AddHandler mVScroll.ValueChanged, AddressOf VScrollChanged
            AddHandler mHScroll.ValueChanged, AddressOf HScrollChanged
        End Sub

#Region "Settings"
        Public ReadOnly Property Sheets As SheetViewCollection
            Get
                Return mSheets
            End Get
        End Property

        Public ReadOnly Property NamedStyles As NamedStyleCollection
            Get
                Return mNamedStyles
            End Get
        End Property

        Public Property ActiveSheet As SheetView
            Get
                If mSheets.Count = 0 Then Return Nothing
                Return mSheets(Math.Max(0, Math.Min(mActiveSheetIndex, mSheets.Count - 1)))
            End Get
            Set(ByVal value As SheetView)
                Dim i = mSheets.IndexOf(value)
                If i >= 0 Then ActiveSheetIndex = i
            End Set
        End Property

        Public Property ActiveSheetIndex As Integer
            Get
                Return mActiveSheetIndex
            End Get
            Set(ByVal value As Integer)
                EndEdit(True)
                mActiveSheetIndex = value
                mTopRow = 0
                mLeftColumn = 0
                RelayoutAndPaint()
            End Set
        End Property

        Public Property BorderStyle As BorderStyle
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                mBorderStyle = value
                RelayoutAndPaint()
            End Set
        End Property

        Private mVPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Private mHPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
            Get
                Return mVPolicy
            End Get
            Set(ByVal value As ScrollBarPolicy)
                mVPolicy = value
                RelayoutAndPaint()
            End Set
        End Property
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
            Get
                Return mHPolicy
            End Get
            Set(ByVal value As ScrollBarPolicy)
                mHPolicy = value
                RelayoutAndPaint()
            End Set
        End Property

        Public Property TextTipAppearance As TipAppearance = New TipAppearance()
        Public Property SelectionBlockOptions As SelectionBlockOptions = SelectionBlockOptions.Cells Or SelectionBlockOptions.Rows Or SelectionBlockOptions.Columns
        Public Property RetainSelectionBlock As Boolean = True
        Public Property AutoClipboard As Boolean = True
        Public Property EditModeReplace As Boolean
        ''' <summary>
        ''' Stored only: the editor here closes each time the active cell moves. In Spread, setting
        ''' this to True keeps edit mode on in each cell the user moves to.
        ''' </summary>
        Public Property EditModePermanent As Boolean
        ''' <summary>
        ''' Stored only: no split boxes are drawn and the view is always a single viewport. In
        ''' Spread, split boxes let the user drag to divide the view into several viewports.
        ''' </summary>
        Public Property RowSplitBoxPolicy As SplitBoxPolicy
        Public Property ColumnSplitBoxPolicy As SplitBoxPolicy
        Public Property MoveActiveOnFocus As Boolean = True
        ''' <summary>
        ''' Stored only: UpdateScrollBars sizes and ranges the bars the same way whatever these
        ''' three settings hold. In Spread they change how thumb dragging scrolls and how the end of
        ''' the range is shown.
        ''' </summary>
        Public Property ScrollBarTrackPolicy As ScrollBarTrackPolicy
        Public Property ScrollBarShowMax As Boolean = True
        Public Property ScrollBarMaxAlign As Boolean = True
        ''' <summary>
        ''' Stored only: cell text is always clipped to its own cell. In Spread, setting this to
        ''' True lets long text spill into empty neighbouring cells.
        ''' </summary>
        Public Property AllowCellOverflow As Boolean
        Public Property ButtonDrawMode As ButtonDrawModes
        Private mFocusRenderer As Object
        ''' <summary>How the active cell is outlined (DefaultFocusIndicatorRenderer or SolidFocusIndicatorRenderer).</summary>
        Public Property FocusRenderer As Object
            Get
                Return mFocusRenderer
            End Get
            Set(ByVal value As Object)
                mFocusRenderer = value
                Invalidate()
            End Set
        End Property
        Private mSkin As Object = New SpreadSkin()
        ''' <summary>A SpreadSkin: its default styles become the spread's default named styles.</summary>
        Public Property Skin As Object
            Get
                Return mSkin
            End Get
            Set(ByVal value As Object)
                mSkin = value
                Dim sk = TryCast(value, SpreadSkin)
                If sk IsNot Nothing Then
                    For Each pair In New KeyValuePair(Of String, NamedStyle)() {
                        New KeyValuePair(Of String, NamedStyle)("DataAreaDefault", sk.DefaultStyle),
                        New KeyValuePair(Of String, NamedStyle)("HeaderDefault", sk.ColumnHeaderDefaultStyle),
                        New KeyValuePair(Of String, NamedStyle)("RowHeaderDefault", sk.RowHeaderDefaultStyle),
                        New KeyValuePair(Of String, NamedStyle)("CornerDefault", sk.CornerDefaultStyle)}
                        If pair.Value IsNot Nothing Then mNamedStyles.SetNamed(pair.Key, pair.Value)
                    Next
                    If sk.FocusRenderer IsNot Nothing Then mFocusRenderer = sk.FocusRenderer
                End If
                Invalidate()
            End Set
        End Property
        ''' <summary>
        ''' Stored only: OnMouseWheel always scrolls three rows and never zooms. In Spread, setting
        ''' this to True lets the user zoom with Ctrl and the mouse wheel.
        ''' </summary>
        Public Property AllowUserZoom As Boolean = True
        Public Property ShowGrippersInEditingStatus As Boolean
        Public Property ProcessTabKey As Boolean = True

        Private ReadOnly mCursors As New Dictionary(Of CursorType, Cursor)
        Public Sub SetCursor(ByVal type As CursorType, ByVal cursor As Cursor)
            mCursors(type) = cursor
        End Sub
        Public Function GetCursor(ByVal type As CursorType) As Cursor
            Dim c As Cursor = Nothing
            If mCursors.TryGetValue(type, c) Then Return c
            Return Cursors.Default
        End Function

        Public Function GetInputMap(ByVal mode As InputMapMode) As InputMap
            Return If(mode = InputMapMode.WhenFocused, mFocusedMap, mAncestorMap)
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            mInitDepth += 1
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            If mInitDepth > 0 Then mInitDepth -= 1
            RelayoutAndPaint()
        End Sub

        Friend Sub SheetsChanged()
            RelayoutAndPaint()
        End Sub

        Friend Sub SheetChanged(ByVal sheet As SheetView, ByVal layout As Boolean)
            If sheet IsNot ActiveSheet Then Return
            If layout Then
                RelayoutAndPaint()
            ElseIf mInitDepth = 0 Then
                Invalidate()
            End If
        End Sub

        Private Sub RelayoutAndPaint()
            If mInitDepth > 0 Then Return
            UpdateScrollBars()
            If mEditor IsNot Nothing Then PlaceEditor()
            Invalidate()
        End Sub
#End Region

#Region "Layout"
        ''' <summary>A shown row or column: its index, where it starts and its size in pixels.</summary>
        Friend Structure Band
            Public Index As Integer
            Public Pos As Integer
            Public Size As Integer
        End Structure

        Private ReadOnly Property BorderWidth As Integer
            Get
                Select Case mBorderStyle
                    Case BorderStyle.FixedSingle : Return 1
                    Case BorderStyle.Fixed3D : Return 2
                    Case Else : Return 0
                End Select
            End Get
        End Property

        ''' <summary>The area inside the border and the scroll bars.</summary>
        Private Function ViewRect() As Rectangle
            Dim b = BorderWidth
            Dim w = ClientSize.Width - 2 * b - If(mVScroll.Visible, mVScroll.Width, 0)
            Dim h = ClientSize.Height - 2 * b - If(mHScroll.Visible, mHScroll.Height, 0)
            Return New Rectangle(b, b, Math.Max(0, w), Math.Max(0, h))
        End Function

        Private Function HeaderHeight(ByVal s As SheetView) As Integer
            If Not s.ColumnHeader.Visible Then Return 0
            Dim h = 0
            For i = 0 To s.ColumnHeader.RowCount - 1
                h += s.ColumnHeader.Rows.HeightOf(i)
            Next
            Return h
        End Function

        Private Function HeaderWidth(ByVal s As SheetView) As Integer
            If Not s.RowHeader.Visible Then Return 0
            Dim w = 0
            For i = 0 To s.RowHeader.ColumnCount - 1
                w += s.RowHeader.Columns.WidthOf(i)
            Next
            Return w
        End Function

        Private Function FrozenRows(ByVal s As SheetView) As Integer
            Return Math.Min(s.FrozenRowCount, s.RowCount)
        End Function

        Private Function FrozenColumns(ByVal s As SheetView) As Integer
            Return Math.Min(s.FrozenColumnCount, s.ColumnCount)
        End Function

        ''' <summary>Rows shown now, frozen first, then from the top row down to the bottom edge.</summary>
        Friend Function VisibleRows(ByVal s As SheetView) As List(Of Band)
            Dim list As New List(Of Band)
            Dim vr = ViewRect()
            Dim y = vr.Top + HeaderHeight(s)
            Dim f = FrozenRows(s)
            For r = 0 To f - 1
                Dim h = s.Rows.HeightOf(r)
                If h > 0 Then list.Add(New Band With {.Index = r, .Pos = y, .Size = h}) : y += h
            Next
            Dim r2 = Math.Max(mTopRow, f)
            While r2 < s.RowCount AndAlso y < vr.Bottom
                Dim h = s.Rows.HeightOf(r2)
                If h > 0 Then list.Add(New Band With {.Index = r2, .Pos = y, .Size = h}) : y += h
                r2 += 1
            End While
            Return list
        End Function

        Friend Function VisibleColumns(ByVal s As SheetView) As List(Of Band)
            Dim list As New List(Of Band)
            Dim vr = ViewRect()
            Dim x = vr.Left + HeaderWidth(s)
            Dim f = FrozenColumns(s)
            For c = 0 To f - 1
                Dim w = s.Columns.WidthOf(c)
                If w > 0 Then list.Add(New Band With {.Index = c, .Pos = x, .Size = w}) : x += w
            Next
            Dim c2 = Math.Max(mLeftColumn, f)
            While c2 < s.ColumnCount AndAlso x < vr.Right
                Dim w = s.Columns.WidthOf(c2)
                If w > 0 Then list.Add(New Band With {.Index = c2, .Pos = x, .Size = w}) : x += w
                c2 += 1
            End While
            Return list
        End Function

        Private Function HeaderRowBands(ByVal s As SheetView) As List(Of Band)
            Dim list As New List(Of Band)
            If Not s.ColumnHeader.Visible Then Return list
            Dim y = ViewRect().Top
            For i = 0 To s.ColumnHeader.RowCount - 1
                Dim h = s.ColumnHeader.Rows.HeightOf(i)
                If h > 0 Then list.Add(New Band With {.Index = i, .Pos = y, .Size = h}) : y += h
            Next
            Return list
        End Function

        Private Function HeaderColumnBands(ByVal s As SheetView) As List(Of Band)
            Dim list As New List(Of Band)
            If Not s.RowHeader.Visible Then Return list
            Dim x = ViewRect().Left
            For i = 0 To s.RowHeader.ColumnCount - 1
                Dim w = s.RowHeader.Columns.WidthOf(i)
                If w > 0 Then list.Add(New Band With {.Index = i, .Pos = x, .Size = w}) : x += w
            Next
            Return list
        End Function

        ''' <summary>How many scrollable rows fit from row 'fromRow' (at least one).</summary>
        Private Function RowsThatFit(ByVal s As SheetView, ByVal fromRow As Integer) As Integer
            Dim avail = ViewRect().Height - HeaderHeight(s)
            For r = 0 To FrozenRows(s) - 1
                avail -= s.Rows.HeightOf(r)
            Next
            Dim n = 0, used = 0
            Dim r2 = fromRow
            While r2 < s.RowCount
                Dim h = s.Rows.HeightOf(r2)
                If used + h > avail AndAlso n > 0 Then Exit While
                used += h
                n += 1
                r2 += 1
            End While
            Return Math.Max(1, n)
        End Function

        Private Function ColumnsThatFit(ByVal s As SheetView, ByVal fromColumn As Integer) As Integer
            Dim avail = ViewRect().Width - HeaderWidth(s)
            For c = 0 To FrozenColumns(s) - 1
                avail -= s.Columns.WidthOf(c)
            Next
            Dim n = 0, used = 0
            Dim c2 = fromColumn
            While c2 < s.ColumnCount
                Dim w = s.Columns.WidthOf(c2)
                If used + w > avail AndAlso n > 0 Then Exit While
                used += w
                n += 1
                c2 += 1
            End While
            Return Math.Max(1, n)
        End Function

        ''' <summary>The largest top row that still fills the view.</summary>
        Private Function MaxTopRow(ByVal s As SheetView) As Integer
            Dim f = FrozenRows(s)
            Dim avail = ViewRect().Height - HeaderHeight(s)
            For r = 0 To f - 1
                avail -= s.Rows.HeightOf(r)
            Next
            Dim used = 0
            Dim top = s.RowCount
            While top > f
                Dim h = s.Rows.HeightOf(top - 1)
                If used + h > avail Then Exit While
                used += h
                top -= 1
            End While
            Return Math.Max(f, Math.Min(top, s.RowCount - 1))
        End Function

        Private Function MaxLeftColumn(ByVal s As SheetView) As Integer
            Dim f = FrozenColumns(s)
            Dim avail = ViewRect().Width - HeaderWidth(s)
            For c = 0 To f - 1
                avail -= s.Columns.WidthOf(c)
            Next
            Dim used = 0
            Dim left = s.ColumnCount
            While left > f
                Dim w = s.Columns.WidthOf(left - 1)
                If used + w > avail Then Exit While
                used += w
                left -= 1
            End While
            Return Math.Max(f, Math.Min(left, s.ColumnCount - 1))
        End Function

        Private Sub UpdateScrollBars()
            Dim s = ActiveSheet
            If s Is Nothing OrElse mScrollSync Then Return
            mScrollSync = True
            Try
                Dim b = BorderWidth
                Dim totalH = HeaderHeight(s), totalW = HeaderWidth(s)
                For r = 0 To s.RowCount - 1
                    totalH += s.Rows.HeightOf(r)
                    If totalH > 100000 Then Exit For
                Next
                For c = 0 To s.ColumnCount - 1
                    totalW += s.Columns.WidthOf(c)
                Next
                Dim innerW = ClientSize.Width - 2 * b, innerH = ClientSize.Height - 2 * b
                ' A bar shows only when it has something to scroll (two or more rows/columns past the frozen
                ' ones, not all fitting), under Always too: the program sizes its grids to their rows and
                ' header and leaves no room for an idle bar (frmMSelKeito, frmCalcSenzu, frmMSenzu).
                Dim canV = s.RowCount - FrozenRows(s) > 1, canH = s.ColumnCount - FrozenColumns(s) > 1
                Dim needV = canV AndAlso totalH > innerH, needH = canH AndAlso totalW > innerW
                If needV AndAlso Not needH Then needH = canH AndAlso totalW > innerW - mVScroll.Width
                If needH AndAlso Not needV Then needV = canV AndAlso totalH > innerH - mHScroll.Height
                mVScroll.Visible = mVPolicy <> ScrollBarPolicy.Never AndAlso needV
                mHScroll.Visible = mHPolicy <> ScrollBarPolicy.Never AndAlso needH
                Dim vw = If(mVScroll.Visible, mVScroll.Width, 0), hh = If(mHScroll.Visible, mHScroll.Height, 0)
                mVScroll.SetBounds(ClientSize.Width - b - mVScroll.Width, b, mVScroll.Width, Math.Max(0, innerH - hh))
                mHScroll.SetBounds(b, ClientSize.Height - b - mHScroll.Height, Math.Max(0, innerW - vw), mHScroll.Height)
                Dim fr = FrozenRows(s), fc = FrozenColumns(s)
                mTopRow = Math.Max(fr, Math.Min(mTopRow, MaxTopRow(s)))
                mLeftColumn = Math.Max(fc, Math.Min(mLeftColumn, MaxLeftColumn(s)))
                Dim maxTop = MaxTopRow(s), maxLeft = MaxLeftColumn(s)
                mVScroll.Minimum = fr
                mVScroll.LargeChange = Math.Max(1, RowsThatFit(s, maxTop))
                mVScroll.Maximum = Math.Max(fr, maxTop + mVScroll.LargeChange - 1)
                mVScroll.Value = Math.Max(mVScroll.Minimum, Math.Min(mTopRow, mVScroll.Maximum))
                mHScroll.Minimum = fc
                mHScroll.LargeChange = Math.Max(1, ColumnsThatFit(s, maxLeft))
                mHScroll.Maximum = Math.Max(fc, maxLeft + mHScroll.LargeChange - 1)
                mHScroll.Value = Math.Max(mHScroll.Minimum, Math.Min(mLeftColumn, mHScroll.Maximum))
            Catch
            Finally
                mScrollSync = False
            End Try
        End Sub

        Private Sub VScrollChanged(ByVal sender As Object, ByVal e As EventArgs)
            If mScrollSync Then Return
            SetTop(mVScroll.Value)
        End Sub

        Private Sub HScrollChanged(ByVal sender As Object, ByVal e As EventArgs)
            If mScrollSync Then Return
            SetLeft(mHScroll.Value)
        End Sub

        Private Sub SetTop(ByVal row As Integer)
            Dim s = ActiveSheet
            If s Is Nothing Then Return
            Dim newTop = Math.Max(FrozenRows(s), Math.Min(row, MaxTopRow(s)))
            If newTop = mTopRow Then Return
            Dim old = mTopRow
            mTopRow = newTop
            RelayoutAndPaint()
            RaiseEvent TopChange(Me, New TopChangeEventArgs(0, old, newTop))
        End Sub

        Private Sub SetLeft(ByVal column As Integer)
            Dim s = ActiveSheet
            If s Is Nothing Then Return
            Dim newLeft = Math.Max(FrozenColumns(s), Math.Min(column, MaxLeftColumn(s)))
            If newLeft = mLeftColumn Then Return
            mLeftColumn = newLeft
            RelayoutAndPaint()
            RaiseEvent LeftChange(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            RelayoutAndPaint()
        End Sub
#End Region

#Region "Viewport methods"
        ''' <summary>
        ''' The viewport index is ignored because this stub has one viewport, so every index gets
        ''' the same top row. In Spread, each viewport keeps its own top row.
        ''' </summary>
        Public Function GetViewportTopRow(ByVal rowViewportIndex As Integer) As Integer
            Return mTopRow
        End Function

        ''' <summary>
        ''' The viewport index is ignored here as well. In Spread, each column viewport keeps its
        ''' own left column.
        ''' </summary>
        Public Function GetViewportLeftColumn(ByVal columnViewportIndex As Integer) As Integer
            Return mLeftColumn
        End Function

        ''' <summary>The last row (partly) shown.</summary>
        Public Function GetViewportBottomRow(ByVal rowViewportIndex As Integer) As Integer
            Dim s = ActiveSheet
            If s Is Nothing Then Return 0
            Dim rows = VisibleRows(s)
            If rows.Count = 0 Then Return mTopRow
            Return rows(rows.Count - 1).Index
        End Function

        Public Function GetViewportRightColumn(ByVal columnViewportIndex As Integer) As Integer
            Dim s = ActiveSheet
            If s Is Nothing Then Return 0
            Dim cols = VisibleColumns(s)
            If cols.Count = 0 Then Return mLeftColumn
            Return cols(cols.Count - 1).Index
        End Function

        ''' <summary>
        ''' Both overloads ignore the viewport indexes and scroll the single view.
        ''' </summary>
        Public Sub SetViewportTopRow(ByVal rowViewportIndex As Integer, ByVal row As Integer)
            SetTop(row)
        End Sub

        Public Sub SetViewportTopRow(ByVal rowViewportIndex As Integer, ByVal columnViewportIndex As Integer, ByVal row As Integer)
            SetTop(row)
        End Sub

        Public Sub SetViewportLeftColumn(ByVal columnViewportIndex As Integer, ByVal column As Integer)
            SetLeft(column)
        End Sub

        Public Sub SetViewportLeftColumn(ByVal rowViewportIndex As Integer, ByVal columnViewportIndex As Integer, ByVal column As Integer)
            SetLeft(column)
        End Sub

        ''' <summary>
        ''' Empty body: the call changes nothing here. In Spread it makes the given viewport the
        ''' active one.
        ''' </summary>
        Public Sub SetActiveViewport(ByVal sheetIndex As Integer, ByVal rowViewportIndex As Integer, ByVal columnViewportIndex As Integer)
        End Sub

        ''' <summary>Scrolls so that the row is shown at the given place.</summary>
        Public Sub ShowRow(ByVal rowViewportIndex As Integer, ByVal row As Integer, ByVal position As VerticalPosition)
            Dim s = ActiveSheet
            If s Is Nothing OrElse row < FrozenRows(s) Then Return
            Select Case position
                Case VerticalPosition.Top
                    SetTop(row)
                Case VerticalPosition.Bottom
                    SetTop(TopForBottom(s, row))
                Case VerticalPosition.Center
                    SetTop(row - RowsThatFit(s, Math.Max(FrozenRows(s), row)) \ 2)
                Case Else
                    If row < mTopRow Then
                        SetTop(row)
                    ElseIf row >= mTopRow + RowsThatFit(s, mTopRow) Then
                        SetTop(TopForBottom(s, row))
                    End If
            End Select
        End Sub

        ''' <summary>
        ''' The position argument is ignored, so the column is always scrolled into view by the
        ''' nearest edge. In Spread, Left, Center and Right place the column at that side or in the
        ''' middle.
        ''' </summary>
        Public Sub ShowColumn(ByVal columnViewportIndex As Integer, ByVal column As Integer, ByVal position As HorizontalPosition)
            Dim s = ActiveSheet
            If s Is Nothing OrElse column < FrozenColumns(s) Then Return
            If column < mLeftColumn Then
                SetLeft(column)
            ElseIf column >= mLeftColumn + ColumnsThatFit(s, mLeftColumn) Then
                Dim left = column
                While left > FrozenColumns(s) AndAlso column - left + 1 < ColumnsThatFit(s, left - 1)
                    left -= 1
                End While
                SetLeft(left)
            End If
        End Sub

        Private Function TopForBottom(ByVal s As SheetView, ByVal row As Integer) As Integer
            Dim top = row
            While top > FrozenRows(s) AndAlso RowsThatFit(s, top - 1) >= row - top + 2
                top -= 1
            End While
            Return top
        End Function

        Public Sub ShowActiveCell(ByVal vertical As VerticalPosition, ByVal horizontal As HorizontalPosition)
            Dim s = ActiveSheet
            If s Is Nothing Then Return
            ShowRow(0, s.ActiveRowIndex, vertical)
            ShowColumn(0, s.ActiveColumnIndex, horizontal)
        End Sub

        Public Sub ShowCell(ByVal rowViewportIndex As Integer, ByVal columnViewportIndex As Integer, ByVal row As Integer, ByVal column As Integer, ByVal vertical As VerticalPosition, ByVal horizontal As HorizontalPosition)
            ShowRow(rowViewportIndex, row, vertical)
            ShowColumn(columnViewportIndex, column, horizontal)
        End Sub

        ''' <summary>Finds text in a block of the sheet; the found row and column are -1 when nothing matches.</summary>
        Public Sub Search(ByVal sheetIndex As Integer, ByVal searchString As String, ByVal matchCase As Boolean, ByVal exactMatch As Boolean, ByVal useWildCards As Boolean, ByVal searchOrderByRows As Boolean,
                          ByVal startRow As Integer, ByVal startColumn As Integer, ByVal endRow As Integer, ByVal endColumn As Integer,
                          ByRef foundRow As Integer, ByRef foundColumn As Integer)
            ' useWildCards is ignored, so wildcard characters are matched as plain text, unlike
            ' Spread. searchOrderByRows is ignored too, so the search always runs across each row
            ' before moving down, unlike Spread, which searches down each column first when it is
            ' False.
            foundRow = -1
            foundColumn = -1
            If sheetIndex < 0 OrElse sheetIndex >= mSheets.Count Then Return
            Dim s = mSheets(sheetIndex)
            Dim cmp = If(matchCase, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
            Dim find = If(searchString, "")
            For r = startRow To endRow
                For c = startColumn To endColumn
                    Dim t = s.GetCellText(s.Data, r, c)
                    Dim hit = If(exactMatch, String.Equals(t, find, cmp), t.IndexOf(find, cmp) >= 0)
                    If hit Then
                        foundRow = r
                        foundColumn = c
                        Return
                    End If
                Next
            Next
        End Sub
#End Region

#Region "Painting"
        Private Shared Function Spans(ByVal area As CellArea) As List(Of Integer())
            Dim list As New List(Of Integer())
            For Each kv In area.Store
                Dim d = kv.Value
                If d.ColumnSpan > 1 OrElse d.RowSpan > 1 Then
                    Dim r As Integer = CInt(kv.Key >> 24)
                    Dim c As Integer = CInt(kv.Key - (CLng(r) << 24))
                    list.Add(New Integer() {r, c, Math.Max(1, d.RowSpan), Math.Max(1, d.ColumnSpan)})
                End If
            Next
            Return list
        End Function

        Private Shared Function BandUnion(ByVal bands As List(Of Band), ByVal first As Integer, ByVal count As Integer, ByRef pos As Integer, ByRef size As Integer) As Boolean
            Dim found = False
            Dim a = 0, b = 0
            For Each bd In bands
                If bd.Index >= first AndAlso bd.Index < first + count Then
                    If Not found Then a = bd.Pos : found = True
                    b = bd.Pos + bd.Size
                End If
            Next
            pos = a
            size = b - a
            Return found
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g = e.Graphics
            Dim vr = ViewRect()
            Using bg As New SolidBrush(BackColor)
                g.FillRectangle(bg, ClientRectangle)
            End Using
            Dim s = ActiveSheet
            If s IsNot Nothing Then
                Try
                    PaintSheet(g, s, vr)
                Catch ex As Exception
                    ' painting must never bring the form down
                End Try
            End If
            Dim full = ClientRectangle
            Select Case mBorderStyle
                Case BorderStyle.FixedSingle
                    ControlPaint.DrawBorder(g, full, Color.FromArgb(100, 100, 100), ButtonBorderStyle.Solid)
                Case BorderStyle.Fixed3D
                    ControlPaint.DrawBorder3D(g, full, Border3DStyle.Sunken)
            End Select
            MyBase.OnPaint(e)
        End Sub

        Private Sub PaintSheet(ByVal g As Graphics, ByVal s As SheetView, ByVal vr As Rectangle)
            Dim rows = VisibleRows(s)
            Dim cols = VisibleColumns(s)
            Dim hRows = HeaderRowBands(s)
            Dim hCols = HeaderColumnBands(s)
            Dim hh = HeaderHeight(s), hw = HeaderWidth(s)
            Dim st = g.Save()
            g.SetClip(vr)
            ' gray area behind everything
            Using gb As New SolidBrush(s.GrayAreaBackColor)
                g.FillRectangle(gb, vr)
            End Using
            ' data cells
            PaintArea(g, s, s.Data, rows, cols, New Rectangle(vr.Left + hw, vr.Top + hh, vr.Width - hw, vr.Height - hh), AreaKind.Data)
            ' column header, row header, corner
            If hRows.Count > 0 Then PaintArea(g, s, s.ColumnHeader.Area, hRows, cols, New Rectangle(vr.Left + hw, vr.Top, vr.Width - hw, hh), AreaKind.ColumnHeader)
            If hCols.Count > 0 Then PaintArea(g, s, s.RowHeader.Area, rows, hCols, New Rectangle(vr.Left, vr.Top + hh, hw, vr.Height - hh), AreaKind.RowHeader)
            If hh > 0 AndAlso hw > 0 Then
                Dim corner As New Rectangle(vr.Left, vr.Top, hw, hh)
                Dim eff As New EffectiveStyle()
                eff.MergeChain(s.SheetCornerStyle, mNamedStyles)
                eff.MergeNamed("CornerDefault", mNamedStyles)
                Using cb As New SolidBrush(If(eff.BackColor.IsEmpty, SystemColors.Control, eff.BackColor))
                    g.FillRectangle(cb, corner)
                End Using
                Dim bd = TryCast(eff.Border, FarPoint.Win.ICellBorder)
                If bd IsNot Nothing Then
                    bd.PaintBorder(g, corner)
                Else
                    ControlPaint.DrawBorder3D(g, corner, Border3DStyle.RaisedInner)
                End If
            End If
            ' frozen separators
            Dim dataBottom = If(rows.Count > 0, rows(rows.Count - 1).Pos + rows(rows.Count - 1).Size, vr.Top + hh)
            Dim dataRight = If(cols.Count > 0, cols(cols.Count - 1).Pos + cols(cols.Count - 1).Size, vr.Left + hw)
            Using p As New Pen(Color.FromArgb(90, 90, 90))
                If FrozenRows(s) > 0 Then
                    Dim last = rows.FindLast(Function(b) b.Index < FrozenRows(s))
                    If last.Size > 0 Then g.DrawLine(p, vr.Left, last.Pos + last.Size - 1, dataRight - 1, last.Pos + last.Size - 1)
                End If
                If FrozenColumns(s) > 0 Then
                    Dim last = cols.FindLast(Function(b) b.Index < FrozenColumns(s))
                    If last.Size > 0 Then g.DrawLine(p, last.Pos + last.Size - 1, vr.Top, last.Pos + last.Size - 1, dataBottom - 1)
                End If
            End Using
            ' active cell
            If s.RowCount > 0 AndAlso s.ColumnCount > 0 AndAlso mEditor Is Nothing Then
                Dim ar As Rectangle
                If CellBounds(s, s.ActiveRowIndex, s.ActiveColumnIndex, ar) Then
                    Dim thick = 2
                    Dim col = Color.Black
                    Dim fr = TryCast(FocusRenderer, DefaultFocusIndicatorRenderer)
                    If fr IsNot Nothing Then thick = Math.Max(1, fr.Thickness) : col = fr.Color
                    g.SetClip(New Rectangle(vr.Left + hw, vr.Top + hh, vr.Width - hw, vr.Height - hh))
                    Using p As New Pen(col, thick)
                        p.Alignment = Drawing2D.PenAlignment.Inset
                        g.DrawRectangle(p, ar.X, ar.Y, ar.Width - 1, ar.Height - 1)
                    End Using
                End If
            End If
            g.Restore(st)
        End Sub

        Friend Enum AreaKind
            Data
            ColumnHeader
            RowHeader
        End Enum

        Private Sub PaintArea(ByVal g As Graphics, ByVal s As SheetView, ByVal area As CellArea, ByVal rows As List(Of Band), ByVal cols As List(Of Band), ByVal clip As Rectangle, ByVal kind As AreaKind)
            If clip.Width <= 0 OrElse clip.Height <= 0 Then Return
            Dim st = g.Save()
            g.SetClip(clip, Drawing2D.CombineMode.Intersect)
            Dim covered As New HashSet(Of Long)
            Dim spanList = Spans(area)
            For Each sp In spanList
                For r = sp(0) To sp(0) + sp(2) - 1
                    For c = sp(1) To sp(1) + sp(3) - 1
                        If r <> sp(0) OrElse c <> sp(1) Then covered.Add(CellArea.Key(r, c))
                    Next
                Next
            Next
            For Each rb In rows
                For Each cb In cols
                    Dim k = CellArea.Key(rb.Index, cb.Index)
                    If covered.Contains(k) Then Continue For
                    Dim rect As New Rectangle(cb.Pos, rb.Pos, cb.Size, rb.Size)
                    Dim d = area.Peek(rb.Index, cb.Index)
                    If d IsNot Nothing AndAlso (d.RowSpan > 1 OrElse d.ColumnSpan > 1) Then Continue For
                    PaintOneCell(g, s, area, rb.Index, cb.Index, rect, kind)
                Next
            Next
            For Each sp In spanList
                Dim x, w, y, h As Integer
                If BandUnion(cols, sp(1), sp(3), x, w) AndAlso BandUnion(rows, sp(0), sp(2), y, h) Then
                    PaintOneCell(g, s, area, sp(0), sp(1), New Rectangle(x, y, w, h), kind)
                End If
            Next
            g.Restore(st)
        End Sub

        Private Shared Function ColumnLetters(ByVal c As Integer) As String
            Dim s = ""
            c += 1
            While c > 0
                Dim m = (c - 1) Mod 26
                s = ChrW(AscW("A"c) + m) & s
                c = (c - 1) \ 26
            End While
            Return s
        End Function

        Private Function HeaderText(ByVal s As SheetView, ByVal area As CellArea, ByVal r As Integer, ByVal c As Integer, ByVal kind As AreaKind) As String
            Dim d = area.Peek(r, c)
            If d IsNot Nothing AndAlso d.Value IsNot Nothing AndAlso Not TypeOf d.Value Is DBNull Then
                Return CellType.BaseCellType.PlainText(d.Value)
            End If
            If kind = AreaKind.ColumnHeader Then
                If r <> s.ColumnHeader.LabelRow Then Return ""
                Select Case s.ColumnHeader.AutoText
                    Case HeaderAutoText.Letters : Return ColumnLetters(c)
                    Case HeaderAutoText.Numbers : Return (c + 1).ToString()
                    Case Else : Return ""
                End Select
            Else
                If c <> s.RowHeader.LabelColumn Then Return ""
                Select Case s.RowHeader.AutoText
                    Case HeaderAutoText.Numbers : Return (r + 1).ToString()
                    Case HeaderAutoText.Letters : Return ColumnLetters(r)
                    Case Else : Return ""
                End Select
            End If
        End Function

        Private Sub PaintOneCell(ByVal g As Graphics, ByVal s As SheetView, ByVal area As CellArea, ByVal r As Integer, ByVal c As Integer, ByVal rect As Rectangle, ByVal kind As AreaKind)
            Dim eff = area.Resolve(r, c)
            Dim back = eff.BackColor
            Dim fore = eff.ForeColor
            Dim isLocked = eff.Locked AndAlso s.Protect
            If kind = AreaKind.Data Then
                If isLocked AndAlso Not s.LockBackColor.IsEmpty Then back = s.LockBackColor
                If isLocked AndAlso Not s.LockForeColor.IsEmpty Then fore = s.LockForeColor
            End If
            Dim selected = kind = AreaKind.Data AndAlso s.IsSelected(r, c) AndAlso Not (r = s.ActiveRowIndex AndAlso c = s.ActiveColumnIndex AndAlso s.OperationMode = OperationMode.Normal)
            If selected Then back = Blend(back, SystemColors.Highlight, 0.35)
            Using b As New SolidBrush(back)
                g.FillRectangle(b, rect)
            End Using
            ' grid lines (right and bottom edges)
            Dim hg As GridLine, vg As GridLine
            Select Case kind
                Case AreaKind.ColumnHeader
                    hg = s.ColumnHeader.HorizontalGridLine : vg = s.ColumnHeader.VerticalGridLine
                Case AreaKind.RowHeader
                    hg = s.RowHeader.HorizontalGridLine : vg = s.RowHeader.VerticalGridLine
                Case Else
                    hg = s.HorizontalGridLine : vg = s.VerticalGridLine
            End Select
            DrawGridLine(g, vg, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1)
            DrawGridLine(g, hg, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
            ' content
            Dim ct = TryCast(eff.CellType, CellType.BaseCellType)
            Dim app As New Appearance() With {.BackColor = back, .ForeColor = fore, .Font = If(eff.Font, Font), .HorizontalAlignment = eff.HAlign, .VerticalAlignment = eff.VAlign}
            If ButtonDrawMode <> ButtonDrawModes.Always Then
                app.ShowButton = ((ButtonDrawMode And ButtonDrawModes.CurrentCell) <> 0 AndAlso r = s.ActiveRowIndex AndAlso c = s.ActiveColumnIndex) OrElse
                    ((ButtonDrawMode And ButtonDrawModes.CurrentColumn) <> 0 AndAlso c = s.ActiveColumnIndex) OrElse
                    ((ButtonDrawMode And ButtonDrawModes.CurrentRow) <> 0 AndAlso r = s.ActiveRowIndex)
            End If
            Dim content As New Rectangle(rect.X + 1, rect.Y + 1, rect.Width - 2, rect.Height - 2)
            If kind = AreaKind.Data Then
                If Not (mEditor IsNot Nothing AndAlso r = mEditRow AndAlso c = mEditColumn) Then
                    Dim d = area.Peek(r, c)
                    Dim v As Object = Nothing
                    If d IsNot Nothing Then v = If(d.Formula IsNot Nothing, s.Evaluate(d.Formula, r, c), d.Value)
                    If ct Is Nothing Then ct = GeneralType
                    ct.PaintCell(g, content, app, v, selected, isLocked, 1.0!)
                End If
            Else
                If ct IsNot Nothing AndAlso Not TypeOf ct Is CellType.ColumnHeaderRenderer AndAlso Not TypeOf ct Is CellType.EditBaseCellType Then
                    ct.PaintCell(g, content, app, area.Peek(r, c)?.Value, False, True, 1.0!)
                Else
                    Dim et = TryCast(ct, CellType.EditBaseCellType)
                    Dim vertical = et IsNot Nothing AndAlso (et.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown OrElse et.TextOrientation = FarPoint.Win.TextOrientation.TextVertical)
                    HeaderPainter.Draw(g, content, app, HeaderText(s, area, r, c, kind), vertical OrElse (et IsNot Nothing AndAlso et.WordWrap) OrElse True, vertical)
                End If
            End If
            ' border
            Dim bd = TryCast(eff.Border, FarPoint.Win.ICellBorder)
            If bd IsNot Nothing Then bd.PaintBorder(g, rect)
        End Sub

        Private Shared ReadOnly GeneralType As New CellType.GeneralCellType()

        ''' <summary>Header text painting (wraps long titles).</summary>
        Private Class HeaderPainter
            Inherits CellType.BaseCellType
            Public Shared Sub Draw(ByVal g As Graphics, ByVal r As Rectangle, ByVal a As Appearance, ByVal text As String, ByVal wrap As Boolean, ByVal vertical As Boolean)
                DrawText(g, r, a, text, False, wrap, vertical)
            End Sub
        End Class

        Private Shared Sub DrawGridLine(ByVal g As Graphics, ByVal gl As GridLine, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
            If gl Is Nothing OrElse gl.Type = GridLineType.None Then Return
            Using p As New Pen(If(gl.Color.IsEmpty, Color.LightGray, gl.Color))
                g.DrawLine(p, x1, y1, x2, y2)
            End Using
        End Sub

        Private Shared Function Blend(ByVal a As Color, ByVal b As Color, ByVal t As Double) As Color
            Return Color.FromArgb(CInt(a.R + (CInt(b.R) - a.R) * t), CInt(a.G + (CInt(b.G) - a.G) * t), CInt(a.B + (CInt(b.B) - a.B) * t))
        End Function

        ''' <summary>Where a data cell is drawn now (spans included); False when it is not shown.</summary>
        Friend Function CellBounds(ByVal s As SheetView, ByVal row As Integer, ByVal column As Integer, ByRef rect As Rectangle) As Boolean
            Dim rs = 1, cs = 1
            Dim d = s.Data.Peek(row, column)
            If d IsNot Nothing Then rs = Math.Max(1, d.RowSpan) : cs = Math.Max(1, d.ColumnSpan)
            Dim x, w, y, h As Integer
            If Not BandUnion(VisibleColumns(s), column, cs, x, w) Then Return False
            If Not BandUnion(VisibleRows(s), row, rs, y, h) Then Return False
            rect = New Rectangle(x, y, w, h)
            Return True
        End Function
#End Region

#Region "Hit testing"
        ''' <summary>Which part of the grid is at (x, y): 1 data, 2 column header, 3 row header, 4 corner, 0 nothing.</summary>
        Friend Function HitTest(ByVal x As Integer, ByVal y As Integer, ByRef row As Integer, ByRef column As Integer) As Integer
            row = -1 : column = -1
            Dim s = ActiveSheet
            If s Is Nothing Then Return 0
            Dim vr = ViewRect()
            If Not vr.Contains(x, y) Then Return 0
            Dim hh = HeaderHeight(s), hw = HeaderWidth(s)
            Dim inColHeader = y < vr.Top + hh
            Dim inRowHeader = x < vr.Left + hw
            If inColHeader AndAlso inRowHeader Then Return 4
            If inColHeader Then
                For Each b In HeaderRowBands(s)
                    If y >= b.Pos AndAlso y < b.Pos + b.Size Then row = b.Index
                Next
            Else
                For Each b In VisibleRows(s)
                    If y >= b.Pos AndAlso y < b.Pos + b.Size Then row = b.Index
                Next
            End If
            If inRowHeader Then
                For Each b In HeaderColumnBands(s)
                    If x >= b.Pos AndAlso x < b.Pos + b.Size Then column = b.Index
                Next
            Else
                For Each b In VisibleColumns(s)
                    If x >= b.Pos AndAlso x < b.Pos + b.Size Then column = b.Index
                Next
            End If
            If row < 0 OrElse column < 0 Then Return 0
            If inColHeader Then Return 2
            If inRowHeader Then Return 3
            ' a click inside a span belongs to its anchor
            For Each sp In Spans(s.Data)
                If row >= sp(0) AndAlso row < sp(0) + sp(2) AndAlso column >= sp(1) AndAlso column < sp(1) + sp(3) Then
                    row = sp(0) : column = sp(1)
                    Exit For
                End If
            Next
            Return 1
        End Function

        ''' <summary>The column whose right edge is near x in the column header, or -1.</summary>
        Private Function ColumnEdgeAt(ByVal s As SheetView, ByVal x As Integer) As Integer
            For Each b In VisibleColumns(s)
                If Math.Abs(x - (b.Pos + b.Size)) <= 2 Then
                    If s.Columns.Get(b.Index).Resizable Then Return b.Index
                End If
            Next
            Return -1
        End Function
#End Region

#Region "Mouse"
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim s = ActiveSheet
            If s Is Nothing Then Return
            If Not Focused AndAlso Not ContainsFocus Then Focus()
            Dim r, c As Integer
            Dim part = HitTest(e.X, e.Y, r, c)
            If part = 0 OrElse part = 4 Then Return
            ' Only the right edges of columns in the column header start a resize here. In Spread,
            ' the user can also drag row edges in the row header to resize rows.
            If part = 2 AndAlso e.Button = MouseButtons.Left Then
                Dim edge = ColumnEdgeAt(s, e.X)
                If edge >= 0 Then
                    If Not EndEdit(True) Then Return
                    mResizeColumn = edge
                    mResizeStart = e.X
                    mResizeOriginal = s.Columns.Get(edge).Width
                    Capture = True
                    Return
                End If
            End If
            Dim args As New CellClickEventArgs(New SpreadView(Me), r, c, e.X, e.Y, e.Button, part = 2, part = 3)
            ' a pending edit is stored before the click is reported
            If mEditor IsNot Nothing AndAlso Not (part = 1 AndAlso r = mEditRow AndAlso c = mEditColumn) Then
                If Not EndEdit(True) Then Return
            End If
            RaiseEvent CellClick(Me, args)
            If args.Cancel Then Return
            If part = 2 Then
                ' a column header click selects the column
                If (SelectionBlockOptions And SelectionBlockOptions.Columns) <> 0 AndAlso s.OperationMode <> OperationMode.ReadOnly AndAlso e.Button = MouseButtons.Left AndAlso s.RowCount > 0 Then
                    If MoveActive(s, Math.Max(0, s.ActiveRowIndex), c, False) Then
                        s.SetSelectionRaw(New CellRange(0, c, s.RowCount, 1), False)
                        RaiseSelectionChanged(s)
                    End If
                End If
                Return
            End If
            If part = 3 Then
                If s.OperationMode <> OperationMode.ReadOnly AndAlso e.Button = MouseButtons.Left Then
                    If MoveActive(s, r, Math.Max(0, s.ActiveColumnIndex), False) Then
                        s.SetSelectionRaw(New CellRange(r, 0, 1, s.ColumnCount), (ModifierKeys And Keys.Control) <> 0 AndAlso s.OperationMode <> OperationMode.SingleSelect)
                        RaiseSelectionChanged(s)
                    End If
                End If
                Return
            End If
            ' data cell
            If mEditor IsNot Nothing Then Return ' click inside the editor's own cell
            Dim sameCell = (r = s.ActiveRowIndex AndAlso c = s.ActiveColumnIndex)
            If e.Button = MouseButtons.Left AndAlso (ModifierKeys And Keys.Shift) <> 0 AndAlso IsRangeMode(s) Then
                ' extend the selection from the anchor
                Dim ar = If(mDragAnchorRow < 0, s.ActiveRowIndex, mDragAnchorRow)
                Dim ac = If(mDragAnchorColumn < 0, s.ActiveColumnIndex, mDragAnchorColumn)
                s.SetSelectionRaw(New CellRange(Math.Min(ar, r), Math.Min(ac, c), Math.Abs(ar - r) + 1, Math.Abs(ac - c) + 1), False)
                RaiseSelectionChanged(s)
                Invalidate()
                Return
            End If
            ' a click on the active cell still selects it (a CellClick handler may have made it active)
            If Not sameCell OrElse Not s.IsSelected(r, c) Then
                If Not MoveActive(s, r, c, (ModifierKeys And Keys.Control) <> 0) Then Return
            End If
            mDragAnchorRow = r
            mDragAnchorColumn = c
            If e.Button <> MouseButtons.Left Then Return
            ' buttons and check boxes act on the click; other editable cells open their editor
            Dim ct = EffectiveType(s, r, c)
            If CanEdit(s, r, c) Then
                If TypeOf ct Is CellType.ButtonCellType Then
                    Dim bt = DirectCast(ct, CellType.ButtonCellType)
                    If bt.TwoState Then
                        s.Data.Ensure(r, c).Value = Not CellType.CheckBoxCellType.IsChecked(s.Data.Peek(r, c).Value)
                        Invalidate()
                    End If
                    RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(New SpreadView(Me), Nothing, r, c))
                    If bt.TwoState Then RaiseEvent Change(Me, New ChangeEventArgs(New SpreadView(Me), r, c))
                ElseIf TypeOf ct Is CellType.CheckBoxCellType Then
                    Dim d = s.Data.Ensure(r, c)
                    d.Value = Not CellType.CheckBoxCellType.IsChecked(d.Value)
                    Invalidate()
                    RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(New SpreadView(Me), Nothing, r, c))
                    RaiseEvent Change(Me, New ChangeEventArgs(New SpreadView(Me), r, c))
                ElseIf ct.IsEditable AndAlso s.OperationMode = OperationMode.Normal Then
                    StartEdit(Nothing, TypeOf ct Is CellType.ComboBoxCellType)
                End If
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim s = ActiveSheet
            If s Is Nothing Then Return
            If mResizeColumn >= 0 Then
                s.Columns.Get(mResizeColumn).Width = Math.Max(0, mResizeOriginal + e.X - mResizeStart)
                Return
            End If
            Dim r, c As Integer
            Dim part = HitTest(e.X, e.Y, r, c)
            If part = 2 AndAlso ColumnEdgeAt(s, e.X) >= 0 Then
                Cursor = Cursors.VSplit
            ElseIf part = 1 AndAlso EffectiveLocked(s, r, c) Then
                Cursor = GetCursor(CursorType.LockedCell)
            Else
                Cursor = GetCursor(CursorType.Normal)
            End If
            If e.Button = MouseButtons.Left AndAlso part = 1 AndAlso mEditor Is Nothing AndAlso mDragAnchorRow >= 0 AndAlso IsRangeMode(s) Then
                If r <> s.ActiveRowIndex OrElse c <> s.ActiveColumnIndex OrElse s.SelectionCount > 0 Then
                    Dim nr As New CellRange(Math.Min(mDragAnchorRow, r), Math.Min(mDragAnchorColumn, c), Math.Abs(mDragAnchorRow - r) + 1, Math.Abs(mDragAnchorColumn - c) + 1)
                    Dim cur = s.GetSelection(s.SelectionCount - 1)
                    If cur Is Nothing OrElse cur.Row <> nr.Row OrElse cur.Column <> nr.Column OrElse cur.RowCount <> nr.RowCount OrElse cur.ColumnCount <> nr.ColumnCount Then
                        s.SetSelectionRaw(nr, False)
                        RaiseSelectionChanged(s)
                    End If
                End If
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            If mResizeColumn >= 0 Then
                mResizeColumn = -1
                Capture = False
            End If
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim s = ActiveSheet
            If s Is Nothing Then Return
            Dim r, c As Integer
            Dim part = HitTest(e.X, e.Y, r, c)
            If part = 0 OrElse part = 4 Then Return
            Dim args As New CellClickEventArgs(New SpreadView(Me), r, c, e.X, e.Y, e.Button, part = 2, part = 3)
            RaiseEvent CellDoubleClick(Me, args)
            If args.Cancel Then Return
            If part = 1 AndAlso mEditor Is Nothing AndAlso s.OperationMode = OperationMode.Normal AndAlso CanEdit(s, r, c) Then
                If EffectiveType(s, r, c).IsEditable Then StartEdit(Nothing, False)
            End If
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If mEditor IsNot Nothing AndAlso TypeOf mEditor Is ComboBox AndAlso DirectCast(mEditor, ComboBox).DroppedDown Then Return
            SetTop(mTopRow - Math.Sign(e.Delta) * 3)
        End Sub

        Private Shared Function IsRangeMode(ByVal s As SheetView) As Boolean
            Return s.OperationMode = OperationMode.Normal OrElse s.OperationMode = OperationMode.ExtendedSelect OrElse s.OperationMode = OperationMode.MultiSelect
        End Function

        Private Sub RaiseSelectionChanged(ByVal s As SheetView)
            Invalidate()
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(New SpreadView(Me), s.GetSelection(s.SelectionCount - 1)))
        End Sub

        Friend Sub OnSheetSelectionChanged(ByVal s As SheetView, ByVal range As CellRange)
            ' selections made by the program do not raise SelectionChanged
        End Sub
#End Region

#Region "Active cell and keys"
        Private Function EffectiveType(ByVal s As SheetView, ByVal r As Integer, ByVal c As Integer) As CellType.BaseCellType
            Return If(TryCast(s.Data.Resolve(r, c).CellType, CellType.BaseCellType), GeneralType)
        End Function

        Private Function EffectiveLocked(ByVal s As SheetView, ByVal r As Integer, ByVal c As Integer) As Boolean
            Return s.Protect AndAlso s.Data.Resolve(r, c).Locked
        End Function

        ''' <summary>Whether the user may change the cell.</summary>
        Private Function CanEdit(ByVal s As SheetView, ByVal r As Integer, ByVal c As Integer) As Boolean
            If r < 0 OrElse c < 0 OrElse r >= s.RowCount OrElse c >= s.ColumnCount Then Return False
            If s.OperationMode = OperationMode.ReadOnly Then Return False
            Return Not EffectiveLocked(s, r, c)
        End Function

        Private Function CanFocusCell(ByVal s As SheetView, ByVal r As Integer, ByVal c As Integer) As Boolean
            If s.Rows.HeightOf(r) <= 0 OrElse s.Columns.WidthOf(c) <= 0 Then Return False
            Return s.Data.Resolve(r, c).CanFocus
        End Function

        ''' <summary>Moves the active cell as the user does: LeaveCell first (Cancel keeps the cell), then the selection follows.</summary>
        Friend Function MoveActive(ByVal s As SheetView, ByVal r As Integer, ByVal c As Integer, ByVal addSelection As Boolean) As Boolean
            If s.RowCount = 0 OrElse s.ColumnCount = 0 Then Return False
            r = Math.Max(0, Math.Min(r, s.RowCount - 1))
            c = Math.Max(0, Math.Min(c, s.ColumnCount - 1))
            If Not EndEdit(True) Then Return False
            Dim oldR = s.ActiveRowIndex, oldC = s.ActiveColumnIndex
            If r <> oldR OrElse c <> oldC Then
                Dim la As New LeaveCellEventArgs(New SpreadView(Me), oldR, oldC, r, c)
                RaiseEvent LeaveCell(Me, la)
                If la.Cancel Then Return False
                s.SetActiveRaw(r, c)
            End If
            Select Case s.OperationMode
                Case OperationMode.ReadOnly
                    ' a read-only sheet selects as its SelectionUnit says (rows), without an active cell
                    If s.SelectionUnit = SelectionUnit.Row Then
                        s.SetSelectionRaw(New CellRange(r, 0, 1, s.ColumnCount), False)
                        RaiseSelectionChanged(s)
                    End If
                Case OperationMode.RowMode, OperationMode.SingleSelect
                    s.SetSelectionRaw(New CellRange(r, 0, 1, s.ColumnCount), False)
                    RaiseSelectionChanged(s)
                Case OperationMode.MultiSelect, OperationMode.ExtendedSelect
                    s.SetSelectionRaw(New CellRange(r, 0, 1, s.ColumnCount), addSelection AndAlso Not s.IsSelected(r, c))
                    RaiseSelectionChanged(s)
                Case Else
                    If s.SelectionCount > 0 Then
                        s.ClearSelection()
                        RaiseSelectionChanged(s)
                    End If
            End Select
            ShowActiveCell(VerticalPosition.Nearest, HorizontalPosition.Nearest)
            Invalidate()
            Return True
        End Function

        ''' <summary>Next shown, focusable cell in a direction, or False at the edge.</summary>
        Private Function NextCell(ByVal s As SheetView, ByVal dr As Integer, ByVal dc As Integer, ByVal wrap As Boolean, ByRef r As Integer, ByRef c As Integer) As Boolean
            r = s.ActiveRowIndex : c = s.ActiveColumnIndex
            Dim guard = 0
            Do
                guard += 1
                If guard > s.RowCount * Math.Max(1, s.ColumnCount) + 2 Then Return False
                r += dr : c += dc
                If wrap Then
                    If c >= s.ColumnCount Then c = 0 : r += 1
                    If c < 0 Then c = s.ColumnCount - 1 : r -= 1
                End If
                If r < 0 OrElse r >= s.RowCount OrElse c < 0 OrElse c >= s.ColumnCount Then Return False
                If CanFocusCell(s, r, c) Then Return True
            Loop
        End Function

        Private Sub DoAction(ByVal s As SheetView, ByVal action As SpreadActions)
            Dim r, c As Integer
            Select Case action
                Case SpreadActions.None
                Case SpreadActions.StopEditing
                    EndEdit(True)
                Case SpreadActions.CancelEditing
                    EndEdit(False)
                Case SpreadActions.MoveToNextColumnWrap
                    If NextCell(s, 0, 1, True, r, c) Then MoveActive(s, r, c, False) Else EndEdit(True)
                Case SpreadActions.MoveToPreviousColumnWrap
                    If NextCell(s, 0, -1, True, r, c) Then MoveActive(s, r, c, False) Else EndEdit(True)
                Case SpreadActions.MoveToNextColumn
                    If NextCell(s, 0, 1, False, r, c) Then MoveActive(s, r, c, False) Else EndEdit(True)
                Case SpreadActions.MoveToPreviousColumn
                    If NextCell(s, 0, -1, False, r, c) Then MoveActive(s, r, c, False) Else EndEdit(True)
                Case SpreadActions.MoveToNextRow
                    If NextCell(s, 1, 0, False, r, c) Then MoveActive(s, r, c, False) Else EndEdit(True)
                Case SpreadActions.MoveToPreviousRow
                    If NextCell(s, -1, 0, False, r, c) Then MoveActive(s, r, c, False) Else EndEdit(True)
            End Select
        End Sub

        Private Shared Function DefaultAction(ByVal key As Keys) As SpreadActions
            Select Case key
                Case Keys.Enter, Keys.Down : Return SpreadActions.MoveToNextRow
                Case Keys.Up, Keys.Shift Or Keys.Enter : Return SpreadActions.MoveToPreviousRow
                Case Keys.Tab : Return SpreadActions.MoveToNextColumnWrap
                Case Keys.Shift Or Keys.Tab : Return SpreadActions.MoveToPreviousColumnWrap
                Case Keys.Right : Return SpreadActions.MoveToNextColumn
                Case Keys.Left : Return SpreadActions.MoveToPreviousColumn
                Case Keys.Escape : Return SpreadActions.CancelEditing
                Case Else : Return CType(-1, SpreadActions)
            End Select
        End Function

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                ' Home and End are claimed as input keys, but HandleKey gives them no action, so
                ' they do nothing unless an input map binds them. In Spread they move the active
                ' cell to the first or last column.
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Enter, Keys.Escape, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End
                    Return True
                Case Keys.Tab
                    Return ProcessTabKey AndAlso (keyData And (Keys.Control Or Keys.Alt)) = 0
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ''' <summary>A typed character starts the cell editor (OnKeyPress); it is no menu mnemonic.</summary>
        Protected Overrides Function IsInputChar(ByVal charCode As Char) As Boolean
            Return True
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            If HandleKey(e.KeyData, False) Then e.Handled = True
        End Sub

        ''' <summary>Navigation keys, with the input maps first; True when the key was used.</summary>
        Private Function HandleKey(ByVal keyData As Keys, ByVal fromEditor As Boolean) As Boolean
            Dim s = ActiveSheet
            If s Is Nothing Then Return False
            Dim action As SpreadActions
            Dim map = If(mEditor IsNot Nothing, mAncestorMap, mFocusedMap)
            Dim other = If(mEditor IsNot Nothing, mFocusedMap, mAncestorMap)
            If map.TryGet(keyData, action) OrElse other.TryGet(keyData, action) Then
                DoAction(s, action)
                Return True
            End If
            If fromEditor Then
                ' caret keys stay with the editor while it can use them
                Dim tb = TryCast(mEditor, TextBox)
                If keyData = Keys.Left AndAlso tb IsNot Nothing AndAlso tb.SelectionStart > 0 Then Return False
                If keyData = Keys.Right AndAlso tb IsNot Nothing AndAlso tb.SelectionStart < tb.TextLength Then Return False
                If (keyData = Keys.Up OrElse keyData = Keys.Down) AndAlso TypeOf mEditor Is ComboBox Then Return False
                If keyData = Keys.Enter AndAlso tb IsNot Nothing AndAlso tb.Multiline AndAlso tb.AcceptsReturn Then Return False
            End If
            Select Case keyData
                Case Keys.F2
                    If mEditor Is Nothing AndAlso s.OperationMode = OperationMode.Normal AndAlso CanEdit(s, s.ActiveRowIndex, s.ActiveColumnIndex) AndAlso EffectiveType(s, s.ActiveRowIndex, s.ActiveColumnIndex).IsEditable Then
                        StartEdit(Nothing, False)
                        Return True
                    End If
                    Return False
                Case Keys.F4, Keys.Alt Or Keys.Down
                    If TypeOf EffectiveType(s, s.ActiveRowIndex, s.ActiveColumnIndex) Is CellType.NumberCellType Then
                        RaiseEvent SubEditorOpening(Me, New SubEditorOpeningEventArgs(New SpreadView(Me), s.ActiveRowIndex, s.ActiveColumnIndex))
                        Return True
                    End If
                    Return False
                Case Keys.PageDown
                    If EndEdit(True) Then MoveActive(s, s.ActiveRowIndex + RowsThatFit(s, mTopRow), s.ActiveColumnIndex, False)
                    Return True
                Case Keys.PageUp
                    If EndEdit(True) Then MoveActive(s, s.ActiveRowIndex - RowsThatFit(s, mTopRow), s.ActiveColumnIndex, False)
                    Return True
                ' Only copy and paste are handled here, so Ctrl+X does nothing. In Spread,
                ' AutoClipboard also cuts with Ctrl+X.
                Case Keys.Control Or Keys.C
                    If AutoClipboard AndAlso mEditor Is Nothing Then s.ClipboardCopy() : Return True
                    Return False
                Case Keys.Control Or Keys.V
                    If AutoClipboard AndAlso mEditor Is Nothing AndAlso s.OperationMode = OperationMode.Normal Then s.ClipboardPaste() : Return True
                    Return False
                Case Keys.Space
                    If mEditor Is Nothing AndAlso CanEdit(s, s.ActiveRowIndex, s.ActiveColumnIndex) Then
                        Dim ct = EffectiveType(s, s.ActiveRowIndex, s.ActiveColumnIndex)
                        If TypeOf ct Is CellType.CheckBoxCellType OrElse TypeOf ct Is CellType.ButtonCellType Then
                            ClickCell(s, s.ActiveRowIndex, s.ActiveColumnIndex, ct)
                            Return True
                        End If
                    End If
                    Return False
            End Select
            Dim def = DefaultAction(keyData)
            If def = CType(-1, SpreadActions) Then Return False
            If def = SpreadActions.CancelEditing AndAlso mEditor Is Nothing Then Return False
            DoAction(s, def)
            Return True
        End Function

        Private Sub ClickCell(ByVal s As SheetView, ByVal r As Integer, ByVal c As Integer, ByVal ct As CellType.BaseCellType)
            If TypeOf ct Is CellType.CheckBoxCellType Then
                Dim d = s.Data.Ensure(r, c)
                d.Value = Not CellType.CheckBoxCellType.IsChecked(d.Value)
                Invalidate()
                RaiseEvent Change(Me, New ChangeEventArgs(New SpreadView(Me), r, c))
            Else
                RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(New SpreadView(Me), Nothing, r, c))
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse mEditor IsNot Nothing Then Return
            If Char.IsControl(e.KeyChar) Then Return
            Dim s = ActiveSheet
            If s Is Nothing OrElse s.OperationMode <> OperationMode.Normal Then Return
            Dim r = s.ActiveRowIndex, c = s.ActiveColumnIndex
            If Not CanEdit(s, r, c) Then Return
            Dim ct = EffectiveType(s, r, c)
            If Not ct.IsEditable Then Return
            Dim tt = TryCast(ct, CellType.TextCellType)
            If tt IsNot Nothing AndAlso Not tt.Accepts(e.KeyChar) Then e.Handled = True : Return
            If TypeOf ct Is CellType.NumberCellType AndAlso Not (Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c OrElse e.KeyChar = "."c) Then e.Handled = True : Return
            e.Handled = True
            StartEdit(e.KeyChar.ToString(), False)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub
#End Region

#Region "Editing"
        Public ReadOnly Property EditingControl As Control
            Get
                Return mEditor
            End Get
        End Property

        ''' <summary>True while a cell editor is open; setting it opens or closes the editor.</summary>
        Public Property EditMode As Boolean
            Get
                Return mEditor IsNot Nothing
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    Dim s = ActiveSheet
                    If mEditor Is Nothing AndAlso s IsNot Nothing AndAlso CanEdit(s, s.ActiveRowIndex, s.ActiveColumnIndex) Then StartEdit(Nothing, False)
                Else
                    EndEdit(True)
                End If
            End Set
        End Property

        Public Sub StopCellEditing()
            EndEdit(True)
        End Sub

        Public Sub CancelCellEditing()
            EndEdit(False)
        End Sub

        Friend Sub EndEditFromSheet()
            EndEdit(True)
        End Sub

        ''' <summary>Opens the editor on the active cell, optionally with a first typed character.</summary>
        Private Sub StartEdit(ByVal firstText As String, ByVal dropDown As Boolean)
            Dim s = ActiveSheet
            If s Is Nothing OrElse mEditor IsNot Nothing Then Return
            Dim r = s.ActiveRowIndex, c = s.ActiveColumnIndex
            Dim ct = EffectiveType(s, r, c)
            Dim ed = ct.CreateEditor()
            If ed Is Nothing Then Return
            ShowActiveCell(VerticalPosition.Nearest, HorizontalPosition.Nearest)
            Dim eff = s.Data.Resolve(r, c)
            ed.Font = If(eff.Font, Font)
            ed.BackColor = eff.BackColor
            ed.ForeColor = eff.ForeColor
            ed.ImeMode = ImeMode
            Dim d = s.Data.Peek(r, c)
            ct.SetEditorValue(ed, If(d Is Nothing, Nothing, d.Value))
            mEditType = ct
            mEditRow = r
            mEditColumn = c
            mEditor = ed
            Dim tb = TryCast(ed, TextBox)
            If tb IsNot Nothing Then
                Select Case eff.HAlign
                    Case CellHorizontalAlignment.Center : tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
                    Case CellHorizontalAlignment.Right : tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
                End Select
            End If
            PlaceEditor()
            AddHandler ed.PreviewKeyDown, AddressOf EditorPreviewKeyDown
            AddHandler ed.KeyDown, AddressOf EditorKeyDown
            AddHandler ed.KeyPress, AddressOf EditorKeyPress
            AddHandler ed.KeyUp, AddressOf EditorKeyUp
            AddHandler ed.LostFocus, AddressOf EditorLostFocus
            AddHandler ed.MouseDoubleClick, AddressOf EditorDoubleClick
            Dim cb = TryCast(ed, ComboBox)
            If cb IsNot Nothing Then
                AddHandler cb.DropDownClosed, AddressOf ComboClosed
                ' every change of the chosen item, by mouse or keyboard (Mono commits only a mouse pick); the value set above raises none
                AddHandler cb.SelectedIndexChanged, AddressOf ComboChanged
            End If
            Controls.Add(ed)
            ed.BringToFront()
            ed.Focus()
            If firstText IsNot Nothing Then
                If tb IsNot Nothing Then
                    tb.Text = firstText
                    tb.SelectionStart = tb.TextLength
                ElseIf cb IsNot Nothing Then
                    If cb.DropDownStyle = ComboBoxStyle.DropDown Then
                        cb.Text = firstText
                        cb.SelectionStart = cb.Text.Length
                    Else
                        For i = 0 To cb.Items.Count - 1
                            If CStr(cb.Items(i)).StartsWith(firstText, StringComparison.CurrentCultureIgnoreCase) Then cb.SelectedIndex = i : Exit For
                        Next
                    End If
                End If
            ElseIf tb IsNot Nothing Then
                If EditModeReplace Then tb.SelectAll() Else tb.SelectionStart = tb.TextLength
            End If
            Invalidate()
            RaiseEvent EditModeOn(Me, EventArgs.Empty)
            If dropDown AndAlso cb IsNot Nothing AndAlso mEditor Is cb Then
                Try
                    cb.DroppedDown = True
                Catch
                End Try
            End If
        End Sub

        Private Sub PlaceEditor()
            Dim s = ActiveSheet
            If s Is Nothing OrElse mEditor Is Nothing Then Return
            Dim rect As Rectangle
            If CellBounds(s, mEditRow, mEditColumn, rect) Then
                If TypeOf mEditor Is ComboBox Then
                    mEditor.SetBounds(rect.X, rect.Y, rect.Width, rect.Height)
                Else
                    mEditor.SetBounds(rect.X + 2, rect.Y + 2, Math.Max(1, rect.Width - 4), Math.Max(1, rect.Height - 4))
                End If
                mEditor.Visible = True
            Else
                mEditor.Visible = False
            End If
        End Sub

        ''' <summary>Closes the editor; when commit is True the text is stored (Change when it differs). False when the text is refused.</summary>
        Private Function EndEdit(ByVal commit As Boolean) As Boolean
            If mEditor Is Nothing OrElse mEnding Then Return True
            Dim s = ActiveSheet
            Dim ed = mEditor
            Dim r = mEditRow, c = mEditColumn
            Dim changed = False
            If commit AndAlso s IsNot Nothing Then
                Dim v As Object = Nothing
                If Not mEditType.GetEditorValue(ed, v) Then
                    ' refused (not a number, out of range): the old value stays
                    v = If(s.Data.Peek(r, c) Is Nothing, Nothing, s.Data.Peek(r, c).Value)
                End If
                Dim d = s.Data.Peek(r, c)
                Dim old As Object = If(d Is Nothing, Nothing, d.Value)
                If Not SameValue(old, v) Then
                    s.Data.Ensure(r, c).Value = v
                    changed = True
                End If
            End If
            mEnding = True
            Try
                Dim hadFocus = ed.ContainsFocus
                RemoveHandler ed.LostFocus, AddressOf EditorLostFocus
                If hadFocus Then Focus()
                Controls.Remove(ed)
                Invalidate()
                If changed Then RaiseEvent Change(Me, New ChangeEventArgs(New SpreadView(Me), r, c))
                RaiseEvent EditModeOff(Me, EventArgs.Empty)
            Finally
                mEditor = Nothing
                mEditType = Nothing
                mEditRow = -1
                mEditColumn = -1
                mEnding = False
                ed.Dispose()
            End Try
            Return True
        End Function

        Private Shared Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
            Dim ea = a Is Nothing OrElse TypeOf a Is DBNull OrElse (TypeOf a Is String AndAlso CStr(a) = "")
            Dim eb = b Is Nothing OrElse TypeOf b Is DBNull OrElse (TypeOf b Is String AndAlso CStr(b) = "")
            If ea OrElse eb Then Return ea = eb
            If a.GetType() Is b.GetType() Then Return a.Equals(b)
            Return String.Equals(Convert.ToString(a), Convert.ToString(b))
        End Function

        Private Sub EditorPreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
            Select Case e.KeyCode
                Case Keys.Tab, Keys.Enter, Keys.Escape, Keys.Up, Keys.Down, Keys.Left, Keys.Right
                    e.IsInputKey = True
            End Select
        End Sub

        Private Sub EditorKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            ' the program's KeyDown handlers see keys typed into the editor too
            OnKeyDownFromEditor(e)
            If e.Handled Then Return
            If HandleKey(e.KeyData, True) Then
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub

        Private Sub OnKeyDownFromEditor(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
        End Sub

        Private Sub EditorKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            If e.KeyChar = ControlChars.Cr OrElse e.KeyChar = ControlChars.Tab OrElse e.KeyChar = ChrW(Keys.Escape) Then
                e.Handled = True
                Return
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Private Sub EditorKeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
            MyBase.OnKeyUp(e)
        End Sub

        Private Sub EditorLostFocus(ByVal sender As Object, ByVal e As EventArgs)
            ' leaving the cell editor stores the value, unless focus stays inside the spread (e.g. the list of a combo)
            If mEnding OrElse mEditor Is Nothing Then Return
            Dim cb = TryCast(mEditor, ComboBox)
            If cb IsNot Nothing AndAlso cb.DroppedDown Then Return
            BeginInvokeSafe(Sub()
                                If mEditor IsNot Nothing AndAlso Not mEditor.ContainsFocus AndAlso Not (TypeOf mEditor Is ComboBox AndAlso DirectCast(mEditor, ComboBox).DroppedDown) Then
                                    EndEdit(True)
                                End If
                            End Sub)
        End Sub

        Private Sub EditorDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs)
            If mEditor Is Nothing Then Return
            Dim p = PointToClient(mEditor.PointToScreen(e.Location))
            RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(New SpreadView(Me), mEditRow, mEditColumn, p.X, p.Y, e.Button, False, False))
        End Sub

        Private Sub BeginInvokeSafe(ByVal a As Action)
            Try
                If IsHandleCreated Then BeginInvoke(a) Else a()
            Catch
            End Try
        End Sub

        Private Sub ComboClosed(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent ComboCloseUp(Me, New EditorNotifyEventArgs(New SpreadView(Me), mEditor, mEditRow, mEditColumn))
        End Sub

        Private Sub ComboChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' the chosen item is stored at once so that the handlers read it
            Dim s = ActiveSheet
            If s IsNot Nothing AndAlso mEditor IsNot Nothing AndAlso mEditType IsNot Nothing Then
                Dim v As Object = Nothing
                Dim cb = DirectCast(mEditor, ComboBox)
                If cb.SelectedIndex >= 0 AndAlso mEditType.TryParseText(CStr(cb.Items(cb.SelectedIndex)), v) Then
                    Dim d = s.Data.Peek(mEditRow, mEditColumn)
                    Dim old As Object = If(d Is Nothing, Nothing, d.Value)
                    If Not SameValue(old, v) Then
                        s.Data.Ensure(mEditRow, mEditColumn).Value = v
                        RaiseEvent ComboSelChange(Me, New EditorNotifyEventArgs(New SpreadView(Me), mEditor, mEditRow, mEditColumn))
                        RaiseEvent Change(Me, New ChangeEventArgs(New SpreadView(Me), mEditRow, mEditColumn))
                        Return
                    End If
                End If
            End If
            RaiseEvent ComboSelChange(Me, New EditorNotifyEventArgs(New SpreadView(Me), mEditor, mEditRow, mEditColumn))
        End Sub
#End Region

    End Class

End Namespace
