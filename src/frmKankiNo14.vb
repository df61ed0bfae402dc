''' <summary>
''' Dialog that works out and edits a room's ventilation airflow figures. On first activation,
''' Activate_Renamed clones the shared GBL_EditVentRoom into RoomRec_Renamed, and KEISAN14 copies
''' that into the working record wkRoomRec. Calc and Disp then derive and show the computed and
''' chosen values, and edits to Kaisu or txtV update wkRoomRec and redisplay. Syubetu picks the
''' active sides: 1 uses both the EX and SA fields, 2 only SA, and 3 only EX. OK refuses a zero
''' chosen value on an active side, runs TURNR, publishes a clone back to GBL_EditVentRoom and tells
''' frmKInpRoom the child ended. FormLoad must run before activation because it fills the control
''' arrays and unit bitmaps.
''' </summary>
Friend Class frmKankiNo14
	Inherits System.Windows.Forms.Form
    '----------------------------------------------------------------------------------------------------
    ' 2010/10/23 名称変更
    Public lblV(1) As System.Windows.Forms.Label
    '--->V4.0.0.0-17

	Public picUNIT(5) As System.Windows.Forms.PictureBox
	''' <summary>
	''' Index 0 holds the EX chosen value and index 1 the SA chosen value; the arrays are filled
	''' from designer controls in mInitCtrlArray.
	''' </summary>
	Public txtV(1) As System.Windows.Forms.TextBox
	Public fraV(1) As System.Windows.Forms.GroupBox
	''' <summary>
	''' 0 until Activate_Renamed has done its one-time setup, then 1, so later activations skip the
	''' reload.
	''' </summary>
	Private FrmActivateFlag As Short
	''' <summary>
	''' Copy of GBL_EditVentRoom taken on activation; wkRoomRec is the record actually edited and
	''' recalculated.
	''' </summary>
	Private RoomRec_Renamed As typAcr.RoomConditionRec
	Private wkRoomRec As typAcr.RoomConditionRec
	Private KIKIMAX As Short

    ' Bitmap PictureBoxへ描画
    Private PVT_bmp(5) As Drawing.Bitmap
    '--->V4.0.0.0-4

    ' V4.0.0.0-75
    Private IsInitializing As Boolean = True

#Region "Win32API宣言"
    ''' <summary>
    ''' Used in WndProc to read and rewrite the window style bits.
    ''' </summary>
    Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Int32) As Integer
    Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Int32, ByVal dwNewLong As Int32) As Integer

#End Region

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case 1
                'WM_CREATE 時にキャプションを除去
                Dim style As UInteger = CUInt(GetWindowLongW(Me.Handle, -16))
                ' -16 selects the window style (GWL_STYLE) and &HC00000 is WS_CAPTION, so only the
                ' title bar bits are cleared before normal creation continues.
                SetWindowLongW(Me.Handle, -16, CInt(style And Not &HC00000))
        End Select
        MyBase.WndProc(m)
    End Sub

    Private Sub frmKankiNo14_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        On Error GoTo ErrRtn

        GBLDebugTrace.ZZStart("frmKankiNo14:Form_Resize")


        ' Returns before Resize_Renamed while initializing, so the layout is not applied to
        ' half-built controls.
        If IsInitializing Then
            Exit Sub
        End If
        Resize_Renamed()

        GBLDebugTrace.ZZExit("frmKankiNo14:Form_Resize")

        Exit Sub
ErrRtn:
        GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' Derives the two airflow figures, shows them with a comparison sign, and refreshes the
    ''' computed and chosen values for each side that Syubetu makes active.
    ''' </summary>
    Private Sub Calc()
        Dim EX As Integer, SA As Integer, MSG As Integer
        Dim wkQ1 As Integer, wkQ2 As Integer
        Dim stmp As String

        'Q1=換気回数法による計算風量計算
        '小数点以下四捨五入
        wkQ1 = Round.DROUND(wkRoomRec.ROOM.Youseki * wkRoomRec.VRM.Kaisu, 1)

        '6桁チェック
        If wkQ1 > 999999 Then wkQ1 = 999999

        wkQ1 = 0


        'Q2=床面積による計算風量計算
        '小数点第一位四捨五入
        wkQ2 = Round.DROUND(14 * wkRoomRec.ROOM.MENSEKI, 1)

        '6桁チェック
        If wkQ2 > 999999 Then wkQ2 = 999999

        '***********************************************
        '   結果表示   Start
        '***********************************************
        lblQ1.Text = Strf_.strform(wkQ1, 6, 0)
        lblQ2.Text = Strf_.strform(wkQ2, 6, 0)

        ' lnlQ shows which of the two figures is larger, using full-width signs.
        If wkQ1 > wkQ2 Then
            stmp = "＞"
        ElseIf wkQ1 < wkQ2 Then
            stmp = "＜"
        Else
            stmp = "＝"
        End If
        lnlQ.Text = stmp

        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            If wkQ1 >= wkQ2 Then
                MSG = wkQ1
            Else
                MSG = wkQ2
            End If
            ' A chosen value is rebuilt from the computed one only when it is still zero or the
            ' computed value has changed, so a value typed into txtV survives a recalculation that
            ' yields the same figure.
            If wkRoomRec.VRM.EXKettei = 0 Or wkRoomRec.VRM.EXKeisan <> MSG Then
                wkRoomRec.VRM.EXKeisan = MSG
                EX = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
                wkRoomRec.VRM.EXKettei = EX
            End If
            If (wkRoomRec.VRM.EXKettei > 999999) Then
                wkRoomRec.VRM.EXKettei = 999999
            End If
        End If
        ' Same rule as the EX side above, applied to the SA fields for Syubetu 1 or 2.
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            If wkQ1 >= wkQ2 Then
                MSG = wkQ1
            Else
                MSG = wkQ2
            End If

            If wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.SAKeisan <> MSG Then
                wkRoomRec.VRM.SAKeisan = MSG
                SA = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
                wkRoomRec.VRM.SAKettei = SA
            End If
            If (wkRoomRec.VRM.SAKettei > 999999) Then
                wkRoomRec.VRM.SAKettei = 999999
            End If
        End If
        '***********************************************
        '   結果表示   End
        '***********************************************

    End Sub


    ''' <summary>
    ''' Writes the room volume, Kaisu, area and height from wkRoomRec, then the active airflow pairs
    ''' through DispV.
    ''' </summary>
    Private Sub Disp()
        '----- 2005.03.31 添字不要
        ' 2010/10/23 １行要素削除
        lblY.Text = Strf_.strform(wkRoomRec.ROOM.Youseki, 8, 1)
        '<--- 2005.03.31
        txtKaisu.Text = Strf_.strform(wkRoomRec.VRM.Kaisu, 2, 0)
        'V3.0.0.0-32 Change
        lblA.Text = Strf_.strform(wkRoomRec.ROOM.MENSEKI, 6, 1)
        '----- 2005.03.31 添字不要
        lblH.Text = Strf_.strform(wkRoomRec.ROOM.TAKASA, 5, 2)
        '<--- 2005.03.31

        DispV()

    End Sub

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        '       戻る（edmode：取消）
        '-------------------------------------------------------------------------------
        GBLDebugTrace.ZZStart("frmKankiNo14:cmdCANCEL_Click")
        ' Reports a cancel to the parent, and GBL_EditVentRoom is left as it was.
        frmKInpRoom.EndChildForm(False)
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        '       戻る（edmode：保存）
        '-------------------------------------------------------------------------------
        On Error GoTo ErrRtn

        GBLDebugTrace.ZZStart("frmKankiNo14:cmdOK_Click")


        ' Processes pending window messages before the chosen values are checked.
        Application.DoEvents()

        ' VB And binds tighter than Or, so this reads: (SA or EX zero) with Syubetu 1, or SA zero
        ' with Syubetu 2, or EX zero with Syubetu 3.
        If (wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = 2 Or wkRoomRec.VRM.EXKettei = 0 And wkRoomRec.VRM.Syubetu = 3 Then
            MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.Exclamation, "換気量計算")
            Exit Sub
        End If

        ' Runs before the clone, so GBL_EditVentRoom receives RoomRec_Renamed as it stands after
        ' TURNR.
        Call TURNR(wkRoomRec, RoomRec_Renamed)

        '構造体クローン作成(編集対象の室情報)
        GBL_EditVentRoom = RoomRec_Renamed.Clone()
        frmKInpRoom.EndChildForm(True)
        Me.Close()

        GBLDebugTrace.ZZExit("frmKankiNo14:cmdOK_Click")

        Exit Sub
ErrRtn:
        GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' SETDATR must fill wkRoomRec before Calc, because Calc and Disp read only the working record.
    ''' </summary>
    Private Sub KEISAN14()
        Call SETDATR(RoomRec_Renamed, wkRoomRec)
        Call Calc()
        Call Disp()
    End Sub

    Sub Resize_Renamed()

        ' V4.0.0.0-75 移管
        If IsInitializing Then
            Exit Sub
        End If
        Call ACV_Resize(Me)

    End Sub

    ''' <summary>
    ''' Setup runs only on the first call. The error path re-enables the MDI parent so a failure
    ''' does not leave it disabled.
    ''' </summary>
    Sub Activate_Renamed()
        If FrmActivateFlag = 0 Then
            On Error GoTo ErrRtn

            GBLDebugTrace.ZZStart("frmKankiNo14:Activate")

            '構造体クローン作成(編集対象の室情報)
            RoomRec_Renamed = GBL_EditVentRoom.Clone()

            Call SetRoomInf(Me, RoomRec_Renamed)
            ' Enables the input controls according to Syubetu before the values are computed.
            Call EnabledV2(Me, RoomRec_Renamed.VRM.Syubetu)
            Call KEISAN14()
            '// ver.2.7.0.4
            Call Resize_Renamed()
            Application.DoEvents()

            ' Frame1 was hidden in FormLoad and is shown only after the values have been
            ' calculated and displayed.
            Frame1.Visible = True    '// ver.3.2.1.0

            frmACE.MDIEnabled = True     '// ver.3.2.2.0

            Activate()

            '// VER.3.2.2.0
            If _txtV_0.Enabled Then
                _txtV_0.Focus()
            Else
                _txtV_1.Focus()
            End If

            FrmActivateFlag = 1
        End If
        GBLDebugTrace.ZZExit("frmKankiNo14:Activate")

        Exit Sub
ErrRtn:
        GBLDebugTrace.TraceBack()

        frmACE.MDIEnabled = True

    End Sub

    ''' <summary>
    ''' Must run before Activate_Renamed, because later code indexes the control arrays and paints
    ''' from PVT_bmp.
    ''' </summary>
    Public Sub FormLoad()

        On Error GoTo ErrRtn

        GBLDebugTrace.ZZStart("frmKankiNo14:Form_Load")


        Call mInitCtrlArray()

        RoomRec_Renamed.Initialize()
        wkRoomRec.Initialize()

        FrmActivateFlag = 0


        Frame1.Visible = False

        Dim Gp(5) As System.Drawing.Graphics

        ' Each unit label is rendered once into a bitmap the size of its picture box, so Paint
        ' only has to copy the image.
        For lngcnt As Short = 0 To 5

            ' PictureBox（Bitmap）へ描画
            '単位表示
            PVT_bmp(lngcnt) = New System.Drawing.Bitmap(picUNIT(lngcnt).Width, picUNIT(lngcnt).Height)
            Gp(lngcnt) = System.Drawing.Graphics.FromImage(PVT_bmp(lngcnt))

            Call SmartPrint_.SmartPrint("m^3@/h", picUNIT(lngcnt), Gp(lngcnt), New System.Drawing.Font("ＭＳ Ｐ明朝", 11), 5)   '※@は¥です。

            '枠線消去
            picUNIT(lngcnt).BorderStyle = System.Windows.Forms.BorderStyle.None
            ' The Graphics object is released after drawing; the bitmap stays in PVT_bmp for
            ' repainting.
            Gp(lngcnt).Dispose()
            ' Invalidate raises Paint, which draws the fresh bitmap through picUNIT_Paint.
            picUNIT(lngcnt).Invalidate()

        Next lngcnt
        GBLDebugTrace.ZZExit("frmKankiNo14:Form_Load")

        Exit Sub
ErrRtn:
        GBLDebugTrace.TraceBack()

    End Sub


    Private Sub txtKaisu_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKaisu.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' Enter (key code 13) commits the entry through the Leave logic without moving focus.
        If KeyCode = 13 Then        '// ver.3.1.9.3
            Call txtKaisu_Leave(txtKaisu, New System.EventArgs())
        End If
    End Sub

    Private Sub txtKaisu_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKaisu.Leave

        On Error GoTo ErrRtn

        GBLDebugTrace.ZZStart("frmKankiNo14:txtkaisu_LostFocus")

        'UPGRADE_WARNING: オブジェクト KCOM の新しい動作に注意してください。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="092479F9-A4AE-4A23-8E90-BFB36EFBB71F"' をクリックしてください。
        Dim KCOM As Object = InputManSub.TextBoxNumInvalidRange(txtKaisu)
        ' CShort throws on text it cannot convert, which jumps to ErrRtn and skips the
        ' recalculation.
        wkRoomRec.VRM.Kaisu = CShort(txtKaisu.Text)

        ' Recalculates with the new Kaisu and redisplays. Chosen values are reset only where
        ' Calc's rebuild rule applies.
        Call Calc()
        Call Disp()
        GBLDebugTrace.ZZExit("frmKankiNo14:txtkaisu_LostFocus")

        Exit Sub
ErrRtn:
        GBLDebugTrace.TraceBack()

    End Sub

    '----------------------------------------------------------------
    '   換気量・換気回数 入力チェック
    '----------------------------------------------------------------

    Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' GetCtrlIndex maps the sending text box to its slot in txtV.
        Dim Index As Short = GetCtrlIndex(eventSender)
        If KeyCode = 13 Then
            Call txtV_Leave(txtV(Index), New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Attached through AddHandler in mInitCtrlArray rather than Handles. Index 0 writes EXKettei
    ''' and index 1 writes SAKettei.
    ''' </summary>
    Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = GetCtrlIndex(eventSender)

        GBLDebugTrace.ZZStart("frmKankiNo14:txtV_LostFocus")

        Dim KCOM As Integer = Strf_.ChgVal(txtV(Index).Text)
        ' A zero or negative entry is replaced by the rounded computed value for that side instead
        ' of being stored.
        If KCOM <= 0 Then
            If Index = 0 Then
                KCOM = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            Else
                KCOM = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
        End If

        '6桁チェック
        If KCOM > 999999 Then KCOM = 999999

        Select Case Index
            Case 0
                wkRoomRec.VRM.EXKettei = KCOM
            Case 1
                wkRoomRec.VRM.SAKettei = KCOM
        End Select


        txtV(Index).Text = Strf_.strform(KCOM, 8, 0)

    End Sub

    '------------------------------------------------------------------------------
    '   換気量・換気回数 再表示
    '------------------------------------------------------------------------------
    Private Sub DispV()
        Dim FOCUSV As Boolean
        ' Only the pairs active for Syubetu are rewritten; with Syubetu 2 the EX label and box
        ' keep their previous text.
        FOCUSV = wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3

        If FOCUSV Then

            lblV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKeisan, 6, 0)
            txtV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKettei, 6, 0)
        End If

        FOCUSV = wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2
        If FOCUSV Then
            lblV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKeisan, 6, 0)
            txtV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKettei, 6, 0)
        End If

    End Sub

    ' 以下の記述パターン今後の為メモ
    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = GetCtrlIndex(sender)
        ' Skips drawing if Paint fires before FormLoad has created the bitmap.
        If Not PVT_bmp(Index) Is Nothing Then
            e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If
    End Sub
    ''' <summary>
    ''' Fills the control arrays from designer controls so code can work by index, then wires the
    ''' shared handlers.
    ''' </summary>
    Private Sub mInitCtrlArray()

        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        lblV(0) = _lblV_0
        lblV(1) = _lblV_1
        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1
        picUNIT(2) = _picUNIT_2
        picUNIT(3) = _picUNIT_3
        picUNIT(4) = _picUNIT_4
        picUNIT(5) = _picUNIT_5
        txtV(0) = _txtV_0
        txtV(1) = _txtV_1
        fraV(0) = _fraV_0
        fraV(1) = _fraV_1

        ' V4.0.0.0-75
        RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_5.Paint, AddressOf picUNIT_Paint
        RemoveHandler _txtV_0.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtV_KeyDown)
        RemoveHandler _txtV_0.Leave, New System.EventHandler(AddressOf Me.txtV_Leave)
        RemoveHandler _txtV_1.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtV_KeyDown)
        RemoveHandler _txtV_1.Leave, New System.EventHandler(AddressOf Me.txtV_Leave)
        AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_5.Paint, AddressOf picUNIT_Paint
        AddHandler _txtV_0.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtV_KeyDown)
        AddHandler _txtV_0.Leave, New System.EventHandler(AddressOf Me.txtV_Leave)
        AddHandler _txtV_1.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.txtV_KeyDown)
        AddHandler _txtV_1.Leave, New System.EventHandler(AddressOf Me.txtV_Leave)


        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
End Class
