' Handles focus, Enter-key and leave events for the input fields, tab pages and model-selection
' buttons of the frmMACPHp form. Each handler copies its value into ACPDATA.Plan or
' ACPDATA.Machine and then calls a key-in or recalculation routine and a redisplay routine. Most
' fields follow one pattern. On Enter, dispACPErrMsg in mode 0 shows a range hint, with bounds
' taken from fields 3 and 4 of the control's Tag or from GetLimits. On Leave,
' TextBoxNumInvalidRange validates the value and a mode 1 message appears when it is out of range.
' Pressing the Enter key (KeyCode 13) calls the Leave handler directly. Most Leave handlers do
' nothing unless PVT_FrmActivateFlag is 1. The tab handler keeps the previous tab index in ad, so
' only the current tab's panel is enabled.
Option Strict Off
Option Explicit On

Partial Friend Class frmMACPHp
    Inherits System.Windows.Forms.Form

#Region "クラス内宣言"

#End Region

#Region "暖房"
    ''' <summary>
    ''' Stores the entered value even when it is out of range; the range message only informs the
    ''' user. AHPP2KeyIn is then run with item number 3.
    ''' </summary>
    Private Sub txtHaikan_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHaikan.Leave
        Dim IH As Short
        Dim dXY(2) As Double

        ' Focus changes while PVT_FrmActivateFlag is not 1 leave ACPDATA untouched.
        If PVT_FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:txtHaikan_LostFocus")

        IH = TextBoxNumInvalidRange(txtHaikan)
        If IH > 0 Then
            ' Element 0 of dXY stays 0. Elements 1 and 2 get Tag fields 3 and 4. A non-numeric
            ' field makes CDbl raise an error and jumps to ErrorHandler before the value is
            ' stored.
            dXY(1) = CDbl(MidDelim(CStr(txtHaikan.Tag), 3))
            dXY(2) = CDbl(MidDelim(CStr(txtHaikan.Tag), 4))
            dispACPErrMsg(293, dXY, 1)
        End If

        ACPDATA.Plan.haikan = txtHaikan.Text
        IH = AHPP2KeyIn(itype, IDSP, 3, ACPDATA, ACPSDR, IERR)

        ' The message label is cleared at the end, so any range message shown above does not
        ' remain after the handler finishes.
        lblErrMessage.Text = ""

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' GetCtrlIndex picks the element of the imnHeater control array. The index decides which
    ''' ACPDATA.Machine field receives the text. Index 1 stores nothing, and indexes outside 0 to 4
    ''' change nothing.
    ''' </summary>
    Private Sub imnHeater_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim index As Short = GetCtrlIndex(eventSender)

        Dim IH As Short


        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:imnHeater_LostFocus")

        IH = TextBoxNumInvalidRange(imnHeater(index))

        Select Case index
            Case 0
                MsgBox("ここに来るはずはない")
            Case 1 '放熱系数
            Case 2  '消費電力
                ' CShort rounds half to even, so "2.5" is stored as 2 and "3.5" as 4. Text that is
                ' empty or not numeric raises an error that goes to ErrorHandler, and the field
                ' keeps its old value.
                ACPDATA.Machine.HeW = CShort(imnHeater(index).Text)
            Case 3  '消費蒸気量
                ' With Option Strict Off, the text is converted implicitly to the field's type.
                ACPDATA.Machine.HeSteam = imnHeater(index).Text
            Case 4
                ACPDATA.Machine.hekW = imnHeater(index).Text

        End Select

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
#End Region
#Region "加湿"
    ''' <summary>
    ''' Index 0 sets Machine.Steam and index 1 sets Machine.StkW, both as Single. A failed CSng
    ''' conversion leaves the previous value in place.
    ''' </summary>
    Private Sub imnKasitsuki_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim index As Short = GetCtrlIndex(eventSender)

        Dim IH As Short

        On Error GoTo ErrorHandler
        IH = TextBoxNumInvalidRange(imnKasitsuki(index))

        Select Case index
            Case 0
                ACPDATA.Machine.Steam = CSng(imnKasitsuki(index).Text)
            Case 1
                ACPDATA.Machine.StkW = CSng(imnKasitsuki(index).Text)
        End Select

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
#End Region
#Region "部分負荷　湿度設定"
#Region "部分負荷　手動入力　給気温度"
    ''' <summary>
    ''' Shows the range hint for message 292 as soon as the field gets focus, using Tag fields 3 and
    ''' 4 as the two values.
    ''' </summary>
    Private Sub txtKouteisa_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKouteisa.Enter
        Dim d(2) As Double

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:txtKouteisa_GotFocus")

        d(1) = CDbl(MidDelim(CStr(txtKouteisa.Tag), 3))
        d(2) = CDbl(MidDelim(CStr(txtKouteisa.Tag), 4))
        dispACPErrMsg(292, d, 0)

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()

    End Sub
    ''' <summary>
    ''' txtKouteisa_Leave clears lblErrMessage at its end. Saving and restoring the text keeps the
    ''' hint visible while focus stays in the box after Enter is pressed.
    ''' </summary>
    Private Sub txtKouteisa_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKouteisa.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        Dim color As String
        If KeyCode = 13 Then
            color = lblErrMessage.Text
            txtKouteisa_Leave(txtKouteisa, New System.EventArgs())
            lblErrMessage.Text = color
        End If
    End Sub
    Private Sub txtKouteisa_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKouteisa.Leave
        Dim IH As Short
        Dim dXY(2) As Double

        If PVT_FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:txtKouteisa_LostFocus")

        IH = TextBoxNumInvalidRange(txtKouteisa)
        If IH > 0 Then
            dXY(1) = CDbl(MidDelim(CStr(txtKouteisa.Tag), 3))
            dXY(2) = CDbl(MidDelim(CStr(txtKouteisa.Tag), 4))
            dispACPErrMsg(292, dXY, 1)
        End If

        ACPDATA.Plan.Kouteisa = txtKouteisa.Text
        ' Item number 2 tells AHPP2KeyIn which entry changed.
        IH = AHPP2KeyIn(itype, IDSP, 2, ACPDATA, ACPSDR, IERR)

        lblErrMessage.Text = ""
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
#End Region
#Region "部分負荷　手動入力"
    ''' <summary>
    ''' Enter commits the same array element through txtPlanK_Leave without moving focus.
    ''' </summary>
    Private Sub txtPlanK_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim index As Short = GetCtrlIndex(eventSender)

        If KeyCode = 13 Then
            txtPlanK_Leave(txtPlanK(index), New System.EventArgs())
        End If
    End Sub
    ''' <summary>
    ''' Even indexes (0 and 2, the K4 factors) show message 204 and odd indexes (1 and 3, the K5
    ''' factors) show 205. Both bound values in d stay 0.
    ''' </summary>
    Private Sub txtPlanK_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim index As Short = GetCtrlIndex(eventSender)
        Dim d(2) As Double

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:txtPlanK_GotFocus")

        If (index Mod 2) = 0 Then
            dispACPErrMsg(204, d, 0)
        Else
            dispACPErrMsg(205, d, 0)
        End If
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()

    End Sub
    ''' <summary>
    ''' Recomputes a load from two factors when one factor changes. Indexes 0 and 1 are the cooling
    ''' factors cK4 and cK5, and indexes 2 and 3 are the heating factors hK4 and hK5. The handler
    ''' exits early when the stored value is unchanged, so the full calculation runs only on a real
    ''' change.
    ''' </summary>
    Private Sub txtPlanK_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim IH As Integer
        Dim index As Short = GetCtrlIndex(eventSender)
        Dim d(2) As Double

        Dim CalculateTemp As Single
        Dim CalculateNumeric As Single
        Dim TempPOFamp As Object
        Dim TempC As Double
        Dim TempH As Double
        Dim IC As Integer

        If PVT_FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:txtPlanK_InvalidRange")

        ' TempPOFamp is an Object, so the later "> 0" test is evaluated late-bound on the returned
        ' number.
        TempPOFamp = TextBoxNumInvalidRange(txtPlanK(index))

        ' AROUND with 100 normalises the entry before it is compared and stored. Non-numeric text
        ' raises an error in CSng and jumps to ErrorHandler.
        CalculateNumeric = CSng(txtPlanK(index).Text)
        CalculateNumeric = AROUND(CalculateNumeric, 100)

        If TempPOFamp > 0 Then
            If (index Mod 2) = 0 Then
                dispACPErrMsg(204, d, 1)
            Else
                dispACPErrMsg(205, d, 1)
            End If
        End If

        Select Case index
            Case 0
                CalculateTemp = ACPDATA.Plan.cK4
            Case 1
                CalculateTemp = ACPDATA.Plan.cK5
            Case 2
                CalculateTemp = ACPDATA.Plan.hK4
            Case 3
                CalculateTemp = ACPDATA.Plan.hK5
        End Select

        ' The 0.001 tolerance treats float noise as no change, so retyping the same factor does
        ' not trigger cmdSantei.
        If System.Math.Abs(CalculateNumeric - CalculateTemp) < 0.001 Then Exit Sub

        Select Case index
            Case 0
                ACPDATA.Plan.cK4 = CalculateNumeric
            Case 1
                ACPDATA.Plan.cK5 = CalculateNumeric
            Case 2
                ACPDATA.Plan.hK4 = CalculateNumeric
            Case 3
                ACPDATA.Plan.hK5 = CalculateNumeric
        End Select

        '冷房
        Select Case index
            Case 0, 1
                ' Example: qm 10, cK4 1.2 and cK5 0.9 give TempC = 10.8. That product goes through
                ' DROUND, then CInt, then RoundExtention before it is stored in Plan.Hc.
                TempC = ACPDATA.Plan.qm * ACPDATA.Plan.cK4 * ACPDATA.Plan.cK5
                IC = CInt(DROUND(TempC, 1))
                ACPDATA.Plan.Hc = RoundExtention(IC, 1)

                '暖房
            Case 2, 3
                ' Same derivation for heating: Qh × hK4 × hK5 becomes Plan.hh.
                TempH = ACPDATA.Plan.Qh * ACPDATA.Plan.hK4 * ACPDATA.Plan.hK5
                IH = CInt(DROUND(TempH, 1))
                ACPDATA.Plan.hh = RoundExtention(IH, 1)
        End Select

        ' Refreshes the display and re-runs the selection calculation, as if the calculate button
        ' had been clicked.
        ACPKDisp(ACPDATA)
        cmdSantei_Click(cmdSantei, New System.EventArgs())
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
#End Region
    Private Sub txtSHkW_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSHkW.Enter
        Dim d(2) As Double

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:txtSHkW_GotFocus")

        d(1) = CDbl(MidDelim(CStr(txtSHkW.Tag), 3))
        d(2) = CDbl(MidDelim(CStr(txtSHkW.Tag), 4))
        dispACPErrMsg(290, d, 0)

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Calling Enter after Leave puts the range hint back, because Leave clears the label at its
    ''' end.
    ''' </summary>
    Private Sub txtSHkW_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSHkW.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        If KeyCode = 13 Then
            txtSHkW_Leave(txtSHkW, New System.EventArgs())
            txtSHkW_Enter(txtSHkW, New System.EventArgs())
        End If
    End Sub
    ''' <summary>
    ''' Commits the support heater capacity. dKey(1) is 0 when the first optSupportHeater option is
    ''' checked and 1 otherwise, and dKey(2) is the entered kW. For itype 3, the limit is 0 up to
    ''' DROUND(ACPSDR.EhkW, 100). When IERR(2) is 0 and the value passes ACPErrMsg, the text is
    ''' reformatted and the unit is reselected. AHPP2Disp and SetSHKwRange run on every path that
    ''' does not hit an error.
    ''' </summary>
    Private Sub txtSHkW_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSHkW.Leave
        Dim iDisp As Short
        Dim iErrFlag As Short
        Dim dKey(22) As Double
        Dim dLim(2) As Double
        Dim dEhH As Double
        Dim dEhkW As Double
        Dim dVal As Double
        Dim iMsg As Short
        Dim iHeater As Short
        Dim IH As Short

        If PVT_FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:txtSHkW_LostFocus")

        IH = TextBoxNumInvalidRange(txtSHkW)
        ' The value is written to Machine.hekW before any range check, so the check below
        ' validates what is already stored.
        ACPDATA.Machine.hekW = CSng(txtSHkW.Text)

        If optSupportHeater(0).Checked Then
            iHeater = 0
        Else
            iHeater = 1
        End If
        dKey(1) = iHeater
        dKey(2) = ACPDATA.Machine.hekW

        Select Case itype
            Case 3
                ' When both EhH and EhkW in ACPSDR are 0, KeyInCheck runs first to fill them, so
                ' the upper limit is never taken from an unfilled record.
                If ACPSDR.EhH = 0 And ACPSDR.EhkW = 0 Then
                    IH = KeyInCheck(0, dKey, ACPDATA, ACPSDR, IERR)
                End If
                dEhH = ACPSDR.EhH
                dEhkW = ACPSDR.EhkW
                dLim(1) = 0
                dLim(2) = DROUND(dEhkW, 100)
            ' For any other itype, message 999 is used and dLim stays 0 and 0.
            Case Else
                iMsg = 999
        End Select

        ' A nonzero IERR(2), set when the up/down model step found no unit, skips the check and
        ' only reformats the text.
        If IERR(2) = 0 Then
            If iErrFlag = 0 Then
                Select Case itype
                    Case 3
                        iMsg = 290
                    Case Else
                        iMsg = 999
                End Select
                dVal = dKey(2)
                ' ACPErrMsg checks dKey(2) against dLim and reports the result through iErrFlag.
                ' Only a zero flag leads to SelectACP and the page 4 redisplay.
                ACPErrMsg(iMsg, dKey(2), dVal, dLim, 1, iErrFlag)
                If iErrFlag = 0 Then
                    txtSHkW.Text = strform(ACPDATA.Machine.hekW, 5, 1)
                    IH = SelectACP(ACPDATA, ACPSDR, iDisp)
                    AHPP4Disp(ACPDATA)
                End If
            End If
        Else
            txtSHkW.Text = strform(ACPDATA.Machine.hekW, 5, 1)
        End If

        AHPP2Disp(ACPDATA)
        Call SetSHKwRange()
        lblErrMessage.Text = ""
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
#End Region
#Region "部分負荷　VeP・OAカット率（手動入力時）"
    ''' <summary>
    ''' The bounds for message 261 come from GetLimits for item 11, not from the Tag.
    ''' </summary>
    Private Sub imnVeP_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnVeP.Enter
        Dim d(2) As Double

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:imnVeP_GotFocus")

        GetLimits(itype, ACPDATA, ACPSDR, 11, d)
        dispACPErrMsg(261, d, 0)
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    Private Sub imnVeP_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnVeP.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        If KeyCode = 13 Then

            imnVeP_Leave(imnVeP, New System.EventArgs())

        End If

    End Sub
    ''' <summary>
    ''' Stores VeP as an integer and runs ACPSKeyIn for item 11. Unlike txtVeQ_Leave, it does this
    ''' even when the value is unchanged.
    ''' </summary>
    Private Sub imnVeP_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnVeP.Leave
        Dim IH As Short
        Dim ItmpA As Integer

        If PVT_FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:imnVeP_LostFocus")

        IH = TextBoxNumInvalidRange(imnVeP)

        ' CInt rounds half to even, so "12.5" becomes 12. Non-numeric text jumps to ErrorHandler
        ' before VeP is changed.
        ItmpA = CInt(imnVeP.Text)

        ACPDATA.Plan.VeP = ItmpA
        IH = ACPSKeyIn(itype, 2, 11, YK, XK, ACPDATA, ACPSDR, IERR)

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' The bounds for message 260 come from GetLimits for item 10.
    ''' </summary>
    Private Sub txtVeQ_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtVeQ.Enter
        Dim d(2) As Double

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:txtVeQ_GotFocus")

        GetLimits(itype, ACPDATA, ACPSDR, 10, d)
        dispACPErrMsg(260, d, 0)
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    Private Sub txtVeQ_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtVeQ.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        If KeyCode = 13 Then

            txtVeQ_Leave(txtVeQ, New System.EventArgs())

        End If

    End Sub
    ''' <summary>
    ''' Commits VeQ only when it differs from the stored value. GetDBWB is called with 3 when IDSP
    ''' is 2 and with 4 otherwise, the same choice the tab handler makes. ACPSKeyIn then runs for
    ''' item 10, and the box colour follows the resulting IERR(10).
    ''' </summary>
    Private Sub txtVeQ_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtVeQ.Leave
        Dim IH As Short
        Dim ItmpA As Integer

        If PVT_FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:txtVeQ_LostFocus")

        IH = TextBoxNumInvalidRange(txtVeQ)

        ItmpA = CInt(txtVeQ.Text)

        If System.Math.Abs(ACPDATA.Plan.VeQ - ItmpA) < 0.001 Then Exit Sub

        ACPDATA.Plan.VeQ = ItmpA
        If IDSP = 2 Then
            IH = GetDBWB(3, 0, ACPDATA, ROOMDATA, ROOMZONE)
        Else
            IH = GetDBWB(4, 0, ACPDATA, ROOMDATA, ROOMZONE)
        End If
        IH = ACPSKeyIn(itype, 2, 10, YK, XK, ACPDATA, ACPSDR, IERR)

        SetColor_.SetCOLOR(IERR(10), txtVeQ)

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
#End Region
#Region "タブコントロールのクリック"
    ''' <summary>
    ''' Index of the previously selected tab; it starts at 0 and is updated on every tab change.
    ''' </summary>
    Private ad As Short
    ''' <summary>
    ''' Redraws the newly selected tab page and swaps which pnlMACP panel is enabled. The pnlMACP
    ''' indexes must match the tab indexes.
    ''' </summary>
    Private Sub tabMACP_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tabMACP.SelectedIndexChanged
        Dim ITAB, IH As Short

        If PVT_FrmActivateFlag = 1 Then
            On Error GoTo ErrorHandler
            AppMain.GBLDebugTrace.ZZStart("frmMACPHp:tabMACP_Click")

            ' DoEvents lets pending window messages run before the page contents are redrawn.
            System.Windows.Forms.Application.DoEvents()

            ' Leaving tab 4 refreshes the data through GetDBWB, with 3 when IDSP is 2 and 4
            ' otherwise.
            If ad = 4 Then
                If IDSP = 2 Then
                    ITAB = 3
                Else
                    ITAB = 4
                End If
                IH = GetDBWB(ITAB, 0, ACPDATA, ROOMDATA, ROOMZONE)
            End If

            Select Case tabMACP.SelectedIndex
                Case 0
                    ACPKDisp(ACPDATA)
                Case 1
                    AHPP2Disp(ACPDATA)
                Case 2
                    AHPP3Disp(ACPDATA, ACPSDR)
                Case 3
                    AHPP4Disp(ACPDATA)
                Case 4
                    IH = ACPSDisp(itype, IDSP, 0, YK, XK, ACPDATA, ACPSDR, IERR)
            End Select

            If tabMACP.SelectedIndex = 4 Then
                Panel1.Visible = True
            Else
                Panel1.Visible = False
            End If

            ' The previous panel is disabled before the current one is enabled. When ad already
            ' equals the selected index, the panel therefore ends up enabled.
            pnlMACP(ad).Enabled = False
            pnlMACP(tabMACP.SelectedIndex).Enabled = True


            lblErrMessage.Text = ""
        End If

        ' ad is updated even when the form is not active, so the first active tab change disables
        ' the right panel.
        ad = tabMACP.SelectedIndex
        Exit Sub
ErrorHandler:
        'エラーへの対応
        AppMain.GBLDebugTrace.TraceBack()

        ' The error path also records the current tab, so a failed redraw does not leave ad
        ' pointing at an older page.
        ad = tabMACP.SelectedIndex

    End Sub
#End Region

    ''' <summary>
    ''' Draws the cached bitmap for this picUNIT element at its own size from the top-left corner;
    ''' an element with no bitmap is left blank.
    ''' </summary>
    Private Sub picUNIT_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = GetCtrlIndex(sender)

        If PVT_bmp(Index) Is Nothing Then
            Return
        End If

        e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
    End Sub

    Private Sub UpDown1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles UpDown1.Scroll

    End Sub

    ''' <summary>
    ''' Steps the model selection one way with direction 0 of SelectACP_UPDOWN. IERR(2) is reset
    ''' first so an earlier failure does not persist. An iDisp of -1 means no model: the model
    ''' number is shown as asterisks, CompreskW becomes 0 and IERR(2) is set, which txtSHkW_Leave
    ''' later checks.
    ''' </summary>
    Private Sub UpDown1_DownClick()
        Dim iDisp As Short
        Dim IH As Short

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:cmdSantei_Click")

        IERR(2) = 0
        IH = SelectACP_UPDOWN(ACPDATA, ACPSDR, 0, iDisp)

        If iDisp = -1 Then
            IERR(2) = 1
            ACPDATA.Machine.Kataban = "********"
            ACPDATA.Machine.CompreskW = 0
        Else
            If itype = 4 Then
                ' For itype 4 with StSyurui 0, the steam and steam-kW values of the chosen unit
                ' are zeroed.
                If ACPDATA.Plan.StSyurui = 0 Then
                    ACPDATA.Machine.Steam = 0
                    ACPDATA.Machine.StkW = 0
                End If
            End If
        End If

        IH = ACPSDisp(itype, IDSP, 0, YK, XK, ACPDATA, ACPSDR, IERR)
        Call SetSHKwRange()
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Same as UpDown1_DownClick but passes direction 1.
    ''' </summary>
    Private Sub UpDown1_UpClick()
        Dim iDisp As Short
        Dim IH As Short


        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:cmdSantei_Click")

        IERR(2) = 0
        IH = SelectACP_UPDOWN(ACPDATA, ACPSDR, 1, iDisp)

        If iDisp = -1 Then
            IERR(2) = 1
            ACPDATA.Machine.Kataban = "********"
            ACPDATA.Machine.CompreskW = 0
        Else
            If itype = 4 Then
                If ACPDATA.Plan.StSyurui = 0 Then
                    ACPDATA.Machine.Steam = 0
                    ACPDATA.Machine.StkW = 0
                End If
            End If
        End If

        IH = ACPSDisp(itype, IDSP, 0, YK, XK, ACPDATA, ACPSDR, IERR)
        Call SetSHKwRange()
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' One handler serves both buttons and dispatches on the sender. The label is cleared after
    ''' either step.
    ''' </summary>
    Private Sub cmdKataban_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKatabanUp.Click, cmdKatabanDown.Click
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZEnt("cmdKataban_Click")

        If sender Is Me.cmdKatabanUp Then
            UpDown1_UpClick()
        ElseIf sender Is Me.cmdKatabanDown Then
            UpDown1_DownClick()
        End If

        lblErrMessage.Text = ""

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Forces the check box back to ACPDATA.Plan.ZenFlag, so user clicks do not change it. Because
    ''' the re-raised event sets the same state again, it does not loop.
    ''' </summary>
    Private Sub chkZenKokan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZenKokan.CheckedChanged
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPHp:chkZenKokan_CheckedChanged")

        chkZenKokan.CheckState = ACPDATA.Plan.ZenFlag
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
End Class
