' Runs a modal-style dialog where the user picks a type from two radio buttons and a heater
' setting from four, then confirms or cancels. The caller calls FormLoad first to fill the control
' arrays and wire handlers, then SetArg to preselect values. The caller reads GetEndStatus and
' GetArg after close. The keisiki value is kept 1-based (1 or 2) and the heater value 0-based (0
' to 3). The radio handlers update the stored values only once SetArg has finished.
Option Strict Off
Option Explicit On

Friend Class frmACPSuisetDialog
    Inherits System.Windows.Forms.Form

    Public cmdCANCEL(0) As System.Windows.Forms.Button
    Public cmdOK(0) As System.Windows.Forms.Button
    Public optHeater(3) As System.Windows.Forms.RadioButton
    Public optKeisiki(1) As System.Windows.Forms.RadioButton

    Private PVT_keisiki As Short     '形式
    Private PVT_heater As Short      'ヒーター

    ''' <summary>
    ''' True only when closed with OK; FormLoad and Cancel leave it False.
    ''' </summary>
    Private PVT_LastCond As Boolean  'キャンセル情報

    ''' <summary>
    ''' Stays 0 until SetArg completes, so radio changes made before or during SetArg do not alter
    ''' the stored values.
    ''' </summary>
    Private FrmActivateFlag As Short

    '装飾属性
    ReadOnly Property GetEndStatus() As Boolean
        Get
            GetEndStatus = PVT_LastCond
        End Get
    End Property

    Public Sub GetArg(ByRef aKeisiki As Short, ByRef aheater As Short)
        aKeisiki = PVT_keisiki
        aheater = PVT_heater
    End Sub

    ''' <summary>
    ''' Requires FormLoad to have run, since the option arrays are empty until mInitCtrlArray fills
    ''' them.
    ''' </summary>
    Public Sub SetArg(ByRef aKeisiki As Short, ByRef aheater As Short)

        FrmActivateFlag = 0

        PVT_keisiki = aKeisiki
        PVT_heater = aheater
        ' Converts the 1-based keisiki to an array slot, e.g. 2 selects optKeisiki(1). A value
        ' outside 1..2, or a heater outside 0..3, throws IndexOutOfRangeException.
        optKeisiki(PVT_keisiki - 1).Checked = True
        optHeater(PVT_heater).Checked = True

        FrmActivateFlag = 1

    End Sub

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        PVT_LastCond = False
        Me.Close()

    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        PVT_LastCond = True
        Me.Close()

    End Sub

    Public Sub FormLoad()

        FrmActivateFlag = 0

        PVT_LastCond = False

        mInitCtrlArray()

    End Sub

    Private Sub optHeater_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        ' CheckedChanged fires on both the button losing and the button gaining the check, so only
        ' the newly checked one is handled.
        If eventSender.Checked Then
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

            If FrmActivateFlag = 1 Then
                If optHeater(Index).Checked Then
                    PVT_heater = Index
                End If

            End If
        End If

    End Sub

    Private Sub optKeisiki_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        If eventSender.Checked Then
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

            If FrmActivateFlag = 1 Then
                If optKeisiki(Index).Checked Then
                    ' Stores back as 1-based: index 0 gives 1, index 1 gives 2.
                    PVT_keisiki = Index + 1
                End If

            End If
        End If

    End Sub

    Private Sub mInitCtrlArray()

        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        cmdCANCEL(0) = _cmdCANCEL_0
        cmdOK(0) = _cmdOK_0
        optHeater(0) = _optHeater_0
        optHeater(1) = _optHeater_1
        optHeater(2) = _optHeater_2
        optHeater(3) = _optHeater_3
        optKeisiki(0) = _optKeisiki_0
        optKeisiki(1) = _optKeisiki_1

        ' Detaching first keeps a repeated FormLoad from attaching each handler twice, which would
        ' run it twice per event.
        RemoveHandler _cmdCANCEL_0.Click, AddressOf cmdCANCEL_Click
        RemoveHandler _cmdOK_0.Click, AddressOf cmdOK_Click
        RemoveHandler _optHeater_0.CheckedChanged, AddressOf optHeater_CheckedChanged
        RemoveHandler _optHeater_1.CheckedChanged, AddressOf optHeater_CheckedChanged
        RemoveHandler _optHeater_2.CheckedChanged, AddressOf optHeater_CheckedChanged
        RemoveHandler _optHeater_3.CheckedChanged, AddressOf optHeater_CheckedChanged
        RemoveHandler _optKeisiki_0.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_1.CheckedChanged, AddressOf optKeisiki_CheckedChanged

        AddHandler _cmdCANCEL_0.Click, AddressOf cmdCANCEL_Click
        AddHandler _cmdOK_0.Click, AddressOf cmdOK_Click
        AddHandler _optHeater_0.CheckedChanged, AddressOf optHeater_CheckedChanged
        AddHandler _optHeater_1.CheckedChanged, AddressOf optHeater_CheckedChanged
        AddHandler _optHeater_2.CheckedChanged, AddressOf optHeater_CheckedChanged
        AddHandler _optHeater_3.CheckedChanged, AddressOf optHeater_CheckedChanged
        AddHandler _optKeisiki_0.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_1.CheckedChanged, AddressOf optKeisiki_CheckedChanged

        GBLDebugTrace.ZZExit("mInitCtrlArray")

    End Sub
End Class
