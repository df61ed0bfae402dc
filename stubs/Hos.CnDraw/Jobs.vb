' Stand-in for Hos.CnDraw (a report engine that fills .CFX form layouts): printers, jobs, pages and
' output documents, written from the program's calls (COReportClass.vb, frmPreview.vb). A page is
' laid with System.Drawing and handed to the job: CnPrintOutJob prints it through
' System.Drawing.Printing; CnFileOutJob writes it to the file named (ConPdf: a plain PDF holding the
' page images, with the texts laid on them as invisible text, so that they can be searched and
' read back; ConBmp: BMP; ConWmf/ConEmf: PNG, as no metafile encoder is at hand). A file of several
' pages holds the page images one after another; Hos.CnView shows such a file page by page.
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Runtime.CompilerServices
Imports Hos.CnDraw.Constants
Imports Hos.CnDraw.ExceptionInfo
Imports Hos.CnDraw.Document

<Assembly: InternalsVisibleTo("Hos.CnView")>

Namespace Hos.CnDraw

    ''' <summary>A printer and its settings.</summary>
    Public Class CnPrinter
        Public Property PrinterName As String = ""
        Public Property Orientation As ConOrientation = ConOrientation.ConPortrait
        ''' <summary>A System.Drawing.Printing.PaperKind value.</summary>
        Public Property PaperSize As Integer = PaperKind.A4
        ''' <summary>A PaperSourceKind value.</summary>
        Public Property DefaultSource As Integer
        ''' <summary>A System.Drawing.Printing.Duplex value.</summary>
        Public Property Duplex As Integer = Printing.Duplex.Default
        ''' <summary>Resolution in dpi (negative: a PrinterResolutionKind).</summary>
        Public Property PrintQuality As Integer
        Public Property Copies As Integer = 1
        Public Property Collate As Boolean
        Public Property Color As Boolean

        Friend Sub New()
        End Sub

        Friend Sub New(ByVal ps As PrinterSettings)
            PrinterName = ps.PrinterName
            Dim pg As PageSettings = ps.DefaultPageSettings
            Orientation = If(pg.Landscape, ConOrientation.ConLandscape, ConOrientation.ConPortrait)
            If pg.PaperSize IsNot Nothing Then PaperSize = pg.PaperSize.RawKind
            If pg.PaperSource IsNot Nothing Then DefaultSource = pg.PaperSource.RawKind
            If pg.PrinterResolution IsNot Nothing Then
                PrintQuality = If(pg.PrinterResolution.Kind = PrinterResolutionKind.Custom, pg.PrinterResolution.X, CInt(pg.PrinterResolution.Kind))
            End If
            Duplex = ps.Duplex
            Copies = ps.Copies
            Collate = ps.Collate
            Color = pg.Color
        End Sub

        ''' <summary>Puts these settings on a PrinterSettings.</summary>
        Friend Sub CopyTo(ByVal ps As PrinterSettings)
            If PrinterName <> "" Then ps.PrinterName = PrinterName
            ps.Copies = CShort(Math.Max(Copies, 1))
            ps.Collate = Collate
            If [Enum].IsDefined(GetType(Printing.Duplex), Duplex) Then ps.Duplex = CType(Duplex, Printing.Duplex)
            ps.DefaultPageSettings.Landscape = (Orientation = ConOrientation.ConLandscape)
            ps.DefaultPageSettings.Color = Color
            For Each s As PaperSize In ps.PaperSizes
                If s.RawKind = PaperSize Then ps.DefaultPageSettings.PaperSize = s : Exit For
            Next
        End Sub

        ''' <summary>The page size in 0.01 mm for this paper and orientation.</summary>
        Friend Function PageSize() As Size
            Dim sz As Size
            Select Case PaperSize
                Case PaperKind.A3 : sz = New Size(29700, 42000)
                Case PaperKind.B4 : sz = New Size(25700, 36400)
                Case PaperKind.B5 : sz = New Size(18200, 25700)
                Case PaperKind.Letter : sz = New Size(21590, 27940)
                Case Else : sz = New Size(21000, 29700)
            End Select
            If Orientation = ConOrientation.ConLandscape Then sz = New Size(sz.Height, sz.Width)
            Return sz
        End Function
    End Class

    ''' <summary>The installed printers (PrinterSettings.InstalledPrinters), by name or index.</summary>
    Public Class CnPrinterCollection
        Private ReadOnly names As New List(Of String)

        Friend Sub New()
            For Each n As String In PrinterSettings.InstalledPrinters
                names.Add(n)
            Next
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return names.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As CnPrinter
            Get
                If index < 0 OrElse index >= names.Count Then Throw New CnException("プリンタ番号が範囲外です: " & index)
                Return Item(names(index))
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As CnPrinter
            Get
                If Not names.Contains(name) Then Throw New CnException("プリンタがありません: " & name)
                Return New CnPrinter(New PrinterSettings() With {.PrinterName = name})
            End Get
        End Property
    End Class

    ''' <summary>A page laid out: the fields with a value and the shapes drawn, in 0.01 mm.</summary>
    Friend Class CnPage
        ' Fields are listed from the top left of the form, at its offset, in lines of this height.
        Private Const Margin As Integer = 1000
        Private Const LineHeight As Integer = 450
        Private Const FontHeight As Integer = 300

        Friend ReadOnly Size As Size
        ''' <summary>The texts the last Paint laid: text, left and top in 0.01 mm, height.</summary>
        Friend ReadOnly Laid As New List(Of Tuple(Of String, Single, Single, Single))
        Private ReadOnly fields As New List(Of KeyValuePair(Of String, List(Of String)))
        Private ReadOnly shapes As New List(Of Tuple(Of CnObject, Integer, Integer))
        Private fieldOffset As Point

        Friend Sub New(ByVal pageSize As Size)
            Size = pageSize
        End Sub

        Friend Sub Add(ByVal fieldValues As List(Of KeyValuePair(Of String, List(Of String))), ByVal drawn As List(Of CnObject), ByVal dx As Integer, ByVal dy As Integer)
            fields.AddRange(fieldValues)
            fieldOffset = New Point(dx, dy)
            For Each o In drawn
                shapes.Add(Tuple.Create(o, dx, dy))
            Next
        End Sub

        ''' <summary>Paints the page on a Graphics already scaled to 0.01 mm.</summary>
        Friend Sub Paint(ByVal g As Graphics)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Laid.Clear()
            Using f As New Font("ＭＳ ゴシック", FontHeight, FontStyle.Regular, GraphicsUnit.Pixel)
                ' As many columns as the lines need.
                Dim perColumn As Integer = Math.Max((Size.Height - 2 * Margin) \ LineHeight, 1)
                Dim columns As Integer = Math.Max(CInt(Math.Ceiling(fields.Sum(Function(e) e.Value.Count) / perColumn)), 2)
                Dim x As Single = Margin + fieldOffset.X
                Dim y As Single = Margin + fieldOffset.Y
                For Each entry In fields
                    Dim label As String = entry.Key & ": "
                    Dim indent As Single = g.MeasureString(label, f).Width + FontHeight \ 3
                    For i As Integer = 0 To entry.Value.Count - 1
                        If y + LineHeight > Size.Height - Margin Then
                            y = Margin + fieldOffset.Y
                            x += (Size.Width - 2 * Margin) / columns
                        End If
                        If i = 0 Then g.DrawString(label, f, Brushes.Black, x, y) : Laid.Add(Tuple.Create(entry.Key, x, y, CSng(FontHeight)))
                        g.DrawString(entry.Value(i), f, Brushes.Black, x + indent, y)
                        Laid.Add(Tuple.Create(entry.Value(i), x + indent, y, CSng(FontHeight)))
                        y += LineHeight
                    Next
                Next
            End Using
            For Each s In shapes
                s.Item1.Paint(g, s.Item2, s.Item3)
                Dim t = TryCast(s.Item1, Global.Hos.CnDraw.Object.CnText)
                If t IsNot Nothing AndAlso t.Visible AndAlso Not String.IsNullOrEmpty(t.Text) Then Laid.Add(Tuple.Create(t.Text, CSng(t.StartX + s.Item2), CSng(t.StartY + s.Item3), CSng(Math.Max(t.Height, FontHeight))))
            Next
        End Sub

        ''' <summary>The page as an image at the given resolution.</summary>
        Friend Function ToBitmap(ByVal dpi As Integer) As Bitmap
            Dim bmp As New Bitmap(CInt(Size.Width / 2540.0 * dpi), CInt(Size.Height / 2540.0 * dpi))
            bmp.SetResolution(dpi, dpi)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(System.Drawing.Color.White)
                g.PageUnit = GraphicsUnit.Pixel
                g.ScaleTransform(dpi / 2540.0F, dpi / 2540.0F)
                Paint(g)
            End Using
            Return bmp
        End Function
    End Class

    ''' <summary>A print job: it takes the pages the forms put out.</summary>
    Public MustInherit Class CnJob
        Public Property CnPrinter As CnPrinter

        Friend Overridable Sub Start()
        End Sub

        Friend MustOverride Sub AddPage(ByVal page As CnPage)

        ''' <summary>Called by EndJob: the pages go out.</summary>
        Friend MustOverride Sub Finish(ByVal documentName As String)

        Friend Function PageSize() As Size
            Return If(CnPrinter, New CnPrinter()).PageSize()
        End Function
    End Class

    ''' <summary>A job printed through System.Drawing.Printing to the printer set in CnPrinter.</summary>
    Public Class CnPrintOutJob
        Inherits CnJob

        Private ReadOnly pages As New List(Of CnPage)

        Friend Overrides Sub AddPage(ByVal page As CnPage)
            pages.Add(page)
        End Sub

        Friend Overrides Sub Finish(ByVal documentName As String)
            If pages.Count = 0 Then Return
            Using doc As New PrintDocument()
                If CnPrinter IsNot Nothing Then CnPrinter.CopyTo(doc.PrinterSettings)
                doc.DocumentName = documentName
                doc.DefaultPageSettings.Landscape = pages(0).Size.Width > pages(0).Size.Height
                Dim index As Integer = 0
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Using bmp = pages(index).ToBitmap(200)
                            ' The Graphics of a page is in 0.01 inch.
                            e.Graphics.DrawImage(bmp, 0, 0, CSng(pages(index).Size.Width / 25.4), CSng(pages(index).Size.Height / 25.4))
                        End Using
                        index += 1
                        e.HasMorePages = index < pages.Count
                    End Sub
                Try
                    doc.Print()
                Catch ex As Exception
                    Throw New CnException("印刷できません: " & ex.Message, ex)
                End Try
            End Using
        End Sub
    End Class

    ''' <summary>A job whose pages go into a document (its Document), written when the job ends.</summary>
    Public Class CnStreamOutJob
        Inherits CnJob

        Public ReadOnly Property Document As CnDocument

        Protected Sub New(ByVal doc As CnDocument)
            Document = doc
        End Sub

        Friend Overrides Sub AddPage(ByVal page As CnPage)
            Document.AddPage(page)
        End Sub

        Friend Overrides Sub Finish(ByVal documentName As String)
            Document.Save()
        End Sub
    End Class

    ''' <summary>A job written into the file named, as the file type asks.</summary>
    Public Class CnFileOutJob
        Inherits CnStreamOutJob

        Public Sub New(ByVal fileType As ConFileType, ByVal fileName As String)
            MyBase.New(If(fileType = ConFileType.ConPdf, CType(New CnPdfDocument(fileName), CnDocument), New CnImageDocument(fileName, fileType)))
        End Sub
    End Class

End Namespace

Namespace Hos.CnDraw.Document

    ''' <summary>The pages of a stream job and the file they go into.</summary>
    Public MustInherit Class CnDocument
        ' Pages are written as images of this resolution.
        Friend Const Dpi As Integer = 150

        Friend ReadOnly FileName As String
        Friend ReadOnly Pages As New List(Of CnPage)

        Protected Sub New(ByVal file As String)
            If String.IsNullOrEmpty(file) Then Throw New CnException("出力ファイル名がありません")
            FileName = file
        End Sub

        Friend Sub AddPage(ByVal page As CnPage)
            Pages.Add(page)
        End Sub

        Friend Sub Save()
            Try
                Dim dir As String = IO.Path.GetDirectoryName(IO.Path.GetFullPath(FileName))
                If Not IO.Directory.Exists(dir) Then IO.Directory.CreateDirectory(dir)
                Using fs As New IO.FileStream(FileName, IO.FileMode.Create)
                    Write(fs)
                End Using
            Catch ex As IO.IOException
                Throw New CnException("ファイルに書けません: " & FileName, ex)
            Catch ex As UnauthorizedAccessException
                Throw New CnException("ファイルに書けません: " & FileName, ex)
            End Try
        End Sub

        Protected Friend MustOverride Sub Write(ByVal output As IO.Stream)

        ''' <summary>Reads the page images of a file written by a stream job (PDF, PNG or BMP pages).</summary>
        Friend Shared Function ReadPages(ByVal file As String) As List(Of Image)
            Dim data As Byte() = IO.File.ReadAllBytes(file)
            Dim parts As New List(Of Byte())
            If data.Length >= 4 AndAlso Text.Encoding.ASCII.GetString(data, 0, 4) = "%PDF" Then
                parts = CnPdfDocument.ImageStreams(data)
            Else
                Dim pos As Integer = 0
                While pos + 8 <= data.Length
                    Dim len As Integer = CnImageDocument.ImageLength(data, pos)
                    If len <= 0 Then Exit While
                    Dim part(len - 1) As Byte
                    Array.Copy(data, pos, part, 0, len)
                    parts.Add(part)
                    pos += len
                End While
            End If
            Return parts.Select(Function(p) Image.FromStream(New IO.MemoryStream(p))).ToList()
        End Function
    End Class

    ''' <summary>A PDF file: one page per page, each holding the page image (JPEG).</summary>
    Public Class CnPdfDocument
        Inherits CnDocument

        ''' <summary>Kept; the content streams are written plain either way.</summary>
        Public Property Compress As Boolean = True

        Friend Sub New(ByVal file As String)
            MyBase.New(file)
        End Sub

        Protected Friend Overrides Sub Write(ByVal output As IO.Stream)
            Dim offsets As New List(Of Long)
            Dim ascii = Text.Encoding.ASCII
            Dim put = Sub(s As String)
                          Dim b = ascii.GetBytes(s)
                          output.Write(b, 0, b.Length)
                      End Sub
            Dim startObj = Sub(number As Integer)
                               While offsets.Count < number
                                   offsets.Add(0)
                               End While
                               offsets(number - 1) = output.Position
                               put(number & " 0 obj" & vbLf)
                           End Sub
            put("%PDF-1.4" & vbLf)
            Dim n As Integer = Pages.Count
            startObj(1)
            put("<< /Type /Catalog /Pages 2 0 R >>" & vbLf & "endobj" & vbLf)
            startObj(2)
            put("<< /Type /Pages /Count " & n & " /Kids [" & String.Join(" ", Enumerable.Range(0, n).Select(Function(i) (3 + i * 3) & " 0 R")) & "] >>" & vbLf & "endobj" & vbLf)
            ' The texts are set in a Japanese font the reader supplies (not embedded), in UCS-2 codes.
            Dim fontNo As Integer = 3 + n * 3
            Dim pt = Function(v As Double) (v / 2540.0 * 72).ToString("0.##", Globalization.CultureInfo.InvariantCulture)
            For i As Integer = 0 To n - 1
                Dim pg = Pages(i)
                Dim w As String = (pg.Size.Width / 2540.0 * 72).ToString("0.##", Globalization.CultureInfo.InvariantCulture)
                Dim h As String = (pg.Size.Height / 2540.0 * 72).ToString("0.##", Globalization.CultureInfo.InvariantCulture)
                Dim jpeg As Byte()
                Dim px As Size
                Using bmp = pg.ToBitmap(Dpi), ms As New IO.MemoryStream()
                    bmp.Save(ms, ImageFormat.Jpeg)
                    jpeg = ms.ToArray()
                    px = bmp.Size
                End Using
                Dim pageNo As Integer = 3 + i * 3
                startObj(pageNo)
                put("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & w & " " & h & "] /Resources << /XObject << /Im0 " & (pageNo + 2) & " 0 R >> /Font << /F0 " & fontNo & " 0 R >> >> /Contents " & (pageNo + 1) & " 0 R >>" & vbLf & "endobj" & vbLf)
                ' The image, then each text laid on it, invisible (render mode 3), at its place.
                Dim content As String = "q " & w & " 0 0 " & h & " 0 0 cm /Im0 Do Q BT 3 Tr"
                For Each t In pg.Laid
                    content &= " /F0 " & pt(t.Item4) & " Tf 1 0 0 1 " & pt(t.Item2) & " " & pt(pg.Size.Height - t.Item3 - t.Item4) & " Tm <" & BitConverter.ToString(Text.Encoding.BigEndianUnicode.GetBytes(t.Item1)).Replace("-", "") & "> Tj"
                Next
                content &= " ET"
                startObj(pageNo + 1)
                put("<< /Length " & content.Length & " >>" & vbLf & "stream" & vbLf & content & vbLf & "endstream" & vbLf & "endobj" & vbLf)
                startObj(pageNo + 2)
                put("<< /Type /XObject /Subtype /Image /Width " & px.Width & " /Height " & px.Height & " /ColorSpace /DeviceRGB /BitsPerComponent 8 /Filter /DCTDecode /Length " & jpeg.Length & " >>" & vbLf & "stream" & vbLf)
                output.Write(jpeg, 0, jpeg.Length)
                put(vbLf & "endstream" & vbLf & "endobj" & vbLf)
            Next
            startObj(fontNo)
            put("<< /Type /Font /Subtype /Type0 /BaseFont /MS-Gothic /Encoding /UniJIS-UCS2-H /DescendantFonts [" & (fontNo + 1) & " 0 R] >>" & vbLf & "endobj" & vbLf)
            startObj(fontNo + 1)
            put("<< /Type /Font /Subtype /CIDFontType0 /BaseFont /MS-Gothic /CIDSystemInfo << /Registry (Adobe) /Ordering (Japan1) /Supplement 2 >> /FontDescriptor " & (fontNo + 2) & " 0 R /DW 1000 >>" & vbLf & "endobj" & vbLf)
            startObj(fontNo + 2)
            put("<< /Type /FontDescriptor /FontName /MS-Gothic /Flags 4 /FontBBox [0 -141 1000 859] /ItalicAngle 0 /Ascent 859 /Descent -141 /CapHeight 859 /StemV 80 >>" & vbLf & "endobj" & vbLf)
            Dim xref As Long = output.Position
            put("xref" & vbLf & "0 " & (offsets.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each o In offsets
                put(o.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            put("trailer" & vbLf & "<< /Size " & (offsets.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
        End Sub

        ''' <summary>The image streams of a PDF written here, in page order.</summary>
        Friend Shared Function ImageStreams(ByVal data As Byte()) As List(Of Byte())
            Dim result As New List(Of Byte())
            Dim pdfText As String = System.Text.Encoding.GetEncoding(28591).GetString(data)
            Dim pos As Integer = 0
            Do
                pos = pdfText.IndexOf("/Subtype /Image", pos, StringComparison.Ordinal)
                If pos < 0 Then Exit Do
                Dim m = System.Text.RegularExpressions.Regex.Match(pdfText.Substring(pos), "/Length (\d+) >>\nstream\n")
                If Not m.Success Then Exit Do
                Dim start As Integer = pos + m.Index + m.Length
                Dim len As Integer = Integer.Parse(m.Groups(1).Value)
                Dim part(len - 1) As Byte
                Array.Copy(data, start, part, 0, len)
                result.Add(part)
                pos = start + len
            Loop
            Return result
        End Function
    End Class

    ''' <summary>An image file: the page images one after another (BMP, or PNG for the metafile types).</summary>
    Public Class CnImageDocument
        Inherits CnDocument

        Private ReadOnly format As ImageFormat

        Friend Sub New(ByVal file As String, ByVal fileType As ConFileType)
            MyBase.New(file)
            format = If(fileType = ConFileType.ConBmp, ImageFormat.Bmp, ImageFormat.Png)
        End Sub

        Protected Friend Overrides Sub Write(ByVal output As IO.Stream)
            For Each pg In Pages
                Using bmp = pg.ToBitmap(Dpi)
                    bmp.Save(output, format)
                End Using
            Next
        End Sub

        ''' <summary>The length of the BMP or PNG image that starts at pos, or 0.</summary>
        Friend Shared Function ImageLength(ByVal data As Byte(), ByVal pos As Integer) As Integer
            If data(pos) = AscW("B"c) AndAlso data(pos + 1) = AscW("M"c) Then
                Return Math.Min(BitConverter.ToInt32(data, pos + 2), data.Length - pos)
            End If
            If data(pos) = &H89 AndAlso data(pos + 1) = AscW("P"c) AndAlso data(pos + 2) = AscW("N"c) AndAlso data(pos + 3) = AscW("G"c) Then
                Dim p As Integer = pos + 8
                While p + 12 <= data.Length
                    Dim len As Integer = (CInt(data(p)) << 24) Or (CInt(data(p + 1)) << 16) Or (CInt(data(p + 2)) << 8) Or data(p + 3)
                    Dim type As String = Text.Encoding.ASCII.GetString(data, p + 4, 4)
                    p += 12 + len
                    If type = "IEND" Then Return p - pos
                End While
            End If
            Return 0
        End Function
    End Class

End Namespace
