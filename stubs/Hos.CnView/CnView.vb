' Stand-in for Hos.CnView (the preview control of the Hos.CnDraw report engine), written from the
' program's calls (frmPreview, frmMPrn8MakerInfo). A Control that shows the document file written by a
' Hos.CnDraw stream job (DocumentFileName) page by page, with a tool bar to turn the pages and to print
' them to its Printer.
Imports System.Drawing.Printing
Imports Hos.CnDraw

Namespace Hos.CnView

    Public Enum ConFlags
        None = 0
    End Enum

    Public Enum ConPrintMode
        Normal = 0
    End Enum

    Public Enum ConScaleMode
        WholePage = 3
    End Enum

    Public Enum ConUnit
        Millimeter = 1
    End Enum

    Public Enum ConDrawLevel
        Normal = 0
    End Enum

    Public Class CnView
        Inherits Control

        Private ReadOnly bar As New ToolStrip()
        Private ReadOnly prevButton As New ToolStripButton("◀")
        Private ReadOnly nextButton As New ToolStripButton("▶")
        Private ReadOnly pageLabel As New ToolStripLabel()
        Private ReadOnly printButton As New ToolStripButton("印刷")
        Private ReadOnly status As New StatusStrip()
        Private ReadOnly statusLabel As New ToolStripStatusLabel()
        Private pages As New List(Of Image)
        Private fileName As String = ""
        Private toolBars As Long = 7
        Private pageIndex As Integer = -1

        Public Property DocumentPath As String = ""
        Public Property WorkPath As String = ""
        Public Property Flags As ConFlags
        Public Property FormFrameColor As Color = Color.Red
        Public Property HardwareOffsetColor As Color = Color.FromArgb(200, 255, 200)
        Public Property Password As String = ""
        Public Property PasswordCrypto As Boolean
        Public Property PreviewAtDesignLayer As Boolean
        Public Property PrintMode As ConPrintMode
        Public Property ShowFormFrame As Boolean
        Public Property ShowHardwareOffset As Boolean
        Public Property ShowPageTree As Boolean
        Public Property PageTreeWidth As Integer = 128
        Public Property TouchMode As Boolean
        Public Property Unit As ConUnit = ConUnit.Millimeter
        Public Property ViewScale As Integer = 100
        Public Property ViewScaleMode As ConScaleMode = ConScaleMode.WholePage
        Public Property DrawLevel As ConDrawLevel
        ''' <summary>The printer the tool bar prints to.</summary>
        Public Property Printer As CnPrinter

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = SystemColors.AppWorkspace
            bar.Items.AddRange(New ToolStripItem() {prevButton, pageLabel, nextButton, New ToolStripSeparator(), printButton})
            status.Items.Add(statusLabel)
            Controls.Add(bar)
            Controls.Add(status)
            AddHandler prevButton.Click, Sub() Page = pageIndex - 1
            AddHandler nextButton.Click, Sub() Page = pageIndex + 1
            AddHandler printButton.Click, Sub() PrintPages()
            UpdateBars()
        End Sub

        ''' <summary>The installed printers.</summary>
        Public ReadOnly Property Printers As CnPrinterCollection
            Get
                Return New CnPrinterCollection()
            End Get
        End Property

        ''' <summary>The document to show: a file written by a Hos.CnDraw stream job. "" shows nothing.</summary>
        Public Property DocumentFileName As String
            Get
                Return fileName
            End Get
            Set(ByVal value As String)
                fileName = If(value, "")
                For Each p In pages
                    p.Dispose()
                Next
                pages = New List(Of Image)
                If fileName <> "" AndAlso IO.File.Exists(fileName) Then
                    pages = Document.CnDocument.ReadPages(fileName)
                End If
                pageIndex = If(pages.Count > 0, 0, -1)
                UpdateBars()
                Invalidate()
            End Set
        End Property

        ''' <summary>The page shown (from 0), -1 when none.</summary>
        Public Property Page As Integer
            Get
                Return pageIndex
            End Get
            Set(ByVal value As Integer)
                If pages.Count = 0 Then
                    pageIndex = -1
                Else
                    pageIndex = Math.Max(0, Math.Min(value, pages.Count - 1))
                End If
                UpdateBars()
                Invalidate()
            End Set
        End Property

        ''' <summary>Bits of the tool bars shown: 1 print, 2 and 4 page turning and view.</summary>
        Public Property ShowToolBars As Long
            Get
                Return toolBars
            End Get
            Set(ByVal value As Long)
                toolBars = value
                UpdateBars()
            End Set
        End Property

        Public Property ShowStatusBar As Boolean
            Get
                Return status.Visible
            End Get
            Set(ByVal value As Boolean)
                status.Visible = value
            End Set
        End Property

        Private Sub UpdateBars()
            bar.Visible = (toolBars And 6) <> 0 OrElse (toolBars And 1) <> 0
            printButton.Visible = (toolBars And 1) <> 0
            prevButton.Enabled = pageIndex > 0
            nextButton.Enabled = pageIndex >= 0 AndAlso pageIndex < pages.Count - 1
            pageLabel.Text = If(pageIndex < 0, "0 / 0", (pageIndex + 1) & " / " & pages.Count)
            statusLabel.Text = If(fileName = "", "", IO.Path.GetFileName(fileName))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.Clear(BackColor)
            If pageIndex < 0 Then Return
            Dim img As Image = pages(pageIndex)
            Dim top As Integer = If(bar.Visible, bar.Height, 0)
            Dim area As New Rectangle(8, top + 8, ClientSize.Width - 16, ClientSize.Height - top - 16 - If(status.Visible, status.Height, 0))
            If area.Width <= 0 OrElse area.Height <= 0 Then Return
            ' The whole page fits the area (ViewScaleMode WholePage).
            Dim scale As Double = Math.Min(area.Width / img.Width, area.Height / img.Height)
            Dim w As Integer = CInt(img.Width * scale)
            Dim h As Integer = CInt(img.Height * scale)
            Dim r As New Rectangle(area.X + (area.Width - w) \ 2, area.Y + (area.Height - h) \ 2, w, h)
            e.Graphics.FillRectangle(Brushes.White, r)
            e.Graphics.DrawImage(img, r)
            e.Graphics.DrawRectangle(Pens.Black, r)
        End Sub

        ''' <summary>Prints the pages shown to Printer through System.Drawing.Printing.</summary>
        Private Sub PrintPages()
            If pages.Count = 0 Then Return
            Using doc As New PrintDocument()
                If Printer IsNot Nothing AndAlso Printer.PrinterName <> "" Then doc.PrinterSettings.PrinterName = Printer.PrinterName
                If Printer IsNot Nothing Then doc.PrinterSettings.Copies = CShort(Math.Max(Printer.Copies, 1))
                doc.DocumentName = IO.Path.GetFileName(fileName)
                doc.DefaultPageSettings.Landscape = pages(0).Width > pages(0).Height
                Dim index As Integer = 0
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Dim img As Image = pages(index)
                        ' The page's Graphics is in 0.01 inch.
                        e.Graphics.DrawImage(img, 0, 0, img.Width / img.HorizontalResolution * 100, img.Height / img.VerticalResolution * 100)
                        index += 1
                        e.HasMorePages = index < pages.Count
                    End Sub
                Try
                    doc.Print()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End Using
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                For Each p In pages
                    p.Dispose()
                Next
                pages.Clear()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
