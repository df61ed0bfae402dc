' Runs a ventilation-volume form for up to four elevator rows. Activate_Renamed copies the shared
' room and row records into working copies, and KEISAN12 loads them into wkRoomRec and
' wkKEISANREC. Grid edits and the txtqm value then go through Calc, which recomputes per-row heat
' values, the total and the required airflow, followed by Disp, Disp1Line or DispV to repaint.
' Nothing is written back to the shared GBL_ records until OK passes its zero check.
' FrmActivateFlag keeps grid Change events from editing data until activation has finished
' loading.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Math
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Drawing.Text
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.CalcEngine
Imports MSXML2
Imports System.Runtime.InteropServices.Marshal

Imports ACE_R3.AceVSub
Imports ACE_R3.AceVSub3

Partial Friend Class frmKankiNo12
	Inherits System.Windows.Forms.Form

	Public WithEvents _linKNo7_6 As System.Windows.Forms.Label
	Public WithEvents _lblKNo12_3 As System.Windows.Forms.Label
	Public WithEvents _lblKNo12_2 As System.Windows.Forms.Label
	Public WithEvents _lblKNo12_4 As System.Windows.Forms.Label
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents _lblKNo12_14 As System.Windows.Forms.Label
    Public WithEvents _lblKNo12_13 As System.Windows.Forms.Label

    ''' <summary>
    ''' On window creation, clears the two style bits in mask 0x00C00000 (bits 22 and 23) of
    ''' GWL_STYLE before the base class handles the message, so the window is created without them.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_CREATE As Integer = &H1
        Const GWL_STYLE As Integer = -16

        Select Case m.Msg
            Case WM_CREATE
                Dim lWndLng As UInteger
                lWndLng = GetWindowLongW(Me.Handle, GWL_STYLE)
                SetWindowLongW(Me.Handle, GWL_STYLE, lWndLng And &HFFFFFFFFFF3FFFFFUL)
        End Select

        MyBase.WndProc(m)
    End Sub

    Private Sub frmKankiNo12_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo12:Form_Resize")


        ' Resize events raised while the designer is still building controls are ignored, because
        ' the layout helper would touch controls that are not yet set up.
        If IsInitializing Then
            Exit Sub
        End If

        Call Resize_Renamed()
        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Col and Row are one-based grid positions, so the cell read is (Row-1, Col-1). Typing into an
    ''' empty row first turns it into a used row, counts it in KIKISU and seeds DAT4 = 1 and DAT5 =
    ''' 40 before the edited field is stored. Only columns 2, 3 and 6 map to record fields; other
    ''' columns still trigger the recalculation and redisplay.
    ''' </summary>
    Public Sub EditTable(ByRef Col As Integer, ByRef Row As Integer)
        Dim w As Double

        w = CDbl(ChgVal((spdTable_Sheet1.Cells(Row - 1, Col - 1).Text)))

        w = DROUND(w, 1)

        If wkKEISANREC(Row).RecATR <= 0 Then
            KIKISU = KIKISU + 1
            wkKEISANREC(Row).RecATR = 1
            wkKEISANREC(Row).DAT4 = 1
            wkKEISANREC(Row).DAT5 = 40
            Call Disp1Line(Row)
        End If

        Select Case Col
            Case 2
                wkKEISANREC(Row).DAT2 = w
            Case 3
                wkKEISANREC(Row).DAT3 = w
            Case 6
                wkKEISANREC(Row).DAT4 = w
        End Select

        Call Calc()
        Call Disp1Line(Row)
        Call DispV()
    End Sub
	''' <summary>
	''' For each used row, Sref is 1/DAT5, or 0 when DAT5 is zero or negative so there is no
	''' division by zero. The row value is 0.00116 × DAT2 × DAT3 × Sref, passed through kW_to_W and
	''' DROUND, then multiplied by the DAT4 count. Each row is capped at 999999 and the running
	''' total at 9999999. For example, DAT2 = 10, DAT3 = 20, DAT5 = 40 gives 0.00116 × 10 × 20 / 40
	''' = 0.0058 before conversion.
	''' </summary>
	Private Sub Calc()
        Dim qtotal, Nq As Integer
        Dim Sref As Single
        Dim Sx As Short
        Dim reslt As Double

        qtotal = 0
        For Sx = 1 To KIKIMAX
            If wkKEISANREC(Sx).RecATR > 0 Then
                If wkKEISANREC(Sx).DAT5 <= 0 Then
                    Sref = 0
                Else
                    Sref = 1 / wkKEISANREC(Sx).DAT5
                End If

                reslt = 0.00116 * wkKEISANREC(Sx).DAT2 * wkKEISANREC(Sx).DAT3 * Sref

                reslt = kW_to_W(reslt)
                wkKEISANREC(Sx).DAT11 = CInt(DROUND(reslt, 1) * wkKEISANREC(Sx).DAT4)
                If wkKEISANREC(Sx).DAT11 > 999999 Then
                    wkKEISANREC(Sx).DAT11 = 999999
                End If
                qtotal = qtotal + wkKEISANREC(Sx).DAT11
                If qtotal > 9999999 Then
                    qtotal = 9999999
                End If
            End If
        Next

        ' Row 4, column 6 is the locked total cell; the total is kept internally in the kW_to_W
        ' unit and is shown converted back.
        spdTable_Sheet1.Cells(4, 6).Text = strform(W_to_kW(qtotal), 9, 3)

        ' The airflow uses the difference between Ond.DAT5 and Ond.DAT6. If that difference is
        ' zero or negative, Nq is 0 instead of dividing. Example: qtotal = 1000, Ond.DAT2 = 200,
        ' DAT5 = 40, DAT6 = 30 gives 3.6 × 1200 / (1.2 × 10) = 360.
        If Ond.DAT5 - Ond.DAT6 <= 0 Then
            Nq = 0
        Else
            reslt = 3.6 * (qtotal + Ond.DAT2) / (1.2 * (Ond.DAT5 - Ond.DAT6))
            Nq = DROUND(reslt, 1)
        End If
        If Nq > 999999 Then
            Nq = 999999
        End If
        lblQ.Text = strform(Nq, 6, 0)

        'v 計算値、決定値

        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            If wkRoomRec.VRM.EXKettei = 0 Or wkRoomRec.VRM.EXKeisan <> Nq Then
                '計算値をセット
                wkRoomRec.VRM.EXKeisan = Nq
                wkRoomRec.VRM.EXKettei = RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            End If

            If wkRoomRec.VRM.EXKettei > 999999 Then
                wkRoomRec.VRM.EXKettei = 999999
            End If
        End If
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            If wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.SAKeisan <> Nq Then
                '計算値をセット
                wkRoomRec.VRM.SAKeisan = Nq
                wkRoomRec.VRM.SAKettei = RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If

            If wkRoomRec.VRM.SAKettei > 999999 Then
                wkRoomRec.VRM.SAKettei = 999999
            End If
        End If
    End Sub
    ''' <summary>
    ''' Repaints the whole form from the working data: the Ond fields, every row from 1 to KIKIMAX,
    ''' and the airflow pair.
    ''' </summary>
    Private Sub Disp()
        Dim h As Integer

        txtqm.Text = strform(W_to_kW(Ond.DAT2), 6, 3)

        txtt(0).Text = strform(Ond.DAT5, 5, 1)
        txtt(1).Text = strform(Ond.DAT6, 5, 1)

        For h = 1 To KIKIMAX
            Call Disp1Line(h)
        Next h

        'v
        Call DispV()
    End Sub
    Private Sub DispV()
        ' Writes only the pairs that apply to the current Syubetu, so the controls of the other
        ' pair keep whatever they already show.
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            'v
            lblV(0).Text = strform(wkRoomRec.VRM.EXKeisan, 6, 0)
            txtV(0).Text = strform(wkRoomRec.VRM.EXKettei, 6, 0)
        End If

        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            'v
            lblV(1).Text = strform(wkRoomRec.VRM.SAKeisan, 6, 0)
            txtV(1).Text = strform(wkRoomRec.VRM.SAKettei, 6, 0)
        End If
    End Sub
    ''' <summary>
    ''' Builds one tab-separated string for six cells starting at grid column 1. The fields are
    ''' DAT2, DAT3, "1/" &amp; DAT5, an empty slot for the button column, the DAT4 count and DAT11
    ''' in kW. An unused row gets five tabs, which is six empty cells, so a deleted row is blanked.
    ''' </summary>
    Private Sub Disp1Line(ByRef Row As Integer)
        Dim sRow As String
        Dim sWk As Short

        If wkKEISANREC(Row).RecATR > 0 Then
            sRow = strform(wkKEISANREC(Row).DAT2, 4, 0) & vbTab & strform(wkKEISANREC(Row).DAT3, 3, 0) & vbTab & "1/" & strform(wkKEISANREC(Row).DAT5, 2, 0) & vbTab & vbTab & strform(wkKEISANREC(Row).DAT4, 1, 0) & vbTab & strform(W_to_kW(wkKEISANREC(Row).DAT11), 8, 3)
        Else
            sRow = vbTab
            For sWk = 1 To 5 - 1
                sRow = sRow & vbTab
            Next sWk
        End If

        spdTable.SuspendLayout()

        setSPDClip(spdTable_Sheet1, Row - 1, 1, 1, 6, sRow)
        spdTable.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Closes without copying any working data back, so edits made on this form are discarded; code
    ''' 0 tells the parent form the edit was cancelled.
    ''' </summary>
    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		GBLDebugTrace.ZZStart("frmKankiNo12:cmdCANCEL_Click")

        frmKInpRoom.EndChildForm(0)
        Me.Close()
	End Sub
	
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim incls As Short
		
		On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo12:cmdOK_Click")

        ' DoEvents lets a pending cell or textbox commit run first, so the check below sees the
        ' latest decided values.
        System.Windows.Forms.Application.DoEvents()

        ' And binds tighter than Or, so this reads as three cases. Type 1 fails if either SA or EX
        ' is zero, type 2 fails if SA is zero, and type 3 fails if EX is zero.
        If (wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = 2 Or wkRoomRec.VRM.EXKettei = 0 And wkRoomRec.VRM.Syubetu = 3 Then
            Call MsgBox("決定風量が【ゼロ】のため終了出来ません", vbExclamation, "換気量計算")
        Else
            ' Commits the working copies back into RoomRec_Renamed and KEISANREC before publishing
            ' them to the globals. The loop copies KIKIMAX + 1 records, the same range
            ' Activate_Renamed read, so the parent receives every slot it handed over.
            Call TURNR(wkRoomRec, RoomRec_Renamed)
            Call TURNKHO(wkKEISANREC, KEISANREC, Ond, rs)
            GBL_EditVentRoom = RoomRec_Renamed.Clone

            For incls = 1 To KIKIMAX + 1
                GBL_CLREC(incls) = KEISANREC(incls)
            Next incls
            GBL_CLNUM = rs
            frmKInpRoom.EndChildForm(1)
            Me.Close()
        End If
        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdDELETE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo12:cmdDELETE_Click")

        Dim ANS As Short
        Dim PT As Short

        ' The form is disabled while the confirmation and recalculation run; the error handler
        ' also re-enables it so a failure does not leave the form locked.
        Me.Enabled = False

        PT = spdTable_Sheet1.ActiveRowIndex + 1

        ' PT is one-based; row 5 is the total row, which cannot be deleted.
        If PT <= KIKIMAX Then
            ANS = MsgBox("No." & PT & " のエレベーターを削除します。よろしいですか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "換気量計算［エレベーター機械室（ロープ式）］")
            ' 1 is the OK result of the OkCancel message box; Cancel leaves the rows untouched.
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
	
	Public Sub Resize_Renamed()
        If IsInitializing Then Exit Sub

        Call ACV_Resize(Me)
    End Sub
    Public Sub Activate_Renamed()
        Dim bai As Short

        ' Runs the load only once per form instance; FormLoad resets the flag to 0 and the end of
        ' this block sets it to 1. KIKIMAX must be set before the copy loop and before KEISAN12,
        ' which both depend on it.
        If FrmActivateFlag = 0 Then

            On Error GoTo ErrorHandler
            GBLDebugTrace.ZZStart("frmKankiNo12:Activate")

            KIKIMAX = 4

            RoomRec_Renamed = GBL_EditVentRoom.Clone()

            For bai = 1 To KIKIMAX + 1
                KEISANREC(bai) = GBL_CLREC(bai)
            Next bai
            rs = GBL_CLNUM

            Call SetRoomInf(Me, RoomRec_Renamed)
            Call EnabledV2(Me, RoomRec_Renamed.VRM.Syubetu)

            Call KEISAN12()
            Call Resize_Renamed()
            System.Windows.Forms.Application.DoEvents()

            Frame1.Visible = True

            frmACE.MDIEnabled = True
            Me.Activate()
            _txtt_0.Focus()
            ' Set last so that Change events raised while KEISAN12 fills the grid are ignored by
            ' spdTable_Change.
            FrmActivateFlag = 1
        End If
        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
        ' MDI input is re-enabled on failure too, otherwise the main window would stay disabled.
        frmACE.MDIEnabled = True
    End Sub
    Private Sub init_spdTable()
        Dim celltype3 As New FarPoint.Win.Spread.CellType.ButtonCellType

        spdTitle_Sheet1.Cells(0, 0, 0, 5).BackColor = System.Drawing.SystemColors.Control

        ' Rows 0 to 3 are the four data rows and row 4 is the total. Columns 3 and 6 (the 1/DAT5
        ' display and the row result) are tinted, and column 4 becomes a button cell.
        spdTable_Sheet1.Cells(0, 0, 3, 0).BackColor = System.Drawing.SystemColors.Control
        spdTable_Sheet1.Cells(0, 3, 3, 3).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
        celltype3.ButtonColor = System.Drawing.SystemColors.Control
        spdTable_Sheet1.Cells(0, 4, 3, 4).CellType = celltype3
        spdTable_Sheet1.Cells(0, 6, 3, 6).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)

        '計
        spdTable_Sheet1.Cells(4, 0, 4, 5).BackColor = System.Drawing.SystemColors.Control
        spdTable_Sheet1.Cells(4, 6, 4, 6).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)

    End Sub
    Public Sub FormLoad()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo12:Form_Load")

        Call mInitCtrlArray()


        ' The DPI rescale is guarded by PVTDPIResize so that running FormLoad again does not scale
        ' the controls twice.
        If PVTDPIResize = False Then
            Call DPIUtil.AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If

        RoomRec_Renamed.Initialize()
        wkRoomRec.Initialize()

        FrmActivateFlag = 0

        Frame1.Visible = False

        Dim sx As Short
        Dim myGrp(5) As Graphics

        Dim stb As String

        ' Draws the unit text into a fresh bitmap for each of picUNIT 0 to 4; each Graphics is
        ' disposed right after drawing, and Invalidate makes the box repaint.
        For sx = 0 To 4
            PVT_bmp(sx) = New Bitmap(picUNIT(sx).Width, picUNIT(sx).Height)
            myGrp(sx) = Graphics.FromImage(PVT_bmp(sx))

            stb = "m^3@/h"
            Using fnt As New System.Drawing.Font("ＭＳ Ｐ明朝", 11)
                Call ACE_R3.SmartPrint_.SmartPrint(stb, picUNIT(sx), myGrp(sx), fnt, ACE_R3.APMode.AP_WorldUnit)
            End Using
            picUNIT(sx).BorderStyle = System.Windows.Forms.BorderStyle.None
            myGrp(sx).Dispose()
            picUNIT(sx).Invalidate()
        Next

        ' picUNIT(5) gets a different unit string and is brought to the front; myGrp has six slots
        ' (0 to 5), so index 5 is valid.
        sx = 5
        PVT_bmp(sx) = New Bitmap(picUNIT(sx).Width, picUNIT(sx).Height) : myGrp(sx) = Graphics.FromImage(PVT_bmp(sx))
        stb = "[kg/m^3@]"
        Using fnt As New System.Drawing.Font("ＭＳ Ｐ明朝", 11)
            Call ACE_R3.SmartPrint_.SmartPrint(stb, picUNIT(sx), myGrp(sx), fnt, ACE_R3.APMode.AP_WorldUnit)
        End Using
        picUNIT(sx).BorderStyle = System.Windows.Forms.BorderStyle.None
        picUNIT(sx).BringToFront() : myGrp(sx).Dispose() : picUNIT(sx).Invalidate()

        Call init_spdTable()

        setSPDDefaultCursor(spdTable)
        setSPDDefaultCursor(spdTitle)
        ' Locks grid columns 3, 4, 6 and 0 for input and the whole total row 4, which leaves
        ' columns 1, 2 and 5 of rows 0 to 3 editable, matching the fields EditTable stores.
        setSPDInpStructLock(spdTable_Sheet1, 3)
        setSPDInpStructLock(spdTable_Sheet1, 4)
        setSPDInpStructLock(spdTable_Sheet1, 6)
        setSPDInpStructLock(spdTable_Sheet1, 0)
        spdTable_Sheet1.Cells(4, 0, 4, spdTable_Sheet1.ColumnCount - 1).Locked = True

        setSPDInputMap(spdTable)
        Call setSPDInputMapLRKey(spdTable)

        'イベント認識Ver2.0.0
        Call spdInitFor5_0J(Me, Name)

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    Private Sub frmKankiNo12_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        'spdTableをクリアする
        spdTable.SuspendLayout()
        ' Clears every cell on closing; Cancel is read and written back unchanged, so closing is
        ' never blocked here.
        spdTable_Sheet1.ClearRange(0, 0, spdTable_Sheet1.RowCount, spdTable_Sheet1.ColumnCount, True)
        spdTable.ResumeLayout()

        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Order matters here: the room record is restored into wkRoomRec, the working rows are
    ''' cleared, and then they are refilled from KEISANREC, Ond and rs. Only then do Calc and Disp
    ''' run, so the first display shows freshly computed values.
    ''' </summary>
    Private Sub KEISAN12()
        'データを復元する
        Call SETDATR(RoomRec_Renamed, wkRoomRec)

        Call Init_VCL_DATA(wkKEISANREC, KIKIMAX)
        Call SetDataKeh(KEISANREC, wkKEISANREC, Ond, rs, KIKISU)

        'データを表示する
        Call Calc()
        Call Disp()

        ' Row 0, column 1 is the first editable cell, the DAT2 field of row 1.
        spdTable_Sheet1.SetActiveCell(0, 1)
    End Sub

    Private Sub spdTable_Change(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdTable.Change
        If FrmActivateFlag <> 1 Then Exit Sub


        Dim Row As Integer
        Dim Col As Integer

        GBLDebugTrace.ZZStart("frmKankiNo12:spdTable_Change")
        ' Only grid rows 0 to 3 are data rows; a change to row 4, the total row, is ignored. The
        ' zero-based indices are converted to the one-based form EditTable expects.
        If eventArgs.Row < 0 Or eventArgs.Row > 3 Then
            Exit Sub
        End If

        With eventArgs
            Col = .Column + 1
            Row = .Row + 1
            Call EditTable(Col, Row)
        End With
    End Sub
    Private Sub spdTable_GotFocus(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdTable.GotFocus
        spdTable_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.Normal
        spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Columns
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
        gSetSpdFocusLine(sender, 2, True)
    End Sub
    Private Sub spdTable_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOff
        spd_CRPress(spdTable)
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub
    Private Sub spdTable_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOn
        spdTable.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub
    Private Sub spdTable_LeaveCell(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdTable.LeaveCell
        spd_LeaveCell(spdTable, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)

        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub
    Private Sub spdTable_LostFocus(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdTable.LostFocus
        'OperationModeをNutralにすることで、spreadのEnter動作を排除する。
        spdTable_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.Normal
        spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Columns
        gSetSpdFocusLine(sender, 1, False)
    End Sub
    Private Sub txtqm_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtqm.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' Enter (key code 13) commits the value through the same path as leaving the box.
        If KeyCode = 13 Then
            Call txtqm_Leave(txtqm, New System.EventArgs())
        End If
    End Sub
    Private Sub txtqm_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtqm.Leave
        On Error GoTo ErrorHandler

        Call GBLDebugTrace.ZZStart("frmKankiNo12:txtqm_LostFocus")

        Dim reslt As Double
        Dim wk As Integer

        Me.Enabled = False

        ' The text is range-checked before CDbl. The converted value is stored in the Integer wk,
        ' so Visual Basic rounds it to the nearest whole number, with ties going to the even
        ' number. The recalculation runs only when that rounded value differs from Ond.DAT2, which
        ' avoids repainting when the same value is re-entered.
        Call TextBoxNumInvalidRange(txtqm)

        reslt = CDbl(txtqm.Text)

        reslt = kW_to_W(reslt)

        wk = reslt

        txtqm.Text = strform((txtqm.Text), 6, 3)

        If Ond.DAT2 <> wk Then
            Ond.DAT2 = wk
            Call Calc()
            Call Disp()
        End If

        Me.Enabled = True

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub


End Class
