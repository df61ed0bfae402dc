Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Partial Class frmMACPMGU
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Leave handler shared by the imnKasitsuki controls; the sender's control index picks the
	''' field, 0 for MachineM.Steam and 1 for MachineM.StkW. Nothing is read or stored unless
	''' FrmActivateFlag is 1, so focus changes while the form is being filled have no effect.
	''' </summary>
	Private Sub imnKasitsuki_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        Dim V As Single
        Dim erflg As Short
        Dim err_no2 As Short
        ' erdat is never filled in this handler, so message 299 is shown with its elements still
        ' at 0.
        Dim erdat(2) As Double
        Dim ERFG As Short
        Dim WV As Single
		If FrmActivateFlag = 1 Then
			
			On Error GoTo TextLeaveErr
			
			AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:imnKasitsuki_LostFocus")
			
			lblErrMessage.Text = ""
			' An out-of-range value only shows message 299. The value below is still stored and
			' the unit is still reselected.
			ERFG = InputManSub.TextBoxNumInvalidRange(imnKasitsuki(Index))
			
			If ERFG = 1 Then
                err_no2 = 299
                erflg = 1
				Call AceMPSubM.dispACPMErrMsg(err_no2, erdat, erflg)
			End If
			
			' Text that is not a number makes CSng throw; control jumps to TraceBack and the
			' stored value stays as it was.
			V = CSng(imnKasitsuki(Index).Text)
			
			' WV holds the stored value for the no-change test. An index other than 0 or 1 leaves
			' WV at 0.
			Select Case Index
				Case 0
					WV = ACPDATA.MachineM.Steam
				Case 1
					WV = ACPDATA.MachineM.StkW
			End Select
			
			' Differences under 0.001 count as unchanged, so a second Leave after Enter returns
			' here and the unit is not reselected twice.
			If System.Math.Abs((V - WV)) < 0.001 Then Exit Sub 
			
			' Only indexes 0 and 1 store a value. Any other index still reaches ACPKeyInMTI2 with
			' Index + 6.
			Select Case Index
				Case 0
					ACPDATA.MachineM.Steam = V
				Case 1
					ACPDATA.MachineM.StkW = V
			End Select
            ' Index 0 maps to ikno 6 (steam) and index 1 to ikno 7 (StkW). Both lie outside 2 to
            ' 4, so ACPKeyInMTI2 shows no range message and leaves erflg at 0.
            ERFG = ACPKeyInMTI2(Index + 6, erflg)

        End If
		
		Exit Sub
		
TextLeaveErr: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
    ''' <summary>
    ''' Enter commits the VeP value from the keyboard. The Leave handler is called with imnVeP as
    ''' sender, so it takes the same path as a real focus loss.
    ''' </summary>
    Private Sub imnVeP_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnVeP.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' KeyData divided by &H10000 keeps the modifier bits, e.g. Shift (&H10000) gives 1, Ctrl
        ' (&H20000) gives 2 and Alt (&H40000) gives 4.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' Key code 13 is Enter; it commits the value at once through the Leave handler without
        ' moving focus.
        If KeyCode = 13 Then
            imnVeP_Leave(Me.imnVeP, New System.EventArgs())

        End If
    End Sub
    ''' <summary>
    ''' Same Enter-key commit as imnVeP_KeyDown, here for the VeQ field.
    ''' </summary>
    Private Sub imnVeQ_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnVeQ.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = 13 Then
            imnVeQ_Leave(Me.imnVeQ, New System.EventArgs())

        End If
    End Sub
    ''' <summary>
    ''' Shows the allowed range for Kouteisa as soon as the field gets focus, before anything is
    ''' typed.
    ''' </summary>
    Private Sub txtKouteisa_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKouteisa.Enter
        Dim erdat(2) As Double
        Dim err_no2 As Short
        '
        On Error GoTo EnterErr
        '
        AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:txtKouteisa_GotFocus")
        '
        erdat(1) = Val(MidDelim(CStr(txtKouteisa.Tag), 3))
        ' The third and fourth fields of the Tag give the lower and upper bounds shown with
        ' message 220.
        erdat(2) = Val(MidDelim(CStr(txtKouteisa.Tag), 4))
        err_no2 = 220
        Call AceMPSubM.dispACPMErrMsg(err_no2, erdat, 0)
        '
        Exit Sub
        '
EnterErr:
        AppMain.GBLDebugTrace.TraceBack()
        '
    End Sub
    ''' <summary>
    ''' Enter runs the Leave logic for txtKouteisa right away, so the value is checked and stored
    ''' without moving focus.
    ''' </summary>
    Private Sub txtKouteisa_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKouteisa.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = 13 Then
            txtKouteisa_Leave(Me.txtKouteisa, New System.EventArgs())

        End If
    End Sub
    ''' <summary>
    ''' Checks and stores Plan.Kouteisa. Unlike the VeP and VeQ handlers, no selection or redisplay
    ''' follows, so the change shows up only at the next recalculation.
    ''' </summary>
    Private Sub txtKouteisa_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKouteisa.Leave
        Dim erdat(2) As Double
        Dim ERFG As Short
        If FrmActivateFlag = 1 Then
            '
            On Error GoTo LeaveErr
            '
            AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:txtKouteisa_LostFocus")
            '
            ERFG = InputManSub.TextBoxNumInvalidRange(txtKouteisa)
            ' Message 220 is shown with the Tag bounds, the same bounds as on Enter, with 0 as the
            ' third argument.
            If ERFG > 0 Then
                erdat(1) = Val(MidDelim(CStr(txtKouteisa.Tag), 3))
                erdat(2) = Val(MidDelim(CStr(txtKouteisa.Tag), 4))
                Call AceMPSubM.dispACPMErrMsg(220, erdat, 0)
            End If
            '
            Dim tmpKEI As Single
            ' Text that is not a number makes CSng throw, so control goes to TraceBack and
            ' Plan.Kouteisa keeps its previous value.
            tmpKEI = CSng(Me.txtKouteisa.Text)
            ' Only stores the value; no unit reselection follows.
            If System.Math.Abs((tmpKEI - ACPDATA.Plan.Kouteisa)) < 0.001 Then Exit Sub
            '
            ACPDATA.Plan.Kouteisa = tmpKEI
        End If
        '
        Exit Sub
        '
LeaveErr:
        AppMain.GBLDebugTrace.TraceBack()
        '
    End Sub
    ''' <summary>
    ''' ikno names the input that changed and indexes erdat: 2 VekW, 3 VeQ, 4 VeP, 6 Steam, 7 StkW.
    ''' Returns 0, or the negative code from selection. ERFLG is set by ACPErrMsg for ikno 2 to 4
    ''' and is 0 otherwise.
    ''' </summary>
    Private Function ACPKeyInMTI2(ByRef ikno As Short, ByRef ERFLG As Short) As Short
        '
        Dim spno, SelectedKataban As Short
        Dim er_f_g As Double
        Dim i As Short
        ' erdat is indexed directly by ikno, so ikno must lie between 0 and 8. Slots 1 and 5 are
        ' never filled and stay 0.
        Dim erdat(8) As Double
        Dim wK As Double
        Dim erdatA(2) As Double
        Dim IERRR, IKATA, ISYURUI As Short
        '
        AppMain.GBLDebugTrace.ZZEnt("ACPKeyInMTI2")
        '
        IERRR = 0
        i = 0
        ' IKATA is the model number used to index the ACPSDRM catalog arrays in the Case branches.
        IKATA = ACPDATA.Plan.Kata
        ISYURUI = ACPDATA.Plan.StSyurui
        erdat(2) = ACPDATA.Plan.VekW
        ' 前回処理VEQ==>今回処理VEQ
        erdat(3) = ACPDATA.Plan.VeQ
        ' 前回処理VEP==>今回処理VEP
        erdat(4) = ACPDATA.Plan.VeP
        ' 前回蒸気圧力==>今回蒸気圧力
        erdat(6) = ACPDATA.MachineM.Steam
        '蒸気供給圧力==>蒸気供給圧力
        erdat(7) = ACPDATA.MachineM.StkW
        '
        Select Case ikno
            ' Cases 1 and 5 to 7 set no limits. spno and erdatA are then left unset, which is
            ' harmless because both are used only for ikno 2 to 4.
            Case 1
            Case 2
                erdatA(1) = 0.001
                ' kW and qe are read at Kata - 1, e.g. Kata 12 reads element 11.
                wK = ACPSDRM.kW(IKATA - 1)
                erdatA(2) = DROUND(wK, 1000)
                spno = 259
            Case 3
                erdatA(1) = 1
                wK = ACPSDRM.qe(IKATA - 1)  'ﾒｶｶﾀﾛｸﾞ
                erdatA(2) = DROUND(wK, 1000)  'ﾒｶｶﾀﾛｸﾞ
                spno = 260
            Case 4
                erdatA(1) = 0
                ' Pe is indexed by Kata - 10 while kW and qe use Kata - 1, so Kata must be at
                ' least 10 on this path or the array access fails.
                wK = ACPSDRM.Pe(IKATA - 10)   'ﾒｶｶﾀﾛｸﾞ
                erdatA(2) = DROUND(wK, 1000)   'ﾒｶｶﾀﾛｸﾞ
                spno = 261
            Case 5
            Case 6
            Case 7
            Case Else
        End Select
        ' er_f_g is computed for every ikno but passed on only in the range check below.
        er_f_g = DROUND(erdat(ikno), 100)
        ERFLG = 0
        If ikno >= 2 And ikno <= 4 Then
            wK = DROUND(erdat(ikno), 1000)
            ' wK is rounded with 1000 and er_f_g with 100; ACPErrMsg gets the limits in erdatA and
            ' sets ERFLG.
            Call AceMPDsp.ACPErrMsg(spno, wK, er_f_g, erdatA, 1, ERFLG) 'ｽﾁｰﾑ削除ｽﾞﾚ対応 2009/11/27

        End If
        '
        ' '<---  11 / 07 / '01  削除予定
        ' 11 / 21 / '01 復活.
        If ikno = 5 And ACPDATA.Plan.StSyurui <> 0 Then
            ' For ikno 5, with a humidifier type set, Plan.Gs replaces the slot that is written
            ' back to Steam on the next line.
            erdat(6) = ACPDATA.Plan.Gs
        End If
        '
        ACPDATA.MachineM.Steam = CSng(erdat(6))
        If ikno = 3 Then 'ikno(ファン風量)で,溶剤蒸発量設定
            ' Runs only when fan airflow changed, and before selection, so SelectACPMT works on
            ' its result.
            Dim STP2 As Short = AceMPSubM.GetDBWBMTGU(0, 0, ACPDATA, ROOMDATA, ROOMZONE)
        End If
        '
        ' 機器選定
        IERR(2) = 0
        ' SpNo and spno are the same variable. A negative result skips the capacity reset and all
        ' redisplay, and is returned as is.
        SpNo = SelectAcpSubMulti.SelectACPMT(ACPDATA, ACPSDRM, SelectedKataban)
        ' A negative code from SelectACPMT leaves capacities, Kataban and the display exactly as
        ' they were before this call.
        If SpNo < 0 Then
            IERRR = SpNo
        Else
            '''2005/01/17
            If (ROOMDATA.ACN.Calc = 3) Or (ROOMDATA.ACN.Calc = 6) Then
                ' Calc 3 or 6 clears cooling capacity; Calc 2 or 5 clears heating capacity. Any
                ' other Calc keeps both.
                ACPDATA.MachineM.CapaC = 0
            ElseIf (ROOMDATA.ACN.Calc = 2) Or (ROOMDATA.ACN.Calc = 5) Then
                ' This clear happens after a successful selection, so the zero overwrites whatever
                ' heating capacity the selection produced.
                ACPDATA.MachineM.CapaH = 0
            End If
            '''2005/01/17
            If SelectedKataban = -1 Then
                ' -1 means no matching model. The asterisk Kataban makes GetLimitsMin fall back to
                ' its fixed wide limits.
                IERR(2) = 1
                ACPDATA.MachineM.Kataban = "********"
            End If
            ' Here the display refresh runs before SetLimits. ACPKeyInMTI3 and the up/down
            ' handlers call SetLimits first.
            mDispTwice()

            Call SetLimits()
            ' ACPDispMTI2 is the display used for tab page 1, so an input change refreshes that
            ' page even when another page is shown.
            ACPDispMTI2(ACPDATA)
        End If
        '
        ACPKeyInMTI2 = IERRR
        '
        AppMain.GBLDebugTrace.ZZExit("ACPKeyInMTI2 " & CStr(IERRR))
        '
    End Function
    '
    Private Function ACPKeyInMTI3() As Short
        ' Same selection and display steps as ACPKeyInMTI2, with no input value or range check.
        Dim spno, SelectedKataban, IERRR As Short
        '
        AppMain.GBLDebugTrace.ZZEnt("ACPKeyInMTI3")
        '
        IERRR = 0
        '
        IERR(2) = 0
        ' 機器選定
        spno = SelectAcpSubMulti.SelectACPMT(ACPDATA, ACPSDRM, SelectedKataban)
        ' A negative selection code skips every update below and is returned to the caller
        ' unchanged.
        If spno < 0 Then
            IERRR = spno
        Else
            '''2005/01/17
            If (ROOMDATA.ACN.Calc = 3) Or (ROOMDATA.ACN.Calc = 6) Then
                ACPDATA.MachineM.CapaC = 0
            ElseIf (ROOMDATA.ACN.Calc = 2) Or (ROOMDATA.ACN.Calc = 5) Then
                ACPDATA.MachineM.CapaH = 0
            End If
            '''2005/01/17
            If SelectedKataban = -1 Then
                IERR(2) = 1
                ACPDATA.MachineM.Kataban = "********"
            End If

            Call SetLimits()
            mDispTwice()
            ' ACPDispMTI3 is the display used for tab page 2.
            ACPDispMTI3(ACPDATA)
        End If
        '
        ACPKeyInMTI3 = IERRR
        '
        AppMain.GBLDebugTrace.ZZExit("ACPKeyInMTI3 " & CStr(IERRR))
        '
    End Function
    ''' <summary>
    ''' Prepares the form in a fixed order. It builds the control arrays, clears all data records
    ''' and sets FrmActivateFlag to 0, then draws the unit labels and fills the combos, loads the
    ''' unit data and status bar, and refreshes the display last. FrmActivateFlag stays 0 here, so
    ''' the Leave and tab handlers ignore the events that these steps raise.
    ''' </summary>
    Public Sub FormLoad()
        On Error GoTo Form_Load_Err
        Dim KN As Short
        Dim tmpGrp() As Drawing.Graphics
        Dim errprg As String

        AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:Form_Load")
        '
        Call mInitCtrlArray()
        ' Scales for DPI only once per form instance, even if FormLoad runs again.
        If Not PVTDPIResize Then
            Call DPIUtil.AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If

        '
        For KN = 0 To 6
            ' Resets the seven ACPDATA_ records, elements 0 to 6, before data is loaded into them.
            ACPDATA_(KN).Initialize()
        Next
        ROOMDATA.Initialize()
        ROOMZONE.Initialize()
        ACPSDRM.Initialize()

        ' UBound covers every element of ACPDATAKGU, whatever its size.
        For KN = 0 To UBound(ACPDATAKGU)
            ACPDATAKGU(KN).Initialize()
        Next KN
        '
        FrmActivateFlag = 0
        ' LastCond starts at -1, so no exit path has been chosen yet when the form opens.
        LastCond = -1
        Call AceMPSubM.SetFrmMACP(Me)

        ' One Graphics slot is reused for both bitmaps and disposed after each use.
        ReDim tmpGrp(0)

        ' The unit label is drawn once into a kept bitmap; the Paint handlers copy that bitmap.
        ' Only the Graphics is disposed, the bitmap stays in PVT_bmp.
        PVT_bmp(0) = New System.Drawing.Bitmap(picUNIT(0).Width, picUNIT(0).Height)
        tmpGrp(0) = Drawing.Graphics.FromImage(PVT_bmp(0))
        errprg = "[m^3@/h]"
        Call SmartPrint_.SmartPrint(errprg, Me.picUNIT(0), tmpGrp(0), New Drawing.Font("ＭＳ Ｐゴシック", 11.0!), 5)
        Me.picUNIT(0).BorderStyle = Windows.Forms.BorderStyle.None
        tmpGrp(0).Dispose()
        ' Invalidate raises Paint, and picUNIT_Paint then copies the new bitmap onto the control.
        Me.picUNIT(0).Invalidate()

        ' The second bitmap goes in PVT_bmp(1), which is the slot that picUNITgaiki_Paint draws.
        PVT_bmp(1) = New System.Drawing.Bitmap(Me.picUnitGaiki.Width, Me.picUnitGaiki.Height)
        tmpGrp(0) = Drawing.Graphics.FromImage(PVT_bmp(1))
        errprg = "m^3@/h"
        Call SmartPrint_.SmartPrint(errprg, Me.picUnitGaiki, tmpGrp(0), New Drawing.Font("ＭＳ Ｐゴシック", 11.0!), 5)
        Me.picUnitGaiki.BorderStyle = Windows.Forms.BorderStyle.None
        tmpGrp(0).Dispose()
        Me.picUnitGaiki.Invalidate()

        ' Item order fixes the SelectedIndex of each humidifier type; index 0 is the blank entry.
        With Me.cboKasitsuki
            .Items.Clear()
            .Items.Add("        －")
            .Items.Add("蒸気スプレー式")
            .Items.Add("パン形")
            .Items.Add("水気化式(滴下式)")
            .Items.Add("超音波形")

        End With

        ' Both model combos get the same two entries. Index 0 and 1 match Kata 12 and 13 through
        ' miConvCboIndexToKata.
        With Me.cboKatashiki(0)
            .Items.Clear()
            .Items.Add("外気処理ﾕﾆｯﾄ（床置形）     ＦＩＯ")
            .Items.Add("外気処理ﾕﾆｯﾄ（天井吊形）   ＣＩＯ")
        End With
        '
        With Me.cboKatashiki(1)
            .Items.Clear()
            .Items.Add("外気処理ﾕﾆｯﾄ（床置形）     ＦＩＯ")
            .Items.Add("外気処理ﾕﾆｯﾄ（天井吊形）   ＣＩＯ")
        End With
        With Me.cboOAHour
            .Items.Clear()
            .Items.Add("９時 ")
            .Items.Add("12時 ")
            .Items.Add("14時 ")
            .Items.Add("16時 ")
            ' Index 2 selects 14時 by default.
            .SelectedIndex = 2
        End With
        '
        tabMACPM.TabPages.RemoveAt(3)
        ' The page is removed before the panel loop, so TabPages.Count no longer includes it.
        tabMACPM.Visible = False


        ' Disables the panel of every remaining page except page 0. The tab handler then enables
        ' only the panel of the selected page.
        For KN = 1 To tabMACPM.TabPages.Count - 1
            pnlMACP(KN).Enabled = False
        Next KN
        pnlMACP(0).Enabled = True
        ' If this raises SelectedIndexChanged, the handler does no work because FrmActivateFlag is
        ' 0. Its Static PVT_OLD_PAGE is still initialized on that first call.
        Me.tabMACPM.SelectedIndex = 0
        '
        If gblIsMPacGUnitR(GBL_KEITOU, 2) = True Then
            ' In the room-bound case the room, zone and unit records are loaded together, and the
            ' working ACPDATA is taken from element ACPNum.
            AceMInpRoom.GetACPM_RoomData(ROOMDATA, ROOMZONE, ACPDATA_)
            ACPDATA = ACPDATA_(ACPNum).Clone()
            ' PVT_OA comes from the room's OA here. The other branch takes it from the plan's own
            ' OA array.
            PVT_OA = ROOMDATA.ACN.OA
        Else
            AceMPacM()
            ACPDATA = ACPDATAKGU(0).Clone()
            ' KeisanKubun 3 takes OA(1); every other value takes OA(0).
            If GBL_KEITOU.KeisanKubun = 3 Then
                PVT_OA = ACPDATA.Plan.OA(1)
            Else
                PVT_OA = ACPDATA.Plan.OA(0)
            End If
        End If

        ' Status item 1 shows the system code, and items 2 and 3 are hidden.
        stbHeading.Items(1).Text = GBL_KEITOU.Kigou
        stbHeading.Items(2).Visible = False
        stbHeading.Items(3).Visible = False
        ' Makes status items 4 through 9 visible (KN - 1).
        For KN = 5 To 10
            stbHeading.Items(KN - 1).Visible = True
        Next KN

        ' Room code and name are shown only for a room-bound unit; otherwise those status items
        ' are cleared.
        If gblIsMPacGUnitR(GBL_KEITOU, 2) = True Then
            'botubun room
            stbHeading.Items.Item(4).Text = ROOMDATA.ROOM.Kigou
            stbHeading.Items.Item(6).Text = ROOMDATA.ROOM.Meisyou
        Else
            stbHeading.Items.Item(4).Text = ""
            stbHeading.Items.Item(6).Text = ""
        End If
        stbHeading.Items.Item(8).Text = "外気"

        ' The final refresh runs after all data and lists are in place.
        Call mDispTwice()

        Exit Sub

Form_Load_Err:
        AppMain.GBLDebugTrace.TraceBack()

    End Sub
    '
    Private Sub imnVeP_Enter(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles imnVeP.Enter
        Dim erdat(2) As Double
        '
        On Error GoTo EnterErr
        '
        AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:imnVeP_GotFocus")
        '
        Call GetLimitsMin(4, erdat)
        Call AceMPSubM.dispACPMErrMsg(261, erdat, 0)
        '
        Exit Sub
        '
EnterErr:
        AppMain.GBLDebugTrace.TraceBack()
        '
    End Sub
    Private Sub imnVeP_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnVeP.Leave
        Dim V As Single
        Dim erdat(2) As Double
        Dim erflg As Short
        Dim ERFG As Short
        Dim ERFLG2 As Short
        If FrmActivateFlag = 1 Then
            '
            On Error GoTo LeaveErr
            '
            AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:imnVeP_LostFocus")
            '
            lblErrMessage.Text = ""
            ' An out-of-range entry only shows message 261 with flag 1. The value is still parsed
            ' and, if changed, stored.
            ERFG = InputManSub.TextBoxNumInvalidRange(imnVeP)
            If ERFG > 0 Then
                Call GetLimitsMin(4, erdat)
                Call AceMPSubM.dispACPMErrMsg(261, erdat, 1)
            End If
            '
            V = CSng(imnVeP.Text)

            ' A change under 0.001 exits before storing, selecting or recoloring.
            If System.Math.Abs((V - ACPDATA.Plan.VeP)) < 0.001 Then Exit Sub
            '
            ACPDATA.Plan.VeP = V
            ERFLG2 = ACPKeyInMTI2(4, erflg)
            ' The field is colored from erflg, the flag returned by the range check in
            ' ACPKeyInMTI2.
            Call SetColor_.SetCOLOR(erflg, imnVeP)
            ' The limits are read again after selection, because a new Kataban, or the asterisk
            ' one, can change them.
            Call GetLimitsMin(4, erdat)
            Call AceMPSubM.dispACPMErrMsg(261, erdat, 0)
            '
            IERR(11) = erflg
            '
        End If
        '
        Exit Sub
        '
LeaveErr:
        AppMain.GBLDebugTrace.TraceBack()
        '
    End Sub
    '
    Private Sub imnVeQ_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnVeQ.Enter
        Dim erdat(2) As Double
        '
        On Error GoTo EnterErr
        '
        AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:imnVeQ_GotFocus")
        '
        Call GetLimitsMin(3, erdat)
        Call AceMPSubM.dispACPMErrMsg(260, erdat, 0)
        '
        Exit Sub
        '
EnterErr:
        AppMain.GBLDebugTrace.TraceBack()
        '
    End Sub
    '
    Private Sub imnVeQ_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnVeQ.Leave
        Dim V As Single
        Dim erdat(2) As Double
        Dim erflg As Short
        Dim ERFG As Short
        Dim ERFLG2 As Short
        If FrmActivateFlag = 1 Then
            '
            On Error GoTo LeaveErr
            '
            AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:imnVeQ_LostFocus")
            '
            ERFG = InputManSub.TextBoxNumInvalidRange(imnVeQ)
            If ERFG > 0 Then
                Call GetLimitsMin(3, erdat)
                Call AceMPSubM.dispACPMErrMsg(260, erdat, 1)
            End If
            '
            V = CSng(imnVeQ.Text)

            ' The test uses the raw entry, but the next line stores CInt(V), which rounds half to
            ' even. For example, 120.5 is stored as 120, and 120.6 against a stored 121 still
            ' stores 121 and reruns selection.
            If System.Math.Abs((V - ACPDATA.Plan.VeQ)) < 0.001 Then Exit Sub
            '
            ACPDATA.Plan.VeQ = CInt(V)
            ' ikno 3 also makes ACPKeyInMTI2 run GetDBWBMTGU before selection.
            ERFLG2 = ACPKeyInMTI2(3, erflg)
            Call GetLimitsMin(3, erdat)
            Call AceMPSubM.dispACPMErrMsg(260, erdat, 0)
            '
            IERR(10) = erflg
            '
        End If
        '
        Exit Sub
        '
LeaveErr:
        AppMain.GBLDebugTrace.TraceBack()
        '
    End Sub
    '
    Private Sub tabMACPM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tabMACPM.SelectedIndexChanged
        ' A Static initializer runs only on the first call, with the tab index current at that
        ' moment.
        Static PVT_OLD_PAGE As Short = Me.tabMACPM.SelectedIndex
        Dim errprg As String
        ' DoEvents lets pending window messages run before the page content is redrawn.
        If FrmActivateFlag = 1 Then
            '
            On Error GoTo Click_Err
            '
            AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:tabMACPM_Click")
            '
            System.Windows.Forms.Application.DoEvents()
            ' Each page index has its own display routine, and indexes outside 0 to 3 redraw
            ' nothing.
            Select Case Me.tabMACPM.SelectedIndex
                Case 0
                    Call ACPDispMTI1(ACPDATA)
                Case 1
                    Call ACPDispMTI2(ACPDATA)
                Case 2
                    Call ACPDispMTI3(ACPDATA)
                Case 3
                    Call ACPDispMTI4(ACPDATA)
            End Select
            ' Copies the current VeQ into the room data on every tab change.
            ROOMDATA.ACV(0).Qr = ACPDATA.Plan.VeQ
            '
            pnlMACP(PVT_OLD_PAGE).Enabled = False
            ' The previous page's panel is disabled first. If the same page is reselected, its
            ' panel is disabled and then enabled again.
            pnlMACP(Me.tabMACPM.SelectedIndex).Enabled = True
            PVT_OLD_PAGE = Me.tabMACPM.SelectedIndex
            ' Panel1 is shown only on page 1 and brought to the front there.
            If Me.tabMACPM.SelectedIndex = 1 Then
                Me.Panel1.Visible = True
                Me.Panel1.BringToFront()
            Else
                Me.Panel1.Visible = False
            End If
            '
            lblErrMessage.Text = ""
        End If
        '
        Exit Sub
        '
Click_Err:
        AppMain.GBLDebugTrace.TraceBack()
        ' After an error the old-page marker still follows the current tab, so the next change
        ' disables this page's panel.
        PVT_OLD_PAGE = Me.tabMACPM.SelectedIndex

    End Sub
    '
    Private Sub txtPlanK_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        Dim erdat(2) As Double
        Dim spno As Short
        '
        On Error GoTo txtGotFocusErr
        '
        AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:txtPlanK_GotFocus")
        '
        If (Index Mod 2) = 0 Then
            spno = 204
            Call AceMPSubM.dispACPMErrMsg(204, erdat, 0)
        Else
            Call AceMPSubM.dispACPMErrMsg(205, erdat, 0)
        End If
        '
        Exit Sub
        '
txtGotFocusErr:
        AppMain.GBLDebugTrace.TraceBack()
        '
    End Sub
    '
    Private Sub txtPlanK_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' The index taken from the sender is passed on through txtPlanK(Index), so the Leave
        ' handler resolves the same field.
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        '
        If KeyCode = 13 Then
            txtPlanK_Leave(Me.txtPlanK(Index), New System.EventArgs())
        End If
        '
    End Sub
    '
    Private Sub txtPlanK_Leave(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs)
        ' Index selects the field: 0 cK4, 1 cK5, 2 hK4 and 3 hK5.
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(EventSender)
        Dim V As Single
        Dim WV As Single
        Dim erdat(2) As Double
        Dim erflg As Short
        Dim ERFG As Short
        Dim ERFLG2 As Short
        '
        If FrmActivateFlag = 1 Then
            '
            On Error GoTo TextLeaveErr
            '
            AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:txtPlanK_LostFocus")
            '
            ERFG = InputManSub.TextBoxNumInvalidRange(txtPlanK(Index))
            ' CSng runs before the range message, so text that is not a number goes straight to
            ' TraceBack without showing 204 or 205.
            V = CSng(txtPlanK(Index).Text)
            ' Rounded before the no-change test, so the comparison and the stored value both use
            ' the rounded figure.
            V = AROUND(V, 100)
            If ERFG > 0 Then
                If (Index Mod 2) = 0 Then
                    Call AceMPSubM.dispACPMErrMsg(204, erdat, 1)
                Else
                    Call AceMPSubM.dispACPMErrMsg(205, erdat, 1)
                End If
            End If
            ' An index outside 0 to 3 leaves WV at 0.
            Select Case Index
                Case 0
                    WV = ACPDATA.Plan.cK4
                Case 1
                    WV = ACPDATA.Plan.cK5
                Case 2
                    WV = ACPDATA.Plan.hK4
                Case 3
                    WV = ACPDATA.Plan.hK5
            End Select


            If System.Math.Abs((V - WV)) < 0.001 Then Exit Sub
            '
            Select Case Index
                Case 0
                    ACPDATA.Plan.cK4 = V
                Case 1
                    ACPDATA.Plan.cK5 = V
                Case 2
                    ACPDATA.Plan.hK4 = V
                Case 3
                    ACPDATA.Plan.hK5 = V
            End Select
            ' Index 0 to 3 maps to ikno 1 to 4 in ACPKeyInMTI1.
            ERFLG2 = ACPKeyInMTI1(Index + 1)
        End If
        '
        Exit Sub
        '
TextLeaveErr:
        AppMain.GBLDebugTrace.TraceBack()
        '
    End Sub
    ''' <summary>
    ''' Steps selection one model down: direction 0 is passed to SelectACPMT_UPDOWN. The capacity
    ''' reset, asterisk Kataban, limits and page-2 redisplay then follow as in ACPKeyInMTI3.
    ''' </summary>
    Private Sub UpDown1_DownClick()
        ' The local named ACPKeyInMTI3 hides the function of that name; it only carries the result
        ' to the trace.
        Dim SelectedKataban, spno, ACPKeyInMTI3 As Short
        '
        AppMain.GBLDebugTrace.ZZEnt("ACPKeyInMTI3")
        '
        ACPKeyInMTI3 = 0
        IERR(2) = 0
        ' 機器選定
        spno = SelectAcpSubMulti.SelectACPMT_UPDOWN(ACPDATA, ACPSDRM, 0, SelectedKataban)
        If spno < 0 Then
            ACPKeyInMTI3 = spno
        Else
            '''2005/01/17
            If ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
                ACPDATA.MachineM.CapaC = 0
            ElseIf (ROOMDATA.ACN.Calc = 2) Or (ROOMDATA.ACN.Calc = 5) Then
                ACPDATA.MachineM.CapaH = 0
            End If
            '''2005/01/17
            If SelectedKataban = -1 Then
                IERR(2) = 1
                ACPDATA.MachineM.Kataban = "********"
            End If

            Call SetLimits()
            mDispTwice()
            ACPDispMTI3(ACPDATA)
        End If
        '
        AppMain.GBLDebugTrace.ZZExit("ACPKeyInMTI3 " & CStr(ACPKeyInMTI3))
        '
    End Sub
    ''' <summary>
    ''' Steps selection one model up with direction 1. Apart from that it is the same as
    ''' UpDown1_DownClick.
    ''' </summary>
    Private Sub UpDown1_UpClick()
        Dim SelectedKataban, spno, ACPKeyInMTI3 As Short
        '
        AppMain.GBLDebugTrace.ZZEnt("ACPKeyInMTI3")
        '
        ACPKeyInMTI3 = 0
        IERR(2) = 0
        ' 機器選定
        spno = SelectAcpSubMulti.SelectACPMT_UPDOWN(ACPDATA, ACPSDRM, 1, SelectedKataban)
        If spno < 0 Then
            ACPKeyInMTI3 = spno
        Else

            '''2005/01/17
            If ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
                ACPDATA.MachineM.CapaC = 0
            ElseIf (ROOMDATA.ACN.Calc = 2) Or (ROOMDATA.ACN.Calc = 5) Then
                ACPDATA.MachineM.CapaH = 0
            End If
            '''2005/01/17
            If SelectedKataban = -1 Then
                IERR(2) = 1
                ACPDATA.MachineM.Kataban = "********"
            End If

            Call SetLimits()
            mDispTwice()
            ACPDispMTI3(ACPDATA)
        End If
        '
        AppMain.GBLDebugTrace.ZZExit("ACPKeyInMTI3 " & CStr(ACPKeyInMTI3))
        '
    End Sub
    '
    Private Sub GetLimitsMin(ByRef ikno As Short, ByRef erdat() As Double)
        Dim ikata As Short, wK As Double
        '----------流量---------
        ikata = ACPDATA.Plan.Kata
        '
        If Strings.Left(ACPDATA.MachineM.Kataban, 1) = "*" Then
            Select Case ikno
                Case 2
                    erdat(1) = 0.01  '最小値
                    erdat(2) = 9.99  '最大値 
                Case 3
                    erdat(1) = 0  '最小値
                    erdat(2) = 99999  '最大値
                Case 4
                    erdat(1) = 0  '最小値
                    erdat(2) = 999.9  '最大値
            End Select
        Else
            Select Case ikno
                Case 2
                    wK = DROUND(ACPSDRM.kW(ikata - 1), 1000)  'ﾒｶｶﾀﾛｸﾞ
                    erdat(1) = 0.001  '最小値
                    erdat(2) = wK  '最大値
                Case 3
                    wK = DROUND(ACPSDRM.qe(ikata - 1), 1000)  'ﾒｶｶﾀﾛｸﾞ
                    erdat(1) = 0  '最小値
                    erdat(2) = wK  '最大値
                Case 4
                    ' Pe is read at Kata - 10, e.g. Kata 12 reads Pe(2), while kW and qe for the
                    ' same Kata read element 11.
                    wK = DROUND(ACPSDRM.Pe(ikata - 10), 1000)  'ﾒｶｶﾀﾛｸﾞ
                    erdat(1) = 0  '最小値
                    erdat(2) = wK  '最大値
            End Select
        End If
        '
    End Sub
    '
    Private Sub picUNIT_Paint(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(EventSender)
        '
        If PVT_bmp(Index) Is Nothing = False Then
            EventArgs.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If
        '
    End Sub
    Private Sub picUNITgaiki_Paint(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs) Handles picUnitGaiki.Paint

        ' Draws the cached gaiki label at its own size from the top-left corner.
        If PVT_bmp(1) Is Nothing = False Then
            EventArgs.Graphics.DrawImage(PVT_bmp(1), 0, 0, PVT_bmp(1).Width, PVT_bmp(1).Height)
        End If

    End Sub
    '
    Private Sub UpDown1_Scroll(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.ScrollEventArgs) Handles UpDown1.Scroll

    End Sub

    '///////////////////////////////////////////
    '//  型番アップダウンボタン押下処理
    '///////////////////////////////////////////
    Private Sub cmdKataban_Click(sender As Object, e As EventArgs) Handles cmdKatabanUp.Click, cmdKatabanDown.Click
        On Error GoTo Err_

        AppMain.GBLDebugTrace.ZZEnt("cmdKataban_Click")

        ' One handler serves both buttons; the sender decides the direction.
        If sender Is cmdKatabanUp Then
            Call UpDown1_UpClick()

        ElseIf sender Is cmdKatabanDown Then
            Call UpDown1_DownClick()
        End If

        ' Also runs when the sender is neither button, in which case clearing the message is the
        ' only effect.
        lblErrMessage.Text = ""
        Exit Sub
Err_:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    '///////////////////////////////////////////
    '//  タブインデックスから機種インデックスへの変換
    '//  （タブインデックスの12を0に合わせる）
    '///////////////////////////////////////////
    Private Function miConvKataToCboIndex(piKata As Short) As Short

        ' Kata values below 12 give a negative index, e.g. Kata 10 gives -2.
        Dim sRtnVal As Short = 0

        ' Kata 12 maps to combo index 0, so Kata 13 gives 1.
        sRtnVal = piKata - 12

        Return sRtnVal

    End Function

    '///////////////////////////////////////////
    '//  機種インデックスからタブインデックスへの変換
    '//  （タブインデックスの12を0に合わせる）
    '///////////////////////////////////////////
    Private Function miConvCboIndexToKata(piSelIndex As Short) As Short

        Dim sRtnVal As Short = 0

        ' Inverse of miConvKataToCboIndex: index 0 gives Kata 12 and index 1 gives Kata 13, so a
        ' round trip returns the original value.
        sRtnVal = piSelIndex + 12

        Return sRtnVal

    End Function


End Class
