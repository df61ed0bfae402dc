' Fills the equipment-information form's display controls from an ACPMInformRec. Window creation
' is intercepted so the form appears without a caption, and resizing is passed to Resize_Renamed
' once initialization has finished. ACPDispMTI1 shows the heating/cooling load formulas and the
' humidification amount Gs, and stores that Gs back into the record it was given. ACPDispMTI2
' shows the model, fan, outdoor-air and humidifier values and colours each input by its allowed
' range. Both set FrmActivateFlag to 0 while they write controls, then set it back to 1 at the
' end.
Option Strict Off
Option Explicit On
Partial Friend Class frmMACPMGU
	Inherits System.Windows.Forms.Form
    '---------------------------------------------------------------------------------------
    ' フォーム  : frmMACPMGU
    ' 機能      : 機器情報入力画面
    '
    ' 機能説明  : 機器情報を入力する
    '---------------------------------------------------------------------------------------

	Public WithEvents Panel1 As System.Windows.Forms.Panel
	Public WithEvents _lblChuui_0 As System.Windows.Forms.Label
	Public WithEvents _lblChuui_1 As System.Windows.Forms.Label
	Public WithEvents lblSenGs2 As System.Windows.Forms.Label
	Public WithEvents lblOA As System.Windows.Forms.Label
	Public WithEvents picUnitGaiki As System.Windows.Forms.PictureBox
	Public WithEvents cmdKatabanUp As System.Windows.Forms.Button
	Public WithEvents cmdKatabanDown As System.Windows.Forms.Button

    'メニュー番号

    '表示状態フラグ

    '機器情報格納用構造体配列

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        'ウィンドウ作成時にキャプションを取り除く
        If m.Msg = 1 Then
            ' The style is read as an unsigned value so the mask covers all 32 bits. It is then
            ' written back with the caption bits cleared, before the base handler processes the
            ' creation message.
            Dim style As UInteger = CUInt(GetWindowLongW(Me.Handle, -16))
            SetWindowLongW(Me.Handle, -16, CInt(style And Not &HC00000L))
        End If

        ' Every message, including the creation message after the style change, still reaches the
        ' base form handler.
        MyBase.WndProc(m)

    End Sub

    Private Sub frmMACPMIn_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize

        ' Any error in the resize path jumps to ErrorHandler, which only records a traceback, so
        ' the error never reaches the caller.
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMIn:Form_Resize")

        ' While IsInitializing is true, resize events return without any layout work, though
        ' ZZStart has already been called.
        If IsInitializing Then
            Exit Sub
        End If

        Resize_Renamed()

        Exit Sub

ErrorHandler:

        GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' ミキシングにて計算された温度データを表示する
    ''' </summary>
    ''' <param name="a_ACPDATA">機器情報</param>
    ''' <remarks></remarks>
    Private Sub ACPDispMTI4(ByRef a_ACPDATA As typAcp.ACPMInformRec)

        '処理時間
        cboOAHour.SelectedIndex = ACPDATA.Plan.hour - 1

        ''外気DB
        lblCalcOndo(0).Text = Strf_.Strf(Gbl_OND.Gbl_Mech_PlanCondMan.soDB(ACPDATA.Plan.hour - 1), 5, 1)
        ''外気SC
        lblCalcOndo(1).Text = Strf_.Strf(Gbl_OND.Gbl_Mech_PlanCondMan.soWB(ACPDATA.Plan.hour - 1), 5, 1)
        ''室内温度DB
        lblCalcOndo(2).Text = Strf_.Strf(Gbl_OND.Gbl_Mech_PlanCondMan.woDB, 5, 1)
        ''室内温度SC
        lblCalcOndo(3).Text = Strf_.Strf(Gbl_OND.Gbl_Mech_PlanCondMan.woWB, 5, 1)

        '無効な項目をグレー表示する
        AceSanteiDspSub.gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, ACPDATA.Plan.KeisanKubun, -1)

    End Sub

    '''*************************************************************************************
    '''* 機能       : 引数の設定処理
    '''*
    '''* 機能説明   : 引数の設定を行う
    '''*
    '''* 返し値     : なし
    '''*************************************************************************************
    Public Sub SetArg(ByRef a_ACPNum As Short)

        '引数の振り分け
        ACPNum = a_ACPNum

    End Sub
    ''' <summary>
    ''' The record is passed ByRef, and a_ACPDATA.Plan.Gs is reassigned below, so the caller's
    ''' record holds the new Gs afterwards.
    ''' </summary>
    Private Sub ACPDispMTI1(ByRef a_ACPDATA As typAcp.ACPMInformRec)

        Dim OAstr1 As String

        Dim OAstr2 As String
        Dim OAstr3 As String
        Dim WorkStr As String
        Dim OKJ As Double
        Dim OAL As Double
        Dim OAT As String
        Dim OAX As String
        Dim outp As Boolean


        ' outp starts False and is passed to gGetExpressOAX along with OAT, OAstr3 and OAX. Its
        ' value afterwards decides whether the second Gs formula line is shown.
        outp = False


        ''ここではフラグのセットはしない
        FrmActivateFlag = 0

        ''暖房SCを表示
		txtPlanK(0).Text = Strf_.strform(a_ACPDATA.Plan.cK4, 4, 2)
		txtPlanK(1).Text = Strf_.strform(a_ACPDATA.Plan.cK5, 4, 2)

        ''暖房負荷 SC表示
		lblPlanHc(0).Text = "　   ＝" & Strf_.strform(a_ACPDATA.Plan.cK4, 4, 2) & "×" & Strf_.strform(a_ACPDATA.Plan.cK5, 4, 2) & "×" & Strf_.strform(InputManSub.W_to_kW(a_ACPDATA.Plan.qm), 7, 3)
		' The first label spells out the product K4×K5×load in kW. The second shows the stored
		' result to one decimal, marked ≒ because it is rounded.
		lblPlanHc(1).Text = "　   ≒" & Strf_.strform(InputManSub.W_to_kW(a_ACPDATA.Plan.Hc), 5, 1)

		txtPlanK(2).Text = Strf_.strform(a_ACPDATA.Plan.hK4, 4, 2)

		txtPlanK(3).Text = Strf_.strform(a_ACPDATA.Plan.hK5, 4, 2)

        ''冷房負荷 SC表示
		lblPlanHh(0).Text = "　   ＝" & Strf_.strform(a_ACPDATA.Plan.hK4, 4, 2) & "×" & Strf_.strform(a_ACPDATA.Plan.hK5, 4, 2) & "×" & Strf_.strform(InputManSub.W_to_kW(a_ACPDATA.Plan.Qh), 7, 3)
		lblPlanHh(1).Text = "　   ≒" & Strf_.strform(InputManSub.W_to_kW(a_ACPDATA.Plan.hh), 5, 1)

        '外気量（機器情報の外気量)
        If (a_ACPDATA.Plan.kashituFlag = 0) Then
            ' With kashituFlag 0 the shown outdoor-air amount includes OAforGS. With the flag set
            ' only OA(1) is used. The checkbox mirrors the flag either way.
            OAstr1 = LTrim(a_ACPDATA.Plan.OA(1) + a_ACPDATA.Plan.OAforGS)
            chkKashitsu.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            OAstr1 = LTrim(a_ACPDATA.Plan.OA(1))
            chkKashitsu.CheckState = System.Windows.Forms.CheckState.Checked
        End If
        'Xiの表示（算出）
        OAstr2 = CStr(Strf_.strform(a_ACPDATA.Plan.XI, 7, 4))

        ''外気条件を表示
        ACPInpRoom.gGetExpressOAX(a_ACPDATA.Plan, OAstr1, OAT, OAstr3, OAX, outp)

        ' The text reads "=1.2×OA×(Xi−X)", where OAstr3 is the comparison humidity text returned
        ' by gGetExpressOAX.
        lblSenGs(0).Text = "   ＝1.2×" & OAstr1 & "×(" & OAstr2 & "－" & OAstr3 & ")"

        ''風量表示
        OAL = 0

        ''暖房中は乾燥させないため加湿分なし
        If (a_ACPDATA.Plan.kashituFlag = 0) Then
            ' Flag 0 adds gdGetKasitsuOA's value to a second term 1.2×OaforGs2×(XI−woX). With the
            ' flag set, only 1.2×OA(1)×(XI−gsGetKasitsuX) is used. For example, OA(1)=100,
            ' XI=0.0100 and X=0.0080 give 1.2×100×0.002 = 0.24.
            OKJ = ACPInpRoom.gdGetKasitsuOA(a_ACPDATA.Plan)
            OAL = 1.2 * a_ACPDATA.Plan.OaforGs2 * (a_ACPDATA.Plan.XI - a_ACPDATA.Plan.woX)
        Else
            OKJ = 1.2 * a_ACPDATA.Plan.OA(1) * (a_ACPDATA.Plan.XI - ACPInpRoom.gsGetKasitsuX(a_ACPDATA.Plan))
            OAL = 0
        End If
        a_ACPDATA.Plan.Gs = DROUND((OKJ + OAL), 10)
        WorkStr = LTrim(Str(a_ACPDATA.Plan.Gs))
        ' Str gives " .24" for 0.24, with no leading zero. LTrim removes the sign space and this
        ' branch prefixes "0", so the label shows "0.24".
        If (a_ACPDATA.Plan.Gs > 0 And a_ACPDATA.Plan.Gs < 1 And a_ACPDATA.Plan.Gs <> 0) Then
            WorkStr = "0" & WorkStr
        End If

        lblSenGs(1).Text = "   ＝" & WorkStr

        ' When the extra term exists, the result label moves down to 61 DPI-scaled units to make
        ' room for lblSenGs2. Otherwise it sits at 48 and the extra line is hidden and emptied.
        If (outp = True) Then
            lblSenGs(1).Top = CInt(61 * GBL_DPIFactorY)
            '送風量（温調度差）
            lblSenGs2.Visible = True
            WorkStr = "     ＋1.2×" & OAT & "×(" & OAstr2 & "－" & Strf_.strform(OAX, 7, 4) & ")"
            lblSenGs2.Text = WorkStr
        Else
            lblSenGs(1).Top = CInt(48 * GBL_DPIFactorY)
            lblSenGs2.Visible = False
            ''空欄をセット
            lblSenGs2.Text = ""
        End If

        '暖房
        lblPlanDBi(0).Text = Strf_.Strf(a_ACPDATA.Plan.AcCEDB, 4, 1)
        lblPlanWBi(0).Text = Strf_.Strf(a_ACPDATA.Plan.AcCEWB, 4, 1)
        '冷房
        lblPlanDBi(1).Text = Strf_.Strf(a_ACPDATA.Plan.AcHEDB, 4, 1)
        lblPlanWBi(1).Text = Strf_.Strf(a_ACPDATA.Plan.AcHEWB, 4, 1)


        '無効な項目をグレー表示する
        AceSanteiDspSub.gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, ACPDATA.Plan.KeisanKubun, -1)

        ' The flag stays 0 for the whole time controls are written and returns to 1 only here.
        FrmActivateFlag = 1
    End Sub

    ''' <summary>
    ''' Each numeric input is coloured with SetCOLOR: 1 when its value lies outside the bounds from
    ''' GetLimitsMin, 0 when inside.
    ''' </summary>
    Private Sub ACPDispMTI2(ByRef a_ACPDATA As typAcp.ACPMInformRec)

        Dim LimitsMin(2) As Double
        Dim FLG_Comp As Boolean

        ''ここではフラグのセットはしない
        FrmActivateFlag = 0
        ' The model code is mapped to a combo position by miConvKataToCboIndex rather than used as
        ' an index directly.
        cboKatashiki(0).SelectedIndex = miConvKataToCboIndex(a_ACPDATA.Plan.Kata)
        lblKataban(0).Text = a_ACPDATA.MachineM.Kataban

        '送風機
        imnFanMotor.Text = Strf_.strform(a_ACPDATA.Plan.VekW, 4, 2)
        ' GetLimitsMin fills elements 1 and 2 with the lower and upper bound used in the test
        ' below. Its first argument selects which item's limits are returned.
        Call GetLimitsMin(2, LimitsMin)

        '電動機値
        If (a_ACPDATA.Plan.VekW < CSng(LimitsMin(1))) Or (a_ACPDATA.Plan.VekW > CSng(LimitsMin(2))) Then
            Call SetCOLOR(1, imnFanMotor)
        Else
            Call SetCOLOR(0, imnFanMotor)
        End If

        ''風量(必要値)
        lblOA.Text = Strf_.Strf(Int(PVT_OA + 0.5), 6, 0)
        ''車種別の外気の温度による処置
        If (a_ACPDATA.Plan.VeQ < PVT_OA) Then
            FLG_Comp = True
            lblCompGaiki.Text = "＜"
            lblCompGaiki.BackColor = System.Drawing.Color.Yellow
            lblCompGaiki.ForeColor = System.Drawing.Color.Red
        Else
            FLG_Comp = False
            lblCompGaiki.Text = "≧"
            lblCompGaiki.BackColor = System.Drawing.SystemColors.Control
            lblCompGaiki.ForeColor = System.Drawing.SystemColors.ControlText
        End If
        ''外気(風量)
        imnVeQ.Text = Strf_.strform(a_ACPDATA.Plan.VeQ, 5, 0)
        Call GetLimitsMin(3, LimitsMin)
        '外気
        If (a_ACPDATA.Plan.VeQ < CInt(LimitsMin(1))) Or (a_ACPDATA.Plan.VeQ > CInt(LimitsMin(2))) Or (FLG_Comp = True) Then
            Call SetCOLOR(1, imnVeQ)
        Else
            Call SetCOLOR(0, imnVeQ)
        End If

        ''送出
        imnVeP.Visible = True
        imnVeP.Text = Strf_.strform(a_ACPDATA.Plan.VeP, 5, 1)
        Call GetLimitsMin(4, LimitsMin)

        '送出
        If (a_ACPDATA.Plan.VeP < CSng(LimitsMin(1))) Or (a_ACPDATA.Plan.VeP > CSng(LimitsMin(2))) Then
            Call SetCOLOR(1, imnVeP)
        Else
            Call SetCOLOR(0, imnVeP)
        End If

        '無調湿時の加湿はカットするため
        If (a_ACPDATA.Plan.hh = 0) Then
            cboKasitsuki.Visible = False
            imnKasitsuki(0).Visible = False
            imnKasitsuki(1).Visible = False
        Else
            cboKasitsuki.Visible = True
            imnKasitsuki(0).Visible = True
            imnKasitsuki(1).Visible = True
            ''加湿
            ''加湿器
            cboKasitsuki.SelectedIndex = a_ACPDATA.Plan.StSyurui

            '加湿量
            imnKasitsuki(0).Text = Strf_.strform(a_ACPDATA.MachineM.Steam, 4, 1)
            '加湿水量
            imnKasitsuki(1).Text = Strf_.strform(a_ACPDATA.MachineM.StkW, 5, 2)

        ' Type 0 hides both amount fields, type 1 keeps only the amount, and types 2–4 show both.
        ' Any other value leaves both visible from the lines above.
        Select Case a_ACPDATA.Plan.StSyurui
            ''無加湿
            Case 0
                imnKasitsuki(0).Visible = False
                imnKasitsuki(1).Visible = False
                ''加湿量
            Case 1
                imnKasitsuki(0).Visible = True
                imnKasitsuki(1).Visible = False
                ''蒸気
            Case 2, 3, 4
                imnKasitsuki(0).Visible = True
                imnKasitsuki(1).Visible = True
        End Select
        End If

        '無効な項目をグレー表示する
        AceSanteiDspSub.gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, ACPDATA.Plan.KeisanKubun, -1)

        ' As in ACPDispMTI1, the flag returns to 1 only after every control has been written.
        FrmActivateFlag = 1
    End Sub

End Class
