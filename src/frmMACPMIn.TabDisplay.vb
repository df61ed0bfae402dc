' Partial form code that fills one tab's controls from an ACP information record and handles the
' form's window style and resizing. The caption style is removed as the window is created. Resize
' events are ignored until IsInitializing is cleared; after that, Resize_Renamed lays the form
' out. The display routines copy record values into combo boxes, text boxes and labels, build
' formula text for heat and outside-air figures, and colour inputs against limits from
' GetLimitsMin. ACPDispMTI1 also writes a computed Gs back into the record it receives.
' ACPDispMTI1 and ACPDispMTI2 hold FrmActivateFlag at 0 while filling, and each display routine
' ends by passing its own method name to gDisableDispByCalc.
Partial Class frmMACPMIn
	Inherits System.Windows.Forms.Form
    '

    '機内外共用情報

#Region "Windows フォーム デザイナで必要です。"
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents _lblChuui_0 As System.Windows.Forms.Label
    Public WithEvents _lblChuui_1 As System.Windows.Forms.Label
    Public WithEvents lblSenGs2 As System.Windows.Forms.Label
    Public WithEvents cmdKatabanUp As System.Windows.Forms.Button
    Public WithEvents cmdKatabanDown As System.Windows.Forms.Button

#End Region
#Region "最大化・最小化アイコン表示対応"
    '最大化・最小化アイコン表示対応(DesignModeプロパティを使用するより原因が明確な対応方法に変えました)


    Const WS_CAPTION As Integer = &HC00000
    ''' <summary>
    ''' Win32 index of the window style value, read and written through GetWindowLongW and
    ''' SetWindowLongW below.
    ''' </summary>
    Const GWL_STYLE As Integer = (-16)
    Const WM_CREATE As Integer = 1

    ''' <summary>
    ''' The style change happens on WM_CREATE, before the message reaches MyBase.WndProc, so the
    ''' base class creates the form without the title bar bits. Every other message passes straight
    ''' through.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_CREATE
                Dim windowStyle As UInteger
                windowStyle = GetWindowLongW(Me.Handle, GWL_STYLE)
                SetWindowLongW(Me.Handle, GWL_STYLE, windowStyle And Not (WS_CAPTION))
        End Select
        MyBase.WndProc(m)
    End Sub
#End Region

#Region "フォーム寸法設定対応"
    Private Sub frmMACPMIn_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        ' Any runtime error in this handler jumps to ErrorHandler, which records a traceback
        ' instead of raising the error.
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMACPMIn:Form_Resize")

        'フォーム読込完了前はリサイズできない("Form_Resize()が呼ばれるタイミング"を厳密に特定できなかったため、暫定対応として下記の対応としました)
        '最新の情報を取得して見たところ、起動処理中にリサイズイベントが(1度だけ)発生する可能性大
        'この対応の場合、(これまでと同じく)フォーム初期化処理を実行しない場合にチェックボックスの位置が崩れる(オーバーフローの場合のみ発生)
        If IsInitializing = True Then
            ' Resizes that arrive while the form is still initializing are dropped, so layout is
            ' applied only after setup has finished.
            Exit Sub
        End If

        'フォーム寸法設定
        Call Resize_Renamed()

        ' This exit keeps the normal path from falling into the traceback code below.
        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
#End Region
    ''' <summary>
    ''' Plan.hour is 1-based. Hour 14 selects combo index 13 and reads the outside dry-bulb and
    ''' wet-bulb values from element 13 of soDB and soWB. The indoor values are single values, not
    ''' per hour.
    ''' </summary>
    Private Sub ACPDispMTI4(ByRef a_ACPDATA As typAcp.ACPMInformRec) '館内負荷

        '明細データをコピー
        cboOAHour.SelectedIndex = ACPDATA.Plan.hour - 1
        '計算用温度
        lblCalcOndo(0).Text = Strf_.Strf(Gbl_OND.Gbl_Mech_PlanCondMan.soDB(ACPDATA.Plan.hour - 1), 5, 1) '機外Db t
        lblCalcOndo(1).Text = Strf_.Strf(Gbl_OND.Gbl_Mech_PlanCondMan.soWB(ACPDATA.Plan.hour - 1), 5, 1) '機外Wb t
        lblCalcOndo(2).Text = Strf_.Strf(Gbl_OND.Gbl_Mech_PlanCondMan.woDB, 5, 1) '内部 Db t
        lblCalcOndo(3).Text = Strf_.Strf(Gbl_OND.Gbl_Mech_PlanCondMan.woWB, 5, 1) '内部 Wb t
        ' The calling method's own name is obtained by reflection, so gDisableDispByCalc can tell
        ' which display routine invoked it.
        Call gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod().Name, ACPDATA.Plan.KeisanKubun, -1)
    End Sub

    Public Sub SetArg(ByRef a_ACPNum As Short)
        '呼び出し元 SetACPDispData
        ACPNum = a_ACPNum
    End Sub


    Private Sub ACPDispMTI1(ByRef a_ACPDATA As typAcp.ACPMInformRec) 'タイトル
        Dim byStrs1 As String
        Dim x As String, stTBD As Double

        Dim s1 As Double

        Dim strGS As String

        Dim strT As String      '計算過程文字列
        Dim strX As String      '計算過程文字列
        Dim strOAHx As String   '計算過程文字列

        Dim blnGS2 As Boolean = False

        ' The flag stays 0 while the controls are filled and is set back to 1 at the end. Nothing
        ' here catches errors, so a failure partway through leaves it at 0.
        FrmActivateFlag = 0

        '室内顕熱比
        txtPlanK(0).Text = Strf_.strform(a_ACPDATA.Plan.cK4, 4, 2) 'K(4)
        txtPlanK(1).Text = Strf_.strform(a_ACPDATA.Plan.cK5, 4, 2) 'K(5)
        ' The formula line shows K4 × K5 × qm, with qm converted from W to kW. The next label
        ' shows the resulting Hc, also in kW.
        lblPlanHc(0).Text = "　   ＝" & Strf_.strform(a_ACPDATA.Plan.cK4, 4, 2) & "×" & Strf_.strform(a_ACPDATA.Plan.cK5, 4, 2) & "×" & Strf_.strform(W_to_kW(a_ACPDATA.Plan.qm), 7, 3) 's Add 2020/06/10

        '
        lblPlanHc(1).Text = "　   ≒" & Strf_.strform(W_to_kW(a_ACPDATA.Plan.Hc), 5, 1) 'e Upd 2020/06/10
        '

        '外気処理系統にKCが含まれる場合
        txtPlanK(2).Text = Strf_.strform(a_ACPDATA.Plan.hK4, 4, 2) 'K(4)
        txtPlanK(3).Text = Strf_.strform(a_ACPDATA.Plan.hK5, 4, 2) 'K(5)
        ' Same layout as the cooling lines above, using hK4, hK5 and Qh, with hh as the result.
        lblPlanHh(0).Text = "　   ＝" & Strf_.strform(a_ACPDATA.Plan.hK4, 4, 2) & "×" & Strf_.strform(a_ACPDATA.Plan.hK5, 4, 2) & "×" & Strf_.strform(W_to_kW(a_ACPDATA.Plan.Qh), 7, 3)   's Add 2020/06/10

        '
        lblPlanHh(1).Text = "　   ≒" & Strf_.strform(W_to_kW(a_ACPDATA.Plan.hh), 5, 1) 'e Upd 2020/06/10
        '

        '外気量の計算

        ' 外気量の計算過程において、
        ' 下記を外気量計算式である「Ｇsa」と仮定すると
        ' 下記は「最小外気量Ｇs'」と「不足外気量のみによ り処理すべき外気量Ｇs''」をそれぞれ求めて、
        '  　  　　　Ｇsa　＝　Ｇs**　＝　MAX(　Ｇs'　,　Ｇs''　)
        '  　　といった式となっております。
        If a_ACPDATA.Plan.kashituFlag = 0 Then
            ' 在室時建築物環境管理基準を保持するための外気配分量Ｇs（Ｍ３/Min)
            ' 保持外気配分量＊＊（在室のみの場合）
            '        Ｇs** = (Ｇs'+Ｇs')／２
            strOAHx = LTrim(CStr(a_ACPDATA.Plan.OA(1) + a_ACPDATA.Plan.OAforGS))

            ' When kashituFlag is 0, the airflow text is OA(1) plus OAforGS; for example, 100 and
            ' 20 give "120". LTrim strips any leading space from CStr.
            chkKashitsu.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            ' 保持外気配分量＊（在室＋倉庫の場合）
            '        Ｇs* = Ｇs'

            '' 2019/09/06 在室時室内環境管理
            strOAHx = LTrim(CStr(a_ACPDATA.Plan.OA(1)))

            chkKashitsu.CheckState = System.Windows.Forms.CheckState.Checked
        End If

        ' 2020/03/16 チェックボックスを非表示化
        If (typAck.gblIsMPacGUnitK(GBL_KEITOU) Or typAck.gblIsMPacGUnitR(GBL_KEITOU, 2)) = True Then

            ' Or evaluates both unit tests. The checkbox is only ever hidden here, never shown
            ' again.
            chkKashitsu.Visible = False
        End If

        '外気温度 st の計算過程 2014/04/22
        strT = Strf_.strform(a_ACPDATA.Plan.xi, 7, 4) ' 2014/06/25 5 --> 7

        If a_ACPDATA.Plan.xi > 0 And a_ACPDATA.Plan.xi < 1 And a_ACPDATA.Plan.xi <> 0 Then
        End If

        ' strX, x, strGS and blnGS2 are read after this call to build the formula text and decide
        ' on the second line, so this call has to come first.
        Call ACPInpRoom.gGetExpressOAX(a_ACPDATA.Plan, strOAHx, strX, x, strGS, blnGS2)

        If a_ACPDATA.Plan.xo > 0 And a_ACPDATA.Plan.xo < 1 And a_ACPDATA.Plan.xo <> 0 Then '
        End If

        ' The first Gs line reads as 1.2 × airflow × (xi − x), where xi is formatted to width 7
        ' with 4 decimals.
        lblSenGs(0).Text = "   ＝1.2×" & strOAHx & "×(" & strT & "－" & x & ")"

        s1 = 0
        If (a_ACPDATA.Plan.kashituFlag = 0) Then
            stTBD = ACPInpRoom.gdGetKasitsuOA(a_ACPDATA.Plan) ' 2014/04/22
            s1 = 1.2 * a_ACPDATA.Plan.OaforGs2 * (a_ACPDATA.Plan.xi - a_ACPDATA.Plan.woX)
        Else
            stTBD = 1.2 * a_ACPDATA.Plan.OA(1) * (a_ACPDATA.Plan.xi - ACPInpRoom.gsGetKasitsuX(a_ACPDATA.Plan))
            s1 = 0
        End If
        ' Gs is rounded and written into the record. Because the record is passed ByRef, the
        ' caller sees the new value. Example with a flag other than 0: OA(1)=100, xi=0.0100 and a
        ' humidified X of 0.0080 give 1.2×100×0.002 = 0.24.
        a_ACPDATA.Plan.Gs = DROUND(stTBD + s1, 10)
        byStrs1 = LTrim(Str(a_ACPDATA.Plan.Gs))

        ' Str drops the leading zero of fractions and adds a leading space for positive numbers.
        ' After LTrim, 0.24 becomes ".24", and this step restores "0.24".
        If a_ACPDATA.Plan.Gs > 0 And a_ACPDATA.Plan.Gs < 1 And a_ACPDATA.Plan.Gs <> 0 Then
            byStrs1 = "0" & byStrs1
        End If

        lblSenGs(1).Text = "   ＝" & byStrs1

        '二段目処理
        If blnGS2 = True Then

            'チラツキ防止
            lblSenGs(1).Top = 61 * GBL_DPIFactorY
            lblSenGs2.Visible = True
            ' The second term follows the same pattern: 1.2 × strX × (xi − strGS).
            byStrs1 = "     ＋1.2×" & strX & "×(" & strT & "－" & Strf_.strform(strGS, 7, 4) & ")"     '2019/12/02 Upd

            lblSenGs2.Text = byStrs1
        Else
            lblSenGs(1).Top = 48 * GBL_DPIFactorY

            'チラツキ防止 
            lblSenGs2.Visible = False
            lblSenGs2.Text = ""
        End If

        'ダウン率:室内
        lblPlanDBi(0).Text = Strf_.Strf(a_ACPDATA.Plan.AcCEDB, 4, 1) 'AcCD
        'ダウン率 Dr(i) WB
        lblPlanWBi(0).Text = Strf_.Strf(a_ACPDATA.Plan.AcCEWB, 4, 1) 'AcCW
        'ダウン率:外気処理
        lblPlanDBi(1).Text = Strf_.Strf(a_ACPDATA.Plan.AcHEDB, 4, 1) 'AcHD
        'ダウン率 Dr(i) WB
        lblPlanWBi(1).Text = Strf_.Strf(a_ACPDATA.Plan.AcHEWB, 4, 1) 'AcHW

        Call gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod().Name, ACPDATA.Plan.KeisanKubun, -1)

        FrmActivateFlag = 1
    End Sub
    Private Sub ACPDispMTI2(ByRef a_ACPDATA As typAcp.ACPMInformRec) 'タイトル

        ' Only elements 1 and 2 are used, as the minimum and maximum that GetLimitsMin fills in
        ' for the requested limit kind.
        Dim LimMi(2) As Double
        FrmActivateFlag = 0


        '型式
        cboKatashiki(0).SelectedIndex = miConvKataToCboIndex(a_ACPDATA.Plan.Kata - 1) '2006.5.8

        lblKataban(0).Text = a_ACPDATA.MachineM.Kataban

        'ファンモータ
        imnFanMotor.Text = Strf_.strform(a_ACPDATA.Plan.VekW, 4, 2) '2007.8.4 upd Str-->Strf
        Call GetLimitsMin(2, LimMi)
        ' Values outside the kind-2 limits get SetCOLOR(1), and values inside get SetCOLOR(0). For
        ' example, limits of 0.5 and 3.7 with a VekW of 4.0 give 1.
        If (a_ACPDATA.Plan.VekW < CSng(LimMi(1))) Or (a_ACPDATA.Plan.VekW > CSng(LimMi(2))) Then
            SetCOLOR(1, imnFanMotor)
        Else
            SetCOLOR(0, imnFanMotor)
        End If

        '風量　Q
        imnVeQ.Text = Strf_.strform(a_ACPDATA.Plan.VeQ, 5, 0) '2007.8.4 upd Str-->Strf
        Call GetLimitsMin(3, LimMi)
        ' CInt rounds the limits to whole numbers, using banker's rounding, before the airflow is
        ' compared with them.
        If (a_ACPDATA.Plan.VeQ < CInt(LimMi(1))) Or (a_ACPDATA.Plan.VeQ > CInt(LimMi(2))) Then
            SetCOLOR(1, imnVeQ)

        Else
            SetCOLOR(0, imnVeQ)
        End If

        ' 風量　P
        If a_ACPDATA.Plan.Kata = 6 Or a_ACPDATA.Plan.Kata = 7 Then '2017/01/06 KS-6の型式コード追加
            imnVeP.Visible = True
            imnVeP.Text = Strf_.strform(a_ACPDATA.Plan.VeP, 5, 1)
            Call GetLimitsMin(4, LimMi)
            If (a_ACPDATA.Plan.VeP < CSng(LimMi(1))) Or (a_ACPDATA.Plan.VeP > CSng(LimMi(2))) Then
                SetCOLOR(1, imnVeP)
            Else
                SetCOLOR(0, imnVeP)
            End If


        Else
            imnVeP.Visible = False
        End If

        ' 加湿装置
        If a_ACPDATA.Plan.hh = 0 Then
            cboKasitsuki.Visible = False
            imnKasitsuki(0).Visible = False
            imnKasitsuki(1).Visible = False
        Else
            cboKasitsuki.Visible = True
            imnKasitsuki(0).Visible = True
            imnKasitsuki(1).Visible = True
            cboKasitsuki.SelectedIndex = a_ACPDATA.Plan.StSyurui

            imnKasitsuki(0).Text = Strf_.strform(a_ACPDATA.MachineM.Steam, 4, 1) '2007.8.4 upd Str-->Strf

            imnKasitsuki(1).Text = Strf_.strform(a_ACPDATA.MachineM.StkW, 5, 2) '2007.8.4 upd Str-->Strf

        End If

        ' This runs after the hh block when hh is nonzero, so for kinds 0 to 4 it decides the final
        ' visibility of the two value boxes. Steam shows only the first box; water spray kinds 2 to 4 show both.
        If a_ACPDATA.Plan.hh <> 0 Then
        ' A kind above 4 matches no case, so both boxes stay visible as set above.
        Select Case a_ACPDATA.Plan.StSyurui
            Case 0
                imnKasitsuki(0).Visible = False
                imnKasitsuki(1).Visible = False

            Case 1 '蒸気
                imnKasitsuki(0).Visible = True
                imnKasitsuki(1).Visible = False

            Case 2, 3, 4    '水噴霧
                imnKasitsuki(0).Visible = True
                imnKasitsuki(1).Visible = True

        End Select
        End If

        ' Reports this routine's name in the same way as the other display routines.
        Call gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod().Name, ACPDATA.Plan.KeisanKubun, -1)

        FrmActivateFlag = 1

    End Sub

End Class
