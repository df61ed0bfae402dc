Imports System.Reflection
Imports System.Threading
Imports WinApp = System.Windows.Forms.Application

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once, as AppMain.Main does, on one UI thread that every test runs on.
''' The key check runs for real: the HASP stand-in finds no key and the question for the USB key
''' is answered Cancel, so the tests run behind it, in the trial version.
''' </summary>
Public Class ProgramFixture

    Private Shared ui As Control
    Private Shared ReadOnly answers As New Queue(Of Func(Of Form, Boolean))
    Private Shared ReadOnly startLock As New Object
    Public Shared Messages As New List(Of String)

    Public Sub New()
        SyncLock startLock
            If ui IsNot Nothing Then Return
            Dim ready As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    ui = New Control()
                                    ui.CreateControl()
                                    Dim tick As New System.Windows.Forms.Timer With {.Interval = 50}
                                    AddHandler tick.Tick, AddressOf Answer
                                    tick.Start()
                                    ready.Set()
                                    WinApp.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            ready.WaitOne()
            Run(AddressOf StartProgram)
        End SyncLock
    End Sub

    ''' <summary>Runs the action on the program's UI thread and hands back its exception.</summary>
    Public Shared Sub Run(action As Action)
        Dim failure As Exception = Nothing
        ui.Invoke(Sub()
                      Try
                          action()
                      Catch ex As Exception
                          failure = ex
                      End Try
                  End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>The next message box the program shows is answered with this button.</summary>
    Public Shared Sub AnswerMessage(result As DialogResult)
        WhenShown(Function(f)
                      If Not f.GetType().Name.Contains("MessageBox") Then Return False
                      ' Mono's message box draws its text itself and keeps it in a private field.
                      Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                      Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                      ' Mono's buttons are named by their caption: it leaves DialogResult unset on OK and Yes
                      ' and gives No the result Cancel.
                      Dim buttons = AllControls(f).OfType(Of Button)().ToList()
                      Dim b = If(buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = result.ToString()),
                                 buttons.FirstOrDefault(Function(x) x.DialogResult = result))
                      If b Is Nothing Then Return False
                      b.PerformClick()
                      Return True
                  End Function)
    End Sub

    ''' <summary>Clicks a button or menu item as the user does, also on a hidden form (where PerformClick does nothing).</summary>
    Public Shared Sub Click(target As Object)
        target.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>The next open form the handler accepts (returns True for) is handed to it.</summary>
    Public Shared Sub WhenShown(handler As Func(Of Form, Boolean))
        SyncLock answers
            answers.Enqueue(handler)
        End SyncLock
    End Sub

    Public Shared Sub ClearAnswers()
        SyncLock answers
            answers.Clear()
        End SyncLock
    End Sub

    Private Shared Sub Answer(sender As Object, e As EventArgs)
        Dim handler As Func(Of Form, Boolean)
        SyncLock answers
            If answers.Count = 0 Then Return
            handler = answers.Peek()
        End SyncLock
        For Each f As Form In WinApp.OpenForms.Cast(Of Form)().Reverse().ToList()
            If f.Visible AndAlso handler(f) Then
                SyncLock answers
                    answers.Dequeue()
                End SyncLock
                Return
            End If
        Next
    End Sub

    Public Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>The program's default form instances (My.Forms); they are kept per thread, so read them inside Run.</summary>
    Friend Shared ReadOnly Property Forms As Global.ACE_R3.My.MyProject.MyForms
        Get
            Return Global.ACE_R3.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Calls a Private member of AppMain, the program's start module.</summary>
    Public Shared Function CallMain(name As String) As Object
        Return GetType(AppMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
    End Function

    ''' <summary>
    ''' Under the test runner My.Application.Info is the runner's (xunit.console 2.9), so the version the
    ''' program stamps in its files (Application.GetVersion) is set to ACER3's own, as Class_Initialize
    ''' sets it when ACER3.exe is the program started.
    ''' </summary>
    Private Shared Sub StampProgramVersion()
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim field = GetType(Global.ACE_R3.Application).GetField("PVTtheapp", flags)
        Dim app As ValueType = CType(field.GetValue(GBL_Appli), ValueType)  ' one box, set in place
        Dim v = GetType(AppMain).Assembly.GetName().Version
        app.GetType().GetField("Ver_major").SetValue(app, Right(" " & v.Major, 2))
        app.GetType().GetField("Ver_minor").SetValue(app, Right("00" & v.Minor, 2))
        app.GetType().GetField("Ver_revision").SetValue(app, Right("00" & v.Revision, 2))
        field.SetValue(GBL_Appli, app)
    End Sub

    Private Shared Sub StartProgram()
        CallMain("Construct_Class")
        StampProgramVersion()
        CallMain("MasterFileCheck")
        CallMain("Initialize")
        AnswerMessage(DialogResult.Cancel)
        CallMain("KeyCheck")
        Forms.frmACE.Visible = False
        Forms.frmACE.FormLoad()
        AppMain.GBL_Appli.SetMainForm(Forms.frmACE)
        Forms.frmACE.Load_Initialize()
    End Sub

End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class
