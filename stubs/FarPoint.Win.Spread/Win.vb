' Stands in for FarPoint Spread for Windows Forms (namespace FarPoint.Win: borders, pictures and
' shared enums). Written from what the program uses; it keeps what is set and draws the borders.
Imports System.Drawing.Drawing2D

Namespace FarPoint.Win

    Public Enum ComplexBorderSideStyle
        None = 0
        ThinLine = 1
        Dotted = 2
        Thin = 3
        DoubleLine = 4
        Solid = 5
        [Double] = 7
    End Enum

    Public Enum BevelBorderType
        Raised = 0
        Lowered = 1
    End Enum

    Public Enum ButtonAlign
        Right = 0
        Left = 1
    End Enum

    Public Enum RenderStyle
        Normal = 0
        Stretch = 1
        Tile = 2
        StretchAndScale = 3
    End Enum

    Public Enum HorizontalAlignment
        Left = 0
        Center = 1
        Right = 2
    End Enum

    Public Enum VerticalAlignment
        Top = 0
        Center = 1
        Bottom = 2
    End Enum

    Public Enum ButtonTextAlign
        TextBottomPictureTop = 0
        TextTopPictureBottom = 1
        TextLeftPictureRight = 2
        TextRightPictureLeft = 3
    End Enum

    Public Enum TextOrientation
        TextHorizontal = 0
        TextVertical = 1
        TextRotateUp = 2
        TextRotateDown = 3
        TextTopDown = 4
    End Enum

    Public Enum VisualStyles
        Auto = 0
        [On] = 1
        Off = 2
    End Enum

    ''' <summary>Anything that can draw itself around a cell rectangle.</summary>
    Public Interface ICellBorder
        Sub PaintBorder(ByVal g As Graphics, ByVal r As Rectangle)
    End Interface

    ''' <summary>One side of a ComplexBorder.</summary>
    <Serializable()>
    Public Class ComplexBorderSide
        Public Property Style As ComplexBorderSideStyle = ComplexBorderSideStyle.ThinLine
        Public Property Color As Color = Color.Black
        Public Property Width As Integer = 1
        Public Property DashStyle As DashStyle = DashStyle.Solid
        Public Property CompoundArray As Single()
        Public Property DashPattern As Single()
        Public Property Visible As Boolean = True

        Public Sub New()
        End Sub
        Public Sub New(ByVal style As ComplexBorderSideStyle)
            Me.Style = style
        End Sub
        Public Sub New(ByVal color As Color)
            Me.Color = color
        End Sub
        Public Sub New(ByVal style As ComplexBorderSideStyle, ByVal color As Color)
            Me.Style = style
            Me.Color = color
        End Sub
        Public Sub New(ByVal color As Color, ByVal width As Integer, ByVal dashStyle As DashStyle, ByVal compoundArray As Single(), ByVal dashPattern As Single())
            Me.Color = color
            Me.Width = width
            Me.DashStyle = dashStyle
            Me.CompoundArray = compoundArray
            Me.DashPattern = dashPattern
        End Sub
        Public Sub New(ByVal visible As Boolean, ByVal color As Color, ByVal width As Integer, ByVal dashStyle As DashStyle, ByVal compoundArray As Single(), ByVal dashPattern As Single())
            Me.New(color, width, dashStyle, compoundArray, dashPattern)
            Me.Visible = visible
        End Sub

        Friend Sub DrawLine(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
            If Not Visible OrElse Style = ComplexBorderSideStyle.None Then Return
            Using p As New Pen(If(Color.IsEmpty, Color.Black, Color), Math.Max(1, Width))
                If Style = ComplexBorderSideStyle.Dotted Then
                    p.DashStyle = DashStyle.Dot
                ElseIf DashStyle <> DashStyle.Custom Then
                    p.DashStyle = DashStyle
                End If
                g.DrawLine(p, x1, y1, x2, y2)
                If Style = ComplexBorderSideStyle.DoubleLine OrElse Style = ComplexBorderSideStyle.Double Then
                    If x1 = x2 Then
                        g.DrawLine(p, x1 + If(x1 > 0, -2, 2), y1, x2 + If(x1 > 0, -2, 2), y2)
                    Else
                        g.DrawLine(p, x1, y1 + 2, x2, y2 + 2)
                    End If
                End If
            End Using
        End Sub
    End Class

    ''' <summary>A border with its own style for each side.</summary>
    <Serializable()>
    Public Class ComplexBorder
        Implements ICellBorder
        Public Property Left As ComplexBorderSide
        Public Property Top As ComplexBorderSide
        Public Property Right As ComplexBorderSide
        Public Property Bottom As ComplexBorderSide
        Public Property Diagonal As ComplexBorderSide
        Public Property DiagonalUp As Boolean
        Public Property DiagonalDown As Boolean

        Public Sub New()
        End Sub
        Public Sub New(ByVal allSides As ComplexBorderSide)
            Me.New(allSides, allSides, allSides, allSides)
        End Sub
        Public Sub New(ByVal left As ComplexBorderSide, ByVal top As ComplexBorderSide, ByVal right As ComplexBorderSide, ByVal bottom As ComplexBorderSide)
            Me.Left = left
            Me.Top = top
            Me.Right = right
            Me.Bottom = bottom
        End Sub
        Public Sub New(ByVal left As ComplexBorderSide, ByVal top As ComplexBorderSide, ByVal right As ComplexBorderSide, ByVal bottom As ComplexBorderSide, ByVal diagonal As ComplexBorderSide, ByVal diagonalUp As Boolean, ByVal diagonalDown As Boolean)
            Me.New(left, top, right, bottom)
            Me.Diagonal = diagonal
            Me.DiagonalUp = diagonalUp
            Me.DiagonalDown = diagonalDown
        End Sub

        Public Sub PaintBorder(ByVal g As Graphics, ByVal r As Rectangle) Implements ICellBorder.PaintBorder
            Dim x2 As Integer = r.Right - 1, y2 As Integer = r.Bottom - 1
            If Left IsNot Nothing Then Left.DrawLine(g, r.Left, r.Top, r.Left, y2)
            If Top IsNot Nothing Then Top.DrawLine(g, r.Left, r.Top, x2, r.Top)
            If Right IsNot Nothing Then Right.DrawLine(g, x2, r.Top, x2, y2)
            If Bottom IsNot Nothing Then Bottom.DrawLine(g, r.Left, y2, x2, y2)
            If Diagonal IsNot Nothing Then
                If DiagonalUp Then Diagonal.DrawLine(g, r.Left, y2, x2, r.Top)
                If DiagonalDown Then Diagonal.DrawLine(g, r.Left, r.Top, x2, y2)
            End If
        End Sub
    End Class

    ''' <summary>A plain line on chosen sides.</summary>
    <Serializable()>
    Public Class LineBorder
        Implements ICellBorder
        Public Property Color As Color = Color.Black
        Public Property Thickness As Integer = 1
        Public Property Left As Boolean = True
        Public Property Top As Boolean = True
        Public Property Right As Boolean = True
        Public Property Bottom As Boolean = True

        Public Sub New()
        End Sub
        Public Sub New(ByVal color As Color)
            Me.Color = color
        End Sub
        Public Sub New(ByVal color As Color, ByVal thickness As Integer)
            Me.Color = color
            Me.Thickness = thickness
        End Sub
        Public Sub New(ByVal color As Color, ByVal thickness As Integer, ByVal left As Boolean, ByVal top As Boolean, ByVal right As Boolean, ByVal bottom As Boolean)
            Me.Color = color
            Me.Thickness = thickness
            Me.Left = left
            Me.Top = top
            Me.Right = right
            Me.Bottom = bottom
        End Sub

        Public Sub PaintBorder(ByVal g As Graphics, ByVal r As Rectangle) Implements ICellBorder.PaintBorder
            Using p As New Pen(Color, Math.Max(1, Thickness))
                Dim x2 As Integer = r.Right - 1, y2 As Integer = r.Bottom - 1
                If Left Then g.DrawLine(p, r.Left, r.Top, r.Left, y2)
                If Top Then g.DrawLine(p, r.Left, r.Top, x2, r.Top)
                If Right Then g.DrawLine(p, x2, r.Top, x2, y2)
                If Bottom Then g.DrawLine(p, r.Left, y2, x2, y2)
            End Using
        End Sub
    End Class

    ''' <summary>A raised or lowered 3-D edge.</summary>
    <Serializable()>
    Public Class BevelBorder
        Implements ICellBorder
        Public Property Type As BevelBorderType
        Public Property HighlightColor As Color = SystemColors.ControlLightLight
        Public Property ShadowColor As Color = SystemColors.ControlDark

        Public Sub New()
        End Sub
        Public Sub New(ByVal type As BevelBorderType)
            Me.Type = type
        End Sub
        Public Sub New(ByVal type As BevelBorderType, ByVal highlight As Color, ByVal shadow As Color)
            Me.Type = type
            HighlightColor = highlight
            ShadowColor = shadow
        End Sub

        Public Sub PaintBorder(ByVal g As Graphics, ByVal r As Rectangle) Implements ICellBorder.PaintBorder
            Dim tl As Color = If(Type = BevelBorderType.Raised, HighlightColor, ShadowColor)
            Dim br As Color = If(Type = BevelBorderType.Raised, ShadowColor, HighlightColor)
            Dim x2 As Integer = r.Right - 1, y2 As Integer = r.Bottom - 1
            Using p1 As New Pen(tl), p2 As New Pen(br)
                g.DrawLine(p1, r.Left, r.Top, x2, r.Top)
                g.DrawLine(p1, r.Left, r.Top, r.Left, y2)
                g.DrawLine(p2, x2, r.Top, x2, y2)
                g.DrawLine(p2, r.Left, y2, x2, y2)
            End Using
        End Sub
    End Class

    ''' <summary>A picture drawn behind a cell's text.</summary>
    <Serializable()>
    Public Class Picture
        Public Property Image As Image
        Public Property Style As RenderStyle
        Public Property TransparencyColor As Color
        Public Property TransparencyTolerance As Integer
        Public Property AlignHorz As HorizontalAlignment
        Public Property AlignVert As VerticalAlignment

        Public Sub New()
        End Sub
        Public Sub New(ByVal image As Image)
            Me.Image = image
        End Sub
        Public Sub New(ByVal image As Image, ByVal style As RenderStyle, ByVal transparencyColor As Color, ByVal transparencyTolerance As Integer, ByVal alignHorz As HorizontalAlignment, ByVal alignVert As VerticalAlignment)
            Me.Image = image
            Me.Style = style
            Me.TransparencyColor = transparencyColor
            Me.TransparencyTolerance = transparencyTolerance
            Me.AlignHorz = alignHorz
            Me.AlignVert = alignVert
        End Sub

        Friend Sub Paint(ByVal g As Graphics, ByVal r As Rectangle)
            If Image Is Nothing Then Return
            If Style = RenderStyle.Stretch OrElse Style = RenderStyle.StretchAndScale Then
                g.DrawImage(Image, r)
                Return
            End If
            ' Only Stretch and StretchAndScale scale the image here. Tile is drawn once, as Normal
            ' is, and TransparencyColor and TransparencyTolerance are never applied. Spread itself
            ' repeats the image across the cell for Tile and draws the transparency colour as
            ' see-through.
            Dim x As Integer = r.Left, y As Integer = r.Top
            If AlignHorz = HorizontalAlignment.Right Then x = r.Right - Image.Width
            If AlignHorz = HorizontalAlignment.Center Then x = r.Left + (r.Width - Image.Width) \ 2
            If AlignVert = VerticalAlignment.Bottom Then y = r.Bottom - Image.Height
            If AlignVert = VerticalAlignment.Center Then y = r.Top + (r.Height - Image.Height) \ 2
            Dim st = g.Save()
            g.SetClip(r)
            g.DrawImage(Image, x, y, Image.Width, Image.Height)
            g.Restore(st)
        End Sub
    End Class

End Namespace
