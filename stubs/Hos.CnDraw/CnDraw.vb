' Stand-in for Hos.CnDraw (a report engine that fills .CFX form layouts made by its own designer),
' written from the program's calls (COReportClass.vb, AppUtilForDotNet.vb). Not a renderer: the .CFX
' layouts are not read. A form's fields come into being by name when asked for and keep what is set;
' PrintOut lays the fields that have a value (name and value, in the order set) and the drawn shapes
' on a page with System.Drawing and hands the page to the job started (Jobs.vb).
Imports Hos.CnDraw.Constants
Imports Hos.CnDraw.ExceptionInfo
Imports Hos.CnDraw.Object

Namespace Hos.CnDraw

    ''' <summary>The engine: printers, the job, the forms opened.</summary>
    Public Class CnDraw
        Private job As CnJob
        Private jobName As String

        Public Property ManagedMode As Boolean
        Public Property WorkPath As String = ""
        Public Property FormPath As String = ""
        Public Property DocumentPath As String = ""

        Public Sub Initialize()
        End Sub

        ''' <summary>The installed printers (PrinterSettings.InstalledPrinters).</summary>
        Public ReadOnly Property CnPrinters As CnPrinterCollection
            Get
                Return New CnPrinterCollection()
            End Get
        End Property

        Public Sub StartJob(ByVal newJob As CnJob, Optional ByVal documentName As String = "")
            If newJob Is Nothing Then Throw New CnException("ジョブが指定されていません")
            job = newJob
            jobName = documentName
            job.Start()
        End Sub

        Public Sub EndJob()
            If job Is Nothing Then Throw New CnException("ジョブが開始されていません")
            Dim j = job
            job = Nothing
            j.Finish(jobName)
        End Sub

        Public Sub AbortJob()
            job = Nothing
        End Sub

        ''' <summary>Opens a form of the job started. The layout file itself is not read (it need not exist).</summary>
        Public Function OpenForm(ByVal fileName As String) As CnForm
            If job Is Nothing Then Throw New CnException("ジョブが開始されていません")
            If String.IsNullOrEmpty(fileName) Then Throw New CnException("フォームファイル名がありません")
            Return New CnForm(job, fileName)
        End Function

        Public Sub CloseForm(ByVal form As CnForm)
        End Sub

        ''' <summary>Shows a PrintDialog for the job's printer; the printer picked becomes the job's.</summary>
        Public Function ShowPrinterSetup(ByVal setupJob As CnJob) As ConDialogResult
            Using dlg As New PrintDialog()
                dlg.UseEXDialog = True
                If setupJob.CnPrinter IsNot Nothing Then setupJob.CnPrinter.CopyTo(dlg.PrinterSettings)
                If dlg.ShowDialog() <> DialogResult.OK Then Return ConDialogResult.ConMRCCancel
                setupJob.CnPrinter = New CnPrinter(dlg.PrinterSettings)
                Return ConDialogResult.ConMRCOK
            End Using
        End Function
    End Class

    ''' <summary>An opened form: its fields, layers, offset and the shapes drawn on it.</summary>
    Public Class CnForm
        Private ReadOnly job As CnJob
        Private ReadOnly fileName As String
        Private ReadOnly drawn As New List(Of CnObject)
        Private overlay As CnPage

        Public Property OffsetX As Integer
        Public Property OffsetY As Integer
        Public ReadOnly Property CnObjects As New CnObjectCollection()
        Public ReadOnly Property CnLayers As New CnLayerCollection()

        Friend Sub New(ByVal formJob As CnJob, ByVal path As String)
            job = formJob
            fileName = path
        End Sub

        ''' <summary>Keeps a text, line, box, circle, arc, polygon or image for the next page.</summary>
        Public Sub Draw(ByVal obj As CnObject)
            If obj Is Nothing Then Throw New CnException("描画オブジェクトがありません")
            drawn.Add(obj)
        End Sub

        Public Sub ClearAllFields()
            CnObjects.ClearValues()
        End Sub

        ''' <summary>Outputs one page: the fields with a value and the shapes drawn since the last page.</summary>
        Public Sub PrintOut()
            Dim page As CnPage = TakePage()
            overlay = Nothing
            job.AddPage(page)
        End Sub

        ''' <summary>Lays the present contents over those before; with pageBreak the page is output.</summary>
        Public Sub OverlappedPrintOut(ByVal pageBreak As Boolean)
            overlay = TakePage()
            If pageBreak Then
                job.AddPage(overlay)
                overlay = Nothing
            End If
        End Sub

        Private Function TakePage() As CnPage
            Dim page As CnPage = If(overlay, New CnPage(job.PageSize))
            page.Add(CnObjects.FieldsWithValue(), drawn, OffsetX, OffsetY)
            drawn.Clear()
            Return page
        End Function
    End Class

    ''' <summary>The fields of a form by name; a name not yet known gets a new field.</summary>
    Public Class CnObjectCollection
        Private ReadOnly fields As New Dictionary(Of String, CnField)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly order As New List(Of CnField)

        Default Public ReadOnly Property Item(ByVal name As String) As CnObject
            Get
                If String.IsNullOrEmpty(name) Then Throw New CnException("オブジェクト名がありません")
                Dim f As CnField = Nothing
                If Not fields.TryGetValue(name, f) Then
                    f = New CnField(name)
                    fields.Add(name, f)
                End If
                ' A field asked for while it holds nothing goes to the end: fields are laid in the order set.
                If Not f.HasValue Then
                    order.Remove(f)
                    order.Add(f)
                End If
                Return f
            End Get
        End Property

        Friend Function FieldsWithValue() As List(Of KeyValuePair(Of String, List(Of String)))
            Return order.Where(Function(f) f.HasValue).Select(Function(f) New KeyValuePair(Of String, List(Of String))(f.Name, f.ValueLines())).ToList()
        End Function

        Friend Sub ClearValues()
            For Each f In order
                f.Clear()
            Next
        End Sub
    End Class

    ''' <summary>A layer of a form (kept only: the layout is not read).</summary>
    Public Class CnLayer
        Public Property OffsetX As Integer
        Public Property OffsetY As Integer
        Public Property VisibleAtPrint As Boolean = True

        Friend Sub New()
        End Sub
    End Class

    Public Class CnLayerCollection
        Private ReadOnly layers As New Dictionary(Of String, CnLayer)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal name As String) As CnLayer
            Get
                If String.IsNullOrEmpty(name) Then Throw New CnException("レイヤー名がありません")
                Dim l As CnLayer = Nothing
                If Not layers.TryGetValue(name, l) Then
                    l = New CnLayer()
                    layers.Add(name, l)
                End If
                Return l
            End Get
        End Property
    End Class

End Namespace
