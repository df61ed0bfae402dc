' Stands in for FarPoint Spread for Windows Forms: the event argument types and the view handle
' (SpreadView) passed with them.
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    ''' <summary>The spread seen as a view, passed with the event arguments.</summary>
    Public Class SpreadView
        Public ReadOnly Property Owner As FpSpread
        Public Sub New(ByVal owner As FpSpread)
            Me.Owner = owner
        End Sub
        Public ReadOnly Property Sheets As SheetViewCollection
            Get
                Return If(Owner Is Nothing, Nothing, Owner.Sheets)
            End Get
        End Property
        Public ReadOnly Property ActiveSheet As SheetView
            Get
                Return If(Owner Is Nothing, Nothing, Owner.ActiveSheet)
            End Get
        End Property
    End Class

    Public Class CellClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean
        Public Property Cancel As Boolean
        Public Sub New(ByVal view As SpreadView, ByVal row As Integer, ByVal column As Integer, ByVal x As Integer, ByVal y As Integer, ByVal button As MouseButtons, ByVal columnHeader As Boolean, ByVal rowHeader As Boolean)
            Me.View = view
            Me.Row = row
            Me.Column = column
            Me.X = x
            Me.Y = y
            Me.Button = button
            Me.ColumnHeader = columnHeader
            Me.RowHeader = rowHeader
        End Sub
    End Class

    Public Class ChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Sub New(ByVal view As SpreadView, ByVal row As Integer, ByVal column As Integer)
            Me.View = view
            Me.Row = row
            Me.Column = column
        End Sub
    End Class

    Public Class LeaveCellEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property NewRow As Integer
        Public ReadOnly Property NewColumn As Integer
        Public Property Cancel As Boolean
        Public Sub New(ByVal view As SpreadView, ByVal row As Integer, ByVal column As Integer, ByVal newRow As Integer, ByVal newColumn As Integer)
            Me.View = view
            Me.Row = row
            Me.Column = column
            Me.NewRow = newRow
            Me.NewColumn = newColumn
        End Sub
    End Class

    Public Class EditorNotifyEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property EditingControl As Control
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Sub New(ByVal view As SpreadView, ByVal editingControl As Control, ByVal row As Integer, ByVal column As Integer)
            Me.View = view
            Me.EditingControl = editingControl
            Me.Row = row
            Me.Column = column
        End Sub
    End Class

    Public Class SelectionChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Range As CellRange
        Public Sub New(ByVal view As SpreadView, ByVal range As CellRange)
            Me.View = view
            Me.Range = range
        End Sub
    End Class

    Public Class SubEditorOpeningEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Property Cancel As Boolean
        Public Sub New(ByVal view As SpreadView, ByVal row As Integer, ByVal column As Integer)
            Me.View = view
            Me.Row = row
            Me.Column = column
        End Sub
    End Class

    Public Class TopChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldTop As Integer
        Public ReadOnly Property NewTop As Integer
        Public ReadOnly Property RowViewportIndex As Integer
        Public Sub New(ByVal rowViewportIndex As Integer, ByVal oldTop As Integer, ByVal newTop As Integer)
            Me.RowViewportIndex = rowViewportIndex
            Me.OldTop = oldTop
            Me.NewTop = newTop
        End Sub
    End Class

    ''' <summary>The sheets of a spread.</summary>
    Public Class SheetViewCollection
        Implements IEnumerable
        Private ReadOnly mOwner As FpSpread
        Private ReadOnly mList As New List(Of SheetView)

        Friend Sub New(ByVal owner As FpSpread)
            mOwner = owner
        End Sub

        Public Sub Add(ByVal sheet As SheetView)
            If sheet Is Nothing Then Return
            sheet.Owner = mOwner
            mList.Add(sheet)
            mOwner.SheetsChanged()
        End Sub

        Public Sub AddRange(ByVal sheets As SheetView())
            If sheets Is Nothing Then Return
            For Each s In sheets
                If s IsNot Nothing Then
                    s.Owner = mOwner
                    mList.Add(s)
                End If
            Next
            mOwner.SheetsChanged()
        End Sub

        Public Sub Clear()
            mList.Clear()
            mOwner.SheetsChanged()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As SheetView
            Get
                Return mList(index)
            End Get
        End Property

        Public Function IndexOf(ByVal sheet As SheetView) As Integer
            Return mList.IndexOf(sheet)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

End Namespace
