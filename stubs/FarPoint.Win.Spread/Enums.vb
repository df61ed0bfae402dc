' Stands in for FarPoint Spread for Windows Forms: the enumerations and small value types the
' program uses (namespaces FarPoint.Win.Spread, FarPoint.Win.Spread.Model, ...CellType).

Namespace FarPoint.Win.Spread

    Public Enum CellHorizontalAlignment
        General = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum CellVerticalAlignment
        General = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded = 0
        Always = 1
        Never = 2
    End Enum

    <Flags()>
    Public Enum SelectionBlockOptions
        None = 0
        Cells = 1
        Rows = 2
        Columns = 4
        Sheet = 8
    End Enum

    Public Enum OperationMode
        Normal = 0
        [ReadOnly] = 1
        RowMode = 2
        SingleSelect = 3
        MultiSelect = 4
        ExtendedSelect = 5
    End Enum

    Public Enum SplitBoxPolicy
        AsNeeded = 0
        Always = 1
        Never = 2
        Show = 3
        [Single] = 4
    End Enum

    Public Enum GridLineType
        None = 0
        Flat = 1
        Lowered = 2
        Raised = 3
    End Enum

    Public Enum ScrollBarTrackPolicy
        Off = 0
        Vertical = 1
        Horizontal = 2
        Both = 3
    End Enum

    Public Enum SpreadActions
        None = 0
        StopEditing = 1
        MoveToNextColumnWrap = 2
        MoveToPreviousColumnWrap = 3
        MoveToNextRow = 4
        MoveToPreviousRow = 5
        MoveToNextColumn = 6
        MoveToPreviousColumn = 7
        CancelEditing = 8
    End Enum

    Public Enum InputMapMode
        WhenFocused = 0
        WhenAncestorOfFocused = 1
    End Enum

    Public Enum VerticalPosition
        Nearest = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    Public Enum HorizontalPosition
        Nearest = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum HeaderAutoText
        Blank = 0
        Numbers = 1
        Letters = 2
    End Enum

    <Flags()>
    Public Enum ButtonDrawModes
        Always = 0
        CurrentCell = 1
        CurrentColumn = 2
        CurrentRow = 4
    End Enum

    Public Enum CursorType
        Normal = 0
        LockedCell = 1
    End Enum

    ''' <summary>The look passed to a cell type when it paints.</summary>
    Public Class Appearance
        Public Property BackColor As Color = SystemColors.Window
        Public Property ForeColor As Color = SystemColors.WindowText
        Public Property SelectionBackColor As Color = SystemColors.Highlight
        Public Property SelectionForeColor As Color = SystemColors.HighlightText
        Public Property Font As Font
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        ''' <summary>Whether drop-down buttons are drawn (ButtonDrawMode).</summary>
        Friend ShowButton As Boolean = True
        Public Sub New()
        End Sub
    End Class

    ''' <summary>A grid line kind and colour.</summary>
    <Serializable()>
    Public Class GridLine
        Public Property Type As GridLineType = GridLineType.Flat
        Public Property Color As Color = Color.LightGray
        Public Sub New()
        End Sub
        Public Sub New(ByVal type As GridLineType)
            Me.Type = type
        End Sub
        Public Sub New(ByVal type As GridLineType, ByVal color As Color)
            Me.Type = type
            Me.Color = color
        End Sub
    End Class

    ''' <summary>Look of the text tip.</summary>
    Public Class TipAppearance
        Public Property BackColor As Color = SystemColors.Info
        Public Property ForeColor As Color = SystemColors.InfoText
        Public Property Font As Font
        Public Sub New()
        End Sub
    End Class

    ''' <summary>A key with its modifiers.</summary>
    Public Class Keystroke
        Public ReadOnly Property KeyCode As Keys
        Public ReadOnly Property Modifiers As Keys
        Public Sub New(ByVal keyCode As Keys, ByVal modifiers As Keys)
            Me.KeyCode = keyCode
            Me.Modifiers = modifiers
        End Sub
        Friend ReadOnly Property Key As Keys
            Get
                Return KeyCode Or Modifiers
            End Get
        End Property
    End Class

    ''' <summary>Which action a key performs.</summary>
    Public Class InputMap
        Friend ReadOnly Map As New Dictionary(Of Keys, SpreadActions)
        Public Sub New()
        End Sub
        Public Sub Put(ByVal k As Keystroke, ByVal action As SpreadActions)
            Map(k.Key) = action
        End Sub
        Public Function [Get](ByVal k As Keystroke) As SpreadActions
            Dim a As SpreadActions
            If Map.TryGetValue(k.Key, a) Then Return a
            Return SpreadActions.None
        End Function
        Friend Function TryGet(ByVal key As Keys, ByRef action As SpreadActions) As Boolean
            Return Map.TryGetValue(key, action)
        End Function
    End Class

    ''' <summary>Sort key for SortRange: a column (or row) and its direction.</summary>
    Public Class SortInfo
        Public Property Index As Integer
        Public Property Ascending As Boolean = True
        Public Sub New(ByVal index As Integer, ByVal ascending As Boolean)
            Me.Index = index
            Me.Ascending = ascending
        End Sub
    End Class

    ''' <summary>Printer-less print settings; kept only.</summary>
    Public Class NoPrinterPrintInfo
        Public Property Bounds As Rectangle
        Public Property HardMarginX As Single
        Public Property HardMarginY As Single
        Public Property SupportColor As Boolean
        Public Sub New()
        End Sub
    End Class

    ''' <summary>Print settings of a sheet; kept only.</summary>
    Public Class PrintInfo
        Public Property NoPrinterSetting As NoPrinterPrintInfo
        Public Property PdfSecurity As Object
        Public Property ZoomFactor As Single = 1.0!
        Public Sub New()
        End Sub
    End Class

    ''' <summary>Filter bar of a sheet; kept only.</summary>
    Public Class FilterBar
        Public ReadOnly Property DefaultStyle As New StyleInfo()
    End Class

    ''' <summary>Draws the focus rectangle around the active cell.</summary>
    Public Class DefaultFocusIndicatorRenderer
        Public Property Thickness As Integer = 1
        Public Property Color As Color = Color.DimGray
        Public Sub New()
        End Sub
        Public Sub New(ByVal thickness As Integer)
            Me.Thickness = thickness
        End Sub
    End Class

    Public Class SolidFocusIndicatorRenderer
        Inherits DefaultFocusIndicatorRenderer
        Public Sub New(ByVal color As Color, ByVal thickness As Integer)
            MyBase.New(thickness)
            Me.Color = color
        End Sub
    End Class

    ''' <summary>
    ''' The stub class has no members and draws nothing, unlike Spread's DefaultSelectionRenderer,
    ''' which paints the highlight over selected cells.
    ''' </summary>
    Public Class DefaultSelectionRenderer
        Public Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' The stub class has no members and paints nothing, unlike Spread's EnhancedScrollBarRenderer,
    ''' which draws the scroll bars and exposes colour settings for their parts.
    ''' </summary>
    Public Class EnhancedScrollBarRenderer
        Public Sub New()
        End Sub
    End Class

    ''' <summary>A set of default styles that can be applied to a spread.</summary>
    Public Class SpreadSkin
        ''' <summary>
        ''' Here the skin only holds the styles and renderers it is given, and nothing applies them
        ''' to a spread, whereas Spread's SpreadSkin can be applied to an FpSpread to set these
        ''' defaults on it.
        ''' </summary>
        Public Property Name As String
        Public Property DefaultStyle As NamedStyle
        Public Property ColumnHeaderDefaultStyle As NamedStyle
        Public Property ColumnFooterDefaultStyle As NamedStyle
        Public Property RowHeaderDefaultStyle As NamedStyle
        Public Property CornerDefaultStyle As NamedStyle
        Public Property FocusRenderer As Object
        Public Property ScrollBarRenderer As Object
        Public Property SelectionRenderer As Object
        Public Sub New()
        End Sub
    End Class

End Namespace

Namespace FarPoint.Win.Spread.Model

    Public Enum ReferenceStyle
        A1 = 0
        R1C1 = 1
    End Enum

    Public Enum SelectionPolicy
        [Single] = 0
        Range = 1
        MultiRange = 2
    End Enum

    Public Enum SelectionUnit
        Cell = 0
        Row = 1
        Column = 2
    End Enum

    ''' <summary>A block of cells; Row/Column -1 means whole columns/rows.</summary>
    <Serializable()>
    Public Class CellRange
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer
        Public Sub New(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer)
            Me.Row = row
            Me.Column = column
            Me.RowCount = rowCount
            Me.ColumnCount = columnCount
        End Sub
        Friend Function Contains(ByVal r As Integer, ByVal c As Integer) As Boolean
            Dim rowOk As Boolean = (Row = -1) OrElse (r >= Row AndAlso r < Row + RowCount)
            Dim colOk As Boolean = (Column = -1) OrElse (c >= Column AndAlso c < Column + ColumnCount)
            Return rowOk AndAlso colOk
        End Function
    End Class

End Namespace

Namespace FarPoint.Win.Spread.CellType

    Public Enum CharacterSet
        AllInput = 0
        ASCII = 1
        Alpha = 2
        AlphaNumeric = 4
        Numeric = 5
        AllIME = 6
        DBCS = 7
        KanaAndDoubleByte = 8
        KanaAndKanji = 9
        KanjiMode = 10
        SingleByte = 11
    End Enum

    Public Enum EditorValue
        [String] = 0
        Index = 1
        ItemData = 2
    End Enum

End Namespace
