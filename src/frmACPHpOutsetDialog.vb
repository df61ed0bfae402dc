' Dialog that edits five plan values (keisiki, heater flag, koutei, haikan, hekW) and reports
' whether the user confirmed them. The caller runs FormLoad to bind the control arrays and
' handlers, then SetArg to seed the values and load PVT_ACPDATA, shows the form, and afterwards
' reads GetEndStatus and GetArg. Each user edit stores the parsed value in its private field and
' in the matching member of PVT_ACPDATA, then reruns CheckKouteisa on the whole record.
' FrmActivateFlag gates every edit handler, so control changes made by SetArg itself are not taken
' as user input.
Option Strict Off
Option Explicit On

Friend Class frmACPHpOutsetDialog
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' mInitCtrlArray fills only slot 2 of each button array.
	''' </summary>
	Public cmdCANCEL(2) As System.Windows.Forms.Button
	Public cmdOK(2) As System.Windows.Forms.Button
	Private PVT_keisiki As Short ''床置き形式
	Private PVT_heater As Short ''補助ヒータの有無
	Private PVT_haikan As Single ''配管長
	Private PVT_koutei As Single ''高低差
	Private PVT_hekW As Single   ''補助ヒータ容量
	''' <summary>
	''' Becomes True only through the OK button; FormLoad resets it to False.
	''' </summary>
	Private PVT_LastCond As Boolean ''終了時の状態
	Private PVT_ACPDATA As typAcp.ACPInformRec
	''' <summary>
	''' Edit handlers act only while this is 1. It stays 0 during seeding and after SetArg gets a
	''' negative check result.
	''' </summary>
	Private FrmActivateFlag As Short
    Public optHeater(1) As RadioButton
    Public optKeisiki(1) As RadioButton

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		PVT_LastCond = False
		Me.Close()
	End Sub


    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		PVT_LastCond = True
		Me.Close()
	End Sub
	
	''' <summary>
	''' Must run before SetArg, because SetArg indexes optKeisiki and optHeater, which stay empty
	''' until mInitCtrlArray fills them.
	''' </summary>
	Public Sub FormLoad()
		PVT_LastCond = False
		FrmActivateFlag = 0
		mInitCtrlArray()
	End Sub

    Public ReadOnly Property GetEndStatus() As Boolean
        Get
            Return PVT_LastCond
        End Get
    End Property
    '''=========================================================================
    ''' <summary>ヒータ使用無の時は入力を無効にする</summary>
    Private Sub SetHeaterEnabled()
        ' Only 0 means no heater; any other stored value, such as 4, enables the kW input.
        If PVT_heater = 0 Then
            txtSHkW.Enabled = False
            txtSHkW.BackColor = SystemColors.Control
            Label1.Enabled = False
            Label2.Enabled = False
        Else
            txtSHkW.BackColor = SystemColors.Window
            txtSHkW.Enabled = True
            Label1.Enabled = True
            Label2.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Returns the last committed values, including a heater flag that SetArg forced to 0.
    ''' </summary>
    Public Sub GetArg(ByRef aKeisiki As Short, ByRef aheater As Short, ByRef akoutei As Single, ByRef ahaikan As Single, ByRef ahekW As Single)
		aKeisiki = PVT_keisiki
		aheater = PVT_heater
		akoutei = PVT_koutei
		ahaikan = PVT_haikan
		ahekW = PVT_hekW
	End Sub
	
	Public Sub SetArg(ByRef aKeisiki As Short, ByRef aheater As Short, ByRef akoutei As Single, ByRef ahaikan As Single, ByRef ahekW As Single)
		Dim ret As Short
		Dim infocode As Short
		
		infocode = 0
		GBLDebugTrace.ZZEnt("SetArg")
		' Cleared first so the Checked assignments below do not trigger the edit handlers.
		FrmActivateFlag = 0
		PVT_keisiki = aKeisiki
		PVT_heater = aheater
		PVT_koutei = akoutei
		PVT_haikan = ahaikan
		PVT_hekW = ahekW
		SetGetSub.GetAcpData(PVT_ACPDATA)
        ' Keisiki 1 selects optKeisiki(0) and 2 selects optKeisiki(1). Any other value indexes
        ' outside the two-element array.
        optKeisiki(PVT_keisiki - 1).Checked = True
        ' Math.Sign maps 0 to optHeater(0) and a positive value such as 4 to optHeater(1).
        optHeater(Math.Sign(PVT_heater)).Checked = True
        txtKoutei.Text = strform(PVT_koutei, 5, 1)
        txtHaikan.Text = strform(PVT_haikan, 3, 0)
        txtSHkW.Text = strform(PVT_hekW, 4, 1)
        ret = CheckKouteisa(Me, PVT_ACPDATA)
		'不可の場合
		If ret < 0 Then
			' The flag stays 0, so the form still shows the seeded values but ignores every later
			' edit.
			infocode = ret
		Else
			
			SetHeaterEnabled()
			' When KeisanKubun is 2, the heater is forced off in both the field and PVT_ACPDATA,
			' and the heater controls are locked. The flag is still 0 here, so setting
			' optHeater(0) does not run its handler.
			If PVT_ACPDATA.Plan.KeisanKubun = 2 Then ''容量から配管長
                optHeater(0).Checked = True   ''２　補助ヒータ無にする
                optHeater(1).Checked = False
                PVT_heater = 0
                PVT_ACPDATA.Plan.Hojo = PVT_heater
                txtSHkW.Enabled = False
                optHeater(0).Enabled = False
                optHeater(1).Enabled = False
            End If
			' Set last, so only edits made after seeding are processed.
			FrmActivateFlag = 1
		End If
		
		GBLDebugTrace.ZZExit("SetArg")
	End Sub
	
    Private Sub txtHaikan_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtHaikan.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = (eventArgs.KeyData \ &H10000)
		' Key code 13 is Enter. It commits the value through the same path as leaving the box,
		' without moving focus.
		If 13 = KeyCode Then
            txtHaikan_Leave(txtHaikan, New System.EventArgs())
		End If
	End Sub

    Private Sub txtHaikan_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHaikan.Leave
        Dim ret As Short

        If FrmActivateFlag = 1 Then

            GBLDebugTrace.ZZStart("frmACPHpOutsetDialog:txtHaikan_LostFocus")

            ret = InputManSub.TextBoxNumInvalidRange(txtHaikan)

            ' The text is read back after the range routine has processed the box, then copied
            ' into the plan record before rechecking.
            PVT_haikan = CSng(txtHaikan.Text)
            PVT_ACPDATA.Plan.haikan = PVT_haikan

            ret = CheckKouteisa(Me, PVT_ACPDATA)

        End If

    End Sub

    Private Sub txtKoutei_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKoutei.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = (eventArgs.KeyData \ &H10000)
        If 13 = KeyCode Then
            txtKoutei_Leave(txtKoutei, New System.EventArgs())
        End If
    End Sub

    Private Sub txtKoutei_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKoutei.Leave
        Dim ret As Short

        If FrmActivateFlag = 1 Then

            GBLDebugTrace.ZZStart("frmACPHpOutsetDialog:txtKoutei_LostFocus")

            ret = InputManSub.TextBoxNumInvalidRange(txtKoutei)

            PVT_koutei = CSng(txtKoutei.Text)
            PVT_ACPDATA.Plan.Kouteisa = PVT_koutei

            ret = CheckKouteisa(Me, PVT_ACPDATA)
        End If

    End Sub

    Private Sub txtSHkW_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSHkW.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = (eventArgs.KeyData \ &H10000)
		
		If 13 = KeyCode Then txtSHkW_Leave(txtSHkW, New System.EventArgs())
		
	End Sub
	
    Private Sub txtSHkW_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSHkW.Leave
        Dim wRet As Short

        If FrmActivateFlag = 1 Then

            ' A failure in this block jumps to the trace routine and leaves the sub without
            ' running CheckKouteisa.
            On Error GoTo ErrorHandler
            GBLDebugTrace.ZZStart("frmACPHpOutsetDialog:txtSHkW_LostFocus")

            wRet = InputManSub.TextBoxNumInvalidRange(txtSHkW)

            PVT_hekW = CSng(txtSHkW.Text)
            ' The heater capacity belongs to the Machine part of the record, unlike the other
            ' inputs, which go to Plan.
            PVT_ACPDATA.Machine.hekW = PVT_hekW

            wRet = CheckKouteisa(Me, PVT_ACPDATA)

        End If
        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub optHeater_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' CheckedChanged fires for both the button that gains the check and the one that loses it.
        ' Acting only on the checked one handles each switch once.
        If (eventSender.Checked) Then

            Dim Index As Short = GetCtrlIndex(eventSender)

            If FrmActivateFlag = 1 Then

                On Error GoTo ErrorHandler
                Dim ret As Short
                GBLDebugTrace.ZZStart("frmACPHpOutsetDialog:optHeater_Click")

                If optHeater(Index).Checked Then
                    ' Index 1 stores 4 and index 0 stores 0. Math.Sign in SetArg maps these back
                    ' to the same buttons.
                    PVT_heater = Index * 4
                    PVT_ACPDATA.Plan.Hojo = PVT_heater
                    ret = CheckKouteisa(Me, PVT_ACPDATA)
                    SetHeaterEnabled()
                End If
            End If
            Exit Sub
ErrorHandler:
            GBLDebugTrace.TraceBack()
        End If
    End Sub

    Private Sub optKeisiki_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If (eventSender.Checked) Then

            Dim Index As Short = GetCtrlIndex(eventSender)

            ' Unlike the heater handler, the trace starts before the flag test, so it also runs
            ' for changes made during seeding.
            On Error GoTo ErrorHandler
            Dim ret As Short
            GBLDebugTrace.ZZStart("frmACPHpOutsetDialog:optKeisiki_Click")

            If FrmActivateFlag = 1 Then

                If optKeisiki(Index).Checked Then
                    ' Index 0 gives keisiki 1 and index 1 gives 2, the inverse of the mapping in
                    ' SetArg.
                    PVT_keisiki = Index + 1
                    PVT_ACPDATA.Plan.Kata = PVT_keisiki
                    ret = CheckKouteisa(Me, PVT_ACPDATA)

                End If

            End If
            Exit Sub

ErrorHandler:
            GBLDebugTrace.TraceBack()

        End If

    End Sub

    Private Sub mInitCtrlArray()

        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        cmdCANCEL(2) = _cmdCANCEL_2
        cmdOK(2) = _cmdOK_2

        optHeater(0) = _optHeater_0
        optHeater(1) = _optHeater_1

        optKeisiki(0) = _optKeisiki_0
        optKeisiki(1) = _optKeisiki_1

        ' Detaching first keeps a repeated FormLoad call from attaching each handler twice.
        ' RemoveHandler does nothing if the handler was not attached.
        RemoveHandler _cmdCANCEL_2.Click, AddressOf cmdCANCEL_Click
        RemoveHandler _cmdOK_2.Click, AddressOf cmdOK_Click
        RemoveHandler _optHeater_0.CheckedChanged, AddressOf optHeater_CheckedChanged
        RemoveHandler _optHeater_1.CheckedChanged, AddressOf optHeater_CheckedChanged
        RemoveHandler _optKeisiki_0.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        RemoveHandler _optKeisiki_1.CheckedChanged, AddressOf optKeisiki_CheckedChanged

        AddHandler _cmdCANCEL_2.Click, AddressOf cmdCANCEL_Click
        AddHandler _cmdOK_2.Click, AddressOf cmdOK_Click
        AddHandler _optHeater_0.CheckedChanged, AddressOf optHeater_CheckedChanged
        AddHandler _optHeater_1.CheckedChanged, AddressOf optHeater_CheckedChanged
        AddHandler _optKeisiki_0.CheckedChanged, AddressOf optKeisiki_CheckedChanged
        AddHandler _optKeisiki_1.CheckedChanged, AddressOf optKeisiki_CheckedChanged

        GBLDebugTrace.ZZExit("mInitCtrlArray")

    End Sub

End Class
