' Backs the air-conditioning form with control-array wiring, text painting, display rules and a
' few calculations. mInitCtrlArray copies designer controls into indexed arrays and attaches
' shared handlers; mDispAirCondTabByCalc then indexes fraOndosa, whose elements that method fills.
' Picture1_Paint draws the cached bitmap PVT_bmp1 and overlays rotated text from EntalBuf1.
' mcGetKankiKaisu formats an airflow-to-volume ratio, and mCalcGaikiFuka adds outdoor-air load
' into per-column totals. Editing txtdtc2 writes ACUDATA.Ventirate.dtc2 and, only when it changed,
' recalculates and redisplays through recalcACU, CalAirCond and DispTab1.
Option Strict Off
Option Explicit On

Imports ACE_R3.ACUDATA
Imports ACE_R3.Acr
Partial Friend Class frmMACU
    Inherits System.Windows.Forms.Form
#Region "ＰＵＢＬＩＣ変数"
    ''' <summary>
    ''' Per-room record of record numbers, fixed-width floor and symbol strings, volume, area,
    ''' air-conditioning and ventilation records, and integer load fields. The VBFixedString widths
    ''' of 2 and 6 fix these strings' sizes when the structure is read or written as a VB file
    ''' record.
    ''' </summary>
    Private Structure ROOMVENT
        Dim RoomRecNo As Short
        Dim ZoneRecNo As Short
        <VBFixedString(2)> Dim Kai As String
        <VBFixedString(6)> Dim Kigou As String
        Dim Youseki As Single
        Dim MENSEKI As Single
        Dim ACN As typAcr.AirConRec
        Dim ACV As typAcr.ACVentilateRec
        Dim OAV As Integer
        Dim RoomIn As typAcr.RoomAirRec
        Dim SHc As Integer
        Dim THc As Integer
        Dim ShH As Integer
        Dim THh As Integer
        Dim mq As Short
        Dim KeisanKubun As Short
    End Structure


    ''' <summary>
    ''' Draws PVT_bmp1 at full size, then each EntalBuf1 entry: the origin is moved to the entry's
    ''' X,Y and rotated by ARG degrees, so the text is drawn at 0,0 and turns about its own anchor.
    ''' Flagged entries are drawn in white gothic; otherwise FType "a" selects the 11pt Mincho font
    ''' and anything else the 10pt gothic. Nothing is drawn when the bitmap is Nothing.
    ''' </summary>
    Private Sub Picture1_Paint(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs) Handles Picture1.Paint

        Dim MSFONT10 As Font = New Font("ＭＳ Ｐ明朝", 11, FontStyle.Regular)
        Dim MSFONT9 As Font = New Font("ＭＳ ゴシック", 10, FontStyle.Regular)
        Dim wClipY As Single
        Dim idx As Short

        '2005.06.14
        wClipY = EventArgs.Graphics.VisibleClipBounds.Height - 21.9F
        If Not PVT_bmp1 Is Nothing Then
            EventArgs.Graphics.DrawImage(PVT_bmp1, 0, 0, PVT_bmp1.Width, PVT_bmp1.Height)
            ' At most 101 entries are drawn; an entry with X = -1 ends the list early. Without
            ' such a marker EntalBuf1 must hold at least 101 elements.
            For idx = 0 To 100
                If EntalBuf1(idx).X = -1 Then Exit For
                EventArgs.Graphics.TranslateTransform(EntalBuf1(idx).X, EntalBuf1(idx).Y)
                EventArgs.Graphics.ScaleTransform(1, 1)
                EventArgs.Graphics.RotateTransform(EntalBuf1(idx).ARG)
                If Not EntalBuf1(idx).Flag Then
                    If EntalBuf1(idx).FType = "a" Then
                        EventArgs.Graphics.DrawString(EntalBuf1(idx).MojiText, MSFONT10, Brushes.Black, 0, 0)
                    Else
                        EventArgs.Graphics.DrawString(EntalBuf1(idx).MojiText, MSFONT9, Brushes.Black, 0, 0)
                    End If
                Else
                    EventArgs.Graphics.DrawString(EntalBuf1(idx).MojiText, MSFONT9, Brushes.White, 0, 0)
                End If
                ' Each entry's translate and rotate must be undone here, or the next entry would
                ' be placed relative to the previous one's position and angle.
                EventArgs.Graphics.ResetTransform()
            Next
        End If
        ' The fonts are created on every paint, so they are disposed here to release their GDI
        ' handles.
        MSFONT10.Dispose()
        MSFONT9.Dispose()
    End Sub

    Private Sub spdTitle_CellClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTitle.CellClick

        ' Cancelling the click stops the title spread from handling it as a cell selection.
        EventArgs.Cancel = True

    End Sub

    Private Sub spdTitle_CellDoubleClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTitle.CellDoubleClick

        ' Same as the single click: double-clicks on the title spread are swallowed.
        EventArgs.Cancel = True

    End Sub

    ''' <summary>
    ''' Returns plQr divided by psYouseki as a text field five wide. Example: 500 over 200 gives 2.5
    ''' with one decimal; 3000 over 2 gives 1500, which exceeds 999.9 and so gets no decimals to
    ''' stay within the width. On a runtime error the trace is written and the result stays Nothing.
    ''' </summary>
    Private Function mcGetKankiKaisu(ByVal plQr As Integer, ByVal psYouseki As Single) As String
        On Error GoTo ErrorHandler


        Dim il_KankiKaisu As Single    ' 換気回数
        Dim il_kankiSeido As Single     ' 換気精度
        Dim il_KankiRyou As Double

        Dim iS_kankiKeta As Short

        Const cMethodName As String = "mGetKankiKaisu"
        GBLDebugTrace.ZZEnt(cMethodName) '@

        iS_kankiKeta = 1
        il_KankiKaisu = 0.0

        ' A zero volume is replaced by 0.1 so the division cannot fail; the ratio then becomes ten
        ' times plQr.
        il_kankiSeido = IIf(psYouseki = 0, 0.1, psYouseki)
        il_KankiRyou = (plQr / il_kankiSeido)
        ' Above 999.9 the decimal place is dropped, and values over 99999 are capped so the text
        ' still fits five characters.
        If il_KankiRyou > 999.9 Then iS_kankiKeta = 0
        ' 2000.10.24
        If il_KankiRyou > 99999 Then il_KankiRyou = 99999

        mcGetKankiKaisu = Strf_.strform(il_KankiRyou, 5, iS_kankiKeta)

        Exit Function

ErrorHandler:
        GBLDebugTrace.TraceBack() '@
    End Function

    '空調実施設計用(Mod)
    Private Sub frmMACU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The DPI scaling is applied once per form instance; PVTDPIResize stops a second load from
        ' scaling already scaled controls.
        If PVTDPIResize = False Then
            DPIUtil.AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If

    End Sub

    ''' <summary>
    ''' Hides the parts of the form that do not apply to the calculation type. Because the condition
    ''' reduces to Syukei = 20101 or KeisanKubun = 3, either one selects the housing layout: tab 1,
    ''' status items 0, 1 and 5 and fraOndosa(0) are hidden and the humidification panel is shown.
    ''' Otherwise KeisanKubun = 2 hides tab 2, status items 2 and 3, fraOndosa(1) and both
    ''' efficiency and humidification panels. Any other value leaves the form as it is, and nothing
    ''' hidden here is shown again.
    ''' </summary>
    Private Sub mDispAirCondTabByCalc()
        Const cMethodName As String = "mDispAirCondTabByCalc"
        GBLDebugTrace.ZZEnt(cMethodName) '@
        Dim kKubun As Short

        kKubun = ACUDATA.Capacity.KeisanKubun

        If gblAce.GBL_KEITOU.Syukei = 20101 Or (gblAce.GBL_KEITOU.Syukei <> 20101 And kKubun = 3) Then
            '住宅系
            _tabPageManager.ChangeTabPageVisible(1, False)
            stbAirCond.Items(0).Visible = False
            stbAirCond.Items(1).Visible = False
            stbAirCond.Items(5).Visible = False
            fraOndosa(0).Visible = False
            ' The cooling efficiency panel is hidden only in the KeisanKubun = 3 case; with Syukei
            ' 20101 it stays visible.
            If gblAce.GBL_KEITOU.Syukei <> 20101 Then pnlKoritsuReibo.Visible = False
            pnlKashitsu.Visible = True
        ElseIf kKubun = 2 Then
            '中央管理方式
            _tabPageManager.ChangeTabPageVisible(2, False)
            stbAirCond.Items(2).Visible = False
            stbAirCond.Items(3).Visible = False
            fraOndosa(1).Visible = False
            pnlKoritsuDanbo.Visible = False
            pnlKashitsu.Visible = False
        End If

        GBLDebugTrace.ZZExit(cMethodName) '@
    End Sub

    ''' <summary>
    ''' Adds the outdoor-air load to qmg(1) to qmg(4) when ACN.Calc is 1, 2, 4 or 5; for any other
    ''' value qmg is untouched. qmg(0) is never changed, so qmg needs an upper bound of at least 4,
    ''' and soH needs elements 0 to 3.
    ''' </summary>
    Private Sub mCalcGaikiFuka(ByRef RCR As typAcr.RoomConditionRec, ByRef qmg() As Integer)
        Const cMethodName As String = "mCalcGaikiFuka"
        GBLDebugTrace.ZZEnt(cMethodName) '@
        Dim i As Short
        Dim inN As Integer
        Dim dbq As Double

        If RCR.ACN.Calc = 1 Or RCR.ACN.Calc = 2 Or RCR.ACN.Calc = 4 Or RCR.ACN.Calc = 5 Then
            inN = RCR.ACN.OA
            '外気負荷         ' 'H13.1.22 ﾘﾆｭｰｱﾙ.

            If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then
                ' With GaikifukaFlag = 1 the factor is 0.33, otherwise one third. Example: OA =
                ' 600 gives 198 with the flag set and 200 without.
                dbq = inN * 0.33
            Else
                dbq = inN / 3.0
            End If

            For i = 1 To 4
                ' Each column adds factor times the difference between the planned outdoor value
                ' for that column and the room value rsh, passed through DROUND. Example: factor
                ' 200, soH(0) = 35 and rsh = 26 add DROUND(1800, 1) to qmg(1).
                qmg(i) = qmg(i) + DROUND(dbq * (Gbl_OND.Gbl_Mech_PlanCondMan.soH(i - 1) - RCR.RoomIn.rsh), 1)
            Next
        End If

        GBLDebugTrace.ZZExit(cMethodName) '@
    End Sub

    ''' <summary>
    ''' Lets the rest of the form address repeated controls by index. Indexes not assigned here,
    ''' such as lblBasic(3), lblMess(4), picSentei(0) to (13) and picUNIT(1) to (4), are left as
    ''' they were, so code must not rely on them being filled by this method.
    ''' </summary>
    Private Sub mInitCtrlArray()

        Const cMethodName As String = "mInitCtrlArray"
        GBLDebugTrace.ZZEnt(cMethodName) '@
        cboPlanInOndo(0) = Me._cboPlanInOndo_0
        cboPlanInOndo(1) = Me._cboPlanInOndo_1
        cmdGaikiStop(0) = Me._cmdGaikiStop_0
        cmdGaikiStop(1) = Me._cmdGaikiStop_1
        fraOndosa(0) = Me._fraOndosa_0
        fraOndosa(1) = Me._fraOndosa_1
        lblBasic(0) = Me._lblBasic_0
        lblBasic(1) = Me._lblBasic_1
        lblBasic(2) = Me._lblBasic_2
        lblBasic(4) = Me._lblBasic_4
        lblBasic(5) = Me._lblBasic_5
        lblBasic(6) = Me._lblBasic_6
        lblBasic(7) = Me._lblBasic_7
        lblBasic(8) = Me._lblBasic_8
        lblBasic(9) = Me._lblBasic_9
        lblBasic(10) = Me._lblBasic_10

        lblKeisan(0) = Me._lblKeisan_0
        lblKeisan(1) = Me._lblKeisan_1
        lblKeisan(2) = Me._lblKeisan_2
        lblKeisan(3) = Me._lblKeisan_3
        lblKeisan(4) = Me._lblKeisan_4
        lblKeisan(5) = Me._lblKeisan_5
        lblKeisan(6) = Me._lblKeisan_6
        lblKeisan(7) = Me._lblKeisan_7
        lblKeisan(8) = Me._lblKeisan_8
        lblKeisan(9) = Me._lblKeisan_9
        lblKeisan(10) = Me._lblKeisan_10
        lblKeisan(11) = Me._lblKeisan_11
        lblKeisan(12) = Me._lblKeisan_12
        lblKeisan(13) = Me._lblKeisan_13
        lblKeisan(14) = Me._lblKeisan_14
        lblKeisan(15) = Me._lblKeisan_15
        lblKeisan(16) = Me._lblKeisan_16
        lblKeisan(17) = Me._lblKeisan_17
        lblKeisan(18) = Me._lblKeisan_18
        lblKeisan(19) = Me._lblKeisan_19
        lblKeisan(20) = Me._lblKeisan_20
        lblKeisan(21) = Me._lblKeisan_21
        lblKeisan(22) = Me._lblKeisan_22
        lblKeisan(23) = Me._lblKeisan_23
        lblKeisan(24) = Me._lblKeisan_24
        lblKeisan(25) = Me._lblKeisan_25
        lblKeisan(26) = Me._lblKeisan_26
        lblKeisan(27) = Me._lblKeisan_27
        lblKeisan(28) = Me._lblKeisan_28

        lblMess(0) = Me._lblMess_0
        lblMess(1) = Me._lblMess_1
        lblMess(2) = Me._lblMess_2
        lblMess(3) = Me._lblMess_3
        lblMess(5) = Me._lblMess_5

        lblOAR(0) = Me._lblOAR_0
        lblOAR(1) = Me._lblOAR_1
        lblPlanDBi(0) = Me._lblPlanDBi_0
        lblPlanDBi(1) = Me._lblPlanDBi_1
        lblPlanWBi(0) = Me._lblPlanWBi_0
        lblPlanWBi(1) = Me._lblPlanWBi_1

        lblSAdt(0) = Me._lblSAdt_0
        lblSAdt(1) = Me._lblSAdt_1
        lblSAdt(2) = Me._lblSAdt_2
        lblSAdt(3) = Me._lblSAdt_3
        lblSHF(0) = Me._lblSHF_0
        lblSHF(1) = Me._lblSHF_1
        lblSenFanSA(0) = Me._lblSenFanSA_0
        lblSenFanSA(1) = Me._lblSenFanSA_1
        lblSenGs(0) = Me._lblSenGs_0
        lblSenGs(1) = Me._lblSenGs_1
        lblSenHosei(0) = Me._lblSenHosei_0
        lblSenHosei(1) = Me._lblSenHosei_1
        lblSenHosei(2) = Me._lblSenHosei_2
        lblSenHosei(3) = Me._lblSenHosei_3
        lblSenHosei(4) = Me._lblSenHosei_4
        lblSenHosei(5) = Me._lblSenHosei_5
        lblSenNouryoku(0) = Me._lblSenNouryoku_0
        lblSenNouryoku(1) = Me._lblSenNouryoku_1
        lblSenNouryoku(2) = Me._lblSenNouryoku_2
        lblSenNouryoku(3) = Me._lblSenNouryoku_3
        lblSenRevA(0) = Me._lblSenRevA_0
        lblSenRevA(1) = Me._lblSenRevA_1
        lblSenRevW(0) = Me._lblSenRevW_0
        lblSenRevW(1) = Me._lblSenRevW_1
        lblSentei(0) = Me._lblSentei_0
        lblSentei(1) = Me._lblSentei_1
        lblSentei(2) = Me._lblSentei_2
        lblSentei(3) = Me._lblSentei_3
        lblSentei(4) = Me._lblSentei_4
        lblSentei(5) = Me._lblSentei_5
        lblSentei(6) = Me._lblSentei_6
        lblSentei(7) = Me._lblSentei_7
        lblSentei(8) = Me._lblSentei_8
        lblSentei(9) = Me._lblSentei_9
        lblSentei(10) = Me._lblSentei_10
        lblSentei(11) = Me._lblSentei_11
        lblSentei(12) = Me._lblSentei_12
        lblSentei(13) = Me._lblSentei_13
        lblSentei(14) = Me._lblSentei_14
        lblSentei(15) = Me._lblSentei_15
        lblSentei(16) = Me._lblSentei_16
        lblSentei(17) = Me._lblSentei_17
        lblSentei(18) = Me._lblSentei_18
        lblSentei(19) = Me._lblSentei_19
        lblSentei(20) = Me._lblSentei_20
        lblSentei(21) = Me._lblSentei_21
        lblSentei(22) = Me._lblSentei_22
        lblSentei(23) = Me._lblSentei_23

        lblYonetsu(0) = Me._lblYonetsu_0
        lblYonetsu(1) = Me._lblYonetsu_1
        optYonetsu(0) = Me._optYonetsu_0
        optYonetsu(1) = Me._optYonetsu_1

        picSentei(14) = Me._picSentei_14
        picSentei(15) = Me._picSentei_15
        picSentei(16) = Me._picSentei_16
        picSentei(20) = Me._picSentei_20

        picUNIT(0) = Me._picUNIT_0
        picUNIT(5) = Me._picUNIT_5
        picUNIT(6) = Me._picUNIT_6
        picUNIT(7) = Me._picUNIT_7
        picUNIT(8) = Me._picUNIT_8
        picUNIT(9) = Me._picUNIT_9
        picUNIT(10) = Me._picUNIT_10
        picUNIT(11) = Me._picUNIT_11

        pnlMACU(0) = Me._pnlMACU_0
        pnlMACU(1) = Me._pnlMACU_1
        pnlMACU(2) = Me._pnlMACU_2
        pnlMACU(3) = Me._pnlMACU_3
        pnlMACU(4) = Me._pnlMACU_4
        pnlMACU(5) = Me._pnlMACU_5
        pnlMACU(6) = Me._pnlMACU_6

        txtKouritsu(0) = Me._txtKouritsu_0
        txtKouritsu(1) = Me._txtKouritsu_1
        txtPlanK4(0) = Me._txtPlanK4_0
        txtPlanK4(1) = Me._txtPlanK4_1

        ' Each handler is removed before it is added so that calling this method again leaves
        ' exactly one subscription per event. Without the removal a repeat call would make every
        ' handler run twice. The handlers are shared by the members of each array, so they must
        ' use the sender to tell which control raised the event.
        RemoveHandler _cboPlanInOndo_0.SelectedIndexChanged, New System.EventHandler(AddressOf Me.cboPlanInOndo_SelectedIndexChanged)
        RemoveHandler _cboPlanInOndo_1.SelectedIndexChanged, New System.EventHandler(AddressOf Me.cboPlanInOndo_SelectedIndexChanged)
        RemoveHandler _cmdGaikiStop_0.Click, New System.EventHandler(AddressOf Me.cmdGaikiStop_Click)
        RemoveHandler _cmdGaikiStop_1.Click, New System.EventHandler(AddressOf Me.cmdGaikiStop_Click)
        RemoveHandler _optYonetsu_0.CheckedChanged, New System.EventHandler(AddressOf Me.optYonetsu_CheckedChanged)
        RemoveHandler _optYonetsu_1.CheckedChanged, New System.EventHandler(AddressOf Me.optYonetsu_CheckedChanged)
        RemoveHandler _picUNIT_0.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _picUNIT_5.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _picUNIT_6.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _picUNIT_7.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _picUNIT_8.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _picUNIT_9.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _picUNIT_10.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _picUNIT_11.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        RemoveHandler _txtKouritsu_0.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtKouritsu_KeyDown)
        RemoveHandler _txtKouritsu_0.Leave, New System.EventHandler(AddressOf Me.txtKouritsu_Leave)
        RemoveHandler _txtKouritsu_1.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtKouritsu_KeyDown)
        RemoveHandler _txtKouritsu_1.Leave, New System.EventHandler(AddressOf Me.txtKouritsu_Leave)
        RemoveHandler _txtPlanK4_0.Enter, New System.EventHandler(AddressOf Me.txtPlanK4_Enter)
        RemoveHandler _txtPlanK4_0.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtPlanK4_KeyDown)
        RemoveHandler _txtPlanK4_0.Leave, New System.EventHandler(AddressOf Me.txtPlanK4_Leave)
        RemoveHandler _txtPlanK4_1.Enter, New System.EventHandler(AddressOf Me.txtPlanK4_Enter)
        RemoveHandler _txtPlanK4_1.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtPlanK4_KeyDown)
        RemoveHandler _txtPlanK4_1.Leave, New System.EventHandler(AddressOf Me.txtPlanK4_Leave)

        AddHandler _cboPlanInOndo_0.SelectedIndexChanged, New System.EventHandler(AddressOf Me.cboPlanInOndo_SelectedIndexChanged)
        AddHandler _cboPlanInOndo_1.SelectedIndexChanged, New System.EventHandler(AddressOf Me.cboPlanInOndo_SelectedIndexChanged)
        AddHandler _cmdGaikiStop_0.Click, New System.EventHandler(AddressOf Me.cmdGaikiStop_Click)
        AddHandler _cmdGaikiStop_1.Click, New System.EventHandler(AddressOf Me.cmdGaikiStop_Click)
        AddHandler _optYonetsu_0.CheckedChanged, New System.EventHandler(AddressOf Me.optYonetsu_CheckedChanged)
        AddHandler _optYonetsu_1.CheckedChanged, New System.EventHandler(AddressOf Me.optYonetsu_CheckedChanged)
        AddHandler _picUNIT_0.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _picUNIT_5.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _picUNIT_6.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _picUNIT_7.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _picUNIT_8.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _picUNIT_9.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _picUNIT_10.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _picUNIT_11.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.picUNIT_Paint)
        AddHandler _txtKouritsu_0.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtKouritsu_KeyDown)
        AddHandler _txtKouritsu_0.Leave, New System.EventHandler(AddressOf Me.txtKouritsu_Leave)
        AddHandler _txtKouritsu_1.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtKouritsu_KeyDown)
        AddHandler _txtKouritsu_1.Leave, New System.EventHandler(AddressOf Me.txtKouritsu_Leave)
        AddHandler _txtPlanK4_0.Enter, New System.EventHandler(AddressOf Me.txtPlanK4_Enter)
        AddHandler _txtPlanK4_0.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtPlanK4_KeyDown)
        AddHandler _txtPlanK4_0.Leave, New System.EventHandler(AddressOf Me.txtPlanK4_Leave)
        AddHandler _txtPlanK4_1.Enter, New System.EventHandler(AddressOf Me.txtPlanK4_Enter)
        AddHandler _txtPlanK4_1.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtPlanK4_KeyDown)
        AddHandler _txtPlanK4_1.Leave, New System.EventHandler(AddressOf Me.txtPlanK4_Leave)

        GBLDebugTrace.ZZExit(cMethodName) '@
    End Sub

    ''' <summary>
    ''' Enter commits the value exactly as leaving the box does. When focus later leaves, the Leave
    ''' handler runs again, but the stored value now matches, so no second recalculation happens.
    ''' </summary>
    Private Sub txtdtc2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtdtc2.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        Select Case KeyCode

            Case System.Windows.Forms.Keys.Enter
                txtdtc2_Leave(txtdtc2, New System.EventArgs())

        End Select
    End Sub

    ''' <summary>
    ''' Validates, rounds and reformats the typed value, then stores it and recalculates only if it
    ''' differs from ACUDATA.Ventirate.dtc2. Leave events are ignored unless FrmActivateFlag is 1.
    ''' </summary>
    Private Sub txtdtc2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtdtc2.Leave
        If FrmActivateFlag <> 1 Then Return

        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMACU:txtdtc2_LostFocus") ''@
        Dim Ret As Short
        Dim il_sngDTc As Single

        Ret = TextBoxNumInvalidRange(txtdtc2)

        ' A non-numeric entry makes CSng throw, which jumps to the error handler without changing
        ' the stored value.
        il_sngDTc = CSng(txtdtc2.Text)
        il_sngDTc = AROUND(il_sngDTc, 10)
        ' The box is rewritten in its four-wide, one-decimal format before the comparison, so the
        ' display always shows the rounded value.
        txtdtc2.Text = Strf_.strform(il_sngDTc, 4, 1)

        If ACUDATA.Ventirate.dtc2 <> il_sngDTc Then
            ACUDATA.Ventirate.dtc2 = il_sngDTc
            ' The order matters: recalcACU and CalAirCond update ACUDATA and AirCond before
            ' DispTab1 redraws tab 1 from AirCond.
            recalcACU()
            CalAirCond(ACUDATA, AirCond, AcuForm, EXV)
            Call DispTab1(Me, AirCond, AcuForm, 1)

        End If

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack() '@
        ' After a failure the form and the MDI parent are re-enabled, so an error during
        ' recalculation cannot leave the application locked.
        Me.Enabled = True
        frmACE.MDIEnabled = True
        Exit Sub
    End Sub

#End Region

End Class
