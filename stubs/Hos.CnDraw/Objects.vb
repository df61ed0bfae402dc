' Stand-in for Hos.CnDraw (a report engine that fills .CFX form layouts): the objects of a form and the
' shapes drawn on it, written from the program's calls (COReportClass.vb). Coordinates and sizes are in
' 0.01 mm. Each object paints itself with System.Drawing on a page scaled to 0.01 mm.
Imports System.Drawing.Drawing2D
Imports Hos.CnDraw.Constants

Namespace Hos.CnDraw

    ''' <summary>Anything placed on a form: position, size, visibility.</summary>
    Public Class CnObject
        Public Property StartX As Integer
        Public Property StartY As Integer
        Public Property Width As Integer
        Public Property Height As Integer
        Public Property Visible As Boolean = True

        ''' <summary>Paints the object on a page scaled to 0.01 mm, shifted by the form's offset.</summary>
        Friend Overridable Sub Paint(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer)
        End Sub

        Friend Shared Function MakePen(ByVal style As ConLineStyle, ByVal width As Integer) As Pen
            ' A line width of 1 is drawn 0.1 mm wide.
            Dim p As New Pen(Color.Black, Math.Max(width, 1) * 10.0F)
            Select Case style
                Case ConLineStyle.ConDashedLine : p.DashStyle = DashStyle.Dash
                Case ConLineStyle.ConDottedLine : p.DashStyle = DashStyle.Dot
                Case ConLineStyle.ConDotDashedLine : p.DashStyle = DashStyle.DashDot
                Case ConLineStyle.ConDotDotDashedLine : p.DashStyle = DashStyle.DashDotDot
            End Select
            Return p
        End Function

        Friend Shared Function MakeBrush(ByVal pattern As ConFillPattern) As Brush
            Select Case pattern
                Case ConFillPattern.ConTransparent : Return Nothing
                Case ConFillPattern.ConSolid : Return New SolidBrush(Color.Gray)
                Case ConFillPattern.ConHorizontal : Return New HatchBrush(HatchStyle.Horizontal, Color.Black, Color.Transparent)
                Case ConFillPattern.ConVertical : Return New HatchBrush(HatchStyle.Vertical, Color.Black, Color.Transparent)
                Case ConFillPattern.ConDownwardDiagonal : Return New HatchBrush(HatchStyle.WideDownwardDiagonal, Color.Black, Color.Transparent)
                Case ConFillPattern.ConUpwardDiagonal : Return New HatchBrush(HatchStyle.WideUpwardDiagonal, Color.Black, Color.Transparent)
                Case ConFillPattern.ConCross : Return New HatchBrush(HatchStyle.Cross, Color.Black, Color.Transparent)
                Case ConFillPattern.ConDiagonalCross : Return New HatchBrush(HatchStyle.DiagonalCross, Color.Black, Color.Transparent)
                Case ConFillPattern.ConLightHorizontal : Return New HatchBrush(HatchStyle.LightHorizontal, Color.Black, Color.Transparent)
                Case ConFillPattern.ConLightVertical : Return New HatchBrush(HatchStyle.LightVertical, Color.Black, Color.Transparent)
                Case ConFillPattern.ConNarrowHorizontal : Return New HatchBrush(HatchStyle.NarrowHorizontal, Color.Black, Color.Transparent)
                Case ConFillPattern.ConNarrowVertical : Return New HatchBrush(HatchStyle.NarrowVertical, Color.Black, Color.Transparent)
                Case ConFillPattern.ConDarkDownwardDiagonal : Return New HatchBrush(HatchStyle.DarkDownwardDiagonal, Color.Black, Color.Transparent)
                Case Else : Return New HatchBrush(HatchStyle.SmallGrid, Color.Black, Color.Transparent)
            End Select
        End Function
    End Class

End Namespace

Namespace Hos.CnDraw.Object

    ''' <summary>A form field that takes a text.</summary>
    Public Interface CnDataField
        Property Text As String
    End Interface

    ''' <summary>A form field that takes a (longer) text.</summary>
    Public Interface CnTextField
        Property Text As String
    End Interface

    ''' <summary>A form field of columns and rows, one text per cell.</summary>
    Public Interface CnListField
        ReadOnly Property ListColumns As Integer()
        ReadOnly Property ListRows As Integer()
        ReadOnly Property ListCell(ByVal column As Integer, ByVal row As Integer) As CnText
    End Interface

    ''' <summary>A form field that shows an image file.</summary>
    Public Interface CnImageField
        Sub LoadDataFile(ByVal fileName As String)
    End Interface

    ''' <summary>
    ''' A named field of a form. The .CFX layout is not read, so a field comes into being when the
    ''' program first asks for its name, and serves as data, text, list or image field alike.
    ''' </summary>
    Friend Class CnField
        Inherits CnObject
        Implements CnDataField, CnTextField, CnListField, CnImageField

        ' A field takes up to this many list columns and rows.
        Friend Const MaxColumns As Integer = 64
        Friend Const MaxRows As Integer = 256

        Friend ReadOnly Name As String
        Private textValue As String
        Private imageFile As String
        Private ReadOnly cells As New Dictionary(Of Long, CnText)
        Private ReadOnly cellOrder As New List(Of Long)

        Friend Sub New(ByVal fieldName As String)
            Name = fieldName
        End Sub

        Public Property Text As String Implements CnDataField.Text, CnTextField.Text
            Get
                Return textValue
            End Get
            Set(ByVal value As String)
                textValue = value
            End Set
        End Property

        Public ReadOnly Property ListColumns As Integer() Implements CnListField.ListColumns
            Get
                Return New Integer(MaxColumns - 1) {}
            End Get
        End Property

        Public ReadOnly Property ListRows As Integer() Implements CnListField.ListRows
            Get
                Return New Integer(MaxRows - 1) {}
            End Get
        End Property

        Public ReadOnly Property ListCell(ByVal column As Integer, ByVal row As Integer) As CnText Implements CnListField.ListCell
            Get
                If column < 0 OrElse column >= MaxColumns OrElse row < 0 OrElse row >= MaxRows Then
                    Throw New ExceptionInfo.CnException("ListCell(" & column & ", " & row & ") は範囲外です")
                End If
                Dim key As Long = CLng(row) * MaxColumns + column
                Dim cell As CnText = Nothing
                If Not cells.TryGetValue(key, cell) Then
                    cell = New CnText()
                    cells.Add(key, cell)
                    cellOrder.Add(key)
                End If
                Return cell
            End Get
        End Property

        Public Sub LoadDataFile(ByVal fileName As String) Implements CnImageField.LoadDataFile
            If Not IO.File.Exists(fileName) Then
                Throw New ExceptionInfo.CnException("ファイルがありません: " & fileName)
            End If
            imageFile = fileName
        End Sub

        ''' <summary>True once a text, a list cell or an image has been set.</summary>
        Friend ReadOnly Property HasValue As Boolean
            Get
                Return Not String.IsNullOrEmpty(textValue) OrElse imageFile IsNot Nothing OrElse
                    cells.Values.Any(Function(c) Not String.IsNullOrEmpty(c.Text))
            End Get
        End Property

        ''' <summary>The field's value as lines of text: its text, its list rows, its image file.</summary>
        Friend Function ValueLines() As List(Of String)
            Dim lines As New List(Of String)
            If Not String.IsNullOrEmpty(textValue) Then lines.AddRange(textValue.Replace(vbCrLf, vbLf).Split(ControlChars.Lf))
            Dim rows = cellOrder.Select(Function(k) k \ MaxColumns).Distinct().OrderBy(Function(r) r)
            For Each r In rows
                Dim cols = cellOrder.Where(Function(k) k \ MaxColumns = r).OrderBy(Function(k) k)
                lines.Add(String.Join(" ", cols.Select(Function(k) cells(k).Text)))
            Next
            If imageFile IsNot Nothing Then lines.Add("[" & IO.Path.GetFileName(imageFile) & "]")
            Return lines
        End Function

        Friend Sub Clear()
            textValue = Nothing
            imageFile = Nothing
            cells.Clear()
            cellOrder.Clear()
        End Sub
    End Class

    ''' <summary>A text drawn on the page (and the cell of a list field).</summary>
    Public Class CnText
        Inherits CnObject

        Public Property Text As String
        Public Property Alignment As ConAlignment = ConAlignment.ConLeftAligned
        Public Property VerticalAlignment As ConVerticalAlignment = ConVerticalAlignment.ConTopAligned
        Public Property Direction As ConDirection = ConDirection.ConLeftToRight
        Public Property CharacterRatio As ConCharacterRatio = ConCharacterRatio.Con1_1
        Public Property HanFontName As String = "ＭＳ ゴシック"
        Public Property ZenFontName As String = "ＭＳ ゴシック"
        Public Property HanFontWidth As Integer = 150
        Public Property ZenFontWidth As Integer = 300
        Public Property HanFontHeight As Integer = 300
        Public Property ZenFontHeight As Integer = 300
        Public Property Bold As Boolean
        Public Property Italic As Boolean
        ''' <summary>0, or -1/-2/-3 for a quarter, half or three-quarter turn.</summary>
        Public Property Angle As Integer
        Public Property Frame As Boolean
        Public Property AutoLineFeed As Boolean
        Public Property ShrinkToFit As Boolean

        Friend Overrides Sub Paint(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer)
            If Not Visible OrElse String.IsNullOrEmpty(Text) Then Return
            Dim style As FontStyle = FontStyle.Regular
            If Bold Then style = style Or FontStyle.Bold
            If Italic Then style = style Or FontStyle.Italic
            Dim h As Single = Math.Max(Math.Max(ZenFontHeight, HanFontHeight), 100)
            Using f As New Font(ZenFontName, h, style, GraphicsUnit.Pixel)
                Using sf As New StringFormat()
                    Select Case Alignment
                        Case ConAlignment.ConCenter : sf.Alignment = StringAlignment.Center
                        Case ConAlignment.ConRightAligned : sf.Alignment = StringAlignment.Far
                        Case Else : sf.Alignment = StringAlignment.Near
                    End Select
                    Select Case VerticalAlignment
                        Case ConVerticalAlignment.ConCenterAligned : sf.LineAlignment = StringAlignment.Center
                        Case ConVerticalAlignment.ConBottomAligned : sf.LineAlignment = StringAlignment.Far
                        Case Else : sf.LineAlignment = StringAlignment.Near
                    End Select
                    If Not AutoLineFeed Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap
                    Dim state = g.Save()
                    g.TranslateTransform(StartX + dx, StartY + dy)
                    If Angle <> 0 Then g.RotateTransform(90.0F * Angle)
                    ' A vertical text is its line turned a quarter down (or up) from its start, beside it, so that
                    ' its Alignment places it along its Width (Mono's DirectionVertical heeds neither).
                    Dim vertical = Direction = ConDirection.ConTopToBottom OrElse Direction = ConDirection.ConBottomToTop
                    If vertical Then g.RotateTransform(If(Direction = ConDirection.ConTopToBottom, 90.0F, -90.0F))
                    If Width > 0 AndAlso (Height > 0 OrElse AutoLineFeed) Then
                        g.DrawString(Text, f, Brushes.Black, New RectangleF(0, If(vertical, -Math.Max(Height, h), 0), Width, Math.Max(Height, h)), sf)
                    Else
                        g.DrawString(Text, f, Brushes.Black, 0, 0, sf)
                    End If
                    If Frame AndAlso Width > 0 AndAlso Height > 0 Then
                        Using p = MakePen(ConLineStyle.ConSolidLine, 1)
                            g.DrawRectangle(p, 0, 0, Width, Height)
                        End Using
                    End If
                    g.Restore(state)
                End Using
            End Using
        End Sub
    End Class

    ''' <summary>Common to the drawn shapes: line style and width, fill, transparency, frame.</summary>
    Public MustInherit Class CnShape
        Inherits CnObject

        Public Property LineStyle As ConLineStyle = ConLineStyle.ConSolidLine
        Public Property LineWidth As Integer = 1
        Public Property FillPattern As ConFillPattern = ConFillPattern.ConTransparent
        Public Property Transparent As Boolean = True
        Public Property Frame As Boolean = True

        ''' <summary>Fills (when a pattern is set) and outlines (when Frame) a path.</summary>
        Friend Sub FillAndFrame(ByVal g As Graphics, ByVal path As GraphicsPath, ByVal outline As Boolean)
            Dim b As Brush = MakeBrush(FillPattern)
            If b IsNot Nothing Then
                If Not Transparent Then g.FillPath(Brushes.White, path)
                g.FillPath(b, path)
                b.Dispose()
            End If
            If outline Then
                Using p = MakePen(LineStyle, LineWidth)
                    g.DrawPath(p, path)
                End Using
            End If
        End Sub
    End Class

    Public Class CnLine
        Inherits CnShape

        Friend EndX As Integer
        Friend EndY As Integer
        Public Property EndArrowType As Integer
        Public Property EndArrowExtent As Integer
        Public Property EndArrowLength As Integer

        Public Sub New(ByVal startX As Integer, ByVal startY As Integer, ByVal endX As Integer, ByVal endY As Integer)
            Me.StartX = startX
            Me.StartY = startY
            Me.EndX = endX
            Me.EndY = endY
        End Sub

        Friend Overrides Sub Paint(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer)
            If Not Visible Then Return
            Using p = MakePen(LineStyle, LineWidth)
                If EndArrowType <> 0 Then p.CustomEndCap = New AdjustableArrowCap(4, 6)
                g.DrawLine(p, StartX + dx, StartY + dy, EndX + dx, EndY + dy)
            End Using
        End Sub
    End Class

    Public Class CnBox
        Inherits CnShape

        Friend Round As Integer

        Public Sub New(ByVal startX As Integer, ByVal startY As Integer, ByVal width As Integer, ByVal height As Integer, ByVal round As Integer)
            Me.StartX = startX
            Me.StartY = startY
            Me.Width = width
            Me.Height = height
            Me.Round = round
        End Sub

        Friend Overrides Sub Paint(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer)
            If Not Visible Then Return
            Dim x As Integer = Math.Min(StartX, StartX + Width) + dx
            Dim y As Integer = Math.Min(StartY, StartY + Height) + dy
            Using path As New GraphicsPath()
                path.AddRectangle(New Rectangle(x, y, Math.Abs(Width), Math.Abs(Height)))
                FillAndFrame(g, path, Frame)
            End Using
        End Sub
    End Class

    Public Class CnCircle
        Inherits CnShape

        Friend CenterX As Double
        Friend CenterY As Double
        Friend RadiusX As Double
        Friend RadiusY As Double

        Public Sub New(ByVal centerX As Double, ByVal centerY As Double, ByVal radiusX As Double, ByVal radiusY As Double)
            Me.CenterX = centerX
            Me.CenterY = centerY
            Me.RadiusX = radiusX
            Me.RadiusY = radiusY
            StartX = CInt(centerX - radiusX)
            StartY = CInt(centerY - radiusY)
            Width = CInt(radiusX * 2)
            Height = CInt(radiusY * 2)
        End Sub

        Friend Overrides Sub Paint(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer)
            If Not Visible Then Return
            Using path As New GraphicsPath()
                path.AddEllipse(CSng(CenterX - RadiusX + dx), CSng(CenterY - RadiusY + dy), CSng(RadiusX * 2), CSng(RadiusY * 2))
                FillAndFrame(g, path, Frame)
            End Using
        End Sub
    End Class

    ''' <summary>An arc, chord or pie; angles in 0.01 degree.</summary>
    Public Class CnArc
        Inherits CnShape

        Friend ReadOnly ArcType As ConArcType
        Public Property CenterX As Integer
        Public Property CenterY As Integer
        Public Property RadiusX As Integer
        Public Property RadiusY As Integer
        Public Property StartAngle As Integer
        Public Property EndAngle As Integer

        Public Sub New(ByVal arcType As ConArcType)
            Me.ArcType = arcType
        End Sub

        Friend Overrides Sub Paint(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer)
            If Not Visible OrElse RadiusX <= 0 OrElse RadiusY <= 0 Then Return
            Dim rect As New RectangleF(CenterX - RadiusX + dx, CenterY - RadiusY + dy, RadiusX * 2, RadiusY * 2)
            Dim start As Single = StartAngle / 100.0F
            Dim sweep As Single = (EndAngle - StartAngle) / 100.0F
            If sweep <= 0 Then sweep += 360
            Using path As New GraphicsPath()
                Select Case ArcType
                    Case ConArcType.ConPie : path.AddPie(rect.X, rect.Y, rect.Width, rect.Height, start, sweep)
                    Case ConArcType.ConChord
                        path.AddArc(rect, start, sweep)
                        path.CloseFigure()
                    Case Else
                        path.AddArc(rect, start, sweep)
                        Using p = MakePen(LineStyle, LineWidth)
                            g.DrawPath(p, path)
                        End Using
                        Return
                End Select
                FillAndFrame(g, path, Frame)
            End Using
        End Sub
    End Class

    Public Class CnPolygon
        Inherits CnShape

        Friend ReadOnly PolyType As ConPolyType
        Friend ReadOnly Points As Point()

        Public Sub New(ByVal polyType As ConPolyType, ByVal points As Point())
            Me.PolyType = polyType
            Me.Points = CType(points.Clone(), Point())
        End Sub

        Friend Overrides Sub Paint(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer)
            If Not Visible OrElse Points.Length < 2 Then Return
            Dim pts = Points.Select(Function(p) New Point(p.X + dx, p.Y + dy)).ToArray()
            Using path As New GraphicsPath()
                If PolyType = ConPolyType.ConPolygon Then
                    path.AddPolygon(pts)
                Else
                    path.AddLines(pts)
                End If
                FillAndFrame(g, path, True)
            End Using
        End Sub
    End Class

    ''' <summary>An image file placed at a location with a size.</summary>
    Public Class CnImage
        Inherits CnObject

        Friend ReadOnly FileName As String

        Public Sub New(ByVal fileName As String, ByVal location As Point, ByVal size As Size)
            If Not IO.File.Exists(fileName) Then
                Throw New ExceptionInfo.CnException("ファイルがありません: " & fileName)
            End If
            Me.FileName = fileName
            StartX = location.X
            StartY = location.Y
            Width = size.Width
            Height = size.Height
        End Sub

        Friend Overrides Sub Paint(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer)
            If Not Visible Then Return
            Using img = Image.FromFile(FileName)
                g.DrawImage(img, New Rectangle(StartX + dx, StartY + dy, Width, Height))
            End Using
        End Sub
    End Class

End Namespace
