' Handles drawing and input for this form: it paints rotated text labels over a bitmap, blocks
' clicks on the title spread, shows or hides tabs and panels for the calculation mode, and
' validates edits to three groups of text boxes. Each edit handler reads the sender's text and
' range-checks it or passes it to a feasibility check (mblReiboCheck for the cooling inputs,
' mblDanboCheck for heating). It then writes the accepted or restored value into SDUDATA and
' reruns recalcACU, CalAirCond and Santei before redrawing. Pressing Enter calls the same Leave
' handler, so a value is committed either way. SDUDATA, AirCond and the FrmActivateFlag gate are
' the state these handlers share.
Option Strict Off
Option Explicit On
imports VB=Microsoft.VisualBasic
Imports FarPoint.Win.Spread
Partial Friend Class frmMSDU
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the cached bitmap PVT_bmp1 and then overlays each text entry of EntalBuf1 at its own
    ''' position and angle; when PVT_bmp1 is Nothing, nothing is drawn.
    ''' </summary>
    Private Sub Picture1_Paint(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs) Handles Picture1.Paint
        Dim R6 As Font = New Font("ＭＳ Ｐ明朝", 11, FontStyle.Regular) 'IMSDU
        Dim R7 As Font = New Font("ＭＳ ゴシック", 10, FontStyle.Regular) 'IMSDU
        Dim H1 As Single = EventArgs.Graphics.VisibleClipBounds.Height - 21.9 'IMSDU    

        Dim cnt As Short 'IMSDU
        ' Fonts are created on every paint and disposed at the end, so a new font or size only
        ' needs changing here.
        If PVT_bmp1 IsNot Nothing Then
            EventArgs.Graphics.DrawImage(PVT_bmp1, 0, 0, PVT_bmp1.Width, PVT_bmp1.Height) 'Newオブジェクト指定で画像を大きさを調整してコマを描画する
            ' EntalBuf1 is read from index 0 up to 100 at most; the first entry whose X is -1 ends
            ' the list, so a buffer must keep that sentinel after its last used entry or stay
            ' within 101 entries.
            For cnt = 0 To 100
                If EntalBuf1(cnt).X = -1 Then Exit For
                ' Moving the origin to the entry's point and then rotating by ARG degrees turns
                ' the text about that point, which is why DrawString uses 0, 0 below.
                EventArgs.Graphics.TranslateTransform(EntalBuf1(cnt).X, EntalBuf1(cnt).Y)
                EventArgs.Graphics.ScaleTransform(1, 1)
                EventArgs.Graphics.RotateTransform(EntalBuf1(cnt).ARG)
                ' Entries with Flag set are drawn white in the gothic font; other entries use the
                ' 11-point font when FType is "a" and the 10-point font for any other FType.
                If EntalBuf1(cnt).Flag = False Then
                    If EntalBuf1(cnt).FType = "a" Then
                        EventArgs.Graphics.DrawString(EntalBuf1(cnt).MojiText, R6, Brushes.Black, 0, 0)
                    Else
                        EventArgs.Graphics.DrawString(EntalBuf1(cnt).MojiText, R7, Brushes.Black, 0, 0)
                    End If
                Else
                    EventArgs.Graphics.DrawString(EntalBuf1(cnt).MojiText, R7, Brushes.White, 0, 0)
                End If
                ' Without the reset, each entry's translation and rotation would add to the
                ' previous entry's transform and move the text further off position.
                EventArgs.Graphics.ResetTransform()
            Next cnt
        End If
        R6.Dispose()
        R7.Dispose()
    End Sub

    ''' <summary>
    ''' Cancelling the click and double-click stops the spread's default handling, so title cells
    ''' cannot be selected or edited.
    ''' </summary>
    Private Sub spdTitle_CellClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTitle.CellClick
        EventArgs.Cancel = True
    End Sub

    Private Sub spdTitle_CellDoubleClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTitle.CellDoubleClick
        EventArgs.Cancel = True
    End Sub
    ''' <summary>
    ''' Returns plQr divided by psYouseki as text formatted by strform, with five digits and one
    ''' decimal, or no decimals for large results. On error the trace is recorded and the function
    ''' returns Nothing.
    ''' </summary>
    Private Function mcGetKankiKaisu(ByVal plQr As Integer, ByVal psYouseki As Single) As String
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZEnt("mGetKankiKaisu")
        Const KETA As Short = 5
        Dim pslShousu As Short
        Dim psDeltaT As Single
        Dim pdKaisuu As Double
        pslShousu = 1
        ' A volume of zero is replaced by 0.1 to avoid a division by zero; for example plQr 300
        ' with volume 0 gives 3000.
        psDeltaT = IIf(psYouseki = 0, 0.1, psYouseki)
        pdKaisuu = plQr / psDeltaT
        ' Results above 999.9 lose their decimal place: 500 / 2 = 250 is formatted as
        ' "250.0"-style with one decimal, while 5000 / 2 = 2500 is formatted with none.
        If pdKaisuu > 999.9 Then
            pslShousu = 0
        End If
        ' Capping at 99999 keeps the value within the five digits passed to strform.
        If pdKaisuu > 99999.0 Then
            pdKaisuu = 99999.0
        End If
        mcGetKankiKaisu = strform(pdKaisuu, KETA, pslShousu)
        Exit Function
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Function

    ''' <summary>
    ''' The DPI scaling runs only on the first Load; PVTDPIResize stays True afterwards so controls
    ''' are not scaled twice.
    ''' </summary>
    Private Sub frmMACU_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If PVTDPIResize = False Then
            AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If
        frmACE.Enabled_NO_OVERWRITE()
    End Sub
    ''' <summary>
    ''' Sets tab, status bar, temperature-difference frame and panel visibility from the system code
    ''' and SDUDATA.Capacity.KeisanKubun. Tabs and status items are only hidden here, never shown
    ''' again.
    ''' </summary>
    Private Sub mDispAirCondTabByCalc()
        AppMain.GBLDebugTrace.ZZEnt("mDispAirCondTabByCalc")
        Dim psKeisanKubun As Short '計算区分

        psKeisanKubun = SDUDATA.Capacity.KeisanKubun
        'デフォルト状態
        _tabPageManager.ChangeTabPageVisible(4, False)

        ' Because And binds tighter than Or, this test is true when Syukei is 20101 or KeisanKubun
        ' is 3. That case hides tab 2 and the cooling panel and shows the humidifying and heating
        ' panels.
        If (gblAce.GBL_KEITOU.Syukei = 20101 Or Not (gblAce.GBL_KEITOU.Syukei = 20101) And psKeisanKubun = 3) Then
            _tabPageManager.ChangeTabPageVisible(2, False)

            stbAirCond.Items(0).Visible = False
            stbAirCond.Items(1).Visible = False
            stbAirCond.Items(5).Visible = False
            fraOndosa(0).Visible = False

            pnlKashitsu.Visible = True
            pnlKihonReibo.Visible = False
            pnlKihonDanbo.Visible = True
        ElseIf psKeisanKubun = 2 Then 'レイアウトの再配置-再生回収なし
            ' KeisanKubun 2 hides tab 3 and status items 2 and 3 and shows only the cooling panel.
            ' Any other KeisanKubun, with Syukei not 20101, leaves everything but tab 4 as it was.
            _tabPageManager.ChangeTabPageVisible(3, False)
            stbAirCond.Items(2).Visible = False
            stbAirCond.Items(3).Visible = False
            fraOndosa(1).Visible = False
            pnlKashitsu.Visible = False
            pnlKihonReibo.Visible = True
            pnlKihonDanbo.Visible = False

        End If

        AppMain.GBLDebugTrace.ZZExit("mDispAirCondTabByCalc")
    End Sub

    '------------------------------------------------------------------------------------------
    '   空調機を組み合わせた時の合計空気状態の見当をつける
    '
    ' 説明              : 外気空気状態点（空気線図上の状態値）＆返風空気状態
    '                     点から、それらが入った風をエアコンへ行わせたら、どん
    '                     な、状態になるかを調査する
    '
    '                           I/O    type      name        contents
    ' Arguments         :     In     double  &   pdDB        温度．乾球
    ' Arguments         :     In     double  &   pdRH        相対湿度
    ' Function return   : boolean               mblAirMixCheck - True:成功 False:失敗
    '------------------------------------------------------------------------------------------
    Private Function mblAirMixCheck(ByRef DCUIDATA As TypAcdcu.DCUInformRec, ByRef AirCond(,) As typAcu.AirState, _
                                    ByVal pdDB As Double, ByVal pdRH As Double) As Boolean
        ' Mixes return air and outdoor air through index-paired arrays: pflOA holds absolute
        ' humidity, pflHAIRMixOAHAIRENCout enthalpy and pflxHairMixOAxHAIRENCout airflow. Slot 1
        ' is return air, slot 2 is outdoor air, and AIRMIX is relied on to fill slot 0 with the
        ' mix.
        Dim pflOA(2) As Single
        Dim pflHAIRMixOAHAIRENCout(2) As Single
        Dim pflxHairMixOAxHAIRENCout(2) As Single
        AppMain.GBLDebugTrace.ZZEnt("mblAirMixCheck")
        Dim plRoom As Integer 'IAIRMIX
        Dim pflDB As Single 'IAIRMIX
        Dim HAIRMixOA As Single 'IAIRMIX
        Dim pflMixDB As Single
        Dim xHAIRMixOA As Double 'IAIRMIX

        ' The result stays False unless the full calculation below runs.
        mblAirMixCheck = False
        plRoom = DCUIDATA.Ventirate.OAtot

        ' Return air takes the temperature, humidity and enthalpy of AirCond(3, 1). Its flow is
        ' the room's Qr less the outdoor total, so the two flows add up to Qr.
        pflDB = AirCond(3, 1).t
        pflOA(1) = AirCond(3, 1).X
        pflHAIRMixOAHAIRENCout(1) = AirCond(3, 1).h
        pflxHairMixOAxHAIRENCout(1) = RoomBuf(0).ACV.Qr - plRoom

        ' CalENTAL returns enthalpy through its third argument, so slot 1's enthalpy is recomputed
        ' from the temperature and humidity just loaded.
        CalENTAL(pflDB, pflOA(1), pflHAIRMixOAHAIRENCout(1))

        ' The outdoor point's absolute humidity is derived from the given dry bulb and relative
        ' humidity before its enthalpy is computed.
        pflDB = pdDB
        Call CalRHx(pflDB, pdRH, HAIRMixOA)
        pflOA(2) = HAIRMixOA

        pflxHairMixOAxHAIRENCout(2) = plRoom

        Call CalENTAL(pflDB, pflOA(2), pflHAIRMixOAHAIRENCout(2))

        Call AIRMIX(pflHAIRMixOAHAIRENCout, pflOA, pflxHairMixOAxHAIRENCout)

        ' The mixed dry bulb is found from the mixed humidity and enthalpy, and the relative
        ' humidity is found from that dry bulb.
        Call CalDB(pflOA(0), pflHAIRMixOAHAIRENCout(0), pflMixDB)
        Call CalxRH(pflMixDB, pflOA(0), xHAIRMixOA)

        ' The relative humidity is rounded to one decimal before the test, so 100.04 becomes 100.0
        ' and passes, while 100.06 becomes 100.1 and fails.
        xHAIRMixOA = DROUND(xHAIRMixOA, 1)
        mblAirMixCheck = Not (xHAIRMixOA > 100.0)

        AppMain.GBLDebugTrace.ZZExit("mblAirMixCheck")
    End Function

    ''' <summary>
    ''' Enter commits the box through the Leave handler without moving the focus.
    ''' </summary>
    Private Sub txtKihonJoken_KeyDown(ByVal sender As Object, ByVal EventArgs As KeyEventArgs)
        Dim KeyCode As Short = EventArgs.KeyCode
        ' The key modifier bits sit above bit 16 of KeyData, so integer division by &H10000
        ' isolates them.
        Dim Shift As Short = EventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            txtKihonJoken_Leave(sender, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Applies one edit from the basic-condition boxes to SDUDATA.Ventirate and then recalculates
    ''' and redraws. A rejected value is replaced by the value already stored, so the stored data
    ''' never holds a failed entry.
    ''' </summary>
    Private Sub txtKihonJoken_Leave(ByVal sender As Object, ByVal EventArgs As System.EventArgs)

        Dim psData As Double
        Dim psDB As Single
        Dim RH As Double
        Dim Index As Short
        Dim ErrFlag As Boolean
        Dim Err1 As String

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMSDU:txtKihonJoken_Leave")

        ' Edits are processed only while FrmActivateFlag is 1; with any other value, data and
        ' display stay unchanged.
        If FrmActivateFlag = 1 Then

            Index = 1
            ErrFlag = False

            Dim WHERE As Short
            WHERE = TextBoxNumInvalidRange(sender)

            ' Text that is not numeric makes CSng throw, which jumps to ErrorHandler and skips the
            ' recalculation.
            psData = CSng(sender.Text)

            ' Select Case True picks the branch whose control is the sender, so one handler serves
            ' every box in the group.
            Select Case True 'IMSDU
                Case sender Is txtt3c
                    '-30℃以上50℃以下
                    If psData < -30.0 Or psData > 50.0 Then
                        Beep()
                        Err1 = "予冷コイル出口空気の乾球温度の入力範囲は -30 ～ 50 ℃"
                        lblErrMessage.Text = Err1
                        ErrFlag = True
                        ' On a range failure the value falls back to AirCond(3, 1).t. A failed
                        ' feasibility check falls back to the stored t3c.
                        psData = AirCond(3, 1).t
                    Else
                        ' Each cooling input is checked by passing the new value in its own
                        ' argument slot and the current stored values in the others. mblReiboCheck
                        ' beeps and sets the message itself when it fails.
                        ErrFlag = Not mblReiboCheck(SDUDATA, psData, SDUDATA.Ventirate.rh3c, SDUDATA.Ventirate.qhlp, SDUDATA.Ventirate.Qp, SDUDATA.Ventirate.hatsugenC, SDUDATA.Ventirate.t6cDB)
                        If ErrFlag = True Then psData = SDUDATA.Ventirate.t3c
                    End If
                    SDUDATA.Ventirate.t3c = psData
                Case sender Is txtRH3c
                    ErrFlag = Not mblReiboCheck(SDUDATA, SDUDATA.Ventirate.t3c, psData, SDUDATA.Ventirate.qhlp, SDUDATA.Ventirate.Qp, SDUDATA.Ventirate.hatsugenC, SDUDATA.Ventirate.t6cDB)
                    If ErrFlag = True Then psData = SDUDATA.Ventirate.rh3c
                    SDUDATA.Ventirate.rh3c = psData
                Case sender Is txtQhlp
                    ErrFlag = Not mblReiboCheck(SDUDATA, SDUDATA.Ventirate.t3c, SDUDATA.Ventirate.rh3c, psData, SDUDATA.Ventirate.Qp, SDUDATA.Ventirate.hatsugenC, SDUDATA.Ventirate.t6cDB)
                    If ErrFlag = True Then psData = SDUDATA.Ventirate.qhlp
                    SDUDATA.Ventirate.qhlp = psData
                Case sender Is txtQp
                    ErrFlag = Not mblReiboCheck(SDUDATA, SDUDATA.Ventirate.t3c, SDUDATA.Ventirate.rh3c, SDUDATA.Ventirate.qhlp, psData, SDUDATA.Ventirate.hatsugenC, SDUDATA.Ventirate.t6cDB)
                    If ErrFlag = True Then psData = SDUDATA.Ventirate.Qp
                    SDUDATA.Ventirate.Qp = psData
                Case sender Is txtQra
                    ' The return-air flow may not exceed the outdoor total. The water ratio raitW
                    ' is then derived from it, for example QRA 600 over OAtot 1000 gives 0.6.
                    If psData > SDUDATA.Ventirate.OAtot Then
                        Beep()
                        Err1 = "還気量の入力範囲は 0 ～ " & SDUDATA.Ventirate.OAtot
                        lblErrMessage.Text = Err1
                        ErrFlag = True
                        psData = SDUDATA.Ventirate.QRA
                    End If
                    SDUDATA.Ventirate.QRA = psData
                    ' A zero or negative outdoor total sets raitW to 1 to avoid a division by
                    ' zero.
                    If SDUDATA.Ventirate.OAtot <= 0 Then
                        SDUDATA.Ventirate.raitW = 1
                    Else
                        SDUDATA.Ventirate.raitW = SDUDATA.Ventirate.QRA / SDUDATA.Ventirate.OAtot
                    End If
                Case sender Is txtHatsugenC
                    ErrFlag = Not mblReiboCheck(SDUDATA, SDUDATA.Ventirate.t3c, SDUDATA.Ventirate.rh3c, SDUDATA.Ventirate.qhlp, SDUDATA.Ventirate.Qp, psData, SDUDATA.Ventirate.t6cDB)
                    If ErrFlag = True Then psData = SDUDATA.Ventirate.hatsugenC
                    SDUDATA.Ventirate.hatsugenC = psData

                Case sender Is txtt3h
                    With AirCond(3, 2)
                        If psData < -30.0 Or psData > 80.0 Then
                            Beep()
                            Err1 = "予熱コイル出口空気の乾球温度の入力範囲は -30 ～ 80 ℃"
                            lblErrMessage.Text = Err1
                            ErrFlag = True
                            psData = .t
                        Else
                            psDB = psData
                            ' The new dry bulb is paired with the absolute humidity of AirCond(3,
                            ' 2), and the relative humidity that results must not exceed 100.
                            Call CalxRH(psDB, .X, RH)
                            If RH > 100.0 Then
                                Beep()
                                Err1 = "予熱コイル出口空気がＲＨ１００％を超えてはいけません。"
                                lblErrMessage.Text = Err1
                                ErrFlag = True
                                psData = .t
                            Else
                                ErrFlag = Not mblDanboCheck(SDUDATA, psData, SDUDATA.Ventirate.raitW, SDUDATA.Ventirate.hatsugenH)
                                If ErrFlag = True Then psData = .t
                            End If
                        End If
                        SDUDATA.Ventirate.t3h = psData
                    End With
                ' Each heating input is checked by mblDanboCheck with the new value in its own
                ' slot and the stored values in the rest.
                Case sender Is txtRaitW
                    ErrFlag = Not mblDanboCheck(SDUDATA, SDUDATA.Ventirate.t3h, psData, SDUDATA.Ventirate.hatsugenH)
                    If ErrFlag = True Then psData = SDUDATA.Ventirate.raitW
                    SDUDATA.Ventirate.raitW = psData
                Case sender Is txtHatsugenH
                    ErrFlag = Not mblDanboCheck(SDUDATA, SDUDATA.Ventirate.t3h, SDUDATA.Ventirate.raitW, psData)
                    If ErrFlag = True Then
                        psData = SDUDATA.Ventirate.hatsugenH
                    End If
                    SDUDATA.Ventirate.hatsugenH = psData
                Case Else
            End Select

            ' The message is cleared only after a successful edit, so a failure message stays on
            ' screen through the recalculation.
            If ErrFlag = False Then lblErrMessage.Text = ""

            ' Recalculation runs even after a rejected edit, using the restored value. The order
            ' matters: the unit, then the air states, then Santei, and only then the redraw of the
            ' results.
            Call recalcACU()
            Call CalAirCond(SDUDATA, AirCond, AcuForm, EXV)
            Dim rtn As Short = Santei()
            rtn = Me.DispRefresh(1)

        End If

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub txtDesiccant_KeyDown(ByVal sender As Object, ByVal EventArgs As KeyEventArgs)
        Dim KeyCode As Short = EventArgs.KeyCode
        Dim Shift As Short = EventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            txtDesiccant_Leave(sender, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Handles the desiccant rotor inputs the same way, with fixed ranges only: latent efficiency 0
    ''' to 100 and K4 1.00 to 1.20 for cooling and heating. K5 is limited to 0.80 to 1.00.
    ''' </summary>
    Private Sub txtDesiccant_Leave(ByVal sender As Object, ByVal EventArgs As System.EventArgs)

        Dim psData As Double
        Dim ErrFlag As Boolean
        Dim Err1 As String
        Dim rtn As Short

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMSDU:txtDesiccant_Leave")
        ' The message is cleared before the FrmActivateFlag test, so it is cleared even when the
        ' edit is ignored.
        lblErrMessage.Text = ""

        If FrmActivateFlag = 1 Then

            ErrFlag = False

            Dim WHERE As Short
            WHERE = TextBoxNumInvalidRange(sender)

            psData = CSng(sender.Text)

            Select Case True
                Case sender Is TxtSennetsuC
                    If psData < 0.0 Or psData > 100.0 Then
                        Beep()
                        Err1 = "デシカントローターの効率（潜熱）（冷房）の入力範囲は 0 ～ 100 ％"
                        lblErrMessage.Text = Err1
                        ErrFlag = True
                        psData = SDUDATA.Capacity.KoritsuSL
                    Else
                        lblErrMessage.Text = ""
                    End If
                    SDUDATA.Capacity.KoritsuSL = psData
                Case sender Is TxtK4C
                    If psData < 1.0 Or psData > 1.2 Then
                        Beep()
                        Err1 = "K4の入力範囲は 1.00 ～ 1.20"
                        lblErrMessage.Text = Err1
                        ErrFlag = True
                        psData = SDUDATA.Capacity.cK4DRotor
                    Else
                        lblErrMessage.Text = ""
                    End If
                    SDUDATA.Capacity.cK4DRotor = psData

                Case sender Is TxtK5C
                    If psData < 0.8 Or psData > 1.0 Then
                        Beep()
                        Err1 = "K5の入力範囲は 0.80 ～ 1.00"
                        lblErrMessage.Text = Err1
                        ErrFlag = True
                        psData = SDUDATA.Capacity.cK5DRotor
                    Else
                        lblErrMessage.Text = ""
                    End If
                    SDUDATA.Capacity.cK5DRotor = psData

                Case sender Is TxtSennetsuH
                    If psData < 0.0 Or psData > 100.0 Then
                        Beep()
                        Err1 = "デシカントローターの効率（潜熱）（暖房）の入力範囲は 0 ～ 100 ％"
                        lblErrMessage.Text = Err1
                        ErrFlag = True
                        psData = SDUDATA.Capacity.KoritsuWL
                    Else
                        lblErrMessage.Text = ""
                    End If
                    SDUDATA.Capacity.KoritsuWL = psData
                Case sender Is TxtK4H
                    If psData < 1.0 Or psData > 1.2 Then
                        Beep()
                        Err1 = "K4の入力範囲は 1.00 ～ 1.20"
                        lblErrMessage.Text = Err1
                        ErrFlag = True
                        psData = SDUDATA.Capacity.hK4DRotor
                    Else
                        lblErrMessage.Text = ""
                    End If
                    SDUDATA.Capacity.hK4DRotor = psData
                Case sender Is TxtK5H
                    If psData < 0.8 Or psData > 1.0 Then
                        Beep()
                        Err1 = "K5の入力範囲は 0.80 ～ 1.00"
                        lblErrMessage.Text = Err1
                        ErrFlag = True
                        psData = SDUDATA.Capacity.hK5DRotor
                    Else
                        lblErrMessage.Text = ""
                    End If
                    SDUDATA.Capacity.hK5DRotor = psData
                Case Else

            End Select

            ' After storing, the same recalculation chain runs as for the basic conditions, but
            ' only tab 7 is redrawn.
            Call recalcACU()
            Call CalAirCond(SDUDATA, AirCond, AcuForm, EXV)
            rtn = Santei()
            Call DispTab7(SDUDATA)

        End If

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub txtRebirth_KeyDown(ByVal sender As Object, ByVal EventArgs As KeyEventArgs)
        Dim KeyCode As Short = EventArgs.KeyCode
        Dim Shift As Short = EventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            txtRebirth_Leave(sender, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Handles the regeneration inputs. The coil inlet temperature, heat flow, steam amount and
    ''' usable heat have fixed ranges, and the coil outlet temperature goes through mblReiboCheck as
    ''' its t6c argument.
    ''' </summary>
    Private Sub txtRebirth_Leave(ByVal sender As Object, ByVal EventArgs As System.EventArgs)

        Dim psData As Double
        Dim ErrFlag As Boolean
        Dim Err1 As String
        Dim rtn As Short

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMSDU:txtRebirth_Leave")

        If FrmActivateFlag = 1 Then

            ErrFlag = False

            Dim WHERE As Short
            WHERE = TextBoxNumInvalidRange(sender)

            psData = CSng(sender.Text)

            Select Case True

                Case sender Is TxtInOndo
                    ' The test accepts values from -100 through 99.9 inclusive.
                    If psData < -100.0 Or psData > 99.9 Then
                        Beep()
                        Err1 = "再生温水の再生コイル入口温度の入力範囲は -99.9 ～ 99.9 "
                        lblErrMessage.Text = Err1
                        ErrFlag = True
                        psData = SDUDATA.Capacity.RegHDB
                    Else
                        lblErrMessage.Text = ""
                    End If
                    SDUDATA.Capacity.RegHDB = psData
                Case sender Is TxtOutOndo
                    ErrFlag = Not mblReiboCheck(SDUDATA, SDUDATA.Ventirate.t3c, SDUDATA.Ventirate.rh3c, SDUDATA.Ventirate.qhlp, SDUDATA.Ventirate.Qp, SDUDATA.Ventirate.hatsugenC, psData)
                    If ErrFlag = True Then psData = SDUDATA.Ventirate.t6cDB
                    SDUDATA.Ventirate.t6cDB = psData
                Case sender Is TxtRyuryo
                    If psData < 0.0 Or psData > 99999 Then
                        Beep()
                        Err1 = "再生熱流量の入力範囲は 0 ～ 99999"
                        lblErrMessage.Text = Err1
                        ErrFlag = True
                        psData = SDUDATA.Capacity.RegHQ
                    Else
                        lblErrMessage.Text = ""
                    End If
                    SDUDATA.Capacity.RegHQ = psData
                Case sender Is TxtJouki
                    If psData < 0.0 Or psData > 99999 Then
                        Beep()
                        Err1 = "再生熱蒸気量の入力範囲は 0 ～ 99999"
                        lblErrMessage.Text = Err1
                        ErrFlag = True
                        psData = SDUDATA.Capacity.RegHSteam
                    Else
                        lblErrMessage.Text = ""
                    End If
                    SDUDATA.Capacity.RegHSteam = psData
                Case sender Is TxtNetsuryo
                    ' The test rejects 100000 and above, so any value below that, including
                    ' fractional ones, is accepted.
                    If psData < 0.0 Or psData >= 100000 Then
                        Beep()
                        Err1 = "再生温水の利用熱量の入力範囲は 0 ～ 99999"
                        lblErrMessage.Text = Err1
                        ErrFlag = True
                        psData = SDUDATA.Capacity.RegHR
                    Else
                        lblErrMessage.Text = ""
                    End If
                    SDUDATA.Capacity.RegHR = psData
                    ' The usable heat is also shown in two labels, formatted with five digits and
                    ' no decimals.
                    LblNetsuryo.Text = Strf(psData, 5, 0)
                    LblNetsuryo2.Text = LblNetsuryo.Text
                Case Else
            End Select

            ' The recalculation chain runs as in the other handlers, and then tab 5 is redrawn.
            Call recalcACU()
            Call CalAirCond(SDUDATA, AirCond, AcuForm, EXV)
            rtn = Santei()
            Call DispTab5(SDUDATA)

        End If

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    '------------------------------------------------------------------------------------------
    '   再生・予熱ブロックの入力条件の状態点計算 と 不成立条件のチェック
    '
    ' 説明              : 再生・予熱ブロックの入力条件の状態点計算 と 不成立条件のチェック
    '                     チェックの内容は以下の通り
    '                     a)再生熱温度（運転マニュアルP240(1)－②）
    '                     b)再生熱湿度（運転マニュアルP240(1)－①）
    '                     c)除湿コイルの除去熱量（運転マニュアルP240(2)
    '                     d)デシカントローターの必要効率（潜熱）（運転マニュア
    '                       ルP240(4)・(5)、P241(7)、P242(11)
    '
    '                           I/O    type      name        contents
    ' Arguments         :     In     double  &   pdt3c        ブロワ出口乾球温度[℃]
    ' Arguments         :     In     double  &   pdrh3c       ブロワ出口湿度[%RH]
    ' Arguments         :     In     double  &   pdQhlp       除湿コイル負荷 [kW]
    ' Arguments         :     In     double  &   pdQp         設計風量 [m3/min]
    ' Arguments         :     In     double  &   pdHatsugenc  冷房発現率[-]
    ' Arguments         :     In     double  &   pdt6c        再生コイル入口空気温度(冷房運転)
    ' Function return   : boolean                            - True:成立 False:不成立
    '------------------------------------------------------------------------------------------
    Private Function mblReiboCheck(ByRef SDUIDATA As TypAcsdu.SDUInformRec, _
    ByVal pdt3c As Double, _
    ByVal pdrh3c As Double, _
    ByVal pdQhlp As Double, _
    ByVal pdQp As Double, _
    ByVal pdHatsugenC As Double, _
    ByVal pdt6c As Double) As Boolean
        ' Builds trial state points in a local array and reports whether the cooling inputs give a
        ' required desiccant latent efficiency between 0 and 100 percent. Each failing step stores
        ' a message in Er1 and leaves the result False.
        Dim RH As Single
        Dim h As Single
        Dim DeltaDB As Single
        Dim DeltaX As Single
        Dim X As Single
        Dim Er1 As String
        ' Trial values are written to this local copy, so AirCond itself is not altered by a
        ' check.
        Dim AirCondTemp(10, 2) As typAcu.AirState
        Dim l, i As Short 'IMSDU
        Dim ritu As Double

        AppMain.GBLDebugTrace.ZZEnt("mblReiboCheck")

        mblReiboCheck = False

        Er1 = ""

        ' Only the t, X and h fields are copied, over the bounds of AirCond, so AirCond must fit
        ' within indexes 10 and 2.
        For l = 0 To UBound(AirCond, 1)
            For i = 0 To UBound(AirCond, 2)
                AirCondTemp(l, i).t = AirCond(l, i).t
                AirCondTemp(l, i).X = AirCond(l, i).X
                AirCondTemp(l, i).h = AirCond(l, i).h
            Next i
        Next l

        '再生空気状態点のセット
        With AirCondTemp(6, 1)
            .X = AirCondTemp(1, 1).X '絶対湿度は外気の状態と同じと仮定
            '再生コイル入口空気温度
            If pdt6c > 80.0 Then
                ' A regeneration temperature above 80 skips all later steps.
                Er1 = "再生空気状態点が80℃を上回ってはいけません。"
            Else
                .t = pdt6c
                Call CalENTAL(.t, .X, h) '再生空気の比エンタルピーの計算
                .h = h
                Call CalxRH(.t, .X, RH) '再生空気の相対湿度の計算

                With AirCondTemp(10, 1) 'デシカントロータ出口の条件を検討する
                    ' A design airflow of zero or less jumps straight to the end with Er1 still
                    ' empty, so the check fails and the message label is cleared.
                    If pdQp <= 0 Then GoTo EndOfSub
                    ' Point 10's humidity is the outdoor humidity minus the coil's moisture
                    ' removal. For example, a load of 10 with an airflow of 100 gives 3.6 × 10 /
                    ' 300000 = 0.00012.
                    X = AirCondTemp(1, 1).X - (3.6 * pdQhlp / (3000.0 * pdQp))
                    If X < 0 Then 'デシカントロータ出口空気の絶対湿度が0を下回ってはいけない
                        Er1 = "デシカントロータ出口空気の絶対湿度が0を下回ってはいけません。"
                    Else
                        .X = X
                        ' Point 10 takes point 3's enthalpy from before point 3 is recomputed
                        ' below from pdt3c and pdrh3c, so these steps must stay in this order.
                        .h = AirCondTemp(3, 1).h
                        Call CalDB(.X, .h, DB)
                        AirCondTemp(10, 1).t = DB
                        With AirCondTemp(3, 1) '除湿限界点（絶対湿度を求める）
                            .t = pdt3c
                            Call CalRHx(.t, pdrh3c, X)
                            .X = X
                            Call CalENTAL(.t, .X, h)
                            .h = h
                        End With
                        With AirCondTemp(5, 1)
                            .h = AirCondTemp(3, 1).h 'デシカントロータ再生時の顕熱は０として設定
                        End With

                        With AirCondTemp(3, 1)
                            ' The relative humidity passed here is the one computed for the
                            ' regeneration point 6. CalSameHdt2 returns the temperature and
                            ' humidity shifts that are taken from point 3 to give point 5.
                            Call CalSameHdt2(.t, .X, RH, DeltaDB, DeltaX)
                        End With
                        DB = AirCondTemp(3, 1).t - DeltaDB
                        X = AirCondTemp(3, 1).X - DeltaX
                        If X < 0.0 Then
                            Er1 = "除湿限界点の絶対湿度が0を下回ってはいけません。"
                        Else
                            With AirCondTemp(5, 1)
                                ' Point 5's humidity is rounded by AROUND with 10000, so the
                                ' equality test below compares the rounded value.
                                .X = AROUND(X, 10000)
                                .t = DB 'デシカント出口絶対湿度から求めた状態点である為

                            End With

                            ' Equal humidities at points 3 and 5 would make the efficiency's
                            ' divisor zero, so that case is reported instead of calculated.
                            If AirCondTemp(3, 1).X = AirCondTemp(5, 1).X Then
                                Er1 = "デシカントロータの必要効率（潜熱）の計算ができません。（発現率100%超）"
                            Else
                                ' Efficiency = (X3 - X4) / (X3 - X5) × 100, with point 4 taken
                                ' unchanged from AirCond. For example X3 0.010, X4 0.008 and X5
                                ' 0.006 give 0.002 / 0.004 × 100 = 50, which passes.
                                ritu = (AirCondTemp(3, 1).X - AirCondTemp(4, 1).X) / (AirCondTemp(3, 1).X - AirCondTemp(5, 1).X) * 100
                                If ritu < 0 Then
                                    Er1 = "デシカントロータの必要効率（潜熱）の計算ができません。（発現率が負の値）"
                                ElseIf ritu > 100 Then
                                    Er1 = "デシカントロータの必要効率（潜熱）の計算ができません。（発現率100%超）"
                                Else
                                    mblReiboCheck = True
                                End If
                            End If
                        End If
                    End If
                End With
            End If
        End With
EndOfSub:
        ' Every failure beeps and shows Er1. Callers rely on this and only restore the previous
        ' value themselves.
        If mblReiboCheck = False Then
            Beep()
            lblErrMessage.Text = Er1
        End If

        AppMain.GBLDebugTrace.ZZExit("mblReiboCheck")
    End Function
End Class
