' Shows a modal-style dialog where the caller edits four 1-based settings through radio-button
' groups: type, adjustment method, water option and fan-speed stage. The caller calls FormLoad
' first, which fills the button arrays and wires their handlers. It then calls SetArg to seed the
' values and shows the form. Afterwards it reads GetEndStatus and GetArg. Each handler stores the
' chosen button's array position plus one. The handlers act only while FrmActivateFlag is set, so
' programmatic checks made during SetArg do not rewrite the stored values.
Option Strict Off
Option Explicit On

Friend Class frmFCUsetDialog
    '
    '   作成日   '93/01/08
    '***********************************************************************
    '*
    '*      機能 : FCU系の機器で設置形を設定する
    '*
    '*            入力：形式、水量調整方法、水量計算、送風機スピード段階
    '*
    '*            戻値：True/False    設定/取消
    '*
    '***********************************************************************

    Public optCyousei(4) As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Like optCyousei above, these arrays are filled by mInitCtrlArray, and the declared number is
    ''' the upper bound: optCyousei has five slots, optCyousei2 and optFanSpeed three, and
    ''' optKeisiki four.
    ''' </summary>
    Public optCyousei2(2) As System.Windows.Forms.RadioButton
    Public optFanSpeed(2) As System.Windows.Forms.RadioButton
    Public optKeisiki(3) As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' These hold the current 1-based settings, so a value of n corresponds to button n-1 in its
    ''' array.
    ''' </summary>
    Dim PVT_Water As Short
    Dim PVT_keisiki As Short
    Dim PVT_cyousei As Short
    Dim PVT_Fanspeed As Short

    ''' <summary>
    ''' FormLoad resets this to False, so the result stays False unless OK was the last button
    ''' pressed.
    ''' </summary>
    Dim LastCond As Boolean '最後に押されたOKボタンの結果を返す
    ''' <summary>
    ''' This gates the CheckedChanged handlers: while it is False, checking a button from code
    ''' leaves the stored values untouched.
    ''' </summary>
    Dim FrmActivateFlag As Boolean

    '*****************************************************************
    '   外部との引数のやり取り用関数
    '   機能：外部からセットされた情報をリターンする
    '   引数：形式、水量調整方法、水量計算、送風機スピード段階
    '*****************************************************************
    Public Sub GetArg(ByRef aKeisiki As Short, ByRef aCyousei As Short, ByRef aWater As Short, ByRef aFanspeed As Short)
        ' These return whatever the handlers last stored, including edits made before Cancel, so
        ' check GetEndStatus before using them.
        aKeisiki = PVT_keisiki
        aCyousei = PVT_cyousei
        aWater = PVT_Water
        aFanspeed = PVT_Fanspeed
    End Sub

    '   04/03/18 変更
    ReadOnly Property GetEndStatus() As Boolean
        Get
            GetEndStatus = LastCond
        End Get
    End Property


    '*****************************************************************
    '   外部との引数のやり取り用関数
    '   機能：外部から引数をセットする
    '*****************************************************************
    Public Sub SetArg(ByRef aKeisiki As Short, ByRef aCyousei As Short, ByRef aWater As Short,
                      ByRef aFanspeed As Short, ByRef aOndo As Short)

        ' The flag is turned off first because checking an optCyousei button in code would
        ' otherwise run the water reset in optCyousei_CheckedChanged and overwrite the caller's
        ' aWater.
        FrmActivateFlag = False
        PVT_keisiki = aKeisiki
        PVT_cyousei = aCyousei
        PVT_Water = aWater
        PVT_Fanspeed = aFanspeed

        ' Each value indexes its array after subtracting one, so aKeisiki must be 1–4, aCyousei
        ' 1–5, and aFanspeed and aWater 1–3; 0 or a larger value raises an index error. The arrays
        ' must already be filled by FormLoad.
        optKeisiki(PVT_keisiki - 1).Checked = True
        optCyousei(PVT_cyousei - 1).Checked = True
        optFanSpeed(PVT_Fanspeed - 1).Checked = True
        lblMessage.Text = "送風機スピード段階による能力補正はしません。" & vbCr & "Δtc：冷水出入口温度差"
        Frame4.Visible = True
        ' The water button is checked last, after the adjustment button, so the caller's water
        ' choice is the one left on screen.
        optCyousei2(PVT_Water - 1).Checked = True
        FrmActivateFlag = True
    End Sub

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        ' The stored settings are not rolled back here; only the status flag records the cancel.
        LastCond = False
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        LastCond = True
        Me.Close()
    End Sub

    '*****************************************************************
    '   約束ごと関数
    '*****************************************************************
    Public Sub FormLoad()
        ' This must run before SetArg, because SetArg indexes the arrays that mInitCtrlArray
        ' fills.
        LastCond = False
        FrmActivateFlag = False
        Call mInitCtrlArray()
    End Sub

    Private Sub optCyousei_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If eventSender.Checked Then

            ' The index returned by GetCtrlIndex is used directly as the position in optCyousei,
            ' so the stored method becomes that position plus one.
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
            If FrmActivateFlag = True Then
                If optCyousei(Index).Checked = True Then
                    PVT_cyousei = Index + 1

                    ' The water option is forced only while the second water button is enabled.
                    ' For example, picking the fourth method (Index 3) sets PVT_cyousei to 4,
                    ' checks optCyousei2(1) and sets PVT_Water to 2, while methods 1, 2, 3 and 5
                    ' select water option 1. Checking a water button here also fires
                    ' optCyousei2_CheckedChanged, which stores the same value.
                    If optCyousei2(1).Enabled = True Then
                        Select Case PVT_cyousei
                            Case 1
                                optCyousei2(0).Checked = True
                                PVT_Water = 1
                            Case 2
                                optCyousei2(0).Checked = True
                                PVT_Water = 1
                            Case 3
                                optCyousei2(0).Checked = True
                                PVT_Water = 1
                            Case 4
                                optCyousei2(1).Checked = True
                                PVT_Water = 2
                            Case 5
                                optCyousei2(0).Checked = True
                                PVT_Water = 1
                        End Select
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub optCyousei2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Only the newly checked button acts; the button being unchecked in the same group also
        ' raises CheckedChanged and is ignored.
        If eventSender.Checked Then
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
            If FrmActivateFlag = True Then
                If optCyousei2(Index).Checked = True Then
                    ' The user can still override the water option that was forced by a method
                    ' choice, because this handler runs independently of optCyousei.
                    PVT_Water = Index + 1
                End If
            End If

        End If
    End Sub

    Private Sub optFanSpeed_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If eventSender.Checked Then
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
            If FrmActivateFlag = True Then
                If optFanSpeed(Index).Checked = True Then
                    ' Fan-speed stage 1–3 comes from array positions 0–2.
                    PVT_Fanspeed = Index + 1
                End If
            End If
        End If
    End Sub

    Private Sub optKeisiki_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        'UPGRADE_WARNING: イベント optKeisiki.CheckedChanged はプロパティの変更を検出します。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="DAA1F834-ABC1-473A-AC9F-BBA07CAEEB44"' をクリックしてください。
        If eventSender.Checked Then
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
            If FrmActivateFlag = True Then
                If optKeisiki(Index).Checked = True Then
                    ' Type 1–4 comes from array positions 0–3.
                    PVT_keisiki = Index + 1
                End If
            End If
        End If
    End Sub

    Private Sub mInitCtrlArray()

        ' Trace calls bracket the routine, so ZZEnt and ZZExit stay paired.
        Call AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")

        ' Each button's array position fixes the value it stands for, so reordering these
        ' assignments changes the stored settings.
        optCyousei(0) = _optCyousei_0
        optCyousei(1) = _optCyousei_1
        optCyousei(2) = _optCyousei_2
        optCyousei(3) = _optCyousei_3
        optCyousei(4) = _optCyousei_4

        optCyousei2(0) = _optCyousei2_0
        optCyousei2(1) = _optCyousei2_1
        optCyousei2(2) = _optCyousei2_2

        optFanSpeed(0) = _optFanSpeed_0
        optFanSpeed(1) = _optFanSpeed_1
        optFanSpeed(2) = _optFanSpeed_2

        optKeisiki(0) = _optKeisiki_0
        optKeisiki(1) = _optKeisiki_1
        optKeisiki(2) = _optKeisiki_2
        optKeisiki(3) = _optKeisiki_3

        ' Handlers are removed before being added again, so calling FormLoad more than once still
        ' leaves each handler attached only once instead of firing repeatedly.
        RemoveHandler _optCyousei_0.CheckedChanged, AddressOf optCyousei_CheckedChanged
        RemoveHandler _optCyousei_1.CheckedChanged, AddressOf optCyousei_CheckedChanged
        RemoveHandler _optCyousei_2.CheckedChanged, AddressOf optCyousei_CheckedChanged
        RemoveHandler _optCyousei_3.CheckedChanged, AddressOf optCyousei_CheckedChanged
        RemoveHandler _optCyousei_4.CheckedChanged, AddressOf optCyousei_CheckedChanged
        RemoveHandler _optCyousei2_0.CheckedChanged, AddressOf optCyousei2_CheckedChanged
        RemoveHandler _optCyousei2_1.CheckedChanged, AddressOf optCyousei2_CheckedChanged
        RemoveHandler _optCyousei2_2.CheckedChanged, AddressOf optCyousei2_CheckedChanged
        RemoveHandler _optFanSpeed_0.CheckedChanged, AddressOf optFanSpeed_CheckedChanged
        RemoveHandler _optFanSpeed_1.CheckedChanged, AddressOf optFanSpeed_CheckedChanged
        RemoveHandler _optFanSpeed_2.CheckedChanged, AddressOf optFanSpeed_CheckedChanged
        RemoveHandler _optKeisiki_0.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_1.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_2.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_3.CheckedChanged, AddressOf optKeisiki_CheckedChanged

        AddHandler _optCyousei_0.CheckedChanged, AddressOf optCyousei_CheckedChanged
        AddHandler _optCyousei_1.CheckedChanged, AddressOf optCyousei_CheckedChanged
        AddHandler _optCyousei_2.CheckedChanged, AddressOf optCyousei_CheckedChanged
        AddHandler _optCyousei_3.CheckedChanged, AddressOf optCyousei_CheckedChanged
        AddHandler _optCyousei_4.CheckedChanged, AddressOf optCyousei_CheckedChanged
        AddHandler _optCyousei2_0.CheckedChanged, AddressOf optCyousei2_CheckedChanged
        AddHandler _optCyousei2_1.CheckedChanged, AddressOf optCyousei2_CheckedChanged
        AddHandler _optCyousei2_2.CheckedChanged, AddressOf optCyousei2_CheckedChanged
        AddHandler _optFanSpeed_0.CheckedChanged, AddressOf optFanSpeed_CheckedChanged
        AddHandler _optFanSpeed_1.CheckedChanged, AddressOf optFanSpeed_CheckedChanged
        AddHandler _optFanSpeed_2.CheckedChanged, AddressOf optFanSpeed_CheckedChanged
        AddHandler _optKeisiki_0.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_1.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_2.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_3.CheckedChanged, AddressOf optKeisiki_CheckedChanged

        Call AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
End Class
