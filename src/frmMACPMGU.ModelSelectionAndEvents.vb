' Shows, edits and confirms the air-conditioner model selection held in the form-level ACPDATA
' record. ACPMTI reads the database and either selects a model with SelectACPMT or loads a stored
' one with LoadACPMT, then fills the screen. Combo, check box and text box handlers write one Plan
' field each and recalculate through ACPKeyInMTI1/2/3. FrmActivateFlag must be 1 for most handlers
' to act, so filling the controls from code does not set off recalculation. Error flags in
' IERR(1..21) are gathered by cmdOK_Click before the result is written back for the caller form.
Option Strict Off
Option Explicit On

Imports System.Math
Imports ACE_R3.KeitouSub
Imports ACE_R3.typAck
Imports ACE_R3.typAcp
Imports ACE_R3.DrawLineSub

Partial Friend Class frmMACPMGU
    Inherits System.Windows.Forms.Form

    '***********************************************************************
    '*	機能　：空調機機器接続型計算モードの表示処理
    '*	名称　：ACPDispMTI3
    '*	引数　：(I/O)ACPDATA:空調機器データ
    '*	機能説明（詳細）
    '*	備考（注意事項）
    '*
    '*	作成日：1996/06/11
    '***********************************************************************
    Private Sub ACPDispMTI3(ByRef a_ACPDATA As typAcp.ACPMInformRec)
        ' Fills the calculation tab from a_ACPDATA. It shows bulb temperatures and the required
        ' capacities, applies the percentage factors IAcr/IAhr (divided by 100) to them, and
        ' compares rated capacity with CapaC/CapaH.
        Dim LocalStr As String
        Dim PriceD As Integer
        Dim tmp As Double

        FrmActivateFlag = 0

        ' miConvKataToCboIndex is the reverse of miConvCboIndexToKata, which
        ' cboKatashiki_SelectedIndexChanged uses, so Kata and the combo stay in step.
        cboKatashiki(1).SelectedIndex = miConvKataToCboIndex(a_ACPDATA.Plan.Kata)
        lblKataban(1).Text = a_ACPDATA.MachineM.Kataban

        lblRevDBi(0).Text = Strf_.Strf(a_ACPDATA.Plan.AcCEDB, 4, 1)

        lblRevWBi(0).Text = Strf_.Strf(a_ACPDATA.Plan.AcCEWB, 4, 1)

        lblRevDBi(1).Text = Strf_.Strf(a_ACPDATA.Plan.AcHEDB, 4, 1)

        lblRevWBi(1).Text = Strf_.Strf(a_ACPDATA.Plan.AcHEWB, 4, 1)

        '冷却能力
        lblHci.Text = Strf_.strform(W_to_kW(a_ACPDATA.Plan.Hc), 5, 1)

        '加熱能力
        lblHhi.Text = Strf_.strform(W_to_kW(a_ACPDATA.Plan.hh), 5, 1)

        '高低差
        txtKouteisa.Text = Strf_.strform(a_ACPDATA.Plan.Kouteisa, 5, 1)

        '空調機の種類
        If a_ACPDATA.Plan.EG = 0 Then
            ' Only EG = 0 shows EHP; any other value shows GHP.
            lblComp.Text = "ＥＨＰ"
        Else
            lblComp.Text = "ＧＨＰ"
        End If

        '冷凍能力
        lblRevC.Text = Strf_.Strf(a_ACPDATA.MachineM.IAcr / 100, 7, 3)
        lblRevH.Text = Strf_.Strf(a_ACPDATA.MachineM.IAhr / 100, 7, 3)

        '室内機冷（暖）風量(能力計算値)
        tmp = a_ACPDATA.Plan.Hc * (a_ACPDATA.MachineM.IAcr / 100)
        ' The rounded product goes into an Integer before display. Example: Hc 5000 and IAcr 110
        ' give factor 1.100 and 5500.
        PriceD = Round.DROUND(tmp, 1)
        ' Builds the text "required × factor ＝ corrected", with the required and corrected values
        ' passed through W_to_kW and the factor shown to three decimals.
        LocalStr = Strf_.strform(W_to_kW(a_ACPDATA.Plan.Hc), 5, 1) & " × " & Strf_.Strf(a_ACPDATA.MachineM.IAcr / 100, 5, 3) & " ＝ " & Strf_.strform(W_to_kW(PriceD), 7, 3)
        lblHci1.Text = LocalStr
        tmp = a_ACPDATA.Plan.hh * (a_ACPDATA.MachineM.IAhr / 100)
        PriceD = Round.DROUND(tmp, 1)
        LocalStr = Strf_.strform(W_to_kW(a_ACPDATA.Plan.hh), 5, 1) & " × " & Strf_.Strf(a_ACPDATA.MachineM.IAhr / 100, 5, 3) & " ＝ " & Strf_.strform(W_to_kW(PriceD), 7, 3)
        lblHhi1.Text = LocalStr

        '定格冷房能力
        lblrHc(0).Text = Strf_.strform(W_to_kW(a_ACPDATA.MachineM.rHc), 5, 1)
        ' A model number starting with "*" means no model was selected, because ACPMTI,
        ' ACPKeyInMTI1 and cmdSantei_Click set "********" when LastCond is -1. The comparison is
        ' then left blank and asterisks are shown.
        If Strings.Left(a_ACPDATA.MachineM.Kataban, 1) = "*" Then
            lblrHc(1).Text = ""
            SetColor_.SetCOLOR(2, lblrHc(1))
            lblrHc(2).Text = "******"
        Else
            ' Rated at or below CapaC shows ≦ with color 2; above it shows ＞ with color 1.
            ' Example: rHc 5600 and CapaC 5000 give ＞. When CapaC has been zeroed for Calc 3 or 6,
            ' any positive rHc shows ＞.
            If a_ACPDATA.MachineM.rHc <= a_ACPDATA.MachineM.CapaC _
            Then
                LocalStr = "≦"
                SetColor_.SetCOLOR(2, lblrHc(1))
            Else
                LocalStr = "＞"
                SetColor_.SetCOLOR(1, lblrHc(1))
            End If
            lblrHc(1).Text = LocalStr
            lblrHc(2).Text = Strf_.strform(W_to_kW(a_ACPDATA.MachineM.CapaC), 5, 1)
        End If

        '定格暖房能力
        lblrHh(0).Text = Strf_.strform(W_to_kW(a_ACPDATA.MachineM.rHh), 5, 1)
        If Strings.Left(a_ACPDATA.MachineM.Kataban, 1) = "*" Then
            lblrHh(1).Text = ""
            SetColor_.SetCOLOR(2, lblrHh(1))
            lblrHh(2).Text = "******"
        Else
            ' Same test for heating; CapaH is zeroed when Calc is 2 or 5.
            If a_ACPDATA.MachineM.rHh <= a_ACPDATA.MachineM.CapaH Then
                LocalStr = "≦"
                SetColor_.SetCOLOR(2, lblrHh(1))
            Else
                LocalStr = "＞"
                SetColor_.SetCOLOR(1, lblrHh(1))
            End If
            lblrHh(1).Text = LocalStr
            lblrHh(2).Text = Strf_.strform(W_to_kW(a_ACPDATA.MachineM.CapaH), 5, 1)
        End If

        '無理なパワーダウンチェック
        gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, ACPDATA.Plan.KeisanKubun, -1)

        ' Re-enables the change handlers now that the controls are filled.
        FrmActivateFlag = 1
    End Sub


    '********************************************************************************
    '*	機能　：空調機（機器接続型）の条件データ入力処理
    '*	機能説明（詳細）
    '*	返り値：0:正常終了,-1:エラー
    '*	備考（注意事項）
    '*
    '*	作成日：1996/06/11
    '********************************************************************************
    Private Function ACPMTI(ByRef LastCond As Short) As Short
        ' Clears IERR(1..21), reads the database, then selects or loads the model, adjusts
        ' capacities and displays. Any negative code jumps to L9000 and skips the display steps;
        ' rtn is returned.
        Dim k As Short
        Dim rtn As Short
        Dim ret As Short
        GBLDebugTrace.ZZEnt("ACPMTI")
        rtn = 0
        For k = 1 To 21 Step 1
            IERR(k) = 0
        Next k

        '-- Rev.3.53 追加 No.128 2014.11 空調機軸流ファン対応 Start
        'データベースからの読み込み、先にレート引当てしてしまう
        ret = GetDBWBMTGU(4, 0, ACPDATA, ROOMDATA, ROOMZONE)
        '-- Rev.3.53 追加 No.128 2014.11 空調機軸流ファン対応 End
        If ret < 0 Then  'EXISTMCH_NG
            ' A failed database read stops before any selection, and its code is returned as is.
            rtn = ret
            GoTo L9000
        End If

        ret = 0
        ' VB evaluates And before Or, so this is (R-unit check And zone flag 0) Or (K-unit check
        ' And system flag 0). A fresh selection runs only under that condition and with SenteiFlag
        ' 0; otherwise the stored selection is loaded.
        If GBL_KEITOU.SenteiFlag = 0 And _
           (gblIsMPacGUnitR(GBL_KEITOU, 2) = True And ROOMZONE.SenteiFlagGU = 0 _
            Or gblIsMPacGUnitK(GBL_KEITOU) = True And GBL_KEITOU.SenteiFlagGU = 0) Then
            ret = SelectACPMT(ACPDATA, ACPSDRM, LastCond)
            If ret < 0 Then  'ACPMTS_NG
                rtn = ret
                GoTo L9000
            End If
        Else
            ret = LoadACPMT(ACPDATA, ACPSDRM, LastCond) 'ロードする
            If ret < 0 Then  'LOADACPMT_NG
                rtn = ret
                GoTo L9000
            End If
        End If

        ' The same Calc rules are repeated in ACPKeyInMTI1 and cmdSantei_Click. Calc 3 or 6 drops
        ' cooling capacity and Calc 2 or 5 drops heating capacity, so all three places must change
        ' together.
        If ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
            ACPDATA.MachineM.CapaC = 0
        ElseIf ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 5 Then
            ACPDATA.MachineM.CapaH = 0
        End If
        ' -1 means selection found no model; the asterisk model number is what the display
        ' routines test.
        If LastCond = -1 Then
            ACPDATA.MachineM.Kataban = "********"
        End If

        'リミットのセット( 20000518追加 )
        SetLimits()

        mDispTwice()

        ACPDispMTI1(ACPDATA)

' Reached both after normal display and after any failed step.
L9000:
        ACPMTI = rtn

        GBLDebugTrace.ZZExit("ACPMTI " & rtn)
    End Function

    ''' <summary>
    ''' Writes the input rule strings into the Tag of the numeric boxes; it runs after every
    ''' selection.
    ''' </summary>
    Private Sub SetLimits()

        '空調機軸流ファン対応
        imnFanMotor.Tag = "4,2,0,9.99"
        '----------------------

        '風量
        imnVeQ.Tag = "5,0,0,99999"

        '全熱交換器風量
        imnVeP.Tag = "5,1,0,999.9"

    End Sub

    Private Sub cboKasitsuki_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboKasitsuki.SelectedIndexChanged
        Dim inErr As Short
        Dim inKnoF As Short
        Dim inKno As Short


        ' Ignores events raised while the form is being filled.
        If FrmActivateFlag <> 1 Then Exit Sub
        ' Exits when the index already matches StSyurui, so only a real change stores it and
        ' recalculates.
        If ACPDATA.Plan.StSyurui = cboKasitsuki.SelectedIndex Then Exit Sub

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMIn:cboKasitsuki_Click")

        ACPDATA.Plan.StSyurui = cboKasitsuki.SelectedIndex

        inKno = 5
        ' Recalculates with item number 5 for this combo.
        inKnoF = ACPKeyInMTI2(inKno, inErr)

        Exit Sub

ErrorHandler:

        GBLDebugTrace.TraceBack()

    End Sub


    ''空調機２０１２　2016/12/28
    ''チェック時の処理を追加
    Private Sub cboKatashiki_SelectedIndexChanged(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs)
        Dim inErr As Short
        Dim inKnoF As Short
        Dim inKno As Short
        Dim Index As Short
        ' Finds which element of the cboKatashiki array raised the event.
        Index = GetCtrlIndex(EventSender)

        If FrmActivateFlag <> 1 Then Exit Sub

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMIn:cboKatashiki_Click")

        ' A new model type drops the model number chosen for the old type.
        If ACPDATA.Plan.Kata <> miConvCboIndexToKata(cboKatashiki(Index).SelectedIndex) Then
            ACPDATA.MachineM.Kataban = ""
        End If

        ACPDATA.Plan.Kata = miConvCboIndexToKata(cboKatashiki(Index).SelectedIndex)

        ' Element 0 recalculates through ACPKeyInMTI2 with item 1; element 1 is the
        ' calculation-tab combo filled by ACPDispMTI3 and goes through ACPKeyInMTI3.
        If Index = 0 Then
            inKno = 1
            inKnoF = ACPKeyInMTI2(inKno, inErr)
        Else
            inKnoF = ACPKeyInMTI3()
        End If

        Exit Sub

ErrorHandler:

        GBLDebugTrace.TraceBack()

    End Sub


    ''空調機２０１２　2016/12/28
    ''チェック時の処理を追加
    Private Sub cboOAHour_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOAHour.SelectedIndexChanged

        Dim inkno As Short
        Dim hourIndex As Short

        If FrmActivateFlag <> 1 Then Exit Sub

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMOut:cboOaHour_Click")

        ' MDI input stays off while recalculating; it is turned back on both after normal
        ' processing and in ErrorHandler.
        frmACE.MDIEnabled = False

        ' The combo is 0-based and hour is 1-based. For example, index 0 gives hour 1,
        ' which reads soDB(0) and soWB(0).
        hourIndex = cboOAHour.SelectedIndex + 1

        ' データが同じならば処理をスキップさせる
        If hourIndex = ACPDATA.Plan.hour Then
        Else
            ACPDATA.Plan.hour = hourIndex

            '計算条件の温度を表示
            lblCalcOndo(0).Text = Strf_.Strf(Gbl_OND.Gbl_Mech_PlanCondMan.soDB(ACPDATA.Plan.hour - 1), 5, 1)
            lblCalcOndo(1).Text = Strf_.Strf(Gbl_OND.Gbl_Mech_PlanCondMan.soWB(ACPDATA.Plan.hour - 1), 5, 1)

            ' Recalculates the calculation tab for the new hour.
            inkno = ACPKeyInMTI3()

        End If

        frmACE.MDIEnabled = True

        Exit Sub

ErrorHandler:

        GBLDebugTrace.TraceBack()

        frmACE.MDIEnabled = True


    End Sub
    ''' <summary>
    ''' Here the trace starts before the FrmActivateFlag test, unlike the other handlers.
    ''' </summary>
    Private Sub chkKashitsu_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkKashitsu.CheckStateChanged

        Dim inKno As Short

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMIn:chkKashitsu_Click")

        If FrmActivateFlag <> 1 Then Exit Sub

        ' Unchecked maps to 0 and Checked to 1. Indeterminate leaves kashituFlag unchanged but
        ' still recalculates.
        Select Case chkKashitsu.CheckState
            Case CheckState.Unchecked
                ACPDATA.Plan.kashituFlag = 0
            Case CheckState.Checked
                ACPDATA.Plan.kashituFlag = 1
        End Select

        inKno = 0
        ' Item 0 recomputes loads and runs model selection again.
        ACPKeyInMTI1(inKno)

        Exit Sub

ErrorHandler:

        GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' Cancel returns without saving, setting the form-level LastCond to 0 for the caller.
    ''' </summary>
    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMIn:cmdCANCEL_Click")

        ' 0 tells the caller the screen was cancelled; cmdOK_Click uses 1.
        LastCond = 0

        If gblIsMPacGUnitR(GBL_KEITOU, 2) = True Then  '-- Rev.3.18 '-- Rev.3.53 2014.11.12
            'マルチパッケージ系の室内機関連
            AceMInpRoom.ExitMPacMulti = LastCond
            ' The multi-package caller receives ACPNum and LastCond, then this form closes.
            Call frmMInpRoom.ExitACP(ACPNum, LastCond)
            Me.Close()
        Else
            '単一パッケージ系の室内機関連
            frmACE.MDIEnabled = False
            ' The single-package path returns to frmMSelRoom. The cell selection in column 0 of
            ' the active row is applied after this form closes.
            frmMSelRoom.Show()
            frmMSelRoom.FormActivate()
            frmMSelRoom.Resize_Renamed()
            frmACE.MDIEnabled = True
            frmMSelRoom.Activate()
            Me.Close()
            'スプレッドの選定Noセル範囲選択.
            frmMSelRoom.spdMRoom_Sheet1.AddSelection(frmMSelRoom.spdMRoom_Sheet1.ActiveRowIndex, 0, 1, 1)
        End If


        Exit Sub

ErrorHandler:

        GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' Confirms the selection. It checks the error flags, asks before accepting flagged data, then
    ''' writes the result by the multi- or single-package path and closes.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        Dim alertFlag As Short
        Dim ERR_KEI As Short
        Dim MsgReturn As Short
        Dim MsgText As String

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMIn:cmdOK_Click")

        ' Handles pending messages before the IERR flags are read.
        System.Windows.Forms.Application.DoEvents()

        ERR_KEI = 0
        alertFlag = 0

        ' IERR(2) set means no model, giving alert 2; otherwise any flag in 1..21 gives alert 1.
        If IERR(2) = 1 Then
            '機種が選定されていない
            alertFlag = 2
        Else
            Dim k As Short
            For k = 1 To 21 Step 1
                'エラーチェック
                If IERR(k) = 1 Then
                    alertFlag = 1
                    Exit For
                End If
            Next k
        End If
        ' Checked last, so it overrides alerts 1 and 2. Example: IERR(2)=1 with VeQ below PVT_OA
        ' shows the air-volume message.
        If ACPDATA.Plan.VeQ < PVT_OA Then
            '//外気量が送風量より大きい場合
            alertFlag = 3
        End If

        '画面を終了するときエラーがあればメッセージを表示する.
        If alertFlag = 0 Then
            ERR_KEI = 1
        Else
            If alertFlag = 1 Then '選定図表の諸元値と異なる値が存在
                MsgText = "選定図表の諸元値と異なる値が存在しますが終了してよろしいですか。"
            ElseIf alertFlag = 3 Then  '空調機外気量が送り出し風量を越えている.
                MsgText = "空調機外気量が送風量を上回っていますが終了してよろしいですか。"
            Else
                MsgText = "形番が選定されていませんが終了してよろしいですか。"
            End If
            ' Only OK accepts the data; Cancel leaves the form open with nothing written.
            MsgReturn = MsgBox(MsgText, CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, MsgBoxStyle), Me.Text)
            If MsgReturn = MsgBoxResult.Ok Then
                ERR_KEI = 1
            End If
        End If

        If ERR_KEI = 1 Then

            '-- Rev.3.18 '-- Rev.3.53 2014.11.12
            If gblIsMPacGUnitR(GBL_KEITOU, 2) = True Then
                'マルチパッケージ室内機の場合はこちら.
                '選定フラグセット.
                ROOMZONE.SenteiFlagGU = 1

                'マルチフラグ,選定フラグリセットはする.
                GBL_KEITOU.MultiFlag = 0
                ' Marks the zone as selected and clears the system flags before storing the data.
                GBL_KEITOU.SenteiFlag = 0

                '次のデータへ

                '外部任意マルチ系統・復帰確認.
                GBL_KEITOU.GaichokiFlag = 0
                GBL_KEITOU.SenteiFlagGU = 0

                ' Stores ACPDATA.Clone, not ACPDATA itself, in slot ACPNum. SetACPM_RoomData then
                ' writes the whole array into the room data.
                ACPDATA_(ACPNum) = ACPDATA.Clone	'2017/06/02 参照渡しバグ（MDI内彷徨う画面）
                SetACPM_RoomData(ROOMDATA, ROOMZONE, ACPDATA_)

                'データが変わった場合は印刷フラグをセットする.
                GBL_Appli.GetActiveDocument.ModifiedFlag = True

                ' 1 tells the multi-package caller that the selection was accepted.
                LastCond = 1
                '室内外渡り画面から呼ばれたためLastCondからの遷移先運次制御を行う.
                AceMInpRoom.ExitMPacMulti = LastCond
                Call frmMInpRoom.ExitACP(ACPNum, LastCond)
            Else
                '単一パッケージ用処理
                '選定中フラグをクリアする
                GBL_CHAINFLAG = (GBL_CHAINFLAG \ 10) * 10
                Dim ret As Short

                ' Writes the record at RecNo(0), then DelACP is called for the same record number.
                Call ACPWriteMTK(ACPDATA, RecNo(0))

                Call DelACP(GBL_KEITOU, RecNo(0))

                'データが変わった場合は印刷フラグをセットする.
                GBL_Appli.GetActiveDocument.ModifiedFlag = True

                'data のセット
                GBL_KEITOU.SenteiFlagGU = 1
                'フラグのクリア
                GBL_KEITOU.SenteiFlag = 0
                GBL_KEITOU.MultiFlag = 0

                '次のデータへ

                ret = WriteKeitouInf(GBL_KEITOU)

                ' MultiFlag was cleared above, so it reads 1 here only if WriteKeitouInf changed
                ' GBL_KEITOU.
                If GBL_KEITOU.MultiFlag = 1 Then
                    'フォームの終了
                    frmMSelRoom.Close()
                    '返し値把握できないが、一応単一にあわせる
                    frmMSelKeito.EndChildForm(True)
                Else
                    frmMSelRoom.SetGoAC_Button()
                    SelRoomShow(0)
                End If
            End If


            ' Closes only after the data was accepted.
            Me.Close()
        End If

        Exit Sub

ErrorHandler:

        GBLDebugTrace.TraceBack()

    End Sub


    '********************************************************************************
    '*	機能　：ACPMTI()を呼び出し元に再度描画して返す。
    '*　　
    '*	名称　：Activate
    '*	機能説明（詳細）
    '*	返り値：なし
    '*	備考（注意事項）
    '*
    '*	作成日：1995/09/05
    '********************************************************************************
    Public Sub Activate_Renamed()

        ' Public entry that fills the form. ACPMTI's return code is not checked, so the tab is
        ' shown even after a failed load.
        Dim rtn As Short
        Dim LastCond As Short

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMIn:Init")

        rtn = ACPMTI(LastCond)

        Call Resize_Renamed()
        System.Windows.Forms.Application.DoEvents()

        tabMACPM.Visible = True


        frmACE.MDIEnabled = True
        Me.Activate()

        ' Set last so no handler reacts while ACPMTI and the resize fill the controls.
        FrmActivateFlag = 1

        Exit Sub

ErrorHandler:

        GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' Fits the form to the MDI client area and centers the tab control. The buttons, message label
    ''' and Panel1 are placed relative to the tab.
    ''' </summary>
    Public Sub Resize_Renamed()

        If Me.IsInitializing Then
            Return
        End If

        If Not Me.WindowState = FormWindowState.Minimized Then
            Me.SetBounds(0, 0, frmACE.GetMdiClient().ClientRectangle.Width, frmACE.GetMdiClient().ClientRectangle.Height)

            ''=========
            Dim frmMaxHeight As Integer
            Dim frmMaxWidth As Integer
            Dim defButton As Integer

            ''最大最小サイズがセットされたときのフォームの縦横
            frmMaxWidth = ClientRectangle.Width
            ' Width never goes below 594 scaled by GBL_DPIFactorX.
            If frmMaxWidth < 594 * GBL_DPIFactorX Then frmMaxWidth = CInt(594 * GBL_DPIFactorX)        '最小幅は決まっている
            frmMaxHeight = tabMACPM.Top
            ' Example: width 1000 and tab 800 give a 100 offset. Cancel's right edge then lines up
            ' with the tab's right edge at 900, and OK sits 8 scaled pixels to its left.
            defButton = CInt((frmMaxWidth - tabMACPM.Width) / 2) ''３オブジェクトのデフォルト位置（タブ左端とボタン左端の差分）

            ''タブコントロール
            If defButton < 0 Then defButton = 0
            Call tabMACPM.SetBounds(defButton, frmMaxHeight, 0, 0, _
                                            Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            ''キャンセルボタン
            Call cmdCANCEL.SetBounds(defButton + tabMACPM.Width - cmdCANCEL.Width, 0, 0, 0, Windows.Forms.BoundsSpecified.X)
            ' ''OKボタン
            Call cmdOK.SetBounds(CInt(cmdCANCEL.Left - 8 * GBL_DPIFactorX - cmdOK.Width), 0, 0, 0, Windows.Forms.BoundsSpecified.X)
            ''エラーメッセージ
            Call lblErrMessage.SetBounds(CInt(defButton + 8 * GBL_DPIFactorX), 0, 0, 0, Windows.Forms.BoundsSpecified.X)
            ''共有スペース
            Call Panel1.SetBounds(defButton + tabMACPM.Width - Panel1.Width, CInt(frmMaxHeight + 2 * GBL_DPIFactorY), _
                                            0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
        End If

    End Sub
    '********************************************************************************
    '*	機能　：空調機（機器接続型）のキー入力処理（負荷入力変更時）
    '*	機能説明（詳細）
    '*	返り値：0:正常終了,-1:エラー
    '*	備考（注意事項）
    '*
    '*	作成日：1995/09/05
    '********************************************************************************
    Private Function ACPKeyInMTI1(ByRef ikno As Short) As Short
        ' Recomputes required capacity from the load inputs and selects the model again. Example:
        ' qm 4000 × cK4 1.1 × cK5 1.0 gives Hc 4400.
        Dim rtn As Short

        Dim QmC, QmH As Integer
        Dim ErrKei As Short
        Dim tmp As Double
        Dim LastCond As Short

        rtn = 0
        GBLDebugTrace.ZZEnt("ACPKeyInMTI1")

        '//現入力値から取得
        tmp = ACPDATA.Plan.qm * ACPDATA.Plan.cK4 * ACPDATA.Plan.cK5
        QmC = Round.DROUND(tmp, 1)
        tmp = ACPDATA.Plan.Qh * ACPDATA.Plan.hK4 * ACPDATA.Plan.hK5
        QmH = Round.DROUND(tmp, 1)
        ACPDATA.Plan.Hc = RoundExtention(QmC, 1)
        ACPDATA.Plan.hh = RoundExtention(QmH, 1)
        ACPDispMTI1(ACPDATA)

        '冷暖房計算
        IERR(2) = 0

        ' Uses a local LastCond; IERR(2) is reset above and set again here when no model is found,
        ' and cmdOK_Click reads it.
        ErrKei = SelectACPMT(ACPDATA, ACPSDRM, LastCond) '//機種選定　[ACPDATA]
        ' A negative code is returned without zeroing capacities or redisplaying.
        If ErrKei < 0 Then '//ありえない
            rtn = ErrKei
        Else
            If ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
                ACPDATA.MachineM.CapaC = 0
            ElseIf ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 5 Then
                ACPDATA.MachineM.CapaH = 0
            End If
            If LastCond = -1 Then
                IERR(2) = 1
                ACPDATA.MachineM.Kataban = "********"
            End If
            'リミットのセット
            SetLimits()

            mDispTwice()
        End If
        ACPKeyInMTI1 = rtn

        GBLDebugTrace.ZZExit("ACPKeyInMTI1 " & rtn)
    End Function

    ''' <summary>
    ''' Clears all error flags and runs selection again with the form-level LastCond, then redraws
    ''' both tabs. A negative result exits silently. Unlike ACPKeyInMTI1, it does not set IERR(2).
    ''' </summary>
    Private Sub cmdSantei_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSantei.Click
        Dim count As Short, Ret As Short

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMIn:cmdSantei_Click")

        For count = 1 To 21 Step 1
            IERR(count) = 0
        Next count

        Ret = SelectACPMT(ACPDATA, ACPSDRM, LastCond)

        '例外エラー
        If Ret < 0 Then
            Exit Sub
        End If

        '再計算のための処理
        If ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
            ACPDATA.MachineM.CapaC = 0
        ElseIf ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 5 Then
            ACPDATA.MachineM.CapaH = 0
        End If
        If LastCond = -1 Then
            ACPDATA.MachineM.Kataban = "********"
        End If

        'リミットのセット
        Call mDispTwice()
        SetLimits()

        Call ACPDispMTI1(ACPDATA)
        Call ACPDispMTI3(ACPDATA)

        lblErrMessage.Text = ""

        Exit Sub

ErrorHandler:

        GBLDebugTrace.TraceBack()

    End Sub


    '********************************************************************************
    '*	Limit:0（ファン消費電力）
    '*この処理でThe Limitsの設定を行います
    '*返り値：なし
    '********************************************************************************
    Private Sub imnFanMotor_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnFanMotor.Enter

        ' Three elements (0..2) filled by GetLimitsMin for control index 2. The Leave handler uses
        ' the same arguments 259 and index 2.
        Dim ERRMLIMITS(2) As Double      'The Limits
        Dim CtrlIndex As Short

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMIn:imnFanMotor_GotFocus")

        '一度すべて初期化します
        CtrlIndex = 2
        Call GetLimitsMin(CtrlIndex, ERRMLIMITS)

        Call dispACPMErrMsg(259, ERRMLIMITS, 0)

        Exit Sub

ErrorHandler:

        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub imnFanMotor_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnFanMotor.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' Enter applies the value at once by running the Leave handler. When focus later leaves,
        ' the unchanged-value test makes the second run exit.
        If KeyCode = System.Windows.Forms.Keys.Return Then
            Call imnFanMotor_Leave(imnFanMotor, New System.EventArgs())
        End If
    End Sub


    '********************************************************************************
    '*	機能　：入力ボックスからからフォーカスが離れた時の処理
    '*	Limit:0（ファン消費電力）
    '*機能説明（詳細）
    '*返り値：なし
    '********************************************************************************
    Private Sub imnFanMotor_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnFanMotor.Leave
        ' Checks the range, parses the text and stores VekW when it changed. It then recalculates
        ' item 2, colors the box and records the result in IERR(9).
        Dim KeyAscii As Short
        Dim tmpVekW As Single  'Change Event
        Dim inKnoF As Short
        Dim ERRMLIMITS(2) As Double      'The Limits
        Dim INVRG As Short
        Dim CtrlIndex As Short
        If FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMIn:imnFanMotor_LostFocus")

        '入力データチェック
        '//入力文字列が不適正かチェック 
        INVRG = TextBoxNumInvalidRange(imnFanMotor)
        'エラーの時はメッセージを表示する
        If INVRG > 0 Then
            '//入力文字列が不適正（幅オーバー）
            CtrlIndex = 2
            Call GetLimitsMin(CtrlIndex, ERRMLIMITS)

            Call dispACPMErrMsg(259, ERRMLIMITS, 1)
        End If

        'データをセットする
        tmpVekW = CSng(imnFanMotor.Text)
        ' Differences under 0.001 count as unchanged, so nothing is recalculated.
        If System.Math.Abs(tmpVekW - ACPDATA.Plan.VekW) < 0.001 Then
            'データは書き変わったないのでそのままリターンする
            Exit Sub
        End If

        ACPDATA.Plan.VekW = tmpVekW

        ' KeyAscii starts at 0 and goes to ACPKeyInMTI2. Its value after the call sets the box
        ' color and is stored in IERR(9), which cmdOK_Click checks.
        inKnoF = ACPKeyInMTI2(2, KeyAscii)
        Call SetColor_.SetCOLOR(KeyAscii, imnFanMotor)

        '入力エラー処理
        CtrlIndex = 2
        Call GetLimitsMin(CtrlIndex, ERRMLIMITS)

        Call dispACPMErrMsg(259, ERRMLIMITS, 0)
        IERR(9) = KeyAscii

        Exit Sub

ErrorHandler:

        GBLDebugTrace.TraceBack()

    End Sub


    Private Sub imnKasitsuki_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' Finds which imnKasitsuki element raised the key event, so Enter applies that element's
        ' Leave handler.
        Dim Index As Short = GetCtrlIndex(eventSender)

        If KeyCode = System.Windows.Forms.Keys.Return Then
            Call imnKasitsuki_Leave(imnKasitsuki(Index), New System.EventArgs())
        End If
    End Sub
End Class
