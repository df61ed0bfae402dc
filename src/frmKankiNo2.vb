' Works out a room's ventilation air volume from a per-person rate times either a number of people
' or an occupant density times floor area. Activate_Renamed clones the shared room record
' (GBL_EditVentRoom) into RoomRec_Renamed. KEISAN2 copies that into the working record wkRoomRec,
' which the edit handlers change before calling calc and then Disp. calc derives the calculated
' and decided volumes for the EX and/or SA side chosen by Syubetu, and Disp writes them back to
' the controls. OK copies the working values back into the shared record and closes through
' frmKInpRoom.EndChildForm, while Cancel closes without copying.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Friend Class frmKankiNo2
    Inherits System.Windows.Forms.Form
    '-----------------------------------------------------------------------
    ' 機能      : 換気量計算[人員による場合]
    '
    ' 返り値    : なし
    '
    ' 履歴      : 新規作成  1996/02
    '           : V2.0      1996/04
    '-----------------------------------------------------------------------

    Private FrmActivateFlag As Short
    ''' <summary>
    ''' Snapshot of GBL_EditVentRoom taken on activation; it is only written back to the shared
    ''' record when OK is pressed.
    ''' </summary>
    Private RoomRec_Renamed As RoomConditionRec
    ''' <summary>
    ''' Working copy that every edit handler changes and that calc and Disp read.
    ''' </summary>
    Private wkRoomRec As RoomConditionRec
    ''' <summary>
    ''' 0 when the room's Cond is 0 or 2, 1 when it is 1 or 3; set in KEISAN2 and used to decide
    ''' which inputs are editable and how much OK copies back.
    ''' </summary>
    Private MECH As Short
    ''' <summary>
    ''' Four unit-label bitmaps drawn once in FormLoad and blitted by picUNIT_Paint.
    ''' </summary>
    Private PVT_bmp(3) As Bitmap

    Private IsInitializing As Boolean

    Private Sub frmKankiNo2_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler
        With GBLDebugTrace
            Call .ZZStart("frmKankiNo2:Form_Resize")
        End With
        ' Resizing during construction is skipped because the controls laid out by ACV_Resize may
        ' not exist yet.
        If IsInitializing Then Exit Sub
        Call Me.Resize_Renamed()
        Exit Sub
ErrorHandler: 
        Call GBLDebugTrace.TraceBack()
    End Sub

    Private Sub calc()
        Dim Vwork As Double
        Dim V As Integer
        Dim GAIKI As Single
        GAIKI = wkRoomRec.VRM.GAIKI
        ' Calckind 0 multiplies the rate by the person count; any other value multiplies it by
        ' density and floor area. Example: GAIKI 30 with 10 people gives 300, and GAIKI 30 with
        ' density 0.2 on area 50 also gives 300.
        If (wkRoomRec.VRM.Calckind = 0) Then
            Vwork = GAIKI * wkRoomRec.ACN.NHITO
        Else
            Vwork = GAIKI * wkRoomRec.ACN.MITSUDO * wkRoomRec.ROOM.MENSEKI
        End If
        ' The raw product is clamped first so that the rounded value still fits the Integer V.
        If (Vwork > 9999999#) Then
            Vwork = 9999999.0#
        End If
        V = DROUND(Vwork, 1.0#)
        ' 999999 is the largest value the six-digit display can show.
        If (V > 999999) Then
            V = 999999
        End If
        If (wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3) Then
            ' A decided value is replaced only when it is still zero or the calculated value has
            ' changed. A value typed into txtV therefore survives recalculation while the inputs
            ' stay the same.
            If (wkRoomRec.VRM.EXKettei = 0) Or (wkRoomRec.VRM.EXKeisan <> V) Then
                wkRoomRec.VRM.EXKeisan = V
                wkRoomRec.VRM.EXKettei = RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            End If
            If (wkRoomRec.VRM.EXKettei > 999999) Then
                wkRoomRec.VRM.EXKettei = 999999
            End If
        End If
        ' Syubetu 1 updates both sides, 3 updates only EX and 2 updates only SA.
        If (wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2) Then
            If (wkRoomRec.VRM.SAKettei = 0) Or (wkRoomRec.VRM.SAKeisan <> V) Then
                wkRoomRec.VRM.SAKeisan = V
                wkRoomRec.VRM.SAKettei = RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
            If (wkRoomRec.VRM.SAKettei > 999999) Then
                wkRoomRec.VRM.SAKettei = 999999
            End If
        End If
        lblV.Text = Strf_.strform(V, 6, 0)
    End Sub

    Private Sub Disp()
        ' The flag is dropped to 0 while controls are set, so that setting optCalcKind.Checked
        ' below does not re-enter optCalcKind_CheckedChanged, which exits unless the flag is 1.
        FrmActivateFlag = 0
        ' For MECH 1 the enabling is left as KEISAN2 set it. Only the floating case switches
        ' between the person-count box and the density box (with its reference button).
        If MECH = 0 Then
            If (wkRoomRec.VRM.Calckind = 0) Then
                txtN(0).Enabled = True
                txtN(1).Enabled = False
                cmdREF.Enabled = False
                txtN(0).BackColor = System.Drawing.SystemColors.Window
                txtN(1).BackColor = System.Drawing.SystemColors.Control
            Else
                txtN(0).Enabled = False
                txtN(1).Enabled = True
                cmdREF.Enabled = True
                txtN(0).BackColor = System.Drawing.SystemColors.Control
                txtN(1).BackColor = System.Drawing.SystemColors.Window
            End If
        End If

        optCalcKind(wkRoomRec.VRM.Calckind).Checked = True
        txtK.Text = Strf_.strform(wkRoomRec.VRM.GAIKI, 6, 2)
        txtN(0).Text = Strf_.strform(wkRoomRec.ACN.NHITO, 4, 0)
        lblA.Text = Strf_.strform(wkRoomRec.ROOM.MENSEKI, 6, 1)
        txtN(1).Text = Strf_.strform(wkRoomRec.ACN.MITSUDO, 6, 2)

        ' Decided-volume boxes are refreshed only for the sides that Syubetu makes active.
        If (wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3) Then
            txtV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKettei, 6, 0)
        End If
        If (wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2) Then
            txtV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKettei, 6, 0)
        End If

        FrmActivateFlag = 1
    End Sub

    Public Sub Resize_Renamed()
        If IsInitializing Then Exit Sub
        Call ACV_Resize(Me)
    End Sub

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        With GBLDebugTrace
            Call .ZZStart("frmKankiNo2:cmdCANCEL_Click")
        End With
        ' The parent is told the edit was abandoned; RoomRec_Renamed is not copied back.
        Call frmKInpRoom.EndChildForm(False)
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler
        With GBLDebugTrace
            Call .ZZStart("frmKankiNo2:cmdOK_Click")
        End With
        System.Windows.Forms.Application.DoEvents()
        ' OK is refused while any decided volume on an active side is zero: both sides for Syubetu
        ' 1, SA for 2 and EX for 3.
        If ((wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = 2) Or (wkRoomRec.VRM.EXKettei = 0 And wkRoomRec.VRM.Syubetu = 3) Then
            Call MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "換気量計算")
            Exit Sub
        End If

        ' In the floating case the whole working record is copied back with TURNR. In the fixed
        ' case only the EX/SA volumes for the active sides and the ROOM part are copied, and
        ' inactive sides are zeroed.
        If MECH = 0 Then
            Call TURNR(wkRoomRec, RoomRec_Renamed)
        Else
            If (wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3) Then
                RoomRec_Renamed.VRM.EXKeisan = wkRoomRec.VRM.EXKeisan
                RoomRec_Renamed.VRM.EXKettei = wkRoomRec.VRM.EXKettei
            Else
                RoomRec_Renamed.VRM.EXKeisan = 0
                RoomRec_Renamed.VRM.EXKettei = 0
            End If

            If (wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2) Then
                RoomRec_Renamed.VRM.SAKeisan = wkRoomRec.VRM.SAKeisan
                RoomRec_Renamed.VRM.SAKettei = wkRoomRec.VRM.SAKettei
            Else
                RoomRec_Renamed.VRM.SAKeisan = 0
                RoomRec_Renamed.VRM.SAKettei = 0
            End If

            RoomRec_Renamed.ROOM = wkRoomRec.ROOM
        End If

        ' The rate and calculation kind are copied back in both cases.
        RoomRec_Renamed.VRM.GAIKI = wkRoomRec.VRM.GAIKI
        RoomRec_Renamed.VRM.Calckind = wkRoomRec.VRM.Calckind

        ' A clone is published so the shared record does not share the form's copy.
        GBL_EditVentRoom = RoomRec_Renamed.Clone

        Call frmKInpRoom.EndChildForm(True)
        Me.Close()
        Exit Sub
ErrorHandler: 
        Call GBLDebugTrace.TraceBack()
    End Sub

    Public Sub Activate_Renamed()
        ' Activation setup runs only while the flag is still 0 after FormLoad, so later
        ' activations of the same form do nothing.
        If FrmActivateFlag <> 0 Then Exit Sub
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            Call .ZZStart("frmKankiNo2:Activate")
        End With

        RoomRec_Renamed = GBL_EditVentRoom.Clone

        Call SetRoomInf(Me, RoomRec_Renamed)
        Call EnabledV(Me, RoomRec_Renamed.VRM.Syubetu)

        Dim NLIM As Double
        ' The person-count upper limit is about 9.99 people per unit area, truncated and clamped
        ' to 1..9999. Example: area 20 gives Int(199.8) = 199.
        NLIM = Int(RoomRec_Renamed.ROOM.MENSEKI * 9.99#)
        If NLIM < 1 Then NLIM = 1
        If NLIM > 9999 Then NLIM = 9999
        ' The tag string carries the limits shown in the neighbouring range label, and the
        ' validation helper reads it from there.
        txtN(0).Tag = "4,0,1," & Strf_.strform(NLIM, 4, 0)
        lblKNo2(7).Text = "(1 ～ " & Strf_.strform(NLIM, 4, 0) & ")"

        Dim MLIM As Double
        ' The density limit is derived from the person limit. Example: 199 / 20 = 9.95, kept
        ' within 0.01..9.99. An area of zero or less gives no meaningful limit here.
        MLIM = NLIM / RoomRec_Renamed.ROOM.MENSEKI
        MLIM = DROUND(MLIM, 100.0#)
        If MLIM < 0.01 Then MLIM = 0.01
        If MLIM > 9.99 Then MLIM = 9.99
        txtN(1).Tag = "4,2,0.01," & Strf_.strform(MLIM, 4, 2)
        lblKNo2(8).Text = "(0.01 ～ " & Strf_.strform(MLIM, 4, 2) & ")"

        ' KEISAN2 has to run after the limits are set and before the panel is shown, because it
        ' fills every control through calc and Disp.
        Call KEISAN2()

        'システムコマンドを有効にする前にウィンドウをリサイズ(2008/5/19)
        Call Resize_Renamed()

        'システムコマンドを有効にするコード"を一番最後に(2008/5/14)
        System.Windows.Forms.Application.DoEvents()
        ' The input panel hidden in FormLoad is shown only once the values are in place, and the
        ' MDI parent is re-enabled.
        Picture2.Visible = True
        frmACE.MDIEnabled = True
        Me.Activate()

        FrmActivateFlag = 1
        Exit Sub
ErrorHandler: 
        Call GBLDebugTrace.TraceBack()
        ' The MDI parent is re-enabled on failure too, so the application is not left disabled.
        frmACE.MDIEnabled = True
    End Sub

    Private Sub cmdREF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdREF.Click
        With GBLDebugTrace
            Call .ZZStart("frmKankiNo3:cmdREF_Click")
        End With

        ' Opens the reference dialog modally with OwnerForm 2 and puts focus back in the density
        ' box afterwards.
        frmKRhito.gblsExecActivated = False
        frmKRhito.FormLoad()
        frmKRhito.OwnerForm = 2
        frmKRhito.ShowDialog()
        txtN(1).Focus()
    End Sub
    Public Sub FormLoad()
        Dim i As Short
        Dim graph(3) As System.Drawing.Graphics

        With GBLDebugTrace
            Call .ZZStart("frmKankiNo2:Form_Load")
        End With

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' コントロール配列設定 Form_Load
        Call mInitCtrlArray()
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        RoomRec_Renamed.Initialize()
        ' Both records and the flag are reset so that the following Activate_Renamed performs its
        ' one-time setup.
        wkRoomRec.Initialize()
        FrmActivateFlag = 0

        For i = 0 To 2
            ' Any earlier bitmap is disposed before it is replaced, so calling FormLoad again does
            ' not keep old images alive.
            If PVT_bmp(i) IsNot Nothing Then PVT_bmp(i).Dispose()
            PVT_bmp(i) = New Bitmap(picUNIT(i).Width, picUNIT(i).Height)
            graph(i) = System.Drawing.Graphics.FromImage(PVT_bmp(i))
            Using unitFont As New Font("ＭＳ Ｐ明朝", 11)
                ' The first three pictures get the volume-per-hour unit and the fourth gets the
                ' per-person unit. The text is drawn into the bitmap once and shown by
                ' picUNIT_Paint.
                SmartPrint_.SmartPrint("m^3@/h", picUNIT(i), graph(i), unitFont, 5)
            End Using
            picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
            graph(i).Dispose()
            picUNIT(i).Invalidate()
        Next i

        If PVT_bmp(3) IsNot Nothing Then PVT_bmp(3).Dispose()
        PVT_bmp(3) = New Bitmap(picUNIT(3).Width, picUNIT(3).Height)
        graph(3) = System.Drawing.Graphics.FromImage(PVT_bmp(3))
        Using unitFont As New Font("ＭＳ Ｐ明朝", 11)
            SmartPrint_.SmartPrint("m^3@/(h・人)", picUNIT(3), graph(3), unitFont, 5)
        End Using
        picUNIT(3).BorderStyle = System.Windows.Forms.BorderStyle.None
        graph(3).Dispose()
        picUNIT(3).Invalidate()

        ' Hidden until Activate_Renamed has filled the controls.
        Picture2.Visible = False

    End Sub

    Private Sub KEISAN2()
        'グローバルの室データをフォーム内のスタティック室データに設定
        Call SETDATR(RoomRec_Renamed, wkRoomRec)
        ' A rate of zero or less is replaced by the default of 30.
        If (wkRoomRec.VRM.GAIKI <= 0) Then wkRoomRec.VRM.GAIKI = 30

        ' Cond 0 and 2 make both inputs editable (MECH 0). Cond 1 and 3 disable the panel and grey
        ' both boxes (MECH 1).
        If RoomRec_Renamed.Cond = 0 Or RoomRec_Renamed.Cond = 2 Then
            ' 浮動循環 浮動給気
            MECH = 0
            Picture2.Enabled = True
            txtN(0).BackColor = System.Drawing.SystemColors.Window
            txtN(1).BackColor = System.Drawing.SystemColors.Window
            cmdREF.Enabled = True
        ElseIf RoomRec_Renamed.Cond = 1 Or RoomRec_Renamed.Cond = 3 Then
            ' 固定循環 固定給気
            MECH = 1
            Picture2.Enabled = False
            txtN(0).BackColor = System.Drawing.SystemColors.Control
            txtN(1).BackColor = System.Drawing.SystemColors.Control
            cmdREF.Enabled = False
        End If

        If RoomRec_Renamed.Cond = 0 Or RoomRec_Renamed.Cond = 2 Then
            ' 浮動 循環 給気
            If wkRoomRec.VRM.Calckind = 0 Then
                ' Floating rooms derive whichever of density and person count is not the input.
                ' Example: 12 people on area 40 gives density 0.3. An area of zero or less gives
                ' density 0.
                If (wkRoomRec.ROOM.MENSEKI <= 0) Then
                    wkRoomRec.ACN.MITSUDO = 0
                Else
                    wkRoomRec.ACN.MITSUDO = AROUND(wkRoomRec.ACN.NHITO / wkRoomRec.ROOM.MENSEKI, 100)
                End If
            Else
                wkRoomRec.ACN.NHITO = AROUND(wkRoomRec.ACN.MITSUDO * wkRoomRec.ROOM.MENSEKI, 1)
            End If
        ElseIf RoomRec_Renamed.Cond = 1 Or RoomRec_Renamed.Cond = 3 Then
            ' 固定 循環 給気
            If wkRoomRec.ACN.MITSUDO <= 0 Then
                ' 初めての時
                If (RoomRec_Renamed.Cond = 1) Then wkRoomRec.VRM.Calckind = 0
                If (wkRoomRec.ROOM.MENSEKI <= 0) Then
                    wkRoomRec.ACN.MITSUDO = 0
                Else
                    wkRoomRec.ACN.MITSUDO = AROUND(wkRoomRec.ACN.NHITO / wkRoomRec.ROOM.MENSEKI, 100)
                End If
            Else
                If (RoomRec_Renamed.Cond = 1) Then wkRoomRec.VRM.Calckind = 1
                wkRoomRec.ACN.NHITO = AROUND(wkRoomRec.ACN.MITSUDO * wkRoomRec.ROOM.MENSEKI, 1)
            End If
        End If
        ' calc must come before Disp so that the decided volumes shown are the ones just computed.
        Call calc()
        Call Disp()
    End Sub

    Private Sub optCalcKind_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If eventSender.Checked Then
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
            ' Ignored while Disp itself is checking the buttons (flag not 1).
            If FrmActivateFlag <> 1 Then Exit Sub

            If optCalcKind(Index).Checked Then wkRoomRec.VRM.Calckind = Index

            If MECH = 0 Then
                If (wkRoomRec.VRM.Calckind = 0) Then
                    txtN(0).Enabled = True
                    txtN(1).Enabled = False
                    cmdREF.Enabled = False
                    txtN(0).BackColor = System.Drawing.SystemColors.Window
                    txtN(1).BackColor = System.Drawing.SystemColors.Control
                Else
                    txtN(0).Enabled = False
                    txtN(1).Enabled = True
                    cmdREF.Enabled = True
                    txtN(0).BackColor = System.Drawing.SystemColors.Control
                    txtN(1).BackColor = System.Drawing.SystemColors.Window
                End If
            End If
            ' The rate box is re-read, so calc and Disp run for the newly chosen mode.
            txtK_Leave(txtK, New System.EventArgs())
        End If
    End Sub

    Private Sub txtK_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtK.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' Pressing Enter has the same effect as leaving the box.
        If KeyCode = System.Windows.Forms.Keys.Return Then txtK_Leave(txtK, New System.EventArgs())
    End Sub

    Private Sub txtK_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtK.Leave
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' 未入力の場合エラーを表示
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim KeisanFlg As Object
        Dim work As Single
        KeisanFlg = TextBoxNumInvalidRange(txtK)
        ' The text converts implicitly under Option Strict Off and is rounded with AROUND to the
        ' two-decimal precision shown in the box.
        work = txtK.Text
        work = AROUND(work, 100)
        wkRoomRec.VRM.GAIKI = work

        Call calc()
        Call Disp()
    End Sub

    Private Sub txtN_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        If KeyCode = System.Windows.Forms.Keys.Return Then txtN_Leave(txtN(Index), New System.EventArgs())
    End Sub

    Public Sub txtN_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = GetObjectIndex(eventSender.Name)
        On Error GoTo ErrorHandler
        With GBLDebugTrace
            Call .ZZStart("frmKankiNo2:txtN_LostFocus")
        End With
        Dim KeisanFlg As Object
        Dim work, workV As Single
        KeisanFlg = TextBoxNumInvalidRange(txtN(Index))
        work = txtN(Index).Text
        ' Index 0 is the person count and index 1 is the density. Each derives the other and caps
        ' it. Example: area 10 with 150 people gives density 15, which is capped to 9.99, and the
        ' person count is then recomputed from 99.9.
        If Index = 0 Then
            work = AROUND(work, 1)
            wkRoomRec.ACN.NHITO = work
            workV = wkRoomRec.ACN.NHITO / wkRoomRec.ROOM.MENSEKI
            workV = AROUND(workV, 100)
            If workV > 9.99 Then
                workV = 9.99
                work = workV * wkRoomRec.ROOM.MENSEKI
                work = AROUND(work, 1)
                wkRoomRec.ACN.NHITO = work
            End If
            wkRoomRec.ACN.MITSUDO = workV
        Else
            work = AROUND(work, 100)
            wkRoomRec.ACN.MITSUDO = work
            workV = wkRoomRec.ACN.MITSUDO * wkRoomRec.ROOM.MENSEKI
            workV = AROUND(workV, 1)
            ' A derived person count above 9999 is capped, and the density is then recomputed from
            ' the cap so the two stay consistent.
            If workV > 9999 Then
                workV = 9999
                work = workV / wkRoomRec.ROOM.MENSEKI
                work = AROUND(work, 100)
                wkRoomRec.ACN.MITSUDO = work
            End If
            wkRoomRec.ACN.NHITO = workV
        End If
        Call calc()
        Call Disp()
        Exit Sub
ErrorHandler: 
        Call GBLDebugTrace.TraceBack()
    End Sub

    Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        If KeyCode = System.Windows.Forms.Keys.Return Then txtV_Leave(txtV(Index), New System.EventArgs())
    End Sub

    Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = GetCtrlIndex(eventSender)
        With GBLDebugTrace
            Call .ZZStart("frmKankiNo2:txtV_LostFocus")
        End With
        Dim V As Integer

        ' An empty or non-positive entry falls back to the calculated volume for that side passed
        ' through RoundExtention, as calc does.
        Dim X As Integer = ChgVal(txtV(Index).Text)
        If X <= 0 Then
            If Index = 0 Then
                X = RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            Else
                X = RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
        End If

        V = X
        If (V > 999999) Then V = 999999

        ' Index 0 is the EX decided volume and 1 is SA. Only Disp follows, because recalculating
        ' would not replace a decided value whose calculated value is unchanged.
        Select Case Index
            Case 0
                wkRoomRec.VRM.EXKettei = V
            Case 1
                wkRoomRec.VRM.SAKettei = V
        End Select

        Call Disp()
    End Sub

    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = GetCtrlIndex(sender)
        If PVT_bmp(Index) IsNot Nothing Then
            ' The stored unit bitmap is redrawn on each paint, since the text was rendered only
            ' once.
            e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If
    End Sub

    Private Sub mInitCtrlArray()
        With GBLDebugTrace
            Call .ZZEnt("mInitCtrlArray")
        End With
        ' The designer controls are gathered into indexed arrays so the handlers can share code by
        ' index.
        lblKNo2(1) = _lblKNo2_1
        lblKNo2(4) = _lblKNo2_4
        lblKNo2(6) = _lblKNo2_6
        lblKNo2(7) = _lblKNo2_7
        lblKNo2(8) = _lblKNo2_8
        lblKNo2(9) = _lblKNo2_9
        lblKNo2(11) = _lblKNo2_11
        lblKNo2(14) = _lblKNo2_14
        lblKNo2(15) = _lblKNo2_15
        lblKNo2(16) = _lblKNo2_16

        optCalcKind(0) = _optCalcKind_0
        optCalcKind(1) = _optCalcKind_1

        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1
        picUNIT(2) = _picUNIT_2
        picUNIT(3) = _picUNIT_3

        txtN(0) = _txtN_0
        txtN(1) = _txtN_1

        txtV(0) = _txtV_0
        txtV(1) = _txtV_1

        fraV(0) = _fraV_0
        fraV(1) = _fraV_1

        ' Handlers are removed before being added so that repeated FormLoad calls do not attach
        ' them twice.
        RemoveHandler _optCalcKind_0.CheckedChanged, AddressOf optCalcKind_CheckedChanged
        RemoveHandler _optCalcKind_1.CheckedChanged, AddressOf optCalcKind_CheckedChanged
        RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        RemoveHandler _txtN_0.KeyDown, AddressOf txtN_KeyDown
        RemoveHandler _txtN_0.Leave, AddressOf txtN_Leave
        RemoveHandler _txtN_1.KeyDown, AddressOf txtN_KeyDown
        RemoveHandler _txtN_1.Leave, AddressOf txtN_Leave
        RemoveHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
        RemoveHandler _txtV_0.Leave, AddressOf txtV_Leave
        RemoveHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
        RemoveHandler _txtV_1.Leave, AddressOf txtV_Leave

        AddHandler _optCalcKind_0.CheckedChanged, AddressOf optCalcKind_CheckedChanged
        AddHandler _optCalcKind_1.CheckedChanged, AddressOf optCalcKind_CheckedChanged
        AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        AddHandler _txtN_0.KeyDown, AddressOf txtN_KeyDown
        AddHandler _txtN_0.Leave, AddressOf txtN_Leave
        AddHandler _txtN_1.KeyDown, AddressOf txtN_KeyDown
        AddHandler _txtN_1.Leave, AddressOf txtN_Leave
        AddHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
        AddHandler _txtV_0.Leave, AddressOf txtV_Leave
        AddHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
        AddHandler _txtV_1.Leave, AddressOf txtV_Leave

        With GBLDebugTrace
            Call .ZZExit("mInitCtrlArray")
        End With
    End Sub

    <DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=CharSet.Auto)> _
    Overloads Shared Function GetWindowLongW(ByVal hWnd As System.IntPtr, ByVal nIndex As Integer) As Integer
    End Function
    <DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=CharSet.Auto)> _
    Overloads Shared Function SetWindowLongW(ByVal hWnd As System.IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            ' In the Win32 API, message &H1 is WM_CREATE, index -16 is GWL_STYLE and &HC00000 is
            ' WS_CAPTION. Clearing those bits as the window is created leaves the form without a
            ' title bar.
            Case &H1
                Dim exstyle As UInteger = GetWindowLongW(Me.Handle, (-16))
                SetWindowLongW(Me.Handle, (-16), (exstyle And Not &HC00000))
        End Select
        MyBase.WndProc(m)
    End Sub
End Class
