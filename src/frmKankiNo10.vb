' Runs a ventilation-volume calculation for a diesel generator room: up to four generator rows in
' a grid, plus two temperatures, t1 and t2, stored in Ond.DAT5 and Ond.DAT6. FormLoad must run
' first to prepare controls; then Activate_Renamed copies the shared globals into form fields, and
' KEISAN10 builds the working copies wkRoomRec and wkKEISANREC. Calc derives per-row values,
' totals and decided airflows, and Disp and DispV show them. Each grid or textbox edit updates the
' working copies and reruns Calc. OK writes the results back to the globals and notifies
' frmKInpRoom; Cancel leaves the globals untouched.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmKankiNo10

    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナによって生成されたコード "

    ''' <summary>
    ''' On WM_CREATE, clears the WS_CAPTION bits (&amp;HC00000) from the GWL_STYLE (-16) window
    ''' style, so the form is created without a title bar. The base WndProc is then called for every
    ''' message.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_CREATE As Integer = &H1

        Select Case m.Msg
            Case WM_CREATE
                Dim WndStyle As UInteger
                WndStyle = GetWindowLongW(Me.Handle, -16)
                SetWindowLongW(Me.Handle, -16, WndStyle And Not &HC00000)
        End Select
        MyBase.WndProc(m)
    End Sub

#End Region

    ''' <summary>
    ''' Reapplies layout on resize, but not while the form is still initializing. Resize_Renamed
    ''' repeats the same guard because it is also called directly from Activate_Renamed.
    ''' </summary>
    Private Sub frmKankiNo10_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo10:Form_Resize")

        If IsInitializing Then Exit Sub

        Call Resize_Renamed()

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' For each active row: DAT11 = DROUND(DAT3 / (0.33 * (t1 - t2)) + DAT5, 1) * DAT4, and DAT12 =
    ''' DAT11 - DROUND(DAT5 * DAT4, 1). Both are capped at 999999, and so are the running totals.
    ''' Example: DAT3 = 3300, t1 - t2 = 10, DAT5 = 50 and DAT4 = 2 give dK of about 1050, DAT11 =
    ''' 2100 and DAT12 = 2000. The totals go to row 4 of the grid and feed the decided airflows.
    ''' </summary>
    Private Sub Calc()
        Dim TSMQ As Integer
        Dim TSMWQ As Integer
        Dim sX As String
        Dim c As Short
        Dim k As Short

        Dim dK As Double

        TSMQ = 0
        TSMWQ = 0
        For c = 1 To CShort(KIKIMAX)
            If wkKEISANREC(c).RecATR > 0 Then
                ' When t1 does not exceed t2 the divisor would be zero or negative, so the row's
                ' results are zeroed instead of being computed.
                If Ond.DAT5 - Ond.DAT6 <= 0 Then
                    wkKEISANREC(c).DAT11 = 0
                    wkKEISANREC(c).DAT12 = 0
                Else
                    dK = wkKEISANREC(c).DAT3 / (0.33 * (Ond.DAT5 - Ond.DAT6)) + wkKEISANREC(c).DAT5
                    wkKEISANREC(c).DAT11 = CInt(DROUND(dK, 1) * wkKEISANREC(c).DAT4)
                    If wkKEISANREC(c).DAT11 > 999999 Then wkKEISANREC(c).DAT11 = 999999
                    wkKEISANREC(c).DAT12 = CInt(wkKEISANREC(c).DAT11 - DROUND(wkKEISANREC(c).DAT5 * wkKEISANREC(c).DAT4, 1))
                    If wkKEISANREC(c).DAT12 > 999999 Then wkKEISANREC(c).DAT12 = 999999
                End If
                TSMQ = TSMQ + wkKEISANREC(c).DAT11
                If TSMQ > 999999 Then TSMQ = 999999
                TSMWQ = TSMWQ + wkKEISANREC(c).DAT12
                If TSMWQ > 999999 Then TSMWQ = 999999
            End If
        Next c
        With spdTable_Sheet1
            .Cells(4, 5).Text = Strf_.strform(TSMQ, 8, 0)
            .Cells(4, 6).Text = Strf_.strform(TSMWQ, 8, 0)
        End With
        '決定風量
        With wkRoomRec
            ' Syubetu 1 or 3 uses the EX pair; 1 or 2 uses the SA pair. A decided value is
            ' replaced by the rounded computed total only when it is still zero or the computed
            ' total has changed. This keeps a value the user typed into txtV until the inputs
            ' change.
            If .VRM.Syubetu = 1 Or .VRM.Syubetu = 3 Then
                If .VRM.EXKettei = 0 Or (.VRM.EXKeisan <> TSMWQ) Then
                    .VRM.EXKeisan = TSMWQ
                    .VRM.EXKettei = RoundExtention(.VRM.EXKeisan, 3)
                End If
                If .VRM.EXKettei > 999999 Then .VRM.EXKettei = 999999
            End If
            If .VRM.Syubetu = 1 Or .VRM.Syubetu = 2 Then
                If .VRM.SAKettei = 0 Or (.VRM.SAKeisan <> TSMQ) Then
                    .VRM.SAKeisan = TSMQ
                    .VRM.SAKettei = RoundExtention(.VRM.SAKeisan, 3)
                End If
                If .VRM.SAKettei > 999999 Then .VRM.SAKettei = 999999
            End If
        End With

    End Sub

    ''' <summary>
    ''' Shows t1 and t2, redraws all KIKIMAX rows from wkKEISANREC, then the airflow labels. Nothing
    ''' is recalculated, so callers run Calc first.
    ''' </summary>
    Private Sub Disp()
        Dim I, j As Integer
        txtt(0).Text = Strf_.strform(Ond.DAT5, 5, 1)
        txtt(1).Text = Strf_.strform(Ond.DAT6, 5, 1)
        For I = 1 To CShort(KIKIMAX)
            Call Disp1Line(I)
        Next I
        Call DispV()
    End Sub

    ''' <summary>
    ''' Fills only the EX or SA controls that apply to the current Syubetu. The other pair keeps
    ''' whatever text it already had.
    ''' </summary>
    Private Sub DispV()
        With wkRoomRec
            If .VRM.Syubetu = 1 Or .VRM.Syubetu = 3 Then
                lblV(0).Text = Strf_.strform(.VRM.EXKeisan, 6, 0)
                txtV(0).Text = Strf_.strform(.VRM.EXKettei, 6, 0)
            End If
            If .VRM.Syubetu = 1 Or .VRM.Syubetu = 2 Then
                lblV(1).Text = Strf_.strform(.VRM.SAKeisan, 6, 0)
                txtV(1).Text = Strf_.strform(.VRM.SAKettei, 6, 0)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Row is 1-based into wkKEISANREC and is written to grid row Row - 1, columns 1 to 6, as one
    ''' tab-separated string. DAT3 is shown converted from W to kW.
    ''' </summary>
    Private Sub Disp1Line(ByRef Row As Integer)
        Dim DispBf As String
        Dim c As Short

        If wkKEISANREC(Row).RecATR>0 Then
            DispBf = CStr(Strf_.strform(wkKEISANREC(Row).DAT7, 6, 1)) + vbTab + CStr(Strf_.strform(InputManSub.W_to_kW(wkKEISANREC(Row).DAT3), 7, 3)) + vbTab + CStr(Strf_.strform(wkKEISANREC(Row).DAT5, 4, 0)) + vbTab + CStr(Strf_.strform(wkKEISANREC(Row).DAT4, 1, 0)) + vbTab + CStr(Strf_.strform(wkKEISANREC(Row).DAT11, 6, 0)) + vbTab + CStr(Strf_.strform(wkKEISANREC(Row).DAT12, 6, 0))
        Else
            ' For an inactive row, one tab plus four more gives six empty fields, which blanks all
            ' six columns.
            DispBf = vbTab
            For c = 1 To 4
                DispBf = DispBf + vbTab
            Next c
        End If
        spdTable.SuspendLayout()
        AppUtilForDotNet.setSPDClip(spdTable_Sheet1, Row - 1, 1, 1, 6, DispBf)
        spdTable.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Col and Row are 1-based. Col 2 sets DAT7, 3 sets DAT3 (entered in kW, stored in W), 4 sets
    ''' DAT5, and 5 sets DAT4. Negative input becomes 0, and DAT4 is forced to at least 1. Typing
    ''' into an empty row first activates it, counts it in KIKISU and gives it a default DAT4 of 1.
    ''' The row, Calc results and airflow labels are then refreshed.
    ''' </summary>
    Public Sub EditTable(ByRef Col As Integer, ByRef Row As Integer)
        Dim EditBf As Double
        EditBf = CDbl(Strf_.ChgVal((spdTable_Sheet1.Cells(Row - 1, Col - 1).Text)))
        If EditBf <= 0 Then EditBf = 0
        If wkKEISANREC(Row).RecATR<=0 Then
            KIKISU = KIKISU + 1
            wkKEISANREC(Row).RecATR = 1
            wkKEISANREC(Row).DAT4 = 1
            Call Disp1Line(Row)
        End If
        Select Case Col
            Case 2
                EditBf = DROUND(EditBf, 10)
                If EditBf > 9999.9 Then EditBf = 9999.9
                wkKEISANREC(Row).DAT7 = EditBf
            Case 3
                ' The kW value is rounded, capped at 999.999 and then converted to W, so the
                ' stored integer DAT3 is at most the W equivalent of 999.999 kW.
                EditBf = DROUND(EditBf, 1000)
                If EditBf > 999.999 Then EditBf = 999.999
                EditBf = InputManSub.kW_to_W(EditBf)
                wkKEISANREC(Row).DAT3 = CInt(EditBf)
            Case 4
                EditBf = DROUND(EditBf, 1)
                wkKEISANREC(Row).DAT5 = EditBf
            Case 5
                EditBf = DROUND(EditBf, 1)
                If EditBf < 1 Then EditBf = 1
                wkKEISANREC(Row).DAT4 = CInt(EditBf)
        End Select
        Call Calc()
        Call Disp1Line(Row)
        Call DispV()
    End Sub

    ''' <summary>
    ''' Tells the parent form the edit was abandoned. The working copies are not written back.
    ''' </summary>
    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        Call frmKInpRoom.EndChildForm(False)
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        Dim I As Short

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo10:cmdOK_Click")
        System.Windows.Forms.Application.DoEvents()

        ' And binds tighter than Or here. The check blocks on three cases: Syubetu 1 with either
        ' decided value zero, Syubetu 2 with SAKettei zero, or Syubetu 3 with EXKettei zero. The
        ' message says the screen cannot be closed because a decided airflow is zero.
        If (wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = 2 Or wkRoomRec.VRM.EXKettei = 0 And wkRoomRec.VRM.Syubetu = 3 Then
            VB.MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.Exclamation, "換気量計算")
            Exit Sub
        End If

        ' The working copies go back into RoomRec_Renamed, KEISANREC and rs first. Those, not the
        ' working copies, are what get published to the globals below.
        Call TURNR(wkRoomRec, RoomRec_Renamed)
        Call TURNKHO(wkKEISANREC, KEISANREC, Ond, rs)

        GBL_EditVentRoom = RoomRec_Renamed.Clone()
        ' KIKIMAX + 1 entries are copied, one more than the editable rows, matching the count read
        ' in Activate_Renamed.
        For I = 1 To KIKIMAX + 1
            GBL_CLREC(I) = KEISANREC(I)
        Next I

        GBL_CLNUM = rs

        Call frmKInpRoom.EndChildForm(True)
        Me.Close()

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Disables the form while the confirmation box is open and restores it on both the normal and
    ''' error paths, so the form is not left disabled.
    ''' </summary>
    Private Sub cmdDELETE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo10:cmdDELETE_Click")

        Dim ANS As Short
        Dim PT As Short

        Me.Enabled = False

        PT = spdTable_Sheet1.ActiveRowIndex + 1

        ' PT is one-based; row 5 is the total row, which cannot be deleted.
        If PT <= KIKIMAX Then
            ANS = VB.MsgBox("No." & PT & " の発電機を削除します。よろしいですか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "換気量計算［発電機室（ディーゼル）］")
            ' 1 is the OK result of the message box; DefaultButton2 makes Cancel the default.
            If ANS = 1 Then
                Call KIKIDEL(PT, wkKEISANREC, KIKISU, KIKIMAX)
                Call Calc()      '再計算
                Call Disp()        '再表示
            End If
        End If

        Me.Enabled = True

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
        Me.Enabled = True

    End Sub

    '****************************************************************
    '-　機能：参考値ボタンの処理（発電機定格出力の選択）
    '-　引数：なし
    '-　戻値：なし
    '****************************************************************
    Private Sub cmdREF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Only button index 0 opens the rating picker. It is prepared with Activate_Renamed, shown
        ' modally, and focus then returns to the grid.
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo10:cmdREF_Click")
        If Index = 0 Then
            ' frmKRHG writes the chosen rating into the active row through EditTable.
            Call frmKRHG.Activate_Renamed()
            frmKRHG.ShowDialog()
            spdTable.Focus()
        End If

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' The working copies are built before Calc reads them, and Disp shows what Calc produced. The
    ''' first row's first editable column then becomes active.
    ''' </summary>
    Private Sub KEISAN10()
        Call SETDATR(RoomRec_Renamed, wkRoomRec)
        Call Init_VCL_DATA(wkKEISANREC, KIKIMAX)
        Call SetDataKeh(KEISANREC, wkKEISANREC, Ond, rs, KIKISU)
        Call Calc()
        Call Disp()
        spdTable_Sheet1.SetActiveCell(0, 1)
    End Sub

    Public Sub Resize_Renamed()
        If IsInitializing Then Exit Sub
        ACV_Resize(Me)
    End Sub

    ''' <summary>
    ''' Runs once per FormLoad, guarded by FrmActivateFlag. KIKIMAX is fixed at 4 before anything
    ''' sizes loops with it. Room and record data are taken from the shared globals set by the
    ''' caller. The flag is set to 1 only at the end, which also enables spdTable_Change. If an
    ''' error occurs, MDIEnabled is still turned back on.
    ''' </summary>
    Public Sub Activate_Renamed()

        If FrmActivateFlag = 0 Then

            On Error GoTo ErrorHandler

            GBLDebugTrace.ZZStart("frmKankiNo10:Activate")

            KIKIMAX = 4

            ' 画面移行情報を変数に設定

            RoomRec_Renamed = GBL_EditVentRoom.Clone()
            Dim I As Short
            For I = 1 To KIKIMAX + 1
                KEISANREC(I) = GBL_CLREC(I)
            Next I
            rs = GBL_CLNUM

            Call SetRoomInf(Me, RoomRec_Renamed)
            Call EnabledV2(Me, RoomRec_Renamed.VRM.Syubetu)

            ' データを画面に設定
            '*************************************************************
            '*********************計算
            '****************************************************************
            Call KEISAN10()
            Call Resize_Renamed()
            System.Windows.Forms.Application.DoEvents()
            Frame1.Visible = True
            frmACE.MDIEnabled = True
            Call Me.Activate()
            Call spdTable.Focus()
            FrmActivateFlag = 1

        End If

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
    End Sub

    ''' <summary>
    ''' Prepares controls before Activate_Renamed. DPI scaling is applied only once per form
    ''' instance via PVTDPIResize. Both room records are reset and FrmActivateFlag is cleared so the
    ''' next activation reloads. Frame1 stays hidden until activation has filled it.
    ''' </summary>
    Public Sub FormLoad()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo10:Form_Load")

        Call mInitCtrlArray()

        If PVTDPIResize = False Then
            AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If

        Call RoomRec_Renamed.Initialize()
        Call wkRoomRec.Initialize()
        FrmActivateFlag = 0
        Me.Frame1.Visible = False

        ' Each unit label is rendered once into a bitmap kept in PVT_bmp, which picUNIT_Paint
        ' redraws. Indexes 0 to 3 get the plain unit at size 11; indexes 4 to 6 get the bracketed
        ' unit at size 10, and index 7 at size 11.
        Dim hGrpGrf(7) As Graphics
        Dim j As Short
        For j = 0 To 3
            PVT_bmp(j) = New System.Drawing.Bitmap(Me.picUNIT(j).Width, Me.picUNIT(j).Height)
            hGrpGrf(j) = Graphics.FromImage(PVT_bmp(j))
            Using unitFont As New System.Drawing.Font("ＭＳ Ｐ明朝", 11)
                SmartPrint_.SmartPrint("m^3@/h", Me.picUNIT(j), hGrpGrf(j), unitFont, 5)
            End Using
            Me.picUNIT(j).BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.picUNIT(j).BringToFront()
            hGrpGrf(j).Dispose()
            Me.picUNIT(j).Invalidate()
        Next j

        For j = 4 To 7
            PVT_bmp(j) = New System.Drawing.Bitmap(Me.picUNIT(j).Width, Me.picUNIT(j).Height)
            hGrpGrf(j) = Graphics.FromImage(PVT_bmp(j))
            Dim FontSize As Short = IIf(j < 7, 10, 11)
            Using unitFont As New System.Drawing.Font("ＭＳ Ｐ明朝", FontSize)
                SmartPrint_.SmartPrint("[m^3@/h]", Me.picUNIT(j), hGrpGrf(j), unitFont, 5)
            End Using
            Me.picUNIT(j).BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.picUNIT(j).BringToFront()
            hGrpGrf(j).Dispose()
            Me.picUNIT(j).Invalidate()
        Next j

        ' Column 0 and the total row's input columns get the control colour. Computed columns 5
        ' and 6 are highlighted on both the data rows and the total row.
        Me.spdTable_Sheet1.Cells(0, 0, 3, 0).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells(0, 5, 3, 6).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&H80FFFF))
        Me.spdTable_Sheet1.Cells(4, 0, 4, 4).BackColor = System.Drawing.SystemColors.Control
        Me.spdTable_Sheet1.Cells(4, 5, 4, 6).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&H80FFFF))

        Call frmKRHG.FormLoad()
        Call frmKRHG.Hide()

        AppUtilForDotNet.setSPDDefaultCursor(spdTable)
        ' Columns 0, 5 and 6 and all of total row 4 are locked, so only input columns 1 to 4 of
        ' rows 0 to 3 reach EditTable.
        AppUtilForDotNet.setSPDInpStructLock(spdTable_Sheet1, 5)
        AppUtilForDotNet.setSPDInpStructLock(spdTable_Sheet1, 6)
        AppUtilForDotNet.setSPDInpStructLock(spdTable_Sheet1, 0)
        spdTable_Sheet1.Cells(4, 0, 4, 6).Locked = True

        AppUtilForDotNet.setSPDInputMap(spdTable)
        Call spdSub.setSPDInputMapLRKey(spdTable)

        AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Also closes the helper picker form and clears the grid, so no stale rows remain if the form
    ''' is shown again.
    ''' </summary>
    Private Sub frmKankiNo10_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmKRHG.Close()
        Call spdTable.SuspendLayout()
        Call spdTable_Sheet1.ClearRange(0, 0, spdTable_Sheet1.RowCount, spdTable_Sheet1.ColumnCount, True)
        Call spdTable.ResumeLayout()
    End Sub

    ''' <summary>
    ''' GotFocus and LostFocus both keep normal operation mode with whole-row selection and differ
    ''' only in the arguments passed to gSetSpdFocusLine.
    ''' </summary>
    Private Sub spdTable_GotFocus(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdTable.GotFocus
        spdTable_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.Normal
        spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Rows
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
        gSetSpdFocusLine(sender, 2, True)
    End Sub

    Private Sub spdTable_LeaveCell(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdTable.LeaveCell
        Call spd_LeaveCell(spdTable, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdTable_LostFocus(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdTable.LostFocus
        spdTable_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.Normal
        spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Rows
        gSetSpdFocusLine(sender, 1, False)
    End Sub

    ''' <summary>
    ''' Enter (key code 13) runs the same validation as leaving the box.
    ''' </summary>
    Private Sub txtt_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        If KeyCode = 13 Then txtt_Leave(txtt(Index), New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Index 0 is t1 and index 1 is t2, and t1 must stay above t2. Example: with t2 = 30, entering
    ''' 25 for t1 is refused, beeps and shows a message, and Ond.DAT5 keeps its old value. Calc and
    ''' Disp run in every case, so the box is rewritten with the stored value. Non-numeric text
    ''' makes CSng fail and goes to the error handler.
    ''' </summary>
    Private Sub txtt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo10:txtt_LostFocus")

        Dim sMsg As String
        Dim KENErr As Object
        sMsg = ""
        KENErr = InputManSub.TextBoxNumInvalidRange(txtt(Index))
        Dim t As Single
        t = CSng(txtt(Index).Text)
        t = AROUND(t, 10)
        Select Case Index
            Case 0
                If Ond.DAT6 >= t Then
                    sMsg = "t1＞t2にしてください。"
                Else
                    Ond.DAT5 = t
                End If
            Case 1
                If t >= Ond.DAT5 Then
                    sMsg = "t2＜t1にしてください。"
                Else
                    Ond.DAT6 = t
                End If
        End Select
        If sMsg <> "" Then Beep()
        lblMessage.Text = sMsg
        Call Calc()
        Call Disp()

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Enter (key code 13) runs the same commit as leaving the box.
    ''' </summary>
    Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        If KeyCode = 13 Then txtV_Leave(txtV(Index), New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Index 0 sets EXKettei and index 1 sets SAKettei. A blank, zero or negative entry falls back
    ''' to the rounded computed value; anything above 999999 is capped. The cleaned value is written
    ''' back into the box.
    ''' </summary>
    Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

        GBLDebugTrace.ZZStart("frmKankiNo10:txtV_LostFocus")

        Dim TYPV As Integer
        TYPV = CInt(Strf_.ChgVal(txtV(Index).Text))

        If TYPV <= 0 Then
            With wkRoomRec
                If Index = 0 Then
                    TYPV = RoundExtention(.VRM.EXKeisan, 3)
                Else
                    TYPV = RoundExtention(.VRM.SAKeisan, 3)
                End If
            End With
        End If
        If TYPV > 999999 Then TYPV = 999999
        Select Case Index
            Case 0
                wkRoomRec.VRM.EXKettei = TYPV
            Case 1
                wkRoomRec.VRM.SAKettei = TYPV
        End Select
        txtV(Index).Text = Strf_.strform(TYPV, 8, 0)
    End Sub

    ''' <summary>
    ''' Ignored until Activate_Renamed has finished, and for any row outside data rows 0 to 3. Sheet
    ''' indexes are shifted to the 1-based form EditTable expects.
    ''' </summary>
    Private Sub spdTable_Change(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdTable.Change
        If FrmActivateFlag <> 1 Then Exit Sub

        GBLDebugTrace.ZZStart("frmKankiNo10:spdTable_Change")

        If eventArgs.Row < 0 Or eventArgs.Row > 3 Then Exit Sub
        Call EditTable(eventArgs.Column + 1, eventArgs.Row + 1)
    End Sub

    ''' <summary>
    ''' IME is switched off around editing and key handling so the grid accepts plain numeric
    ''' typing.
    ''' </summary>
    Private Sub spdTable_EditModeOff(ByVal sender As Object, ByVal e As EventArgs) Handles spdTable.EditModeOff
        spd_CRPress(spdTable)
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdTable_EditModeOn(ByVal sender As Object, ByVal e As EventArgs) Handles spdTable.EditModeOn
        spdTable.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    ''' <summary>
    ''' Draws the pre-rendered unit bitmap; before FormLoad creates it, nothing is drawn.
    ''' </summary>
    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(sender)
        If Me.PVT_bmp(Index) IsNot Nothing Then
            e.Graphics.DrawImage(Me.PVT_bmp(Index), 0, 0, Me.PVT_bmp(Index).Width, Me.PVT_bmp(Index).Height)
        End If
    End Sub

    Private Sub spdTable_PreviewKeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spdTable.PreviewKeyDown

        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZEnt("spdKRoom_PreviewKeyDown")

        Call spd_PreviewKeyDown(sender, eventArgs)
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub
End Class
