' Stands in for FarPoint Spread for Windows Forms: styles (StyleInfo, NamedStyle and its collection)
' and the resolution of a cell's effective look (cell, its named style, row, column, sheet default).

Namespace FarPoint.Win.Spread

    ''' <summary>A set of look settings; an unset value falls through to the next level.</summary>
    <Serializable()>
    Public Class StyleInfo
        Friend mBackColor As Color
        Friend mForeColor As Color
        Friend mFont As Font
        Friend mHAlign As CellHorizontalAlignment?
        Friend mVAlign As CellVerticalAlignment?
        Friend mCellType As Object
        Friend mBorder As Object
        Friend mLocked As Boolean?
        Friend mCanFocus As Boolean?
        Friend mRenderer As Object

        Public Sub New()
        End Sub

        Public Property Parent As String
        Public Property NoteIndicatorColor As Color = Color.Red

        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(ByVal value As Color)
                mBackColor = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mForeColor
            End Get
            Set(ByVal value As Color)
                mForeColor = value
            End Set
        End Property

        Public Property Font As Font
            Get
                Return mFont
            End Get
            Set(ByVal value As Font)
                mFont = value
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return If(mHAlign, CellHorizontalAlignment.General)
            End Get
            Set(ByVal value As CellHorizontalAlignment)
                mHAlign = value
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return If(mVAlign, CellVerticalAlignment.General)
            End Get
            Set(ByVal value As CellVerticalAlignment)
                mVAlign = value
            End Set
        End Property

        ''' <summary>A cell type (or renderer) object.</summary>
        Public Property CellType As Object
            Get
                Return mCellType
            End Get
            Set(ByVal value As Object)
                mCellType = value
            End Set
        End Property

        ''' <summary>A border object (LineBorder, ComplexBorder, BevelBorder).</summary>
        Public Property Border As Object
            Get
                Return mBorder
            End Get
            Set(ByVal value As Object)
                mBorder = value
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return If(mLocked, False)
            End Get
            Set(ByVal value As Boolean)
                mLocked = value
            End Set
        End Property

        Public Property CanFocus As Boolean
            Get
                Return If(mCanFocus, True)
            End Get
            Set(ByVal value As Boolean)
                mCanFocus = value
            End Set
        End Property

        Public Property Renderer As Object
            Get
                Return mRenderer
            End Get
            Set(ByVal value As Object)
                mRenderer = value
            End Set
        End Property
    End Class

    ''' <summary>A style with a name, looked up by StyleName / DefaultStyleName / Parent.</summary>
    <Serializable()>
    Public Class NamedStyle
        Inherits StyleInfo
        Public Property Name As String

        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
        Public Sub New(ByVal name As String, ByVal parent As String)
            Me.Name = name
            Me.Parent = parent
        End Sub
    End Class

    ''' <summary>The named styles of a spread.</summary>
    Public Class NamedStyleCollection
        Implements IEnumerable
        Private ReadOnly mList As New List(Of NamedStyle)
        Private ReadOnly mByName As New Dictionary(Of String, NamedStyle)(StringComparer.OrdinalIgnoreCase)

        Public Sub Add(ByVal style As NamedStyle)
            If style Is Nothing Then Return
            mList.Add(style)
            If style.Name IsNot Nothing Then mByName(style.Name) = style
        End Sub

        Public Sub AddRange(ByVal styles As NamedStyle())
            If styles Is Nothing Then Return
            For Each s In styles
                Add(s)
            Next
        End Sub

        ''' <summary>Makes style answer to name (used by skins).</summary>
        Friend Sub SetNamed(ByVal name As String, ByVal style As NamedStyle)
            If Not mList.Contains(style) Then mList.Add(style)
            mByName(name) = style
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As NamedStyle
            Get
                Return mList(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As NamedStyle
            Get
                Return Find(name)
            End Get
        End Property

        Public Function Find(ByVal name As String) As NamedStyle
            If String.IsNullOrEmpty(name) Then Return Nothing
            Dim s As NamedStyle = Nothing
            mByName.TryGetValue(name, s)
            Return s
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

    ''' <summary>The look a cell ends up with after all levels are combined.</summary>
    Friend Class EffectiveStyle
        Public BackColor As Color
        Public ForeColor As Color
        Public Font As Font
        Public HAlign As CellHorizontalAlignment = CellHorizontalAlignment.General
        Public VAlign As CellVerticalAlignment = CellVerticalAlignment.General
        Public CellType As Object
        Public Border As Object
        Public Locked As Boolean
        Public CanFocus As Boolean = True
        Private hasHAlign, hasVAlign, hasLocked, hasCanFocus As Boolean

        ''' <summary>Takes from s every value not yet found.</summary>
        Public Sub Merge(ByVal s As StyleInfo)
            If s Is Nothing Then Return
            If BackColor.IsEmpty AndAlso Not s.mBackColor.IsEmpty Then BackColor = s.mBackColor
            If ForeColor.IsEmpty AndAlso Not s.mForeColor.IsEmpty Then ForeColor = s.mForeColor
            If Font Is Nothing Then Font = s.mFont
            If Not hasHAlign AndAlso s.mHAlign.HasValue Then HAlign = s.mHAlign.Value : hasHAlign = True
            If Not hasVAlign AndAlso s.mVAlign.HasValue Then VAlign = s.mVAlign.Value : hasVAlign = True
            If CellType Is Nothing Then CellType = s.mCellType
            If Border Is Nothing Then Border = s.mBorder
            If Not hasLocked AndAlso s.mLocked.HasValue Then Locked = s.mLocked.Value : hasLocked = True
            If Not hasCanFocus AndAlso s.mCanFocus.HasValue Then CanFocus = s.mCanFocus.Value : hasCanFocus = True
        End Sub

        ''' <summary>Takes s and then its Parent chain from the spread's named styles.</summary>
        Public Sub MergeChain(ByVal s As StyleInfo, ByVal styles As NamedStyleCollection)
            Dim depth As Integer = 0
            While s IsNot Nothing AndAlso depth < 16
                Merge(s)
                If styles Is Nothing OrElse String.IsNullOrEmpty(s.Parent) Then Exit While
                s = styles.Find(s.Parent)
                depth += 1
            End While
        End Sub

        Public Sub MergeNamed(ByVal name As String, ByVal styles As NamedStyleCollection)
            If styles Is Nothing OrElse String.IsNullOrEmpty(name) Then Return
            MergeChain(styles.Find(name), styles)
        End Sub
    End Class

End Namespace
