' Calculates the ventilation airflow from a heat load and two temperatures and lets the user
' confirm exhaust and supply airflows as an MDI child window. FormLoad must run first: it fills
' the control arrays, draws the unit labels and hides Frame1. Activate_Renamed then loads the room
' and calculation records from GBL_EditVentRoom and GBL_CLREC(1) and calls KEISAN4, which seeds
' the work copies and runs calc and Disp. Each edit updates the work copies and runs calc and Disp
' again. OK passes the work copies back into the globals, and Cancel leaves the globals unchanged.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmKankiNo4
    Inherits System.Windows.Forms.Form
    '
    '  換気量計算画面　＜温度制御による場合＞
    '
    Public picUNIT(3) As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Arrays of the designer controls, filled by mInitCtrlArray so that one handler serves each
    ''' pair and finds its slot with GetCtrlIndex; they stay empty until FormLoad runs.
    ''' </summary>
    Public txtV(1) As System.Windows.Forms.TextBox
    Public txtt(1) As System.Windows.Forms.TextBox
    Public fraV(1) As System.Windows.Forms.GroupBox

    Private FrmActivateFlag As Short ' フォームアクティブフラグ（０：初回、１：イベント抑止）

    Private RoomRec_Renamed As typAcr.RoomConditionRec ' 計算帳票作成用
    Private wkRoomRec As typAcr.RoomConditionRec ' 画面表示＆入力用
    Private KEISANREC As typAcv.VclRec ' 計算帳票作成用
    Private wkKEISANREC As typAcv.VclRec ' 画面表示＆入力用

    ''' <summary>
    ''' Pre-rendered unit labels, one per picUNIT slot, drawn once in FormLoad and copied to the
    ''' screen on each Paint.
    ''' </summary>
    Private PVT_bmp(3) As System.Drawing.Bitmap

    ''' <summary>
    ''' Stays True while InitializeComponent runs, so Resize events raised during designer setup
    ''' skip the layout code.
    ''' </summary>
    Dim IsInitializing As Boolean = True
    Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
        IsInitializing = False

        ' The form attaches itself to frmACE as its MDI parent and shows that parent.
        Me.MdiParent = frmACE
        frmACE.Show()
    End Sub
    ''' <summary>
    ''' On message 1 (WM_CREATE in Win32), the style word at index -16 (GWL_STYLE) is read back with
    ''' the &amp;HC00000 bits (WS_CAPTION) cleared, so the child window has no title bar.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            Case 1
                Dim data As UInteger
                data = CUInt(GetWindowLongW(Handle, -16))
                ' The UInteger is cast to Int32 because SetWindowLongW takes a signed value.
                SetWindowLongW(Handle, -16, CType(data And (Not &HC00000UL), Int32))
            Case Else
        End Select
        MyBase.WndProc(m)
    End Sub
    Private Sub frmKankiNo4_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo4:Form_Resize")

        ' フォームロード前はreturn 
        If IsInitializing Then Return

        ' Layout is delegated to the shared ACV_Resize routine; Resize_Renamed checks
        ' IsInitializing again for direct callers.
        Call Resize_Renamed()
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    '
    '           換気量計算　＜温度制御による場合＞
    '**************************************************************************
    '*   機能：計算（温度差制御の場合）
    '*   返値：
    '*   備考：
    '**************************************************************************
    Private Sub calc()
        Dim Ventilation_Volume As Integer ' 風量
        Dim rcd As Single
        Dim rcd1 As Single

        ' A zero or negative difference between the indoor limit and the outdoor temperature would
        ' divide by zero or give a negative flow, so the flow is forced to 0.
        If wkKEISANREC.DAT5 - wkKEISANREC.DAT6 <= 0 Then
            Ventilation_Volume = 0
        Else
            ' Heat load DAT2 (in W, as txtHs shows it converted to kW) divided by 1.2 times the
            ' temperature difference, times 3.6. Example: DAT2 = 1200, DAT5 = 30, DAT6 = 20 gives
            ' 3.6*1200/(1.2*10) = 360 before rounding by Round.AROUND.
            rcd = 3.6 * wkKEISANREC.DAT2 / (1.2 * (wkKEISANREC.DAT5 - wkKEISANREC.DAT6))
            rcd1 = 1
            Ventilation_Volume = Round.AROUND(rcd, rcd1)
        End If
        ' Caps the result at six digits, matching the width-6 format used for lblQ.
        If Ventilation_Volume > 999999 Then Ventilation_Volume = 999999

        ' 換気量計算用記憶変数にセット
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            ' 新しい計算風量か！
            If wkRoomRec.VRM.EXKettei = 0 Or wkRoomRec.VRM.EXKeisan <> Ventilation_Volume Then
                wkRoomRec.VRM.EXKeisan = Ventilation_Volume
                wkRoomRec.VRM.EXKettei = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3) '参考値/100の位を整数値として四捨五入する
            End If
            If wkRoomRec.VRM.EXKettei > 999999 Then wkRoomRec.VRM.EXKettei = 999999
        End If
        ' Syubetu 1 updates both the exhaust (EX) and supply (SA) values, 3 only exhaust, 2 only
        ' supply.
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            ' 新しい計算風量か
            If wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.SAKeisan <> Ventilation_Volume Then
                wkRoomRec.VRM.SAKeisan = Ventilation_Volume
                wkRoomRec.VRM.SAKettei = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
            If wkRoomRec.VRM.SAKettei > 999999 Then wkRoomRec.VRM.SAKettei = 999999
        End If
        lblQ.Text = Strf_.strform(Ventilation_Volume, 6, 0)
    End Sub
    '
    '           換気量計算　＜温度制御による場合＞
    '**************************************************************************
    '*   機能：表示処理
    '*   返値：
    '*   備考：
    '**************************************************************************
    Private Sub Disp()

        ' DAT2 is held in W and shown in kW; an out-of-range value is cleared from the box, not
        ' stored.
        txtHs.Text = CStr(InputManSub.W_to_kW(wkKEISANREC.DAT2))
        InputManSub.TextBoxNumInvalidRange(txtHs)        '入力数値のチェック－>範囲外の場合クリアされる。

        ' The temperatures are always redrawn from the record, so input rejected in txtt_Leave is
        ' replaced by the stored value.
        txtt(0).Text = Strf_.strform(wkKEISANREC.DAT5, 5, 1)
        txtt(1).Text = Strf_.strform(wkKEISANREC.DAT6, 5, 1)

        ' Only the text boxes for the active airflow kind are filled; the others keep their text.
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then  ' 換気有 or 排気
            txtV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKettei, 6, 0)
        End If
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then  ' 換気有 or 給気
            txtV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKettei, 6, 0)
        End If
    End Sub
    '
    '           換気量計算　＜温度制御による場合＞
    '**************************************************************************
    '*  機能  ：画面の各クラスのサイズ・位置の自動設定を行う
    '*  返り値：なし
    '*  備考  ：
    '**************************************************************************
    Sub Resize_Renamed()
        If IsInitializing Then Return
        Call ACV_Resize(Me)
    End Sub
    '
    '           換気量計算　＜温度制御による場合＞
    '**************************************************************************
    '*   機能：
    '*   返値：なし
    '*   備考：
    '**************************************************************************
    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        Call GBLDebugTrace.ZZStart("frmKankiNo4:cmdCANCEL_Click")

        ' フォームの消去
        frmKInpRoom.EndChildForm(False)
        Me.Close()
    End Sub
    '
    '           換気量計算　＜温度制御による場合＞
    '**************************************************************************
    '*   機能：
    '*   返値：なし
    '*   備考：
    '**************************************************************************
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo4:cmdOK_Click")

        '2012/05/02
        '画面のタイミングは、ここでOK.
        Application.DoEvents()
        'そもそもここでは換気量計算は必要ない！　ここの機能は別の単機能なのかも。
        If (wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = 2 Or wkRoomRec.VRM.EXKettei = 0 And wkRoomRec.VRM.Syubetu = 3 Then  '2012/05/02
            MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation, "換気量計算")
            Exit Sub
        End If

        ' 画面上入力データを全てリストにセット
        Call TURNR(wkRoomRec, RoomRec_Renamed)
        Call TURNK(wkKEISANREC, KEISANREC)
        '2012/03/9
        GBL_EditVentRoom = RoomRec_Renamed.Clone

        GBL_CLREC(1) = KEISANREC

        ' フォームの消去
        frmKInpRoom.EndChildForm(True)
        Me.Close()
        Exit Sub

ErrorHandler:

        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    '
    '           換気量計算　＜温度制御による場合＞
    '**************************************************************************
    '*   機能：
    '*   返値：
    '*   備考：
    '**************************************************************************
    Private Sub KEISAN4()

        ' 画面上表示様に記憶変数に設定
        Call SETDATR(RoomRec_Renamed, wkRoomRec)
        Call SETDATK(KEISANREC, wkKEISANREC)

        ' 各計算
        Call calc()

        ' 画面表示
        Call Disp()

    End Sub
    '
    '           換気量計算　＜温度制御による場合＞
    '**************************************************************************
    '*   機能：
    '*   返値：なし
    '*   備考：
    '**************************************************************************
    Public Sub Activate_Renamed()

        ' 初回アクティブ時のみ処理
        If FrmActivateFlag <> 0 Then Exit Sub

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo4:Activate")

        ' The room record is cloned from the shared global, so edits stay local until OK publishes
        ' them.
        RoomRec_Renamed = GBL_EditVentRoom.Clone()
        KEISANREC = GBL_CLREC(1)

        Call SetRoomInf(Me, RoomRec_Renamed)
        'UPGRADE_WARNING: オブジェクト EnabledV の引数をコピー元で変更すると、コピー先で値を反映しない可能性があります。
        Call EnabledV(Me, RoomRec_Renamed.VRM.Syubetu)
        ' 計算
        Call KEISAN4()
        ' Frame1 was hidden in FormLoad and is shown only once the values are filled.
        Frame1.Visible = True
        frmACE.MDIEnabled = True
        Call Resize_Renamed()

        Application.DoEvents()
        txtHs.Focus()

        FrmActivateFlag = 1
        Exit Sub

ErrorHandler:

        AppMain.GBLDebugTrace.TraceBack()
        ' MDI input is enabled again on error as well, so the parent window stays usable.
        frmACE.MDIEnabled = True
    End Sub
    '
    '           換気量計算　＜温度制御による場合＞
    '**************************************************************************
    '*   機能：
    '*   返値：
    '*   備考：
    '**************************************************************************
    Public Sub FormLoad()
        ' The control arrays must be filled before anything below indexes picUNIT.
        Call mInitCtrlArray()
        RoomRec_Renamed.Initialize()
        wkRoomRec.Initialize()
        FrmActivateFlag = 0

        Dim ctr As Short
        Dim g(3) As System.Drawing.Graphics
        ' Slots 0 to 2 get the same airflow unit label and slot 3 a density unit label; each
        ' Graphics is disposed after drawing while the bitmap is kept for picUNIT_Paint.
        For ctr = 0 To 2
            PVT_bmp(ctr) = New System.Drawing.Bitmap(picUNIT(ctr).Width, picUNIT(ctr).Height)
            g(ctr) = System.Drawing.Graphics.FromImage(PVT_bmp(ctr))
            Using fnt As New Font("ＭＳ Ｐ明朝", 11)
                SmartPrint_.SmartPrint("m^3@/h", picUNIT(ctr), g(ctr), fnt, 5)
            End Using
            picUNIT(ctr).BorderStyle = BorderStyle.None
            g(ctr).Dispose()
            picUNIT(ctr).Invalidate()
        Next
        '
        PVT_bmp(3) = New System.Drawing.Bitmap(picUNIT(3).Width, picUNIT(3).Height)
        g(3) = System.Drawing.Graphics.FromImage(PVT_bmp(3))
        Using fnt3 As New Font("ＭＳ Ｐ明朝", 11)
            SmartPrint_.SmartPrint("[kg/m^3@]", picUNIT(3), g(3), fnt3, 5)
        End Using
        picUNIT(3).BorderStyle = BorderStyle.None
        ' Slot 3 is brought to the front, unlike the others, so no overlapping control hides its
        ' label.
        picUNIT(3).BringToFront()
        g(3).Dispose()
        picUNIT(3).Invalidate()
        Frame1.Visible = False
    End Sub
    Private Sub txtHs_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtHs.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            ' Enter applies the value at once by running the Leave logic directly, without moving
            ' focus.
            Call txtHs_Leave(txtHs, New System.EventArgs())
        End If
    End Sub
    Private Sub txtHs_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHs.Leave

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo4:txtHs_LostFocus")

        Call InputManSub.TextBoxNumInvalidRange(txtHs)        '入力クリア処理
        ' The box holds kW while DAT2 holds W; the value is converted back before recalculating.
        wkKEISANREC.DAT2 = InputManSub.kW_to_W(CDbl(txtHs.Text))


        ' 各計算
        Call calc()

        ' 画面表示
        Call Disp()
        Exit Sub

ErrorHandler:

        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    Private Sub txtt_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim index As Short = GetCtrlIndex(eventSender)
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            Call txtt_Leave(txtt(index), New System.EventArgs())
        End If
    End Sub
    Private Sub txtt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = GetCtrlIndex(eventSender)
        Dim rcd As Single
        Dim wk1 As String
        Dim wk2 As String ' ｴﾗｰﾒｯｾｰｼﾞ格納

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo4:txtt_LostFocus")

        wk2 = ""

        Call InputManSub.TextBoxNumInvalidRange(txtt(Index))        '入力クリア処理
        wk1 = Strf_.ChgVal(txtt(Index).Text)
        rcd = CSng(wk1)

        ' 表示値の再編集
        rcd = Round.AROUND(rcd, 10)

        Select Case Index
            Case 0  ' 室内許容温度（上限）
                ' The indoor limit must stay above the outdoor temperature. Example: with DAT5 =
                ' 30 and DAT6 = 20, entering 15 here sets the message, DAT5 stays 30, and Disp
                ' puts 30 back in the box.
                If wkKEISANREC.DAT6 >= rcd Then
                    wk2 = "tr＞toにしてください。"
                Else
                    wkKEISANREC.DAT5 = rcd
                End If
            Case 1  ' 導入外気温度
                If rcd >= wkKEISANREC.DAT5 Then
                    wk2 = "to＜trにしてください。"
                Else
                    wkKEISANREC.DAT6 = rcd
                End If
        End Select

        ' A message is set only on rejected input; assigning an empty string afterward clears any
        ' earlier message.
        If wk2 <> "" Then
            Beep()
        End If
        lblMessage.Text = wk2

        ' 各計算
        Call calc()

        ' 画面表示
        Call Disp()
        Exit Sub

ErrorHandler:

        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = e.KeyCode
        Dim Shift As Short = e.KeyData \ &H10000
        Dim index As Short = GetCtrlIndex(eventSender)
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            Call txtV_Leave(txtV(index), New System.EventArgs())
        End If
    End Sub
    Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = GetCtrlIndex(eventSender)
        Dim rcd As Integer
        Dim wk1 As String

        GBLDebugTrace.ZZStart("frmKankiNo4:txtV_LostFocus")

        ' The decided airflow is stored without recalculation; calc keeps it later unless the
        ' computed flow changes.
        wk1 = Strf_.ChgVal(txtV(Index).Text)
        rcd = CInt(wk1)

        ' Zero or negative entries fall back to the computed flow rounded by RoundExtention at 3,
        ' the same default calc uses.
        If rcd <= 0 Then
            If Index = 0 Then
                rcd = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            Else
                rcd = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
        End If
        If rcd > 999999 Then rcd = 999999
        Select Case Index
            Case 0
                wkRoomRec.VRM.EXKettei = rcd
            Case 1
                wkRoomRec.VRM.SAKettei = rcd
        End Select

        ' 表示
        txtV(Index).Text = Strf_.strform(rcd, 8, 0)
    End Sub
    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = GetCtrlIndex(sender)
        ' Paint can fire before FormLoad has made the bitmap, so an empty slot draws nothing.
        If PVT_bmp(Index) IsNot Nothing Then
            e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If
    End Sub
    '
    '           換気量計算　＜温度制御による場合＞
    '**************************************************************************
    '*   機能：コントロール配列の初期設定処理
    '*   返値：なし
    '*   備考：
    '**************************************************************************
    Private Sub mInitCtrlArray()

        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1
        picUNIT(2) = _picUNIT_2
        picUNIT(3) = _picUNIT_3

        txtV(0) = _txtV_0
        txtV(1) = _txtV_1
        txtt(0) = _txtt_0
        txtt(1) = _txtt_1
        fraV(0) = _fraV_0
        fraV(1) = _fraV_1

        ' Removing each handler before adding it keeps a repeated call from attaching the same
        ' handler twice, which would run each Leave calculation more than once.
        RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        '
        RemoveHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
        RemoveHandler _txtV_0.Leave, AddressOf txtV_Leave
        RemoveHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
        RemoveHandler _txtV_1.Leave, AddressOf txtV_Leave
        RemoveHandler _txtt_0.KeyDown, AddressOf txtt_KeyDown
        RemoveHandler _txtt_0.Leave, AddressOf txtt_Leave
        RemoveHandler _txtt_1.KeyDown, AddressOf txtt_KeyDown
        RemoveHandler _txtt_1.Leave, AddressOf txtt_Leave
        '
        AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint

        AddHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
        AddHandler _txtV_0.Leave, AddressOf txtV_Leave
        AddHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
        AddHandler _txtV_1.Leave, AddressOf txtV_Leave
        AddHandler _txtt_0.KeyDown, AddressOf txtt_KeyDown
        AddHandler _txtt_0.Leave, AddressOf txtt_Leave
        AddHandler _txtt_1.KeyDown, AddressOf txtt_KeyDown
        AddHandler _txtt_1.Leave, AddressOf txtt_Leave
        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub

End Class
