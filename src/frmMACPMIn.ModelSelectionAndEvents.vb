Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports ACE_R3.ClsAceUtility
Partial Friend Class frmMACPMIn
    Inherits System.Windows.Forms.Form
#Region "初期表示"
    ''' <summary>
    ''' Fills the detail page from a_ACPDATA: design temperatures, cooling and heating loads in kW,
    ''' condenser correction, the EHP or GHP label, the correction factors, each load divided by its
    ''' factor, and the rated capacities set against their range limits. cmdSantei_Click calls it
    ''' after ACPDispMTI1, once selection and the capacity zeroing have run.
    ''' </summary>
    Private Sub ACPDispMTI3(ByRef a_ACPDATA As typAcp.ACPMInformRec)
        Dim i As Short
        Dim Exflg As Integer

        ' Setting the combo's SelectedIndex below raises the change handlers. They exit while this
        ' flag is not 1, so it is cleared here and restored at the end.
        FrmActivateFlag = 0 '2014/10/07

        '詳細条件
        cboKatashiki(1).SelectedIndex = miConvKataToCboIndex(CShort(a_ACPDATA.Plan.Kata - 1)) '2014/05/12 最小風量選定 Add 
        ' The combo index comes from Kata minus 1 through miConvKataToCboIndex, the reverse of the
        ' +1 used in cboKatashiki_SelectedIndexChanged. The label shows the stored model number as
        ' it is, including the "********" marker.
        lblKataban(1).Text = a_ACPDATA.MachineM.Kataban '2014/05/12 最小風量選定 Add 

        '温度
        lblRevDBi(0).Text = Strf_.Strf(a_ACPDATA.Plan.AcCEDB, 4, 1) '冷却用
        ' Element 0 of lblRevDBi and lblRevWBi holds the cooling case and element 1 holds the
        ' heating case.
        lblRevWBi(0).Text = Strf_.Strf(a_ACPDATA.Plan.AcCEWB, 4, 1) '冷却用
        lblRevDBi(1).Text = Strf_.Strf(a_ACPDATA.Plan.AcHEDB, 4, 1) '加熱用
        lblRevWBi(1).Text = Strf_.Strf(a_ACPDATA.Plan.AcHEWB, 4, 1) '加熱用

        '熱量
        lblHci.Text = Strf_.strform(InputManSub.W_to_kW(a_ACPDATA.Plan.Hc), 5, 1)
        ' Hc and hh are kept in W and are converted to kW only for display. ACPKeyInMTI1
        ' recomputes them from qm and Qh.
        lblHhi.Text = Strf_.strform(InputManSub.W_to_kW(a_ACPDATA.Plan.hh), 5, 1)

        'コンデンサー補正（ACPDATAが向きを考慮した補正後となっているので）
        txtKouteisa.Text = Strf_.strform(a_ACPDATA.Plan.Kouteisa, 5, 1)

        'ＥＨＰ＝Electric Heat Pump相当暖房能力
        'ＧＨＰ＝Gas Heat Pumpは利用排熱暖房能力（一般頭に失熱暖房能力をつけるため）
        If a_ACPDATA.Plan.EG = 0 Then
            ' Only an EG of 0 shows EHP, and any nonzero value shows GHP.
            lblComp.Text = "ＥＨＰ"
        Else
            lblComp.Text = "ＧＨＰ"
        End If

        '補正係数
        lblRevC.Text = Strf_.Strf(a_ACPDATA.MachineM.IAcr / 100, 7, 3)
        ' IAcr and IAhr are percentages, so dividing by 100 gives the factor. For example, 95
        ' becomes 0.95.
        lblRevH.Text = Strf_.Strf(a_ACPDATA.MachineM.IAhr / 100, 7, 3)

        '計算値、選定値表示
        Exflg = DROUND(a_ACPDATA.Plan.Hc / (a_ACPDATA.MachineM.IAcr / 100), 1)
        ' The label reads load ／ factor ＝ result. Example: Hc 11550 W with IAcr 95 gives 11550 /
        ' 0.95 ≈ 12157.9 W before DROUND. The result is stored in the Integer Exflg, so a whole
        ' number of watts is converted to kW for the right-hand side.
        Dim lblHci1_ As String
        lblHci1_ = Strf_.strform(InputManSub.W_to_kW(a_ACPDATA.Plan.Hc), 5, 1) & " ／ " & Strf_.Strf(a_ACPDATA.MachineM.IAcr / 100, 5, 3) & " ＝ " & Strf_.strform(InputManSub.W_to_kW(Exflg), 7, 3)
        lblHci1.Text = lblHci1_
        ' Heating repeats the same calculation with hh and IAhr. It reuses Exflg, so the cooling
        ' result is no longer held after this line.
        Exflg = DROUND(a_ACPDATA.Plan.hh / (a_ACPDATA.MachineM.IAhr / 100), 1)
        Dim lblHhi1_ As String
        lblHhi1_ = Strf_.strform(InputManSub.W_to_kW(a_ACPDATA.Plan.hh), 5, 1) & " ／ " & Strf_.Strf(a_ACPDATA.MachineM.IAhr / 100, 5, 3) & " ＝ " & Strf_.strform(InputManSub.W_to_kW(Exflg), 7, 3)
        lblHhi1.Text = lblHhi1_

        'miniより変更------------------------------------------------
        '(0)定格
        lblrHc(0).Text = Strf_.strform(InputManSub.W_to_kW(a_ACPDATA.MachineM.rHc), 5, 1)

        'レインジなし
        If VB.Left(a_ACPDATA.MachineM.Kataban, 1) = "*" Then
            ' A model number starting with "*" means no model was chosen. ACPMTI, ACPKeyInMTI1 and
            ' cmdSantei_Click write "********" in that case. The comparison sign is then blanked,
            ' and the limit shows asterisks instead of a number.
            lblrHc(1).Text = ""
            SetColor_.SetCOLOR(2, lblrHc(1))
            lblrHc(2).Text = "******"
        Else
            Dim lblrHc1_ As String
            ' At or below the range limit shows "≦" in colour 2, and above it shows "＞" in colour
            ' 1. When CapaC was zeroed by the Calc rule, any positive rated capacity falls on the
            ' "＞" side.
            If a_ACPDATA.MachineM.rHc <= a_ACPDATA.MachineM.CapaC Then
                lblrHc1_ = "≦"
                SetColor_.SetCOLOR(2, lblrHc(1))
            Else
                lblrHc1_ = "＞"
                SetColor_.SetCOLOR(1, lblrHc(1))
            End If
            lblrHc(1).Text = lblrHc1_
            ' The limit is shown in kW next to the sign. When the Calc rule zeroed CapaC, the
            ' zeroed value is what appears here.
            lblrHc(2).Text = Strf_.strform(InputManSub.W_to_kW(a_ACPDATA.MachineM.CapaC), 5, 1)
        End If

        '(0)定格
        lblrHh(0).Text = Strf_.strform(InputManSub.W_to_kW(a_ACPDATA.MachineM.rHh), 5, 1)

        'ﾚｲﾝｼﾞなし
        If VB.Left(a_ACPDATA.MachineM.Kataban, 1) = "*" Then
            ' Heating follows the cooling layout: a blank sign and asterisks when there is no
            ' model.
            lblrHh(1).Text = ""
            SetColor_.SetCOLOR(2, lblrHh(1))
            lblrHh(2).Text = "******"
        Else
            Dim lblrHh1_ As String
            '許容上限以下の時
            If a_ACPDATA.MachineM.rHh <= a_ACPDATA.MachineM.CapaH Then
                lblrHh1_ = "≦"
                SetColor_.SetCOLOR(2, lblrHh(1))
            Else
                lblrHh1_ = "＞"
                ' As for cooling, a rated heating capacity above CapaH takes colour 1. This
                ' includes any positive value once CapaH was zeroed for Calc 2 or 5.
                SetColor_.SetCOLOR(1, lblrHh(1))
            End If

            lblrHh(1).Text = lblrHh1_
            lblrHh(2).Text = Strf_.strform(InputManSub.W_to_kW(a_ACPDATA.MachineM.CapaH), 5, 1)
        End If
        'フォーム非表示へ
        gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, ACPDATA.Plan.KeisanKubun, -1) '2014/09/18 共通化 Add
        FrmActivateFlag = 1 '2014/10/07
    End Sub
#End Region

#Region "キーイン(インデックス型)MTI"
    ''' <summary>
    ''' Loads everything the form needs when it opens. It gets capacity data from GetDBWBMT, then a
    ''' machine that SelectACPMT chooses anew or LoadACPMT reads back. After that come the capacity
    ''' zeroing, the no-model marker, the limits, the table position and the first input page.
    ''' LastCond is passed by reference into the selection call, so the caller receives its result.
    ''' </summary>
    Private Function ACPMTI(ByRef LastCond As Short) As Short
        '* 関数名   : ACPMTI
        '*
        '* 機能     : 機械別計算 データキーイン(インデックス型)２
        '*
        '* 返り値   : 0   :正常終了
        '*          : - 1 :異常終了
        '*

        Dim i As Short, Ect As Short
        Dim Res As Short

        ' Every path, including the GoTo NextProc exits, reaches the matching ZZExit, so entry and
        ' exit traces stay paired.
        AppMain.GBLDebugTrace.ZZEnt("ACPMTI")

        Res = 0

        '初期処理
        For i = 1 To 21
            ' IERR(1) to IERR(21) hold the per-item error flags that cmdOK_Click checks. They are
            ' cleared before data is loaded.
            IERR(i) = 0
        Next i
        '能力データ（冷却用、加熱用）取得
        Ect = GetDBWBMT(4, 0, ACPDATA, ROOMDATA, ROOMZONE)

        ' A negative result from GetDBWBMT skips selection and display entirely, and the function
        ' returns that value.
        If Ect < 0 Then

            '中断処理
            Res = Ect
        Else
            '初期処理
            Ect = 0

            'Ｕ－却下デーダの唯一決定機にする事 2004.05.14
            If (GBL_KEITOU.SenteiFlag = 0 And ROOMZONE.Zone(ACPNum - 1).DirectNo <> -1 And ROOMZONE.SenteiFlag(ACPNum - 1) = 0) Then
                '発送先決定時の呼び出し(但し，簡易入力時はパススルー)
                Ect = SelectACPMT(ACPDATA, ACPSDRM, LastCond)
                ' SelectACPMT runs only when three things hold: the system-wide SenteiFlag is 0,
                ' the zone's DirectNo is not -1, and the zone's own SenteiFlag is 0. cmdOK_Click
                ' sets the zone flag to 1, so a later opening takes the LoadACPMT branch.
                If Ect < 0 Then
                    Res = Ect
                    GoTo NextProc
                End If
            Else
                '機器データの検索（２）
                Ect = LoadACPMT(ACPDATA, ACPSDRM, LastCond)
                ' A failed load also jumps to NextProc and leaves the capacities, limits and
                ' display untouched.
                If Ect < 0 Then
                    Res = Ect
                    GoTo NextProc
                End If
            End If

            '冷房能力０
            If ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
                ' Calc 3 or 6 zeroes the cooling limit, and Calc 2 or 5 zeroes the heating limit.
                ' Any other value leaves both limits as they are. The same rule appears in
                ' ACPKeyInMTI1 and cmdSantei_Click, so all three places must change together.
                ACPDATA.MachineM.CapaC = 0
                '暖房能力０
            ElseIf ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 5 Then
                ACPDATA.MachineM.CapaH = 0
            End If

            ' This marker is what ACPDispMTI3 tests with its leading "*" check.
            If (LastCond = -1) Then
                ' A LastCond of -1 from the selection or load call means no model was found.
                ' Unlike ACPKeyInMTI1, this path does not set IERR(2).
                ACPDATA.MachineM.Kataban = "********"
            End If

            '制限値の設定
            SetLimits()

            '表の移動
            mDispTwice()

            'データの表示(入力１)
            ACPDispMTI1(ACPDATA)

        End If
NextProc:

        ' Res is still 0 here unless GetDBWBMT, SelectACPMT or LoadACPMT returned a negative
        ' value.
        ACPMTI = Res
        AppMain.GBLDebugTrace.ZZExit("ACPMTI " & Res)
    End Function
#End Region

#Region "制限値の設定（項目毎に設定）"
    ''' <summary>
    ''' Writes a fixed Tag string of four comma-separated numbers on each of three numeric fields.
    ''' In each string the last number has as many decimals as the second number: 9.99 with 2, 99999
    ''' with 0, 999.9 with 1. ACPMTI, ACPKeyInMTI1 and cmdSantei_Click each call it after selection.
    ''' </summary>
    Private Sub SetLimits()
        '14
        imnFanMotor.Tag = "4,2,0,9.99"
        'VeQ
        imnVeQ.Tag = "5,0,0,99999"
        'VeP
        imnVeP.Tag = "5,1,0,999.9"
    End Sub
#End Region

#Region "イベント"
    '２．詳細条件 　仮使用中　－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    '空調方式

    Private Sub cboKasitsuki_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboKasitsuki.SelectedIndexChanged

        ' Stores the new combo index as StSyurui and reruns item 5 through ACPKeyInMTI2. Nothing
        ' happens while loading, or when the index already equals StSyurui, so setting the same
        ' value from code does not recalculate.
        Dim Ect As Short
        Dim ikno As Short
        Dim imei As Short

        '初期処理中の発生をパスする
        If FrmActivateFlag <> CShort(1) Then
            Exit Sub
        End If

        '空調方式が変わっていなければ、以下の処理をパスする
        If ACPDATA.Plan.StSyurui = cboKasitsuki.SelectedIndex Then Exit Sub

        ' Error trapping starts only after the early exits. An error during the update is traced,
        ' and StSyurui stays changed.
        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:cboKasitsuki_Click")

        ACPDATA.Plan.StSyurui = cboKasitsuki.SelectedIndex

        ikno = 5
        Ect = ACPKeyInMTI2(ikno, imei)

        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    '管内
    Private Sub cboKatashiki_SelectedIndexChanged(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs)

        Dim index As Short
        Dim Ect As Short
        Dim imei As Short
        Dim i As Short

        ' The index tells which element of the cboKatashiki array raised the event. It is read
        ' before the flag check, so GetCtrlIndex also runs for events raised while loading.
        index = GetCtrlIndex(EventSender)

        If FrmActivateFlag <> CShort(1) Then
            Exit Sub
        End If

        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:cboKatashiki_Click")

        '形式が異なれば形番はクリア
        If ACPDATA.Plan.Kata <> miConvCboIndexToKata(cboKatashiki(index).SelectedIndex + 1) Then
            ' The comparison uses the old Kata before the next line overwrites it, so the model
            ' number is dropped only when the type changes.
            ACPDATA.MachineM.Kataban = ""
        End If

        ' Combo indexes are 0-based and Kata is 1-based. ACPDispMTI3 subtracts 1 to go back.
        ACPDATA.Plan.Kata = miConvCboIndexToKata(cboKatashiki(index).SelectedIndex + 1) '2014/05/12 最小風量選定 Add

        ' The combo at index 0 reruns item 1 through ACPKeyInMTI2. The combo at index 1 redraws
        ' the detail page through ACPKeyInMTI3.
        If index = 0 Then
            Ect = ACPKeyInMTI2(1, imei)
        Else
            Ect = ACPKeyInMTI3()
        End If

        Exit Sub


ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Stores the chosen outside-air hour. When the hour changed, it shows that hour's dry and wet
    ''' bulb from Gbl_Mech_PlanCondMan and reruns ACPKeyInMTI3.
    ''' </summary>
    Private Sub cboOAHour_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOAHour.SelectedIndexChanged
        Dim Ect As Short
        Dim Val1 As Short

        If FrmActivateFlag <> CShort(1) Then
            Exit Sub
        End If

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPMOut:cboOaHour_Click")

        ' MDI input stays disabled during the recalculation and is re-enabled on both the normal
        ' path and the error path.
        frmACE.MDIEnabled = False

        ' The hour is 1-based, and soDB and soWB are indexed with hour - 1.
        Val1 = cboOAHour.SelectedIndex + 1

        ' Example: SelectedIndex 11 gives hour 12, so soDB(11) and soWB(11) are shown. Choosing
        ' the current hour again skips the recalculation.
        If Val1 <> ACPDATA.Plan.hour Then

            ACPDATA.Plan.hour = Val1

            lblCalcOndo(0).Text = Strf_.Strf(Gbl_Mech_PlanCondMan.soDB(ACPDATA.Plan.hour - 1), 5, 1)
            lblCalcOndo(1).Text = Strf_.Strf(Gbl_Mech_PlanCondMan.soWB(ACPDATA.Plan.hour - 1), 5, 1)
            Ect = ACPKeyInMTI3()
        End If
checkProc:
        frmACE.MDIEnabled = True

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True

    End Sub

    Private Sub chkKashitsu_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkKashitsu.CheckStateChanged
        Dim Ect As Short
        Dim ikno As Short

        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:chkKashitsu_Click")
        If FrmActivateFlag = CShort(1) Then
            ' Unchecked sets kashituFlag to 0 and Checked sets it to 1. An indeterminate state
            ' leaves the flag unchanged but still reruns ACPKeyInMTI1, which recomputes Hc and hh
            ' and selects the machine again.
            Select Case chkKashitsu.CheckState
                Case CheckState.Unchecked
                    ACPDATA.Plan.kashituFlag = 0
                Case CheckState.Checked
                    ACPDATA.Plan.kashituFlag = 1
            End Select
            ikno = 0
            ACPKeyInMTI1(ikno)
        End If

        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Cancel reports LastCond 0 to ExitACP and closes. Unlike cmdOK_Click, it does not copy
    ''' ACPDATA into ACPDATA_ or call SetACPM_RoomData.
    ''' </summary>
    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:cmdCANCEL_Click")

        '-----------------------
        LastCond = 0
        ExitMPacMulti = LastCond
        frmMInpRoom.ExitACP(ACPNum, LastCond)
        '-----------------------

        Me.Close()

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    'OKボタン押下処理
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        Dim msg As String
        Dim ynbox As Short
        Dim i As Short
        Dim Flg As Short '2012/08/01 シングルバインド対応 Add
        Dim endFlg As Short

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:cmdOK_Click")

        ' Pending window messages are processed before the IERR flags are read.
        System.Windows.Forms.Application.DoEvents()

        endFlg = 0

        Flg = 0
        ' ACPKeyInMTI1 sets IERR(2) to 1 when no model was found. It takes priority over the other
        ' flags and gets its own message. Any other set flag from 1 to 21 gives the mismatch
        ' message.
        If IERR(2) = 1 Then '2012/08/01 シングルバインド対応
            Flg = 2
        Else
            For i = 1 To 21
                If IERR(i) = 1 Then
                    Flg = 1
                    Exit For
                End If
            Next
        End If

        ' With no flag set, the form closes at once. Otherwise OK in the message box closes it,
        ' and Cancel keeps it open with nothing saved.
        If Flg = 0 Then
            endFlg = 1
        Else
            If Flg = 1 Then
                msg = "選定図表の諸元値と異なる値が存在しますが終了してよろしいですか。"
            Else
                msg = "形番が選定されていませんが終了してよろしいですか。"
            End If
            ynbox = MsgBox(msg, MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation, Me.Text)

            If ynbox = MsgBoxResult.Ok Then
                endFlg = 1
            End If

        End If


        ' On closing, ACPDATA is cloned into ACPDATA_(ACPNum) before ACPDATA_ is passed to
        ' SetACPM_RoomData, and then the active document is marked modified.
        If endFlg = 1 Then

            ' A zone with a direct number is marked as selected and the system-wide flags are
            ' cleared, so the next ACPMTI loads rather than reselects.
            If ROOMZONE.Zone(ACPNum - 1).DirectNo <> -1 Then

                ROOMZONE.SenteiFlag(ACPNum - 1) = 1

                GBL_KEITOU.MultiFlag = 0
                GBL_KEITOU.SenteiFlag = 0
                GBL_KEITOU.GaichokiFlag = 0
                GBL_KEITOU.SenteiFlagGU = 0

            End If


            ''-----------------------
            ACPDATA_(ACPNum) = ACPDATA.Clone()

            'フォーム[frmMACPXX]にセット
            SetACPM_RoomData(ROOMDATA, ROOMZONE, ACPDATA_)
            '-----------------------

            AppMain.GBL_Appli.GetActiveDocument.ModifiedFlag = True

            ' ExitACP receives 1 for OK and 0 for Cancel.
            LastCond = 1
            ExitMPacMulti = LastCond
            ' The caller is told of the result before Me.Close runs.
            frmMInpRoom.ExitACP(ACPNum, LastCond)
            Me.Close()

        End If

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    'mnuFunc_General(10)
    Public Sub Activate_Renamed()
        Dim Ikno As Short
        Dim Ect As Short

        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:Init")

        'frmMACPMIn初期処理
        Ect = ACPMTI(Ikno)

        ' The layout is set after ACPMTI has filled the controls. DoEvents then processes pending
        ' messages before the tab is made visible.
        Me.Resize_Renamed()
        System.Windows.Forms.Application.DoEvents()

        tabMACPM.Visible = True
        frmACE.MDIEnabled = True
        Me.Activate()
        ' The flag is set only after ACPMTI and the resize, so events raised while loading are
        ' ignored.
        FrmActivateFlag = 1 '2014/10/07
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Stretches the form over the MDI client area, then centres tabMACPM and aligns the buttons,
    ''' the message label and Panel1 to it. Horizontal sizes are multiplied by GBL_DPIFactorX, so
    ''' the 594 minimum and the 8-pixel gaps grow with DPI.
    ''' </summary>
    Public Sub Resize_Renamed()
        If IsInitializing Then Exit Sub
        If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then Exit Sub
        Me.SetBounds(0, 0, frmACE.GetMdiClient().ClientRectangle.Width, frmACE.GetMdiClient().ClientRectangle.Height)
        Dim wleft As Integer
        Dim wtop As Integer
        Dim wwidth As Integer

        wwidth = Me.ClientRectangle.Width

        '最小幅より小さくならない
        If wwidth < 594 * GBL_DPIFactorX Then
            ' Example: a 500-wide client at factor 1 is treated as 594. With a 600-wide tab, (594
            ' − 600) / 2 = −3, which the next step clamps to 0.
            wwidth = 594 * GBL_DPIFactorX
        End If

        wtop = tabMACPM.Top

        ' The tab is centred and clamped at 0. Example: width 800 and tab 600 give 100.
        wleft = (wwidth - tabMACPM.Width) / 2
        If wleft < 0 Then wleft = 0

        ' BoundsSpecified.Location only moves the control, so the zero width and height are
        ' ignored. The BoundsSpecified.X calls below likewise change only X.
        tabMACPM.SetBounds(wleft, wtop, 0, 0, System.Windows.Forms.BoundsSpecified.Location)

        ' The right edge of Cancel lines up with the right edge of the tab. OK is placed 8 scaled
        ' pixels to its left, so Cancel must be positioned first.
        cmdCANCEL.SetBounds(wleft + tabMACPM.Width - cmdCANCEL.Width, 0, 0, 0, System.Windows.Forms.BoundsSpecified.X)

        cmdOK.SetBounds(cmdCANCEL.Left - 8 * GBL_DPIFactorX - cmdOK.Width, 0, 0, 0, System.Windows.Forms.BoundsSpecified.X)

        lblErrMessage.SetBounds(wleft + 8 * GBL_DPIFactorX, 0, 0, 0, System.Windows.Forms.BoundsSpecified.X)

        ' Panel1 is right-aligned to the tab and sits 2 scaled pixels below the top of the tab.
        Panel1.SetBounds(wleft + tabMACPM.Width - Panel1.Width, wtop + 2 * GBL_DPIFactorY, 0, 0, System.Windows.Forms.BoundsSpecified.Location)

    End Sub
#End Region

#Region "コントロールをロス・フォーカス時互換性維持のため残置"
    'キーインＭＴＩ１　互換性維持のため残置
    Private Function ACPKeyInMTI1(ByRef ikno As Short) As Short
        ' This local LastCond hides the form's field of the same name, so the selection result
        ' here does not change the form's LastCond.
        Dim LastCond As Short
        Dim Res As Short
        Dim Ect As Short
        Dim dn As Double
        Dim Calc_HcTemp As Integer '2015/03/02 追加
        Dim Calc_HhTemp As Integer '2015/03/02 追加
        ' Res defaults to 0, so the function returns 0 unless SelectACPMT fails.
        ACPKeyInMTI1 = 0
        AppMain.GBLDebugTrace.ZZEnt("ACPKeyInMTI1")

        'データの表示(入力１)
        '----------------------------------------------------------------------
        dn = ACPDATA.Plan.qm * ACPDATA.Plan.cK4 * ACPDATA.Plan.cK5
        ' Required cooling is qm × cK4 × cK5, rounded through an Integer. Example: 10000 W × 1.1 ×
        ' 1.05 = 11550 W. Heating follows the same pattern with Qh, hK4 and hK5.
        Calc_HcTemp = DROUND(dn, 1)
        dn = ACPDATA.Plan.Qh * ACPDATA.Plan.hK4 * ACPDATA.Plan.hK5    'W
        Calc_HhTemp = DROUND(dn, 1)
        ' The RoundExtention results go into Plan.Hc and Plan.hh, so ACPDispMTI1 shows the new
        ' values before selection runs.
        ACPDATA.Plan.Hc = RoundExtention(Calc_HcTemp, 1)
        ACPDATA.Plan.hh = RoundExtention(Calc_HhTemp, 1)

        'データの表示(入力１)
        ACPDispMTI1(ACPDATA)
        '----------------------------------------------------------------------

        IERR(2) = 0

        '機器選定処理
        Ect = SelectACPMT(ACPDATA, ACPSDRM, LastCond)

        ' On failure, the capacity zeroing, the no-model check, the limits and the table move are
        ' all skipped. The input page has already been redrawn by then.
        If Ect < 0 Then
            Res = Ect
            GoTo NextProc
        End If

        '冷房能力０
        If ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
            ACPDATA.MachineM.CapaC = 0
            '暖房能力０
        ElseIf ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 5 Then
            ACPDATA.MachineM.CapaH = 0
        End If
        If (LastCond = -1) Then
            ' This flag makes cmdOK_Click ask "形番が選定されていません" before closing.
            IERR(2) = 1
            ACPDATA.MachineM.Kataban = "********"
        End If

        '制限値の設定
        SetLimits()

        '表の移動
        mDispTwice()

NextProc:
        ' The detail page is not redrawn here. cmdSantei_Click calls ACPDispMTI3 for that.
        ACPKeyInMTI1 = Res

        AppMain.GBLDebugTrace.ZZExit("ACPKeyInMTI1 " & Res)
    End Function
#End Region

#Region "入力イベント"
    '選定ボタン押下処理
    Private Sub cmdSantei_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSantei.Click
        Dim i As Short
        Dim Ect As Short

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:cmdSantei_Click")

        ' All 21 flags are cleared first, so earlier field errors no longer trigger the warning in
        ' cmdOK_Click after a new selection.
        For i = 1 To 21
            IERR(i) = 0
        Next i

        '機器選定処理
        Ect = SelectACPMT(ACPDATA, ACPSDRM, LastCond)

        ' A negative result falls through into ErrorHandler. Only TraceBack runs, and the display
        ' keeps its earlier values.
        If Ect >= 0 Then
            '冷房能力０
            If ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
                ACPDATA.MachineM.CapaC = 0
            Else
                '暖房能力０
                If ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 5 Then
                    ACPDATA.MachineM.CapaH = 0
                End If
            End If

            If LastCond = -1 Then
                ACPDATA.MachineM.Kataban = "********"
            End If

            '表の移動
            mDispTwice()

            '制限値の設定
            SetLimits()

            'データの表示
            ACPDispMTI1(ACPDATA)
            ' ACPDispMTI3 runs last, after the capacity zeroing and the no-model marker, so its
            ' comparison signs reflect both. It also leaves FrmActivateFlag at 1.
            ACPDispMTI3(ACPDATA)

            lblErrMessage.Text = ""
            Exit Sub
        End If

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' On entry, the allowed range for this field is shown as message 259 with mode 0.
    ''' imnFanMotor_Leave shows the same message with mode 1 when the value is out of range.
    ''' </summary>
    Private Sub imnFanMotor_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnFanMotor.Enter
        Dim Limits(2) As Double

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:imnFanMotor_GotFocus")

        GetLimitsMin(2, Limits)
        dispACPMErrMsg(259, Limits, 0)

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub imnFanMotor_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnFanMotor.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' Enter runs the Leave logic at once. The real Leave that follows finds the value
        ' unchanged and exits at the 0.001 test.
        If KeyCode = 13 Then imnFanMotor_Leave(imnFanMotor, New System.EventArgs())
    End Sub

    Private Sub imnFanMotor_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnFanMotor.Leave
        Dim ErrFlag As Short
        Dim Value As Single
        Dim Ect As Short
        Dim Limits(2) As Double
        Dim Res As Short

        If FrmActivateFlag = CShort(1) Then
            On Error GoTo ErrorHandler
            AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:imnFanMotor_LostFocus")

            '入力範囲チェック
            Res = InputManSub.TextBoxNumInvalidRange(imnFanMotor)
            ' Here any positive result counts as out of range, while imnKasitsuki_Leave reacts
            ' only to 1.
            If Res > 0 Then
                GetLimitsMin(2, Limits)
                dispACPMErrMsg(259, Limits, 1)
            End If

            ' Non-numeric text makes CSng raise, which ends in ErrorHandler. An out-of-range value
            ' only shows the message and is still applied.
            Value = CSng(imnFanMotor.Text)

            '値が変わっていなければ、以下の処理をパスする
            If Abs(Value - ACPDATA.Plan.VekW) < 0.001 Then
                ' Example: changing 1.5 to 1.5004 differs by 0.0004, so it is ignored. No
                ' recalculation runs, and IERR(9) stays as it was.
                Exit Sub
            End If

            ACPDATA.Plan.VekW = Value
            ' Item 2 is rerun through ACPKeyInMTI2, and the ErrFlag it returns sets the field's
            ' colour.
            Ect = ACPKeyInMTI2(2, ErrFlag)

            SetColor_.SetCOLOR(ErrFlag, imnFanMotor)

            GetLimitsMin(2, Limits)
            ' After the recalculation, the message is shown again with mode 0.
            dispACPMErrMsg(259, Limits, 0)

            ' The error state is kept in IERR(9) so cmdOK_Click can warn before closing.
            IERR(9) = ErrFlag
        End If

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Pressing Enter on either element of the imnKasitsuki array runs its Leave logic at once,
    ''' passing the element that raised the event.
    ''' </summary>
    Private Sub imnKasitsuki_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = GetCtrlIndex(eventSender)

        If KeyCode = 13 Then imnKasitsuki_Leave(imnKasitsuki(Index), New System.EventArgs())
    End Sub

    Private Sub imnKasitsuki_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Before As Single
        Dim ErrFlag As Short
        Dim Index As Short = GetCtrlIndex(eventSender)
        Dim Value As Single
        Dim Ect As Short
        Dim Limits(2) As Double
        Dim Res As Short

        If FrmActivateFlag = CShort(1) Then
            On Error GoTo ErrorHandler
            AppMain.GBLDebugTrace.ZZStart("frmMACPMIn:imnKasitsuki_LostFocus")

            ' The message line is cleared first. An out-of-range value then shows message 299.
            lblErrMessage.Text = ""

            '入力範囲チェック
            Res = InputManSub.TextBoxNumInvalidRange(imnKasitsuki(Index))
            If Res = 1 Then
                dispACPMErrMsg(299, Limits, 1)
            End If

            Value = CSng(imnKasitsuki(Index).Text)

            ' Element 0 is compared with MachineM.Steam and element 1 with MachineM.StkW. The same
            ' index chooses which of the two is written below.
            Select Case Index
                Case 0
                    Before = ACPDATA.MachineM.Steam
                Case 1
                    Before = ACPDATA.MachineM.StkW
            End Select

            '値が変わっていなければ、以下の処理をパスする
            If Abs(Value - Before) < 0.001 Then
                ' A change under 0.001 exits without writing the value or rerunning ACPKeyInMTI2.
                Exit Sub
            End If

            Select Case Index
                Case 0
                    ACPDATA.MachineM.Steam = Value
                Case 1
                    ACPDATA.MachineM.StkW = Value
            End Select

            ' Index 0 maps to item 6 and index 1 maps to item 7.
            Ect = Me.ACPKeyInMTI2(Index + 6, ErrFlag)
        End If

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Enter in imnVeP runs imnVeP_Leave at once, as the other KeyDown handlers do.
    ''' </summary>
    Private Sub imnVeP_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnVeP.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        If KeyCode = 13 Then imnVeP_Leave(imnVeP, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Enter in imnVeQ runs imnVeQ_Leave at once.
    ''' </summary>
    Private Sub imnVeQ_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnVeQ.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        If KeyCode = 13 Then imnVeQ_Leave(imnVeQ, New System.EventArgs())
    End Sub
#End Region

End Class
