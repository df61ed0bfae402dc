' Handles the plan-side inputs of the form. Most numeric text boxes have an Enter handler that
' puts the allowed range in lblErrMessage, a KeyDown handler that treats Return as leaving the
' field, and a Leave handler that converts and normalizes the text, stores it in ACUDATA and
' starts a recalculation. Leave handlers return at once unless FrmActivateFlag is 1, and they skip
' the recalculation when the new value is within a small tolerance of the stored one. The
' recalculation goes to EDTACU1 when KindOfAC is 1 and to EDTACC1 otherwise, except that the
' motor, head-loss and discharge fields always call EDTACC1. EnabledCTL sets KindOfAC, the coil
' count and control visibility from GBL_KEITOU and chkType, so it decides which path later edits
' take, and ClsTab4To5 resets the plan and selection displays to placeholder text.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread
Partial Friend Class frmMACU
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Serves an indexed pair of text boxes. Index 0 updates cK4 and derives Hc from cc, and index
    ''' 1 updates hK4 and derives hh from ch. The index is read before the activation check because
    ''' GetCtrlIndex only needs the sender.
    ''' </summary>
    Private Sub txtPlanK4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = GetCtrlIndex(eventSender)
        If FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACU:txtPlanK4_LostFocus")

        Dim w_Ret As Short
        Dim w_float As Single
        lblErrMessage.Text = ""
        ' The returned value is not tested here. If the text is not numeric, CSng on the next line
        ' raises, control jumps to ErrorHandler, and ACUDATA keeps its old values.
        w_Ret = InputManSub.TextBoxNumInvalidRange(txtPlanK4(Index))

        w_float = CSng(txtPlanK4(Index).Text)
        w_float = Round.AROUND(w_float, 100)
        If Index = 0 Then
            ' Re-entering the same factor, after rounding, ends here. Hc/hh, Kataban0 and the
            ' recalculation are then left untouched, so tabbing through the field costs nothing.
            If Math.Abs(w_float - ACUDATA.Capacity.cK4) < 0.001 Then Exit Sub
        Else
            If Math.Abs(w_float - ACUDATA.Capacity.hK4) < 0.001 Then Exit Sub
        End If

        Dim pc, rc, w2, ph As Double
        Dim Jpc, Jph As Integer
        If Index = 0 Then
            ACUDATA.Capacity.cK4 = w_float
            ' The derived capacity is the base value times the rounded factor. For example, cc
            ' 50000 with a factor of 1.05 gives pc 52500. That product is rounded with unit 1.0,
            ' converted to an integer and passed through RoundExtention before it becomes Hc.
            pc = ACUDATA.Capacity.cc * Round.DROUND(ACUDATA.Capacity.cK4, 100)
            rc = 1.0#
            Jpc = CInt(Round.DROUND(pc, rc))
            ACUDATA.Capacity.Hc = RoundAce.RoundExtention(Jpc, 1)
        Else
            ACUDATA.Capacity.hK4 = w_float
            ' This is the same derivation as index 0, applied to ch and hK4, and it produces hh.
            ph = ACUDATA.Capacity.ch * Round.DROUND(ACUDATA.Capacity.hK4, 100)
            w2 = 1.0#
            Jph = CInt(Round.DROUND(ph, w2))
            ACUDATA.Capacity.hh = RoundAce.RoundExtention(Jph, 1)
        End If
        ' Kataban0 is put back to the same marker that EnabledCTL sets, before the recalculation
        ' runs on the new capacity.
        ACUDATA.Machine.Kataban0 = "++"
        If KindOfAC = 1 Then
            w_Ret = EDTACU1(ACUDATA)
        Else
            w_Ret = EDTACC1(ACUDATA, ACCD)
        End If
        Exit Sub
' Shared error path, used by every Leave handler. It records the traceback, then re-enables this
' form and the MDI parent so that a failure part-way through does not leave either one disabled.
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True 'YG2001-
        frmACE.MDIEnabled = True 'YG2672 ADD

    End Sub

    Private Sub txtPlanMotor_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanMotor.Enter
        Dim w_Range As String = txtPlanMotor.Tag
        ' The Tag holds a delimited range description. Fields 3 and 4 are shown as the lower and
        ' upper bound. The same pattern is used for static pressure, head loss and discharge
        ' pressure.
        lblErrMessage.Text = "電動機出力の入力範囲は " & Strf_.MidDelim(w_Range, 3) & " 以上 " & Strf_.MidDelim(w_Range, 4) & " 以下です。"
    End Sub

    Private Sub txtPlanMotor_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPlanMotor.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' KeyData carries the modifier keys above the low 16 bits, and integer division by &H10000
        ' shifts them down. For example, Shift+Return (&H1000D) gives 1, and a plain Return gives
        ' 0.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' Return commits the value without moving focus by calling Leave directly. When focus
        ' later leaves, Leave runs again, but the tolerance check makes that second pass exit
        ' early.
        If KeyCode = System.Windows.Forms.Keys.Return Then Call txtPlanMotor_Leave(txtPlanMotor, New System.EventArgs())
    End Sub

    Private Sub txtPlanMotor_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanMotor.Leave

        Dim w_Ret As Short
        Dim w_float As Single

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACU:txtPlanMotor_LostFocus")

        If FrmActivateFlag <> 1 Then Exit Sub
        w_Ret = InputManSub.TextBoxNumInvalidRange(txtPlanMotor)
        w_float = CSng(txtPlanMotor.Text)
        w_float = Round.AROUND(w_float, 100)
        ' The text is rewritten with two decimals before the change test. The field is therefore
        ' normalized even when the value turns out unchanged.
        txtPlanMotor.Text = Strf_.strform(w_float, 5, 2)

        ' The tolerance of 0.001 matches the two-decimal rounding, so any change in the displayed
        ' digits counts as a change.
        If Math.Abs(ACUDATA.Machine.motor - w_float) < 0.001 Then Exit Sub        '0.1→0.001(28-51:表示桁変更)

        ACUDATA.Machine.motor = w_float
        ' Motor output always goes through EDTACC1, whatever KindOfAC is.
        w_Ret = EDTACC1(ACUDATA, ACCD)
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True 'YG2001-
        frmACE.MDIEnabled = True 'YG2672 ADD
    End Sub

    Private Sub txtPlanReisuidt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanReisuidt.Enter
        lblErrMessage.Text = "冷水出入口温度差の入力範囲は 1 以上 9 以下です。"

    End Sub

    Private Sub txtPlanReisuidt_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPlanReisuidt.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Return Then Call txtPlanReisuidt_Leave(txtPlanReisuidt, New System.EventArgs())
    End Sub

    Private Sub txtPlanReisuidt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanReisuidt.Leave

        Dim w_Ret As Short
        Dim w_float1, w_float2 As Single
        Dim w_Wo As Single
        If FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACU:txtPlanReisuidt_LostFocus")

        w_Ret = InputManSub.TextBoxNumInvalidRange(txtPlanReisuidt)
        ' CShort rounds to a whole number using VB banker's rounding, and the text is rewritten
        ' with the result. So "3.6" becomes 4, and "2.5" becomes 2.
        w_float1 = CShort(txtPlanReisuidt.Text)
        txtPlanReisuidt.Text = w_float1

        ' Values are whole numbers, so a tolerance of 0.1 only skips an exact repeat.
        If Math.Abs(ACUDATA.Capacity.dtwc - w_float1) < 0.1 Then Exit Sub

        ACUDATA.Capacity.dtwc = w_float1
        ' The water amount comes from Hc and the cold-water temperature difference. For example,
        ' Hc 70000 with dtwc 5 gives 14.3 × 70000 / 1000 / 5 = 200.2 before AROUND.
        w_float2 = 14.3 * ACUDATA.Capacity.Hc / 1000 / ACUDATA.Capacity.dtwc
        w_float2 = Round.AROUND(w_float2, 1)

        ' A water amount that is not positive, for instance when Hc is 0, cannot be used as a
        ' divisor. dtwh then falls back to 5, and Water is derived from hh instead.
        If w_float2 > 0 Then '2002-05-29 YG16
            ACUDATA.Machine.Water = w_float2
            ' The heating-side difference is derived from the same water amount. For example, hh
            ' 50000 with Water 200 gives 3.575 before AROUND with 10.
            w_Wo = 14.3 * ACUDATA.Capacity.hh / 1000 / w_float2
            ACUDATA.Capacity.dtwh = Round.AROUND(w_Wo, 10)
        Else
            ACUDATA.Capacity.dtwh = 5
            w_float2 = 14.3 * ACUDATA.Capacity.hh / 1000 / ACUDATA.Capacity.dtwh
            ACUDATA.Machine.Water = Round.AROUND(w_float2, 1)
        End If
        ' Both branches store Water before this line, so the label always shows the value just
        ' computed.
        lblPlanWater.Text = Strf_.Strf(ACUDATA.Machine.Water, 5, 0)

        If KindOfAC = 1 Then
            w_Ret = EDTACU1(ACUDATA)
        Else
            w_Ret = EDTACC1(ACUDATA, ACCD)
        End If
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True 'YG2001-
        frmACE.MDIEnabled = True 'YG2672 ADD

    End Sub

    Private Sub txtPlanOnsuidt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanOnsuidt.Enter
        lblErrMessage.Text = "温水出入口温度差の入力範囲は 1 以上 9 以下です。"

    End Sub
    Private Sub txtPlanOnsuidt_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPlanOnsuidt.KeyDown

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' Return commits this field through its Leave handler, in the same way as the other
        ' KeyDown handlers.
        If KeyCode = System.Windows.Forms.Keys.Return Then Call txtPlanOnsuidt_Leave(txtPlanReisuidt, New System.EventArgs())

    End Sub

    Private Sub txtPlanOnsuidt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanOnsuidt.Leave
        Dim w_Ret As Short
        Dim w_float As Single
        If FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACU:txtPlanOnsuidt_LostFocus")

        w_Ret = InputManSub.TextBoxNumInvalidRange(txtPlanOnsuidt)
        ' As with the cold-water field, CShort rounds the entry to a whole number, and the rounded
        ' value is written back to the text box.
        w_float = CShort(txtPlanOnsuidt.Text)
        txtPlanOnsuidt.Text = w_float

        If Math.Abs(ACUDATA.Capacity.dtwh - w_float) < 0.1 Then Exit Sub

        ACUDATA.Capacity.dtwh = w_float
        ' Here the hot-water difference drives Water. For example, hh 50000 with dtwh 5 gives 143
        ' before AROUND. Only Water and dtwh change, and dtwc and Hc are left as they are.
        Dim w_wo As Single = 14.3 * ACUDATA.Capacity.hh / 1000 / ACUDATA.Capacity.dtwh
        w_wo = Round.AROUND(w_wo, 1)

        ' A positive result is stored as Machine.Water. Only a non-positive result resets dtwh
        ' to 5 and recomputes Water from hh.
        If w_wo <= 0 Then
            ACUDATA.Capacity.dtwh = 5
            w_wo = 14.3 * ACUDATA.Capacity.hh / 1000 / ACUDATA.Capacity.dtwh
            ACUDATA.Machine.Water = Round.AROUND(w_wo, 1)
        Else
            ACUDATA.Machine.Water = w_wo
        End If
        ' Whichever of the two temperature-difference fields was committed last decides the
        ' displayed Water.
        lblPlanWater.Text = Strf_.Strf(ACUDATA.Machine.Water, 5, 0)

        If KindOfAC = 1 Then
            w_Ret = EDTACU1(ACUDATA)
        Else
            w_Ret = EDTACC1(ACUDATA, ACCD)
        End If

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True 'YG2001-
        frmACE.MDIEnabled = True 'YG2672 ADD
    End Sub

    Private Sub txtPlanSeiatsu_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanSeiatsu.Enter
        Dim w_Range As String = txtPlanSeiatsu.Tag
        lblErrMessage.Text = "機外静圧の入力範囲は " & Strf_.MidDelim(w_Range, 3) & " 以上 " & Strf_.MidDelim(w_Range, 4) & " 以下です。"
    End Sub

    Private Sub txtPlanSeiatsu_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPlanSeiatsu.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Return Then Call txtPlanSeiatsu_Leave(txtPlanSeiatsu, New System.EventArgs())
    End Sub

    Private Sub txtPlanSeiatsu_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanSeiatsu.Leave
        Dim w_Ret As Short
        Dim w_int As Integer

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACU:txtPlanSeiatsu_LostFocus")

        If FrmActivateFlag <> 1 Then Exit Sub
        lblErrMessage.Text = ""
        w_Ret = InputManSub.TextBoxNumInvalidRange(txtPlanSeiatsu)
        ' The static pressure is handled as an integer. CShort below raises for values outside the
        ' Short range, which sends control to ErrorHandler before the stored value changes.
        w_int = CInt(txtPlanSeiatsu.Text)
        If Math.Abs(w_int - ACUDATA.Capacity.Seiatsu) < 0.1 Then Exit Sub

        ACUDATA.Capacity.Seiatsu = CShort(w_int)

        If KindOfAC = 1 Then
            w_Ret = EDTACU1(ACUDATA)
        Else
            ' On the EDTACC1 path the motor output is zeroed first. EDTACC1 therefore gets no
            ' motor value left over from the previous static pressure.
            ACUDATA.Machine.motor = 0                   '2004-03-29 YG50
            w_Ret = EDTACC1(ACUDATA, ACCD)
        End If

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True 'YG2001-
        frmACE.MDIEnabled = True 'YG2672 ADD
    End Sub

    Private Sub txtPlanSonsitsu_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanSonsitsu.Enter
        Dim w_Range As String = txtPlanSonsitsu.Tag
        lblErrMessage.Text = "損失水頭の入力範囲は " & Strf_.MidDelim(w_Range, 3) & " 以上 " & Strf_.MidDelim(w_Range, 4) & " 以下です。"
    End Sub

    Private Sub txtPlanSonsitsu_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPlanSonsitsu.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Return Then Call txtPlanSonsitsu_Leave(txtPlanSonsitsu, New System.EventArgs())
    End Sub

    Private Sub txtPlanSonsitsu_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanSonsitsu.Leave
        Dim w_Ret As Short
        Dim w_float As Single

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACU:txtPlanSonsitsu_LostFocus")

        If FrmActivateFlag <> 1 Then Exit Sub
        w_Ret = InputManSub.TextBoxNumInvalidRange(txtPlanSonsitsu)
        w_float = CSng(txtPlanSonsitsu.Text)
        ' Head loss is rounded with AROUND and 10 and is shown with one decimal. The 0.01
        ' tolerance then catches any change of a tenth.
        w_float = Round.AROUND(w_float, 10)
        txtPlanSonsitsu.Text = Strf_.strform(w_float, 4, 1)
        If Math.Abs(ACUDATA.Machine.Loss - w_float) < 0.01 Then Exit Sub
        ACUDATA.Machine.Loss = w_float
        ' Like motor output, head loss always goes through EDTACC1.
        w_Ret = EDTACC1(ACUDATA, ACCD)
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True 'YG2001-
        frmACE.MDIEnabled = True 'YG2672 ADD
    End Sub

    Private Sub txtPlanTosyutsu_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanTosyutsu.Enter
        Dim w_Range As String = txtPlanTosyutsu.Tag
        lblErrMessage.Text = "吐出動圧の入力範囲は " & Strf_.MidDelim(w_Range, 3) & " 以上 " & Strf_.MidDelim(w_Range, 4) & " 以下です。"
    End Sub
    Private Sub txtPlanTosyutsu_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPlanTosyutsu.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Return Then Call txtPlanTosyutsu_Leave(txtPlanTosyutsu, New System.EventArgs())
    End Sub

    Private Sub txtPlanTosyutsu_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanTosyutsu.Leave

        Dim w_Ret As Short
        Dim w_float As Single

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACU:txtPlanTosyutsu_LostFocus")

        If FrmActivateFlag <> 1 Then Exit Sub
        w_Ret = InputManSub.TextBoxNumInvalidRange(txtPlanTosyutsu)
        w_float = CSng(txtPlanTosyutsu.Text)
        ' Int truncates toward negative infinity, so 12.7 becomes 12 and -0.5 becomes -1. The
        ' stored discharge pressure is always a whole number.
        w_float = Int(w_float)
        txtPlanTosyutsu.Text = Strf_.strform(w_float, 4, 0)
        If Math.Abs(ACUDATA.Machine.Douatsu - w_float) < 0.01 Then Exit Sub
        ACUDATA.Machine.Douatsu = w_float
        w_Ret = EDTACC1(ACUDATA, ACCD)
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True 'YG2001-
        frmACE.MDIEnabled = True 'YG2672 ADD
    End Sub

    Private Sub txtRHc_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtRHc.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Return Then Call txtRHc_Leave(txtRHc, New System.EventArgs())
    End Sub

    Private Sub txtRHc_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtRHc.Leave
        Dim w_Ret As Short
        Dim w_float As Single

        If FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACU:txtRHc_LostFocus")

        w_Ret = InputManSub.TextBoxNumInvalidRange(txtRHc)
        w_float = CSng(txtRHc.Text)
        w_float = Round.AROUND(w_float, 10)
        txtRHc.Text = Strf_.strform(w_float, 4, 1)

        ' This test is an exact comparison with no tolerance. The three calls that follow must
        ' stay in this order, because DispTab1 shows the AirCond values that CalAirCond computes
        ' after recalcACU has updated ACUDATA.
        If ACUDATA.AirPicture.CRH <> w_float Then

            ACUDATA.AirPicture.CRH = w_float
            recalcACU()
            Call CalAirCond(ACUDATA, AirCond, AcuForm, EXV)
            DispTab1(Me, AirCond, AcuForm, 1)

        End If
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True    'YG2001-
        frmACE.MDIEnabled = True 'YG2672 ADD

    End Sub

    Private Sub chkRHKotei_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRHKotei.CheckStateChanged
        If FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACU:chkRHKotei_CheckStateChanged")

        ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate, and that
        ' number is stored in RHKotei as is.
        Dim w_Short As Short = chkRHKotei.CheckState
        If ACUDATA.Ventirate.RHKotei <> w_Short Then
            ACUDATA.Ventirate.RHKotei = w_Short
            recalcACU()
            Call CalAirCond(ACUDATA, AirCond, AcuForm, EXV)
            DispTab1(Me, AirCond, AcuForm, 1)
        End If
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True    'YG2001-
        frmACE.MDIEnabled = True 'YG2672 ADD
    End Sub
    Private Sub txtYonetsu_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtYonetsu.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Return Then Call txtYonetsu_Leave(txtYonetsu, New System.EventArgs())
    End Sub

    Private Sub txtYonetsu_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtYonetsu.Leave
        If FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACU:txtYonetsu_LostFocus")
        ' All validation and storage for this field is done in InpYonetsu. This handler only adds
        ' the activation check and the error path.
        Call InpYonetsu()
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True    'YG2001-
        frmACE.MDIEnabled = True 'YG2672 ADD
    End Sub
    ''' <summary>
    ''' Configures the form from GBL_KEITOU. Syukei 20101 sets CoilNum 4, 20102 sets 6, and 20103
    ''' sets 8. Any other code changes CoilNum and visibility only when gblIsPacGaichoKi is true,
    ''' and then uses 8. The later steps override parts of this: a fixed dtc2 hides chkRHKotei, and
    ''' a checked chkType forces CoilNum 6 and KindOfAC 2. These steps must therefore stay after the
    ''' Select.
    ''' </summary>
    Private Sub EnabledCTL()
        '---------------------------------------------
        '   機器に応じてコントロール変更
        '---------------------------------------------
        'YG2414 start
        Dim w_strCardinalNumber As String
        'YG2414 end
        Select Case GBL_KEITOU.Syukei
            '20101-暖房専用                                     '2004-04-27 YG50
            Case 20101 '2004-04-27 YG50
                'YG2414 start
                w_strCardinalNumber = "暖房専用"
                'YG2414 end
                lblBasic(4).Visible = False
                txtKouritsu(0).Visible = False                  '2004-05-24 YG50
                lblBasic(6).Visible = False
                ACUDATA.Capacity.CoilNum = 4
                chkKaisuSeigen.Visible = True                    '2004-05-24 YG50
                chkGaikiYusen.Visible = False

                '20102-冷暖房兼用    '2004-04-27 YG50
            Case 20102, 20103 '2004-09-10 YG50-007
                ' 20102 and 20103 share one Case so that both show the efficiency input and its
                ' labels after this If. Only the checkboxes and the coil count differ between
                ' them.
                If GBL_KEITOU.Syukei = 20102 Then
                    'YG2414 start
                    w_strCardinalNumber = "冷暖房兼用"
                    'YG2414 end
                    ACUDATA.Capacity.CoilNum = 6
                    chkKaisuSeigen.Visible = True                        '2004-05-24 YG50
                    chkGaikiYusen.Visible = False
                    chkRHKotei.Visible = True
                Else
                    '20103-外気処理用    '2004-04-27 YG50
                    'YG2414 start
                    w_strCardinalNumber = "外気処理用"
                    'YG2414 end
                    ACUDATA.Capacity.CoilNum = 8
                    chkKaisuSeigen.Visible = False                        '2004-05-24 YG50
                    chkGaikiYusen.Visible = False
                    chkRHKotei.Visible = False                      '2004-09-10 YG50-007
                End If

                lblBasic(4).Visible = True
                txtKouritsu(0).Visible = True                                   '2004-05-24 YG50
                lblBasic(6).Visible = True
            Case Else

                '   外気処理用                                         ' 2006-02-16 YG50-038
                If gblIsPacGaichoKi(GBL_KEITOU) Then '                     ' 2006-02-16 YG50-038
                    ACUDATA.Capacity.CoilNum = 8 '                         ' 2006-02-16 YG50-038
                    chkKaisuSeigen.Visible = False '                       ' 2006-02-16 YG50-038
                    chkGaikiYusen.Visible = False '                        ' 2006-02-16 YG50-038
                    lblBasic(4).Visible = True '                           ' 2006-02-16 YG50-038
                    txtKouritsu(0).Visible = True '                        ' 2006-02-16 YG50-038
                    lblBasic(6).Visible = True '                           ' 2006-02-16 YG50-038
                    chkRHKotei.Visible = False '                           ' 2006-02-16 YG50-038
                End If '                                               ' 2006-02-16 YG50-038
        End Select

        '固定DTC2のテキストボックスと単位のラベルの表示切り替え         2010/2/8
        Dim isFixedDtc2 As Boolean
        ' This comes after the Select so that hiding chkRHKotei for a fixed dtc2 wins over the
        ' Select, which may have made it visible.
        isFixedDtc2 = (GBL_KEITOU.IsFixedDtc2 = 1)
        txtdtc2.Visible = isFixedDtc2
        Label10.Visible = isFixedDtc2
        Label11.Visible = isFixedDtc2
        If (isFixedDtc2 = True) Then
            chkRHKotei.Visible = False
        End If

        ' Outside-air priority stays visible as set above but cannot be changed when NaibuFlag is
        ' 1.
        chkGaikiYusen.Enabled = IIf(GBL_KEITOU.NaibuFlag = 1, False, True)            '2007-09-28 YG158

        '       形空気調和機（コンパクト）                              ' 2006-03-14 YG50-042
        If chkType.CheckState = System.Windows.Forms.CheckState.Unchecked Then                                       ' 2006-03-14 YG50-042
            ' KindOfAC 1 makes the Leave handlers in this form recalculate with EDTACU1.
            KindOfAC = 1                                                ' 2006-03-14 YG50-042
            GBL_KEITOU.Compact = 0                                      ' 2006-03-14 YG50-042
        Else
            '       普通形                                              ' 2006-03-14 YG50-042
            KindOfAC = 2                                                ' 2006-03-14 YG50-042
            GBL_KEITOU.Compact = 1                                      ' 2006-03-14 YG50-042
            ' This path sets the coil count to 6 whatever Syukei chose, and copies it to CoilRow.
            ' Kashitsu values above 2 are reduced to 2.
            ACUDATA.Capacity.CoilNum = 6 '                             ' 2006-03-14 YG50-042
            ACUDATA.Machine.CoilRow = ACUDATA.Capacity.CoilNum '       ' 2006-03-14 YG50-042
            If (ACUDATA.Ventirate.Kashitsu > 2) Then ACUDATA.Ventirate.Kashitsu = 2 ' 2006-03-14 YG50-042 2007/09/28 YG158
        End If '                                                       ' 2006-03-14 YG50-042
        'YG2414 start
        w_strCardinalNumber = "[ " + w_strCardinalNumber + " ]"
        'YG2414 end
        If (gblIsPacGaichoKi(GBL_KEITOU) = False) Then '                 ' 2006-02-16 YG50-038
            ' 中二（形空調機の名称右の括弧内名称変更）               ' 2007/09/28 YG158
            If (InStr(Me.Text, "[ ") > 0) Then                          'YG2414-033
                ' Any earlier bracketed suffix is cut off before the new one is appended. For
                ' example, "X[ A ]" becomes "X" followed by the new suffix, so repeated calls do
                ' not keep lengthening the title.
                Me.Text = VB.Left(Me.Text, InStr(Me.Text, "[ ") - 1) + w_strCardinalNumber        'YG2414-033
            Else                                                        'YG2414-033
                Me.Text = Me.Text + w_strCardinalNumber                        'YG2414-033
            End If                                                      'YG2414-033
        Else
            'YG2414 start
            Me.Text = "ユニット形空気調和機（外調機）の算定" 'YG2683-012
            'YG2414 end
        End If '                                                       ' 2006-02-16 YG50-038
        ' Both model fields are reset to their markers whenever the configuration is applied.
        ACUDATA.Machine.Kataban = "**"
        ACUDATA.Machine.Kataban0 = "++"                                 ' 2010/02/04 YG-065
    End Sub
    ''' <summary>
    ''' Fills the plan and selection displays with placeholder text between the ZZEnt and ZZExit
    ''' traces. The K4 pair is reset to "1.00", the static pressure and hot-water difference to "0",
    ''' and the motor output to "0.00".
    ''' </summary>
    Private Sub ClsTab4To5()
        AppMain.GBLDebugTrace.ZZEnt("ClsTab4To5")
        '
        '   状態点 Ｈc・Ｈh
        '
        Dim w_String As String = "　   ＝....× .....≒ ....."
        lblPlanHc.Text = w_String
        lblPlanHh.Text = w_String
        '
        '   返還係数 Ｋc・Kh
        '
        w_String = "1.00"
        txtPlanK4(0).Text = w_String
        txtPlanK4(1).Text = w_String
        '
        '   風量
        '
        w_String = "...."
        lblPlanSA.Text = w_String
        lblPlanOA.Text = w_String
        '
        '   吐出圧、機外静圧
        '
        w_String = "0"
        txtPlanSeiatsu.Text = w_String
        lblPlanOnsuidt.Text = w_String                  '2010/01/19 YG-050
        txtPlanOnsuidt.Text = w_String
        lblPlanTosyutsu.Text = w_String                 '2010/01/19 YG-050
        txtPlanTosyutsu.Text = w_String
        '
        '   冷水温度差 YG2(1)
        '
        w_String = ACUDATA.Capacity.dtwc
        ' w_String holds dtwc converted to text, so the cold-water difference shows its stored
        ' value rather than a placeholder.
        txtPlanReisuidt.Text = w_String
        w_String = "...."
        lblPlanWater.Text = w_String
        '
        '   損失水頭 YG2(1)
        '
        lblPlanSonsitsu.Text = w_String
        txtPlanSonsitsu.Text = Trim(w_String)
        '
        '   乾球温度湿球温度
        '
        lblPlanDBi(0).Text = w_String
        lblPlanWBi(0).Text = w_String
        lblPlanDBi(1).Text = w_String
        lblPlanWBi(1).Text = w_String
        '
        '   電動機出力
        '
        w_String = "0.00"
        ' Motor output is set to "0.00" in the text box and in its label.
        txtPlanMotor.Text = w_String
        lblPlanMotor.Text = w_String
        '
        '   計画・選定型番
        '
        w_String = "ACu-..."
        lblPlanKataban.Text = w_String
        lblSenKataban.Text = w_String
        '
        '   機外静圧
        '
        w_String = "...."
        lblSenFanSA(0).Text = w_String
        lblSenFanSA(1).Text = w_String

        '
        '   冷水量
        '
        lblSenRaitW.Text = "＝" & w_String
        '
        '   冷水、温水等の補正
        '
        '2007/07/10 INS START
        lblSenRevW(0).Text = "冷却" & w_String
        ' The cooling and heating correction labels each get a prefix followed by the same dotted
        ' placeholder.
        lblSenRevW(1).Text = "加熱" & w_String
        lblSenRevA(0).Text = "冷却" & w_String
        lblSenRevA(1).Text = "加熱" & w_String
        '2007/07/10 INS END

        lblSenHosei(0).Text = w_String
        lblSenHosei(1).Text = w_String
        lblSenHosei(2).Text = w_String
        lblSenHosei(3).Text = w_String
        '
        '   吸込、吐出し動圧
        '
        lblSenSA.Text = w_String
        '
        '   漏れ率（四捨五入）
        '
        w_String = "0"
        ' The first two capacity labels get "0", and the next two get a blank formula template
        ' behind their prefixes.
        lblSenNouryoku(0).Text = w_String
        lblSenNouryoku(1).Text = w_String
        w_String = "."
        lblSenCoil.Text = w_String
        w_String = "      ×    ×     ＝      "
        lblSenNouryoku(2).Text = "冷却能力＝" & w_String
        lblSenNouryoku(3).Text = "加熱能力＝" & w_String

        w_String = "≧"
        lblSenHosei(4).Text = w_String
        lblSenHosei(5).Text = w_String

        '----   Gs ----------------------------------
        w_String = "   ＝1.2× ....×(......－......)"
        ' The two Gs labels get formula templates with dots where the figures will go.
        lblSenGs(0).Text = w_String
        w_String = "   ＝...."
        lblSenGs(1).Text = w_String
        '-------------------------------------------
        '   装置内流量
        '
        w_String = "------"
        lblSenSainetsu.Text = w_String
        lblSenKashitsuNetsu.Text = w_String
        '
        '   風量測定装置　ＢＴＰ・ＧＴ
        '
        w_String = "....／....＝ ...."
        lblSenGT.Text = w_String

        AppMain.GBLDebugTrace.ZZExit("ClsTab4To5")

    End Sub
    Private Sub UpDown1_DownClick()
        Dim w_Ret As Short
        ' Santei_UPDOWN is called with 0 for down and 1 for up, and its result is not used.
        w_Ret = Santei_UPDOWN(0)
    End Sub

    Private Sub UpDown1_UpClick()
        Dim w_Ret As Short
        w_Ret = Santei_UPDOWN(1)
    End Sub
    '*===================================================================================*
    '   概要：ピクチャー再描画処理   (2002-03-24 YG14)
    '   引数：EventSender ： (Input) Object   - イベント発生オブジェクト
    '         EventArgs   ： (Input) FromPaintEventArgs
    '*===================================================================================*
    Private Sub picUNIT_Paint(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs)
        ' The cached bitmap for this control index is drawn at the origin at its own size. If no
        ' bitmap is cached for the index, nothing is drawn.
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(EventSender)
        Dim G As System.Drawing.Graphics = EventArgs.Graphics
        If Not PVT_bmp(Index) Is Nothing Then
            G.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If
    End Sub

    Private Sub UpDown1_Scroll(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.ScrollEventArgs) Handles UpDown1.Scroll

    End Sub

    ''' <summary>
    ''' One handler serves both buttons and tells them apart by comparing the sender. Unlike the
    ''' Leave handlers, its error path only records the traceback and does not change the enabled
    ''' state.
    ''' </summary>
    Private Sub cmdKataban_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKatabanUp.Click, cmdKatabanDown.Click
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZEnt("cmdKataban_Click")


        If sender Is cmdKatabanUp Then
            lblErrMessage.Text = "" '2002-06-04 YG19
            UpDown1_UpClick()
        ElseIf sender Is cmdKatabanDown Then
            lblErrMessage.Text = "" '2002-06-04 YG19
            UpDown1_DownClick()
        End If

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
End Class
