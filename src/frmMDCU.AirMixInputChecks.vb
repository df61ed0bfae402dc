' Validates and applies the mixed-air inputs on this form, paints the calculation graph and wires
' up its control arrays. When the ventilation temperature (txtt4c) or humidity (txtRH4c) field is
' left, or Return is pressed in it, the handler rounds the entry and passes it to mblAirMixCheck.
' That function blends return air with the candidate ventilation air. If the blend would exceed
' 100% RH, the box is reset and the message goes to lblErrMessage. Otherwise the value is stored
' in DCUDATA.Ventirate and AirCond, and recalcACU, CalAirCond and DispTab1 run in that order. The
' shared state is DCUDATA, AirCond, RoomBuf and FrmActivateFlag, which must be 1 for any field to
' be accepted.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread

Partial Friend Class frmMDCU
    Inherits System.Windows.Forms.Form

    '********************************************************************************
    '*  frmACDCU.frm                                                                *
    '*                                                                              *
    '*      数値表示コントロールの操作                                              *
    '*------------------------------------------------------------------------------*
    '*  Entry:                                                                      *
    '*      入力データ   :                                                          *

    '*                                                                              *
    '*  Exit:                                                                       *
    '*      出力データ   :                                                          *
    '*                                                                              *
    '*                                                                              *
    '*                                                                              *
    '*                                                     Re-write : August 30, 1996
    '********************************************************************************

    'コントロール配列

    ' インスタンス変数 (Private)

    '内部データ

    '計算グラフィック用

    '画面イメージメモリー

    '画面上の文字列

    '**************************************************************************************************
    '   冷却能力計算過程グラフ表示
    '
    '   Entry  :  EventArgs.Graphics.VisibleClipBounds.Height     グラフ領域の高さ
    '
    '   Return :  なし
    '
    '   Create :  2006/06/08
    '
    '**************************************************************************************************
    Private Sub Picture1_Paint(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs) Handles Picture1.Paint

        ' Both fonts are created on every paint and disposed at the end. myFont1 is used only for
        ' normal entries whose FType is "a". myFont2 is used for other normal entries and for
        ' entries with Flag set, which are drawn in white.
        Dim myFont1 As New System.Drawing.Font("ＭＳ Ｐ明朝", 11, FontStyle.Regular)
        Dim myFont2 As New System.Drawing.Font("ＭＳ ゴシック", 10, FontStyle.Regular)

        Dim xGrpH As Single = EventArgs.Graphics.VisibleClipBounds.Height - 21.9!
        Dim i As Short
        ' Until PVT_bmp1 exists nothing is painted, because the text entries are overlaid on that
        ' bitmap.
        If (Not PVT_bmp1 Is Nothing) Then
            EventArgs.Graphics.DrawImage(PVT_bmp1, 0, 0, PVT_bmp1.Width, PVT_bmp1.Height)
            ' EntalBuf1 is scanned from index 0 to at most 100. An X of -1 ends the list, so any
            ' entries after the first -1 are never drawn.
            For i = 0 To 100
                If (EntalBuf1(i).X = -1) Then Exit For

                ' Translating and then rotating means each string drawn at (0,0) appears at its
                ' own X,Y, turned by ARG degrees about that point. The scale of (1,1) leaves sizes
                ' unchanged.
                EventArgs.Graphics.TranslateTransform(EntalBuf1(i).X, EntalBuf1(i).Y)
                EventArgs.Graphics.ScaleTransform(1, 1)
                EventArgs.Graphics.RotateTransform(EntalBuf1(i).ARG)

                If (EntalBuf1(i).Flag = False) Then
                    If (EntalBuf1(i).FType = "a") Then
                        EventArgs.Graphics.DrawString(EntalBuf1(i).MojiText, myFont1, Brushes.Black, 0, 0)
                    Else
                        EventArgs.Graphics.DrawString(EntalBuf1(i).MojiText, myFont2, Brushes.Black, 0, 0)
                    End If
                Else
                    EventArgs.Graphics.DrawString(EntalBuf1(i).MojiText, myFont2, Brushes.White, 0, 0)
                End If
                ' Without this reset the next entry's translation and rotation would add to this
                ' one's.
                EventArgs.Graphics.ResetTransform()
            Next
        End If
        myFont1.Dispose()
        myFont2.Dispose()

    End Sub

    '**************************************************************************************************
    '   スプレッドタイトル・セルクリック
    '
    '   Create :  2006.06.02
    '
    '**************************************************************************************************
    Private Sub spdTitle_CellClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTitle.CellClick
        ' Cancelling the event stops the spread's default click handling, so the title cells do
        ' not react to a click.
        EventArgs.Cancel = True
    End Sub

    '**************************************************************************************************
    '   スプレッドタイトル・セルダブルクリック
    '
    '   Create :  2006.06.02
    '
    '**************************************************************************************************
    Private Sub spdTitle_CellDoubleClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTitle.CellDoubleClick
        ' The same cancellation applies to a double-click, so title cells cannot be acted on that
        ' way either.
        EventArgs.Cancel = True
    End Sub

    '******************************************************************************
    '*  FUNCTION mcGetKankiKaisu
    '*
    '******************************************************************************
    Private Function mcGetKankiKaisu(ByVal plQr As Integer, ByVal psYouseki As Single) As String

        ' On any error the trace is written and the function ends without assigning a result, so
        ' the caller gets Nothing.
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt("mGetKankiKaisu")

        Dim d As Double
        Dim iFlg As Short
        iFlg = 1
        Dim fQr As Single
        ' A zero volume is replaced by 0.1 to avoid dividing by zero. For example, plQr 50 with
        ' volume 0 gives 500, while plQr 120 with volume 40 gives 3.
        fQr = IIf(psYouseki = 0, 0.1, psYouseki)
        d = plQr / fQr
        ' Results above 999.9 are passed to strform with flag 0 instead of 1. For example, 5000 /
        ' 2 = 2500 uses flag 0.
        If (d > 999.9) Then
            iFlg = 0
        End If
        ' Results above 99999 are clamped to 99999 before formatting.
        If (d > 99999.0) Then
            d = 99999.0
        End If
        mcGetKankiKaisu = Strf_.strform(d, 5, iFlg)
        Exit Function

ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Function

    ' フォームロード
    Private Sub frmMACU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' PVTDPIResize makes AllResizeByDPI run at most once while the flag stays True.
        If PVTDPIResize = False Then
            DPIUtil.AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If
    End Sub

    Private Sub mDispAirCondTabByCalc()
        Dim iKeisanKubunDCU As Short

        GBLDebugTrace.ZZEnt("mDispAirCondTabByCalc")


        iKeisanKubunDCU = DCUDATA.Capacity.KeisanKubun

        ' The test reduces to Syukei = 20101 Or KeisanKubun = 3. It takes priority, so KeisanKubun
        ' 2 reaches the second branch only when Syukei is not 20101. Any other value changes
        ' nothing, and neither branch makes hidden tabs or status items visible again.
        If (GBL_KEITOU.Syukei = 20101) Or ((Not GBL_KEITOU.Syukei = 20101) And (iKeisanKubunDCU = 3)) Then
            ' Tab 1, status items 0, 1 and 5, and the first fraOndosa frame are hidden. The
            ' Kashitsu panel is shown and the Sennetsu conditions panel is hidden.
            _tabPageManager.ChangeTabPageVisible(1, False)
            stbAirCond.Items(0).Visible = False
            stbAirCond.Items(1).Visible = False
            stbAirCond.Items(5).Visible = False
            fraOndosa(0).Visible = False
            pnlKashitsu.Visible = True
            pnlSennetsuJoken.Visible = False

        ElseIf iKeisanKubunDCU = 2 Then
            ' In this branch the visibility changes go the other way: tab 2, status items 2 and 3
            ' and the second fraOndosa frame are hidden, and the Kashitsu panel is hidden too.
            _tabPageManager.ChangeTabPageVisible(2, False)
            stbAirCond.Items(2).Visible = False
            stbAirCond.Items(3).Visible = False
            fraOndosa(1).Visible = False
            pnlKashitsu.Visible = False
        End If

        GBLDebugTrace.ZZExit("mDispAirCondTabByCalc")
    End Sub

    Private Sub txtRH4c_KeyDown(ByVal sender As System.Object, ByVal EventArgs As System.Windows.Forms.KeyEventArgs) Handles txtRH4c.KeyDown
        Dim KeyCode As Short = EventArgs.KeyCode
        Dim Shift As Short = EventArgs.KeyData \ &H10000

        ' Pressing Return runs the same validation as leaving the field, so the value is committed
        ' without moving focus.
        If KeyCode = System.Windows.Forms.Keys.Return Then
            txtRH4c_Leave(txtRH4c, New System.EventArgs())
        End If
    End Sub

    Private Sub txtRH4c_Leave(ByVal sender As System.Object, ByVal EventArgs As System.EventArgs) Handles txtRH4c.Leave
        ' While FrmActivateFlag is not 1, leaving the field neither validates nor stores anything.
        If (FrmActivateFlag <> 1) Then Exit Sub

        ' Errors, such as non-numeric text failing the conversion below, jump to the handler. It
        ' logs a traceback and re-enables both this form and the MDI parent.
        On Error GoTo ErrorHandler
        Dim db As Single

        Dim i As Short

        Dim f As String

        Dim flg As Boolean

        GBLDebugTrace.ZZStart("frmMDCU:txtRH4c_Leave")

        i = InputManSub.TextBoxNumInvalidRange(sender)
        ' With Option Strict Off, the late-bound Text is converted to Single here.
        db = sender.Text

        db = AROUND(db, 10)

        '混合空気×温度がRH100%を超える場合
        If (mblAirMixCheck(DCUDATA, AirCond, DCUDATA.Ventirate.t4c, db) = False) Then
            ' When the check fails, DCUDATA is left unchanged and the box is reset to the stored
            ' rh4c. A humidity that would oversaturate the mix is therefore never kept.
            Beep()
            f = "混合空気がＲＨ１００％を超えてはいけません。"
            lblErrMessage.Text = f
            flg = True
            '直前のRHに戻す
            db = DCUDATA.Ventirate.rh4c
            'UPGRADE_WARNING: TextBox プロパティ txtRH4c.Text のインスタンスの生存が判定できないため、デフォルト プロパティの変更を伴います。 詳細については 'ms-help://MS.VSCC.2003/commoner/redir/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
            sender.Text = Strf_.strform(db, 4, 1)
        Else
            ' An accepted value is redisplayed in the same strform(…, 4, 1) format as a rejected
            ' one.
            sender.Text = Strf_.strform(db, 4, 1)
            ' The recalculation chain runs only when the RH actually changed, so leaving the field
            ' without editing it costs nothing. recalcACU runs before CalAirCond rebuilds AirCond
            ' from DCUDATA, and DispTab1 then shows the result.
            If Not (DCUDATA.Ventirate.rh4c = db) Then
                DCUDATA.Ventirate.rh4c = db
                recalcACU()
                CalAirCond(DCUDATA, AirCond, AcuForm, EXV)
                DispTab1(Me, AirCond, AcuForm, 1)      'dummy
            End If
            ' The error label is cleared only on success, so an earlier message stays until a
            ' valid value is entered.
            lblErrMessage.Text = ""
        End If


        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
        ' The form and MDI state are re-enabled whichever call raised the error.
        Me.Enabled = True : frmACE.MDIEnabled = True
    End Sub

    Private Sub txtt4c_KeyDown(ByVal sender As System.Object, ByVal EventArgs As System.Windows.Forms.KeyEventArgs) Handles txtt4c.KeyDown
        Dim KeyCode As Short = EventArgs.KeyCode
        Dim Shift As Short = EventArgs.KeyData \ &H10000

        If KeyCode = System.Windows.Forms.Keys.Return Then
            txtt4c_Leave(txtt4c, New System.EventArgs())
        End If
    End Sub

    Private Sub txtt4c_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtt4c.Leave
        If (FrmActivateFlag <> 1) Then Exit Sub

        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMDCU:txtt4c_Leave")
        ' Index 1 selects the AirCond column written below and is also passed as the tab argument
        ' to DispTab1.
        Dim i As Short = 1
        Dim f As Single
        Dim s As String
        Dim errCheck As Boolean = False

        '数値チェック
        Dim dblT As Double

        Dim iCur As Short = InputManSub.TextBoxNumInvalidRange(sender)

        'UPGRADE_WARNING: TextBox プロパティ txtt4c.Text のインスタンスの生存が判定できないため、デフォルト プロパティの変更を伴います。 詳細については 'ms-help://MS.VSCC.2003/commoner/redir/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
        dblT = CSng(sender.Text)

        dblT = DROUND(dblT, 10)

        ' The range test uses the rounded value and includes both ends, so -30 and 50 are
        ' accepted.
        If (dblT < -30 Or dblT > 50) Then
            Beep()
            s = "乾球温度の入力範囲は -30 ～ 50 ℃"
            lblErrMessage.Text = s
            errCheck = True

        Else

            f = dblT
            '混合空気×温度がRH100%を超える場合
            If (mblAirMixCheck(DCUDATA, AirCond, dblT, DCUDATA.Ventirate.rh4c) = False) Then
                ' The candidate temperature is checked together with the RH already stored, not
                ' with any pending edit in txtRH4c.
                Beep()
                s = "混合空気がＲＨ１００％を超えてはいけません。"
                lblErrMessage.Text = s
                errCheck = True
            Else
                'データセット
                AirCond(4, i).t = dblT
                ' The humidity ratio must be derived from the new temperature and the stored RH
                ' before CalENTAL can compute enthalpy from the temperature and humidity ratio.
                CalRHx(dblT, DCUDATA.Ventirate.rh4c, AirCond(4, i).X)
                CalENTAL(AirCond(4, i).t, AirCond(4, i).X, AirCond(4, i).h)
                lblErrMessage.Text = ""

            End If

        End If

        ' Unlike the RH handler, this commits and recalculates on every valid leave, even when the
        ' temperature is unchanged. Row 4, column 1 is first copied into AirPicture.Airc(3).
        If Not errCheck Then
            DCUDATA.Ventirate.t4c = dblT
            DCUDATA.AirPicture.Airc(3).t = AirCond(4, 1).t
            DCUDATA.AirPicture.Airc(3).h = AirCond(4, 1).h
            DCUDATA.AirPicture.Airc(3).X = AirCond(4, 1).X

            recalcACU()
            CalAirCond(DCUDATA, AirCond, AcuForm, EXV)
            DispTab1(Me, AirCond, AcuForm, i)
        Else
            ' AirCond(4, 1).t is written only on success, so it still holds the last accepted
            ' temperature for restoring the box.
            dblT = AirCond(4, i).t
            'UPGRADE_WARNING: TextBox プロパティ txtt4c.Text のインスタンスの生存が判定できないため、デフォルト プロパティの変更を伴います。 詳細については 'ms-help://MS.VSCC.2003/commoner/redir/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
            sender.Text = Strf_.strform(dblT, 5, 1)
        End If
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
        Me.Enabled = True : frmACE.MDIEnabled = True
    End Sub

    ''' <summary>
    ''' Mixes return air from AirCond(3, 1) at flow Qr − OAtot with the candidate ventilation air at
    ''' flow OAtot. It returns True only when the mixture's rounded RH is at most 100. In the
    ''' arrays, slot 0 receives the AIRMIX result and slots 1 and 2 are the two inputs. The function
    ''' has no error handler, so failures reach the caller's On Error.
    ''' </summary>
    Private Function mblAirMixCheck(ByRef DCUIDATA As TypAcdcu.DCUInformRec, _
                                ByRef AirCond(,) As typAcu.AirState, _
                                ByVal pdDB As Double, _
                                ByVal pdRH As Double) As Boolean

        Dim fAirCoef(2), fAirDB(2), fAirX(2) As Single
        Dim iCode As Integer
        Dim s As String

        Dim f1, f2, fQout(2) As Single
        Dim ret As Boolean

        GBLDebugTrace.ZZEnt("mblAirMixCheck")

        ret = False

        '外気量
        iCode = DCUIDATA.Ventirate.OAtot
        '還気
        f1 = AirCond(3, 1).t
        fAirX(1) = AirCond(3, 1).X
        fAirCoef(1) = AirCond(3, 1).h
        ' Enthalpy for the return air is recomputed from its temperature and humidity ratio; the
        ' stored h only seeds fAirCoef(1).
        Call CalENTAL(f1, fAirX(1), fAirCoef(1))
        ' Return flow is the total Qr less the outside-air total. For example, Qr 1000 and OAtot
        ' 300 give flows of 700 and 300.
        fQout(1) = RoomBuf(0).ACV.Qr - iCode

        f1 = pdDB
        ' The candidate dry bulb and RH give the ventilation air's humidity ratio, and CalENTAL
        ' then gives its enthalpy.
        Call CalRHx(f1, pdRH, f2)
        fAirDB(2) = f1 : fAirX(2) = f2

        Call CalENTAL(fAirDB(2), fAirX(2), fAirCoef(2))
        fQout(2) = iCode

        ' 混合空気
        Call AIRMIX(fAirCoef, fAirX, fQout)

        ' 混合空気温度
        Call CalDB(fAirX(0), fAirCoef(0), f2)
        ' The mixture's dry bulb from CalDB and its humidity ratio give its RH in f1.
        Call CalxRH(f2, fAirX(0), f1)

        f1 = AROUND(f1, 1)
        ' The comparison is inclusive, so a rounded RH of exactly 100 passes.
        If f1 <= 100 Then
            ret = True
        End If

        GBLDebugTrace.ZZExit("mblAirMixCheck")
        Return ret
    End Function

    ''' <summary>
    ''' Iterates up to 100 times to make the room-to-mix temperature difference settle. It returns
    ''' True when two successive differences agree within 0.01. It returns False if the mix exceeds
    ''' 100% RH or 100 passes end without convergence.
    ''' </summary>
    Private Function mblAirMixPoint(ByRef DCUIDATA As TypAcdcu.DCUInformRec, _
                                    ByRef DT As Single) As Boolean

        Dim fAirCoef(2), fAirDB(2), fAirX(2) As Single
        Dim iCode As Integer
        Dim s As String

        Dim f1, f2, f3, f4, f5, f6, fQout(2) As Single
        Dim f As Double
        Dim dRH As Double
        Dim ret As Boolean
        Dim i As Integer
        Dim iFlag As Short

        GBLDebugTrace.ZZEnt("mblAirMixPoint")

        ret = False

        '外気量
        iCode = DCUIDATA.Ventirate.OAtot
        ' f5 holds the previous difference, starting from the caller's DT.
        f5 = DT

        '外気
        CalxRHDB(RoomBuf(1).RoomIn.RSX, 90, f)
        ' Slot 1's state starts from RoomBuf(1).RoomIn.RSX and the fixed value 90 given to
        ' CalxRHDB. The resulting dry bulb is rounded and then paired with RSX for the enthalpy.
        f1 = DROUND(f, 10)
        f2 = RoomBuf(1).RoomIn.RSX
        Call CalENTAL(f1, f2, f3)
        fAirX(1) = f2 : fAirCoef(1) = f3

        ' 換気設備
        f1 = DCUIDATA.Ventirate.t4c
        f2 = DCUIDATA.Ventirate.rh4c
        Call CalRHx(f1, f2, f3)
        fAirDB(2) = f1 : fAirX(2) = f3
        fQout(2) = iCode
        Call CalENTAL(fAirDB(2), fAirX(2), fAirCoef(2))

        ' 換気量
        DCUIDATA.Ventirate.Qstent = RoundAce.RoundExtention(RoomBuf(0).ACV.Qr, 2)

        For i = 1 To 100

            ' Qr is re-read on every pass, after the previous pass's CaLRoomQ call.
            fQout(1) = RoomBuf(0).ACV.Qr - iCode

            Call AIRMIX(fAirCoef, fAirX, fQout)

            ' (混合空気=還気)
            Call CalDB(fAirX(0), fAirCoef(0), f6)

            Call CalxRH(f6, fAirX(0), dRH)

            dRH = DROUND(dRH, 1)
            ' An oversaturated mix ends the loop at once with ret still False.
            If dRH <= 100 Then
                Call CalDB(fAirX(0), fAirCoef(0), f6)
                f1 = DROUND(f6, 10)
                ' f4 is the room dry bulb RSDB minus the mixed-air dry bulb.
                f4 = RoomBuf(1).RoomIn.RSDB - f1
            Else
                Exit For
            End If

            f3 = Math.Abs(f4 - f5)
            ' For example, with RSDB 26 and a mix of 18, f4 is 8. If the previous value was 8.005,
            ' the difference of 0.005 stops the loop with True.
            If f3 < 0.01 Then
                ret = True
                Exit For
            End If

            f5 = f4
            ' The new difference becomes the reference for the next pass and is passed to CaLRoomQ
            ' before the next mix.
            CaLRoomQ(f5, iFlag, DCUIDATA, False)
        Next i

        GBLDebugTrace.ZZExit("mblAirMixPoint")
        Return ret
    End Function

    ''' <summary>
    ''' Copies the individually named designer controls into the indexed arrays so the rest of the
    ''' form can address them by number, as mDispAirCondTabByCalc does with fraOndosa. Indices not
    ''' listed here are left untouched.
    ''' </summary>
    Private Sub mInitCtrlArray()

        Dim i As Short

        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        fraOndosa(0) = _fraOndosa_0
        fraOndosa(1) = _fraOndosa_1

        lblBasic(0) = _lblBasic_0
        lblBasic(1) = _lblBasic_1
        lblBasic(8) = _lblBasic_8
        lblBasic(10) = _lblBasic_10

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

        lblMess(0) = _lblMess_0
        lblMess(2) = _lblMess_2
        lblMess(5) = _lblMess_5

        lblOAR(0) = _lblOAR_0
        lblOAR(1) = _lblOAR_1

        lblPlanDBi(0) = _lblPlanDBi_0
        lblPlanDBi(1) = _lblPlanDBi_1

        lblPlanWBi(0) = _lblPlanWBi_0
        lblPlanWBi(1) = _lblPlanWBi_1

        lblSAdt(0) = _lblSAdt_0
        lblSAdt(1) = _lblSAdt_1
        lblSAdt(2) = _lblSAdt_2
        lblSAdt(3) = _lblSAdt_3

        lblSHF(0) = _lblSHF_0
        lblSHF(1) = _lblSHF_1

        lblSenGs(0) = _lblSenGs_0
        lblSenGs(1) = _lblSenGs_1

        picSentei(20) = _picSentei_20

        picUNIT(0) = _picUNIT_0

        picUNIT(5) = _picUNIT_5
        picUNIT(6) = _picUNIT_6
        picUNIT(7) = _picUNIT_7
        picUNIT(8) = _picUNIT_8
        picUNIT(9) = _picUNIT_9
        picUNIT(10) = _picUNIT_10
        picUNIT(11) = _picUNIT_11

        pnlMACU(0) = _pnlMACU_0
        pnlMACU(1) = _pnlMACU_1
        pnlMACU(2) = _pnlMACU_2
        pnlMACU(3) = _pnlMACU_3
        pnlMACU(4) = _pnlMACU_4
        pnlMACU(5) = _pnlMACU_5
        pnlMACU(6) = _pnlMACU_6

        txtPlanK4(0) = _txtPlanK4_0
        txtPlanK4(1) = _txtPlanK4_1


        ' Each handler is removed before it is added. Running this routine more than once
        ' therefore leaves one subscription per event rather than stacking duplicate calls.
        RemoveHandler _picUNIT_0.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _picUNIT_5.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _picUNIT_6.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _picUNIT_7.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _picUNIT_8.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _picUNIT_9.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _picUNIT_10.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _picUNIT_11.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)

        RemoveHandler _txtPlanK4_0.Enter, New System.EventHandler(AddressOf Me.txtPlanK4_Enter)
        RemoveHandler _txtPlanK4_0.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtPlanK4_KeyDown)
        RemoveHandler _txtPlanK4_0.Leave, New System.EventHandler(AddressOf Me.txtPlanK4_Leave)

        RemoveHandler _txtPlanK4_1.Enter, New System.EventHandler(AddressOf Me.txtPlanK4_Enter)
        RemoveHandler _txtPlanK4_1.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtPlanK4_KeyDown)
        RemoveHandler _txtPlanK4_1.Leave, New System.EventHandler(AddressOf Me.txtPlanK4_Leave)

        ' All picUNIT boxes share one Paint handler, and both txtPlanK4 boxes share one set of
        ' Enter, KeyDown and Leave handlers. Those handlers receive the specific control as
        ' sender.
        AddHandler _picUNIT_0.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _picUNIT_5.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _picUNIT_6.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _picUNIT_7.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _picUNIT_8.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _picUNIT_9.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _picUNIT_10.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _picUNIT_11.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)

        AddHandler _txtPlanK4_0.Enter, New System.EventHandler(AddressOf Me.txtPlanK4_Enter)
        AddHandler _txtPlanK4_0.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtPlanK4_KeyDown)
        AddHandler _txtPlanK4_0.Leave, New System.EventHandler(AddressOf Me.txtPlanK4_Leave)

        AddHandler _txtPlanK4_1.Enter, New System.EventHandler(AddressOf Me.txtPlanK4_Enter)
        AddHandler _txtPlanK4_1.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtPlanK4_KeyDown)
        AddHandler _txtPlanK4_1.Leave, New System.EventHandler(AddressOf Me.txtPlanK4_Leave)

        GBLDebugTrace.ZZExit("mInitCtrlArray")

    End Sub

    ''' <summary>
    ''' Per-room ventilation record. The VBFixedString attributes make VB file I/O treat Kai and
    ''' Kigou as fixed 2- and 6-character fields.
    ''' </summary>
    Private Structure ROOMVENT
        Public RoomRecNo As Short
        Public ZoneRecNo As Short
        <VBFixedString(2)> Public Kai As String
        <VBFixedString(6)> Public Kigou As String
        Public Youseki As Single
        Public MENSEKI As Single
        Public ACN As typAcr.AirConRec
        Public ACV As typAcr.ACVentilateRec
        Public OAV As Integer
        Public RoomIn As typAcr.RoomAirRec
        Public SHc As Integer
        Public THc As Integer
        Public ShH As Integer
        Public THh As Integer
        Public mq As Short
        Public KeisanKubun As Short
        Public InpFlag As Short
        Public QrhInp As Integer
    End Structure
End Class
