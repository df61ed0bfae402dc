' Desiccant air-handler form code: it checks the heating-mode air states, wires input text boxes
' to their key and leave handlers, fills the form's control arrays, and derives a regeneration
' heat value. mblDanboCheck reads the form-level AirCond state table and builds intermediate
' states in a local copy. It also writes AirCond(5,2) and the form-level DB, so later readers of
' AirCond see that change. Failures are reported through a beep and lblErrMessage. mInitCtrlArray
' and mKihonJokenAddHandler only connect controls and handlers, while mCalcHr updates the caller's
' record in place.
Option Strict Off
Option Explicit On
Imports System.Runtime
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Partial Friend Class frmMSDU
	Inherits System.Windows.Forms.Form
    '----------------------------------------------------------------------------------
    '   空調負荷計算・システム  : 単位別計算
    '----------------------------------------------------------------------------------

    '------------------------------------------------------------------
    '   環境定数
    '------------------------------------------------------------------

    '   コントロール配列

    Private Structure ROOMVENT
        ''' <summary>
        ''' Groups room shape and zone record numbers with volume, area, zone and ventilation
        ''' records, indoor air conditions and load totals. Members declared with Dim in a Structure
        ''' are Public, the same as Kai and Kigou.
        ''' </summary>
        Dim RoomRecNo As Short '室形状データレコード№
        Dim ZoneRecNo As Short '室レコード№
        ''' <summary>
        ''' VBFixedString sets the lengths 2 and 6 that the VB runtime file functions such as
        ''' FilePut and FileGet use; it does not pad or cut strings assigned in memory.
        ''' </summary>
        <VBFixedString(2)> Public Kai As String
        <VBFixedString(6)> Public Kigou As String
        Dim Youseki As Single
        Dim MENSEKI As Single
        Dim ACN As typAcr.AirConRec '一次ゾーンレコード
        Dim ACV As typAcr.ACVentilateRec '一次ゾーン換気レコード
        Dim OAV As Integer '計算換気量
        Dim RoomIn As typAcr.RoomAirRec '室内空気条件
        Dim SHc As Integer '冷房負荷
        Dim THc As Integer '温度差冷房負荷
        Dim ShH As Integer '暖房負荷
        Dim THh As Integer '温度差暖房負荷
        Dim mq As Short '外気取り入れ有無
        Dim KeisanKubun As Short
    End Structure
    '---------------------------------------------------------------------
    '   ＦＵＮＣＴＩＯＮ：デシカント空調機の単位温湿度条件チェック処理
    '                                                   '95/03/22
    '   ＰＡＲＡＭＥＴＥＲ：SDUIDATA   - デシカント空調機データ
    '                       pdt3h      - 単位(TRゾーンに存在する場合)暖房時設定温度
    '                       pdRaitW    - 排熱利用ローター温度上昇量（℃）
    '                       pdHatsugenH- 排熱湿度交換器温度効率（％）
    '---------------------------------------------------------------------
    Private Function mblDanboCheck(ByRef SDUIDATA As TypAcsdu.SDUInformRec, ByVal pdt3h As Double, ByVal pdRaitW As Double, ByVal pdHatsugenH As Double) As Boolean

        ' Reused for each CalxRH output; inside the With blocks a bare X means this local, while
        ' .X means the state's member.
        Dim X As Single
        Dim Mes As String
        ' Local 11 by 3 snapshot of air states; the copy loop runs to AirCond's own bounds, so
        ' AirCond must be no larger in either dimension.
        Dim tTb(10, 2) As typAcu.AirState
        Dim i As Short
        Dim j As Short
        Dim Buffer5h As Single
        Dim Buffer5X As Single
        Dim DgT As Single
        ' Fraction of the gap between AirCond(3,2).h and AirCond(1,2).h that is taken off when
        ' tTb(4,2).h is built.
        Dim lgLimit As Single = 0.3

        ' Starts as a failure and becomes True at only one point, after both the humidity sign
        ' check and the RH check pass.
        mblDanboCheck = False
        GBLDebugTrace.ZZEnt("mblReiboCheck")
        Mes = ""
        ' The snapshot is taken before AirCond(5,2) is overwritten below, so tTb(5,2) keeps the
        ' earlier values while the tTb(4,2) step reads the new ones.
        For i = 0 To UBound(AirCond, 1)
            For j = 0 To UBound(AirCond, 2)
                tTb(i, j).t = AirCond(i, j).t
                tTb(i, j).X = AirCond(i, j).X
                tTb(i, j).h = AirCond(i, j).h

            Next j
        Next i
        '空調機入口空気状態(ExsK4)
        With tTb(3, 2)
            ' Temperature and enthalpy both take the enthalpy difference AirCond(3,1).h −
            ' AirCond(2,1).h and add it onto AirCond(2,2).t and AirCond(2,2).h. Humidity is
            ' carried over from AirCond(2,2).
            .t = AirCond(3, 1).h - AirCond(2, 1).h + AirCond(2, 2).t
            .X = AirCond(2, 2).X
            Call CalENTAL(.t, .X, DgT)
            .h = AirCond(3, 1).h - AirCond(2, 1).h + AirCond(2, 2).h
            Call CalxRH(.t, .X, X)
        End With
        ' The CalxRH result for AirCond(1,2) becomes the input to CalSameHdt2 for AirCond(3,2),
        ' which returns the temperature and humidity offsets in Buffer5h and Buffer5X.
        Call CalxRH(AirCond(1, 2).t, AirCond(1, 2).X, X)
        With AirCond(3, 2)
            Call CalSameHdt2(.t, .X, X, Buffer5h, Buffer5X)
        End With
        '空調機吹出空気状態（ExsS2)
        DB = AirCond(3, 2).t - Buffer5h
        Buffer5X = AirCond(3, 2).X - Buffer5X
        With AirCond(5, 2)
            .h = AirCond(3, 2).h
            .t = DB
            ' Enthalpy is kept equal to AirCond(3,2).h, and the humidity is rounded by AROUND with
            ' 10000.
            .X = AROUND(Buffer5X, 10000)
        End With
        'デシカントローター状態（Exsdes)
        With tTb(7, 2)
            .h = tTb(1, 2).h
            ' Moves from tTb(1,2).X toward tTb(5,2).X by pdHatsugenH percent. For example, 0.010
            ' and 0.006 at 70 give 0.010 − 0.004 × 0.7 = 0.0072. CalDB then yields the temperature
            ' at that humidity and enthalpy.
            Buffer5X = tTb(1, 2).X - (tTb(1, 2).X - tTb(5, 2).X) * (pdHatsugenH / 100)
            .X = Buffer5X
            Call CalDB(.X, .h, DB)
            .t = DB
        End With
        'ローター通過後の空気温度（ExsR2)
        With tTb(10, 2)
            .h = tTb(3, 2).h
            ' pdRaitW scales the humidity drop from tTb(1,2) to tTb(7,2), and the result is added
            ' to tTb(3,2).X. For example, 0.5 × (0.010 − 0.0072) + 0.008 = 0.0094.
            Buffer5X = pdRaitW * (tTb(1, 2).X - tTb(7, 2).X) + tTb(3, 2).X
            .X = Buffer5X
            Call CalDB(.X, .h, DB)
            .t = DB
        End With

        'ローター通過後温度(ExsR2)
        '　（空調機外気取入空気温度+(室内返還空気温度-空調機外気取入空気温度)*Ｋ5）
        With tTb(4, 2)
            ' Plain mean of the two temperatures, for example (30 + 20) / 2 = 25.
            DB = (tTb(3, 2).t + tTb(1, 2).t) / 2
            .t = DB
            ' Reads AirCond, including the just-updated (5,2), rather than tTb, and needs
            ' hK4DRotor to be nonzero. For example, 0.008 + (0.006 − 0.008) × 0.8 × 1 = 0.0064
            ' when hK5DRotor equals hK4DRotor.
            .X = AirCond(3, 2).X + (AirCond(5, 2).X - AirCond(3, 2).X) * SDUIDATA.Capacity.KoritsuWL * SDUIDATA.Capacity.hK5DRotor / SDUIDATA.Capacity.hK4DRotor
            ' For example, with enthalpies 60 and 40 the result is 60 − 0.3 × 20 = 54.
            .h = AirCond(3, 2).h - lgLimit * (AirCond(3, 2).h - AirCond(1, 2).h)
            ' A negative humidity stops the check here, and tTb(6,2) is never built.
            If .X < 0 Then
                Mes = "絶対湿度が0未満です。"   '(95/11/02)
            Else
                'ローター通過後相対湿度なし(ExsR3)
                '（ローター通過後温度(ExsR2)からスプレー加湿機の温度効率で加湿
                With tTb(6, 2)
                    ' Combines the humidity of tTb(1,2) with the enthalpy of tTb(4,2). CalDB gives
                    ' the dry-bulb temperature, and CalxRH puts the relative humidity into the
                    ' local X.
                    .X = tTb(1, 2).X
                    .h = tTb(4, 2).h
                    Call CalDB(.X, .h, DB)
                    .t = DB
                    Call CalxRH(.t, .X, X)

                    ' Only values strictly above 100 fail, so exactly 100 passes.
                    If X > 100 Then
                        Mes = "デシカント吹出空気状態点がＲＨ１００％を超えています。"   '(95/11/02)
                    Else
                        mblDanboCheck = True
                    End If
                End With
            End If
        End With
        ' On failure the user hears a beep and sees Mes. On success the label is left untouched,
        ' so an earlier message can remain visible.
        If Not mblDanboCheck Then
            Call Beep()
            lblErrMessage.Text = Mes
        End If
        GBLDebugTrace.ZZExit("mblDanboCheck")

    End Function
    '------------------------------------------------------------------------------
    '   ＦＵＮＣＴＩＯＮ：基本条件コントロールのアドレスハンドラー設定           ''95/05/26

    '------------------------------------------------------------------------------
    Private Sub mKihonJokenAddHandler()
        ' AddHandler does not check for existing subscriptions, so a second call would run each
        ' handler twice per event. The basic-condition boxes share txtKihonJoken_KeyDown and
        ' txtKihonJoken_Leave.
        GBLDebugTrace.ZZEnt("mKihonJokenAddHandler")
        '基本条件
        '空調機・給気系
        AddHandler txtt3c.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtKihonJoken_KeyDown)
        AddHandler txtRH3c.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtKihonJoken_KeyDown)
        AddHandler txtQhlp.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtKihonJoken_KeyDown)
        AddHandler txtQp.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtKihonJoken_KeyDown)
        '蒸気式スプレー加湿冷却器 (Ver.8)
        AddHandler txtHatsugenC.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtKihonJoken_KeyDown)
        '排熱利用ローター設定温度                           2000/08/08

        '空調機・返還系
        AddHandler txtt3h.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtKihonJoken_KeyDown)
        AddHandler txtRaitW.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtKihonJoken_KeyDown)
        '排熱利用熱交換器　　え　            2000/08/08
        AddHandler txtHatsugenH.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtKihonJoken_KeyDown)


        AddHandler txtQra.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtKihonJoken_KeyDown)


        ' Cooling (C) and heating (H) sets of three desiccant boxes each share
        ' txtDesiccant_KeyDown.
        AddHandler TxtSennetsuC.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtDesiccant_KeyDown)
        AddHandler TxtK4C.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtDesiccant_KeyDown)
        AddHandler TxtK5C.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtDesiccant_KeyDown)

        AddHandler TxtSennetsuH.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtDesiccant_KeyDown)
        AddHandler TxtK4H.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtDesiccant_KeyDown)
        AddHandler TxtK5H.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtDesiccant_KeyDown)

        '排熱利用

        AddHandler TxtInOndo.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtRebirth_KeyDown)
        AddHandler TxtOutOndo.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtRebirth_KeyDown)
        AddHandler TxtRyuryo.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtRebirth_KeyDown)
        AddHandler TxtJouki.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtRebirth_KeyDown)

        AddHandler TxtNetsuryo.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtRebirth_KeyDown)
        '-------------------------------------------------------------------
        '   Leave
        '-------------------------------------------------------------------
        AddHandler txtt3c.Leave, New System.EventHandler(AddressOf txtKihonJoken_Leave)
        AddHandler txtRH3c.Leave, New System.EventHandler(AddressOf txtKihonJoken_Leave)
        AddHandler txtQhlp.Leave, New System.EventHandler(AddressOf txtKihonJoken_Leave)
        AddHandler txtQp.Leave, New System.EventHandler(AddressOf txtKihonJoken_Leave)
        '蒸気式スプレー加湿冷却器 (Ver.8)
        AddHandler txtHatsugenC.Leave, New System.EventHandler(AddressOf txtKihonJoken_Leave)

        '排熱利用ローター温度上昇量                               2000/08/10
        AddHandler txtt3h.Leave, New System.EventHandler(AddressOf txtKihonJoken_Leave)
        AddHandler txtRaitW.Leave, New System.EventHandler(AddressOf txtKihonJoken_Leave)
        '排熱利用熱交換器
        AddHandler txtHatsugenH.Leave, New System.EventHandler(AddressOf txtKihonJoken_Leave)
        AddHandler txtQra.Leave, New System.EventHandler(AddressOf txtKihonJoken_Leave)

        AddHandler TxtSennetsuC.Leave, New System.EventHandler(AddressOf txtDesiccant_Leave)
        AddHandler TxtK4C.Leave, New System.EventHandler(AddressOf txtDesiccant_Leave)
        AddHandler TxtK5C.Leave, New System.EventHandler(AddressOf txtDesiccant_Leave)

        AddHandler TxtSennetsuH.Leave, New System.EventHandler(AddressOf txtDesiccant_Leave)
        AddHandler TxtK4H.Leave, New System.EventHandler(AddressOf txtDesiccant_Leave)
        AddHandler TxtK5H.Leave, New System.EventHandler(AddressOf txtDesiccant_Leave)

        AddHandler TxtInOndo.Leave, New System.EventHandler(AddressOf txtRebirth_Leave)
        AddHandler TxtOutOndo.Leave, New System.EventHandler(AddressOf txtRebirth_Leave)
        AddHandler TxtRyuryo.Leave, New System.EventHandler(AddressOf txtRebirth_Leave)
        AddHandler TxtJouki.Leave, New System.EventHandler(AddressOf txtRebirth_Leave)

        AddHandler TxtNetsuryo.Leave, New System.EventHandler(AddressOf txtRebirth_Leave)

        GBLDebugTrace.ZZExit("mKihonJokenAddHandler")

    End Sub
    '------------------------------------------------------------------------------
    '   ＦＵＮＣＴＩＯＮ：コントロール配列の初期化

    '------------------------------------------------------------------------------
    Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")
        'コントロール配列の設定
        'Ｆｒａｍｅコントロール
        fraOndosa(0) = _fraOndosa_0
        fraOndosa(1) = _fraOndosa_1

        'Ｌａｂｅｌコントロール
        lblBasic(0) = _lblBasic_0
        lblBasic(1) = _lblBasic_1
        lblBasic(8) = _lblBasic_8
        lblBasic(10) = _lblBasic_10
        '計算結果
        lblKeisan(2) = _lblKeisan_2
        lblKeisan(3) = _lblKeisan_3
        lblKeisan(4) = _lblKeisan_4
        lblKeisan(5) = _lblKeisan_5
        lblKeisan(6) = _lblKeisan_6
        lblKeisan(7) = _lblKeisan_7
        lblKeisan(8) = _lblKeisan_8
        lblKeisan(11) = _lblKeisan_11
        lblKeisan(12) = _lblKeisan_12
        lblKeisan(13) = _lblKeisan_13
        lblKeisan(14) = _lblKeisan_14
        lblKeisan(15) = _lblKeisan_15
        lblKeisan(16) = _lblKeisan_16
        lblKeisan(17) = _lblKeisan_17
        lblKeisan(20) = _lblKeisan_20
        lblKeisan(21) = _lblKeisan_21
        lblKeisan(22) = _lblKeisan_22
        lblKeisan(23) = _lblKeisan_23
        lblKeisan(25) = _lblKeisan_25
        lblKeisan(26) = _lblKeisan_26
        lblKeisan(27) = _lblKeisan_27
        'メッセージラベル
        lblMess(0) = _lblMess_0
        lblMess(2) = _lblMess_2
        lblMess(5) = _lblMess_5
        'OARゾーンの外気量計算中ラベルとマーク
        lblOAR(0) = _lblOAR_0
        lblOAR(1) = _lblOAR_1
        'プラン数ヘッダ
        lblPlanDBi(0) = _lblPlanDBi_0
        lblPlanDBi(1) = _lblPlanDBi_1
        lblPlanWBi(0) = _lblPlanWBi_0
        lblPlanWBi(1) = _lblPlanWBi_1
        lblSenGs(0) = _lblSenGs_0
        lblSenGs(1) = _lblSenGs_1
        'パネル
        picSentei(20) = _picSentei_20
        '空調機略図
        picUNIT(0) = _picUNIT_0
        picUNIT(5) = _picUNIT_5
        picUNIT(6) = _picUNIT_6
        picUNIT(7) = _picUNIT_7
        picUNIT(8) = _picUNIT_8
        picUNIT(9) = _picUNIT_9
        picUNIT(10) = _picUNIT_10
        picUNIT(11) = _picUNIT_11
        'パネル
        pnlMACU(0) = _pnlMACU_0
        pnlMACU(1) = _pnlMACU_1
        pnlMACU(2) = _pnlMACU_2
        pnlMACU(3) = _pnlMACU_3
        pnlMACU(4) = _pnlMACU_4
        pnlMACU(5) = _pnlMACU_5
        pnlMACU(6) = _pnlMACU_6
        pnlMACU(7) = _pnlMACU_7
        '温度差暖房負荷プラン数
        txtPlanK4(0) = _txtPlanK4_0
        txtPlanK4(1) = _txtPlanK4_1

        ' RemoveHandler with a new delegate matches an existing subscription by target and method.
        ' Removing before adding keeps repeated calls from stacking extra Paint handlers.
        RemoveHandler _picUNIT_0.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        RemoveHandler _picUNIT_5.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        RemoveHandler _picUNIT_6.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        RemoveHandler _picUNIT_7.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        RemoveHandler _picUNIT_8.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        RemoveHandler _picUNIT_9.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        RemoveHandler _picUNIT_10.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        RemoveHandler _picUNIT_11.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        '温度差暖房負荷プラン数
        RemoveHandler _txtPlanK4_0.Enter, New System.EventHandler(AddressOf txtPlanK4_Enter)
        RemoveHandler _txtPlanK4_0.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtPlanK4_KeyDown)
        RemoveHandler _txtPlanK4_0.Leave, New System.EventHandler(AddressOf txtPlanK4_Leave)
        RemoveHandler _txtPlanK4_1.Enter, New System.EventHandler(AddressOf txtPlanK4_Enter)
        RemoveHandler _txtPlanK4_1.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtPlanK4_KeyDown)
        RemoveHandler _txtPlanK4_1.Leave, New System.EventHandler(AddressOf txtPlanK4_Leave)

        AddHandler _picUNIT_0.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        AddHandler _picUNIT_5.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        AddHandler _picUNIT_6.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        AddHandler _picUNIT_7.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        AddHandler _picUNIT_8.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        AddHandler _picUNIT_9.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        AddHandler _picUNIT_10.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)
        AddHandler _picUNIT_11.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf picUNIT_Paint)

        AddHandler _txtPlanK4_0.Enter, New System.EventHandler(AddressOf txtPlanK4_Enter)
        AddHandler _txtPlanK4_0.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtPlanK4_KeyDown)
        AddHandler _txtPlanK4_0.Leave, New System.EventHandler(AddressOf txtPlanK4_Leave)
        AddHandler _txtPlanK4_1.Enter, New System.EventHandler(AddressOf txtPlanK4_Enter)
        AddHandler _txtPlanK4_1.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf txtPlanK4_KeyDown)
        AddHandler _txtPlanK4_1.Leave, New System.EventHandler(AddressOf txtPlanK4_Leave)
        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
    '---------------------------------------------------------------------
    '   ＦＵＮＣＴＩＯＮ：空調機の一次側設計風量決定処理                     '95/03/22
    '   ＰＡＲＡＭＥＴＥＲ：SDUDATA (DataIn)  - デシカント空調機データ
    '---------------------------------------------------------------------
    Private Sub mCalcHr(ByRef SDUDATA As TypAcsdu.SDUInformRec)

        Dim DgH As Double 'TYPE CONVERSION

        GBLDebugTrace.ZZEnt("mCalcHr")
        ' SDUDATA is ByRef, so RegHR is written into the caller's record. For example, Waterr 10
        ' and dtwhr 5 give 69.8 × 10 × 5 = 3490, which is converted to Single and then passed
        ' through AROUND with 1.
        DgH = 69.8F * SDUDATA.Capacity.Waterr * SDUDATA.Capacity.dtwhr
        SDUDATA.Capacity.RegHR = AROUND(CSng(DgH), 1) '1995.6.22


        GBLDebugTrace.ZZExit("mCalcHr")

    End Sub

End Class
