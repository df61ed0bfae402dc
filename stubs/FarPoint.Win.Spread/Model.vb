' Stands in for FarPoint Spread for Windows Forms: cells, rows, columns and the header areas.
' Storage is lazy: a cell, row or column costs nothing until something is set on it.

Namespace FarPoint.Win.Spread

    ''' <summary>What one cell holds (value and its own look).</summary>
    <Serializable()>
    Friend Class CellData
        Inherits StyleInfo
        Public Value As Object
        Public Formula As String
        Public StyleName As String
        Public ColumnSpan As Integer = 1
        Public RowSpan As Integer = 1
        Public Note As String
        Public VisualStyles As FarPoint.Win.VisualStyles

        Public Function CopyData() As CellData
            Return DirectCast(MemberwiseClone(), CellData)
        End Function
    End Class

    ''' <summary>One block of cells with its rows and columns (data area or a header).</summary>
    Friend Class CellArea
        Public ReadOnly Sheet As SheetView
        Public ReadOnly IsData As Boolean
        Public ReadOnly Store As New Dictionary(Of Long, CellData)
        Public Rows As Rows
        Public Columns As Columns
        Public DefaultStyle As New StyleInfo()
        Public RowCountValue As Integer
        Public ColumnCountValue As Integer
        ''' <summary>The area whose row count / column count this area shares (headers share with the data area).</summary>
        Public RowCountFrom As CellArea
        Public ColumnCountFrom As CellArea
        ''' <summary>The named style every cell of the area falls back to.</summary>
        Public FallbackStyle As String

        Public Sub New(ByVal sheet As SheetView, ByVal isData As Boolean)
            Me.Sheet = sheet
            Me.IsData = isData
            RowCountFrom = Me
            ColumnCountFrom = Me
        End Sub

        Public Property RowCount As Integer
            Get
                Return RowCountFrom.RowCountValue
            End Get
            Set(ByVal value As Integer)
                RowCountFrom.RowCountValue = Math.Max(0, value)
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return ColumnCountFrom.ColumnCountValue
            End Get
            Set(ByVal value As Integer)
                ColumnCountFrom.ColumnCountValue = Math.Max(0, value)
            End Set
        End Property

        Public Shared Function Key(ByVal r As Integer, ByVal c As Integer) As Long
            Return (CLng(r) << 24) + c
        End Function

        Public Function Peek(ByVal r As Integer, ByVal c As Integer) As CellData
            Dim d As CellData = Nothing
            Store.TryGetValue(Key(r, c), d)
            Return d
        End Function

        Public Function Ensure(ByVal r As Integer, ByVal c As Integer) As CellData
            Dim k As Long = Key(r, c)
            Dim d As CellData = Nothing
            If Not Store.TryGetValue(k, d) Then
                d = New CellData()
                Store(k) = d
            End If
            Return d
        End Function

        Public Function Styles() As NamedStyleCollection
            If Sheet Is Nothing OrElse Sheet.Owner Is Nothing Then Return Nothing
            Return Sheet.Owner.NamedStyles
        End Function

        ''' <summary>The look of cell (r, c): cell, its style, row, column, defaults, area default.</summary>
        Public Function Resolve(ByVal r As Integer, ByVal c As Integer) As EffectiveStyle
            Dim e As New EffectiveStyle()
            Dim ns As NamedStyleCollection = Styles()
            Dim d As CellData = Peek(r, c)
            If d IsNot Nothing Then
                e.Merge(d)
                e.MergeNamed(d.StyleName, ns)
            End If
            Dim rw As Row = If(Rows.mArea Is Me, Rows.Peek(r), Nothing)
            If rw IsNot Nothing Then
                e.Merge(rw)
                e.MergeNamed(rw.StyleName, ns)
            End If
            Dim cl As Column = If(Columns.mArea Is Me, Columns.Peek(c), Nothing)
            If cl IsNot Nothing Then
                e.Merge(cl)
                e.MergeNamed(cl.StyleName, ns)
            End If
            If Rows.mArea Is Me Then e.Merge(Rows.Default)
            If Columns.mArea Is Me Then e.Merge(Columns.Default)
            If IsData AndAlso Sheet IsNot Nothing Then e.MergeNamed(Sheet.DefaultStyleName, ns)
            e.MergeChain(DefaultStyle, ns)
            e.MergeNamed(FallbackStyle, ns)
            If IsData Then
                If e.BackColor.IsEmpty Then e.BackColor = SystemColors.Window
                If e.ForeColor.IsEmpty Then e.ForeColor = SystemColors.WindowText
            Else
                If e.BackColor.IsEmpty Then e.BackColor = SystemColors.Control
                If e.ForeColor.IsEmpty Then e.ForeColor = SystemColors.ControlText
                If e.HAlign = CellHorizontalAlignment.General Then e.HAlign = CellHorizontalAlignment.Center
                If e.VAlign = CellVerticalAlignment.General Then e.VAlign = CellVerticalAlignment.Center
            End If
            Return e
        End Function

        ''' <summary>Drops the cells from row fromRow down (fromRow &gt;= 0) or from column fromColumn right.</summary>
        Public Sub Trim(ByVal fromRow As Integer, ByVal fromColumn As Integer)
            Dim gone As New List(Of Long)
            For Each k In Store.Keys
                Dim r As Integer = CInt(k >> 24)
                Dim c As Integer = CInt(k - (CLng(r) << 24))
                If (fromRow >= 0 AndAlso r >= fromRow) OrElse (fromColumn >= 0 AndAlso c >= fromColumn) Then gone.Add(k)
            Next
            For Each k In gone
                Store.Remove(k)
            Next
        End Sub

        ''' <summary>Moves every stored cell whose row is at least atRow by delta rows (removing those that fall below atRow).</summary>
        Public Sub ShiftRows(ByVal atRow As Integer, ByVal delta As Integer)
            Dim moved As New Dictionary(Of Long, CellData)
            For Each kv In Store
                Dim r As Integer = CInt(kv.Key >> 24)
                Dim c As Integer = CInt(kv.Key - (CLng(r) << 24))
                If r < atRow Then
                    moved(kv.Key) = kv.Value
                ElseIf delta < 0 AndAlso r < atRow - delta Then
                    ' removed
                Else
                    moved(Key(r + delta, c)) = kv.Value
                End If
            Next
            Store.Clear()
            For Each kv In moved
                Store(kv.Key) = kv.Value
            Next
        End Sub
    End Class

    ''' <summary>A cell or a block of cells; setting a property on a block sets every cell in it.</summary>
    Public Class Cell
        Private ReadOnly mArea As CellArea
        Private ReadOnly mRow, mColumn, mRow2, mColumn2 As Integer

        Friend Sub New(ByVal area As CellArea, ByVal row As Integer, ByVal column As Integer, ByVal row2 As Integer, ByVal column2 As Integer)
            mArea = area
            mRow = row
            mColumn = column
            mRow2 = Math.Max(row, row2)
            mColumn2 = Math.Max(column, column2)
        End Sub

        Public ReadOnly Property Row As Row
            Get
                Return mArea.Rows.Get(mRow)
            End Get
        End Property

        Public ReadOnly Property Column As Column
            Get
                Return mArea.Columns.Get(mColumn)
            End Get
        End Property

        Private ReadOnly Property First As CellData
            Get
                Return mArea.Peek(mRow, mColumn)
            End Get
        End Property

        Private Iterator Function Targets() As IEnumerable(Of CellData)
            For r As Integer = mRow To mRow2
                For c As Integer = mColumn To mColumn2
                    Yield mArea.Ensure(r, c)
                Next
            Next
        End Function

        Private Sub Changed()
            If mArea.Sheet IsNot Nothing Then mArea.Sheet.Invalidate()
        End Sub

        Public Property Value As Object
            Get
                Dim d = First
                If d Is Nothing Then Return Nothing
                If d.Formula IsNot Nothing AndAlso mArea.IsData AndAlso mArea.Sheet IsNot Nothing Then
                    Return mArea.Sheet.Evaluate(d.Formula, mRow, mColumn)
                End If
                Return d.Value
            End Get
            Set(ByVal value As Object)
                For Each d In Targets()
                    d.Value = value
                Next
                Changed()
            End Set
        End Property

        ''' <summary>The value as the cell type shows it; setting it parses the text by the cell type.</summary>
        Public Property Text As String
            Get
                Return mArea.Sheet.GetCellText(mArea, mRow, mColumn)
            End Get
            Set(ByVal value As String)
                For r As Integer = mRow To mRow2
                    For c As Integer = mColumn To mColumn2
                        mArea.Sheet.SetCellText(mArea, r, c, value)
                    Next
                Next
                Changed()
            End Set
        End Property

        Public Property Formula As String
            Get
                Dim d = First
                Return If(d Is Nothing OrElse d.Formula Is Nothing, "", d.Formula)
            End Get
            Set(ByVal value As String)
                For Each d In Targets()
                    d.Formula = If(String.IsNullOrEmpty(value), Nothing, value)
                Next
                Changed()
            End Set
        End Property

        Public Property Note As String
            Get
                Dim d = First
                Return If(d Is Nothing, Nothing, d.Note)
            End Get
            Set(ByVal value As String)
                For Each d In Targets()
                    d.Note = value
                Next
            End Set
        End Property

        Public Property StyleName As String
            Get
                Dim d = First
                Return If(d Is Nothing, Nothing, d.StyleName)
            End Get
            Set(ByVal value As String)
                For Each d In Targets()
                    d.StyleName = value
                Next
                Changed()
            End Set
        End Property

        Public Property ColumnSpan As Integer
            Get
                Dim d = First
                Return If(d Is Nothing, 1, d.ColumnSpan)
            End Get
            Set(ByVal value As Integer)
                For Each d In Targets()
                    d.ColumnSpan = Math.Max(1, value)
                Next
                Changed()
            End Set
        End Property

        Public Property RowSpan As Integer
            Get
                Dim d = First
                Return If(d Is Nothing, 1, d.RowSpan)
            End Get
            Set(ByVal value As Integer)
                For Each d In Targets()
                    d.RowSpan = Math.Max(1, value)
                Next
                Changed()
            End Set
        End Property

        ''' <summary>The cell's own cell type (Nothing when it takes it from its row, column or style).</summary>
        Public Property CellType As Object
            Get
                Dim d = First
                Return If(d Is Nothing, Nothing, d.mCellType)
            End Get
            Set(ByVal value As Object)
                For Each d In Targets()
                    d.mCellType = value
                Next
                Changed()
            End Set
        End Property

        Public Property Border As Object
            Get
                Dim d = First
                Return If(d Is Nothing, Nothing, d.mBorder)
            End Get
            Set(ByVal value As Object)
                For Each d In Targets()
                    d.mBorder = value
                Next
                Changed()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return mArea.Resolve(mRow, mColumn).BackColor
            End Get
            Set(ByVal value As Color)
                For Each d In Targets()
                    d.mBackColor = value
                Next
                Changed()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mArea.Resolve(mRow, mColumn).ForeColor
            End Get
            Set(ByVal value As Color)
                For Each d In Targets()
                    d.mForeColor = value
                Next
                Changed()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return mArea.Resolve(mRow, mColumn).Font
            End Get
            Set(ByVal value As Font)
                For Each d In Targets()
                    d.mFont = value
                Next
                Changed()
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return mArea.Resolve(mRow, mColumn).HAlign
            End Get
            Set(ByVal value As CellHorizontalAlignment)
                For Each d In Targets()
                    d.mHAlign = value
                Next
                Changed()
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return mArea.Resolve(mRow, mColumn).VAlign
            End Get
            Set(ByVal value As CellVerticalAlignment)
                For Each d In Targets()
                    d.mVAlign = value
                Next
                Changed()
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return mArea.Resolve(mRow, mColumn).Locked
            End Get
            Set(ByVal value As Boolean)
                For Each d In Targets()
                    d.mLocked = value
                Next
                Changed()
            End Set
        End Property

        Public Property CanFocus As Boolean
            Get
                Return mArea.Resolve(mRow, mColumn).CanFocus
            End Get
            Set(ByVal value As Boolean)
                For Each d In Targets()
                    d.mCanFocus = value
                Next
            End Set
        End Property

        Public Property VisualStyles As FarPoint.Win.VisualStyles
            Get
                Dim d = First
                Return If(d Is Nothing, FarPoint.Win.VisualStyles.Auto, d.VisualStyles)
            End Get
            Set(ByVal value As FarPoint.Win.VisualStyles)
                For Each d In Targets()
                    d.VisualStyles = value
                Next
            End Set
        End Property
    End Class

    ''' <summary>The cells of an area: Get(r, c), Item(r, c) and blocks Item(r1, c1, r2, c2).</summary>
    Public Class Cells
        Private ReadOnly mArea As CellArea
        Friend Sub New(ByVal area As CellArea)
            mArea = area
        End Sub

        Public Function [Get](ByVal row As Integer, ByVal column As Integer) As Cell
            Return New Cell(mArea, row, column, row, column)
        End Function

        Public Function [Get](ByVal row As Integer, ByVal column As Integer, ByVal row2 As Integer, ByVal column2 As Integer) As Cell
            Return New Cell(mArea, row, column, row2, column2)
        End Function

        Default Public ReadOnly Property Item(ByVal row As Integer, ByVal column As Integer) As Cell
            Get
                Return New Cell(mArea, row, column, row, column)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal row As Integer, ByVal column As Integer, ByVal row2 As Integer, ByVal column2 As Integer) As Cell
            Get
                Return New Cell(mArea, row, column, row2, column2)
            End Get
        End Property
    End Class

    ''' <summary>A row: height, visibility, label and its look.</summary>
    <Serializable()>
    Public Class Row
        Inherits StyleInfo
        Friend mHeight As Single?
        Friend mVisible As Boolean?
        Friend mResizable As Boolean?
        Friend ReadOnly mOwner As Rows
        Friend mIndex As Integer

        Friend Sub New(ByVal owner As Rows, ByVal index As Integer)
            mOwner = owner
            mIndex = index
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return mIndex
            End Get
        End Property

        Public Property StyleName As String
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property Tag As Object
        Private mLabel As String

        ''' <summary>The row's title: the text of its cell in the row header's label column.</summary>
        Public Property Label As String
            Get
                Dim sh = If(mOwner Is Nothing OrElse Not mOwner.mArea.IsData, Nothing, mOwner.mArea.Sheet)
                If sh Is Nothing OrElse mIndex < 0 Then Return mLabel
                Dim d = sh.RowHeader.Area.Peek(mIndex, sh.RowHeader.LabelColumn)
                Return If(d Is Nothing, "", CellType.BaseCellType.PlainText(d.Value))
            End Get
            Set(ByVal value As String)
                Dim sh = If(mOwner Is Nothing OrElse Not mOwner.mArea.IsData, Nothing, mOwner.mArea.Sheet)
                If sh Is Nothing OrElse mIndex < 0 Then
                    mLabel = value
                Else
                    sh.RowHeader.Area.Ensure(mIndex, sh.RowHeader.LabelColumn).Value = value
                    sh.Invalidate()
                End If
            End Set
        End Property

        Public Property Height As Single
            Get
                If mHeight.HasValue Then Return mHeight.Value
                If mOwner IsNot Nothing AndAlso mOwner.Default IsNot Me Then Return mOwner.Default.Height
                Return 20.0!
            End Get
            Set(ByVal value As Single)
                mHeight = value
                If mOwner IsNot Nothing Then mOwner.Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                If mVisible.HasValue Then Return mVisible.Value
                If mOwner IsNot Nothing AndAlso mOwner.Default IsNot Me Then Return mOwner.Default.Visible
                Return True
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                If mOwner IsNot Nothing Then mOwner.Changed()
            End Set
        End Property

        Public Property Resizable As Boolean
            Get
                If mResizable.HasValue Then Return mResizable.Value
                If mOwner IsNot Nothing AndAlso mOwner.Default IsNot Me Then Return mOwner.Default.Resizable
                Return True
            End Get
            Set(ByVal value As Boolean)
                mResizable = value
            End Set
        End Property
    End Class

    ''' <summary>The rows of an area, created as they are asked for.</summary>
    Public Class Rows
        Friend ReadOnly mArea As CellArea
        Friend ReadOnly Store As New Dictionary(Of Integer, Row)
        Private mDefault As Row

        Friend Sub New(ByVal area As CellArea)
            mArea = area
        End Sub

        Friend Sub Changed()
            If mArea.Sheet IsNot Nothing Then mArea.Sheet.LayoutChanged()
        End Sub

        Public ReadOnly Property [Default] As Row
            Get
                If mDefault Is Nothing Then mDefault = New Row(Me, -1)
                Return mDefault
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mArea.RowCount
            End Get
        End Property

        Public Function [Get](ByVal index As Integer) As Row
            If index < 0 Then Return [Default]
            Dim r As Row = Nothing
            If Not Store.TryGetValue(index, r) Then
                r = New Row(Me, index)
                Store(index) = r
            End If
            Return r
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As Row
            Get
                Return [Get](index)
            End Get
        End Property

        Friend Function Peek(ByVal index As Integer) As Row
            Dim r As Row = Nothing
            Store.TryGetValue(index, r)
            Return r
        End Function

        Friend Function HeightOf(ByVal index As Integer) As Integer
            Dim r As Row = Peek(index)
            If r Is Nothing Then r = [Default]
            If Not r.Visible Then Return 0
            Return CInt(Math.Round(r.Height))
        End Function

        Friend Sub Trim(ByVal fromIndex As Integer)
            Dim gone = Store.Keys.Where(Function(k) k >= fromIndex).ToList()
            For Each k In gone
                Store.Remove(k)
            Next
        End Sub

        Friend Sub Shift(ByVal atIndex As Integer, ByVal delta As Integer)
            Dim moved As New Dictionary(Of Integer, Row)
            For Each kv In Store
                If kv.Key < atIndex Then
                    moved(kv.Key) = kv.Value
                ElseIf delta < 0 AndAlso kv.Key < atIndex - delta Then
                    ' removed
                Else
                    kv.Value.mIndex = kv.Key + delta
                    moved(kv.Key + delta) = kv.Value
                End If
            Next
            Store.Clear()
            For Each kv In moved
                Store(kv.Key) = kv.Value
            Next
        End Sub
    End Class

    ''' <summary>A column: width, visibility, label and its look.</summary>
    <Serializable()>
    Public Class Column
        Inherits StyleInfo
        Friend mWidth As Single?
        Friend mVisible As Boolean?
        Friend mResizable As Boolean?
        Friend ReadOnly mOwner As Columns
        Friend mIndex As Integer

        Friend Sub New(ByVal owner As Columns, ByVal index As Integer)
            mOwner = owner
            mIndex = index
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return mIndex
            End Get
        End Property

        Public Property StyleName As String
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property Tag As Object
        Private mLabel As String

        ''' <summary>The column's title: the text of its cell in the column header's label row.</summary>
        Public Property Label As String
            Get
                Dim sh = If(mOwner Is Nothing OrElse Not mOwner.mArea.IsData, Nothing, mOwner.mArea.Sheet)
                If sh Is Nothing OrElse mIndex < 0 Then Return mLabel
                Dim d = sh.ColumnHeader.Area.Peek(sh.ColumnHeader.LabelRow, mIndex)
                Return If(d Is Nothing, "", CellType.BaseCellType.PlainText(d.Value))
            End Get
            Set(ByVal value As String)
                Dim sh = If(mOwner Is Nothing OrElse Not mOwner.mArea.IsData, Nothing, mOwner.mArea.Sheet)
                If sh Is Nothing OrElse mIndex < 0 Then
                    mLabel = value
                Else
                    sh.ColumnHeader.Area.Ensure(sh.ColumnHeader.LabelRow, mIndex).Value = value
                    sh.Invalidate()
                End If
            End Set
        End Property

        ''' <summary>The column's cell type, else that of its named style (StyleName).</summary>
        Public Shadows Property CellType As Object
            Get
                If mCellType IsNot Nothing OrElse String.IsNullOrEmpty(StyleName) OrElse mOwner Is Nothing Then Return mCellType
                Dim ns = mOwner.mArea.Styles()
                Dim st = If(ns Is Nothing, Nothing, ns.Find(StyleName))
                Return If(st Is Nothing, Nothing, st.CellType)
            End Get
            Set(ByVal value As Object)
                MyBase.CellType = value
            End Set
        End Property

        Public Property Width As Single
            Get
                If mWidth.HasValue Then Return mWidth.Value
                If mOwner IsNot Nothing AndAlso mOwner.Default IsNot Me Then Return mOwner.Default.Width
                Return 60.0!
            End Get
            Set(ByVal value As Single)
                mWidth = value
                If mOwner IsNot Nothing Then mOwner.Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                If mVisible.HasValue Then Return mVisible.Value
                If mOwner IsNot Nothing AndAlso mOwner.Default IsNot Me Then Return mOwner.Default.Visible
                Return True
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                If mOwner IsNot Nothing Then mOwner.Changed()
            End Set
        End Property

        Public Property Resizable As Boolean
            Get
                If mResizable.HasValue Then Return mResizable.Value
                If mOwner IsNot Nothing AndAlso mOwner.Default IsNot Me Then Return mOwner.Default.Resizable
                Return True
            End Get
            Set(ByVal value As Boolean)
                mResizable = value
            End Set
        End Property
    End Class

    ''' <summary>The columns of an area, created as they are asked for.</summary>
    Public Class Columns
        Friend ReadOnly mArea As CellArea
        Friend ReadOnly Store As New Dictionary(Of Integer, Column)
        Private mDefault As Column
        Friend DefaultWidth As Single = 60.0!

        Friend Sub New(ByVal area As CellArea)
            mArea = area
        End Sub

        Friend Sub Changed()
            If mArea.Sheet IsNot Nothing Then mArea.Sheet.LayoutChanged()
        End Sub

        Public ReadOnly Property [Default] As Column
            Get
                If mDefault Is Nothing Then
                    mDefault = New Column(Me, -1)
                    mDefault.mWidth = DefaultWidth
                End If
                Return mDefault
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mArea.ColumnCount
            End Get
        End Property

        Public Function [Get](ByVal index As Integer) As Column
            If index < 0 Then Return [Default]
            Dim c As Column = Nothing
            If Not Store.TryGetValue(index, c) Then
                c = New Column(Me, index)
                Store(index) = c
            End If
            Return c
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As Column
            Get
                Return [Get](index)
            End Get
        End Property

        Friend Function Peek(ByVal index As Integer) As Column
            Dim c As Column = Nothing
            Store.TryGetValue(index, c)
            Return c
        End Function

        Friend Sub Trim(ByVal fromIndex As Integer)
            Dim gone = Store.Keys.Where(Function(k) k >= fromIndex).ToList()
            For Each k In gone
                Store.Remove(k)
            Next
        End Sub

        Friend Function WidthOf(ByVal index As Integer) As Integer
            Dim c As Column = Peek(index)
            If c Is Nothing Then c = [Default]
            If Not c.Visible Then Return 0
            Return CInt(Math.Round(c.Width))
        End Function
    End Class

    ''' <summary>The column header of a sheet: its own rows and cells, the sheet's columns.</summary>
    Public Class ColumnHeader
        Friend ReadOnly Area As CellArea
        Private ReadOnly mCells As Cells

        Friend Sub New(ByVal sheet As SheetView, ByVal data As CellArea)
            Area = New CellArea(sheet, False)
            Area.FallbackStyle = "HeaderDefault"
            Area.RowCountValue = 1
            Area.ColumnCountFrom = data
            Area.Columns = data.Columns
            Area.Rows = New Rows(Area)
            mCells = New Cells(Area)
        End Sub

        Public ReadOnly Property Cells As Cells
            Get
                Return mCells
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return Area.Rows
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return Area.Columns
            End Get
        End Property
        Public Property DefaultStyle As StyleInfo
            Get
                Return Area.DefaultStyle
            End Get
            Set(ByVal value As StyleInfo)
                Area.DefaultStyle = If(value, New StyleInfo())
            End Set
        End Property
        Public Property RowCount As Integer
            Get
                Return Area.RowCount
            End Get
            Set(ByVal value As Integer)
                Area.RowCount = value
                If Area.Sheet IsNot Nothing Then Area.Sheet.LayoutChanged()
            End Set
        End Property
        Public Property Visible As Boolean = True
        Public Property AutoText As HeaderAutoText = HeaderAutoText.Letters
        Public Property AutoTextIndex As Integer = -1

        ''' <summary>The header row that holds the column labels and automatic texts.</summary>
        Friend ReadOnly Property LabelRow As Integer
            Get
                Return If(AutoTextIndex < 0, Math.Max(0, RowCount - 1), AutoTextIndex)
            End Get
        End Property
        Public Property HorizontalGridLine As GridLine = New GridLine(GridLineType.Flat, Color.Gray)
        Public Property VerticalGridLine As GridLine = New GridLine(GridLineType.Flat, Color.Gray)
    End Class

    ''' <summary>The row header of a sheet: its own columns and cells, the sheet's rows.</summary>
    Public Class RowHeader
        Friend ReadOnly Area As CellArea
        Private ReadOnly mCells As Cells

        Friend Sub New(ByVal sheet As SheetView, ByVal data As CellArea)
            Area = New CellArea(sheet, False)
            Area.FallbackStyle = "RowHeaderDefault"
            Area.ColumnCountValue = 1
            Area.RowCountFrom = data
            Area.Rows = data.Rows
            Area.Columns = New Columns(Area) With {.DefaultWidth = 35.0!}
            mCells = New Cells(Area)
        End Sub

        Public ReadOnly Property Cells As Cells
            Get
                Return mCells
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return Area.Rows
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return Area.Columns
            End Get
        End Property
        Public Property DefaultStyle As StyleInfo
            Get
                Return Area.DefaultStyle
            End Get
            Set(ByVal value As StyleInfo)
                Area.DefaultStyle = If(value, New StyleInfo())
            End Set
        End Property
        Public Property ColumnCount As Integer
            Get
                Return Area.ColumnCount
            End Get
            Set(ByVal value As Integer)
                Area.ColumnCount = value
                If Area.Sheet IsNot Nothing Then Area.Sheet.LayoutChanged()
            End Set
        End Property
        Public Property Visible As Boolean = True
        Public Property AutoText As HeaderAutoText = HeaderAutoText.Numbers
        Public Property AutoTextIndex As Integer = -1

        Friend ReadOnly Property LabelColumn As Integer
            Get
                Return If(AutoTextIndex < 0, Math.Max(0, ColumnCount - 1), AutoTextIndex)
            End Get
        End Property
        Public Property HorizontalGridLine As GridLine = New GridLine(GridLineType.Flat, Color.Gray)
        Public Property VerticalGridLine As GridLine = New GridLine(GridLineType.Flat, Color.Gray)
    End Class

    ''' <summary>The column footer of a sheet (not shown; kept only).</summary>
    Public Class ColumnFooter
        Friend ReadOnly Area As CellArea
        Friend Sub New(ByVal sheet As SheetView, ByVal data As CellArea)
            Area = New CellArea(sheet, False)
            Area.ColumnCountFrom = data
            Area.Columns = data.Columns
            Area.Rows = New Rows(Area)
        End Sub
        Public ReadOnly Property Columns As Columns
            Get
                Return Area.Columns
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return Area.Rows
            End Get
        End Property
        Public Property DefaultStyle As StyleInfo
            Get
                Return Area.DefaultStyle
            End Get
            Set(ByVal value As StyleInfo)
                Area.DefaultStyle = If(value, New StyleInfo())
            End Set
        End Property
        Public Property Visible As Boolean
        Public Property RowCount As Integer
            Get
                Return Area.RowCount
            End Get
            Set(ByVal value As Integer)
                Area.RowCount = value
            End Set
        End Property
    End Class

End Namespace
