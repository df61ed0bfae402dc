' Dialog that holds four settings (keisiki, heater, koutei, haikan) and re-runs CheckKouteisa
' against PVT_ACPDATA each time one of them is edited. FormLoad must run before SetArg, because
' SetArg indexes optKeisiki and optHeater, which mInitCtrlArray fills. SetArg copies the caller's
' values into the PVT fields and controls, loads PVT_ACPDATA and runs a first check.
' FrmActivateFlag stays 0 until SetArg ends, so the handlers ignore SetArg's own control changes.
' OK or Cancel then records PVT_LastCond and closes; the caller reads the result through
' GetEndStatus and GetArg.
Option Strict Off
Option Explicit On
Friend Class frmACPKuusetDialog
	Inherits System.Windows.Forms.Form
	'**************************************************************************************
	'   ACPKuusetDialog
	'       空冷式の避けられない高低差のある形番をさせるかどうか決める設定画面
	'**************************************************************************************
	
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		' Only the end status differs from OK: the PVT fields keep any edits, so GetArg returns
		' them after Cancel too.
		PVT_LastCond = False
		
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		PVT_LastCond = True
		
		Me.Close()
	End Sub
	
	'==***********************************************************************************
	Public Sub FormLoad()
		
		' Reset so that a form closed without OK reports False.
		PVT_LastCond = False
		
		FrmActivateFlag = 0
		
		' Must come before the optKeisiki lines below, since the control arrays hold no controls
		' until this call.
		Call mInitCtrlArray()
		
        '形式は一旦設置形に固定されている(2020.5.14)
        optKeisiki(0).Visible = False  '室内ｺﾝﾊﾟｸﾄ形は表示しない
		optKeisiki(1).Left = optKeisiki(0).Left
		
	End Sub
	'==***********************************************************************************
	Public Sub GetArg(ByRef aKeisiki As Short, ByRef aheater As Short, ByRef akoutei As Single, ByRef ahaikan As Single)
		' Turns the zero-based radio index back into the one-based value SetArg took; with
		' optKeisiki(1) checked, aKeisiki = 2.
		aKeisiki = PVT_keisiki + 1
		
		aheater = PVT_heater
		
		akoutei = PVT_koutei
		
		ahaikan = PVT_haikan
	End Sub
	'==***********************************************************************************
	Public ReadOnly Property GetEndStatus() As Boolean
		Get
			' True only when OK was the last button pressed since FormLoad.
			GetEndStatus = PVT_LastCond
		End Get
	End Property
    '==***********************************************************************************
    Public Sub SetArg(ByRef aKeisiki As Short, ByRef aheater As Short, ByRef akoutei As Single, ByRef ahaikan As Single)
        Dim aKeisiki_Renamed As Short
        Dim ap As Short

        AppMain.GBLDebugTrace.ZZEnt("SetArg")

        FrmActivateFlag = 0

        ' A keisiki of 2 selects optKeisiki(1); keisiki must be 1 or 2 and heater 0 to 3, or the
        ' Checked lines below index outside the arrays.
        PVT_keisiki = aKeisiki - 1
        PVT_heater = aheater
        PVT_koutei = akoutei
        PVT_haikan = ahaikan

        ' Filled before the first check; the handlers later change its Plan fields in place.
        Call GetAcpData(PVT_ACPDATA)

        ' These assignments raise CheckedChanged, but with FrmActivateFlag at 0 the handlers
        ' change nothing.
        optKeisiki(PVT_keisiki).Checked = True
        optHeater(PVT_heater).Checked = True

        txtKoutei.Text = strform(PVT_koutei, 5, 1)
        txtHaikan.Text = strform(PVT_haikan, 3, 0)
		
		ap = CheckKouteisa(Me, PVT_ACPDATA)
        If ap < 0 Then
            aKeisiki_Renamed = ap
        End If

        ' From here on, every edit goes through the handlers and re-runs the check.
        FrmActivateFlag = 1

        AppMain.GBLDebugTrace.ZZExit("SetArg")
    End Sub
    '==***********************************************************************************
    Private Sub txtHaikan_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtHaikan.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		' Enter applies the value at once through the same path as leaving the box, without moving
		' focus.
		If KeyCode = System.Windows.Forms.Keys.Return Then
			txtHaikan_Leave(txtHaikan, New System.EventArgs())
		End If
	End Sub
	
	Private Sub txtHaikan_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHaikan.Leave
		Dim ap As Short
		
		If FrmActivateFlag = 1 Then
			On Error GoTo ErrorHandler
			
			AppMain.GBLDebugTrace.ZZStart("frmACPKuusetDialog:txtHaikan_LostFocus")
			
			' Whatever this returns, the text is converted next; non-numeric text makes CSng raise
			' and jump to ErrorHandler, leaving PVT_haikan and PVT_ACPDATA unchanged.
			ap = TextBoxNumInvalidRange(txtHaikan)
			PVT_haikan = CSng(txtHaikan.Text)
			
			PVT_ACPDATA.Plan.haikan = PVT_haikan
			ap = CheckKouteisa(Me, PVT_ACPDATA)
			
		End If
		
		' Keeps the normal path from falling into ErrorHandler.
		Exit Sub
ErrorHandler: 
		Call GBLDebugTrace.TraceBack()
	End Sub
	
	Private Sub txtKoutei_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKoutei.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		If KeyCode = System.Windows.Forms.Keys.Return Then
			txtKoutei_Leave(txtKoutei, New System.EventArgs())
		End If
	End Sub
	
	Private Sub txtKoutei_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKoutei.Leave
		Dim ap As Short
		
		If FrmActivateFlag = 1 Then
			On Error GoTo ErrorHandler
			
			AppMain.GBLDebugTrace.ZZStart("frmACPKuusetDialog:txtKoutei_LostFocus")
			
			' As in txtHaikan_Leave, non-numeric text makes CSng raise, so PVT_koutei and
			' Plan.Kouteisa stay as they were.
			ap = TextBoxNumInvalidRange(txtKoutei)
			PVT_koutei = CSng(txtKoutei.Text)
			
			PVT_ACPDATA.Plan.Kouteisa = PVT_koutei
			ap = CheckKouteisa(Me, PVT_ACPDATA)
		End If
		
		Exit Sub
ErrorHandler: 
		Call GBLDebugTrace.TraceBack()
	End Sub
    '==***********************************************************************************
    Private Sub optHeater_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' CheckedChanged fires for both the button being cleared and the one being checked; only
        ' the checked one goes on, so each change runs the check once.
        If eventSender.Checked Then
            Dim Index As Short = GetCtrlIndex(eventSender)
            Dim ap As Short
            If FrmActivateFlag = 1 Then

                On Error GoTo ErrorHandler

                AppMain.GBLDebugTrace.ZZStart("frmACPKuusetDialog:optHeater_Click")

                If optHeater(Index).Checked Then
                    ' The radio position is stored as the heater value itself, both here and in
                    ' Plan.Hojo.
                    PVT_heater = Index
                    PVT_ACPDATA.Plan.Hojo = PVT_heater
                    ap = CheckKouteisa(Me, PVT_ACPDATA)
                End If

            End If

            Exit Sub
ErrorHandler:
            AppMain.GBLDebugTrace.TraceBack()

        End If
    End Sub

    '==***********************************************************************************
    Private Sub optKeisiki_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If eventSender.Checked Then
            Dim Index As Short = GetCtrlIndex(eventSender)
            Dim ap As Short

            On Error GoTo ErrorHandler

            AppMain.GBLDebugTrace.ZZStart("frmACPKuusetDialog:optKeisiki_Click")

            ' Unlike optHeater, the trace starts before the flag test, so it is also logged during
            ' SetArg.
            If FrmActivateFlag = 1 Then

                If optKeisiki(Index).Checked Then
                    PVT_keisiki = Index
                    ' Plan.Kata is one-based, the same form GetArg returns.
                    PVT_ACPDATA.Plan.Kata = PVT_keisiki + 1
                    ap = CheckKouteisa(Me, PVT_ACPDATA)
                End If

            End If

            Exit Sub
ErrorHandler:
            AppMain.GBLDebugTrace.TraceBack()

        End If
    End Sub
    '==***********************************************************************************
    Private Sub mInitCtrlArray()
		
		AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")
		
		' Only element 1 of each button array is filled.
		cmdCANCEL(1) = _cmdCANCEL_1
		cmdOK(1) = _cmdOK_1
		
		optHeater(0) = _optHeater_0
		optHeater(1) = _optHeater_1
		optHeater(2) = _optHeater_2
		optHeater(3) = _optHeater_3
		
		optKeisiki(0) = _optKeisiki_0
		optKeisiki(1) = _optKeisiki_1
		
		' Detaching first means a repeated call never attaches a handler twice; removing a handler
		' that is not attached does nothing.
		RemoveHandler _cmdCANCEL_1.Click, AddressOf cmdCANCEL_Click
		RemoveHandler _cmdOK_1.Click, AddressOf cmdOK_Click
		RemoveHandler _optHeater_0.CheckedChanged, AddressOf optHeater_CheckedChanged
		RemoveHandler _optHeater_1.CheckedChanged, AddressOf optHeater_CheckedChanged
		RemoveHandler _optHeater_2.CheckedChanged, AddressOf optHeater_CheckedChanged
		RemoveHandler _optHeater_3.CheckedChanged, AddressOf optHeater_CheckedChanged
		RemoveHandler _optKeisiki_0.CheckedChanged, AddressOf optKeisiki_CheckedChanged
		RemoveHandler _optKeisiki_1.CheckedChanged, AddressOf optKeisiki_CheckedChanged
		AddHandler _cmdCANCEL_1.Click, AddressOf cmdCANCEL_Click
		AddHandler _cmdOK_1.Click, AddressOf cmdOK_Click
		AddHandler _optHeater_0.CheckedChanged, AddressOf optHeater_CheckedChanged
		AddHandler _optHeater_1.CheckedChanged, AddressOf optHeater_CheckedChanged
		AddHandler _optHeater_2.CheckedChanged, AddressOf optHeater_CheckedChanged
		AddHandler _optHeater_3.CheckedChanged, AddressOf optHeater_CheckedChanged
		AddHandler _optKeisiki_0.CheckedChanged, AddressOf optKeisiki_CheckedChanged
		AddHandler _optKeisiki_1.CheckedChanged, AddressOf optKeisiki_CheckedChanged
		
		AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")
	End Sub
	
	'==***********************************************************************************
	'== private 変数宣言
	'==***********************************************************************************

    '画面ﾚｲｱｳﾄ用の変数
    '形式
    Dim PVT_keisiki As Short
    '接続ヒーター
    Dim PVT_heater As Short
    '工程差
    Dim PVT_koutei As Single
    '配管相当長
    Dim PVT_haikan As Single

    ''' <summary>
    ''' Set only by FormLoad, cmdOK and cmdCANCEL.
    ''' </summary>
    Private PVT_LastCond As Boolean

    Private PVT_ACPDATA As typAcp.ACPInformRec

    ''' <summary>
    ''' 0 while values are being loaded, 1 once SetArg has finished; the handlers act only at 1.
    ''' </summary>
    Dim FrmActivateFlag As Short

	Public cmdCANCEL(1) As System.Windows.Forms.Button
	Public cmdOK(1) As System.Windows.Forms.Button
	''' <summary>
	''' Index 0 to 3, matching the heater values SetArg and GetArg pass.
	''' </summary>
	Public optHeater(3) As System.Windows.Forms.RadioButton
	Public optKeisiki(1) As System.Windows.Forms.RadioButton
End Class
