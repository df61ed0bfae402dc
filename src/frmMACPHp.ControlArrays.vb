' Collects individually named designer controls into indexed arrays and routes every member of
' each input group to one shared event procedure. Later code can then reach a control by number
' and handle a whole group in one place. mInitCtrlArray first fills the arrays. It then detaches
' and reattaches the KeyDown, Leave, Enter, CheckedChanged and Paint handlers for the heater,
' soaking-furnace, support-heater, unit-picture and plan-K controls. The arrays must be filled
' before any code indexes them, and the remove-then-add order means a repeated call leaves exactly
' one subscription per event.
Partial Friend Class frmMACPHp
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで必要です。"

#End Region

    '------------------------------------------------------------------------------------
    '   コントロール配列の初期化
    '------------------------------------------------------------------------------------
    Private Sub mInitCtrlArray()
        'デザイナで設定したコントロール配列の初期値を変更する
        '（１オリジンで配置したコントロールを０オリジンにする）
        Const FTN As String = "mInitCtrlArray"
        ' The FTN constant is passed here and again to ZZExit at the end, so both trace calls
        ' carry the same procedure name.
        GBLDebugTrace.ZZEnt(FTN)

        '----- 温調器常数 -----
        imnHeater(1) = _imnHeater_1
        ' The heater array is filled only at indexes 1 to 4, so slot 0 is not set by this method
        ' and loops over imnHeater should run from 1.
        imnHeater(2) = _imnHeater_2
        imnHeater(3) = _imnHeater_3
        imnHeater(4) = _imnHeater_4

        '----- 均熱炉常数 -----
        imnKasitsuki(0) = _imnKasitsuki_0
        ' Unlike the heater array, the soaking-furnace array starts at index 0, so the two groups
        ' cannot share loop bounds.
        imnKasitsuki(1) = _imnKasitsuki_1

        lblCalc(0) = _lblCalc_0
        lblCalc(1) = _lblCalc_1
        lblCalc(2) = _lblCalc_2
        lblCalc(3) = _lblCalc_3
        lblCalc(4) = _lblCalc_4
        lblCalc(5) = _lblCalc_5
        lblCalc(6) = _lblCalc_6
        lblCalc(7) = _lblCalc_7
        ' Index 8 is skipped, and so is 10 below, so these lblCalc slots are not filled here and
        ' code walking the array must allow for them.
        lblCalc(9) = _lblCalc_9
        lblCalc(11) = _lblCalc_11
        lblCalc(12) = _lblCalc_12
        lblCalc(13) = _lblCalc_13
        lblCalc(14) = _lblCalc_14
        lblCalc(15) = _lblCalc_15
        lblCalc(16) = _lblCalc_16
        lblCalc(17) = _lblCalc_17
        lblCalc(18) = _lblCalc_18
        lblCalc(19) = _lblCalc_19
        lblCalc(20) = _lblCalc_20
        lblCalc(21) = _lblCalc_21
        lblCalc(22) = _lblCalc_22
        lblCalc(23) = _lblCalc_23
        lblCalc(24) = _lblCalc_24
        ' Indexes 25 to 28 are skipped, and 29 is the highest slot filled, so lblCalc must hold at
        ' least 30 elements or this line throws.
        lblCalc(29) = _lblCalc_29
        lblCalcOndo(0) = _lblCalcOndo_0
        lblCalcOndo(1) = _lblCalcOndo_1
        lblCalcOndo(2) = _lblCalcOndo_2
        lblCalcOndo(3) = _lblCalcOndo_3
        lblCalcOndo(4) = _lblCalcOndo_4
        lblCalcOndo(5) = _lblCalcOndo_5
        lblCalcOndo(6) = _lblCalcOndo_6
        lblCalcOndo(7) = _lblCalcOndo_7
        lblPlan(0) = _lblPlan_0
        lblPlan(1) = _lblPlan_1
        lblPlan(2) = _lblPlan_2
        lblPlan(3) = _lblPlan_3
        lblPlan(4) = _lblPlan_4
        lblPlan(5) = _lblPlan_5
        lblPlan(6) = _lblPlan_6
        lblPlan(7) = _lblPlan_7
        lblPlan(8) = _lblPlan_8
        lblPlan(9) = _lblPlan_9
        lblPlan(10) = _lblPlan_10
        lblPlan(11) = _lblPlan_11
        ' lblPlan index 12 is skipped, as are 16 and 23 further down, so those slots stay unfilled
        ' by this method.
        lblPlan(13) = _lblPlan_13
        lblPlan(14) = _lblPlan_14
        lblPlan(15) = _lblPlan_15
        lblPlan(17) = _lblPlan_17
        lblPlan(18) = _lblPlan_18
        lblPlan(19) = _lblPlan_19
        lblPlan(20) = _lblPlan_20
        lblPlan(21) = _lblPlan_21
        lblPlan(22) = _lblPlan_22
        ' The highest lblPlan slot filled is 26, so the array needs at least 27 elements.
        lblPlan(24) = _lblPlan_24
        lblPlan(25) = _lblPlan_25
        lblPlan(26) = _lblPlan_26
        optSupportHeater(0) = _optSupportHeater_0
        optSupportHeater(1) = _optSupportHeater_1
        ' Only index 0 of picUNIT is filled, and it is the only unit picture given a Paint handler
        ' below.
        picUNIT(0) = _picUNIT_0
        ' The five panels use indexes 0 to 4 with no gaps.
        pnlMACP(0) = _pnlMACP_0
        pnlMACP(1) = _pnlMACP_1
        pnlMACP(2) = _pnlMACP_2
        pnlMACP(3) = _pnlMACP_3
        pnlMACP(4) = _pnlMACP_4
        ' The four plan-K text boxes, indexes 0 to 3, are the only controls that also get an Enter
        ' handler below.
        txtPlanK(0) = _txtPlanK_0
        txtPlanK(1) = _txtPlanK_1
        txtPlanK(2) = _txtPlanK_2
        txtPlanK(3) = _txtPlanK_3
        ' From here to the end of the assignments, the label and picture arrays only gain indexed
        ' access. No event handlers are attached to them in this method.
        lblCalcHc(0) = _lblCalcHc_0
        lblCalcHc(1) = _lblCalcHc_1
        lblCalcHc(2) = _lblCalcHc_2
        lblCalcHc(3) = _lblCalcHc_3
        lblPlanDBi(0) = _lblPlanDBi_0
        lblPlanDBi(1) = _lblPlanDBi_1
        lblPlanHc(0) = _lblPlanHc_0
        lblPlanHc(1) = _lblPlanHc_1
        lblPlanHh(0) = _lblPlanHh_0
        lblPlanHh(1) = _lblPlanHh_1
        lblPlanWBi(0) = _lblPlanWBi_0
        lblPlanWBi(1) = _lblPlanWBi_1
        lblRevHc(0) = _lblRevHc_0
        lblRevHc(1) = _lblRevHc_1
        lblRevHc(2) = _lblRevHc_2
        lblRevHc(3) = _lblRevHc_3
        lblRevHc(4) = _lblRevHc_4
        lblRevHc(5) = _lblRevHc_5
        lblRevHc(6) = _lblRevHc_6
        lblRevHc(7) = _lblRevHc_7
        lblRevc(0) = _lblRevc_0
        lblRevc(1) = _lblRevc_1
        lblRevc(2) = _lblRevc_2
        lblRevc(3) = _lblRevc_3
        lblRevc(4) = _lblRevc_4
        lblRevc(5) = _lblRevc_5
        lblSenCapa(0) = _lblSenCapa_0
        lblSenCapa(1) = _lblSenCapa_1
        lblSenGs(0) = _lblSenGs_0
        lblSenGs(1) = _lblSenGs_1
        lblSenRMax(0) = _lblSenRMax_0
        lblSenRMax(1) = _lblSenRMax_1
        picHeterP(0) = _picHeterP_0
        picHeterP(1) = _picHeterP_1
        picHeterP(2) = _picHeterP_2

        'イベントプロシージャへのリンクを張る
        RemoveHandler _imnHeater_1.KeyDown, AddressOf Me.imnHeater_KeyDown
        ' Each RemoveHandler in this block runs before its matching AddHandler. Removing a
        ' delegate that was never attached does nothing, so a first call is harmless and a repeat
        ' call does not subscribe the procedure twice.
        RemoveHandler _imnHeater_1.Leave, AddressOf Me.imnHeater_Leave
        RemoveHandler _imnHeater_2.KeyDown, AddressOf Me.imnHeater_KeyDown
        RemoveHandler _imnHeater_2.Leave, AddressOf Me.imnHeater_Leave
        RemoveHandler _imnHeater_3.KeyDown, AddressOf Me.imnHeater_KeyDown
        RemoveHandler _imnHeater_3.Leave, AddressOf Me.imnHeater_Leave
        RemoveHandler _imnHeater_4.KeyDown, AddressOf Me.imnHeater_KeyDown
        RemoveHandler _imnHeater_4.Leave, AddressOf Me.imnHeater_Leave
        RemoveHandler _imnKasitsuki_0.KeyDown, AddressOf Me.imnKasitsuki_KeyDown
        RemoveHandler _imnKasitsuki_0.Leave, AddressOf Me.imnKasitsuki_Leave
        RemoveHandler _imnKasitsuki_1.KeyDown, AddressOf Me.imnKasitsuki_KeyDown
        RemoveHandler _imnKasitsuki_1.Leave, AddressOf Me.imnKasitsuki_Leave
        RemoveHandler _optSupportHeater_0.CheckedChanged, AddressOf Me.optSupportHeater_CheckedChanged
        RemoveHandler _optSupportHeater_1.CheckedChanged, AddressOf Me.optSupportHeater_CheckedChanged
        RemoveHandler _picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _txtPlanK_0.KeyDown, AddressOf Me.txtPlanK_KeyDown
        RemoveHandler _txtPlanK_0.Enter, AddressOf Me.txtPlanK_Enter
        RemoveHandler _txtPlanK_0.Leave, AddressOf Me.txtPlanK_Leave
        RemoveHandler _txtPlanK_1.KeyDown, AddressOf Me.txtPlanK_KeyDown
        RemoveHandler _txtPlanK_1.Enter, AddressOf Me.txtPlanK_Enter
        RemoveHandler _txtPlanK_1.Leave, AddressOf Me.txtPlanK_Leave
        RemoveHandler _txtPlanK_2.KeyDown, AddressOf Me.txtPlanK_KeyDown
        RemoveHandler _txtPlanK_2.Enter, AddressOf Me.txtPlanK_Enter
        RemoveHandler _txtPlanK_2.Leave, AddressOf Me.txtPlanK_Leave
        RemoveHandler _txtPlanK_3.KeyDown, AddressOf Me.txtPlanK_KeyDown
        RemoveHandler _txtPlanK_3.Enter, AddressOf Me.txtPlanK_Enter
        RemoveHandler _txtPlanK_3.Leave, AddressOf Me.txtPlanK_Leave
        ' Every member of a group is wired to the same procedure. A handler that needs to know
        ' which box raised the event must work this out from its sender argument.
        AddHandler _imnHeater_1.KeyDown, AddressOf Me.imnHeater_KeyDown
        AddHandler _imnHeater_1.Leave, AddressOf Me.imnHeater_Leave
        AddHandler _imnHeater_2.KeyDown, AddressOf Me.imnHeater_KeyDown
        AddHandler _imnHeater_2.Leave, AddressOf Me.imnHeater_Leave
        AddHandler _imnHeater_3.KeyDown, AddressOf Me.imnHeater_KeyDown
        AddHandler _imnHeater_3.Leave, AddressOf Me.imnHeater_Leave
        AddHandler _imnHeater_4.KeyDown, AddressOf Me.imnHeater_KeyDown
        AddHandler _imnHeater_4.Leave, AddressOf Me.imnHeater_Leave
        AddHandler _imnKasitsuki_0.KeyDown, AddressOf Me.imnKasitsuki_KeyDown
        AddHandler _imnKasitsuki_0.Leave, AddressOf Me.imnKasitsuki_Leave
        AddHandler _imnKasitsuki_1.KeyDown, AddressOf Me.imnKasitsuki_KeyDown
        AddHandler _imnKasitsuki_1.Leave, AddressOf Me.imnKasitsuki_Leave
        AddHandler _optSupportHeater_0.CheckedChanged, AddressOf Me.optSupportHeater_CheckedChanged
        AddHandler _optSupportHeater_1.CheckedChanged, AddressOf Me.optSupportHeater_CheckedChanged
        ' Paint is hooked only on the single unit picture, matching the one picUNIT slot filled
        ' above.
        AddHandler _picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        ' The plan-K boxes take KeyDown, Enter and Leave. That gives their handlers a point on
        ' entry as well as on exit, which the heater and furnace boxes lack.
        AddHandler _txtPlanK_0.KeyDown, AddressOf Me.txtPlanK_KeyDown
        AddHandler _txtPlanK_0.Enter, AddressOf Me.txtPlanK_Enter
        AddHandler _txtPlanK_0.Leave, AddressOf Me.txtPlanK_Leave
        AddHandler _txtPlanK_1.KeyDown, AddressOf Me.txtPlanK_KeyDown
        AddHandler _txtPlanK_1.Enter, AddressOf Me.txtPlanK_Enter
        AddHandler _txtPlanK_1.Leave, AddressOf Me.txtPlanK_Leave
        AddHandler _txtPlanK_2.KeyDown, AddressOf Me.txtPlanK_KeyDown
        AddHandler _txtPlanK_2.Enter, AddressOf Me.txtPlanK_Enter
        AddHandler _txtPlanK_2.Leave, AddressOf Me.txtPlanK_Leave
        AddHandler _txtPlanK_3.KeyDown, AddressOf Me.txtPlanK_KeyDown
        AddHandler _txtPlanK_3.Enter, AddressOf Me.txtPlanK_Enter
        AddHandler _txtPlanK_3.Leave, AddressOf Me.txtPlanK_Leave

        ' There is no Try block, so if any assignment above throws, for example because an array
        ' is too small, this exit trace is never reached.
        GBLDebugTrace.ZZExit(FTN)
    End Sub

End Class
