' Computes a room's ventilation airflow from up to four rows of equipment data entered in a
' spreadsheet grid, plus an extra heat value and two temperatures t1 and t2. FormLoad wires up the
' control arrays and the grid; Activate_Renamed then copies the global room record and equipment
' records into this form's fields and calls KEISAN13, which builds working copies, runs calc and
' shows the results. Every edit (grid cell, heat box, temperature boxes) writes into the working
' copies wkKEISANREC, Ond and wkRoomRec, then reruns calc and redraws. OK copies the working data
' back to the globals and ends the child form with True; Cancel ends it with False and discards
' the edits.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Partial Friend Class frmKankiNo13
    Inherits System.Windows.Forms.Form
    '
    '   換気量計算フォーム　（１３）　エレベータ機械室（油圧式）
    '

#Region "Windows API, Const"
    ''' <summary>
    ''' Win32 style accessors, used only in WndProc to strip the title bar from the window style.
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto)> _
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function
    <DllImport("user32.dll", CharSet:=CharSet.Auto)> _
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
    ''' <summary>
    ''' WM_CREATE arrives once, as the native window is created, so the style change below happens
    ''' before the window is first shown.
    ''' </summary>
    Const WM_CREATE As Integer = 1
    Const GWL_STYLE As Integer = -16
    Const WS_CAPTION As ULong = &HC00000UL
#End Region

#Region "FORM内 配列　定義"
    ''' <summary>
    ''' Control arrays are empty until mInitCtrlArray fills them from the designer's single
    ''' controls; any code that indexes them before FormLoad finds Nothing.
    ''' </summary>
    Public lblV(1) As System.Windows.Forms.Label 'Dimension变更 Upgrade Specialist 
    Public picUNIT(4) As System.Windows.Forms.PictureBox 'Dimension变更 Upgrade Specialist 
    Public txtV(1) As System.Windows.Forms.TextBox 'Dimension变更 Upgrade Specialist 
    Public txtt(1) As System.Windows.Forms.TextBox 'Dimension变更 Upgrade Specialist 
    Public fraV(1) As System.Windows.Forms.GroupBox 'Dimension变更 Upgrade Specialist 
#End Region

#Region "定数 定義"
    ''' <summary>
    ''' One-shot guard: Activate_Renamed does its setup only while this is 0, and spdTable_Change
    ''' ignores grid changes until it is 1, so that filling the grid during setup does not trigger
    ''' recalculation.
    ''' </summary>
    Private FrmActivateFlag As Short ' アクティベート済みフラグ（0:未 1済）
#End Region

#Region "変数 定義"
    '   物件データ　予備領域使用
    Dim RoomRec_Renamed As typAcr.RoomConditionRec
    ''' <summary>
    ''' Working copy of the room record; the form edits only this, and cmdOK_Click copies it back
    ''' through TURNR into RoomRec_Renamed.
    ''' </summary>
    Dim wkRoomRec As typAcr.RoomConditionRec
    '   吸排気計算用配列：常に最大台数分用意する
    Dim KEISANREC(5) As typAcv.VclRec 'Dimension変更 Upgrade Specialist 
    Dim rs As Short ' 計算用台数
    ''' <summary>
    ''' Working equipment rows, used from index 1 to KIKIMAX (4); index 0 is never read here.
    ''' KEISANREC above has six slots because five records (1 to KIKIMAX + 1) travel to and from
    ''' GBL_CLREC.
    ''' </summary>
    Dim wkKEISANREC(4) As typAcv.VclRec 'Dimension変更 Upgrade Specialist 
    '   換気量計算用パラメータ
    Dim KIKISU As Short ' 機器台数（計算行数）
    ''' <summary>
    ''' Shared calculation parameters: DAT2 holds the extra heat entered in txtqm, DAT5 holds t1 and
    ''' DAT6 holds t2.
    ''' </summary>
    Dim Ond As typAcv.VclRec ' 換気量計算用パラメータ
    Dim KIKIMAX As Short ' 機器数（スプレッドの行数）
#End Region

#Region "ローカル変数　宣言"
    ''' <summary>
    ''' Pre-rendered unit-label images, drawn in FormLoad and repainted by picUNIT_Paint.
    ''' </summary>
    Dim PVT_bmp(4) As Bitmap
    ''' <summary>
    ''' While this is True, both resize handlers return before doing any layout work.
    ''' </summary>
    Dim IsInitializing As Boolean = True 'フォームはリサイズされる
    Dim PVTDPIResize As Boolean = False
#End Region

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_CREATE
                ' タイトルバーを外す
                Dim style As UInteger = CUInt(GetWindowLongW(Me.Handle, GWL_STYLE))
                ' Clears only the caption bits and keeps every other style bit; the base WndProc
                ' still runs afterwards for every message.
                SetWindowLongW(Me.Handle, GWL_STYLE, CInt(CLng(style And Not WS_CAPTION)))
        End Select
        MyBase.WndProc(m)
    End Sub

    Private Sub frmKankiNo13_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo13:Form_Resize")
        ' The trace entry above is recorded even when the resize is skipped.
        If IsInitializing Then Exit Sub
        Resize_Renamed()
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

#Region "計算"

    '--------------------------------------------------------------------------------
    '   処理日    :   1999/12/03
    '   機能      :   機器発熱量計算を行う
    '   備考      :
    '--------------------------------------------------------------------------------
    Private Sub calc()
        Dim KIKIQ As Integer
        Dim SA As Integer
        Dim buf As Double
        Dim maxRange As Integer ' 検索範囲を制御

        '   機器発熱量　計算
        KIKIQ = 0
        '機器データの台数分の計算を行う
        maxRange = KIKIMAX
        ' Only rows with RecATR > 0 count, so rows that were never filled or were deleted add no
        ' heat. Example: a converted DAT5 of 5500 with DAT2 = 60 and DAT3 = 30 gives buf = 5500 ×
        ' 60 × 30 / 3600 = 2750, and DAT4 = 2 gives DAT11 = 5500.
        For i As Short = 1 To maxRange
            If (wkKEISANREC(i).RecATR > 0) Then
                buf = InputManSub.kW_to_W(wkKEISANREC(i).DAT5) * wkKEISANREC(i).DAT2 * wkKEISANREC(i).DAT3 / 3600
                wkKEISANREC(i).DAT11 = System.Math.Round(Round.DROUND(buf, 1) * wkKEISANREC(i).DAT4)
                ' Each row is capped at 999999 and the running total at 9999999, so both fit the
                ' display widths used by strform.
                If (wkKEISANREC(i).DAT11 > 999999) Then wkKEISANREC(i).DAT11 = 999999
                KIKIQ = KIKIQ + wkKEISANREC(i).DAT11
                If (KIKIQ > 9999999) Then KIKIQ = 9999999
            End If
        Next i

        ' Sheet row 4, column 5 is the total cell under the four equipment rows.
        spdTable_Sheet1.Cells(4, 5).Text = Strf_.strform(InputManSub.W_to_kW(KIKIQ), 9, 3)

        ' A zero or negative difference between t1 and t2 would divide by zero or give a negative
        ' flow, so SA becomes 0. Example: total 5500 + DAT2 1000 = 6500, t1 40, t2 35 → 6500 /
        ' (0.33 × 5) ≈ 3939.
        If (Ond.DAT5 - Ond.DAT6) <= 0 Then
            SA = 0
        Else
            SA = System.Math.Round(Round.DROUND((KIKIQ + Ond.DAT2) / (0.33 * (Ond.DAT5 - Ond.DAT6)), 1))
        End If

        If (SA > 999999) Then SA = 999999
        lblQ.Text = Strf_.strform(SA, 6, 0)


        '   算出値を決定値とする
        If ((wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.Syubetu = 3)) Then
            If (wkRoomRec.VRM.EXKettei = 0) Or (wkRoomRec.VRM.EXKeisan <> SA) Then
                wkRoomRec.VRM.EXKeisan = SA
                wkRoomRec.VRM.EXKettei = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            End If
            If (wkRoomRec.VRM.EXKettei > 999999) Then wkRoomRec.VRM.EXKettei = 999999
        End If

        If ((wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.Syubetu = 2)) Then
            If (wkRoomRec.VRM.SAKettei = 0) Or (wkRoomRec.VRM.SAKeisan <> SA) Then
                wkRoomRec.VRM.SAKeisan = SA
                wkRoomRec.VRM.SAKettei = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
            If (wkRoomRec.VRM.SAKettei > 999999) Then wkRoomRec.VRM.SAKettei = 999999
        End If

    End Sub
#End Region

#Region "表示"
    ''' <summary>
    ''' Redraws the whole form from the working state: the heat and temperature boxes come from Ond,
    ''' the grid rows from wkKEISANREC and the flow boxes from wkRoomRec. A rejected temperature
    ''' entry is therefore replaced by the stored value here.
    ''' </summary>
    Private Sub Disp()
        txtqm.Text = Strf_.strform(InputManSub.W_to_kW(Ond.DAT2), 6, 3)
        txtt(0).Text = Strf_.strform(Ond.DAT5, 5, 1)
        txtt(1).Text = Strf_.strform(Ond.DAT6, 5, 1)


        '   スプレッドの表示を行う
        For Row As Integer = 1 To KIKIMAX
            Disp1Line(Row)
        Next

        DispV()

    End Sub
#End Region

#Region "１行表示（Ｒｏｗは１～）"
    ''' <summary>
    ''' Row is 1-based and is written to sheet row Row − 1. An active row shows DAT5, DAT2, DAT3,
    ''' DAT4 and DAT11 as five tab-separated fields in columns 1 to 5. An inactive row writes four
    ''' tabs, which gives five empty fields and clears the cells, so zeros are never shown.
    ''' </summary>
    Private Sub Disp1Line(ByRef Row As Integer)
        Dim Buff As String, i As Short

        If wkKEISANREC(Row).RecATR > 0 Then
            Buff = Strf_.strform(wkKEISANREC(Row).DAT5, 4, 1) & vbTab & Strf_.strform(wkKEISANREC(Row).DAT2, 3, 0) & vbTab & Strf_.strform(wkKEISANREC(Row).DAT3, 2, 0) & vbTab & Strf_.strform(wkKEISANREC(Row).DAT4, 1, 0) & vbTab & Strf_.strform(InputManSub.W_to_kW(wkKEISANREC(Row).DAT11), 9, 3)
        Else
            Buff = vbTab
            For i = 1 To 3
                Buff = Buff & vbTab
            Next i
        End If

        spdTable.SuspendLayout()
        AppUtilForDotNet.setSPDClip(spdTable_Sheet1, Row - 1, 1, 1, 5, Buff)
        spdTable.ResumeLayout()
    End Sub
#End Region

    ''' <summary>
    ''' Updates only the boxes that the current Syubetu uses. The boxes of the unused pair keep
    ''' whatever text they already had.
    ''' </summary>
    Private Sub DispV()

        If ((wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.Syubetu = 3)) Then
            lblV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKeisan, 6, 0)
            txtV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKettei, 6, 0)
        End If

        If ((wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.Syubetu = 2)) Then
            lblV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKeisan, 6, 0)
            txtV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKettei, 6, 0)
        End If

    End Sub

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        GBLDebugTrace.ZZStart("frmKankiNo13:cmdCANCEL_Click")

        ' EndChildForm(False) is called before Close, so the calling form learns the result while
        ' this form still exists.
        Call frmKInpRoom.EndChildForm(False)
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler
        Dim i As Short

        GBLDebugTrace.ZZStart("frmKankiNo13:cmdOK_Click")
        Application.DoEvents()

        ' Blocks closing when a decided flow needed by the current type is zero: type 1 needs
        ' both, type 2 needs SAKettei and type 3 needs EXKettei.
        If (((wkRoomRec.VRM.SAKettei = 0) Or (wkRoomRec.VRM.EXKettei = 0)) And (wkRoomRec.VRM.Syubetu = 1)) Or ((wkRoomRec.VRM.SAKettei = 0) And (wkRoomRec.VRM.Syubetu = 2)) Or ((wkRoomRec.VRM.EXKettei = 0) And (wkRoomRec.VRM.Syubetu = 3)) Then
            MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.Exclamation, "換気量計算")
            Exit Sub
        End If


        ' Converts the working data back into RoomRec_Renamed and KEISANREC/rs first; only then
        ' are those copied into the globals that Activate_Renamed read them from.
        Call TURNR(wkRoomRec, RoomRec_Renamed)
        Call TURNKHO(wkKEISANREC, KEISANREC, Ond, rs)
        GBL_EditVentRoom = RoomRec_Renamed.Clone()
        ' Copies the same five records (1 to KIKIMAX + 1) that Activate_Renamed loaded, so record
        ' 5 passes through unchanged unless TURNKHO sets it.
        For i = 1 To KIKIMAX + 1
            GBL_CLREC(i) = KEISANREC(i)
        Next i
        GBL_CLNUM = rs

        Call frmKInpRoom.EndChildForm(True)
        Me.Close()
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ' Joined to cmdDelete.Click by the AddHandler in New (frmKankiNo13.Designer.vb).
    Private Sub cmdDELETE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo13:cmdDELETE_Click")

        Dim ANS As Short
        Dim PT As Short

        ' Disabling the form blocks other input while the confirmation dialog and the
        ' recalculation run; both exit paths turn it back on.
        Me.Enabled = False

        PT = spdTable_Sheet1.ActiveRowIndex + 1

        ' PT is one-based; row 5 is the total row, which cannot be deleted.
        If PT <= KIKIMAX Then
            ANS = MsgBox("No." & PT & " のエレベーターを削除します。よろしいですか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "換気量計算［エレベーター機械室（油圧式）］")
            ' 1 is the OK result of MsgBox; Cancel leaves the data unchanged.
            If ANS = 1 Then
                ' After removing the row, calc and Disp must both run so that the totals and every
                ' grid row reflect the shifted data.
                Call KIKIDEL(PT, wkKEISANREC, KIKISU, KIKIMAX)
                Call calc()      '再計算
                Call Disp()        '再表示
            End If
        End If

        Me.Enabled = True

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
        Me.Enabled = True

    End Sub

    ''' <summary>
    ''' Order matters: SETDATR fills wkRoomRec, Init_VCL_DATA resets the working rows for KIKIMAX,
    ''' SetDataKeh then loads them together with Ond, rs and KIKISU, and only then can calc use
    ''' them.
    ''' </summary>
    Private Sub KEISAN13()
        '   換気計算用吸排気量データを計算用データにセットする
        Call SETDATR(RoomRec_Renamed, wkRoomRec)

        Call Init_VCL_DATA(wkKEISANREC, KIKIMAX)

        Call SetDataKeh(KEISANREC, wkKEISANREC, Ond, rs, KIKISU)

        Call calc()


        Call Disp()
        ' Puts the cursor on the first equipment row, in the first editable column.
        spdTable_Sheet1.SetActiveCell(0, 1)
    End Sub

    Public Sub Resize_Renamed()
        If IsInitializing Then Exit Sub
        ' 自動スクロール処理を行う
        ACV_Resize(Me)
    End Sub

    Public Sub Activate_Renamed()
        ' Runs only once per form instance. KIKIMAX must be set before the copy loop and before
        ' KEISAN13, because both depend on it.
        If FrmActivateFlag = 0 Then
            On Error GoTo ErrorHandler
            Dim i As Short

            GBLDebugTrace.ZZStart("frmKankiNo13:Activate")

            '   機器仕様設定
            KIKIMAX = 4

            '   物件データ、吸排気機器データを計算用データへコピー
            RoomRec_Renamed = GBL_EditVentRoom.Clone()
            For i = 1 To KIKIMAX + 1
                KEISANREC(i) = GBL_CLREC(i)
            Next i
            rs = GBL_CLNUM

            '   物件データ表示
            Call SetRoomInf(Me, RoomRec_Renamed)

            '   タイトル換気区分によるテキストボックスの制御
            Call EnabledV2(Me, RoomRec_Renamed.VRM.Syubetu)

            '   計算・表示
            Call KEISAN13()

            ' Called before setup finishes, so ACV_Resize runs only if IsInitializing is already
            ' False.
            Call Resize_Renamed()


            '   スプレッドの表示設定
            System.Windows.Forms.Application.DoEvents()

            Frame1.Visible = True
            frmACE.MDIEnabled = True
            Me.Activate()
            txtqm.Focus()
            ' Set last, so grid changes made during setup do not reach EditTable.
            FrmActivateFlag = 1
        End If
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
        ' The MDI parent is enabled again on failure, but the flag stays 0, so a later activation
        ' retries the setup.
        frmACE.MDIEnabled = True
        Exit Sub
    End Sub

    Public Sub FormLoad()

        On Error GoTo ErrorHandler
        Dim i As Short

        GBLDebugTrace.ZZStart("frmKankiNo13:Form_Load")

        ' フォームのコントロール配列初期化
        Call mInitCtrlArray()

        ' Scales the form for the screen DPI only once, even if FormLoad runs again on the same
        ' instance.
        If PVTDPIResize = False Then
            DPIUtil.AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If

        ' 全域変数の初期化
        RoomRec_Renamed.Initialize()
        wkRoomRec.Initialize()
        FrmActivateFlag = 0

        Dim g(4) As Graphics
        For i = 0 To 4
            ' Each bitmap matches its picture box's size after DPI scaling. The text is drawn once
            ' here and then only copied onto the control by picUNIT_Paint.
            PVT_bmp(i) = New Bitmap(picUNIT(i).Width, picUNIT(i).Height)
            g(i) = Graphics.FromImage(PVT_bmp(i))

            With picUNIT(i)
                Using fnt As New Font("ＭＳ Ｐ明朝", 11)
                    Call SmartPrint("m^3@/h", picUNIT(i), g(i), fnt, 5)
                End Using
                picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
            End With

            g(i).Dispose()

            picUNIT(i).Invalidate()
        Next

        '       スプレッドの表示設定
        'フォーム左上の入力/データセルのスタイル設定
        spdTable_Sheet1.Cells(0, 0, 3, 0).BackColor = System.Drawing.SystemColors.Control 'ラベル
        ' Column 5 (data cells) and row 4 (total row) are coloured differently from the label
        ' cells. Row 4 is also locked below so the total cannot be typed over.
        spdTable_Sheet1.Cells(0, 5, 3, 5).BackColor = ColorTranslator.FromOle(&H80FFFF) 'データ
        spdTable_Sheet1.Cells(4, 0, 4, 4).BackColor = System.Drawing.SystemColors.Control 'ラベル
        spdTable_Sheet1.Cells(4, 5, 4, 5).BackColor = ColorTranslator.FromOle(&H80FFFF) 'データ

        ' 表の初期処理
        Frame1.Visible = False
        Call AppUtilForDotNet.setSPDDefaultCursor(spdTable)
        Call AppUtilForDotNet.setSPDInpStructLock(spdTable_Sheet1, 0) '吸排気口ID
        Call AppUtilForDotNet.setSPDInpStructLock(spdTable_Sheet1, 5) 'HE
        spdTable_Sheet1.Cells(4, 0, 4, spdTable_Sheet1.ColumnCount - 1).Locked = True
        Call AppUtilForDotNet.setSPDInputMap(spdTable)
        Call setSPDInputMapLRKey(spdTable)
        Call AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
        Exit Sub
    End Sub

    Private Sub frmKankiNo13_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        spdTable.SuspendLayout()
        ' Clears all rows and columns of the sheet when the form closes; layout stays suspended
        ' afterwards.
        spdTable_Sheet1.ClearRange(0, 0, spdTable_Sheet1.RowCount, spdTable_Sheet1.ColumnCount, True)
    End Sub

    '
    '   フォームコントロールイベント処理
    '
    Private Sub spdTable_GotFocus(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdTable.GotFocus
        ' Focus gain and loss apply the same settings, so the grid behaves the same whichever way
        ' focus moves.
        spdTable_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.Normal
        spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Columns
    End Sub

    Private Sub spdTable_EditModeOff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOff
        Call spd_CRPress(spdTable)
        spdTable.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdTable_EditModeOn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOn
        spdTable.EditingControl.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdTable_LeaveCell(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdTable.LeaveCell
        Call spd_LeaveCell(spdTable, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)
        spdTable.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdTable_LostFocus(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdTable.LostFocus
        spdTable_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.Normal
        spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Columns
    End Sub

    Private Sub txtqm_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtqm.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' Enter runs the same validation and recalculation as leaving the box.
        If KeyCode = 13 Then txtqm_Leave(txtqm, New System.EventArgs())
    End Sub

    Private Sub txtqm_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtqm.Leave
        On Error GoTo errHandler
        GBLDebugTrace.ZZStart("frmKankiNo13:txtqm_LostFocus")

        Dim Cancel As Short

        Cancel = InputManSub.TextBoxNumInvalidRange(txtqm)

        Dim DATA As Integer
        ' The box holds kilowatts; the stored Ond.DAT2 is the converted value rounded to an
        ' integer. Text that CDbl cannot read jumps to errHandler, which leaves Ond unchanged.
        DATA = System.Math.Round(InputManSub.kW_to_W(CDbl(txtqm.Text)))
        txtqm.Text = Strf_.strform(txtqm.Text, 6, 3)
        Ond.DAT2 = DATA
        calc()

        Disp()

        Exit Sub
errHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub txtt_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        ' GetCtrlIndex maps the sender back to its position in txtt, so one handler serves both
        ' temperature boxes.
        If KeyCode = 13 Then txtt_Leave(Me.txtt(Index), New System.EventArgs())
    End Sub

    Private Sub txtt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

        On Error GoTo ErrorHandler

        Dim DATA As Single
        Dim msgTemp As String
        GBLDebugTrace.ZZStart("frmKankiNo13:txtt_LostFocus")
        Dim Cancel As Short
        msgTemp = ""
        Cancel = InputManSub.TextBoxNumInvalidRange(txtt(Index))

        '（小数点以下一位）
        DATA = CSng(txtt(Index).Text)
        DATA = Round.AROUND(DATA, 10)
        Select Case Index

            Case 0
                ' Enforces t1 > t2. An equal or reversed value is not stored; it is reported in
                ' lblMessage with a beep, and Disp then puts the previous value back. Example:
                ' with t2 = 35, entering 35 for t1 is rejected.
                If Ond.DAT6 >= DATA Then
                    msgTemp = "t1＞t2にしてください。"
                Else
                    Ond.DAT5 = DATA
                End If
            Case 1
                If DATA >= Ond.DAT5 Then
                    msgTemp = "t2＜t1にしてください。"
                Else
                    Ond.DAT6 = DATA
                End If
        End Select

        If msgTemp <> "" Then
            Beep()
        End If
        ' An empty msgTemp clears any earlier warning.
        lblMessage.Text = msgTemp
        calc()

        Disp()

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
        Exit Sub
    End Sub

    Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

        If KeyCode = 13 Then txtV_Leave(Me.txtV(Index), New System.EventArgs())
    End Sub

    Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

        GBLDebugTrace.ZZStart("frmKankiNo13:txtV_LostFocus")

        Dim s As String
        With txtV(Index)
            s = ChgVal(.Text)
        End With


        Dim DATA As Integer = CType(s, Integer)

        ' Zero, negative or empty input falls back to the computed value rounded by
        ' RoundExtention, so a decided flow can never be left at zero here.
        If DATA <= 0 Then
            If Index = 0 Then
                DATA = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            Else
                DATA = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
        End If
        If DATA > 999999 Then DATA = 999999

        Select Case Index
            Case 0
                wkRoomRec.VRM.EXKettei = DATA
            Case 1
                wkRoomRec.VRM.SAKettei = DATA
        End Select
        ' Writes DATA back at width 8, while DispV shows the same value at width 6.
        txtV(Index).Text = Strf_.strform(DATA, 8, 0)
    End Sub

    Private Sub spdTable_Change(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdTable.Change
        If FrmActivateFlag <> 1 Then
            Exit Sub
        End If

        '保守をSendKeysするとこの処理が走る
        '実際のキーの時に処理する

        '   スプレッドの変更を取得
        Dim RowPos As Integer ' 行位置
        Dim ColPos As Integer ' 列位置

        GBLDebugTrace.ZZStart("frmKankiNo13:spdTable_Change")

        ' Only sheet rows 0 to 3 (equipment rows) are editable data; changes to the total row and
        ' beyond are ignored.
        If eventArgs.Row < 0 Or eventArgs.Row > 3 Then
            Exit Sub
        End If

        ' Converts to the 1-based column and row numbers that EditTable and wkKEISANREC use.
        ColPos = eventArgs.Column + 1
        RowPos = eventArgs.Row + 1

        Call EditTable(ColPos, RowPos)

    End Sub

    Public Sub EditTable(ByRef Col As Integer, ByRef Row As Integer)
        Dim DATA As Double
        Dim cellText As String = spdTable_Sheet1.Cells(Row - 1, Col - 1).Text
        ' Negative entries are treated as 0.
        DATA = CDbl(ChgVal(cellText))

        If DATA <= 0 Then
            DATA = 0
        End If

        '  ０以外の値が入力された時にのみ台数＝１となり行表示をおこなう
        ' ０への変更は台数を減らすのみ（データは保持されたまま）
        ' ０の値を表示しない

        ' 台数が追加された時
        If wkKEISANREC(Row).RecATR <= 0 Then
            KIKISU = KIKISU + 1
            wkKEISANREC(Row).RecATR = 1
            wkKEISANREC(Row).DAT4 = 1
            Disp1Line(Row)
        End If

        Select Case Col
            Case 2
                ' Column 2 is DAT5, capped at 99.9. Columns 3 to 5 are whole numbers: DAT2, DAT3
                ' and DAT4.
                DATA = Round.DROUND(DATA, 10)
                If (DATA > 99.9) Then DATA = 99.9
                wkKEISANREC(Row).DAT5 = DATA
            Case 3
                wkKEISANREC(Row).DAT2 = System.Math.Round(Round.DROUND(DATA, 1))
            Case 4
                wkKEISANREC(Row).DAT3 = System.Math.Round(Round.DROUND(DATA, 1))
            Case 5
                wkKEISANREC(Row).DAT4 = System.Math.Round(Round.DROUND(DATA, 1))
        End Select
        ' Only the edited row and the flow boxes are redrawn; calc has already updated the total
        ' cell.
        Call calc()

        Disp1Line(Row)

        DispV()

    End Sub

    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(sender)
        ' Nothing is drawn before FormLoad has created the bitmaps.
        If PVT_bmp(Index) IsNot Nothing Then
            e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If

    End Sub

    Private Sub spdTable_PreviewKeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spdTable.PreviewKeyDown
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZEnt("spdKRoom_PreviewKeyDown")

        Call spd_PreviewKeyDown(CType(sender, FarPoint.Win.Spread.FpSpread), eventArgs)

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    '=========================================================================================
    ' Setup Control Array
    '
    ' <引>　無し
    ' <戻>　無し
    '
    '=========================================================================================
    Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        ' 入力部
        Me.lblV(0) = _lblV_0
        Me.lblV(1) = _lblV_1
        Me.picUNIT(0) = _picUNIT_0
        Me.picUNIT(1) = _picUNIT_1
        Me.picUNIT(2) = _picUNIT_2
        Me.picUNIT(3) = _picUNIT_3
        Me.picUNIT(4) = _picUNIT_4
        Me.txtV(0) = _txtV_0
        Me.txtV(1) = _txtV_1
        Me.txtt(0) = _txtt_0
        Me.txtt(1) = _txtt_1
        Me.fraV(0) = _fraV_0
        Me.fraV(1) = _fraV_1
        '--------------------------------------------------------

        RemoveHandler _picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_2.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_3.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_4.Paint, AddressOf Me.picUNIT_Paint

        RemoveHandler _txtV_0.KeyDown, AddressOf Me.txtV_KeyDown
        RemoveHandler _txtV_0.Leave, AddressOf Me.txtV_Leave
        RemoveHandler _txtV_1.KeyDown, AddressOf Me.txtV_KeyDown
        RemoveHandler _txtV_1.Leave, AddressOf Me.txtV_Leave

        RemoveHandler _txtt_0.KeyDown, AddressOf Me.txtt_KeyDown
        RemoveHandler _txtt_0.Leave, AddressOf Me.txtt_Leave
        RemoveHandler _txtt_1.KeyDown, AddressOf Me.txtt_KeyDown
        RemoveHandler _txtt_1.Leave, AddressOf Me.txtt_Leave

        AddHandler _picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_2.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_3.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_4.Paint, AddressOf Me.picUNIT_Paint

        AddHandler _txtV_0.KeyDown, AddressOf Me.txtV_KeyDown
        AddHandler _txtV_0.Leave, AddressOf Me.txtV_Leave
        AddHandler _txtV_1.KeyDown, AddressOf Me.txtV_KeyDown
        AddHandler _txtV_1.Leave, AddressOf Me.txtV_Leave

        AddHandler _txtt_0.KeyDown, AddressOf Me.txtt_KeyDown
        AddHandler _txtt_0.Leave, AddressOf Me.txtt_Leave
        AddHandler _txtt_1.KeyDown, AddressOf Me.txtt_KeyDown
        AddHandler _txtt_1.Leave, AddressOf Me.txtt_Leave
        '--------------------------------------------------------

        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub


End Class
