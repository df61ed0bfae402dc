''' <summary>
''' A dialog that lets the caller pick one of thirteen radio options and reports whether it was
''' closed with OK. The caller must call FormLoad first, because it fills the control arrays. SetArg
''' then presets the choice and turns on click tracking. After the form closes, GetEndStatus and
''' GetArg read the result. The selection is kept as the 0-based PVT_keisiki, but callers pass and
''' receive it 1-based, and FrmActivateFlag decides whether user clicks update it.
''' </summary>
Friend Class frmACPMultisetDialog
#Region "Windows フォーム デザイナで生成されたコード "

    ' Windows フォーム デザイナでの操作をサポートするために必要である
    Public cmdCANCEL(3) As System.Windows.Forms.Button
    ''' <summary>
    ''' Only element 3 of each button array is filled by mInitCtrlArray; the other elements stay
    ''' Nothing.
    ''' </summary>
    Public cmdOK(3) As System.Windows.Forms.Button
    Public optKeisiki(12) As System.Windows.Forms.RadioButton
#End Region

#Region "Windows フォーム デザイナ生成コード "

    ''' <summary>
    ''' True only if OK closed the form; FormLoad resets it to False, so Cancel or any other close
    ''' reports False.
    ''' </summary>
    Function GetEndStatus() As Boolean
        GetEndStatus = PVT_LastCond
    End Function

    ''' <summary>
    ''' Converts the stored 0-based index back to the caller's 1-based number, e.g. the sixth option
    ''' (index 5) returns 6.
    ''' </summary>
    Sub GetArg(ByRef aKeisiki As Short)
        aKeisiki = PVT_keisiki + 1
    End Sub

    ''' <summary>
    ''' Expects 1 to 13; any other value makes the optKeisiki lookup throw. The arrays must already
    ''' be filled by FormLoad.
    ''' </summary>
    Sub SetArg(ByRef aKeisiki As Short)
        PVT_keisiki = aKeisiki - 1
        ' The flag is lowered while checking the button in code, so the change handler ignores
        ' this event. It is raised afterwards so later user clicks update PVT_keisiki.
        FrmActivateFlag = 0

        optKeisiki(PVT_keisiki).Checked = True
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
        PVT_LastCond = False
        ' Click tracking stays off until SetArg raises the flag.
        FrmActivateFlag = 0

        Call mInitCtrlArray()
        ' Without a prior SetArg this checks option 0, or whatever index this instance last held.
        optKeisiki(PVT_keisiki).Checked = True
    End Sub

    Private PVT_keisiki As Short

    Private PVT_LastCond As Boolean

    Private FrmActivateFlag As Short
    Private Sub optKeisiki_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        ' CheckedChanged fires on both the button being cleared and the one being set; only the
        ' newly checked one continues.
        If eventSender.Checked Then
            ' The returned value is used directly as the position in optKeisiki and as the stored
            ' selection.
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
            'UPGRADE_WARNING: ブール値をイベント以外に設定する場合、イベント側は変更されません。 詳細は次を参照してください  ':ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EE4DD43-720E-42D1-9EE4-BC257B1CE0E7"' をクリックしてください。
            If FrmActivateFlag = 1 Then
                If optKeisiki(Index).Checked = True Then
                    PVT_keisiki = Index
                End If
            End If
        End If
    End Sub

    Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")
        cmdCANCEL(3) = _cmdCANCEL_3
        cmdOK(3) = _cmdOK_3
        optKeisiki(0) = _optKeisiki_0
        optKeisiki(1) = _optKeisiki_1
        optKeisiki(2) = _optKeisiki_2
        optKeisiki(3) = _optKeisiki_3
        optKeisiki(4) = _optKeisiki_4
        optKeisiki(5) = _optKeisiki_5
        optKeisiki(6) = _optKeisiki_6
        optKeisiki(7) = _optKeisiki_7
        optKeisiki(8) = _optKeisiki_8
        optKeisiki(9) = _optKeisiki_9
        optKeisiki(10) = _optKeisiki_10
        optKeisiki(11) = _optKeisiki_11
        optKeisiki(12) = _optKeisiki_12
        ' Removing each handler before adding it keeps exactly one subscription per control if
        ' FormLoad runs again on the same instance. Without this, a repeated load would make each
        ' event run its handler twice.
        RemoveHandler _cmdCANCEL_3.Click, AddressOf cmdCANCEL_Click
        RemoveHandler _cmdOK_3.Click, AddressOf cmdOK_Click
        RemoveHandler _optKeisiki_0.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_1.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_2.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_3.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_4.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_5.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_6.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_7.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_8.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_9.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_10.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_11.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_12.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _cmdCANCEL_3.Click, AddressOf cmdCANCEL_Click
        AddHandler _cmdOK_3.Click, AddressOf cmdOK_Click
        AddHandler _optKeisiki_0.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_1.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_2.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_3.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_4.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_5.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_6.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_7.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_8.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_9.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_10.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_11.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_12.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
#End Region

End Class
