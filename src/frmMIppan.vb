' A maintenance form for a location's outdoor conditions, shown as an MDI child of frmACE: a
' location combo box filled from the outdoor records, and a grid of db, rh, h and x values with
' four rows held in the so arrays and a fifth row in the wo fields. FormLoad copies the shared
' parameters from RoomFukaInp into four private working copies. Location changes, grid edits,
' Reset and the dry-bulb calculation dialog update only those copies, recompute the dependent
' values and redraw the grid through spdSetOnshitudo. OK writes the copies back with
' gSetBukkenParamData and has frmEditRoom reread them; Cancel closes without writing anything
' back.
Option Strict Off
Option Explicit On

Partial Friend Class frmMIppan
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Set by every editing path (location change, grid edit, Reset, accepted dialog); OK copies it
	''' to RoomFukaInp.KakushitsuFukaModifiedFlag, and Cancel clears it.
	''' </summary>
	Private PVTmodifiedFlag As Boolean
	''' <summary>
	''' True from the end of FormLoad until the first FormActivate; while set, the combo handler
	''' returns at once, so setting SelectedIndex during load does not reload the outdoor record
	''' over the saved values.
	''' </summary>
	Private PVTloadEndFlag As Boolean
	Private PVTparentFrm As Object
	
	''' <summary>
	''' The four working copies below are filled by gGetBukkenParamData in FormLoad and are written
	''' back only by cmdOK_Click.
	''' </summary>
	Private PVT_SOLDEVO_Bukken As Typ_Bukken.SOLDEVO_BukkenKanriManage
	Private PVT_Mech_Bukken As Typ_Bukken.Mech_BukkenKanriManage
	Private PVT_Mech_PlanCondMan As Typ_PlanCond.PlanConditionManage
	Private PVT_Bukken As typAce.Ace_BukkenInformRec
	
	''' <summary>
	''' Stays True until InitializeComponent returns, so Resize events raised while the designer
	''' code sizes the form skip the layout code.
	''' </summary>
	Private IsInitializing As Boolean = True
    ''' <summary>
    ''' Makes DPI scaling run once, even if FormLoad is called again on the same instance.
    ''' </summary>
    Private PVTDPIResize As Boolean = False

    Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer


    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' The base constructor and InitializeComponent must run before the MDI parent is assigned;
        ' showing frmACE here makes the child form's container visible.
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        IsInitializing = False
        'MDI親フォームの設定
        Me.MdiParent = frmACE
        frmACE.Show()

    End Sub

    ''' <summary>
    ''' Intercepts window creation to change the new window's style before the base class processes
    ''' the message.
    ''' </summary>
    Protected Overloads Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Const WM_CREATE As Integer = &H1

        Select Case m.Msg

            Case WM_CREATE
                Dim Style As System.UInt32
                ' Reads the window long at index -16 and writes it back with the &HC00000 bits
                ' cleared, so the form is created without those style bits.
                Style = GetWindowLongW(Me.Handle, -16)
                SetWindowLongW(Me.Handle, -16, Style And (Not &HC00000))

        End Select

        ' Every message, including WM_CREATE, still reaches the base procedure after the style
        ' change.
        MyBase.WndProc(m)

    End Sub

	''' <summary>
	''' Forwards resize events to Resize_Renamed once construction has finished; any error is passed
	''' to the trace and not raised.
	''' </summary>
	Private Sub frmMIppan_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		
		On Error GoTo Form_Resize_Error
		
		GBLDebugTrace.ZZStart("frmMIppan:Form_Resize") 
		
		If IsInitializing Then
			Exit Sub
		End If
		
		Call Resize_Renamed()

		GBLDebugTrace.ZZExit("frmMIppan:Form_Resize") 
		
        Exit Sub
		
Form_Resize_Error: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Order matters: the control array must exist before the combo is filled, the working copies
	''' must be loaded before the selection is set, and the grid must be set up before it is filled.
	''' </summary>
	Public Sub FormLoad()
		
		Dim Oodor As typMech1.OUTDOOR
		Dim ChimeiRec As Short
		Dim Chimei As String
		
		On Error GoTo Form_Load_Error
		
		GBLDebugTrace.ZZStart("frmMIppan:Form_Load") 

        ' Creates cboChimei(0) and attaches its handler; the combo calls further down would fail
        ' without this.
        Call mInitCtrlArray()

        If PVTDPIResize = False Then
            DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If

		' The structures are initialized before use, presumably so their array fields can be read
		' and written.
		PVT_Mech_Bukken.Initialize
		PVT_Mech_PlanCondMan.Initialize
		Oodor.Initialize
		
		PVTmodifiedFlag = False
		' Set before SelectedIndex is assigned further down, so the SelectedIndexChanged handler
		' that fires there returns immediately.
		PVTloadEndFlag = True
		
		Call RoomFukaInp.gGetBukkenParamData(PVT_SOLDEVO_Bukken, PVT_Mech_Bukken, PVT_Mech_PlanCondMan, PVT_Bukken)
		
		cboChimei(0).Items.Clear()
		
		Call FILODOR.ODOOROPEN()

        ' Reads records 1 through 80 and adds each record's NDIR text in order, so combo index i
        ' always corresponds to record i + 1.
        For ChimeiRec = 1 To 80 '最大レコード再取得
            Call FILODOR.ODOORGET(ChimeiRec, Oodor)

            Chimei = Oodor.NDIR
            cboChimei(0).Items.Add(CObj(Chimei))
        Next ChimeiRec

        Call FILODOR.ODOORCLOSE()

        ' CHIMEInum is one-based: a value of 5 selects index 4 (record 5), and a value of 0 gives
        ' -1, which leaves nothing selected and disables Reset.
        cboChimei(0).SelectedIndex = PVT_Mech_Bukken.CHIMEInum - 1
		If cboChimei(0).SelectedIndex < 0 Then
			cmdReset.Enabled = False
		Else
			cmdReset.Enabled = True
		End If
		
        Call spdInitOnshitudo()
        ' Season 3 with intOutIn 1 writes all five grid rows from the loaded values.
        Call spdSetOnshitudo(3, 1)
        Call setSPDDefaultCursor(spdOnshitudo)
        spdOnshitudo_Sheet1.SheetCornerHorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.SystemColors.WindowFrame)
        spdOnshitudo_Sheet1.SheetCornerVerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.SystemColors.WindowFrame)

        Call setSPDInputMap(spdOnshitudo)
        Call spdInitFor5_0J(Me, Me.Name)
        spdOnshitudo.RetainSelectionBlock = False
		
		GBLDebugTrace.ZZExit("frmMIppan:Form_Load") 
		
		Exit Sub
		
Form_Load_Error: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Runs on each activation; only the first one clears PVTloadEndFlag, and from then on location
	''' changes in the combo are live.
	''' </summary>
	Public Sub FormActivate()
		
		
		On Error GoTo Form_Activate_Error
		
		GBLDebugTrace.ZZStart("frmMIppan.Activate") 
		
		frmACE.Enabled_NO_OVERWRITE
		
		If PVTloadEndFlag = True Then
			
			PVTloadEndFlag = False
			Call spdOnshitudo.BringToFront()
		End If
		
		Call Resize_Renamed
		
		' Processes pending messages so the layout is done before frmACE's MDI interaction is
		' enabled again.
		System.Windows.Forms.Application.DoEvents()
		frmACE.MDIEnabled = True
		
		cboChimei(0).Focus()
		
		GBLDebugTrace.ZZExit("frmMIppan.Activate") 
		
		Exit Sub
		
Form_Activate_Error: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Closes without calling gSetBukkenParamData, so every change made in this form is discarded.
	''' </summary>
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		
		On Error GoTo cmdCANCEL_Click_Error
		
		GBLDebugTrace.ZZStart("frmMIppan:cmdCANCEL_Click") 
		
		Call frmEditRoom.EndChildForm(True)
		
		PVTmodifiedFlag = False
		Me.Close()
		
		GBLDebugTrace.ZZExit("frmMIppan:cmdCANCEL_Click") 
		
		Exit Sub
		
cmdCANCEL_Click_Error: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Commits the working copies: stores the selected location, derives sngTo, writes everything
	''' back to RoomFukaInp, has frmEditRoom reread it, then closes.
	''' </summary>
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
			
		Dim ChimeiRec As Short
		
		On Error GoTo cmdOK_Click_Error
		
		GBLDebugTrace.ZZStart("frmMIppan:cmdOK_Click") 
		
		frmACE.MDIEnabled = False
		
        ' SelectedIndex -1 gives CHIMEInum 0, in which case NDIR keeps its previous text.
        PVT_Mech_Bukken.CHIMEInum = cboChimei(0).SelectedIndex + 1
        If PVT_Mech_Bukken.CHIMEInum > 0 Then PVT_Mech_Bukken.NDIR = cboChimei(0).Items(PVT_Mech_Bukken.CHIMEInum - 1).ToString

        ' sngTo becomes the largest of the four soDB values; for example, 30.1, 33.5, 32.0 and
        ' 29.8 give 33.5.
        PVT_Bukken.sngTo = PVT_Mech_PlanCondMan.soDB(0)
		For ChimeiRec = 1 To 3
            If PVT_Bukken.sngTo < PVT_Mech_PlanCondMan.soDB(ChimeiRec) Then
                PVT_Bukken.sngTo = PVT_Mech_PlanCondMan.soDB(ChimeiRec)
            End If
		Next ChimeiRec
		
		
		' Must run before frmEditRoom.gGetBukkenParamData, which reads the values stored here.
		Call RoomFukaInp.gSetBukkenParamData(PVT_SOLDEVO_Bukken, PVT_Mech_Bukken, PVT_Mech_PlanCondMan, PVT_Bukken)
		Call frmEditRoom.gGetBukkenParamData()
		
		If PVTmodifiedFlag Then
			RoomFukaInp.KakushitsuFukaModifiedFlag = True
		End If
		
		Call frmEditRoom.EndChildForm(True)
		Me.Close()
		frmACE.MDIEnabled = True
		
		
		GBLDebugTrace.ZZExit("frmMIppan:cmdOK_Click") 
		
		Exit Sub
		
cmdOK_Click_Error: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	Private Sub cmdRESET_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReset.Click
		
		On Error GoTo cmdRESET_Click_Error
		
		GBLDebugTrace.ZZStart("frmMIppan:cmdRESET_Click") 
        ' Answering No leaves the form unchanged and the modified flag untouched.
        If MsgBox("屋外条件を初期値に戻します。よろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton1, Me.Text) = MsgBoxResult.No Then Exit Sub

        ' ResetOnshitudo clears every soInpFlg and chgFlagWo, so the Recalc_oh call that follows
        ' recomputes no row and the record's stored values are shown as they are.
        ResetOnshitudo()
        Call Recalc_oh()
        Call spdSetOnshitudo(3, 1)
		
		PVTmodifiedFlag = True
		
		GBLDebugTrace.ZZExit("frmMIppan:cmdRESET_Click") 
		
		Exit Sub
		
cmdRESET_Click_Error: 
		GBLDebugTrace.TraceBack()
	End Sub
	
    ''' <summary>
    ''' Passes the four soDB values and sDB2 to the frmCalcODB dialog; if the dialog reports
    ''' success, stores the returned values and marks all four rows as entered, so their dependent
    ''' values are recomputed.
    ''' </summary>
    Private Sub cmdOutDBCalc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOutDBCalc.Click
		
		Dim state As Boolean
		Dim coef(4) As Single
		Dim hourDB(4) As Single
		Dim odbParam(2) As Single
		Dim ChimeiRec As Short
		
		On Error GoTo cmdOutDBCalc_Click_Error
		
		GBLDebugTrace.ZZStart("frmMIppan:cmdOutDBCalc_Click") 
		
		' Indexes 1 to 4 are used, which match the one-based hourDB copy of soDB(0) to soDB(3);
		' index 0 is never set.
		coef(1) = 0.556
		coef(2) = 0.921
		coef(3) = 0.988
		coef(4) = 0.876
		
		For ChimeiRec = 1 To 4
            hourDB(ChimeiRec) = PVT_Mech_PlanCondMan.soDB(ChimeiRec - 1)
		Next ChimeiRec
		
        odbParam(2) = PVT_Mech_Bukken.sDB2
        ' Hiding and reloading the dialog before SetParam starts each use from a fresh load.
        frmCalcODB.Hide()
        frmCalcODB.FormLoad()
		Call frmCalcODB.SetParam(coef, hourDB, odbParam)
        frmCalcODB.ShowDialog()
        frmCalcODB.GetParam(state, coef, hourDB, odbParam)
		' When state is False, nothing is copied back and the flag stays unchanged; the dialog is
		' closed in either case.
		If state = True Then
            For ChimeiRec = 1 To 4
                PVT_Mech_PlanCondMan.soDB(ChimeiRec - 1) = hourDB(ChimeiRec)
                ' A flag of 1 makes Recalc_oh and Recalc_h recompute this row from its db and x.
                PVT_Mech_PlanCondMan.soInpFlg(ChimeiRec - 1) = 1
            Next ChimeiRec
            PVT_Mech_Bukken.sDB2 = odbParam(2)
			Call Recalc_oh()
			' intOutIn 3 has bit 1 set, so spdSetOnshitudo treats it like 1 and redraws all five
			' rows.
			Call spdSetOnshitudo(3, 3)
			
			PVTmodifiedFlag = True
		End If
        frmCalcODB.Close()
		
		GBLDebugTrace.ZZExit("frmMIppan:cmdOutDBCalc_Click") 
		
		Exit Sub
		
cmdOutDBCalc_Click_Error: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' For each so row whose soInpFlg is 1, and for the wo row when chgFlagWo is 1, derives h from
	''' db and x with Cal_h.Calh, rh with Cal_h.Cal_RHx, and WB with Aircd.CalxWB; rh and WB are
	''' rounded with Round.AROUND using 1 and 10.
	''' </summary>
	Private Sub Recalc_oh()
		
		Dim nn As Short
		Dim dbT As Single
		Dim RhT As Single
		Dim xT As Single
		Dim WbT As Single
		Dim state As Boolean
		
		On Error GoTo Recalc_oh_Error
		
		GBLDebugTrace.ZZEnt("frmMIppan.Recalc_oh") 
		
		For nn = 1 To 4
			
            If PVT_Mech_PlanCondMan.soInpFlg(nn - 1) = 1 Then
                PVT_Mech_PlanCondMan.soH(nn - 1) = Cal_h.Calh(PVT_Mech_PlanCondMan.soDB(nn - 1), PVT_Mech_PlanCondMan.soX(nn - 1))
                dbT = PVT_Mech_PlanCondMan.soDB(nn - 1)
                xT = PVT_Mech_PlanCondMan.soX(nn - 1)
                Call Cal_h.Cal_RHx(dbT, xT, RhT)
                PVT_Mech_PlanCondMan.soRH(nn - 1) = Round.AROUND(RhT, 1)
                ' The success value returned by CalxWB is not checked; WbT is stored whatever it
                ' returns.
                state = Aircd.CalxWB(dbT, xT, WbT)
                PVT_Mech_PlanCondMan.soWB(nn - 1) = Round.AROUND(WbT, 10)
            End If
		Next nn
		
		If PVT_Mech_PlanCondMan.chgFlagWo = 1 Then 
			PVT_Mech_PlanCondMan.woH = Cal_h.Calh(PVT_Mech_PlanCondMan.woDB, PVT_Mech_PlanCondMan.woX)
            dbT = PVT_Mech_PlanCondMan.woDB
            xT = PVT_Mech_PlanCondMan.woX
            Call Cal_h.Cal_RHx(dbT, xT, RhT)
            PVT_Mech_PlanCondMan.woRH = Round.AROUND(RhT, 1)
            state = Aircd.CalxWB(dbT, xT, WbT)
            PVT_Mech_PlanCondMan.woWB = Round.AROUND(WbT, 10)
		End If
		
		GBLDebugTrace.ZZExit("frmMIppan.Recalc_oh") 
		
		Exit Sub
		
Recalc_oh_Error: 
		GBLDebugTrace.TraceBack()
	End Sub
	
    ''' <summary>
    ''' Wired up in mInitCtrlArray rather than through Handles; the control index comes from the
    ''' sender.
    ''' </summary>
    Private Sub cboChimei_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim kari_kind As Short
		
		'地名
		'------------------------------------------------------------------------------------
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
		
		On Error GoTo cboChimei_Click_Error
		
		GBLDebugTrace.ZZStart("frmMIppan:cboChimei_Click") 
		
		' Skips programmatic selection changes made during FormLoad and before the first
		' activation.
		If PVTloadEndFlag = True Then Exit Sub
		
		Select Case Index
			
			Case 0
				
				' Reloads every outdoor value from the newly selected location's record,
				' discarding edits made in the grid.
				Call ResetOnshitudo()
				
				'屋外仕上げ計算
				kari_kind = 0
				' Recalc_h recomputes only rows that are flagged, and ResetOnshitudo has just
				' cleared those flags, so the h values from the record stay as they are.
				Call Recalc_h(kari_kind)
				
				'表示関連
				Call spdSetOnshitudo(3, 1)
				
				If cboChimei(0).SelectedIndex < 0 Then
					cmdReset.Enabled = False
				Else
					cmdReset.Enabled = True
				End If
				
		End Select
		
		' Set for any control index, not only index 0.
		PVTmodifiedFlag = True
		
		GBLDebugTrace.ZZExit("frmMIppan:cboChimei_Click") 
		
		Exit Sub
		
cboChimei_Click_Error: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Copies the outdoor record for the current combo selection into the working copies. The
	''' record's rh, WB and h values are used as stored rather than recomputed, so the input flags
	''' are cleared.
	''' </summary>
	Private Sub ResetOnshitudo()
		
		Dim Oodor As typMech1.OUTDOOR
		Dim ChimeiRec As Short
        Dim ido(4) As Single

		On Error GoTo ResetOnshitudo_Error
		
		GBLDebugTrace.ZZEnt("frmMIppan.ResetOnshitudo") 

        '室外環境
        '------------------------------------------------------------------------------------

        Call Oodor.Initialize()

        Call FILODOR.ODOOROPEN()
        ' The record number is SelectedIndex + 1, following the combo's fill order in FormLoad.
        Call FILODOR.ODOORGET(CShort(cboChimei(0).SelectedIndex + 1), Oodor)

        Call FILODOR.ODOORCLOSE()

        PVT_Mech_Bukken.sDB2 = Oodor.sDB2
		For ChimeiRec = 0 To 3
			PVT_Mech_Bukken.sx(ChimeiRec) = Oodor.sx(ChimeiRec)
		Next ChimeiRec
		PVT_Mech_Bukken.ST = Oodor.Ts
		
		PVT_Mech_Bukken.nsWIN = Oodor.nsWIN
		
		PVT_Mech_Bukken.wDB = Oodor.wDB
		PVT_Mech_Bukken.wX = Oodor.wX
		PVT_Mech_Bukken.nwWIN = Oodor.nwWIN
		
        ido(1) = 0.556
        ido(2) = 0.921
        ido(3) = 0.988
        ido(4) = 0.876
		
		For ChimeiRec = 0 To 3
			PVT_Mech_PlanCondMan.soDB(ChimeiRec) = Oodor.SDB(ChimeiRec)
		Next ChimeiRec
		For ChimeiRec = 0 To 3
			' The so x values come from the sx values that were copied from the record just above.
			PVT_Mech_PlanCondMan.soX(ChimeiRec) = PVT_Mech_Bukken.sx(ChimeiRec)
		Next ChimeiRec
		
		PVT_Mech_PlanCondMan.woDB = PVT_Mech_Bukken.wDB
		PVT_Mech_PlanCondMan.woX = PVT_Mech_Bukken.wX
		
		For ChimeiRec = 1 To 4
            PVT_Mech_PlanCondMan.soRH(ChimeiRec - 1) = Oodor.srh(ChimeiRec - 1)
            PVT_Mech_PlanCondMan.soWB(ChimeiRec - 1) = Oodor.sWB(ChimeiRec - 1)
            PVT_Mech_PlanCondMan.soH(ChimeiRec - 1) = Oodor.sh(ChimeiRec - 1)
            ' Zero marks the row as holding record values, so recalculation skips it until the
            ' user edits it.
            PVT_Mech_PlanCondMan.soInpFlg(ChimeiRec - 1) = 0
		Next ChimeiRec
		
		PVT_Mech_PlanCondMan.chgFlagSo = 1
		' chgFlagSo is set and chgFlagWo cleared, which causes the wo row to be treated as holding
		' record values.
		PVT_Mech_PlanCondMan.chgFlagWo = 0 
		
		PVT_Mech_PlanCondMan.woRH = Oodor.wrh
		PVT_Mech_PlanCondMan.woH = Oodor.wH
		PVT_Mech_PlanCondMan.woWB = Oodor.wWB
		
		' sngTo is the maximum of the four reset soDB values, as in cmdOK_Click; sngTo8 takes the
		' record's Ts.
		PVT_Bukken.sngTo = PVT_Mech_PlanCondMan.soDB(0)
		For ChimeiRec = 2 To 4
			If PVT_Bukken.sngTo < PVT_Mech_PlanCondMan.soDB(ChimeiRec - 1) Then
				PVT_Bukken.sngTo = PVT_Mech_PlanCondMan.soDB(ChimeiRec - 1)
			End If
		Next ChimeiRec
		
		PVT_Bukken.sngTo8 = PVT_Mech_Bukken.ST
		
		GBLDebugTrace.ZZExit("frmMIppan.ResetOnshitudo") 
		
		Exit Sub
		
ResetOnshitudo_Error: 
		GBLDebugTrace.TraceBack()
	End Sub
	
    ''' <summary>
    ''' Validates one edited cell, stores it in the so row (rows 0 to 3) or the wo row (row 4),
    ''' recomputes the values that depend on it, and redraws only that part of the grid.
    ''' </summary>
    Private Sub spdOnshitudo_Change(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdOnshitudo.Change

        Dim val1 As String
        Dim sRet As String
        Dim db1 As Single
        Dim x1 As Single
        Dim RH1 As Single
        Dim WB1 As Single
        Dim ChimeiRec As Short
        Dim season As Short
        Dim intOutIn As Short
        Dim state As Boolean

        On Error GoTo spdOnshitudo_Change_Error

        GBLDebugTrace.ZZStart("frmMIppan:spdOnshitudo_Change")

        val1 = spdOnshitudo_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text

        ' Text that cannot be converted makes CDbl raise an error, which jumps to the trace
        ' handler before anything is stored.
        sRet = Strf_.ChgVal(val1)

        val1 = CStr(CDbl(sRet))

        ' Columns 1 to 5 and 6 to 10 (one-based) get the same clamping. db is held to -30..50
        ' (entering 55 stores 50), rh to 0..100, and x to 0..0.1. With Option Strict Off, the
        ' string val1 is compared as a number.
        Select Case eventArgs.Column + 1

            Case 1, 6 'db
                If val1 < -30 Then val1 = CStr(-30)
                If val1 > 50 Then val1 = CStr(50)
                val1 = CStr(Round.DROUND(CDbl(val1), 10))

            Case 2, 7 'rh
                If val1 < 0 Then val1 = CStr(0)
                If val1 > 100 Then val1 = CStr(100)
                val1 = CStr(Round.AROUND(CSng(val1), 1))

            Case 3, 8 'h
            Case 4, 9 'x
                If val1 < 0 Then val1 = CStr(0)
                If val1 > 0.1 Then val1 = CStr(0.1)
                val1 = CStr(Round.DROUND(CDbl(val1), 10000))

            Case 5, 10
        End Select

        ' Only columns 1, 2 and 4 (db, rh, x) are stored; an edit to h or to columns 5 to 10
        ' stores nothing, but the row's flags are still set below.
        Select Case eventArgs.Column + 1
            Case 1, 2, 3, 4
                Select Case eventArgs.Column + 1
                    Case 1
                        Select Case eventArgs.Row + 1
                            Case 1, 2, 3, 4
                                PVT_Mech_PlanCondMan.soDB(eventArgs.Row) = CSng(val1)
                            Case 5
                                PVT_Mech_PlanCondMan.woDB = CSng(val1)
                        End Select
                    Case 2
                        Select Case eventArgs.Row + 1
                            Case 1, 2, 3, 4
                                PVT_Mech_PlanCondMan.soRH(eventArgs.Row) = CSng(val1)
                            Case 5
                                PVT_Mech_PlanCondMan.woRH = CSng(val1)
                        End Select
                    Case 3
                    Case 4
                        Select Case eventArgs.Row + 1
                            Case 1, 2, 3, 4
                                PVT_Mech_PlanCondMan.soX(eventArgs.Row) = CSng(val1)
                            Case 5
                                PVT_Mech_PlanCondMan.woX = CSng(val1)
                        End Select
                End Select

                '絶対湿度を計算する
                Select Case eventArgs.Column + 1
                    ' A db or rh edit derives x from db and rh with CalRHx (rounded with factor
                    ' 10000), then WB from db and x.
                    Case 1, 2
                        Select Case eventArgs.Row + 1
                            Case 1, 2, 3, 4
                                db1 = PVT_Mech_PlanCondMan.soDB(eventArgs.Row)
                                RH1 = PVT_Mech_PlanCondMan.soRH(eventArgs.Row)
                                Call Aircd.CalRHx(db1, RH1, x1)
                                PVT_Mech_PlanCondMan.soX(eventArgs.Row) = Round.AROUND(x1, 10000)
                                state = Aircd.CalxWB(db1, x1, WB1)
                                PVT_Mech_PlanCondMan.soWB(eventArgs.Row) = Round.AROUND(WB1, 10)
                            Case 5
                                db1 = PVT_Mech_PlanCondMan.woDB
                                RH1 = PVT_Mech_PlanCondMan.woRH
                                Call Aircd.CalRHx(db1, RH1, x1)
                                PVT_Mech_PlanCondMan.woX = Round.AROUND(x1, 10000)
                                state = Aircd.CalxWB(db1, PVT_Mech_PlanCondMan.woX, WB1)
                                PVT_Mech_PlanCondMan.woWB = Round.AROUND(WB1, 10)
                        End Select
                    ' An x edit keeps x and derives rh and WB from db and x instead.
                    Case 4
                        Select Case eventArgs.Row + 1
                            Case 1, 2, 3, 4
                                For ChimeiRec = 1 To 4
                                    If ChimeiRec = eventArgs.Row + 1 Then
                                        db1 = PVT_Mech_PlanCondMan.soDB(ChimeiRec - 1)
                                        x1 = PVT_Mech_PlanCondMan.soX(ChimeiRec - 1)
                                        Call Cal_h.Cal_RHx(db1, x1, RH1)
                                        PVT_Mech_PlanCondMan.soRH(ChimeiRec - 1) = Round.AROUND(RH1, 1)
                                        state = Aircd.CalxWB(db1, x1, WB1)
                                        PVT_Mech_PlanCondMan.soWB(ChimeiRec - 1) = Round.AROUND(WB1, 10)
                                    End If
                                Next ChimeiRec

                            Case 5
                                db1 = PVT_Mech_PlanCondMan.woDB
                                x1 = PVT_Mech_PlanCondMan.woX
                                Call Cal_h.Cal_RHx(db1, x1, RH1)
                                PVT_Mech_PlanCondMan.woRH = Round.AROUND(RH1, 1)
                                state = Aircd.CalxWB(db1, x1, WB1)
                                PVT_Mech_PlanCondMan.woWB = Round.AROUND(WB1, 10)
                        End Select
                End Select

                Select Case eventArgs.Row + 1
                    Case 1, 2, 3, 4
                        PVT_Mech_PlanCondMan.chgFlagSo = 1
                        ' The row is marked as entered, so this and later recalculations recompute
                        ' its h from the user's values rather than keeping the record's.
                        PVT_Mech_PlanCondMan.soInpFlg(eventArgs.Row) = 1

                    Case 5
                        PVT_Mech_PlanCondMan.chgFlagWo = 1
                End Select
        End Select


        ' Updates h for every flagged row after the db, rh or x change.
        Call Recalc_h(0)

        ' Rows 1 to 4 redraw the so block (season 1); row 5 redraws only the wo row (season 2).
        If eventArgs.Row + 1 <= 4 Then
            season = 1
        Else
            season = 2
        End If
        intOutIn = 1
        Call spdSetOnshitudo(season, intOutIn)

        PVTmodifiedFlag = True

        GBLDebugTrace.ZZExit("frmMIppan:spdOnshitudo_Change")

        Exit Sub

spdOnshitudo_Change_Error:

        GBLDebugTrace.TraceBack()
    End Sub
	
    ''' <summary>
    ''' These four grid handlers keep the input method switched off, so numeric entry in the grid
    ''' and its editing control is not converted.
    ''' </summary>
    Private Sub spdOnshitudo_EditModeOff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdOnshitudo.EditModeOff
        On Error GoTo spdOnshitudo_EditModeOff_Error
        GBLDebugTrace.ZZStart("frmMIppan:spdOnshitudo_EditModeOff")
        Me.spdOnshitudo.ImeMode = System.Windows.Forms.ImeMode.Off
        GBLDebugTrace.ZZExit("frmMIppan:spdOnshitudo_EditModeOff")
        Exit Sub
spdOnshitudo_EditModeOff_Error:
        GBLDebugTrace.TraceBack()
    End Sub
	
    Private Sub spdOnshitudo_EditModeOn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdOnshitudo.EditModeOn
        On Error GoTo spdOnshitudo_EditModeOn_Error
        GBLDebugTrace.ZZStart("frmMIppan:spdOnshitudo_EditModeOn")
        Me.spdOnshitudo.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
        GBLDebugTrace.ZZExit("frmMIppan:spdOnshitudo_EditModeOn")
        Exit Sub
spdOnshitudo_EditModeOn_Error:
        GBLDebugTrace.TraceBack()
    End Sub
	
    Private Sub spdOnshitudo_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdOnshitudo.GotFocus
        On Error GoTo spdOnshitudo_GotFocus_Error
        GBLDebugTrace.ZZStart("frmMIppan:spdOnshitudo_GotFocus")
        Me.spdOnshitudo.ImeMode = System.Windows.Forms.ImeMode.Off
        GBLDebugTrace.ZZExit("frmMIppan:spdOnshitudo_GotFocus")
        Exit Sub
spdOnshitudo_GotFocus_Error:
        GBLDebugTrace.TraceBack()
    End Sub
	
    Private Sub spdOnshitudo_LeaveCell(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdOnshitudo.LeaveCell
        On Error GoTo spdOnshitudo_LeaveCell_Error
        GBLDebugTrace.ZZStart("frmMIppan:spdOnshitudo_LeaveCell")
        Me.spdOnshitudo.ImeMode = System.Windows.Forms.ImeMode.Off
        GBLDebugTrace.ZZExit("frmMIppan:spdOnshitudo_LeaveCell")
        Exit Sub
spdOnshitudo_LeaveCell_Error:
        GBLDebugTrace.TraceBack()
    End Sub
	
	''' <summary>
	''' Only kinds 0 and 2 do anything, and only h is recomputed: rh and WB are left as they are.
	''' kind is passed ByRef but never changed.
	''' </summary>
	Private Sub Recalc_h(ByRef kind As Short)
		
		'En
		'------------------------------------------------------------------------------------
		Dim i As Short
		
		On Error GoTo Recalc_h_Error
		
		GBLDebugTrace.ZZEnt("frmMIppan.Recalc_h") 
		'
        If kind = 0 Or kind = 2 Then 'すべてのh再計算
            For i = 1 To 4
                If PVT_Mech_PlanCondMan.soInpFlg(i - 1) = 1 Then
                    PVT_Mech_PlanCondMan.soH(i - 1) = Cal_h.Calh(PVT_Mech_PlanCondMan.soDB(i - 1), PVT_Mech_PlanCondMan.soX(i - 1))
                End If
            Next 
            If PVT_Mech_PlanCondMan.chgFlagWo = 1 Then 
                PVT_Mech_PlanCondMan.woH = Cal_h.Calh(PVT_Mech_PlanCondMan.woDB, PVT_Mech_PlanCondMan.woX)
            End If
        End If
		
		GBLDebugTrace.ZZExit("frmMIppan.Recalc_h") 
		
		Exit Sub
		
Recalc_h_Error: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	
	''' <summary>
	''' Both arguments are bit masks: intOutIn needs bit 1, season bit 1 writes rows 0 to 3 and
	''' season bit 2 writes row 4, so season 3 writes all five rows.
	''' </summary>
	Private Sub spdSetOnshitudo(ByRef season As Short, ByRef intOutIn As Short)
		Dim CLIP As String
		Dim i As Short
		Dim err As Boolean
		
        On Error GoTo spdSetOnshitudo_Error

        GBLDebugTrace.ZZEnt("frmMIppan.spdSetOnshitudo")

        '
        err = False
        '初期化バグ対応 2017/2/10
        spdOnshitudo.SuspendLayout()
        'ＤＢセット
        If (intOutIn And 1) = 1 Then
            ' Each row becomes one tab-separated string of db, rh, h and x, formatted by strform,
            ' and is pasted into columns 0 to 3 of that grid row.
            If (season And 1) = 1 Then
                For i = 1 To 4
                    CLIP = ""
                    ' A db outside -30..50 is displayed as the bound, but the stored value is not
                    ' changed.
                    If PVT_Mech_PlanCondMan.soDB(i - 1) < -30 Then
                        CLIP = CLIP & "-30.0" & vbTab
                        err = True
                    ElseIf PVT_Mech_PlanCondMan.soDB(i - 1) > 50 Then
                        CLIP = CLIP & "50.0" & vbTab
                        err = True
                    Else
                        CLIP = CLIP & Strf_.strform(PVT_Mech_PlanCondMan.soDB(i - 1), 5, 1) & vbTab
                    End If
                    CLIP = CLIP & Strf_.strform(PVT_Mech_PlanCondMan.soRH(i - 1), 3, 0) & vbTab
                    CLIP = CLIP & Strf_.strform(PVT_Mech_PlanCondMan.soH(i - 1), 6, 1) & vbTab
                    CLIP = CLIP & Strf_.strform(PVT_Mech_PlanCondMan.soX(i - 1), 6, 4)
                    Call AppUtilForDotNet.setSPDClip(spdOnshitudo_Sheet1, i - 1, 0, 1, 4, CLIP)
                Next i
            End If
            If (season And 2) = 2 Then
                CLIP = ""
                If PVT_Mech_PlanCondMan.woDB < -30 Then
                    CLIP = CLIP & "-30.0" & vbTab
                    err = True
                ElseIf PVT_Mech_PlanCondMan.woDB > 50 Then
                    CLIP = CLIP & "50.0" & vbTab
                    err = True
                Else
                    CLIP = CLIP & Strf_.strform(PVT_Mech_PlanCondMan.woDB, 5, 1) & vbTab
                End If
                CLIP = CLIP & Strf_.strform(PVT_Mech_PlanCondMan.woRH, 3, 0) & vbTab
                CLIP = CLIP & Strf_.strform(PVT_Mech_PlanCondMan.woH, 6, 1) & vbTab
                CLIP = CLIP & Strf_.strform(PVT_Mech_PlanCondMan.woX, 6, 4)
                Call AppUtilForDotNet.setSPDClip(spdOnshitudo_Sheet1, 4, 0, 1, 4, CLIP)
            End If
        End If
        spdOnshitudo.ResumeLayout()

        GBLDebugTrace.ZZExit("frmMIppan.spdSetOnshitudo")

        Exit Sub

spdSetOnshitudo_Error:
        GBLDebugTrace.TraceBack()

    End Sub
	
	''' <summary>
	''' Sets the background colour used for locked cells.
	''' </summary>
	Private Sub spdInitOnshitudo()
		
		On Error GoTo spdInitOnshitudo_Error
		
		GBLDebugTrace.ZZEnt("frmMIppan.spdInitOnshitudo") 
		
        spdOnshitudo_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
		
		GBLDebugTrace.ZZExit("frmMIppan.spdInitOnshitudo") 
		
		Exit Sub
		
spdInitOnshitudo_Error: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Resizes the form to fill frmACE's MDI client area and centres picSheet with the button row
	''' below it. For example, a client width of 1000 and a picSheet width of 800 give left 100.
	''' </summary>
	Public Sub Resize_Renamed()
		
		Dim LINE As Integer
		Dim ClientHeight As Integer
		Dim ClientWidth As Integer
		Dim left As Integer
		Dim top As Integer
		
		On Error GoTo Resize_Renamed_Error
		
		GBLDebugTrace.ZZEnt("frmMIppan.Resize") 
		
		If IsInitializing Then
			Exit Sub
		End If
		If Me.WindowState <> FormWindowState.Minimized Then
		
			With Me
				.SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)
				ClientWidth = .ClientRectangle.Width
				ClientHeight = .ClientRectangle.Height
			End With
			' The buttons are hidden while they are moved and shown again once they are in place.
			cmdCANCEL.Visible = False
			cmdOK.Visible = False
			
			left = CInt((ClientWidth - picSheet.Width) / 2)
			' Centres picSheet together with the gap of 8 scaled units and the button height: a
			' client height of 700, a sheet height of 500, a factor of 1 and a button height of 30
			' give (700 - 500 - 8 - 30) / 2 = 81.
			top = CInt((ClientHeight - picSheet.Height - DPIUtil.GBL_DPIFactorY * 8 - cmdOK.Height) / 2)
			picSheet.SetBounds(left, top, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)
			
			LINE = picSheet.Top + picSheet.Height + DPIUtil.GBL_DPIFactorY * 8
			' Cancel is right-aligned 8 scaled units inside the sheet's right edge, and OK sits 8
			' units to its left; Label24 is placed at the left end of the same line.
			cmdCANCEL.SetBounds(left + picSheet.Width - DPIUtil.GBL_DPIFactorX * 8 - cmdCANCEL.Width, LINE, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)
			cmdOK.SetBounds(cmdCANCEL.Left - DPIUtil.GBL_DPIFactorX * 8 - cmdOK.Width, LINE, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)
			
			cmdCANCEL.Visible = True
			cmdOK.Visible = True
			
			Label24.SetBounds(left + DPIUtil.GBL_DPIFactorX * 4, LINE, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)
		End If
		
		GBLDebugTrace.ZZExit("frmMIppan.Resize") 
		
		Exit Sub
		
Resize_Renamed_Error: 
		GBLDebugTrace.TraceBack()
	End Sub


    ''' <summary>
    ''' Builds the one-element control array and attaches the combo handler.
    ''' </summary>
    Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        Me.cboChimei(0) = _cboChimei_0

        ' Removing the handler before adding it keeps a single subscription when FormLoad runs
        ' more than once.
        RemoveHandler _cboChimei_0.SelectedIndexChanged, AddressOf cboChimei_SelectedIndexChanged
        AddHandler _cboChimei_0.SelectedIndexChanged, AddressOf cboChimei_SelectedIndexChanged
        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub

End Class
