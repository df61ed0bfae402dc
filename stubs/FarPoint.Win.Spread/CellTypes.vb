' Stands in for FarPoint Spread for Windows Forms: the cell types (namespace
' FarPoint.Win.Spread.CellType). A cell type formats a value into text, reads typed text back into a
' value, makes the editor control and paints the cell's content.

Namespace FarPoint.Win.Spread.CellType

    ''' <summary>What every cell type can do; plain text by default.</summary>
    <Serializable()>
    Public MustInherit Class BaseCellType
        Implements ICloneable

        ''' <summary>The value as plain text (numbers in the current culture).</summary>
        Public Shared Function PlainText(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return Convert.ToString(value)
        End Function

        Public Overridable Function FormatValue(ByVal value As Object) As String
            Return PlainText(value)
        End Function

        ''' <summary>Text typed by the user into a value; False when the text is not acceptable.</summary>
        Public Overridable Function TryParseText(ByVal text As String, ByRef value As Object) As Boolean
            value = If(text = "", Nothing, text)
            Return True
        End Function

        Public Function ParseText(ByVal text As String) As Object
            Dim v As Object = Nothing
            If TryParseText(text, v) Then Return v
            Return text
        End Function

        ''' <summary>True when the cell never opens an editor (static/read-only, buttons, pictures...).</summary>
        Public Overridable ReadOnly Property IsEditable As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>Right-aligned when the alignment is General.</summary>
        Public Overridable Function IsNumericLook(ByVal value As Object) As Boolean
            Return TypeOf value Is Double OrElse TypeOf value Is Integer OrElse TypeOf value Is Decimal OrElse
                TypeOf value Is Single OrElse TypeOf value Is Short OrElse TypeOf value Is Long
        End Function

        Public Overridable Function CreateEditor() As Control
            Return New TextBox() With {.BorderStyle = BorderStyle.None, .AutoSize = False}
        End Function

        Public Overridable Sub SetEditorValue(ByVal editor As Control, ByVal value As Object)
            editor.Text = EditText(value)
        End Sub

        ''' <summary>The text an editor starts with.</summary>
        Public Overridable Function EditText(ByVal value As Object) As String
            Return FormatValue(value)
        End Function

        Public Overridable Function GetEditorValue(ByVal editor As Control, ByRef value As Object) As Boolean
            Return TryParseText(editor.Text, value)
        End Function

        Public Overridable Function Clone() As Object Implements ICloneable.Clone
            Return MemberwiseClone()
        End Function

        Protected Shared Function ToDouble(ByVal value As Object, ByRef d As Double) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If TypeOf value Is Boolean Then d = If(CBool(value), 1, 0) : Return True
            If TypeOf value Is String Then
                Dim s = CStr(value).Trim()
                If s = "" Then Return False
                Return Double.TryParse(s, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) OrElse
                    Double.TryParse(s, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d)
            End If
            Try
                d = Convert.ToDouble(value)
                Return True
            Catch
                Return False
            End Try
        End Function

        ''' <summary>Draws the cell's content (text by default) inside r.</summary>
        Public Overridable Sub PaintCell(ByVal g As Graphics, ByVal r As Rectangle, ByVal appearance As Appearance, ByVal value As Object, ByVal isSelected As Boolean, ByVal isLocked As Boolean, ByVal zoomFactor As Single)
            ' The stub ignores isSelected, isLocked and zoomFactor, so the text is drawn at the
            ' font's own size whatever the sheet's zoom. FarPoint Spread scales cell content with
            ' the zoom factor.
            DrawText(g, r, appearance, FormatValue(value), IsNumericLook(value), False, False)
        End Sub

        Protected Shared Sub DrawText(ByVal g As Graphics, ByVal r As Rectangle, ByVal appearance As Appearance, ByVal text As String, ByVal numeric As Boolean, ByVal wrap As Boolean, ByVal vertical As Boolean)
            If String.IsNullOrEmpty(text) OrElse r.Width <= 0 OrElse r.Height <= 0 Then Return
            If appearance Is Nothing Then appearance = New Appearance()
            Dim f As Font = If(appearance.Font, Control.DefaultFont)
            Using sf As New StringFormat()
                Select Case appearance.HorizontalAlignment
                    Case CellHorizontalAlignment.Left : sf.Alignment = StringAlignment.Near
                    Case CellHorizontalAlignment.Center : sf.Alignment = StringAlignment.Center
                    Case CellHorizontalAlignment.Right : sf.Alignment = StringAlignment.Far
                    Case Else : sf.Alignment = If(numeric, StringAlignment.Far, StringAlignment.Near)
                End Select
                Select Case appearance.VerticalAlignment
                    Case CellVerticalAlignment.Top : sf.LineAlignment = StringAlignment.Near
                    Case CellVerticalAlignment.Bottom : sf.LineAlignment = StringAlignment.Far
                    Case Else : sf.LineAlignment = StringAlignment.Center
                End Select
                If Not wrap Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap
                If vertical Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.DirectionVertical
                sf.Trimming = StringTrimming.None
                Using b As New SolidBrush(appearance.ForeColor)
                    g.DrawString(text, f, b, New RectangleF(r.X + 1, r.Y, r.Width - 2, r.Height), sf)
                End Using
            End Using
        End Sub
    End Class

    ''' <summary>Shows the value as it is; can be inherited to paint differently.</summary>
    <Serializable()>
    Public Class GeneralCellType
        Inherits BaseCellType
        Public Sub New()
        End Sub

        Public Overrides Sub PaintCell(ByVal g As Graphics, ByVal r As Rectangle, ByVal appearance As Appearance, ByVal value As Object, ByVal isSelected As Boolean, ByVal isLocked As Boolean, ByVal zoomFactor As Single)
            MyBase.PaintCell(g, r, appearance, value, isSelected, isLocked, zoomFactor)
        End Sub
    End Class

    ''' <summary>Common settings of the text-like cell types.</summary>
    <Serializable()>
    Public Class EditBaseCellType
        Inherits BaseCellType
        Public Sub New()
        End Sub
        Public Property [Static] As Boolean
        Public Property WordWrap As Boolean
        Public Property [ReadOnly] As Boolean
        Public Property BackgroundImage As FarPoint.Win.Picture
        Public Property TextOrientation As FarPoint.Win.TextOrientation
        Public Property HotkeyPrefix As System.Drawing.Text.HotkeyPrefix

        Public Overrides ReadOnly Property IsEditable As Boolean
            Get
                Return Not [Static]
            End Get
        End Property

        Public Overrides Function CreateEditor() As Control
            Dim t = DirectCast(MyBase.CreateEditor(), TextBox)
            t.ReadOnly = [ReadOnly]
            Return t
        End Function

        Public Overrides Sub PaintCell(ByVal g As Graphics, ByVal r As Rectangle, ByVal appearance As Appearance, ByVal value As Object, ByVal isSelected As Boolean, ByVal isLocked As Boolean, ByVal zoomFactor As Single)
            If BackgroundImage IsNot Nothing Then BackgroundImage.Paint(g, r)
            Dim vertical As Boolean = TextOrientation = FarPoint.Win.TextOrientation.TextTopDown OrElse TextOrientation = FarPoint.Win.TextOrientation.TextVertical
            DrawText(g, r, appearance, FormatValue(value), IsNumericLook(value), WordWrap OrElse vertical, vertical)
        End Sub
    End Class

    ''' <summary>Text cells: length limit, allowed characters, multi-line, casing.</summary>
    <Serializable()>
    Public Class TextCellType
        Inherits EditBaseCellType
        Public Sub New()
        End Sub
        Public Property MaxLength As Integer = 255
        Public Property Multiline As Boolean
        Public Property CharacterSet As CharacterSet = CharacterSet.AllInput
        Public Property CharacterCasing As CharacterCasing = CharacterCasing.Normal
        Public Property PasswordChar As Char

        ''' <summary>
        ''' PasswordChar is applied only to the editor TextBox in CreateEditor. Painting goes
        ''' through this method, so a password cell shows its stored text as it is. In FarPoint
        ''' Spread, the password character also masks the text in the painted cell.
        ''' </summary>
        Public Overrides Function FormatValue(ByVal value As Object) As String
            Dim s = PlainText(value)
            If CharacterCasing = CharacterCasing.Upper Then s = s.ToUpper()
            If CharacterCasing = CharacterCasing.Lower Then s = s.ToLower()
            Return s
        End Function

        Public Overrides Function IsNumericLook(ByVal value As Object) As Boolean
            Return False
        End Function

        ''' <summary>Whether a typed character belongs to the character set.</summary>
        Public Function Accepts(ByVal ch As Char) As Boolean
            If Char.IsControl(ch) Then Return True
            Dim code As Integer = AscW(ch)
            Dim singleByte As Boolean = code < 128 OrElse (code >= &HFF61 AndAlso code <= &HFF9F)
            Select Case CharacterSet
                Case CharacterSet.Numeric : Return (Char.IsDigit(ch) OrElse ch = "."c OrElse ch = "-"c) AndAlso code < 128
                Case CharacterSet.Alpha : Return code < 128 AndAlso Char.IsLetter(ch)
                Case CharacterSet.AlphaNumeric : Return code < 128 AndAlso Char.IsLetterOrDigit(ch)
                Case CharacterSet.ASCII : Return code < 128
                Case CharacterSet.SingleByte : Return singleByte
                ' KanjiMode only turns the IME to kanji input; it refuses nothing (Case Else)
                Case CharacterSet.DBCS, CharacterSet.KanaAndDoubleByte, CharacterSet.KanaAndKanji : Return Not singleByte OrElse code >= &HFF61
                Case Else : Return True
            End Select
        End Function

        Public Overrides Function CreateEditor() As Control
            Dim t = DirectCast(MyBase.CreateEditor(), TextBox)
            t.MaxLength = If(MaxLength > 0, MaxLength, 32767)
            t.Multiline = Multiline
            t.WordWrap = WordWrap
            t.CharacterCasing = CharacterCasing
            If PasswordChar <> Nothing Then t.PasswordChar = PasswordChar
            AddHandler t.KeyPress, Sub(s, e)
                                       If Not Accepts(e.KeyChar) Then e.Handled = True
                                   End Sub
            Return t
        End Function

        Public Overrides Function TryParseText(ByVal text As String, ByRef value As Object) As Boolean
            If MaxLength > 0 AndAlso text IsNot Nothing AndAlso text.Length > MaxLength Then text = text.Substring(0, MaxLength)
            value = If(String.IsNullOrEmpty(text), Nothing, text)
            Return True
        End Function

        Public Overrides Function Clone() As Object
            Return MemberwiseClone()
        End Function
    End Class

    ''' <summary>Number cells: decimal places, limits; typed text is stored as a Double.</summary>
    <Serializable()>
    Public Class NumberCellType
        Inherits EditBaseCellType
        Public Sub New()
        End Sub
        Public Property DecimalPlaces As Integer = 2
        Public Property MaximumValue As Double = 99999999999999.0
        Public Property MinimumValue As Double = -99999999999999.0
        Public Property FixedPoint As Boolean = True
        Public Property ShowSeparator As Boolean
        Public Property Separator As String = ","
        Public Property DecimalSeparator As String = "."
        Public Property NegativeRed As Boolean

        Protected Overridable ReadOnly Property Minimum As Double
            Get
                Return MinimumValue
            End Get
        End Property
        Protected Overridable ReadOnly Property Maximum As Double
            Get
                Return MaximumValue
            End Get
        End Property

        Protected Function FormatNumber(ByVal d As Double, ByVal places As Integer, ByVal fixed As Boolean, ByVal groups As Boolean, ByVal groupSep As String, ByVal decSep As String) As String
            Dim nfi As New Globalization.NumberFormatInfo()
            nfi.NumberDecimalSeparator = If(String.IsNullOrEmpty(decSep), ".", decSep)
            nfi.NumberGroupSeparator = If(groupSep, ",")
            nfi.NegativeSign = "-"
            places = Math.Max(0, Math.Min(places, 15))
            Dim fmt As String
            If fixed Then
                fmt = If(groups, "N", "F") & places.ToString()
                Return d.ToString(fmt, nfi)
            End If
            Dim rounded = Math.Round(d, places, MidpointRounding.AwayFromZero)
            fmt = If(groups, "#,##0.", "0.") & New String("#"c, places)
            Return rounded.ToString(fmt, nfi).TrimEnd("."c, CChar(nfi.NumberDecimalSeparator))
        End Function

        Public Overrides Function FormatValue(ByVal value As Object) As String
            Dim d As Double
            If Not ToDouble(value, d) Then Return PlainText(value)
            Return FormatNumber(d, DecimalPlaces, FixedPoint, ShowSeparator, Separator, DecimalSeparator)
        End Function

        Public Overrides Function EditText(ByVal value As Object) As String
            Dim d As Double
            If Not ToDouble(value, d) Then Return PlainText(value)
            Return FormatNumber(d, DecimalPlaces, FixedPoint, False, "", DecimalSeparator)
        End Function

        Public Overrides Function IsNumericLook(ByVal value As Object) As Boolean
            Return True
        End Function

        Public Overrides Function TryParseText(ByVal text As String, ByRef value As Object) As Boolean
            Dim s = If(text, "").Trim()
            If s = "" Then value = Nothing : Return True
            If Not String.IsNullOrEmpty(Separator) AndAlso Separator <> DecimalSeparator Then s = s.Replace(Separator, "")
            If Not String.IsNullOrEmpty(DecimalSeparator) AndAlso DecimalSeparator <> "." Then s = s.Replace(DecimalSeparator, ".")
            s = StripSymbol(s)
            Dim d As Double
            If Not Double.TryParse(s, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then Return False
            If d < Minimum OrElse d > Maximum Then Return False
            value = Math.Round(d, Math.Max(0, Math.Min(DecimalPlaces, 15)), MidpointRounding.AwayFromZero)
            Return True
        End Function

        Protected Overridable Function StripSymbol(ByVal s As String) As String
            Return s
        End Function

        Public Overrides Function CreateEditor() As Control
            Dim t = DirectCast(MyBase.CreateEditor(), TextBox)
            t.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            AddHandler t.KeyPress, Sub(s, e)
                                       Dim ch = e.KeyChar
                                       If Char.IsControl(ch) OrElse (Char.IsDigit(ch) AndAlso AscW(ch) < 128) Then Return
                                       If ch = "-"c AndAlso Minimum < 0 Then Return
                                       If ch = "."c AndAlso DecimalPlaces > 0 Then Return
                                       If DecimalSeparator <> "" AndAlso ch = DecimalSeparator(0) AndAlso DecimalPlaces > 0 Then Return
                                       e.Handled = True
                                   End Sub
            Return t
        End Function
    End Class

    ''' <summary>Currency cells: like numbers, with a symbol and thousands separator.</summary>
    <Serializable()>
    Public Class CurrencyCellType
        Inherits NumberCellType
        Public Sub New()
        End Sub
        Public Shadows Property MaximumValue As Decimal = 99999999999999D
        Public Shadows Property MinimumValue As Decimal = -99999999999999D
        Public Property ShowCurrencySymbol As Boolean = True
        Public Property CurrencySymbol As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol

        Protected Overrides ReadOnly Property Minimum As Double
            Get
                Return MinimumValue
            End Get
        End Property
        Protected Overrides ReadOnly Property Maximum As Double
            Get
                Return MaximumValue
            End Get
        End Property

        Public Overrides Function FormatValue(ByVal value As Object) As String
            Dim d As Double
            If Not ToDouble(value, d) Then Return PlainText(value)
            Dim s = FormatNumber(Math.Abs(d), DecimalPlaces, True, ShowSeparator, Separator, DecimalSeparator)
            If ShowCurrencySymbol Then s = CurrencySymbol & s
            Return If(d < 0, "-" & s, s)
        End Function

        Protected Overrides Function StripSymbol(ByVal s As String) As String
            If Not String.IsNullOrEmpty(CurrencySymbol) Then s = s.Replace(CurrencySymbol, "")
            Return s.Trim()
        End Function
    End Class

    ''' <summary>A drop-down list; the value is the item text or its index (EditorValue).</summary>
    <Serializable()>
    Public Class ComboBoxCellType
        Inherits BaseCellType
        Public Sub New()
        End Sub
        Public Property Items As String() = New String() {}
        Public Property ItemData As String()
        Public Property EditorValue As EditorValue = EditorValue.String
        Public Property MaxDrop As Integer = 8
        Public Property MaxLength As Integer
        Public Property Editable As Boolean
        Public Property ButtonAlign As FarPoint.Win.ButtonAlign
        Public Property AllowEditorVerticalAlign As Boolean
        Public Property ListWidth As Integer

        Public Overrides Function FormatValue(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            ' an index is shown as its item, also when it is set as a string ("3")
            If EditorValue = EditorValue.Index Then
                Dim d As Double
                If ToDouble(value, d) Then
                    Dim i = CInt(d)
                    If Items IsNot Nothing AndAlso i >= 0 AndAlso i < Items.Length Then Return Items(i)
                    Return ""
                End If
            End If
            Return PlainText(value)
        End Function

        Public Overrides Function IsNumericLook(ByVal value As Object) As Boolean
            Return False
        End Function

        Public Overrides Function TryParseText(ByVal text As String, ByRef value As Object) As Boolean
            Dim idx As Integer = If(Items Is Nothing, -1, Array.IndexOf(Items, text))
            If EditorValue = EditorValue.Index Then
                value = If(idx >= 0, CObj(idx), Nothing)
            ElseIf EditorValue = EditorValue.ItemData AndAlso ItemData IsNot Nothing AndAlso idx >= 0 AndAlso idx < ItemData.Length Then
                value = ItemData(idx)
            Else
                value = If(String.IsNullOrEmpty(text), Nothing, text)
            End If
            Return True
        End Function

        Public Overrides Function CreateEditor() As Control
            Dim cb As New ComboBox()
            cb.DropDownStyle = If(Editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            cb.FlatStyle = FlatStyle.Flat
            If Items IsNot Nothing Then cb.Items.AddRange(Items)
            cb.MaxDropDownItems = Math.Max(1, If(MaxDrop > 0, MaxDrop, 8))
            If MaxLength > 0 AndAlso Editable Then cb.MaxLength = MaxLength
            Return cb
        End Function

        Public Overrides Sub SetEditorValue(ByVal editor As Control, ByVal value As Object)
            Dim cb = DirectCast(editor, ComboBox)
            Dim t = FormatValue(value)
            Dim i = cb.Items.IndexOf(t)
            If i >= 0 Then
                cb.SelectedIndex = i
            ElseIf cb.DropDownStyle = ComboBoxStyle.DropDown Then
                cb.Text = t
            Else
                cb.SelectedIndex = -1
            End If
        End Sub

        Public Overrides Function GetEditorValue(ByVal editor As Control, ByRef value As Object) As Boolean
            Dim cb = DirectCast(editor, ComboBox)
            Dim t As String = If(cb.SelectedIndex >= 0, CStr(cb.Items(cb.SelectedIndex)), cb.Text)
            Return TryParseText(t, value)
        End Function

        Public Overrides Sub PaintCell(ByVal g As Graphics, ByVal r As Rectangle, ByVal appearance As Appearance, ByVal value As Object, ByVal isSelected As Boolean, ByVal isLocked As Boolean, ByVal zoomFactor As Single)
            Dim bw As Integer = Math.Min(16, r.Width \ 3)
            Dim br As Rectangle
            Dim tr As Rectangle
            If ButtonAlign = FarPoint.Win.ButtonAlign.Left Then
                br = New Rectangle(r.Left, r.Top, bw, r.Height)
                tr = New Rectangle(r.Left + bw, r.Top, r.Width - bw, r.Height)
            Else
                br = New Rectangle(r.Right - bw, r.Top, bw, r.Height)
                tr = New Rectangle(r.Left, r.Top, r.Width - bw, r.Height)
            End If
            DrawText(g, tr, appearance, FormatValue(value), False, False, False)
            If bw > 4 AndAlso r.Height > 4 AndAlso (appearance Is Nothing OrElse appearance.ShowButton) Then
                ControlPaint.DrawComboButton(g, br, ButtonState.Flat)
            End If
        End Sub
    End Class

    ''' <summary>A check box; clicking an unlocked cell toggles the value.</summary>
    <Serializable()>
    Public Class CheckBoxCellType
        Inherits BaseCellType
        Public Sub New()
        End Sub
        Public Property Caption As String
        Public Property ThreeState As Boolean
        Public Property TextTrue As String
        Public Property TextFalse As String

        Public Overrides ReadOnly Property IsEditable As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared Function IsChecked(ByVal value As Object) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            Dim d As Double
            If ToDouble(value, d) Then Return d <> 0
            Return CStr(value).Trim().ToLowerInvariant() = "true"
        End Function

        Public Overrides Function FormatValue(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return If(IsChecked(value), "True", "False")
        End Function

        Public Overrides Function TryParseText(ByVal text As String, ByRef value As Object) As Boolean
            value = IsChecked(text)
            Return True
        End Function

        Public Overrides Function CreateEditor() As Control
            Return Nothing
        End Function

        ''' <summary>
        ''' ThreeState, TextTrue and TextFalse are stored but never read in this stub. The value is
        ''' only checked or unchecked, and the caption is always Caption. In FarPoint Spread,
        ''' ThreeState adds an indeterminate third state, and TextTrue and TextFalse give the text
        ''' shown beside a checked or unchecked box.
        ''' </summary>
        Public Overrides Sub PaintCell(ByVal g As Graphics, ByVal r As Rectangle, ByVal appearance As Appearance, ByVal value As Object, ByVal isSelected As Boolean, ByVal isLocked As Boolean, ByVal zoomFactor As Single)
            Dim size As Integer = Math.Min(13, Math.Min(r.Width, r.Height) - 2)
            If size < 4 Then Return
            Dim x As Integer
            If String.IsNullOrEmpty(Caption) Then
                x = r.Left + (r.Width - size) \ 2
            Else
                x = r.Left + 2
            End If
            Dim y As Integer = r.Top + (r.Height - size) \ 2
            ControlPaint.DrawCheckBox(g, x, y, size, size, If(IsChecked(value), ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
            If Not String.IsNullOrEmpty(Caption) Then
                Dim tr As New Rectangle(x + size + 2, r.Top, r.Right - x - size - 2, r.Height)
                Dim a As New Appearance() With {.Font = If(appearance IsNot Nothing, appearance.Font, Nothing), .ForeColor = If(appearance IsNot Nothing, appearance.ForeColor, Color.Black), .HorizontalAlignment = CellHorizontalAlignment.Left}
                DrawText(g, tr, a, Caption, False, False, False)
            End If
        End Sub
    End Class

    ''' <summary>A push button; a click raises the spread's ButtonClicked.</summary>
    <Serializable()>
    Public Class ButtonCellType
        Inherits BaseCellType
        Public Sub New()
        End Sub
        Public Property Text As String
        Public Property TextDown As String
        Public Property TextAlign As FarPoint.Win.ButtonTextAlign
        Public Property ButtonColor As Color = SystemColors.Control
        Public Property ButtonColor2 As Color = SystemColors.ButtonFace
        Public Property DarkColor As Color = SystemColors.ControlDark
        Public Property LightColor As Color = SystemColors.ControlLightLight
        Public Property ShadowSize As Integer = 1
        Public Property TextColor As Color = SystemColors.ControlText
        Public Property TwoState As Boolean
        Public Property Picture As Image

        Public Overrides ReadOnly Property IsEditable As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Function CreateEditor() As Control
            Return Nothing
        End Function

        ''' <summary>
        ''' ButtonColor2, DarkColor, LightColor, ShadowSize and TextAlign are never read here. The
        ''' button is a flat fill with a system 3D border and centred text, and any picture is
        ''' placed at the left edge. The FarPoint Spread button cell uses these properties for its
        ''' second (gradient) colour, its edge colours and width, and where the text sits relative
        ''' to the picture.
        ''' </summary>
        Public Overrides Sub PaintCell(ByVal g As Graphics, ByVal r As Rectangle, ByVal appearance As Appearance, ByVal value As Object, ByVal isSelected As Boolean, ByVal isLocked As Boolean, ByVal zoomFactor As Single)
            Dim br As New Rectangle(r.X + 1, r.Y + 1, r.Width - 2, r.Height - 2)
            If br.Width <= 2 OrElse br.Height <= 2 Then Return
            Dim down As Boolean = TwoState AndAlso CheckBoxCellType.IsChecked(value)
            Using b As New SolidBrush(If(ButtonColor.IsEmpty, SystemColors.Control, ButtonColor))
                g.FillRectangle(b, br)
            End Using
            ControlPaint.DrawBorder3D(g, br, If(down, Border3DStyle.Sunken, Border3DStyle.Raised))
            Dim a As New Appearance() With {.Font = If(appearance IsNot Nothing, appearance.Font, Nothing), .ForeColor = If(TextColor.IsEmpty, SystemColors.ControlText, TextColor), .HorizontalAlignment = CellHorizontalAlignment.Center, .VerticalAlignment = CellVerticalAlignment.Center}
            If Picture IsNot Nothing Then
                g.DrawImage(Picture, br.X + 2, br.Y + (br.Height - Picture.Height) \ 2)
            End If
            DrawText(g, br, a, If(down AndAlso TextDown IsNot Nothing, TextDown, Text), False, False, False)
        End Sub
    End Class

    ''' <summary>Shows an Image value.</summary>
    <Serializable()>
    Public Class ImageCellType
        Inherits BaseCellType
        Public Sub New()
        End Sub
        Public Property Style As FarPoint.Win.RenderStyle

        Public Overrides ReadOnly Property IsEditable As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Function CreateEditor() As Control
            Return Nothing
        End Function

        Public Overrides Sub PaintCell(ByVal g As Graphics, ByVal r As Rectangle, ByVal appearance As Appearance, ByVal value As Object, ByVal isSelected As Boolean, ByVal isLocked As Boolean, ByVal zoomFactor As Single)
            Dim img = TryCast(value, Image)
            If img Is Nothing Then Return
            Dim p As New FarPoint.Win.Picture(img, Style, Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
            p.Paint(g, r)
        End Sub
    End Class

    ''' <summary>Paints header cells (text only).</summary>
    <Serializable()>
    Public Class ColumnHeaderRenderer
        Inherits BaseCellType
        Public Sub New()
        End Sub
        ''' <summary>
        ''' TextRotationAngle is stored but never used. Header text is drawn horizontally by the
        ''' inherited PaintCell, with no header background or border. FarPoint Spread's header
        ''' renderers rotate the text by this angle and paint the header face themselves.
        ''' </summary>
        Public Property Name As String
        Public Property TextRotationAngle As Double
        Public Overrides ReadOnly Property IsEditable As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    <Serializable()>
    Public Class RowHeaderRenderer
        Inherits ColumnHeaderRenderer
        Public Sub New()
        End Sub
    End Class

    <Serializable()>
    Public Class CornerRenderer
        Inherits ColumnHeaderRenderer
        Public Sub New()
        End Sub
    End Class

End Namespace
