' Loads and edits one equipment record, ACPDATA(0), on this form. FormLoad scales the form for
' DPI, resets the shared records and fills the fixed lists. It leaves FrmActivateFlag at 0.
' ACPDispMTO1 and ACPDispMTO2 copy the record into the controls and only then set the flag to 1;
' every Leave handler here exits unless the flag is 1, so input takes effect only after a display
' pass. Enter handlers show a range hint, Enter in KeyDown runs the Leave logic, and each Leave
' stores its value into ACPDATA(0) and passes the record to ACPKeyInMTO1 or ACPKeyInMTO2 with an
' item number. Resize_Renamed lays the form out inside the MDI client.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread

Partial Friend Class frmMACPMOut
    Inherits System.Windows.Forms.Form

    Public WithEvents txtDaisuu As System.Windows.Forms.TextBox

    ' フォームが処理中？

    Private Sub ACPDispMTO1(ByRef a_ACPDATA() As typAcp.ACPMInformRec)
        ' Holds the flag at 0 for the whole fill so the Leave handlers ignore focus changes while
        ' the controls are being set.
        FrmActivateFlag = 0

        lblKataban(0).Text = a_ACPDATA(0).MachineM.Kataban
        imnVeOkW.Text = Strf_.strform$(a_ACPDATA(0).MachineM.VeOkW, 5, 2)
        ' The text is coloured with SetCOLOR(1) when VeOkW is above the ACPSDR kW entry for the
        ' current ShohiJikyu, otherwise with SetCOLOR(0).
        If a_ACPDATA(0).MachineM.VeOkW > ACPSDR.kW(ACPDATA(0).MachineM.ShohiJikyu) Then
            SetColor_.SetCOLOR(1, imnVeOkW)
        Else
            SetColor_.SetCOLOR(0, imnVeOkW)
        End If

        'ガス消費率の表示(ガス切替機器の時)
        If a_ACPDATA(0).Plan.EG = 1 Then
            imnGAS_N(0).Text = Strf_.strform$(a_ACPDATA(0).MachineM.GASshouhiC, 5, 2)
            imnGAS_N(1).Text = Strf_.strform$(a_ACPDATA(0).MachineM.GASshouhiH, 5, 2)
            ' After FormLoad this combo holds two items, so GASkind must be 1 or 2 here; 0 gives
            ' -1, which clears the selection, and larger values throw.
            cboGAS.SelectedIndex = ACPDATA(0).MachineM.GASkind - CInt(1)
            ' Unlike cboGAS, ShohiJikyu is used as a zero-based index as it stands.
            CboJikyu.SelectedIndex = ACPDATA(0).MachineM.ShohiJikyu
            imnGAS_N(0).Visible = True
            imnGAS_N(1).Visible = True
            cboGAS.Visible = True
            CboJikyu.Visible = True
        Else
            ' For any EG other than 1 the gas fields and both combos are hidden but keep whatever
            ' text or selection they had.
            imnGAS_N(0).Visible = False
            imnGAS_N(1).Visible = False
            cboGAS.Visible = False
            CboJikyu.Visible = False
        End If
        '計画条件
        txtPlanK(0).Text = Strf_.strform$(a_ACPDATA(0).Plan.cK4, 4, 2)        'ＣＬＴＤ係数 補正Ｋ３
        txtPlanK(1).Text = Strf_.strform$(a_ACPDATA(0).Plan.cK5, 4, 2)        'ＣＬＴＤ係数 補正Ｋ４

        ' Spells out Hc as cK4 × cK5 × qm, with qm converted to kW at 3 decimals; the next label
        ' shows the stored Hc at one decimal. Hc is not recomputed here, so the two lines agree
        ' only if Plan.Hc already holds that product.
        lblPlanHc(0).Text = "　   ＝" & Strf_.strform$(a_ACPDATA(0).Plan.cK4, 4, 2) & "×" & Strf_.strform$(a_ACPDATA(0).Plan.cK5, 4, 2) & "×" & Strf_.strform$(W_to_kW(a_ACPDATA(0).Plan.qm), 7, 3)
        lblPlanHc(1).Text = "　   ≒" & Strf_.strform$(W_to_kW(a_ACPDATA(0).Plan.Hc), 5, 1)
        txtPlanK(2).Text = Strf_.strform$(a_ACPDATA(0).Plan.hK4, 4, 2)        'ＩＬＨ係数 補正Ｋ3
        txtPlanK(3).Text = Strf_.strform$(a_ACPDATA(0).Plan.hK5, 4, 2)        'ＩＬＨ係数 補正Ｋ4

        ' Same layout for hh, built from hK4 × hK5 × Qh.
        lblPlanHh(0).Text = "　   ＝" & Strf_.strform$(a_ACPDATA(0).Plan.hK4, 4, 2) & "×" & Strf_.strform$(a_ACPDATA(0).Plan.hK5, 4, 2) & "×" & Strf_.strform$(W_to_kW(a_ACPDATA(0).Plan.Qh), 7, 3)
        lblPlanHh(1).Text = "　   ≒" & Strf_.strform$(W_to_kW(a_ACPDATA(0).Plan.hh), 5, 1)

        txtDaisuu.Text = Strf_.strform$(a_ACPDATA(0).Plan.n, 1, 0) '台数

        ' The method's own name is read through reflection and passed with KeisanKubun, so
        ' renaming this method changes what the call receives.
        Call gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, a_ACPDATA(0).Plan.KeisanKubun, -1)
        FrmActivateFlag = 1
    End Sub

    Private Sub ACPDispMTO2(ByRef a_ACPDATA() As typAcp.ACPMInformRec)
        Dim sTime As String
		FrmActivateFlag = 0

        sTime = "9,12,14,16"

        ' Kouteisa is shown with one decimal and haikan as a whole number; txtKouteisa_Leave and
        ' txtHaikan_Leave write them back.
        txtKouteisa.Text = Strf_.strform$(a_ACPDATA(0).Plan.Kouteisa, 5, 1)
        txtHaikan.Text = Strf_.strform$(a_ACPDATA(0).Plan.haikan, 3, 0)

		lblKataban(1).Text = a_ACPDATA(0).MachineM.Kataban
        ' hour is one-based (1 to 4 for 9, 12, 14 and 16 o'clock) and indexes both the
        ' combo and soDB/soWB. A value outside 1 to 4 throws.
        cboOAHour.SelectedIndex = a_ACPDATA(0).Plan.hour - 1
        ' Only the outdoor values depend on the hour; woDB and woWB are single values.
        lblCalcOndo(0).Text = Strf_.strform$(Gbl_OND.Gbl_Mech_PlanCondMan.soDB(a_ACPDATA(0).Plan.hour - 1), 5, 1)
        lblCalcOndo(1).Text = Strf_.strform$(Gbl_OND.Gbl_Mech_PlanCondMan.soWB(a_ACPDATA(0).Plan.hour - 1), 5, 1)
        lblCalcOndo(2).Text = Strf_.strform$(Gbl_OND.Gbl_Mech_PlanCondMan.woDB, 5, 1)
        lblCalcOndo(3).Text = Strf_.strform$(Gbl_OND.Gbl_Mech_PlanCondMan.woWB, 5, 1)

        ' Any EG other than 0 or 1 leaves the label with its previous text.
        If a_ACPDATA(0).Plan.EG = 0 Then
            lblComp.Text = "ＥＨＰ"
        ElseIf a_ACPDATA(0).Plan.EG = 1 Then
            lblComp.Text = "ＧＨＰ"
        End If

        Call gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, a_ACPDATA(0).Plan.KeisanKubun, -1)

        FrmActivateFlag = 1

	End Sub

    ''' <summary>
    ''' Any error in the steps below jumps to a traceback and skips the rest of the set-up.
    ''' </summary>
    Sub FormLoad()

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMOut:Form_Load")

        ' Runs before any indexed control such as picUNIT(0) or pnlMACP(n) is touched.
        Call mInitCtrlArray()

        'フォームを整える
        If PVTDPIResize = False Then
            ' PVTDPIResize makes the scaling happen once, so loading again does not scale the
            ' controls a second time.
            DPIUtil.AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If

        Me.Picture18.Visible = False
        Me.Picture19.Visible = False
        Me.Picture20.Visible = False
        Me.Picture21.Visible = False

        Me.spdACPMInside.Top = 0

        Dim iRow As Integer
        ' Resets all 251 records, 0 through 250, although the code in this file reads and writes
        ' only record 0.
        For iRow = 0 To 250
            ACPDATA(iRow).Initialize()
        Next


        RCR.Initialize()
        RZR.Initialize()
        ACPSDR.Initialize()

        ' The Leave handlers stay inert until ACPDispMTO1 or ACPDispMTO2 sets this to 1.
        FrmActivateFlag = 0
        frmACE.Enabled_NO_OVERWRITE()
        SetFrmMACP(Me)

        Dim pct() As Graphics = {Nothing}

        ' The earlier bitmap is kept in oldBmp and disposed only after the new one has been drawn
        ' and assigned.
        Dim oldBmp As Image = PVT_bmp(0)
        PVT_bmp(0) = New Bitmap(picUNIT(0).Width, picUNIT(0).Height)
        pct(0) = Graphics.FromImage(PVT_bmp(0))

        Dim unitFont As New Font("ＭＳ Ｐゴシック", 9)
        Call SmartPrint("[kW]", picUNIT(0), pct(0), unitFont, 5)
        picUNIT(0).BorderStyle = BorderStyle.None
        ' The Graphics, the font and any earlier bitmap are released; the new bitmap stays in PVT_bmp(0).
        pct(0).Dispose()
        unitFont.Dispose()
        If oldBmp IsNot Nothing Then oldBmp.Dispose()
        picUNIT(0).Invalidate()
        Dim iCnt As Short
        '室内条件IＮタブ
        With cboOAHour
            .Items.Clear()
            .Items.Add("９時 ")
            .Items.Add("12時 ")
            .Items.Add("14時 ")
            .Items.Add("16時 ")
            ' Index 2 is the 14時 entry; ACPDispMTO2 replaces the selection from Plan.hour.
            .SelectedIndex = 2
        End With
        With cboGAS
            .Items.Clear()
            ' Only gas entries 1 and 8 are added, giving two items whose text is na2, thirty
            ' spaces, a comma and gasID_GHP.
            For iCnt = 1 To 8
                If iCnt = 1 Or iCnt = 8 Then  '6,7はどれにも対応するので外します。
                    .Items.Add(gRIGAS(iCnt).na2 & Space(30) & "," & gRIGAS(iCnt).gasID_GHP)
                End If
            Next iCnt


        End With

        ' Starts with the tab control hidden, only panel 0 enabled and the first page selected.
        Me.tabMACPM.Visible = False

        For iCnt = 1 To 3
            pnlMACP(iCnt).Enabled = False
        Next
        pnlMACP(0).Enabled = True
        tabMACPM.SelectedIndex = 0
        Me.Panel1.BringToFront()

        stbHeading.Items(1).Text = gblAce.GBL_KEITOU.Kigou
        stbHeading.Items(3).Text = gblAce.GBL_KEITOU.Meisyou

        AppUtilForDotNet.setSPDDefaultCursor(Me.spdACPMInside)

        ' アプリ内でタブページ移動が必ず領域内かどうか
        _tabPageManager = New AppUtilForDotNet.TabPageManager(tabMACPM)

        AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)


        ' The normal path skips ErrorHandler, which only records a traceback before leaving.
        GoTo Exit_Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

Exit_Sub:
        Exit Sub

    End Sub

    Public Sub Resize_Renamed()

        Dim ClientW, ClientH, Work1 As Integer
        ' Skipped while the form is initialising or minimised, since the sizes below would be
        ' meaningless.
        If IsInitializing = True Then
            Exit Sub
        End If
        If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Exit Sub
        End If

        Call Me.SetBounds(0, 0, frmACE.GetMdiClient().ClientRectangle.Width, frmACE.GetMdiClient().ClientRectangle.Height)

        ClientW = Me.ClientRectangle.Width
        ' The layout is computed as if the client were at least 594 DPI-scaled units wide.
        If ClientW < 594 * DPIUtil.GBL_DPIFactorX Then
            ClientW = 594 * DPIUtil.GBL_DPIFactorX
        End If
        ClientH = tabMACPM.Top
        ' Left offset that centres the tab control: ClientW 1000 and tab width 800 give 100. The
        ' division is floating point and assigned to an Integer, so a half rounds to even: 101 / 2
        ' = 50.5 becomes 50.
        Work1 = (ClientW - tabMACPM.Width) / 2
        If Work1 < 0 Then
            Work1 = 0
        End If

        ' Only X and Y are applied; the zero width and height are ignored because of the
        ' BoundsSpecified flags.
        Call tabMACPM.SetBounds(Work1, ClientH, 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)

        ' Cancel's right edge meets the tab's right edge, OK sits 8 scaled units to its left and
        ' the error label 8 units in from the tab's left edge; their Y is untouched.
        Call cmdCANCEL.SetBounds(Work1 + tabMACPM.Width - cmdCANCEL.Width, 0, 0, 0, Windows.Forms.BoundsSpecified.X)
        Call cmdOK.SetBounds(cmdCANCEL.Left - (8 * DPIUtil.GBL_DPIFactorX) - (cmdOK.Width), 0, 0, 0, Windows.Forms.BoundsSpecified.X)
        Call lblErrMessage.SetBounds((Work1) + 8 * DPIUtil.GBL_DPIFactorX, 0, 0, 0, Windows.Forms.BoundsSpecified.X)

        ' Panel1 is right-aligned with the tab and placed 2 scaled units below the tab's top.
        Panel1.SetBounds(Work1 + tabMACPM.Width - (Panel1.Width), ClientH + (2 * DPIUtil.GBL_DPIFactorY), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)

    End Sub
    Private Sub frmMACPMOut_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmACE.Enabled_NO_OVERWRITE()
        ' Clears the reference so the closed form is no longer reached through AceMPDsp; the sheet
        ' is then cut to 7 rows and that whole range cleared.
        AceMPDsp.frmMACPin = Nothing

        'Spreadを初期化する
        spdACPMInside_Sheet1.RowCount = 7
        spdACPMInside.SuspendLayout()
        'クリア
        Call spdACPMInside_Sheet1.ClearRange(0, 0, spdACPMInside_Sheet1.RowCount, spdACPMInside_Sheet1.ColumnCount, True)
    End Sub

    Private Sub imnGAS_N_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) '230
        Dim wERR(2) As Double
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMOut:imnGAS_N_GotFocus")

        wERR(1) = 0

        ' Message 230 gets 0 and field 4 of the control's Tag as its two values.
        wERR(2) = CDbl(Strf_.MidDelim(imnGAS_N(Index).Tag, 4))
        dispACPMErrMsg(230, wERR, 0)

        GoTo Exit_Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

Exit_Sub:

    End Sub
    ''' <summary>
    ''' Enter runs the Leave logic directly, so the value is stored without moving focus.
    ''' </summary>
    Private Sub imnGAS_N_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            Call imnGAS_N_Leave(imnGAS_N(Index), New System.EventArgs())
        End If
    End Sub

    Private Sub imnGAS_N_Leave(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) '230
        Dim wERR(2) As Double

        Dim wData As Single
        Dim wERR1 As Short
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(EventSender)

        ' Nothing happens until a display routine has set the flag to 1.
        If FrmActivateFlag <> 1 Then Exit Sub

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMOut:imnGAS_N_LostFocus")


        ' A failed range check only shows message 230 with mode 1; the value is still stored
        ' below.
        wERR1 = TextBoxNumInvalidRange(imnGAS_N(Index))
        If wERR1 > 0 Then
            wERR(1) = 0
            wERR(2) = CDbl(Strf_.MidDelim(imnGAS_N(Index).Tag, 4))

            dispACPMErrMsg(230, wERR, 1)
        End If

        '0入力時の特別処理
        If Val(imnGAS_N(Index).Text) <= 0 Then
            Select Case Index
                Case 0 'ｶﾀﾛｸﾞより取り込み
                    Dim iGas As Short
                    ' GASkind Mod 10 gives the gas number and minus 1 makes it zero-based: GASkind
                    ' 12 gives 2, so column 1 of GNC in row ShohiJikyu.
                    iGas = ACPDATA(0).MachineM.GASkind Mod 10
                    wData = ACPSDR.GNC(ACPDATA(0).MachineM.ShohiJikyu, iGas - 1)
                Case 1 'ｶﾀﾛｸﾞより取り込み
                    Dim iGas As Short
                    iGas = ACPDATA(0).MachineM.GASkind Mod 10
                    wData = ACPSDR.GNH(ACPDATA(0).MachineM.ShohiJikyu, iGas - 1)
            End Select
            imnGAS_N(Index).Text = CStr(wData)
            wERR1 = TextBoxNumInvalidRange(imnGAS_N(Index))
        Else
            wData = CSng(imnGAS_N(Index).Text)
        End If

        Select Case Index

            Case 0
                ' A change smaller than 0.001 counts as no change and exits before any
                ' recalculation.
                If System.Math.Abs(wData - ACPDATA(0).MachineM.GASshouhiC) < 0.001 Then Exit Sub
                ACPDATA(0).MachineM.GASshouhiC = wData
            Case 1
                If System.Math.Abs(wData - ACPDATA(0).MachineM.GASshouhiH) < 0.001 Then Exit Sub
                ACPDATA(0).MachineM.GASshouhiH = wData

        End Select

        ' Item number Index + 6, so 6 for GASshouhiC and 7 for GASshouhiH.
        wERR1 = ACPKeyInMTO1(Index + 6, ACPDATA, ACPNum, ACPSDR, IERR)

        GoTo Exit_Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

Exit_Sub:


    End Sub


    Private Sub imnVeOkW_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnVeOkW.KeyDown

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' Enter runs imnVeOkW_Leave directly so the value is committed in place.
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            Call imnVeOkW_Leave(imnVeOkW, New System.EventArgs())
        End If
    End Sub

    Private Sub txtHaikan_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtHaikan.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            Call txtHaikan_Leave(txtHaikan, New System.EventArgs())
        End If
    End Sub

    Private Sub txtKouteisa_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKouteisa.Enter
        Dim wERR(2) As Double
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMOut:txtKouteisa_GotFocus")

        ' Fields 3 and 4 of the Tag are the two values shown with message 220.
        wERR(1) = CDbl(Strf_.MidDelim(CStr(txtKouteisa.Tag), 3))
        wERR(2) = CDbl(Strf_.MidDelim(CStr(txtKouteisa.Tag), 4))

        dispACPMErrMsg(220, wERR, 0)


        GoTo Exit_Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

Exit_Sub:


    End Sub

    Private Sub txtKouteisa_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKouteisa.KeyDown

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            Call txtKouteisa_Leave(txtKouteisa, New System.EventArgs())
        End If
    End Sub

    Private Sub txtKouteisa_Leave(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles txtKouteisa.Leave
        Dim wERR(2) As Double

        Dim WK_Button As Short
        Dim wERR1 As Short
        If FrmActivateFlag <> 1 Then Exit Sub


        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMOut:txtKouteisa_LostFocus")

        ' A failed range check only shows message 220 with mode 1; the text is still converted and
        ' stored below.
        wERR1 = TextBoxNumInvalidRange(txtKouteisa)
        If wERR1 > 0 Then
            wERR(1) = CDbl(Strf_.MidDelim(CStr(txtKouteisa.Tag), 3))
            wERR(2) = CDbl(Strf_.MidDelim(CStr(txtKouteisa.Tag), 4))

            dispACPMErrMsg(220, wERR, 1)

        End If


        ' CSng throws on non-numeric text, which goes to the traceback with the record unchanged.
        ACPDATA(0).Plan.Kouteisa = CSng(txtKouteisa.Text)

        ' Item 1 tells ACPKeyInMTO2 that Kouteisa changed; txtHaikan_Leave uses 2.
        WK_Button = 1

        wERR1 = ACPKeyInMTO2(WK_Button, ACPDATA, ACPNum, ACPSDR, IERR)



        GoTo Exit_Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

Exit_Sub:


    End Sub

    Private Sub txtHaikan_Enter(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles txtHaikan.Enter
        Dim wERR(2) As Double

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMOut:txtHaikan_GotFocus")

        wERR(1) = CDbl(Strf_.MidDelim(CStr(txtHaikan.Tag), 3))
        wERR(2) = CDbl(Strf_.MidDelim(CStr(txtHaikan.Tag), 4))

        dispACPMErrMsg(221, wERR, 0)

        GoTo Exit_Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

Exit_Sub:
    End Sub

    Private Sub txtHaikan_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHaikan.Leave
        '排熱
        Dim wERR(2) As Double

        Dim WK_Button As Short
        Dim wERR1 As Short
        If FrmActivateFlag <> 1 Then Exit Sub


        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMOut:txtHaikan_LostFocus")


        wERR1 = TextBoxNumInvalidRange(txtHaikan)
        If wERR1 > 0 Then
            wERR(1) = CDbl(Strf_.MidDelim(CStr(txtHaikan.Tag), 3))
            wERR(2) = CDbl(Strf_.MidDelim(CStr(txtHaikan.Tag), 4))

            ' Uses AceMPDsp.dispACPErrMsg, not the dispACPMErrMsg called by the other handlers
            ' here.
            AceMPDsp.dispACPErrMsg(221, wERR, 1)
        End If


        ' As with Kouteisa, non-numeric text throws here and leaves haikan unchanged.
        ACPDATA(0).Plan.haikan = CSng(txtHaikan.Text)

        WK_Button = 2

        wERR1 = ACPKeyInMTO2(WK_Button, ACPDATA, ACPNum, ACPSDR, IERR)


        GoTo Exit_Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

Exit_Sub:

    End Sub

End Class
